''' <summary>
''' Dialog that chooses the task (1 Kreis, 2 Zeichen, 3 Skala) for the position in
''' AufgPositionZuWählen (1 to 3 upper row, 4 to 6 lower row). The choice goes into
''' Hauptformular.AufgPositionAusgewählt.
''' </summary>
Public Class Aufgabenauswahl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Must be set by the caller before the form is shown; it is read only in the Shown handler,
    ''' where it goes into the caption.
    ''' </summary>
    Public AufgPositionZuWählen As Byte

    Friend WithEvents btnKreis As System.Windows.Forms.Button
    Friend WithEvents btnZeichen As System.Windows.Forms.Button
    Friend WithEvents btnSkala As System.Windows.Forms.Button

    ''' <summary>
    ''' The buttons sit in one row 96 px apart and 90 px wide. The client width of 306 is the last
    ''' button's left edge 204, plus its width of 90, plus a 12 px margin.
    ''' </summary>
    Public Sub New()
        Me.btnKreis = New System.Windows.Forms.Button()
        Me.btnZeichen = New System.Windows.Forms.Button()
        Me.btnSkala = New System.Windows.Forms.Button()
        Me.btnKreis.Location = New System.Drawing.Point(12, 12)
        Me.btnKreis.Size = New System.Drawing.Size(90, 28)
        Me.btnKreis.Text = "Kreis"
        Me.btnZeichen.Location = New System.Drawing.Point(108, 12)
        Me.btnZeichen.Size = New System.Drawing.Size(90, 28)
        Me.btnZeichen.Text = "Zeichen"
        Me.btnSkala.Location = New System.Drawing.Point(204, 12)
        Me.btnSkala.Size = New System.Drawing.Size(90, 28)
        Me.btnSkala.Text = "Skala"
        Me.ClientSize = New System.Drawing.Size(306, 52)
        Me.Controls.Add(Me.btnKreis)
        Me.Controls.Add(Me.btnZeichen)
        Me.Controls.Add(Me.btnSkala)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Text = "Z-Divide - Aufgabenauswahl"
    End Sub

    ''' <summary>
    ''' Shown fires only on the first display, so a later change to AufgPositionZuWählen does not
    ''' update the caption.
    ''' </summary>
    Private Sub Aufgabenauswahl_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Me.Text = "Z-Divide - Aufgabe für Position " & AufgPositionZuWählen
    End Sub

    ''' <summary>
    ''' One handler serves all three buttons and tells them apart by sender. If the form is closed
    ''' any other way, Hauptformular.AufgPositionAusgewählt is not touched here.
    ''' </summary>
    Private Sub btnAufgabe_Click(sender As Object, e As EventArgs) Handles btnKreis.Click, btnZeichen.Click, btnSkala.Click
        If sender Is btnKreis Then Hauptformular.AufgPositionAusgewählt = 1
        If sender Is btnZeichen Then Hauptformular.AufgPositionAusgewählt = 2
        If sender Is btnSkala Then Hauptformular.AufgPositionAusgewählt = 3
        Me.Close()
    End Sub
End Class
