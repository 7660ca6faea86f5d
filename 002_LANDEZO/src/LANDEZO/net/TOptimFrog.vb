Imports System.IO

Namespace LANDEZO.net
''' <summary>
''' Reads the header of an OptimFROG (.ofr/.ofs) file: "OFR ", header size, 48-bit sample count
''' (all channels), sample type, channel mode, sample rate, encoder id, compression.
''' </summary>
Public Class TOptimFrog

    Private Shared ReadOnly SampleBits() As Integer = {8, 8, 16, 16, 24, 24, 32, 32}
    Private Shared ReadOnly CompressionNames() As String = {"Fast", "Normal", "High", "Extra", "Best", "Ultra", "Experimental"}

    Public Bits As Integer
    Public ChannelMode As String = ""
    Public Compression As String = ""
    Public SampleRate As Integer
    ''' <summary>Samples per channel.</summary>
    Public Samples As Long
    ''' <summary>Seconds.</summary>
    Public Duration As Double
    ''' <summary>kbit/s over the whole file.</summary>
    Public BitRate As Integer
    ''' <summary>File size as a percentage of the uncompressed audio.</summary>
    Public Ratio As Double
    ''' <summary>OptimFROG is lossless, so its bit rate always varies.</summary>
    Public IsVBR As Boolean

    ''' <summary>False when the file is not an OptimFROG file.</summary>
    Public Function ReadFromFile(ByVal FileName As String) As Boolean
        Using r As New BinaryReader(System.IO.File.OpenRead(FileName))
            If r.BaseStream.Length < 25 OrElse New String(r.ReadChars(4)) <> "OFR " Then Return False
            r.ReadUInt32()
            Dim total As Long = r.ReadUInt32() + (CLng(r.ReadUInt16()) << 32)
            Dim sampleType As Integer = r.ReadByte()
            Dim channels As Integer = r.ReadByte() + 1
            SampleRate = CInt(r.ReadUInt32())
            r.ReadUInt16()
            Dim comp As Integer = r.ReadByte() >> 3

            Bits = If(sampleType < SampleBits.Length, SampleBits(sampleType), 0)
            ChannelMode = If(channels = 1, "Mono", "Stereo")
            Compression = If(comp < CompressionNames.Length, CompressionNames(comp), "Unknown")
            Samples = total \ channels
            Duration = If(SampleRate > 0, Samples / SampleRate, 0)
            BitRate = If(Duration > 0, CInt(r.BaseStream.Length * 8 / Duration / 1000), 0)
            Ratio = If(total > 0 AndAlso Bits > 0, r.BaseStream.Length * 100.0 / (total * Bits / 8), 0)
            IsVBR = True
        End Using
        Return True
    End Function

End Class
End Namespace
