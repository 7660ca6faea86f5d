' Stand-in for an internet radio station (none is reachable here): a SHOUTcast-style HTTP server on
' 127.0.0.1 that streams an MP3 file in a loop at its bit rate, with ICY metadata when the client
' asks for it ("Icy-MetaData: 1"): the station name in icy-name, and a StreamTitle that changes every
' few seconds ("<name> - Track 1", "Track 2", ...).
' Start: mono RadioStation.exe [port] [file.mp3] [name]     (port 8000; without a file, ffmpeg makes a
' 10-second tone as the programme)
Module RadioStation

    Private Const MetaInt As Integer = 8192
    Private Const BytesPerSecond As Integer = 16000 ' 128 kbit/s
    Private Const SecondsPerTitle As Integer = 4

    Sub Main(ByVal args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8000)
        Dim file As String = If(args.Length > 1, args(1), Path.Combine(Path.GetTempPath(), "radiostation.mp3"))
        Dim name As String = If(args.Length > 2, args(2), "Local Test Radio")
        If Not IO.File.Exists(file) Then
            Process.Start("ffmpeg", "-loglevel error -y -f lavfi -i sine=frequency=440:duration=10 -ac 2 -ar 44100 -b:a 128k """ & file & """").WaitForExit()
        End If
        Dim programme As Byte() = IO.File.ReadAllBytes(file)
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("radio station '" & name & "' on http://127.0.0.1:" & port & "/")
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Dim t As New Threading.Thread(Sub() Broadcast(client, programme, name))
            t.IsBackground = True
            t.Start()
        Loop
    End Sub

    ' Sends the head, then the programme in a loop, paced to the bit rate, with a metadata block
    ' after every MetaInt bytes when the client asked for metadata. Ends when the client leaves.
    Private Sub Broadcast(ByVal client As TcpClient, ByVal programme As Byte(), ByVal name As String)
        Try
            Using client
                Dim stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                Dim wantsMeta As Boolean = False
                Dim line As String = reader.ReadLine()
                Do While line IsNot Nothing AndAlso line <> ""
                    If line.ToLower().Replace(" ", "") = "icy-metadata:1" Then wantsMeta = True
                    line = reader.ReadLine()
                Loop
                Dim head As String = "ICY 200 OK" & vbCrLf & "icy-name:" & name & vbCrLf & "icy-genre:Test" & vbCrLf & "content-type:audio/mpeg" & vbCrLf & "icy-br:128" & vbCrLf
                If wantsMeta Then head &= "icy-metaint:" & MetaInt & vbCrLf
                Send(stream, Encoding.ASCII.GetBytes(head & vbCrLf))
                Dim started As Date = Now
                Dim sent As Long = 0
                Dim pos As Integer = 0
                Dim lastTitle As String = ""
                Do
                    Dim chunk(MetaInt - 1) As Byte
                    For i As Integer = 0 To MetaInt - 1
                        chunk(i) = programme(pos)
                        pos = (pos + 1) Mod programme.Length
                    Next
                    Send(stream, chunk)
                    sent += MetaInt
                    If wantsMeta Then
                        Dim title As String = name & " - Track " & (1 + CInt(Math.Floor((Now - started).TotalSeconds / SecondsPerTitle)))
                        Send(stream, MetaBlock(If(title = lastTitle, "", "StreamTitle='" & title & "';")))
                        lastTitle = title
                    End If
                    Dim ahead As Double = sent / BytesPerSecond - (Now - started).TotalSeconds
                    If ahead > 0 Then Threading.Thread.Sleep(CInt(ahead * 1000))
                Loop
            End Using
        Catch ex As IOException
        End Try
    End Sub

    ' A metadata block: one length byte (in 16-byte units), then the text padded with zeros.
    Private Function MetaBlock(ByVal text As String) As Byte()
        Dim data As Byte() = Encoding.UTF8.GetBytes(text)
        Dim units As Integer = CInt(Math.Ceiling(data.Length / 16))
        Dim block(units * 16) As Byte
        block(0) = CByte(units)
        Array.Copy(data, 0, block, 1, data.Length)
        Return block
    End Function

    Private Sub Send(ByVal stream As NetworkStream, ByVal data As Byte())
        stream.Write(data, 0, data.Length)
    End Sub

End Module
