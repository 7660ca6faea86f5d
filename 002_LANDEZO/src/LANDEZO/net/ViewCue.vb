' Closes the form when its close button is clicked.
Namespace LANDEZO.net
Public Class ViewCue

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
End Class
End Namespace
