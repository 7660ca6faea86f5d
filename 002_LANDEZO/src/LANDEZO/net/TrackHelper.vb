' A form that lists the tracks selected in Main's list view, lets the user reorder them one row at
' a time, and on OK writes each row's position number into that file's tag. Load copies the
' selected rows into lvTracks and numbers them from 1. Up and Down swap only the name and path
' columns between neighbouring rows. The number column stays fixed, so moving a row changes the
' track number that file will get. OK rebuilds each file path, reads its tag, sets the track field
' and saves it, advancing Main's progress bar as it goes.
Namespace LANDEZO.net
Public Class TrackHelper

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub TrackHelper_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Id As Int64
        Dim li As ListViewItem, selItem As ListViewItem
        For Each selItem In Main.lView.Items
            If selItem.Selected = True Then
                Id = Id + 1
                ' Id counts only selected rows, so the first selected file is numbered 1 whatever
                ' its place in Main's list.
                li = Me.lvTracks.Items.Add(CStr(Id))
                li.SubItems.Add(selItem.Text)
                li.SubItems.Add(selItem.SubItems(1).Text)
            End If
        Next
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' One clsTag object is reused for every row; each pass sets InputFilename and calls
        ' readTag before tTrack is changed and saveTag runs.
        Dim Tag As New clsTag
        Dim li As ListViewItem
        Dim Path As String
        Main.pgAll.Maximum = Me.lvTracks.Items.Count
        Main.pgAll.Value = 0
        For Each li In Me.lvTracks.Items
            Main.pgAll.Value = Main.pgAll.Value + 1
            ' Folder text longer than 3 characters gets a separator: "C:\Music" plus "a.mp3" gives
            ' "C:\Music\a.mp3". A drive root such as "C:\" already ends in one and gives
            ' "C:\a.mp3".
            If Len(li.SubItems(2).Text) > 3 Then
                Path = li.SubItems(2).Text & "\" & li.SubItems(1).Text
            Else
                Path = li.SubItems(2).Text & li.SubItems(1).Text
            End If
            Tag.InputFilename = Path
            Tag.readTag()
            Tag.idTag.tTrack = li.Text
            Tag.saveTag()
        Next
        Me.Close()
    End Sub

    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        ' Nothing moves unless exactly one row is selected.
        If Me.lvTracks.SelectedItems.Count = 0 Or Me.lvTracks.SelectedItems.Count > 1 Then Return
        Dim I As Integer
        Dim name, Path As String
        ' The loop starts at 1 because the top row cannot move up. The selection moves to I-1,
        ' which has already been passed, so the ascending loop never moves the same row twice.
        For I = 1 To Me.lvTracks.Items.Count - 1
            If Me.lvTracks.Items(I).Selected = True Then
                name = Me.lvTracks.Items(I - 1).SubItems(1).Text
                Path = Me.lvTracks.Items(I - 1).SubItems(2).Text
                Me.lvTracks.Items(I - 1).SubItems(1).Text = Me.lvTracks.Items(I).SubItems(1).Text
                Me.lvTracks.Items(I - 1).SubItems(2).Text = Me.lvTracks.Items(I).SubItems(2).Text
                Me.lvTracks.Items(I).SubItems(1).Text = name
                Me.lvTracks.Items(I).SubItems(2).Text = Path
                Me.lvTracks.Items(I - 1).Selected = True
                Me.lvTracks.Items(I).Selected = False
            End If
        Next
        Me.lvTracks.Focus()
    End Sub

    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        If Me.lvTracks.SelectedItems.Count = 0 Or Me.lvTracks.SelectedItems.Count > 1 Then Return
        Dim I As Integer
        Dim name, Path As String
        ' The loop stops one row short of the end because the last row cannot move down. It
        ' descends so that the selection, moved to I+1, lies behind the loop.
        For I = Me.lvTracks.Items.Count - 2 To 0 Step -1
            If Me.lvTracks.Items(I).Selected = True Then
                name = Me.lvTracks.Items(I + 1).SubItems(1).Text
                Path = Me.lvTracks.Items(I + 1).SubItems(2).Text
                Me.lvTracks.Items(I + 1).SubItems(1).Text = Me.lvTracks.Items(I).SubItems(1).Text
                Me.lvTracks.Items(I + 1).SubItems(2).Text = Me.lvTracks.Items(I).SubItems(2).Text
                Me.lvTracks.Items(I).SubItems(1).Text = name
                Me.lvTracks.Items(I).SubItems(2).Text = Path
                Me.lvTracks.Items(I + 1).Selected = True
                Me.lvTracks.Items(I).Selected = False
            End If
        Next
        Me.lvTracks.Focus()
    End Sub
End Class
End Namespace
