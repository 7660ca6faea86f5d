Imports LANDEZO.net

' FilenameToTag, opened from the tag page: %n track, %i artist, %a album, %t title, %y year, %g genre, %c comment.
Public Class FilenameToTagTests

    <Fact>
    Public Sub OkWritesTagsFromTheNamesOfTheSelectedFiles()
        Dim dir As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Directory.CreateDirectory(dir)
        Dim frame(416) As Byte
        frame(0) = &HFF : frame(1) = &HFB : frame(2) = &H90 : frame(3) = &H64
        System.IO.File.WriteAllBytes(Path.Combine(dir, "05 - The Artist - The Title.mp3"), Enumerable.Repeat(frame, 10).SelectMany(Function(b) b).ToArray())
        Dim main = Program.MainForm()
        main.lView.Items.Clear()
        main.lView.Items.Add("05 - The Artist - The Title.mp3").SubItems.Add(dir)
        main.lView.Items(0).Selected = True

        Program.Click(main.btnTag_FileNameToTag)
        Dim dlg = TranscodeTests.OpenForm(Of FilenameToTag)()
        dlg.txtSetting.Text = "%n - %i - %t"
        dlg.cmbChar.SelectedIndex = 0
        dlg.btnOK.PerformClick()
        Dim t As New clsTag With {.InputFilename = Path.Combine(dir, "05 - The Artist - The Title.mp3")}
        t.readTag()
        Assert.Equal({"5", "The Artist", "The Title"}, {t.idTag.tTrack, t.idTag.tArtist, t.idTag.tSong})
    End Sub

    ' The characters read as spaces and the letter case apply to the name before the pattern does.
    <Fact>
    Public Sub PreviewAppliesTheReplacedCharactersAndTheCase()
        Dim main = Program.MainForm()
        main.lView.Items.Clear()
        main.lView.Items.Add("the_artist-my_song.flac").Selected = True
        Program.Click(main.btnTag_FileNameToTag)
        Using dlg = TranscodeTests.OpenForm(Of FilenameToTag)()
            dlg.txtReplace.Text = "_"
            dlg.cmbChar.SelectedIndex = 3
            dlg.txtSetting.Text = "%i-%t"
            Assert.StartsWith("Title: My Song" & vbCrLf & "Artist: The Artist" & vbCrLf, dlg.txtPreview.Text)
        End Using
    End Sub

End Class
