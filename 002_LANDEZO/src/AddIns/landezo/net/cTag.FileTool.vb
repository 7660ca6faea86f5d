' Reads and writes the artist, album, title, track, year, comment and genre of an audio file
' through TagLib, plus its embedded cover art. The public sTag field is the shared buffer between
' the two text methods: readTag fills it from a file, the caller may edit it, and saveTag writes
' it back. saveTag therefore sends whatever sTag held last, including empty strings left by a
' prior read. saveTag picks its route by the lower-cased extension, handing a few formats to an
' external tag.exe and the rest to TagLib. Pictures travel separately, as SongPic lists, through
' GetAllImages and SaveAllImages.
Imports System.Drawing.Imaging
Imports System.IO
Imports TagLib
Imports TagLib.Id3v2
Imports TagLib.NonContainer

Namespace AddIns.landezo.net

    ''' <summary>
    ''' Save and read audio tags with taglib-sharp
    ''' </summary>
    Public Class cTag
        ''' <summary>
        ''' Filled by readTag and read by saveTag. Every field is a string, so Track and Year are
        ''' converted implicitly to and from the numeric TagLib properties.
        ''' </summary>
        Public sTag As mTag
        Public allImages As List(Of SongPic)

        ''' <summary>
        ''' One picture for GetAllImages and SaveAllImages: the image itself and the role it is
        ''' stored under in the tag.
        ''' </summary>
        Public Structure SongPic
            Dim i As System.Drawing.Image
            Dim type As PictureType
        End Structure

        Public Structure mTag
            Dim Artist As String
            Dim Album As String
            Dim Title As String
            Dim Year As String
            Dim Track As String
            Dim Comment As String
            Dim Genre As String
        End Structure

        ''' <summary>
        ''' Fills sTag from strFileName and returns True on success. If TagLib cannot open the file
        ''' or any read throws, it returns False, and sTag keeps whatever fields were already
        ''' written before the failure.
        ''' </summary>
        Public Function readTag(ByVal strFileName As String) As Boolean
            Dim FInfo As New FileInfo(strFileName)
            Dim strFileEXTSM As String = LCase(FInfo.Extension)
            Dim oTagLib As TagLib.File
            Dim TagCreated As Boolean
            Dim cerror As Exception
            Dim strAlbum As String
            Dim strArtist As String
            Dim strComment As String
            Dim strGenre As String
            Dim strTitle As String
            Dim strTrack As String
            Dim strYear As String

            Try

                ' TagLib chooses the file class from the file name's extension, so an unsupported
                ' or missing file throws here and every sTag field stays as it was.
                oTagLib = TagLib.File.Create(strFileName)

                strAlbum = oTagLib.Tag.Album
                If Not String.IsNullOrEmpty(strAlbum) Then
                    sTag.Album = strAlbum
                Else
                    sTag.Album = ""
                End If

                ' Only the first performer is kept and any further performers in the tag are
                ' dropped; the same holds for genres below.
                strArtist = oTagLib.Tag.FirstPerformer
                If Not String.IsNullOrEmpty(strArtist) Then
                    sTag.Artist = strArtist
                Else
                    sTag.Artist = ""
                End If

                strComment = oTagLib.Tag.Comment
                If Not String.IsNullOrEmpty(strComment) Then
                    sTag.Comment = strComment
                Else
                    sTag.Comment = ""
                End If

                strTitle = oTagLib.Tag.Title
                If Not String.IsNullOrEmpty(strTitle) Then
                    sTag.Title = strTitle
                Else
                    sTag.Title = ""
                End If

                ' Track is numeric in TagLib and becomes its decimal text, so a file with no track
                ' number yields "0", not an empty string; Year behaves the same way.
                strTrack = oTagLib.Tag.Track
                If Not String.IsNullOrEmpty(strTrack) Then
                    sTag.Track = strTrack
                Else
                    sTag.Track = ""
                End If

                strYear = oTagLib.Tag.Year
                If Not String.IsNullOrEmpty(strYear) Then
                    sTag.Year = strYear
                Else
                    sTag.Year = ""
                End If

                strGenre = oTagLib.Tag.FirstGenre
                If Not String.IsNullOrEmpty(strGenre) Then
                    sTag.Genre = strGenre
                Else
                    sTag.Genre = ""
                End If

                TagCreated = True

            Catch ex As Exception
                cerror = ex
                TagCreated = False
            End Try

            Return TagCreated
        End Function

        ''' <summary>
        ''' Escapes a value as one double-quoted Windows command-line argument. Backslashes pass
        ''' through as plain text unless they precede a quote; in that case they are doubled and one
        ''' more is added to escape the quote. For example, a\"b becomes a\\\"b. Nothing gives an
        ''' empty string.
        ''' </summary>
        Private Function QuoteArg(ByVal value As String) As String
            If value Is Nothing Then Return ""
            Dim sb As New System.Text.StringBuilder()
            Dim backslashes As Integer = 0
            For Each c As Char In value
                If c = "\"c Then
                    backslashes += 1
                ElseIf c = """"c Then
                    sb.Append("\"c, backslashes * 2 + 1)
                    sb.Append(c)
                    backslashes = 0
                Else
                    sb.Append("\"c, backslashes)
                    sb.Append(c)
                    backslashes = 0
                End If
            Next
            ' Trailing backslashes are doubled because the caller appends a closing quote right
            ' after, so C:\dir\ becomes C:\dir\\ and the closing quote is not read as escaped.
            sb.Append("\"c, backslashes * 2)
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' Writes sTag into strFileName and returns True when the write path finishes without an
        ''' exception. The lower-cased extension chooses among three routes: AC3 returns False
        ''' without touching the file, four formats go to the external tool, and everything else
        ''' goes through TagLib.
        ''' </summary>
        Public Function saveTag(ByVal strFileName As String) As Boolean
            Dim FInfo As New FileInfo(strFileName)
            Dim strFileEXTSM As String = LCase(FInfo.Extension)

            Select Case strFileEXTSM
                Case ".ac3"
                    'Tagging AC3 fails even with command line tools and even though FLAC supports AC3 stream
                    saveTag = False
                Case ".ofr", ".spx", ".tta", ".tak"
                    Dim strCommand As String
                    Dim strArgs As String
                    ' tag.exe is looked up in a Tools folder under the application directory.
                    strCommand = Path.Combine(My.Application.Info.DirectoryPath, "Tools", "tag.exe") & " "
                    strArgs = ""

                    strArgs = strArgs & " --artist """ & QuoteArg(sTag.Artist) & """ "
                    strArgs = strArgs & " --album """ & QuoteArg(sTag.Album) & """ "
                    strArgs = strArgs & " --title """ & QuoteArg(sTag.Title) & """ "
                    strArgs = strArgs & " --track """ & QuoteArg(sTag.Track) & """ "
                    strArgs = strArgs & " --year """ & QuoteArg(sTag.Year) & """ "
                    strArgs = strArgs & " --comment """ & QuoteArg(sTag.Comment) & """ "
                    strArgs = strArgs & " --genre """ & QuoteArg(sTag.Genre) & """ "
                    strCommand = strCommand & strArgs & """" & QuoteArg(strFileName) & """"
                    ' Wait True with a timeout of -1 blocks until the tool exits. True is returned
                    ' once Shell returns, and the tool's exit code is not read.
                    Shell(strCommand, AppWinStyle.Hide, True, -1)
                    saveTag = True
                Case Else
                    Dim oTagLib As TagLib.File
                    Dim oTagLibAPE As TagLib.Ape.File
                    Dim oTagLibFLAC As TagLib.Flac.File
                    Dim oTagLibWV As TagLib.WavPack.File
                    Dim oTagLibMPC As TagLib.MusePack.File
                    Dim oTagLibAAC As TagLib.Aac.File
                    Dim oTagLibMP4 As TagLib.Mpeg4.File
                    Dim oTagLibWMA As TagLib.Asf.File
                    Dim oTagLibOGG As TagLib.Ogg.File
                    Dim oTagLibWAV As TagLib.Riff.File
                    Dim cerror As Exception
                    Try
                        ' Each branch assigns the TagLib.File returned by Create to a variable of
                        ' the format's own class, which is an implicit narrowing conversion. If
                        ' TagLib returns a different class for the file, the conversion throws and
                        ' the outer Catch returns False. All branches write the same seven fields.
                        Select Case strFileEXTSM
                            Case ".mp3", ".mp2", ".mp1", ".mpeg"
                                oTagLib = TagLib.File.Create(strFileName)
                                oTagLib.Tag.Album = sTag.Album
                                ' Performers and Genres are replaced by one-element arrays, so any
                                ' extra performers or genres already in the file are removed on
                                ' save.
                                oTagLib.Tag.Performers = {sTag.Artist}
                                oTagLib.Tag.Comment = sTag.Comment
                                oTagLib.Tag.Genres = {sTag.Genre}
                                ' Track and Year take the string from sTag and convert it to a
                                ' number, so they must hold digits. An empty or non-numeric value
                                ' throws here, and the method returns False before Save runs.
                                oTagLib.Tag.Track = sTag.Track
                                oTagLib.Tag.Title = sTag.Title
                                oTagLib.Tag.Year = sTag.Year
                                oTagLib.Save()
                            Case ".ape"
                                oTagLibAPE = TagLib.File.Create(strFileName)
                                oTagLibAPE.Tag.Album = sTag.Album
                                oTagLibAPE.Tag.Performers = {sTag.Artist}
                                oTagLibAPE.Tag.Comment = sTag.Comment
                                oTagLibAPE.Tag.Genres = {sTag.Genre}
                                oTagLibAPE.Tag.Track = sTag.Track
                                oTagLibAPE.Tag.Title = sTag.Title
                                oTagLibAPE.Tag.Year = sTag.Year
                                oTagLibAPE.Save()
                            Case ".flac"
                                oTagLibFLAC = TagLib.File.Create(strFileName)
                                oTagLibFLAC.Tag.Album = sTag.Album
                                oTagLibFLAC.Tag.Performers = {sTag.Artist}
                                oTagLibFLAC.Tag.Comment = sTag.Comment
                                oTagLibFLAC.Tag.Genres = {sTag.Genre}
                                oTagLibFLAC.Tag.Track = sTag.Track
                                oTagLibFLAC.Tag.Title = sTag.Title
                                oTagLibFLAC.Tag.Year = sTag.Year
                                oTagLibFLAC.Save()
                            Case ".wv"
                                oTagLibWV = TagLib.File.Create(strFileName)
                                oTagLibWV.Tag.Album = sTag.Album
                                oTagLibWV.Tag.Performers = {sTag.Artist}
                                oTagLibWV.Tag.Comment = sTag.Comment
                                oTagLibWV.Tag.Genres = {sTag.Genre}
                                oTagLibWV.Tag.Track = sTag.Track
                                oTagLibWV.Tag.Title = sTag.Title
                                oTagLibWV.Tag.Year = sTag.Year
                                oTagLibWV.Save()
                            Case ".mpc" 'MPPLus
                                oTagLibMPC = TagLib.File.Create(strFileName)
                                oTagLibMPC.Tag.Album = sTag.Album
                                oTagLibMPC.Tag.Performers = {sTag.Artist}
                                oTagLibMPC.Tag.Comment = sTag.Comment
                                oTagLibMPC.Tag.Genres = {sTag.Genre}
                                oTagLibMPC.Tag.Track = sTag.Track
                                oTagLibMPC.Tag.Title = sTag.Title
                                oTagLibMPC.Tag.Year = sTag.Year
                                oTagLibMPC.Save()
                            Case ".aac"
                                ' AAC and MP4 containers are opened with ReadStyle.Average instead
                                ' of the default read style.
                                oTagLibAAC = TagLib.File.Create(strFileName, TagLib.ReadStyle.Average)
                                oTagLibAAC.Tag.Album = sTag.Album
                                oTagLibAAC.Tag.Performers = {sTag.Artist}
                                oTagLibAAC.Tag.Comment = sTag.Comment
                                oTagLibAAC.Tag.Genres = {sTag.Genre}
                                oTagLibAAC.Tag.Track = sTag.Track
                                oTagLibAAC.Tag.Title = sTag.Title
                                oTagLibAAC.Tag.Year = sTag.Year
                                oTagLibAAC.Save()
                            Case ".mp4", ".m4a", ".m4b"
                                oTagLibMP4 = TagLib.File.Create(strFileName, TagLib.ReadStyle.Average)
                                oTagLibMP4.Tag.Album = sTag.Album
                                oTagLibMP4.Tag.Performers = {sTag.Artist}
                                oTagLibMP4.Tag.Comment = sTag.Comment
                                oTagLibMP4.Tag.Genres = {sTag.Genre}
                                oTagLibMP4.Tag.Track = sTag.Track
                                oTagLibMP4.Tag.Title = sTag.Title
                                oTagLibMP4.Tag.Year = sTag.Year
                                oTagLibMP4.Save()
                            Case ".wma"
                                oTagLibWMA = TagLib.File.Create(strFileName)
                                oTagLibWMA.Tag.Album = sTag.Album
                                oTagLibWMA.Tag.Performers = {sTag.Artist}
                                oTagLibWMA.Tag.Comment = sTag.Comment
                                oTagLibWMA.Tag.Genres = {sTag.Genre}
                                oTagLibWMA.Tag.Track = sTag.Track
                                oTagLibWMA.Tag.Title = sTag.Title
                                oTagLibWMA.Tag.Year = sTag.Year
                                oTagLibWMA.Save()
                            Case ".ogg"
                                oTagLibOGG = TagLib.File.Create(strFileName)
                                oTagLibOGG.Tag.Album = sTag.Album
                                oTagLibOGG.Tag.Performers = {sTag.Artist}
                                oTagLibOGG.Tag.Comment = sTag.Comment
                                oTagLibOGG.Tag.Genres = {sTag.Genre}
                                oTagLibOGG.Tag.Track = sTag.Track
                                oTagLibOGG.Tag.Title = sTag.Title
                                oTagLibOGG.Tag.Year = sTag.Year
                                oTagLibOGG.Save()
                            Case ".wav"
                                oTagLibWAV = TagLib.File.Create(strFileName)
                                oTagLibWAV.Tag.Album = sTag.Album
                                oTagLibWAV.Tag.Performers = {sTag.Artist}
                                oTagLibWAV.Tag.Comment = sTag.Comment
                                oTagLibWAV.Tag.Genres = {sTag.Genre}
                                oTagLibWAV.Tag.Track = sTag.Track
                                oTagLibWAV.Tag.Title = sTag.Title
                                oTagLibWAV.Tag.Year = sTag.Year
                                oTagLibWAV.Save()

                            Case Else
                                Try
                                    oTagLib = TagLib.File.Create(strFileName)

                                    oTagLib.Tag.Album = sTag.Album
                                    oTagLib.Tag.Performers = {sTag.Artist}
                                    oTagLib.Tag.Comment = sTag.Comment
                                    oTagLib.Tag.Genres = {sTag.Genre}
                                    oTagLib.Tag.Track = sTag.Track
                                    oTagLib.Tag.Title = sTag.Title
                                    oTagLib.Tag.Year = sTag.Year
                                    oTagLib.Save()
                                Catch tlex As Exception
                                    ' Errors for unlisted extensions are caught here and passed on
                                    ' to the outer handler, so the method returns False.
                                    cerror = tlex
                                    ' Rethrowing keeps the original stack trace and hands the
                                    ' error to the outer Catch, which sets the False result.
                                    Throw
                                End Try
                        End Select

                        saveTag = True
                    Catch ex As Exception
                        cerror = ex
                        saveTag = False
                    End Try
            End Select

        End Function

        ''' <summary>
        ''' Returns at most one picture: the first embedded one, scaled to a 195 by 195 thumbnail
        ''' and labelled FrontCover whatever its stored type. An unreadable file, a tag with no
        ''' pictures or undecodable image data all give an empty list.
        ''' </summary>
        Function GetAllImages(ByVal strFile As String) As List(Of SongPic)
            Dim iAll As New List(Of SongPic)
            Dim iP As SongPic

            Try

                Dim oTagLib = TagLib.File.Create(strFile)
                If oTagLib.Tag.Pictures.Length < 1 Then
                    Return iAll
                End If
                Dim bin As Byte() = (oTagLib.Tag.Pictures(0).Data.Data)
                Dim i As System.Drawing.Image
                ' The full-size image is disposed once the thumbnail is made; the thumbnail is a
                ' separate image that outlives this block.
                Using full = System.Drawing.Image.FromStream(New MemoryStream(bin))
                    i = full.GetThumbnailImage(195, 195, Nothing, Nothing)
                End Using
                iP = New SongPic
                iP.i = i
                iP.type = TagLib.PictureType.FrontCover
                iAll.Add(iP)
                Return iAll

            Catch ex As Exception

                Return iAll
            End Try
        End Function

        ''' <summary>
        ''' Embeds the given images into strFile as JPEG and returns True. Exceptions are not caught
        ''' and reach the caller. An empty list leaves the pictures as they were and only saves the
        ''' file.
        ''' </summary>
        Function SaveAllImages(ByVal strFile As String, ByVal _Images As List(Of SongPic)) As Boolean

            Dim oTagLib = TagLib.File.Create(strFile)
            For Each sI As SongPic In _Images
                Dim ms As New MemoryStream()
                sI.i.Save(ms, ImageFormat.Jpeg)
                Dim pic = New AttachedPictureFrame(New TagLib.Picture(New TagLib.ByteVector(ms.ToArray())))
                pic.MimeType = "image/jpeg"
                pic.Type = sI.type
                Dim _image As IPicture() = {pic}
                ' The picture list is replaced by a one-element array on every pass and the file
                ' is saved each time, so after the loop only the last image in _Images remains.
                ' With three images, the file is written three times and ends up holding the
                ' third.
                oTagLib.Tag.Pictures = _image
                ' Save the updated file tag
                oTagLib.Save()
            Next

            ' One more save after the loop; with an empty list this is the only write.
            oTagLib.Save()
            Return True
        End Function
    End Class
End Namespace
