' Loads and saves the list of system/product key entries kept in the text file ZPCKey.cfg, and
' loads the per-user training options from the binary file Users.lst. TrainPC_Config_Laden fills
' the shared arrays strSysKeys, strPSKeys, blnNoDistinct_USB_ID, bytUpdateStart and
' shtCheckFrequency and sets intAnzahlKeys.
' TrainPC_KeyListeEintrag_pruefen_und_bei_Match_uebertragen then reads one of those entries by
' index, so it relies on that count and those arrays being filled first. TrainPC_Config_Speichern
' re-reads the file on its own, rewrites every entry and puts the current system's entry in. Both
' key methods use the same fixed-column line layout.
Imports System.IO

Partial Public Class Hauptformular
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when ZPCKey.cfg exists and every line was read. A missing file or any
    ''' exception leaves the result False, and a failure partway through keeps the entries gathered
    ''' up to that point.
    ''' </summary>
    Private Function TrainPC_Config_Laden(ByVal TrainPC_Config_Pfad As String) As Boolean
        Dim intI As Integer = 0
        Dim strFeedback As String
        Dim strSysKeyRead As String = ""
        Dim strPSKeyRead As String = ""
        Dim blnKeyGefunden As Boolean
        Dim AuthKey As String = ""
        Dim strSlash As String = ""
        TrainPC_Config_Laden = False
        Try
            ' Each call starts from scratch, so keys from an earlier call do not stay in the
            ' arrays.
            ReDim strPSKeys(0)
            ReDim strSysKeys(0)
            ReDim blnNoDistinct_USB_ID(0)
            ReDim bytUpdateStart(0)
            ReDim shtCheckFrequency(0)
            ' With registry keys present, the first registry pair is entered twice, once with the
            ' USB flag True and once False, so intAnzahlKeys becomes 2 before the file is read.
            If intAnzahlRegistryKeys > 0 Then
                ReDim Preserve strPSKeys(1)
                ReDim Preserve strSysKeys(1)
                ReDim Preserve blnNoDistinct_USB_ID(1)
                strSysKeys(intI) = Trim(strRegistrySysKeys(0))
                strPSKeys(intI) = Trim(strRegistryPSKeys(0))
                blnNoDistinct_USB_ID(intI) = True
                intI = intI + 1
                strSysKeys(intI) = Trim(strRegistrySysKeys(0))
                strPSKeys(intI) = Trim(strRegistryPSKeys(0))
                blnNoDistinct_USB_ID(intI) = False
                intI = intI + 1
                intAnzahlKeys = intAnzahlKeys
            Else
            End If
            intAnzahlKeys = intI

            ' A path such as "C:\Data" gets a backslash added, giving "C:\Data\ZPCKey.cfg", while
            ' "C:\Data\" is used unchanged.
            If Not Microsoft.VisualBasic.Right(TrainPC_Config_Pfad, 1) = "\" Then strSlash = "\"
            strFeedbackText = " TrainPC_Config_Laden: " & TrainPC_Config_Pfad & strSlash & "ZPCKey.cfg"
            If blnVerbooseMode Then MsgBox(strFeedbackText, MsgBoxStyle.MsgBoxSetForeground)
            If blnLogFileMode Then LogFile_Speichern(SysUserSessionID & stwTestStopWatch.ElapsedMilliseconds.ToString("00000") & strFeedbackText)

            Dim FI As FileInfo = New FileInfo(TrainPC_Config_Pfad & strSlash & "ZPCKey.cfg")
            strFeedbackText = " Geprüfter Pfad: " & TrainPC_Config_Pfad & strSlash & "ZPCKey.cfg" & vbCrLf & "File.Exists: " & FI.Exists
            If blnVerbooseMode Then MsgBox(strFeedbackText, MsgBoxStyle.MsgBoxSetForeground)
            If blnLogFileMode Then LogFile_Speichern(SysUserSessionID & stwTestStopWatch.ElapsedMilliseconds.ToString("00000") & strFeedbackText)

            If FI.Exists Then
                Dim bnrSavePath As New StreamReader(TrainPC_Config_Pfad & strSlash & "ZPCKey.cfg")
                ' The body runs before EndOfStream is checked, so even an empty file goes through
                ' the body once.
                Do
                    strFeedback = bnrSavePath.ReadLine
                    ' Each line is padded or cut to 82 characters, so the Mid calls below never
                    ' run past its end. In a line written by TrainPC_Config_Speichern, columns
                    ' 1–18 hold the system key, 19–59 the product key, 60–64 the U/D flag, 65–71
                    ' the update start and 72–81 the check frequency.
                    strFeedback = Microsoft.VisualBasic.Left(strFeedback & Space(82), 82)

                    strFeedbackText = " " & strFeedback & vbCrLf & "Len: " & Len(strFeedback)
                    If blnVerbooseMode Then MsgBox(strFeedbackText, MsgBoxStyle.MsgBoxSetForeground)
                    If blnLogFileMode Then LogFile_Speichern(SysUserSessionID & stwTestStopWatch.ElapsedMilliseconds.ToString("00000") & strFeedbackText)


                    strSysKeyRead = Trim(Microsoft.VisualBasic.Left(strFeedback, 18))
                    strPSKeyRead = Trim(Mid(strFeedback, 19, 41))
                    blnKeyGefunden = False
                    ' An entry counts as a duplicate only when both the system key and the product
                    ' key match an entry already stored, including the entries taken from the
                    ' registry.
                    For intI = 0 To intAnzahlKeys - 1
                        If strPSKeyRead = strPSKeys(intI) And strSysKeyRead = strSysKeys(intI) Then
                            blnKeyGefunden = True
                        End If
                    Next

                    ' ReDim Preserve to index intAnzahlKeys adds exactly one slot. The new entry
                    ' goes into that slot and the count then moves up by one.
                    If Not blnKeyGefunden Then
                        ReDim Preserve strPSKeys(intAnzahlKeys)
                        ReDim Preserve strSysKeys(intAnzahlKeys)
                        ReDim Preserve blnNoDistinct_USB_ID(intAnzahlKeys)
                        ReDim Preserve bytUpdateStart(intAnzahlKeys)
                        ReDim Preserve shtCheckFrequency(intAnzahlKeys)

                        strSysKeys(intAnzahlKeys) = Trim(Microsoft.VisualBasic.Left(strFeedback, 18))
                        strPSKeys(intAnzahlKeys) = Trim(Mid(strFeedback, 19, 41))

                        ' The flag is set only for a "U" in columns 60–64. Anything else, such as
                        ' "D", leaves the new slot at the Boolean default False.
                        AuthKey = Trim(Mid(strFeedback, 60, 5))
                        If AuthKey = "U" Then
                            blnNoDistinct_USB_ID(intAnzahlKeys) = True
                        Else
                        End If
                        ' A non-numeric field gives 1. A numeric value outside 0–255, such as 300,
                        ' makes CByte throw, which ends the read and leaves the result False.
                        AuthKey = Trim(Mid(strFeedback, 65, 7))
                        If IsNumeric(AuthKey) Then
                            bytUpdateStart(intAnzahlKeys) = CByte(AuthKey)
                        Else
                            bytUpdateStart(intAnzahlKeys) = 1
                        End If

                        ' When the check-frequency field is not numeric, the loader uses 3. The
                        ' save routine uses 28 in the same case.
                        AuthKey = Trim(Mid(strFeedback, 72, 9))
                        If IsNumeric(AuthKey) Then
                            shtCheckFrequency(intAnzahlKeys) = CShort(AuthKey)
                        Else
                            shtCheckFrequency(intAnzahlKeys) = 3
                        End If

                        intAnzahlKeys += 1

                    End If

                Loop Until bnrSavePath.EndOfStream

                bnrSavePath.Close()
                TrainPC_Config_Laden = True
            Else
            End If

            strFeedbackText = " TrainPC_Config_Laden: korrekt beendet"
            If blnVerbooseMode Then MsgBox(strFeedbackText, MsgBoxStyle.MsgBoxSetForeground)
            If blnLogFileMode Then LogFile_Speichern(SysUserSessionID & stwTestStopWatch.ElapsedMilliseconds.ToString("00000") & strFeedbackText)
        Catch ex As Exception

        End Try

    End Function

    ''' <summary>
    ''' The caller must pass an index from 0 to intAnzahlKeys − 1. There is no Try block here, so an
    ''' index out of range throws to the caller. Only the even slots of strTestProdSysKey are
    ''' written.
    ''' </summary>
    Private Function TrainPC_KeyListeEintrag_pruefen_und_bei_Match_uebertragen(ByVal KeyListenEintragNr As Integer) As Boolean
        TrainPC_KeyListeEintrag_pruefen_und_bei_Match_uebertragen = False

        If lblSystemKey.Text = strSysKeys(KeyListenEintragNr) Then
            ' Five-character blocks are taken at positions 1, 9, 17 and 25, plus the last five
            ' characters. For a 37-character key this means blocks at 1, 9, 17, 25 and 33, each 8
            ' apart, with a 3-character gap between blocks.
            strTestProdSysKey(0) = Microsoft.VisualBasic.Left(strPSKeys(KeyListenEintragNr), 5)
            strTestProdSysKey(2) = Mid(strPSKeys(KeyListenEintragNr), 9, 5)
            strTestProdSysKey(4) = Mid(strPSKeys(KeyListenEintragNr), 17, 5)
            strTestProdSysKey(6) = Mid(strPSKeys(KeyListenEintragNr), 25, 5)
            strTestProdSysKey(8) = Microsoft.VisualBasic.Right(strPSKeys(KeyListenEintragNr), 5)
            TrainPC_KeyListeEintrag_pruefen_und_bei_Match_uebertragen = True
        End If

    End Function

    ''' <summary>
    ''' Writes the current system key and product key to the registry and to ZPCKey.cfg, and keeps
    ''' the other entries already in the file. Returns True only after the file was written and
    ''' closed.
    ''' </summary>
    Private Function TrainPC_Config_Speichern(ByVal TrainPC_Config_Pfad As String) As Boolean
        Dim blnSystemKeyEingetragen As Boolean
        Dim intI As Integer = 0
        Dim intX As Integer = 0
        Dim strFeedback As String
        Dim strFeedbackExtension As String
        Dim strConfigPSKeys() As String = {""}
        Dim strConfigKeyLine() As String = {""}
        Dim blnConfigUSBID() As Boolean = {False}
        Dim bytConfigUpdateStart() As Byte = {1}
        Dim shtConfigCheckFrequency() As Short = {28}
        Dim shtConfigReserve() As Short = {0}
        Dim intY As Integer
        Dim blnGleichesKeyGefunden As Boolean
        Dim strKeyInhalt As String = ""
        TrainPC_Config_Speichern = False
        Try
            ' When blnVollversion is not True, nothing is written and the result stays False.
            If blnVollversion = True Then
                'Registry-Eintrag
                My.Computer.Registry.CurrentUser.CreateSubKey("Software\Z-Neuro-Tools\Z-Divide")
                ' The product key is stored as the elements of strProductSystemKey joined with
                ' single spaces. The file rows below use the same joined form.
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Z-Neuro-Tools\Z-Divide", "SystemKey", Trim(lblSystemKey.Text))
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Z-Neuro-Tools\Z-Divide", "ProductKey", Join(strProductSystemKey, " "))

                'DateiEintrag
                If Not Microsoft.VisualBasic.Right(TrainPC_Config_Pfad, 1) = "\" Then strKeyInhalt = "\"


                Dim dirRegistrySettings As DirectoryInfo
                Dim bnrSysSettings As StreamWriter

                ' The existing file is read into local arrays first, so the entries it already
                ' holds can be written back after it is overwritten.
                If New FileInfo(TrainPC_Config_Pfad & strKeyInhalt & "ZPCKey.cfg").Exists Then
                    'Rückschreiben Datei-Eintrag
                    Dim myStreamReader As New StreamReader(TrainPC_Config_Pfad & strKeyInhalt & "ZPCKey.cfg")
                    Do While myStreamReader.EndOfStream = False
                        strFeedback = myStreamReader.ReadLine
                        If blnVerbooseMode Then MsgBox("Zeile / intI: " & intI & "; Einlesen ZPCKey.cfg-Datei - ReadLine: " & strFeedback)
                        strFeedback = Microsoft.VisualBasic.Left(strFeedback & Space(82), 82)

                        ' Because intI does not move after a duplicate line, the next line is read
                        ' into that same slot and replaces it.
                        ReDim Preserve strConfigKeyLine(intI)
                        ReDim Preserve strConfigPSKeys(intI)
                        ReDim Preserve blnConfigUSBID(intI)
                        ReDim Preserve bytConfigUpdateStart(intI)
                        ReDim Preserve shtConfigCheckFrequency(intI)

                        'SystemKey
                        strConfigPSKeys(intI) = Trim(Microsoft.VisualBasic.Left(strFeedback, 19))
                        ' The first 19 columns (the system-key field plus the first separator
                        ' column) go into strConfigPSKeys. Columns 19–59, the product-key field,
                        ' go into strConfigKeyLine.
                        strConfigKeyLine(intI) = Trim(Mid(strFeedback, 19, 41))

                        'NoDistinctUSB-ID
                        strFeedbackExtension = Trim(Mid(strFeedback, 60, 5))
                        If strFeedbackExtension = "U" Then
                            blnConfigUSBID(intI) = True
                        End If

                        strFeedbackExtension = Trim(Mid(strFeedback, 65, 7))
                        If IsNumeric(strFeedbackExtension) Then
                            bytConfigUpdateStart(intI) = CByte(strFeedbackExtension)
                        Else
                            bytConfigUpdateStart(intI) = 1
                        End If

                        strFeedbackExtension = Trim(Mid(strFeedback, 72, 9))
                        If IsNumeric(strFeedbackExtension) Then
                            shtConfigCheckFrequency(intI) = CShort(strFeedbackExtension)
                        Else
                            shtConfigCheckFrequency(intI) = 28
                        End If

                        ' intX holds the number of distinct entries so far, so the new row is
                        ' checked against every entry kept before it.
                        For intY = 0 To intX - 1
                            If strConfigKeyLine(intY) = strConfigKeyLine(intI) And strConfigPSKeys(intY) = strConfigPSKeys(intI) Then
                                blnGleichesKeyGefunden = True
                            End If
                        Next

                        ' Only a new pair moves intI forward. At the end of the loop intX is the
                        ' number of distinct rows.
                        If Not blnGleichesKeyGefunden Then
                            intI += 1
                            intX = intI
                        End If
                        blnGleichesKeyGefunden = False
                    Loop
                    myStreamReader.Close()
                End If

                dirRegistrySettings = New DirectoryInfo(TrainPC_Config_Pfad)
                If Not dirRegistrySettings.Exists Then
                    dirRegistrySettings.CreateSubdirectory(TrainPC_Config_Pfad)
                End If

                ' False opens the file for overwriting rather than appending. The whole list is
                ' written again from the local arrays.
                bnrSysSettings = New StreamWriter(TrainPC_Config_Pfad & strKeyInhalt & "ZPCKey.cfg", False)
                If blnVerbooseMode Then MsgBox("TrainPC_Config_Pfad: " & TrainPC_Config_Pfad & strKeyInhalt & "ZPCKey.cfg")

                For intI = 0 To intX - 1
                    ' A row whose system key matches this machine keeps its stored USB flag. Its
                    ' product key, update start and check frequency come from the current values
                    ' instead of from the file.
                    If Trim(strConfigPSKeys(intI)) = Trim(lblSystemKey.Text) Then
                        strFeedbackExtension = Space(16) & Trim(lblSystemKey.Text)
                        ' Right-aligning in a 16-wide field and adding two spaces makes an
                        ' 18-character block. A key longer than 16 characters keeps only its last
                        ' 16.
                        strFeedback = Microsoft.VisualBasic.Right(strFeedbackExtension, 16) & "  "
                        strFeedbackExtension = Space(39) & Trim(Join(strProductSystemKey, " "))
                        strFeedback &= Microsoft.VisualBasic.Right(strFeedbackExtension, 39) & "  "
                        If blnConfigUSBID(intI) Then
                            strFeedback &= "  U  "
                        Else
                            strFeedback &= "  D  "
                        End If
                        ' Right(…, 5) plus two spaces fills columns 65–71. For example, an
                        ' UpdateStart of 2 becomes "    2  ".
                        strFeedbackExtension = "       " & UpdateStart.ToString
                        strFeedback &= Microsoft.VisualBasic.Right(strFeedbackExtension, 5) & "  "
                        strFeedbackExtension = "          " & UpdateCheckFrequency.ToString
                        strFeedback &= Microsoft.VisualBasic.Right(strFeedbackExtension, 8) & "  "

                        If blnVerbooseMode Then MsgBox("Zeile / intI: " & intI & "; Liste erstellen - Eintrag passt zum System: " & strFeedback)
                        blnSystemKeyEingetragen = True
                    Else
                        ' Other systems' rows are written back with their stored values, in the
                        ' same column layout.
                        strFeedbackExtension = Space(16) & strConfigPSKeys(intI)
                        strFeedback = Microsoft.VisualBasic.Right(strFeedbackExtension, 16) & "  "
                        strFeedbackExtension = Space(39) & Trim(strConfigKeyLine(intI))
                        strFeedback &= Microsoft.VisualBasic.Right(strFeedbackExtension, 39) & "  "

                        If blnConfigUSBID(intI) Then
                            strFeedback &= "  U  "
                        Else
                            strFeedback &= "  D  "
                        End If
                        strFeedbackExtension = "       " & bytConfigUpdateStart(intI).ToString
                        strFeedback &= Microsoft.VisualBasic.Right(strFeedbackExtension, 5) & "  "
                        strFeedbackExtension = "          " & shtConfigCheckFrequency(intI).ToString
                        strFeedback &= Microsoft.VisualBasic.Right(strFeedbackExtension, 8) & "  "

                        If blnVerbooseMode Then MsgBox("intI: " & intI & "; Liste erstellen - Eintrag Eintrag passt nicht zum System: " & strFeedback)
                    End If

                    bnrSysSettings.WriteLine(strFeedback)
                Next

                ' If no row matched this system, one new row is added at the end with the D flag
                ' and the current update values.
                If Not blnSystemKeyEingetragen Then
                    strFeedbackExtension = Space(16) & lblSystemKey.Text
                    strFeedback = Microsoft.VisualBasic.Right(strFeedbackExtension, 16) & "  "
                    strFeedbackExtension = Space(39) & Trim(Join(strProductSystemKey, " "))
                    strFeedback &= Microsoft.VisualBasic.Right(strFeedbackExtension, 39) & "  "
                    strFeedback &= "  D  "
                    strFeedbackExtension = "       " & UpdateStart.ToString
                    strFeedback &= Microsoft.VisualBasic.Right(strFeedbackExtension, 5) & "  "
                    strFeedbackExtension = "          " & UpdateCheckFrequency.ToString
                    strFeedback &= Microsoft.VisualBasic.Right(strFeedbackExtension, 8) & "  "
                    blnSystemKeyEingetragen = True
                    bnrSysSettings.WriteLine(strFeedback)
                End If


                bnrSysSettings.Close()

                TrainPC_Config_Speichern = True

            End If

        Catch ex As Exception
            ' Any failure in the registry or file steps ends up here. The user is told the key
            ' could not be saved, and the function returns False.
            intI = MsgBox("Der Produkt-System-Schlüssel kann nicht gespeichert werden. Vermutlich wird das Programm aus einem Ordner heraus betrieben, für den kein Schreibzugriff besteht (Schreibschutz auf CD-ROM, fehlende Zugriffsrechte, ...). " & vbCrLf & "Kopieren sie das Programm in einen Ordner, für den Schreibrechte bestehen und versuchen sie es erneut." & vbCrLf & "Bestehen weiterhin Probleme wenden sie sich bitte an den Computeradministrator oder den Software-Hersteller.", MsgBoxStyle.Critical, "Speichern nicht möglich")
        End Try

    End Function

    ''' <summary>
    ''' Reads the user records from Users.lst into the uoa* arrays, fills cboUsername in the same
    ''' order and selects the user with the latest past training.
    ''' </summary>
    Private Sub NamenOptionenDatei_Laden()
        Dim intI As Integer
        Dim intIndexLetztesTraining As Integer = 0
        Dim shtLetztesTrainingIDLastDone As Long
        Dim strFilePath As FileStream = Nothing
        Try

            ' If the file is missing, the constructor throws. The exception is caught below, and
            ' the arrays and the combo box stay as they were.
            strFilePath = New FileStream(strMainSavePath & "Users.lst", FileMode.Open)
            Dim bnrSavePath As New BinaryReader(strFilePath)
            Dim shtTrainingsAnzahl As Int16

            'Lesen von Datarecord-Anzahl aus Datei
            shtTrainingsAnzahl = bnrSavePath.ReadInt16()
            ' Every array is sized to the maximum number of users, and intAnzahlDatensätze is
            ' changed to the number of records actually read after the loop.
            intAnzahlDatensätze = intUserMaximalMenge
            ReDim uoaUsername(0 To intAnzahlDatensätze - 1)
            ReDim uoaLetztesTraining(0 To intAnzahlDatensätze - 1)
            ReDim uoaTrainingsdauer(0 To intAnzahlDatensätze - 1)
            ReDim uoaAufgabeLinksUnten(0 To intAnzahlDatensätze - 1)
            ReDim uoaAufgabeMitteUnten(0 To intAnzahlDatensätze - 1)
            ReDim uoaAufgabeRechtsUnten(0 To intAnzahlDatensätze - 1)
            ReDim uoaTonTraining(0 To intAnzahlDatensätze - 1)
            ReDim uoaReizTakt(0 To intAnzahlDatensätze - 1)
            ReDim uoaAdaptivität(0 To intAnzahlDatensätze - 1)
            ReDim uoaReaktionszeitenAnzeigen(0 To intAnzahlDatensätze - 1)
            ReDim uoaVisuellesFeedback(0 To intAnzahlDatensätze - 1)
            ReDim uoaAblenkerRechts(0 To intAnzahlDatensätze - 1)
            ReDim uoaAblenkerLinks(0 To intAnzahlDatensätze - 1)
            ReDim uoaAblenkerObenUnten(0 To intAnzahlDatensätze - 1)
            ReDim uoaAblenkerRichtung(0 To intAnzahlDatensätze - 1)
            ReDim uoaZeitAnzeige(0 To intAnzahlDatensätze - 1)
            ReDim uoaAnzeigeMinimumWidth(0 To intAnzahlDatensätze - 1)
            ReDim uoaAnzeigeMinimumHeigth(0 To intAnzahlDatensätze - 1)
            ReDim uoaWkeitTyp(0 To intAnzahlDatensätze - 1)
            ReDim uoaWkeitKreis(0 To intAnzahlDatensätze - 1)
            ReDim uoaWkeitZeichen(0 To intAnzahlDatensätze - 1)
            ReDim uoaWkeitSkala(0 To intAnzahlDatensätze - 1)
            ReDim uoaWkeitTon(0 To intAnzahlDatensätze - 1)

            ' Starting at −1 lets the loop add one before each record, so the record index and the
            ' combo box item index stay the same.
            intI = -1
            cboUsername.Items.Clear()

            Do
                intI = intI + 1
                ' ReadString reads a length-prefixed string. The fields after it have a fixed size
                ' of 35 bytes per record.
                uoaUsername(intI) = bnrSavePath.ReadString
                cboUsername.Items.Add(Trim(uoaUsername(intI)))

                uoaLetztesTraining(intI) = bnrSavePath.ReadInt64
                ' Only timestamps earlier than now are considered. For example, with ticks A < B <
                ' now < C, record B is selected and the future value C is ignored.
                If uoaLetztesTraining(intI) < Now.Ticks And uoaLetztesTraining(intI) > shtLetztesTrainingIDLastDone Then
                    intIndexLetztesTraining = intI
                    shtLetztesTrainingIDLastDone = uoaLetztesTraining(intI)
                End If

                uoaTrainingsdauer(intI) = bnrSavePath.ReadByte
                uoaAufgabeLinksUnten(intI) = bnrSavePath.ReadByte
                ' Four bytes in a row are read into the same slot, so only the last one is kept.
                ' Still, all four reads move the stream forward, which keeps the later fields in
                ' line with the record layout.
                uoaAufgabeLinksUnten(intI) = bnrSavePath.ReadByte
                uoaAufgabeLinksUnten(intI) = bnrSavePath.ReadByte
                uoaAufgabeLinksUnten(intI) = bnrSavePath.ReadByte
                uoaAufgabeMitteUnten(intI) = bnrSavePath.ReadByte
                uoaAufgabeRechtsUnten(intI) = bnrSavePath.ReadByte
                uoaTonTraining(intI) = bnrSavePath.ReadByte

                uoaReizTakt(intI) = bnrSavePath.ReadInt16
                uoaAdaptivität(intI) = bnrSavePath.ReadByte

                uoaReaktionszeitenAnzeigen(intI) = bnrSavePath.ReadBoolean
                uoaVisuellesFeedback(intI) = bnrSavePath.ReadBoolean
                uoaAblenkerRechts(intI) = bnrSavePath.ReadByte
                uoaAblenkerLinks(intI) = bnrSavePath.ReadByte
                uoaAblenkerObenUnten(intI) = bnrSavePath.ReadByte
                uoaAblenkerRichtung(intI) = bnrSavePath.ReadByte

                uoaZeitAnzeige(intI) = bnrSavePath.ReadBoolean
                uoaAnzeigeMinimumWidth(intI) = bnrSavePath.ReadInt16
                uoaAnzeigeMinimumHeigth(intI) = bnrSavePath.ReadInt16
                uoaWkeitTyp(intI) = bnrSavePath.ReadByte
                uoaWkeitKreis(intI) = bnrSavePath.ReadByte
                uoaWkeitZeichen(intI) = bnrSavePath.ReadByte
                uoaWkeitSkala(intI) = bnrSavePath.ReadByte
                uoaWkeitTon(intI) = bnrSavePath.ReadByte

            Loop Until intI >= intUserMaximalMenge - 1 Or bnrSavePath.BaseStream.Position >= bnrSavePath.BaseStream.Length


            If intIndexLetztesTraining < 0 Then intIndexLetztesTraining = 0
            ' If no record has a positive past timestamp, the index stays 0 and the first user is
            ' selected.
            cboUsername.SelectedIndex = intIndexLetztesTraining
            If intI < 0 Then intI = 0
            ' intI is the index of the last record read, so adding one gives the number of records
            ' loaded.
            intAnzahlDatensätze = intI + 1

            bnrSavePath.Close()
            strFilePath.Close()


        Catch ex As Exception
        Finally
            ' The stream is also closed when a read throws partway through the file, for example
            ' when a record is cut short.
            If strFilePath IsNot Nothing Then strFilePath.Close()
        End Try


    End Sub

End Class
