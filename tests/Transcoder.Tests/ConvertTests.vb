Imports System.Reflection
Imports AddIns.landezo.net

' Converting the selected rows in the running transcoder with the add-ins of stubs/AddIns (AAC encoder,
' normaliser, playlist writer), the counters of the defaults file, stop, the output folder rules, the add-ins'
' configuration dialogs; then the naming rules of CreateDestFile and createFileFromTag.
Public Class ConvertTests
    Private Shared ReadOnly Defaults As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "GXT", "gxt_default.xml")

    Private Shared Function Counter(ByVal key As String) As Long
        Return CLng(New XmlSettings.Settings(Defaults).GetValue("Info", key))
    End Function

    ' The running program with the files made in dir, OutputPath/TempPath pointing into dir.
    Private Shared Function Prepared(ByVal dir As String, ParamArray names As String()) As main
        Dim f = MainForm()
        For Each n In names
            f.AddFile(MakeAudio(Path.Combine(dir, n), 1, "Song " & n, "Band"))
        Next
        My.Settings.OutputPath = Directory.CreateDirectory(Path.Combine(dir, "out")).FullName
        My.Settings.TempPath = Directory.CreateDirectory(Path.Combine(dir, "tmp")).FullName
        f.txtOutputPath.Text = My.Settings.OutputPath
        Return f
    End Function

    <Fact>
    Public Sub ConvertsTheSelectedRowsThroughTheAddIns()
        If RanInProgram(Me) Then Return
        Dim dir = NewDir(), f = Prepared(dir, "a.wav", "b.mp3", "c.wav")
        Dim files = Counter("Files"), bytesIn = Counter("BytesIn"), bytesOut = Counter("BytesOut")
        f.cmbPre.SelectedIndex = 1
        f.cmbPre2.SelectedIndex = 1
        f.cmbPost.SelectedIndex = 1
        f.cmbPost2.SelectedIndex = 1
        SelectOnly(f, 0, 1)
        Click(f._btnStart)

        Dim out = Path.Combine(dir, "out")
        Assert.Equal({"a.m4a", "b.m4a", "playlist.m3u"}, Directory.GetFiles(out).Select(Function(p) Path.GetFileName(p)).OrderBy(Function(n) n))
        Using t = TagLib.File.Create(Path.Combine(out, "b.m4a"))
            Assert.Equal("Song b.mp3", t.Tag.Title)
            Assert.Equal("Band", t.Tag.FirstPerformer)
            Assert.InRange(t.Properties.Duration.TotalSeconds, 0.9, 1.2)
            Assert.Equal(44100, t.Properties.AudioSampleRate)
        End Using
        ' Both post-processors ran on each file; the decoded WAVs are gone.
        Assert.Equal(4, File.ReadAllLines(Path.Combine(out, "playlist.m3u")).Count(Function(l) l.StartsWith("#EXTINF:-1,") AndAlso l.Contains(" - Song ")))
        Assert.Empty(Directory.GetFiles(Path.Combine(dir, "tmp")))
        Assert.Equal(files + 2, Counter("Files"))
        Assert.Equal(bytesIn + New FileInfo(Path.Combine(dir, "a.wav")).Length + New FileInfo(Path.Combine(dir, "b.mp3")).Length, Counter("BytesIn"))
        Assert.Equal(bytesOut + New FileInfo(Path.Combine(out, "a.m4a")).Length + New FileInfo(Path.Combine(out, "b.m4a")).Length, Counter("BytesOut"))
        Assert.True(f._btnStart.Enabled)
    End Sub

    <Fact>
    Public Sub InputFolderAsOutputAndStopBetweenFiles()
        If RanInProgram(Me) Then Return
        Dim dir = NewDir(), f = Prepared(dir, "a.wav", "b.mp3")
        ' The output folder dialog starts at the saved folder; its OK keeps the folder shown.
        My.Settings.OutputPath = Directory.CreateDirectory(Path.Combine(dir, "out2")).FullName
        SettingsTests.Answering(Sub() f._btnSelectOutputPath.PerformClick(), "OK")
        Assert.Equal(Path.Combine(dir, "out2"), f.txtOutputPath.Text)
        ' Its Cancel leaves the folder the user typed.
        f.txtOutputPath.Text = Path.Combine(dir, "out")
        SettingsTests.Answering(Sub() f._btnSelectOutputPath.PerformClick(), "Cancel")
        Assert.Equal(Path.Combine(dir, "out"), f.txtOutputPath.Text)
        f.chkUseSameFolder.Checked = True
        Assert.False(f._btnSelectOutputPath.Enabled)
        ' The user's click on Stop is taken while the first file is being converted.
        Dim stopper As New Timer With {.Interval = 1}
        AddHandler stopper.Tick, Sub()
                                     stopper.Stop()
                                     Click(f._btnStop)
                                 End Sub
        stopper.Start()
        Click(f._btnSelectAll)
        Click(f._btnStart)
        Assert.True(File.Exists(Path.Combine(dir, "a.m4a")))
        Assert.False(File.Exists(Path.Combine(dir, "b.m4a")))
        Assert.Empty(Directory.GetFiles(Path.Combine(dir, "out")))
    End Sub

    ' Rows whose file is damaged or gone fail to decode: they are left out (no output, not counted) and
    ' the other row converts.
    <Fact>
    Public Sub RowThatFailsToDecodeIsLeftOut()
        If RanInProgram(Me) Then Return
        Dim dir = NewDir(), f = Prepared(dir, "a.wav", "b.wav", "c.wav")
        Dim files = Counter("Files")
        File.WriteAllText(Path.Combine(dir, "a.wav"), "no audio")
        File.Delete(Path.Combine(dir, "c.wav"))
        Click(f._btnSelectAll)
        Click(f._btnStart)
        Assert.Equal({"b.m4a"}, Directory.GetFiles(Path.Combine(dir, "out")).Select(Function(p) Path.GetFileName(p)))
        Assert.Equal(files + 1, Counter("Files"))
    End Sub

    <Fact>
    Public Sub ConvertWithNoRowSelectedWritesNothing()
        If RanInProgram(Me) Then Return
        Dim dir = NewDir(), f = Prepared(dir, "a.wav", "b.mp3")
        Dim files = Counter("Files")
        SelectOnly(f)
        Click(f._btnStart)
        Assert.Empty(Directory.GetFiles(Path.Combine(dir, "out")))
        Assert.Equal(files, Counter("Files"))
        Assert.True(f._btnStart.Enabled)
    End Sub

    <Fact>
    Public Sub AddInsShowTheirConfiguration()
        If RanInProgram(Me) Then Return
        Dim f = MainForm(), seen As New List(Of String)
        ' Answers each dialog an add-in opens: a new bitrate where it asks for one, then OK.
        Dim answer As New Timer With {.Interval = 100}
        AddHandler answer.Tick, Sub()
                                    For Each d In Application.OpenForms.Cast(Of Form)().Where(Function(w) w.Modal).ToList()
                                        seen.Add(d.Text)
                                        For Each t In d.Controls.OfType(Of TextBox)()
                                            t.Text = "128"
                                        Next
                                        d.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "OK").PerformClick()
                                    Next
                                End Sub
        answer.Start()
        f._btnAddInConfig.PerformClick()
        f.cmbPre.SelectedIndex = 1
        f._btnPreConfig.PerformClick()
        f.cmbPre2.SelectedIndex = 1
        f._btnPre2Config.PerformClick()
        f.cmbPost.SelectedIndex = 1
        f._btnPostConfig.PerformClick()
        f.cmbPost2.SelectedIndex = 1
        f._btnPost2Config.PerformClick()
        answer.Stop()
        Assert.Equal({"Advanced Audio Coding (AAC)", "Normalizer", "Normalizer", "Playlist writer", "Playlist writer"}, seen)
        ' The AAC add-in keeps its bitrate in aac.cfg beside it.
        Dim cfg = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "aac.cfg")
        Assert.Equal("128", File.ReadAllText(cfg))
        File.Delete(cfg)
    End Sub

    ' CreateDestFile's names: Filename 0 keeps the name, 1 adds the chosen addition, 2 builds it from the tags
    ' (Pat1-Pat4 joined by Deli); mode 0 goes to TempPath, 1 to OutputPath or, with UseInputAsOutput, the input
    ' folder; an existing target gets the Overwrite marker.
    <Theory>
    <InlineData(0, "", False, 0, 0, "tmp/a b.wav")>
    <InlineData(1, "Add <_conv> string", False, 1, 0, "out/a b_conv.m4a")>
    <InlineData(1, "Add date string <01012007>", False, 1, 0, "out/a b{0:ddMMyyyy}.m4a")>
    <InlineData(2, "", False, 1, 0, "out/7 - Band - Song - Disc.m4a")>
    <InlineData(0, "", False, 1, 2, "out/old_conv.m4a")>
    <InlineData(0, "", False, 1, 0, "out/old.m4a")>
    Public Sub DestinationNames(ByVal naming As Integer, ByVal addition As String, ByVal inputAsOutput As Boolean, ByVal mode As Integer, ByVal overwrite As Integer, ByVal expected As String)
        Dim dir = NewDir()
        For Each d In {"in", "out", "tmp"}
            Directory.CreateDirectory(Path.Combine(dir, d))
        Next
        Dim name = If(expected.Contains("old"), "old.wav", "a b.wav")
        Dim src = MakeAudio(Path.Combine(dir, "in", name))
        File.WriteAllText(Path.Combine(dir, "out", "old.m4a"), "")
        Using f As New main()
            Dim tag = CType(GetType(main).GetField("cTag", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f), cTag)
            tag.sTag = New cTag.mTag With {.Track = "7", .Artist = "Band", .Title = "Song", .Album = "Disc"}
            My.Settings.Filename = naming
            My.Settings.FilenameAdddition = addition
            My.Settings.UseInputAsOutput = inputAsOutput
            My.Settings.Overwrite = overwrite
            My.Settings.OutputPath = Path.Combine(dir, "out")
            My.Settings.TempPath = Path.Combine(dir, "tmp")
            Try
                Assert.Equal(Path.Combine(dir, String.Format(expected, Now)), f.CreateDestFile(src, If(mode = 0, ".wav", ".m4a"), mode).Replace("\", "/"))
            Finally
                My.Settings.Reload()
            End Try
        End Using
    End Sub
End Class
