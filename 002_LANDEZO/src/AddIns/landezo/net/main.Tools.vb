' Handles the main ribbon form's tagging, player and option events. Track Assist walks the grid's
' file list and rewrites each file's tag. The volume handlers keep the player and the volume
' trackbar in sync in both directions. The helpers change the case of tag text and switch the
' cursor around long-running work.
Imports DevExpress.XtraEditors

Namespace AddIns.landezo.net
Partial Public Class main
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

#Region "FileTagging"

    Public Class GridClicks

        Private Shared logger As NLog.Logger = NLog.LogManager.GetCurrentClassLogger()

        Public Sub MyMethod1()
            logger.Log(NLog.LogLevel.Info, "Sample fatal error message")
        End Sub
    End Class


#End Region

    ''' <summary>
    ''' Uppercases the five text fields and returns the tag. Each field must be non-Nothing, or
    ''' ToUpper throws. Track and other non-text fields are left as they are.
    ''' </summary>
    Private Function _TagsUpper(ByVal str As cTag.mTag) As cTag.mTag
        str.Album = str.Album.ToUpper()
        str.Artist = str.Artist.ToUpper()
        str.Comment = str.Comment.ToUpper()
        str.Genre = str.Genre.ToUpper()
        str.Title = str.Title.ToUpper()
        Return str
    End Function

    ''' <summary>
    ''' Lowercase counterpart of _TagsUpper. It touches the same five fields and has the same
    ''' non-Nothing requirement.
    ''' </summary>
    Private Function _TagsLower(ByVal str As cTag.mTag) As cTag.mTag
        str.Album = str.Album.ToLower()
        str.Artist = str.Artist.ToLower()
        str.Comment = str.Comment.ToLower()
        str.Genre = str.Genre.ToLower()
        str.Title = str.Title.ToLower()
        Return str
    End Function

    ''' <summary>
    ''' False shows the wait cursor and True restores the default one, so callers pass False before
    ''' work and True after it.
    ''' </summary>
    Private Sub CursorView(ByVal m As Boolean)
        If m = False Then
            Me.Cursor = Cursors.WaitCursor
        Else
            Me.Cursor = Cursors.Default
        End If
    End Sub

#Region "Place for Ribbon Buttons - Click action"

    Private Sub btnTrackAssist_Click(sender As Object, e As EventArgs) Handles btnTrackAssist.Click
        Dim _msg As System.Windows.Forms.DialogResult = MsgBox("Start Track Assist?", MsgBoxStyle.YesNo, "Question")
        If _msg = Windows.Forms.DialogResult.No Then Exit Sub
        CursorView(False)
        ' Numbers files by their position in the grid list, starting at 1, so the third row gets
        ' track 3. An empty list skips the loop.
        Dim RowCount As Integer = gridDataList.Count - 1
        For i = 0 To RowCount
            Dim _inFile As String = gridDataList(i).Filename
            Dim _tag As New cTag
            _tag.readTag(_inFile)
            _tag.sTag.Track = i + 1
            ' Saves to the same path that was read, so the file is tagged in place.
            _tag.saveTag(_inFile)
        Next
        CursorView(True)
        _lblStatus.Caption = "Track Assist done ..."
    End Sub

#End Region

#Region "Player Actions"

    Private Sub gridTagger_DoubleClick(sender As Object, e As EventArgs) Handles gridTagger.DoubleClick
        cPlayer.StartPlay()
    End Sub

#End Region

#Region "Volume control"

    Public Sub _Volume(ByVal m As Single) Handles cPlayer.Volume
        ' Player volume is scaled by 100 for the trackbar, so 0.35 shows as 35.
        Me.tbVolume.EditValue = m * 100
    End Sub

    Public Sub ChangeVolume() Handles tbVolume.ItemPress
        ' Reverses the scaling in _Volume, so a trackbar value of 35 is sent to the player as
        ' 0.35.
        cPlayer.SetVolume(tbVolume.EditValue / 100)
    End Sub

    Private Sub chkUseSameFolder_CheckedChanged(sender As Object, e As EventArgs) Handles chkUseSameFolder.CheckedChanged
        ' Keeps the saved setting and the output-path button opposite, so the path can't be picked
        ' while the input folder is reused.
        If chkUseSameFolder.Checked = True Then
            My.Settings.UseInputAsOutput = True
            _btnSelectOutputPath.Enabled = False
        Else
            My.Settings.UseInputAsOutput = False
            _btnSelectOutputPath.Enabled = True
        End If
    End Sub

    Private Sub mainTab_Click(sender As Object, e As EventArgs) Handles mainTab.Click
        ' Matches the tab caption text exactly, so renaming the tab stops the ribbon from
        ' switching.
        If mainTab.SelectedTabPage.Text = "Transcoder" Then
            ribbonMain.SelectedPage = _ribControl
        End If
    End Sub

#End Region

#Region "Culture change detection"

    Public Delegate Sub LanguageChangedEventHandler()

#End Region

#Region "Delegates - CPU Usage"

    Private Delegate Sub CWLDelegate(ByVal e As CPULoadWatcher.CPULoadEventArgs)

#End Region

End Class
End Namespace
