' Stand-in pre-processing add-in: normalises the loudness of the decoded WAV in place (ffmpeg loudnorm).
Namespace StockAddIns
    Public Class Normalizer
        Implements IPrePlugin

        Public ReadOnly Property Name As String Implements IPrePlugin.Name
            Get
                Return "Normalizer"
            End Get
        End Property

        Public Property strSourceFile As String Implements IPrePlugin.strSourceFile

        Public Function GetFormatLong() As String Implements IPrePlugin.GetFormatLong
            Return "Normalize loudness (EBU R128)"
        End Function

        Public Function GetSuffix() As String Implements IPrePlugin.GetSuffix
            Return "wav"
        End Function

        Public Sub Initialize(ByVal Host As IHost) Implements IPrePlugin.Initialize
        End Sub

        Public Sub ShowConfig() Implements IPrePlugin.ShowConfig
            MsgBox("The normalizer has no settings.", MsgBoxStyle.Information, Name)
        End Sub

        Public Sub About() Implements IPrePlugin.About
            MsgBox(GetFormatLong() & ": brings the WAV file to -16 LUFS with ffmpeg.", MsgBoxStyle.Information, Name)
        End Sub

        Public Function processFile() As Boolean Implements IPrePlugin.processFile
            Dim tmp = strSourceFile & ".norm.wav", rate As Integer
            Using r As New BinaryReader(File.OpenRead(strSourceFile)) ' the WAV's rate, for loudnorm puts out 192 kHz
                r.BaseStream.Position = 24 : rate = r.ReadInt32()
            End Using
            If Not Ffmpeg("-i " & Q(strSourceFile) & " -af loudnorm -ar " & rate & " " & Q(tmp)) Then Return False
            File.Delete(strSourceFile)
            File.Move(tmp, strSourceFile)
            Return True
        End Function
    End Class
End Namespace
