' Form holding six Boolean options, three for MPEG files and three for other files. On load it
' sets captions through main.GetLanString and copies My.Settings values into the check boxes. The
' save button copies them back and persists them.
Namespace AddIns.landezo.net
Public Class _set_Tags
    ''' <summary>
    ''' Captions come from language strings looked up by key on main.
    ''' </summary>
    Private Sub LoadLan()
        'Languagi
        With main
            Me.groupMPegFiles.Text = .GetLanString("groupTagMpeg")
            Me.groupOtherFiles.Text = .GetLanString("groupNoneMpeg")

            Me.btnSave.Text = .GetLanString("btnSave")
        End With

    End Sub


    Private Sub _set_Tags_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadLan()

        '选项
        Me.chkMPEG_ID3v1.Checked = My.Settings.MPEG_ID3v1
        Me.chkMPEG_ID3v2.Checked = My.Settings.MPEG_ID3v2
        Me.chkMPEG_APE.Checked = My.Settings.MPEG_APE

        Me.chkNMPEG_ID3v1.Checked = My.Settings.NMPEG_ID3v1
        Me.chkNMPEG_ID3v2.Checked = My.Settings.NMPEG_ID3v2
        Me.chkNMPEG_APE.Checked = My.Settings.NMPEG_APE

    End Sub

    ''' <summary>
    ''' Closing the form without this click discards any changed check boxes.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        My.Settings.MPEG_ID3v1 = Me.chkMPEG_ID3v1.Checked
        My.Settings.MPEG_ID3v2 = Me.chkMPEG_ID3v2.Checked
        My.Settings.MPEG_APE = Me.chkMPEG_APE.Checked
        My.Settings.NMPEG_ID3v1 = Me.chkNMPEG_ID3v1.Checked
        My.Settings.NMPEG_ID3v2 = Me.chkNMPEG_ID3v2.Checked
        My.Settings.NMPEG_APE = Me.chkNMPEG_APE.Checked

        ' Without Save, the new values last only for this run of the program.
        My.Settings.Save()

    End Sub
End Class
End Namespace
