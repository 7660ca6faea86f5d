Imports LANDEZO.net

' The info panes, tag editing (copy/paste, comment history), tag removal, file names from tags and
' renumbering tracks, driven through Main's list, tree and ribbon buttons.
Public Class TagJobTests

    ' Shows folder dir in the tree as the user opens it, which lists its files (and lets the jobs re-read it).
    Friend Shared Function OpenFolder(ByVal files As String()) As Main
        Dim main = Program.MainForm()
        Dim dir = TranscodeTests.NewFolder()
        For Each f In files
            Dim parts = f.Split("|"c)
            ' Each entry is a file name with optional extra arguments after "|". Each file lasts
            ' one second.
            Program.MakeAudio(Path.Combine(dir, parts(0)), 1, If(parts.Length > 1, parts(1), ""))
        Next
        ' The walk starts at the root node "/." and descends one path part at a time.
        Dim node As TreeNode = main.sysTree.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = "/.")
        For Each part In dir.Split({"/"c}, StringSplitOptions.RemoveEmptyEntries)
            node.Collapse() : node.Expand() ' a fresh expand re-reads the folder
            ' First throws if a part is missing after the re-read, so a folder that isn't listed
            ' fails here.
            node = node.Nodes.Cast(Of TreeNode)().First(Function(n) n.Text = part)
        Next
        ' Selecting the folder node fills lView with its files.
        main.sysTree.SelectedNode = node
        Return main
    End Function

    Friend Shared Sub SelectRows(ByVal main As Main, ByVal ParamArray names As String())
        For Each row As ListViewItem In main.lView.Items
            ' Every row's Selected is set, so unnamed rows are deselected. With no names, nothing
            ' stays selected.
            row.Selected = names.Contains(row.Text)
        Next
        ' The click runs the list's click handling, which fills the panes from the selection.
        Program.ClickControl(main.lView)
    End Sub

    Friend Shared Function FileOf(ByVal main As Main, ByVal name As String) As String
        ' Column 1 of a row holds its folder. All rows share one folder, so the first row serves
        ' for any name.
        Return Path.Combine(main.lView.Items(0).SubItems(1).Text, name)
    End Function

    Friend Shared Function TagOf(ByVal file As String) As clsTag.TagFields
        ' Reads the file back through clsTag, apart from the window's fields.
        Dim t As New clsTag With {.InputFilename = file}
        t.readTag()
        Return t.idTag
    End Function

    Friend Shared Function Value(ByVal list As ListView, ByVal name As String) As String
        ' Returns the value of the first row with that label, or Nothing when no row has it.
        Return list.Items.Cast(Of ListViewItem)().Where(Function(i) i.Text = name).Select(Function(i) i.SubItems(1).Text).FirstOrDefault()
    End Function

    <Fact>
    Public Sub ClickingARowFillsTheInfoPanesAndTheEditBoxes()
        Dim main = OpenFolder({"a.mp3|-id3v2_version 3 -metadata title=Alpha -metadata artist=Band -metadata track=4"})
        SelectRows(main, "a.mp3")
        Assert.Equal("3", Value(main.fileView, "MPEG Layer:"))
        Assert.Equal("44100", Value(main.fileView, "Samplerate:"))
        Assert.Equal(1.0, Math.Round(Val(Value(main.fileView, "Duration:")))) ' not the rate of LAME's "Info" frame (64 kbit/s, 2 s)
        Assert.Equal(128.0, Val(Value(main.fileView, "Bitrate:")))
        ' "-id3v2_version 3" is why the tag type reads "ID3v2 2.3".
        Assert.Equal({"ID3v2 2.3", "Alpha", "Band", "4"}, {Value(main.tagList, "Tag Type:"), Value(main.tagList, "Title:"), Value(main.tagList, "Artist:"), Value(main.tagList, "Track:")})
        Assert.Equal({"Alpha", "Band"}, {main.cmbTitle.Text, main.cmbArtist.Text})
    End Sub

    ' The format block of the technical pane and the tag kind come from the file itself.
    <Theory>
    <InlineData("a.flac", "-metadata title=T", "FLAC AUDIO INFO", "OGG ")>
    <InlineData("a.ogg", "-c:a libvorbis -metadata title=T", "OGG AUDIO INFO", "OGG ")>
    <InlineData("a.wav", "", "WAV AUDIO INFO", "")>
    Public Sub FormatAndTagKindFollowTheFile(ByVal name As String, ByVal args As String, ByVal block As String, ByVal kind As String)
        Dim main = OpenFolder({name & "|" & args})
        SelectRows(main, name)
        Assert.Equal("--------------", Value(main.fileView, block))
        ' WAV shows an empty tag kind, while FLAC and Ogg both show "OGG ".
        Assert.Equal(kind, Value(main.tagList, "Tag Type:"))
    End Sub

    <Fact>
    Public Sub SaveWritesTheChangedFieldsToEverySelectedFileAndCopyPasteCarriesATag()
        ' Deleting the comment history means the check below sees only this save.
        File.Delete(Path.Combine(Program.AppDir, "mycomments.lst"))
        Dim main = OpenFolder({"a.mp3|-metadata title=One -metadata composer=Comp", "b.flac|-metadata title=Two", "c.mp3"})
        SelectRows(main, "a.mp3", "b.flac", "c.mp3")
        ' The selected files differ in title, so the box shows "<No Change>".
        Assert.Equal("<No Change>", main.cmbTitle.Text)
        main.cmbAlbum.Text = "Joint"
        main.cmbComment.Text = "shared, note"
        Program.Click(main.btnTag_Save)
        ' Each file keeps its own title and gains only the changed album and comment.
        Dim a = TagOf(FileOf(main, "a.mp3")), b = TagOf(FileOf(main, "b.flac"))
        Assert.Equal({"One", "Joint", "shared, note"}, {a.tSong, a.tAlbum, a.tComment})
        Assert.Equal({"Two", "Joint", "shared, note"}, {b.tSong, b.tAlbum, b.tComment})
        ' The history file starts with the comment in quotes, so its comma stays part of one
        ' value.
        Assert.StartsWith("""shared, note""", File.ReadAllText(Path.Combine(Program.AppDir, "mycomments.lst")))
        ' After the save, the FLAC file still begins with its "fLaC" marker.
        Assert.Equal("fLaC", System.Text.Encoding.ASCII.GetString(File.ReadAllBytes(FileOf(main, "b.flac")), 0, 4))
        SelectRows(main, "c.mp3")
        Assert.Equal("<No Change>", main.cmbComposer.Text) ' a.mp3's extended fields stay in a.mp3

        SelectRows(main, "a.mp3")
        ' Copy takes a.mp3's tag, Paste puts it in the boxes for b.flac, and Save writes it there.
        Program.Click(main.btnTag_Copy)
        SelectRows(main, "b.flac")
        Program.Click(main.btnTag_Paste)
        Program.Click(main.btnTag_Save)
        Assert.Equal("One", TagOf(FileOf(main, "b.flac")).tSong)
    End Sub

    <Fact>
    Public Sub TheCommentHistoryKeepsTheLastFourNewestFirst()
        File.Delete(Path.Combine(Program.AppDir, "mycomments.lst"))
        Dim main = OpenFolder({"a.ogg|-c:a libvorbis"})
        ' Five saves into a history of four: c1 drops out, and newest first leaves c5, c4, c3, c2.
        For Each note In {"c1 ""quoted""", "c2", "c3", "c4", "c5"} ' a double quote reads back as one value more
            SelectRows(main, "a.ogg")
            main.cmbComment.Text = note
            Program.Click(main.btnTag_Save)
        Next
        Assert.Equal({"c5", "c4", "c3", "c2"}, main.cmbComment.Items.Cast(Of String)().ToArray())
        ' After a save the box goes back to "<No Change>".
        Assert.Equal("<No Change>", main.cmbComment.Text)
    End Sub

    ' The settings name the tag kinds removed; the rest stay.
    <Theory>
    <InlineData(False, True, "ID3v1 1.1")>
    <InlineData(True, True, "")>
    <InlineData(False, False, "ID3v2 2.3")>
    Public Sub RemoveTagsTakesTheKindsTheSettingsName(ByVal v1 As Boolean, ByVal v2 As Boolean, ByVal left As String)
        My.MySettings.Default.TagDeleteID3v1 = v1
        My.MySettings.Default.TagDeleteID3v2 = v2
        Try
            ' The file carries both an ID3v1 and an ID3v2 tag.
            Dim main = OpenFolder({"a.mp3|-id3v2_version 3 -write_id3v1 1 -metadata title=T -metadata track=2"})
            SelectRows(main, "a.mp3")
            ' Answering "Yes" confirms the removal dialog.
            Program.Answering("Yes", Sub() Program.Click(main.btnTag_DeleteTag))
            SelectRows(main, "a.mp3")
            ' Removing only ID3v2 leaves "ID3v1 1.1", removing both leaves "", and removing
            ' neither shows "ID3v2 2.3".
            Assert.Equal(left, Value(main.tagList, "Tag Type:"))
        Finally
            ' Finally resets both settings so later tests keep every tag.
            My.MySettings.Default.TagDeleteID3v1 = False
            My.MySettings.Default.TagDeleteID3v2 = False
        End Try
    End Sub

    <Fact>
    Public Sub WithNoRowSelectedTheTagJobsChangeNothing()
        Dim main = OpenFolder({"a.mp3|-metadata title=Kept"})
        ' Passing no names deselects every row.
        SelectRows(main)
        main.cmbTitle.Text = "Lost"
        Program.Click(main.btnTag_Save)
        Program.Click(main.btnTag_TagToFilename)
        Program.Click(main.btnTag_DeleteTag)
        ' Save, rename and remove all stop before touching the file or opening the dialog.
        Assert.Equal("Kept", TagOf(FileOf(main, "a.mp3")).tSong)
        Assert.Empty(Application.OpenForms.OfType(Of TagToFilename)())
        Assert.Equal("Select file(s) first ...", main.lEventView.Items(main.lEventView.Items.Count - 1).Text.Trim())
    End Sub

    <Fact>
    Public Sub TagToFilenameRenamesTheSelectedFilesUnlessInTestMode()
        My.MySettings.Default.TagToFilename = "%n - %i - %t"
        My.MySettings.Default.TrackFormat = "## (01, 02, 03, ... 11, 12)"
        My.MySettings.Default.TagCharacter = "0"
        ' This replacement is removed in the dialog below.
        My.MySettings.Default.TagToFilenameReplace = "$-"
        Dim main = OpenFolder({"a.mp3|-metadata title=Intro -metadata artist=Band -metadata track=1", "b.ogg|-c:a libvorbis -metadata title=Outro -metadata artist=Band -metadata track=2"})
        Dim dir = main.lView.Items(0).SubItems(1).Text
        SelectRows(main, "a.mp3", "b.ogg")
        Program.Click(main.btnTag_TagToFilename)
        Using dlg = Application.OpenForms.OfType(Of TagToFilename)().Single()
            ' A removed replacement is stored away at once, so the next dialog does not bring it back.
            dlg.TabControl1.SelectedTab = dlg.TabPage3
            dlg.lvReplace.Items(0).Selected = True
            dlg.btnRemove.PerformClick()
            Assert.Equal("", My.MySettings.Default.TagToFilenameReplace)
            dlg.TabControl1.SelectedTab = dlg.TabPage1
            dlg.chkRename.Checked = True
            dlg.btnOK.PerformClick()
            ' With chkRename checked, OK leaves a.mp3 under its old name. The second OK, with it
            ' cleared, renames.
            Assert.True(File.Exists(Path.Combine(dir, "a.mp3")))
            dlg.chkRename.Checked = False
            dlg.btnOK.PerformClick()
        End Using
        ' Track 1 under "##" gives "01", so a.mp3 becomes "01 - Band - Intro.mp3".
        Assert.Equal({"01 - Band - Intro.mp3", "02 - Band - Outro.ogg"}, Directory.GetFiles(dir).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n).ToArray())
    End Sub

    ' Tokens (any case) take the tag fields; the text between tokens stays, the text after the last
    ' is dropped; the track gets the track format; the case setting applies to the whole name.
    <Theory>
    <InlineData("%N_%T", "# (1,2,3 .... 11,12)", "0", "7_my song")>
    <InlineData("%n %a", "### (001, 002, 003, ... 011, 012)", "0", "007 best  of")>
    <InlineData("%y (%g)", "# (1,2,3 .... 11,12)", "0", "1999 (pop")>
    <InlineData("[%x] %t", "# (1,2,3 .... 11,12)", "0", "my song")>
    <InlineData("%i - %t", "# (1,2,3 .... 11,12)", "1", "the band - my song")>
    <InlineData("%i - %t", "# (1,2,3 .... 11,12)", "2", "THE BAND - MY SONG")>
    <InlineData("%i - %t", "# (1,2,3 .... 11,12)", "3", "the Band - My Song")>
    Public Sub TheNameFollowsThePattern(ByVal pattern As String, ByVal trackFormat As String, ByVal letterCase As String, ByVal expected As String)
        Program.MainForm()
        ' Album "best: of" becomes "best  of" because the colon turns into a space. "%y (%g)"
        ' yields "1999 (pop" because the ")" after the last token is dropped.
        Dim file = Program.MakeAudio(Path.Combine(TranscodeTests.NewFolder(), "a.mp3"), 1, "-metadata title=""my song"" -metadata artist=""the band"" -metadata album=""best: of"" -metadata track=7 -metadata date=1999 -metadata genre=pop")
        My.MySettings.Default.TrackFormat = trackFormat
        My.MySettings.Default.TagCharacter = letterCase
        Using dlg As New TagToFilename
            ' ParseDirective builds the name from the tags, and RenameFile puts it with the folder
            ' into txtNewFilename.
            dlg.ParseDirective(pattern, file, False)
            dlg.RenameFile(file, False)
            Assert.Equal(Path.GetDirectoryName(file) & "\" & expected & ".mp3", dlg.txtNewFilename.Text)
        End Using
    End Sub

    ' Characters no file name may hold become spaces; then the replacement list applies in order.
    <Fact>
    Public Sub ForbiddenCharactersAndReplacementsApply()
        Using dlg As New TagToFilename
            dlg.lvReplace.Items.Add(" ").SubItems.Add("_")
            dlg.lvReplace.Items.Add("_").SubItems.Add(".")
            ' "AC/DC: Live?" becomes "AC DC  Live " when the forbidden characters turn into
            ' spaces. Spaces then become "_" and "_" becomes ".", so the second rule works on the
            ' first rule's output.
            Assert.Equal("AC.DC..Live.", dlg.ReplaceUnChars(dlg.RemoveUnChars("AC/DC: Live?")))
        End Using
    End Sub

    <Fact>
    Public Sub TrackHelperNumbersTheSelectedFilesInTheOrderShown()
        Dim main = OpenFolder({"a.mp3|-metadata track=5", "b.flac|-metadata track=5", "c.ogg|-c:a libvorbis"})
        SelectRows(main, "a.mp3", "b.flac")
        Program.Click(main.btnTag_TrackHelper)
        Using dlg = Application.OpenForms.OfType(Of TrackHelper)().Single()
            ' The dialog's row order isn't fixed here, so the test reads which file comes first.
            Dim first = dlg.lvTracks.Items(0).SubItems(1).Text
            dlg.lvTracks.Items(1).Selected = True
            ' Moving the second row up swaps the two, so the file that was first gets track 2.
            dlg.btnUp.PerformClick()
            dlg.btnOK.PerformClick()
            Assert.Equal("2", TagOf(FileOf(main, first)).tTrack)
            Assert.Equal("1", TagOf(FileOf(main, If(first = "a.mp3", "b.flac", "a.mp3"))).tTrack)
        End Using
        ' c.ogg wasn't selected and keeps no track number.
        Assert.Equal("", TagOf(FileOf(main, "c.ogg")).tTrack)
    End Sub

End Class
