' Stand-in encoder add-in: WAV to AAC (.m4a), handed on to ffmpeg's aac encoder.
Namespace StockAddIns
    Public Class AacEncoder
        Implements IPlugin

        ' Bitrate in kbit/s, kept in aac.cfg beside the add-in (the settings page edits it too).
        Public Shared Property Bitrate As Integer
            Get
                Dim f = Path.Combine(Here(), "aac.cfg")
                If File.Exists(f) Then Return CInt(Val(File.ReadAllText(f)))
                Return 192
            End Get
            Set(ByVal value As Integer)
                File.WriteAllText(Path.Combine(Here(), "aac.cfg"), CStr(value))
            End Set
        End Property

        Public ReadOnly Property Name As String Implements IPlugin.Name
            Get
                Return "AAC encoder"
            End Get
        End Property

        Public ReadOnly Property TypeOfAddIn As String Implements IPlugin.TypeOfAddIn
            Get
                Return "format"
            End Get
        End Property

        Public Property strSourceFile As String Implements IPlugin.strSourceFile
        Public Property strDestinationFile As String Implements IPlugin.strDestinationFile

        Public Function GetFormatLong() As String Implements IPlugin.GetFormatLong
            Return "Advanced Audio Coding (AAC)"
        End Function

        Public Function GetSuffix() As String Implements IPlugin.GetSuffix
            Return "m4a"
        End Function

        Public Sub Initialize(ByVal Host As IHost) Implements IPlugin.Initialize
        End Sub

        Public Sub ShowConfig() Implements IPlugin.ShowConfig
            Dim s = InputBox("Bitrate in kbit/s (32 - 320):", GetFormatLong(), CStr(Bitrate))
            If Val(s) >= 32 AndAlso Val(s) <= 320 Then Bitrate = CInt(Val(s))
        End Sub

        Public Sub About() Implements IPlugin.About
            MsgBox(GetFormatLong() & ": encodes with ffmpeg's AAC encoder at " & Bitrate & " kbit/s.", MsgBoxStyle.Information, Name)
        End Sub

        Public Function processFile() As Boolean Implements IPlugin.processFile
                Return Ffmpeg("-i " & Q(strSourceFile) & " -vn -c:a aac -b:a " & Bitrate & "k " & Q(strDestinationFile))
        End Function
    End Class
End Namespace
