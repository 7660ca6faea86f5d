' Dialog whose first button just closes it and whose second raises the ExitCall flag on main.
Imports DevExpress.XtraEditors
Namespace AddIns.landezo.net
Public Class ExitForm
    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Close()
    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Try
            ' Only sets the flag; this dialog stays open.
            main.ExitCall = True
        Catch ex As Exception

        End Try

    End Sub

End Class
End Namespace
