''' <summary>
''' Runs short trainings through Hilfen.Trainieren, which takes a setup step, a step called during
''' the training and a function that reads results from the training and result windows. Each task
''' test enables a single task with NurAufgabe and sets its stimulus probability to 1. It then
''' answers only the first stimulus, twice, with ErsterReizZweimal, and RichtigFehlerAuslassung
''' checks that this gives one correct answer, one error and omissions for the rest. Other tests
''' cover the timer intervals chosen in the options, the adaptive shortening of the interval and
''' what an aborted training keeps.
''' </summary>
Public Class TrainingTests

    ''' <summary>
    ''' Answers the first stimulus twice after verzögerung ms (a correct answer, then an error) and
    ''' leaves the next ones unanswered (omissions).
    ''' </summary>
    Private Shared Function ErsterReizZweimal(anzahl As Func(Of ZDivideMain, Integer), k As Keys, verzögerung As Integer) As Action(Of ZDivideMain)
        ' The stopwatch and flag are captured by the returned lambda, so they keep their values
        ' between calls, and each call to ErsterReizZweimal gets its own pair.
        Dim stw As New Stopwatch
        Dim gedrückt As Boolean
        Return Sub(z)
                   ' Timing starts at the first call that sees the counter at 1, when the first
                   ' stimulus has appeared. Later stimuli get no answer because the flag is set
                   ' after one pair of presses.
                   If anzahl(z) = 1 And Not stw.IsRunning Then stw.Start()
                   If stw.ElapsedMilliseconds >= verzögerung And Not gedrückt Then
                       ' Two presses in a row: the first counts as the correct answer, and the
                       ' second, for a stimulus already answered, counts as an error.
                       Hilfen.Taste(z, k)
                       Hilfen.Taste(z, k)
                       gedrückt = True
                   End If
               End Sub
    End Function

    Private Shared Sub NurAufgabe(chk As CheckBox)
        Dim f = Hilfen.Haupt
        For Each c In {f.chkSkalaTraining, f.chkKreisTraining, f.chkZeichenTraining, f.chkTonTraining}
            ' All four boxes are set so that only the given task stays checked, and a choice from
            ' an earlier test cannot add a second task.
            c.Checked = c Is chk
        Next
    End Sub

    <SetUp>
    Public Sub Vorher()
        ' Every test starts from a freshly started main window.
        Hilfen.Starten()
    End Sub

    ''' <summary>
    ''' In the reaction-time array, a positive entry is a correct answer, a negative one an error
    ''' and 0 an omission. The first entry must lie within 1 to 400 ms. For five stimuli the counts
    ''' must be 1 correct, 1 error and 5 - 2 = 3 omissions.
    ''' </summary>
    Private Shared Sub RichtigFehlerAuslassung(feld() As Short, r As Integer, f As Integer, a As Integer)
        Assert.That(feld.Where(Function(x) x > 0).Count(), [Is].EqualTo(1), String.Join("; ", feld))
        Assert.That(feld(0), [Is].InRange(1S, 400S))
        Assert.That(feld(1), [Is].LessThan(0S))
        ' At least one omission is required, so the training must run long enough for a second
        ' stimulus.
        Assert.That(feld.Skip(2), [Is].Not.Empty.And.All.EqualTo(0S))
        Assert.That({r, f, a}, [Is].EqualTo({1, 1, feld.Length - 2}))
    End Sub

    <Test>
    Public Sub Kreis_richtig_Fehler_Auslassung()
        NurAufgabe(Hilfen.Haupt.chkKreisTraining)
        Dim erg = Hilfen.Trainieren(Sub(z)
                                 ' Probability 1 and a 400 ms cycle give a stimulus in every
                                 ' cycle, and the answer after 100 ms falls inside the first one's
                                 ' cycle.
                                 z.TrainingsdauerGeplant = 2
                                 z.KreisWKeit = 1
                                 z.timKreisTakt.Interval = 400
                             End Sub, ErsterReizZweimal(Function(z) z.AnzahlKreis, Keys.Down, 100),
                             Function(z, e) New Object() {z.KreisRTFeld, z.KreisRichtige, z.KreisFehler, z.KreisAuslassungen, e.lblRichtigeRKreis.Text})
        RichtigFehlerAuslassung(erg(0), erg(1), erg(2), erg(3))
        ' The result window's count of correct circle answers must agree with the training's
        ' counter.
        Assert.That(erg(4), [Is].EqualTo("1"))
    End Sub

    <Test>
    Public Sub Zeichen_richtig_Fehler_Auslassung()
        NurAufgabe(Hilfen.Haupt.chkZeichenTraining)
        Dim erg = Hilfen.Trainieren(Sub(z)
                                 z.TrainingsdauerGeplant = 2
                                 z.ZeichenWKeit = 1
                                 ' This uses the same scheme as the circle test, answered with the
                                 ' Left key; only the circle test also checks the result window.
                                 z.timZeichenTakt.Interval = 400
                             End Sub, ErsterReizZweimal(Function(z) z.AnzahlZeichen, Keys.Left, 100),
                             Function(z, e) New Object() {z.ZeichenRTFeld, z.ZeichenRichtige, z.ZeichenFehler, z.ZeichenAuslassungen})
        RichtigFehlerAuslassung(erg(0), erg(1), erg(2), erg(3))
    End Sub

    <Test>
    Public Sub Ton_richtig_Fehler_Auslassung()
        NurAufgabe(Hilfen.Haupt.chkTonTraining)
        Dim erg = Hilfen.Trainieren(Sub(z)
                                 z.TrainingsdauerGeplant = 2
                                 z.TonWKeit = 1
                                 ' Tone stimuli are answered with the Space key.
                                 z.timTonTakt.Interval = 400
                             End Sub, ErsterReizZweimal(Function(z) z.AnzahlTon, Keys.Space, 100),
                             Function(z, e) New Object() {z.TonRTFeld, z.TonRichtige, z.TonFehler, z.TonAuslassungen})
        RichtigFehlerAuslassung(erg(0), erg(1), erg(2), erg(3))
    End Sub

    <Test>
    Public Sub Skala_richtig_Fehler_Auslassung()
        NurAufgabe(Hilfen.Haupt.chkSkalaTraining)
        ' a cycle of 1200 ms peaks after 600 ms, inside the yellow zone
        Dim erg = Hilfen.Trainieren(Sub(z)
                                 z.TrainingsdauerGeplant = 2
                                 z.SkalaWKeit = 1
                                 ' The scale's cycle length is set through SkalaTempo rather than
                                 ' a timer interval, and the key is pressed 600 ms after the first
                                 ' stimulus.
                                 z.SkalaTempo = 1200
                             End Sub, ErsterReizZweimal(Function(z) z.AnzahlSkala, Keys.Right, 600),
                             Function(z, e) New Object() {z.SkalaRTFeld, z.SkalaRichtige, z.SkalaFehler, z.SkalaAuslassungen})
        RichtigFehlerAuslassung(erg(0), erg(1), erg(2), erg(3))
    End Sub

    <Test>
    Public Sub Gewähltes_Intervall_erreicht_die_Takte()
        ' The 5.0 s option must reach the task timers as 5000 ms, the circle's display time as
        ' 4000 ms and the scale tempo as 5000. Escape in setup aborts at once, so the values are
        ' read as they were set at the start.
        Hilfen.Haupt.rbtSekunden_5_0.Checked = True
        Dim erg = Hilfen.Trainieren(Sub(z) Hilfen.Taste(z, Keys.Escape), Sub(z)
                                                              End Sub,
                             Function(z, e) New Integer() {z.timKreisTakt.Interval, z.timKreisDauer.Interval, z.timZeichenTakt.Interval, z.timTonTakt.Interval, z.SkalaTempo})
        Assert.That(erg, [Is].EqualTo({5000, 4000, 5000, 5000, 5000}))
    End Sub

    <Test>
    Public Sub Spezifische_Adaptivität_verkürzt_nach_richtigen_Antworten()
        NurAufgabe(Hilfen.Haupt.chkKreisTraining)
        ' Adaptive intervals are combined with the task-specific mode, which the result reads back
        ' as Adaptivität 2.
        Hilfen.Haupt.rbtSekunden_Adaptiv.Checked = True
        Hilfen.Haupt.rbtSpezifischeAdaptivität.Checked = True
        Dim erg = Hilfen.Trainieren(Sub(z)
                                 z.TrainingsdauerGeplant = 1
                                 z.KreisWKeit = 1
                                 z.timKreisTakt.Interval = 500
                             End Sub, Sub(z)
                                          ' Only the first circle stimulus is answered, and only
                                          ' once, because the check stops as soon as one correct
                                          ' answer is counted.
                                          If z.AnzahlKreis = 1 And z.KreisRichtige = 0 Then Hilfen.Taste(z, Keys.Down)
                                      End Sub,
                             Function(z, e) New Integer() {z.Adaptivität, z.KreisRichtige, z.KreisTempoFeld(0), z.timKreisTakt.Interval})
        ' the interval was 500 ms at the answer; five scores of 100 shorten it to at least 1000 ms
        Assert.That(erg, [Is].EqualTo({2, 1, 500, 1000}))
    End Sub

    <Test>
    Public Sub Abgebrochenes_Training_wird_nicht_gespeichert_Profil_schon()
        Dim f = Hilfen.Haupt
        ' The user and options are set on the main window, then the training is aborted at once by
        ' Escape.
        f.cboUsername.Text = "Anna"
        f.chkTonTraining.Checked = False
        f.chkGlobalWKeit.Checked = False
        f.updKreisWKeit.Value = 7
        Dim strErgebnisse As String = Hilfen.Trainieren(Sub(z) Hilfen.Taste(z, Keys.Escape), Sub(z)
                                                                               End Sub, Function(z, e) e.lblZusfassName.Text)
        Assert.That(strErgebnisse, [Is].EqualTo("Benutzer: Anna"))
        ' No result folder for Anna may exist, yet after a restart Anna is in the list, and
        ' selecting her restores the task choices and the circle probability 7.
        Assert.That(Directory.Exists(Hilfen.Ordner & "Results\Anna"), [Is].False)

        f = Hilfen.Starten()
        Assert.That(f.cboUsername.Items, Has.Member("Anna"))
        f.cboUsername.SelectedItem = "Anna"
        Assert.That(f.chkTonTraining.Checked, [Is].False)
        Assert.That(f.chkKreisTraining.Checked)
        Assert.That(f.updKreisWKeit.Value, [Is].EqualTo(7))
    End Sub
End Class
