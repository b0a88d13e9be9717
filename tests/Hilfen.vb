''' <summary>
''' Points the program's save folder at a temporary folder through its own alternate-path option
''' for the whole run, and puts the registry values back afterwards.
''' </summary>
<SetUpFixture>
Public Class Hilfen
    Private Const Schlüssel As String = "HKEY_CURRENT_USER\Software\Z-Neuro-Tools\Z-Divide"
    Private Shared ReadOnly Namen() As String = {"UseAlternateSavePath", "AlternateSavePath", "UseLogFile"}
    Private Shared Alte(2) As Object
    Friend Shared Ordner As String

    <OneTimeSetUp>
    Public Sub Vorher()
        For i As Integer = 0 To 2
            Alte(i) = Microsoft.Win32.Registry.GetValue(Schlüssel, Namen(i), Nothing)
        Next
        Ordner = Path.Combine(Path.GetTempPath(), "zdivide-test-" & Guid.NewGuid().ToString("N")) & "\"
        Directory.CreateDirectory(Ordner)
        RegistrySetzen("1", Ordner)
    End Sub

    <OneTimeTearDown>
    Public Sub Nachher()
        Schliessen()
        Using k = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Software\Z-Neuro-Tools\Z-Divide")
            For i As Integer = 0 To 2
                If Alte(i) Is Nothing Then k.DeleteValue(Namen(i), False) Else k.SetValue(Namen(i), Alte(i))
            Next
        End Using
        Directory.Delete(Ordner, True)
    End Sub

    Friend Shared Sub RegistrySetzen(benutzen As String, pfad As String)
        Microsoft.Win32.Registry.SetValue(Schlüssel, "UseAlternateSavePath", benutzen)
        Microsoft.Win32.Registry.SetValue(Schlüssel, "AlternateSavePath", pfad)
    End Sub

    ''' <summary>Shows a fresh main window, as the program's start does.</summary>
    Friend Shared Function Starten() As Hauptformular
        Schliessen()
        Dim f As Hauptformular = ZDivide.My.MyProject.Forms.Hauptformular
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Runs aktion while a timer answers every dialog that comes up; returns their captions.</summary>
    Friend Shared Function MitDialogen(aktion As Action, beantworten As Action(Of Form)) As List(Of String)
        Dim gesehen As New List(Of String)
        Using tim As New Timer With {.Interval = 20}
            AddHandler tim.Tick, Sub()
                                     For Each d In Application.OpenForms.OfType(Of Form)().Where(Function(x) x.Visible AndAlso x.Modal).ToList()
                                         gesehen.Add(d.Text)
                                         beantworten(d)
                                     Next
                                 End Sub
            tim.Start()
            aktion()
        End Using
        Return gesehen
    End Function

    ''' <summary>
    ''' Runs a training from the main window's Start button: einstellen runs when the training
    ''' window is shown, während on every tick of a 10 ms timer while it trains; when the results
    ''' window is up, auslesen takes what the test needs and "Nochmal trainieren" closes it.
    ''' </summary>
    Friend Shared Function Trainieren(Of T)(einstellen As Action(Of ZDivideMain), während As Action(Of ZDivideMain), auslesen As Func(Of ZDivideMain, Ergebnis, T)) As T
        Dim z As ZDivideMain = ZDivide.My.MyProject.Forms.ZDivideMain
        Dim wert As T
        AddHandler z.Shown, Sub() einstellen(z)
        Dim stw = Stopwatch.StartNew()
        Using tim As New Timer With {.Interval = 10}
            AddHandler tim.Tick, Sub()
                                     Dim e = Application.OpenForms.OfType(Of Ergebnis)().FirstOrDefault()
                                     If stw.ElapsedMilliseconds > 20000 Then
                                         tim.Stop()
                                         For Each offen In Application.OpenForms.OfType(Of Form)().Where(Function(x) TypeOf x Is Ergebnis Or TypeOf x Is ZDivideMain).ToList()
                                             offen.Close()
                                         Next
                                     ElseIf e IsNot Nothing AndAlso e.Visible AndAlso e.blnAlteErgebnisseSindGeladen Then
                                         tim.Stop()
                                         wert = auslesen(z, e)
                                         e.cmdNochmal.PerformClick()
                                     ElseIf z.Visible Then
                                         während(z)
                                     End If
                                 End Sub
            tim.Start()
            Hilfen.Haupt.cmdStartTraining.PerformClick()
        End Using
        If stw.ElapsedMilliseconds > 20000 Then Assert.Fail("Training nicht beendet")
        Return wert
    End Function

    Friend Shared Sub Taste(z As ZDivideMain, k As Keys)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(z, {New KeyEventArgs(k)})
    End Sub

    Friend Shared ReadOnly Property Haupt As Hauptformular
        Get
            Return ZDivide.My.MyProject.Forms.Hauptformular
        End Get
    End Property

    Friend Shared Sub Schliessen()
        ZDivide.My.MyProject.Forms.Hauptformular = Nothing
        ZDivide.My.MyProject.Forms.ZDivideMain = Nothing
        ZDivide.My.MyProject.Forms.Ergebnis = Nothing
    End Sub
End Class

''' <summary>Shows the results window as the training window opens it, and waits for its loader.</summary>
Friend Module ErgebnisHilfen
    Friend Function ErgebnisZeigen() As Ergebnis
        Dim f As Ergebnis = ZDivide.My.MyProject.Forms.Ergebnis
        f.Show()
        Dim t = Now.AddSeconds(20)
        Do Until f.blnAlteErgebnisseSindGeladen Or Now > t
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Application.DoEvents()
        Return f
    End Function

    Friend Sub ErgebnisSchliessen()
        ZDivide.My.MyProject.Forms.Ergebnis = Nothing
    End Sub

    ''' <summary>Leaves a Kreis training with these entries in the training window, as a training does.</summary>
    Friend Function KreisTraining(start As Date, ParamArray rt() As Short) As ZDivideMain
        ZDivide.My.MyProject.Forms.ZDivideMain = Nothing
        Dim z As ZDivideMain = ZDivide.My.MyProject.Forms.ZDivideMain
        z.UserName = "Tester"
        z.StartZeit = start
        z.TrainingsZeitspanne = TimeSpan.FromMinutes(2)
        z.AufgabeLinks = "z"c : z.AufgabeMitte = "k"c : z.AufgabeRechts = "t"c
        z.KreisTraining = True
        z.KreisRTFeld = rt
        z.KreisTempoFeld = Array.ConvertAll(rt, Function(x) 3000S)
        z.AnzahlKreis = rt.Length + 5
        z.KreisRichtige = rt.Where(Function(x) x > 0).Count()
        z.KreisFehler = rt.Where(Function(x) x < 0).Count()
        z.KreisAuslassungen = rt.Where(Function(x) x = 0).Count()
        ZDivide.My.MyProject.Forms.Hauptformular.TrainingStart = True
        Return z
    End Function
End Module
