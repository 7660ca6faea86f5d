' Stand-in settings-page add-in: a page in the settings window for the AAC encoder's bitrate.
Namespace StockAddIns
    Public Class AacSettingsPage
        Implements IGui

        Public ReadOnly Property Name As String Implements IGui.Name
            Get
                Return "AAC encoder"
            End Get
        End Property

        Public Function GetImage() As Image Implements IGui.GetImage
            Return New Bitmap(32, 32)
        End Function

        Public Function getControls() As List(Of IGui.Controls) Implements IGui.getControls
            Return New List(Of IGui.Controls) From {New IGui.Controls With {._name = "Bitrate", ._desc = "kbit/s"}}
        End Function

        Public Function GetSettings() As Control Implements IGui.GetSettings
            Dim page As New Panel
            Dim rate As New NumericUpDown With {.Minimum = 32, .Maximum = 320, .Increment = 32, .Value = AacEncoder.Bitrate, .Left = 120, .Top = 10}
            AddHandler rate.ValueChanged, Sub() AacEncoder.Bitrate = CInt(rate.Value)
            page.Controls.Add(New Label With {.Text = "Bitrate (kbit/s):", .Left = 10, .Top = 12, .AutoSize = True})
            page.Controls.Add(rate)
            Return page
        End Function
    End Class
End Namespace
