''' <summary>
''' Tests the main window right after Hilfen.Starten. Without a license file it shows Shareware and
''' a system key shaped ###.####.####, with Start enabled and the option groups disabled. A license
''' line whose key does not match this system leaves it in Shareware. Choosing a task for a position
''' swaps it with the task that held that position.
''' </summary>
Public Class HauptformularTests

    <Test>
    Public Sub Start_zeigt_Shareware_mit_Systemschlüssel()
        Dim f = Hilfen.Starten()
        Assert.That(f.Text, [Is].EqualTo("Z-Divide - Anmeldung"))
        Assert.That(f.lblLizenztyp.Text, [Is].EqualTo("Shareware"))
        Assert.That(f.lblSystemKey.Text Like "###.####.####", f.lblSystemKey.Text)
        Assert.That(f.cmdStartTraining.Enabled)
        Assert.That(f.tabOptionen.TabPages.Count, [Is].EqualTo(4))
        ' All six option groups start disabled, while Start stays usable.
        For Each g As Control In {f.GruppeDauer, f.GruppeBenutzer, f.GruppeIntervall, f.GruppeWKeit, f.grpAblenker, f.grpSaveSettings}
            Assert.That(g.Enabled, [Is].False, g.Name)
        Next
        ' The save path comes from the alternate-path registry option that Hilfen sets.
        Assert.That(f.strMainSavePath, [Is].EqualTo(Hilfen.Ordner))
    End Sub

    <Test>
    Public Sub Lizenz_weist_unpassenden_Schlüssel_der_Liste_ab()
        Dim strSystemKey As String = Hilfen.Starten().lblSystemKey.Text
        ' The license line is built as fixed-width columns: the system key right-aligned in 16
        ' characters, then a key right-aligned in 39.
        File.WriteAllText(Hilfen.Ordner & "ZPCKey.cfg", Strings.Right(Space(16) & strSystemKey, 16) & "  " &
                          Strings.Right(Space(39) & "AAAAA - BBBBB - CCCCC - DDDDD - EEEEE", 39) & "    D        1         3  " & vbCrLf)
        Try
            Dim f = Hilfen.Starten()
            Assert.That(f.lblSystemKey.Text, [Is].EqualTo(strSystemKey))
            Assert.That(f.blnVollversion, [Is].False)
            Assert.That(f.lblLizenztyp.Text, [Is].EqualTo("Shareware"))
        Finally
            ' Deleting the file in Finally keeps the license out of the other tests, even when an
            ' assertion fails.
            File.Delete(Hilfen.Ordner & "ZPCKey.cfg")
        End Try
    End Sub

    <Test>
    Public Sub Anordnung_tauscht_die_verdrängte_Aufgabe()
        Dim f = Hilfen.Starten()
        Assert.That({f.AufgabeLinks, f.AufgabeMitte, f.AufgabeRechts}, [Is].EqualTo({"z"c, "k"c, "t"c}))
        ' Skala, at the right, takes the left position, so Zeichen moves to the right, where Skala
        ' was.
        f.rbtSkalaLinks.Checked = True
        Assert.That({f.AufgabeLinks, f.AufgabeMitte, f.AufgabeRechts}, [Is].EqualTo({"t"c, "k"c, "z"c}))
        Assert.That(f.rbtZeichenRechts.Checked)
        ' Kreis moves from the middle to the right, and Zeichen takes the middle it left.
        f.rbtKreisRechts.Checked = True
        Assert.That({f.AufgabeLinks, f.AufgabeMitte, f.AufgabeRechts}, [Is].EqualTo({"t"c, "z"c, "k"c}))
        Assert.That(f.rbtZeichenMitte.Checked)
    End Sub
End Class
