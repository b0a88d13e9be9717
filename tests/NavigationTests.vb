Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Reflection

Public Class NavigationTests

    ''' <summary>Stores trainings of "Tester" on the given days, 30 entries each, then opens
    ''' "Ergebnisse" for that user as the main window does.</summary>
    Private Shared Function ErgebnisseÖffnen(intTrainings As Integer) As Ergebnis
        Hilfen.Starten()
        ' Removing the Results folder first means only the trainings stored here exist, so the
        ' totals asserted later (30, 2 and 1) hold however often the tests run.
        If Directory.Exists(Hilfen.Ordner & "Results") Then Directory.Delete(Hilfen.Ordner & "Results", True)
        For i As Integer = 1 To intTrainings
            ' Training i is dated i days after the base time and holds 30 equal reaction times of
            ' 300 + i ms, so training 1 has 301 and training 30 has 330, and each stored training
            ' can be recognised by its mean.
            KreisTraining(#2025-01-01 08:00:00#.AddDays(i), Enumerable.Repeat(CShort(300 + i), 30).ToArray())
            ErgebnisZeigen()
            ErgebnisSchliessen()
        Next
        ' The last window is opened for the user Tester with TrainingStart cleared, and that
        ' returned window is the one the callers inspect.
        Dim f = Hilfen.Haupt
        f.cboUsername.Items.Add("Tester")
        f.cboUsername.SelectedItem = "Tester"
        f.TrainingStart = False
        Return ErgebnisZeigen()
    End Function

    <TearDown>
    Public Sub Nachher()
        ' Closing the result window after each test keeps an open window from carrying over into
        ' the next test's start.
        ErgebnisSchliessen()
    End Sub

    <Test>
    Public Sub Navigation_bleibt_in_der_Liste_und_zeigt_das_Training()
        Dim f = ErgebnisseÖffnen(30)
        ' The window opens on the newest training: number 30 of 30, with 330 as reaction time and
        ' 330 ms as mean.
        Assert.That({f.txtTrainingsNr.Text, f.txtGesamtZahlTrainings.Text, f.txtRTMU.Text, f.lblMWRichtigeRKreis.Text}, [Is].EqualTo({"30", "30", "330", "330 ms"}))
        f.tabErgebnis.SelectedTab = f.tabErgebnisGrafikEinzel
        ' Each pair is a button and the training number expected after clicking it. Vor at 30
        ' stays at 30, Zurück gives 29, a big step back goes from 29 to 4 (25 down), the next one
        ' stops at 1 instead of going below, and Zurück at 1 stays there. Big steps forward give
        ' 26 and then 30, capped at the last training.
        Dim schritte = {(f.btnVor, "30"), (f.btnZurück, "29"), (f.btnBigStepMinus, "4"), (f.btnBigStepMinus, "1"), (f.btnZurück, "1"),
                        (f.btnBigStepPlus, "26"), (f.btnBigStepPlus, "30"), (f.btnErstesTraining, "1"), (f.btnLetztesTraining, "30"), (f.btnErstesTraining, "1")}
        For Each schritt In schritte
            schritt.Item1.PerformClick()
            Assert.That(f.txtTrainingsNr.Text, [Is].EqualTo(schritt.Item2), schritt.Item1.Name)
        Next
        ' The walk ends on training 1, so its values must show: 301 ms and the date one day after
        ' the base time.
        Assert.That(f.txtRTMU.Text, [Is].EqualTo("301"))
        Assert.That(f.txtDatum.Text, [Is].EqualTo(#2025-01-02#.ToShortDateString))
        Assert.That(f.lblMWRichtigeRKreis.Text, [Is].EqualTo("301 ms"))
        Assert.That(f.txtErgebnis.Text, Does.Contain("Reaktionszeiten: 301; 301"))
    End Sub

    <Test>
    Public Sub Ergebnisse_Knopf_zeigt_die_Trainings_des_Benutzers()
        ErgebnisseÖffnen(2)
        ErgebnisSchliessen()
        Dim strGesehen As String = ""
        ' MitDialogen clicks the results button in the main window and passes each window that
        ' opens to the handler. Windows that have not loaded stored results are skipped, and the
        ' first one that has is recorded and closed with its end button.
        Hilfen.MitDialogen(Sub() Hilfen.Haupt.btnErgebnisseAnzeigen.PerformClick(),
                           Sub(d)
                               Dim e = CType(d, Ergebnis)
                               If Not e.blnAlteErgebnisseSindGeladen Then Exit Sub
                               strGesehen = e.lblZusfassName.Text & "; " & e.txtGesamtZahlTrainings.Text & "; " & e.txtTrainingsNr.Text & "; " & e.cmdNochmal.Enabled
                               e.cmdEnde.PerformClick()
                           End Sub)
        ' Expected: the user name, 2 trainings in total, the newest one shown, and the repeat
        ' button disabled.
        Assert.That(strGesehen, [Is].EqualTo("Benutzer: Tester; 2; 2; False"))
    End Sub

    <Test>
    Public Sub Druck_verteilt_das_Protokoll_auf_Seiten()
        Dim f = ErgebnisseÖffnen(1)
        ' 130 numbered lines make the text long enough that the print has to span several pages.
        f.txtErgebnis.Text = String.Join(vbCrLf, Enumerable.Range(1, 130).Select(Function(i) "Zeile " & i))
        ' The private line counter and the protected OnPrintPage are reached by reflection so
        ' pages can be rendered onto a bitmap without a printer. The counter's growth per call is
        ' the number of lines put on that page.
        Dim feldZeile = GetType(Ergebnis).GetField("AktuelleZeilePrintOut", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim onPrintPage = GetType(PrintDocument).GetMethod("OnPrintPage", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim zeilenProSeite As New List(Of Integer)
        Using bmp As New Bitmap(850, 1100), g = Graphics.FromImage(bmp)
            Dim weiter As Boolean = True
            ' The cap of 10 pages stops the loop if HasMorePages never turns False.
            Do While weiter And zeilenProSeite.Count < 10
                ' The start value is clamped at zero so that a negative counter before the first
                ' page does not distort the first page's count.
                Dim vorher As Integer = Math.Max(0, CInt(feldZeile.GetValue(f)))
                Dim e As New PrintPageEventArgs(g, New Rectangle(100, 100, 650, 900), New Rectangle(0, 0, 850, 1100), New PageSettings())
                onPrintPage.Invoke(f.DruckDokTraining, {e})
                zeilenProSeite.Add(CInt(feldZeile.GetValue(f)) - vorher)
                weiter = e.HasMorePages
            Loop
        End Using
        Assert.That(zeilenProSeite.Count, [Is].GreaterThan(1))
        Assert.That(zeilenProSeite.Sum(), [Is].EqualTo(130))
        ' Every page except the last must carry the same number of lines, so only the last page
        ' may be shorter.
        Assert.That(zeilenProSeite.Take(zeilenProSeite.Count - 1), [Is].All.EqualTo(zeilenProSeite(0)))
    End Sub
End Class
