' LANDEZO's auto-update (cAutoUpdate.RunAutoUpdate) against the update server stand-in of
' stubs/WebServer, which each test starts on 127.0.0.1 with its own version file and stops again.
Public Class UpdateTests

    Private Shared ReadOnly Tmp As String = Path.Combine(Program.AppDir, "tmp")

    ' Serves update/gxau.html (the version on the server), update.html and setup.exe from a new folder
    ' and sends the program's web requests through the server while action runs.
    Private Shared Sub WithUpdateServer(ByVal version As String, ByVal action As Action)
        Dim root = Path.Combine(Path.GetTempPath(), "updatetest" & version)
        Directory.CreateDirectory(Path.Combine(root, "update"))
        File.WriteAllText(Path.Combine(root, "update", "gxau.html"), version)
        File.WriteAllText(Path.Combine(root, "update", "update.html"), "A new version is ready.")
        File.WriteAllText(Path.Combine(root, "update", "setup.exe"), "setup")
        For Each f In {"gxau.cfg", "update.cfg", "setup.exe"}
            File.Delete(Path.Combine(Tmp, f))
        Next
        Program.WithWebServer(root, 18093, action)
    End Sub

    <Fact>
    Public Sub StartLooksForAnUpdateWhenTheSettingAsks()
        SettingsTests.Keeping("RunAutoUpdate", Sub()
            My.MySettings.Default.RunAutoUpdate = True
            WithUpdateServer("0", Sub()
                                      Program.MainForm().Close()
                                      My.MySettings.Default.AURun = True ' as a run left through Exit leaves it
                                      Dim main = Program.MainForm() ' the next start
                                      Assert.Equal("0", File.ReadAllText(Path.Combine(Tmp, "gxau.cfg")))
                                      File.Delete(Path.Combine(Tmp, "gxau.cfg"))
                                      main.Refresh() ' once a run
                                      Assert.False(File.Exists(Path.Combine(Tmp, "gxau.cfg")))
                                  End Sub)
        End Sub)
    End Sub

    ' The program is version 1.0.0.0: its revision 0 is compared with the server's number. Only a
    ' higher one fetches the news and asks (answered No here), and nothing is installed without a Yes.
    <Theory>
    <InlineData("0", False)>
    <InlineData("2", True)>
    Public Sub OnlyANewerVersionOnTheServerIsOffered(ByVal serverVersion As String, ByVal offered As Boolean)
        WithUpdateServer(serverVersion, Sub() Program.Answering("No", Sub() Program.Click(Program.MainForm()._tbbAutoUpdate)))
        Assert.True(File.Exists(Path.Combine(Tmp, "gxau.cfg")))
        Assert.Equal(offered, File.Exists(Path.Combine(Tmp, "update.cfg")))
        Assert.False(File.Exists(Path.Combine(Tmp, "setup.exe")))
    End Sub

    <Fact>
    Public Sub NoServerMeansNoUpdateAndNoMessage()
        File.Delete(Path.Combine(Tmp, "gxau.cfg"))
        Dim proxy = Net.WebRequest.DefaultWebProxy
        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("http://127.0.0.1:18094") ' nothing listens there
        Try
            Program.MainForm().tbbRunAutoUpdate.PerformClick()
        Finally
            Net.WebRequest.DefaultWebProxy = proxy
        End Try
        Assert.False(File.Exists(Path.Combine(Tmp, "gxau.cfg")))
    End Sub

End Class
