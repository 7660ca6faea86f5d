' A Windows Forms dialog that shows file system details and audio tag data for the path held in
' Main.FileInfoString, and can play that file through the BASS audio library. On load it fills
' labels from System.IO.FileInfo, then opens BASS and a stream only to read tags and channel info
' before tearing BASS down again. Play opens BASS and a new stream, then starts playback and
' Timer1. Each tick polls the channel state to keep the buttons in step, shows elapsed and
' remaining time, and frees the stream when playback ends. Every handler shares the strm handle,
' and each BASS_Init is paired with a BASS_Free so that a later init can succeed.
Imports System.Windows.Forms.ToolStripItem
Imports System
Imports System.ComponentModel
Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn
Imports Un4seen.Bass.AddOn.Tags
Namespace LANDEZO.net
Public Class FileInfo
    '###########################################################################
    ' @name:        Fileinfo   
    ' @version:     0.2
    ' @description: Fileinfo & AudioTag & Player Form 
    '###########################################################################

    Public strm As Long
    ''' <summary>
    ''' Tick counter; it is reset to 0 whenever it reaches 1, so the time display refreshes on every
    ''' tick.
    ''' </summary>
    Public TimeLapse As Long

    ''' <summary>
    ''' Receives the Boolean from BASS_ChannelStop through CLng, so True becomes -1 and False
    ''' becomes 0.
    ''' </summary>
    Public RetVal As Long

    ' Event handler for pressing Close button
    '--------------------------------
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Resume Next lets the teardown go on and the form close even if a BASS call fails, for
        ' example when no stream was ever created.
        On Error Resume Next
        RetVal = CLng(Bass.BASS_ChannelStop(strm)) ' Stream stoppen
        Bass.BASS_StreamFree(strm) ' Stream freigeben
        Bass.BASS_Stop()
        Bass.BASS_Free()
        ' Close raises FormClosing, which runs the same teardown a second time on an already freed
        ' stream; Resume Next absorbs any error from that.
        Me.Close()

    End Sub
    ''' <summary>
    ''' Also releases BASS when the window is closed without the Close button.
    ''' </summary>
    Private Sub FileInfo_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        On Error Resume Next
        RetVal = CLng(Bass.BASS_ChannelStop(strm)) ' Stream stoppen
        Bass.BASS_StreamFree(strm) ' Stream freigeben
        Bass.BASS_Stop()
        Bass.BASS_Free()
    End Sub
    Private Sub FileInfo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Success As Boolean
        btnPlay.Enabled = True
        btnStop.Enabled = False

        ' File info is read first, so its success message stays in the status strip unless tag
        ' reading replaces it with an error.
        Success = GetFileInfos(Main.FileInfoString)
        Success = GetTagFromFile(Main.FileInfoString)

    End Sub
    ''' <summary>
    ''' Returns True only after tags and channel info are read; both early exits leave the function
    ''' result at its default False.
    ''' </summary>
    Public Function GetTagFromFile(ByVal strFileInfo As String) As Boolean
        '---------------------------------------------------------------------
        ' Purpose: read audio-tag informations
        ' Args   : strFileInfo: hdd path of the file
        '---------------------------------------------------------------------
        On Error GoTo 0

        Dim status As Boolean
        Dim tag As New TAG_INFO()
        Dim bi As New BASS_CHANNELINFO()


        ' bass init
        If Bass.BASS_Init(1 _
        , 44100 _
        , BASSInit.BASS_DEVICE_DEFAULT _
        , 0 _
        , Nothing) = False _
        Then
            Main.InfoStrip.Text = "Error reading tag from file."
            Exit Function
        End If


        ' create the stream
        strm = Bass.BASS_StreamCreateFile( _
                strFileInfo _
                , 0L _
                , 0L _
                , BASSStream.BASS_DEFAULT _
                 )
        If strm = 0 Then
            Main.InfoStrip.Text = "Error reading tag from file."
            ' BASS is released here so that the next BASS_Init, for example from Play, is not
            ' refused because the library is already initialised.
            Bass.BASS_Free()
            Exit Function
        End If

        ' read the tags according to the channels-file-format
        If BassTags.BASS_TAG_GetFromFile(strm, tag) Then

            lblAlbum.Text = tag.album
            lblArtist.Text = tag.artist
            lblComment.Text = tag.comment
            lblGenre.Text = tag.genre
            lblTitle.Text = tag.title
            lblTrack.Text = tag.track
            lblYear.Text = tag.year

        End If

        ' get infos
        Bass.BASS_ChannelGetInfo(strm, bi)

        ' chans is the channel count (2 for stereo), freq is the sample rate in Hz, and origres is
        ' the file's original resolution.
        lblChannels.Text = CStr(bi.chans)
        lblFrequency.Text = CStr(bi.freq)
        lblResolution.Text = CStr(bi.origres)
        lblCType.Text = bi.ctype.ToString

        status = True

        ' This stream exists only for metadata, so it is stopped and freed at once; Play creates
        ' its own stream later.
        RetVal = CLng(Bass.BASS_ChannelStop(strm)) ' Stream stoppen
        Bass.BASS_StreamFree(strm) ' Stream freigeben
        Bass.BASS_Stop()
        Bass.BASS_Free()
        GetTagFromFile = status
    End Function
    Public Function GetFileInfos(ByVal strFileInfo As String) As Boolean
        '---------------------------------------------------------------------
        ' Purpose: read file info
        ' Args   : strFileInfo: hdd path of the file
        '---------------------------------------------------------------------
        On Error GoTo 0
        Dim status As Boolean
        ' An invalid path is not caught here and surfaces in FileInfo_Load.
        Dim fInfo As System.IO.FileInfo = My.Computer.FileSystem.GetFileInfo(strFileInfo)

        lblFileName.Text = fInfo.Name
        lblPath.Text = fInfo.DirectoryName
        ' Bytes divided by 1024 twice; for example, 1,572,864 bytes shows as 1.50 MB.
        lblSize.Text = Format(fInfo.Length / 1024 / 1024, "#,##0.00") & " MB"
        ' All three timestamps are shown in UTC, not local time.
        lblCreated.Text = CStr(fInfo.CreationTimeUtc)
        lblChanged.Text = CStr(fInfo.LastWriteTimeUtc)
        lblLastAccess.Text = CStr(fInfo.LastAccessTimeUtc)
        ' Shows the file extension including its dot, for example ".mp3".
        lblOwner.Text = fInfo.Extension

        status = True
        Main.InfoStrip.Text = "Reading file infos from : " & strFileInfo & " successfull"
        GetFileInfos = status
    End Function
    Private Sub btnPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPlay.Click
        btnPlay.Enabled = False
        btnStop.Enabled = True

        If Bass.BASS_Init(1 _
        , 44100 _
        , BASSInit.BASS_DEVICE_DEFAULT _
        , 0 _
        , Nothing) = False _
        Then
            Main.InfoStrip.Text = "Error reading tag from file."
            Exit Sub
        End If

        ' create the stream
        strm = Bass.BASS_StreamCreateFile( _
                Main.FileInfoString _
                , 0L _
                , 0L _
                , BASSStream.BASS_DEFAULT _
                 )

        ' On a failed stream, BASS is freed and the buttons are restored so that Play can be tried
        ' again.
        If strm = 0 Then
            Main.InfoStrip.Text = "Error during play ..."
            Bass.BASS_Free()
            btnStop.Enabled = False
            btnPlay.Enabled = True
            Exit Sub
        End If

        ' False keeps the current position, which is 0 for a new stream; Timer1 then tracks
        ' progress.
        Bass.BASS_ChannelPlay(strm, False)
        Timer1.Enabled = True
        Main.InfoStrip.Text = "Play file: " & Main.FileInfoString
    End Sub
    ''' <summary>
    ''' Same teardown as Close, but the form stays open and Play is re-enabled.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        On Error Resume Next
        RetVal = CLng(Bass.BASS_ChannelStop(strm)) ' Stream stoppen
        Bass.BASS_StreamFree(strm) ' Stream freigeben
        btnStop.Enabled = False
        btnPlay.Enabled = True
        Timer1.Enabled = False
        Bass.BASS_Stop()
        Bass.BASS_Free()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim state As BASSActive
        state = CType(Bass.BASS_ChannelIsActive(strm), BASSActive)

        If state = BASSActive.BASS_ACTIVE_PLAYING And btnStop.Enabled = False Then
            btnStop.Enabled = True
            btnPlay.Enabled = False
        ElseIf state = BASSActive.BASS_ACTIVE_STOPPED And btnPlay.Enabled = False Then
            btnStop.Enabled = False
            btnPlay.Enabled = True
            Timer1.Enabled = False
            Bass.BASS_StreamFree(strm) ' Stream freigeben
            Bass.BASS_Free()
        End If

        Dim pos, len, level As Long


        ' After a stop, the time text keeps its last values.
        If state = BASSActive.BASS_ACTIVE_STOPPED Then
            Exit Sub
        End If

        TimeLapse = TimeLapse + 1
        Main.InfoStrip.Text = "Play file: " & Main.FileInfoString

        ' Because the counter is reset as soon as it reaches 1, this block runs on every tick.
        If TimeLapse = 1 Then
            TimeLapse = 0
            Dim LenSecs As Single, elapsedSecs As Single, remainSecs As Single

            len = Bass.BASS_ChannelGetLength(strm)
            pos = Bass.BASS_ChannelGetPosition(strm)
            ' BASS converts byte counts to seconds from the stream format; for example, 10,584,000
            ' bytes of 44.1 kHz 16-bit stereo (176,400 bytes/s) gives 60 s.
            LenSecs = Bass.BASS_ChannelBytes2Seconds(strm, len)
            elapsedSecs = Bass.BASS_ChannelBytes2Seconds(strm, pos)
            ' For example, 60 - 22.5 gives 37.5 seconds left.
            remainSecs = LenSecs - elapsedSecs

            lblStatus.Text = _
                "Elapsed: " & Utils.FixTimespan(elapsedSecs, "MMSS") & _
                " Remain: " & Utils.FixTimespan(remainSecs, "MMSS") & _
                " Total: " & Utils.FixTimespan(LenSecs, "MMSS")
        End If
        level = Bass.BASS_ChannelGetLevel(strm)
        level = Bass.BASS_GetVolume
        ' Shows the value from BASS_GetVolume, the last value assigned to level.
        Label10.Text = level.ToString
    End Sub

End Class
End Namespace
