' Previews the image files listed in picView, where each item's Tag holds a file path. On OK it
' writes the previewed image as an ID3v2 picture into every file selected in Main.lView. Closing
' the form, by button or otherwise, re-enables Main's interface through ActivateGUI.
Namespace LANDEZO.net
Public Class picPreview
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Main.ActivateGUI(True)
        Me.Close()
    End Sub

    Private Sub btnPreview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Try
            ' With no selection, SelectedItems(0) throws; the empty Catch swallows it and the
            ' preview keeps its last image.
            Dim iPath As String = picView.SelectedItems(0).Tag
            imgPreview.ImageLocation = iPath
        Catch ex As Exception

        End Try

    End Sub

    Private Sub picPreview_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Main.ActivateGUI(True)
    End Sub

    Private Sub picView_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles picView.DoubleClick
        If picView.SelectedItems.Count = 0 Then Exit Sub
        Process.Start(picView.SelectedItems(0).Tag)
    End Sub

    Private Sub picView_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles picView.SelectedIndexChanged
        Try

            ' This event also fires when the selection is cleared, so the same swallowed exception
            ' covers the empty case.
            Dim iPath As String = picView.SelectedItems(0).Tag
            imgPreview.ImageLocation = iPath
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim pTag As Integer
        Dim iChecker As Integer
        Dim myPath As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "tmp")
        Me.Cursor = Cursors.WaitCursor
        ' The buttons stay disabled during the loop because DoEvents lets clicks through while
        ' files are written.
        btnOK.Enabled = False
        btnCancel.Enabled = False
        btnPreview.Enabled = False
        ' All selected files receive this one saved copy, named again below.
        imgPreview.Image.Save(IO.Path.Combine(myPath, "sImage.jpg"))
        Dim pTagNr As Integer
        Dim Image As String = IO.Path.Combine(myPath, "sImage.jpg")
        Dim i As Integer
        Dim iPath As String
        With Main.Au
            For Each item As ListViewItem In Main.lView.Items
                If item.Selected = False Then Continue For
                Application.DoEvents()
                ' A folder text of three characters or fewer, such as "C:\", already ends in a
                ' separator. "C:\Music" needs one added, giving "C:\Music\a.mp3".
                If Len(item.SubItems(1).Text) > 3 Then
                    iPath = item.SubItems(1).Text & "\" & item.Text
                Else
                    iPath = item.SubItems(1).Text & item.Text
                End If
                .AUDIOAnalyzeFile(iPath)
                pTag = Main.cmbPictureType.SelectedIndex
                iChecker = Main.CheckType(iPath, pTag)
                ' -1 from CheckType takes the slot after the existing pictures, so two pictures
                ' give slot 3. Any other value is used as the slot.
                If iChecker = -1 Then
                    pTagNr = .ID3V2GetPictures + 1
                Else
                    pTagNr = iChecker
                End If
                Main.Au.ID3V2SetPicture(Image, "by GX::Transcoder", CShort(pTagNr), CShort(pTag), 0)

                i = Main.Au.ID3V2SaveChangesToFile(iPath)
                ' -1 is the success result from ID3V2SaveChangesToFile.
                If i = -1 Then
                    Main.SetEvent("Picture saved to : " & iPath, 1)
                Else
                    Main.SetEvent("Picture not saved to file : " & iPath, 1)
                End If
                Main.picIDTag.Load(Image)

            Next
        End With
        Main.ReReadDir()
        Me.Cursor = Cursors.Default
        btnOK.Enabled = True
        btnCancel.Enabled = True
        btnPreview.Enabled = True
        Me.Close()
    End Sub
End Class
End Namespace
