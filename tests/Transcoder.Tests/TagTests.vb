Imports System.Reflection
Imports AddIns.landezo.net

' The tag page of the running transcoder: the tags and cover of the selected row, saving tags for one or many
' rows (<no action>/<remove>), the tag case, track assist, cover art from the cover-art add-in, and Tools\tag.exe
' for the formats TagLibSharp does not write; then the tag-case rules.
Public Class TagTests
    Private Shared Function Tags(ByVal file As String) As String
        Using t = TagLib.File.Create(file)
            Return String.Join("|", t.Tag.Title, t.Tag.FirstPerformer, t.Tag.Album, t.Tag.Comment, t.Tag.Track)
        End Using
    End Function

    <Fact>
    Public Sub ShowsAndSavesTheTagsOfOneOrManyRows()
        If RanInProgram(Me) Then Return
        Dim f = MainForm(), dir = NewDir()
        Dim a = MakeAudio(Path.Combine(dir, "a.mp3"), 1, "Alpha", "Band", "Disc")
        Dim b = MakeAudio(Path.Combine(dir, "b.mp3"), 1, "Beta", "Band", "Disc")
        f.AddFile(a)
        f.AddFile(b)
        SelectOnly(f, 1)
        Assert.Equal({"Beta", "Band", "Disc"}, {f.cmb_Title.Text, f.cmb_Artist.Text, f.cmb_Album.Text})
        f.cmb_Title.Text = "Beta 2"
        f.btnSaveTag.PerformClick()
        Assert.Equal("Beta 2|Band|Disc||0", Tags(b))
        Assert.Equal("Alpha|Band|Disc||0", Tags(a))

        ' Many rows (selected twice): each box starts on <no action>; a text is written to all, <remove> clears.
        SelectOnly(f, 0, 1)
        SelectOnly(f, 0, 1)
        Assert.Equal("<no action>", f.cmb_Album.Text)
        f.cmb_Album.Text = "Best Of"
        f.cmb_Artist.SelectedIndex = 1
        f.btnSaveTag.PerformClick()
        Assert.Equal("Alpha||Best Of||0", Tags(a))
        Assert.Equal("Beta 2||Best Of||0", Tags(b))
    End Sub

    <Fact>
    Public Sub TagCaseAndTrackAssist()
        If RanInProgram(Me) Then Return
        Dim f = MainForm(), dir = NewDir()
        Dim a = MakeAudio(Path.Combine(dir, "a.mp3"), 1, "the LONG road", "mY band", "disc")
        Dim b = MakeAudio(Path.Combine(dir, "b.wav"), 1, "second song")
        f.AddFile(a)
        f.AddFile(b)
        SelectOnly(f, 0)
        f.cmbTagChars.SelectedIndex = 2
        f.btnTagsRun.PerformClick()
        Assert.Equal("THE LONG ROAD|MY BAND|DISC||0", Tags(a))

        ' Track assist asks first; No leaves the files, Yes numbers them in list order.
        SettingsTests.Answering(Sub() f.btnTrackAssist.PerformClick(), "No")
        Assert.Equal("0", Tags(b).Split("|"c)(4))
        SettingsTests.Answering(Sub() f.btnTrackAssist.PerformClick(), "Yes")
        Assert.Equal({"1", "2"}, {Tags(a).Split("|"c)(4), Tags(b).Split("|"c)(4)})
    End Sub

    <Fact>
    Public Sub CoverArtFromTheAddInIsShownAndEmbedded()
        If RanInProgram(Me) Then Return
        Dim f = MainForm(), dir = NewDir()
        Dim a = MakeAudio(Path.Combine(dir, "a.mp3"), 1, "One", "Band", "Disc")
        Dim b = MakeAudio(Path.Combine(dir, "b.wav"), 1, "Two")
        ' TagLibSharp reads a WAV's album from a tag of its own writing, not from ffmpeg's.
        Using t = TagLib.File.Create(b)
            t.Tag.Album = "Disc"
            t.Save()
        End Using
        f.AddFile(a)
        f.AddFile(b)
        Dim covers = Directory.CreateDirectory(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Covers")).FullName
        Using bmp As New Bitmap(40, 30)
            Graphics.FromImage(bmp).Clear(Color.Red)
            bmp.Save(Path.Combine(covers, "Disc.jpg"), Imaging.ImageFormat.Jpeg)
        End Using
        Try
            SelectOnly(f, 0, 1)
            f.btnCover.PerformClick()

        Finally
            File.Delete(Path.Combine(covers, "Disc.jpg"))
        End Try
        Assert.True(f.imgCover.Image IsNot Nothing, f._lblStatus.Caption)
        Assert.Equal(New Size(40, 30), f.imgCover.Image.Size)
        For Each file In {a, b}
            Using t = TagLib.File.Create(file)
                Assert.Equal(TagLib.PictureType.FrontCover, Assert.Single(t.Tag.Pictures).Type)
            End Using
        Next
        ' Selecting a row shows its embedded cover (as a 195 x 195 thumbnail).
        f.imgCover.Image = Nothing
        SelectOnly(f, 1)
        Assert.Equal(New Size(195, 195), f.imgCover.Image.Size)
    End Sub

    <Fact>
    Public Sub TagToolWritesTheTagOfATakFile()
        If RanInProgram(Me) Then Return
        Dim f = MainForm(), dir = NewDir()
        ' The list takes .tak without asking BASS; ffmpeg writes no TAK, so a TTA stream is the audio.
        Dim tak = Path.Combine(dir, "a.tak")
        File.Move(MakeAudio(Path.Combine(dir, "a.tta")), tak)
        f.AddFile(tak)
        Assert.Equal(1, f.gridFiles.RowCount)
        SelectOnly(f, 0)
        f.cmb_Title.Text = "Tta Title"
        f.btnSaveTag.PerformClick()
        Dim tail = System.Text.Encoding.UTF8.GetString(File.ReadAllBytes(tak).Reverse().Take(300).Reverse().ToArray())
        Assert.Contains("APETAGEX", tail)
        Assert.Contains("Tta Title", tail)
    End Sub

    ' The tag case: proper case, lower case and upper case of the text fields; track and year untouched.
    <Theory>
    <InlineData(0, "The Long Road|My Band|Disc Two|7|2001")>
    <InlineData(1, "the long road|my band|disc two|7|2001")>
    Public Sub TagCaseRules(ByVal choice As Integer, ByVal expected As String)
        Dim file = MakeAudio(Path.Combine(NewDir(), "a.mp3"), 1, "the LONG road", "mY band", "disc TWO")
        Using t = TagLib.File.Create(file)
            t.Tag.Track = 7
            t.Tag.Year = 2001
            t.Save()
        End Using
        Using f As New main()
            f.AddFile(file)
            f.gridFiles.SelectRow(0)
            f.cmbTagChars.SelectedIndex = choice
            Press(f.btnTagsRun)
        End Using
        Using t = TagLib.File.Create(file)
            Assert.Equal(expected, String.Join("|", t.Tag.Title, t.Tag.FirstPerformer, t.Tag.Album, t.Tag.Track, t.Tag.Year))
        End Using
    End Sub
End Class
