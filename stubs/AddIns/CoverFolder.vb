' Stand-in cover-art add-in: the cover service is a local folder of images (Covers\ beside the
' program), named "Artist - Album.jpg" (or .png); the album name alone matches too.
Namespace StockAddIns
    Public Class CoverFolder
        Implements ICoverArt

        Public Function GetProvider() As String Implements ICoverArt.GetProvider
            Return "Local cover folder"
        End Function

        Public Function GetAlbumArt(ByVal info As ICoverArt.AlbumInfo) As ICoverArt.AlbumInfo Implements ICoverArt.GetAlbumArt
            Dim dir = Path.Combine(Here(), "Covers")
            If Not Directory.Exists(dir) Then Return info
            For Each f In Directory.GetFiles(dir)
                Dim n = Path.GetFileNameWithoutExtension(f)
                If String.Equals(n, info.Artist & " - " & info.Album, StringComparison.OrdinalIgnoreCase) OrElse
                   String.Equals(n, info.Album, StringComparison.OrdinalIgnoreCase) Then
                    Using im = Image.FromFile(f)
                        info.img = New Bitmap(im)
                    End Using
                    Exit For
                End If
            Next
            Return info
        End Function
    End Class
End Namespace
