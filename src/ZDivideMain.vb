''' <summary>
''' The training window. Hauptformular sets the public fields before ShowDialog; Ergebnis reads
''' the counts and the entry arrays afterwards.
''' </summary>
Public Class ZDivideMain

    ' Header of Users.lst and of the result files
    Public Const SpeicherVersion As Int16 = 1

    ' Set by Hauptformular before the training
    Public TrainingsdauerGeplant As Double                  'Sekunden
    ''' <summary>
    ''' Each flag switches one task on: Shown enables that task's timer only when its flag is set,
    ''' and the key handler ignores keys for tasks that are off.
    ''' </summary>
    Public SkalaTraining, KreisTraining, ZeichenTraining, TonTraining As Boolean
    Public KreisPause, GlobalAdaptiv, SpezifischAdaptiv, RestZeitAnzeigen As Boolean
    Public AufgabeLinks, AufgabeMitte, AufgabeRechts As Char
    ''' <summary>
    ''' Used in two places: 1 enables timGlobalTakt in Shown, and 2 makes Eintragen adapt the task's
    ''' interval after every entry. With 0, neither path runs, so the intervals stay as set.
    ''' </summary>
    Public Adaptivität As Byte                              '0 fest, 1 global, 2 spezifisch
    Public SkalaTempo As Integer                            'ms
    ''' <summary>
    ''' Each array holds the task's last five scores (index 0 to 4, newest at 4). A hit scores 100
    ''' and an error or omission scores 0. TempoAnpassen works on the mean of these scores.
    ''' </summary>
    Public SkalaTempFeld(4), KreisTempFeld(4), ZeichenTempFeld(4), TonTempFeld(4) As Integer
    ''' <summary>
    ''' Chance of a target per stimulus, between 0 and 1. It is compared with Rnd(), so 0 never
    ''' gives a target and 1 always does.
    ''' </summary>
    Public SkalaWKeit, KreisWKeit, ZeichenWKeit, TonWKeit As Double
    Public AblenkerRichtungLinksRechts As Integer           '-1 links, 1 rechts
    Public UserName As String
    Public StartZeit As Date

    ' Results read by Ergebnis
    Public AnzahlKreis, AnzahlZeichen, AnzahlSkala, AnzahlTon As Integer
    Public KreisRichtige, KreisFehler, KreisAuslassungen As Integer
    Public ZeichenRichtige, ZeichenFehler, ZeichenAuslassungen As Integer
    Public SkalaRichtige, SkalaFehler, SkalaAuslassungen As Integer
    Public TonRichtige, TonFehler, TonAuslassungen As Integer
    ''' <summary>
    ''' Parallel arrays: entry i of an RTFeld is a reaction time in ms (negative for an error, 0 for
    ''' an omission), and entry i of the matching TempoFeld is the task's interval at that moment.
    ''' </summary>
    Public KreisRTFeld(), ZeichenRTFeld(), SkalaRTFeld(), TonRTFeld() As Short
    Public KreisTempoFeld(), ZeichenTempoFeld(), SkalaTempoFeld(), TonTempoFeld() As Short
    Public TrainingsZeitspanne As TimeSpan

    ' Task numbers of the arrays below: 0 Skala, 1 Kreis, 2 Zeichen, 3 Ton
    Private Const Skala As Integer = 0, Kreis As Integer = 1, Zeichen As Integer = 2, Ton As Integer = 3

    ''' <summary>
    ''' The 40 ms tick drives the scale needle and the distractor bands; the 1 s tick checks the
    ''' planned duration.
    ''' </summary>
    Private WithEvents timAnimation As New Timer With {.Interval = 40}
    Private WithEvents timUhr As New Timer With {.Interval = 1000}
    Private stwTraining As New Stopwatch
    Private blnBeendet As Boolean
    ''' <summary>
    ''' Indexed by the task constants. blnZielOffen is true while a target can be answered, and
    ''' blnBeantwortet marks that it has been answered.
    ''' </summary>
    Private blnZielOffen(3), blnBeantwortet(3) As Boolean
    Private lngReizBeginn(3) As Long                     'ms seit Trainingsbeginn
    Private clrKreis As Color
    Private blnKreisSichtbar As Boolean
    Private chrZeichen As String = ""
    ''' <summary>
    ''' -1 means no scale cycle has started yet, so the first animation tick starts one.
    ''' </summary>
    Private lngSkalaZyklusBeginn As Long = -1
    Private sngSkalaSpitze, sngSkalaStand As Single
    ''' <summary>
    ''' Stripe offset in pixels: 0, 2, … 38, then back to 0.
    ''' </summary>
    Private intAblenkerVersatz As Integer
    Private tonHoch, tonTief As Media.SoundPlayer

    Private Sub ZDivideMain_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Empty arrays rather than Nothing: Anhängen reads Length before growing them, and
        ' Ergebnis gets an empty array for a task with no entries.
        KreisRTFeld = New Short() {} : ZeichenRTFeld = New Short() {} : SkalaRTFeld = New Short() {} : TonRTFeld = New Short() {}
        KreisTempoFeld = New Short() {} : ZeichenTempoFeld = New Short() {} : SkalaTempoFeld = New Short() {} : TonTempoFeld = New Short() {}
        If TonTraining Then
            ' The players exist only for tone training, which is the only case where timTonTakt
            ' runs and plays them.
            tonHoch = New Media.SoundPlayer(Hauptformular.strAppPath & "Wavhoch.wav")
            tonTief = New Media.SoundPlayer(Hauptformular.strAppPath & "Wavtief.wav")
        End If
        lblRestZeit.Visible = RestZeitAnzeigen
        ' The stopwatch starts before the timers, so every stimulus and reaction time counts from
        ' this point.
        stwTraining.Start()
        timKreisTakt.Enabled = KreisTraining
        timZeichenTakt.Enabled = ZeichenTraining
        timTonTakt.Enabled = TonTraining
        timGlobalTakt.Enabled = (Adaptivität = 1)
        timAnimation.Start()
        timUhr.Start()
        ' Shows the full duration at once instead of after the first one-second tick.
        RestZeitZeigen()
    End Sub

#Region "Aufgaben"
    ''' <summary>
    ''' Starts a new stimulus of a task: a target window still open counts as an omission, then
    ''' the new one is a target with the task's chance.
    ''' </summary>
    Private Function NeuerReiz(ByVal intAufgabe As Integer, ByVal dblWKeit As Double) As Boolean
        ' The previous stimulus's target window is closed first, so an unanswered target is
        ' entered as an omission before the new stimulus starts.
        ZielfensterSchliessen(intAufgabe)
        lngReizBeginn(intAufgabe) = stwTraining.ElapsedMilliseconds
        blnZielOffen(intAufgabe) = Rnd() < dblWKeit
        blnBeantwortet(intAufgabe) = False
        Return blnZielOffen(intAufgabe)
    End Function

    Private Sub ZielfensterSchliessen(ByVal intAufgabe As Integer)
        If blnZielOffen(intAufgabe) And Not blnBeantwortet(intAufgabe) Then Eintragen(intAufgabe, 0)
        blnZielOffen(intAufgabe) = False
    End Sub

    Private Sub timKreisTakt_Tick(sender As Object, e As EventArgs) Handles timKreisTakt.Tick
        AnzahlKreis += 1
        ' Targets are red. Non-targets take blue, green or yellow through index Int(Rnd()*3),
        ' which is 0 to 2.
        clrKreis = If(NeuerReiz(Kreis, KreisWKeit), Color.Red, {Color.Blue, Color.Green, Color.Yellow}(Int(Rnd() * 3)))
        blnKreisSichtbar = True
        ' With KreisPause the circle is hidden again by timKreisDauer; otherwise it stays until
        ' the next tick.
        timKreisDauer.Enabled = KreisPause
        GruppeKreis.Invalidate()
    End Sub

    Private Sub timKreisDauer_Tick(sender As Object, e As EventArgs) Handles timKreisDauer.Tick
        ' Stopping makes the timer one-shot per stimulus; the next timKreisTakt tick enables it
        ' again.
        timKreisDauer.Stop()
        blnKreisSichtbar = False
        GruppeKreis.Invalidate()
    End Sub

    Private Sub timZeichenTakt_Tick(sender As Object, e As EventArgs) Handles timZeichenTakt.Tick
        AnzahlZeichen += 1
        ' Letters that read like digits (I, O, S, B, Z) are left out
        If NeuerReiz(Zeichen, ZeichenWKeit) Then
            ' Int(Rnd()*21)+1 gives 1 to 21, the 1-based positions in the 21-letter string. A
            ' target shows a letter and a non-target shows a digit.
            chrZeichen = Mid("ACDEFGHJKLMNPQRTUVWXY", Int(Rnd() * 21) + 1, 1)
        Else
            ' A digit from 1 to 9.
            chrZeichen = CStr(Int(Rnd() * 9) + 1)
        End If
        GruppeZeichen.Invalidate()
    End Sub

    Private Sub timTonTakt_Tick(sender As Object, e As EventArgs) Handles timTonTakt.Tick
        AnzahlTon += 1
        Try
            ' The high tone marks a target and the low tone a non-target.
            If NeuerReiz(Ton, TonWKeit) Then tonHoch.Play() Else tonTief.Play()
        Catch ex As Exception
            ' without a sound device the training goes on silently
        End Try
    End Sub

    ''' <summary>
    ''' Every 40 ms: the scale needle rises to its peak in the first half of each SkalaTempo cycle
    ''' and falls back in the second. A target peaks between 85 and 95 %, any other between 30 and
    ''' 65 %; the target window is open while the needle is in the yellow zone (above 75 %).
    ''' The distractor bands move on.
    ''' </summary>
    Private Sub timAnimation_Tick(sender As Object, e As EventArgs) Handles timAnimation.Tick
        Dim lngJetzt As Long = stwTraining.ElapsedMilliseconds
        If SkalaTraining Then
            ' A new cycle starts on the first tick or once SkalaTempo ms have passed. Any window
            ' still open from the last cycle is closed first.
            If lngSkalaZyklusBeginn < 0 Or lngJetzt - lngSkalaZyklusBeginn >= SkalaTempo Then
                ZielfensterSchliessen(Skala)
                lngSkalaZyklusBeginn = lngJetzt
                AnzahlSkala += 1
                sngSkalaSpitze = If(Rnd() < SkalaWKeit, 0.85F + Rnd() * 0.1F, 0.3F + Rnd() * 0.35F)
            End If
            ' This is a triangle wave. With SkalaTempo 2000 and peak 0.9: at 0 ms the level is 0,
            ' at 500 ms it is 0.45, at 1000 ms 0.9, and at 2000 ms 0 again. Non-target peaks reach
            ' at most 0.65, so they never enter the 0.75 zone.
            sngSkalaStand = sngSkalaSpitze * (1 - Math.Abs(2 * (lngJetzt - lngSkalaZyklusBeginn) / SkalaTempo - 1))
            ' The comparison with lngReizBeginn lets the window open only once per cycle. After it
            ' closes on the way down, it cannot reopen. Reaction time is measured from entering
            ' the yellow zone. With peak 0.85 and 2000 ms, the zone spans about 882 to 1118 ms.
            If sngSkalaStand >= 0.75F And Not blnZielOffen(Skala) And lngReizBeginn(Skala) < lngSkalaZyklusBeginn Then
                lngReizBeginn(Skala) = lngJetzt
                blnZielOffen(Skala) = True
                blnBeantwortet(Skala) = False
            ElseIf sngSkalaStand < 0.75F And blnZielOffen(Skala) Then
                ' Leaving the zone unanswered counts as an omission.
                ZielfensterSchliessen(Skala)
            End If
            GruppeSkala.Invalidate()
        End If
        ' 2 px per 40 ms tick, wrapping at 40, which is one stripe period (20 px black, 20 px
        ' gap).
        intAblenkerVersatz = (intAblenkerVersatz + 2) Mod 40
        For Each picAblenker As PictureBox In {picAblenkerLinks, picAblenkerRechts, picAblenkerOben, picAblenkerUnten}
            If picAblenker.Visible Then picAblenker.Invalidate()
        Next
    End Sub
#End Region

#Region "Tasten und Wertung"
    Private Sub ZDivideMain_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Dim chrAufgabe As Char
        Select Case e.KeyCode
            Case Keys.Escape
                ' This flag on Ergebnis makes Escape end the training without saving it.
                Ergebnis.blnNichtSpeichern = True
                TrainingBeenden()
                Exit Sub
            Case Keys.Left : chrAufgabe = AufgabeLinks
            Case Keys.Down : chrAufgabe = AufgabeMitte
            Case Keys.Right : chrAufgabe = AufgabeRechts
            ' Space always answers the tone task.
            Case Keys.Space : chrAufgabe = "o"c
            Case Else : Exit Sub
        End Select
        e.Handled = True
        ' InStr is 1-based and returns 0 when the character is not found. The order "tkzo" matches
        ' Skala, Kreis, Zeichen and Ton, so 't' gives 0. A key mapped to any other character gives
        ' -1 and is ignored.
        Dim intAufgabe As Integer = InStr("tkzo", chrAufgabe) - 1
        If intAufgabe < 0 OrElse Not {SkalaTraining, KreisTraining, ZeichenTraining, TonTraining}(intAufgabe) Then Exit Sub

        Dim lngZeit As Long = stwTraining.ElapsedMilliseconds - lngReizBeginn(intAufgabe)
        ' Only the first press in an open window is a hit. A second press, or a press without a
        ' target, is an error.
        If blnZielOffen(intAufgabe) And Not blnBeantwortet(intAufgabe) Then
            blnBeantwortet(intAufgabe) = True
            ' The time is clamped to at least 1, so a hit can never read as an omission (0), and
            ' to at most 32767, so it fits in a Short.
            Eintragen(intAufgabe, CShort(Math.Min(Math.Max(lngZeit, 1), 32767)))
        Else
            ' Errors are stored as negative times, from -1 down to -32768.
            Eintragen(intAufgabe, CShort(-Math.Min(Math.Max(lngZeit, 1), 32768)))
        End If
    End Sub

    ''' <summary>
    ''' Appends one entry (reaction time, negative for an error, 0 for an omission) and the task's
    ''' current interval, counts it, shifts its score into the task's last five and shows it.
    ''' </summary>
    Private Sub Eintragen(ByVal intAufgabe As Integer, ByVal shtWert As Short)
        Select Case intAufgabe
            Case Skala : Anhängen(SkalaRTFeld, SkalaTempoFeld, SkalaRichtige, SkalaFehler, SkalaAuslassungen, SkalaTempFeld, shtWert, Intervall(Skala))
            Case Kreis : Anhängen(KreisRTFeld, KreisTempoFeld, KreisRichtige, KreisFehler, KreisAuslassungen, KreisTempFeld, shtWert, Intervall(Kreis))
            Case Zeichen : Anhängen(ZeichenRTFeld, ZeichenTempoFeld, ZeichenRichtige, ZeichenFehler, ZeichenAuslassungen, ZeichenTempFeld, shtWert, Intervall(Zeichen))
            Case Ton : Anhängen(TonRTFeld, TonTempoFeld, TonRichtige, TonFehler, TonAuslassungen, TonTempFeld, shtWert, Intervall(Ton))
        End Select
        ' Tag carries the value to picFeedback_Paint.
        Dim picFeedback As PictureBox = {picSkalaFeedback, picKreisFeedback, picZeichenFeedback, picTonFeedback}(intAufgabe)
        picFeedback.Tag = shtWert
        picFeedback.Invalidate()
        If Adaptivität = 2 Then
            ' Example: four hits and one omission give a mean of 80, which shortens this task's
            ' interval.
            Dim dblMittel As Double = {SkalaTempFeld, KreisTempFeld, ZeichenTempFeld, TonTempFeld}(intAufgabe).Average()
            TempoAnpassen(intAufgabe, dblMittel)
        End If
    End Sub

    Private Sub Anhängen(ByRef RTFeld() As Short, ByRef TempoFeld() As Short, ByRef R As Integer, ByRef F As Integer, ByRef A As Integer,
                         ByVal TempFeld() As Integer, ByVal shtWert As Short, ByVal intIntervall As Integer)
        ' Each entry grows both arrays by one element, copying the existing contents.
        ReDim Preserve RTFeld(RTFeld.Length)
        ReDim Preserve TempoFeld(TempoFeld.Length)
        RTFeld(RTFeld.Length - 1) = shtWert
        ' The interval is capped at 32767 so it fits in a Short.
        TempoFeld(TempoFeld.Length - 1) = CShort(Math.Min(intIntervall, 32767))
        If shtWert > 0 Then R += 1 Else If shtWert < 0 Then F += 1 Else A += 1
        ' Shifts the scores one place left, dropping the oldest, so the newest always sits at
        ' index 4.
        Array.Copy(TempFeld, 1, TempFeld, 0, 4)
        TempFeld(4) = If(shtWert > 0, 100, 0)
    End Sub

    Private Sub picFeedback_Paint(sender As Object, e As PaintEventArgs) Handles picSkalaFeedback.Paint, picKreisFeedback.Paint, picZeichenFeedback.Paint, picTonFeedback.Paint
        Dim picFeedback As PictureBox = sender
        ' Nothing is drawn until the first entry for this task.
        If picFeedback.Tag Is Nothing Then Exit Sub
        Dim shtWert As Short = picFeedback.Tag
        Dim strText As String = If(shtWert > 0, shtWert & " ms", If(shtWert < 0, "Fehler", "Auslassung"))
        Dim clrText As Color = If(shtWert > 0, Color.Green, If(shtWert < 0, Color.Red, Color.Orange))
        ' The font is half the box height, but at least 8 px.
        Using fntText As New Font("Arial", Math.Max(8, picFeedback.Height \ 2), GraphicsUnit.Pixel)
            TextRenderer.DrawText(e.Graphics, strText, fntText, picFeedback.ClientRectangle, clrText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Using
    End Sub
#End Region

#Region "Adaptivität"
    Private Function Intervall(ByVal intAufgabe As Integer) As Integer
        ' The scale has no timer of its own; its cycle length is SkalaTempo, which the animation
        ' tick checks.
        Return {SkalaTempo, timKreisTakt.Interval, timZeichenTakt.Interval, timTonTakt.Interval}(intAufgabe)
    End Function

    ''' <summary>
    ''' A mean score of 80 or more shortens the task's interval by a tenth (not below 1000 ms), 40
    ''' or less lengthens it by a tenth (not above 8000 ms).
    ''' </summary>
    Private Sub TempoAnpassen(ByVal intAufgabe As Integer, ByVal dblMittel As Double)
        ' Means between 40 and 80 leave the interval unchanged. Example: 2000 ms with mean 100
        ' becomes 1800, and with mean 0 becomes 2200.
        Dim intNeu As Integer = Intervall(intAufgabe)
        If dblMittel >= 80 Then intNeu = Math.Max(1000, CInt(intNeu * 0.9))
        If dblMittel <= 40 Then intNeu = Math.Min(8000, CInt(intNeu * 1.1))
        Select Case intAufgabe
            Case Skala : SkalaTempo = intNeu
            Case Kreis
                timKreisTakt.Interval = intNeu
                ' The circle is shown for 80 % of the interval, so it disappears before the next
                ' stimulus.
                timKreisDauer.Interval = CInt(intNeu * 0.8)
            Case Zeichen : timZeichenTakt.Interval = intNeu
            Case Ton : timTonTakt.Interval = intNeu
        End Select
    End Sub

    ''' <summary>
    ''' Pools the five scores of every active task, then applies that one shared mean to each active
    ''' task.
    ''' </summary>
    Private Sub timGlobalTakt_Tick(sender As Object, e As EventArgs) Handles timGlobalTakt.Tick
        Dim lstWerte As New List(Of Integer)
        Dim blnTraining() As Boolean = {SkalaTraining, KreisTraining, ZeichenTraining, TonTraining}
        Dim intTempFeld()() As Integer = {SkalaTempFeld, KreisTempFeld, ZeichenTempFeld, TonTempFeld}
        For intAufgabe As Integer = 0 To 3
            If blnTraining(intAufgabe) Then lstWerte.AddRange(intTempFeld(intAufgabe))
        Next
        ' Average throws on an empty list, which happens when no task is active.
        If lstWerte.Count = 0 Then Exit Sub
        For intAufgabe As Integer = 0 To 3
            If blnTraining(intAufgabe) Then TempoAnpassen(intAufgabe, lstWerte.Average())
        Next
    End Sub
#End Region

#Region "Zeichnen"
    Private Sub GruppeKreis_Paint(sender As Object, e As PaintEventArgs) Handles GruppeKreis.Paint
        If Not blnKreisSichtbar Then Exit Sub
        ' The circle is 60 % of the smaller side, centred in the box.
        Dim intD As Integer = CInt(Math.Min(GruppeKreis.Width, GruppeKreis.Height) * 0.6)
        Using brsKreis As New SolidBrush(clrKreis)
            e.Graphics.FillEllipse(brsKreis, (GruppeKreis.Width - intD) \ 2, (GruppeKreis.Height - intD) \ 2, intD, intD)
        End Using
    End Sub

    Private Sub GruppeZeichen_Paint(sender As Object, e As PaintEventArgs) Handles GruppeZeichen.Paint
        Using fntZeichen As New Font("Arial", GruppeZeichen.Height \ 2, FontStyle.Bold, GraphicsUnit.Pixel)
            TextRenderer.DrawText(e.Graphics, chrZeichen, fntZeichen, GruppeZeichen.ClientRectangle, Color.Black, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Using
    End Sub

    Private Sub GruppeSkala_Paint(sender As Object, e As PaintEventArgs) Handles GruppeSkala.Paint
        ' The scale column is centred, one fifth of the width wide and 80 % of the height tall,
        ' starting 10 % from the top.
        Dim rctSkala As New Rectangle(GruppeSkala.Width \ 2 - GruppeSkala.Width \ 10, GruppeSkala.Height \ 10, GruppeSkala.Width \ 5, GruppeSkala.Height * 8 \ 10)
        ' The yellow top quarter of the column is the 0.75 target zone.
        e.Graphics.FillRectangle(Brushes.Yellow, rctSkala.X, rctSkala.Y, rctSkala.Width, rctSkala.Height \ 4)
        e.Graphics.DrawRectangle(Pens.Black, rctSkala)
        ' A level of 0 sits at the bottom of the column and 1 at the top.
        Dim intY As Integer = rctSkala.Bottom - CInt(sngSkalaStand * rctSkala.Height)
        Using penNadel As New Pen(Color.Red, 3)
            e.Graphics.DrawLine(penNadel, rctSkala.X - 10, intY, rctSkala.Right + 10, intY)
        End Using
    End Sub

    ''' <summary>
    ''' Black and white stripes that move on: the left and right bands downward, the top and bottom
    ''' bands in AblenkerRichtungLinksRechts.
    ''' </summary>
    Private Sub picAblenker_Paint(sender As Object, e As PaintEventArgs) Handles picAblenkerLinks.Paint, picAblenkerRechts.Paint, picAblenkerOben.Paint, picAblenkerUnten.Paint
        Dim picAblenker As PictureBox = sender
        Dim blnSenkrecht As Boolean = picAblenker Is picAblenkerLinks Or picAblenker Is picAblenkerRechts
        Dim intLänge As Integer = If(blnSenkrecht, picAblenker.Height, picAblenker.Width)
        ' With direction -1, the offset v becomes (40 - v) Mod 40, so the stripes run the other
        ' way. For example, 6 becomes 34.
        Dim intVersatz As Integer = If(blnSenkrecht, intAblenkerVersatz, (intAblenkerVersatz * AblenkerRichtungLinksRechts + 40) Mod 40)
        ' Starting one period before 0 draws the stripe that is only partly inside the band.
        For intPos As Integer = intVersatz - 40 To intLänge Step 40
            If blnSenkrecht Then
                e.Graphics.FillRectangle(Brushes.Black, 0, intPos, picAblenker.Width, 20)
            Else
                e.Graphics.FillRectangle(Brushes.Black, intPos, 0, 20, picAblenker.Height)
            End If
        Next
    End Sub
#End Region

#Region "Uhr und Ende"
    Private Sub timUhr_Tick(sender As Object, e As EventArgs) Handles timUhr.Tick
        ' The duration is checked once per second, so the training can run up to a second past the
        ' plan.
        If stwTraining.Elapsed.TotalSeconds >= TrainingsdauerGeplant Then
            TrainingBeenden()
        Else
            RestZeitZeigen()
        End If
    End Sub

    Private Sub RestZeitZeigen()
        ' CInt rounds to the nearest second. Example: 125 seconds shows as "2:05".
        Dim intRest As Integer = Math.Max(0, CInt(TrainingsdauerGeplant - stwTraining.Elapsed.TotalSeconds))
        lblRestZeit.Text = "Restzeit: " & intRest \ 60 & ":" & Format(intRest Mod 60, "00")
    End Sub

    ''' <summary>
    ''' Ends the training: timers stop, open target windows count as omissions, the results window
    ''' shows this training, then the training window closes.
    ''' </summary>
    Private Sub TrainingBeenden()
        ' The guard stops a second call from doing anything, for example when Escape and the clock
        ' both end the training.
        If blnBeendet Then Exit Sub
        blnBeendet = True
        For Each timTakt As Timer In {timAnimation, timUhr, timGlobalTakt, timKreisTakt, timKreisDauer, timZeichenTakt, timTonTakt}
            timTakt.Stop()
        Next
        stwTraining.Stop()
        For intAufgabe As Integer = 0 To 3
            ' An unanswered target still open is entered as an omission before Ergebnis reads the
            ' counts.
            ZielfensterSchliessen(intAufgabe)
        Next
        ' Read after the stopwatch has stopped, so the value is final.
        TrainingsZeitspanne = stwTraining.Elapsed
        Me.Hide()
        ' This window stays hidden while the results window is shown modally, and closes once it
        ' returns.
        Ergebnis.ShowDialog()
        Me.Close()
    End Sub
#End Region

End Class
