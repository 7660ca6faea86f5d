' Stand-in for the command-line tagger Tools\tag.exe that the transcoder runs for .ofr, .spx, .tta
' and .tak files: tag.exe --artist A --album B --title C --track N --year Y --comment X --genre G file
' It writes the fields through TagLibSharp where TagLibSharp knows the format, and else appends an
' APEv2 tag (rendered by TagLibSharp) to the end of the file, as APE-tagging tools do.
Module TagTool

    Function Main(ByVal args As String()) As Integer
        If args.Length = 0 Then Return 1
        Dim fileName As String = args(args.Length - 1)
        Dim fields As New Dictionary(Of String, String)
        For i As Integer = 0 To args.Length - 3 Step 2
            fields(args(i).TrimStart("-"c).ToLower()) = args(i + 1)
        Next
        Try
            Using f As TagLib.File = TagLib.File.Create(fileName)
                Fill(f.Tag, fields)
                f.Save()
            End Using
        Catch ex As TagLib.UnsupportedFormatException
            Dim ape As New TagLib.Ape.Tag()
            Fill(ape, fields)
            Using s As New FileStream(fileName, FileMode.Append)
                Dim data As Byte() = ape.Render().Data
                s.Write(data, 0, data.Length)
            End Using
        End Try
        Return 0
    End Function

    Private Sub Fill(ByVal t As TagLib.Tag, ByVal fields As Dictionary(Of String, String))
        Dim v As String = Nothing
        If fields.TryGetValue("artist", v) Then t.Performers = {v}
        If fields.TryGetValue("album", v) Then t.Album = v
        If fields.TryGetValue("title", v) Then t.Title = v
        If fields.TryGetValue("track", v) Then t.Track = CUInt(Val(v))
        If fields.TryGetValue("year", v) Then t.Year = CUInt(Val(v))
        If fields.TryGetValue("comment", v) Then t.Comment = v
        If fields.TryGetValue("genre", v) Then t.Genres = {v}
    End Sub

End Module
