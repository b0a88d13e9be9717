''' <summary>
''' Tests the results window. Each test leaves a Kreis training in the training window through
''' KreisTraining, opens the results window with ErgebnisZeigen, and checks its labels, its text
''' report and the files under the temporary save folder. Setup builds a new main window and deletes
''' the Results folder, so every test starts with no stored trainings. Teardown drops the results
''' window so the next ErgebnisZeigen gets a new one. History checks rely on an earlier
''' ErgebnisZeigen in the same test having saved its training.
''' </summary>
Public Class ErgebnisTests

    <SetUp>
    Public Sub Vorher()
        Hilfen.Starten()
        ' Removing the whole Results tree keeps trainings saved by other tests out of the training
        ' counts and long-term means.
        If Directory.Exists(Hilfen.Ordner & "Results") Then Directory.Delete(Hilfen.Ordner & "Results", True)
    End Sub

    <TearDown>
    Public Sub Nachher()
        ErgebnisSchliessen()
    End Sub

    <Test>
    Public Sub Ergebnis_zeigt_speichert_und_liest_Training()
        ' The entry sign sets the kind: 300, 400, 500 and 1000 are correct, -120 is an error and 0
        ' is an omission. That gives a mean of 2200/4 = 550, a median of (400+500)/2 = 450, and 4
        ' correct out of 6 entries for the expected 67%.
        KreisTraining(#2026-01-05 10:00:00#, 300, 400, 500, 1000, -120, 0)
        Dim f = ErgebnisZeigen()
        Assert.That(f.lblRichtigeRKreis.Text, [Is].EqualTo("4"))
        Assert.That(f.lblFehlerKreis.Text, [Is].EqualTo("1"))
        Assert.That(f.lblAuslassungenKreis.Text, [Is].EqualTo("1"))
        Assert.That(f.lblMWRichtigeRKreis.Text, [Is].EqualTo("550 ms"))
        Assert.That(f.lblQualitätKreis.Text, [Is].EqualTo("67%"))
        ' 300 ms is faster than the reference of 350 ms and earns one point, not more
        Assert.That(f.lblKreisPunkte.Text, [Is].EqualTo(Format(2.925, "#,##0.00")))
        Assert.That(f.txtErgebnis.Text, Does.Contain("Median Reaktionszeit: 450 ms"))
        Assert.That(f.txtErgebnis.Text, Does.Contain("Reaktionszeiten: 300; 400; 500; 1000; -120; 0"))
        ' Saving happens while the window loads, into a folder per user name.
        Assert.That(File.Exists(Hilfen.Ordner & "Results\Tester\circle.bin"))
        Assert.That(f.txtGesamtZahlTrainings.Text, [Is].EqualTo("1"))
        ErgebnisSchliessen()

        ' The second training has two correct reactions of 350 ms. The long-term mean is then
        ' (550+350)/2 = 450 over both saved trainings.
        KreisTraining(#2026-01-06 10:00:00#, 350, 350)
        f = ErgebnisZeigen()
        Assert.That(f.txtGesamtZahlTrainings.Text, [Is].EqualTo("2"))
        Assert.That(f.txtTrainingsNr.Text, [Is].EqualTo("2"))
        Assert.That(f.txtRichtigeMU.Text, [Is].EqualTo("2"))
        Assert.That(f.txtRTMU.Text, [Is].EqualTo("350"))
        Assert.That(f.txtDatum.Text, [Is].EqualTo(#2026-01-06#.ToShortDateString))
        Assert.That(f.txtMWLangzeit.Text, [Is].EqualTo("450"))
    End Sub

    <Test>
    Public Sub Statistik_Median_ungerade_Streuung_Ausreisser_Fehler_Auslassungen()
        ' Eleven correct entries give 6000/11, shown as 545. The sixth sorted value, 400, is the
        ' median. The expected 482 is the deviation with n-1: the squares sum to about 2327285,
        ' and the square root of that over 10 is about 482. Only the 2000 is counted as an
        ' outlier. The sorted list leaves out -5 and both zeros.
        KreisTraining(Now, 400, 400, 400, 400, 400, 400, 400, 400, 400, 400, 2000, -5, 0, 0)
        Dim strText = ErgebnisZeigen().txtErgebnis.Text
        Assert.That(strText, Does.Contain("Mittelwert richtige Reaktionen: 545 ms"))
        Assert.That(strText, Does.Contain("Median Reaktionszeit: 400 ms"))
        Assert.That(strText, Does.Contain("Standardabweichung: 482 ms"))
        Assert.That(strText, Does.Contain("Ausreisser: 1"))
        Assert.That(strText, Does.Contain("Fehlreaktionen: 1;"))
        Assert.That(strText, Does.Contain("Auslassungen: 2;"))
        Assert.That(strText, Does.Contain("Punkte: " & Format(8.925, "#,##0.00")))
        Assert.That(strText, Does.Contain("Sortiert: 400; 400; 400; 400; 400; 400; 400; 400; 400; 400; 2000"))
    End Sub

    <Test>
    Public Sub Statistik_ohne_Einträge_ist_null()
        ' With no entries at all, the mean and deviation come out as 0 and the median as a dash,
        ' with no division error.
        KreisTraining(Now)
        Dim strText = ErgebnisZeigen().txtErgebnis.Text
        Assert.That(strText, Does.Contain("Mittelwert richtige Reaktionen: 0 ms"))
        Assert.That(strText, Does.Contain("Median Reaktionszeit: - "))
        Assert.That(strText, Does.Contain("Standardabweichung: 0 ms"))
    End Sub

    <Test>
    Public Sub Zwei_Aufgaben_eines_Trainings_werden_ein_Datensatz()
        ' A tone task is added to the same training object, so both tasks are saved from one
        ' results window.
        Dim z = KreisTraining(#2026-02-01 09:00:00#, 400)
        z.TonTraining = True
        z.TonRTFeld = {500S, 0S}
        z.TonTempoFeld = {2000S, 2000S}
        z.AnzahlTon = 4
        z.TonRichtige = 1
        z.TonAuslassungen = 1
        ErgebnisZeigen()
        ErgebnisSchliessen()

        ' A new main window that is not starting a training makes the results window only read the
        ' stored history for the chosen user. One record shows that both tasks share one training.
        ' The 10 stimuli are the 6 Kreis stimuli (1 entry + 5) plus the 4 tone stimuli.
        Hilfen.Starten().TrainingStart = False
        Hilfen.Haupt.cboUsername.Items.Add("Tester")
        Hilfen.Haupt.cboUsername.SelectedItem = "Tester"
        Dim f = ErgebnisZeigen()
        Assert.That(f.txtGesamtZahlTrainings.Text, [Is].EqualTo("1"))
        Assert.That(f.txtRichtigeMU.Text, [Is].EqualTo("1"))
        Assert.That(f.txtATon.Text, [Is].EqualTo("1"))
        Assert.That(f.txtRTTon.Text, [Is].EqualTo("500"))
        Assert.That(f.txtReizeGesamt.Text, [Is].EqualTo("10"))
        Assert.That(f.lblRichtigeRTon.Text, [Is].EqualTo("1"))
    End Sub

    <Test>
    Public Sub Abgebrochenes_Training_wird_gezeigt_nicht_gespeichert()
        KreisTraining(Now, 400, -3)
        ' The flag is set before the window loads, so the error still shows but no user folder is
        ' created.
        ZDivide.My.MyProject.Forms.Ergebnis.blnNichtSpeichern = True
        Dim f = ErgebnisZeigen()
        Assert.That(f.lblFehlerKreis.Text, [Is].EqualTo("1"))
        Assert.That(Directory.Exists(Hilfen.Ordner & "Results\Tester"), [Is].False)
    End Sub
End Class
