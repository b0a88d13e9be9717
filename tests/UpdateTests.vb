Imports System.Net
Imports System.Net.Sockets

''' <summary>The update check against the stand-in under stubs/update, served on 127.0.0.1.</summary>
Public Class UpdateTests
    ''' <summary>
    ''' The web server process, its port and the temporary folder it serves are shared by all tests
    ''' of the class and released in ServerBeenden.
    ''' </summary>
    Private server As Process
    Private intPort As Integer
    Private strListen As String

    Private Shared Function FreierPort() As Integer
        ' Binding port 0 lets the system pick a free loopback port. The listener is stopped at
        ' once, so the port is free but not reserved.
        Dim l As New TcpListener(IPAddress.Loopback, 0)
        l.Start()
        FreierPort = CType(l.LocalEndpoint, IPEndPoint).Port
        l.Stop()
    End Function

    <OneTimeSetUp>
    Public Sub ServerStarten()
        strListen = Path.Combine(Path.GetTempPath(), "zdivide-update-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(strListen)
        ' The update files are copied from stubs/update, four folders above the test output
        ' folder, into a new folder with a unique name.
        For Each strDatei In Directory.GetFiles(Path.Combine(TestContext.CurrentContext.TestDirectory, "../../../../stubs/update"))
            File.Copy(strDatei, Path.Combine(strListen, Path.GetFileName(strDatei)))
        Next
        ' aktuell.txt lists version 1.0.0 and one file name, and is used by the test that expects
        ' the program to be current.
        File.WriteAllText(Path.Combine(strListen, "aktuell.txt"), "1.0.0" & vbLf & "ZDivide-Hinweise.txt" & vbLf)
        intPort = FreierPort()
        ' Python's http.server serves the folder on the loopback address, and its output is
        ' redirected away from the test output.
        server = Process.Start(New ProcessStartInfo("python3", "-m http.server --bind 127.0.0.1 " & intPort & " --directory " & strListen) With {.UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardOutput = True})
        ' Connecting every 100 ms for up to 10 seconds waits until the server accepts connections;
        ' a SocketException means it is not listening yet.
        Dim t = Now.AddSeconds(10)
        Do
            Try
                Using c As New TcpClient("127.0.0.1", intPort)
                End Using
                Exit Do
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Loop Until Now > t
    End Sub

    <OneTimeTearDown>
    Public Sub ServerBeenden()
        server.Kill()
        Directory.Delete(strListen, True)
        ' Reloading the settings drops the UpdateAdresse values written by Prüfen.
        ZDivide.My.MySettings.Default.Reload()
    End Sub

    Private Shared Function Prüfen(strAdresse As String) As String
        ' The address is written to the settings before the main window starts, so the check uses
        ' it.
        ZDivide.My.MySettings.Default("UpdateAdresse") = strAdresse
        Dim f = Hilfen.Starten()
        ' The link label's protected OnClick is invoked through reflection to start the manual
        ' check.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.lblLinkUpdatesManuell, {EventArgs.Empty})
        Dim t = Now.AddSeconds(20)
        ' Messages are pumped until the background worker has finished and the label no longer
        ' shows the searching text, for at most 20 seconds. The label text at that point is the
        ' outcome.
        Do While (f.bgwCheckUpdates.IsBusy Or f.lblUpdateInfo.Text = "Suche nach Updates ...") And Now < t
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return f.lblUpdateInfo.Text
    End Function

    <Test>
    Public Sub Neuere_Version_lädt_die_Dateien()
        Assert.That(Prüfen("http://127.0.0.1:" & intPort & "/update.txt"), [Is].EqualTo("Alle Updates wurden installiert"))
        Assert.That(File.ReadAllText(Hilfen.Ordner & "Updates\ZDivide-Hinweise.txt"), Does.Contain("1.0.1"))
    End Sub

    <Test>
    Public Sub Eigene_Version_ist_aktuell()
        Assert.That(Prüfen("http://127.0.0.1:" & intPort & "/aktuell.txt"), [Is].EqualTo("Das Programm ist aktuell"))
    End Sub

    <Test>
    Public Sub Ohne_Server_schlägt_die_Prüfung_fehl()
        ' A newly picked free port has no server behind it, so the request fails.
        Assert.That(Prüfen("http://127.0.0.1:" & FreierPort() & "/update.txt"), [Is].EqualTo("Update-Prüfung fehlgeschlagen"))
    End Sub
End Class
