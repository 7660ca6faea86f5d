' Form that fills its text box from Main.bugTrackerText when it loads and closes itself when the
' cancel button is clicked.
Namespace LANDEZO.net
Public Class bugTracker

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub bugTracker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The text is read once at load, so later changes to Main.bugTrackerText do not show while
        ' the form stays open.
        txtBugTracker.Text = Main.bugTrackerText
    End Sub

    Private Sub btnSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
End Class
End Namespace
