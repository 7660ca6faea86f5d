' Lets the user choose a target format for the rows selected in Main.lView. Load fills cmbFormat
' with the encoder-capable formats from Main.fSettings and preselects the saved default. OK writes
' the choice into column 3 of each selected row. Standard stores the choice as the new default.
Namespace LANDEZO.net
Public Class SelectDestFormat

    Private Sub SelectDestFormat_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cmbFormat.Items.Clear()

        Dim i As Long
        ' formatCount is the last index, not a count. For example, 3 checks DeEncoder(0) to
        ' DeEncoder(3), so the array needs formatCount + 1 entries.
        For i = 0 To Main.fSettings.formatCount
            If Main.fSettings.DeEncoder(i).Encoder = True Then
                cmbFormat.Items.Add(LCase(Main.fSettings.DeEncoder(i).Format))
            End If
        Next

        cmbFormat.Text = My.Settings.StdFormat
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim SelLV As ListViewItem

        For Each SelLV In Main.lView.Items
            ' Rows need at least four subitems, since index 3 is overwritten.
            If SelLV.Selected = True Then SelLV.SubItems(3).Text = cmbFormat.Text
        Next

        Me.Close()
    End Sub

    Private Sub btnStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStandard.Click
        My.Settings.StdFormat = cmbFormat.Text
        My.Settings.Save()
    End Sub

End Class
End Namespace
