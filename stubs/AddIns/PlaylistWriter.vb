' Stand-in post-processing add-in: adds each encoded file to playlist.m3u in its folder.
Namespace StockAddIns
    Public Class PlaylistWriter
        Implements IPostPlugin

        Public ReadOnly Property Name As String Implements IPostPlugin.Name
            Get
                Return "Playlist writer"
            End Get
        End Property

        Public Property strSourceFile As String Implements IPostPlugin.strSourceFile
        Public Property _Album As String Implements IPostPlugin._Album
        Public Property _Artist As String Implements IPostPlugin._Artist
        Public Property _Track As String Implements IPostPlugin._Track
        Public Property _Year As String Implements IPostPlugin._Year
        Public Property _Title As String Implements IPostPlugin._Title

        Public Function GetFormatLong() As String Implements IPostPlugin.GetFormatLong
            Return "Add to playlist (M3U)"
        End Function

        Public Function GetSuffix() As String Implements IPostPlugin.GetSuffix
            Return "m3u"
        End Function

        Public Sub Initialize(ByVal Host As IHost) Implements IPostPlugin.Initialize
        End Sub

        Public Sub ShowConfig() Implements IPostPlugin.ShowConfig
            MsgBox("The playlist writer has no settings.", MsgBoxStyle.Information, Name)
        End Sub

        Public Sub About() Implements IPostPlugin.About
            MsgBox(GetFormatLong() & ": writes playlist.m3u beside the encoded files.", MsgBoxStyle.Information, Name)
        End Sub

        Public Function processFile() As Boolean Implements IPostPlugin.processFile
            Dim m3u = Path.Combine(Path.GetDirectoryName(strSourceFile), "playlist.m3u")
            If Not File.Exists(m3u) Then File.WriteAllText(m3u, "#EXTM3U" & vbLf)
            File.AppendAllText(m3u, "#EXTINF:-1," & _Artist & " - " & _Title & vbLf & Path.GetFileName(strSourceFile) & vbLf)
            Return True
        End Function
    End Class
End Namespace
