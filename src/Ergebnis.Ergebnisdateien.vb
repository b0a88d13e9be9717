Partial Public Class Ergebnis
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Merges one result record into amtTrainingsdaten, which must stay sorted by the order the
    ''' record type's own comparison defines. BinarySearch relies on that order, and an unsorted
    ''' list gives undefined results.
    ''' </summary>
    Private Sub Trainingsdaten_Integrieren(ByVal ErgebnisDatensatz As mtTrainingsDaten)

        ' nach binärer Suche
        Dim intTrainingdatenIndex As Integer = amtTrainingsdaten.BinarySearch(ErgebnisDatensatz)

        ' An empty list goes straight to Add. BinarySearch would return -1 there, and Add gives
        ' the same result as inserting at index 0.
        If amtTrainingsdaten.Count > 0 Then
            ' A non-negative index means an equal record is already present. If several are equal,
            ' BinarySearch may return any one of them.
            If intTrainingdatenIndex > -1 Then
                ' Values already in the list take precedence. A field is filled from the new
                ' record only while it is still zero, so a later record never overwrites earlier
                ' data. If the new value is also zero, the field stays zero. The same rule applies
                ' to all seven slots of each group below.
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosLO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosLO = ErgebnisDatensatz.TrainAufgDateiPosLO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosMO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosMO = ErgebnisDatensatz.TrainAufgDateiPosMO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosRO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosRO = ErgebnisDatensatz.TrainAufgDateiPosRO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosLU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosLU = ErgebnisDatensatz.TrainAufgDateiPosLU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosMU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosMU = ErgebnisDatensatz.TrainAufgDateiPosMU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosRU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosRU = ErgebnisDatensatz.TrainAufgDateiPosRU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosTon = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgDateiPosTon = ErgebnisDatensatz.TrainAufgDateiPosTon
                ' The type fields hold the file number, 1 to 4, that AlteErgebnisseLaden stores
                ' for a slot. Zero marks a slot that no merged record has filled yet.
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypLO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypLO = ErgebnisDatensatz.TrainAufgTypLO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypMO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypMO = ErgebnisDatensatz.TrainAufgTypMO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypRO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypRO = ErgebnisDatensatz.TrainAufgTypRO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypLU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypLU = ErgebnisDatensatz.TrainAufgTypLU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypMU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypMU = ErgebnisDatensatz.TrainAufgTypMU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypRU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypRU = ErgebnisDatensatz.TrainAufgTypRU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypTon = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgTypTon = ErgebnisDatensatz.TrainAufgTypTon
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_LO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_LO = ErgebnisDatensatz.TrainAufgMW_LO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_MO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_MO = ErgebnisDatensatz.TrainAufgMW_MO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_RO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_RO = ErgebnisDatensatz.TrainAufgMW_RO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_LU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_LU = ErgebnisDatensatz.TrainAufgMW_LU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_MU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_MU = ErgebnisDatensatz.TrainAufgMW_MU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_RU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_RU = ErgebnisDatensatz.TrainAufgMW_RU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_Ton = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMW_Ton = ErgebnisDatensatz.TrainAufgMW_Ton
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_LO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_LO = ErgebnisDatensatz.TrainAufgPkte_LO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_MO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_MO = ErgebnisDatensatz.TrainAufgPkte_MO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_RO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_RO = ErgebnisDatensatz.TrainAufgPkte_RO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_LU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_LU = ErgebnisDatensatz.TrainAufgPkte_LU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_MU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_MU = ErgebnisDatensatz.TrainAufgPkte_MU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_RU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_RU = ErgebnisDatensatz.TrainAufgPkte_RU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_Ton = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgPkte_Ton = ErgebnisDatensatz.TrainAufgPkte_Ton
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_LO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_LO = ErgebnisDatensatz.TrainAufgQual_LO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_MO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_MO = ErgebnisDatensatz.TrainAufgQual_MO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_RO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_RO = ErgebnisDatensatz.TrainAufgQual_RO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_LU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_LU = ErgebnisDatensatz.TrainAufgQual_LU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_MU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_MU = ErgebnisDatensatz.TrainAufgQual_MU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_RU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_RU = ErgebnisDatensatz.TrainAufgQual_RU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_Ton = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgQual_Ton = ErgebnisDatensatz.TrainAufgQual_Ton
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_LO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_LO = ErgebnisDatensatz.TrainAufgMax_LO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_MO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_MO = ErgebnisDatensatz.TrainAufgMax_MO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_RO = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_RO = ErgebnisDatensatz.TrainAufgMax_RO
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_LU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_LU = ErgebnisDatensatz.TrainAufgMax_LU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_MU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_MU = ErgebnisDatensatz.TrainAufgMax_MU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_RU = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_RU = ErgebnisDatensatz.TrainAufgMax_RU
                If amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_Ton = 0 Then amtTrainingsdaten.Item(intTrainingdatenIndex).TrainAufgMax_Ton = ErgebnisDatensatz.TrainAufgMax_Ton
                ' Only the merge path records the index. After an insert or an append,
                ' lngTrainingsDatumIndex keeps its previous value.
                lngTrainingsDatumIndex = intTrainingdatenIndex
            Else
                ' A negative result is the bitwise complement of the insertion point, so
                ' Abs(index) equals the insertion point plus one. For example, with Count = 3 and
                ' a record that belongs before index 1, the result is -2; Abs gives 2, 3 >= 2
                ' holds, and the record is inserted at 1. A record that belongs after the last
                ' element gives -4; Abs gives 4, which exceeds 3, so the record is appended.
                If amtTrainingsdaten.Count >= Math.Abs(intTrainingdatenIndex) Then
                    ' -index - 1 undoes the complement to get the insertion point, which keeps the
                    ' list sorted.
                    amtTrainingsdaten.Insert(intTrainingdatenIndex * (-1) - 1, ErgebnisDatensatz)
                Else
                    ' The insertion point equals Count here, so appending places the record after
                    ' all smaller ones.
                    amtTrainingsdaten.Add(ErgebnisDatensatz)
                End If
            End If
        Else
            amtTrainingsdaten.Add(ErgebnisDatensatz)
        End If

    End Sub

    ''' <summary>
    ''' Appends a record per trained task to the task's file in the user folder (circle.bin,
    ''' string.bin, scale.bin, tone.bin), from what TextErgebnisseAnzeigen computed. A new file
    ''' starts with SpeicherVersion. Nothing is saved after an aborted training or without a
    ''' writable folder.
    ''' </summary>
    Private Sub Ergebnisse_Speichern()
        ' Or evaluates both flags. If either one is set, nothing is written and not even the
        ' folder is created.
        If blnNichtSpeichern Or Hauptformular.blnNichtSpeichern Then Exit Sub

        ' Index 0 holds the folder. CreateDirectory does nothing when the folder already exists,
        ' and it must run before any file in it is opened for appending.
        IO.Directory.CreateDirectory(astrDateiFullName(0))
        ' Each trained task is written separately with the same datStartzeit, so one training of
        ' three tasks adds one record to each of three files. The first argument picks the file,
        ' and the letter is matched against the screen positions.
        If KreisTraining Then Ergebnis_Anhängen(1, "k"c, KreisAnzahl, KreisR, KreisF, KreisA, KreisTempoMW, KreisMW, KreisPunkte, shtKreisRTFeld)
        If ZeichenTraining Then Ergebnis_Anhängen(2, "z"c, ZeichenAnzahl, ZeichenR, ZeichenF, ZeichenA, ZeichenTempoMW, ZeichenMW, ZeichenPunkte, shtZeichenRTFeld)
        If SkalaTraining Then Ergebnis_Anhängen(3, "t"c, SkalaAnzahl, SkalaR, SkalaF, SkalaA, SkalaTempoMW, SkalaMW, SkalaPunkte, shtSkalaRTFeld)
        ' The tone task passes a space as its letter, so it keeps the default slot 7 unless a
        ' position holds a space.
        If TonTraining Then Ergebnis_Anhängen(4, " "c, TonAnzahl, TonR, TonF, TonA, TonTempoMW, TonMW, TonPunkte, shtTonRTFeld)
    End Sub

    ''' <summary>
    ''' One record: Int64 start, Int32 duration (ms), Byte slot (4 to 6 by the task's letter in
    ''' AufgabeLinks, Mitte, Rechts, 7 Ton), Byte adaptivity, Int16 mean interval, Int32 stimuli,
    ''' correct, errors, omissions, Int16 mean correct time, Single points, Single quality (0 to 1),
    ''' Int16 longest correct time, Int32 n and n Int16 entries.
    ''' </summary>
    Private Sub Ergebnis_Anhängen(ByVal Aufgabe As Integer, ByVal Buchstabe As Char, ByVal Anzahl As Integer, ByVal R As Integer, ByVal F As Integer, ByVal A As Integer,
                                  ByVal TempoMW As Double, ByVal MW As Double, ByVal Punkte As Double, ByVal RTFeld() As Short)
        ' Slot 7 is the default. The three checks run in order, so if the letter matches more than
        ' one position, the last match wins.
        Dim bytSlot As Byte = 7
        If ZDivideMain.AufgabeLinks = Buchstabe Then bytSlot = 4
        If ZDivideMain.AufgabeMitte = Buchstabe Then bytSlot = 5
        If ZDivideMain.AufgabeRechts = Buchstabe Then bytSlot = 6
        ' A missing list is treated as empty, so the Length checks below work and the record ends
        ' with n = 0.
        If RTFeld Is Nothing Then RTFeld = New Short() {}

        ' This is checked before opening because FileMode.Append creates the file, after which it
        ' always exists.
        Dim blnNeueDatei As Boolean = Not IO.File.Exists(astrDateiFullName(Aufgabe))
        Using bnwDatei As New IO.BinaryWriter(New IO.FileStream(astrDateiFullName(Aufgabe), IO.FileMode.Append))
            If blnNeueDatei Then bnwDatei.Write(ZDivideMain.SpeicherVersion)
            ' The field order must match the reads in AlteErgebnisseLaden and TrainingAnzeigen,
            ' which step through fixed sizes: 8, 4, 1, 1, 2, then four times 4, then 2, 4, 4, 2
            ' and 4 bytes. That is 48 bytes before the entries, followed by 2 bytes per entry.
            bnwDatei.Write(datStartzeit.Ticks)
            bnwDatei.Write(TrainingszeitspanneInMS)
            bnwDatei.Write(bytSlot)
            bnwDatei.Write(ZDivideMain.Adaptivität)
            ' CShort rounds to the nearest whole number, with halves going to even, so a mean of
            ' 812.5 ms is stored as 812.
            bnwDatei.Write(CShort(TempoMW))
            bnwDatei.Write(Anzahl)
            bnwDatei.Write(R)
            bnwDatei.Write(F)
            bnwDatei.Write(A)
            bnwDatei.Write(CShort(MW))
            bnwDatei.Write(CSng(Punkte))
            ' Quality is the share of correct responses among all responses: R = 35, F = 3, A = 2
            ' gives 35 / 40 = 0.875. With no responses at all, 0 is written instead of the NaN
            ' that 0 / 0 would give.
            bnwDatei.Write(If(R + F + A > 0, CSng(R / (R + F + A)), 0.0F))
            ' Negative entries are errors (see EinzelPunkteBilden), so the maximum is clamped at 0
            ' and a list of only errors stores 0. Max on an empty array throws, hence the Length
            ' check.
            bnwDatei.Write(If(RTFeld.Length > 0, Math.Max(RTFeld.Max(), 0S), 0S))
            ' The count comes before the entries so that a reader can skip all of them with one
            ' seek of 2 × n bytes.
            bnwDatei.Write(RTFeld.Length)
            For Each shtRT As Short In RTFeld
                bnwDatei.Write(shtRT)
            Next
        End Using
    End Sub

    ''' <summary>
    ''' Worker thread: reads every record of the user's result files into amtTrainingsdaten, the
    ''' tasks of one training merged into one entry, then prepares the long-term chart. A cut-off
    ''' record ends its file.
    ''' </summary>
    Private Sub AlteErgebnisseLaden()
        ' lngGesamt is the combined size of all four files and lngGelesen the size of the files
        ' already finished. Together they give the progress percentage.
        Dim lngGesamt, lngGelesen As Long
        Dim intAufgabe As Integer

        For intAufgabe = 1 To 4
            If IO.File.Exists(astrDateiFullName(intAufgabe)) Then lngGesamt += New IO.FileInfo(astrDateiFullName(intAufgabe)).Length
        Next

        For intAufgabe = 1 To 4
            If Not IO.File.Exists(astrDateiFullName(intAufgabe)) Then Continue For
            Using bnrDatei As New IO.BinaryReader(IO.File.OpenRead(astrDateiFullName(intAufgabe)))
                Dim stmDatei As IO.Stream = bnrDatei.BaseStream
                Try
                    ' The leading version is read as two bytes and not checked. Because of this,
                    ' every record position taken below is at least 2, and TrainingAnzeigen relies
                    ' on 0 meaning an empty slot.
                    bnrDatei.ReadInt16()
                    Do While stmDatei.Position < stmDatei.Length
                        ' The start offset of the record is kept so that TrainingAnzeigen can
                        ' reopen the file and read this record again.
                        Dim intPos As Integer = CInt(stmDatei.Position)
                        Dim lngZeitpunkt As Long = bnrDatei.ReadInt64()
                        Dim intDauer As Integer = bnrDatei.ReadInt32()
                        Dim bytSlot As Byte = bnrDatei.ReadByte()
                        ' This skips adaptivity (1), mean interval (2) and the four Int32 counts
                        ' (16). Only the fields the list needs are read here.
                        stmDatei.Seek(1 + 2 + 16, IO.SeekOrigin.Current)
                        Dim shtMW As Short = bnrDatei.ReadInt16()
                        Dim sngPunkte As Single = bnrDatei.ReadSingle()
                        Dim sngQualität As Single = bnrDatei.ReadSingle()
                        Dim shtMax As Short = bnrDatei.ReadInt16()
                        Dim intAnzahl As Integer = bnrDatei.ReadInt32()
                        ' A negative count, or fewer bytes left than n entries need, means a
                        ' cut-off record, so reading of this file stops while the records before
                        ' it stay. For example, n = 100 needs 200 bytes; with 150 left, the loop
                        ' ends.
                        If intAnzahl < 0 Or stmDatei.Length - stmDatei.Position < 2L * intAnzahl Then Exit Do
                        ' The entries are skipped here; they are read again only when a training
                        ' is shown.
                        stmDatei.Seek(2L * intAnzahl, IO.SeekOrigin.Current)

                        ' The arrays have 8 elements so that indices 1 to 7 equal the slot
                        ' numbers. Each record fills only its own slot and leaves the other six at
                        ' zero, which lets Trainingsdaten_Integrieren fill them from other records
                        ' it treats as equal.
                        Dim bytTyp(7) As Byte
                        Dim shtWert(7), shtMaximum(7) As Short
                        Dim intDateiPos(7) As Integer
                        Dim sngPkte(7), sngQual(7) As Single
                        ' A slot outside 1 to 7 drops this record. The stream already stands after
                        ' it, so the next record is read normally, but no progress is reported for
                        ' the dropped one.
                        If bytSlot < 1 Or bytSlot > 7 Then Continue Do
                        ' The file number, 1 to 4, becomes the type of the slot; TrainingAnzeigen
                        ' uses it to pick the file to reopen.
                        bytTyp(bytSlot) = intAufgabe
                        intDateiPos(bytSlot) = intPos
                        shtWert(bytSlot) = shtMW
                        sngPkte(bytSlot) = sngPunkte
                        sngQual(bytSlot) = sngQualität
                        shtMaximum(bytSlot) = shtMax
                        Trainingsdaten_Integrieren(New mtTrainingsDaten(lngZeitpunkt, intDauer,
                            bytTyp(1), bytTyp(2), bytTyp(3), bytTyp(4), bytTyp(5), bytTyp(6), bytTyp(7),
                            intDateiPos(1), intDateiPos(2), intDateiPos(3), intDateiPos(4), intDateiPos(5), intDateiPos(6), intDateiPos(7),
                            shtWert(1), shtWert(2), shtWert(3), shtWert(4), shtWert(5), shtWert(6), shtWert(7),
                            sngPkte(1), sngPkte(2), sngPkte(3), sngPkte(4), sngPkte(5), sngPkte(6), sngPkte(7),
                            sngQual(1), sngQual(2), sngQual(3), sngQual(4), sngQual(5), sngQual(6), sngQual(7),
                            shtMaximum(1), shtMaximum(2), shtMaximum(3), shtMaximum(4), shtMaximum(5), shtMaximum(6), shtMaximum(7)))
                        ' Example: files of 1000 and 3000 bytes give a total of 4000. At position
                        ' 500 of the second file the value is 100 × (1000 + 500) / 4000 = 37.5,
                        ' which CInt rounds to 38. This line is reached only after a full record
                        ' has been read, so the total is not 0 here.
                        bgwBackgroundWorker.ReportProgress(CInt(100 * (lngGelesen + stmDatei.Position) / lngGesamt))
                    Loop
                Catch ex As IO.EndOfStreamException
                End Try
                ' An EndOfStreamException from any read in the middle of a record ends only this
                ' file. The whole file length is added wherever reading stopped, so progress for
                ' the next file starts from the right base.
                lngGelesen += stmDatei.Length
            End Using
        Next

        ' This runs only after all four files are merged, so it works on the complete list.
        LangzeitVerlaufEinlesen()
    End Sub

    ''' <summary>
    ''' Shows the newest training in the "Verlauf Einzeltrainings" tab and opens the navigation.
    ''' Without a training just done, the summary tabs show it too.
    ''' </summary>
    Private Sub LetztenDatensatzAnzeigen()
        ' With an empty list nothing is shown, and the navigation buttons keep their current
        ' state.
        If amtTrainingsdaten.Count = 0 Then Exit Sub

        ' Count - 1 is the last entry of the sorted list.
        TrainingAnzeigen(amtTrainingsdaten.Count - 1)
        For Each btnNavigation As Button In {btnErstesTraining, btnLetztesTraining, btnZurück, btnVor, btnBigStepMinus, btnBigStepPlus}
            btnNavigation.Enabled = True
        Next
        BenutzerKannDatensatzWechseln = True
        ' The summary tabs are filled here only when the form was opened without a training.
        If blnErgebnisAnzeigeOhneTraining Then TextErgebnisseAnzeigen()
    End Sub

    ''' <summary>
    ''' Shows training lngIndex of amtTrainingsdaten: each slot that has a record is read back from
    ''' its file into the slot arrays, then the boxes of the tab are filled.
    ''' </summary>
    Private Sub TrainingAnzeigen(ByVal lngIndex As Long)
        Dim mtDaten As mtTrainingsDaten = amtTrainingsdaten(lngIndex)
        ' Index 0 is empty so that slot numbers 1 to 7 index directly. The suffixes build control
        ' names; for example, "txtReize" & "LO" gives txtReizeLO.
        Dim strSlot() As String = {"", "LO", "MO", "RO", "LU", "MU", "RU", "Ton"}
        Dim bytTyp() As Byte = {0, mtDaten.TrainAufgTypLO, mtDaten.TrainAufgTypMO, mtDaten.TrainAufgTypRO, mtDaten.TrainAufgTypLU, mtDaten.TrainAufgTypMU, mtDaten.TrainAufgTypRU, mtDaten.TrainAufgTypTon}
        Dim intDateiPos() As Integer = {0, mtDaten.TrainAufgDateiPosLO, mtDaten.TrainAufgDateiPosMO, mtDaten.TrainAufgDateiPosRO, mtDaten.TrainAufgDateiPosLU, mtDaten.TrainAufgDateiPosMU, mtDaten.TrainAufgDateiPosRU, mtDaten.TrainAufgDateiPosTon}
        Dim intDauer As Integer = mtDaten.TrainingsDauer
        Dim shtMW(7) As Short
        Dim sngPunkte(7) As Single
        Dim intAufgaben, intSummeIntervall As Integer
        Dim dblSummeRT As Double

        ' The index is stored first because the paint handler and the navigation buttons read
        ' lngTrainingsDatumIndex.
        lngTrainingsDatumIndex = lngIndex
        lngTrainingsDatum = mtDaten.TrainingsZeitpunkt
        For intSlot As Integer = 1 To 7
            ' Every slot is cleared before reading, so a slot with no record in this training
            ' shows nothing left over from the training shown before.
            intReizeGesamt(intSlot) = 0
            intRichtige(intSlot) = 0
            intFehler(intSlot) = 0
            intAuslassungen(intSlot) = 0
            shtReizIntervall(intSlot) = 0
            sngPunkteProMinute(intSlot) = 0
            sngZieleProMinute(intSlot) = 0
            ' An empty array instead of Nothing lets EinzelPunkteBilden take the Length of every
            ' slot.
            shtTempRTFelderFeld(intSlot) = New Short() {}
            ' A record position is at least 2 and a type is at least 1, so 0 in either one marks
            ' an empty slot.
            If intDateiPos(intSlot) > 0 And bytTyp(intSlot) > 0 Then
                Using bnrDatei As New IO.BinaryReader(IO.File.OpenRead(astrDateiFullName(bytTyp(intSlot))))
                    ' This skips the start (8), the duration (4) and the slot (1) to reach the
                    ' adaptivity byte.
                    bnrDatei.BaseStream.Position = intDateiPos(intSlot) + 8 + 4 + 1
                    ' Each filled slot overwrites shtAdaptivität, so the value shown comes from
                    ' the last filled slot.
                    shtAdaptivität = bnrDatei.ReadByte()
                    shtReizIntervall(intSlot) = bnrDatei.ReadInt16()
                    intReizeGesamt(intSlot) = bnrDatei.ReadInt32()
                    intRichtige(intSlot) = bnrDatei.ReadInt32()
                    intFehler(intSlot) = bnrDatei.ReadInt32()
                    intAuslassungen(intSlot) = bnrDatei.ReadInt32()
                    shtMW(intSlot) = bnrDatei.ReadInt16()
                    sngPunkte(intSlot) = bnrDatei.ReadSingle()
                    ' This skips the quality (4) and the longest time (2), which are not shown
                    ' here.
                    bnrDatei.BaseStream.Seek(4 + 2, IO.SeekOrigin.Current)
                    ' The upper bound is n - 1, so n = 0 gives an empty array.
                    Dim shtEinträge(bnrDatei.ReadInt32() - 1) As Short
                    For i As Integer = 0 To shtEinträge.Length - 1
                        shtEinträge(i) = bnrDatei.ReadInt16()
                    Next
                    shtTempRTFelderFeld(intSlot) = shtEinträge
                End Using
                ' The rates are per minute of training: 45 points in 300000 ms give 45 × 60000 /
                ' 300000 = 9. Targets are correct responses plus omissions. A zero duration leaves
                ' both rates at 0.
                If intDauer > 0 Then
                    sngPunkteProMinute(intSlot) = sngPunkte(intSlot) * 60000 / intDauer
                    sngZieleProMinute(intSlot) = (intRichtige(intSlot) + intAuslassungen(intSlot)) * 60000 / intDauer
                End If
                intAufgaben += 1
                intSummeIntervall += shtReizIntervall(intSlot)
                ' Weighting each mean by its number of correct responses makes txtGesamtRT a mean
                ' over all correct responses. For example, 400 ms × 30 and 500 ms × 10 give 17000
                ' / 40 = 425.
                dblSummeRT += shtMW(intSlot) * intRichtige(intSlot)
            End If

            ' The tone slot has no type label. Every control looked up here must exist, because
            ' (0) on an empty Find result throws.
            If intSlot < 7 Then Me.Controls.Find("lbl" & strSlot(intSlot) & "Typ", True)(0).Text = strAufgabenName(bytTyp(intSlot))
            ' Only the position decides whether a slot's boxes are filled; an empty slot shows
            ' blank boxes.
            Dim blnDa As Boolean = intDateiPos(intSlot) > 0
            Me.Controls.Find("txtReize" & strSlot(intSlot), True)(0).Text = If(blnDa, CStr(intReizeGesamt(intSlot)), "")
            Me.Controls.Find("txtRichtige" & strSlot(intSlot), True)(0).Text = If(blnDa, CStr(intRichtige(intSlot)), "")
            Me.Controls.Find("txtF" & strSlot(intSlot), True)(0).Text = If(blnDa, CStr(intFehler(intSlot)), "")
            Me.Controls.Find("txtA" & strSlot(intSlot), True)(0).Text = If(blnDa, CStr(intAuslassungen(intSlot)), "")
            Me.Controls.Find("txtRT" & strSlot(intSlot), True)(0).Text = If(blnDa, CStr(shtMW(intSlot)), "")
            Me.Controls.Find("txtIntervall" & strSlot(intSlot), True)(0).Text = If(blnDa, CStr(shtReizIntervall(intSlot)), "")
        Next

        Dim datZeitpunkt As New Date(lngTrainingsDatum)
        txtTrainingsNr.Text = lngIndex + 1
        txtGesamtZahlTrainings.Text = amtTrainingsdaten.Count
        txtDatum.Text = datZeitpunkt.ToShortDateString
        txtStartzeit.Text = datZeitpunkt.ToLongTimeString
        ' 125000 ms gives Int(2.08) = 2 minutes with 5000 ms left over, which is 5 seconds
        ' formatted as 05, giving "2 Min 05 Sek".
        txtDauer.Text = Int(intDauer / 60000) & " Min " & Format(Int((intDauer Mod 60000) / 1000), "00") & " Sek"
        Dim intSummeRichtige As Integer = intRichtige.Sum()
        txtReizeGesamt.Text = intReizeGesamt.Sum()
        txtRichtigeReaktionen.Text = intSummeRichtige
        txtFehler.Text = intFehler.Sum()
        txtAuslassungen.Text = intAuslassungen.Sum()
        txtGesamtRT.Text = If(intSummeRichtige > 0, CStr(CInt(dblSummeRT / intSummeRichtige)), "-")
        ' This uses integer division: intervals of 1500, 1600 and 1650 give 4750 \ 3 = 1583.
        txtReizintervall.Text = If(intAufgaben > 0, CStr(intSummeIntervall \ intAufgaben), "-")
        txtZieleGesamt.Text = intSummeRichtige + intAuslassungen.Sum()
        txtZieleProMinute.Text = Format(sngZieleProMinute.Sum(), "0.00")
        txtGesamtPunkte.Text = Format(sngPunkte.Sum(), "0.00")
        ' Choose is 1-based, so 0 gives "keine", 1 gives "global" and 2 gives "spezifisch"; any
        ' other value gives Nothing.
        txtAdaptivität.Text = Choose(shtAdaptivität + 1, "keine", "global", "spezifisch")

        ' Only slots 4 to 7 are charted; slots 1 to 3 get no points.
        EinzelPunkteBilden(shtTempRTFelderFeld(4), ptsLU_RT, ptsLU_F, ptsLU_A)
        EinzelPunkteBilden(shtTempRTFelderFeld(5), ptsMU_RT, ptsMU_F, ptsMU_A)
        EinzelPunkteBilden(shtTempRTFelderFeld(6), ptsRU_RT, ptsRU_F, ptsRU_A)
        EinzelPunkteBilden(shtTempRTFelderFeld(7), ptsTon_RT, ptsTon_F, ptsTon_A)
        ' Invalidate only queues the repaint; picEinzelTraining_Paint then draws from the arrays
        ' just built.
        picEinzelTraining.Invalidate()
    End Sub

#Region " Einzeltraining und Navigation"
    ''' <summary>
    ''' Chart points of one slot's entries: entry k of n lies at X_Null + (k + 1) / n * 620; a
    ''' correct time at Y_Null - time / 20 (1 s = 50 px), an error as a small square just above the
    ''' axis, an omission just below.
    ''' </summary>
    Private Sub EinzelPunkteBilden(ByVal shtFeld() As Short, ByRef ptsRT() As PointF, ByRef ptsF() As RectangleF, ByRef ptsA() As RectangleF)
        Dim lstRT As New List(Of PointF), lstF As New List(Of RectangleF), lstA As New List(Of RectangleF)
        For k As Integer = 0 To shtFeld.Length - 1
            ' Using k + 1 puts the last entry at the right end of the 620 px axis. With 4 entries,
            ' they lie at 155, 310, 465 and 620 px from X_Null.
            Dim sngX As Single = X_Null + CSng((k + 1) / shtFeld.Length * 620)
            ' Positive values are correct times, negative ones are errors, and zero is an
            ' omission. A time of 500 ms is drawn 500 / 20 = 25 px above the axis.
            If shtFeld(k) > 0 Then
                lstRT.Add(New PointF(sngX, Y_Null - shtFeld(k) / 20.0F))
            ElseIf shtFeld(k) < 0 Then
                ' The 4 × 4 squares are centred on sngX. An error spans Y_Null - 7 to Y_Null - 3,
                ' and an omission spans Y_Null + 3 to Y_Null + 7.
                lstF.Add(New RectangleF(sngX - 2, Y_Null - 7, 4, 4))
            Else
                lstA.Add(New RectangleF(sngX - 2, Y_Null + 3, 4, 4))
            End If
        Next
        ' The ByRef arrays are replaced, not added to; an empty input gives three empty arrays.
        ptsRT = lstRT.ToArray()
        ptsF = lstF.ToArray()
        ptsA = lstA.ToArray()
    End Sub

    Private Sub picEinzelTraining_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picEinzelTraining.Paint
        ' Or evaluates both sides. ptsLU_RT stays Nothing until TrainingAnzeigen has run once, and
        ' after that the index read next must be valid.
        If amtTrainingsdaten.Count = 0 Or ptsLU_RT Is Nothing Then Exit Sub
        Dim g As Graphics = e.Graphics
        Dim intDauer As Integer = amtTrainingsdaten(lngTrainingsDatumIndex).TrainingsDauer
        Using fntAchse As New Font("Arial", 8)
            g.DrawLine(Pens.Black, X_Null, Y_Null, X_Null + 620, Y_Null)
            ' A tick marks each full minute, and integer division drops a last partial minute; a
            ' zero duration draws no ticks. With 300000 ms, minute 1 lies at X_Null + 124, on the
            ' same scale as the points.
            For intMinute As Integer = 1 To intDauer \ 60000
                Dim sngX As Single = X_Null + CSng(intMinute * 60000.0 / intDauer * 620)
                g.DrawLine(Pens.Black, sngX, Y_Null - 5, sngX, Y_Null + 5)
                g.DrawString(CStr(intMinute), fntAchse, Brushes.Black, sngX - 5, Y_Null + 8)
            Next
        End Using
        ' Each series packs its times, errors, omissions and colour into one Object array: LU is
        ' red, MU blue, RU orange and Ton yellow-green.
        For Each objReihe In {New Object() {ptsLU_RT, ptsLU_F, ptsLU_A, Color.Red}, New Object() {ptsMU_RT, ptsMU_F, ptsMU_A, Color.Blue},
                              New Object() {ptsRU_RT, ptsRU_F, ptsRU_A, Color.Orange}, New Object() {ptsTon_RT, ptsTon_F, ptsTon_A, Color.YellowGreen}}
            Dim ptsRT() As PointF = objReihe(0)
            Using penReihe As New Pen(CType(objReihe(3), Color), 1), brsReihe As New SolidBrush(objReihe(3))
                ' DrawLines needs at least two points, so a single time is drawn only as its dot.
                If ptsRT.Length > 1 Then g.DrawLines(penReihe, ptsRT)
                For Each ptRT As PointF In ptsRT
                    g.FillEllipse(brsReihe, ptRT.X - 2, ptRT.Y - 2, 4, 4)
                Next
                ' FillRectangles is called only with a non-empty array.
                If CType(objReihe(1), RectangleF()).Length > 0 Then g.FillRectangles(brsReihe, CType(objReihe(1), RectangleF()))
                If CType(objReihe(2), RectangleF()).Length > 0 Then g.FillRectangles(brsReihe, CType(objReihe(2), RectangleF()))
            End Using
        Next
    End Sub

    ''' <summary>
    ''' First, last, one back, one on, 25 back and 25 on, kept within the list; the tab and the
    ''' summary tabs show that training.
    ''' </summary>
    Private Sub btnNavigation_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnErstesTraining.Click, btnLetztesTraining.Click, btnZurück.Click, btnVor.Click, btnBigStepMinus.Click, btnBigStepPlus.Click
        ' Each button moves from the index currently shown. The two big steps use intBigStepMinus
        ' and intBigStepPlus.
        Dim lngIndex As Long = lngTrainingsDatumIndex
        If sender Is btnErstesTraining Then lngIndex = 0
        If sender Is btnLetztesTraining Then lngIndex = amtTrainingsdaten.Count - 1
        If sender Is btnZurück Then lngIndex -= 1
        If sender Is btnVor Then lngIndex += 1
        If sender Is btnBigStepMinus Then lngIndex -= intBigStepMinus
        If sender Is btnBigStepPlus Then lngIndex += intBigStepPlus
        ' The result is clamped to the list. With 10 trainings, a step of 25 back from index 3
        ' gives -22, and Max(0, Min(9, -22)) = 0.
        TrainingAnzeigen(Math.Max(0, Math.Min(amtTrainingsdaten.Count - 1, lngIndex)))
        ' This runs after TrainingAnzeigen has set the slot arrays and the index, so the summary
        ' tabs follow the newly chosen training.
        TextErgebnisseAnzeigen()
    End Sub
#End Region

End Class
