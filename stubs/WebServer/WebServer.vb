' Stand-in for the web services the programs call, which are gone: the update server of the
' auto-update and the cover-art search service (the ECS item search of LANDEZO's cover search).
' A small HTTP server on 127.0.0.1 that also answers as a proxy: whatever host a request names, it
' serves the file of the same path from its folder (www/ beside it by default), so the code's URLs
' stay as they are and reach it through http_proxy=http://127.0.0.1:PORT. The path /onca/xml is the
' item search: it lists the pictures in covers/ whose file name holds every search keyword.
' Start: mono WebServer.exe [port] [folder]        (port 8089 by default)
Module WebServer

    Sub Main(ByVal args As String())
        Dim port As Integer = If(args.Length > 0, CInt(args(0)), 8089)
        Dim root As String = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "www"))
        Dim listener As New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Console.WriteLine("update server on 127.0.0.1:" & port & " serving " & root)
        Do
            Using client As TcpClient = listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                Serve(stream, root)
            End Using
        Loop
    End Sub

    ' Reads the request head and answers with the file the URL's path names, or 404.
    Private Sub Serve(ByVal stream As NetworkStream, ByVal root As String)
        Dim reader As New StreamReader(stream, Encoding.ASCII)
        Dim requestLine As String = reader.ReadLine()
        Do While reader.ReadLine() <> ""
        Loop
        If requestLine Is Nothing Then Return
        Dim target As String = requestLine.Split(" "c)(1)
        Dim urlPath As String = If(target.StartsWith("/"), target, New Uri(target).AbsolutePath)
        Dim file As String = Path.Combine(root, Uri.UnescapeDataString(urlPath).TrimStart("/"c).Replace("..", ""))
        Dim body As Byte() = If(IO.File.Exists(file), IO.File.ReadAllBytes(file), Nothing)
        If urlPath = "/onca/xml" Then body = Encoding.UTF8.GetBytes(ItemSearch(New Uri(New Uri("http://127.0.0.1"), target), root))
        Dim status As String = If(body Is Nothing, "404 Not Found", "200 OK")
        If body Is Nothing Then body = Encoding.ASCII.GetBytes("not found")
        Dim head As Byte() = Encoding.ASCII.GetBytes("HTTP/1.0 " & status & vbCrLf & "Content-Length: " & body.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf)
        stream.Write(head, 0, head.Length)
        stream.Write(body, 0, body.Length)
        Console.WriteLine(status & " " & target)
    End Sub

    ' The item search: one Item per picture of covers/ whose name holds all the keywords.
    Private Function ItemSearch(ByVal url As Uri, ByVal root As String) As String
        Dim query As Specialized.NameValueCollection = Web.HttpUtility.ParseQueryString(url.Query)
        Dim words As String() = LCase(query("Keywords") & "").Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
        Dim items As New StringBuilder()
        Dim count As Integer = 0
        Dim folder As String = Path.Combine(root, "covers")
        For Each picture As String In If(Directory.Exists(folder), Directory.GetFiles(folder), New String() {})
            Dim name As String = Path.GetFileNameWithoutExtension(picture)
            If Not words.All(Function(w) LCase(name).Contains(w)) Then Continue For
            count += 1
            items.Append("<Item><ASIN>" & Security.SecurityElement.Escape(name) & "</ASIN><LargeImage><URL>http://" & url.Host & "/covers/" & Uri.EscapeDataString(Path.GetFileName(picture)) & "</URL></LargeImage><ItemAttributes><EAN>" & (4000000000000L + count) & "</EAN></ItemAttributes></Item>")
        Next
        Return "<?xml version=""1.0""?><ItemSearchResponse><Items><TotalResults>" & count & "</TotalResults>" & items.ToString() & "</Items></ItemSearchResponse>"
    End Function

End Module
