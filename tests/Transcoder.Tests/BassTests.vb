Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports AddIns.landezo.net
Imports Un4seen.Bass

' The Bass.Net stand-in: decoding through the transcoder's clsDecoder, the playing clock, and a radio
' stream's titles from a local ICY responder.
Public Class BassTests
    Private ReadOnly Dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "basstests-" & Guid.NewGuid().ToString("N"))).FullName

    ' A one-second 440 Hz stereo tone made by ffmpeg.
    Private Function Tone(ByVal name As String, Optional ByVal seconds As String = "1") As String
        Dim file = Path.Combine(Dir, name)
        Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("ffmpeg", "-nostdin -v quiet -y -f lavfi -i sine=frequency=440:duration=" & seconds & ":sample_rate=44100 -ac 2 """ & file & """") With {.UseShellExecute = False}).WaitForExit()
        Return file
    End Function

    <Theory>
    <InlineData("tone.wav")>
    <InlineData("tone.flac")>
    Public Sub DecoderWritesTheSamplesOfTheFile(ByVal name As String)
        Dim wav = Tone("tone.wav")
        Dim src = Tone(name)
        Dim out = Path.Combine(Dir, "out.wav")
        Assert.True(New clsDecoder().initDecoder(src, out))
        Dim data = File.ReadAllBytes(out).Skip(44).ToArray()
        Assert.Equal(44100 * 4, data.Length)
        Dim original = File.ReadAllBytes(wav)
        Assert.Equal(original.Skip(original.Length - data.Length), data)
        Assert.True(data.Any(Function(b) b <> 0))
    End Sub

    <Fact>
    Public Sub DecoderFailsOnAFileThatIsNoAudio()
        Dim src = Path.Combine(Dir, "noise.ogg")
        File.WriteAllText(src, "not audio")
        Assert.False(New clsDecoder().initDecoder(src, Path.Combine(Dir, "out.wav")))
        Assert.True(Bass.BASS_Init(-1, 44100, 0, IntPtr.Zero, Nothing))
        Try
            Assert.Equal(0, Bass.BASS_StreamCreateFile(src, 0, 0, BASSFlag.BASS_STREAM_DECODE))
            Assert.Equal(BASSErrorCode.BASS_ERROR_FILEFORM, Bass.BASS_ErrorGetCode())
        Finally
            Bass.BASS_Free()
        End Try
    End Sub

    <Fact>
    Public Sub PlayingEndsAtTheLengthAndAutoFreeFreesTheStream()
        Assert.True(Bass.BASS_Init(-1, 44100, BASSInit.BASS_DEVICE_DEFAULT, IntPtr.Zero, Nothing))
        Try
            Dim h = Bass.BASS_StreamCreateFile(Tone("short.mp3", "0.3"), 0, 0, BASSFlag.BASS_STREAM_AUTOFREE)
            Assert.True(Bass.BASS_ChannelPlay(h, False))
            Thread.Sleep(100)
            Assert.Equal(BASSActive.BASS_ACTIVE_PLAYING, Bass.BASS_ChannelIsActive(h))
            Assert.InRange(Bass.BASS_ChannelBytes2Seconds(h, Bass.BASS_ChannelGetPosition(h)), 0.05, 0.3)
            Assert.True(Bass.BASS_ChannelGetLevel(h) > 0)
            Thread.Sleep(500)
            Assert.Equal(BASSActive.BASS_ACTIVE_STOPPED, Bass.BASS_ChannelIsActive(h))
            Assert.Equal(-1, Bass.BASS_ChannelGetLength(h))
        Finally
            Bass.BASS_Free()
        End Try
    End Sub

    <Fact>
    Public Sub RadioStreamGivesStationTagsAndTitleChanges()
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim goOn As New ManualResetEventSlim
        Dim server As New Thread(
            Sub()
                Using client = listener.AcceptTcpClient(), s = client.GetStream()
                    Dim request = New StreamReader(s).ReadLine() ' the request; its headers follow
                    Dim send = Sub(line As String) s.Write(Text.Encoding.ASCII.GetBytes(line), 0, line.Length)
                    Dim block = Sub(title As String)
                                    s.Write(New Byte(999) {}, 0, 1000)
                                    Dim meta = Text.Encoding.ASCII.GetBytes(title.PadRight(CInt(Math.Ceiling(title.Length / 16)) * 16, ChrW(0)))
                                    s.WriteByte(CByte(meta.Length \ 16))
                                    s.Write(meta, 0, meta.Length)
                                End Sub
                    send("ICY 200 OK" & vbCrLf & "icy-name:Test Radio" & vbCrLf & "icy-br:128" & vbCrLf & "icy-metaint:1000" & vbCrLf & vbCrLf)
                    block("StreamTitle='One';")
                    goOn.Wait(5000)
                    block("")
                    block("StreamTitle='Two';")
                End Using
            End Sub)
        server.Start()
        Dim downloaded = 0, titles As New List(Of String)
        Dim download As New DOWNLOADPROC(Sub(buffer, length, user) Interlocked.Add(downloaded, length))
        Dim sync As New SYNCPROC(Sub(handle, channel, data, user) titles.Add(Utils.IntPtrAsStringAnsi(data)))
        Assert.True(Bass.BASS_Init(0, 44100, 0, 0, Nothing))
        Try
            Dim h = Bass.BASS_StreamCreateURL("http://127.0.0.1:" & CType(listener.LocalEndpoint, IPEndPoint).Port & "/", 0, BASSStream.BASS_STREAM_STATUS, download, 0)
            Assert.NotEqual(0, h)
            Dim icy = Bass.BASS_ChannelGetTags(h, BASSTag.BASS_TAG_ICY)
            Assert.Equal("icy-name:Test Radio", Utils.IntPtrAsStringAnsi(icy))
            Assert.Equal("icy-br:128", Utils.IntPtrAsStringAnsi(icy + "icy-name:Test Radio".Length + 1))
            SpinWait.SpinUntil(Function() Bass.BASS_ChannelGetTags(h, BASSTag.BASS_TAG_META) <> 0, 5000)
            Assert.Equal("StreamTitle='One';", Utils.IntPtrAsStringAnsi(Bass.BASS_ChannelGetTags(h, BASSTag.BASS_TAG_META)))
            Assert.NotEqual(0, Bass.BASS_ChannelSetSync(h, BASSSync.BASS_SYNC_META, 0, sync, Nothing))
            goOn.Set()
            SpinWait.SpinUntil(Function() Bass.BASS_StreamGetFilePosition(h, BASSStreamFilePosition.BASS_FILEPOS_END) = 3000, 5000)
            Assert.Equal(3000, downloaded)
            Assert.Equal("StreamTitle='Two';", Assert.Single(titles))
        Finally
            Bass.BASS_Free()
            listener.Stop()
        End Try
    End Sub
End Class
