Imports LANDEZO.net

' FilenameToTag's pattern: %n track, %i artist, %a album, %t title, %y year, %g genre, %c comment.
Public Class FilenameToTagTests

    <Fact>
    Public Sub OkWritesTagsFromTheNamesOfTheSelectedFiles()
        Dim dir As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(dir)
        Dim frame(416) As Byte
        frame(0) = &HFF : frame(1) = &HFB : frame(2) = &H90 : frame(3) = &H64
        System.IO.File.WriteAllBytes(Path.Combine(dir, "05 - The Artist - The Title.mp3"), Enumerable.Repeat(frame, 10).SelectMany(Function(b) b).ToArray())
        Dim main = SelectDestPathTests.DefaultMain()
        main.Show() ' the list reports its selection once the window is up
        main.lView.Items.Clear()
        main.lView.Items.Add("05 - The Artist - The Title.mp3").SubItems.Add(dir)
        main.lView.Items(0).Selected = True

        Using dlg As New FilenameToTag
            dlg.Show()
            dlg.txtSetting.Text = "%n - %i - %t"
            dlg.cmbChar.SelectedIndex = 0
            dlg.btnOK.PerformClick()
        End Using
        Dim t As New clsTag With {.InputFilename = Path.Combine(dir, "05 - The Artist - The Title.mp3")}
        t.readTag()
        Assert.Equal({"5", "The Artist", "The Title"}, {t.idTag.tTrack, t.idTag.tArtist, t.idTag.tSong})
        main.Close()
    End Sub

    <Fact>
    Public Sub FieldsComeFromTheFileName()
        Dim t = FilenameToTag.ParseFilename("%n - %i - %t", "03 - Some Artist - A Song.mp3", 0, "")
        Assert.Equal("03", t.tTrack)
        Assert.Equal("Some Artist", t.tArtist)
        Assert.Equal("A Song", t.tSong)
        Assert.Null(t.tAlbum)
    End Sub

    <Fact>
    Public Sub ReplacedCharactersAndCaseApply()
        Dim t = FilenameToTag.ParseFilename("%i-%t", "the_artist-my_song.flac", 3, "_")
        Assert.Equal("The Artist", t.tArtist)
        Assert.Equal("My Song", t.tSong)
    End Sub

    <Fact>
    Public Sub NameNotFittingThePatternGivesNothing()
        Dim t = FilenameToTag.ParseFilename("%n - %i - %t", "justonename.mp3", 0, "")
        Assert.Null(t.tTrack)
        Assert.Null(t.tSong)
    End Sub

End Class
