Imports AddIns.landezo.net

' Decoding through the transcoder's clsDecoder (on the Bass.Net stand-in).
Public Class BassTests
    ''' <summary>
    ''' xUnit creates a new instance for each test, so every test writes into its own new temp
    ''' folder.
    ''' </summary>
    Private ReadOnly Dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "basstests-" & Guid.NewGuid().ToString("N"))).FullName

    ' A one-second 440 Hz stereo tone made by ffmpeg.
    Private Function Tone(ByVal name As String, Optional ByVal args As String = "") As String
        Dim file = Path.Combine(Dir, name)
        ' ffmpeg must be on the PATH. -y overwrites an existing file, args go just before the
        ' output name, and WaitForExit makes sure the file is complete before it is used.
        Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("ffmpeg", "-nostdin -v quiet -y -f lavfi -i sine=frequency=440:duration=1:sample_rate=44100 -ac 2 " & args & " """ & file & """") With {.UseShellExecute = False}).WaitForExit()
        Return file
    End Function

    <Fact>
    Public Sub DecoderWritesTheSamplesOfTheFile()
        Dim wav = Tone("tone.wav")
        Dim src = Tone("tone.flac")
        Dim out = Path.Combine(Dir, "out.wav")
        Assert.True(New clsDecoder().initDecoder(src, out))
        ' The first 44 bytes are skipped as the standard WAV header.
        Dim data = File.ReadAllBytes(out).Skip(44).ToArray()
        ' One second of 16-bit stereo is 44100 × 2 channels × 2 bytes = 176400 bytes.
        Assert.Equal(44100 * 4, data.Length)
        Dim original = File.ReadAllBytes(wav)
        ' The data is compared with the tail of ffmpeg's own WAV, whose header need not be 44
        ' bytes long.
        Assert.Equal(original.Skip(original.Length - data.Length), data)
        ' The decoded samples must not be all zero, so silence fails.
        Assert.True(data.Any(Function(b) b <> 0))
        ' A Speex file is read to its end too.
        Assert.True(New clsDecoder().initDecoder(Tone("tone.spx", "-ar 16000"), out))
        ' At 16000 Hz, 4 bytes per frame make 64000 bytes a second. A 10% margin plus the header
        ' allows for Speex frame padding.
        Assert.InRange(New FileInfo(out).Length, 44 + 16000 * 4 * 0.9, 44 + 16000 * 4 * 1.1)
    End Sub

    <Fact>
    Public Sub DecoderFailsOnAFileThatIsNoAudio()
        Dim src = Path.Combine(Dir, "noise.ogg")
        File.WriteAllText(src, "not audio")
        ' Text that is not audio makes initDecoder return False instead of writing output.
        Assert.False(New clsDecoder().initDecoder(src, Path.Combine(Dir, "out.wav")))
    End Sub

End Class
