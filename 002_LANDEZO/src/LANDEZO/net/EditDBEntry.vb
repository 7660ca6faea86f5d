Namespace LANDEZO.net
''' <summary>
''' Edits the tag text of the library record whose GUID Main.strGUIIDEntry holds, through
''' cDB.FindFilterData(..., "GUIID", True) and cDB.UpdateRecord(guid, True).
''' </summary>
Public Class EditDBEntry

    ''' <summary>
    ''' One cDB instance keeps filData from load to OK, so the edits go back through the record that
    ''' FindFilterData filled.
    ''' </summary>
    Private db As New cDB

    Private Sub EditDBEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The lookup must fill db.filData before the text boxes read from it. Its return value is
        ' passed on to Main.SetEvent.
        Main.SetEvent(db.FindFilterData(Main.strGUIIDEntry, "GUIID", True), 1)
        With db.filData
            txtTitle.Text = .Title
            txtArtist.Text = .Artist
            txtAlbum.Text = .Album
            txtTrack.Text = .Track
            txtYear.Text = .Year
            txtGenre.Text = .Genre
            txtComment.Text = .Comment
        End With
    End Sub

    ''' <summary>
    ''' All seven fields are copied back, changed or not, before UpdateRecord writes the same GUID.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        db.filData.Title = txtTitle.Text
        db.filData.Artist = txtArtist.Text
        db.filData.Album = txtAlbum.Text
        db.filData.Track = txtTrack.Text
        db.filData.Year = txtYear.Text
        db.filData.Genre = txtGenre.Text
        db.filData.Comment = txtComment.Text
        Main.SetEvent(db.UpdateRecord(Main.strGUIIDEntry, True), 1)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel skips UpdateRecord, so nothing is written.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

End Class
End Namespace
