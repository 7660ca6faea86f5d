' Stand-in for a freedb (CDDB) server: answers the cddb.cgi commands "cddb query" and "cddb read" over
' HTTP on 127.0.0.1 from xmcd files kept as <folder>/<category>/<discid>.
' Start: mono CDDBServer.exe <port> [folder]
Public Module CDDBServer

    Sub Main(ByVal args As String())
        Start(CInt(args(0)), If(args.Length > 1, args(1), "."))
        Console.WriteLine("CDDB server on http://127.0.0.1:" & args(0) & "/~cddb/cddb.cgi")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    ' Serves on a background thread until the returned listener is stopped.
    Public Function Start(ByVal port As Integer, ByVal folder As String) As HttpListener
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        Dim worker As New Threading.Thread(Sub() Serve(listener, folder))
        worker.IsBackground = True
        worker.Start()
        Return listener
    End Function

    Private Sub Serve(ByVal listener As HttpListener, ByVal folder As String)
        Try
            Do
                Dim context = listener.GetContext()
                Dim bytes = Text.Encoding.UTF8.GetBytes(Answer(context.Request.QueryString("cmd"), context.Request.QueryString("hello"), folder))
                context.Response.ContentType = "text/plain; charset=UTF-8"
                context.Response.OutputStream.Write(bytes, 0, bytes.Length)
                context.Response.Close()
            Loop
        Catch ex As Exception When Not listener.IsListening
        End Try
    End Sub

    Public Function Answer(ByVal cmd As String, ByVal hello As String, ByVal folder As String) As String
        Dim words = If(cmd, "").Split(" "c)
        If If(hello, "").Split(" "c).Length < 4 Then Return "409 No handshake" & vbCrLf
        If words.Length > 3 AndAlso words(0) = "cddb" AndAlso words(1) = "query" Then
            ' Only the disc ID is matched, as a file name in any category folder; the track count
            ' and offsets a freedb query carries are ignored, so the inexact-match answer 211 is
            ' never given.
            Dim found = Directory.GetFiles(folder, words(2), SearchOption.AllDirectories)
            Dim matches = found.Select(Function(f) Path.GetFileName(Path.GetDirectoryName(f)) & " " & words(2) & " " & _
                File.ReadAllLines(f).First(Function(l) l.StartsWith("DTITLE=")).Substring(7)).ToArray()
            If matches.Length = 0 Then Return "202 No match for disc ID " & words(2) & "." & vbCrLf
            If matches.Length = 1 Then Return "200 " & matches(0) & vbCrLf
            Return "210 Found exact matches, list follows (until terminating `.')" & vbCrLf & String.Join(vbCrLf, matches) & vbCrLf & "." & vbCrLf
        ElseIf words.Length > 3 AndAlso words(0) = "cddb" AndAlso words(1) = "read" Then
            Dim entry = Path.Combine(folder, words(2), words(3))
            If Not File.Exists(entry) Then Return "401 " & words(2) & " " & words(3) & " No such CD entry in database." & vbCrLf
            Return "210 " & words(2) & " " & words(3) & " CD database entry follows (until terminating `.')" & vbCrLf & _
                File.ReadAllText(entry).TrimEnd() & vbCrLf & "." & vbCrLf
        End If
        Return "500 Unrecognized command." & vbCrLf
    End Function

End Module
