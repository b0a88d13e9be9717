' Builds the results display of a form after a training run with four reaction tasks, named Kreis,
' Zeichen, Skala and Ton in the code. Counts and reaction-time arrays come either from the live
' ZDivideMain state or from a stored record in amtTrainingsdaten. They are copied into form fields
' and clamped to non-negative values. For each active task, the statistics function turns its
' reaction-time array into mean, median, standard deviation, counts, outliers and points.
' TextErgebnisseAnzeigen writes those into a text report in txtErgebnis and into per-task labels.
' The totals for points, points per minute, weighted mean time and overall quality are read from
' the per-task fields filled earlier in the same call, so those fields must be set before the
' totals are computed.
Partial Public Class Ergebnis
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Which source is read depends on blnErgebnisAnzeigeOhneTraining and
    ''' blnAlteErgebnisseSindGeladen. For stored results, lngTrainingsDatumIndex and the slot arrays
    ''' indexed 4 to 7 must already be filled. The task numbers 1 to 4 passed to the statistics
    ''' function follow the order Kreis, Zeichen, Skala, Ton, the same order as the stored type
    ''' codes 1 to 3.
    ''' </summary>
    Private Sub TextErgebnisseAnzeigen()
        ' Holds the ten-element result array of the statistics function. It is reassigned in each
        ' active task's block, so its values always belong to the block that last set it.
        Dim objMW_MD_SD_Punkte() As Object
        Dim i As Integer

        ' Every per-task field is zeroed first. A task that was not trained then keeps zero
        ' counts, points and means, and values from an earlier call cannot leak in. This lets the
        ' totals at the end add all four tasks without checking which ones ran.
        KreisAnzahl = 0
        KreisR = 0
        KreisA = 0
        KreisF = 0
        KreisMW = 0
        KreisMDX = 0
        KreisSD = 0
        KreisTempoMW = 0
        KreisPunkte = 0
        KreisQualität = 0
        KreisRTs = ""
        KreisRTsSort = ""

        ZeichenAnzahl = 0
        ZeichenR = 0
        ZeichenA = 0
        ZeichenF = 0
        ZeichenMW = 0
        ZeichenMDX = 0
        ZeichenSD = 0
        ZeichenTempoMW = 0
        ZeichenPunkte = 0
        ZeichenQualität = 0
        ZeichenRTs = ""
        ZeichenRTsSort = ""

        SkalaAnzahl = 0
        SkalaR = 0
        SkalaA = 0
        SkalaF = 0
        SkalaMW = 0
        SkalaMDX = 0
        SkalaSD = 0
        SkalaTempoMW = 0
        SkalaPunkte = 0
        SkalaQualität = 0
        SkalaRTs = ""
        SkalaRTsSort = ""

        TonAnzahl = 0
        TonR = 0
        TonA = 0
        TonF = 0
        TonMW = 0
        TonMDX = 0
        TonSD = 0
        TonTempoMW = 0
        TonPunkte = 0
        TonQualität = 0
        TonRTs = ""
        TonRTsSort = ""

        ' Live data is read from ZDivideMain only when the display follows a training just run and
        ' no older results are loaded. Otherwise the stored record at lngTrainingsDatumIndex
        ' supplies the values.
        If Not blnErgebnisAnzeigeOhneTraining And Not blnAlteErgebnisseSindGeladen Then
            KreisTraining = ZDivideMain.KreisTraining
            KreisAnzahl = ZDivideMain.AnzahlKreis
            KreisR = ZDivideMain.KreisRichtige
            KreisF = ZDivideMain.KreisFehler
            KreisA = ZDivideMain.KreisAuslassungen

            ZeichenTraining = ZDivideMain.ZeichenTraining
            ZeichenAnzahl = ZDivideMain.AnzahlZeichen
            ZeichenR = ZDivideMain.ZeichenRichtige
            ZeichenF = ZDivideMain.ZeichenFehler
            ZeichenA = ZDivideMain.ZeichenAuslassungen

            SkalaTraining = ZDivideMain.SkalaTraining
            SkalaAnzahl = ZDivideMain.AnzahlSkala
            SkalaR = ZDivideMain.SkalaRichtige
            SkalaF = ZDivideMain.SkalaFehler
            SkalaA = ZDivideMain.SkalaAuslassungen

            TonTraining = ZDivideMain.TonTraining
            TonAnzahl = ZDivideMain.AnzahlTon
            TonR = ZDivideMain.TonRichtige
            TonF = ZDivideMain.TonFehler
            TonA = ZDivideMain.TonAuslassungen

            ' Surrounding spaces are trimmed from the user name before it goes into the name
            ' label.
            strUserName = Trim(ZDivideMain.UserName)
            datStartzeit = ZDivideMain.StartZeit

            ' The reaction-time array is sized to correct plus errors plus omissions, and exactly
            ' that many entries are copied and averaged. ZDivideMain.KreisRTFeld and
            ' KreisTempoFeld must therefore hold at least that many entries, or the copy or the
            ' loop throws.
            If KreisTraining = True Then
                ReDim shtKreisRTFeld(0 To KreisR + KreisF + KreisA - 1)
                Array.Copy(ZDivideMain.KreisRTFeld, shtKreisRTFeld, KreisR + KreisF + KreisA)
                For i = 0 To KreisR + KreisF + KreisA - 1
                    KreisTempoMW = KreisTempoMW + ZDivideMain.KreisTempoFeld(i)
                Next i
                ' The guard keeps a run with no answers from dividing by zero; the tempo then
                ' stays 0.
                If KreisR + KreisF + KreisA > 0 Then KreisTempoMW = KreisTempoMW / (KreisR + KreisF + KreisA)
                ' CInt rounds to the nearest whole number, with halves going to the even
                ' neighbour. For example, tempo values 1000, 1200 and 1500 sum to 3700, divide to
                ' 1233.33 and are kept as 1233.
                KreisTempoMW = CInt(KreisTempoMW)
            End If
            ' Uses the same sizing, copying and tempo averaging as the Kreis block, here with the
            ' Zeichen arrays.
            If ZeichenTraining = True Then
                ReDim shtZeichenRTFeld(0 To ZeichenR + ZeichenF + ZeichenA - 1)
                Array.Copy(ZDivideMain.ZeichenRTFeld, shtZeichenRTFeld, ZeichenR + ZeichenF + ZeichenA)
                For i = 0 To ZeichenR + ZeichenF + ZeichenA - 1
                    ZeichenTempoMW = ZeichenTempoMW + ZDivideMain.ZeichenTempoFeld(i)
                Next i
                If ZeichenR + ZeichenF + ZeichenA > 0 Then ZeichenTempoMW = ZeichenTempoMW / (ZeichenR + ZeichenF + ZeichenA)
                ZeichenTempoMW = CInt(ZeichenTempoMW)
            End If
            If SkalaTraining = True Then
                ReDim shtSkalaRTFeld(0 To SkalaR + SkalaF + SkalaA - 1)
                Array.Copy(ZDivideMain.SkalaRTFeld, shtSkalaRTFeld, SkalaR + SkalaF + SkalaA)
                For i = 0 To SkalaR + SkalaF + SkalaA - 1
                    SkalaTempoMW = SkalaTempoMW + ZDivideMain.SkalaTempoFeld(i)
                Next i
                If SkalaR + SkalaF + SkalaA > 0 Then SkalaTempoMW = SkalaTempoMW / (SkalaR + SkalaF + SkalaA)
                SkalaTempoMW = CInt(SkalaTempoMW)
            End If
            ' The tone arrays follow the same rule: the count of copied entries equals TonR + TonF
            ' + TonA.
            If TonTraining = True Then
                ReDim shtTonRTFeld(0 To TonR + TonF + TonA - 1)
                Array.Copy(ZDivideMain.TonRTFeld, shtTonRTFeld, TonR + TonF + TonA)
                For i = 0 To TonR + TonF + TonA - 1
                    TonTempoMW = TonTempoMW + ZDivideMain.TonTempoFeld(i)
                Next i
                If TonR + TonF + TonA > 0 Then TonTempoMW = TonTempoMW / (TonR + TonF + TonA)
                TonTempoMW = CInt(TonTempoMW)
            End If

            ' Each screen position names a task by letter as Hauptformular writes it: "z" places
            ' grpZeichen, "k" grpKreis, "t" grpSkala. No group is moved for the Ton task.
            If ZDivideMain.AufgabeLinks = "z" Then grpZeichen.Location = LocationLinks
            If ZDivideMain.AufgabeLinks = "k" Then grpKreis.Location = LocationLinks
            If ZDivideMain.AufgabeLinks = "t" Then grpSkala.Location = LocationLinks

            If ZDivideMain.AufgabeMitte = "z" Then grpZeichen.Location = LocationMitte
            If ZDivideMain.AufgabeMitte = "k" Then grpKreis.Location = LocationMitte
            If ZDivideMain.AufgabeMitte = "t" Then grpSkala.Location = LocationMitte

            If ZDivideMain.AufgabeRechts = "z" Then grpZeichen.Location = LocationRechts
            If ZDivideMain.AufgabeRechts = "k" Then grpKreis.Location = LocationRechts
            If ZDivideMain.AufgabeRechts = "t" Then grpSkala.Location = LocationRechts

            ' TotalMilliseconds can be fractional. Both the summary time and the points-per-minute
            ' total read this value.
            TrainingszeitspanneInMS = ZDivideMain.TrainingsZeitspanne.TotalMilliseconds

        Else
            ' Every task starts inactive here, so only the tasks named in the stored record become
            ' active.
            KreisTraining = False
            ZeichenTraining = False
            SkalaTraining = False
            TonTraining = False
            ' Stored slot indices follow screen position: 4 is left, 5 middle, 6 right and 7 the
            ' tone. Task code 1 fills the Kreis fields, 2 Zeichen and 3 Skala, and any other code
            ' leaves that position empty. If the same code appears at two positions, the later
            ' Select overwrites the earlier one's data and placement.
            Select Case amtTrainingsdaten(lngTrainingsDatumIndex).TrainAufgTypLU
                Case 1
                    ' Clone gives the form its own copy of the Short array, so later changes to
                    ' shtTempRTFelderFeld do not reach the values shown here.
                    shtKreisRTFeld = DirectCast(shtTempRTFelderFeld(4).Clone(), Short())
                    KreisAnzahl = intReizeGesamt(4)
                    KreisR = intRichtige(4)
                    KreisF = intFehler(4)
                    KreisA = intAuslassungen(4)
                    grpKreis.Location = LocationLinks
                    ' For stored results, the stimulus interval is taken directly from
                    ' shtReizIntervall instead of averaging a tempo array as the live branch does.
                    KreisTempoMW = shtReizIntervall(4)
                    KreisTraining = True
                Case 2
                    shtZeichenRTFeld = DirectCast(shtTempRTFelderFeld(4).Clone(), Short())
                    ZeichenAnzahl = intReizeGesamt(4)
                    ZeichenR = intRichtige(4)
                    ZeichenF = intFehler(4)
                    ZeichenA = intAuslassungen(4)
                    grpZeichen.Location = LocationLinks
                    ZeichenTempoMW = shtReizIntervall(4)
                    ZeichenTraining = True
                Case 3
                    shtSkalaRTFeld = DirectCast(shtTempRTFelderFeld(4).Clone(), Short())
                    SkalaAnzahl = intReizeGesamt(4)
                    SkalaR = intRichtige(4)
                    SkalaF = intFehler(4)
                    SkalaA = intAuslassungen(4)
                    grpSkala.Location = LocationLinks
                    SkalaTempoMW = shtReizIntervall(4)
                    SkalaTraining = True
            End Select
            Select Case amtTrainingsdaten(lngTrainingsDatumIndex).TrainAufgTypMU
                Case 1
                    shtKreisRTFeld = DirectCast(shtTempRTFelderFeld(5).Clone(), Short())
                    KreisAnzahl = intReizeGesamt(5)
                    KreisR = intRichtige(5)
                    KreisF = intFehler(5)
                    KreisA = intAuslassungen(5)
                    grpKreis.Location = LocationMitte
                    KreisTempoMW = shtReizIntervall(5)
                    KreisTraining = True
                Case 2
                    shtZeichenRTFeld = DirectCast(shtTempRTFelderFeld(5).Clone(), Short())
                    ZeichenAnzahl = intReizeGesamt(5)
                    ZeichenR = intRichtige(5)
                    ZeichenF = intFehler(5)
                    ZeichenA = intAuslassungen(5)
                    grpZeichen.Location = LocationMitte
                    ZeichenTempoMW = shtReizIntervall(5)
                    ZeichenTraining = True
                Case 3
                    shtSkalaRTFeld = DirectCast(shtTempRTFelderFeld(5).Clone(), Short())
                    SkalaAnzahl = intReizeGesamt(5)
                    SkalaR = intRichtige(5)
                    SkalaF = intFehler(5)
                    SkalaA = intAuslassungen(5)
                    grpSkala.Location = LocationMitte
                    SkalaTempoMW = shtReizIntervall(5)
                    SkalaTraining = True
            End Select
            Select Case amtTrainingsdaten(lngTrainingsDatumIndex).TrainAufgTypRU
                Case 1
                    shtKreisRTFeld = DirectCast(shtTempRTFelderFeld(6).Clone(), Short())
                    KreisAnzahl = intReizeGesamt(6)
                    KreisR = intRichtige(6)
                    KreisF = intFehler(6)
                    KreisA = intAuslassungen(6)
                    grpKreis.Location = LocationRechts
                    KreisTempoMW = shtReizIntervall(6)
                    KreisTraining = True
                Case 2
                    shtZeichenRTFeld = DirectCast(shtTempRTFelderFeld(6).Clone(), Short())
                    ZeichenAnzahl = intReizeGesamt(6)
                    ZeichenR = intRichtige(6)
                    ZeichenF = intFehler(6)
                    ZeichenA = intAuslassungen(6)
                    grpZeichen.Location = LocationRechts
                    ZeichenTempoMW = shtReizIntervall(6)
                    ZeichenTraining = True
                Case 3
                    shtSkalaRTFeld = DirectCast(shtTempRTFelderFeld(6).Clone(), Short())
                    SkalaAnzahl = intReizeGesamt(6)
                    SkalaR = intRichtige(6)
                    SkalaF = intFehler(6)
                    SkalaA = intAuslassungen(6)
                    grpSkala.Location = LocationRechts
                    SkalaTempoMW = shtReizIntervall(6)
                    SkalaTraining = True
            End Select
            ' The tone task has no screen position. It becomes active whenever its stored type is
            ' greater than zero, and it always reads slot 7.
            If amtTrainingsdaten(lngTrainingsDatumIndex).TrainAufgTypTon > 0 Then
                shtTonRTFeld = DirectCast(shtTempRTFelderFeld(7).Clone(), Short())
                TonAnzahl = intReizeGesamt(7)
                TonR = intRichtige(7)
                TonF = intFehler(7)
                TonA = intAuslassungen(7)
                TonTempoMW = shtReizIntervall(7)
                TonTraining = True
            End If

            ' The stored date value is passed to Date as a tick count.
            datStartzeit = New Date(lngTrainingsDatum)

            ' The stored duration is used as milliseconds, the same unit as TotalMilliseconds in
            ' the live branch.
            TrainingszeitspanneInMS = amtTrainingsdaten(lngTrainingsDatumIndex).Trainingsdauer
        End If

        ' Negative counts from either source are raised to zero before any report line, quality
        ' figure or total uses them.
        If KreisAnzahl < 0 Then KreisAnzahl = 0
        If KreisR < 0 Then KreisR = 0
        If KreisF < 0 Then KreisF = 0
        If KreisA < 0 Then KreisA = 0

        If ZeichenAnzahl < 0 Then ZeichenAnzahl = 0
        If ZeichenR < 0 Then ZeichenR = 0
        If ZeichenF < 0 Then ZeichenF = 0
        If ZeichenA < 0 Then ZeichenA = 0

        If SkalaAnzahl < 0 Then SkalaAnzahl = 0
        If SkalaR < 0 Then SkalaR = 0
        If SkalaF < 0 Then SkalaF = 0
        If SkalaA < 0 Then SkalaA = 0

        If TonAnzahl < 0 Then TonAnzahl = 0
        If TonR < 0 Then TonR = 0
        If TonF < 0 Then TonF = 0
        If TonA < 0 Then TonA = 0

        ' lblZusfassNameA and lblZusfassDatenA mirror the two summary labels with identical text.
        lblZusfassName.Text = "Benutzer: " & strUserName
        lblZusfassNameA.Text = lblZusfassName.Text
        ' Minutes are the whole part of ms / 60000, and seconds are the remaining whole seconds
        ' padded to two digits. For example, 125400 ms gives 2 minutes; 125400 - 120000 = 5400 ms,
        ' and Int(5.4) = 5, shown as 2 Min 05 Sek. The start time follows in the culture's full
        ' date and time pattern.
        lblZusfassDaten.Text = "Trainingszeit: " & Int(TrainingszeitspanneInMS / 60000) & " Min " _
                & Format(Int((TrainingszeitspanneInMS - Int(TrainingszeitspanneInMS / 60000) * 60000) / 1000), "00") & " Sek; " _
                & datStartzeit.ToString("F")
        lblZusfassDatenA.Text = lblZusfassDaten.Text

        ' This first assignment replaces any earlier report, so each call produces a complete new
        ' text.
        txtErgebnis.Text = lblZusfassName.Text & vbNewLine
        txtErgebnis.Text &= lblZusfassDaten.Text & vbNewLine
        txtErgebnis.Text &= vbNewLine & vbNewLine & vbNewLine
        If KreisTraining = True Then
            ' Task number 1 selects the Kreis reference time inside the statistics function. The
            ' counts printed next come from the array, while the quality below uses KreisR, KreisF
            ' and KreisA from the source.
            objMW_MD_SD_Punkte = DirectCast(MW_MD_SD_Richt_Fehl_Ausl_Ausr_Punkte_strRTs_strRTsSort(1, shtKreisRTFeld), Object())
            ' Presented targets are printed as correct plus omissions, elements 3 and 5 of the
            ' result. Errors, element 4, are not counted as targets.
            txtErgebnis.Text &= "Rote Kreise: " & vbNewLine & vbNewLine
            ' Gesamtzahl angezeigter Werte
            txtErgebnis.Text &= "Gesamtzahl präsentierte Kreise: " & (KreisAnzahl) & vbNewLine
            ' Angezeigte richtige Reaktionen
            txtErgebnis.Text &= "Präsentierte rote Kreise: " & (objMW_MD_SD_Punkte(3) + objMW_MD_SD_Punkte(5)) & vbNewLine
            txtErgebnis.Text &= "Richtige Reaktionen: " & objMW_MD_SD_Punkte(3) & "; " & vbNewLine
            ' nicht angezeigete Reaktionen
            txtErgebnis.Text &= "Fehlreaktionen: " & objMW_MD_SD_Punkte(4) & "; " & vbNewLine
            txtErgebnis.Text &= "Auslassungen: " & objMW_MD_SD_Punkte(5) & "; " & vbNewLine
            ' Qualitaet
            If KreisR > 0 Then
                ' Quality is correct reactions as a share of all answers, rounded with CInt. For
                ' example, 18 correct, 2 errors and 5 omissions give 100 * 18 / 25 = 72%. With no
                ' correct reaction it is 0, which also avoids dividing by zero when all three
                ' counts are zero.
                KreisQualität = CInt(100 * KreisR / (KreisR + KreisF + KreisA))
            Else
                KreisQualität = 0
            End If
            txtErgebnis.Text &= "Vergleichswert Qualität: " & KreisQualität & "%; " & vbNewLine
            ' Reaktionszeiten
            txtErgebnis.Text &= "Reaktionszeiten: " & (objMW_MD_SD_Punkte(8)) & vbNewLine
            ' Element 8 lists all entries in recorded order, including negatives and zeros.
            ' Element 9 lists only the correct times, in ascending order.
            txtErgebnis.Text &= "Sortiert: " & objMW_MD_SD_Punkte(9) & vbNewLine
            ' MW
            KreisMW = CInt(objMW_MD_SD_Punkte(0))
            ' The mean is 0 when the array has no positive entry, since the statistics function
            ' then leaves it at its default.
            txtErgebnis.Text &= "Mittelwert richtige Reaktionen: " & CInt(objMW_MD_SD_Punkte(0)) & " ms; " & vbNewLine
            ' MD
            If objMW_MD_SD_Punkte(3) > 0 Then
                ' The median is shown only when there is at least one correct reaction. Otherwise
                ' a dash is printed and KreisMDX is stored as 0.
                txtErgebnis.Text &= "Median Reaktionszeit: " & CInt(objMW_MD_SD_Punkte(1)) & " ms; " & vbNewLine
                KreisMDX = CInt(objMW_MD_SD_Punkte(1))
            Else
                txtErgebnis.Text &= "Median Reaktionszeit: - " & vbNewLine
                KreisMDX = 0
            End If
            ' SD
            KreisSD = CInt(objMW_MD_SD_Punkte(2))
            ' The standard deviation is 0 with fewer than two correct reactions, because the
            ' sample formula needs n - 1 greater than zero.
            txtErgebnis.Text &= "Standardabweichung: " & KreisSD & " ms; " & vbNewLine
            ' Ausreisser
            txtErgebnis.Text &= "Ausreisser: " & CInt(objMW_MD_SD_Punkte(6)) & vbNewLine
            ' Punkte
            KreisPunkte = objMW_MD_SD_Punkte(7)
            ' Points stay unrounded in KreisPunkte for the totals. Only the display uses two
            ' decimals and group separators.
            txtErgebnis.Text &= "Punkte: " & Format(KreisPunkte, "#,##0.00") & vbNewLine

            txtErgebnis.Text &= vbNewLine & vbNewLine

            ' The label grid repeats, for this task, the same figures the text report printed.
            lblReizeGesamtKreis.Text = KreisAnzahl
            lblZielreizeKreis.Text = (objMW_MD_SD_Punkte(3) + objMW_MD_SD_Punkte(5))
            lblRichtigeRKreis.Text = (objMW_MD_SD_Punkte(3))
            lblAuslassungenKreis.Text = (objMW_MD_SD_Punkte(5))
            lblFehlerKreis.Text = (objMW_MD_SD_Punkte(4))
            lblQualitätKreis.Text = KreisQualität & "%"
            lblMWRichtigeRKreis.Text = CInt(objMW_MD_SD_Punkte(0)) & " ms"
            lblKreisPunkte.Text = Format(KreisPunkte, "#,##0.00")
            ' A tempo of 0, as from a live run without answers, shows a dash instead of a number.
            If KreisTempoMW > 0 Then lblReizintervallKreis.Text = KreisTempoMW Else lblReizintervallKreis.Text = "-"
        Else
            ' An inactive task shows a dash in every label of its column.
            lblReizeGesamtKreis.Text = "-"
            lblZielreizeKreis.Text = "-"
            lblRichtigeRKreis.Text = "-"
            lblAuslassungenKreis.Text = "-"
            lblFehlerKreis.Text = "-"
            lblQualitätKreis.Text = "-"
            lblMWRichtigeRKreis.Text = "-"
            lblKreisPunkte.Text = "-"
            lblReizintervallKreis.Text = "-"
        End If

        If ZeichenTraining = True Then
            ' Follows the Kreis block with task number 2. Here the median is stored in ZeichenMDX
            ' before it is printed, and the same dash rule applies when nothing is correct.
            objMW_MD_SD_Punkte = DirectCast(MW_MD_SD_Richt_Fehl_Ausl_Ausr_Punkte_strRTs_strRTsSort(2, shtZeichenRTFeld), Object())
            txtErgebnis.Text &= "Buchstaben zwischen Zahlen: " & vbNewLine & vbNewLine
            ' Gesamtzahl angezeigter Werte
            txtErgebnis.Text &= "Gesamtzahl präsentierte Reize: " & (ZeichenAnzahl) & vbNewLine
            ' Angezeigte richtige Reaktionen
            txtErgebnis.Text &= "Präsentierte Buchstaben: " & (objMW_MD_SD_Punkte(3) + objMW_MD_SD_Punkte(5)) & vbNewLine
            txtErgebnis.Text &= "Richtige Reaktionen: " & objMW_MD_SD_Punkte(3) & "; " & vbNewLine
            ' nicht angezeigete Reaktionen
            txtErgebnis.Text &= "Fehlreaktionen: " & objMW_MD_SD_Punkte(4) & "; " & vbNewLine
            txtErgebnis.Text &= "Auslassungen: " & objMW_MD_SD_Punkte(5) & "; " & vbNewLine
            ' Qualitaet
            If ZeichenR > 0 Then
                ' Uses the same quality rule as Kreis. For example, 9 correct, 1 error and no
                ' omission give 90%.
                ZeichenQualität = CInt(100 * ZeichenR / (ZeichenR + ZeichenF + ZeichenA))
            Else
                ZeichenQualität = 0
            End If
            txtErgebnis.Text &= "Vergleichswert Qualität: " & ZeichenQualität & "%; " & vbNewLine
            ' Reaktionszeiten
            txtErgebnis.Text &= "Reaktionszeiten: " & (objMW_MD_SD_Punkte(8)) & vbNewLine
            txtErgebnis.Text &= "Sortiert: " & objMW_MD_SD_Punkte(9) & vbNewLine
            ' MW
            ZeichenMW = CInt(objMW_MD_SD_Punkte(0))
            txtErgebnis.Text &= "Mittelwert richtige Reaktionen: " & (ZeichenMW) & " ms; " & vbNewLine
            ' MD
            If objMW_MD_SD_Punkte(3) > 0 Then
                ZeichenMDX = CInt(objMW_MD_SD_Punkte(1))
                txtErgebnis.Text &= "Median Reaktionszeit: " & (ZeichenMDX) & " ms; " & vbNewLine
            Else
                ZeichenMDX = 0
                txtErgebnis.Text &= "Median Reaktionszeit: - " & vbNewLine
            End If
            ' SD
            ZeichenSD = CInt(objMW_MD_SD_Punkte(2))
            txtErgebnis.Text &= "Standardabweichung: " & ZeichenSD & " ms; " & vbNewLine
            ' Ausreisser
            txtErgebnis.Text &= "Ausreisser: " & (objMW_MD_SD_Punkte(6)) & vbNewLine
            ' Punkte
            ZeichenPunkte = objMW_MD_SD_Punkte(7)
            txtErgebnis.Text &= "Punkte: " & Format(ZeichenPunkte, "#,##0.00") & vbNewLine

            txtErgebnis.Text &= vbNewLine & vbNewLine

            lblReizeGesamtZeichen.Text = ZeichenAnzahl
            lblZielreizeZeichen.Text = (objMW_MD_SD_Punkte(3) + objMW_MD_SD_Punkte(5))
            lblRichtigeRZeichen.Text = (objMW_MD_SD_Punkte(3))
            lblAuslassungenZeichen.Text = (objMW_MD_SD_Punkte(5))
            lblFehlerZeichen.Text = (objMW_MD_SD_Punkte(4))
            lblQualitätZeichen.Text = ZeichenQualität & "%"
            lblMWRichtigeRZeichen.Text = CInt(objMW_MD_SD_Punkte(0)) & " ms"
            lblZeichenPunkte.Text = Format(ZeichenPunkte, "#,##0.00")
            If ZeichenTempoMW > 0 Then lblReizintervallZeichen.Text = ZeichenTempoMW Else lblReizintervallZeichen.Text = "-"
        Else
            lblReizeGesamtZeichen.Text = "-"
            lblZielreizeZeichen.Text = "-"
            lblRichtigeRZeichen.Text = "-"
            lblAuslassungenZeichen.Text = "-"
            lblFehlerZeichen.Text = "-"
            lblQualitätZeichen.Text = "-"
            lblMWRichtigeRZeichen.Text = "-"
            lblZeichenPunkte.Text = "-"
            lblReizintervallZeichen.Text = "-"
        End If

        If SkalaTraining = True Then
            ' Task number 3 selects the Skala reference time. The counts, statistics and labels
            ' follow the Kreis pattern.
            objMW_MD_SD_Punkte = DirectCast(MW_MD_SD_Richt_Fehl_Ausl_Ausr_Punkte_strRTs_strRTsSort(3, shtSkalaRTFeld), Object())
            txtErgebnis.Text &= "Skala: " & vbNewLine & vbNewLine
            ' Gesamtzahl angezeigter Werte
            txtErgebnis.Text &= "Gesamtzahl ansteigende Nadel: " & (SkalaAnzahl) & vbNewLine
            ' Angezeigte richtige Reaktionen
            txtErgebnis.Text &= "Nadel im gelben Bereich: " & (objMW_MD_SD_Punkte(3) + objMW_MD_SD_Punkte(5)) & vbNewLine
            txtErgebnis.Text &= "Richtige Reaktionen: " & objMW_MD_SD_Punkte(3) & "; " & vbNewLine
            ' nicht angezeigete Reaktionen
            txtErgebnis.Text &= "Fehlreaktionen: " & objMW_MD_SD_Punkte(4) & "; " & vbNewLine
            txtErgebnis.Text &= "Auslassungen: " & objMW_MD_SD_Punkte(5) & "; " & vbNewLine
            ' Qualitaet
            If SkalaR > 0 Then
                ' Skala quality is computed from SkalaR, SkalaF and SkalaA after clamping, not
                ' from the array counts.
                SkalaQualität = CInt(100 * SkalaR / (SkalaR + SkalaF + SkalaA))
            Else
                SkalaQualität = 0
            End If
            txtErgebnis.Text &= "Vergleichswert Qualität: " & SkalaQualität & "%; " & vbNewLine
            ' Reaktionszeiten
            txtErgebnis.Text &= "Reaktionszeiten: " & (objMW_MD_SD_Punkte(8)) & vbNewLine
            txtErgebnis.Text &= "Sortiert: " & objMW_MD_SD_Punkte(9) & vbNewLine
            ' MW
            SkalaMW = CInt(objMW_MD_SD_Punkte(0))
            txtErgebnis.Text &= "Mittelwert richtige Reaktionen: " & (SkalaMW) & " ms; " & vbNewLine
            ' MD
            If objMW_MD_SD_Punkte(3) > 0 Then
                SkalaMDX = CInt(objMW_MD_SD_Punkte(1))
                txtErgebnis.Text &= "Median Reaktionszeit: " & (SkalaMDX) & " ms; " & vbNewLine
            Else
                SkalaMDX = 0
                txtErgebnis.Text &= "Median Reaktionszeit: - " & vbNewLine
            End If
            ' SD
            SkalaSD = CInt(objMW_MD_SD_Punkte(2))
            txtErgebnis.Text &= "Standardabweichung: " & SkalaSD & " ms; " & vbNewLine
            ' Ausreisser
            txtErgebnis.Text &= "Ausreisser: " & (objMW_MD_SD_Punkte(6)) & vbNewLine
            ' Punkte
            SkalaPunkte = objMW_MD_SD_Punkte(7)
            txtErgebnis.Text &= "Punkte: " & Format(SkalaPunkte, "#,##0.00") & vbNewLine

            txtErgebnis.Text &= vbNewLine & vbNewLine

            lblReizeGesamtSkala.Text = SkalaAnzahl
            lblZielreizeSkala.Text = (objMW_MD_SD_Punkte(3) + objMW_MD_SD_Punkte(5))
            lblRichtigeRSkala.Text = (objMW_MD_SD_Punkte(3))
            lblAuslassungenSkala.Text = (objMW_MD_SD_Punkte(5))
            lblFehlerSkala.Text = (objMW_MD_SD_Punkte(4))
            lblQualitätSkala.Text = SkalaQualität & "%"
            lblMWRichtigeRSkala.Text = CInt(objMW_MD_SD_Punkte(0)) & " ms"
            lblSkalaPunkte.Text = Format(SkalaPunkte, "#,##0.00")
        Else
            lblReizeGesamtSkala.Text = "-"
            lblZielreizeSkala.Text = "-"
            lblRichtigeRSkala.Text = "-"
            lblAuslassungenSkala.Text = "-"
            lblFehlerSkala.Text = "-"
            lblQualitätSkala.Text = "-"
            lblMWRichtigeRSkala.Text = "-"
            lblSkalaPunkte.Text = "-"
        End If

        If TonTraining = True Then
            ' Task number 4 selects the Ton reference time. The Ton group box is not repositioned
            ' anywhere in this method.
            objMW_MD_SD_Punkte = DirectCast(MW_MD_SD_Richt_Fehl_Ausl_Ausr_Punkte_strRTs_strRTsSort(4, shtTonRTFeld), Object())
            txtErgebnis.Text &= "Hoher Ton: " & vbNewLine & vbNewLine
            ' Gesamtzahl angezeigter Werte
            txtErgebnis.Text &= "Gesamtzahl Töne: " & (TonAnzahl) & vbNewLine
            ' Angezeigte richtige Reaktionen
            txtErgebnis.Text &= "Hohe Töne: " & (objMW_MD_SD_Punkte(3) + objMW_MD_SD_Punkte(5)) & vbNewLine
            txtErgebnis.Text &= "Richtige Reaktionen: " & objMW_MD_SD_Punkte(3) & "; " & vbNewLine
            ' nicht angezeigete Reaktionen
            txtErgebnis.Text &= "Fehlreaktionen: " & objMW_MD_SD_Punkte(4) & "; " & vbNewLine
            txtErgebnis.Text &= "Auslassungen: " & objMW_MD_SD_Punkte(5) & "; " & vbNewLine
            ' Qualitaet
            If TonR > 0 Then
                ' Tone quality uses TonR, TonF and TonA. For example, 12 correct, 3 errors and 1
                ' omission give 100 * 12 / 16 = 75%.
                TonQualität = CInt(100 * TonR / (TonR + TonF + TonA))
            Else
                TonQualität = 0
            End If
            txtErgebnis.Text &= "Vergleichswert Qualität: " & TonQualität & "%; " & vbNewLine
            ' Reaktionszeiten
            txtErgebnis.Text &= "Reaktionszeiten: " & (objMW_MD_SD_Punkte(8)) & vbNewLine
            txtErgebnis.Text &= "Sortiert: " & objMW_MD_SD_Punkte(9) & vbNewLine
            ' MW
            TonMW = CInt(objMW_MD_SD_Punkte(0))
            txtErgebnis.Text &= "Mittelwert richtige Reaktionen: " & (TonMW) & " ms; " & vbNewLine
            ' MD
            If objMW_MD_SD_Punkte(3) > 0 Then
                TonMDX = CInt(objMW_MD_SD_Punkte(1))
                txtErgebnis.Text &= "Median Reaktionszeit: " & (TonMDX) & " ms; " & vbNewLine
            Else
                TonMDX = 0
                txtErgebnis.Text &= "Median Reaktionszeit: - " & vbNewLine
            End If
            ' SD
            TonSD = CInt(objMW_MD_SD_Punkte(2))
            txtErgebnis.Text &= "Standardabweichung: " & TonSD & " ms; " & vbNewLine
            ' Ausreisser
            txtErgebnis.Text &= "Ausreisser: " & (objMW_MD_SD_Punkte(6)) & vbNewLine
            ' Punkte
            TonPunkte = objMW_MD_SD_Punkte(7)
            txtErgebnis.Text &= "Punkte: " & Format(TonPunkte, "#,##0.00") & vbNewLine

            txtErgebnis.Text &= vbNewLine & vbNewLine

            lblReizeGesamtTon.Text = TonAnzahl
            lblZielreizeTon.Text = (objMW_MD_SD_Punkte(3) + objMW_MD_SD_Punkte(5))
            lblRichtigeRTon.Text = (objMW_MD_SD_Punkte(3))
            lblAuslassungenTon.Text = (objMW_MD_SD_Punkte(5))
            lblFehlerTon.Text = (objMW_MD_SD_Punkte(4))
            lblQualitätTon.Text = TonQualität & "%"
            lblMWRichtigeRTon.Text = CInt(objMW_MD_SD_Punkte(0)) & " ms"
            lblTonPunkte.Text = Format(TonPunkte, "#,##0.00")
            ' The tone interval label shows a dash when the averaged or stored tempo is 0.
            If TonTempoMW > 0 Then
                lblReizintervallTon.Text = TonTempoMW
            Else
                lblReizintervallTon.Text = "-"
            End If
        Else
            lblReizeGesamtTon.Text = "-"
            lblZielreizeTon.Text = "-"
            lblRichtigeRTon.Text = "-"
            lblAuslassungenTon.Text = "-"
            lblFehlerTon.Text = "-"
            lblQualitätTon.Text = "-"
            lblMWRichtigeRTon.Text = "-"
            lblTonPunkte.Text = "-"
            lblReizintervallTon.Text = "-"
        End If


        ' The system-information line depends only on blnErgebnisAnzeigeOhneTraining, not on
        ' blnAlteErgebnisseSindGeladen. WindowsTakt is printed with two decimals.
        If Not blnErgebnisAnzeigeOhneTraining Then
            txtErgebnis.Text &= vbNewLine & "******** Systeminformationen ********" & vbNewLine
            txtErgebnis.Text &= "Windows-Takt: " & Hauptformular.WindowsTakt.ToString("#,##0.00") & vbNewLine
        End If
        ' The closing separator line ends the report in every case.
        txtErgebnis.Text &= vbNewLine & "******************************************" & vbNewLine & vbNewLine

        ' Inactive tasks contribute 0 points because of the reset at the top, so the sum needs no
        ' checks.
        lblGesamtPunkte.Text = Format(TonPunkte + KreisPunkte + ZeichenPunkte + SkalaPunkte, "#,##0.00") & " P."
        ' Points per minute divide the total by the duration in milliseconds and scale by 60000.
        ' For example, 45 points over 300000 ms give 45 / 300000 * 60000 = 9.00 P/min.
        lblPunkteProMinute.Text = Format((TonPunkte + KreisPunkte + ZeichenPunkte + SkalaPunkte) / TrainingszeitspanneInMS * 60000,
                                         "#,##0.00") & " P/min"

        Dim intRichtigeGesamt As Integer = KreisR + ZeichenR + SkalaR + TonR
        ' With no correct reaction in any task, a weighted mean has no weight, so a dash is shown.
        If intRichtigeGesamt > 0 Then
            ' Each task's rounded mean is weighted by its correct count, and inactive tasks add 0
            ' to both sums. For example, Kreis at 400 ms with 10 correct and Ton at 500 ms with 30
            ' correct give (4000 + 15000) / 40 = 475 ms.
            lblMWGesamt.Text = Format((KreisMW * KreisR + ZeichenMW * ZeichenR +
                                       SkalaMW * SkalaR + TonMW * TonR) / intRichtigeGesamt,
                                      "##,##0") & " ms"
        Else
            lblMWGesamt.Text = " - "
        End If
        ' Answers are the correct reactions, errors and omissions of all four tasks, taken after
        ' clamping.
        Dim intAntwortenGesamt As Integer = intRichtigeGesamt + SkalaF + KreisF + ZeichenF + TonF + SkalaA + KreisA + ZeichenA + TonA
        If intAntwortenGesamt > 0 Then
            ' Overall quality is the correct share of all answers, formatted without decimals. For
            ' example, 60 correct out of 80 answers show 75%.
            lblQualitätGesamt.Text = Format(100 * intRichtigeGesamt / intAntwortenGesamt, "##0") & "%"
        Else
            lblQualitätGesamt.Text = " - "
        End If
        ' Chr(196) in the CHK label and an enabled caption mark an active task. An empty text and
        ' a disabled caption mark an inactive one.
        If KreisTraining = True Then
            lblKreisCHK.Text = Chr(196)
            lblKreisLBL.Enabled = True
        Else
            lblKreisCHK.Text = ""
            lblKreisLBL.Enabled = False
        End If
        If ZeichenTraining = True Then
            lblZeichenCHK.Text = Chr(196)
            lblZeichenLBL.Enabled = True
        Else
            lblZeichenCHK.Text = ""
            lblZeichenLBL.Enabled = False
        End If
        If SkalaTraining = True Then
            lblSkalaCHK.Text = Chr(196)
            lblSkalaLBL.Enabled = True
        Else
            lblSkalaCHK.Text = ""
            lblSkalaLBL.Enabled = False
        End If
        If TonTraining = True Then
            lblTonLBL.Enabled = True
            lblTonCHK.Text = Chr(196)
        Else
            lblTonCHK.Text = ""
            lblTonLBL.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Statistics of one task's entries (greater than 0 a correct reaction time in ms, below 0 an
    ''' error, 0 an omission), read by position: 0 mean, 1 median and 2 standard deviation of the
    ''' correct times, 3 correct, 4 errors, 5 omissions, 6 outliers (more than two standard
    ''' deviations from the mean), 7 points (a reaction at the task's reference time or faster
    ''' earns a full point), 8 all entries as text, 9 the correct times ascending.
    ''' </summary>
    Private Function MW_MD_SD_Richt_Fehl_Ausl_Ausr_Punkte_strRTs_strRTsSort(ByVal Aufgabe As Integer, ByVal RTFeld() As Short) As Object
        ' Only positive entries go into lstRichtige. The original array is left unchanged and is
        ' joined in recorded order for element 8.
        Dim lstRichtige As New List(Of Short)
        ' Mean, median, deviation and points stay 0 when no entry qualifies.
        Dim dblMW, dblMD, dblSD, dblPunkte As Double
        Dim intFehler, intAuslassungen, intAusreisser As Integer

        ' A missing array is treated as empty, which yields all zero values and two empty strings.
        If RTFeld Is Nothing Then RTFeld = New Short() {}
        For Each shtRT As Short In RTFeld
            If shtRT > 0 Then
                lstRichtige.Add(shtRT)
                ' Each correct reaction earns the reference time divided by its own time, capped
                ' at 1. With a reference of 500 ms, 400 ms earns 1 instead of 1.25, and 625 ms
                ' earns 0.8. The reference array is indexed by the task number passed as Aufgabe.
                dblPunkte += Math.Min(1, shtReferenzwertAufg(Aufgabe) / shtRT)
            ElseIf shtRT < 0 Then
                ' Any negative value counts as one error, whatever its size.
                intFehler += 1
            Else
                ' Only an entry of exactly 0 counts as an omission.
                intAuslassungen += 1
            End If
        Next
        ' The ascending sort must come before the median lookup and before the sorted list in
        ' element 9 is built.
        lstRichtige.Sort()

        Dim n As Integer = lstRichtige.Count
        If n > 0 Then
            ' The selector converts each Short to Double because Enumerable.Average has no Short
            ' overload.
            dblMW = lstRichtige.Average(Function(x) CDbl(x))
            ' For odd n the middle element is the median; for even n it is the mean of the two
            ' middle ones. Five times give index 2, and four times give the mean of indices 1 and
            ' 2. CDbl makes the addition Double, so two large Short values cannot overflow.
            If n Mod 2 = 1 Then dblMD = lstRichtige(n \ 2) Else dblMD = (CDbl(lstRichtige(n \ 2 - 1)) + lstRichtige(n \ 2)) / 2
        End If
        ' With a single correct reaction the sample divisor n - 1 would be zero, so the deviation
        ' and the outlier count stay 0.
        If n > 1 Then
            ' This is the sample standard deviation with divisor n - 1. For example, times 400,
            ' 500 and 600 have mean 500 and squared deviations 10000 + 0 + 10000 = 20000. Divided
            ' by 2 that gives 10000, whose root is 100.
            dblSD = Math.Sqrt(lstRichtige.Sum(Function(x) (x - dblMW) ^ 2) / (n - 1))
            ' A time counts as an outlier only when it lies strictly more than two deviations from
            ' the mean. In the example above the limit is 200 ms, so none of the three times is an
            ' outlier.
            intAusreisser = lstRichtige.Where(Function(x) Math.Abs(x - dblMW) > 2 * dblSD).Count()
        End If

        ' Element 3 is the number of positive entries, which callers add to element 5 to get the
        ' target count. The counts are boxed Integers, and the mean, median, deviation and points
        ' are boxed Doubles.
        Return New Object() {dblMW, dblMD, dblSD, n, intFehler, intAuslassungen, intAusreisser, dblPunkte,
                             String.Join("; ", RTFeld), String.Join("; ", lstRichtige)}
    End Function

End Class
