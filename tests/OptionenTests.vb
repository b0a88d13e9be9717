''' <summary>
''' Checks that options set in the main window persist across a fresh Hilfen.Starten: the save
''' folder and the log switch through the registry, and the maximum number of users through
''' ZTrainer.cfg. A product-key test feeds a wrong, a short and an empty key through the key dialog
''' and expects the program to stay in shareware mode. Eingabe answers the dialogs that open.
''' AbgebrochenesTraining runs a training that is stopped at once, which is enough for Users.lst and
''' ZTrainer.cfg to be written. Tests that change the registry or ZTrainer.cfg put them back in a
''' Finally block.
''' </summary>
Public Class OptionenTests

    ''' <summary>
    ''' The handler fills the first TextBox of a dialog and confirms it with OK. A dialog without
    ''' text boxes is closed, so every dialog the key button opens is answered.
    ''' </summary>
    Private Shared Function Eingabe(text As String) As Action(Of Form)
        Return Sub(d)
                   Dim felder = d.Controls.OfType(Of TextBox)().ToList()
                   If felder.Count = 0 Then
                       d.Close()
                   Else
                       felder(0).Text = text
                       d.DialogResult = DialogResult.OK
                   End If
               End Sub
    End Function

    Private Shared Sub AbgebrochenesTraining()
        ' Escape is pressed in the setup step, so the training ends before any stimulus and the
        ' per-step handler has nothing to do. The result 0 is not used.
        Hilfen.Trainieren(Sub(z) Hilfen.Taste(z, Keys.Escape), Sub(z)
                                                                 End Sub, Function(z, e) 0)
    End Sub

    <Test>
    Public Sub Anderer_Speicherordner_gilt_für_Training_und_Neustart()
        Dim strNeu As String = Hilfen.Ordner & "anders\"
        Directory.CreateDirectory(strNeu)
        Try
            Dim f = Hilfen.Starten()
            f.rbtUseStandardSavePath.Checked = True
            ' Choosing the standard path first writes "0" to the registry, so the later switch to
            ' the alternate path starts from a known state.
            Assert.That(Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\Z-Neuro-Tools\Z-Divide", "UseAlternateSavePath", ""), [Is].EqualTo("0"))
            f.txtAlternateSavePath.Text = strNeu
            f.rbtUseAlternateSavePath.Checked = True
            Assert.That(f.strMainSavePath, [Is].EqualTo(strNeu))
            AbgebrochenesTraining()
            ' The aborted training must already write the user list into the new folder, and a
            ' fresh start must read the same folder back.
            Assert.That(File.Exists(strNeu & "Users.lst"))

            Assert.That(Hilfen.Starten().strMainSavePath, [Is].EqualTo(strNeu))
        Finally
            ' Resetting the registry to the test folder keeps later tests from saving into the
            ' extra folder.
            Hilfen.RegistrySetzen("1", Hilfen.Ordner)
        End Try
    End Sub

    <Test>
    Public Sub Protokoll_Schalter_füllt_die_Datei()
        Dim f = Hilfen.Starten()
        f.chkLogFile.Checked = True
        Try
            Assert.That(Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\Z-Neuro-Tools\Z-Divide", "UseLogFile", ""), [Is].EqualTo("1"))
            f = Hilfen.Starten()
            Assert.That(f.chkLogFile.Checked)
            ' After a restart with logging on, the log file holds the entry written while loading.
            Assert.That(File.ReadAllText(Hilfen.Ordner & "ZDivide.log"), Does.Contain("Load: Start ZKeySearch"))
        Finally
            f.chkLogFile.Checked = False
        End Try
        Assert.That(Microsoft.Win32.Registry.GetValue("HKEY_CURRENT_USER\Software\Z-Neuro-Tools\Z-Divide", "UseLogFile", ""), [Is].EqualTo("0"))
        ' With logging off, a further start must leave the log file's length unchanged.
        Dim lngLänge As Long = New FileInfo(Hilfen.Ordner & "ZDivide.log").Length
        Hilfen.Starten()
        Assert.That(New FileInfo(Hilfen.Ordner & "ZDivide.log").Length, [Is].EqualTo(lngLänge))
    End Sub

    <Test>
    Public Sub Höchstzahl_Benutzer_bleibt_über_Neustart()
        Try
            Hilfen.Starten().updMaxUsers.Value = 5
            AbgebrochenesTraining()
            ' The config line starts with the current user name, followed by the padded value 5.
            Assert.That(File.ReadAllText(Hilfen.Ordner & "ZTrainer.cfg"), Does.Contain(Environment.UserName & "       5  "))
            Assert.That(Hilfen.Starten().updMaxUsers.Value, [Is].EqualTo(5))
        Finally
            File.Delete(Hilfen.Ordner & "ZTrainer.cfg")
        End Try
    End Sub

    <Test>
    Public Sub Falscher_kurzer_und_leerer_Produktschlüssel_werden_abgewiesen()
        Dim f = Hilfen.Starten()
        ' The key button's grandparent is its tab page, which has to be selected before the click.
        f.tabOptionen.SelectedTab = f.btnProdSysKey_Eingeben.Parent.Parent
        ' Each case is a key and the number of dialogs expected. A wrong full-length key and a
        ' short key each give the input dialog plus one more, while the empty key gives only the
        ' input dialog.
        For Each fall In {("ABCDE-FGHJK-LMNPQ-RSTUV-WXYZ2", 2), ("ABCDE-FGHJK", 2), ("", 1)}
            Dim dialoge = Hilfen.MitDialogen(Sub() f.btnProdSysKey_Eingeben.PerformClick(), Eingabe(fall.Item1))
            Assert.That(dialoge.Count, [Is].EqualTo(fall.Item2), fall.Item1 & ": " & String.Join(", ", dialoge))
            Assert.That(f.blnVollversion, [Is].False)
            Assert.That(f.lblLizenztyp.Text, [Is].EqualTo("Shareware"))
            Assert.That(f.GruppeDauer.Enabled, [Is].False)
        Next
    End Sub
End Class
