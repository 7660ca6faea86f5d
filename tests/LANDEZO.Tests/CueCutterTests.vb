Imports LANDEZO.net

' A double-click on a .cue in the list opens CueCutter, which cuts the image into tagged MP3s;
' ViewCue shows the sheet.
Public Class CueCutterTests

    <Fact>
    Public Sub DoubleClickOnACueSheetCutsTheImageIntoTaggedTracks()
        TranscodeTests.CopyEncoders()
        Dim main = Program.MainForm()
        Dim dir = TranscodeTests.NewFolder(), out = TranscodeTests.NewFolder()
        Program.MakeAudio(Path.Combine(dir, "Live Album.wav"), 4, "-ac 1 -ar 22050")
        IO.File.WriteAllText(Path.Combine(dir, "Live Album.cue"), "PERFORMER ""The Band""" & vbCrLf & "TITLE ""Live Album""" & vbCrLf &
            "FILE ""Live Album.wav"" WAVE" & vbCrLf & "  TRACK 01 AUDIO" & vbCrLf & "    TITLE ""Opening""" & vbCrLf & "    PERFORMER ""The Band""" & vbCrLf &
            "    INDEX 01 00:00:00" & vbCrLf & "  TRACK 02 AUDIO" & vbCrLf & "    TITLE ""Encore""" & vbCrLf & "    PERFORMER ""The Band""" & vbCrLf & "    INDEX 01 00:02:00" & vbCrLf)
        main.lView.Items.Clear()
        main.LoadFileToList(Path.Combine(dir, "Live Album.cue"))
        main.lView.Items(0).Selected = True
        Program.DoubleClick(main.lView)

        Dim cutter = TranscodeTests.OpenForm(Of CueCutter)()
        Assert.Equal("2000", cutter.fView.Items(0).SubItems(5).Text) ' up to the next start
        Assert.Equal("2000", cutter.fView.Items(1).SubItems(5).Text) ' the last one: up to the album's end
        Assert.Equal("4000", cutter.lblAlbumLength.Text)
        cutter.lblOutputDir.Text = out & "\"
        cutter.btnSelectAll.PerformClick()
        cutter.ToolStripButton1.PerformClick()
        Dim tag As New clsTag With {.InputFilename = Path.Combine(out, "02 - The Band - Encore.MP3")}
        Assert.True(tag.readTag())
        Assert.Equal({"Encore", "The Band", "Live Album", "2"}, {tag.idTag.tSong, tag.idTag.tArtist, tag.idTag.tAlbum, tag.idTag.tTrack})
        ' The cut wave takes the album's own channels and rate, so the track keeps its length.
        main.Au.AUDIOAnalyzeFile(Path.Combine(out, "01 - The Band - Opening.MP3"))
        Assert.InRange(main.Au.AUDIOGetDuration(), 2, 3) ' read in 32 KB blocks, so up to 0.75 s more
        Assert.Empty(Directory.GetFiles(out, "*.wav"))

        cutter.btnViewCue.PerformClick()
        Assert.Contains("TRACK 02 AUDIO", TranscodeTests.OpenForm(Of ViewCue)().rtbCueSheet.Text)
        cutter.Close()
    End Sub

End Class
