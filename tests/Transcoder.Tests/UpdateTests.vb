Imports AddIns.landezo.net

' The auto-update and the encoder update from the ribbon, reaching stubs/WebServer on 127.0.0.1 as
' the proxy of the code's own update site; then the version compare and fault the auto-update rests on.
Public Class UpdateTests

    ' Starts stubs/WebServer on 127.0.0.1 serving the files given (path under www, content) as the update
    ' site, with the program's web requests sent through it, and runs action.
    Private Shared Sub WithUpdateSite(ByVal files As String(,), ByVal action As Action)
        Dim root = NewDir()
        For i = 0 To files.GetLength(0) - 1
            Directory.CreateDirectory(Path.GetDirectoryName(Path.Combine(root, files(i, 0))))
            File.WriteAllText(Path.Combine(root, files(i, 0)), files(i, 1))
        Next
        Dim exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "stubs", "WebServer", "bin", "Debug", "WebServer.exe")
        Dim server = Process.Start(New ProcessStartInfo("mono", """" & exe & """ 18093 """ & root & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Try
            server.StandardOutput.ReadLine()
            Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:18093")
            action()
        Finally
            server.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub AutoUpdateFetchesTheNewerSetupFromTheUpdateSite()
        If RanInProgram(Me) Then Return
        Dim f = MainForm(), tmp = Path.Combine(Path.GetTempPath(), "setup.exe")
        File.Delete(tmp)
        WithUpdateSite({{"update/gxau.html", "2"}, {"update/update.html", "Version 2 is out."}, {"update/setup.exe", "the setup"}},
                       Sub() Assert.Equal({"Proceed?", "Question!"}, SettingsTests.Answering(Sub() Click(f._hdAutoUpdate), "Yes", "No")))
        Assert.Equal("Version 2 is out.", SettingsTests.Texts(0))
        Assert.Equal("the setup", File.ReadAllText(tmp))
    End Sub

    <Fact>
    Public Sub EncoderUpdateTellsWhichEncodersHaveANewerVersion()
        If RanInProgram(Me) Then Return
        Dim f = MainForm()
        WithUpdateSite({{"update/encoders.html", "gxt_addins.dll" & vbTab & "1.0.1.0" & vbLf}},
                       Sub() Assert.Equal({"Encoder update"}, SettingsTests.Answering(Sub() Click(f._hdEncoder))))
        Assert.Contains("gxt_addins.dll  1.0.0.0  ->  1.0.1.0 available", SettingsTests.Texts(0))
    End Sub

    ' The update site's revision against the program's (1.0.0.0: revision 0), and a file that is no number.
    <Fact>
    Public Sub UpdatesCompareTheVersionsAndReportFaults()
        If RanInProgram(Me) Then Return
        Dim f = MainForm(), texts As New List(Of String)
        For Each revision In {"0", "v2"}
            WithUpdateSite({{"update/gxau.html", revision}}, Sub() SettingsTests.Answering(Sub() Click(f._hdAutoUpdate)))
            texts.AddRange(SettingsTests.Texts)
        Next
        Assert.Equal("No update available.", texts(0))
        Assert.StartsWith("Error during autoupdate: ", texts(1))
    End Sub

End Class
