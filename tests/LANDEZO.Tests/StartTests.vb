' The start of LANDEZO as the program does it: the default Main window, shown, runs its start-up.
Public Class StartTests

    <Fact>
    Public Sub StartMakesTheFoldersAndFillsTheWindow()
        Dim settings = CType(GetType(LANDEZO.net.Main).Assembly.GetType("My.MySettings").GetProperty("Default").GetValue(Nothing), System.Configuration.ApplicationSettingsBase)
        settings("Language") = "Englisch - English"
        MainForm().Close() ' a fresh window, so its start-up runs now
        For Each gone In {"Grabber", "debugDir"} ' outDir and tempDir stay: their folders exist
            If Directory.Exists(Path.Combine(AppDir, gone)) Then Directory.Delete(Path.Combine(AppDir, gone), True)
        Next
        Dim main As LANDEZO.net.Main = MainForm()
        Try
            For Each folder In {"tmp", "Grabber", "outDir", "tempDir", "debugDir"}
                Assert.True(Directory.Exists(Path.Combine(AppDir, folder)), folder)
            Next
            Assert.All(Split("outDir inputDir tempDir debugDir LoadDirectory Grabber_Path RadioPath"), Sub(n) Assert.True(Directory.Exists(settings(n)), n & " " & settings(n)))
            Dim errors = main.lEventView.Items.Cast(Of System.Windows.Forms.ListViewItem)().Where(Function(i) i.Text.Contains("Exception"))
            Assert.False(errors.Any(), String.Join(vbLf, errors.Select(Function(i) i.Text)))
            Assert.NotEmpty(main.sysTree.Nodes)
            Assert.Equal(14, main.lView.Columns.Count)
            Assert.Equal("Title", main.lView.Columns(8).Text) ' from Languages\Englisch - English.lng
            Assert.Equal(4, main.tvRadio.Nodes.Count)
            Assert.NotEmpty(main.cmbAudioDevice.Items)
            Assert.Equal("16000", main.EQ10.Tag)
            Assert.False(main.btnTag_Paste.Enabled) ' enabled by Copy only
        Finally
            main.Close()
        End Try
    End Sub

End Class
