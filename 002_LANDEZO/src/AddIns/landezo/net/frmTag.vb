' The form lists the comma-separated file paths held in main.strTagFile and shows the tag fields
' of the selected file, read through cTag.readTag. The user can edit the fields and write them
' back with cTag.saveTag. When one item is selected, its fields are reloaded into the text boxes;
' when more than one is selected, every box shows a placeholder. Captions are set from a language
' file after the first file's tags are shown.
Imports System.IO
Namespace AddIns.landezo.net
Public Class frmTag


#Region "Default Event"
    Private Sub tag_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim s As String = main.strTagFile
        Dim aryTagFile() As String


        ' For example, "a.mp3,,b.mp3" splits into three pieces, and the empty middle one is
        ' skipped below, so the list gets two entries.
        aryTagFile = s.Split(",")
        lstFiles.Items.Clear()

        For Each strfile As String In aryTagFile
            If strfile.ToString() <> "" Then
                lstFiles.Items.Add(strfile)

            End If

        Next


        ' Return is needed after Close so the code below does not select index 0 of an empty list.
        If main.strTagFile = "" OrElse lstFiles.Items.Count = 0 Then
            Me.Close()
            Return
        End If

        Dim ctag As New cTag()

        ' Moving the selection from none to index 0 also raises SelectedIndexChanged, whose
        ' handler reads the same file into the same boxes.
        lstFiles.SelectedIndex = 0
        ctag.readTag(lstFiles.SelectedItem.ToString())

        With Me
            .txtAlbum.Text = ctag.sTag.Album
            .txtArtist.Text = ctag.sTag.Artist
            .txtComment.Text = ctag.sTag.Comment
            .txtGenre.Text = ctag.sTag.Genre
            .txtTitle.Text = ctag.sTag.Title
            .txtTrack.Text = ctag.sTag.Track
            .txtYear.Text = ctag.sTag.Year
        End With

        loadlan(My.Settings.Language)

        GC.Collect()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim ctag As New cTag

        ' A file is written only when exactly one item is selected. A new cTag is filled from the
        ' text boxes, so every field, including unchanged ones, is written to that path.
        If lstFiles.SelectedItems.Count = 0 Then
            Return
        ElseIf lstFiles.SelectedItems.Count = 1 Then


            With Me
                ctag.sTag.Album = .txtAlbum.Text
                ctag.sTag.Artist = .txtArtist.Text
                ctag.sTag.Comment = .txtComment.Text
                ctag.sTag.Genre = .txtGenre.Text
                ctag.sTag.Title = .txtTitle.Text
                ctag.sTag.Track = .txtTrack.Text
                ctag.sTag.Year = .txtYear.Text
            End With

            ctag.saveTag(lstFiles.SelectedItem.ToString())

        Else

        End If

        Me.Close()

        GC.Collect()
    End Sub
#End Region

#Region "Events"
    ''' <summary>
    ''' Keeps the text boxes in step with the selection; a single file is read fresh from disk each
    ''' time.
    ''' </summary>
    Private Sub lstFiles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstFiles.SelectedIndexChanged
        Dim ctag As New cTag

        If lstFiles.SelectedItems.Count = 0 Then
            Return
        ElseIf lstFiles.SelectedItems.Count > 1 Then
            With Me
                .txtAlbum.Text = "<No Change>"
                .txtArtist.Text = "<No Change>"
                .txtComment.Text = "<No Change>"
                .txtGenre.Text = "<No Change>"
                .txtTitle.Text = "<No Change>"
                .txtTrack.Text = "<No Change>"
                .txtYear.Text = "<No Change>"
            End With
        Else
            ctag.readTag(lstFiles.SelectedItem.ToString())

            With Me
                .txtAlbum.Text = ctag.sTag.Album
                .txtArtist.Text = ctag.sTag.Artist
                .txtComment.Text = ctag.sTag.Comment
                .txtGenre.Text = ctag.sTag.Genre
                .txtTitle.Text = ctag.sTag.Title
                .txtTrack.Text = ctag.sTag.Track
                .txtYear.Text = ctag.sTag.Year
            End With
        End If

    End Sub
#End Region

#Region "Function and Motor"

    ''' <summary>
    ''' Reads the section that follows the "[TAG]" line of Languages\&lt;strLan&gt;.lng under the
    ''' application folder. Its first line sets lblHeader, and each later "key=value" line sets the
    ''' Text of any control whose Tag equals the key.
    ''' </summary>
    Private Sub loadlan(ByVal strLan As String)
        Dim strFile As String = My.Application.Info.DirectoryPath & "\Languages\" & strLan & ".lng"
        Dim str As String = ""

        Dim sreader As System.IO.StreamReader
        Dim aryStrLine() As String
        sreader = New System.IO.StreamReader(strFile)

        ' If no "[TAG]" line exists, the reader is closed and all captions keep their designer
        ' text.
        Do
            str = sreader.ReadLine()
            If str Is Nothing Then
                sreader.Close()
                Return
            End If
            If str = "[TAG]" Then
                Exit Do
            End If
        Loop

        str = sreader.ReadLine()
        ' Index 1 is the text between the first and second "="; for example, "Header=Edit tags"
        ' gives "Edit tags".
        aryStrLine = str.Split("=")
        lblHeader.Text = aryStrLine(1).ToString()
        Do
            str = sreader.ReadLine()

            ' In Visual Basic, a string compared with vbNullString is equal both for Nothing and
            ' for "", so a blank line or the end of the file ends the section.
            If str = vbNullString Then
                Exit Do
            End If

            aryStrLine = str.Split("=")
            ' Only direct children of the form, groupTags and groupFiles are searched, so controls
            ' nested deeper keep their text.
            For Each ctrl As Control In Me.Controls
                If ctrl.Tag = aryStrLine(0).ToString Then
                    ctrl.Text = aryStrLine(1).ToString()
                End If
            Next
            For Each ctrl As Control In groupTags.Controls
                If ctrl.Tag = aryStrLine(0).ToString Then
                    ctrl.Text = aryStrLine(1).ToString()
                End If
            Next
            For Each ctrl As Control In groupFiles.Controls
                If ctrl.Tag = aryStrLine(0).ToString Then
                    ctrl.Text = aryStrLine(1).ToString()
                End If
            Next


        Loop While str IsNot Nothing
        sreader.Close()
    End Sub
#End Region

End Class
End Namespace
