Namespace LANDEZO.net
Public Class AddDirTranscoder
    Private Sub btnSelecrDir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelecrDir.Click
        Main.selectFolder.ShowNewFolderButton = True
        ' Cancelling the dialog exits here and leaves the current txtDirName text unchanged.
        If Main.selectFolder.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        If Len(Main.selectFolder.SelectedPath) = 0 Then
            MsgBox("Select a valid path first.", MsgBoxStyle.Critical, "Error")
            Exit Sub
        End If
        txtDirName.Text = Main.selectFolder.SelectedPath

    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim clsD As New clsDirLoader

        Me.Cursor = Cursors.WaitCursor
        ' The list is cleared only when chkDeleteList is checked; otherwise the loaded files are
        ' added after the items already shown.
        If chkDeleteList.Checked = True Then
            Main.lView.Items.Clear()
        End If
        clsD.LoadFiles1(txtDirName.Text, "") ' the folder's own files; the call below loads only those of its subfolders
        ' In both branches the fourth argument is the only difference: the chosen folder when
        ' chkRestoreDirs is checked, an empty string otherwise.
        If chkRestoreDirs.Checked = True Then
            clsD.GetSubDirectoryNodes1(txtDirName.Text, 5, -1, txtDirName.Text)
        Else
            clsD.GetSubDirectoryNodes1(txtDirName.Text, 5, -1, "")
        End If
        ' ResizeColumns runs after both loads have finished, so it works on the final contents of
        ' the list.
        Main.ResizeColumns()
        Me.Cursor = Cursors.Default
        Me.Close()
    End Sub

End Class
End Namespace
