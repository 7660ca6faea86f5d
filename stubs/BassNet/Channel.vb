' Stand-in for Bass.Net: one stream's state. A file stream holds the file's 16-bit PCM (a 16-bit PCM WAV
' is read directly, anything else is decoded by running ffmpeg); a URL stream reads an HTTP/ICY stream.
Imports System.Net.Sockets

Namespace Un4seen.Bass

    Friend Class Channel
        Public Handle As Integer
        Public Flags As Integer
        Public Pcm As Byte()
        Public Freq As Integer = 44100
        Public Chans As Integer = 2
        ''' <summary>
        ''' Stays 16 when ffmpeg did the decoding, but a WAV that ReadWav turns away for not being
        ''' 16-bit still leaves its own bit depth here before ffmpeg takes over.
        ''' </summary>
        Public OrigRes As Integer = 16
        Public Kind As String
        Public FilePath As String
        Public FileSize As Long
        Public State As BASSActive = BASSActive.BASS_ACTIVE_STOPPED
        Public Freed As Boolean
        Public Syncs As New List(Of KeyValuePair(Of SYNCPROC, Integer))
        Public Eq As Dictionary(Of Integer, AddOn.Fx.BASS_FX_DSPPEAKEQ)
        Public Encoder As Process
        ' URL streams
        Public Icy As List(Of String)
        Public Meta As String
        Public Downloaded As Long
        Public Ended As Boolean
        Private Tcp As TcpClient
        Private BasePos As Long
        Private ReadOnly Clock As New Stopwatch

        Public ReadOnly Property IsDecode As Boolean
            Get
                Return (Flags And BASSStream.BASS_STREAM_DECODE) <> 0
            End Get
        End Property

        Public ReadOnly Property AutoFree As Boolean
            Get
                Return (Flags And BASSStream.BASS_STREAM_AUTOFREE) <> 0
            End Get
        End Property

        Public ReadOnly Property BlockAlign As Integer
            Get
                Return Chans * 2
            End Get
        End Property

        Public ReadOnly Property BytesPerSec As Long
            Get
                Return CLng(Freq) * BlockAlign
            End Get
        End Property

        Public ReadOnly Property Length As Long
            Get
                Return If(Pcm Is Nothing, 0, Pcm.Length)
            End Get
        End Property

        ' The position: set directly, or moved on by the clock while playing.
        Public Property Pos As Long
            Get
                If State <> BASSActive.BASS_ACTIVE_PLAYING Then Return BasePos
                ' While playing, the position comes from elapsed wall-clock time times the byte
                ' rate, not from data that has been decoded as in BASS; at 44100 Hz stereo that is
                ' 176400 bytes a second, rounded down to a 4-byte frame.
                Dim p = BasePos + CLng(Clock.Elapsed.TotalSeconds * BytesPerSec)
                Return Math.Min(p - p Mod BlockAlign, Length)
            End Get
            Set(ByVal value As Long)
                BasePos = value
                Clock.Restart()
            End Set
        End Property

        Public Sub Start()
            Pos = Pos
            State = BASSActive.BASS_ACTIVE_PLAYING
        End Sub

        Public Sub Halt(ByVal newState As BASSActive)
            BasePos = Pos
            State = newState
        End Sub

        ' A played stream ends at its length (a URL stream when its connection ends); AUTOFREE frees it then.
        Public Sub Update()
            If State <> BASSActive.BASS_ACTIVE_PLAYING Then Return
            If If(Pcm Is Nothing, Ended, Pos >= Length) Then
                Halt(BASSActive.BASS_ACTIVE_STOPPED)
                If AutoFree Then Free()
            End If
        End Sub

        Public Sub Free()
            Freed = True
            State = BASSActive.BASS_ACTIVE_STOPPED
            If Tcp IsNot Nothing Then Tcp.Close()
            If Encoder IsNot Nothing Then AddOn.Enc.BassEnc.BASS_Encode_Stop(Handle)
            SyncLock Bass.Channels
                Bass.Channels.Remove(Handle)
            End SyncLock
        End Sub

        Public Function FilePosition(ByVal mode As BASSStreamFilePosition) As Long
            If Pcm IsNot Nothing Then
                ' For a file stream the current file position is the PCM position scaled to the
                ' file size (halfway through the PCM gives FileSize / 2), where BASS reports how
                ' far its decoder has read the file.
                If mode = BASSStreamFilePosition.BASS_FILEPOS_CURRENT Then Return If(Length = 0, 0, Pos * FileSize \ Length)
                Return FileSize
            End If
            ' A URL stream: the buffer is 5 seconds at the station's bit rate, what was downloaded, and
            ' what the playing clock has used of it.
            Dim rate = 128 * 125
            SyncLock Me
                For Each h In Icy
                    If LCase(h).StartsWith("icy-br:") Then Integer.TryParse(h.Substring(7).Trim(), rate) : rate *= 125
                Next
                Select Case mode
                    Case BASSStreamFilePosition.BASS_FILEPOS_DOWNLOAD : Return Downloaded
                    Case BASSStreamFilePosition.BASS_FILEPOS_CURRENT
                        Return If(State = BASSActive.BASS_ACTIVE_PLAYING, Math.Min(Downloaded, CLng(Clock.Elapsed.TotalSeconds * rate)), 0)
                    Case Else
                        If Ended Then Return If(Downloaded = 0, -1, Downloaded)
                        Return rate * 5
                End Select
            End SyncLock
        End Function

        Public Shared Function FromFile(ByVal file As String, ByVal flags As Integer) As Channel
            ' The whole file is decoded into memory when the stream is created, whereas BASS
            ' decodes from the file as the stream is played or read.
            Dim c As New Channel With {.Flags = flags, .FilePath = file, .FileSize = New FileInfo(file).Length, .Kind = UCase(Path.GetExtension(file).TrimStart("."c))}
            Try
                Using s = IO.File.OpenRead(file)
                    If ReadWav(s, c, False) Then Return c
                End Using
            Catch ex As EndOfStreamException
            End Try
            ' Anything but a 16-bit PCM WAV goes to an ffmpeg process looked up on PATH, so any
            ' format ffmpeg reads opens here, where BASS on its own opens only WAV, AIFF, MP3,
            ' MP2, MP1 and OGG; without ffmpeg the stream fails to open.
            Try
                Dim p = Process.Start(New ProcessStartInfo("ffmpeg", "-nostdin -v quiet -i """ & file.Replace("\"c, "/"c) & """ -vn -acodec pcm_s16le -f wav -") With
                                      {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim ok = ReadWav(p.StandardOutput.BaseStream, c, True)
                p.WaitForExit()
                If ok AndAlso p.ExitCode = 0 AndAlso c.Length > 0 Then Return c
            Catch ex As ComponentModel.Win32Exception
            End Try
            Return Nothing
        End Function

        ' Reads a RIFF WAV of 16-bit PCM into c; False for anything else. A data size of 0 or past the end
        ' (as a pipe gives) means the rest of the stream.
        Private Shared Function ReadWav(ByVal s As Stream, ByVal c As Channel, ByVal decoded As Boolean) As Boolean
            Dim r As New BinaryReader(s)
            If Text.Encoding.ASCII.GetString(r.ReadBytes(4)) <> "RIFF" Then Return False
            r.ReadInt32()
            If Text.Encoding.ASCII.GetString(r.ReadBytes(4)) <> "WAVE" Then Return False
            Dim format = 0, bits = 0
            Do
                Dim id = Text.Encoding.ASCII.GetString(r.ReadBytes(4))
                If id.Length < 4 Then Return False
                Dim size = r.ReadUInt32()
                If id = "fmt " Then
                    Dim fmt = r.ReadBytes(CInt(size + (size And 1UI)))
                    format = BitConverter.ToUInt16(fmt, 0)
                    c.Chans = BitConverter.ToUInt16(fmt, 2)
                    c.Freq = BitConverter.ToInt32(fmt, 4)
                    bits = BitConverter.ToUInt16(fmt, 14)
                    If format = &HFFFE AndAlso size >= 26 Then format = BitConverter.ToUInt16(fmt, 24)
                    If Not decoded Then c.OrigRes = bits
                ElseIf id = "data" Then
                    ' 8-bit, 24-bit and float WAV data are refused here and so go through ffmpeg
                    ' as 16-bit PCM, where BASS reads those WAV formats itself.
                    If format <> 1 OrElse bits <> 16 OrElse c.Chans = 0 Then Return False
                    Dim m As New MemoryStream
                    If size = 0 OrElse size = UInteger.MaxValue OrElse (s.CanSeek AndAlso size > s.Length - s.Position) Then
                        s.CopyTo(m)
                    Else
                        m.Write(r.ReadBytes(CInt(size)), 0, CInt(size))
                    End If
                    c.Pcm = m.ToArray()
                    If c.Pcm.Length Mod c.BlockAlign <> 0 Then ReDim Preserve c.Pcm(c.Pcm.Length - c.Pcm.Length Mod c.BlockAlign - 1)
                    Return True
                Else
                    r.ReadBytes(CInt(size + (size And 1UI)))
                End If
            Loop
        End Function

        ' Connects, asks for ICY metadata and reads the headers; a thread then reads the stream.
        Public Shared Function FromUrl(ByVal url As String, ByVal flags As Integer, ByVal proc As DOWNLOADPROC, ByVal user As Integer) As Channel
            Dim c As New Channel With {.Flags = flags, .Kind = "URL", .Icy = New List(Of String)}
            Dim metaint = 0
            Try
                Dim u As New Uri(url)
                c.Tcp = New TcpClient(u.Host, u.Port)
                Dim s = c.Tcp.GetStream()
                Dim request = Text.Encoding.ASCII.GetBytes("GET " & u.PathAndQuery & " HTTP/1.0" & vbCrLf & "Host: " & u.Authority & vbCrLf &
                                                           "Icy-MetaData: 1" & vbCrLf & vbCrLf)
                s.Write(request, 0, request.Length)
                Dim status = ReadLine(s)
                If Not status.Contains(" 200") Then c.Tcp.Close() : Return Nothing
                Do
                    Dim h = ReadLine(s)
                    If h = "" Then Exit Do
                    c.Icy.Add(h)
                    If LCase(h).StartsWith("icy-metaint:") Then metaint = CInt(h.Substring(12).Trim())
                Loop
            Catch ex As Exception When TypeOf ex Is SocketException OrElse TypeOf ex Is IOException OrElse TypeOf ex Is UriFormatException
                If c.Tcp IsNot Nothing Then c.Tcp.Close()
                Return Nothing
            End Try
            Dim t As New Threading.Thread(Sub() c.ReadStream(metaint, proc, user)) With {.IsBackground = True}
            t.Start()
            Return c
        End Function

        Private Shared Function ReadLine(ByVal s As Stream) As String
            Dim line As New Text.StringBuilder
            Do
                Dim b = s.ReadByte()
                If b < 0 Then Throw New IOException("connection closed")
                If b = 10 Then Return line.ToString().TrimEnd(ChrW(13))
                line.Append(ChrW(b))
            Loop
        End Function

        ' Audio bytes go to the DOWNLOADPROC; every metaint bytes a metadata block follows, and a new
        ' title fires the META syncs.
        Private Sub ReadStream(ByVal metaint As Integer, ByVal proc As DOWNLOADPROC, ByVal user As Integer)
            Dim s = Tcp.GetStream()
            Dim buffer(8191) As Byte
            Dim left = metaint
            Try
                Do
                    Dim n = s.Read(buffer, 0, If(metaint > 0, Math.Min(left, buffer.Length), buffer.Length))
                    If n <= 0 Then Exit Do
                    SyncLock Me
                        Downloaded += n
                    End SyncLock
                    If proc IsNot Nothing Then
                        Dim p = Runtime.InteropServices.Marshal.AllocHGlobal(n)
                        Runtime.InteropServices.Marshal.Copy(buffer, 0, p, n)
                        proc(p, n, user)
                        Runtime.InteropServices.Marshal.FreeHGlobal(p)
                    End If
                    left -= n
                    If metaint > 0 AndAlso left = 0 Then
                        left = metaint
                        Dim size = s.ReadByte() * 16
                        Dim block(Math.Max(size, 0) - 1) As Byte
                        Dim got = 0
                        While got < size
                            Dim k = s.Read(block, got, size - got)
                            If k <= 0 Then Exit Do
                            got += k
                        End While
                        Dim title = Text.Encoding.Default.GetString(block).TrimEnd(ChrW(0))
                        If title <> "" AndAlso title <> Meta Then
                            Dim fire As KeyValuePair(Of SYNCPROC, Integer)()
                            SyncLock Me ' the title's syncs are those set before it came
                                Meta = title
                                fire = Syncs.ToArray()
                            End SyncLock
                            Dim address = Utils.Store({title})
                            For i = 0 To fire.Length - 1
                                fire(i).Key.Invoke(i + 1, Handle, address, fire(i).Value)
                            Next
                        End If
                    End If
                Loop
            Catch ex As Exception When TypeOf ex Is IOException OrElse TypeOf ex Is ObjectDisposedException
            End Try
            Ended = True
            If proc IsNot Nothing AndAlso Not Freed Then proc(IntPtr.Zero, 0, user)
        End Sub
    End Class

End Namespace
