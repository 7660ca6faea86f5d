' Stand-in for the AudioGenie ActiveX control (AxAUDIOGENIELib.AxAudioGenie): the members LANDEZO
' calls. AUDIOAnalyzeFile reads the file through TagLibSharp (plus a few header bytes TagLibSharp
' does not expose); the getters report on that file; ID3v2 picture edits are kept until
' ID3V2SaveChangesToFile writes them into a file.
Imports TagLib

Namespace AxAUDIOGENIELib
    ''' <summary>
    ''' Derives straight from Control, so no COM control is hosted. The real AxAudioGenie wrapper
    ''' derives from AxHost and forwards each call to the installed ActiveX control.
    ''' </summary>
    Public Class AxAudioGenie
        Inherits Control

        Private fileName As String = ""
        Private fileSize As Long
        Private tf As TagLib.File
        Private head As Byte() = {}   ' first 10 bytes (ID3v2 header)
        Private tail As Byte() = {}   ' last 160 bytes (APE footer, ID3v1)
        Private audio As Byte() = {}  ' 64 KiB after the ID3v2 tag (stream headers)
        Private ReadOnly pics As New List(Of IPicture)

        ' Returns the format code: 0 unknown, 1 MPEG, 3 Monkey's Audio, 4 FLAC, 5 WAV/AIFF, 6 Ogg,
        ' 7 Musepack, 8 AAC/MP4, 9 WMA.
        Public Function AUDIOAnalyzeFile(ByVal FileName As String) As Integer
            Me.fileName = FileName
            tf = Nothing
            pics.Clear()
            fileSize = 0
            head = {} : tail = {} : audio = {}
            Try
                fileSize = New IO.FileInfo(FileName).Length
                head = ReadAt(0, 10)
                tail = ReadAt(Math.Max(0, fileSize - 160), 160)
                audio = ReadAt(Id3v2Size(), 65536)
                tf = TagLib.File.Create(FileName)
            Catch ex As Exception
                Return 0
            End Try
            Dim v2 = TryCast(tf.GetTag(TagTypes.Id3v2), TagLib.Id3v2.Tag)
            If v2 IsNot Nothing Then pics.AddRange(v2.Pictures.Select(Function(p) New Picture(p)))
            If TypeOf tf Is TagLib.Mpeg.AudioFile Then Return 1
            If TypeOf tf Is TagLib.Ape.File Then Return 3
            If TypeOf tf Is TagLib.Flac.File Then Return 4
            If TypeOf tf Is TagLib.Riff.File OrElse TypeOf tf Is TagLib.Aiff.File Then Return 5
            If TypeOf tf Is TagLib.Ogg.File Then Return 6
            If TypeOf tf Is TagLib.MusePack.File Then Return 7
            If TypeOf tf Is TagLib.Aac.File OrElse TypeOf tf Is TagLib.Mpeg4.File Then Return 8
            If TypeOf tf Is TagLib.Asf.File Then Return 9
            Return 0
        End Function

        Private Function ReadAt(ByVal offset As Long, ByVal count As Integer) As Byte()
            Using fs As New IO.FileStream(fileName, IO.FileMode.Open, IO.FileAccess.Read)
                fs.Position = offset
                Dim b(CInt(Math.Max(0, Math.Min(count, fs.Length - offset))) - 1) As Byte
                fs.Read(b, 0, b.Length)
                Return b
            End Using
        End Function

        ' Unsigned number of n bytes at i, big- or little-endian; 0 past the end of b.
        Private Shared Function Num(ByVal b As Byte(), ByVal i As Integer, ByVal n As Integer, ByVal bigEndian As Boolean) As Long
            If i < 0 OrElse i + n > b.Length Then Return 0
            Dim v As Long
            For k = 0 To n - 1
                v = v Or (CLng(b(i + k)) << (8 * If(bigEndian, n - 1 - k, k)))
            Next
            Return v
        End Function

        Private Shared Function Find(ByVal b As Byte(), ByVal s As String) As Integer
            For i = 0 To b.Length - s.Length
                If System.Text.Encoding.ASCII.GetString(b, i, s.Length) = s Then Return i
            Next
            Return -1
        End Function

        Private Function Id3v2Size() As Integer
            If Find(head, "ID3") <> 0 Then Return 0
            Dim size = (CInt(head(6)) << 21) Or (CInt(head(7)) << 14) Or (CInt(head(8)) << 7) Or head(9)
            Return size + If((head(5) And &H10) <> 0, 20, 10)
        End Function

        ' The first frame sync (11 set bits) in the stream: MPEG and ADTS frame headers.
        Private Function FrameSync() As Integer
            For i = 0 To audio.Length - 7
                If audio(i) = &HFF AndAlso (audio(i + 1) And &HE0) = &HE0 Then Return i
            Next
            Return 0
        End Function

        Private Function Codec(Of T)() As T
            If tf IsNot Nothing Then
                For Each c In tf.Properties.Codecs
                    If TypeOf c Is T Then Return CType(CObj(c), T)
                Next
            End If
            Return Nothing
        End Function

        Private Function Props() As Properties
            Return If(tf Is Nothing OrElse tf.Properties Is Nothing, New Properties(), tf.Properties)
        End Function

        Private Function OnDisk(ByVal type As TagTypes) As Boolean
            Return tf IsNot Nothing AndAlso (tf.TagTypesOnDisk And type) <> 0
        End Function

        ' Compressed size in percent of the PCM size.
        Private Function Ratio(ByVal samples As Long, ByVal bits As Integer) As Single
            Dim pcm = samples * Props().AudioChannels * bits / 8
            Return If(pcm = 0, 0, CSng(Math.Round(100 * fileSize / pcm, 2)))
        End Function

        ' ---- common properties
        Public Function AUDIOFormatIsValid() As Boolean
            Return tf IsNot Nothing AndAlso (Props().MediaTypes And MediaTypes.Audio) <> 0
        End Function

        Public Function AUDIOGetFileSize() As Integer
            Return CInt(fileSize)
        End Function

        ' TagLibSharp gives raw AAC in bit/s, the rest in kbit/s.
        Public Function AUDIOGetBitrate() As Integer
            If InfoFrames() > 0 Then Return CInt((tf.InvariantEndPosition - tf.InvariantStartPosition - MPEGGetFrameSize()) * 8 / AUDIOGetDuration() / 1000) ' the Info frame holds no audio
            Return If(TypeOf tf Is TagLib.Aac.File, Props().AudioBitrate \ 1000, Props().AudioBitrate)
        End Function

        Public Function AUDIOGetSampleRate() As Integer
            Return Props().AudioSampleRate
        End Function

        Public Function AUDIOGetDuration() As Single
            Dim h = Codec(Of TagLib.Mpeg.AudioHeader)()
            If InfoFrames() > 0 Then Return CSng(InfoFrames() * If(h.AudioLayer = 1, 384, If(h.AudioLayer = 3 AndAlso h.Version <> TagLib.Mpeg.Version.Version1, 576, 1152)) / h.AudioSampleRate)
            Return CSng(Props().Duration.TotalSeconds)
        End Function

        Public Function AUDIOGetChannels() As Integer
            Return Props().AudioChannels
        End Function

        Public Function AUDIOGetChannelMode() As String
            If TypeOf tf Is TagLib.Mpeg.AudioFile Then Return Codec(Of TagLib.Mpeg.AudioHeader)().ChannelMode.ToString()
            Select Case Props().AudioChannels
                Case 1 : Return "Mono"
                Case 2 : Return "Stereo"
                Case Else : Return Props().AudioChannels & " Channels"
            End Select
        End Function

        ' ---- MPEG audio
        ' The frame count of the "Info" header LAME writes into the first frame of a CBR file (TagLibSharp
        ' reads only "Xing" and then takes that frame's lower bitrate for the whole file); 0 without one.
        Private Function InfoFrames() As Integer
            If Not TypeOf tf Is TagLib.Mpeg.AudioFile Then Return 0
            Dim i = Find(audio, "Info")
            If i < 0 OrElse i > FrameSync() + 40 OrElse (audio(i + 7) And 1) = 0 Then Return 0
            Return CInt(Num(audio, i + 8, 4, True))
        End Function

        Public Function MPEGGetLayer() As Integer
            Return Codec(Of TagLib.Mpeg.AudioHeader)().AudioLayer
        End Function

        ' The encoder named in the first frames (LAME or libavcodec info tag).
        Public Function MPEGGetEncoder() As String
            Dim i = Find(audio, "LAME")
            If i < 0 Then i = Find(audio, "Lavc")
            If i < 0 Then Return ""
            Return System.Text.Encoding.ASCII.GetString(audio, i, Math.Min(9, audio.Length - i)).TrimEnd(ChrW(0), " "c)
        End Function

        Public Function MPEGGetFrames() As Integer
            Dim h = Codec(Of TagLib.Mpeg.AudioHeader)()
            If InfoFrames() > 0 Then Return InfoFrames()
            If h.XingHeader.Present Then Return CInt(h.XingHeader.TotalFrames)
            If h.VBRIHeader.Present Then Return CInt(h.VBRIHeader.TotalFrames)
            Return CInt((tf.InvariantEndPosition - tf.InvariantStartPosition) \ Math.Max(1, h.AudioFrameLength))
        End Function

        Public Function MPEGGetFrameSize() As Integer
            Return Codec(Of TagLib.Mpeg.AudioHeader)().AudioFrameLength
        End Function

        Public Function MPEGGetEmphasis() As String
            Return {"None", "50/15 ms", "Reserved", "CCIT J.17"}(audio(FrameSync() + 3) And 3)
        End Function

        Public Function MPEGIsCopyrighted() As Boolean
            Return Codec(Of TagLib.Mpeg.AudioHeader)().IsCopyrighted
        End Function

        Public Function MPEGIsOriginal() As Boolean
            Return Codec(Of TagLib.Mpeg.AudioHeader)().IsOriginal
        End Function

        Public Function MPEGIsPadding() As Boolean
            Return Codec(Of TagLib.Mpeg.AudioHeader)().IsPadded
        End Function

        Public Function MPEGIsPrivate() As Boolean
            Return (audio(FrameSync() + 2) And 1) = 1
        End Function

        Public Function MPEGIsVBR() As Boolean
            Return Find(audio, "Xing") >= 0 OrElse Find(audio, "VBRI") >= 0
        End Function

        ' ---- Monkey's Audio (descriptor and header of version 3.98 and later, what TagLibSharp reads)
        Private Function MonkeyHeader() As Integer
            Dim i = Find(audio, "MAC ")
            Return i + CInt(Num(audio, i + 8, 4, False))
        End Function

        Public Function MONKEYGetCompression() As String
            Return Codec(Of TagLib.Ape.StreamHeader)().Compression.ToString()
        End Function

        Public Function MONKEYGetCompressionRatio() As Single
            Return Ratio(MONKEYGetSamples(), Codec(Of TagLib.Ape.StreamHeader)().BitsPerSample)
        End Function

        Public Function MONKEYGetFrames() As Integer
            Return CInt(Num(audio, MonkeyHeader() + 12, 4, False))
        End Function

        Public Function MONKEYGetSamplesPerFrame() As Integer
            Return CInt(Num(audio, MonkeyHeader() + 4, 4, False))
        End Function

        Public Function MONKEYGetSamples() As Integer
            Return CInt(Math.Max(0, MONKEYGetFrames() - 1) * MONKEYGetSamplesPerFrame() + Num(audio, MonkeyHeader() + 8, 4, False))
        End Function

        ' Files of version 3.98 and later store no peak level.
        Public Function MONKEYGetPeak() As Integer
            Return 0
        End Function

        ' ---- FLAC (STREAMINFO block)
        Private Function FlacInfo(ByVal offset As Integer, ByVal n As Integer) As Long
            Return Num(audio, Find(audio, "fLaC") + 8 + offset, n, True)
        End Function

        Public Function FLACGetMinBlockSize() As Integer
            Return CInt(FlacInfo(0, 2))
        End Function

        Public Function FLACGetMaxBlockSize() As Integer
            Return CInt(FlacInfo(2, 2))
        End Function

        Public Function FLACGetMinFrameSize() As Integer
            Return CInt(FlacInfo(4, 3))
        End Function

        Public Function FLACGetMaxFrameSize() As Integer
            Return CInt(FlacInfo(7, 3))
        End Function

        Public Function FLACGetSamples() As Long
            Return ((FlacInfo(13, 1) And &HF) << 32) Or FlacInfo(14, 4)
        End Function

        Public Function FLACGetBitsPerSample() As Integer
            Return Codec(Of TagLib.Flac.StreamHeader)().BitsPerSample
        End Function

        Public Function FLACGetCompressionRatio() As Single
            Return Ratio(FLACGetSamples(), FLACGetBitsPerSample())
        End Function

        ' The field names of the Vorbis comment, comma separated.
        Public Function FLACGetItemKeys() As String
            Dim x = TryCast(tf.GetTag(TagTypes.Xiph), TagLib.Ogg.XiphComment)
            Return If(x Is Nothing, "", String.Join(",", x))
        End Function

        ' ---- WAV
        ' Offset of a RIFF chunk in the stream bytes, -1 if absent.
        Private Function WavChunk(ByVal id As String) As Integer
            Dim i = 12
            Do While i + 8 <= audio.Length
                If System.Text.Encoding.ASCII.GetString(audio, i, 4) = id Then Return i
                Dim size = Num(audio, i + 4, 4, False)
                i += CInt(8 + size + (size And 1))
            Loop
            Return -1
        End Function

        Public Function WAVGetBitsPerSample() As Integer
            Return Codec(Of TagLib.Riff.WaveFormatEx)().BitsPerSample
        End Function

        Public Function WAVGetBlockAlign() As Integer
            Return CInt(Num(audio, WavChunk("fmt ") + 20, 2, False))
        End Function

        Public Function WAVGetBytesPerSecond() As Integer
            Return CInt(Codec(Of TagLib.Riff.WaveFormatEx)().AverageBytesPerSecond)
        End Function

        Public Function WAVGetFormat() As String
            Return Codec(Of TagLib.Riff.WaveFormatEx)().Description
        End Function

        Public Function WAVGetFormatID() As Integer
            Return Codec(Of TagLib.Riff.WaveFormatEx)().FormatTag
        End Function

        ' Bytes before the sample data.
        Public Function WAVGetHeaderSize() As Integer
            Return WavChunk("data") + 8
        End Function

        ' ---- Ogg Vorbis, Musepack
        Public Function OGGGetBitRateNominal() As Integer
            Dim v = Codec(Of TagLib.Ogg.Codecs.Vorbis)()
            Return If(v Is Nothing, 0, v.AudioBitrate)
        End Function

        Public Function MPPGetStreamVersion() As Integer
            Return Codec(Of TagLib.MusePack.StreamHeader)().Version
        End Function

        ' Musepack frames hold 1152 samples each.
        Public Function MPPGetFrames() As Integer
            Return CInt(Math.Ceiling(Props().Duration.TotalSeconds * Props().AudioSampleRate / 1152))
        End Function

        ' ---- AAC: ADTS header fields for raw AAC; MP4 files name their codec instead.
        Public Function AACGetProfile() As String
            If TypeOf tf Is TagLib.Aac.File Then Return {"Main", "LC", "SSR", "LTP"}(audio(FrameSync() + 2) >> 6)
            Return Props().Description
        End Function

        Public Function AACGetHeaderType() As String
            Return If(TypeOf tf Is TagLib.Aac.File, "ADTS", "MP4")
        End Function

        ' A buffer fullness of 7FF marks variable bitrate.
        Public Function AACGetBitRateType() As String
            If Not TypeOf tf Is TagLib.Aac.File Then Return ""
            Dim i = FrameSync()
            Return If((((audio(i + 5) And &H1F) << 6) Or (audio(i + 6) >> 2)) = &H7FF, "VBR", "CBR")
        End Function

        Public Function MP4Encoder() As String
            Dim apple = TryCast(tf.GetTag(TagTypes.Apple), TagLib.Mpeg4.AppleTag)
            If apple Is Nothing Then Return ""
            Return String.Join("", apple.GetText(New ByteVector(New Byte() {&HA9, AscW("t"c), AscW("o"c), AscW("o"c)})))
        End Function

        ' ---- tags
        Public Function ID3V1Exists() As Boolean
            Return OnDisk(TagTypes.Id3v1)
        End Function

        ' 1.1 when the comment ends in a zero byte followed by a track number.
        Public Function ID3V1GetVersion() As String
            Dim t = tail.Length - 128
            Return If(tail(t + 125) = 0 AndAlso tail(t + 126) <> 0, "1.1", "1.0")
        End Function

        Public Function ID3V2Exists() As Boolean
            Return OnDisk(TagTypes.Id3v2)
        End Function

        Public Function ID3V2GetVersion() As String
            Return "2." & head(3) & "." & head(4)
        End Function

        Public Function ID3V2GetSize() As Integer
            Return Id3v2Size()
        End Function

        Private Function ApeFooter() As TagLib.Ape.Footer
            Dim p = tail.Length - If(ID3V1Exists(), 160, 32)
            Return New TagLib.Ape.Footer(New ByteVector(tail).Mid(p, 32))
        End Function

        Public Function APEExists() As Boolean
            Return OnDisk(TagTypes.Ape)
        End Function

        Public Function APEGetVersion() As String
            Return (ApeFooter().Version / 1000).ToString("0.0", Globalization.CultureInfo.InvariantCulture)
        End Function

        Public Function APEGetSize() As Integer
            Return CInt(ApeFooter().CompleteTagSize)
        End Function

        Private Shared Function RemoveTag(ByVal FileName As String, ByVal type As TagTypes) As Boolean
            Try
                Dim f = TagLib.File.Create(FileName)
                f.RemoveTags(type Or (TagTypes.AllTags And Not f.TagTypesOnDisk)) ' not the tags TagLibSharp adds on opening
                f.Save()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Public Function ID3V1RemoveTagFromFile(ByVal FileName As String) As Boolean
            Return RemoveTag(FileName, TagTypes.Id3v1)
        End Function

        Public Function ID3V2RemoveTagFromFile(ByVal FileName As String) As Boolean
            Return RemoveTag(FileName, TagTypes.Id3v2)
        End Function

        Public Function APERemoveTagFromFile(ByVal FileName As String) As Boolean
            Return RemoveTag(FileName, TagTypes.Ape)
        End Function

        Public Function OGGRemoveTagFromFile(ByVal FileName As String) As Boolean
            Return RemoveTag(FileName, TagTypes.Xiph)
        End Function

        ' ---- ID3v2 pictures (indexes from 1) of the analysed file
        Public Function ID3V2GetPictures() As Integer
            Return pics.Count
        End Function

        Public Function ID3V2GetPictureType(ByVal Index As Integer) As Integer
            Return If(Index < 1 OrElse Index > pics.Count, -1, CInt(pics(Index - 1).Type))
        End Function

        ' Writes the picture data to FileName.
        Public Function ID3V2GetPicture(ByVal Index As Integer, ByVal FileName As String) As Boolean
            IO.File.WriteAllBytes(FileName, pics(Index - 1).Data.Data)
            Return True
        End Function

        ' Replaces the picture at Index, or appends it when Index is past the last one.
        Public Function ID3V2SetPicture(ByVal FileName As String, ByVal Description As String, ByVal Index As Short, ByVal PictureType As Short, ByVal TextEncoding As Short) As Boolean
            Dim p As New Picture(FileName) With {.Description = Description, .Type = CType(PictureType, PictureType)}
            If Index >= 1 AndAlso Index <= pics.Count Then pics(Index - 1) = p Else pics.Add(p)
            Return True
        End Function

        Public Function ID3V2DeletePicture(ByVal Index As Integer) As Boolean
            If Index < 1 OrElse Index > pics.Count Then Return False
            pics.RemoveAt(Index - 1)
            Return True
        End Function

        Public Function ID3V2DeletePictures() As Boolean
            pics.Clear()
            Return True
        End Function

        ' Writes the pictures held since AUDIOAnalyzeFile into the ID3v2 tag of FileName.
        Public Function ID3V2SaveChangesToFile(ByVal FileName As String) As Boolean
            Try
                Dim f = TagLib.File.Create(FileName)
                f.GetTag(TagTypes.Id3v2, True).Pictures = pics.ToArray()
                f.Save()
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
    End Class
End Namespace
