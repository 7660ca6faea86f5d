Imports LANDEZO.net

' The embedded cover (add from a file, step to the next, delete) and the cover art search
' through the ECS stand-in against stubs/WebServer and embed the chosen one), from Main's tag page.
Public Class CoverTests

    ''' <summary>
    ''' Writes a blank square JPEG with the given side length into folder, creating the folder if
    ''' needed, and returns its path; later checks tell the pictures apart by width.
    ''' </summary>
    Private Shared Function Picture(ByVal folder As String, ByVal name As String, ByVal size As Integer) As String
        Directory.CreateDirectory(folder)
        Using b As New System.Drawing.Bitmap(size, size)
            b.Save(Path.Combine(folder, name), System.Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        Return Path.Combine(folder, name)
    End Function

    <Fact>
    Public Sub CoversAreAddedSteppedThroughAndDeleted()
        Dim main = TagJobTests.OpenFolder({"a.mp3|-id3v2_version 3", "b.mp3|-id3v2_version 3"})
        Dim pics = TranscodeTests.NewFolder()
        TagJobTests.SelectRows(main, "a.mp3", "b.mp3")
        ' Type index 3 puts the 120-pixel picture into both files, and index 4 then adds the
        ' 60-pixel one to a.mp3 alone, so a.mp3 holds two pictures and b.mp3 one.
        main.cmbPictureType.SelectedIndex = 3
        Program.ChoosingFiles(Picture(pics, "front.jpg", 120), Sub() Program.Click(main.btnTag_AddPicture))
        TagJobTests.SelectRows(main, "a.mp3")
        main.cmbPictureType.SelectedIndex = 4
        Program.ChoosingFiles(Picture(pics, "back.jpg", 60), Sub() Program.Click(main.btnTag_AddPicture))

        TagJobTests.SelectRows(main, "a.mp3")
        ' The info pane finds the audio after the tag that now holds the covers.
        Assert.Equal({128.0, 1.0}, {Val(TagJobTests.Value(main.fileView, "Bitrate:")), Math.Round(Val(TagJobTests.Value(main.fileView, "Duration:")))})
        ' The 120-pixel picture, added first, is shown as picture 1 of 2.
        Assert.Equal({"2", "1", "120", "120"}, {main.lblPictureCount.Text, main.lblCurrentPicture.Text, CStr(main.picIDTag.Image.Width), CStr(main.picTag.Image.Width)})
        ' Next steps on to the 60-pixel second picture.
        Program.Click(main.btnTag_NextPicture)
        Assert.Equal({"2", "60"}, {main.lblCurrentPicture.Text, CStr(main.picIDTag.Image.Width)})

        ' With type 3 chosen, delete removes the 120-pixel picture, which leaves the 60-pixel one
        ' as picture 1 of 1.
        main.cmbPictureType.SelectedIndex = 3
        Program.Click(main.btnTag_DeletePicture)
        TagJobTests.SelectRows(main, "a.mp3")
        Assert.Equal({"1", "60"}, {main.lblPictureCount.Text, CStr(main.picIDTag.Image.Width)})

        ' The picture pane's menu: remove every picture of both files.
        TagJobTests.SelectRows(main, "a.mp3", "b.mp3")
        ' <All Pictures> widens the removal from the context menu to every type, and Answering
        ' replies Yes to its confirmation.
        main.cmbPictureType.Text = "<All Pictures>"
        Program.Answering("Yes", Sub() main.contextPictureRemovePicture.PerformClick())
        TagJobTests.SelectRows(main, "b.mp3")
        Assert.Equal("0", main.lblPictureCount.Text)
        ' b.mp3 is left with no picture at all, so the tag picture box holds no image.
        Assert.Null(main.picTag.Image)

        ' Cancel on the picture dialog adds nothing, though a picture was chosen there before.
        Program.ClosingDialogs(Sub() Program.Click(main.btnTag_AddPicture))
        TagJobTests.SelectRows(main, "b.mp3")
        ' b.mp3 still holds no pictures after the cancelled dialog.
        Assert.Equal("0", main.lblPictureCount.Text)
    End Sub

    <Fact>
    Public Sub SearchedCoverIsEmbeddedInTheSelectedFiles()
        Dim root = TranscodeTests.NewFolder()
        ' The file name holds both the artist and the album, since the web server lists only
        ' pictures whose names contain every keyword.
        Picture(Path.Combine(root, "covers"), "The Band - The Album.jpg", 200)
        My.MySettings.Default.CoverSearch = 1
        Dim main = TagJobTests.OpenFolder({"a.mp3|-id3v2_version 3 -metadata artist=""The Band"" -metadata album=""The Album""", "b.ogg|-c:a libvorbis"})
        ' For as long as the lambda runs, the web server on port 18091 answers the item search
        ' from the covers folder under root.
        Program.WithWebServer(root, 18091, Sub()
                                    ' With no row selected, the search opens no preview window.
                                    TagJobTests.SelectRows(main)
                                    Program.Click(main.btnTag_SearchPicture)
                                    Assert.Empty(Application.OpenForms.OfType(Of picPreview)())

                                    TagJobTests.SelectRows(main, "a.mp3")
                                    main.cmbPictureType.SelectedIndex = 3
                                    Program.Click(main.btnTag_SearchPicture)
                                    Dim preview = Application.OpenForms.OfType(Of picPreview)().Single()
                                    ' Only one picture in covers matches, so the preview lists one
                                    ' item.
                                    Assert.Equal(1, preview.picView.Items.Count)
                                    preview.picView.Items(0).Selected = True
                                    Dim shown = Stopwatch.StartNew() ' the preview loads in the background; the user waits for it
                                    ' Waiting for a 200-pixel image, not for any image, makes sure
                                    ' the chosen cover itself has loaded before OK; DoEvents keeps
                                    ' the form processing its messages while the loop waits.
                                    Do While (preview.imgPreview.Image Is Nothing OrElse preview.imgPreview.Image.Width <> 200) AndAlso shown.ElapsedMilliseconds < 5000
                                        Application.DoEvents()
                                    Loop
                                    preview.btnOK.PerformClick()
                                End Sub)
        TagJobTests.SelectRows(main, "a.mp3")
        ' Only a.mp3 was selected, so it holds one picture, the 200-pixel search result.
        Assert.Equal({"1", "200"}, {main.lblPictureCount.Text, CStr(main.picIDTag.Image.Width)})
    End Sub

    ' The search words come from the first selected file's tag as the CoverSearch setting says.
    <Theory>
    <InlineData(1, "Found : 1 items.")>
    <InlineData(2, "Found : 0 items.")>
    <InlineData(3, "Found : 1 items.")>
    <InlineData(4, "Found : 1 items.")>
    Public Sub SearchWordsFollowTheSetting(ByVal setting As Integer, ByVal found As String)
        Dim root = TranscodeTests.NewFolder()
        ' The name holds Band and Album but not Song, and the server needs every keyword in the
        ' name, so a setting whose words include anything else, as 2 does, finds 0 items.
        Picture(Path.Combine(root, "covers"), "Band - Album.jpg", 50)
        My.MySettings.Default.CoverSearch = setting
        Dim main = TagJobTests.OpenFolder({"a.mp3|-id3v2_version 3 -metadata artist=Band -metadata album=Album -metadata title=Song"})
        Program.WithWebServer(root, 18091, Sub()
                                    TagJobTests.SelectRows(main, "a.mp3")
                                    Program.Click(main.btnTag_SearchPicture)
                                End Sub)
        ' Any preview that a successful search opened is closed, and CoverSearch goes back to 1,
        ' so later tests start without leftovers.
        Application.OpenForms.OfType(Of picPreview)().ToList().ForEach(Sub(f) f.Close())
        My.MySettings.Default.CoverSearch = 1
        ' The newest log line reports how many items the search found.
        Assert.Equal(found, main.lEventView.Items(main.lEventView.Items.Count - 1).Text.Trim())
    End Sub

End Class
