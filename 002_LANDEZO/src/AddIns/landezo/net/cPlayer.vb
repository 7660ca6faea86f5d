' Plays the file selected in the main form's grid through BASS, picking a decoder add-on by file
' extension, and updates progress and level bars from a timer tick. StartPlay either resumes a
' paused stream or stops the current stream, initialises the default device at 44100 Hz,
' increments a play counter in a settings XML, creates an auto-freeing stream and enables the
' form's timer. PlayPrev and PlayNext move the grid selection with wrap-around and restart
' playback. TimerTick moves to the next file once the rounded progress reaches 100. The shared
' fields strm and isPaused tie these calls together.
Imports System.IO
Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn.Enc
Imports Un4seen.Bass.AddOn.EncOpus
Imports Un4seen.Bass.AddOn.Opus
Imports Un4seen.Bass.AddOn.Aac
Imports Un4seen.Bass.AddOn.Ac3
Imports Un4seen.Bass.AddOn.Ape
Imports Un4seen.Bass.AddOn.Flac
Imports Un4seen.Bass.AddOn.Mpc
Imports Un4seen.Bass.AddOn.Ofr
Imports Un4seen.Bass.AddOn.Tta
Imports Un4seen.Bass.AddOn.Winamp
Imports Un4seen.Bass.AddOn.Wma
Imports Un4seen.Bass.AddOn.Wv
Imports Un4seen.Bass.AddOn.Spx
Imports Un4seen.Bass.AddOn.Cd
Imports Un4seen.Bass.AddOn.Fx
Imports Un4seen.Bass.AddOn.Midi
Imports System.Timers

Namespace AddIns.landezo.net
Public Class cPlayer


    ''' <summary>
    ''' While True, StartPlay resumes through Pause instead of loading the selected row.
    ''' </summary>
    Dim isPaused As Boolean = False

    ''' <summary>
    ''' Pause sets this to the channel position in bytes, and StartPlay resets it to 0.
    ''' </summary>
    Dim pausePosition As Integer = 0

    ''' <summary>
    ''' Handle of the current BASS stream; 0 means no stream was created.
    ''' </summary>
    Dim strm As Integer
    Dim waPlugIns() As String
    Dim waPlugIn As String
    Dim waExt As String
    ''' <summary>
    ''' StopPlayer unloads a Winamp plugin with this handle only when it is nonzero.
    ''' </summary>
    Dim waHandle As Integer
    Dim wavHandle As Integer
    Dim mFile As FileInfo
    Dim mExt As String = ""

    Private WithEvents Timer As New Timers.Timer


    ''' <summary>
    ''' StartPlay raises this after BASS_Init with the device volume, so listeners can sync a
    ''' control.
    ''' </summary>
    Public Event Volume(ByVal m As Single)
    
    Public Sub SetVolume(m As Single)
        Bass.BASS_SetVolume(m)
    End Sub


Public Sub StartPlay()

        If isPaused Then

            Me.Pause()

        Else
            Dim lvFiles = landezo.net.main.gridFiles
            If lvFiles.RowCount = 0 Then Exit Sub
            ' With nothing selected, row 0 is selected, so Play on a fresh list starts at the top.
            If lvFiles.SelectedRowsCount = 0 Then lvFiles.SelectRow(0)

            Dim FileIndex = lvFiles.GetSelectedRows()

            ' Only the first selected row is played.
            Dim row As cFile = CType(lvFiles.GetRow(FileIndex(0)), cFile)
            Dim filePath = row.Filename

            mFile = My.Computer.FileSystem.GetFileInfo(filePath)
            mExt = LCase(mFile.Extension)
            ' This must run before BASS_Init: StopPlayer calls BASS_Free, and BASS_Init fails
            ' while the device is still initialised.
            StopPlayer()

            strm = 0


            If Not Bass.BASS_Init(-1, 44100, BASSInit.BASS_DEVICE_DEFAULT, IntPtr.Zero, Guid.Empty) Then
                main._lblStatus.Caption = "Error init device."
                Exit Sub
            End If

            RaiseEvent Volume(Bass.BASS_GetVolume)

            Dim m_Defaults As XmlSettings.Settings = New XmlSettings.Settings(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\GXT\" & "gxt_default.xml")
            ' The stored count is read as a Long and written back one higher, e.g. "41" becomes
            ' "42".
            Dim played = CLng(m_Defaults.GetValue("Info", "Played")) + 1
            m_Defaults.SetValue("Info", "Played", CStr(played))


            ' mExt is lower-cased, so ".MP3" matches ".mp3"; an unlisted extension leaves strm at
            ' 0.
            Select Case mExt

                Case ".mp3", ".mp2", ".mp1", ".wav", ".aiff", ".ogg"
                    ' With BASS_STREAM_AUTOFREE, BASS frees the stream itself when playback ends
                    ' or is stopped.
                    strm = Bass.BASS_StreamCreateFile(filePath, 0, 0, BASSFlag.BASS_STREAM_AUTOFREE)
                Case ".ac3"
                    strm = BassAc3.BASS_AC3_StreamCreateFile(filePath, 0, 0, BASSFlag.BASS_STREAM_AUTOFREE)
                Case ".flac"
                    strm = BassFlac.BASS_FLAC_StreamCreateFile(filePath, 0, 0, BASSFlag.BASS_STREAM_AUTOFREE)
                Case ".mpc", ".mpp", ".mp+"
                    strm = BassMpc.BASS_MPC_StreamCreateFile(filePath, 0, 0, BASSFlag.BASS_STREAM_AUTOFREE)
                Case ".ofr", ".ofs"
                    strm = BassOfr.BASS_OFR_StreamCreateFile(filePath, 0, 0, BASSFlag.BASS_STREAM_AUTOFREE)
                Case ".tta"
                    strm = BassTta.BASS_TTA_StreamCreateFile(filePath, 0, 0, BASSFlag.BASS_STREAM_AUTOFREE)
                Case ".wv"
                    strm = BassWv.BASS_WV_StreamCreateFile(filePath, 0, 0, BASSFlag.BASS_STREAM_AUTOFREE)
                Case ".mp4", ".aac", ".m4a"
                    strm = BassAac.BASS_AAC_StreamCreateFile(filePath, 0, 0, BASSFlag.BASS_STREAM_AUTOFREE)
                Case ".ape", ".apl"
                    strm = BassApe.BASS_APE_StreamCreateFile(filePath, 0, 0, BASSFlag.BASS_STREAM_AUTOFREE)
                Case ".wma", ".wmv"
                    strm = BassWma.BASS_WMA_StreamCreateFile(filePath, 0, 0, BASSFlag.BASS_STREAM_AUTOFREE)
                Case ".spx"
                    strm = BassSpx.BASS_SPX_StreamCreateFile(filePath, 0, 0, BASSFlag.BASS_STREAM_AUTOFREE)
                Case ".cda"
                    strm = BassCd.BASS_CD_StreamCreateFile(filePath, BASSFlag.BASS_STREAM_AUTOFREE)
                Case ".opus"
                    strm = BassOpus.BASS_OPUS_StreamCreateFile(filePath, 0, 0, BASSFlag.BASS_STREAM_AUTOFREE)
                Case ".shn"
                    ' The Winamp input plugin is loaded from the waplugins folder beside the
                    ' executable; the returned handle is not stored.
                    BassWinamp.BASS_WINAMP_LoadPlugin(My.Application.Info.DirectoryPath & "\waplugins\in_shn.dll")
                    strm = BassWinamp.BASS_WINAMP_StreamCreate(filePath, BASSFlag.BASS_STREAM_AUTOFREE)
                Case ".pac"
                    BassWinamp.BASS_WINAMP_LoadPlugin(My.Application.Info.DirectoryPath & "\waplugins\in_lpac.dll")
                    strm = BassWinamp.BASS_WINAMP_StreamCreate(filePath, BASSFlag.BASS_STREAM_AUTOFREE)
                Case ".tak"
                    BassWinamp.BASS_WINAMP_LoadPlugin(My.Application.Info.DirectoryPath & "\waplugins\in_tak.dll")
                    strm = BassWinamp.BASS_WINAMP_StreamCreate(filePath, BASSFlag.BASS_STREAM_AUTOFREE)
            End Select


            ' BASS returns 0 on failure, and an unmatched extension also reaches this check with
            ' 0.
            If strm = 0 Then
                main._lblStatus.Caption = "Error during play ..."
                Exit Sub
            End If


            main.Timer1.Enabled = True

            ' Passing False plays from the current position, which is the start of a newly created
            ' stream.
            Bass.BASS_ChannelPlay(strm, False)

            
            main.Enabled = True

            isPaused = False

            pausePosition = 0

            main._lblStatus.Caption = "Play file: " & filePath

        End If


    End Sub

    Public Sub StopPlayer()
        ' Each step runs even if an earlier one fails, for example when no stream exists.
        On Error Resume Next
        Bass.BASS_ChannelStop(strm)

        If waHandle <> 0 Then
            Bass.BASS_StreamFree(strm)
            BassWinamp.BASS_WINAMP_UnloadPlugin(waHandle)
            BassWinamp.FreeMe()
        End If

        Bass.BASS_StreamFree(strm)
        Bass.BASS_Stop()
        ' The device is released here, so every new file needs StartPlay to call BASS_Init again.
        Bass.BASS_Free()
        ' A stopped file is not resumed: the next Play starts the selected row.
        isPaused = False

        main._prgFile.EditValue = 0
        main.Timer1.Enabled = False

    End Sub

    Public Sub Pause()
        ' Toggles: resuming with restart False continues from the paused point; pausing stops the
        ' timer so progress is frozen.
        If isPaused Then
            Bass.BASS_ChannelPlay(strm, False)
            isPaused = False
            main.Timer1.Enabled = True

        Else
            Bass.BASS_ChannelPause(strm)
            isPaused = True
            pausePosition = Bass.BASS_ChannelGetPosition(strm)

            main.Timer1.Enabled = False


        End If
    End Sub


    Public Sub PlayPrev()


        Dim lvFiles = landezo.net.main.gridFiles

        If lvFiles.RowCount = 0 Then Exit Sub

        If lvFiles.SelectedRowsCount = 0 Then lvFiles.SelectRow(0)

        Dim FileIndex = lvFiles.GetSelectedRows()

        Dim i As Integer


        Dim fIndex As Integer = FileIndex(0)

        ' Wraps backwards: with 5 rows, row 0 goes to row 4.
        If fIndex = 0 Then
            i = lvFiles.RowCount - 1
        Else
            i = fIndex - 1
        End If


        ' All rows are cleared first so the target is the only selection, which StartPlay then
        ' reads as the first selected row.
        For lii As Integer = 0 To lvFiles.RowCount - 1
            lvFiles.UnselectRow(lii)

        Next


        lvFiles.SelectRow(i)


        ' Cleared so that StartPlay loads the new row instead of resuming the old stream.
        isPaused = False
        StopPlayer()

        StartPlay()

    End Sub
    Public Sub PlayNext()

        Dim lvFiles = landezo.net.main.gridFiles
        If lvFiles.RowCount = 0 Then Exit Sub

        If lvFiles.SelectedRowsCount = 0 Then lvFiles.SelectRow(0)

        Dim FileIndex = lvFiles.GetSelectedRows()


        Dim i As Integer
        Dim fIndex As Integer = FileIndex(0)

        ' Wraps forwards: with 5 rows, row 4 goes to row 0.
        If fIndex = lvFiles.RowCount - 1 Then
            i = 0
        Else
            i = fIndex + 1
        End If

        For lii As Integer = 0 To lvFiles.RowCount - 1

            lvFiles.UnselectRow(lii)

        Next

        lvFiles.SelectRow(i)

        isPaused = False
        StopPlayer()

        StartPlay()

    End Sub


Public Sub TimerTick()
        Dim level As Integer, pos As Integer, len As Integer
        Dim percent As Integer, lvol As Integer, rvol As Integer

        len = Bass.BASS_ChannelGetLength(strm)
        pos = Bass.BASS_ChannelGetPosition(strm)

        ' The Double ratio is rounded into an Integer, e.g. 2,500,000 of 5,000,000 bytes gives 50;
        ' any ratio of 0.995 or more rounds to 100.
        percent = (pos / len) * 100
        main._prgFile.EditValue = percent

        ' BASS packs the left level in the low word and the right level in the high word.
        level = Bass.BASS_ChannelGetLevel(strm)

        lvol = LoWord(level)
        rvol = HiWord(level)

        Try

            ' The level is divided by 10000 and multiplied by 20, i.e. divided by 500, so 5000
            ' gives 10; the Try ignores any error from setting the bars.
            main.barLeft.EditValue = Math.Round(lvol / 100 / 100 * 20, 0)
            main.barRight.EditValue = Math.Round(rvol / 100 / 100 * 20, 0)


        Catch
            'ignore error
        End Try

        ' The next file plays once rounded progress hits 100, wrapping to row 0 after the last
        ' row.
        If percent = 100 Then
            PlayNext()

        End If

    End Sub

    ''' <summary>
    ''' Keeps the low 16 bits, e.g. &amp;H12345678 gives &amp;H5678.
    ''' </summary>
    Private Function LoWord(ByVal lparam As Long) As Long


        LoWord = lparam And &HFFFF
    End Function

    ''' <summary>
    ''' Integer division truncates toward zero, so a negative value is stepped down by 1 before
    ''' masking; e.g. -1 gives 0 - 1 = -1, which masks to &amp;HFFFF.
    ''' </summary>
    Private Function HiWord(ByVal lparam As Long) As Long

        If lparam < 0 Then
            HiWord = ((lparam \ &H10000) - 1) And &HFFFF
        Else
            HiWord = lparam \ &H10000
        End If
    End Function

End Class
End Namespace
