Imports LANDEZO.net

' Fill the file list and transcode it, through Main's own routines; then the naming rules.
Public Class TranscodeTests

    ' The encoder programs of the built LANDEZO's Encoder\ folder, put beside the program the tests run.
    Friend Shared Sub CopyEncoders()
        ' Climbs four folders up from the test assembly's base directory into the Debug build of
        ' 002_LANDEZO. Directory.GetFiles throws DirectoryNotFoundException if that Encoder folder
        ' is missing, so the program must have been built in Debug first.
        Dim built = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "002_LANDEZO", "src", "bin", "Debug", "Encoder")
        ' CreateDirectory does nothing when the folder already exists, so every test that needs
        ' encoders can call this again.
        Directory.CreateDirectory(Path.Combine(Program.AppDir, "Encoder"))
        For Each exe In Directory.GetFiles(built)
            ' Overwrite is True, so copies left by an earlier test are replaced instead of raising
            ' an IOException.
            IO.File.Copy(exe, Path.Combine(Program.AppDir, "Encoder", Path.GetFileName(exe)), True)
        Next
    End Sub

    Friend Shared Function NewFolder() As String
        ' The "N" format gives 32 hex digits without hyphens, so each call returns the full path
        ' of a new, empty folder under the temp path. Nothing here deletes these folders.
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "ldz-" & Guid.NewGuid().ToString("N"))).FullName
    End Function

    ' Main keeps its working and target folders in the settings: each test gets folders of its own,
    ' whatever earlier tests or start-ups left there.
    Public Sub New()
        ' xUnit builds a new instance of the class for each test, so this constructor runs before
        ' every test.
        My.MySettings.Default.tempDir = NewFolder()
        My.MySettings.Default.outDir = NewFolder()
    End Sub

    Private Shared Function Row(ByVal main As Main, ByVal name As String) As ListViewItem
        ' First throws InvalidOperationException when no row carries the name. When several rows
        ' share a name, it returns the earliest one.
        Return main.lView.Items.Cast(Of ListViewItem)().First(Function(i) i.Text = name)
    End Function

    <Fact>
    Public Sub EncodeWritesEachFormatWithTheTags()
        ' The encode goes through the real encoder programs, so they have to sit beside the
        ' program first.
        CopyEncoders()
        Dim main = Program.MainForm()
        Dim src = NewFolder(), out = NewFolder()
        ' The source carries a title and an artist, and every output below must still hold them
        ' after its encode.
        Program.MakeAudio(Path.Combine(src, "song.flac"), 1, "-metadata title=Opening -metadata artist=Band")
        ' The list is emptied so that the five rows added below are the only ones encoded and the
        ' progress bar counts exactly them.
        main.lView.Items.Clear()
        For Each fmt As String In {"mp3", "flac", "ogg", "wav", "tta"}
            ' Each load appends a new row for the same source, so Items.Count - 1 always points at
            ' the row just added.
            main.LoadFileToList(Path.Combine(src, "song.flac"))
            Dim itm = main.lView.Items(main.lView.Items.Count - 1)
            ' Column 3 holds the target format and column 4 the output folder;
            ' AddFileLoadsTheChosenFile checks the same column order at its end.
            itm.SubItems(3).Text = fmt
            itm.SubItems(4).Text = out
        Next
        main.SelectAll()
        ' ClosingDialogs runs the click and returns the texts of the dialogs it met, as the
        ' failure test further down reads them.
        Program.ClosingDialogs(Sub() Program.Click(main._tbbEncode))

        ' The file progress bar ends at 5, one step for each of the five rows.
        Assert.Equal(5, main.pgFile.Value)
        For Each fmt As String In {"MP3", "FLAC", "OGG", "WAV", "TTA"} ' Suffix "Upper Chars - MP3"
            ' The outputs are looked up with upper-case extensions, and each is read back through
            ' clsTag.
            Dim tag As New clsTag With {.InputFilename = Path.Combine(out, "song." & fmt)}
            ' fmt is the assertion message, so a failure names the format whose tag could not be
            ' read.
            Assert.True(tag.readTag(), fmt)
            Assert.Equal("Opening", tag.idTag.tSong)
            Assert.Equal("Band", tag.idTag.tArtist)
        Next
        Dim log = main.lEventView.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).ToList()
        ' Some log line must start with "Encod" and end with the full OGG target. The target is
        ' built with a backslash before the name, so this matches out & "\song.OGG".
        Assert.Contains(log, Function(l) l.StartsWith("Encod") AndAlso l.EndsWith(out & "\song.OGG"))
        Assert.Contains("Tag written ...", log)
    End Sub

    Private Shared Function Names(ByVal main As Main) As String()
        ' Sorting makes the comparisons independent of the order in which rows were loaded.
        ' Duplicate names stay in, so they count twice.
        Return main.lView.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text).OrderBy(Function(n) n).ToArray()
    End Function

    Friend Shared Function OpenForm(Of T As Form)() As T
        ' Last returns the most recently opened form of that type, which is the dialog the
        ' preceding click opened, even if older ones are still open.
        Return Application.OpenForms.OfType(Of T)().Last()
    End Function

    <Fact>
    Public Sub SelectingAFolderInTheTreeListsItsAudioFiles()
        Dim main = Program.MainForm()
        Dim dir = NewFolder()
        Program.MakeAudio(Path.Combine(dir, "a.wav"))
        Program.MakeAudio(Path.Combine(dir, "b.flac"))
        ' The text file is a non-audio neighbour, and it must stay out of the list.
        IO.File.WriteAllText(Path.Combine(dir, "notes.txt"), "x")
        Program.Click(main._tbbRefresh)
        ' The walk splits the folder path on "/", so it reaches the folder only where NewFolder
        ' returns a slash-separated path. Each node is expanded before its children are searched.
        Dim node = main.sysTree.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = "/.")
        For Each part In dir.Trim("/"c).Split("/"c)
            node.Expand()
            node = node.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = part)
        Next
        ' Only the selection is set and no button is clicked, so the listing must come from the
        ' tree's selection change itself.
        main.sysTree.SelectedNode = node
        ' Exactly the two audio files are listed, and notes.txt is not.
        Assert.Equal({"a.wav", "b.flac"}, Names(main))
        ' Column 2 holds the source format, which is the extension without its dot.
        Assert.Equal("flac", Row(main, "b.flac").SubItems(2).Text)
    End Sub

    <Theory>
    <InlineData(True)>
    <InlineData(False)>
    Public Sub AddDirectoryLoadsTheTreeAndKeepsSubfoldersOnRequest(ByVal keep As Boolean)
        Dim main = Program.MainForm()
        Dim dir = NewFolder()
        Program.MakeAudio(Path.Combine(dir, "a.wav"))
        Program.MakeAudio(Path.Combine(dir, "Disc1", "b.wav"))
        Program.MakeAudio(Path.Combine(dir, "Disc1", "Live", "c.wav"))
        Program.Click(main._tbbAddDirectory)
        Dim dlg = OpenForm(Of AddDirTranscoder)()
        dlg.txtDirName.Text = dir
        ' The assertion below expects exactly the three new names, so it relies on this box
        ' removing rows left from earlier tests.
        dlg.chkDeleteList.Checked = True
        dlg.chkRestoreDirs.Checked = keep
        dlg.btnOK.PerformClick()
        Assert.Equal({"a.wav", "b.wav", "c.wav"}, Names(main))
        ' This is read after the dialog, so it is the output folder the constructor gave this
        ' test.
        Dim outDir = My.MySettings.Default.outDir
        Assert.Equal(outDir, Row(main, "a.wav").SubItems(4).Text)
        ' With keep, each file's folder path relative to dir is appended to the output folder. For
        ' example, dir/Disc1/b.wav gives outDir\Disc1. Without keep, every row gets plain outDir.
        Assert.Equal(If(keep, outDir & "\Disc1", outDir), Row(main, "b.wav").SubItems(4).Text)
        ' The added part keeps the source's "/" separators after the backslash, so
        ' dir/Disc1/Live/c.wav gives outDir\Disc1/Live.
        Assert.Equal(If(keep, outDir & "\Disc1/Live", outDir), Row(main, "c.wav").SubItems(4).Text)
    End Sub

    <Fact>
    Public Sub PlaylistsLoadTheirFilesIntoTheList()
        Dim main = Program.MainForm()
        Dim dir = NewFolder()
        Program.MakeAudio(Path.Combine(dir, "one.wav"))
        Program.MakeAudio(Path.Combine(dir, "two.flac"))
        ' The extended M3U lists relative names between #EXTINF lines, and these names must be
        ' resolved against the playlist's folder.
        IO.File.WriteAllText(Path.Combine(dir, "list.m3u"), "#EXTM3U" & vbCrLf & "#EXTINF:1,Band - One" & vbCrLf & "one.wav" & vbCrLf & "#EXTINF:1,Band - Two" & vbCrLf & "two.flac" & vbCrLf)
        IO.File.WriteAllText(Path.Combine(dir, "plain.m3u"), "two.flac" & vbCrLf)
        IO.File.WriteAllText(Path.Combine(dir, "list.pls"), "[playlist]" & vbCrLf & "File1=" & Path.Combine(dir, "one.wav") & vbCrLf & "NumberOfEntries=1" & vbCrLf & "Version=2" & vbCrLf)
        main.lView.Items.Clear()
        ' One path is joined with a literal backslash and the PLS path with Path.Combine, and both
        ' are accepted.
        Assert.True(main.LoadM3u(dir & "\list.m3u"))
        Assert.True(main.LoadM3u(dir & "\plain.m3u"))
        Assert.True(main.LoadPls(Path.Combine(dir, "list.pls")))
        ' There are four rows: one.wav from list.m3u and list.pls, and two.flac from both M3U
        ' files.
        Assert.Equal({"one.wav", "one.wav", "two.flac", "two.flac"}, Names(main))
        ' Column 1 is the source folder. For a relative entry it equals the playlist's folder.
        Assert.Equal(dir, Row(main, "two.flac").SubItems(1).Text)
    End Sub

    <Fact>
    Public Sub ListHousekeepingFromRibbonAndContextMenu()
        Dim main = Program.MainForm()
        Dim dir = NewFolder()
        main.lView.Items.Clear()
        For Each n In {"a.wav", "b.wav", "c.wav"}
            main.LoadFileToList(Program.MakeAudio(Path.Combine(dir, n)))
        Next
        Program.Click(main._tbbSelectAll)
        Assert.Equal(3, main.lView.SelectedItems.Count)
        Program.Click(main._tbbSelectNone)
        Assert.Equal(0, main.lView.SelectedItems.Count)
        ' Context-menu items are clicked through PerformClick, while ribbon buttons go through
        ' Program.Click.
        main._mnuContext_SelectAll.PerformClick()
        Assert.Equal(3, main.lView.SelectedItems.Count)
        main._mnuContext_SelectNone.PerformClick()
        ' Select None above leaves no selection, so only these two rows are selected when Remove
        ' runs.
        Row(main, "a.wav").Selected = True
        Row(main, "b.wav").Selected = True
        ' Remove deletes only the selected rows, so c.wav stays.
        Program.Click(main._tbbRemove)
        Assert.Equal({"c.wav"}, Names(main))
        Row(main, "c.wav").Selected = True
        main._mnuContext_Remove.PerformClick()
        Assert.Empty(main.lView.Items)
    End Sub

    <Fact>
    Public Sub ChangeFormatOffersTheEncodersAndSetsTheStandard()
        Dim main = Program.MainForm()
        main.lView.Items.Clear()
        Dim dir = NewFolder()
        For Each n In {"a.wav", "b.wav"}
            main.LoadFileToList(Program.MakeAudio(Path.Combine(dir, n)))
        Next
        Row(main, "a.wav").Selected = True
        ' The standard format is kept here because btnStandard below overwrites the saved setting,
        ' and it is restored at the end.
        Dim saved = My.MySettings.Default.StdFormat
        Program.Click(main._tbbChangeFormat)
        Dim dlg = OpenForm(Of SelectDestFormat)()
        ' The combo lists exactly the formats whose DeEncoder entry has Encoder set, sorted, in
        ' that order.
        Assert.Equal(main.fSettings.DeEncoder.Where(Function(f) f.Encoder).Select(Function(f) f.Format).OrderBy(Function(f) f), dlg.cmbFormat.Items.Cast(Of String)())
        ' The format preselected in the combo is the current standard format.
        Assert.Equal(saved, dlg.cmbFormat.Text)
        dlg.cmbFormat.Text = "ogg"
        dlg.btnStandard.PerformClick()
        dlg.btnOK.PerformClick()
        Assert.Equal("ogg", Row(main, "a.wav").SubItems(3).Text)
        ' Only the selected row takes the new format. b.wav keeps the standard format it was
        ' loaded with.
        Assert.Equal(saved, Row(main, "b.wav").SubItems(3).Text)
        Assert.Equal("ogg", My.MySettings.Default.StdFormat)
        ' The changed standard format is put back and saved, so later tests load rows with the
        ' original one.
        My.MySettings.Default.StdFormat = saved
        My.MySettings.Default.Save()
    End Sub

    <Fact>
    Public Sub ChangeFolderSendsTheEncodedFileThere()
        CopyEncoders()
        Dim main = Program.MainForm()
        main.lView.Items.Clear()
        Dim target = NewFolder()
        ' No output folder is set on the row; the folder dialog below provides it.
        main.LoadFileToList(Program.MakeAudio(Path.Combine(NewFolder(), "a.wav")))
        main.lView.Items(0).SubItems(3).Text = "wav"
        main.lView.Items(0).Selected = True
        Program.Click(main._tbbChangeFolder)
        Dim dlg = OpenForm(Of SelectDestPath)()
        dlg.txtPath.Text = target
        dlg.btnOK.PerformClick()
        Program.ClosingDialogs(Sub() Program.Click(main._tbbEncode))
        ' The extension comes out upper-case, following the Suffix setting as in the first test.
        Assert.True(IO.File.Exists(Path.Combine(target, "a.WAV")))
    End Sub


    <Fact>
    Public Sub EncodeGivesAFileForEveryFormatOfTheTable()
        CopyEncoders()
        Dim main = Program.MainForm()
        Dim src = NewFolder(), out = NewFolder()
        Program.MakeAudio(Path.Combine(src, "song.wav"))
        main.lView.Items.Clear()
        ' The list holds every format that has an encoder in the table, and one row is queued per
        ' format.
        Dim formats = main.fSettings.DeEncoder.Where(Function(f) f.Encoder).Select(Function(f) f.Format).ToArray()
        For Each fmt As String In formats
            main.LoadFileToList(Path.Combine(src, "song.wav"))
            main.lView.Items(main.lView.Items.Count - 1).SubItems(3).Text = fmt
            main.lView.Items(main.lView.Items.Count - 1).SubItems(4).Text = out
        Next
        main.SelectAll()
        Program.ClosingDialogs(Sub() Program.Click(main._tbbEncode))
        ' Extensions are lower-cased before the comparison because the encoder writes them in the
        ' case the Suffix setting gives.
        Dim written = Directory.GetFiles(out).Select(Function(f) LCase(Path.GetExtension(f))).ToArray()
        ' Every format is expected as its own extension, except mp4, which is written as .m4a. For
        ' example, {mp3, mp4} is expected as {.m4a, .mp3}.
        Assert.Equal(formats.Select(Function(f) If(f = "mp4", ".m4a", "." & f)).OrderBy(Function(f) f), written.OrderBy(Function(f) f))
        ' Each file must exceed 1000 bytes, so an output with no audio data in it fails.
        Assert.All(Directory.GetFiles(out), Sub(f) Assert.True(New IO.FileInfo(f).Length > 1000, f & " holds no audio"))
        ' WMA holds the source's second, not the rest of the encoder's last block as well.
        main.Au.AUDIOAnalyzeFile(Directory.GetFiles(out).Single(Function(f) LCase(f).EndsWith(".wma")))
        ' The source lasts one second, so the WMA duration must fall between 0.9 and 1.08 seconds.
        Assert.InRange(main.Au.AUDIOGetDuration(), 0.9, 1.08)
    End Sub

    ' The MP3 frequency and the standard preset of the encoder settings go into lame's command line.
    <Fact>
    Public Sub Mp3FrequencyAndStandardPresetReachTheEncoder()
        SettingsTests.Keeping("Frequency UsePreset PresetType", Sub()
            ' A frequency of 32 must come out as a 32000 Hz MP3.
            My.MySettings.Default.Frequency = 32
            My.MySettings.Default.UsePreset = True
            My.MySettings.Default.PresetType = 3
            CopyEncoders()
            Dim main = Program.MainForm()
            Dim out = NewFolder()
            main.lView.Items.Clear()
            main.LoadFileToList(Program.MakeAudio(Path.Combine(NewFolder(), "song.wav")))
            main.lView.Items(0).SubItems(3).Text = "mp3"
            main.lView.Items(0).SubItems(4).Text = out
            main.SelectAll()
            Program.ClosingDialogs(Sub() Program.Click(main._tbbEncode))
            ' Single both checks that exactly one file was written and picks it for analysis.
            main.Au.AUDIOAnalyzeFile(Directory.GetFiles(out).Single())
            ' The sample rate read back by BASS is Frequency times 1000, here 32 × 1000.
            Assert.Equal(32000, main.Au.AUDIOGetSampleRate())
        End Sub)
    End Sub

    ' A file that its encoder refuses (mpcenc takes no 22.05 kHz) ends the batch with the error.
    <Fact>
    Public Sub EncoderFailureEndsTheBatchWithTheError()
        CopyEncoders()
        Dim main = Program.MainForm()
        main.lView.Items.Clear()
        ' The source is resampled to 22050 Hz, a rate the existing comment says mpcenc refuses.
        main.LoadFileToList(Program.MakeAudio(Path.Combine(NewFolder(), "low.wav"), 1, "-ar 22050"))
        main.lView.Items(0).SubItems(3).Text = "mpc"
        main.lView.Items(0).SubItems(4).Text = NewFolder()
        main.SelectAll()
        Dim shown = Program.ClosingDialogs(Sub() Program.Click(main._tbbEncode))
        ' The last event-log line records the failed encode.
        Assert.Equal("Error during encode.", main.lEventView.Items(main.lEventView.Items.Count - 1).Text)
        ' shown holds the texts of the dialogs met during the batch, so no "Operation done."
        ' dialog may appear after the failure.
        Assert.DoesNotContain("Operation done.", shown)
    End Sub

    ' A WMA encode with neither VBR nor CBR set fails, and leaves BASS free for the file info.
    <Fact>
    Public Sub WmaWithNoModeFailsAndLeavesTheFileInfoReadable()
        SettingsTests.Keeping("WMA_VBR WMA_CBR", Sub()
            My.MySettings.Default.WMA_VBR = False
            My.MySettings.Default.WMA_CBR = False
            Dim main = Program.MainForm()
            Dim out = NewFolder()
            main.lView.Items.Clear()
            main.LoadFileToList(Program.MakeAudio(Path.Combine(NewFolder(), "song.wav")))
            main.lView.Items(0).SubItems(3).Text = "wma"
            main.lView.Items(0).SubItems(4).Text = out
            main.SelectAll()
            Program.ClosingDialogs(Sub() Program.Click(main._tbbEncode))
            ' The failed WMA encode writes nothing at all into the output folder.
            Assert.Empty(Directory.GetFiles(out))
            ' File Info opens for the row that is still selected, right after the failed encode.
            main._mnuContext_FileInfo.PerformClick()
            ' The form shows the source's 44100 Hz, which proves BASS could still analyse the file
            ' after the failure.
            Assert.Equal("44100", OpenForm(Of LANDEZO.net.FileInfo)().lblFrequency.Text)
            ' The form is closed so that a later OpenForm call does not find this one.
            OpenForm(Of LANDEZO.net.FileInfo)().Close()
        End Sub)
    End Sub

    <Fact>
    Public Sub EncodeStopEndsTheBatchAfterTheCurrentFile()
        CopyEncoders()
        Dim main = Program.MainForm()
        Dim src = NewFolder(), out = NewFolder()
        main.lView.Items.Clear()
        For Each n In {"a.wav", "b.wav", "c.wav"}
            main.LoadFileToList(Program.MakeAudio(Path.Combine(src, n)))
        Next
        For Each itm As ListViewItem In main.lView.Items
            itm.SubItems(3).Text = "flac"
            itm.SubItems(4).Text = out
        Next
        main.SelectAll()
        ' A Windows Forms Timer raises Tick only while messages are pumped. It can fire during the
        ' batch only because the encode keeps the message loop running.
        Dim stopper As New Timer With {.Interval = 1}
        AddHandler stopper.Tick, Sub()
                                     If Directory.GetFiles(out).Length = 0 Then Return ' the first file is written
                                     stopper.Stop()
                                     ' Stop is pressed as soon as the first output exists.
                                     Program.Click(main._tbbEncodeStop)
                                 End Sub
        stopper.Start()
        Program.ClosingDialogs(Sub() Program.Click(main._tbbEncode))
        ' Exactly one file exists: the file being encoded is finished, and the remaining two are
        ' skipped.
        Assert.Single(Directory.GetFiles(out))
        ' The Encode button is enabled again after the stopped batch.
        Assert.True(main._tbbEncode.Enabled)
    End Sub

    <Fact>
    Public Sub EncodeWithNothingSelectedWritesNothing()
        Dim main = Program.MainForm()
        ' The list is not cleared here, so SelectNone deselects this row and any rows earlier
        ' tests left.
        main.LoadFileToList(Program.MakeAudio(Path.Combine(NewFolder(), "a.wav")))
        main.SelectNone()
        ' The event-log length is kept so the assertion can prove the encode logged nothing.
        Dim before = main.lEventView.Items.Count
        Program.ClosingDialogs(Sub() Program.Click(main._tbbEncode))
        Assert.Equal(before, main.lEventView.Items.Count)
    End Sub

    <Theory>
    <InlineData("Lower Chars - mp3", "song.mp3")>
    <InlineData("First Char upper - Mp3", "song.Mp3")>
    Public Sub OutputNameTakesTheSuffixCase(ByVal suffix As String, ByVal expected As String)
        ' The setting is kept here and restored in the Finally block, so later tests see the
        ' original suffix rule.
        Dim saved = My.MySettings.Default.Suffix
        My.MySettings.Default.Suffix = suffix
        Try
            Dim out = NewFolder()
            ' The input path need not exist. Only its base name "song" goes into the name, with
            ' the output folder in front. For example, "First Char upper - Mp3" gives
            ' out\song.Mp3.
            Assert.Equal(out & "\" & expected, New clsEncoder().createOutputFileName("/music/song.wav", "mp3", out))
        Finally
            My.MySettings.Default.Suffix = saved
        End Try
    End Sub

    <Theory>
    <InlineData(1, "mp3", "^song\.mp3$")>
    <InlineData(1, "wav", "^song_conv\.wav$")>
    <InlineData(2, "mp3", "^song_conv\.mp3$")>
    <InlineData(3, "mp3", "^song\d{4}-\d\d-\d\d \d\d-\d\d-\d\d\.mp3$")>
    <InlineData(4, "mp3", "^song\d+\.mp3$")>
    Public Sub ExistingOutputIsRenamedByTheFileNameRule(ByVal rule As Long, ByVal fmt As String, ByVal pattern As String)
        ' FileName is stored as a string so both values fit in one array. It is converted back
        ' with CLng in the Finally block.
        Dim saved = {My.MySettings.Default.Suffix, My.MySettings.Default.FileName.ToString()}
        My.MySettings.Default.Suffix = "Lower Chars - mp3"
        My.MySettings.Default.FileName = rule
        Try
            Dim out = NewFolder()
            Dim enc As New clsEncoder
            ' While the target does not exist yet, every rule returns the plain name.
            Assert.Equal(out & "\song." & fmt, enc.createOutputFileName("/music/song.wav", fmt, out))
            ' An empty file at the plain name makes the next call meet an existing output.
            IO.File.WriteAllText(Path.Combine(out, "song." & fmt), "")
            Dim name = enc.createOutputFileName("/music/song.wav", fmt, out)
            ' The folder and its separator are cut off. Rule 1 keeps song.mp3 but gives wav
            ' song_conv.wav, rule 2 adds _conv, rule 3 a date and time, and rule 4 a number.
            Assert.Matches(pattern, name.Substring(out.Length + 1))
        Finally
            My.MySettings.Default.Suffix = saved(0)
            My.MySettings.Default.FileName = CLng(saved(1))
        End Try
    End Sub

    <Theory>
    <InlineData("<Artist> \ <Year> \ <Album>", "Band/2001/Live")>
    Public Sub GrabberOutputGoesIntoTheSubfoldersOfTheSetting(ByVal subpath As String, ByVal expected As String)
        CopyEncoders()
        Dim main = Program.MainForm()
        Dim saved = {My.MySettings.Default.Grabber_Subpath, My.MySettings.Default.Grabber_Path}
        Dim grabber = NewFolder()
        My.MySettings.Default.Grabber_Subpath = subpath
        My.MySettings.Default.Grabber_Path = grabber
        Try
            Dim wav = Program.MakeAudio(Path.Combine(NewFolder(), "Track01.wav"))
            main.lView.Items.Clear()
            ' Both rows carry the same tags, so the result does not depend on which row the
            ' argument to initEncoder picks.
            For n = 1 To 2
                main.LoadFileToList(wav)
                Dim itm = main.lView.Items(n - 1)
                ' Column 9 holds the artist, column 10 the album and column 12 the year.
                itm.SubItems(9).Text = "Band" : itm.SubItems(10).Text = "Live" : itm.SubItems(12).Text = "2001"
            Next
            Dim enc As New clsEncoder With {.InputFileName = wav, .OutputFormat = "wav"}
            enc.initEncoder(1)
            ' The setting's "<Artist> \ <Year> \ <Album>" becomes Band/2001/Live under
            ' Grabber_Path. The spaces around the separators are dropped, and the name keeps the
            ' upper-case extension.
            Assert.True(IO.File.Exists(Path.Combine(grabber, expected, "Track01.WAV")))
        Finally
            My.MySettings.Default.Grabber_Subpath = saved(0)
            My.MySettings.Default.Grabber_Path = saved(1)
        End Try
    End Sub

    <Fact>
    Public Sub AddFileLoadsTheChosenFile()
        Dim main = Program.MainForm()
        Dim dir = NewFolder()
        Program.MakeAudio(Path.Combine(dir, "a.wav"))
        ' The Ogg file carries a full tag set, which the tag columns must show after loading.
        Program.MakeAudio(Path.Combine(dir, "b.ogg"), 1, "-metadata title=Second -metadata artist=Band -metadata album=Record -metadata track=3 -metadata date=2001 -metadata genre=Rock")
        IO.File.WriteAllText(Path.Combine(dir, "notes.txt"), "x")
        main.lView.Items.Clear()
        ' ChoosingFiles answers the file dialog that Add File opens with b.ogg.
        Program.ChoosingFiles(Path.Combine(dir, "b.ogg"), Sub() Program.Click(main._tbbAddFile))
        Assert.Equal({"b.ogg"}, Names(main))
        ' The first five columns hold the name, the folder, the source format, the standard target
        ' format and the output folder.
        Assert.Equal({"b.ogg", dir, "ogg", My.MySettings.Default.StdFormat, My.MySettings.Default.outDir}, Row(main, "b.ogg").SubItems.Cast(Of ListViewItem.ListViewSubItem)().Take(5).Select(Function(x) x.Text))
        ' The columns from index 8 on hold the tag values, which are compared after reloading the
        ' file another way.
        Dim tags = Row(main, "b.ogg").SubItems.Cast(Of ListViewItem.ListViewSubItem)().Skip(8).Select(Function(x) x.Text).ToArray()
        main.lView.Items.Clear()
        main.LoadFileToList(Path.Combine(dir, "b.ogg")) ' as Add Directory adds it
        ' The first three tag columns are the title, the artist and the album.
        Assert.Equal({"Second", "Band", "Record"}, tags.Take(3))
        ' Loading through LoadFileToList must fill the same tag columns as Add File did.
        Assert.Equal(Row(main, "b.ogg").SubItems.Cast(Of ListViewItem.ListViewSubItem)().Skip(8).Select(Function(x) x.Text), tags)
    End Sub

End Class
