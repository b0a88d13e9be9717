<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ZDivideMain
    Inherits System.Windows.Forms.Form

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    Private components As System.ComponentModel.IContainer

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.GruppeSkala = New System.Windows.Forms.GroupBox()
        Me.GruppeKreis = New System.Windows.Forms.GroupBox()
        Me.GruppeZeichen = New System.Windows.Forms.GroupBox()
        Me.grpTöne = New System.Windows.Forms.GroupBox()
        Me.picTonFeedback = New System.Windows.Forms.PictureBox()
        Me.picSkalaFeedback = New System.Windows.Forms.PictureBox()
        Me.picKreisFeedback = New System.Windows.Forms.PictureBox()
        Me.picZeichenFeedback = New System.Windows.Forms.PictureBox()
        Me.picAblenkerLinks = New System.Windows.Forms.PictureBox()
        Me.picAblenkerRechts = New System.Windows.Forms.PictureBox()
        Me.picAblenkerOben = New System.Windows.Forms.PictureBox()
        Me.picAblenkerUnten = New System.Windows.Forms.PictureBox()
        Me.lblRestZeit = New System.Windows.Forms.Label()
        Me.timGlobalTakt = New System.Windows.Forms.Timer(Me.components)
        Me.timKreisTakt = New System.Windows.Forms.Timer(Me.components)
        Me.timKreisDauer = New System.Windows.Forms.Timer(Me.components)
        Me.timZeichenTakt = New System.Windows.Forms.Timer(Me.components)
        Me.timTonTakt = New System.Windows.Forms.Timer(Me.components)
        Me.grpTöne.SuspendLayout()
        Me.SuspendLayout()
        '
        'GruppeSkala
        '
        Me.GruppeSkala.Location = New System.Drawing.Point(38, 152)
        Me.GruppeSkala.Name = "GruppeSkala"
        Me.GruppeSkala.Size = New System.Drawing.Size(236, 236)
        Me.GruppeSkala.TabStop = False
        Me.GruppeSkala.Text = "Skala"
        Me.GruppeSkala.Visible = False
        '
        'GruppeKreis
        '
        Me.GruppeKreis.Location = New System.Drawing.Point(280, 152)
        Me.GruppeKreis.Name = "GruppeKreis"
        Me.GruppeKreis.Size = New System.Drawing.Size(236, 236)
        Me.GruppeKreis.TabStop = False
        Me.GruppeKreis.Text = "Kreis"
        Me.GruppeKreis.Visible = False
        '
        'GruppeZeichen
        '
        Me.GruppeZeichen.Location = New System.Drawing.Point(522, 152)
        Me.GruppeZeichen.Name = "GruppeZeichen"
        Me.GruppeZeichen.Size = New System.Drawing.Size(236, 236)
        Me.GruppeZeichen.TabStop = False
        Me.GruppeZeichen.Text = "Zeichen"
        Me.GruppeZeichen.Visible = False
        '
        'grpTöne
        '
        Me.grpTöne.Controls.Add(Me.picTonFeedback)
        Me.grpTöne.Location = New System.Drawing.Point(56, 437)
        Me.grpTöne.Name = "grpTöne"
        Me.grpTöne.Size = New System.Drawing.Size(686, 86)
        Me.grpTöne.TabStop = False
        Me.grpTöne.Text = "Töne"
        Me.grpTöne.Visible = False
        '
        'picTonFeedback
        '
        Me.picTonFeedback.Location = New System.Drawing.Point(225, 30)
        Me.picTonFeedback.Name = "picTonFeedback"
        Me.picTonFeedback.Size = New System.Drawing.Size(236, 36)
        Me.picTonFeedback.Visible = False
        '
        'picSkalaFeedback
        '
        Me.picSkalaFeedback.Location = New System.Drawing.Point(38, 394)
        Me.picSkalaFeedback.Name = "picSkalaFeedback"
        Me.picSkalaFeedback.Size = New System.Drawing.Size(236, 36)
        Me.picSkalaFeedback.Visible = False
        '
        'picKreisFeedback
        '
        Me.picKreisFeedback.Location = New System.Drawing.Point(280, 394)
        Me.picKreisFeedback.Name = "picKreisFeedback"
        Me.picKreisFeedback.Size = New System.Drawing.Size(236, 36)
        Me.picKreisFeedback.Visible = False
        '
        'picZeichenFeedback
        '
        Me.picZeichenFeedback.Location = New System.Drawing.Point(522, 394)
        Me.picZeichenFeedback.Name = "picZeichenFeedback"
        Me.picZeichenFeedback.Size = New System.Drawing.Size(236, 36)
        Me.picZeichenFeedback.Visible = False
        '
        'picAblenkerLinks
        '
        Me.picAblenkerLinks.Dock = System.Windows.Forms.DockStyle.Left
        Me.picAblenkerLinks.Name = "picAblenkerLinks"
        Me.picAblenkerLinks.Size = New System.Drawing.Size(30, 570)
        Me.picAblenkerLinks.Visible = False
        '
        'picAblenkerRechts
        '
        Me.picAblenkerRechts.Dock = System.Windows.Forms.DockStyle.Right
        Me.picAblenkerRechts.Name = "picAblenkerRechts"
        Me.picAblenkerRechts.Size = New System.Drawing.Size(30, 570)
        Me.picAblenkerRechts.Visible = False
        '
        'picAblenkerOben
        '
        Me.picAblenkerOben.Dock = System.Windows.Forms.DockStyle.Top
        Me.picAblenkerOben.Name = "picAblenkerOben"
        Me.picAblenkerOben.Size = New System.Drawing.Size(798, 30)
        Me.picAblenkerOben.Visible = False
        '
        'picAblenkerUnten
        '
        Me.picAblenkerUnten.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.picAblenkerUnten.Name = "picAblenkerUnten"
        Me.picAblenkerUnten.Size = New System.Drawing.Size(798, 30)
        Me.picAblenkerUnten.Visible = False
        '
        'lblRestZeit
        '
        Me.lblRestZeit.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.lblRestZeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.lblRestZeit.Location = New System.Drawing.Point(250, 40)
        Me.lblRestZeit.Name = "lblRestZeit"
        Me.lblRestZeit.Size = New System.Drawing.Size(300, 30)
        Me.lblRestZeit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblRestZeit.Visible = False
        '
        'ZDivideMain
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(798, 570)
        Me.Controls.Add(Me.lblRestZeit)
        Me.Controls.Add(Me.picSkalaFeedback)
        Me.Controls.Add(Me.picKreisFeedback)
        Me.Controls.Add(Me.picZeichenFeedback)
        Me.Controls.Add(Me.GruppeSkala)
        Me.Controls.Add(Me.GruppeKreis)
        Me.Controls.Add(Me.GruppeZeichen)
        Me.Controls.Add(Me.grpTöne)
        Me.Controls.Add(Me.picAblenkerLinks)
        Me.Controls.Add(Me.picAblenkerRechts)
        Me.Controls.Add(Me.picAblenkerOben)
        Me.Controls.Add(Me.picAblenkerUnten)
        Me.KeyPreview = True
        Me.Name = "ZDivideMain"
        Me.Text = "Z-Divide - Training"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.grpTöne.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GruppeSkala As System.Windows.Forms.GroupBox
    Friend WithEvents GruppeKreis As System.Windows.Forms.GroupBox
    Friend WithEvents GruppeZeichen As System.Windows.Forms.GroupBox
    Friend WithEvents grpTöne As System.Windows.Forms.GroupBox
    Friend WithEvents picTonFeedback As System.Windows.Forms.PictureBox
    Friend WithEvents picSkalaFeedback As System.Windows.Forms.PictureBox
    Friend WithEvents picKreisFeedback As System.Windows.Forms.PictureBox
    Friend WithEvents picZeichenFeedback As System.Windows.Forms.PictureBox
    Friend WithEvents picAblenkerLinks As System.Windows.Forms.PictureBox
    Friend WithEvents picAblenkerRechts As System.Windows.Forms.PictureBox
    Friend WithEvents picAblenkerOben As System.Windows.Forms.PictureBox
    Friend WithEvents picAblenkerUnten As System.Windows.Forms.PictureBox
    Friend WithEvents lblRestZeit As System.Windows.Forms.Label
    Friend WithEvents timGlobalTakt As System.Windows.Forms.Timer
    Friend WithEvents timKreisTakt As System.Windows.Forms.Timer
    Friend WithEvents timKreisDauer As System.Windows.Forms.Timer
    Friend WithEvents timZeichenTakt As System.Windows.Forms.Timer
    Friend WithEvents timTonTakt As System.Windows.Forms.Timer
End Class
