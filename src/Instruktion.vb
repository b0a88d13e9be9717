''' <summary>
''' Dialog that tells the four tasks, their targets and their keys.
''' </summary>
Public Class Instruktion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The read-only text box holds the whole instruction and is skipped by Tab, so keyboard focus
    ''' lands on the close button.
    ''' </summary>
    Friend WithEvents txtInstruktion As System.Windows.Forms.TextBox
    Friend WithEvents btnSchliessen As System.Windows.Forms.Button

    ''' <summary>
    ''' The layout is built in code: a 460 by 300 text box above a close button at the lower right
    ''' of a 484 by 362 client area.
    ''' </summary>
    Public Sub New()
        Me.txtInstruktion = New System.Windows.Forms.TextBox()
        Me.btnSchliessen = New System.Windows.Forms.Button()
        Me.txtInstruktion.Location = New System.Drawing.Point(12, 12)
        Me.txtInstruktion.Multiline = True
        Me.txtInstruktion.ReadOnly = True
        Me.txtInstruktion.TabStop = False
        Me.txtInstruktion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtInstruktion.Size = New System.Drawing.Size(460, 300)
        ' The lines are joined with vbCrLf, which a multiline TextBox needs for line breaks. The
        ' key list matches the training's keys: arrows for the three positions and space for the
        ' tone.
        Me.txtInstruktion.Text = "Z-Divide trainiert die geteilte Aufmerksamkeit: bis zu vier Aufgaben laufen gleichzeitig. Reagieren Sie so schnell wie möglich, sobald eine Aufgabe ihr Ziel zeigt, und nur dann." & vbCrLf & vbCrLf &
            "Skala: Ein Zeiger steigt und fällt. Erreicht er den gelben Bereich oben, ist das ein Ziel." & vbCrLf &
            "Kreis: Ein farbiger Kreis erscheint. Ein roter Kreis ist ein Ziel." & vbCrLf &
            "Zeichen: Ein Zeichen erscheint. Ein Buchstabe ist ein Ziel, eine Ziffer nicht." & vbCrLf &
            "Ton: Ein hoher Ton ist ein Ziel, ein tiefer Ton nicht." & vbCrLf & vbCrLf &
            "Tasten: Pfeil links für die linke Aufgabe, Pfeil nach unten für die mittlere, Pfeil rechts für die rechte, Leertaste für den Ton. Escape bricht das Training ab." & vbCrLf & vbCrLf &
            "Eine Taste ohne Ziel zählt als Fehler, ein Ziel ohne Taste als Auslassung."
        Me.btnSchliessen.Location = New System.Drawing.Point(372, 322)
        Me.btnSchliessen.Size = New System.Drawing.Size(100, 28)
        Me.btnSchliessen.Text = "Schließen"
        ' Enter runs the same click handler as the button and closes the dialog.
        Me.AcceptButton = Me.btnSchliessen
        Me.ClientSize = New System.Drawing.Size(484, 362)
        Me.Controls.Add(Me.txtInstruktion)
        Me.Controls.Add(Me.btnSchliessen)
        ' A fixed border with no minimize or maximize keeps the window at the size the fixed
        ' control positions assume.
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Z-Divide - Instruktion"
    End Sub

    Private Sub btnSchliessen_Click(sender As Object, e As EventArgs) Handles btnSchliessen.Click
        Me.Close()
    End Sub
End Class
