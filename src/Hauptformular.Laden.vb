' Prepares the main form when it loads, and saves a per-account user limit. On load it reads the
' logging, save-path and key settings from the current user's registry key. It builds a short
' session prefix that starts every later log line, makes sure the main save folder exists, runs
' the key check and reads the account's user limit from ZTrainer.cfg. It then switches the form to
' one of two version modes. Next it rejects screens below 800*600, enables the resolution choices,
' measures the system clock step, seeds one "Standard" entry in each per-user option array and
' loads the names/options file last. Trainer_Config_Speichern rewrites ZTrainer.cfg as fixed-width
' lines, replacing or appending the current account's limit taken from updMaxUsers.
Partial Public Class Hauptformular
    Inherits System.Windows.Forms.Form

#Region "Benutzerdefinierte Parameter für User"
    'Benutzerdefinierte Parameter für User

#End Region

    ''' <summary>
    ''' The order of steps matters here. The log mode must come from the registry before any
    ''' LogFile_Speichern call, SysUserSessionID must exist before the later log lines, and
    ''' Trainer_Config_Laden must run before updMaxUsers is set. blnHauptformularIstGeladen is set
    ''' only at the very end, so it stays unset if the screen check closes the form early.
    ''' </summary>
    Private Sub Anmeldung_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        stwTestStopWatch.Restart()
        Randomize()

        Dim strTmpRegEntry As Object
        Dim strLogFileBuffer, strComputername, strUsername As String
        Dim intTempZufallsZahl, intTmpDPIHeigth, intTmpDPIWidth As Integer

        ' A random number from 0 to 999, used only as the three-digit tail of the session prefix.
        ' Randomize above seeds the generator from the timer, so starts normally get differing
        ' values.
        intTempZufallsZahl = Int(Rnd() * 1000)

        strTmpRegEntry = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Z-Neuro-Tools\Z-Divide", "UseLogFile", Nothing)
        strFeedbackText = " Registry-Eintrag Logfile befüllen: " & strTmpRegEntry

        If blnVerbooseMode = True Then
            MsgBox(strFeedbackText, MsgBoxStyle.MsgBoxSetForeground)

        End If

        ' If the value is missing, blnLogFileMode and the checkbox keep their current state. Any
        ' stored value other than "1" turns logging off.
        If strTmpRegEntry <> Nothing Then
            If strTmpRegEntry = "1" Then
                blnLogFileMode = True
                chkLogFile.Checked = True
            Else
                blnLogFileMode = False
                chkLogFile.Checked = False
            End If
        End If
        Dim VersionsNummer As Version = Reflection.Assembly.GetExecutingAssembly().GetName().Version
        strComputername = My.Computer.Name
        strUsername = Environment.UserName

        ' The placeholders make sure Left and Right below always take one real character each. The
        ' log line that follows still uses the raw names.
        If Trim(strComputername) = "" Then strComputername = "ss"
        If Trim(strUsername) = "" Then strUsername = "uu"
        strLogFileBuffer = " **** Systemname: " & My.Computer.Name & " - Benutzername: " & Environment.UserName & " *** " & vbNewLine
        strFeedbackText = Now.Date & " - " & Now.ToLongTimeString & ": Start Load "
        If blnVerbooseMode = True Then
            MsgBox(strFeedbackText, MsgBoxStyle.MsgBoxSetForeground)
        End If
        If blnLogFileMode = True Then LogFile_Speichern(strLogFileBuffer & stwTestStopWatch.ElapsedMilliseconds.ToString("00000") & " ********** " & strFeedbackText & "  ********** " & vbNewLine & "Version: " & VersionsNummer.Major.ToString & "." & VersionsNummer.Minor.ToString & "." & VersionsNummer.Build.ToString & "." & VersionsNummer.Revision.ToString)
        ' The prefix is the first and last letter of the computer name, then the first and last
        ' letter of the user name, then the three-digit random number. Example: computer "PC01",
        ' user "anna" and random 7 give "P1aa007 - ".
        SysUserSessionID = Strings.Left(strComputername, 1) & Strings.Right(strComputername, 1) & Strings.Left(strUsername, 1) & Strings.Right(strUsername, 1) & Format(intTempZufallsZahl, "000") & " - "
        intTempZufallsZahl = 0
        strTmpRegEntry = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Z-Neuro-Tools\Z-Divide", "AlternateSavePath", Nothing)
        strFeedbackText = " Registry-Eintrag alternativer Pfad: " & strTmpRegEntry
        If blnVerbooseMode = True Then
            MsgBox(strFeedbackText, MsgBoxStyle.MsgBoxSetForeground)
        End If
        If blnLogFileMode = True Then LogFile_Speichern(SysUserSessionID & stwTestStopWatch.ElapsedMilliseconds.ToString("00000") & strFeedbackText)
        ' Only a non-empty stored path replaces the text box content; otherwise the form's default
        ' text stays.
        If strTmpRegEntry <> Nothing And strTmpRegEntry <> "" Then
            txtAlternateSavePath.Text = strTmpRegEntry
        End If

        strTmpRegEntry = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Z-Neuro-Tools\Z-Divide", "UseAlternateSavePath", Nothing)
        ' If the value is missing, neither radio button is touched and the form's default choice
        ' remains.
        If strTmpRegEntry <> Nothing Then
            If strTmpRegEntry = "1" Then
                rbtUseAlternateSavePath.Checked = True

            Else
                rbtUseStandardSavePath.Checked = True

            End If
        End If

        Dim strPSKey, strSysKey As Object

        strPSKey = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Z-Neuro-Tools\Z-Divide", "ProductKey", Nothing)
        strSysKey = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Z-Neuro-Tools\Z-Divide", "SystemKey", Nothing)
        strFeedbackText = " Registry-Eintrag Product-Key: " & strPSKey

        If blnVerbooseMode = True Then
            MsgBox(strFeedbackText, MsgBoxStyle.MsgBoxSetForeground)
        End If
        ' In the log, each key value is replaced by asterisks, so the log only records whether the
        ' key exists.
        If blnLogFileMode = True Then LogFile_Speichern(SysUserSessionID & stwTestStopWatch.ElapsedMilliseconds.ToString("00000") & " Registry-Eintrag Product-Key: " & If(strPSKey Is Nothing, "", "*****"))
        strFeedbackText = " Registry-Eintrag System-Key: " & strSysKey
        If blnVerbooseMode = True Then
            MsgBox(strFeedbackText, MsgBoxStyle.MsgBoxSetForeground)
        End If
        If blnLogFileMode = True Then LogFile_Speichern(SysUserSessionID & stwTestStopWatch.ElapsedMilliseconds.ToString("00000") & " Registry-Eintrag System-Key: " & If(strSysKey Is Nothing, "", "*****"))


        ' Both keys must be present. The pair is appended at index intAnzahlRegistryKeys, which
        ' grows the two parallel arrays together. Example: with a count of 0, both arrays get
        ' length 1 and the count becomes 1.
        If strPSKey <> Nothing And strSysKey <> Nothing Then
            ReDim Preserve strRegistryPSKeys(intAnzahlRegistryKeys)
            ReDim Preserve strRegistrySysKeys(intAnzahlRegistryKeys)

            strRegistrySysKeys(intAnzahlRegistryKeys) = Trim(strSysKey)
            strRegistryPSKeys(intAnzahlRegistryKeys) = Trim(strPSKey)
            intAnzahlRegistryKeys += 1
        End If

        strFeedbackText = " MainSavePath prüfen und ggf. erstellen "
        If blnVerbooseMode = True Then
            MsgBox(strFeedbackText, MsgBoxStyle.MsgBoxSetForeground)
        End If
        If blnLogFileMode = True Then LogFile_Speichern(SysUserSessionID & stwTestStopWatch.ElapsedMilliseconds.ToString("00000") & strFeedbackText)
        ' Runs before Trainer_Config_Laden, which reads ZTrainer.cfg from strMainSavePath.
        MainSavePath_Prüfen_und_Erstellen()

        strFeedbackText = " Load: Start ZKeySearch"
        If blnVerbooseMode = True Then MsgBox(strFeedbackText, MsgBoxStyle.MsgBoxSetForeground)
        If blnLogFileMode = True Then LogFile_Speichern(SysUserSessionID & stwTestStopWatch.ElapsedMilliseconds.ToString("00000") & strFeedbackText)
        ZKeySearchNCheck()

        strFeedbackText = " Load: Start TrainerConfigLaden"
        If blnVerbooseMode = True Then MsgBox(strFeedbackText, MsgBoxStyle.MsgBoxSetForeground)
        If blnLogFileMode = True Then LogFile_Speichern(SysUserSessionID & stwTestStopWatch.ElapsedMilliseconds.ToString("00000") & strFeedbackText)
        Trainer_Config_Laden()
        ' If the config has no matching valid entry, intUserMaximalMenge keeps whatever value it
        ' already had.
        updMaxUsers.Value = intUserMaximalMenge

        ' blnVollversion is checked only after the key check and the config load. The feedback
        ' text is set before the switch call but logged after it.
        If blnVollversion = True Then
            strFeedbackText = " Load: Switch to Version V"
            SwitchToVollversion()
        Else
            strFeedbackText = " Load: Switch to Version S "
            SwitchToShareware()
        End If
        If blnVerbooseMode = True Then MsgBox(strFeedbackText, MsgBoxStyle.MsgBoxSetForeground)
        If blnLogFileMode = True Then LogFile_Speichern(SysUserSessionID & stwTestStopWatch.ElapsedMilliseconds.ToString("00000") & strFeedbackText)

        strFeedbackText = " Load: Versionsbezogene Einstellungen vornehmen und Abmessungen einstellen"
        If blnVerbooseMode = True Then
            MsgBox(strFeedbackText, MsgBoxStyle.MsgBoxSetForeground)
        End If
        If blnLogFileMode = True Then LogFile_Speichern(SysUserSessionID & stwTestStopWatch.ElapsedMilliseconds.ToString("00000") & strFeedbackText)

        lblCopyright.Text = My.Application.Info.Copyright

        intTmpDPIHeigth = Screen.PrimaryScreen.Bounds.Height
        intTmpDPIWidth = Screen.PrimaryScreen.Bounds.Width


        lblBildschirmgrösse.Text = intTmpDPIWidth & " * " & intTmpDPIHeigth

        ' Either dimension below the minimum ends the load: the form closes and none of the later
        ' setup runs.
        If intTmpDPIHeigth < 600 Or intTmpDPIWidth < 800 Then
            MsgBox("Die Bildschirmauflösung ist zu gering. Die Mindestgrösse liegt bei 800 * 600)." & vbNewLine & "Das Programm kann nicht gestartet werden.", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground)
            Me.Close()
            Exit Sub
        End If

        ' A larger resolution option is enabled only when both dimensions fit, and each larger
        ' block checks the option one step below it. On a 1600*1200 screen all three are enabled
        ' and the last assignment leaves rbtDPI_1280_960 checked.
        If intTmpDPIHeigth >= 768 And intTmpDPIWidth >= 1024 Then
            rbtDPI_1024_768.Enabled = True
        End If

        If intTmpDPIHeigth >= 960 And intTmpDPIWidth >= 1280 Then
            rbtDPI_1280_960.Enabled = True
            rbtDPI_1024_768.Checked = True
        End If

        If intTmpDPIHeigth >= 1200 And intTmpDPIWidth >= 1600 Then
            rbtDPI_1600_1200.Enabled = True
            rbtDPI_1280_960.Checked = True
        End If

        '##################################
        '  eigentliches Programm starten
        '###########################

        intTempZufallsZahl = 0
        ' Seven samples are taken, indices 0 to 6 of dblMS. Each inner loop spins until Now.Ticks
        ' advances, so each difference is one step of the system clock. Dividing by 10000 turns
        ' the 100-ns ticks into milliseconds.
        Do
            lngStart = Now.Ticks
            Do
                lngAktuell = Now.Ticks
            Loop Until lngStart < lngAktuell
            dblMS(intTempZufallsZahl) = (lngAktuell - lngStart) / 10000
            intTempZufallsZahl += 1
        Loop Until intTempZufallsZahl > 6
        Array.Sort(dblMS)

        ' This averages sorted positions 1, 2 and 3, which skips the smallest value. Example:
        ' sorted steps 15.0, 15.6, 15.6, 15.7 give 15.633, shown as "15.633 ms".
        WindowsTakt = (dblMS(1) + dblMS(2) + dblMS(3)) / 3
        lblWindowsTakt.Text = Format(WindowsTakt, "0.000") & " ms"

        picProgrammSymbol.Height = 94
        picProgrammSymbol.Width = 94

        ' The label shows only three parts of the version; the log entry at start also includes
        ' the revision.
        lblProgrammversion.Text = VersionsNummer.Major & "." & VersionsNummer.Minor & "." & VersionsNummer.Build
        If blnElderexVersion = True Then lblProgrammversion.Text += "(1001)"


        ' Every per-user option array is reset to a single element. Index 0 is the built-in
        ' "Standard" profile, filled in below so that a default entry exists before
        ' NamenOptionenDatei_Laden is called.
        ReDim uoaUsername(0)                              'Namen der Anwender
        ReDim uoaLetztesTraining(0)                         'Datum des letzten Trainings
        ReDim uoaTrainingsdauer(0)                          '1: Trainingsdauer in Minuten
        ReDim uoaAufgabeLinksUnten(0)                       '2:
        ReDim uoaAufgabeMitteUnten(0)                       '3:
        ReDim uoaAufgabeRechtsUnten(0)                      '4:
        ReDim uoaTonTraining(0)                             '5:
        ReDim uoaReizTakt(0)                                '6:
        ReDim uoaAdaptivität(0)                             '7:
        ReDim uoaReaktionszeitenAnzeigen(0)                 '8:
        ReDim uoaVisuellesFeedback(0)                       '9:
        ReDim uoaAblenkerRechts(0)                          '10:
        ReDim uoaAblenkerLinks(0)                           '11:
        ReDim uoaAblenkerObenUnten(0)                       '12:
        ReDim uoaAblenkerRichtung(0)                        '13:
        ReDim uoaZeitAnzeige(0)                             '14:
        ReDim uoaAnzeigeMinimumWidth(0)                     '15:
        ReDim uoaAnzeigeMinimumHeigth(0)                    '16:

        ReDim uoaWkeitTyp(0)                                '1: Sequenztyp
        ReDim uoaWkeitKreis(0)                              '2: Anzahl der Kreise in der Sequenz
        ReDim uoaWkeitZeichen(0)                            '3: Wahrscheinlichkeit der Zeichen in der Sequenz
        ReDim uoaWkeitSkala(0)                              '4: Wahrscheinlichkeit von Skalen in der Sequenz
        ReDim uoaWkeitTon(0)                                '5: Wahrscheinlichkeit von Tönen in der Sequenz

        uoaUsername(0) = "Standard"
        ' The last-training date of the default profile is stored as the current tick count, not
        ' as a Date.
        uoaLetztesTraining(0) = Now.Ticks
        uoaTrainingsdauer(0) = 10
        uoaAufgabeLinksUnten(0) = 2
        uoaAufgabeMitteUnten(0) = 1
        uoaAufgabeRechtsUnten(0) = 3
        uoaTonTraining(0) = 4
        uoaReizTakt(0) = 3000
        uoaAdaptivität(0) = 0
        uoaReaktionszeitenAnzeigen(0) = False
        uoaVisuellesFeedback(0) = False
        uoaAblenkerRechts(0) = 0
        uoaAblenkerLinks(0) = 0
        uoaAblenkerObenUnten(0) = 0
        uoaAblenkerRichtung(0) = 0
        uoaZeitAnzeige(0) = True
        uoaAnzeigeMinimumWidth(0) = 800
        uoaAnzeigeMinimumHeigth(0) = 600
        uoaWkeitTyp(0) = 1
        uoaWkeitKreis(0) = 5
        uoaWkeitZeichen(0) = 5
        uoaWkeitSkala(0) = 5
        uoaWkeitTon(0) = 5

        strFeedbackText = " Load: NamenOptionenDatei_Laden"
        If blnVerbooseMode = True Then MsgBox(strFeedbackText, MsgBoxStyle.MsgBoxSetForeground)
        If blnLogFileMode = True Then LogFile_Speichern(SysUserSessionID & stwTestStopWatch.ElapsedMilliseconds.ToString("00000") & strFeedbackText & vbNewLine)
        NamenOptionenDatei_Laden()

        ' The drive watcher is created only after all settings and files have been loaded.
        myDriveWatcher = New DriveChangeWatcher
        blnHauptformularIstGeladen = True
    End Sub

    ''' <summary>
    ''' The results of the user in cboUsername, without a training.
    ''' </summary>
    Private Sub btnErgebnisseAnzeigen_Click(sender As Object, e As EventArgs) Handles btnErgebnisseAnzeigen.Click
        ' The flag is cleared before the modal dialog opens. Disposing the form afterwards means
        ' the next click gets a fresh default instance of Ergebnis.
        TrainingStart = False
        Ergebnis.ShowDialog()
        Ergebnis.Dispose()
    End Sub

    Private Sub btnInstruktion_Click(sender As Object, e As EventArgs) Handles btnInstruktion.Click

        ' The dialog is shown modally and is not disposed, so the default instance keeps its state
        ' between clicks.
        Instruktion.ShowDialog()

    End Sub

    ''' <summary>
    ''' Reads ZTrainer.cfg, where each line holds the account name in the first 68 characters and
    ''' the limit from character 69 on. An entry for the current account with a limit from 1 to 2048
    ''' sets intUserMaximalMenge, and a later matching line overrides an earlier one. Any read or
    ''' parse error is caught silently, which leaves intUserMaximalMenge unchanged.
    ''' </summary>
    Private Sub Trainer_Config_Laden()
        Dim intTmpZähler, intTmpMaximalzahl As Integer
        Dim StrPuffer As String
        Dim strAccountZuVergleichen(0) As String
        Dim intAccountMenge(0) As Short
        Dim ReadConfig As IO.StreamReader = Nothing

        ' Datei ZTrainer.cfg einlesen
        intTmpZähler = 0
        Try
            Dim CurrentUser As String
            ' The name is right-aligned in 26 characters, so a longer account name keeps only its
            ' last 26 characters before the comparison.
            CurrentUser = Strings.Right("                          " & Environment.UserName, 26)
            If New IO.FileInfo(strMainSavePath & "ZTrainer.cfg").Exists Then
                ReadConfig = New IO.StreamReader(strMainSavePath & "ZTrainer.cfg")
                Do Until ReadConfig.EndOfStream
                    StrPuffer = ReadConfig.ReadLine
                    ReDim Preserve strAccountZuVergleichen(intTmpZähler)
                    ReDim Preserve intAccountMenge(intTmpZähler)

                    strAccountZuVergleichen(intTmpZähler) = Trim(Strings.Left(StrPuffer, 68))
                    ' A line shorter than 69 characters, or a non-numeric limit, makes CInt throw.
                    ' That ends the whole read through the Catch, before any comparison is made.
                    intAccountMenge(intTmpZähler) = CInt(Trim(Mid(StrPuffer, 69, 7)))

                    intTmpZähler += 1
                    intTmpMaximalzahl = intTmpZähler
                Loop
                ReadConfig.Close()

                For intTmpZähler = 0 To intTmpMaximalzahl - 1
                    If Trim(CurrentUser) = Trim(strAccountZuVergleichen(intTmpZähler)) Then
                        ' Example: a stored value of 0 or 5000 is ignored, while 12 becomes the
                        ' limit.
                        If intAccountMenge(intTmpZähler) > 0 And intAccountMenge(intTmpZähler) < 2049 Then intUserMaximalMenge = intAccountMenge(intTmpZähler)
                    End If
                Next
            End If
        Catch ex As Exception


        Finally
            If ReadConfig IsNot Nothing Then ReadConfig.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Rewrites ZTrainer.cfg. It first reads the existing entries, keeping only lines longer than
    ''' 75 characters, then writes them all back in the same layout. The current account's limit is
    ''' replaced by updMaxUsers.Value, or a new line is appended if the account is not found. Any
    ''' failure shows a message box and stops.
    ''' </summary>
    Private Sub Trainer_Config_Speichern()
        Dim blnTmpUserVorhanden As Boolean
        Dim intTmpZähler, intTmpMaximalzahl As Integer
        intTmpMaximalzahl = -1
        Dim strTmpPuffer1, strTmpPuffer2 As String
        Dim strAccountZuVergleichen(0) As String
        Dim intAccountMenge(0) As Short
        Dim CurrentUser As String = ""
        Dim ReadConfig As IO.StreamReader = Nothing

        MainSavePath_Prüfen_und_Erstellen()

        Try
            ' The name is right-aligned in 66 characters, the same width as the name field that is
            ' written.
            CurrentUser = Strings.Right("                                                                  " & Environment.UserName, 66)

            If New IO.FileInfo(strMainSavePath & "ZTrainer.cfg").Exists Then

                ReadConfig = New IO.StreamReader(strMainSavePath & "ZTrainer.cfg")
                Do Until ReadConfig.EndOfStream
                    strTmpPuffer1 = ReadConfig.ReadLine
                    ' Lines of 75 characters or fewer are dropped and not written back. Lines
                    ' written by this method are 76 characters long, so they pass this check.
                    If Len(strTmpPuffer1) > 75 Then
                        ReDim Preserve strAccountZuVergleichen(intTmpZähler)
                        ReDim Preserve intAccountMenge(intTmpZähler)

                        strAccountZuVergleichen(intTmpZähler) = Trim(Strings.Left(strTmpPuffer1, 68))
                        intAccountMenge(intTmpZähler) = CInt(Trim(Mid(strTmpPuffer1, 69, 7)))

                        intTmpZähler += 1
                        intTmpMaximalzahl = intTmpZähler
                    End If
                Loop
                ReadConfig.Close()
            End If
            Dim FolderPath As New IO.DirectoryInfo(strMainSavePath)
            If Not FolderPath.Exists Then FolderPath.CreateSubdirectory(strMainSavePath)
            ' Passing False overwrites the file. Its earlier content is already held in the two
            ' arrays.
            Dim WriteConfig As New IO.StreamWriter(strMainSavePath & "ZTrainer.cfg", False)
            For intTmpZähler = 0 To intTmpMaximalzahl - 1
                'Wenn aktueller User mit eingelesenem übereinstimmt, dann zu compare
                If Trim(strAccountZuVergleichen(intTmpZähler)) = Trim(CurrentUser) Then
                    ' Layout: the name right-aligned in 66 characters plus 2 spaces, then the
                    ' limit right-aligned in 6 characters plus 2 spaces, 76 in all. Example:
                    ' "anna" with limit 12 gives 62 spaces, "anna", 2 spaces, 4 spaces, "12" and 2
                    ' spaces. Reading takes Left(68) and Mid(69, 7), and trimming both gives
                    ' "anna" and 12 back.
                    strTmpPuffer2 = "                                                                  " & Trim(CurrentUser)
                    strTmpPuffer1 = Strings.Right(strTmpPuffer2, 66) & "  "
                    strTmpPuffer2 = "        " & Convert.ToInt32(updMaxUsers.Value)
                    strTmpPuffer1 += Strings.Right(strTmpPuffer2, 6) & "  "
                    blnTmpUserVorhanden = True
                Else
                    strTmpPuffer2 = "                                                                  " & Trim(strAccountZuVergleichen(intTmpZähler))
                    strTmpPuffer1 = Strings.Right(strTmpPuffer2, 66) & "  "
                    strTmpPuffer2 = "        " & intAccountMenge(intTmpZähler)
                    strTmpPuffer1 += Strings.Right(strTmpPuffer2, 6) & "  "
                End If
                WriteConfig.WriteLine(strTmpPuffer1)
            Next

            ' If the account was not among the existing lines, it is added as the last line.
            If Not blnTmpUserVorhanden Then
                strTmpPuffer2 = "                                                                  " & Trim(CurrentUser)
                strTmpPuffer1 = Strings.Right(strTmpPuffer2, 66) & "  "
                strTmpPuffer2 = "        " & Convert.ToInt32(updMaxUsers.Value)
                strTmpPuffer1 += Strings.Right(strTmpPuffer2, 6) & "  "
                blnTmpUserVorhanden = True
                WriteConfig.WriteLine(strTmpPuffer1)
            End If

            WriteConfig.Close()
        Catch ex As Exception
            ' The MsgBox result goes only into the counter. Exit Sub still runs the Finally block
            ' below, so the reader is closed on this path too.
            intTmpZähler = MsgBox("Konfigurationsinformationen können nicht gespeichert werden. Vermutlich wird das Programm aus einem Ordner heraus betrieben, für den kein Schreibzugriff besteht (Schreibschutz auf CD-ROM, fehlende Zugriffsrechte, ...). " & vbNewLine & "Kopieren sie das Programm in einen Ordner, für den Schreibrechte bestehen und versuchen sie es erneut." & vbNewLine & "Bestehen weiterhin Probleme wenden sie sich bitte an den Computeradministrator oder den Software-Hersteller.", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "Speichern nicht möglich")
            Exit Sub
        Finally
            If ReadConfig IsNot Nothing Then ReadConfig.Close()
        End Try
    End Sub

End Class
