' Draws the long-term and single-session result charts of the Ergebnis form and builds the
' long-term point data. LangzeitVerlaufEinlesen reduces each record of amtTrainingsdaten to
' per-record averages. It fills the point arrays ptsMWs, ptsQuals and ptsPkte and sets the shared
' scale fields intPkteProTraining and intXEinheit. The Paint handler of picLangZeitVerlauf reads
' those arrays and scale fields, so they must be filled before that box paints. Separate picture
' boxes draw the Y axes, captions and arrow heads, while the radio buttons repaint them together
' and the background worker loads earlier results and reports progress.
Partial Public Class Ergebnis
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the X axis, its tick labels and the one long-term series whose radio button is
    ''' checked, using the points and scale that LangzeitVerlaufEinlesen stored. Nothing is
    ''' recomputed here, so a repaint only redraws the stored points.
    ''' </summary>
    Private Sub picLangzeitVerlauf_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picLangZeitVerlauf.Paint

        Dim g As System.Drawing.Graphics
        Dim penTraMW_Gerät1 = New Pen(Brushes.Red, 0.5!) ' Penfarbe bei den MW-Punkten und Linien
        Dim brushTraMW_Gerät1 = New SolidBrush(System.Drawing.Color.Red)
        Dim penTraMW_Gerät2 = New Pen(Brushes.Blue, 0.5!)
        Dim brushTraMW_Gerät2 = New SolidBrush(System.Drawing.Color.Blue)
        Dim penTraMW_Gerät3 = New Pen(Brushes.Orange, 0.5!)
        Dim brushTraMW_Gerät3 = New SolidBrush(System.Drawing.Color.Orange)
        Dim penTraMW_Gerät4 = New Pen(Brushes.YellowGreen, 0.5!)
        Dim brushTraMW_Gerät4 = New SolidBrush(System.Drawing.Color.YellowGreen)
        Dim penTraQual = New Pen(Brushes.DarkBlue, 0.5!) ' Zur Veränderung der Penfarbe bei den Quality-Punkten
        Dim brushTraQual = New SolidBrush(System.Drawing.Color.DarkBlue)
        Dim penTraPkte = New Pen(Brushes.DarkGreen, 0.5!) ' Zur Veränderung der Penfarbe bei den Pkte/Min-Punkten
        Dim brushTraPkte = New SolidBrush(System.Drawing.Color.DarkGreen)

        Dim penAchse As New Pen(Brushes.Black, 1) ' Zum Zeichen der Koordinatenachsen des PictureBox 
        Dim fontAchse As New Font("Arial", 8)

        g = e.Graphics

        ' Only used to build the short dash for a series that has exactly one point.
        Dim pstMW, pstMWVor As System.Drawing.Point
        Dim pstQual, pstQualVor As System.Drawing.Point
        Dim pstPkte, pstPkteVor As System.Drawing.Point

        ' X position where the X axis ends, excluding the 50 px it is drawn beyond. It also sets
        ' how many ticks are drawn.
        Dim intPic_1_Pos_X As Integer

        ' Beyond 610 records the plot box is widened so that each record gets its own pixel
        ' column. For 700 records, Int(1 + 699.98) = 700 gives a width of 730 + X_Null and an axis
        ' end of 710 + X_Null.
        If amtTrainingsdaten.Count > 610 Then
            picLangZeitVerlauf.Width = Int(1 + (amtTrainingsdaten.Count - 0.02)) + 30 + X_Null
            intPic_1_Pos_X = Int(1 + (amtTrainingsdaten.Count - 0.02)) + 10 + X_Null
        Else
            ' Up to 610 records the axis ends at a fixed 625 px from the origin and the box keeps
            ' its designer width.
            intPic_1_Pos_X = 625 + X_Null
        End If

        Dim i, intAuszugszahl, intAuszugszahlPos As Integer

        ' The horizontal axis runs at Y_Null from x = 15 to 50 px past the computed end. The
        ' vertical axis is a fixed 300 px tall at X_Null.
        g.DrawLine(penAchse, 15, Y_Null, intPic_1_Pos_X + 50, Y_Null)

        g.DrawLine(penAchse, X_Null, 0, X_Null, 300)

        ' Below 650 records, ticks sit every 50 px and each is labelled with i * intXEinheit.
        ' Because intPkteProTraining * intXEinheit is 50 in every scale case, each tick lands on
        ' the record it names. For example, with 100 records (5 px per record, unit 10) the tick
        ' at 150 px reads 30.
        If amtTrainingsdaten.Count < 650 Then
            For i = 1 To Int(1 + intPic_1_Pos_X / 50)
                g.DrawLine(penAchse, (i * 50) + X_Null, Y_Null - 5, (i * 50) + X_Null, Y_Null + 5)

                intAuszugszahl = i * intXEinheit
                ' Shifts the label left by an amount that grows with its digit count so it sits
                ' roughly centred under the tick. For example, label 250 has three digits, so it
                ' is drawn at 500 + X_Null - 11.
                If intAuszugszahl < 10 Then
                    intAuszugszahlPos = 5
                ElseIf intAuszugszahl < 100 Then
                    intAuszugszahlPos = 7
                ElseIf intAuszugszahl < 1000 Then
                    intAuszugszahlPos = 11
                Else
                    intAuszugszahlPos = 13
                End If
                g.DrawString(CStr(i * intXEinheit), fontAchse, Brushes.Black, (i * 50) + X_Null - intAuszugszahlPos, Y_Null + 6)
            Next i
        Else
            ' From 650 records on, LangzeitVerlaufEinlesen has chosen 1 px per record and a unit
            ' of 50. Spacing the ticks by intXEinheit therefore again puts one tick every 50
            ' records, and the loop count follows the widened axis.
            For i = 1 To Int(1 + intPic_1_Pos_X / intPkteProTraining)
                g.DrawLine(penAchse, (i * intXEinheit) + X_Null, Y_Null - 5, (i * intXEinheit) + X_Null, Y_Null + 5)

                intAuszugszahl = i * intXEinheit
                If intAuszugszahl < 10 Then
                    g.DrawString(CStr(i * intXEinheit), fontAchse, Brushes.Black, (i * intXEinheit) + X_Null - 5, Y_Null + 6)
                ElseIf intAuszugszahl < 100 Then
                    g.DrawString(CStr(i * intXEinheit), fontAchse, Brushes.Black, (i * intXEinheit) + X_Null - 7, Y_Null + 6)
                ElseIf intAuszugszahl < 1000 Then
                    g.DrawString(CStr(i * intXEinheit), fontAchse, Brushes.Black, (i * intXEinheit) + X_Null - 11, Y_Null + 6)
                Else
                    g.DrawString(CStr(i * intXEinheit), fontAchse, Brushes.Black, (i * intXEinheit) + X_Null - 13, Y_Null + 6)
                End If
            Next i
        End If

        ' The mean series is drawn only while its radio button is selected. Reading Length
        ' requires LangzeitVerlaufEinlesen to have created the array first.
        If ptsMWs.Length > 0 And rbtRTLangzeit.Checked = True Then
            Select Case ptsMWs.Length
                ' A single point is drawn as a 6 px horizontal dash centred on it, and only when
                ' it lies right of the Y axis.
                Case 1
                    If ptsMWs(0).X > X_Null Then
                        pstMW.X = ptsMWs(0).X - 3
                        pstMW.Y = ptsMWs(0).Y
                        pstMWVor.X = ptsMWs(0).X + 3
                        pstMWVor.Y = ptsMWs(0).Y
                        g.DrawLine(penTraMW_Gerät1, pstMW, pstMWVor)
                    End If
                ' Two or more points are joined into a polyline in array order, which is ascending
                ' X.
                Case Is > 1
                    g.DrawLines(penTraMW_Gerät1, ptsMWs)
            End Select
        End If

        ' The quality series follows the same one-point and many-point rules as the mean series.
        If ptsQuals.Length > 0 And rbtQualitätLangzeit.Checked = True Then
            Select Case ptsQuals.Length
                Case 1
                    If ptsQuals(0).X > X_Null Then
                        pstQual.X = ptsQuals(0).X - 3
                        pstQual.Y = ptsQuals(0).Y
                        pstQualVor.X = ptsQuals(0).X + 3
                        pstQualVor.Y = ptsQuals(0).Y
                        g.DrawLine(penTraQual, pstQual, pstQualVor)
                    End If
                Case Is > 1
                    g.DrawLines(penTraQual, ptsQuals)
            End Select
        End If

        ' The points-per-minute series follows the same rules.
        If ptsPkte.Length > 0 And rbtPkteProMinLangzeit.Checked = True Then
            Select Case ptsPkte.Length
                Case 1
                    If ptsPkte(0).X > X_Null Then
                        pstPkte.X = ptsPkte(0).X - 3
                        pstPkte.Y = ptsPkte(0).Y
                        pstPkteVor.X = ptsPkte(0).X + 3
                        pstPkteVor.Y = ptsPkte(0).Y
                        g.DrawLine(penTraPkte, pstPkte, pstPkteVor)
                    End If
                Case Is > 1
                    g.DrawLines(penTraPkte, ptsPkte)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Averages the seven fields of each record (LO, MO, RO, LU, MU, RU, Ton), turns the averages
    ''' into pixel points and accumulates the long-term averages. Fields whose MW value is 0 or less
    ''' are ignored for MW, quality and points alike. The three sngLangzeit fields are added to
    ''' rather than reset here.
    ''' </summary>
    Private Sub LangzeitVerlaufEinlesen()

        Dim intAnzGezählteFelder As Integer
        Dim intAnzTrainingsAufgStrukturen As Integer
        Dim intAnzTrainingsAufgStruktureOhneTraingsdaten As Integer
        Dim sngSummeMW, sngSummeQual, sngSummePkte As Single
        Dim i As Integer

        intAnzTrainingsAufgStrukturen = amtTrainingsdaten.Count

        ' Picks the pixels per record and the label unit from the record count, keeping their
        ' product at 50 px per tick. For example, 100 records gives 5 px and unit 10, and 10
        ' records gives 50 px and unit 1.
        If intAnzTrainingsAufgStrukturen > 300 Then
            intPkteProTraining = 1
            intXEinheit = 50
        ElseIf intAnzTrainingsAufgStrukturen > 120 Then
            intPkteProTraining = 2
            intXEinheit = 25
        ElseIf intAnzTrainingsAufgStrukturen > 60 Then
            intPkteProTraining = 5
            intXEinheit = 10
        ElseIf intAnzTrainingsAufgStrukturen > 24 Then
            intPkteProTraining = 10
            intXEinheit = 5
        ElseIf intAnzTrainingsAufgStrukturen > 12 Then
            intPkteProTraining = 25
            intXEinheit = 2
        Else
            intPkteProTraining = 50
            intXEinheit = 1
        End If

        ' All three arrays start with one slot per record. Only ptsMWs is shortened afterwards.
        ReDim ptsMWs(amtTrainingsdaten.Count - 1)
        ReDim ptsQuals(amtTrainingsdaten.Count - 1)
        ReDim ptsPkte(amtTrainingsdaten.Count - 1)

        For i = 0 To amtTrainingsdaten.Count - 1
            intAnzGezählteFelder = 0
            sngSummeMW = 0
            sngSummeQual = 0
            sngSummePkte = 0

            ' Each of the seven blocks counts a field only when its MW value is positive. Its
            ' quality and points then go into the sums, so a field whose MW is not positive adds
            ' nothing even if its other values are set.
            If amtTrainingsdaten(i).TrainAufgMW_LO > 0 Then
                intAnzGezählteFelder += 1
                sngSummeMW += amtTrainingsdaten(i).TrainAufgMW_LO
                sngSummeQual += amtTrainingsdaten(i).TrainAufgQual_LO
                sngSummePkte += amtTrainingsdaten(i).TrainAufgPkte_LO
            End If

            If amtTrainingsdaten(i).TrainAufgMW_MO > 0 Then
                intAnzGezählteFelder += 1
                sngSummeMW += amtTrainingsdaten(i).TrainAufgMW_MO
                sngSummeQual += amtTrainingsdaten(i).TrainAufgQual_MO
                sngSummePkte += amtTrainingsdaten(i).TrainAufgPkte_MO
            End If

            If amtTrainingsdaten(i).TrainAufgMW_RO > 0 Then
                intAnzGezählteFelder += 1
                sngSummeMW += amtTrainingsdaten(i).TrainAufgMW_RO
                sngSummeQual += amtTrainingsdaten(i).TrainAufgQual_RO
                sngSummePkte += amtTrainingsdaten(i).TrainAufgPkte_RO
            End If

            If amtTrainingsdaten(i).TrainAufgMW_LU > 0 Then
                intAnzGezählteFelder += 1
                sngSummeMW += amtTrainingsdaten(i).TrainAufgMW_LU
                sngSummeQual += amtTrainingsdaten(i).TrainAufgQual_LU
                sngSummePkte += amtTrainingsdaten(i).TrainAufgPkte_LU
            End If

            If amtTrainingsdaten(i).TrainAufgMW_MU > 0 Then
                intAnzGezählteFelder += 1
                sngSummeMW += amtTrainingsdaten(i).TrainAufgMW_MU
                sngSummeQual += amtTrainingsdaten(i).TrainAufgQual_MU
                sngSummePkte += amtTrainingsdaten(i).TrainAufgPkte_MU
            End If

            If amtTrainingsdaten(i).TrainAufgMW_RU > 0 Then
                intAnzGezählteFelder += 1
                sngSummeMW += amtTrainingsdaten(i).TrainAufgMW_RU
                sngSummeQual += amtTrainingsdaten(i).TrainAufgQual_RU
                sngSummePkte += amtTrainingsdaten(i).TrainAufgPkte_RU
            End If

            If amtTrainingsdaten(i).TrainAufgMW_Ton > 0 Then
                intAnzGezählteFelder += 1
                sngSummeMW += amtTrainingsdaten(i).TrainAufgMW_Ton
                sngSummeQual += amtTrainingsdaten(i).TrainAufgQual_Ton
                sngSummePkte += amtTrainingsdaten(i).TrainAufgPkte_Ton
            End If

            ' Mean and quality become the mean over counted fields. Points are not averaged: the
            ' points sum is multiplied by 60000 and divided by the record's TrainingsDauer. For
            ' example, a sum of 10 with a TrainingsDauer of 120000 gives 5.
            If intAnzGezählteFelder > 0 Then
                sngSummeMW = sngSummeMW / intAnzGezählteFelder
                sngMWLangzeit += sngSummeMW

                sngSummeQual = sngSummeQual / intAnzGezählteFelder
                sngQualLangzeit += sngSummeQual

                ' A TrainingsDauer of 0 makes this division yield an infinite or NaN value.
                sngSummePkte = (sngSummePkte * 60000) / amtTrainingsdaten(i).TrainingsDauer
                sngPkteLangzeit += sngSummePkte
            End If

            ' Records without a counted field get no mean point. The write index i minus the skip
            ' count packs the remaining points to the front, while X still comes from i. The gap
            ' therefore stays visible on the axis: if record 1 is empty, slot 1 holds record 2 at
            ' X = 3 * step + X_Null.
            If intAnzGezählteFelder > 0 Then ' Mittelwert
                ptsMWs(i - intAnzTrainingsAufgStruktureOhneTraingsdaten).X = ((i + 1) * intPkteProTraining) + X_Null
                ' Each 1000 units of mean lift the point 50 px above Y_Null. A mean of 2000 sits
                ' 100 px up.
                ptsMWs(i - intAnzTrainingsAufgStruktureOhneTraingsdaten).Y = (-1 * sngSummeMW / 20) + Y_Null
            Else
                intAnzTrainingsAufgStruktureOhneTraingsdaten = intAnzTrainingsAufgStruktureOhneTraingsdaten + 1
            End If

            ' Quality and points get a slot for every record. For a record without counted fields
            ' the sums stay 0, so that point sits on the baseline.
            ptsQuals(i).X = ((i + 1) * intPkteProTraining) + X_Null
            ' A quality of 1.0 lifts the point 200 px. The points value is scaled by 2.5, so 20
            ' lifts it 50 px.
            ptsQuals(i).Y = (-1 * sngSummeQual * 200) + Y_Null


            ptsPkte(i).X = ((i + 1) * intPkteProTraining) + X_Null
            ptsPkte(i).Y = (-1 * sngSummePkte * 2.5) + Y_Null

        Next i

        ' Drops the unused tail left by the packing above. If every record is empty, the upper
        ' bound becomes -1, leaving a zero-length array that the Paint handler skips.
        ReDim Preserve ptsMWs(amtTrainingsdaten.Count - 1 - intAnzTrainingsAufgStruktureOhneTraingsdaten)

        ' Divides by the total record count, including records without counted fields. With zero
        ' records this division gives NaN.
        sngMWLangzeit = sngMWLangzeit / amtTrainingsdaten.Count
        sngQualLangzeit = sngQualLangzeit / amtTrainingsdaten.Count
        sngPkteLangzeit = sngPkteLangzeit / amtTrainingsdaten.Count

    End Sub

    ''' <summary>
    ''' Draws the long-term Y axis in its own box with ticks every 50 px from y 20 to 220, a tick at
    ''' Y_Null and labels for the selected series. X_Null is raised by 2 for the drawing and lowered
    ''' again at the end, because the plot handler uses the same field.
    ''' </summary>
    Private Sub picLangZYAchse_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picLangZYAchse.Paint

        Dim g As System.Drawing.Graphics
        Dim penAchse As New Pen(Brushes.Black, 1) ' Zum Zeichen der Koordinatenachsen des PictureBox 
        Dim fontAchse As New Font("Arial", 8)

        g = e.Graphics
        X_Null = X_Null + 2
        g.DrawLine(penAchse, X_Null, 0, X_Null, 300)
        g.DrawLine(penAchse, X_Null - 5, 20, X_Null, 20)
        g.DrawLine(penAchse, X_Null - 5, 70, X_Null, 70)
        g.DrawLine(penAchse, X_Null - 5, 120, X_Null, 120)
        g.DrawLine(penAchse, X_Null - 5, 170, X_Null, 170)
        g.DrawLine(penAchse, X_Null - 5, 220, X_Null, 220)

        g.DrawLine(penAchse, X_Null - 5, Y_Null, X_Null, Y_Null)
        g.DrawLine(penAchse, X_Null - 3, 5, 20, 0)
        g.DrawLine(penAchse, X_Null + 3, 5, 20, 0)

        ' The labels sit 6 px above their ticks. They match the scaling in LangzeitVerlaufEinlesen
        ' when Y_Null is 270: a mean of 5000 / 20 = 250 px up lands on y 20 ("5"), and a quality
        ' of 1.0 * 200 lands on y 70 ("100").
        If rbtRTLangzeit.Checked = True Then
            g.DrawString("5", fontAchse, Brushes.Black, 3, 14)
            g.DrawString("4", fontAchse, Brushes.Black, 3, 64)
            g.DrawString("3", fontAchse, Brushes.Black, 3, 114)
            g.DrawString("2", fontAchse, Brushes.Black, 3, 164)
            g.DrawString("1", fontAchse, Brushes.Black, 3, 214)
        End If

        If rbtQualitätLangzeit.Checked = True Then
            g.DrawString("", fontAchse, Brushes.Black, 3, 14)
            g.DrawString("100", fontAchse, Brushes.Black, -4, 64)
            g.DrawString("75", fontAchse, Brushes.Black, 0, 114)
            g.DrawString("50", fontAchse, Brushes.Black, 0, 164)
            g.DrawString("25", fontAchse, Brushes.Black, 0, 214)
        End If

        ' For points per minute, the value 20 * 2.5 = 50 px maps to y 220 under the same Y_Null.
        If rbtPkteProMinLangzeit.Checked = True Then
            g.DrawString("100", fontAchse, Brushes.Black, -4, 14)
            g.DrawString("80", fontAchse, Brushes.Black, 0, 64)
            g.DrawString("60", fontAchse, Brushes.Black, 0, 114)
            g.DrawString("40", fontAchse, Brushes.Black, 0, 164)
            g.DrawString("20", fontAchse, Brushes.Black, 0, 214)
        End If

        ' Restores X_Null so that other boxes painting afterwards see the unshifted origin.
        X_Null = X_Null - 2

    End Sub

    ''' <summary>
    ''' Draws the top stub of the Y axis with an arrow head and the caption of the selected series,
    ''' using the same temporary X_Null shift of 2.
    ''' </summary>
    Private Sub picLangZYBeschriftung_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picLangZYBeschriftung.Paint

        Dim g As System.Drawing.Graphics
        Dim penAchse As New Pen(Brushes.Black, 1) ' Zum Zeichen der Koordinatenachsen des PictureBox 
        Dim fontAchse As New Font("Arial", 8)

        g = e.Graphics

        X_Null = X_Null + 2
        g.DrawLine(penAchse, X_Null, 0, X_Null, 20)

        If rbtRTLangzeit.Checked = True Then
            g.DrawString("Reaktionszeit (Sekunden)", fontAchse, Brushes.Black, X_Null + 8, 1)
        End If

        If rbtQualitätLangzeit.Checked = True Then
            g.DrawString("Bearbeitungsqualität (in %)", fontAchse, Brushes.Black, X_Null + 8, 1)
        End If

        If rbtPkteProMinLangzeit.Checked = True Then
            g.DrawString("Punkte pro Minute (1 Punkt entspricht einer richtigen und schnellen Reaktion)", fontAchse, Brushes.Black, X_Null + 8, 1)
        End If

        ' The two strokes meet at (X_Null, 0) to form the upward arrow head.
        g.DrawLine(penAchse, X_Null - 3, 5, X_Null, 0)
        g.DrawLine(penAchse, X_Null + 3, 5, X_Null, 0)
        X_Null = X_Null - 2

    End Sub


    Private Sub picLangZXBeschriftung_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picLangZXBeschriftung.Paint

        Dim g As System.Drawing.Graphics
        Dim fontAchse As New Font("Arial", 8)

        g = e.Graphics

        g.DrawString("Anzahl Trainings", fontAchse, Brushes.Black, 0, 0)

    End Sub

    ''' <summary>
    ''' Three strokes converging on (7, 5) form the arrow head at the right end of the long-term X
    ''' axis.
    ''' </summary>
    Private Sub picLangZXSpitze_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picLangZXSpitze.Paint

        Dim g As System.Drawing.Graphics
        Dim penAchse As New Pen(Brushes.Black, 1) ' Zum Zeichen der Koordinatenachsen des PictureBox 

        g = e.Graphics
        g.DrawLine(penAchse, 0, 5, 7, 5)
        g.DrawLine(penAchse, 0, 2, 7, 5)
        g.DrawLine(penAchse, 0, 8, 7, 5)

    End Sub

    ''' <summary>
    ''' Caption of the single-session chart's Y axis. It explains that points above the duration
    ''' axis mark false reactions and points below mark omissions.
    ''' </summary>
    Private Sub picEinzelYBeschriftung_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picEinzelYBeschriftung.Paint

        Dim g As System.Drawing.Graphics
        Dim penAchse As New Pen(Brushes.Black, 1) ' Zum Zeichen der Koordinatenachsen des PictureBox 
        Dim fontAchse As New Font("Arial", 8)

        g = e.Graphics

        X_Null = X_Null + 2
        g.DrawLine(penAchse, X_Null, 0, X_Null, 20)

        g.DrawString("Reaktionszeit (Sekunden)" & " " & " - (Punkt über der Achse der Trainingsdauer: Fehlreaktion;" & " " & " Punkt unter der Achse: Auslassung)", fontAchse, Brushes.Black, X_Null + 8, 1)

        g.DrawLine(penAchse, X_Null - 3, 5, X_Null, 0)
        g.DrawLine(penAchse, X_Null + 3, 5, X_Null, 0)
        X_Null = X_Null - 2

    End Sub

    ''' <summary>
    ''' The same right-pointing arrow head, for the single-session X axis.
    ''' </summary>
    Private Sub picEinzelXSpitze_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picEinzelXSpitze.Paint

        Dim g As System.Drawing.Graphics
        Dim penAchse As New Pen(Brushes.Black, 1) ' Zum Zeichen der Koordinatenachsen des PictureBox 

        g = e.Graphics
        g.DrawLine(penAchse, 0, 5, 7, 5)
        g.DrawLine(penAchse, 0, 2, 7, 5)
        g.DrawLine(penAchse, 0, 8, 7, 5)

    End Sub

    Private Sub picEinzelXBeschriftung_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picEinzelXBeschriftung.Paint

        Dim g As System.Drawing.Graphics
        Dim fontAchse As New Font("Arial", 8)

        g = e.Graphics

        g.DrawString("Trainingsdauer (Minuten)", fontAchse, Brushes.Black, 0, 0)
    End Sub

    ''' <summary>
    ''' Draws the single-session axes with a fixed 620 px X axis and labels "5" to "1" every 50 px.
    ''' Unlike the long-term axis, the ticks cross the axis on both sides.
    ''' </summary>
    Private Sub picEinzelYAchse_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles picEinzelYAchse.Paint

        Dim g As System.Drawing.Graphics
        Dim penAchse As New Pen(Brushes.Black, 1) ' Zum Zeichen der Koordinatenachsen des PictureBox 
        Dim fontAchse As New Font("Arial", 8)

        g = e.Graphics

        X_Null = X_Null + 2
        ' The X axis of this chart is drawn at Y_Null inside the Y-axis box, with a length that
        ' does not depend on the data.
        g.DrawLine(penAchse, 15, Y_Null, 15 + 620, Y_Null)
        g.DrawLine(penAchse, X_Null, 0, X_Null, 275)

        g.DrawLine(penAchse, X_Null - 5, 20, X_Null + 5, 20)
        g.DrawLine(penAchse, X_Null - 5, 70, X_Null + 5, 70)
        g.DrawLine(penAchse, X_Null - 5, 120, X_Null + 5, 120)
        g.DrawLine(penAchse, X_Null - 5, 170, X_Null + 5, 170)
        g.DrawLine(penAchse, X_Null - 5, 220, X_Null + 5, 220)

        g.DrawLine(penAchse, X_Null - 5, 5, 20, 0)
        g.DrawLine(penAchse, X_Null + 5, 5, 20, 0)

        g.DrawString("5", fontAchse, Brushes.Black, 3, 14)
        g.DrawString("4", fontAchse, Brushes.Black, 3, 64)
        g.DrawString("3", fontAchse, Brushes.Black, 3, 114)
        g.DrawString("2", fontAchse, Brushes.Black, 3, 164)
        g.DrawString("1", fontAchse, Brushes.Black, 3, 214)
        X_Null = X_Null - 2

    End Sub

    ''' <summary>
    ''' Repaints the plot, Y axis and caption together so that the series, its labels and its title
    ''' always match the selected radio button. The other two radio handlers do the same.
    ''' </summary>
    Private Sub rbtRTLangzeit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtRTLangzeit.CheckedChanged
        picLangZeitVerlauf.Refresh()
        picLangZYAchse.Refresh()
        picLangZYBeschriftung.Refresh()
    End Sub

    Private Sub rbtQualitätLangzeit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtQualitätLangzeit.CheckedChanged
        picLangZeitVerlauf.Refresh()
        picLangZYAchse.Refresh()
        picLangZYBeschriftung.Refresh()
    End Sub

    Private Sub rbtPkteProMinLangzeit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtPkteProMinLangzeit.CheckedChanged
        picLangZeitVerlauf.Refresh()
        picLangZYAchse.Refresh()
        picLangZYBeschriftung.Refresh()
    End Sub

    ''' <summary>
    ''' Runs AlteErgebnisseLaden on the BackgroundWorker's pool thread, so it must not touch
    ''' controls directly.
    ''' </summary>
    Private Sub bgwBackgroundWorker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwBackgroundWorker.DoWork
        AlteErgebnisseLaden()
    End Sub

    ''' <summary>
    ''' Raised on the UI thread for each ReportProgress call, so the controls can be updated here.
    ''' Both progress bars take the same percentage.
    ''' </summary>
    Private Sub bgwBackgroundWorker_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgwBackgroundWorker.ProgressChanged
        pgbEinzelLoading.Value = e.ProgressPercentage
        pgbLangzeitLoading.Value = e.ProgressPercentage
        ' The wait text is only shown when results are displayed without a preceding training.
        If blnErgebnisAnzeigeOhneTraining = True Then
            lblZusfassDaten.Text = "Bitte warten - frühere Ergebnisse suchen / einlesen... " & e.ProgressPercentage.ToString & "%"
            lblZusfassDatenA.Text = "Bitte warten - frühere Ergebnisse suchen / einlesen... " & e.ProgressPercentage.ToString & "%"
        End If
    End Sub

End Class
