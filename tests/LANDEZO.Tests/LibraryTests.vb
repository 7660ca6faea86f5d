
' The music library of LANDEZO's database player (the btnDBPlayer_* buttons, cDB, cReadDirs) on the
' library file gxtDB\gxPlayer.vdb3 that ships beside the program.
Public Class LibraryTests

    Private Shared ReadOnly Music As String = Path.Combine(Path.GetTempPath(), "librarytest")

    ' Runs action and answers each dialog it opens (the Yes/No questions, the file chooser) with OK.
    Private Shared Sub AnsweringOk(ByVal action As Action)
        Program.WhileTicking(Sub() Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList().ForEach(AddressOf PressOk), action)
    End Sub

    ' OK on a message box; Open on the file chooser, which keeps the FileName set before.
    Private Shared Sub PressOk(ByVal f As Form)
        Dim open = Buttons(f).FirstOrDefault(Function(b) b.Text.Replace("&", "") = "Open")
        If open Is Nothing Then f.DialogResult = DialogResult.OK Else open.PerformClick()
    End Sub

    Private Shared Function Buttons(ByVal c As Control) As IEnumerable(Of Button)
        Return c.Controls.OfType(Of Button)().Concat(c.Controls.Cast(Of Control)().SelectMany(AddressOf Buttons))
    End Function

    Private Shared Function Texts(ByVal lv As ListView, Optional ByVal column As Integer = 0) As String()
        Return lv.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(column).Text).OrderBy(Function(s) s).ToArray()
    End Function

    ' The user's click on the row that shows text.
    Private Shared Sub Pick(ByVal lv As ListView, ByVal text As String)
        lv.FindItemWithText(text).Selected = True
    End Sub

    Private Shared Function LastEvent(ByVal main As LANDEZO.net.Main) As String
        Return main.lEventView.Items(main.lEventView.Items.Count - 1).Text
    End Function

    ' A new library holding a folder of three tagged MP3s (two by one artist), as Create and Add folder make it.
    Private Shared Function NewLibrary() As LANDEZO.net.Main
        For Each t In {"Anna|Blue|Pop|2001|One", "Anna|Blue|Pop|2001|Two", "Ben|Red|Rock|1999|Three"}
            Dim f = t.Split("|"c)
            Dim file = Path.Combine(Music, "sub", f(4) & ".mp3")
            If Not IO.File.Exists(file) Then Program.MakeAudio(file, 1, "-metadata artist=" & f(0) & " -metadata album=" & f(1) & " -metadata genre=" & f(2) & " -metadata date=" & f(3) & " -metadata title=" & f(4))
        Next
        Dim main = Program.MainForm()
        AnsweringOk(Sub() Program.Click(main.btnDBPlayer_DBCreate))
        ' Add folder: what btnDBPlayer_AddDirToDatabase does once the folder is chosen.
        Call New LANDEZO.net.cReadDirs().GetSubDirectoryNodes(Music, True, 5)
        Program.Click(main.btnDBPlayer_OpenDatabase)
        Return main
    End Function

    <Fact>
    Public Sub FolderAddedToANewLibraryIsBrowsedByArtistAndAlbumAndARecordDeleted()
        Dim main = NewLibrary()
        Assert.Equal({"Anna", "Ben"}, main.lvArtistlist.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text)) ' in the list's own order
        Assert.Equal({"Blue", "Red"}, Texts(main.lvAlbumlist))
        Pick(main.lvArtistlist, "Anna")
        Assert.Equal({"One", "Two"}, Texts(main.lvDBFiles, 1))
        main.tvPlayer.SelectedNode = main.tvPlayer.Nodes("tAlbum").Nodes("Red")
        Assert.Equal({"Three"}, Texts(main.lvDBFiles, 1))
        main.lvDBFiles.Items(0).Selected = True
        AnsweringOk(Sub() Program.Click(main.btnDBPlayer_DeleteRecord))
        Assert.Equal({"Anna"}, Texts(main.lvArtistlist))
    End Sub

    <Fact>
    Public Sub RatingShowsInTheFavouritesAndPlayCountsInRandomMode()
        Dim main = NewLibrary()
        Pick(main.lvArtistlist, "Ben")
        main.lvDBFiles.Items(0).Selected = True
        main.mnuPlayer_Rate3.PerformClick()
        Program.Click(main.btnDBPlayer_Random)
        Program.Click(main.btnDBPlayer_Play)
        Assert.Equal("1", main.lvDBFiles.Items(0).SubItems(8).Text)
        Program.Click(main.btnDBPlayer_Stop)
        Assert.True(PlayerTests.Pump(Function() Not main.Timer1.Enabled)) ' its tick frees BASS, so it must not fall into the next test
        Program.Click(main.btnDBPlayer_Refresh)
        Assert.Contains("3", Texts(main.lvFavoriteslist))
        Pick(main.lvFavoriteslist, "3")
        Assert.Equal({"Three"}, Texts(main.lvDBFiles, 1))
        Assert.Equal("1", main.lvDBFiles.Items(0).SubItems(8).Text)
    End Sub

    <Fact>
    Public Sub ExportedLibraryComesBackAfterTheWipe()
        Dim main = NewLibrary()
        Program.Click(main.btnDBPlayer_Export)
        Dim export = LastEvent(main).Substring("Export to : ".Length)
        Assert.True(File.Exists(export))
        AnsweringOk(Sub() Program.Click(main.btnDBPlayer_DeleteDatabase))
        Assert.Empty(main.lvArtistlist.Items)

        main.OpenFiles.FileName = export
        AnsweringOk(Sub() Program.Click(main.btnDBPlayer_Import))
        Assert.StartsWith("Import : ", LastEvent(main))
        Program.Click(main.btnDBPlayer_Refresh)
        Assert.Equal({"Anna", "Ben"}, Texts(main.lvArtistlist))
    End Sub

    ' Quick search: btnDB_Search shows in a message box the row whose label, the rating, is the text; -1
    ' when none is.
    <Fact>
    Public Sub QuickSearchFindsTheRowByItsLabel()
        Dim main = NewLibrary()
        Pick(main.lvArtistlist, "Anna")
        main.lvDBFiles.Items(1).Selected = True
        main.mnuPlayer_Rate2.PerformClick()
        Dim shown = Program.ClosingDialogs(Sub()
                                                For Each search In {"2", "3"}
                                                    main.txtDB_Search.Text = search
                                                    Program.ClickControl(main.btnDB_Search)
                                                Next
                                            End Sub)
        Assert.Equal({"1", "-1"}, shown)
    End Sub

    <Fact>
    Public Sub AddingToALibraryThatIsNotThereIsReportedInTheLog()
        Dim main = Program.MainForm()
        Dim db = Path.Combine(Program.AppDir, "gxtDB", "gxPlayer.vdb3")
        If File.Exists(db) Then File.Delete(db)
        Call New LANDEZO.net.cReadDirs().getFiles(New DirectoryInfo(Path.Combine(Music, "sub")), "One.mp3")
        Assert.Contains("Exception", LastEvent(main))
    End Sub

    <Fact>
    Public Sub MoodIsFoundByItsFilter()
        Dim main = NewLibrary()
        Pick(main.lvArtistlist, "Ben")
        main.lvDBFiles.Items(0).Selected = True
        main.PleasantMoodToolStripMenuItem.PerformClick()
        Call New LANDEZO.net.cDB().FindFilterData("Pleasant", "Mood")
        Assert.Equal({"Three"}, Texts(main.lvDBFiles, 1))
    End Sub

    ' Edit (EditDBEntry) shows the entry's text as the library holds it, the comment too.
    <Fact>
    Public Sub EditingAnEntryKeepsItsComment()
        Dim main = NewLibrary()
        Pick(main.lvArtistlist, "Ben")
        main.lvDBFiles.Items(0).Selected = True
        Program.Click(main.btnDBPlayer_Edit)
        Dim edit = TranscodeTests.OpenForm(Of LANDEZO.net.EditDBEntry)()
        edit.txtComment.Text = "Live"
        edit.btnOK.PerformClick()
        Program.Click(main.btnDBPlayer_Edit)
        edit = TranscodeTests.OpenForm(Of LANDEZO.net.EditDBEntry)()
        Assert.Equal({"Three", "Live"}, {edit.txtTitle.Text, edit.txtComment.Text})
        edit.Close()
    End Sub

End Class
