' Stand-in for Bass.Net's Misc helpers: WaveWriter writes a real WAV file of a channel's samples;
' EncoderLAME hands the channel's samples on to Debian's lame.
Imports Un4seen.Bass.AddOn.Enc
Imports Un4seen.Bass.AddOn.Tags

Namespace Un4seen.Bass.Misc

    Public Class WaveWriter
        Private ReadOnly Out As FileStream
        Private ReadOnly Chans As Integer = 2
        Private ReadOnly Freq As Integer = 44100

        Public Sub New(ByVal file As String, ByVal channel As Integer, ByVal rewrite As Boolean)
            Me.New(file, channel, 16, rewrite)
        End Sub

        ' The data written is the channel's 16-bit PCM, so the header takes the channel's rate and channels.
        Public Sub New(ByVal file As String, ByVal channel As Integer, ByVal bits As Integer, ByVal rewrite As Boolean)
            ' The bits argument is ignored: the header written at Close always declares 16-bit
            ' PCM, unlike Bass.Net, whose WaveWriter writes the bit depth it is given.
            Dim info As New BASS_CHANNELINFO
            If Bass.BASS_ChannelGetInfo(channel, info) Then Freq = info.freq : Chans = info.chans
            Out = New FileStream(file, FileMode.Create)
            Out.Write(New Byte(43) {}, 0, 44)
        End Sub

        ' length is in bytes.
        Public Sub Write(ByVal buffer As Short(), ByVal length As Integer)
            If length <= 0 Then Return
            Dim b(length - 1) As Byte
            System.Buffer.BlockCopy(buffer, 0, b, 0, length)
            Out.Write(b, 0, length)
        End Sub

        Public Sub Close()
            Dim size = CInt(Out.Length - 44)
            Dim w As New BinaryWriter(Out)
            Out.Position = 0
            w.Write(Text.Encoding.ASCII.GetBytes("RIFF")) : w.Write(36 + size) : w.Write(Text.Encoding.ASCII.GetBytes("WAVEfmt "))
            w.Write(16) : w.Write(CShort(1)) : w.Write(CShort(Chans)) : w.Write(Freq) : w.Write(Freq * Chans * 2)
            w.Write(CShort(Chans * 2)) : w.Write(CShort(16)) : w.Write(Text.Encoding.ASCII.GetBytes("data")) : w.Write(size)
            w.Close()
        End Sub
    End Class

    Public Class EncoderLAME
        Public Enum LAMEMode
            JointStereo
        End Enum

        Private ReadOnly Channel As Integer
        Public InputFile As String
        Public OutputFile As String
        Public LAME_Bitrate As Integer = 128
        Public LAME_Mode As LAMEMode
        Public LAME_TargetSampleRate As Integer
        Public EncoderDirectory As String
        Public TAGs As New TAG_INFO

        Public Sub New(ByVal channel As Integer)
            Me.Channel = channel
        End Sub

        ' lame (from PATH) reads the channel's samples from standard input as the channel is read.
        Public Function Start(ByVal proc As ENCODEPROC, ByVal user As Integer) As Boolean
            Dim info As New BASS_CHANNELINFO
            If Not Bass.BASS_ChannelGetInfo(Channel, info) Then Return False
            Dim inv = Globalization.CultureInfo.InvariantCulture
            ' EncoderDirectory and LAME_Mode are ignored here, unlike Bass.Net, which runs lame
            ' from EncoderDirectory and passes the chosen mode; the mode here follows only the
            ' channel count.
            Dim cmd = "lame --quiet -r --little-endian --signed --bitwidth 16 -s " & (info.freq / 1000).ToString(inv) &
                If(info.chans = 1, " -m m", " -m j") & " -b " & LAME_Bitrate
            If LAME_TargetSampleRate > 0 Then cmd &= " --resample " & (LAME_TargetSampleRate / 1000).ToString(inv)
            For Each t In {"--tt", TAGs.title, "--ta", TAGs.artist, "--tl", TAGs.album, "--ty", TAGs.year,
                           "--tc", TAGs.comment, "--tn", TAGs.track, "--tg", TAGs.genre}.Select(Function(v, i) If(i Mod 2 = 0, v, """" & Replace(v, """", "'") & """"))
                cmd &= " " & t
            Next
            Return BassEnc.BASS_Encode_Start(Channel, cmd & " - """ & OutputFile & """", 0, proc, user) <> 0
        End Function

        Public Sub [Stop]()
            BassEnc.BASS_Encode_Stop(Channel)
        End Sub
    End Class

End Namespace
