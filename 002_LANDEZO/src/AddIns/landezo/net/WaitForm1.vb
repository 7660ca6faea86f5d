Namespace AddIns.landezo.net
''' <summary>
''' A small "please wait" window for long work.
''' </summary>
Public Class WaitForm1
    Inherits Form

    Public Sub New()
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        StartPosition = FormStartPosition.CenterParent
        ClientSize = New Size(240, 60)
        Text = "Please wait"
        Controls.Add(New Label With {.Text = "Loading...", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter})
    End Sub
End Class
End Namespace
