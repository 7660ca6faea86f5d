Namespace LANDEZO.net
''' <summary>
''' The separate window for the visualisation (Main.frmV). Main creates it once, so closing only
''' hides it and sends the drawing back to Main's own picture box.
''' </summary>
Public Class frmVisual

    Private Sub frmVisual_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
            Main.visWindow = False
        End If
    End Sub

End Class
End Namespace
