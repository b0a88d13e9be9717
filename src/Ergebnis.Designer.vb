Partial Class Ergebnis
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Ergebnis))
        Me.cmdEnde = New System.Windows.Forms.Button()
        Me.tabErgebnis = New System.Windows.Forms.TabControl()
        Me.tabZusammenfassung = New System.Windows.Forms.TabPage()
        Me.lblTonLBL = New System.Windows.Forms.Label()
        Me.lblTonCHK = New System.Windows.Forms.Label()
        Me.lblSkalaLBL = New System.Windows.Forms.Label()
        Me.lblSkalaCHK = New System.Windows.Forms.Label()
        Me.lblZeichenLBL = New System.Windows.Forms.Label()
        Me.lblZeichenCHK = New System.Windows.Forms.Label()
        Me.lblKreisLBL = New System.Windows.Forms.Label()
        Me.lblKreisCHK = New System.Windows.Forms.Label()
        Me.lblQualitätGesamt = New System.Windows.Forms.Label()
        Me.lblQualitätGesamtLabel = New System.Windows.Forms.Label()
        Me.lblMWGesamt = New System.Windows.Forms.Label()
        Me.lblMWGesamtLabel = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblPunkteProMinute = New System.Windows.Forms.Label()
        Me.lblPunkteProMinuteLabel = New System.Windows.Forms.Label()
        Me.lblGesamtPunkte = New System.Windows.Forms.Label()
        Me.lblGesamtpunkteLabel = New System.Windows.Forms.Label()
        Me.lblZusfassDatenA = New System.Windows.Forms.Label()
        Me.lblZusfassNameA = New System.Windows.Forms.Label()
        Me.tabErgebnisÜbersicht = New System.Windows.Forms.TabPage()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblZusfassDaten = New System.Windows.Forms.Label()
        Me.grpTon = New System.Windows.Forms.GroupBox()
        Me.lblTonPunkte = New System.Windows.Forms.Label()
        Me.lblReizintervallTon = New System.Windows.Forms.Label()
        Me.lblZielreizeTon = New System.Windows.Forms.Label()
        Me.lblQualitätTon = New System.Windows.Forms.Label()
        Me.lblFehlerTon = New System.Windows.Forms.Label()
        Me.lblAuslassungenTon = New System.Windows.Forms.Label()
        Me.lblMWRichtigeRTon = New System.Windows.Forms.Label()
        Me.lblRichtigeRTon = New System.Windows.Forms.Label()
        Me.lblReizeGesamtTon = New System.Windows.Forms.Label()
        Me.grpZeichen = New System.Windows.Forms.GroupBox()
        Me.lblZeichenPunkte = New System.Windows.Forms.Label()
        Me.lblReizintervallZeichen = New System.Windows.Forms.Label()
        Me.lblZielreizeZeichen = New System.Windows.Forms.Label()
        Me.lblQualitätZeichen = New System.Windows.Forms.Label()
        Me.lblFehlerZeichen = New System.Windows.Forms.Label()
        Me.lblAuslassungenZeichen = New System.Windows.Forms.Label()
        Me.lblMWRichtigeRZeichen = New System.Windows.Forms.Label()
        Me.lblRichtigeRZeichen = New System.Windows.Forms.Label()
        Me.lblReizeGesamtZeichen = New System.Windows.Forms.Label()
        Me.grpSkala = New System.Windows.Forms.GroupBox()
        Me.lblSkalaPunkte = New System.Windows.Forms.Label()
        Me.lblReizintervallSkala = New System.Windows.Forms.Label()
        Me.lblMDXSkala = New System.Windows.Forms.Label()
        Me.lblZielreizeSkala = New System.Windows.Forms.Label()
        Me.lblQualitätSkala = New System.Windows.Forms.Label()
        Me.lblFehlerSkala = New System.Windows.Forms.Label()
        Me.lblAuslassungenSkala = New System.Windows.Forms.Label()
        Me.lblMWRichtigeRSkala = New System.Windows.Forms.Label()
        Me.lblRichtigeRSkala = New System.Windows.Forms.Label()
        Me.lblReizeGesamtSkala = New System.Windows.Forms.Label()
        Me.grpKreis = New System.Windows.Forms.GroupBox()
        Me.lblKreisPunkte = New System.Windows.Forms.Label()
        Me.lblReizintervallKreis = New System.Windows.Forms.Label()
        Me.lblZielreizeKreis = New System.Windows.Forms.Label()
        Me.lblQualitätKreis = New System.Windows.Forms.Label()
        Me.lblAuslassungenKreis = New System.Windows.Forms.Label()
        Me.lblMWRichtigeRKreis = New System.Windows.Forms.Label()
        Me.lblRichtigeRKreis = New System.Windows.Forms.Label()
        Me.lblReizeGesamtKreis = New System.Windows.Forms.Label()
        Me.lblFehlerKreis = New System.Windows.Forms.Label()
        Me.lblReizintervall = New System.Windows.Forms.Label()
        Me.lblZusfassName = New System.Windows.Forms.Label()
        Me.lblZielreize = New System.Windows.Forms.Label()
        Me.lblQualität = New System.Windows.Forms.Label()
        Me.lblFehler = New System.Windows.Forms.Label()
        Me.lblAuslassungen = New System.Windows.Forms.Label()
        Me.lblMWRichtigeR = New System.Windows.Forms.Label()
        Me.lblRichtigeR = New System.Windows.Forms.Label()
        Me.lblReizeGesamt = New System.Windows.Forms.Label()
        Me.tabErgebnisProtokoll = New System.Windows.Forms.TabPage()
        Me.txtErgebnis = New System.Windows.Forms.TextBox()
        Me.tabErgebnisGrafikEinzel = New System.Windows.Forms.TabPage()
        Me.grpEinzelDateiAnzeige = New System.Windows.Forms.GroupBox()
        Me.txtReaktionenTon = New System.Windows.Forms.TextBox()
        Me.txtHeaderTon = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtReaktionenRechts = New System.Windows.Forms.TextBox()
        Me.txtHeaderRechts = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtReaktionenMitte = New System.Windows.Forms.TextBox()
        Me.txtHeaderMitte = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtReaktionenLinks = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtHeaderLinks = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.pnlEinzelLoading = New System.Windows.Forms.Panel()
        Me.pgbEinzelLoading = New System.Windows.Forms.ProgressBar()
        Me.lblEinzelLoading = New System.Windows.Forms.Label()
        Me.grpDatensatzAuswahl = New System.Windows.Forms.GroupBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtGesamtZahlTrainings = New System.Windows.Forms.TextBox()
        Me.btnBigStepMinus = New System.Windows.Forms.Button()
        Me.btnBigStepPlus = New System.Windows.Forms.Button()
        Me.btnErstesTraining = New System.Windows.Forms.Button()
        Me.btnLetztesTraining = New System.Windows.Forms.Button()
        Me.btnZurück = New System.Windows.Forms.Button()
        Me.btnVor = New System.Windows.Forms.Button()
        Me.txtStartzeit = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtDauer = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtDatum = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtTrainingsNr = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.grpAuditiv = New System.Windows.Forms.GroupBox()
        Me.txtReizeTon = New System.Windows.Forms.TextBox()
        Me.txtRTTon = New System.Windows.Forms.TextBox()
        Me.txtRichtigeTon = New System.Windows.Forms.TextBox()
        Me.lblRTTon = New System.Windows.Forms.Label()
        Me.lblATon = New System.Windows.Forms.Label()
        Me.txtFTon = New System.Windows.Forms.TextBox()
        Me.lblIntervallTon = New System.Windows.Forms.Label()
        Me.lblFTon = New System.Windows.Forms.Label()
        Me.txtATon = New System.Windows.Forms.TextBox()
        Me.txtIntervallTon = New System.Windows.Forms.TextBox()
        Me.lblReizeTon = New System.Windows.Forms.Label()
        Me.lblRichtigeTon = New System.Windows.Forms.Label()
        Me.grpEinzelGesamtErgebnisse = New System.Windows.Forms.GroupBox()
        Me.txtZieleGesamt = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtZieleProMinute = New System.Windows.Forms.TextBox()
        Me.lblZieleProMinute = New System.Windows.Forms.Label()
        Me.txtGesamtPunkte = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtGesamtRT = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtReizintervall = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtFehler = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtAuslassungen = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtRichtigeReaktionen = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtReizeGesamt = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtAdaptivität = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.picEinzelXBeschriftung = New System.Windows.Forms.PictureBox()
        Me.grpUnten = New System.Windows.Forms.GroupBox()
        Me.txtReizeMU = New System.Windows.Forms.TextBox()
        Me.lblARU = New System.Windows.Forms.Label()
        Me.lblRichtigeRU = New System.Windows.Forms.Label()
        Me.txtReizeRU = New System.Windows.Forms.TextBox()
        Me.lblReizeRU = New System.Windows.Forms.Label()
        Me.txtRTMU = New System.Windows.Forms.TextBox()
        Me.lblMUTyp = New System.Windows.Forms.Label()
        Me.lblFRU = New System.Windows.Forms.Label()
        Me.lblMU = New System.Windows.Forms.Label()
        Me.txtRTRU = New System.Windows.Forms.TextBox()
        Me.lblIntervallRU = New System.Windows.Forms.Label()
        Me.txtIntervallMU = New System.Windows.Forms.TextBox()
        Me.lblLUTyp = New System.Windows.Forms.Label()
        Me.lblRTRU = New System.Windows.Forms.Label()
        Me.lblLU = New System.Windows.Forms.Label()
        Me.txtFMU = New System.Windows.Forms.TextBox()
        Me.txtRichtigeMU = New System.Windows.Forms.TextBox()
        Me.txtRichtigeRU = New System.Windows.Forms.TextBox()
        Me.txtRichtigeLU = New System.Windows.Forms.TextBox()
        Me.txtRTLU = New System.Windows.Forms.TextBox()
        Me.txtReizeLU = New System.Windows.Forms.TextBox()
        Me.txtAMU = New System.Windows.Forms.TextBox()
        Me.txtFLU = New System.Windows.Forms.TextBox()
        Me.txtFRU = New System.Windows.Forms.TextBox()
        Me.txtALU = New System.Windows.Forms.TextBox()
        Me.txtARU = New System.Windows.Forms.TextBox()
        Me.txtIntervallRU = New System.Windows.Forms.TextBox()
        Me.txtIntervallLU = New System.Windows.Forms.TextBox()
        Me.lblRUTyp = New System.Windows.Forms.Label()
        Me.lblRU = New System.Windows.Forms.Label()
        Me.grpOben = New System.Windows.Forms.GroupBox()
        Me.txtReizeRO = New System.Windows.Forms.TextBox()
        Me.txtRTRO = New System.Windows.Forms.TextBox()
        Me.txtRichtigeRO = New System.Windows.Forms.TextBox()
        Me.txtFRO = New System.Windows.Forms.TextBox()
        Me.txtARO = New System.Windows.Forms.TextBox()
        Me.txtIntervallRO = New System.Windows.Forms.TextBox()
        Me.lblROTyp = New System.Windows.Forms.Label()
        Me.lblRO = New System.Windows.Forms.Label()
        Me.txtReizeMO = New System.Windows.Forms.TextBox()
        Me.txtRTMO = New System.Windows.Forms.TextBox()
        Me.txtRichtigeMO = New System.Windows.Forms.TextBox()
        Me.txtFMO = New System.Windows.Forms.TextBox()
        Me.txtAMO = New System.Windows.Forms.TextBox()
        Me.txtIntervallMO = New System.Windows.Forms.TextBox()
        Me.lblMOTyp = New System.Windows.Forms.Label()
        Me.lblMO = New System.Windows.Forms.Label()
        Me.txtReizeLO = New System.Windows.Forms.TextBox()
        Me.txtRTLO = New System.Windows.Forms.TextBox()
        Me.txtRichtigeLO = New System.Windows.Forms.TextBox()
        Me.lblRTLO = New System.Windows.Forms.Label()
        Me.lblALO = New System.Windows.Forms.Label()
        Me.txtFLO = New System.Windows.Forms.TextBox()
        Me.lblIntervallLO = New System.Windows.Forms.Label()
        Me.lblFLO = New System.Windows.Forms.Label()
        Me.txtALO = New System.Windows.Forms.TextBox()
        Me.txtIntervallLO = New System.Windows.Forms.TextBox()
        Me.lblReizeLO = New System.Windows.Forms.Label()
        Me.lblRichtigeLO = New System.Windows.Forms.Label()
        Me.lblLOTyp = New System.Windows.Forms.Label()
        Me.lblLO = New System.Windows.Forms.Label()
        Me.picEinzelXSpitze = New System.Windows.Forms.PictureBox()
        Me.picEinzelYBeschriftung = New System.Windows.Forms.PictureBox()
        Me.picEinzelYAchse = New System.Windows.Forms.PictureBox()
        Me.pnlEinzelTraining = New System.Windows.Forms.Panel()
        Me.picEinzelTraining = New System.Windows.Forms.PictureBox()
        Me.tabErgebnisGrafikLangzeit = New System.Windows.Forms.TabPage()
        Me.pnlLangzeitLoading = New System.Windows.Forms.Panel()
        Me.pgbLangzeitLoading = New System.Windows.Forms.ProgressBar()
        Me.lblLangezitLoading = New System.Windows.Forms.Label()
        Me.picLangZXSpitze = New System.Windows.Forms.PictureBox()
        Me.grpLangzeitDurchschnitt = New System.Windows.Forms.GroupBox()
        Me.txtPkteProMinuteLangzeit = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtMWLangzeit = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtQualLangzeit = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.grpLanzeitAnzeige = New System.Windows.Forms.GroupBox()
        Me.rbtPkteProMinLangzeit = New System.Windows.Forms.RadioButton()
        Me.rbtQualitätLangzeit = New System.Windows.Forms.RadioButton()
        Me.rbtRTLangzeit = New System.Windows.Forms.RadioButton()
        Me.picLangZXBeschriftung = New System.Windows.Forms.PictureBox()
        Me.picLangZYAchse = New System.Windows.Forms.PictureBox()
        Me.picLangZYBeschriftung = New System.Windows.Forms.PictureBox()
        Me.pnlLangZeitVerlauf = New System.Windows.Forms.Panel()
        Me.picLangZeitVerlauf = New System.Windows.Forms.PictureBox()
        Me.tabErgebnisAusgabe = New System.Windows.Forms.TabPage()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.trbZoom = New System.Windows.Forms.TrackBar()
        Me.btnDrucken = New System.Windows.Forms.Button()
        Me.ppcDruckTrainingVorschau = New System.Windows.Forms.PrintPreviewControl()
        Me.DruckDokTraining = New System.Drawing.Printing.PrintDocument()
        Me.cmdNochmal = New System.Windows.Forms.Button()
        Me.bgwBackgroundWorker = New System.ComponentModel.BackgroundWorker()
        Me.DruckenDialog = New System.Windows.Forms.PrintDialog()
        Me.timGroessenAnpassung = New System.Windows.Forms.Timer(Me.components)
        Me.tabErgebnis.SuspendLayout()
        Me.tabZusammenfassung.SuspendLayout()
        Me.tabErgebnisÜbersicht.SuspendLayout()
        Me.grpTon.SuspendLayout()
        Me.grpZeichen.SuspendLayout()
        Me.grpSkala.SuspendLayout()
        Me.grpKreis.SuspendLayout()
        Me.tabErgebnisProtokoll.SuspendLayout()
        Me.tabErgebnisGrafikEinzel.SuspendLayout()
        Me.grpEinzelDateiAnzeige.SuspendLayout()
        Me.pnlEinzelLoading.SuspendLayout()
        Me.grpDatensatzAuswahl.SuspendLayout()
        Me.grpAuditiv.SuspendLayout()
        Me.grpEinzelGesamtErgebnisse.SuspendLayout()
        CType(Me.picEinzelXBeschriftung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpUnten.SuspendLayout()
        Me.grpOben.SuspendLayout()
        CType(Me.picEinzelXSpitze, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEinzelYBeschriftung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEinzelYAchse, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEinzelTraining.SuspendLayout()
        CType(Me.picEinzelTraining, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabErgebnisGrafikLangzeit.SuspendLayout()
        Me.pnlLangzeitLoading.SuspendLayout()
        CType(Me.picLangZXSpitze, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpLangzeitDurchschnitt.SuspendLayout()
        Me.grpLanzeitAnzeige.SuspendLayout()
        CType(Me.picLangZXBeschriftung, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLangZYAchse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLangZYBeschriftung, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlLangZeitVerlauf.SuspendLayout()
        CType(Me.picLangZeitVerlauf, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabErgebnisAusgabe.SuspendLayout()
        CType(Me.trbZoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdEnde
        '
        Me.cmdEnde.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdEnde.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnde.Location = New System.Drawing.Point(580, 493)
        Me.cmdEnde.Name = "cmdEnde"
        Me.cmdEnde.Size = New System.Drawing.Size(126, 42)
        Me.cmdEnde.TabIndex = 1
        Me.cmdEnde.Text = "Be&enden"
        Me.cmdEnde.UseVisualStyleBackColor = True
        '
        'tabErgebnis
        '
        Me.tabErgebnis.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabErgebnis.Controls.Add(Me.tabZusammenfassung)
        Me.tabErgebnis.Controls.Add(Me.tabErgebnisÜbersicht)
        Me.tabErgebnis.Controls.Add(Me.tabErgebnisProtokoll)
        Me.tabErgebnis.Controls.Add(Me.tabErgebnisGrafikEinzel)
        Me.tabErgebnis.Controls.Add(Me.tabErgebnisAusgabe)
        Me.tabErgebnis.Controls.Add(Me.tabErgebnisGrafikLangzeit)
        Me.tabErgebnis.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabErgebnis.Location = New System.Drawing.Point(12, 9)
        Me.tabErgebnis.Name = "tabErgebnis"
        Me.tabErgebnis.SelectedIndex = 0
        Me.tabErgebnis.Size = New System.Drawing.Size(694, 474)
        Me.tabErgebnis.TabIndex = 3
        '
        'tabZusammenfassung
        '
        Me.tabZusammenfassung.Controls.Add(Me.lblTonLBL)
        Me.tabZusammenfassung.Controls.Add(Me.lblTonCHK)
        Me.tabZusammenfassung.Controls.Add(Me.lblSkalaLBL)
        Me.tabZusammenfassung.Controls.Add(Me.lblSkalaCHK)
        Me.tabZusammenfassung.Controls.Add(Me.lblZeichenLBL)
        Me.tabZusammenfassung.Controls.Add(Me.lblZeichenCHK)
        Me.tabZusammenfassung.Controls.Add(Me.lblKreisLBL)
        Me.tabZusammenfassung.Controls.Add(Me.lblKreisCHK)
        Me.tabZusammenfassung.Controls.Add(Me.lblQualitätGesamt)
        Me.tabZusammenfassung.Controls.Add(Me.lblQualitätGesamtLabel)
        Me.tabZusammenfassung.Controls.Add(Me.lblMWGesamt)
        Me.tabZusammenfassung.Controls.Add(Me.lblMWGesamtLabel)
        Me.tabZusammenfassung.Controls.Add(Me.Label4)
        Me.tabZusammenfassung.Controls.Add(Me.lblPunkteProMinute)
        Me.tabZusammenfassung.Controls.Add(Me.lblPunkteProMinuteLabel)
        Me.tabZusammenfassung.Controls.Add(Me.lblGesamtPunkte)
        Me.tabZusammenfassung.Controls.Add(Me.lblGesamtpunkteLabel)
        Me.tabZusammenfassung.Controls.Add(Me.lblZusfassDatenA)
        Me.tabZusammenfassung.Controls.Add(Me.lblZusfassNameA)
        Me.tabZusammenfassung.Location = New System.Drawing.Point(4, 29)
        Me.tabZusammenfassung.Name = "tabZusammenfassung"
        Me.tabZusammenfassung.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.tabZusammenfassung.Size = New System.Drawing.Size(686, 441)
        Me.tabZusammenfassung.TabIndex = 2
        Me.tabZusammenfassung.Text = "Zusammenfassung"
        Me.tabZusammenfassung.UseVisualStyleBackColor = True
        '
        'lblTonLBL
        '
        Me.lblTonLBL.AutoSize = True
        Me.lblTonLBL.Location = New System.Drawing.Point(532, 138)
        Me.lblTonLBL.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTonLBL.Name = "lblTonLBL"
        Me.lblTonLBL.Size = New System.Drawing.Size(36, 20)
        Me.lblTonLBL.TabIndex = 79
        Me.lblTonLBL.Text = "Ton"
        '
        'lblTonCHK
        '
        Me.lblTonCHK.AutoSize = True
        Me.lblTonCHK.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblTonCHK.Location = New System.Drawing.Point(513, 138)
        Me.lblTonCHK.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTonCHK.Name = "lblTonCHK"
        Me.lblTonCHK.Size = New System.Drawing.Size(17, 20)
        Me.lblTonCHK.TabIndex = 78
        Me.lblTonCHK.Text = "  "
        '
        'lblSkalaLBL
        '
        Me.lblSkalaLBL.AutoSize = True
        Me.lblSkalaLBL.Location = New System.Drawing.Point(444, 138)
        Me.lblSkalaLBL.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSkalaLBL.Name = "lblSkalaLBL"
        Me.lblSkalaLBL.Size = New System.Drawing.Size(49, 20)
        Me.lblSkalaLBL.TabIndex = 77
        Me.lblSkalaLBL.Text = "Skala"
        '
        'lblSkalaCHK
        '
        Me.lblSkalaCHK.AutoSize = True
        Me.lblSkalaCHK.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblSkalaCHK.Location = New System.Drawing.Point(424, 138)
        Me.lblSkalaCHK.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblSkalaCHK.Name = "lblSkalaCHK"
        Me.lblSkalaCHK.Size = New System.Drawing.Size(17, 20)
        Me.lblSkalaCHK.TabIndex = 76
        Me.lblSkalaCHK.Text = "  "
        '
        'lblZeichenLBL
        '
        Me.lblZeichenLBL.AutoSize = True
        Me.lblZeichenLBL.Location = New System.Drawing.Point(340, 138)
        Me.lblZeichenLBL.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblZeichenLBL.Name = "lblZeichenLBL"
        Me.lblZeichenLBL.Size = New System.Drawing.Size(66, 20)
        Me.lblZeichenLBL.TabIndex = 75
        Me.lblZeichenLBL.Text = "Zeichen"
        '
        'lblZeichenCHK
        '
        Me.lblZeichenCHK.AutoSize = True
        Me.lblZeichenCHK.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblZeichenCHK.Location = New System.Drawing.Point(320, 138)
        Me.lblZeichenCHK.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblZeichenCHK.Name = "lblZeichenCHK"
        Me.lblZeichenCHK.Size = New System.Drawing.Size(17, 20)
        Me.lblZeichenCHK.TabIndex = 74
        Me.lblZeichenCHK.Text = "  "
        '
        'lblKreisLBL
        '
        Me.lblKreisLBL.AutoSize = True
        Me.lblKreisLBL.Location = New System.Drawing.Point(260, 138)
        Me.lblKreisLBL.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblKreisLBL.Name = "lblKreisLBL"
        Me.lblKreisLBL.Size = New System.Drawing.Size(44, 20)
        Me.lblKreisLBL.TabIndex = 73
        Me.lblKreisLBL.Text = "Kreis"
        '
        'lblKreisCHK
        '
        Me.lblKreisCHK.AutoSize = True
        Me.lblKreisCHK.Font = New System.Drawing.Font("Symbol", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblKreisCHK.Location = New System.Drawing.Point(240, 138)
        Me.lblKreisCHK.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblKreisCHK.Name = "lblKreisCHK"
        Me.lblKreisCHK.Size = New System.Drawing.Size(17, 20)
        Me.lblKreisCHK.TabIndex = 72
        Me.lblKreisCHK.Text = "  "
        '
        'lblQualitätGesamt
        '
        Me.lblQualitätGesamt.AutoSize = True
        Me.lblQualitätGesamt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQualitätGesamt.Location = New System.Drawing.Point(400, 324)
        Me.lblQualitätGesamt.Name = "lblQualitätGesamt"
        Me.lblQualitätGesamt.Size = New System.Drawing.Size(64, 20)
        Me.lblQualitätGesamt.TabIndex = 71
        Me.lblQualitätGesamt.Text = "36.000"
        Me.lblQualitätGesamt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblQualitätGesamtLabel
        '
        Me.lblQualitätGesamtLabel.AutoSize = True
        Me.lblQualitätGesamtLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQualitätGesamtLabel.Location = New System.Drawing.Point(73, 324)
        Me.lblQualitätGesamtLabel.Name = "lblQualitätGesamtLabel"
        Me.lblQualitätGesamtLabel.Size = New System.Drawing.Size(145, 20)
        Me.lblQualitätGesamtLabel.TabIndex = 70
        Me.lblQualitätGesamtLabel.Text = "Qualität Gesamt:"
        '
        'lblMWGesamt
        '
        Me.lblMWGesamt.AutoSize = True
        Me.lblMWGesamt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMWGesamt.Location = New System.Drawing.Point(400, 276)
        Me.lblMWGesamt.Name = "lblMWGesamt"
        Me.lblMWGesamt.Size = New System.Drawing.Size(64, 20)
        Me.lblMWGesamt.TabIndex = 69
        Me.lblMWGesamt.Text = "36.000"
        Me.lblMWGesamt.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMWGesamtLabel
        '
        Me.lblMWGesamtLabel.AutoSize = True
        Me.lblMWGesamtLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMWGesamtLabel.Location = New System.Drawing.Point(73, 276)
        Me.lblMWGesamtLabel.Name = "lblMWGesamtLabel"
        Me.lblMWGesamtLabel.Size = New System.Drawing.Size(295, 20)
        Me.lblMWGesamtLabel.TabIndex = 68
        Me.lblMWGesamtLabel.Text = "Mittelwert Reaktionszeiten Gesamt:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(73, 138)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(153, 20)
        Me.Label4.TabIndex = 63
        Me.Label4.Text = "Trainierte Aufgaben:"
        '
        'lblPunkteProMinute
        '
        Me.lblPunkteProMinute.AutoSize = True
        Me.lblPunkteProMinute.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPunkteProMinute.Location = New System.Drawing.Point(400, 230)
        Me.lblPunkteProMinute.Name = "lblPunkteProMinute"
        Me.lblPunkteProMinute.Size = New System.Drawing.Size(64, 20)
        Me.lblPunkteProMinute.TabIndex = 62
        Me.lblPunkteProMinute.Text = "36.000"
        Me.lblPunkteProMinute.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPunkteProMinuteLabel
        '
        Me.lblPunkteProMinuteLabel.AutoSize = True
        Me.lblPunkteProMinuteLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPunkteProMinuteLabel.Location = New System.Drawing.Point(73, 230)
        Me.lblPunkteProMinuteLabel.Name = "lblPunkteProMinuteLabel"
        Me.lblPunkteProMinuteLabel.Size = New System.Drawing.Size(160, 20)
        Me.lblPunkteProMinuteLabel.TabIndex = 61
        Me.lblPunkteProMinuteLabel.Text = "Punkte pro Minute:"
        '
        'lblGesamtPunkte
        '
        Me.lblGesamtPunkte.AutoSize = True
        Me.lblGesamtPunkte.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGesamtPunkte.Location = New System.Drawing.Point(400, 185)
        Me.lblGesamtPunkte.Name = "lblGesamtPunkte"
        Me.lblGesamtPunkte.Size = New System.Drawing.Size(64, 20)
        Me.lblGesamtPunkte.TabIndex = 60
        Me.lblGesamtPunkte.Text = "36.000"
        Me.lblGesamtPunkte.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGesamtpunkteLabel
        '
        Me.lblGesamtpunkteLabel.AutoSize = True
        Me.lblGesamtpunkteLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGesamtpunkteLabel.Location = New System.Drawing.Point(73, 185)
        Me.lblGesamtpunkteLabel.Name = "lblGesamtpunkteLabel"
        Me.lblGesamtpunkteLabel.Size = New System.Drawing.Size(132, 20)
        Me.lblGesamtpunkteLabel.TabIndex = 59
        Me.lblGesamtpunkteLabel.Text = "Gesamtpunkte:"
        '
        'lblZusfassDatenA
        '
        Me.lblZusfassDatenA.AutoSize = True
        Me.lblZusfassDatenA.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZusfassDatenA.Location = New System.Drawing.Point(73, 92)
        Me.lblZusfassDatenA.Name = "lblZusfassDatenA"
        Me.lblZusfassDatenA.Size = New System.Drawing.Size(482, 20)
        Me.lblZusfassDatenA.TabIndex = 55
        Me.lblZusfassDatenA.Text = "Trainingszeit: 39 Min 58 Sek;  am 09.12.2020 um 23:59 Uhr"
        '
        'lblZusfassNameA
        '
        Me.lblZusfassNameA.AutoSize = True
        Me.lblZusfassNameA.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZusfassNameA.Location = New System.Drawing.Point(73, 56)
        Me.lblZusfassNameA.Name = "lblZusfassNameA"
        Me.lblZusfassNameA.Size = New System.Drawing.Size(536, 20)
        Me.lblZusfassNameA.TabIndex = 54
        Me.lblZusfassNameA.Text = "Benutzer: Test UserWWWWWWWWWWWWWWWWWWWWWW"
        '
        'tabErgebnisÜbersicht
        '
        Me.tabErgebnisÜbersicht.Controls.Add(Me.Label1)
        Me.tabErgebnisÜbersicht.Controls.Add(Me.lblZusfassDaten)
        Me.tabErgebnisÜbersicht.Controls.Add(Me.grpTon)
        Me.tabErgebnisÜbersicht.Controls.Add(Me.grpZeichen)
        Me.tabErgebnisÜbersicht.Controls.Add(Me.grpSkala)
        Me.tabErgebnisÜbersicht.Controls.Add(Me.grpKreis)
        Me.tabErgebnisÜbersicht.Controls.Add(Me.lblReizintervall)
        Me.tabErgebnisÜbersicht.Controls.Add(Me.lblZusfassName)
        Me.tabErgebnisÜbersicht.Controls.Add(Me.lblZielreize)
        Me.tabErgebnisÜbersicht.Controls.Add(Me.lblQualität)
        Me.tabErgebnisÜbersicht.Controls.Add(Me.lblFehler)
        Me.tabErgebnisÜbersicht.Controls.Add(Me.lblAuslassungen)
        Me.tabErgebnisÜbersicht.Controls.Add(Me.lblMWRichtigeR)
        Me.tabErgebnisÜbersicht.Controls.Add(Me.lblRichtigeR)
        Me.tabErgebnisÜbersicht.Controls.Add(Me.lblReizeGesamt)
        Me.tabErgebnisÜbersicht.Location = New System.Drawing.Point(4, 29)
        Me.tabErgebnisÜbersicht.Name = "tabErgebnisÜbersicht"
        Me.tabErgebnisÜbersicht.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.tabErgebnisÜbersicht.Size = New System.Drawing.Size(686, 441)
        Me.tabErgebnisÜbersicht.TabIndex = 0
        Me.tabErgebnisÜbersicht.Text = "Übersicht"
        Me.tabErgebnisÜbersicht.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 330)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 20)
        Me.Label1.TabIndex = 54
        Me.Label1.Text = "Punktzahl"
        '
        'lblZusfassDaten
        '
        Me.lblZusfassDaten.AutoSize = True
        Me.lblZusfassDaten.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZusfassDaten.Location = New System.Drawing.Point(6, 32)
        Me.lblZusfassDaten.Name = "lblZusfassDaten"
        Me.lblZusfassDaten.Size = New System.Drawing.Size(482, 20)
        Me.lblZusfassDaten.TabIndex = 53
        Me.lblZusfassDaten.Text = "Trainingszeit: 39 Min 58 Sek;  am 09.12.2020 um 23:59 Uhr"
        '
        'grpTon
        '
        Me.grpTon.Controls.Add(Me.lblTonPunkte)
        Me.grpTon.Controls.Add(Me.lblReizintervallTon)
        Me.grpTon.Controls.Add(Me.lblZielreizeTon)
        Me.grpTon.Controls.Add(Me.lblQualitätTon)
        Me.grpTon.Controls.Add(Me.lblFehlerTon)
        Me.grpTon.Controls.Add(Me.lblAuslassungenTon)
        Me.grpTon.Controls.Add(Me.lblMWRichtigeRTon)
        Me.grpTon.Controls.Add(Me.lblRichtigeRTon)
        Me.grpTon.Controls.Add(Me.lblReizeGesamtTon)
        Me.grpTon.Location = New System.Drawing.Point(570, 60)
        Me.grpTon.Name = "grpTon"
        Me.grpTon.Size = New System.Drawing.Size(101, 310)
        Me.grpTon.TabIndex = 52
        Me.grpTon.TabStop = False
        Me.grpTon.Text = "Ton"
        '
        'lblTonPunkte
        '
        Me.lblTonPunkte.AutoSize = True
        Me.lblTonPunkte.Location = New System.Drawing.Point(6, 270)
        Me.lblTonPunkte.Name = "lblTonPunkte"
        Me.lblTonPunkte.Size = New System.Drawing.Size(14, 20)
        Me.lblTonPunkte.TabIndex = 50
        Me.lblTonPunkte.Text = "-"
        Me.lblTonPunkte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReizintervallTon
        '
        Me.lblReizintervallTon.AutoSize = True
        Me.lblReizintervallTon.Location = New System.Drawing.Point(6, 62)
        Me.lblReizintervallTon.Name = "lblReizintervallTon"
        Me.lblReizintervallTon.Size = New System.Drawing.Size(14, 20)
        Me.lblReizintervallTon.TabIndex = 49
        Me.lblReizintervallTon.Text = "-"
        Me.lblReizintervallTon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblZielreizeTon
        '
        Me.lblZielreizeTon.AutoSize = True
        Me.lblZielreizeTon.Location = New System.Drawing.Point(6, 91)
        Me.lblZielreizeTon.Name = "lblZielreizeTon"
        Me.lblZielreizeTon.Size = New System.Drawing.Size(14, 20)
        Me.lblZielreizeTon.TabIndex = 47
        Me.lblZielreizeTon.Text = "-"
        Me.lblZielreizeTon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQualitätTon
        '
        Me.lblQualitätTon.AutoSize = True
        Me.lblQualitätTon.Location = New System.Drawing.Point(6, 210)
        Me.lblQualitätTon.Name = "lblQualitätTon"
        Me.lblQualitätTon.Size = New System.Drawing.Size(14, 20)
        Me.lblQualitätTon.TabIndex = 46
        Me.lblQualitätTon.Text = "-"
        Me.lblQualitätTon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFehlerTon
        '
        Me.lblFehlerTon.AutoSize = True
        Me.lblFehlerTon.Location = New System.Drawing.Point(6, 180)
        Me.lblFehlerTon.Name = "lblFehlerTon"
        Me.lblFehlerTon.Size = New System.Drawing.Size(14, 20)
        Me.lblFehlerTon.TabIndex = 45
        Me.lblFehlerTon.Text = "-"
        Me.lblFehlerTon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAuslassungenTon
        '
        Me.lblAuslassungenTon.AutoSize = True
        Me.lblAuslassungenTon.Location = New System.Drawing.Point(6, 149)
        Me.lblAuslassungenTon.Name = "lblAuslassungenTon"
        Me.lblAuslassungenTon.Size = New System.Drawing.Size(14, 20)
        Me.lblAuslassungenTon.TabIndex = 44
        Me.lblAuslassungenTon.Text = "-"
        Me.lblAuslassungenTon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMWRichtigeRTon
        '
        Me.lblMWRichtigeRTon.AutoSize = True
        Me.lblMWRichtigeRTon.Location = New System.Drawing.Point(6, 239)
        Me.lblMWRichtigeRTon.Name = "lblMWRichtigeRTon"
        Me.lblMWRichtigeRTon.Size = New System.Drawing.Size(14, 20)
        Me.lblMWRichtigeRTon.TabIndex = 43
        Me.lblMWRichtigeRTon.Text = "-"
        Me.lblMWRichtigeRTon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRichtigeRTon
        '
        Me.lblRichtigeRTon.AutoSize = True
        Me.lblRichtigeRTon.Location = New System.Drawing.Point(6, 120)
        Me.lblRichtigeRTon.Name = "lblRichtigeRTon"
        Me.lblRichtigeRTon.Size = New System.Drawing.Size(14, 20)
        Me.lblRichtigeRTon.TabIndex = 42
        Me.lblRichtigeRTon.Text = "-"
        Me.lblRichtigeRTon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReizeGesamtTon
        '
        Me.lblReizeGesamtTon.AutoSize = True
        Me.lblReizeGesamtTon.Location = New System.Drawing.Point(6, 33)
        Me.lblReizeGesamtTon.Name = "lblReizeGesamtTon"
        Me.lblReizeGesamtTon.Size = New System.Drawing.Size(14, 20)
        Me.lblReizeGesamtTon.TabIndex = 41
        Me.lblReizeGesamtTon.Text = "-"
        Me.lblReizeGesamtTon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpZeichen
        '
        Me.grpZeichen.Controls.Add(Me.lblZeichenPunkte)
        Me.grpZeichen.Controls.Add(Me.lblReizintervallZeichen)
        Me.grpZeichen.Controls.Add(Me.lblZielreizeZeichen)
        Me.grpZeichen.Controls.Add(Me.lblQualitätZeichen)
        Me.grpZeichen.Controls.Add(Me.lblFehlerZeichen)
        Me.grpZeichen.Controls.Add(Me.lblAuslassungenZeichen)
        Me.grpZeichen.Controls.Add(Me.lblMWRichtigeRZeichen)
        Me.grpZeichen.Controls.Add(Me.lblRichtigeRZeichen)
        Me.grpZeichen.Controls.Add(Me.lblReizeGesamtZeichen)
        Me.grpZeichen.Location = New System.Drawing.Point(241, 60)
        Me.grpZeichen.Name = "grpZeichen"
        Me.grpZeichen.Size = New System.Drawing.Size(101, 310)
        Me.grpZeichen.TabIndex = 51
        Me.grpZeichen.TabStop = False
        Me.grpZeichen.Text = "Zeichen"
        '
        'lblZeichenPunkte
        '
        Me.lblZeichenPunkte.AutoSize = True
        Me.lblZeichenPunkte.Location = New System.Drawing.Point(6, 270)
        Me.lblZeichenPunkte.Name = "lblZeichenPunkte"
        Me.lblZeichenPunkte.Size = New System.Drawing.Size(14, 20)
        Me.lblZeichenPunkte.TabIndex = 23
        Me.lblZeichenPunkte.Text = "-"
        Me.lblZeichenPunkte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReizintervallZeichen
        '
        Me.lblReizintervallZeichen.AutoSize = True
        Me.lblReizintervallZeichen.Location = New System.Drawing.Point(6, 62)
        Me.lblReizintervallZeichen.Name = "lblReizintervallZeichen"
        Me.lblReizintervallZeichen.Size = New System.Drawing.Size(14, 20)
        Me.lblReizintervallZeichen.TabIndex = 22
        Me.lblReizintervallZeichen.Text = "-"
        Me.lblReizintervallZeichen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblZielreizeZeichen
        '
        Me.lblZielreizeZeichen.AutoSize = True
        Me.lblZielreizeZeichen.Location = New System.Drawing.Point(6, 91)
        Me.lblZielreizeZeichen.Name = "lblZielreizeZeichen"
        Me.lblZielreizeZeichen.Size = New System.Drawing.Size(14, 20)
        Me.lblZielreizeZeichen.TabIndex = 20
        Me.lblZielreizeZeichen.Text = "-"
        Me.lblZielreizeZeichen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQualitätZeichen
        '
        Me.lblQualitätZeichen.AutoSize = True
        Me.lblQualitätZeichen.Location = New System.Drawing.Point(6, 210)
        Me.lblQualitätZeichen.Name = "lblQualitätZeichen"
        Me.lblQualitätZeichen.Size = New System.Drawing.Size(14, 20)
        Me.lblQualitätZeichen.TabIndex = 19
        Me.lblQualitätZeichen.Text = "-"
        Me.lblQualitätZeichen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFehlerZeichen
        '
        Me.lblFehlerZeichen.AutoSize = True
        Me.lblFehlerZeichen.Location = New System.Drawing.Point(6, 180)
        Me.lblFehlerZeichen.Name = "lblFehlerZeichen"
        Me.lblFehlerZeichen.Size = New System.Drawing.Size(14, 20)
        Me.lblFehlerZeichen.TabIndex = 18
        Me.lblFehlerZeichen.Text = "-"
        Me.lblFehlerZeichen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAuslassungenZeichen
        '
        Me.lblAuslassungenZeichen.AutoSize = True
        Me.lblAuslassungenZeichen.Location = New System.Drawing.Point(6, 149)
        Me.lblAuslassungenZeichen.Name = "lblAuslassungenZeichen"
        Me.lblAuslassungenZeichen.Size = New System.Drawing.Size(14, 20)
        Me.lblAuslassungenZeichen.TabIndex = 17
        Me.lblAuslassungenZeichen.Text = "-"
        Me.lblAuslassungenZeichen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMWRichtigeRZeichen
        '
        Me.lblMWRichtigeRZeichen.AutoSize = True
        Me.lblMWRichtigeRZeichen.Location = New System.Drawing.Point(6, 239)
        Me.lblMWRichtigeRZeichen.Name = "lblMWRichtigeRZeichen"
        Me.lblMWRichtigeRZeichen.Size = New System.Drawing.Size(14, 20)
        Me.lblMWRichtigeRZeichen.TabIndex = 16
        Me.lblMWRichtigeRZeichen.Text = "-"
        Me.lblMWRichtigeRZeichen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRichtigeRZeichen
        '
        Me.lblRichtigeRZeichen.AutoSize = True
        Me.lblRichtigeRZeichen.Location = New System.Drawing.Point(6, 120)
        Me.lblRichtigeRZeichen.Name = "lblRichtigeRZeichen"
        Me.lblRichtigeRZeichen.Size = New System.Drawing.Size(14, 20)
        Me.lblRichtigeRZeichen.TabIndex = 15
        Me.lblRichtigeRZeichen.Text = "-"
        Me.lblRichtigeRZeichen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReizeGesamtZeichen
        '
        Me.lblReizeGesamtZeichen.AutoSize = True
        Me.lblReizeGesamtZeichen.Location = New System.Drawing.Point(6, 33)
        Me.lblReizeGesamtZeichen.Name = "lblReizeGesamtZeichen"
        Me.lblReizeGesamtZeichen.Size = New System.Drawing.Size(14, 20)
        Me.lblReizeGesamtZeichen.TabIndex = 14
        Me.lblReizeGesamtZeichen.Text = "-"
        Me.lblReizeGesamtZeichen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpSkala
        '
        Me.grpSkala.Controls.Add(Me.lblSkalaPunkte)
        Me.grpSkala.Controls.Add(Me.lblReizintervallSkala)
        Me.grpSkala.Controls.Add(Me.lblMDXSkala)
        Me.grpSkala.Controls.Add(Me.lblZielreizeSkala)
        Me.grpSkala.Controls.Add(Me.lblQualitätSkala)
        Me.grpSkala.Controls.Add(Me.lblFehlerSkala)
        Me.grpSkala.Controls.Add(Me.lblAuslassungenSkala)
        Me.grpSkala.Controls.Add(Me.lblMWRichtigeRSkala)
        Me.grpSkala.Controls.Add(Me.lblRichtigeRSkala)
        Me.grpSkala.Controls.Add(Me.lblReizeGesamtSkala)
        Me.grpSkala.Location = New System.Drawing.Point(455, 60)
        Me.grpSkala.Name = "grpSkala"
        Me.grpSkala.Size = New System.Drawing.Size(101, 310)
        Me.grpSkala.TabIndex = 32
        Me.grpSkala.TabStop = False
        Me.grpSkala.Text = "Skala"
        '
        'lblSkalaPunkte
        '
        Me.lblSkalaPunkte.AutoSize = True
        Me.lblSkalaPunkte.Location = New System.Drawing.Point(6, 270)
        Me.lblSkalaPunkte.Name = "lblSkalaPunkte"
        Me.lblSkalaPunkte.Size = New System.Drawing.Size(14, 20)
        Me.lblSkalaPunkte.TabIndex = 53
        Me.lblSkalaPunkte.Text = "-"
        Me.lblSkalaPunkte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReizintervallSkala
        '
        Me.lblReizintervallSkala.AutoSize = True
        Me.lblReizintervallSkala.Location = New System.Drawing.Point(6, 73)
        Me.lblReizintervallSkala.Name = "lblReizintervallSkala"
        Me.lblReizintervallSkala.Size = New System.Drawing.Size(0, 20)
        Me.lblReizintervallSkala.TabIndex = 49
        Me.lblReizintervallSkala.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMDXSkala
        '
        Me.lblMDXSkala.AutoSize = True
        Me.lblMDXSkala.Location = New System.Drawing.Point(6, 281)
        Me.lblMDXSkala.Name = "lblMDXSkala"
        Me.lblMDXSkala.Size = New System.Drawing.Size(0, 20)
        Me.lblMDXSkala.TabIndex = 48
        Me.lblMDXSkala.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblZielreizeSkala
        '
        Me.lblZielreizeSkala.AutoSize = True
        Me.lblZielreizeSkala.Location = New System.Drawing.Point(6, 91)
        Me.lblZielreizeSkala.Name = "lblZielreizeSkala"
        Me.lblZielreizeSkala.Size = New System.Drawing.Size(14, 20)
        Me.lblZielreizeSkala.TabIndex = 47
        Me.lblZielreizeSkala.Text = "-"
        Me.lblZielreizeSkala.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQualitätSkala
        '
        Me.lblQualitätSkala.AutoSize = True
        Me.lblQualitätSkala.Location = New System.Drawing.Point(6, 210)
        Me.lblQualitätSkala.Name = "lblQualitätSkala"
        Me.lblQualitätSkala.Size = New System.Drawing.Size(14, 20)
        Me.lblQualitätSkala.TabIndex = 46
        Me.lblQualitätSkala.Text = "-"
        Me.lblQualitätSkala.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFehlerSkala
        '
        Me.lblFehlerSkala.AutoSize = True
        Me.lblFehlerSkala.Location = New System.Drawing.Point(6, 180)
        Me.lblFehlerSkala.Name = "lblFehlerSkala"
        Me.lblFehlerSkala.Size = New System.Drawing.Size(14, 20)
        Me.lblFehlerSkala.TabIndex = 45
        Me.lblFehlerSkala.Text = "-"
        Me.lblFehlerSkala.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAuslassungenSkala
        '
        Me.lblAuslassungenSkala.AutoSize = True
        Me.lblAuslassungenSkala.Location = New System.Drawing.Point(6, 149)
        Me.lblAuslassungenSkala.Name = "lblAuslassungenSkala"
        Me.lblAuslassungenSkala.Size = New System.Drawing.Size(14, 20)
        Me.lblAuslassungenSkala.TabIndex = 44
        Me.lblAuslassungenSkala.Text = "-"
        Me.lblAuslassungenSkala.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMWRichtigeRSkala
        '
        Me.lblMWRichtigeRSkala.AutoSize = True
        Me.lblMWRichtigeRSkala.Location = New System.Drawing.Point(6, 239)
        Me.lblMWRichtigeRSkala.Name = "lblMWRichtigeRSkala"
        Me.lblMWRichtigeRSkala.Size = New System.Drawing.Size(14, 20)
        Me.lblMWRichtigeRSkala.TabIndex = 43
        Me.lblMWRichtigeRSkala.Text = "-"
        Me.lblMWRichtigeRSkala.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRichtigeRSkala
        '
        Me.lblRichtigeRSkala.AutoSize = True
        Me.lblRichtigeRSkala.Location = New System.Drawing.Point(6, 120)
        Me.lblRichtigeRSkala.Name = "lblRichtigeRSkala"
        Me.lblRichtigeRSkala.Size = New System.Drawing.Size(14, 20)
        Me.lblRichtigeRSkala.TabIndex = 42
        Me.lblRichtigeRSkala.Text = "-"
        Me.lblRichtigeRSkala.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReizeGesamtSkala
        '
        Me.lblReizeGesamtSkala.AutoSize = True
        Me.lblReizeGesamtSkala.Location = New System.Drawing.Point(6, 33)
        Me.lblReizeGesamtSkala.Name = "lblReizeGesamtSkala"
        Me.lblReizeGesamtSkala.Size = New System.Drawing.Size(14, 20)
        Me.lblReizeGesamtSkala.TabIndex = 41
        Me.lblReizeGesamtSkala.Text = "-"
        Me.lblReizeGesamtSkala.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpKreis
        '
        Me.grpKreis.Controls.Add(Me.lblKreisPunkte)
        Me.grpKreis.Controls.Add(Me.lblReizintervallKreis)
        Me.grpKreis.Controls.Add(Me.lblZielreizeKreis)
        Me.grpKreis.Controls.Add(Me.lblQualitätKreis)
        Me.grpKreis.Controls.Add(Me.lblAuslassungenKreis)
        Me.grpKreis.Controls.Add(Me.lblMWRichtigeRKreis)
        Me.grpKreis.Controls.Add(Me.lblRichtigeRKreis)
        Me.grpKreis.Controls.Add(Me.lblReizeGesamtKreis)
        Me.grpKreis.Controls.Add(Me.lblFehlerKreis)
        Me.grpKreis.Location = New System.Drawing.Point(348, 60)
        Me.grpKreis.Name = "grpKreis"
        Me.grpKreis.Size = New System.Drawing.Size(101, 310)
        Me.grpKreis.TabIndex = 50
        Me.grpKreis.TabStop = False
        Me.grpKreis.Text = "Kreis"
        '
        'lblKreisPunkte
        '
        Me.lblKreisPunkte.AutoSize = True
        Me.lblKreisPunkte.Location = New System.Drawing.Point(6, 270)
        Me.lblKreisPunkte.Name = "lblKreisPunkte"
        Me.lblKreisPunkte.Size = New System.Drawing.Size(14, 20)
        Me.lblKreisPunkte.TabIndex = 32
        Me.lblKreisPunkte.Text = "-"
        Me.lblKreisPunkte.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReizintervallKreis
        '
        Me.lblReizintervallKreis.AutoSize = True
        Me.lblReizintervallKreis.Location = New System.Drawing.Point(6, 62)
        Me.lblReizintervallKreis.Name = "lblReizintervallKreis"
        Me.lblReizintervallKreis.Size = New System.Drawing.Size(14, 20)
        Me.lblReizintervallKreis.TabIndex = 31
        Me.lblReizintervallKreis.Text = "-"
        Me.lblReizintervallKreis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblZielreizeKreis
        '
        Me.lblZielreizeKreis.AutoSize = True
        Me.lblZielreizeKreis.Location = New System.Drawing.Point(6, 91)
        Me.lblZielreizeKreis.Name = "lblZielreizeKreis"
        Me.lblZielreizeKreis.Size = New System.Drawing.Size(14, 20)
        Me.lblZielreizeKreis.TabIndex = 29
        Me.lblZielreizeKreis.Text = "-"
        Me.lblZielreizeKreis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQualitätKreis
        '
        Me.lblQualitätKreis.AutoSize = True
        Me.lblQualitätKreis.Location = New System.Drawing.Point(6, 210)
        Me.lblQualitätKreis.Name = "lblQualitätKreis"
        Me.lblQualitätKreis.Size = New System.Drawing.Size(14, 20)
        Me.lblQualitätKreis.TabIndex = 28
        Me.lblQualitätKreis.Text = "-"
        Me.lblQualitätKreis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAuslassungenKreis
        '
        Me.lblAuslassungenKreis.AutoSize = True
        Me.lblAuslassungenKreis.Location = New System.Drawing.Point(6, 149)
        Me.lblAuslassungenKreis.Name = "lblAuslassungenKreis"
        Me.lblAuslassungenKreis.Size = New System.Drawing.Size(14, 20)
        Me.lblAuslassungenKreis.TabIndex = 26
        Me.lblAuslassungenKreis.Text = "-"
        Me.lblAuslassungenKreis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMWRichtigeRKreis
        '
        Me.lblMWRichtigeRKreis.AutoSize = True
        Me.lblMWRichtigeRKreis.Location = New System.Drawing.Point(6, 239)
        Me.lblMWRichtigeRKreis.Name = "lblMWRichtigeRKreis"
        Me.lblMWRichtigeRKreis.Size = New System.Drawing.Size(14, 20)
        Me.lblMWRichtigeRKreis.TabIndex = 25
        Me.lblMWRichtigeRKreis.Text = "-"
        Me.lblMWRichtigeRKreis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblRichtigeRKreis
        '
        Me.lblRichtigeRKreis.AutoSize = True
        Me.lblRichtigeRKreis.Location = New System.Drawing.Point(6, 120)
        Me.lblRichtigeRKreis.Name = "lblRichtigeRKreis"
        Me.lblRichtigeRKreis.Size = New System.Drawing.Size(14, 20)
        Me.lblRichtigeRKreis.TabIndex = 24
        Me.lblRichtigeRKreis.Text = "-"
        Me.lblRichtigeRKreis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReizeGesamtKreis
        '
        Me.lblReizeGesamtKreis.AutoSize = True
        Me.lblReizeGesamtKreis.Location = New System.Drawing.Point(6, 33)
        Me.lblReizeGesamtKreis.Name = "lblReizeGesamtKreis"
        Me.lblReizeGesamtKreis.Size = New System.Drawing.Size(14, 20)
        Me.lblReizeGesamtKreis.TabIndex = 23
        Me.lblReizeGesamtKreis.Text = "-"
        Me.lblReizeGesamtKreis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFehlerKreis
        '
        Me.lblFehlerKreis.AutoSize = True
        Me.lblFehlerKreis.Location = New System.Drawing.Point(6, 180)
        Me.lblFehlerKreis.Name = "lblFehlerKreis"
        Me.lblFehlerKreis.Size = New System.Drawing.Size(14, 20)
        Me.lblFehlerKreis.TabIndex = 27
        Me.lblFehlerKreis.Text = "-"
        Me.lblFehlerKreis.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReizintervall
        '
        Me.lblReizintervall.AutoSize = True
        Me.lblReizintervall.Location = New System.Drawing.Point(6, 122)
        Me.lblReizintervall.Name = "lblReizintervall"
        Me.lblReizintervall.Size = New System.Drawing.Size(158, 20)
        Me.lblReizintervall.TabIndex = 13
        Me.lblReizintervall.Text = "Mittleres Reizintervall"
        '
        'lblZusfassName
        '
        Me.lblZusfassName.AutoSize = True
        Me.lblZusfassName.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblZusfassName.Location = New System.Drawing.Point(6, 12)
        Me.lblZusfassName.Name = "lblZusfassName"
        Me.lblZusfassName.Size = New System.Drawing.Size(536, 20)
        Me.lblZusfassName.TabIndex = 11
        Me.lblZusfassName.Text = "Benutzer: Test UserWWWWWWWWWWWWWWWWWWWWWW"
        '
        'lblZielreize
        '
        Me.lblZielreize.AutoSize = True
        Me.lblZielreize.Location = New System.Drawing.Point(6, 151)
        Me.lblZielreize.Name = "lblZielreize"
        Me.lblZielreize.Size = New System.Drawing.Size(68, 20)
        Me.lblZielreize.TabIndex = 10
        Me.lblZielreize.Text = "Zielreize"
        '
        'lblQualität
        '
        Me.lblQualität.AutoSize = True
        Me.lblQualität.Location = New System.Drawing.Point(6, 270)
        Me.lblQualität.Name = "lblQualität"
        Me.lblQualität.Size = New System.Drawing.Size(64, 20)
        Me.lblQualität.TabIndex = 9
        Me.lblQualität.Text = "Qualität"
        '
        'lblFehler
        '
        Me.lblFehler.AutoSize = True
        Me.lblFehler.Location = New System.Drawing.Point(6, 240)
        Me.lblFehler.Name = "lblFehler"
        Me.lblFehler.Size = New System.Drawing.Size(54, 20)
        Me.lblFehler.TabIndex = 8
        Me.lblFehler.Text = "Fehler"
        '
        'lblAuslassungen
        '
        Me.lblAuslassungen.AutoSize = True
        Me.lblAuslassungen.Location = New System.Drawing.Point(6, 209)
        Me.lblAuslassungen.Name = "lblAuslassungen"
        Me.lblAuslassungen.Size = New System.Drawing.Size(110, 20)
        Me.lblAuslassungen.TabIndex = 7
        Me.lblAuslassungen.Text = "Auslassungen"
        '
        'lblMWRichtigeR
        '
        Me.lblMWRichtigeR.AutoSize = True
        Me.lblMWRichtigeR.Location = New System.Drawing.Point(6, 299)
        Me.lblMWRichtigeR.Name = "lblMWRichtigeR"
        Me.lblMWRichtigeR.Size = New System.Drawing.Size(196, 20)
        Me.lblMWRichtigeR.TabIndex = 6
        Me.lblMWRichtigeR.Text = "Mittelwert Reaktionszeiten"
        '
        'lblRichtigeR
        '
        Me.lblRichtigeR.AutoSize = True
        Me.lblRichtigeR.Location = New System.Drawing.Point(6, 180)
        Me.lblRichtigeR.Name = "lblRichtigeR"
        Me.lblRichtigeR.Size = New System.Drawing.Size(153, 20)
        Me.lblRichtigeR.TabIndex = 5
        Me.lblRichtigeR.Text = "Richtige Reaktionen"
        '
        'lblReizeGesamt
        '
        Me.lblReizeGesamt.AutoSize = True
        Me.lblReizeGesamt.Location = New System.Drawing.Point(6, 93)
        Me.lblReizeGesamt.Name = "lblReizeGesamt"
        Me.lblReizeGesamt.Size = New System.Drawing.Size(148, 20)
        Me.lblReizeGesamt.TabIndex = 4
        Me.lblReizeGesamt.Text = "Reizpräsentationen"
        '
        'tabErgebnisProtokoll
        '
        Me.tabErgebnisProtokoll.Controls.Add(Me.txtErgebnis)
        Me.tabErgebnisProtokoll.Location = New System.Drawing.Point(4, 29)
        Me.tabErgebnisProtokoll.Name = "tabErgebnisProtokoll"
        Me.tabErgebnisProtokoll.Padding = New System.Windows.Forms.Padding(3, 3, 3, 3)
        Me.tabErgebnisProtokoll.Size = New System.Drawing.Size(686, 441)
        Me.tabErgebnisProtokoll.TabIndex = 1
        Me.tabErgebnisProtokoll.Text = "Protokoll"
        Me.tabErgebnisProtokoll.UseVisualStyleBackColor = True
        '
        'txtErgebnis
        '
        Me.txtErgebnis.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtErgebnis.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtErgebnis.Location = New System.Drawing.Point(6, 6)
        Me.txtErgebnis.Multiline = True
        Me.txtErgebnis.Name = "txtErgebnis"
        Me.txtErgebnis.ReadOnly = True
        Me.txtErgebnis.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtErgebnis.Size = New System.Drawing.Size(678, 432)
        Me.txtErgebnis.TabIndex = 4
        '
        'tabErgebnisGrafikEinzel
        '
        Me.tabErgebnisGrafikEinzel.Controls.Add(Me.grpEinzelDateiAnzeige)
        Me.tabErgebnisGrafikEinzel.Controls.Add(Me.pnlEinzelLoading)
        Me.tabErgebnisGrafikEinzel.Controls.Add(Me.grpDatensatzAuswahl)
        Me.tabErgebnisGrafikEinzel.Controls.Add(Me.grpAuditiv)
        Me.tabErgebnisGrafikEinzel.Controls.Add(Me.grpEinzelGesamtErgebnisse)
        Me.tabErgebnisGrafikEinzel.Controls.Add(Me.picEinzelXBeschriftung)
        Me.tabErgebnisGrafikEinzel.Controls.Add(Me.grpUnten)
        Me.tabErgebnisGrafikEinzel.Controls.Add(Me.grpOben)
        Me.tabErgebnisGrafikEinzel.Controls.Add(Me.picEinzelXSpitze)
        Me.tabErgebnisGrafikEinzel.Controls.Add(Me.picEinzelYBeschriftung)
        Me.tabErgebnisGrafikEinzel.Controls.Add(Me.picEinzelYAchse)
        Me.tabErgebnisGrafikEinzel.Controls.Add(Me.pnlEinzelTraining)
        Me.tabErgebnisGrafikEinzel.Location = New System.Drawing.Point(4, 29)
        Me.tabErgebnisGrafikEinzel.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.tabErgebnisGrafikEinzel.Name = "tabErgebnisGrafikEinzel"
        Me.tabErgebnisGrafikEinzel.Size = New System.Drawing.Size(686, 441)
        Me.tabErgebnisGrafikEinzel.TabIndex = 3
        Me.tabErgebnisGrafikEinzel.Text = "Verlauf Einzeltrainings"
        Me.tabErgebnisGrafikEinzel.UseVisualStyleBackColor = True
        '
        'grpEinzelDateiAnzeige
        '
        Me.grpEinzelDateiAnzeige.Controls.Add(Me.txtReaktionenTon)
        Me.grpEinzelDateiAnzeige.Controls.Add(Me.txtHeaderTon)
        Me.grpEinzelDateiAnzeige.Controls.Add(Me.Label24)
        Me.grpEinzelDateiAnzeige.Controls.Add(Me.txtReaktionenRechts)
        Me.grpEinzelDateiAnzeige.Controls.Add(Me.txtHeaderRechts)
        Me.grpEinzelDateiAnzeige.Controls.Add(Me.Label23)
        Me.grpEinzelDateiAnzeige.Controls.Add(Me.txtReaktionenMitte)
        Me.grpEinzelDateiAnzeige.Controls.Add(Me.txtHeaderMitte)
        Me.grpEinzelDateiAnzeige.Controls.Add(Me.Label21)
        Me.grpEinzelDateiAnzeige.Controls.Add(Me.Label22)
        Me.grpEinzelDateiAnzeige.Controls.Add(Me.txtReaktionenLinks)
        Me.grpEinzelDateiAnzeige.Controls.Add(Me.Label17)
        Me.grpEinzelDateiAnzeige.Controls.Add(Me.txtHeaderLinks)
        Me.grpEinzelDateiAnzeige.Controls.Add(Me.Label14)
        Me.grpEinzelDateiAnzeige.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpEinzelDateiAnzeige.Location = New System.Drawing.Point(7, 486)
        Me.grpEinzelDateiAnzeige.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpEinzelDateiAnzeige.Name = "grpEinzelDateiAnzeige"
        Me.grpEinzelDateiAnzeige.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpEinzelDateiAnzeige.Size = New System.Drawing.Size(919, 137)
        Me.grpEinzelDateiAnzeige.TabIndex = 302
        Me.grpEinzelDateiAnzeige.TabStop = False
        Me.grpEinzelDateiAnzeige.Text = "Einzel-Datei-Anzeige"
        Me.grpEinzelDateiAnzeige.Visible = False
        '
        'txtReaktionenTon
        '
        Me.txtReaktionenTon.Location = New System.Drawing.Point(704, 83)
        Me.txtReaktionenTon.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtReaktionenTon.Multiline = True
        Me.txtReaktionenTon.Name = "txtReaktionenTon"
        Me.txtReaktionenTon.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtReaktionenTon.Size = New System.Drawing.Size(209, 47)
        Me.txtReaktionenTon.TabIndex = 14
        '
        'txtHeaderTon
        '
        Me.txtHeaderTon.Location = New System.Drawing.Point(704, 38)
        Me.txtHeaderTon.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtHeaderTon.Multiline = True
        Me.txtHeaderTon.Name = "txtHeaderTon"
        Me.txtHeaderTon.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtHeaderTon.Size = New System.Drawing.Size(209, 41)
        Me.txtHeaderTon.TabIndex = 13
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(701, 22)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(26, 13)
        Me.Label24.TabIndex = 12
        Me.Label24.Text = "Ton"
        '
        'txtReaktionenRechts
        '
        Me.txtReaktionenRechts.Location = New System.Drawing.Point(491, 83)
        Me.txtReaktionenRechts.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtReaktionenRechts.Multiline = True
        Me.txtReaktionenRechts.Name = "txtReaktionenRechts"
        Me.txtReaktionenRechts.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtReaktionenRechts.Size = New System.Drawing.Size(209, 47)
        Me.txtReaktionenRechts.TabIndex = 11
        '
        'txtHeaderRechts
        '
        Me.txtHeaderRechts.Location = New System.Drawing.Point(491, 38)
        Me.txtHeaderRechts.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtHeaderRechts.Multiline = True
        Me.txtHeaderRechts.Name = "txtHeaderRechts"
        Me.txtHeaderRechts.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtHeaderRechts.Size = New System.Drawing.Size(209, 41)
        Me.txtHeaderRechts.TabIndex = 10
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(489, 22)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(84, 13)
        Me.Label23.TabIndex = 9
        Me.Label23.Text = "Aufgabe Rechts"
        '
        'txtReaktionenMitte
        '
        Me.txtReaktionenMitte.Location = New System.Drawing.Point(279, 83)
        Me.txtReaktionenMitte.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtReaktionenMitte.Multiline = True
        Me.txtReaktionenMitte.Name = "txtReaktionenMitte"
        Me.txtReaktionenMitte.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtReaktionenMitte.Size = New System.Drawing.Size(209, 47)
        Me.txtReaktionenMitte.TabIndex = 8
        '
        'txtHeaderMitte
        '
        Me.txtHeaderMitte.Location = New System.Drawing.Point(279, 38)
        Me.txtHeaderMitte.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtHeaderMitte.Multiline = True
        Me.txtHeaderMitte.Name = "txtHeaderMitte"
        Me.txtHeaderMitte.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtHeaderMitte.Size = New System.Drawing.Size(209, 41)
        Me.txtHeaderMitte.TabIndex = 7
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(277, 22)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(73, 13)
        Me.Label21.TabIndex = 6
        Me.Label21.Text = "Aufgabe Mitte"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(2, 85)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(62, 13)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "Reaktionen"
        '
        'txtReaktionenLinks
        '
        Me.txtReaktionenLinks.Location = New System.Drawing.Point(67, 83)
        Me.txtReaktionenLinks.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtReaktionenLinks.Multiline = True
        Me.txtReaktionenLinks.Name = "txtReaktionenLinks"
        Me.txtReaktionenLinks.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtReaktionenLinks.Size = New System.Drawing.Size(209, 47)
        Me.txtReaktionenLinks.TabIndex = 4
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(2, 41)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(42, 13)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Header"
        '
        'txtHeaderLinks
        '
        Me.txtHeaderLinks.Location = New System.Drawing.Point(67, 38)
        Me.txtHeaderLinks.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtHeaderLinks.Multiline = True
        Me.txtHeaderLinks.Name = "txtHeaderLinks"
        Me.txtHeaderLinks.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtHeaderLinks.Size = New System.Drawing.Size(209, 41)
        Me.txtHeaderLinks.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(64, 22)
        Me.Label14.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(75, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Aufgabe Links"
        '
        'pnlEinzelLoading
        '
        Me.pnlEinzelLoading.Controls.Add(Me.pgbEinzelLoading)
        Me.pnlEinzelLoading.Controls.Add(Me.lblEinzelLoading)
        Me.pnlEinzelLoading.Location = New System.Drawing.Point(670, 335)
        Me.pnlEinzelLoading.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.pnlEinzelLoading.Name = "pnlEinzelLoading"
        Me.pnlEinzelLoading.Size = New System.Drawing.Size(585, 67)
        Me.pnlEinzelLoading.TabIndex = 301
        Me.pnlEinzelLoading.Visible = False
        '
        'pgbEinzelLoading
        '
        Me.pgbEinzelLoading.Location = New System.Drawing.Point(16, 32)
        Me.pgbEinzelLoading.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.pgbEinzelLoading.Name = "pgbEinzelLoading"
        Me.pgbEinzelLoading.Size = New System.Drawing.Size(542, 12)
        Me.pgbEinzelLoading.TabIndex = 5
        '
        'lblEinzelLoading
        '
        Me.lblEinzelLoading.AutoSize = True
        Me.lblEinzelLoading.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEinzelLoading.Location = New System.Drawing.Point(13, 8)
        Me.lblEinzelLoading.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblEinzelLoading.Name = "lblEinzelLoading"
        Me.lblEinzelLoading.Size = New System.Drawing.Size(607, 17)
        Me.lblEinzelLoading.TabIndex = 4
        Me.lblEinzelLoading.Text = "Einen Moment Geduld bitte - die früheren Ergebnisse werden eingelesen und aufbere" &
    "itet...      ."
        '
        'grpDatensatzAuswahl
        '
        Me.grpDatensatzAuswahl.Controls.Add(Me.Label43)
        Me.grpDatensatzAuswahl.Controls.Add(Me.txtGesamtZahlTrainings)
        Me.grpDatensatzAuswahl.Controls.Add(Me.btnBigStepMinus)
        Me.grpDatensatzAuswahl.Controls.Add(Me.btnBigStepPlus)
        Me.grpDatensatzAuswahl.Controls.Add(Me.btnErstesTraining)
        Me.grpDatensatzAuswahl.Controls.Add(Me.btnLetztesTraining)
        Me.grpDatensatzAuswahl.Controls.Add(Me.btnZurück)
        Me.grpDatensatzAuswahl.Controls.Add(Me.btnVor)
        Me.grpDatensatzAuswahl.Controls.Add(Me.txtStartzeit)
        Me.grpDatensatzAuswahl.Controls.Add(Me.Label15)
        Me.grpDatensatzAuswahl.Controls.Add(Me.txtDauer)
        Me.grpDatensatzAuswahl.Controls.Add(Me.Label13)
        Me.grpDatensatzAuswahl.Controls.Add(Me.txtDatum)
        Me.grpDatensatzAuswahl.Controls.Add(Me.Label3)
        Me.grpDatensatzAuswahl.Controls.Add(Me.txtTrainingsNr)
        Me.grpDatensatzAuswahl.Controls.Add(Me.Label5)
        Me.grpDatensatzAuswahl.Location = New System.Drawing.Point(4, 407)
        Me.grpDatensatzAuswahl.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpDatensatzAuswahl.Name = "grpDatensatzAuswahl"
        Me.grpDatensatzAuswahl.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpDatensatzAuswahl.Size = New System.Drawing.Size(650, 59)
        Me.grpDatensatzAuswahl.TabIndex = 300
        Me.grpDatensatzAuswahl.TabStop = False
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(468, 15)
        Me.Label43.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(25, 13)
        Me.Label43.TabIndex = 118
        Me.Label43.Text = "von"
        '
        'txtGesamtZahlTrainings
        '
        Me.txtGesamtZahlTrainings.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGesamtZahlTrainings.Location = New System.Drawing.Point(437, 31)
        Me.txtGesamtZahlTrainings.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtGesamtZahlTrainings.Name = "txtGesamtZahlTrainings"
        Me.txtGesamtZahlTrainings.Size = New System.Drawing.Size(86, 19)
        Me.txtGesamtZahlTrainings.TabIndex = 117
        Me.txtGesamtZahlTrainings.Text = "0"
        Me.txtGesamtZahlTrainings.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnBigStepMinus
        '
        Me.btnBigStepMinus.Enabled = False
        Me.btnBigStepMinus.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBigStepMinus.Location = New System.Drawing.Point(262, 28)
        Me.btnBigStepMinus.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnBigStepMinus.Name = "btnBigStepMinus"
        Me.btnBigStepMinus.Size = New System.Drawing.Size(42, 25)
        Me.btnBigStepMinus.TabIndex = 116
        Me.btnBigStepMinus.Text = "-25"
        Me.btnBigStepMinus.UseVisualStyleBackColor = True
        '
        'btnBigStepPlus
        '
        Me.btnBigStepPlus.Enabled = False
        Me.btnBigStepPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBigStepPlus.Location = New System.Drawing.Point(558, 28)
        Me.btnBigStepPlus.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnBigStepPlus.Name = "btnBigStepPlus"
        Me.btnBigStepPlus.Size = New System.Drawing.Size(42, 25)
        Me.btnBigStepPlus.TabIndex = 115
        Me.btnBigStepPlus.Text = "+25"
        Me.btnBigStepPlus.UseVisualStyleBackColor = True
        '
        'btnErstesTraining
        '
        Me.btnErstesTraining.Enabled = False
        Me.btnErstesTraining.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnErstesTraining.Location = New System.Drawing.Point(221, 28)
        Me.btnErstesTraining.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnErstesTraining.Name = "btnErstesTraining"
        Me.btnErstesTraining.Size = New System.Drawing.Size(36, 25)
        Me.btnErstesTraining.TabIndex = 114
        Me.btnErstesTraining.Text = "Min"
        Me.btnErstesTraining.UseVisualStyleBackColor = True
        '
        'btnLetztesTraining
        '
        Me.btnLetztesTraining.Enabled = False
        Me.btnLetztesTraining.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLetztesTraining.Location = New System.Drawing.Point(604, 28)
        Me.btnLetztesTraining.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnLetztesTraining.Name = "btnLetztesTraining"
        Me.btnLetztesTraining.Size = New System.Drawing.Size(36, 25)
        Me.btnLetztesTraining.TabIndex = 113
        Me.btnLetztesTraining.Text = "Max"
        Me.btnLetztesTraining.UseVisualStyleBackColor = True
        '
        'btnZurück
        '
        Me.btnZurück.Enabled = False
        Me.btnZurück.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnZurück.Location = New System.Drawing.Point(308, 28)
        Me.btnZurück.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnZurück.Name = "btnZurück"
        Me.btnZurück.Size = New System.Drawing.Size(27, 25)
        Me.btnZurück.TabIndex = 112
        Me.btnZurück.Text = "-1"
        Me.btnZurück.UseVisualStyleBackColor = True
        '
        'btnVor
        '
        Me.btnVor.Enabled = False
        Me.btnVor.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVor.Location = New System.Drawing.Point(526, 28)
        Me.btnVor.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnVor.Name = "btnVor"
        Me.btnVor.Size = New System.Drawing.Size(27, 25)
        Me.btnVor.TabIndex = 111
        Me.btnVor.Text = "+1"
        Me.btnVor.UseVisualStyleBackColor = True
        '
        'txtStartzeit
        '
        Me.txtStartzeit.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStartzeit.Location = New System.Drawing.Point(75, 31)
        Me.txtStartzeit.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtStartzeit.Name = "txtStartzeit"
        Me.txtStartzeit.Size = New System.Drawing.Size(58, 19)
        Me.txtStartzeit.TabIndex = 110
        Me.txtStartzeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(80, 15)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 13)
        Me.Label15.TabIndex = 109
        Me.Label15.Text = "Startzeit"
        '
        'txtDauer
        '
        Me.txtDauer.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDauer.Location = New System.Drawing.Point(143, 31)
        Me.txtDauer.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtDauer.Name = "txtDauer"
        Me.txtDauer.Size = New System.Drawing.Size(62, 19)
        Me.txtDauer.TabIndex = 108
        Me.txtDauer.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(139, 15)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(77, 13)
        Me.Label13.TabIndex = 107
        Me.Label13.Text = "Trainingsdauer"
        '
        'txtDatum
        '
        Me.txtDatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDatum.Location = New System.Drawing.Point(4, 31)
        Me.txtDatum.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtDatum.Name = "txtDatum"
        Me.txtDatum.Size = New System.Drawing.Size(68, 19)
        Me.txtDatum.TabIndex = 106
        Me.txtDatum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(17, 15)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 105
        Me.Label3.Text = "Datum"
        '
        'txtTrainingsNr
        '
        Me.txtTrainingsNr.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTrainingsNr.Location = New System.Drawing.Point(348, 31)
        Me.txtTrainingsNr.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtTrainingsNr.Name = "txtTrainingsNr"
        Me.txtTrainingsNr.Size = New System.Drawing.Size(86, 19)
        Me.txtTrainingsNr.TabIndex = 104
        Me.txtTrainingsNr.Text = "0"
        Me.txtTrainingsNr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(361, 15)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 13)
        Me.Label5.TabIndex = 103
        Me.Label5.Text = "Training Nr."
        '
        'grpAuditiv
        '
        Me.grpAuditiv.Controls.Add(Me.txtReizeTon)
        Me.grpAuditiv.Controls.Add(Me.txtRTTon)
        Me.grpAuditiv.Controls.Add(Me.txtRichtigeTon)
        Me.grpAuditiv.Controls.Add(Me.lblRTTon)
        Me.grpAuditiv.Controls.Add(Me.lblATon)
        Me.grpAuditiv.Controls.Add(Me.txtFTon)
        Me.grpAuditiv.Controls.Add(Me.lblIntervallTon)
        Me.grpAuditiv.Controls.Add(Me.lblFTon)
        Me.grpAuditiv.Controls.Add(Me.txtATon)
        Me.grpAuditiv.Controls.Add(Me.txtIntervallTon)
        Me.grpAuditiv.Controls.Add(Me.lblReizeTon)
        Me.grpAuditiv.Controls.Add(Me.lblRichtigeTon)
        Me.grpAuditiv.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpAuditiv.Location = New System.Drawing.Point(686, 191)
        Me.grpAuditiv.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpAuditiv.Name = "grpAuditiv"
        Me.grpAuditiv.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpAuditiv.Size = New System.Drawing.Size(238, 84)
        Me.grpAuditiv.TabIndex = 299
        Me.grpAuditiv.TabStop = False
        Me.grpAuditiv.Text = "Ton: Hoher Ton"
        '
        'txtReizeTon
        '
        Me.txtReizeTon.Location = New System.Drawing.Point(184, 40)
        Me.txtReizeTon.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtReizeTon.Name = "txtReizeTon"
        Me.txtReizeTon.Size = New System.Drawing.Size(49, 19)
        Me.txtReizeTon.TabIndex = 197
        Me.txtReizeTon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRTTon
        '
        Me.txtRTTon.Location = New System.Drawing.Point(80, 40)
        Me.txtRTTon.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRTTon.Name = "txtRTTon"
        Me.txtRTTon.Size = New System.Drawing.Size(49, 19)
        Me.txtRTTon.TabIndex = 196
        Me.txtRTTon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRichtigeTon
        '
        Me.txtRichtigeTon.Location = New System.Drawing.Point(80, 17)
        Me.txtRichtigeTon.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRichtigeTon.Name = "txtRichtigeTon"
        Me.txtRichtigeTon.Size = New System.Drawing.Size(49, 19)
        Me.txtRichtigeTon.TabIndex = 195
        Me.txtRichtigeTon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblRTTon
        '
        Me.lblRTTon.AutoSize = True
        Me.lblRTTon.Location = New System.Drawing.Point(51, 42)
        Me.lblRTTon.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblRTTon.Name = "lblRTTon"
        Me.lblRTTon.Size = New System.Drawing.Size(25, 13)
        Me.lblRTTon.TabIndex = 194
        Me.lblRTTon.Text = "Zeit"
        '
        'lblATon
        '
        Me.lblATon.AutoSize = True
        Me.lblATon.Location = New System.Drawing.Point(2, 64)
        Me.lblATon.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblATon.Name = "lblATon"
        Me.lblATon.Size = New System.Drawing.Size(73, 13)
        Me.lblATon.TabIndex = 193
        Me.lblATon.Text = "Auslassungen"
        '
        'txtFTon
        '
        Me.txtFTon.Location = New System.Drawing.Point(184, 17)
        Me.txtFTon.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtFTon.Name = "txtFTon"
        Me.txtFTon.Size = New System.Drawing.Size(49, 19)
        Me.txtFTon.TabIndex = 192
        Me.txtFTon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblIntervallTon
        '
        Me.lblIntervallTon.AutoSize = True
        Me.lblIntervallTon.Location = New System.Drawing.Point(137, 64)
        Me.lblIntervallTon.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblIntervallTon.Name = "lblIntervallTon"
        Me.lblIntervallTon.Size = New System.Drawing.Size(44, 13)
        Me.lblIntervallTon.TabIndex = 191
        Me.lblIntervallTon.Text = "Intervall"
        '
        'lblFTon
        '
        Me.lblFTon.AutoSize = True
        Me.lblFTon.Location = New System.Drawing.Point(144, 20)
        Me.lblFTon.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFTon.Name = "lblFTon"
        Me.lblFTon.Size = New System.Drawing.Size(36, 13)
        Me.lblFTon.TabIndex = 190
        Me.lblFTon.Text = "Fehler"
        '
        'txtATon
        '
        Me.txtATon.Location = New System.Drawing.Point(80, 63)
        Me.txtATon.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtATon.Name = "txtATon"
        Me.txtATon.Size = New System.Drawing.Size(49, 19)
        Me.txtATon.TabIndex = 189
        Me.txtATon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIntervallTon
        '
        Me.txtIntervallTon.Location = New System.Drawing.Point(184, 62)
        Me.txtIntervallTon.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtIntervallTon.Name = "txtIntervallTon"
        Me.txtIntervallTon.Size = New System.Drawing.Size(49, 19)
        Me.txtIntervallTon.TabIndex = 188
        Me.txtIntervallTon.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblReizeTon
        '
        Me.lblReizeTon.AutoSize = True
        Me.lblReizeTon.Location = New System.Drawing.Point(147, 42)
        Me.lblReizeTon.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblReizeTon.Name = "lblReizeTon"
        Me.lblReizeTon.Size = New System.Drawing.Size(34, 13)
        Me.lblReizeTon.TabIndex = 187
        Me.lblReizeTon.Text = "Reize"
        '
        'lblRichtigeTon
        '
        Me.lblRichtigeTon.AutoSize = True
        Me.lblRichtigeTon.Location = New System.Drawing.Point(34, 20)
        Me.lblRichtigeTon.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblRichtigeTon.Name = "lblRichtigeTon"
        Me.lblRichtigeTon.Size = New System.Drawing.Size(46, 13)
        Me.lblRichtigeTon.TabIndex = 186
        Me.lblRichtigeTon.Text = "Richtige"
        '
        'grpEinzelGesamtErgebnisse
        '
        Me.grpEinzelGesamtErgebnisse.Controls.Add(Me.txtZieleGesamt)
        Me.grpEinzelGesamtErgebnisse.Controls.Add(Me.Label2)
        Me.grpEinzelGesamtErgebnisse.Controls.Add(Me.txtZieleProMinute)
        Me.grpEinzelGesamtErgebnisse.Controls.Add(Me.lblZieleProMinute)
        Me.grpEinzelGesamtErgebnisse.Controls.Add(Me.txtGesamtPunkte)
        Me.grpEinzelGesamtErgebnisse.Controls.Add(Me.Label19)
        Me.grpEinzelGesamtErgebnisse.Controls.Add(Me.txtGesamtRT)
        Me.grpEinzelGesamtErgebnisse.Controls.Add(Me.Label18)
        Me.grpEinzelGesamtErgebnisse.Controls.Add(Me.txtReizintervall)
        Me.grpEinzelGesamtErgebnisse.Controls.Add(Me.Label16)
        Me.grpEinzelGesamtErgebnisse.Controls.Add(Me.txtFehler)
        Me.grpEinzelGesamtErgebnisse.Controls.Add(Me.Label8)
        Me.grpEinzelGesamtErgebnisse.Controls.Add(Me.txtAuslassungen)
        Me.grpEinzelGesamtErgebnisse.Controls.Add(Me.Label9)
        Me.grpEinzelGesamtErgebnisse.Controls.Add(Me.txtRichtigeReaktionen)
        Me.grpEinzelGesamtErgebnisse.Controls.Add(Me.Label10)
        Me.grpEinzelGesamtErgebnisse.Controls.Add(Me.txtReizeGesamt)
        Me.grpEinzelGesamtErgebnisse.Controls.Add(Me.Label11)
        Me.grpEinzelGesamtErgebnisse.Controls.Add(Me.txtAdaptivität)
        Me.grpEinzelGesamtErgebnisse.Controls.Add(Me.Label12)
        Me.grpEinzelGesamtErgebnisse.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpEinzelGesamtErgebnisse.Location = New System.Drawing.Point(4, 335)
        Me.grpEinzelGesamtErgebnisse.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpEinzelGesamtErgebnisse.Name = "grpEinzelGesamtErgebnisse"
        Me.grpEinzelGesamtErgebnisse.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpEinzelGesamtErgebnisse.Size = New System.Drawing.Size(650, 67)
        Me.grpEinzelGesamtErgebnisse.TabIndex = 296
        Me.grpEinzelGesamtErgebnisse.TabStop = False
        Me.grpEinzelGesamtErgebnisse.Text = "Gesamtergebnisse"
        '
        'txtZieleGesamt
        '
        Me.txtZieleGesamt.Location = New System.Drawing.Point(302, 43)
        Me.txtZieleGesamt.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtZieleGesamt.Name = "txtZieleGesamt"
        Me.txtZieleGesamt.Size = New System.Drawing.Size(49, 19)
        Me.txtZieleGesamt.TabIndex = 65
        Me.txtZieleGesamt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(268, 46)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(30, 13)
        Me.Label2.TabIndex = 64
        Me.Label2.Text = "Ziele"
        '
        'txtZieleProMinute
        '
        Me.txtZieleProMinute.Location = New System.Drawing.Point(597, 20)
        Me.txtZieleProMinute.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtZieleProMinute.Name = "txtZieleProMinute"
        Me.txtZieleProMinute.Size = New System.Drawing.Size(49, 19)
        Me.txtZieleProMinute.TabIndex = 63
        Me.txtZieleProMinute.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblZieleProMinute
        '
        Me.lblZieleProMinute.AutoSize = True
        Me.lblZieleProMinute.Location = New System.Drawing.Point(523, 22)
        Me.lblZieleProMinute.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblZieleProMinute.Name = "lblZieleProMinute"
        Me.lblZieleProMinute.Size = New System.Drawing.Size(73, 13)
        Me.lblZieleProMinute.TabIndex = 62
        Me.lblZieleProMinute.Text = "Ziele / Minute"
        '
        'txtGesamtPunkte
        '
        Me.txtGesamtPunkte.Location = New System.Drawing.Point(597, 43)
        Me.txtGesamtPunkte.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtGesamtPunkte.Name = "txtGesamtPunkte"
        Me.txtGesamtPunkte.Size = New System.Drawing.Size(49, 19)
        Me.txtGesamtPunkte.TabIndex = 61
        Me.txtGesamtPunkte.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(513, 46)
        Me.Label19.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(84, 13)
        Me.Label19.TabIndex = 60
        Me.Label19.Text = "Punkte / Minute"
        '
        'txtGesamtRT
        '
        Me.txtGesamtRT.Location = New System.Drawing.Point(210, 20)
        Me.txtGesamtRT.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtGesamtRT.Name = "txtGesamtRT"
        Me.txtGesamtRT.Size = New System.Drawing.Size(49, 19)
        Me.txtGesamtRT.TabIndex = 59
        Me.txtGesamtRT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(112, 23)
        Me.Label18.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(93, 13)
        Me.Label18.TabIndex = 58
        Me.Label18.Text = "Reaktionszeit (ms)"
        '
        'txtReizintervall
        '
        Me.txtReizintervall.Location = New System.Drawing.Point(454, 20)
        Me.txtReizintervall.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtReizintervall.Name = "txtReizintervall"
        Me.txtReizintervall.Size = New System.Drawing.Size(55, 19)
        Me.txtReizintervall.TabIndex = 55
        Me.txtReizintervall.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(362, 23)
        Me.Label16.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(86, 13)
        Me.Label16.TabIndex = 54
        Me.Label16.Text = "Reizintervall (ms)"
        '
        'txtFehler
        '
        Me.txtFehler.Location = New System.Drawing.Point(49, 43)
        Me.txtFehler.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtFehler.Name = "txtFehler"
        Me.txtFehler.Size = New System.Drawing.Size(49, 19)
        Me.txtFehler.TabIndex = 53
        Me.txtFehler.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 46)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 13)
        Me.Label8.TabIndex = 52
        Me.Label8.Text = "Fehler"
        '
        'txtAuslassungen
        '
        Me.txtAuslassungen.Location = New System.Drawing.Point(210, 43)
        Me.txtAuslassungen.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtAuslassungen.Name = "txtAuslassungen"
        Me.txtAuslassungen.Size = New System.Drawing.Size(49, 19)
        Me.txtAuslassungen.TabIndex = 51
        Me.txtAuslassungen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(133, 46)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 13)
        Me.Label9.TabIndex = 50
        Me.Label9.Text = "Auslassungen"
        '
        'txtRichtigeReaktionen
        '
        Me.txtRichtigeReaktionen.Location = New System.Drawing.Point(49, 20)
        Me.txtRichtigeReaktionen.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRichtigeReaktionen.Name = "txtRichtigeReaktionen"
        Me.txtRichtigeReaktionen.Size = New System.Drawing.Size(49, 19)
        Me.txtRichtigeReaktionen.TabIndex = 49
        Me.txtRichtigeReaktionen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(2, 23)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(46, 13)
        Me.Label10.TabIndex = 48
        Me.Label10.Text = "Richtige"
        '
        'txtReizeGesamt
        '
        Me.txtReizeGesamt.Location = New System.Drawing.Point(302, 20)
        Me.txtReizeGesamt.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtReizeGesamt.Name = "txtReizeGesamt"
        Me.txtReizeGesamt.Size = New System.Drawing.Size(49, 19)
        Me.txtReizeGesamt.TabIndex = 47
        Me.txtReizeGesamt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(265, 23)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(34, 13)
        Me.Label11.TabIndex = 46
        Me.Label11.Text = "Reize"
        '
        'txtAdaptivität
        '
        Me.txtAdaptivität.Location = New System.Drawing.Point(454, 43)
        Me.txtAdaptivität.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtAdaptivität.Name = "txtAdaptivität"
        Me.txtAdaptivität.Size = New System.Drawing.Size(55, 19)
        Me.txtAdaptivität.TabIndex = 45
        Me.txtAdaptivität.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(394, 45)
        Me.Label12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 13)
        Me.Label12.TabIndex = 44
        Me.Label12.Text = "Adaptivität"
        '
        'picEinzelXBeschriftung
        '
        Me.picEinzelXBeschriftung.Location = New System.Drawing.Point(526, 299)
        Me.picEinzelXBeschriftung.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.picEinzelXBeschriftung.Name = "picEinzelXBeschriftung"
        Me.picEinzelXBeschriftung.Size = New System.Drawing.Size(130, 13)
        Me.picEinzelXBeschriftung.TabIndex = 4
        Me.picEinzelXBeschriftung.TabStop = False
        '
        'grpUnten
        '
        Me.grpUnten.Controls.Add(Me.txtReizeMU)
        Me.grpUnten.Controls.Add(Me.lblARU)
        Me.grpUnten.Controls.Add(Me.lblRichtigeRU)
        Me.grpUnten.Controls.Add(Me.txtReizeRU)
        Me.grpUnten.Controls.Add(Me.lblReizeRU)
        Me.grpUnten.Controls.Add(Me.txtRTMU)
        Me.grpUnten.Controls.Add(Me.lblMUTyp)
        Me.grpUnten.Controls.Add(Me.lblFRU)
        Me.grpUnten.Controls.Add(Me.lblMU)
        Me.grpUnten.Controls.Add(Me.txtRTRU)
        Me.grpUnten.Controls.Add(Me.lblIntervallRU)
        Me.grpUnten.Controls.Add(Me.txtIntervallMU)
        Me.grpUnten.Controls.Add(Me.lblLUTyp)
        Me.grpUnten.Controls.Add(Me.lblRTRU)
        Me.grpUnten.Controls.Add(Me.lblLU)
        Me.grpUnten.Controls.Add(Me.txtFMU)
        Me.grpUnten.Controls.Add(Me.txtRichtigeMU)
        Me.grpUnten.Controls.Add(Me.txtRichtigeRU)
        Me.grpUnten.Controls.Add(Me.txtRichtigeLU)
        Me.grpUnten.Controls.Add(Me.txtRTLU)
        Me.grpUnten.Controls.Add(Me.txtReizeLU)
        Me.grpUnten.Controls.Add(Me.txtAMU)
        Me.grpUnten.Controls.Add(Me.txtFLU)
        Me.grpUnten.Controls.Add(Me.txtFRU)
        Me.grpUnten.Controls.Add(Me.txtALU)
        Me.grpUnten.Controls.Add(Me.txtARU)
        Me.grpUnten.Controls.Add(Me.txtIntervallRU)
        Me.grpUnten.Controls.Add(Me.txtIntervallLU)
        Me.grpUnten.Controls.Add(Me.lblRUTyp)
        Me.grpUnten.Controls.Add(Me.lblRU)
        Me.grpUnten.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpUnten.Location = New System.Drawing.Point(686, 5)
        Me.grpUnten.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpUnten.Name = "grpUnten"
        Me.grpUnten.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpUnten.Size = New System.Drawing.Size(238, 181)
        Me.grpUnten.TabIndex = 297
        Me.grpUnten.TabStop = False
        Me.grpUnten.Text = "Untere Reihe"
        '
        'txtReizeMU
        '
        Me.txtReizeMU.Location = New System.Drawing.Point(132, 132)
        Me.txtReizeMU.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtReizeMU.Name = "txtReizeMU"
        Me.txtReizeMU.Size = New System.Drawing.Size(49, 19)
        Me.txtReizeMU.TabIndex = 351
        Me.txtReizeMU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblARU
        '
        Me.lblARU.AutoSize = True
        Me.lblARU.Location = New System.Drawing.Point(4, 89)
        Me.lblARU.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblARU.Name = "lblARU"
        Me.lblARU.Size = New System.Drawing.Size(73, 13)
        Me.lblARU.TabIndex = 361
        Me.lblARU.Text = "Auslassungen"
        '
        'lblRichtigeRU
        '
        Me.lblRichtigeRU.AutoSize = True
        Me.lblRichtigeRU.Location = New System.Drawing.Point(31, 42)
        Me.lblRichtigeRU.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblRichtigeRU.Name = "lblRichtigeRU"
        Me.lblRichtigeRU.Size = New System.Drawing.Size(46, 13)
        Me.lblRichtigeRU.TabIndex = 354
        Me.lblRichtigeRU.Text = "Richtige"
        '
        'txtReizeRU
        '
        Me.txtReizeRU.Location = New System.Drawing.Point(184, 132)
        Me.txtReizeRU.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtReizeRU.Name = "txtReizeRU"
        Me.txtReizeRU.Size = New System.Drawing.Size(49, 19)
        Me.txtReizeRU.TabIndex = 365
        Me.txtReizeRU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblReizeRU
        '
        Me.lblReizeRU.AutoSize = True
        Me.lblReizeRU.Location = New System.Drawing.Point(42, 134)
        Me.lblReizeRU.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblReizeRU.Name = "lblReizeRU"
        Me.lblReizeRU.Size = New System.Drawing.Size(34, 13)
        Me.lblReizeRU.TabIndex = 355
        Me.lblReizeRU.Text = "Reize"
        '
        'txtRTMU
        '
        Me.txtRTMU.Location = New System.Drawing.Point(132, 63)
        Me.txtRTMU.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRTMU.Name = "txtRTMU"
        Me.txtRTMU.Size = New System.Drawing.Size(49, 19)
        Me.txtRTMU.TabIndex = 350
        Me.txtRTMU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMUTyp
        '
        Me.lblMUTyp.AutoSize = True
        Me.lblMUTyp.Location = New System.Drawing.Point(130, 24)
        Me.lblMUTyp.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblMUTyp.Name = "lblMUTyp"
        Me.lblMUTyp.Size = New System.Drawing.Size(30, 13)
        Me.lblMUTyp.TabIndex = 345
        Me.lblMUTyp.Text = "Kreis"
        '
        'lblFRU
        '
        Me.lblFRU.AutoSize = True
        Me.lblFRU.Location = New System.Drawing.Point(39, 111)
        Me.lblFRU.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFRU.Name = "lblFRU"
        Me.lblFRU.Size = New System.Drawing.Size(36, 13)
        Me.lblFRU.TabIndex = 358
        Me.lblFRU.Text = "Fehler"
        '
        'lblMU
        '
        Me.lblMU.AutoSize = True
        Me.lblMU.Location = New System.Drawing.Point(130, 10)
        Me.lblMU.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblMU.Name = "lblMU"
        Me.lblMU.Size = New System.Drawing.Size(30, 13)
        Me.lblMU.TabIndex = 344
        Me.lblMU.Text = "Mitte"
        '
        'txtRTRU
        '
        Me.txtRTRU.Location = New System.Drawing.Point(184, 63)
        Me.txtRTRU.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRTRU.Name = "txtRTRU"
        Me.txtRTRU.Size = New System.Drawing.Size(49, 19)
        Me.txtRTRU.TabIndex = 364
        Me.txtRTRU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblIntervallRU
        '
        Me.lblIntervallRU.AutoSize = True
        Me.lblIntervallRU.Location = New System.Drawing.Point(32, 157)
        Me.lblIntervallRU.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblIntervallRU.Name = "lblIntervallRU"
        Me.lblIntervallRU.Size = New System.Drawing.Size(44, 13)
        Me.lblIntervallRU.TabIndex = 359
        Me.lblIntervallRU.Text = "Intervall"
        '
        'txtIntervallMU
        '
        Me.txtIntervallMU.Location = New System.Drawing.Point(132, 154)
        Me.txtIntervallMU.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtIntervallMU.Name = "txtIntervallMU"
        Me.txtIntervallMU.Size = New System.Drawing.Size(49, 19)
        Me.txtIntervallMU.TabIndex = 346
        Me.txtIntervallMU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLUTyp
        '
        Me.lblLUTyp.AutoSize = True
        Me.lblLUTyp.Location = New System.Drawing.Point(77, 24)
        Me.lblLUTyp.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblLUTyp.Name = "lblLUTyp"
        Me.lblLUTyp.Size = New System.Drawing.Size(46, 13)
        Me.lblLUTyp.TabIndex = 337
        Me.lblLUTyp.Text = "Zeichen"
        '
        'lblRTRU
        '
        Me.lblRTRU.AutoSize = True
        Me.lblRTRU.Location = New System.Drawing.Point(51, 65)
        Me.lblRTRU.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblRTRU.Name = "lblRTRU"
        Me.lblRTRU.Size = New System.Drawing.Size(25, 13)
        Me.lblRTRU.TabIndex = 362
        Me.lblRTRU.Text = "Zeit"
        '
        'lblLU
        '
        Me.lblLU.AutoSize = True
        Me.lblLU.Location = New System.Drawing.Point(77, 10)
        Me.lblLU.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblLU.Name = "lblLU"
        Me.lblLU.Size = New System.Drawing.Size(32, 13)
        Me.lblLU.TabIndex = 336
        Me.lblLU.Text = "Links"
        '
        'txtFMU
        '
        Me.txtFMU.Location = New System.Drawing.Point(132, 109)
        Me.txtFMU.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtFMU.Name = "txtFMU"
        Me.txtFMU.Size = New System.Drawing.Size(49, 19)
        Me.txtFMU.TabIndex = 348
        Me.txtFMU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRichtigeMU
        '
        Me.txtRichtigeMU.Location = New System.Drawing.Point(132, 40)
        Me.txtRichtigeMU.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRichtigeMU.Name = "txtRichtigeMU"
        Me.txtRichtigeMU.Size = New System.Drawing.Size(49, 19)
        Me.txtRichtigeMU.TabIndex = 349
        Me.txtRichtigeMU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRichtigeRU
        '
        Me.txtRichtigeRU.Location = New System.Drawing.Point(184, 40)
        Me.txtRichtigeRU.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRichtigeRU.Name = "txtRichtigeRU"
        Me.txtRichtigeRU.Size = New System.Drawing.Size(49, 19)
        Me.txtRichtigeRU.TabIndex = 363
        Me.txtRichtigeRU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRichtigeLU
        '
        Me.txtRichtigeLU.Location = New System.Drawing.Point(80, 40)
        Me.txtRichtigeLU.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRichtigeLU.Name = "txtRichtigeLU"
        Me.txtRichtigeLU.Size = New System.Drawing.Size(49, 19)
        Me.txtRichtigeLU.TabIndex = 341
        Me.txtRichtigeLU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRTLU
        '
        Me.txtRTLU.Location = New System.Drawing.Point(80, 63)
        Me.txtRTLU.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRTLU.Name = "txtRTLU"
        Me.txtRTLU.Size = New System.Drawing.Size(49, 19)
        Me.txtRTLU.TabIndex = 342
        Me.txtRTLU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtReizeLU
        '
        Me.txtReizeLU.Location = New System.Drawing.Point(80, 132)
        Me.txtReizeLU.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtReizeLU.Name = "txtReizeLU"
        Me.txtReizeLU.Size = New System.Drawing.Size(49, 19)
        Me.txtReizeLU.TabIndex = 343
        Me.txtReizeLU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAMU
        '
        Me.txtAMU.Location = New System.Drawing.Point(132, 86)
        Me.txtAMU.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtAMU.Name = "txtAMU"
        Me.txtAMU.Size = New System.Drawing.Size(49, 19)
        Me.txtAMU.TabIndex = 347
        Me.txtAMU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFLU
        '
        Me.txtFLU.Location = New System.Drawing.Point(80, 109)
        Me.txtFLU.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtFLU.Name = "txtFLU"
        Me.txtFLU.Size = New System.Drawing.Size(49, 19)
        Me.txtFLU.TabIndex = 340
        Me.txtFLU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFRU
        '
        Me.txtFRU.Location = New System.Drawing.Point(184, 109)
        Me.txtFRU.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtFRU.Name = "txtFRU"
        Me.txtFRU.Size = New System.Drawing.Size(49, 19)
        Me.txtFRU.TabIndex = 360
        Me.txtFRU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtALU
        '
        Me.txtALU.Location = New System.Drawing.Point(80, 86)
        Me.txtALU.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtALU.Name = "txtALU"
        Me.txtALU.Size = New System.Drawing.Size(49, 19)
        Me.txtALU.TabIndex = 339
        Me.txtALU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtARU
        '
        Me.txtARU.Location = New System.Drawing.Point(184, 86)
        Me.txtARU.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtARU.Name = "txtARU"
        Me.txtARU.Size = New System.Drawing.Size(49, 19)
        Me.txtARU.TabIndex = 357
        Me.txtARU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIntervallRU
        '
        Me.txtIntervallRU.Location = New System.Drawing.Point(184, 154)
        Me.txtIntervallRU.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtIntervallRU.Name = "txtIntervallRU"
        Me.txtIntervallRU.Size = New System.Drawing.Size(49, 19)
        Me.txtIntervallRU.TabIndex = 356
        Me.txtIntervallRU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIntervallLU
        '
        Me.txtIntervallLU.Location = New System.Drawing.Point(80, 154)
        Me.txtIntervallLU.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtIntervallLU.Name = "txtIntervallLU"
        Me.txtIntervallLU.Size = New System.Drawing.Size(49, 19)
        Me.txtIntervallLU.TabIndex = 338
        Me.txtIntervallLU.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblRUTyp
        '
        Me.lblRUTyp.AutoSize = True
        Me.lblRUTyp.Location = New System.Drawing.Point(182, 24)
        Me.lblRUTyp.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblRUTyp.Name = "lblRUTyp"
        Me.lblRUTyp.Size = New System.Drawing.Size(34, 13)
        Me.lblRUTyp.TabIndex = 353
        Me.lblRUTyp.Text = "Skala"
        '
        'lblRU
        '
        Me.lblRU.AutoSize = True
        Me.lblRU.Location = New System.Drawing.Point(182, 10)
        Me.lblRU.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblRU.Name = "lblRU"
        Me.lblRU.Size = New System.Drawing.Size(41, 13)
        Me.lblRU.TabIndex = 352
        Me.lblRU.Text = "Rechts"
        '
        'grpOben
        '
        Me.grpOben.Controls.Add(Me.txtReizeRO)
        Me.grpOben.Controls.Add(Me.txtRTRO)
        Me.grpOben.Controls.Add(Me.txtRichtigeRO)
        Me.grpOben.Controls.Add(Me.txtFRO)
        Me.grpOben.Controls.Add(Me.txtARO)
        Me.grpOben.Controls.Add(Me.txtIntervallRO)
        Me.grpOben.Controls.Add(Me.lblROTyp)
        Me.grpOben.Controls.Add(Me.lblRO)
        Me.grpOben.Controls.Add(Me.txtReizeMO)
        Me.grpOben.Controls.Add(Me.txtRTMO)
        Me.grpOben.Controls.Add(Me.txtRichtigeMO)
        Me.grpOben.Controls.Add(Me.txtFMO)
        Me.grpOben.Controls.Add(Me.txtAMO)
        Me.grpOben.Controls.Add(Me.txtIntervallMO)
        Me.grpOben.Controls.Add(Me.lblMOTyp)
        Me.grpOben.Controls.Add(Me.lblMO)
        Me.grpOben.Controls.Add(Me.txtReizeLO)
        Me.grpOben.Controls.Add(Me.txtRTLO)
        Me.grpOben.Controls.Add(Me.txtRichtigeLO)
        Me.grpOben.Controls.Add(Me.lblRTLO)
        Me.grpOben.Controls.Add(Me.lblALO)
        Me.grpOben.Controls.Add(Me.txtFLO)
        Me.grpOben.Controls.Add(Me.lblIntervallLO)
        Me.grpOben.Controls.Add(Me.lblFLO)
        Me.grpOben.Controls.Add(Me.txtALO)
        Me.grpOben.Controls.Add(Me.txtIntervallLO)
        Me.grpOben.Controls.Add(Me.lblReizeLO)
        Me.grpOben.Controls.Add(Me.lblRichtigeLO)
        Me.grpOben.Controls.Add(Me.lblLOTyp)
        Me.grpOben.Controls.Add(Me.lblLO)
        Me.grpOben.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpOben.Location = New System.Drawing.Point(686, 280)
        Me.grpOben.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpOben.Name = "grpOben"
        Me.grpOben.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpOben.Size = New System.Drawing.Size(238, 176)
        Me.grpOben.TabIndex = 298
        Me.grpOben.TabStop = False
        Me.grpOben.Text = "Obere Reihe"
        Me.grpOben.Visible = False
        '
        'txtReizeRO
        '
        Me.txtReizeRO.Location = New System.Drawing.Point(184, 128)
        Me.txtReizeRO.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtReizeRO.Name = "txtReizeRO"
        Me.txtReizeRO.Size = New System.Drawing.Size(49, 19)
        Me.txtReizeRO.TabIndex = 279
        Me.txtReizeRO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRTRO
        '
        Me.txtRTRO.Location = New System.Drawing.Point(184, 60)
        Me.txtRTRO.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRTRO.Name = "txtRTRO"
        Me.txtRTRO.Size = New System.Drawing.Size(49, 19)
        Me.txtRTRO.TabIndex = 278
        Me.txtRTRO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRichtigeRO
        '
        Me.txtRichtigeRO.Location = New System.Drawing.Point(184, 37)
        Me.txtRichtigeRO.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRichtigeRO.Name = "txtRichtigeRO"
        Me.txtRichtigeRO.Size = New System.Drawing.Size(49, 19)
        Me.txtRichtigeRO.TabIndex = 277
        Me.txtRichtigeRO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFRO
        '
        Me.txtFRO.Location = New System.Drawing.Point(184, 106)
        Me.txtFRO.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtFRO.Name = "txtFRO"
        Me.txtFRO.Size = New System.Drawing.Size(49, 19)
        Me.txtFRO.TabIndex = 274
        Me.txtFRO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtARO
        '
        Me.txtARO.Location = New System.Drawing.Point(184, 83)
        Me.txtARO.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtARO.Name = "txtARO"
        Me.txtARO.Size = New System.Drawing.Size(49, 19)
        Me.txtARO.TabIndex = 271
        Me.txtARO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIntervallRO
        '
        Me.txtIntervallRO.Location = New System.Drawing.Point(184, 151)
        Me.txtIntervallRO.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtIntervallRO.Name = "txtIntervallRO"
        Me.txtIntervallRO.Size = New System.Drawing.Size(49, 19)
        Me.txtIntervallRO.TabIndex = 270
        Me.txtIntervallRO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblROTyp
        '
        Me.lblROTyp.AutoSize = True
        Me.lblROTyp.Location = New System.Drawing.Point(182, 21)
        Me.lblROTyp.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblROTyp.Name = "lblROTyp"
        Me.lblROTyp.Size = New System.Drawing.Size(34, 13)
        Me.lblROTyp.TabIndex = 267
        Me.lblROTyp.Text = "Skala"
        '
        'lblRO
        '
        Me.lblRO.AutoSize = True
        Me.lblRO.Location = New System.Drawing.Point(182, 7)
        Me.lblRO.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblRO.Name = "lblRO"
        Me.lblRO.Size = New System.Drawing.Size(41, 13)
        Me.lblRO.TabIndex = 266
        Me.lblRO.Text = "Rechts"
        '
        'txtReizeMO
        '
        Me.txtReizeMO.Location = New System.Drawing.Point(132, 128)
        Me.txtReizeMO.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtReizeMO.Name = "txtReizeMO"
        Me.txtReizeMO.Size = New System.Drawing.Size(49, 19)
        Me.txtReizeMO.TabIndex = 265
        Me.txtReizeMO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRTMO
        '
        Me.txtRTMO.Location = New System.Drawing.Point(132, 60)
        Me.txtRTMO.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRTMO.Name = "txtRTMO"
        Me.txtRTMO.Size = New System.Drawing.Size(49, 19)
        Me.txtRTMO.TabIndex = 264
        Me.txtRTMO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRichtigeMO
        '
        Me.txtRichtigeMO.Location = New System.Drawing.Point(132, 37)
        Me.txtRichtigeMO.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRichtigeMO.Name = "txtRichtigeMO"
        Me.txtRichtigeMO.Size = New System.Drawing.Size(49, 19)
        Me.txtRichtigeMO.TabIndex = 263
        Me.txtRichtigeMO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFMO
        '
        Me.txtFMO.Location = New System.Drawing.Point(132, 106)
        Me.txtFMO.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtFMO.Name = "txtFMO"
        Me.txtFMO.Size = New System.Drawing.Size(49, 19)
        Me.txtFMO.TabIndex = 260
        Me.txtFMO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAMO
        '
        Me.txtAMO.Location = New System.Drawing.Point(132, 83)
        Me.txtAMO.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtAMO.Name = "txtAMO"
        Me.txtAMO.Size = New System.Drawing.Size(49, 19)
        Me.txtAMO.TabIndex = 257
        Me.txtAMO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIntervallMO
        '
        Me.txtIntervallMO.Location = New System.Drawing.Point(132, 151)
        Me.txtIntervallMO.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtIntervallMO.Name = "txtIntervallMO"
        Me.txtIntervallMO.Size = New System.Drawing.Size(49, 19)
        Me.txtIntervallMO.TabIndex = 256
        Me.txtIntervallMO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblMOTyp
        '
        Me.lblMOTyp.AutoSize = True
        Me.lblMOTyp.Location = New System.Drawing.Point(130, 21)
        Me.lblMOTyp.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblMOTyp.Name = "lblMOTyp"
        Me.lblMOTyp.Size = New System.Drawing.Size(30, 13)
        Me.lblMOTyp.TabIndex = 253
        Me.lblMOTyp.Text = "Kreis"
        '
        'lblMO
        '
        Me.lblMO.AutoSize = True
        Me.lblMO.Location = New System.Drawing.Point(130, 7)
        Me.lblMO.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblMO.Name = "lblMO"
        Me.lblMO.Size = New System.Drawing.Size(30, 13)
        Me.lblMO.TabIndex = 252
        Me.lblMO.Text = "Mitte"
        '
        'txtReizeLO
        '
        Me.txtReizeLO.Location = New System.Drawing.Point(80, 128)
        Me.txtReizeLO.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtReizeLO.Name = "txtReizeLO"
        Me.txtReizeLO.Size = New System.Drawing.Size(49, 19)
        Me.txtReizeLO.TabIndex = 251
        Me.txtReizeLO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRTLO
        '
        Me.txtRTLO.Location = New System.Drawing.Point(80, 60)
        Me.txtRTLO.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRTLO.Name = "txtRTLO"
        Me.txtRTLO.Size = New System.Drawing.Size(49, 19)
        Me.txtRTLO.TabIndex = 250
        Me.txtRTLO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRichtigeLO
        '
        Me.txtRichtigeLO.Location = New System.Drawing.Point(80, 37)
        Me.txtRichtigeLO.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtRichtigeLO.Name = "txtRichtigeLO"
        Me.txtRichtigeLO.Size = New System.Drawing.Size(49, 19)
        Me.txtRichtigeLO.TabIndex = 249
        Me.txtRichtigeLO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblRTLO
        '
        Me.lblRTLO.AutoSize = True
        Me.lblRTLO.Location = New System.Drawing.Point(51, 63)
        Me.lblRTLO.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblRTLO.Name = "lblRTLO"
        Me.lblRTLO.Size = New System.Drawing.Size(25, 13)
        Me.lblRTLO.TabIndex = 248
        Me.lblRTLO.Text = "Zeit"
        '
        'lblALO
        '
        Me.lblALO.AutoSize = True
        Me.lblALO.Location = New System.Drawing.Point(2, 85)
        Me.lblALO.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblALO.Name = "lblALO"
        Me.lblALO.Size = New System.Drawing.Size(73, 13)
        Me.lblALO.TabIndex = 247
        Me.lblALO.Text = "Auslassungen"
        '
        'txtFLO
        '
        Me.txtFLO.Location = New System.Drawing.Point(80, 106)
        Me.txtFLO.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtFLO.Name = "txtFLO"
        Me.txtFLO.Size = New System.Drawing.Size(49, 19)
        Me.txtFLO.TabIndex = 246
        Me.txtFLO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblIntervallLO
        '
        Me.lblIntervallLO.AutoSize = True
        Me.lblIntervallLO.Location = New System.Drawing.Point(32, 154)
        Me.lblIntervallLO.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblIntervallLO.Name = "lblIntervallLO"
        Me.lblIntervallLO.Size = New System.Drawing.Size(44, 13)
        Me.lblIntervallLO.TabIndex = 245
        Me.lblIntervallLO.Text = "Intervall"
        '
        'lblFLO
        '
        Me.lblFLO.AutoSize = True
        Me.lblFLO.Location = New System.Drawing.Point(39, 108)
        Me.lblFLO.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblFLO.Name = "lblFLO"
        Me.lblFLO.Size = New System.Drawing.Size(36, 13)
        Me.lblFLO.TabIndex = 244
        Me.lblFLO.Text = "Fehler"
        '
        'txtALO
        '
        Me.txtALO.Location = New System.Drawing.Point(80, 83)
        Me.txtALO.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtALO.Name = "txtALO"
        Me.txtALO.Size = New System.Drawing.Size(49, 19)
        Me.txtALO.TabIndex = 243
        Me.txtALO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtIntervallLO
        '
        Me.txtIntervallLO.Location = New System.Drawing.Point(80, 151)
        Me.txtIntervallLO.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtIntervallLO.Name = "txtIntervallLO"
        Me.txtIntervallLO.Size = New System.Drawing.Size(49, 19)
        Me.txtIntervallLO.TabIndex = 242
        Me.txtIntervallLO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblReizeLO
        '
        Me.lblReizeLO.AutoSize = True
        Me.lblReizeLO.Location = New System.Drawing.Point(42, 131)
        Me.lblReizeLO.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblReizeLO.Name = "lblReizeLO"
        Me.lblReizeLO.Size = New System.Drawing.Size(34, 13)
        Me.lblReizeLO.TabIndex = 241
        Me.lblReizeLO.Text = "Reize"
        '
        'lblRichtigeLO
        '
        Me.lblRichtigeLO.AutoSize = True
        Me.lblRichtigeLO.Location = New System.Drawing.Point(31, 40)
        Me.lblRichtigeLO.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblRichtigeLO.Name = "lblRichtigeLO"
        Me.lblRichtigeLO.Size = New System.Drawing.Size(46, 13)
        Me.lblRichtigeLO.TabIndex = 240
        Me.lblRichtigeLO.Text = "Richtige"
        '
        'lblLOTyp
        '
        Me.lblLOTyp.AutoSize = True
        Me.lblLOTyp.Location = New System.Drawing.Point(77, 21)
        Me.lblLOTyp.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblLOTyp.Name = "lblLOTyp"
        Me.lblLOTyp.Size = New System.Drawing.Size(46, 13)
        Me.lblLOTyp.TabIndex = 239
        Me.lblLOTyp.Text = "Zeichen"
        '
        'lblLO
        '
        Me.lblLO.AutoSize = True
        Me.lblLO.Location = New System.Drawing.Point(77, 7)
        Me.lblLO.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblLO.Name = "lblLO"
        Me.lblLO.Size = New System.Drawing.Size(32, 13)
        Me.lblLO.TabIndex = 238
        Me.lblLO.Text = "Links"
        '
        'picEinzelXSpitze
        '
        Me.picEinzelXSpitze.Location = New System.Drawing.Point(643, 272)
        Me.picEinzelXSpitze.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.picEinzelXSpitze.Name = "picEinzelXSpitze"
        Me.picEinzelXSpitze.Size = New System.Drawing.Size(14, 11)
        Me.picEinzelXSpitze.TabIndex = 3
        Me.picEinzelXSpitze.TabStop = False
        Me.picEinzelXSpitze.Visible = False
        '
        'picEinzelYBeschriftung
        '
        Me.picEinzelYBeschriftung.Location = New System.Drawing.Point(4, 5)
        Me.picEinzelYBeschriftung.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.picEinzelYBeschriftung.Name = "picEinzelYBeschriftung"
        Me.picEinzelYBeschriftung.Size = New System.Drawing.Size(647, 16)
        Me.picEinzelYBeschriftung.TabIndex = 2
        Me.picEinzelYBeschriftung.TabStop = False
        Me.picEinzelYBeschriftung.Visible = False
        '
        'picEinzelYAchse
        '
        Me.picEinzelYAchse.Location = New System.Drawing.Point(4, 7)
        Me.picEinzelYAchse.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.picEinzelYAchse.Name = "picEinzelYAchse"
        Me.picEinzelYAchse.Size = New System.Drawing.Size(23, 304)
        Me.picEinzelYAchse.TabIndex = 1
        Me.picEinzelYAchse.TabStop = False
        Me.picEinzelYAchse.Visible = False
        '
        'pnlEinzelTraining
        '
        Me.pnlEinzelTraining.AutoScroll = True
        Me.pnlEinzelTraining.Controls.Add(Me.picEinzelTraining)
        Me.pnlEinzelTraining.Location = New System.Drawing.Point(4, 5)
        Me.pnlEinzelTraining.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.pnlEinzelTraining.Name = "pnlEinzelTraining"
        Me.pnlEinzelTraining.Size = New System.Drawing.Size(650, 325)
        Me.pnlEinzelTraining.TabIndex = 0
        Me.pnlEinzelTraining.Visible = False
        '
        'picEinzelTraining
        '
        Me.picEinzelTraining.Location = New System.Drawing.Point(2, 2)
        Me.picEinzelTraining.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.picEinzelTraining.Name = "picEinzelTraining"
        Me.picEinzelTraining.Size = New System.Drawing.Size(645, 304)
        Me.picEinzelTraining.TabIndex = 0
        Me.picEinzelTraining.TabStop = False
        Me.picEinzelTraining.Visible = False
        '
        'tabErgebnisGrafikLangzeit
        '
        Me.tabErgebnisGrafikLangzeit.AutoScroll = True
        Me.tabErgebnisGrafikLangzeit.Controls.Add(Me.pnlLangzeitLoading)
        Me.tabErgebnisGrafikLangzeit.Controls.Add(Me.picLangZXSpitze)
        Me.tabErgebnisGrafikLangzeit.Controls.Add(Me.grpLangzeitDurchschnitt)
        Me.tabErgebnisGrafikLangzeit.Controls.Add(Me.grpLanzeitAnzeige)
        Me.tabErgebnisGrafikLangzeit.Controls.Add(Me.picLangZXBeschriftung)
        Me.tabErgebnisGrafikLangzeit.Controls.Add(Me.picLangZYAchse)
        Me.tabErgebnisGrafikLangzeit.Controls.Add(Me.picLangZYBeschriftung)
        Me.tabErgebnisGrafikLangzeit.Controls.Add(Me.pnlLangZeitVerlauf)
        Me.tabErgebnisGrafikLangzeit.Location = New System.Drawing.Point(4, 29)
        Me.tabErgebnisGrafikLangzeit.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.tabErgebnisGrafikLangzeit.Name = "tabErgebnisGrafikLangzeit"
        Me.tabErgebnisGrafikLangzeit.Size = New System.Drawing.Size(686, 441)
        Me.tabErgebnisGrafikLangzeit.TabIndex = 4
        Me.tabErgebnisGrafikLangzeit.Text = "Langzeitverlauf"
        Me.tabErgebnisGrafikLangzeit.UseVisualStyleBackColor = True
        '
        'pnlLangzeitLoading
        '
        Me.pnlLangzeitLoading.Controls.Add(Me.pgbLangzeitLoading)
        Me.pnlLangzeitLoading.Controls.Add(Me.lblLangezitLoading)
        Me.pnlLangzeitLoading.Location = New System.Drawing.Point(670, 349)
        Me.pnlLangzeitLoading.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.pnlLangzeitLoading.Name = "pnlLangzeitLoading"
        Me.pnlLangzeitLoading.Size = New System.Drawing.Size(585, 67)
        Me.pnlLangzeitLoading.TabIndex = 305
        Me.pnlLangzeitLoading.Visible = False
        '
        'pgbLangzeitLoading
        '
        Me.pgbLangzeitLoading.Location = New System.Drawing.Point(16, 32)
        Me.pgbLangzeitLoading.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.pgbLangzeitLoading.Name = "pgbLangzeitLoading"
        Me.pgbLangzeitLoading.Size = New System.Drawing.Size(542, 12)
        Me.pgbLangzeitLoading.TabIndex = 5
        '
        'lblLangezitLoading
        '
        Me.lblLangezitLoading.AutoSize = True
        Me.lblLangezitLoading.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLangezitLoading.Location = New System.Drawing.Point(13, 8)
        Me.lblLangezitLoading.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblLangezitLoading.Name = "lblLangezitLoading"
        Me.lblLangezitLoading.Size = New System.Drawing.Size(611, 17)
        Me.lblLangezitLoading.TabIndex = 4
        Me.lblLangezitLoading.Text = "Einen Moment Geduld bitte - die früheren Ergebnisse werden eingelesen und aufbere" &
    "itet...        "
        '
        'picLangZXSpitze
        '
        Me.picLangZXSpitze.Location = New System.Drawing.Point(643, 272)
        Me.picLangZXSpitze.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.picLangZXSpitze.Name = "picLangZXSpitze"
        Me.picLangZXSpitze.Size = New System.Drawing.Size(14, 11)
        Me.picLangZXSpitze.TabIndex = 304
        Me.picLangZXSpitze.TabStop = False
        Me.picLangZXSpitze.Visible = False
        '
        'grpLangzeitDurchschnitt
        '
        Me.grpLangzeitDurchschnitt.Controls.Add(Me.txtPkteProMinuteLangzeit)
        Me.grpLangzeitDurchschnitt.Controls.Add(Me.Label6)
        Me.grpLangzeitDurchschnitt.Controls.Add(Me.txtMWLangzeit)
        Me.grpLangzeitDurchschnitt.Controls.Add(Me.Label7)
        Me.grpLangzeitDurchschnitt.Controls.Add(Me.txtQualLangzeit)
        Me.grpLangzeitDurchschnitt.Controls.Add(Me.Label20)
        Me.grpLangzeitDurchschnitt.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLangzeitDurchschnitt.Location = New System.Drawing.Point(7, 374)
        Me.grpLangzeitDurchschnitt.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpLangzeitDurchschnitt.Name = "grpLangzeitDurchschnitt"
        Me.grpLangzeitDurchschnitt.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpLangzeitDurchschnitt.Size = New System.Drawing.Size(650, 41)
        Me.grpLangzeitDurchschnitt.TabIndex = 303
        Me.grpLangzeitDurchschnitt.TabStop = False
        Me.grpLangzeitDurchschnitt.Text = "Langzeit-Durchschnitt"
        '
        'txtPkteProMinuteLangzeit
        '
        Me.txtPkteProMinuteLangzeit.Location = New System.Drawing.Point(557, 17)
        Me.txtPkteProMinuteLangzeit.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtPkteProMinuteLangzeit.Name = "txtPkteProMinuteLangzeit"
        Me.txtPkteProMinuteLangzeit.Size = New System.Drawing.Size(72, 19)
        Me.txtPkteProMinuteLangzeit.TabIndex = 61
        Me.txtPkteProMinuteLangzeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(473, 20)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 13)
        Me.Label6.TabIndex = 60
        Me.Label6.Text = "Punkte / Minute"
        '
        'txtMWLangzeit
        '
        Me.txtMWLangzeit.Location = New System.Drawing.Point(147, 17)
        Me.txtMWLangzeit.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtMWLangzeit.Name = "txtMWLangzeit"
        Me.txtMWLangzeit.Size = New System.Drawing.Size(72, 19)
        Me.txtMWLangzeit.TabIndex = 59
        Me.txtMWLangzeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 20)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 13)
        Me.Label7.TabIndex = 58
        Me.Label7.Text = "Mittlere Reaktionszeit (ms)"
        '
        'txtQualLangzeit
        '
        Me.txtQualLangzeit.Location = New System.Drawing.Point(364, 17)
        Me.txtQualLangzeit.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.txtQualLangzeit.Name = "txtQualLangzeit"
        Me.txtQualLangzeit.Size = New System.Drawing.Size(72, 19)
        Me.txtQualLangzeit.TabIndex = 51
        Me.txtQualLangzeit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(256, 20)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(103, 13)
        Me.Label20.TabIndex = 50
        Me.Label20.Text = "Bearbeitungsqualität"
        '
        'grpLanzeitAnzeige
        '
        Me.grpLanzeitAnzeige.Controls.Add(Me.rbtPkteProMinLangzeit)
        Me.grpLanzeitAnzeige.Controls.Add(Me.rbtQualitätLangzeit)
        Me.grpLanzeitAnzeige.Controls.Add(Me.rbtRTLangzeit)
        Me.grpLanzeitAnzeige.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpLanzeitAnzeige.Location = New System.Drawing.Point(4, 335)
        Me.grpLanzeitAnzeige.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpLanzeitAnzeige.Name = "grpLanzeitAnzeige"
        Me.grpLanzeitAnzeige.Padding = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.grpLanzeitAnzeige.Size = New System.Drawing.Size(649, 34)
        Me.grpLanzeitAnzeige.TabIndex = 302
        Me.grpLanzeitAnzeige.TabStop = False
        Me.grpLanzeitAnzeige.Text = "Angezeigter Wert:"
        '
        'rbtPkteProMinLangzeit
        '
        Me.rbtPkteProMinLangzeit.AutoSize = True
        Me.rbtPkteProMinLangzeit.Location = New System.Drawing.Point(317, 12)
        Me.rbtPkteProMinLangzeit.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.rbtPkteProMinLangzeit.Name = "rbtPkteProMinLangzeit"
        Me.rbtPkteProMinLangzeit.Size = New System.Drawing.Size(112, 17)
        Me.rbtPkteProMinLangzeit.TabIndex = 303
        Me.rbtPkteProMinLangzeit.Text = "Punkte pro Minute"
        Me.rbtPkteProMinLangzeit.UseVisualStyleBackColor = True
        '
        'rbtQualitätLangzeit
        '
        Me.rbtQualitätLangzeit.AutoSize = True
        Me.rbtQualitätLangzeit.Location = New System.Drawing.Point(236, 12)
        Me.rbtQualitätLangzeit.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.rbtQualitätLangzeit.Name = "rbtQualitätLangzeit"
        Me.rbtQualitätLangzeit.Size = New System.Drawing.Size(61, 17)
        Me.rbtQualitätLangzeit.TabIndex = 302
        Me.rbtQualitätLangzeit.Text = "Qualität"
        Me.rbtQualitätLangzeit.UseVisualStyleBackColor = True
        '
        'rbtRTLangzeit
        '
        Me.rbtRTLangzeit.AutoSize = True
        Me.rbtRTLangzeit.Checked = True
        Me.rbtRTLangzeit.Location = New System.Drawing.Point(98, 12)
        Me.rbtRTLangzeit.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.rbtRTLangzeit.Name = "rbtRTLangzeit"
        Me.rbtRTLangzeit.Size = New System.Drawing.Size(126, 17)
        Me.rbtRTLangzeit.TabIndex = 301
        Me.rbtRTLangzeit.TabStop = True
        Me.rbtRTLangzeit.Text = "Mittlere Reaktionszeit"
        Me.rbtRTLangzeit.UseVisualStyleBackColor = True
        '
        'picLangZXBeschriftung
        '
        Me.picLangZXBeschriftung.Location = New System.Drawing.Point(564, 299)
        Me.picLangZXBeschriftung.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.picLangZXBeschriftung.Name = "picLangZXBeschriftung"
        Me.picLangZXBeschriftung.Size = New System.Drawing.Size(92, 13)
        Me.picLangZXBeschriftung.TabIndex = 2
        Me.picLangZXBeschriftung.TabStop = False
        Me.picLangZXBeschriftung.Visible = False
        '
        'picLangZYAchse
        '
        Me.picLangZYAchse.Location = New System.Drawing.Point(4, 7)
        Me.picLangZYAchse.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.picLangZYAchse.Name = "picLangZYAchse"
        Me.picLangZYAchse.Size = New System.Drawing.Size(23, 304)
        Me.picLangZYAchse.TabIndex = 1
        Me.picLangZYAchse.TabStop = False
        Me.picLangZYAchse.Visible = False
        '
        'picLangZYBeschriftung
        '
        Me.picLangZYBeschriftung.Location = New System.Drawing.Point(4, 5)
        Me.picLangZYBeschriftung.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.picLangZYBeschriftung.Name = "picLangZYBeschriftung"
        Me.picLangZYBeschriftung.Size = New System.Drawing.Size(647, 16)
        Me.picLangZYBeschriftung.TabIndex = 2
        Me.picLangZYBeschriftung.TabStop = False
        Me.picLangZYBeschriftung.Visible = False
        '
        'pnlLangZeitVerlauf
        '
        Me.pnlLangZeitVerlauf.AutoScroll = True
        Me.pnlLangZeitVerlauf.Controls.Add(Me.picLangZeitVerlauf)
        Me.pnlLangZeitVerlauf.Location = New System.Drawing.Point(4, 5)
        Me.pnlLangZeitVerlauf.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.pnlLangZeitVerlauf.Name = "pnlLangZeitVerlauf"
        Me.pnlLangZeitVerlauf.Size = New System.Drawing.Size(650, 325)
        Me.pnlLangZeitVerlauf.TabIndex = 0
        Me.pnlLangZeitVerlauf.Visible = False
        '
        'picLangZeitVerlauf
        '
        Me.picLangZeitVerlauf.Location = New System.Drawing.Point(2, 2)
        Me.picLangZeitVerlauf.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.picLangZeitVerlauf.Name = "picLangZeitVerlauf"
        Me.picLangZeitVerlauf.Size = New System.Drawing.Size(646, 304)
        Me.picLangZeitVerlauf.TabIndex = 0
        Me.picLangZeitVerlauf.TabStop = False
        Me.picLangZeitVerlauf.Visible = False
        '
        'tabErgebnisAusgabe
        '
        Me.tabErgebnisAusgabe.Controls.Add(Me.Label25)
        Me.tabErgebnisAusgabe.Controls.Add(Me.trbZoom)
        Me.tabErgebnisAusgabe.Controls.Add(Me.btnDrucken)
        Me.tabErgebnisAusgabe.Controls.Add(Me.ppcDruckTrainingVorschau)
        Me.tabErgebnisAusgabe.Location = New System.Drawing.Point(4, 29)
        Me.tabErgebnisAusgabe.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.tabErgebnisAusgabe.Name = "tabErgebnisAusgabe"
        Me.tabErgebnisAusgabe.Size = New System.Drawing.Size(686, 441)
        Me.tabErgebnisAusgabe.TabIndex = 5
        Me.tabErgebnisAusgabe.Text = "Ausgabe"
        Me.tabErgebnisAusgabe.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(9, 393)
        Me.Label25.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(50, 20)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "Zoom"
        '
        'trbZoom
        '
        Me.trbZoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.trbZoom.Location = New System.Drawing.Point(60, 393)
        Me.trbZoom.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.trbZoom.Maximum = 500
        Me.trbZoom.Minimum = 10
        Me.trbZoom.Name = "trbZoom"
        Me.trbZoom.Size = New System.Drawing.Size(240, 45)
        Me.trbZoom.TabIndex = 2
        Me.trbZoom.Value = 80
        '
        'btnDrucken
        '
        Me.btnDrucken.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDrucken.Location = New System.Drawing.Point(556, 393)
        Me.btnDrucken.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.btnDrucken.Name = "btnDrucken"
        Me.btnDrucken.Size = New System.Drawing.Size(121, 42)
        Me.btnDrucken.TabIndex = 1
        Me.btnDrucken.Text = "&Drucken"
        Me.btnDrucken.UseVisualStyleBackColor = True
        '
        'ppcDruckTrainingVorschau
        '
        Me.ppcDruckTrainingVorschau.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ppcDruckTrainingVorschau.AutoZoom = False
        Me.ppcDruckTrainingVorschau.Cursor = System.Windows.Forms.Cursors.Default
        Me.ppcDruckTrainingVorschau.Document = Me.DruckDokTraining
        Me.ppcDruckTrainingVorschau.Location = New System.Drawing.Point(13, 15)
        Me.ppcDruckTrainingVorschau.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.ppcDruckTrainingVorschau.Name = "ppcDruckTrainingVorschau"
        Me.ppcDruckTrainingVorschau.Rows = 6
        Me.ppcDruckTrainingVorschau.Size = New System.Drawing.Size(664, 374)
        Me.ppcDruckTrainingVorschau.TabIndex = 0
        Me.ppcDruckTrainingVorschau.Zoom = 0.85R
        '
        'DruckDokTraining
        '
        Me.DruckDokTraining.DocumentName = "Z-Divide"
        '
        'cmdNochmal
        '
        Me.cmdNochmal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNochmal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNochmal.Location = New System.Drawing.Point(415, 493)
        Me.cmdNochmal.Name = "cmdNochmal"
        Me.cmdNochmal.Size = New System.Drawing.Size(160, 42)
        Me.cmdNochmal.TabIndex = 4
        Me.cmdNochmal.Text = "&Nochmal trainieren"
        Me.cmdNochmal.UseVisualStyleBackColor = True
        '
        'bgwBackgroundWorker
        '
        Me.bgwBackgroundWorker.WorkerReportsProgress = True
        '
        'DruckenDialog
        '
        Me.DruckenDialog.Document = Me.DruckDokTraining
        Me.DruckenDialog.UseEXDialog = True
        '
        'timGroessenAnpassung
        '
        Me.timGroessenAnpassung.Interval = 20
        '
        'Ergebnis
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(723, 552)
        Me.Controls.Add(Me.cmdNochmal)
        Me.Controls.Add(Me.tabErgebnis)
        Me.Controls.Add(Me.cmdEnde)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(739, 591)
        Me.Name = "Ergebnis"
        Me.Text = "Z-Divide - Ergebnis"
        Me.tabErgebnis.ResumeLayout(False)
        Me.tabZusammenfassung.ResumeLayout(False)
        Me.tabZusammenfassung.PerformLayout()
        Me.tabErgebnisÜbersicht.ResumeLayout(False)
        Me.tabErgebnisÜbersicht.PerformLayout()
        Me.grpTon.ResumeLayout(False)
        Me.grpTon.PerformLayout()
        Me.grpZeichen.ResumeLayout(False)
        Me.grpZeichen.PerformLayout()
        Me.grpSkala.ResumeLayout(False)
        Me.grpSkala.PerformLayout()
        Me.grpKreis.ResumeLayout(False)
        Me.grpKreis.PerformLayout()
        Me.tabErgebnisProtokoll.ResumeLayout(False)
        Me.tabErgebnisProtokoll.PerformLayout()
        Me.tabErgebnisGrafikEinzel.ResumeLayout(False)
        Me.grpEinzelDateiAnzeige.ResumeLayout(False)
        Me.grpEinzelDateiAnzeige.PerformLayout()
        Me.pnlEinzelLoading.ResumeLayout(False)
        Me.pnlEinzelLoading.PerformLayout()
        Me.grpDatensatzAuswahl.ResumeLayout(False)
        Me.grpDatensatzAuswahl.PerformLayout()
        Me.grpAuditiv.ResumeLayout(False)
        Me.grpAuditiv.PerformLayout()
        Me.grpEinzelGesamtErgebnisse.ResumeLayout(False)
        Me.grpEinzelGesamtErgebnisse.PerformLayout()
        CType(Me.picEinzelXBeschriftung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpUnten.ResumeLayout(False)
        Me.grpUnten.PerformLayout()
        Me.grpOben.ResumeLayout(False)
        Me.grpOben.PerformLayout()
        CType(Me.picEinzelXSpitze, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEinzelYBeschriftung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEinzelYAchse, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEinzelTraining.ResumeLayout(False)
        CType(Me.picEinzelTraining, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabErgebnisGrafikLangzeit.ResumeLayout(False)
        Me.pnlLangzeitLoading.ResumeLayout(False)
        Me.pnlLangzeitLoading.PerformLayout()
        CType(Me.picLangZXSpitze, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpLangzeitDurchschnitt.ResumeLayout(False)
        Me.grpLangzeitDurchschnitt.PerformLayout()
        Me.grpLanzeitAnzeige.ResumeLayout(False)
        Me.grpLanzeitAnzeige.PerformLayout()
        CType(Me.picLangZXBeschriftung, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLangZYAchse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLangZYBeschriftung, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlLangZeitVerlauf.ResumeLayout(False)
        CType(Me.picLangZeitVerlauf, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabErgebnisAusgabe.ResumeLayout(False)
        Me.tabErgebnisAusgabe.PerformLayout()
        CType(Me.trbZoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
