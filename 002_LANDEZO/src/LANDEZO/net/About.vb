Namespace LANDEZO.net
''' <summary>Name, version and copyright of the program. Main opens one at a time (isAbout).</summary>
Public Class About

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With My.Application.Info
            lblTitle.Text = .Title
            lblVersion.Text = "Version " & .Version.ToString()
            lblCopyright.Text = .Copyright
            lblDescription.Text = .Description
        End With
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resetting the flag here covers every way the form closes, not only the OK button.
    ''' </summary>
    Private Sub About_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Main.isAbout = False
    End Sub

End Class
End Namespace
