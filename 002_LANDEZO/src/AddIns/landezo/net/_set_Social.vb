' Twitter settings form: captions are fetched by key from main's GetLanString, and the Twitter
' switch and message text are read from My.Settings on load. They are written back only when Save
' is clicked. A separate button runs cTwitter's authorization and reports the outcome.
Namespace AddIns.landezo.net
Public Class _set_Social

    Private Sub LoadLan()
        With main
            btnSave.Text = .GetLanString("btnSave")
            chkUseTwitter.Text = .GetLanString("chkUseTwitter")
            chkUseFacebook.Text = .GetLanString("chkUseFacebook")
            lblTWMsg.Text = .GetLanString("lblTwitterMsg")
            lblFBMsg.Text = .GetLanString("lblFBMsg")
            lblFBVariables.Text = .GetLanString("lblVariables")
            ' Both variable labels share the lblVariables key, so they always show the same text.
            lblTwitterVariables.Text = .GetLanString("lblVariables")
        End With
    End Sub

    Private Sub _set_Social_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadLan()
        chkUseTwitter.Checked = My.Settings.UseTwitter
        ' Set explicitly because assigning Checked raises CheckedChanged only when the value
        ' actually changes.
        groupTwitter.Enabled = My.Settings.UseTwitter

        txtMsg.Text = My.Settings.TwitterString
    End Sub

    Private Sub chkUseTwitter_CheckedChanged(sender As Object, e As EventArgs) Handles chkUseTwitter.CheckedChanged
        If chkUseTwitter.Checked = True Then
            groupTwitter.Enabled = True
        Else
            groupTwitter.Enabled = False
        End If
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        My.Settings.UseTwitter = chkUseTwitter.Checked
        My.Settings.TwitterString = txtMsg.Text

        ' Without Save the changed settings would last only for this run.
        My.Settings.Save()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Dim success As Boolean
        Dim twitter = New cTwitter
        success = twitter.AuthTwitter()

        If success = True Then
            main.statusLabel.Text = "Access granted to twitter ..."
        Else
            MsgBox("Error during twitter access process.", MsgBoxStyle.Exclamation, "Error")
        End If
    End Sub
End Class
End Namespace
