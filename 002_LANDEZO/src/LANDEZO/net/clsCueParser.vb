' Loads a cue sheet with CueSharp and fills a new CueCutter form with one row per track. The album
' audio file is then opened with BASS only to read its length, which fills the form's labels and
' gives the last track its length. Callers set strFile and strDir before calling aParseCue.
Imports CueSharp
Imports Un4seen.Bass
Namespace LANDEZO.net
Public Class clsCueParser



    Public strFile As String
    Public strDir As String
    Public Performer As String
    Public AlbumTitle As String
    Public AlbumFile As String
    Public lTrackNum As String
    Public lTrackType As String
    Public lTrackTitle As String
    Public lTrackPerformer As String
    Public lTrackStart As String
    Public lTrackPause As String
    Public sCount As Integer
    Private fLength As Integer
    Private bLength As Integer
    Private wChan As Integer

    Private TrackContent(255, 5)

    Public Sub aParseCue()
        ' Nothing or an empty path returns before any form is shown.
        If strFile = "" Then
            Exit Sub
        End If

        Dim CS As New CueSharp.CueParser(strFile)

        Dim CutterLoad As New CueCutter
        CutterLoad.Show(Main)

        '---CUE
        lTrackNum = CS.Tracks.Length
        Dim i As Integer
        For i = 0 To lTrackNum - 1
            Dim Record As ListViewItem

            ' Columns: 0 and 1 track number, 2 performer, 3 title, 4 pregap ms, 5 length
            ' placeholder, 6 start ms, 7 postgap ms, 8 ISRC.
            Record = CutterLoad.fView.Items.Add(CS(i).TrackNumber) ' the Track column; Cut names and tags by it
            Record.SubItems.Add(CS(i).TrackNumber)
            Record.SubItems.Add(CS(i).Performer)
            Record.SubItems.Add(CS(i).Title)
            Record.SubItems.Add(CS(i).PreGap.Seconds * 1000)
            Record.SubItems.Add(0)
            ' Start time in milliseconds from the first index's minutes and seconds, e.g. 03:25
            ' gives 205000; frames are not included.
            Record.SubItems.Add((CS(i)(0).Minutes * 60) * 1000 + CS(i)(0).Seconds * 1000)
            Record.SubItems.Add(CS(i).PostGap.Seconds * 1000)
            Record.SubItems.Add(CS(i).ISRC)

        Next
        ' A folder longer than three characters needs a separator, while a drive root such as
        ' "C:\" already ends with one.
        If strDir.Length > 3 Then
            CutterLoad.lblAlbumFile.Text = strDir & "\" & CS.DataFile.Filename
        Else
            CutterLoad.lblAlbumFile.Text = strDir & CS.DataFile.Filename
        End If

        '---get Album-File Length
        Bass.BASS_Init(1, 44100, BASSInit.BASS_DEVICE_DEFAULT, IntPtr.Zero, Nothing)
        wChan = Bass.BASS_StreamCreateFile(CutterLoad.lblAlbumFile.Text, 0, 0, BASSStream.BASS_DEFAULT)
        If wChan <> 0 Then
            bLength = Bass.BASS_ChannelGetLength(wChan)
            ' Seconds are stored in an Integer, so the length is rounded to whole seconds before
            ' being shown in milliseconds.
            fLength = Bass.BASS_ChannelBytes2Seconds(wChan, bLength)
        Else
            fLength = 0
        End If
        Bass.BASS_Free()

        '---fill Fields
        CutterLoad.lblAlbumLength.Text = (fLength * 1000)
        CutterLoad.lblAlbumPerformer.Text = CS.Performer
        CutterLoad.lblAlbumTitle.Text = CS.Title
        CutterLoad.lblCueFile.Text = strFile
        '---calc Position of Tracks
        CutterLoad.CalcMS()
        If fLength > 0 Then
            ' The last track has no following start, so its length is album length minus its
            ' start, e.g. 3600000 - 3300000 = 300000 ms.
            CutterLoad.fView.Items(CutterLoad.fView.Items.Count - 1).SubItems(5).Text = CInt(CutterLoad.lblAlbumLength.Text) - CInt(CutterLoad.fView.Items(CutterLoad.fView.Items.Count - 1).SubItems(6).Text)
        End If

        ' Output goes to the cue sheet's own folder unless the form changes it.
        CutterLoad.lblOutputDir.Text = strDir
    End Sub

End Class
End Namespace
