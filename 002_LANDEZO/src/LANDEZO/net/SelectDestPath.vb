Namespace LANDEZO.net
''' <summary>Sets the destination folder (sub-item 4) of the selected rows of Main.lView.</summary>
Public Class SelectDestPath

    Private Sub SelectDestPath_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Starts from the first selected row's destination (sub-item 4), even when several
        ' selected rows hold different folders; with no selection, it starts from the outDir
        ' setting.
        If Main.lView.SelectedItems.Count > 0 Then
            txtPath.Text = Main.lView.SelectedItems(0).SubItems(4).Text
        Else
            txtPath.Text = My.Settings.outDir
        End If
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Dim FBD As New FolderBrowserDialog
        ' Browsing begins at the current text, and any result but OK leaves txtPath unchanged.
        FBD.SelectedPath = txtPath.Text
        If FBD.ShowDialog() = DialogResult.OK Then
            txtPath.Text = FBD.SelectedPath
        End If
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Every selected row gets the same text, exactly as typed; with no selection, nothing
        ' changes before the dialog closes.
        For Each SelLV As ListViewItem In Main.lView.SelectedItems
            SelLV.SubItems(4).Text = txtPath.Text
        Next
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
End Namespace
