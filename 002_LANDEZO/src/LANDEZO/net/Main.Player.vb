' Plays audio for the main form through the BASS library and its add-ons. StartPlay takes a path
' from the plain file list (lView) or the library list (lvDBFiles), depending on dbPlayer. It then
' initialises the output device and opens a stream with the decoder that matches the extension,
' falling back to input plugins in the waPlugs folder. Timer1 polls that channel on every tick to
' update the buttons, seek slider, time text, CD door state and visual, and calls PlayNext when a
' track ends and auto-play is on. StopPlayer frees the stream, plugin, visual and the whole
' device, which is why StartPlay calls BASS_Init again for each track; strm, currPlayTrack,
' currDBTrack, flgStop and flgSeek carry state between these handlers.
Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Windows
Imports System.IO.File
Imports System.IO.Path
Imports System.IO
Imports System.Text
Imports System.Math
Imports Un4seen.Bass.Bass
Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn.Wma
Imports Un4seen.Bass.AddOn.Vis
Imports Un4seen.Bass.AddOn.Flac
Imports Un4seen.Bass.AddOn.Cd
Imports Un4seen.Bass.AddOn.Mpc
Imports Un4seen.Bass.AddOn.Ofr
Imports Un4seen.Bass.AddOn.Tta
Imports Un4seen.Bass.AddOn.Wv
Imports Un4seen.Bass.AddOn.Aac
Imports Un4seen.Bass.AddOn.Ape
Imports Un4seen.Bass.AddOn.Spx
Imports Microsoft.Win32
Imports DevComponents.AdvTree
Imports Microsoft.mshtml
Imports Un4seen.Bass.AddOn.Fx
Imports Un4seen.Bass.AddOn.Winamp
Imports Microsoft.VisualBasic.Compatibility




Namespace LANDEZO.net
Partial Public Class Main
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Row index in lvDBFiles of the library track now playing; PlayNext and PlayPrevious move it
    ''' and wrap around at either end of the list.
    ''' </summary>
    Dim currDBTrack As Integer
    ''' <summary>
    ''' Handle passed to BASS_SONIQUEVIS_Render on every timer tick.
    ''' </summary>
    Public visPlugin As Integer

    ''' <summary>
    ''' CD door state kept across ticks: 2 means the door was seen open, and 1 means the directory
    ''' was re-read after it closed.
    ''' </summary>
    Dim cdStatus As Integer


    ''' <summary>
    ''' BASS channel handle of the current stream, where 0 means nothing opened. Streams are created
    ''' with AUTOFREE, so BASS releases this handle by itself once playback ends.
    ''' </summary>
    Public strm As Integer
    ''' <summary>
    ''' Tick counter; it only equals 1 right after being reset, so with netPlayerActive False the
    ''' time display refreshes on every tick.
    ''' </summary>
    Public TimeLapse As Long
    Public RetVal As Long
    ''' <summary>
    ''' Row index in lView of the file-list track now playing.
    ''' </summary>
    Public currPlayTrack As Integer

    ''' <summary>
    ''' Plugin handle loaded by StartPlay's plugin fallback; StopPlayer unloads it whenever it is
    ''' nonzero.
    ''' </summary>
    Private waHandle As Integer

    

    ''' <summary>
    ''' A myIndex above 0 plays that lView row; 0 plays the selected row, or row 0 if nothing is
    ''' selected. In library mode, 0 plays the selected lvDBFiles row, and any other value goes
    ''' through the selection or play-type branch.
    ''' </summary>
    Public Sub StartPlay(Optional ByVal myIndex As Integer = 0)
        Dim strLowerExt As String = ""
        ' The device must be freed before BASS_Init runs again further down.
        StopPlayer()
        btnRadioRecord.Enabled = False
        InitVisual()
        netPlayerActive = False
        flgStop = False ' a Stop pressed earlier (even with nothing playing) must not keep this track from going on to the next
        Dim fi As System.IO.FileInfo
        Dim strFilter As String
        Dim arrList() As String
        If Me.dbPlayer = False Then
            If lView.Items.Count = 0 Then StopPlayer() : Exit Sub
            If myIndex > 0 Then
                ' A directory longer than 3 characters needs a separator, while a drive root
                ' already ends with one: "C:\Music" + "\" + "a.mp3" gives "C:\Music\a.mp3", but
                ' "C:\" + "a.mp3" gives "C:\a.mp3".
                If lView.Items(myIndex).SubItems(1).Text.Length > 3 Then
                    FileInfoString = lView.Items(myIndex).SubItems(1).Text + "\" + lView.Items(myIndex).Text
                    currPlayTrack = lView.Items(myIndex).Index
                Else
                    FileInfoString = lView.Items(myIndex).SubItems(1).Text + lView.Items(myIndex).Text
                    currPlayTrack = lView.Items(myIndex).Index
                End If
            Else
                'play selected
                If lView.SelectedItems.Count > 0 Then
                    If lView.SelectedItems(0).Text <> "" Then
                        If lView.SelectedItems(0).SubItems(1).Text.Length > 3 Then
                            FileInfoString = lView.SelectedItems(0).SubItems(1).Text + "\" + lView.SelectedItems(0).Text
                            currPlayTrack = lView.SelectedItems(0).Index
                        Else
                            FileInfoString = lView.SelectedItems(0).SubItems(1).Text + lView.SelectedItems(0).Text
                            currPlayTrack = lView.SelectedItems(0).Index
                        End If
                    End If
                Else
                    ' Selecting row 0 makes SelectedItems(0) exist for the lines below.
                    lView.Items(0).Selected = True
                    If lView.SelectedItems(0).Text <> "" Then
                        If lView.SelectedItems(0).SubItems(1).Text.Length > 3 Then
                            FileInfoString = lView.SelectedItems(0).SubItems(1).Text + "\" + lView.SelectedItems(0).Text
                            currPlayTrack = lView.SelectedItems(0).Index
                        Else
                            FileInfoString = lView.SelectedItems(0).SubItems(1).Text + lView.SelectedItems(0).Text
                            currPlayTrack = lView.SelectedItems(0).Index
                        End If
                    End If

                End If
            End If

        Else
            ' Library rows keep the directory in SubItems(10) and the file name in SubItems(9),
            ' joined with the same drive-root rule as above.
            If lvDBFiles.Items.Count = 0 Then StopPlayer() : Exit Sub
            If (myIndex = 0) Then
                'play main
                If Len(lvDBFiles.SelectedItems(0).SubItems(10).Text) > 3 Then
                    FileInfoString = lvDBFiles.SelectedItems(0).SubItems(10).Text + "\" + lvDBFiles.SelectedItems(0).SubItems(9).Text
                    currDBTrack = lvDBFiles.SelectedItems(0).Index
                Else
                    FileInfoString = lvDBFiles.SelectedItems(0).SubItems(10).Text + lvDBFiles.SelectedItems(0).SubItems(9).Text
                    currDBTrack = lvDBFiles.SelectedItems(0).Index
                End If
            Else

                If lvDBFiles.SelectedItems.Count > 0 Then
                    If lvDBFiles.SelectedItems(0).SubItems(9).Text <> "" Then
                        If lvDBFiles.SelectedItems(0).SubItems(10).Text.Length > 3 Then
                            FileInfoString = lvDBFiles.SelectedItems(0).SubItems(10).Text + "\" + lvDBFiles.SelectedItems(0).SubItems(9).Text
                            currDBTrack = lvDBFiles.SelectedItems(0).Index
                        Else
                            FileInfoString = lvDBFiles.SelectedItems(0).SubItems(10).Text + lvDBFiles.SelectedItems(0).SubItems(9).Text
                            currDBTrack = lvDBFiles.SelectedItems(0).Index
                        End If
                    End If
                Else
                    ' Play type 0 starts from the first row. Type 1 picks a random row: Int(Rnd *
                    ' Count) with 10 rows and Rnd 0.97 gives Int(9.7) = 9, which is always a valid
                    ' index.
                    If flgPlayType = 0 Then lvDBFiles.Items(0).Selected = True
                    If flgPlayType = 1 Then
                        Dim intWhat As Integer
                        intWhat = Int(Rnd(1) * lvDBFiles.Items.Count)
                        lvDBFiles.Items(intWhat).Selected = True
                    End If
                    If lvDBFiles.SelectedItems(0).Text <> "" Then
                        If lvDBFiles.SelectedItems(0).SubItems(1).Text.Length > 3 Then
                            ' This branch finds the columns by their keys "colDir" and "colFile"
                            ' rather than by position.
                            FileInfoString = lvDBFiles.SelectedItems(0).SubItems("colDir").Text + "\" + lvDBFiles.SelectedItems(0).SubItems("colFile").Text
                            currDBTrack = lvDBFiles.SelectedItems(0).Index
                        Else
                            FileInfoString = lvDBFiles.SelectedItems(0).SubItems("colDir").Text + lvDBFiles.SelectedItems(0).SubItems("colFile").Text
                            currDBTrack = lvDBFiles.SelectedItems(0).Index
                        End If
                    End If
                End If
            End If
        End If

        ' An empty path means no row produced a file to play.
        If (FileInfoString = "") Then
            SetEvent("Can't load file : " + FileInfoString, 1)
            Exit Sub
        Else
            SetEvent("Play file : " + FileInfoString, 1)
        End If
        btnPlay.Enabled = False
        btnPlayStop.Enabled = True

        ' AudioDevice holds the index chosen in cmbAudioDevice, and the output rate is 44100 Hz;
        ' on failure the buttons stay as set just above.
        If Not Bass.BASS_Init(My.Settings.AudioDevice, 44100, BASSInit.BASS_DEVICE_DEFAULT, IntPtr.Zero, Nothing) Then
            SetEvent("Error init device.", 1L)
            Exit Sub
        End If

        ' The file info is read only for its extension, lowercased so that "Song.MP3" matches
        ' ".mp3".
        fi = My.Computer.FileSystem.GetFileInfo(FileInfoString)
        strLowerExt = LCase(fi.Extension)
        strm = 0 ' the previous track's handle, freed by StopPlayer, must not count as opened

        ' Each extension group goes to the BASS add-on that decodes it, and an extension that is
        ' not listed leaves strm at 0 for the plugin fallback. CD tracks take no offset or length,
        ' and MIDI is given the same 44100 Hz rate as the device.
        Select Case strLowerExt
            Case ".mp3", ".mp2", ".mp1", ".wav", ".aiff", ".ogg"
                strm = Bass.BASS_StreamCreateFile(FileInfoString, 0, 0, BASSStream.BASS_STREAM_AUTOFREE)
            Case ".flac"
                strm = BassFlac.BASS_FLAC_StreamCreateFile(FileInfoString, 0, 0, BASSStream.BASS_STREAM_AUTOFREE)
            Case ".mpc", ".mpp", ".mp+"
                strm = BassMpc.BASS_MPC_StreamCreateFile(FileInfoString, 0, 0, BASSStream.BASS_STREAM_AUTOFREE)
            Case ".ofr", ".ofs"
                strm = BassOfr.BASS_OFR_StreamCreateFile(FileInfoString, 0, 0, BASSStream.BASS_STREAM_AUTOFREE)
            Case ".tta"
                strm = BassTta.BASS_TTA_StreamCreateFile(FileInfoString, 0, 0, BASSStream.BASS_STREAM_AUTOFREE)
            Case ".wv"
                strm = BassWv.BASS_WV_StreamCreateFile(FileInfoString, 0, 0, BASSStream.BASS_STREAM_AUTOFREE)
            Case ".mp4", ".aac", ".m4a"
                strm = BassAac.BASS_AAC_StreamCreateFile(FileInfoString, 0, 0, BASSStream.BASS_STREAM_AUTOFREE)
            Case ".ape", ".apl"
                strm = BassApe.BASS_APE_StreamCreateFile(FileInfoString, 0, 0, BASSStream.BASS_STREAM_AUTOFREE)
            Case ".wma", ".wmv"
                strm = Un4seen.Bass.AddOn.Wma.BassWma.BASS_WMA_StreamCreateFile(FileInfoString, 0, 0, BASSStream.BASS_STREAM_AUTOFREE)
            Case ".spx"
                strm = BassSpx.BASS_SPX_StreamCreateFile(FileInfoString, 0, 0, BASSStream.BASS_STREAM_AUTOFREE)
            Case ".cda"
                strm = BassCd.BASS_CD_StreamCreateFile(FileInfoString, BASSStream.BASS_STREAM_AUTOFREE)
            Case ".midi", ".mid"
                strm = Un4seen.Bass.AddOn.Midi.BassMidi.BASS_MIDI_StreamCreateFile(FileInfoString, 0, 0, BASSStream.BASS_STREAM_AUTOFREE, 44100)
        End Select

        'for winamp plugin
        If strm = 0 Then
            ' Each input plugin found in waPlugs is loaded and its extension filter is read. The
            ' check is a case-insensitive substring test, so a filter listing ".mp3" also matches
            ' an extension ".mp".
            arrList = BassWinamp.BASS_WINAMP_FindPlugins(My.Application.Info.DirectoryPath & "\waPlugs", BASSWINAMPFindPlugin.BASS_WINAMP_FIND_INPUT)
            Dim sList As String
            For Each sList In arrList

                waHandle = BassWinamp.BASS_WINAMP_LoadPlugin(sList)
                fi = My.Computer.FileSystem.GetFileInfo(sList.ToString)
                strFilter = LCase(BassWinamp.BASS_WINAMP_GetExtentionsFilter(waHandle))
                If InStr(strFilter, strLowerExt, CompareMethod.Text) <> 0 Then
                    strm = BassWinamp.BASS_WINAMP_StreamCreate(FileInfoString, 0)
                End If
            Next
        End If

        ' Neither a decoder nor a plugin opened the file, so Play is offered again.
        If (strm = 0) Then
            InfoStrip.Text = ("Error during play ...")
            btnPlay.Enabled = True
            btnPlayStop.Enabled = True

            Exit Sub
        End If
        'create equalizer ...
        SetupEQ(strm)
        'play stream
        Bass.BASS_ChannelPlay(strm, False)
        ' From here on Timer1 drives the display and the move to the next track.
        Timer1.Enabled = True
        ' The slider starts at the device's current volume, and sldrVolume_Scroll writes it back.
        RetVal = Bass.BASS_GetVolume
        sldrVolume.Value = CType(RetVal, Integer)
        InfoStrip.Text = "Play file: " + FileInfoString
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Once an AUTOFREE stream has been released, its handle reads as stopped.
        Dim active As BASSActive = CType(BASS_ChannelIsActive(strm), BASSActive) ' get the channel status
        'check play status
        If (active = BASSActive.BASS_ACTIVE_PLAYING) And (btnPlayStop.Enabled = False) Then
            btnPlayStop.Enabled = True
            btnPlay.Enabled = False
        ElseIf (active = BASSActive.BASS_ACTIVE_STOPPED) And (btnPlay.Enabled = False) Then
            If (My.Settings.AutoPlayNext = True) And (flgStop = False) Then
                StopPlayer()
                PlayNext()
            Else
                btnPlayStop.Enabled = False
                btnPlay.Enabled = True
                Timer1.Enabled = False
                StopPlayer()
                flgStop = False
            End If
        ElseIf (active = BASSActive.BASS_ACTIVE_STALLED) And (btnPlay.Enabled = False) Then
            If (My.Settings.AutoPlayNext = True) And (flgStop = False) Then
                StopPlayer()
                PlayNext()
            Else
                btnPlayStop.Enabled = False
                btnPlay.Enabled = True
                Timer1.Enabled = False
                StopPlayer()
                flgStop = False
            End If
        End If

        ' A stopped channel skips the time, CPU and visual work, but a paused one falls through
        ' and is still rendered.
        If (active = BASSActive.BASS_ACTIVE_STOPPED) Then Exit Sub
        'get time elapsed
        TimeLapse = TimeLapse + 1

        If (TimeLapse = 1) And (netPlayerActive = False) Then
            TimeLapse = 0
            Dim LenBytes, PosBytes As Long
            Dim Remain, Played, Total As Single
            LenBytes = BASS_ChannelGetLength(strm)
            PosBytes = BASS_ChannelGetPosition(strm)
            ' Byte counts become seconds; with Total 200.5 and Played 50.2, Remain is 150.3.
            Total = BASS_ChannelBytes2Seconds(strm, LenBytes)
            Played = BASS_ChannelBytes2Seconds(strm, PosBytes)
            Remain = Total - Played
            ' flgSeek is True while the user drags the seek slider, so the tick does not move the
            ' thumb under the pointer. Seconds are rounded to whole numbers for the slider.
            If (flgSeek = False) Then
                sldrSeek.Maximum = CType(Total, Integer)
                sldrSeek.Value = CType(Played, Integer)
            End If
            InfoStrip.Text = "Elapsed: " + Utils.FixTimespan(Played, "MMSS") _
                + " Remain: " + Utils.FixTimespan(Remain, "MMSS") _
                + " Total: " + Utils.FixTimespan(Total, "MMSS")
        End If
        Un4seen.Bass.Bass.BASS_Update()
        ' CPU load that BASS reports, formatted with two decimals.
        lblCPULoad.Text = VB6.Format(Bass.BASS_GetCPU, "#0.00")
        'get level
        Dim level As Long
        level = BASS_ChannelGetLevel(CType(strm, Integer))
        'check if new cd is inserted
        If BassCd.BASS_CD_DoorIsOpen(1) = True Then
            cdStatus = 2
        End If
        If BassCd.BASS_CD_DoorIsOpen(1) = False And cdStatus = 2 Then
            ReReadDir()
            cdStatus = 1
        End If
        ' visWindow chooses where the visual is drawn: picVisual on this form or the one on frmV.
        If visWindow = False Then
            Dim g As Graphics
            Dim hdc As IntPtr
            g = picVisual.CreateGraphics()
            hdc = g.GetHdc
            Dim bReturn As Boolean
            bReturn = BassVis.BASS_SONIQUEVIS_Render(visPlugin, strm, hdc)
            g.ReleaseHdc(hdc) ' a Graphics still holding its DC can't be freed (Mono's finalizer then ends the program)
            g.Dispose()
            If bReturn = False Then SetEvent("Cant render visual", 1)
        Else
            Dim g As Graphics
            Dim hdc As IntPtr
            g = frmV.picVisual().CreateGraphics
            hdc = g.GetHdc
            Dim bReturn As Boolean
            bReturn = BassVis.BASS_SONIQUEVIS_Render(visPlugin, strm, hdc)
            g.ReleaseHdc(hdc)
            g.Dispose()
            If bReturn = False Then SetEvent("Cant render visual", 1)
        End If
    End Sub
    Public Sub SwitchVisual(ByVal toWindow As Boolean)
    End Sub
    ''' <summary>
    ''' In file-list mode the index wraps: with 5 rows, moving from 4 gives 0. StartPlay(0) then
    ''' plays the selected row, which MarkCurrPlayTrack has just made row 0.
    ''' </summary>
    Public Sub PlayNext()
        StopPlayer()
        If Me.dbPlayer = False Then
            If lView.Items.Count = 0 Then Exit Sub
            If currPlayTrack < lView.Items.Count - 1 Then
                currPlayTrack = currPlayTrack + 1
            Else
                currPlayTrack = 0
            End If
            MarkCurrPlayTrack(currPlayTrack)
            StartPlay(currPlayTrack)
        Else
            If lvDBFiles.Items.Count = 0 Then StopPlayer() : Exit Sub
            ' Type 0 steps forward with wrap, type 1 jumps to a random row, and type 2 keeps the
            ' same row for a repeat.
            If flgPlayType = 0 Then
                'standard, play next
                If (currDBTrack < lvDBFiles.Items.Count - 1) Then
                    currDBTrack = currDBTrack + 1
                Else
                    currDBTrack = 0
                End If
            End If
            If flgPlayType = 1 Then
                'random
                Dim intWhat As Integer
                intWhat = Int(Rnd(1) * lvDBFiles.Items.Count)
                currDBTrack = intWhat
            End If
            If flgPlayType = 2 Then
                'repeat
                currDBTrack = currDBTrack
            End If
            MarkCurrDBTrack(currDBTrack)
            ' The marked row's key in SubItems(11) goes to cDB.UpdateRecord. Columns 7 and 8 are
            ' then refilled from dateLastPlayed and lngUpdateCounter on that object, and the
            ' returned text is logged.
            Dim myLast As New cDB
            Dim myKey As String
            Dim myBack As String
            myKey = lvDBFiles.SelectedItems(0).SubItems(11).Text
            myBack = myLast.UpdateRecord(myKey, False)
            lvDBFiles.SelectedItems(0).SubItems(7).Text = myLast.dateLastPlayed
            lvDBFiles.SelectedItems(0).SubItems(8).Text = myLast.lngUpdateCounter
            SetEvent(myBack, 1)

            ' With no index, StartPlay plays the selected row, which is the one just marked.
            StartPlay()
        End If

    End Sub
    ''' <summary>
    ''' Steps back one row, wrapping from 0 to the last row. In library mode it always steps back,
    ''' whatever flgPlayType is, and updates the record the same way PlayNext does.
    ''' </summary>
    Public Sub PlayPrevious()
        StopPlayer()
        If Me.dbPlayer = False Then
            If lView.Items.Count = 0 Then Exit Sub
            If currPlayTrack > 0 Then
                currPlayTrack = currPlayTrack - 1
            Else
                currPlayTrack = lView.Items.Count - 1
            End If
            MarkCurrPlayTrack(currPlayTrack)
            StartPlay(currPlayTrack)
        Else
            If lvDBFiles.Items.Count = 0 Then StopPlayer() : Exit Sub
            If currDBTrack > 0 Then
                currDBTrack = currDBTrack - 1
            Else
                currDBTrack = lvDBFiles.Items.Count - 1
            End If
            MarkCurrDBTrack(currDBTrack)
            Dim myLast As New cDB
            Dim myKey As String
            Dim myBack As String
            myKey = lvDBFiles.SelectedItems(0).SubItems(11).Text
            myBack = myLast.UpdateRecord(myKey, False)
            lvDBFiles.SelectedItems(0).SubItems(7).Text = myLast.dateLastPlayed
            lvDBFiles.SelectedItems(0).SubItems(8).Text = myLast.lngUpdateCounter
            SetEvent(myBack, 1)
            StartPlay()
        End If

    End Sub
    ''' <summary>
    ''' Clears every selection first so SelectedItems(0) becomes exactly myTrack. An index out of
    ''' range is caught and logged with its text, stack and target method, which leaves no row
    ''' selected.
    ''' </summary>
    Public Sub MarkCurrDBTrack(ByVal myTrack As Integer)
        For lngCount = 0 To lvDBFiles.Items.Count - 1 Step 1
            lvDBFiles.Items(lngCount).Selected = False
        Next
        Try
            lvDBFiles.Items(myTrack).Selected = True
        Catch ex As Exception
            SetEvent(ex.ToString, 1)
            SetEvent(ex.StackTrace, 1)
            SetEvent(ex.TargetSite.ToString, 1)
        End Try
    End Sub
    ''' <summary>
    ''' Same as MarkCurrDBTrack, but for the file list that StartPlay reads in file mode.
    ''' </summary>
    Public Sub MarkCurrPlayTrack(ByVal myTrack As Integer)
        For lngCount = 0 To lView.Items.Count - 1 Step 1
            lView.Items(lngCount).Selected = False
        Next
        Try
            lView.Items(myTrack).Selected = True
        Catch ex As Exception
            SetEvent(ex.ToString, 1)
            SetEvent(ex.StackTrace, 1)
            SetEvent(ex.TargetSite.ToString, 1)
        End Try
    End Sub
    ''' <summary>
    ''' On Error Resume Next lets each teardown step run even when an earlier one fails, such as
    ''' when no stream or device exists. The order is channel, stream, plugin and visual, and then
    ''' the device itself. After BASS_Free nothing plays until BASS_Init runs again.
    ''' </summary>
    Public Sub StopPlayer()
        On Error Resume Next
        RetVal = BASS_ChannelStop(strm)
        BASS_StreamFree(strm)
        If (waHandle <> 0) Then
            BassWinamp.BASS_WINAMP_UnloadPlugin(waHandle)
            BassWinamp.FreeMe()
        End If
        DestroyVisual()
        Bass.BASS_Stop()
        Bass.BASS_Free()
    End Sub
    ''' <summary>
    ''' btnPause.Tag holds the state: "" means playing, so the channel is paused and tagged
    ''' "PAUSED". Otherwise playback resumes from the same position, because False means do not
    ''' restart, and the tag is cleared.
    ''' </summary>
    Public Sub PausePlayer()
        If btnPause.Tag = "" Then
            RetVal = BASS_ChannelPause(strm)
            btnPlayStop.Enabled = False
            btnPlay.Enabled = False
            btnPause.Tag = "PAUSED"
            InfoStrip.Text = "Player paused ..."
        Else
            RetVal = BASS_ChannelPlay(strm, False)
            btnPlayStop.Enabled = True
            btnPlay.Enabled = False
            btnPause.Tag = ""
        End If
    End Sub

    Private Sub sldrVolume_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldrVolume.Scroll
        ' The slider value is passed to BASS unchanged.
        BASS_SetVolume(sldrVolume.Value)
    End Sub

    Private Sub sldrSeek_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles sldrSeek.MouseDown
        flgSeek = True
    End Sub

    Private Sub sldrSeek_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles sldrSeek.MouseUp
        Dim pos As Long
        pos = Me.sldrSeek.Value
        ' The slider counts whole seconds, since the tick sets Maximum to the total length, so 90
        ' becomes the byte offset of the 90-second point before seeking.
        pos = BASS_ChannelSeconds2Bytes(strm, CType(pos, Single))
        BASS_ChannelSetPosition(strm, pos)
        flgSeek = False
    End Sub

    ''' <summary>
    ''' Any playback and the radio are stopped first. The new index takes effect at the next
    ''' BASS_Init in StartPlay.
    ''' </summary>
    Private Sub cmbAudioDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAudioDevice.Click
        If cmbAudioDevice.Text <> "" Then
            StopPlayer()
            stopRadioPlay()
            My.Settings.AudioDevice = cmbAudioDevice.SelectedIndex
            My.Settings.AudioDeviceName = cmbAudioDevice.Text
        End If
    End Sub
#Region "Settings"
    ''' <summary>
    ''' Restores the list colours, font, window bounds, column widths, splitter positions and CD
    ''' grabber options from the saved settings.
    ''' </summary>
    Public Sub RunSettings()
        lView.ForeColor = My.Settings.ForeColor
        lView.BackColor = My.Settings.BackColor
        lView.Font = My.Settings.GridFont
        SetEvent("load color and font settings", 1)
        ' A saved height above 0 shows that a position was stored earlier.
        If My.Settings.Hight > 0 Then
            Me.StartPosition = FormStartPosition.Manual ' the saved place, not the centre of the screen
            Me.Top = My.Settings.Top
            Me.Left = My.Settings.Left
            Me.Height = My.Settings.Hight
            Me.Width = My.Settings.Width
        End If
        ' Widths are applied only when the first saved width is positive, which means a layout was
        ' stored.
        If (My.Settings.GridWidth1 > 0) Then
            lView.Columns(0).Width = My.Settings.GridWidth1
            lView.Columns(1).Width = My.Settings.GridWidth2
            lView.Columns(2).Width = My.Settings.GridWidth3
            lView.Columns(3).Width = My.Settings.GridWidth4
            lView.Columns(4).Width = My.Settings.GridWidth5
        End If
        ' The library's splitters at the percentages Main_FormClosing kept.
        If My.Settings.SaveDBPlayerLayout Then
            ' Splitters are stored as percentages of their container's size, so an 800-pixel-wide
            ' container at 25 gets a distance of 200.
            conatinerDBPlayer.SplitterDistance = conatinerDBPlayer.Width * My.Settings.ContainerDBPlayer / 100
            containerDBFilelists.SplitterDistance = containerDBFilelists.Height * My.Settings.ContainerDBFileLists / 100
            containerDBListsAlbum.SplitterDistance = containerDBListsAlbum.Width * My.Settings.ContainerDBLists_Album / 100
            containerDBListsArtist.SplitterDistance = containerDBListsArtist.Width * My.Settings.ContainerDBLists_Artist / 100
            containerDBListsGenre.SplitterDistance = containerDBListsGenre.Width * My.Settings.ContainerDBLists_Genre / 100
            containerDBListsYear.SplitterDistance = containerDBListsYear.Width * My.Settings.ContainerDBLists_Year / 100
            containerDBListsFav.SplitterDistance = containerDBListsFav.Width * My.Settings.ContainerDBLists_Fav / 100
        End If
        ' CD grabber options passed to BASS, with FREEOLD always set to True.
        BASS_SetConfig(BASS_CONFIG_CD_AUTOSPEED, My.Settings.Grabber_AutoSpeed)
        BASS_SetConfig(BASS_CONFIG_CD_RETRY, My.Settings.Grabber_Retry)
        BASS_SetConfig(BASS_CONFIG_CD_SKIPERROR, My.Settings.Grabber_SkipError)
        BASS_SetConfig(BASS_CONFIG_CD_FREEOLD, True)
    End Sub
    ''' <summary>
    ''' The values are always copied into My.Settings, but they are written to disk only when either
    ''' save flag is on; otherwise they last for this session only.
    ''' </summary>
    Public Sub saveSettings()
        My.Settings.Top = Me.Top
        My.Settings.Left = Me.Left
        My.Settings.Width = Me.Width
        My.Settings.Hight = Me.Height
        My.Settings.GridWidth1 = lView.Columns(0).Width
        My.Settings.GridWidth2 = lView.Columns(1).Width
        My.Settings.GridWidth3 = lView.Columns(2).Width
        My.Settings.GridWidth4 = lView.Columns(3).Width
        My.Settings.GridWidth5 = lView.Columns(4).Width
        If My.Settings.SavePositionOnExit = True _
            Or My.Settings.SaveColumnLayout = True Then
            My.Settings.Save()
        End If
    End Sub
    
    ''' <summary>
    ''' When either DLL is missing from Encoder, both are copied from the plugins folder under the
    ''' directory that GetWinAMPDirectory returns. WinAMPIsPresent becomes True only when both
    ''' copies succeed (intState 2); when one was already present and only the other is copied,
    ''' intState is 1, so the flag is False. When both are already present it is True without
    ''' copying.
    ''' </summary>
    Public Sub CheckWinAMP()
        Dim strFile As String
        Dim strFile1 As String
        Dim intState As Integer
        intState = 0
        Dim strDir As String
        Dim leClass As Settings
        leClass = New Settings
        strDir = leClass.GetWinAMPDirectory
        If FileExists(My.Application.Info.DirectoryPath & "\Encoder\enc_aacplus.dll") = False _
            Or FileExists(My.Application.Info.DirectoryPath & "\Encoder\nscrt.dll") = False Then
            If strDir <> "" Then
                strFile = strDir & "\plugins\enc_aacplus.dll"
                If FileExists(strFile) Then
                    FileCopy(strFile, My.Application.Info.DirectoryPath & "\Encoder\enc_aacplus.dll")
                    intState = intState + 1
                End If
                strFile1 = strDir & "\plugins\nscrt.dll"
                If FileExists(strFile1) Then
                    FileCopy(strFile1, My.Application.Info.DirectoryPath & "\Encoder\nscrt.dll")
                    intState = intState + 1
                End If
                If intState = 2 Then
                    My.Settings.WinAMPIsPresent = True
                    My.Settings.Save()
                Else

                    My.Settings.WinAMPIsPresent = False
                    My.Settings.Save()
                End If
            Else
                intState = 0
            End If
            If intState = 2 Then
                My.Settings.WinAMPIsPresent = True
                My.Settings.Save()
            Else
                My.Settings.WinAMPIsPresent = False
                My.Settings.Save()
            End If
        Else
            My.Settings.WinAMPIsPresent = True
            My.Settings.Save()
        End If


    End Sub
    ''' <summary>
    ''' NeroIsPresent follows whether GetNeroDirectory returns a non-empty string, and it is saved
    ''' straight away.
    ''' </summary>
    Public Sub CheckNero()
        Dim leClass As Settings
        leClass = New Settings
        If leClass.GetNeroDirectory = "" Then
            My.Settings.NeroIsPresent = False
            My.Settings.Save()
        Else
            My.Settings.NeroIsPresent = True
            My.Settings.Save()
        End If
    End Sub
    ''' <summary>
    ''' FAACIsPresent follows whether faac.exe exists in the Encoder folder, and it is saved on each
    ''' check.
    ''' </summary>
    Public Sub CheckFAAC()
        If FileExists(My.Application.Info.DirectoryPath & "\Encoder\faac.exe") Then
            My.Settings.FAACIsPresent = True
            My.Settings.Save()
        Else
            My.Settings.FAACIsPresent = False
            My.Settings.Save()
        End If
    End Sub
    ''' <summary>
    ''' NeroDigitalIsPresent follows whether neroAacEnc.exe exists in the Encoder folder.
    ''' </summary>
    Public Sub CheckNeroDigital()
        If FileExists(My.Application.Info.DirectoryPath & "\Encoder\neroAacEnc.exe") Then
            My.Settings.NeroDigitalIsPresent = True
            My.Settings.Save()
        Else
            My.Settings.NeroDigitalIsPresent = False
            My.Settings.Save()
        End If
    End Sub
#End Region

End Class
End Namespace
