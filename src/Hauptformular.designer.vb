Partial Class Hauptformular
    Inherits System.Windows.Forms.Form

    'HINWEIS: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich. Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Hauptformular))
        Me.cmdStartTraining = New System.Windows.Forms.Button()
        Me.GruppeAufgaben = New System.Windows.Forms.GroupBox()
        Me.chkTonTraining = New System.Windows.Forms.CheckBox()
        Me.chkZeichenTraining = New System.Windows.Forms.CheckBox()
        Me.chkKreisTraining = New System.Windows.Forms.CheckBox()
        Me.chkSkalaTraining = New System.Windows.Forms.CheckBox()
        Me.GruppeDauer = New System.Windows.Forms.GroupBox()
        Me.lblMinuten = New System.Windows.Forms.Label()
        Me.updTrainingsDauer = New System.Windows.Forms.NumericUpDown()
        Me.GruppeBenutzer = New System.Windows.Forms.GroupBox()
        Me.cboUsername = New System.Windows.Forms.ComboBox()
        Me.cmdEnde = New System.Windows.Forms.Button()
        Me.tabOptionen = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GruppeIntervall = New System.Windows.Forms.GroupBox()
        Me.rbtSekunden_Adaptiv = New System.Windows.Forms.RadioButton()
        Me.rbtSekunden_8_0 = New System.Windows.Forms.RadioButton()
        Me.rbtSekunden_6_0 = New System.Windows.Forms.RadioButton()
        Me.rbtSekunden_5_0 = New System.Windows.Forms.RadioButton()
        Me.rbtSekunden_4_0 = New System.Windows.Forms.RadioButton()
        Me.rbtSekunden_3_0 = New System.Windows.Forms.RadioButton()
        Me.rbtSekunden_2_5 = New System.Windows.Forms.RadioButton()
        Me.rbtSekunden_2_0 = New System.Windows.Forms.RadioButton()
        Me.rbtSekunden_1_5 = New System.Windows.Forms.RadioButton()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GruppeAnordnung = New System.Windows.Forms.GroupBox()
        Me.grpZeichen = New System.Windows.Forms.GroupBox()
        Me.rbtZeichenRechts = New System.Windows.Forms.RadioButton()
        Me.rbtZeichenMitte = New System.Windows.Forms.RadioButton()
        Me.rbtZeichenLinks = New System.Windows.Forms.RadioButton()
        Me.grpKreis = New System.Windows.Forms.GroupBox()
        Me.rbtKreisRechts = New System.Windows.Forms.RadioButton()
        Me.rbtKreisMitte = New System.Windows.Forms.RadioButton()
        Me.rbtKreisLinks = New System.Windows.Forms.RadioButton()
        Me.grpSkala = New System.Windows.Forms.GroupBox()
        Me.rbtSkalaRechts = New System.Windows.Forms.RadioButton()
        Me.rbtSkalaMitte = New System.Windows.Forms.RadioButton()
        Me.rbtSkalaLinks = New System.Windows.Forms.RadioButton()
        Me.GruppeSpezial = New System.Windows.Forms.GroupBox()
        Me.chkVisuellesFeedback = New System.Windows.Forms.CheckBox()
        Me.chkRestZeitAnzeigen = New System.Windows.Forms.CheckBox()
        Me.lblFeedbackZeile2 = New System.Windows.Forms.Label()
        Me.grpAblenker = New System.Windows.Forms.GroupBox()
        Me.chkAblenkerRechts = New System.Windows.Forms.CheckBox()
        Me.chkAblenkerLinks = New System.Windows.Forms.CheckBox()
        Me.chkAblenkerObenUnten = New System.Windows.Forms.CheckBox()
        Me.rbtAblenkerNachLinks = New System.Windows.Forms.RadioButton()
        Me.rbtAblenkerNachRechts = New System.Windows.Forms.RadioButton()
        Me.chkFeedback = New System.Windows.Forms.CheckBox()
        Me.GruppeAdaptivität = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.rbtSpezifischeAdaptivität = New System.Windows.Forms.RadioButton()
        Me.rbtGlobalAdaptivität = New System.Windows.Forms.RadioButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.grpSonstige = New System.Windows.Forms.GroupBox()
        Me.btnLogFileOeffnen = New System.Windows.Forms.Button()
        Me.chkLogFile = New System.Windows.Forms.CheckBox()
        Me.GruppeWKeit = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblWkeitSkala = New System.Windows.Forms.Label()
        Me.updWkeitSkala = New System.Windows.Forms.NumericUpDown()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkGlobalWKeit = New System.Windows.Forms.CheckBox()
        Me.updGlobalWKeit = New System.Windows.Forms.NumericUpDown()
        Me.lblTon = New System.Windows.Forms.Label()
        Me.updTonWKeit = New System.Windows.Forms.NumericUpDown()
        Me.lblZeichen = New System.Windows.Forms.Label()
        Me.updZeichenWKeit = New System.Windows.Forms.NumericUpDown()
        Me.lblKreis = New System.Windows.Forms.Label()
        Me.updKreisWKeit = New System.Windows.Forms.NumericUpDown()
        Me.grpSaveSettings = New System.Windows.Forms.GroupBox()
        Me.btnSelectSavePath = New System.Windows.Forms.Button()
        Me.rbtUseStandardSavePath = New System.Windows.Forms.RadioButton()
        Me.rbtUseAlternateSavePath = New System.Windows.Forms.RadioButton()
        Me.txtAlternateSavePath = New System.Windows.Forms.TextBox()
        Me.lblMaxUsers = New System.Windows.Forms.Label()
        Me.updMaxUsers = New System.Windows.Forms.NumericUpDown()
        Me.GruppeSystemInfos = New System.Windows.Forms.GroupBox()
        Me.lblZeitmessung = New System.Windows.Forms.Label()
        Me.lblZeitmessungLabel = New System.Windows.Forms.Label()
        Me.lblWindowsTakt = New System.Windows.Forms.Label()
        Me.lblWindowsTaktLabel = New System.Windows.Forms.Label()
        Me.lblBildschirmgrösseLabel = New System.Windows.Forms.Label()
        Me.lblBildschirmgrösse = New System.Windows.Forms.Label()
        Me.grpGrösse = New System.Windows.Forms.GroupBox()
        Me.rbtDPI_1600_1200 = New System.Windows.Forms.RadioButton()
        Me.rbtDPI_1280_960 = New System.Windows.Forms.RadioButton()
        Me.rbtDPI_1024_768 = New System.Windows.Forms.RadioButton()
        Me.rbtDPI_800_600 = New System.Windows.Forms.RadioButton()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.grpPSKeys = New System.Windows.Forms.GroupBox()
        Me.btnStickBindung = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblSystemKey = New System.Windows.Forms.Label()
        Me.lblLabelSystemKey = New System.Windows.Forms.Label()
        Me.btnProdSysKey_Eingeben = New System.Windows.Forms.Button()
        Me.lblProdSysKey = New System.Windows.Forms.Label()
        Me.grpVersionsTyp = New System.Windows.Forms.GroupBox()
        Me.lblUpdateInfo = New System.Windows.Forms.Label()
        Me.lblLinkUpdatesManuell = New System.Windows.Forms.LinkLabel()
        Me.lblUpdates = New System.Windows.Forms.Label()
        Me.rbtUpdatesManuell = New System.Windows.Forms.RadioButton()
        Me.rbtUpdatesAutomatisch = New System.Windows.Forms.RadioButton()
        Me.lblAllRightsReserved = New System.Windows.Forms.Label()
        Me.btnCopyrightLizenzInfo = New System.Windows.Forms.Button()
        Me.lblCopyright = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.picProgrammSymbol = New System.Windows.Forms.PictureBox()
        Me.lblProgrammversion = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblLizenztyp = New System.Windows.Forms.Label()
        Me.lblLinkZDivide = New System.Windows.Forms.LinkLabel()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.btnInstruktion = New System.Windows.Forms.Button()
        Me.ImageList_Smalls = New System.Windows.Forms.ImageList(Me.components)
        Me.btnErgebnisseAnzeigen = New System.Windows.Forms.Button()
        Me.timHardlockReSearch = New System.Windows.Forms.Timer(Me.components)
        Me.bgwCheckUpdates = New System.ComponentModel.BackgroundWorker()
        Me.FolderBrowserDialogSavePath = New System.Windows.Forms.FolderBrowserDialog()
        Me.GruppeAufgaben.SuspendLayout()
        Me.GruppeDauer.SuspendLayout()
        CType(Me.updTrainingsDauer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GruppeBenutzer.SuspendLayout()
        Me.tabOptionen.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GruppeIntervall.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GruppeAnordnung.SuspendLayout()
        Me.grpZeichen.SuspendLayout()
        Me.grpKreis.SuspendLayout()
        Me.grpSkala.SuspendLayout()
        Me.GruppeSpezial.SuspendLayout()
        Me.grpAblenker.SuspendLayout()
        Me.GruppeAdaptivität.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.grpSonstige.SuspendLayout()
        Me.GruppeWKeit.SuspendLayout()
        CType(Me.updWkeitSkala, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updGlobalWKeit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updTonWKeit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updZeichenWKeit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.updKreisWKeit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSaveSettings.SuspendLayout()
        CType(Me.updMaxUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GruppeSystemInfos.SuspendLayout()
        Me.grpGrösse.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.grpPSKeys.SuspendLayout()
        Me.grpVersionsTyp.SuspendLayout()
        CType(Me.picProgrammSymbol, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdStartTraining
        '
        Me.cmdStartTraining.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStartTraining.Location = New System.Drawing.Point(253, 386)
        Me.cmdStartTraining.Name = "cmdStartTraining"
        Me.cmdStartTraining.Size = New System.Drawing.Size(133, 45)
        Me.cmdStartTraining.TabIndex = 1
        Me.cmdStartTraining.Text = "Training  &starten"
        Me.cmdStartTraining.UseVisualStyleBackColor = True
        '
        'GruppeAufgaben
        '
        Me.GruppeAufgaben.Controls.Add(Me.chkTonTraining)
        Me.GruppeAufgaben.Controls.Add(Me.chkZeichenTraining)
        Me.GruppeAufgaben.Controls.Add(Me.chkKreisTraining)
        Me.GruppeAufgaben.Controls.Add(Me.chkSkalaTraining)
        Me.GruppeAufgaben.Location = New System.Drawing.Point(6, 6)
        Me.GruppeAufgaben.Name = "GruppeAufgaben"
        Me.GruppeAufgaben.Size = New System.Drawing.Size(262, 152)
        Me.GruppeAufgaben.TabIndex = 2
        Me.GruppeAufgaben.TabStop = False
        Me.GruppeAufgaben.Text = "Aufgaben (Tastendruck wenn ...)"
        '
        'chkTonTraining
        '
        Me.chkTonTraining.AutoSize = True
        Me.chkTonTraining.Checked = True
        Me.chkTonTraining.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTonTraining.Location = New System.Drawing.Point(15, 115)
        Me.chkTonTraining.Name = "chkTonTraining"
        Me.chkTonTraining.Size = New System.Drawing.Size(103, 24)
        Me.chkTonTraining.TabIndex = 3
        Me.chkTonTraining.Text = "Hoher Ton"
        Me.chkTonTraining.UseVisualStyleBackColor = True
        '
        'chkZeichenTraining
        '
        Me.chkZeichenTraining.AutoSize = True
        Me.chkZeichenTraining.Checked = True
        Me.chkZeichenTraining.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkZeichenTraining.Location = New System.Drawing.Point(15, 85)
        Me.chkZeichenTraining.Name = "chkZeichenTraining"
        Me.chkZeichenTraining.Size = New System.Drawing.Size(105, 24)
        Me.chkZeichenTraining.TabIndex = 2
        Me.chkZeichenTraining.Text = "Buchstabe"
        Me.chkZeichenTraining.UseVisualStyleBackColor = True
        '
        'chkKreisTraining
        '
        Me.chkKreisTraining.AutoSize = True
        Me.chkKreisTraining.Checked = True
        Me.chkKreisTraining.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkKreisTraining.Location = New System.Drawing.Point(15, 55)
        Me.chkKreisTraining.Name = "chkKreisTraining"
        Me.chkKreisTraining.Size = New System.Drawing.Size(107, 24)
        Me.chkKreisTraining.TabIndex = 1
        Me.chkKreisTraining.Text = "Roter Kreis"
        Me.chkKreisTraining.UseVisualStyleBackColor = True
        '
        'chkSkalaTraining
        '
        Me.chkSkalaTraining.AutoSize = True
        Me.chkSkalaTraining.Checked = True
        Me.chkSkalaTraining.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSkalaTraining.Location = New System.Drawing.Point(15, 25)
        Me.chkSkalaTraining.Name = "chkSkalaTraining"
        Me.chkSkalaTraining.Size = New System.Drawing.Size(198, 24)
        Me.chkSkalaTraining.TabIndex = 0
        Me.chkSkalaTraining.Text = "Skala im gelben Bereich"
        Me.chkSkalaTraining.UseVisualStyleBackColor = True
        '
        'GruppeDauer
        '
        Me.GruppeDauer.Controls.Add(Me.lblMinuten)
        Me.GruppeDauer.Controls.Add(Me.updTrainingsDauer)
        Me.GruppeDauer.Location = New System.Drawing.Point(6, 164)
        Me.GruppeDauer.Name = "GruppeDauer"
        Me.GruppeDauer.Size = New System.Drawing.Size(262, 67)
        Me.GruppeDauer.TabIndex = 3
        Me.GruppeDauer.TabStop = False
        Me.GruppeDauer.Text = "Aufgabendauer"
        '
        'lblMinuten
        '
        Me.lblMinuten.AutoSize = True
        Me.lblMinuten.Location = New System.Drawing.Point(114, 28)
        Me.lblMinuten.Name = "lblMinuten"
        Me.lblMinuten.Size = New System.Drawing.Size(66, 20)
        Me.lblMinuten.TabIndex = 1
        Me.lblMinuten.Text = "Minuten"
        '
        'updTrainingsDauer
        '
        Me.updTrainingsDauer.Location = New System.Drawing.Point(57, 26)
        Me.updTrainingsDauer.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.updTrainingsDauer.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.updTrainingsDauer.Name = "updTrainingsDauer"
        Me.updTrainingsDauer.Size = New System.Drawing.Size(51, 26)
        Me.updTrainingsDauer.TabIndex = 0
        Me.updTrainingsDauer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.updTrainingsDauer.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'GruppeBenutzer
        '
        Me.GruppeBenutzer.Controls.Add(Me.cboUsername)
        Me.GruppeBenutzer.Location = New System.Drawing.Point(6, 237)
        Me.GruppeBenutzer.Name = "GruppeBenutzer"
        Me.GruppeBenutzer.Size = New System.Drawing.Size(262, 67)
        Me.GruppeBenutzer.TabIndex = 4
        Me.GruppeBenutzer.TabStop = False
        Me.GruppeBenutzer.Text = "Benutzername"
        '
        'cboUsername
        '
        Me.cboUsername.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cboUsername.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cboUsername.DisplayMember = "UserName"
        Me.cboUsername.FormattingEnabled = True
        Me.cboUsername.Location = New System.Drawing.Point(15, 25)
        Me.cboUsername.MaxLength = 32
        Me.cboUsername.Name = "cboUsername"
        Me.cboUsername.Size = New System.Drawing.Size(231, 28)
        Me.cboUsername.TabIndex = 5
        Me.cboUsername.ValueMember = "UserName"
        '
        'cmdEnde
        '
        Me.cmdEnde.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnde.Location = New System.Drawing.Point(392, 386)
        Me.cmdEnde.Name = "cmdEnde"
        Me.cmdEnde.Size = New System.Drawing.Size(99, 45)
        Me.cmdEnde.TabIndex = 5
        Me.cmdEnde.Text = "&Abbrechen"
        Me.cmdEnde.UseVisualStyleBackColor = True
        '
        'tabOptionen
        '
        Me.tabOptionen.Controls.Add(Me.TabPage1)
        Me.tabOptionen.Controls.Add(Me.TabPage3)
        Me.tabOptionen.Controls.Add(Me.TabPage2)
        Me.tabOptionen.Controls.Add(Me.TabPage5)
        Me.tabOptionen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabOptionen.Location = New System.Drawing.Point(12, 12)
        Me.tabOptionen.Name = "tabOptionen"
        Me.tabOptionen.SelectedIndex = 0
        Me.tabOptionen.Size = New System.Drawing.Size(478, 354)
        Me.tabOptionen.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GruppeIntervall)
        Me.TabPage1.Controls.Add(Me.GruppeAufgaben)
        Me.TabPage1.Controls.Add(Me.GruppeDauer)
        Me.TabPage1.Controls.Add(Me.GruppeBenutzer)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(470, 321)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Optionen"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GruppeIntervall
        '
        Me.GruppeIntervall.Controls.Add(Me.rbtSekunden_Adaptiv)
        Me.GruppeIntervall.Controls.Add(Me.rbtSekunden_8_0)
        Me.GruppeIntervall.Controls.Add(Me.rbtSekunden_6_0)
        Me.GruppeIntervall.Controls.Add(Me.rbtSekunden_5_0)
        Me.GruppeIntervall.Controls.Add(Me.rbtSekunden_4_0)
        Me.GruppeIntervall.Controls.Add(Me.rbtSekunden_3_0)
        Me.GruppeIntervall.Controls.Add(Me.rbtSekunden_2_5)
        Me.GruppeIntervall.Controls.Add(Me.rbtSekunden_2_0)
        Me.GruppeIntervall.Controls.Add(Me.rbtSekunden_1_5)
        Me.GruppeIntervall.Location = New System.Drawing.Point(274, 6)
        Me.GruppeIntervall.Name = "GruppeIntervall"
        Me.GruppeIntervall.Size = New System.Drawing.Size(162, 298)
        Me.GruppeIntervall.TabIndex = 1
        Me.GruppeIntervall.TabStop = False
        Me.GruppeIntervall.Text = "Aufgabenintervall"
        '
        'rbtSekunden_Adaptiv
        '
        Me.rbtSekunden_Adaptiv.AutoSize = True
        Me.rbtSekunden_Adaptiv.Location = New System.Drawing.Point(15, 268)
        Me.rbtSekunden_Adaptiv.Name = "rbtSekunden_Adaptiv"
        Me.rbtSekunden_Adaptiv.Size = New System.Drawing.Size(80, 24)
        Me.rbtSekunden_Adaptiv.TabIndex = 8
        Me.rbtSekunden_Adaptiv.Text = "Adaptiv"
        Me.rbtSekunden_Adaptiv.UseVisualStyleBackColor = True
        '
        'rbtSekunden_8_0
        '
        Me.rbtSekunden_8_0.AutoSize = True
        Me.rbtSekunden_8_0.Location = New System.Drawing.Point(15, 235)
        Me.rbtSekunden_8_0.Name = "rbtSekunden_8_0"
        Me.rbtSekunden_8_0.Size = New System.Drawing.Size(126, 24)
        Me.rbtSekunden_8_0.TabIndex = 7
        Me.rbtSekunden_8_0.Text = "8,0 Sekunden"
        Me.rbtSekunden_8_0.UseVisualStyleBackColor = True
        '
        'rbtSekunden_6_0
        '
        Me.rbtSekunden_6_0.AutoSize = True
        Me.rbtSekunden_6_0.Location = New System.Drawing.Point(15, 205)
        Me.rbtSekunden_6_0.Name = "rbtSekunden_6_0"
        Me.rbtSekunden_6_0.Size = New System.Drawing.Size(126, 24)
        Me.rbtSekunden_6_0.TabIndex = 6
        Me.rbtSekunden_6_0.Text = "6,0 Sekunden"
        Me.rbtSekunden_6_0.UseVisualStyleBackColor = True
        '
        'rbtSekunden_5_0
        '
        Me.rbtSekunden_5_0.AutoSize = True
        Me.rbtSekunden_5_0.Location = New System.Drawing.Point(15, 175)
        Me.rbtSekunden_5_0.Name = "rbtSekunden_5_0"
        Me.rbtSekunden_5_0.Size = New System.Drawing.Size(126, 24)
        Me.rbtSekunden_5_0.TabIndex = 5
        Me.rbtSekunden_5_0.Text = "5,0 Sekunden"
        Me.rbtSekunden_5_0.UseVisualStyleBackColor = True
        '
        'rbtSekunden_4_0
        '
        Me.rbtSekunden_4_0.AutoSize = True
        Me.rbtSekunden_4_0.Location = New System.Drawing.Point(15, 145)
        Me.rbtSekunden_4_0.Name = "rbtSekunden_4_0"
        Me.rbtSekunden_4_0.Size = New System.Drawing.Size(126, 24)
        Me.rbtSekunden_4_0.TabIndex = 4
        Me.rbtSekunden_4_0.Text = "4,0 Sekunden"
        Me.rbtSekunden_4_0.UseVisualStyleBackColor = True
        '
        'rbtSekunden_3_0
        '
        Me.rbtSekunden_3_0.AutoSize = True
        Me.rbtSekunden_3_0.Checked = True
        Me.rbtSekunden_3_0.Location = New System.Drawing.Point(15, 115)
        Me.rbtSekunden_3_0.Name = "rbtSekunden_3_0"
        Me.rbtSekunden_3_0.Size = New System.Drawing.Size(126, 24)
        Me.rbtSekunden_3_0.TabIndex = 3
        Me.rbtSekunden_3_0.TabStop = True
        Me.rbtSekunden_3_0.Text = "3,0 Sekunden"
        Me.rbtSekunden_3_0.UseVisualStyleBackColor = True
        '
        'rbtSekunden_2_5
        '
        Me.rbtSekunden_2_5.AutoSize = True
        Me.rbtSekunden_2_5.Location = New System.Drawing.Point(15, 85)
        Me.rbtSekunden_2_5.Name = "rbtSekunden_2_5"
        Me.rbtSekunden_2_5.Size = New System.Drawing.Size(126, 24)
        Me.rbtSekunden_2_5.TabIndex = 2
        Me.rbtSekunden_2_5.Text = "2,5 Sekunden"
        Me.rbtSekunden_2_5.UseVisualStyleBackColor = True
        '
        'rbtSekunden_2_0
        '
        Me.rbtSekunden_2_0.AutoSize = True
        Me.rbtSekunden_2_0.Location = New System.Drawing.Point(15, 55)
        Me.rbtSekunden_2_0.Name = "rbtSekunden_2_0"
        Me.rbtSekunden_2_0.Size = New System.Drawing.Size(126, 24)
        Me.rbtSekunden_2_0.TabIndex = 1
        Me.rbtSekunden_2_0.Text = "2,0 Sekunden"
        Me.rbtSekunden_2_0.UseVisualStyleBackColor = True
        '
        'rbtSekunden_1_5
        '
        Me.rbtSekunden_1_5.AutoSize = True
        Me.rbtSekunden_1_5.Location = New System.Drawing.Point(15, 25)
        Me.rbtSekunden_1_5.Name = "rbtSekunden_1_5"
        Me.rbtSekunden_1_5.Size = New System.Drawing.Size(126, 24)
        Me.rbtSekunden_1_5.TabIndex = 0
        Me.rbtSekunden_1_5.Text = "1,5 Sekunden"
        Me.rbtSekunden_1_5.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GruppeAnordnung)
        Me.TabPage3.Controls.Add(Me.GruppeSpezial)
        Me.TabPage3.Controls.Add(Me.GruppeAdaptivität)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(470, 321)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Erweitert"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GruppeAnordnung
        '
        Me.GruppeAnordnung.Controls.Add(Me.grpZeichen)
        Me.GruppeAnordnung.Controls.Add(Me.grpKreis)
        Me.GruppeAnordnung.Controls.Add(Me.grpSkala)
        Me.GruppeAnordnung.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GruppeAnordnung.Location = New System.Drawing.Point(3, 131)
        Me.GruppeAnordnung.Name = "GruppeAnordnung"
        Me.GruppeAnordnung.Size = New System.Drawing.Size(201, 163)
        Me.GruppeAnordnung.TabIndex = 6
        Me.GruppeAnordnung.TabStop = False
        Me.GruppeAnordnung.Text = "Anordnung"
        '
        'grpZeichen
        '
        Me.grpZeichen.Controls.Add(Me.rbtZeichenRechts)
        Me.grpZeichen.Controls.Add(Me.rbtZeichenMitte)
        Me.grpZeichen.Controls.Add(Me.rbtZeichenLinks)
        Me.grpZeichen.Location = New System.Drawing.Point(6, 111)
        Me.grpZeichen.Name = "grpZeichen"
        Me.grpZeichen.Size = New System.Drawing.Size(183, 42)
        Me.grpZeichen.TabIndex = 12
        Me.grpZeichen.TabStop = False
        Me.grpZeichen.Text = "Zeichen"
        '
        'rbtZeichenRechts
        '
        Me.rbtZeichenRechts.AutoSize = True
        Me.rbtZeichenRechts.Location = New System.Drawing.Point(116, 19)
        Me.rbtZeichenRechts.Name = "rbtZeichenRechts"
        Me.rbtZeichenRechts.Size = New System.Drawing.Size(59, 17)
        Me.rbtZeichenRechts.TabIndex = 2
        Me.rbtZeichenRechts.Text = "Rechts"
        Me.rbtZeichenRechts.UseVisualStyleBackColor = True
        '
        'rbtZeichenMitte
        '
        Me.rbtZeichenMitte.AutoSize = True
        Me.rbtZeichenMitte.Location = New System.Drawing.Point(62, 19)
        Me.rbtZeichenMitte.Name = "rbtZeichenMitte"
        Me.rbtZeichenMitte.Size = New System.Drawing.Size(48, 17)
        Me.rbtZeichenMitte.TabIndex = 1
        Me.rbtZeichenMitte.Text = "Mitte"
        Me.rbtZeichenMitte.UseVisualStyleBackColor = True
        '
        'rbtZeichenLinks
        '
        Me.rbtZeichenLinks.AutoSize = True
        Me.rbtZeichenLinks.Checked = True
        Me.rbtZeichenLinks.Location = New System.Drawing.Point(6, 19)
        Me.rbtZeichenLinks.Name = "rbtZeichenLinks"
        Me.rbtZeichenLinks.Size = New System.Drawing.Size(50, 17)
        Me.rbtZeichenLinks.TabIndex = 0
        Me.rbtZeichenLinks.TabStop = True
        Me.rbtZeichenLinks.Text = "Links"
        Me.rbtZeichenLinks.UseVisualStyleBackColor = True
        '
        'grpKreis
        '
        Me.grpKreis.Controls.Add(Me.rbtKreisRechts)
        Me.grpKreis.Controls.Add(Me.rbtKreisMitte)
        Me.grpKreis.Controls.Add(Me.rbtKreisLinks)
        Me.grpKreis.Location = New System.Drawing.Point(6, 63)
        Me.grpKreis.Name = "grpKreis"
        Me.grpKreis.Size = New System.Drawing.Size(183, 42)
        Me.grpKreis.TabIndex = 11
        Me.grpKreis.TabStop = False
        Me.grpKreis.Text = "Kreis"
        '
        'rbtKreisRechts
        '
        Me.rbtKreisRechts.AutoSize = True
        Me.rbtKreisRechts.Location = New System.Drawing.Point(116, 19)
        Me.rbtKreisRechts.Name = "rbtKreisRechts"
        Me.rbtKreisRechts.Size = New System.Drawing.Size(59, 17)
        Me.rbtKreisRechts.TabIndex = 2
        Me.rbtKreisRechts.Text = "Rechts"
        Me.rbtKreisRechts.UseVisualStyleBackColor = True
        '
        'rbtKreisMitte
        '
        Me.rbtKreisMitte.AutoSize = True
        Me.rbtKreisMitte.Checked = True
        Me.rbtKreisMitte.Location = New System.Drawing.Point(62, 19)
        Me.rbtKreisMitte.Name = "rbtKreisMitte"
        Me.rbtKreisMitte.Size = New System.Drawing.Size(48, 17)
        Me.rbtKreisMitte.TabIndex = 1
        Me.rbtKreisMitte.TabStop = True
        Me.rbtKreisMitte.Text = "Mitte"
        Me.rbtKreisMitte.UseVisualStyleBackColor = True
        '
        'rbtKreisLinks
        '
        Me.rbtKreisLinks.AutoSize = True
        Me.rbtKreisLinks.Location = New System.Drawing.Point(6, 19)
        Me.rbtKreisLinks.Name = "rbtKreisLinks"
        Me.rbtKreisLinks.Size = New System.Drawing.Size(50, 17)
        Me.rbtKreisLinks.TabIndex = 0
        Me.rbtKreisLinks.Text = "Links"
        Me.rbtKreisLinks.UseVisualStyleBackColor = True
        '
        'grpSkala
        '
        Me.grpSkala.Controls.Add(Me.rbtSkalaRechts)
        Me.grpSkala.Controls.Add(Me.rbtSkalaMitte)
        Me.grpSkala.Controls.Add(Me.rbtSkalaLinks)
        Me.grpSkala.Location = New System.Drawing.Point(6, 16)
        Me.grpSkala.Name = "grpSkala"
        Me.grpSkala.Size = New System.Drawing.Size(183, 42)
        Me.grpSkala.TabIndex = 10
        Me.grpSkala.TabStop = False
        Me.grpSkala.Text = "Skala"
        '
        'rbtSkalaRechts
        '
        Me.rbtSkalaRechts.AutoSize = True
        Me.rbtSkalaRechts.Checked = True
        Me.rbtSkalaRechts.Location = New System.Drawing.Point(116, 19)
        Me.rbtSkalaRechts.Name = "rbtSkalaRechts"
        Me.rbtSkalaRechts.Size = New System.Drawing.Size(59, 17)
        Me.rbtSkalaRechts.TabIndex = 2
        Me.rbtSkalaRechts.TabStop = True
        Me.rbtSkalaRechts.Text = "Rechts"
        Me.rbtSkalaRechts.UseVisualStyleBackColor = True
        '
        'rbtSkalaMitte
        '
        Me.rbtSkalaMitte.AutoSize = True
        Me.rbtSkalaMitte.Location = New System.Drawing.Point(60, 19)
        Me.rbtSkalaMitte.Name = "rbtSkalaMitte"
        Me.rbtSkalaMitte.Size = New System.Drawing.Size(48, 17)
        Me.rbtSkalaMitte.TabIndex = 1
        Me.rbtSkalaMitte.Text = "Mitte"
        Me.rbtSkalaMitte.UseVisualStyleBackColor = True
        '
        'rbtSkalaLinks
        '
        Me.rbtSkalaLinks.AutoSize = True
        Me.rbtSkalaLinks.Location = New System.Drawing.Point(6, 19)
        Me.rbtSkalaLinks.Name = "rbtSkalaLinks"
        Me.rbtSkalaLinks.Size = New System.Drawing.Size(50, 17)
        Me.rbtSkalaLinks.TabIndex = 0
        Me.rbtSkalaLinks.Text = "Links"
        Me.rbtSkalaLinks.UseVisualStyleBackColor = True
        '
        'GruppeSpezial
        '
        Me.GruppeSpezial.Controls.Add(Me.chkVisuellesFeedback)
        Me.GruppeSpezial.Controls.Add(Me.chkRestZeitAnzeigen)
        Me.GruppeSpezial.Controls.Add(Me.lblFeedbackZeile2)
        Me.GruppeSpezial.Controls.Add(Me.grpAblenker)
        Me.GruppeSpezial.Controls.Add(Me.chkFeedback)
        Me.GruppeSpezial.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GruppeSpezial.Location = New System.Drawing.Point(210, 0)
        Me.GruppeSpezial.Name = "GruppeSpezial"
        Me.GruppeSpezial.Size = New System.Drawing.Size(253, 294)
        Me.GruppeSpezial.TabIndex = 5
        Me.GruppeSpezial.TabStop = False
        Me.GruppeSpezial.Text = "Feedback und Ablenkung"
        '
        'chkVisuellesFeedback
        '
        Me.chkVisuellesFeedback.AutoSize = True
        Me.chkVisuellesFeedback.Checked = True
        Me.chkVisuellesFeedback.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisuellesFeedback.Location = New System.Drawing.Point(18, 110)
        Me.chkVisuellesFeedback.Name = "chkVisuellesFeedback"
        Me.chkVisuellesFeedback.Size = New System.Drawing.Size(165, 17)
        Me.chkVisuellesFeedback.TabIndex = 15
        Me.chkVisuellesFeedback.Text = "Gestuftes visuelles Feedback"
        Me.chkVisuellesFeedback.UseVisualStyleBackColor = True
        Me.chkVisuellesFeedback.Visible = False
        '
        'chkRestZeitAnzeigen
        '
        Me.chkRestZeitAnzeigen.AutoSize = True
        Me.chkRestZeitAnzeigen.Checked = True
        Me.chkRestZeitAnzeigen.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRestZeitAnzeigen.Location = New System.Drawing.Point(18, 68)
        Me.chkRestZeitAnzeigen.Name = "chkRestZeitAnzeigen"
        Me.chkRestZeitAnzeigen.Size = New System.Drawing.Size(178, 17)
        Me.chkRestZeitAnzeigen.TabIndex = 14
        Me.chkRestZeitAnzeigen.Text = "Restliche Trainingszeit anzeigen"
        Me.chkRestZeitAnzeigen.UseVisualStyleBackColor = True
        '
        'lblFeedbackZeile2
        '
        Me.lblFeedbackZeile2.AutoSize = True
        Me.lblFeedbackZeile2.Location = New System.Drawing.Point(39, 33)
        Me.lblFeedbackZeile2.Name = "lblFeedbackZeile2"
        Me.lblFeedbackZeile2.Size = New System.Drawing.Size(140, 13)
        Me.lblFeedbackZeile2.TabIndex = 13
        Me.lblFeedbackZeile2.Text = "(Feedback bzw. Ablenkung)"
        Me.lblFeedbackZeile2.Visible = False
        '
        'grpAblenker
        '
        Me.grpAblenker.Controls.Add(Me.chkAblenkerRechts)
        Me.grpAblenker.Controls.Add(Me.chkAblenkerLinks)
        Me.grpAblenker.Controls.Add(Me.chkAblenkerObenUnten)
        Me.grpAblenker.Controls.Add(Me.rbtAblenkerNachLinks)
        Me.grpAblenker.Controls.Add(Me.rbtAblenkerNachRechts)
        Me.grpAblenker.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAblenker.Location = New System.Drawing.Point(15, 195)
        Me.grpAblenker.Name = "grpAblenker"
        Me.grpAblenker.Size = New System.Drawing.Size(200, 89)
        Me.grpAblenker.TabIndex = 11
        Me.grpAblenker.TabStop = False
        Me.grpAblenker.Text = "Ablenker / optokinetische Stimulation"
        '
        'chkAblenkerRechts
        '
        Me.chkAblenkerRechts.AutoSize = True
        Me.chkAblenkerRechts.Location = New System.Drawing.Point(63, 19)
        Me.chkAblenkerRechts.Name = "chkAblenkerRechts"
        Me.chkAblenkerRechts.Size = New System.Drawing.Size(60, 17)
        Me.chkAblenkerRechts.TabIndex = 11
        Me.chkAblenkerRechts.Text = "Rechts"
        Me.chkAblenkerRechts.UseVisualStyleBackColor = True
        '
        'chkAblenkerLinks
        '
        Me.chkAblenkerLinks.AutoSize = True
        Me.chkAblenkerLinks.Location = New System.Drawing.Point(6, 19)
        Me.chkAblenkerLinks.Name = "chkAblenkerLinks"
        Me.chkAblenkerLinks.Size = New System.Drawing.Size(51, 17)
        Me.chkAblenkerLinks.TabIndex = 10
        Me.chkAblenkerLinks.Text = "Links"
        Me.chkAblenkerLinks.UseVisualStyleBackColor = True
        '
        'chkAblenkerObenUnten
        '
        Me.chkAblenkerObenUnten.AutoSize = True
        Me.chkAblenkerObenUnten.Location = New System.Drawing.Point(6, 42)
        Me.chkAblenkerObenUnten.Name = "chkAblenkerObenUnten"
        Me.chkAblenkerObenUnten.Size = New System.Drawing.Size(103, 17)
        Me.chkAblenkerObenUnten.TabIndex = 8
        Me.chkAblenkerObenUnten.Text = "Oben und unten"
        Me.chkAblenkerObenUnten.UseVisualStyleBackColor = True
        '
        'rbtAblenkerNachLinks
        '
        Me.rbtAblenkerNachLinks.AutoSize = True
        Me.rbtAblenkerNachLinks.Checked = True
        Me.rbtAblenkerNachLinks.Enabled = False
        Me.rbtAblenkerNachLinks.Location = New System.Drawing.Point(6, 64)
        Me.rbtAblenkerNachLinks.Name = "rbtAblenkerNachLinks"
        Me.rbtAblenkerNachLinks.Size = New System.Drawing.Size(75, 17)
        Me.rbtAblenkerNachLinks.TabIndex = 1
        Me.rbtAblenkerNachLinks.TabStop = True
        Me.rbtAblenkerNachLinks.Text = "Nach links"
        Me.rbtAblenkerNachLinks.UseVisualStyleBackColor = True
        '
        'rbtAblenkerNachRechts
        '
        Me.rbtAblenkerNachRechts.AutoSize = True
        Me.rbtAblenkerNachRechts.Enabled = False
        Me.rbtAblenkerNachRechts.Location = New System.Drawing.Point(87, 64)
        Me.rbtAblenkerNachRechts.Name = "rbtAblenkerNachRechts"
        Me.rbtAblenkerNachRechts.Size = New System.Drawing.Size(83, 17)
        Me.rbtAblenkerNachRechts.TabIndex = 0
        Me.rbtAblenkerNachRechts.Text = "Nach rechts"
        Me.rbtAblenkerNachRechts.UseVisualStyleBackColor = True
        '
        'chkFeedback
        '
        Me.chkFeedback.AutoSize = True
        Me.chkFeedback.Location = New System.Drawing.Point(18, 20)
        Me.chkFeedback.Name = "chkFeedback"
        Me.chkFeedback.Size = New System.Drawing.Size(195, 17)
        Me.chkFeedback.TabIndex = 3
        Me.chkFeedback.Text = "Reaktionszeiten laufend einblenden"
        Me.chkFeedback.UseVisualStyleBackColor = True
        '
        'GruppeAdaptivität
        '
        Me.GruppeAdaptivität.Controls.Add(Me.Label12)
        Me.GruppeAdaptivität.Controls.Add(Me.Label11)
        Me.GruppeAdaptivität.Controls.Add(Me.rbtSpezifischeAdaptivität)
        Me.GruppeAdaptivität.Controls.Add(Me.rbtGlobalAdaptivität)
        Me.GruppeAdaptivität.Enabled = False
        Me.GruppeAdaptivität.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GruppeAdaptivität.Location = New System.Drawing.Point(3, 3)
        Me.GruppeAdaptivität.Name = "GruppeAdaptivität"
        Me.GruppeAdaptivität.Size = New System.Drawing.Size(201, 110)
        Me.GruppeAdaptivität.TabIndex = 2
        Me.GruppeAdaptivität.TabStop = False
        Me.GruppeAdaptivität.Text = "Tempo-Adaptivität"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(22, 84)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(170, 13)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "an spezifische Leistung adaptieren"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(22, 39)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(132, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Gesamtleistung adaptieren"
        '
        'rbtSpezifischeAdaptivität
        '
        Me.rbtSpezifischeAdaptivität.AutoSize = True
        Me.rbtSpezifischeAdaptivität.Location = New System.Drawing.Point(6, 64)
        Me.rbtSpezifischeAdaptivität.Name = "rbtSpezifischeAdaptivität"
        Me.rbtSpezifischeAdaptivität.Size = New System.Drawing.Size(173, 17)
        Me.rbtSpezifischeAdaptivität.TabIndex = 21
        Me.rbtSpezifischeAdaptivität.Text = "Tempo der einzelnen Aufgaben"
        Me.rbtSpezifischeAdaptivität.UseVisualStyleBackColor = True
        '
        'rbtGlobalAdaptivität
        '
        Me.rbtGlobalAdaptivität.AutoSize = True
        Me.rbtGlobalAdaptivität.Checked = True
        Me.rbtGlobalAdaptivität.Location = New System.Drawing.Point(6, 19)
        Me.rbtGlobalAdaptivität.Name = "rbtGlobalAdaptivität"
        Me.rbtGlobalAdaptivität.Size = New System.Drawing.Size(132, 17)
        Me.rbtGlobalAdaptivität.TabIndex = 20
        Me.rbtGlobalAdaptivität.TabStop = True
        Me.rbtGlobalAdaptivität.Text = "Allgemeines Tempo an"
        Me.rbtGlobalAdaptivität.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.grpSonstige)
        Me.TabPage2.Controls.Add(Me.GruppeWKeit)
        Me.TabPage2.Controls.Add(Me.grpSaveSettings)
        Me.TabPage2.Controls.Add(Me.GruppeSystemInfos)
        Me.TabPage2.Controls.Add(Me.grpGrösse)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(470, 321)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Experten"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'grpSonstige
        '
        Me.grpSonstige.Controls.Add(Me.btnLogFileOeffnen)
        Me.grpSonstige.Controls.Add(Me.chkLogFile)
        Me.grpSonstige.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSonstige.Location = New System.Drawing.Point(6, 56)
        Me.grpSonstige.Name = "grpSonstige"
        Me.grpSonstige.Size = New System.Drawing.Size(223, 63)
        Me.grpSonstige.TabIndex = 13
        Me.grpSonstige.TabStop = False
        '
        'btnLogFileOeffnen
        '
        Me.btnLogFileOeffnen.Location = New System.Drawing.Point(25, 32)
        Me.btnLogFileOeffnen.Name = "btnLogFileOeffnen"
        Me.btnLogFileOeffnen.Size = New System.Drawing.Size(150, 23)
        Me.btnLogFileOeffnen.TabIndex = 14
        Me.btnLogFileOeffnen.Text = "Protokoll öffnen"
        Me.btnLogFileOeffnen.UseVisualStyleBackColor = True
        '
        'chkLogFile
        '
        Me.chkLogFile.AutoSize = True
        Me.chkLogFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLogFile.Location = New System.Drawing.Point(6, 14)
        Me.chkLogFile.Name = "chkLogFile"
        Me.chkLogFile.Size = New System.Drawing.Size(144, 17)
        Me.chkLogFile.TabIndex = 12
        Me.chkLogFile.Text = "Protokoll-Datei aktivieren"
        Me.chkLogFile.UseVisualStyleBackColor = True
        '
        'GruppeWKeit
        '
        Me.GruppeWKeit.Controls.Add(Me.Label6)
        Me.GruppeWKeit.Controls.Add(Me.lblWkeitSkala)
        Me.GruppeWKeit.Controls.Add(Me.updWkeitSkala)
        Me.GruppeWKeit.Controls.Add(Me.Label4)
        Me.GruppeWKeit.Controls.Add(Me.Label3)
        Me.GruppeWKeit.Controls.Add(Me.Label2)
        Me.GruppeWKeit.Controls.Add(Me.Label1)
        Me.GruppeWKeit.Controls.Add(Me.chkGlobalWKeit)
        Me.GruppeWKeit.Controls.Add(Me.updGlobalWKeit)
        Me.GruppeWKeit.Controls.Add(Me.lblTon)
        Me.GruppeWKeit.Controls.Add(Me.updTonWKeit)
        Me.GruppeWKeit.Controls.Add(Me.lblZeichen)
        Me.GruppeWKeit.Controls.Add(Me.updZeichenWKeit)
        Me.GruppeWKeit.Controls.Add(Me.lblKreis)
        Me.GruppeWKeit.Controls.Add(Me.updKreisWKeit)
        Me.GruppeWKeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GruppeWKeit.Location = New System.Drawing.Point(6, 3)
        Me.GruppeWKeit.Name = "GruppeWKeit"
        Me.GruppeWKeit.Size = New System.Drawing.Size(223, 47)
        Me.GruppeWKeit.TabIndex = 0
        Me.GruppeWKeit.TabStop = False
        Me.GruppeWKeit.Text = "Wahrscheinlichkeit für Zielreiz"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(87, 94)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(34, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "1 von"
        Me.Label6.Visible = False
        '
        'lblWkeitSkala
        '
        Me.lblWkeitSkala.AutoSize = True
        Me.lblWkeitSkala.Enabled = False
        Me.lblWkeitSkala.Location = New System.Drawing.Point(26, 94)
        Me.lblWkeitSkala.Name = "lblWkeitSkala"
        Me.lblWkeitSkala.Size = New System.Drawing.Size(37, 13)
        Me.lblWkeitSkala.TabIndex = 16
        Me.lblWkeitSkala.Text = "Skala:"
        Me.lblWkeitSkala.Visible = False
        '
        'updWkeitSkala
        '
        Me.updWkeitSkala.Enabled = False
        Me.updWkeitSkala.Location = New System.Drawing.Point(129, 93)
        Me.updWkeitSkala.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.updWkeitSkala.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.updWkeitSkala.Name = "updWkeitSkala"
        Me.updWkeitSkala.Size = New System.Drawing.Size(46, 20)
        Me.updWkeitSkala.TabIndex = 15
        Me.updWkeitSkala.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.updWkeitSkala.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(87, 119)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "1 von"
        Me.Label4.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(87, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "1 von"
        Me.Label3.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(87, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "1 von"
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(87, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "1 von"
        '
        'chkGlobalWKeit
        '
        Me.chkGlobalWKeit.AutoSize = True
        Me.chkGlobalWKeit.Checked = True
        Me.chkGlobalWKeit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkGlobalWKeit.Location = New System.Drawing.Point(6, 19)
        Me.chkGlobalWKeit.Name = "chkGlobalWKeit"
        Me.chkGlobalWKeit.Size = New System.Drawing.Size(59, 17)
        Me.chkGlobalWKeit.TabIndex = 10
        Me.chkGlobalWKeit.Text = "Global:"
        Me.chkGlobalWKeit.UseVisualStyleBackColor = True
        Me.chkGlobalWKeit.Visible = False
        '
        'updGlobalWKeit
        '
        Me.updGlobalWKeit.Location = New System.Drawing.Point(129, 18)
        Me.updGlobalWKeit.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.updGlobalWKeit.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.updGlobalWKeit.Name = "updGlobalWKeit"
        Me.updGlobalWKeit.Size = New System.Drawing.Size(46, 20)
        Me.updGlobalWKeit.TabIndex = 8
        Me.updGlobalWKeit.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'lblTon
        '
        Me.lblTon.AutoSize = True
        Me.lblTon.Enabled = False
        Me.lblTon.Location = New System.Drawing.Point(26, 119)
        Me.lblTon.Name = "lblTon"
        Me.lblTon.Size = New System.Drawing.Size(29, 13)
        Me.lblTon.TabIndex = 5
        Me.lblTon.Text = "Ton:"
        Me.lblTon.Visible = False
        '
        'updTonWKeit
        '
        Me.updTonWKeit.Enabled = False
        Me.updTonWKeit.Location = New System.Drawing.Point(129, 118)
        Me.updTonWKeit.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.updTonWKeit.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.updTonWKeit.Name = "updTonWKeit"
        Me.updTonWKeit.Size = New System.Drawing.Size(46, 20)
        Me.updTonWKeit.TabIndex = 4
        Me.updTonWKeit.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.updTonWKeit.Visible = False
        '
        'lblZeichen
        '
        Me.lblZeichen.AutoSize = True
        Me.lblZeichen.Enabled = False
        Me.lblZeichen.Location = New System.Drawing.Point(26, 69)
        Me.lblZeichen.Name = "lblZeichen"
        Me.lblZeichen.Size = New System.Drawing.Size(49, 13)
        Me.lblZeichen.TabIndex = 3
        Me.lblZeichen.Text = "Zeichen:"
        Me.lblZeichen.Visible = False
        '
        'updZeichenWKeit
        '
        Me.updZeichenWKeit.Enabled = False
        Me.updZeichenWKeit.Location = New System.Drawing.Point(129, 67)
        Me.updZeichenWKeit.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.updZeichenWKeit.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.updZeichenWKeit.Name = "updZeichenWKeit"
        Me.updZeichenWKeit.Size = New System.Drawing.Size(46, 20)
        Me.updZeichenWKeit.TabIndex = 2
        Me.updZeichenWKeit.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.updZeichenWKeit.Visible = False
        '
        'lblKreis
        '
        Me.lblKreis.AutoSize = True
        Me.lblKreis.Enabled = False
        Me.lblKreis.Location = New System.Drawing.Point(26, 43)
        Me.lblKreis.Name = "lblKreis"
        Me.lblKreis.Size = New System.Drawing.Size(33, 13)
        Me.lblKreis.TabIndex = 1
        Me.lblKreis.Text = "Kreis:"
        Me.lblKreis.Visible = False
        '
        'updKreisWKeit
        '
        Me.updKreisWKeit.Enabled = False
        Me.updKreisWKeit.Location = New System.Drawing.Point(129, 41)
        Me.updKreisWKeit.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.updKreisWKeit.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.updKreisWKeit.Name = "updKreisWKeit"
        Me.updKreisWKeit.Size = New System.Drawing.Size(46, 20)
        Me.updKreisWKeit.TabIndex = 0
        Me.updKreisWKeit.Value = New Decimal(New Integer() {5, 0, 0, 0})
        Me.updKreisWKeit.Visible = False
        '
        'grpSaveSettings
        '
        Me.grpSaveSettings.Controls.Add(Me.btnSelectSavePath)
        Me.grpSaveSettings.Controls.Add(Me.rbtUseStandardSavePath)
        Me.grpSaveSettings.Controls.Add(Me.rbtUseAlternateSavePath)
        Me.grpSaveSettings.Controls.Add(Me.txtAlternateSavePath)
        Me.grpSaveSettings.Controls.Add(Me.lblMaxUsers)
        Me.grpSaveSettings.Controls.Add(Me.updMaxUsers)
        Me.grpSaveSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpSaveSettings.Location = New System.Drawing.Point(6, 119)
        Me.grpSaveSettings.Name = "grpSaveSettings"
        Me.grpSaveSettings.Size = New System.Drawing.Size(441, 112)
        Me.grpSaveSettings.TabIndex = 11
        Me.grpSaveSettings.TabStop = False
        Me.grpSaveSettings.Text = "Speichereinstellungen"
        '
        'btnSelectSavePath
        '
        Me.btnSelectSavePath.Location = New System.Drawing.Point(360, 42)
        Me.btnSelectSavePath.Margin = New System.Windows.Forms.Padding(2)
        Me.btnSelectSavePath.Name = "btnSelectSavePath"
        Me.btnSelectSavePath.Size = New System.Drawing.Size(76, 32)
        Me.btnSelectSavePath.TabIndex = 17
        Me.btnSelectSavePath.Text = "Aus&wählen"
        Me.btnSelectSavePath.UseVisualStyleBackColor = True
        '
        'rbtUseStandardSavePath
        '
        Me.rbtUseStandardSavePath.AutoSize = True
        Me.rbtUseStandardSavePath.Checked = True
        Me.rbtUseStandardSavePath.Location = New System.Drawing.Point(8, 50)
        Me.rbtUseStandardSavePath.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtUseStandardSavePath.Name = "rbtUseStandardSavePath"
        Me.rbtUseStandardSavePath.Size = New System.Drawing.Size(134, 17)
        Me.rbtUseStandardSavePath.TabIndex = 16
        Me.rbtUseStandardSavePath.TabStop = True
        Me.rbtUseStandardSavePath.Text = "Standard Speicherpfad"
        Me.rbtUseStandardSavePath.UseVisualStyleBackColor = True
        '
        'rbtUseAlternateSavePath
        '
        Me.rbtUseAlternateSavePath.AutoSize = True
        Me.rbtUseAlternateSavePath.Location = New System.Drawing.Point(170, 50)
        Me.rbtUseAlternateSavePath.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtUseAlternateSavePath.Name = "rbtUseAlternateSavePath"
        Me.rbtUseAlternateSavePath.Size = New System.Drawing.Size(190, 17)
        Me.rbtUseAlternateSavePath.TabIndex = 15
        Me.rbtUseAlternateSavePath.Text = "Anderen Speicherpfad verwenden:"
        Me.rbtUseAlternateSavePath.UseVisualStyleBackColor = True
        '
        'txtAlternateSavePath
        '
        Me.txtAlternateSavePath.Enabled = False
        Me.txtAlternateSavePath.Location = New System.Drawing.Point(8, 79)
        Me.txtAlternateSavePath.Margin = New System.Windows.Forms.Padding(2)
        Me.txtAlternateSavePath.Name = "txtAlternateSavePath"
        Me.txtAlternateSavePath.Size = New System.Drawing.Size(428, 20)
        Me.txtAlternateSavePath.TabIndex = 13
        '
        'lblMaxUsers
        '
        Me.lblMaxUsers.AutoSize = True
        Me.lblMaxUsers.Location = New System.Drawing.Point(6, 22)
        Me.lblMaxUsers.Name = "lblMaxUsers"
        Me.lblMaxUsers.Size = New System.Drawing.Size(195, 13)
        Me.lblMaxUsers.TabIndex = 11
        Me.lblMaxUsers.Text = "Maximale Anzahl gespeicherte Benutzer"
        '
        'updMaxUsers
        '
        Me.updMaxUsers.Location = New System.Drawing.Point(229, 20)
        Me.updMaxUsers.Maximum = New Decimal(New Integer() {2047, 0, 0, 0})
        Me.updMaxUsers.Minimum = New Decimal(New Integer() {2, 0, 0, 0})
        Me.updMaxUsers.Name = "updMaxUsers"
        Me.updMaxUsers.Size = New System.Drawing.Size(48, 20)
        Me.updMaxUsers.TabIndex = 8
        Me.updMaxUsers.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'GruppeSystemInfos
        '
        Me.GruppeSystemInfos.Controls.Add(Me.lblZeitmessung)
        Me.GruppeSystemInfos.Controls.Add(Me.lblZeitmessungLabel)
        Me.GruppeSystemInfos.Controls.Add(Me.lblWindowsTakt)
        Me.GruppeSystemInfos.Controls.Add(Me.lblWindowsTaktLabel)
        Me.GruppeSystemInfos.Controls.Add(Me.lblBildschirmgrösseLabel)
        Me.GruppeSystemInfos.Controls.Add(Me.lblBildschirmgrösse)
        Me.GruppeSystemInfos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GruppeSystemInfos.Location = New System.Drawing.Point(6, 237)
        Me.GruppeSystemInfos.Name = "GruppeSystemInfos"
        Me.GruppeSystemInfos.Size = New System.Drawing.Size(441, 78)
        Me.GruppeSystemInfos.TabIndex = 10
        Me.GruppeSystemInfos.TabStop = False
        Me.GruppeSystemInfos.Text = "System-Informationen"
        '
        'lblZeitmessung
        '
        Me.lblZeitmessung.AutoSize = True
        Me.lblZeitmessung.Location = New System.Drawing.Point(345, 34)
        Me.lblZeitmessung.Name = "lblZeitmessung"
        Me.lblZeitmessung.Size = New System.Drawing.Size(58, 13)
        Me.lblZeitmessung.TabIndex = 13
        Me.lblZeitmessung.Text = "unbekannt"
        Me.lblZeitmessung.Visible = False
        '
        'lblZeitmessungLabel
        '
        Me.lblZeitmessungLabel.AutoSize = True
        Me.lblZeitmessungLabel.Location = New System.Drawing.Point(254, 34)
        Me.lblZeitmessungLabel.Name = "lblZeitmessungLabel"
        Me.lblZeitmessungLabel.Size = New System.Drawing.Size(92, 13)
        Me.lblZeitmessungLabel.TabIndex = 12
        Me.lblZeitmessungLabel.Text = "Zeitmessungstyp: "
        Me.lblZeitmessungLabel.Visible = False
        '
        'lblWindowsTakt
        '
        Me.lblWindowsTakt.AutoSize = True
        Me.lblWindowsTakt.Location = New System.Drawing.Point(101, 47)
        Me.lblWindowsTakt.Name = "lblWindowsTakt"
        Me.lblWindowsTakt.Size = New System.Drawing.Size(58, 13)
        Me.lblWindowsTakt.TabIndex = 11
        Me.lblWindowsTakt.Text = "unbekannt"
        '
        'lblWindowsTaktLabel
        '
        Me.lblWindowsTaktLabel.AutoSize = True
        Me.lblWindowsTaktLabel.Location = New System.Drawing.Point(10, 47)
        Me.lblWindowsTaktLabel.Name = "lblWindowsTaktLabel"
        Me.lblWindowsTaktLabel.Size = New System.Drawing.Size(82, 13)
        Me.lblWindowsTaktLabel.TabIndex = 10
        Me.lblWindowsTaktLabel.Text = "Windows-Takt: "
        '
        'lblBildschirmgrösseLabel
        '
        Me.lblBildschirmgrösseLabel.AutoSize = True
        Me.lblBildschirmgrösseLabel.Location = New System.Drawing.Point(10, 25)
        Me.lblBildschirmgrösseLabel.Name = "lblBildschirmgrösseLabel"
        Me.lblBildschirmgrösseLabel.Size = New System.Drawing.Size(91, 13)
        Me.lblBildschirmgrösseLabel.TabIndex = 8
        Me.lblBildschirmgrösseLabel.Text = "Bildschirmgrösse: "
        '
        'lblBildschirmgrösse
        '
        Me.lblBildschirmgrösse.AutoSize = True
        Me.lblBildschirmgrösse.Location = New System.Drawing.Point(101, 25)
        Me.lblBildschirmgrösse.Name = "lblBildschirmgrösse"
        Me.lblBildschirmgrösse.Size = New System.Drawing.Size(58, 13)
        Me.lblBildschirmgrösse.TabIndex = 9
        Me.lblBildschirmgrösse.Text = "unbekannt"
        '
        'grpGrösse
        '
        Me.grpGrösse.Controls.Add(Me.rbtDPI_1600_1200)
        Me.grpGrösse.Controls.Add(Me.rbtDPI_1280_960)
        Me.grpGrösse.Controls.Add(Me.rbtDPI_1024_768)
        Me.grpGrösse.Controls.Add(Me.rbtDPI_800_600)
        Me.grpGrösse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpGrösse.Location = New System.Drawing.Point(235, 3)
        Me.grpGrösse.Name = "grpGrösse"
        Me.grpGrösse.Size = New System.Drawing.Size(212, 79)
        Me.grpGrösse.TabIndex = 8
        Me.grpGrösse.TabStop = False
        Me.grpGrösse.Text = "Aufgabengrösse angepasst an Bildschirmauflösung:"
        '
        'rbtDPI_1600_1200
        '
        Me.rbtDPI_1600_1200.AutoSize = True
        Me.rbtDPI_1600_1200.Enabled = False
        Me.rbtDPI_1600_1200.Location = New System.Drawing.Point(97, 53)
        Me.rbtDPI_1600_1200.Name = "rbtDPI_1600_1200"
        Me.rbtDPI_1600_1200.Size = New System.Drawing.Size(83, 17)
        Me.rbtDPI_1600_1200.TabIndex = 3
        Me.rbtDPI_1600_1200.Text = "1600 * 1200"
        Me.rbtDPI_1600_1200.UseVisualStyleBackColor = True
        '
        'rbtDPI_1280_960
        '
        Me.rbtDPI_1280_960.AutoSize = True
        Me.rbtDPI_1280_960.Enabled = False
        Me.rbtDPI_1280_960.Location = New System.Drawing.Point(14, 53)
        Me.rbtDPI_1280_960.Name = "rbtDPI_1280_960"
        Me.rbtDPI_1280_960.Size = New System.Drawing.Size(77, 17)
        Me.rbtDPI_1280_960.TabIndex = 2
        Me.rbtDPI_1280_960.Text = "1280 * 960"
        Me.rbtDPI_1280_960.UseVisualStyleBackColor = True
        '
        'rbtDPI_1024_768
        '
        Me.rbtDPI_1024_768.AutoSize = True
        Me.rbtDPI_1024_768.Enabled = False
        Me.rbtDPI_1024_768.Location = New System.Drawing.Point(97, 30)
        Me.rbtDPI_1024_768.Name = "rbtDPI_1024_768"
        Me.rbtDPI_1024_768.Size = New System.Drawing.Size(77, 17)
        Me.rbtDPI_1024_768.TabIndex = 1
        Me.rbtDPI_1024_768.Text = "1024 * 768"
        Me.rbtDPI_1024_768.UseVisualStyleBackColor = True
        '
        'rbtDPI_800_600
        '
        Me.rbtDPI_800_600.AutoSize = True
        Me.rbtDPI_800_600.Checked = True
        Me.rbtDPI_800_600.Location = New System.Drawing.Point(14, 30)
        Me.rbtDPI_800_600.Name = "rbtDPI_800_600"
        Me.rbtDPI_800_600.Size = New System.Drawing.Size(71, 17)
        Me.rbtDPI_800_600.TabIndex = 0
        Me.rbtDPI_800_600.TabStop = True
        Me.rbtDPI_800_600.Text = "800 * 600"
        Me.rbtDPI_800_600.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.grpPSKeys)
        Me.TabPage5.Controls.Add(Me.grpVersionsTyp)
        Me.TabPage5.Location = New System.Drawing.Point(4, 29)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(470, 321)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Programm"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'grpPSKeys
        '
        Me.grpPSKeys.Controls.Add(Me.btnStickBindung)
        Me.grpPSKeys.Controls.Add(Me.Label9)
        Me.grpPSKeys.Controls.Add(Me.lblSystemKey)
        Me.grpPSKeys.Controls.Add(Me.lblLabelSystemKey)
        Me.grpPSKeys.Controls.Add(Me.btnProdSysKey_Eingeben)
        Me.grpPSKeys.Controls.Add(Me.lblProdSysKey)
        Me.grpPSKeys.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPSKeys.Location = New System.Drawing.Point(0, 203)
        Me.grpPSKeys.Margin = New System.Windows.Forms.Padding(2)
        Me.grpPSKeys.Name = "grpPSKeys"
        Me.grpPSKeys.Padding = New System.Windows.Forms.Padding(2)
        Me.grpPSKeys.Size = New System.Drawing.Size(470, 118)
        Me.grpPSKeys.TabIndex = 14
        Me.grpPSKeys.TabStop = False
        Me.grpPSKeys.Text = "System- und Produkt-Schlüssel (für Vollversion):"
        '
        'btnStickBindung
        '
        Me.btnStickBindung.Location = New System.Drawing.Point(319, 22)
        Me.btnStickBindung.Name = "btnStickBindung"
        Me.btnStickBindung.Size = New System.Drawing.Size(146, 32)
        Me.btnStickBindung.TabIndex = 18
        Me.btnStickBindung.Text = "USB-Stick-Bindung"
        Me.btnStickBindung.UseVisualStyleBackColor = True
        Me.btnStickBindung.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(4, 67)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(137, 18)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Produkt-Schlüssel: "
        Me.Label9.Visible = False
        '
        'lblSystemKey
        '
        Me.lblSystemKey.AutoSize = True
        Me.lblSystemKey.Location = New System.Drawing.Point(192, 28)
        Me.lblSystemKey.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSystemKey.Name = "lblSystemKey"
        Me.lblSystemKey.Size = New System.Drawing.Size(104, 18)
        Me.lblSystemKey.TabIndex = 16
        Me.lblSystemKey.Text = "123.1234.1234"
        '
        'lblLabelSystemKey
        '
        Me.lblLabelSystemKey.AutoSize = True
        Me.lblLabelSystemKey.Location = New System.Drawing.Point(4, 28)
        Me.lblLabelSystemKey.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblLabelSystemKey.Name = "lblLabelSystemKey"
        Me.lblLabelSystemKey.Size = New System.Drawing.Size(194, 18)
        Me.lblLabelSystemKey.TabIndex = 15
        Me.lblLabelSystemKey.Text = "Z-Divide-System-Schlüssel: "
        '
        'btnProdSysKey_Eingeben
        '
        Me.btnProdSysKey_Eingeben.Location = New System.Drawing.Point(177, 59)
        Me.btnProdSysKey_Eingeben.Margin = New System.Windows.Forms.Padding(2)
        Me.btnProdSysKey_Eingeben.Name = "btnProdSysKey_Eingeben"
        Me.btnProdSysKey_Eingeben.Size = New System.Drawing.Size(288, 32)
        Me.btnProdSysKey_Eingeben.TabIndex = 1
        Me.btnProdSysKey_Eingeben.Text = "Produkt-Schlüssel eingeben"
        Me.btnProdSysKey_Eingeben.UseVisualStyleBackColor = True
        '
        'lblProdSysKey
        '
        Me.lblProdSysKey.AutoSize = True
        Me.lblProdSysKey.Font = New System.Drawing.Font("Lucida Console", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProdSysKey.Location = New System.Drawing.Point(4, 99)
        Me.lblProdSysKey.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblProdSysKey.Name = "lblProdSysKey"
        Me.lblProdSysKey.Size = New System.Drawing.Size(457, 16)
        Me.lblProdSysKey.TabIndex = 0
        Me.lblProdSysKey.Text = "XXXXX  -  XXXXX  -  XXXXX  -  XXXXX  -  XXXXX"
        Me.lblProdSysKey.Visible = False
        '
        'grpVersionsTyp
        '
        Me.grpVersionsTyp.Controls.Add(Me.lblUpdateInfo)
        Me.grpVersionsTyp.Controls.Add(Me.lblLinkUpdatesManuell)
        Me.grpVersionsTyp.Controls.Add(Me.lblUpdates)
        Me.grpVersionsTyp.Controls.Add(Me.rbtUpdatesManuell)
        Me.grpVersionsTyp.Controls.Add(Me.rbtUpdatesAutomatisch)
        Me.grpVersionsTyp.Controls.Add(Me.lblAllRightsReserved)
        Me.grpVersionsTyp.Controls.Add(Me.btnCopyrightLizenzInfo)
        Me.grpVersionsTyp.Controls.Add(Me.lblCopyright)
        Me.grpVersionsTyp.Controls.Add(Me.Label16)
        Me.grpVersionsTyp.Controls.Add(Me.picProgrammSymbol)
        Me.grpVersionsTyp.Controls.Add(Me.lblProgrammversion)
        Me.grpVersionsTyp.Controls.Add(Me.Label7)
        Me.grpVersionsTyp.Controls.Add(Me.lblLizenztyp)
        Me.grpVersionsTyp.Controls.Add(Me.lblLinkZDivide)
        Me.grpVersionsTyp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpVersionsTyp.Location = New System.Drawing.Point(2, 2)
        Me.grpVersionsTyp.Margin = New System.Windows.Forms.Padding(2)
        Me.grpVersionsTyp.Name = "grpVersionsTyp"
        Me.grpVersionsTyp.Padding = New System.Windows.Forms.Padding(2)
        Me.grpVersionsTyp.Size = New System.Drawing.Size(468, 196)
        Me.grpVersionsTyp.TabIndex = 12
        Me.grpVersionsTyp.TabStop = False
        '
        'lblUpdateInfo
        '
        Me.lblUpdateInfo.AutoSize = True
        Me.lblUpdateInfo.Location = New System.Drawing.Point(4, 95)
        Me.lblUpdateInfo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblUpdateInfo.Name = "lblUpdateInfo"
        Me.lblUpdateInfo.Size = New System.Drawing.Size(174, 18)
        Me.lblUpdateInfo.TabIndex = 26
        Me.lblUpdateInfo.Text = "Update-Status unbekannt"
        '
        'lblLinkUpdatesManuell
        '
        Me.lblLinkUpdatesManuell.AutoSize = True
        Me.lblLinkUpdatesManuell.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLinkUpdatesManuell.LinkArea = New System.Windows.Forms.LinkArea(8, 15)
        Me.lblLinkUpdatesManuell.Location = New System.Drawing.Point(284, 117)
        Me.lblLinkUpdatesManuell.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblLinkUpdatesManuell.Name = "lblLinkUpdatesManuell"
        Me.lblLinkUpdatesManuell.Size = New System.Drawing.Size(148, 22)
        Me.lblLinkUpdatesManuell.TabIndex = 24
        Me.lblLinkUpdatesManuell.TabStop = True
        Me.lblLinkUpdatesManuell.Text = "manuell (jetzt starten)"
        Me.lblLinkUpdatesManuell.UseCompatibleTextRendering = True
        '
        'lblUpdates
        '
        Me.lblUpdates.AutoSize = True
        Me.lblUpdates.Location = New System.Drawing.Point(4, 117)
        Me.lblUpdates.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblUpdates.Name = "lblUpdates"
        Me.lblUpdates.Size = New System.Drawing.Size(140, 18)
        Me.lblUpdates.TabIndex = 25
        Me.lblUpdates.Text = "Updates installieren:"
        '
        'rbtUpdatesManuell
        '
        Me.rbtUpdatesManuell.AutoSize = True
        Me.rbtUpdatesManuell.Checked = True
        Me.rbtUpdatesManuell.Location = New System.Drawing.Point(266, 119)
        Me.rbtUpdatesManuell.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtUpdatesManuell.Name = "rbtUpdatesManuell"
        Me.rbtUpdatesManuell.Size = New System.Drawing.Size(14, 13)
        Me.rbtUpdatesManuell.TabIndex = 24
        Me.rbtUpdatesManuell.TabStop = True
        Me.rbtUpdatesManuell.UseVisualStyleBackColor = True
        '
        'rbtUpdatesAutomatisch
        '
        Me.rbtUpdatesAutomatisch.AutoSize = True
        Me.rbtUpdatesAutomatisch.Location = New System.Drawing.Point(151, 115)
        Me.rbtUpdatesAutomatisch.Margin = New System.Windows.Forms.Padding(2)
        Me.rbtUpdatesAutomatisch.Name = "rbtUpdatesAutomatisch"
        Me.rbtUpdatesAutomatisch.Size = New System.Drawing.Size(107, 22)
        Me.rbtUpdatesAutomatisch.TabIndex = 18
        Me.rbtUpdatesAutomatisch.Text = "automatisch"
        Me.rbtUpdatesAutomatisch.UseVisualStyleBackColor = True
        '
        'lblAllRightsReserved
        '
        Me.lblAllRightsReserved.AutoSize = True
        Me.lblAllRightsReserved.Location = New System.Drawing.Point(4, 171)
        Me.lblAllRightsReserved.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAllRightsReserved.Name = "lblAllRightsReserved"
        Me.lblAllRightsReserved.Size = New System.Drawing.Size(162, 18)
        Me.lblAllRightsReserved.TabIndex = 19
        Me.lblAllRightsReserved.Text = "Alle Rechte vorbehalten"
        '
        'btnCopyrightLizenzInfo
        '
        Me.btnCopyrightLizenzInfo.Location = New System.Drawing.Point(244, 158)
        Me.btnCopyrightLizenzInfo.Margin = New System.Windows.Forms.Padding(2)
        Me.btnCopyrightLizenzInfo.Name = "btnCopyrightLizenzInfo"
        Me.btnCopyrightLizenzInfo.Size = New System.Drawing.Size(220, 32)
        Me.btnCopyrightLizenzInfo.TabIndex = 18
        Me.btnCopyrightLizenzInfo.Text = "Programm- und Lizenzinfos"
        Me.btnCopyrightLizenzInfo.UseVisualStyleBackColor = True
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.Location = New System.Drawing.Point(4, 148)
        Me.lblCopyright.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(214, 18)
        Me.lblCopyright.TabIndex = 17
        Me.lblCopyright.Text = "Copyright (C) 2016 BraleNo"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(4, 37)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 18)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Lizenz-Typ: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'picProgrammSymbol
        '
        Me.picProgrammSymbol.Image = CType(resources.GetObject("picProgrammSymbol.Image"), System.Drawing.Image)
        Me.picProgrammSymbol.Location = New System.Drawing.Point(343, 10)
        Me.picProgrammSymbol.Margin = New System.Windows.Forms.Padding(2)
        Me.picProgrammSymbol.Name = "picProgrammSymbol"
        Me.picProgrammSymbol.Size = New System.Drawing.Size(70, 76)
        Me.picProgrammSymbol.TabIndex = 15
        Me.picProgrammSymbol.TabStop = False
        '
        'lblProgrammversion
        '
        Me.lblProgrammversion.AutoSize = True
        Me.lblProgrammversion.Location = New System.Drawing.Point(154, 10)
        Me.lblProgrammversion.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblProgrammversion.Name = "lblProgrammversion"
        Me.lblProgrammversion.Size = New System.Drawing.Size(40, 18)
        Me.lblProgrammversion.TabIndex = 14
        Me.lblProgrammversion.Text = "1.0.0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(4, 10)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(154, 18)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Programm-Version:    "
        '
        'lblLizenztyp
        '
        Me.lblLizenztyp.AutoSize = True
        Me.lblLizenztyp.Location = New System.Drawing.Point(4, 63)
        Me.lblLizenztyp.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblLizenztyp.Name = "lblLizenztyp"
        Me.lblLizenztyp.Size = New System.Drawing.Size(200, 36)
        Me.lblLizenztyp.TabIndex = 1
        Me.lblLizenztyp.Text = "Version mit Zeitbegrenzung - " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Laufzeit endet: 30.12.2009"
        '
        'lblLinkZDivide
        '
        Me.lblLinkZDivide.AutoSize = True
        Me.lblLinkZDivide.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLinkZDivide.LinkArea = New System.Windows.Forms.LinkArea(19, 40)
        Me.lblLinkZDivide.Location = New System.Drawing.Point(4, 115)
        Me.lblLinkZDivide.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblLinkZDivide.Name = "lblLinkZDivide"
        Me.lblLinkZDivide.Size = New System.Drawing.Size(357, 22)
        Me.lblLinkZDivide.TabIndex = 23
        Me.lblLinkZDivide.TabStop = True
        Me.lblLinkZDivide.Text = "Z-Divide erwerben: www.tordebex.example/vollversion"
        Me.lblLinkZDivide.UseCompatibleTextRendering = True
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Kreis_Aufgabe.bmp")
        Me.ImageList1.Images.SetKeyName(1, "Skala_Aufgabe.bmp")
        Me.ImageList1.Images.SetKeyName(2, "Zeichen_Aufgabe.bmp")
        '
        'btnInstruktion
        '
        Me.btnInstruktion.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInstruktion.Location = New System.Drawing.Point(12, 386)
        Me.btnInstruktion.Name = "btnInstruktion"
        Me.btnInstruktion.Size = New System.Drawing.Size(117, 45)
        Me.btnInstruktion.TabIndex = 7
        Me.btnInstruktion.Text = "&Instruktion"
        Me.btnInstruktion.UseVisualStyleBackColor = True
        '
        'ImageList_Smalls
        '
        Me.ImageList_Smalls.ImageStream = CType(resources.GetObject("ImageList_Smalls.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList_Smalls.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList_Smalls.Images.SetKeyName(0, "picScale_small.gif")
        '
        'btnErgebnisseAnzeigen
        '
        Me.btnErgebnisseAnzeigen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnErgebnisseAnzeigen.Location = New System.Drawing.Point(135, 386)
        Me.btnErgebnisseAnzeigen.Name = "btnErgebnisseAnzeigen"
        Me.btnErgebnisseAnzeigen.Size = New System.Drawing.Size(112, 45)
        Me.btnErgebnisseAnzeigen.TabIndex = 8
        Me.btnErgebnisseAnzeigen.Text = "&Ergebnisse"
        Me.btnErgebnisseAnzeigen.UseVisualStyleBackColor = True
        '
        'timHardlockReSearch
        '
        Me.timHardlockReSearch.Interval = 4000
        '
        'Hauptformular
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(501, 441)
        Me.Controls.Add(Me.btnErgebnisseAnzeigen)
        Me.Controls.Add(Me.btnInstruktion)
        Me.Controls.Add(Me.tabOptionen)
        Me.Controls.Add(Me.cmdEnde)
        Me.Controls.Add(Me.cmdStartTraining)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(516, 469)
        Me.Name = "Hauptformular"
        Me.Text = "Z-Divide - Anmeldung"
        Me.GruppeAufgaben.ResumeLayout(False)
        Me.GruppeAufgaben.PerformLayout()
        Me.GruppeDauer.ResumeLayout(False)
        Me.GruppeDauer.PerformLayout()
        CType(Me.updTrainingsDauer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GruppeBenutzer.ResumeLayout(False)
        Me.tabOptionen.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GruppeIntervall.ResumeLayout(False)
        Me.GruppeIntervall.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GruppeAnordnung.ResumeLayout(False)
        Me.grpZeichen.ResumeLayout(False)
        Me.grpZeichen.PerformLayout()
        Me.grpKreis.ResumeLayout(False)
        Me.grpKreis.PerformLayout()
        Me.grpSkala.ResumeLayout(False)
        Me.grpSkala.PerformLayout()
        Me.GruppeSpezial.ResumeLayout(False)
        Me.GruppeSpezial.PerformLayout()
        Me.grpAblenker.ResumeLayout(False)
        Me.grpAblenker.PerformLayout()
        Me.GruppeAdaptivität.ResumeLayout(False)
        Me.GruppeAdaptivität.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.grpSonstige.ResumeLayout(False)
        Me.grpSonstige.PerformLayout()
        Me.GruppeWKeit.ResumeLayout(False)
        Me.GruppeWKeit.PerformLayout()
        CType(Me.updWkeitSkala, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updGlobalWKeit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updTonWKeit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updZeichenWKeit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.updKreisWKeit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSaveSettings.ResumeLayout(False)
        Me.grpSaveSettings.PerformLayout()
        CType(Me.updMaxUsers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GruppeSystemInfos.ResumeLayout(False)
        Me.GruppeSystemInfos.PerformLayout()
        Me.grpGrösse.ResumeLayout(False)
        Me.grpGrösse.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.grpPSKeys.ResumeLayout(False)
        Me.grpPSKeys.PerformLayout()
        Me.grpVersionsTyp.ResumeLayout(False)
        Me.grpVersionsTyp.PerformLayout()
        CType(Me.picProgrammSymbol, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
