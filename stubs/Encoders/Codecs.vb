' Stand-in for the Windows encoder and decoder executables that LANDEZO runs from its Encoder\ folder
' (lame.exe, flac.exe, oggenc.exe, ...). The build copies this one program there under each name; it
' looks at the name it was started under:
' - where Debian packages the codec, it hands the call on to that program with the caller's arguments
'   (lame, flac, oggenc, wavpack, twolame, speexenc, ffmpeg; mppenc to mpcenc; the AAC encoders and
'   ttaenc to ffmpeg), so the output is really encoded;
' - where nothing served encodes the format (mac, shortn32, la, mp4als, rkau, takc, ofr), it writes
'   its input to the output unchanged, so the caller's path runs and the "decoder" gives the WAV back.
Module Codecs

    Private ReadOnly Direct As String() = {"lame", "flac", "oggenc", "wavpack", "twolame", "speexenc", "ffmpeg"}
    Private ReadOnly ViaFfmpeg As String() = {"faac", "aacenc32", "neroaacenc", "enc_aacplus", "ttaenc"}

    Function Main(ByVal args As String()) As Integer
        Dim name As String = Reflection.Assembly.GetEntryAssembly().Location.Split("\"c, "/"c).Last()
        name = LCase(Path.GetFileNameWithoutExtension(name))
        ' Debian's wavpack takes a second file name as one more input: the output has to follow -o.
        If name = "wavpack" AndAlso Not args.Contains("-o") Then args = args.Take(args.Length - 1).Concat({"-y", "-o", args.Last()}).ToArray()
        ' The program's ffmpeg read a bare -ab value as kbit/s (Debian's reads bit/s): "-ab 384" is 384k.
        If name = "ffmpeg" Then args = args.Select(Function(a, i) If(i > 0 AndAlso args(i - 1) = "-ab" AndAlso IsNumeric(a), a & "k", a)).ToArray()
        If Direct.Contains(name) Then Return Run("/usr/bin/" & name, args)
        Dim input As String = args.FirstOrDefault(Function(a) File.Exists(a))
        Dim output As String = OutputOf(args, input)
        If input Is Nothing OrElse output Is Nothing Then
            Console.Error.WriteLine(name & ": no input or output file given")
            Return 1
        End If
        If name = "mppenc" Then
            Return Run("/usr/bin/mpcenc", {"--overwrite"}.Concat(args.Where(Function(a) a <> "--xlevel")).ToArray())
        End If
        If ViaFfmpeg.Contains(name) Then
            Return Run("/usr/bin/ffmpeg", {"-y", "-loglevel", "error", "-i", input, "-c:a", If(name = "ttaenc", "tta", "aac"), output})
        End If
        File.Copy(input, output, True)
        Return 0
    End Function

    ' The output follows -o, --output or -of; else it is the first plain argument after the input.
    Private Function OutputOf(ByVal args As String(), ByVal input As String) As String
        For i As Integer = 0 To args.Length - 2
            If args(i) = "-o" OrElse args(i) = "--output" OrElse args(i) = "-of" Then Return args(i + 1)
        Next
        Dim at As Integer = Array.IndexOf(args, input)
        If at < 0 Then Return Nothing
        Return args.Skip(at + 1).FirstOrDefault(Function(a) Not a.StartsWith("-") AndAlso a <> "")
    End Function

    Private Function Run(ByVal program As String, ByVal args As String()) As Integer
        Dim psi As New ProcessStartInfo(program, String.Join(" ", args.Where(Function(a) a <> "").Select(Function(a) """" & a.Replace("\"c, "/"c).Replace("""", "\""") & """")))
        psi.UseShellExecute = False
        Using p As Process = Process.Start(psi)
            p.WaitForExit()
            Return p.ExitCode
        End Using
    End Function

End Module
