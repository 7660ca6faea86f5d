Namespace AddIns.landezo.net
''' <summary>
''' The splash screen shown while main starts: the logo and the program's name.
''' </summary>
Public Class SplashScreen1
    Inherits Form

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(400, 160)
        Controls.Add(New Label With {.Text = "Transcoder " & My.Application.Info.Version.ToString & " - Starting...", .Dock = DockStyle.Bottom, .Height = 30, .TextAlign = ContentAlignment.MiddleCenter})
        Controls.Add(New PictureBox With {.Image = My.Resources.Resources.logopng, .Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom})
    End Sub
End Class
End Namespace
