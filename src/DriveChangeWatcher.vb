''' <summary>
''' Raises DrivesChanged when the set of drives changes; it looks at Environment.GetLogicalDrives
''' every two seconds on the UI thread.
''' </summary>
Public Class DriveChangeWatcher
    Public Event DrivesChanged As EventHandler

    Private WithEvents timAbfrage As New Timer With {.Interval = 2000, .Enabled = True}
    Private strLaufwerke As String = Join(Environment.GetLogicalDrives, ";")

    Private Sub timAbfrage_Tick(sender As Object, e As EventArgs) Handles timAbfrage.Tick
        Dim strAktuell As String = Join(Environment.GetLogicalDrives, ";")
        If strAktuell <> strLaufwerke Then
            strLaufwerke = strAktuell
            RaiseEvent DrivesChanged(Me, EventArgs.Empty)
        End If
    End Sub
End Class
