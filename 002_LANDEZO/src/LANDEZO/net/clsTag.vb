Imports TagLib

Namespace LANDEZO.net
''' <summary>
''' Reads and writes a file's tags with taglib-sharp: the seven basic fields in idTag, the tag kind
''' in FileTag/FileTagDetail, and the 39 extended ID3v2 fields of the main window's tag page.
''' </summary>
Public Class clsTag

    ''' <summary>Both name sets are used by the callers; each pair has one value.</summary>
    Public Enum TagType
        ID3v1 = 1
        ID3v2 = 2
        APE = 3
        OGG = 4
        WMA = 5
        MP4 = 6
        TAG_ID3v1 = ID3v1
        TAG_ID3v2 = ID3v2
        TAG_APE = APE
        TAG_VORBIS = OGG
        TAG_WMA = WMA
        TAG_MP4 = MP4
    End Enum

    Public Structure TagFields
        Public tSong As String
        Public tArtist As String
        Public tAlbum As String
        Public tTrack As String
        Public tYear As String
        Public tGenre As String
        Public tComment As String
    End Structure

    Public InputFilename As String
    Public idTag As TagFields
    ''' <summary>Set by readTag: the main tag kind of the file (0 when it has none).</summary>
    Public FileTag As TagType
    ''' <summary>Set by readTag: the version of an ID3 tag, e.g. "2.3".</summary>
    Public FileTagDetail As String = ""

    ''' <summary>
    ''' Fills idTag, FileTag and FileTagDetail from InputFilename. False when the file can't be read.
    ''' </summary>
    Public Function readTag() As Boolean
        Try
            Using f As File = OpenFile()
                Dim t As Tag = f.Tag
                idTag.tSong = If(t.Title, "")
                idTag.tArtist = If(t.FirstPerformer, "")
                idTag.tAlbum = If(t.Album, "")
                idTag.tTrack = If(t.Track = 0, "", CStr(t.Track))
                idTag.tYear = If(t.Year = 0, "", CStr(t.Year))
                idTag.tGenre = If(t.FirstGenre, "")
                idTag.tComment = If(t.Comment, "")

                Dim types As TagTypes = f.TagTypesOnDisk
                FileTagDetail = ""
                If (types And TagTypes.Id3v2) <> 0 Then
                    FileTag = TagType.ID3v2
                    FileTagDetail = "2." & CType(f.GetTag(TagTypes.Id3v2), Id3v2.Tag).Version
                ElseIf (types And TagTypes.Ape) <> 0 Then
                    FileTag = TagType.APE
                ElseIf (types And TagTypes.Id3v1) <> 0 Then
                    FileTag = TagType.ID3v1
                    FileTagDetail = If(t.Track = 0, "1.0", "1.1")
                ElseIf (types And TagTypes.Xiph) <> 0 Then
                    FileTag = TagType.OGG
                ElseIf (types And TagTypes.Asf) <> 0 Then
                    FileTag = TagType.WMA
                ElseIf (types And TagTypes.Apple) <> 0 Then
                    FileTag = TagType.MP4
                Else
                    FileTag = 0
                End If
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>Writes the seven idTag fields to InputFilename; an empty field is removed.</summary>
    Public Function saveTag() As Boolean
        Try
            Using f As File = OpenFile()
                Dim t As Tag = f.Tag
                t.Title = NullIfEmpty(idTag.tSong)
                t.Performers = If(String.IsNullOrEmpty(idTag.tArtist), New String() {}, New String() {idTag.tArtist})
                t.Album = NullIfEmpty(idTag.tAlbum)
                t.Track = CUInt(Val(idTag.tTrack))
                t.Year = CUInt(Val(idTag.tYear))
                t.Genres = If(String.IsNullOrEmpty(idTag.tGenre), New String() {}, New String() {idTag.tGenre})
                t.Comment = NullIfEmpty(idTag.tComment)
                f.Save()
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Shows the file's extended ID3v2 fields in the main window's tag page; a field the file
    ''' lacks keeps its text.
    ''' </summary>
    Public Sub ReadExtendedTag()
        Try
            Using f As File = OpenFile()
                Dim id3 As Id3v2.Tag = TryCast(f.GetTag(TagTypes.Id3v2, False), Id3v2.Tag)
                If id3 Is Nothing Then Exit Sub
                For Each fld As KeyValuePair(Of ComboBox, String) In ExtendedFields()
                    Dim value As String = GetFrame(id3, fld.Value)
                    If value <> "" Then fld.Key.Text = value
                Next
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Writes every extended field whose text is not "&lt;No Change&gt;" into the file's ID3v2 tag.
    ''' True when nothing had to be written, or the file carries no ID3v2 tag (FLAC, Ogg).
    ''' </summary>
    Public Function SaveExtendedTag() As Boolean
        Dim changed As New List(Of KeyValuePair(Of ComboBox, String))
        For Each fld As KeyValuePair(Of ComboBox, String) In ExtendedFields()
            If fld.Key.Text <> "<No Change>" Then changed.Add(fld)
        Next
        If changed.Count = 0 Then Return True
        Try
            Using f As File = OpenFile()
                Dim id3 As Id3v2.Tag = TryCast(f.GetTag(TagTypes.Id3v2, False), Id3v2.Tag)
                If id3 Is Nothing Then Return True
                For Each fld As KeyValuePair(Of ComboBox, String) In changed
                    SetFrame(id3, fld.Value, fld.Key.Text)
                Next
                f.Save()
            End Using
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>Sets every extended field of the tag page to "&lt;No Change&gt;", as for several files.</summary>
    Public Shared Sub ClearExtendedTag()
        For Each fld As ComboBox In ExtendedFields().Keys
            fld.Text = "<No Change>"
        Next
    End Sub

    ''' <summary>
    ''' Opens InputFilename. TagLibSharp doesn't know TTA: a .tta is opened as a Monkey's Audio file
    ''' whose audio header is not read, so its APEv2 tag at the end is read and written.
    ''' </summary>
    Private Function OpenFile() As File
        If LCase(Right(InputFilename, 4)) = ".tta" Then Return File.Create(InputFilename, "taglib/ape", ReadStyle.None)
        Return File.Create(InputFilename)
    End Function

    Private Shared Function NullIfEmpty(ByVal s As String) As String
        Return If(String.IsNullOrEmpty(s), Nothing, s)
    End Function

    Private Shared Function GetFrame(ByVal id3 As Id3v2.Tag, ByVal ident As String) As String
        If ident = "PCNT" Then
            Dim pc As Id3v2.PlayCountFrame = Id3v2.PlayCountFrame.Get(id3, False)
            Return If(pc Is Nothing, "", CStr(pc.PlayCount))
        End If
        Return If(id3.GetTextAsString(ByteVector.FromString(ident, StringType.Latin1)), "")
    End Function

    Private Shared Sub SetFrame(ByVal id3 As Id3v2.Tag, ByVal ident As String, ByVal value As String)
        If ident = "PCNT" Then
            Id3v2.PlayCountFrame.Get(id3, True).PlayCount = CULng(Val(value))
        Else
            id3.SetTextFrame(ByteVector.FromString(ident, StringType.Latin1), value)
        End If
    End Sub

    ''' <summary>The extended fields of the main window and the ID3v2 frame each one holds.</summary>
    Private Shared Function ExtendedFields() As Dictionary(Of ComboBox, String)
        Dim m As Main = Main
        Return New Dictionary(Of ComboBox, String) From {
            {m.cmbArtistURL, "WOAR"}, {m.cmbAudiofileURL, "WOAF"}, {m.cmbAudiosourceURL, "WOAS"},
            {m.cmbBeatsPerMinute, "TBPM"}, {m.cmbCategory, "TIT1"}, {m.cmbCommercialURL, "WCOM"},
            {m.cmbComposer, "TCOM"}, {m.cmbConductor, "TPE3"}, {m.cmbCopyright, "TCOP"},
            {m.cmbCopyrightURL, "WCOP"}, {m.cmbDate, "TDAT"}, {m.cmbEncoder, "TENC"},
            {m.cmbEncoderSettings, "TSSE"}, {m.cmbFileOwner, "TOWN"}, {m.cmbFileType, "TFLT"},
            {m.cmbINetRadioName, "TRSN"}, {m.cmbLanguage, "TLAN"}, {m.cmbINetRadioOwner, "TRSO"},
            {m.cmbInitialKey, "TKEY"}, {m.cmbInterpreted, "TPE4"}, {m.cmbISRC, "TSRC"},
            {m.cmbLength, "TLEN"}, {m.cmbMediaType, "TMED"}, {m.cmbOrchestra, "TPE2"},
            {m.cmbOriginalAlbum, "TOAL"}, {m.cmbOrginalArtist, "TOPE"}, {m.cmbOriginalFilname, "TOFN"},
            {m.cmbOriginalReleaseYear, "TORY"}, {m.cmbOriginalTextWriter, "TOLY"}, {m.cmbPartOfSet, "TPOS"},
            {m.cmbPaymentURL, "WPAY"}, {m.cmbPlayCounter, "PCNT"}, {m.cmbPlaylistDelay, "TDLY"},
            {m.cmbPublisher, "TPUB"}, {m.cmbPublisherURL, "WPUB"}, {m.cmbRadioStationURL, "WORS"},
            {m.cmbRecordingDate, "TRDA"}, {m.cmbRecordingTime, "TIME"}, {m.cmbSubtitle, "TIT3"}}
    End Function

End Class
End Namespace
