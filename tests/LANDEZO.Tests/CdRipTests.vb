Imports LANDEZO.net

' The CD root in the tree lists the tracks and fills them from FreeDB (stand-in CDDB server),
' then Encode rips them (BassCd on the stand-in drive $BASSCD_DRIVE) into the grabber folder.
' Here no drive letters reach the tree, so the test adds the CD's root node as FillRootTree adds a
' drive ("D:\"): a three-character folder path ("cd\", beside the working folder) holding the
' TrackNN.cda entries Windows shows for an audio CD.
Public Class CdRipTests

    ' The ripped tracks' WAVs go to the tempDir setting: each test gets a folder of its own.
    Public Sub New()
        My.MySettings.Default.tempDir = TranscodeTests.NewFolder()
    End Sub

    <Fact>
    Public Sub SelectingTheCdRootFillsTheTracksFromFreeDbAndEncodeRipsThem()
        TranscodeTests.CopyEncoders()
        Dim main = Program.MainForm()
        Dim work = TranscodeTests.NewFolder(), drive = TranscodeTests.NewFolder(), out = TranscodeTests.NewFolder()
        Directory.CreateDirectory(Path.Combine(work, "cd"))
        For Each n In {"01", "02"}
            Program.MakeAudio(Path.Combine(drive, "Track" & n & ".wav"))
            File.WriteAllText(Path.Combine(work, "cd", "Track" & n & ".cda"), "")
        Next
        File.WriteAllText(Path.Combine(drive, "toc"), "150 225 300")
        Directory.CreateDirectory(Path.Combine(work, "db", "rock"))
        File.WriteAllText(Path.Combine(work, "db", "rock", New FREEDBControl.uFREEDBStandIn().get_CalMediaID("150 225 300")),
            "DTITLE=Band / Disc" & vbLf & "DYEAR=2001" & vbLf & "DGENRE=Rock" & vbLf & "TTITLE0=Opening" & vbLf & "TTITLE1=Closing" & vbLf)
        Environment.SetEnvironmentVariable("BASSCD_DRIVE", drive)
        My.MySettings.Default.Grabber_FreeDBServer = "127.0.0.1 http 18882 /~cddb/cddb.cgi N000.00 W000.00 stand-in"
        My.MySettings.Default.Grabber_Path = out
        My.MySettings.Default.StdFormat = "mp3"
        My.MySettings.Default.Grabber_FilenameFormat = "<Track - Artist - Title>"
        My.MySettings.Default.Grabber_TrackFormat = "## - 01, 02 ... 11, 12"
        Dim server As Net.HttpListener = Nothing
        Dim before = Environment.CurrentDirectory
        Dim root = main.sysTree.Nodes.Add("cd\")
        Try
            Environment.CurrentDirectory = work
            main.sysTree.SelectedNode = root ' no CDDB server answers yet: the rows stay unnamed, the window usable
            Assert.Equal({"", ""}, main.lView.Items.Cast(Of ListViewItem)().Select(Function(r) r.SubItems(8).Text).ToArray())
            Assert.True(main._tbbEncode.Enabled)
            server = CDDBServer.Start(18882, Path.Combine(work, "db"))
            main.sysTree.SelectedNode = Nothing
            main.sysTree.SelectedNode = root
            Dim rows = main.lView.Items.Cast(Of ListViewItem)().Select(Function(r) String.Join("|", {r.Text, r.SubItems(4).Text, r.SubItems(8).Text, r.SubItems(9).Text, r.SubItems(10).Text, r.SubItems(11).Text, r.SubItems(12).Text, r.SubItems(13).Text}))
            Assert.Equal({"Track01.cda|" & out & "|Opening|Band|Disc|1|2001|Rock", "Track02.cda|" & out & "|Closing|Band|Disc|2|2001|Rock"}, rows.ToArray())

            main.SelectAll()
            Program.ClosingDialogs(Sub() Program.Click(main._tbbEncode))
        Finally
            Environment.CurrentDirectory = before
            root.Remove()
            server?.Stop()
        End Try
        Dim ripped = Directory.GetFiles(out, "*", SearchOption.AllDirectories).OrderBy(Function(f) f).ToArray()
        Assert.Equal({Path.Combine(out, "Band", "Disc", "01 - Band - Opening.mp3"), Path.Combine(out, "Band", "Disc", "02 - Band - Closing.mp3")}, ripped.Select(Function(f) Path.ChangeExtension(f, LCase(Path.GetExtension(f)))).ToArray())
        Assert.Equal({"Closing", "2", "2001"}, {TagJobTests.TagOf(ripped(1)).tSong, TagJobTests.TagOf(ripped(1)).tTrack, TagJobTests.TagOf(ripped(1)).tYear})
    End Sub

    ' The ripped track's WAV name in tempDir: the grabber naming setting, the track number in the
    ' grabber track format, from the row of the track's .cda entry.
    <Theory>
    <InlineData("<Artist - Title>", "## - 01, 02 ... 11, 12", "Band - Song.wav")>
    <InlineData("<Track - Album - Artist - Title>", "### - 001, 002 ... 011, 012", "003 - Disc - Band - Song.wav")>
    <InlineData("<Year - Track - Album - Artist  - Title>", "# - 1, 2 .... 11, 12", "2001 - 3 - Disc - Band - Song.wav")>
    <InlineData("<Track - Title>", "unknown", "3 - Song.wav")>
    Public Sub TheCdTrackNameFollowsTheGrabberSettings(ByVal format As String, ByVal trackFormat As String, ByVal expected As String)
        Dim main = Program.MainForm()
        main.lView.Items.Clear()
        main.lView.Items.Add("Track03.cda").SubItems.AddRange({"/cd", "cda", "mp3", "/out", "", "", "", "Song", "Band", "Disc", "3", "2001", "Rock"})
        My.MySettings.Default.Grabber_TrackFormat = trackFormat
        Assert.Equal(My.MySettings.Default.tempDir & "\" & expected, New clsDecoder().createOutputFileNameCD("/cd/Track03.cda", format))
    End Sub

    ' A track without CD data keeps its own name; a file the list doesn't hold gets none.
    <Fact>
    Public Sub TracksWithoutCdDataOrRowFallBack()
        Dim main = Program.MainForm()
        main.lView.Items.Clear()
        main.lView.Items.Add("Track03.cda").SubItems.AddRange({"/cd", "cda", "mp3", "/out", "", "", "", "", "", "", "", "", ""})
        Assert.Equal(My.MySettings.Default.tempDir & "\Track03.wav", New clsDecoder().createOutputFileNameCD("/cd/Track03.cda", "<Track - Title>"))
        Assert.Equal("", New clsDecoder().createOutputFileNameCD("/cd/Track04.cda", "<Track - Title>"))
    End Sub

End Class
