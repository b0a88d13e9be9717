' Keeps per-user training settings in the binary list file Users.lst and loads a chosen user's
' record back into the option controls. It also works out a writable save folder, writes the log
' file, handles the option-tab events and runs the update check in the background.
' NamenOptionenDatei_Speichern reads every stored record into the parallel uoa arrays, then
' rewrites the file with the current user's settings taken from the controls.
' UsernameOptionen_Einstellen reads those same arrays by the combo box index.
' MainSavePath_Prüfen_und_Erstellen sets strMainSavePath, strResultPath and blnNichtSpeichern by
' probing folders with DateiOrdner_Prüfen, and the log and save-path handlers call it again. The
' update worker leaves its result in UpdateStatus, which the completion handler turns into label
' text.
Imports System.IO

Partial Public Class Hauptformular
    Inherits Form

#Region "Benutzername und Optionen aus Datei lesen/in Datei sichern"

    ''' <summary>
    ''' Saves the program configuration first, then loads all of Users.lst into the uoa arrays,
    ''' truncates the file and writes it again. The new file holds the version header, record 0, the
    ''' current user's record built from the controls, and then every other stored user except the
    ''' current one.
    ''' </summary>
    Private Sub NamenOptionenDatei_Speichern()

        Dim intI As Integer = 0
        ' Each position code stays 0 unless the task letter shown at that position belongs to a
        ' training box that is checked.
        Dim bytAufgabeLinksRegler, bytAufgabeMittelRegler, bytAufgabeRechts As Byte
        Dim bytTonTrainingsAufgabe As Byte

        Dim bytAdaptivität As Byte = 0
        ' Declared outside the Try so that Finally can close whichever stream is open when a
        ' failure happens.
        Dim uofsSchreibstrom As FileStream = Nothing

        Try
            Trainer_Config_Speichern()      'Programm-Konfiguration zuerst speichern

            'Öffnen bestehende Datei
            uofsSchreibstrom = New FileStream(strMainSavePath + "Users.lst", FileMode.OpenOrCreate)
            Dim uobrLeseDatei As BinaryReader
            uobrLeseDatei = New BinaryReader(uofsSchreibstrom)
            ' A new or empty file skips the read. The arrays are not resized and keep what they
            ' held before, and the record count becomes 1.
            If uobrLeseDatei.BaseStream.Length > 0 Then
                ' The Int16 header is read here so that the record reads start at the first
                ' record.
                Dim intSpeicherVersion As Int16 = uobrLeseDatei.ReadInt16
                ' The arrays are sized to the user cap rather than to the number of stored
                ' records. The real count is set after the loop.
                intAnzahlDatensätze = intUserMaximalMenge
                ReDim uoaUsername(intAnzahlDatensätze - 1)
                ReDim uoaLetztesTraining(intAnzahlDatensätze - 1)
                ReDim uoaTrainingsdauer(intAnzahlDatensätze - 1)
                ReDim uoaAufgabeLinksUnten(intAnzahlDatensätze - 1)
                ReDim uoaAufgabeMitteUnten(intAnzahlDatensätze - 1)
                ReDim uoaAufgabeRechtsUnten(intAnzahlDatensätze - 1)
                ReDim uoaTonTraining(intAnzahlDatensätze - 1)
                ReDim uoaReizTakt(intAnzahlDatensätze - 1)
                ReDim uoaAdaptivität(intAnzahlDatensätze - 1)
                ReDim uoaReaktionszeitenAnzeigen(intAnzahlDatensätze - 1)
                ReDim uoaVisuellesFeedback(intAnzahlDatensätze - 1)
                ReDim uoaAblenkerRechts(intAnzahlDatensätze - 1)
                ReDim uoaAblenkerLinks(intAnzahlDatensätze - 1)
                ReDim uoaAblenkerObenUnten(intAnzahlDatensätze - 1)
                ReDim uoaAblenkerRichtung(intAnzahlDatensätze - 1)
                ReDim uoaZeitAnzeige(intAnzahlDatensätze - 1)
                ReDim uoaAnzeigeMinimumWidth(intAnzahlDatensätze - 1)
                ReDim uoaAnzeigeMinimumHeigth(intAnzahlDatensätze - 1)
                ReDim uoaWkeitTyp(intAnzahlDatensätze - 1)
                ReDim uoaWkeitKreis(intAnzahlDatensätze - 1)
                ReDim uoaWkeitZeichen(intAnzahlDatensätze - 1)
                ReDim uoaWkeitSkala(intAnzahlDatensätze - 1)
                ReDim uoaWkeitTon(intAnzahlDatensätze - 1)

                ' Starts at -1 so that the first increment reads into index 0.
                intI = -1
                ' Reads at most intUserMaximalMenge records. With a cap of 3 and stored records
                ' Standard, A, B, C, only Standard, A and B are loaded, so C is dropped when the
                ' file is rewritten.
                Do
                    intI += 1

                    ' Record layout: string name, Int64 ticks, duration byte, three placeholder
                    ' bytes, left, middle and right task codes, tone code, Int16 tempo, adaptivity
                    ' byte, two Booleans, four distractor bytes, Boolean, Int16 width, Int16
                    ' height, then five probability bytes.
                    uoaUsername(intI) = uobrLeseDatei.ReadString
                    uoaLetztesTraining(intI) = uobrLeseDatei.ReadInt64
                    uoaTrainingsdauer(intI) = uobrLeseDatei.ReadByte
                    ' The three placeholder bytes written after the duration are read into this
                    ' same slot and overwritten. The fourth read, the real left-position code, is
                    ' the value that remains.
                    uoaAufgabeLinksUnten(intI) = uobrLeseDatei.ReadByte
                    uoaAufgabeLinksUnten(intI) = uobrLeseDatei.ReadByte
                    uoaAufgabeLinksUnten(intI) = uobrLeseDatei.ReadByte
                    uoaAufgabeLinksUnten(intI) = uobrLeseDatei.ReadByte
                    uoaAufgabeMitteUnten(intI) = uobrLeseDatei.ReadByte
                    uoaAufgabeRechtsUnten(intI) = uobrLeseDatei.ReadByte
                    uoaTonTraining(intI) = uobrLeseDatei.ReadByte
                    uoaReizTakt(intI) = uobrLeseDatei.ReadInt16
                    uoaAdaptivität(intI) = uobrLeseDatei.ReadByte
                    uoaReaktionszeitenAnzeigen(intI) = uobrLeseDatei.ReadBoolean
                    uoaVisuellesFeedback(intI) = uobrLeseDatei.ReadBoolean
                    uoaAblenkerRechts(intI) = uobrLeseDatei.ReadByte
                    uoaAblenkerLinks(intI) = uobrLeseDatei.ReadByte
                    uoaAblenkerObenUnten(intI) = uobrLeseDatei.ReadByte
                    uoaAblenkerRichtung(intI) = uobrLeseDatei.ReadByte
                    uoaZeitAnzeige(intI) = uobrLeseDatei.ReadBoolean
                    uoaAnzeigeMinimumWidth(intI) = uobrLeseDatei.ReadInt16
                    uoaAnzeigeMinimumHeigth(intI) = uobrLeseDatei.ReadInt16
                    uoaWkeitTyp(intI) = uobrLeseDatei.ReadByte
                    uoaWkeitKreis(intI) = uobrLeseDatei.ReadByte
                    uoaWkeitZeichen(intI) = uobrLeseDatei.ReadByte
                    uoaWkeitSkala(intI) = uobrLeseDatei.ReadByte
                    uoaWkeitTon(intI) = uobrLeseDatei.ReadByte

                Loop Until intI >= intUserMaximalMenge - 1 Or uobrLeseDatei.BaseStream.Position >= uobrLeseDatei.BaseStream.Length
            End If
            ' The count includes the record at index intI, so three loaded records give intI = 2
            ' and a count of 3.
            If intI < 0 Then intI = 0
            intAnzahlDatensätze = intI + 1
            ' Closing the reader also closes the file stream, which frees the file so it can be
            ' opened again with FileMode.Create.
            uobrLeseDatei.Close()
            uofsSchreibstrom.Close()

            'Neu öffnen zum Überschreiben
            uofsSchreibstrom = New FileStream(strMainSavePath + "Users.lst", FileMode.Create)
            ' FileMode.Create on the line above has already truncated the file. From here on, a
            ' failure leaves only what has been written so far.
            Dim uobwSchreibDatei As New BinaryWriter(uofsSchreibstrom)

            'aktuellen Wert der SpeicherVersion zuschreiben:
            uobwSchreibDatei.Write(ZDivideMain.SpeicherVersion)

            'Erzeugen der Standard-Benutzerdaten
            If Trim(ZDivideMain.UserName) <> "Standard" Then       'Standard-Daten nur bei ungleichem Benutzernamen erstellen
                ' Record 0 is copied unchanged in first place. When the current user is
                ' "Standard", this is skipped and the record built from the controls takes its
                ' place, because the loop below starts at index 1.
                uobwSchreibDatei.Write(Trim(uoaUsername(0)))        'Auffüllen mit Leerzeichen sinnfrei
                uobwSchreibDatei.Write(uoaLetztesTraining(0))
                uobwSchreibDatei.Write(uoaTrainingsdauer(0))
                uobwSchreibDatei.Write(CByte(0))                        'Leerdaten zur Sicherstellung des Feldkonzeptes
                uobwSchreibDatei.Write(CByte(0))
                uobwSchreibDatei.Write(CByte(0))
                uobwSchreibDatei.Write(uoaAufgabeLinksUnten(0))
                uobwSchreibDatei.Write(uoaAufgabeMitteUnten(0))
                uobwSchreibDatei.Write(uoaAufgabeRechtsUnten(0))
                uobwSchreibDatei.Write(uoaTonTraining(0))
                uobwSchreibDatei.Write(uoaReizTakt(0))
                uobwSchreibDatei.Write(uoaAdaptivität(0))
                uobwSchreibDatei.Write(uoaReaktionszeitenAnzeigen(0))
                uobwSchreibDatei.Write(uoaVisuellesFeedback(0))
                uobwSchreibDatei.Write(uoaAblenkerRechts(0))
                uobwSchreibDatei.Write(uoaAblenkerLinks(0))
                uobwSchreibDatei.Write(uoaAblenkerObenUnten(0))
                uobwSchreibDatei.Write(uoaAblenkerRichtung(0))
                uobwSchreibDatei.Write(uoaZeitAnzeige(0))
                uobwSchreibDatei.Write(uoaAnzeigeMinimumWidth(0))
                uobwSchreibDatei.Write(uoaAnzeigeMinimumHeigth(0))
                uobwSchreibDatei.Write(uoaWkeitTyp(0))
                uobwSchreibDatei.Write(uoaWkeitKreis(0))
                uobwSchreibDatei.Write(uoaWkeitZeichen(0))
                uobwSchreibDatei.Write(uoaWkeitSkala(0))
                uobwSchreibDatei.Write(uoaWkeitTon(0))
            End If

            ' The current user's record always follows record 0. Each save therefore moves the
            ' saving user to the front of the remaining list, and the read cap drops users from
            ' the end.
            uobwSchreibDatei.Write(Trim(ZDivideMain.UserName))       'Auffüllen mit Leerzeichen sinnfrei
            uobwSchreibDatei.Write(ZDivideMain.StartZeit.Ticks)
            ' Convert.ToByte rounds the decimal value and throws OverflowException above 255. That
            ' exception is caught below, and the user sees the save-failure message.
            uobwSchreibDatei.Write(Convert.ToByte(updTrainingsDauer.Value))
            uobwSchreibDatei.Write(CByte(0))                        'Leerdaten zur Sicherstellung des Feldkonzeptes
            uobwSchreibDatei.Write(CByte(0))
            uobwSchreibDatei.Write(CByte(0))
            ' Task letters map to codes as follows: k = 1, z = 2, t = 3.
            ' UsernameOptionen_Einstellen turns these same codes back into radio buttons and
            ' training boxes.
            Select Case AufgabeLinks
                Case "k"c
                    If chkKreisTraining.Checked = True Then
                        bytAufgabeLinksRegler = 1
                    End If
                Case "z"c
                    If chkZeichenTraining.Checked = True Then
                        bytAufgabeLinksRegler = 2
                    End If
                Case "t"c
                    If chkSkalaTraining.Checked = True Then
                        bytAufgabeLinksRegler = 3
                    End If
            End Select
            Select Case AufgabeMitte
                Case "k"c
                    If chkKreisTraining.Checked = True Then
                        bytAufgabeMittelRegler = 1
                    End If
                Case "z"c
                    If chkZeichenTraining.Checked = True Then
                        bytAufgabeMittelRegler = 2
                    End If
                Case "t"c
                    If chkSkalaTraining.Checked = True Then
                        bytAufgabeMittelRegler = 3
                    End If
            End Select
            Select Case AufgabeRechts
                Case "k"c
                    If chkKreisTraining.Checked = True Then
                        bytAufgabeRechts = 1
                    End If
                Case "z"c
                    If chkZeichenTraining.Checked = True Then
                        bytAufgabeRechts = 2
                    End If
                Case "t"c
                    If chkSkalaTraining.Checked = True Then
                        bytAufgabeRechts = 3
                    End If
            End Select
            ' Tone training is stored as 4 and is not tied to a position. The loader checks for
            ' exactly 4.
            If chkTonTraining.Checked = True Then
                bytTonTrainingsAufgabe = 4
            End If
            uobwSchreibDatei.Write(bytAufgabeLinksRegler)
            uobwSchreibDatei.Write(bytAufgabeMittelRegler)
            uobwSchreibDatei.Write(bytAufgabeRechts)
            uobwSchreibDatei.Write(bytTonTrainingsAufgabe)
            ' CShort throws OverflowException for values above 32767. The loader compares the
            ' value in milliseconds against the tempo thresholds.
            uobwSchreibDatei.Write(CShort(GlobalTempo))
            ' Adaptivity is 0 for a fixed tempo, 1 for global adaptive and 2 for specific
            ' adaptive. The specific button only counts when adaptive is selected.
            If rbtSekunden_Adaptiv.Checked = True Then
                bytAdaptivität = 1
                If rbtSpezifischeAdaptivität.Checked = True Then
                    bytAdaptivität = 2
                End If
            End If
            uobwSchreibDatei.Write(bytAdaptivität)
            uobwSchreibDatei.Write(chkFeedback.Checked)
            uobwSchreibDatei.Write(chkVisuellesFeedback.Checked)
            ' VB converts True to the byte 255 and False to 0. The loader treats any value above 0
            ' as checked.
            uobwSchreibDatei.Write(CByte(chkAblenkerRechts.Checked))
            uobwSchreibDatei.Write(CByte(chkAblenkerLinks.Checked))
            uobwSchreibDatei.Write(CByte(chkAblenkerObenUnten.Checked))
            uobwSchreibDatei.Write(CByte(rbtAblenkerNachRechts.Checked))
            uobwSchreibDatei.Write(chkRestZeitAnzeigen.Checked)
            uobwSchreibDatei.Write(CShort(ZDivideMain.MinimumSize.Width))
            uobwSchreibDatei.Write(CShort(ZDivideMain.MinimumSize.Height))
            ' The global-probability flag goes into the slot that is loaded as uoaWkeitTyp.
            uobwSchreibDatei.Write(CByte(chkGlobalWKeit.Checked))
            uobwSchreibDatei.Write(Convert.ToByte(updKreisWKeit.Value))
            uobwSchreibDatei.Write(Convert.ToByte(updZeichenWKeit.Value))
            ' The global probability value is stored in the slot that is loaded as uoaWkeitSkala,
            ' and the loader puts that slot back into updGlobalWKeit.
            uobwSchreibDatei.Write(Convert.ToByte(updGlobalWKeit.Value))
            uobwSchreibDatei.Write(Convert.ToByte(updTonWKeit.Value))

            ' Writes the remaining stored users in their old order and leaves out any record with
            ' the current name, so that user appears only once. With a count of 1 this loop does
            ' not run.
            For intI = 1 To intAnzahlDatensätze - 1
                If Trim(ZDivideMain.UserName) <> Trim(uoaUsername(intI)) Then       'alten Schreibdaten unveränderten Benutzernamen schreiben - aktuellen hier nicht mehr schreiben !
                    uobwSchreibDatei.Write(Trim(uoaUsername(intI)))        'Auffüllen mit Leerzeichen sinnfrei
                    uobwSchreibDatei.Write(uoaLetztesTraining(intI))
                    uobwSchreibDatei.Write(uoaTrainingsdauer(intI))
                    uobwSchreibDatei.Write(CByte(0))                        'Leerdaten zur Sicherstellung des Feldkonzeptes
                    uobwSchreibDatei.Write(CByte(0))
                    uobwSchreibDatei.Write(CByte(0))
                    uobwSchreibDatei.Write(uoaAufgabeLinksUnten(intI))
                    uobwSchreibDatei.Write(uoaAufgabeMitteUnten(intI))
                    uobwSchreibDatei.Write(uoaAufgabeRechtsUnten(intI))
                    uobwSchreibDatei.Write(uoaTonTraining(intI))
                    uobwSchreibDatei.Write(uoaReizTakt(intI))
                    uobwSchreibDatei.Write(uoaAdaptivität(intI))
                    uobwSchreibDatei.Write(uoaReaktionszeitenAnzeigen(intI))
                    uobwSchreibDatei.Write(uoaVisuellesFeedback(intI))
                    uobwSchreibDatei.Write(uoaAblenkerRechts(intI))
                    uobwSchreibDatei.Write(uoaAblenkerLinks(intI))
                    uobwSchreibDatei.Write(uoaAblenkerObenUnten(intI))
                    uobwSchreibDatei.Write(uoaAblenkerRichtung(intI))
                    uobwSchreibDatei.Write(uoaZeitAnzeige(intI))
                    uobwSchreibDatei.Write(uoaAnzeigeMinimumWidth(intI))
                    uobwSchreibDatei.Write(uoaAnzeigeMinimumHeigth(intI))
                    uobwSchreibDatei.Write(uoaWkeitTyp(intI))
                    uobwSchreibDatei.Write(uoaWkeitKreis(intI))
                    uobwSchreibDatei.Write(uoaWkeitZeichen(intI))
                    uobwSchreibDatei.Write(uoaWkeitSkala(intI))
                    uobwSchreibDatei.Write(uoaWkeitTon(intI))
                End If
            Next intI

            uobwSchreibDatei.Close()
            uofsSchreibstrom.Close()
        Catch ex As Exception
            ' Also reached when reading fails or a value conversion overflows. The dialog result
            ' is only assigned to intI, which is not used afterwards.
            intI = MsgBox("Benutzername und Einstellungen können nicht gespeichert werden. Vermutlich wird das Programm aus einem Ordner heraus betrieben, für den kein Schreibzugriff besteht (Schreibschutz auf CD-ROM, fehlende Zugriffsrechte, ...). " & vbCrLf & _
                     "Kopieren sie das Programm in einen Ordner, für den Schreibrechte bestehen und versuchen sie es erneut." & vbCrLf & _
                     "Bestehen weiterhin Probleme wenden sie sich bitte an den Computeradministrator oder den Software-Hersteller.", MsgBoxStyle.Critical, "Speichern nicht möglich")
        Finally
            ' On the normal path the stream is already closed, and closing it again has no effect.
            If uofsSchreibstrom IsNot Nothing Then uofsSchreibstrom.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Appends one line to ZDivide.log in the save folder. Any failure is reported in a foreground
    ''' message box.
    ''' </summary>
    Private Sub LogFile_Speichern(ByVal LogMessage As String)
        'Log-Fehlerprotokolle
        Try

            ' The save folder is worked out again on every log call. This also runs the write test
            ' and can switch the save-path radio buttons.
            MainSavePath_Prüfen_und_Erstellen()

            Dim dirOrdner As New DirectoryInfo(strMainSavePath)

            If Not dirOrdner.Exists Then
                dirOrdner.CreateSubdirectory(strMainSavePath)
            End If

            ' The True argument appends to ZDivide.log and creates the file if it does not exist.
            Dim SWFehler As New StreamWriter(strMainSavePath + "ZDivide.log", True)
            SWFehler.WriteLine(LogMessage)
            SWFehler.Close()

        Catch ex As Exception
            MsgBox("Die Protokoll-Datei konnte nicht gespeichert werden. Vermutlich wird das Programm aus einem Ordner heraus betrieben, für den kein Schreibzugriff besteht (Schreibschutz auf CD-ROM, fehlende Zugriffsrechte, ...). " & vbCrLf & _
                          "Kopieren sie das Programm in einen Ordner, für den Schreibrechte bestehen und versuchen sie es erneut." & vbCrLf & _
                          "Bestehen weiterhin Probleme wenden sie sich bitte an den Computeradministrator oder den Software-Hersteller.", MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground, "Speichern der Log-Datei nicht möglich")
        End Try

    End Sub

    ''' <summary>
    ''' Picks the save folder in this order: the alternate folder if selected and writable,
    ''' otherwise the program folder, or AppData\ZDivide\ when the program sits under a Program
    ''' Files folder, and finally AppData\ZDivide\ as the last fallback. blnNichtSpeichern stays
    ''' True only if no folder passes the write test.
    ''' </summary>
    Private Sub MainSavePath_Prüfen_und_Erstellen()
        Dim dirOrdner As DirectoryInfo
        Dim filDatei1, filDatei2 As FileInfo
        Dim strDateiPrüfPfad As String = ""
        ' Starts by assuming nothing can be saved. Only a passed write test clears this flag.
        blnNichtSpeichern = True
        Try
            strAppPath = System.Windows.Forms.Application.StartupPath
            ' Every folder path here ends in a backslash, so file names can be appended directly.
            If Not Strings.Right(strAppPath, 1) = "\" Then
                strAppPath = strAppPath & "\"
            End If
            If blnVerbooseMode = True Then
                MsgBox("MainSavePathPrüfen_Start: " & strAppPath & "; Alternativer Speicherpfad aktiviert: " & rbtUseAlternateSavePath.Checked.ToString, MsgBoxStyle.MsgBoxSetForeground)
            End If
            If rbtUseAlternateSavePath.Checked Then
                strDateiPrüfPfad = Trim(txtAlternateSavePath.Text)
                If Not Strings.Right(strDateiPrüfPfad, 1) = "\" Then
                    strDateiPrüfPfad = strDateiPrüfPfad & "\"
                End If
                dirOrdner = New DirectoryInfo(strDateiPrüfPfad)
                ' OrElse means the write test, which creates folders, never runs for an alternate
                ' folder that does not exist. Result 1 (written but not deleted) counts as
                ' writable, just like 2.
                If Not dirOrdner.Exists OrElse DateiOrdner_Prüfen(strDateiPrüfPfad, strDateiPrüfPfad & "WriTestZ.tmp") < 1 Then
                    strDateiPrüfPfad = ""
                    ' Switching the radio buttons raises rbtSavePath_CheckedChanged. Once the form
                    ' is loaded, that handler runs this method again before this call continues
                    ' with the standard branch.
                    rbtUseStandardSavePath.Checked = True
                Else
                    strMainSavePath = strDateiPrüfPfad
                    blnNichtSpeichern = False
                End If
            End If

            ' Tone training needs both sound files in the program folder. If either is missing,
            ' the box is disabled, and this method never enables it again.
            filDatei1 = New FileInfo(strAppPath & "Wavhoch.wav")
            filDatei2 = New FileInfo(strAppPath & "Wavtief.wav")
            If Not filDatei1.Exists Or Not filDatei2.Exists Then
                chkTonTraining.Enabled = False
            End If

            ' Also reached after a rejected alternate folder, because strDateiPrüfPfad was
            ' cleared.
            If strDateiPrüfPfad = "" Then

                'Include Special Folder-Names with \ at the end
                'Set the path where the application data is stored
                Dim appProgramsPath_Fix As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles)
                If Not Strings.Right(appProgramsPath_Fix, 1) = "\" Then
                    appProgramsPath_Fix = appProgramsPath_Fix & "\"
                End If
                Dim appProgramsPath_Fix_x86 As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFilesX86)
                If Not Strings.Right(appProgramsPath_Fix_x86, 1) = "\" Then
                    appProgramsPath_Fix_x86 = appProgramsPath_Fix_x86 & "\"
                End If
                Dim appProgramsPath_Fix_Check As String = Strings.Left(strAppPath, Len(appProgramsPath_Fix_x86))

                ' Prefix test with trailing backslashes: for example, "C:\Program Files\ZDivide\"
                ' starts with "C:\Program Files\" and goes to AppData. "C:\Program Files2\" does
                ' not match.
                If Strings.Left(strAppPath, Len(appProgramsPath_Fix)) = appProgramsPath_Fix Or appProgramsPath_Fix_Check = appProgramsPath_Fix_x86 Then


                    strMainSavePath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
                    If Not Strings.Right(strMainSavePath, 1) = "\" Then
                        strMainSavePath &= "\"
                    End If
                    strMainSavePath &= "ZDivide\"
                Else
                    strMainSavePath = strAppPath
                End If

                ' Probes the chosen folder. If it is not writable, the code falls back to
                ' AppData\ZDivide\.
                If DateiOrdner_Prüfen(strMainSavePath, strMainSavePath & "WriTestZ.tmp") > 0 Then
                    blnNichtSpeichern = False

                Else
                    strMainSavePath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
                    If Not Strings.Right(strMainSavePath, 1) = "\" Then
                        strMainSavePath &= "\"
                    End If
                    strMainSavePath &= "ZDivide\"
                    If DateiOrdner_Prüfen(strMainSavePath, strMainSavePath & "WriTestZ.tmp") > 0 Then
                        blnNichtSpeichern = False

                    Else
                        blnNichtSpeichern = True

                    End If
                End If
            End If

            ' The results path is built from the chosen folder even when blnNichtSpeichern
            ' remained True.
            strResultPath = strMainSavePath & "Results\"

            ' With the standard choice, the text box shows the folder that was actually resolved,
            ' including after a rejected alternate folder.
            If rbtUseStandardSavePath.Checked Then
                txtAlternateSavePath.Text = strMainSavePath
            End If

            If blnVerbooseMode = True Then
                MsgBox("MainSavePath_PruefenErstellen: korrekt beendet - Pfad: " & strMainSavePath, MsgBoxStyle.MsgBoxSetForeground)
            End If
        Catch ex As Exception
            MsgBox("Der Ordner zum Speichern der Ergebnisse kann nicht erstellt werden. Vermutlich wird das Programm aus einem Ordner heraus betrieben, für den kein Schreibzugriff besteht (Schreibschutz auf CD-ROM, fehlende Zugriffsrechte, ...). " & vbCrLf & _
                         "Sie können versuchen das Programm in einen Ordner zu kopieren, für den Schreibrechte bestehen. Starten sie danach das Programm erneut." & vbCrLf & _
                         "Bestehen weiterhin Probleme wenden sie sich bitte an den Computeradministrator oder den Software-Hersteller.", MsgBoxStyle.Critical, "Speichern nicht möglich")
        End Try

    End Sub

    ''' <summary>
    ''' Creates the folder, writes a test file and deletes it. Returns 0 if creating the folder or
    ''' writing failed, 1 if the file was written but could not be deleted, and 2 if it was also
    ''' deleted.
    ''' </summary>
    Private Function DateiOrdner_Prüfen(ByVal OrdnerErstellPfad As String, ByVal DateiPrüfPfad As String) As Integer

        Dim Fehlermeldung As String = "Fehler in " & "Datei-Schreibprüfung in: " & OrdnerErstellPfad
        Dim dirOrdner As New DirectoryInfo(OrdnerErstellPfad)


        ' The function name serves as a progress marker, so the Catch can see which stage was
        ' reached.
        DateiOrdner_Prüfen = 0
        If blnVerbooseMode = True Then
            MsgBox("DateiOrdner_Prüfen: gestartet", MsgBoxStyle.MsgBoxSetForeground)
        End If
        Try
            System.IO.Directory.CreateDirectory(OrdnerErstellPfad)
            Dim filDatei As New FileInfo(DateiPrüfPfad)
            ' AppendText creates the file or appends to a test file left behind by an earlier
            ' failed delete.
            Dim SWTestdatei As StreamWriter = filDatei.AppendText
            ' The explanatory first line is written only into a new, empty file. A file left
            ' behind therefore explains itself once.
            If SWTestdatei.BaseStream.Length = 0 Then
                SWTestdatei.WriteLine("Diese Datei besteht nur zu Testzwecken. Sie konnte vom Programm jedoch nicht gelöscht werden. Vermutlich bestanden dafür keine ausreichenden Zugriffsrechte")
            End If
            SWTestdatei.WriteLine(Now.ToShortDateString & " " & Now.ToLongTimeString & " - " & Application.ProductName & " - " & Application.ProductVersion & " - " & Environment.UserName & " - " & Environment.MachineName)
            SWTestdatei.Close()
            DateiOrdner_Prüfen = 1
            filDatei.Delete()
            DateiOrdner_Prüfen = 2
            If blnVerbooseMode = True Then
                MsgBox("DateiOrdner_Prüfen: korrekt beendet", MsgBoxStyle.MsgBoxSetForeground)
            End If
        Catch ex As Exception
            ' Only a failure before the write finished is reported. A failed delete is silent and
            ' returns 1.
            If DateiOrdner_Prüfen = 0 Then
                MsgBox(Fehlermeldung, MsgBoxStyle.MsgBoxSetForeground)
            End If
        End Try

    End Function

#End Region

#Region "Optionen Forms und Dialoge öffnen"
    ''' <summary>
    ''' While the global box is checked, every change to the global value is copied into the circle,
    ''' sign and tone values.
    ''' </summary>
    Private Sub updGlobalWKeit_ValueChanged(sender As Object, e As EventArgs) Handles updGlobalWKeit.ValueChanged
        If chkGlobalWKeit.Checked Then
            updKreisWKeit.Value = updGlobalWKeit.Value
            updZeichenWKeit.Value = updGlobalWKeit.Value
            updTonWKeit.Value = updGlobalWKeit.Value
        End If
    End Sub

    Private Sub cboUsername_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboUsername.SelectedIndexChanged
        UsernameOptionen_Einstellen()
    End Sub

    ''' <summary>
    ''' Loads the record at cboUsername.SelectedIndex into the controls. The combo items must be in
    ''' the same order as the uoa arrays, and an index of -1 makes the array access throw.
    ''' </summary>
    Private Sub UsernameOptionen_Einstellen()

        ' Cleared first, so that afterwards only the tasks assigned to some position are checked.
        chkKreisTraining.Checked = False
        chkZeichenTraining.Checked = False
        chkSkalaTraining.Checked = False

        ' Codes 1 to 3 select circle, sign or scale for the position and check that training box.
        ' Any other code leaves the position's radio buttons unchanged.
        Select Case uoaAufgabeMitteUnten(cboUsername.SelectedIndex)
            Case 1
                rbtKreisMitte.Checked = True
                chkKreisTraining.Checked = True
            Case 2
                rbtZeichenMitte.Checked = True
                chkZeichenTraining.Checked = True
            Case 3
                rbtSkalaMitte.Checked = True
                chkSkalaTraining.Checked = True
            Case Else

        End Select
        Select Case uoaAufgabeLinksUnten(cboUsername.SelectedIndex)
            Case 1
                rbtKreisLinks.Checked = True
                chkKreisTraining.Checked = True
            Case 2
                rbtZeichenLinks.Checked = True
                chkZeichenTraining.Checked = True
            Case 3
                rbtSkalaLinks.Checked = True
                chkSkalaTraining.Checked = True
            Case Else

        End Select
        Select Case uoaAufgabeRechtsUnten(cboUsername.SelectedIndex)
            Case 1
                rbtKreisRechts.Checked = True
                chkKreisTraining.Checked = True
            Case 2
                rbtZeichenRechts.Checked = True
                chkZeichenTraining.Checked = True
            Case 3
                rbtSkalaRechts.Checked = True
                chkSkalaTraining.Checked = True
            Case Else

        End Select
        ' Only the exact code 4 enables tone training.
        If uoaTonTraining(cboUsername.SelectedIndex) = 4 Then
            chkTonTraining.Checked = True
        Else
            chkTonTraining.Checked = False
        End If
        ' With a fixed tempo, the stored milliseconds pick the nearest lower preset. An adaptivity
        ' value other than 0, 1 or 2 leaves the tempo buttons unchanged.
        Select Case uoaAdaptivität(cboUsername.SelectedIndex)
            Case 0
                ' For example, 2200 ms is above 2000, which selects 2.5 s. Exactly 2000 selects
                ' 2.0 s, and anything up to 1500 selects 1.5 s.
                Dim shtReizTakt As Short = uoaReizTakt(cboUsername.SelectedIndex)
                If shtReizTakt > 6000 Then
                    rbtSekunden_8_0.Checked = True
                ElseIf shtReizTakt > 5000 Then
                    rbtSekunden_6_0.Checked = True
                ElseIf shtReizTakt > 4000 Then
                    rbtSekunden_5_0.Checked = True
                ElseIf shtReizTakt > 3000 Then
                    rbtSekunden_4_0.Checked = True
                ElseIf shtReizTakt > 2500 Then
                    rbtSekunden_3_0.Checked = True
                ElseIf shtReizTakt > 2000 Then
                    rbtSekunden_2_5.Checked = True
                ElseIf shtReizTakt > 1500 Then
                    rbtSekunden_2_0.Checked = True
                Else
                    rbtSekunden_1_5.Checked = True
                End If
            Case 1
                rbtSekunden_Adaptiv.Checked = True
                rbtGlobalAdaptivität.Checked = True
            Case 2
                rbtSekunden_Adaptiv.Checked = True
                rbtSpezifischeAdaptivität.Checked = True
        End Select
        ' NumericUpDown.Value throws ArgumentOutOfRangeException when a stored value lies outside
        ' the control's Minimum to Maximum range.
        updTrainingsDauer.Value = uoaTrainingsdauer(cboUsername.SelectedIndex)
        chkFeedback.Checked = uoaReaktionszeitenAnzeigen(cboUsername.SelectedIndex)      'wert:  Reaktionszeiten zeigen
        chkVisuellesFeedback.Checked = uoaVisuellesFeedback(cboUsername.SelectedIndex)   'wert:  visuelles Feedback
        chkRestZeitAnzeigen.Checked = uoaZeitAnzeige(cboUsername.SelectedIndex)
        ' Any stored value above 0 counts as checked, which matches the 255 written for True.
        If uoaAblenkerRechts(cboUsername.SelectedIndex) > 0 Then chkAblenkerRechts.Checked = True Else chkAblenkerRechts.Checked = False     'wert:  Rechts ablenken
        If uoaAblenkerLinks(cboUsername.SelectedIndex) > 0 Then chkAblenkerLinks.Checked = True Else chkAblenkerLinks.Checked = False     'wert:  Links ablenken
        If uoaAblenkerObenUnten(cboUsername.SelectedIndex) > 0 Then chkAblenkerObenUnten.Checked = True Else chkAblenkerObenUnten.Checked = False     'wert:  Oben/Unten ablenken
        If uoaAblenkerRichtung(cboUsername.SelectedIndex) > 0 Then
            rbtAblenkerNachRechts.Checked = True     'wert:  Ablenker nach Rechts
        Else
            rbtAblenkerNachLinks.Checked = True     'wert:  Ablenker nach Links
        End If
        ' The stored minimum window size is limited to the screen and then reduced to the largest
        ' 4:3 size that fits inside it.
        Dim sngFensterH As Single = uoaAnzeigeMinimumHeigth(cboUsername.SelectedIndex)
        Dim sngFensterW As Single = uoaAnzeigeMinimumWidth(cboUsername.SelectedIndex)
        If My.Computer.Screen.Bounds.Width < sngFensterW Then sngFensterW = My.Computer.Screen.Bounds.Width
        If My.Computer.Screen.Bounds.Height < sngFensterH Then sngFensterH = My.Computer.Screen.Bounds.Height
        ' For example, 1920x1080 gives a ratio of 0.5625, so the width becomes 1440 and the height
        ' stays 1080, which selects 1280x960. A stored 0x0 gives NaN, the comparison is False, and
        ' the result is 800x600.
        If sngFensterH / sngFensterW < 0.75 Then
            sngFensterW = sngFensterH * 4.0F / 3.0F
        Else
            sngFensterH = sngFensterW * 3.0F / 4.0F
        End If
        ' Each later test needs a larger height, so the last one that passes wins. The thresholds
        ' lie just under 768, 960 and 1200.
        rbtDPI_800_600.Checked = True
        If sngFensterH >= 738.0F Then rbtDPI_1024_768.Checked = True
        If sngFensterH >= 930.0F Then rbtDPI_1280_960.Checked = True
        If sngFensterH >= 1170.0F Then rbtDPI_1600_1200.Checked = True

        If uoaWkeitTyp(cboUsername.SelectedIndex) > 0 Then chkGlobalWKeit.Checked = True Else chkGlobalWKeit.Checked = False
        updKreisWKeit.Value = uoaWkeitKreis(cboUsername.SelectedIndex)
        updZeichenWKeit.Value = uoaWkeitZeichen(cboUsername.SelectedIndex)
        updTonWKeit.Value = uoaWkeitTon(cboUsername.SelectedIndex)
        ' Set last. If the global box is checked and this value changes,
        ' updGlobalWKeit_ValueChanged overwrites the three values loaded just above.
        updGlobalWKeit.Value = uoaWkeitSkala(cboUsername.SelectedIndex)
    End Sub

#End Region

#Region "Aufgabenauswahl-Auswahldialog öffnen"
    ''' <summary>
    ''' Positions are numbered 1 to 3 for the top row and 4 to 6 for the bottom row, each from left
    ''' to right. The dialog reads the number to know which slot it fills.
    ''' </summary>
    Private Sub btnObenLinks_Click(sender As Object, e As EventArgs)

        Aufgabenauswahl.AufgPositionZuWählen = 1
        Aufgabenauswahl.Show()

    End Sub

    Private Sub btnObenMitte_Click(sender As Object, e As EventArgs)

        Aufgabenauswahl.AufgPositionZuWählen = 2
        Aufgabenauswahl.Show()

    End Sub

    Private Sub btnObenRechts_Click(sender As Object, e As EventArgs)

        Aufgabenauswahl.AufgPositionZuWählen = 3
        Aufgabenauswahl.Show()

    End Sub

    Private Sub btnUntenLinks_Click(sender As Object, e As EventArgs)

        Aufgabenauswahl.AufgPositionZuWählen = 4
        Aufgabenauswahl.Show()

    End Sub

    Private Sub btnUntenMitte_Click(sender As Object, e As EventArgs)

        Aufgabenauswahl.AufgPositionZuWählen = 5
        Aufgabenauswahl.Show()

    End Sub

    Private Sub btnUntenRechts_Click(sender As Object, e As EventArgs)

        Aufgabenauswahl.AufgPositionZuWählen = 6
        Aufgabenauswahl.Show()

    End Sub

#End Region

#Region "Speicherpfad, Protokoll und Benutzerzahl"
    ''' <summary>
    ''' Folder box and button serve only the alternate choice. Once the form is loaded, the choice
    ''' goes into the registry values that Load reads, and the save folder is resolved anew.
    ''' </summary>
    Private Sub rbtSavePath_CheckedChanged(sender As Object, e As EventArgs) Handles rbtUseAlternateSavePath.CheckedChanged, rbtUseStandardSavePath.CheckedChanged
        txtAlternateSavePath.Enabled = rbtUseAlternateSavePath.Checked
        btnSelectSavePath.Enabled = rbtUseAlternateSavePath.Checked
        If blnHauptformularIstGeladen Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Z-Neuro-Tools\Z-Divide", "UseAlternateSavePath", If(rbtUseAlternateSavePath.Checked, "1", "0"))
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Z-Neuro-Tools\Z-Divide", "AlternateSavePath", Trim(txtAlternateSavePath.Text))
            MainSavePath_Prüfen_und_Erstellen()
        End If
    End Sub

    Private Sub btnSelectSavePath_Click(sender As Object, e As EventArgs) Handles btnSelectSavePath.Click
        If FolderBrowserDialogSavePath.ShowDialog() = DialogResult.OK Then
            txtAlternateSavePath.Text = FolderBrowserDialogSavePath.SelectedPath
            rbtUseAlternateSavePath.Checked = True
            ' If the alternate choice was already checked, setting it raises no CheckedChanged
            ' event. The direct call makes sure the new folder is stored and checked in every
            ' case.
            rbtSavePath_CheckedChanged(sender, e)
        End If
    End Sub

    Private Sub chkLogFile_CheckedChanged(sender As Object, e As EventArgs) Handles chkLogFile.CheckedChanged
        ' Unlike the save-path handler, this writes the registry even while the form is still
        ' loading.
        blnLogFileMode = chkLogFile.Checked
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Z-Neuro-Tools\Z-Divide", "UseLogFile", If(chkLogFile.Checked, "1", "0"))
    End Sub

    Private Sub btnLogFileOeffnen_Click(sender As Object, e As EventArgs) Handles btnLogFileOeffnen.Click
        If File.Exists(strMainSavePath & "ZDivide.log") Then
            Try
                ' Hands the log file to the shell so it opens in the default program for the file
                ' type.
                Process.Start(strMainSavePath & "ZDivide.log")
            Catch ex As System.ComponentModel.Win32Exception
                ' Mono cannot hand a document to the desktop; xdg-open can, given a plain full path.
                Process.Start("xdg-open", """" & IO.Path.GetFullPath(strMainSavePath & "ZDivide.log") & """")
            End Try
        Else
            MsgBox("Es gibt noch keine Protokoll-Datei in " & strMainSavePath, MsgBoxStyle.Information, "Protokoll öffnen")
        End If
    End Sub

    Private Sub updMaxUsers_ValueChanged(sender As Object, e As EventArgs) Handles updMaxUsers.ValueChanged
        ' Takes effect at the next save: a lower cap loads fewer records, and the extra users are
        ' dropped from the end of the list.
        intUserMaximalMenge = CInt(updMaxUsers.Value)
    End Sub
#End Region

#Region "Updates"
    ''' <summary>
    ''' Worker thread: reads the update list at My.Settings.UpdateAdresse (the newest version on its
    ''' first line, then one file name a line, beside the list) and downloads the files of a newer
    ''' version into "Updates" below strMainSavePath. The outcome goes into UpdateStatus.
    ''' </summary>
    Private Sub bgwCheckUpdates_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bgwCheckUpdates.DoWork
        Try
            Dim uriListe As New Uri(My.Settings.UpdateAdresse)
            Using wclUpdate As New Net.WebClient
                ' Splitting on CR and LF with RemoveEmptyEntries accepts both CRLF and LF line
                ' endings and skips blank lines.
                Dim strZeilen() As String = wclUpdate.DownloadString(uriListe).Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                ' An empty list or an unreadable version line throws at this point and ends up as
                ' UpdateStatusProgrammFehler.
                If New Version(Trim(strZeilen(0))) <= Reflection.Assembly.GetExecutingAssembly().GetName().Version Then
                    UpdateStatus = UpdateStatusBereitsAllesAktuell
                ElseIf strZeilen.Length = 1 Then
                    UpdateStatus = UpdateStatusUpdatesVorhanden
                Else
                    Dim intGeladen As Integer
                    Directory.CreateDirectory(strMainSavePath & "Updates")
                    For Each strDatei As String In strZeilen.Skip(1)
                        Try
                            ' Each name is resolved relative to the list's address. GetFileName
                            ' keeps only the last path segment, so every file lands directly in
                            ' Updates.
                            wclUpdate.DownloadFile(New Uri(uriListe, Trim(strDatei)), strMainSavePath & "Updates\" & Path.GetFileName(Trim(strDatei)))
                            intGeladen += 1
                        Catch ex As Exception
                        End Try
                    Next
                    ' For example, with three files listed and two downloaded, the status is "some
                    ' installed". If none downloaded, the status is still "some installed", never
                    ' "all".
                    UpdateStatus = If(intGeladen = strZeilen.Length - 1, UpdateStatusAlleUpdatesInstalliert, UpdateStatusMancheUpdatesInstalliert)
                End If
            End Using
        Catch ex As Exception
            ' Any failure outside the individual downloads, including a bad address or an
            ' unreachable list, ends here.
            UpdateStatus = UpdateStatusProgrammFehler
        End Try
    End Sub

    Private Sub bgwCheckUpdates_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwCheckUpdates.RunWorkerCompleted
        ' UpdateStatus is used as an index into these six texts. The status constants must
        ' therefore be 0 to 5, in this order, or the indexing throws.
        lblUpdateInfo.Text = {"Update-Status unbekannt", "Update-Prüfung fehlgeschlagen", "Das Programm ist aktuell", "Updates vorhanden",
                              "Einige Updates wurden installiert", "Alle Updates wurden installiert"}(UpdateStatus)
    End Sub

    Private Sub lblLinkUpdatesManuell_Click(sender As Object, e As EventArgs) Handles lblLinkUpdatesManuell.Click
        ' RunWorkerAsync throws InvalidOperationException while the worker is still busy, so
        ' clicks during a running check are ignored.
        If Not bgwCheckUpdates.IsBusy Then
            lblUpdateInfo.Text = "Suche nach Updates ..."
            bgwCheckUpdates.RunWorkerAsync()
        End If
    End Sub
#End Region

End Class
