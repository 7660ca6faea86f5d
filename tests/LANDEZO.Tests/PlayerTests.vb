Imports System.Reflection
Imports LANDEZO.net
Imports Un4seen.Bass

' The list player on the Bass.Net stand-in's clock, its equalizer, the
' visual panel, the file-info dialog and the output device, through Main's own handlers.
Public Class PlayerTests

    ' Main with a fresh list of the given files (each "seconds" long) and nothing playing.
    Private Shared Function MainWith(ByVal seconds As Double, ParamArray names As String()) As Main
        ' MainForm gives the one running window, so its list, stream and settings carry over from
        ' test to test; stopping first keeps a track from an earlier test from playing on.
        Dim main = Program.MainForm()
        Program.Click(main._tbbStop)
        main.lView.Items.Clear()
        Dim dir = TranscodeTests.NewFolder()
        For Each n In names
            ' MakeAudio waits for ffmpeg and returns the path, so the file exists before
            ' LoadFileToList adds its row; the title "Song" is what the file-info test reads back.
            main.LoadFileToList(Program.MakeAudio(Path.Combine(dir, n), seconds, "-metadata title=Song"))
        Next
        Return main
    End Function

    ' Lets the window's timers run until done() holds or the time is up.
    Friend Shared Function Pump(ByVal done As Func(Of Boolean), Optional ByVal seconds As Double = 5) As Boolean
        ' The deadline is fixed once; with the default 5 seconds and 20 ms sleeps, done is checked
        ' about 250 times at most, each after DoEvents has let the timers' Tick handlers run on
        ' this thread.
        Dim untilTime = DateTime.Now.AddSeconds(seconds)
        While Not done() AndAlso DateTime.Now < untilTime
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        ' done is asked once more, so a condition that came true in the last pass still gives True
        ' even when the time ran out.
        Return done()
    End Function

    Private Shared Sub Raise(ByVal control As Control, ByVal name As String, ByVal args As EventArgs)
        ' Looks up the control's type in the WinForms assembly and calls its non-public On…
        ' method, as a real mouse or scroll event would, so the form's handlers run; the control
        ' must be of a type defined in that assembly.
        GetType(Control).Assembly.GetType(control.GetType().FullName).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {args})
    End Sub

    Private Shared Function Playing(ByVal main As Main) As BASSActive
        ' The state of the stream whose handle Main keeps in strm; the tests compare it with
        ' stopped, paused and playing.
        Return Bass.BASS_ChannelIsActive(main.strm)
    End Function

    <Fact>
    Public Sub PlayShowsTheTimeAndGoesOnToTheNextTrackAtTheEnd()
        Dim main = MainWith(1, "a.wav", "b.flac")
        Dim saved = My.MySettings.Default.AutoPlayNext
        ' The setting lives on the shared settings object, so it is set here and restored in
        ' Finally for the tests that follow.
        My.MySettings.Default.AutoPlayNext = True
        Try
            Program.Click(main._tbbPlay)
            Assert.Equal(0, main.currPlayTrack)
            Assert.EndsWith("a.wav", main.InfoStrip.Text)
            Assert.True(Pump(Function() main.InfoStrip.Text.StartsWith("Elapsed: ")))
            ' A 1-second file shows its total as 00:01, and elapsed and remain stay single-digit
            ' seconds.
            Assert.Matches("^Elapsed: 00:0\d Remain: 00:0\d Total: 00:01$", main.InfoStrip.Text)
            ' Waits until the end of a.wav has moved the player on to row 1.
            Assert.True(Pump(Function() main.currPlayTrack = 1))
            Assert.Equal(BASSActive.BASS_ACTIVE_PLAYING, Playing(main))
            Assert.True(main.lView.Items(1).Selected)
        Finally
            My.MySettings.Default.AutoPlayNext = saved
            Program.Click(main._tbbStop)
        End Try
    End Sub

    <Fact>
    Public Sub WithoutAutoNextThePlayerStopsAtTheEnd()
        Dim main = MainWith(0.5, "a.wav", "b.wav")
        Dim saved = My.MySettings.Default.AutoPlayNext
        My.MySettings.Default.AutoPlayNext = False
        Try
            Program.Click(main._tbbPlay)
            ' Timer1 going off marks the end of the half-second track; currPlayTrack stays 0
            ' because nothing moves on.
            Assert.True(Pump(Function() Not main.Timer1.Enabled))
            Assert.Equal(0, main.currPlayTrack)
            Assert.True(main.btnPlay.Enabled)
        Finally
            My.MySettings.Default.AutoPlayNext = saved
        End Try
    End Sub

    <Fact>
    Public Sub PauseSeekVolumeNextPreviousAndStopFromRibbonAndTray()
        Dim main = MainWith(5, "a.wav", "b.wav", "c.mp3")
        main.lView.Items(1).Selected = True
        ' Plays the selected row, here row 1.
        main.contextPlayPlay.PerformClick()
        Assert.Equal(1, main.currPlayTrack)

        Program.Click(main._tbbPause)
        Assert.Equal(BASSActive.BASS_ACTIVE_PAUSED, Playing(main))
        Assert.Equal("Player paused ...", main.InfoStrip.Text)
        Program.Click(main._tbbPause)
        Assert.Equal(BASSActive.BASS_ACTIVE_PLAYING, Playing(main))

        ' Maximum is set so that 3 lies in the slider's range; the seek happens only on mouse-up,
        ' and the position then falls between 3 and 4 seconds.
        main.sldrSeek.Maximum = 5
        main.sldrSeek.Value = 3
        Raise(main.sldrSeek, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.InRange(Bass.BASS_ChannelBytes2Seconds(main.strm, Bass.BASS_ChannelGetPosition(main.strm)), 3, 4)
        main.sldrVolume.Value = 40
        ' The slider's 40 comes back from BASS_GetVolume as 40, so the value is passed on as it
        ' is.
        Raise(main.sldrVolume, "OnScroll", EventArgs.Empty)
        Assert.Equal(40, Bass.BASS_GetVolume())

        Program.Click(main._tbbNext)
        Assert.Equal(2, main.currPlayTrack)
        ' Next from the last of three rows (index 2) gives 0, and Previous from 0 gives 2, so the
        ' list wraps both ways.
        main.contextPlayNext.PerformClick() ' the last row goes round to the first
        Assert.Equal(0, main.currPlayTrack)
        main.contextPlayPrev.PerformClick()
        Assert.Equal(2, main.currPlayTrack)
        Assert.EndsWith("c.mp3", main.InfoStrip.Text)
        Assert.Equal(BASSActive.BASS_ACTIVE_PLAYING, Playing(main))

        main.contextPlayStop.PerformClick()
        Assert.Equal(BASSActive.BASS_ACTIVE_STOPPED, Playing(main))
        Assert.True(Pump(Function() Not main.Timer1.Enabled, 2))
        Assert.Equal(2, main.currPlayTrack) ' stop does not go on to the next track
    End Sub

    <Fact>
    Public Sub DoubleClickPlaysTheRow()
        Dim main = MainWith(3, "a.wav", "b.wav")
        main.lView.Items(1).Selected = True
        Program.DoubleClick(main.lView)
        Assert.Equal(1, main.currPlayTrack)
        Assert.Equal(BASSActive.BASS_ACTIVE_PLAYING, Playing(main))
        Program.Click(main._tbbStop)
    End Sub

    ' A TAK file, which no stream of the player opens (its plug-ins are absent), after a played track.
    <Fact>
    Public Sub AFileThatNothingOpensIsReportedAfterAPlayedTrack()
        Dim main = MainWith(3, "a.wav")
        ' Sub-item 1 of a row holds its folder, so the copy lands beside a.wav; it is WAV data
        ' under a .tak name.
        Dim tak = Path.Combine(main.lView.Items(0).SubItems(1).Text, "b.tak")
        File.Copy(Path.Combine(main.lView.Items(0).SubItems(1).Text, "a.wav"), tak)
        main.LoadFileToList(tak)
        ' A track is playing first, so the failed open must also leave that state: the message is
        ' shown and Play is enabled again.
        Program.Click(main._tbbPlay)
        main.lView.Items(0).Selected = False
        main.lView.Items(1).Selected = True
        Program.DoubleClick(main.lView)
        Assert.Equal("Error during play ...", main.InfoStrip.Text)
        Assert.True(main.btnPlay.Enabled)
    End Sub

    <Fact>
    Public Sub EqualizerPresetsAndSlidersSetTheBandGainsOfThePlayingStream()
        Dim main = MainWith(3, "a.wav")
        Assert.Equal(My.MySettings.Default.EQPreset, main.cmbPresets.Text)
        Program.Click(main._tbbPlay)
        ' Setting the preset text applies it at once to the playing stream: "Full Bass" puts EQ1
        ' at 24 and band 0 (31 Hz) at gain 9.
        main.cmbPresets.Text = "Full Bass"
        Dim band As New Un4seen.Bass.AddOn.Fx.BASS_FX_DSPPEAKEQ With {.lBand = 0}
        Un4seen.Bass.AddOn.Fx.BassFx.BASS_FX_DSP_GetParameters(main.strm, band)
        Assert.Equal(24, main.EQ1.Value)
        Assert.Equal(9, band.fGain)
        Assert.Equal(31, band.fCenter)

        ' EQ10 at 5 gives band 9 (16000 Hz) a gain of -10; with EQ1's 24 giving 9, both fit gain =
        ' slider value - 15.
        main.EQ10.Value = 5
        Raise(main.EQ10, "OnScroll", EventArgs.Empty)
        band.lBand = 9
        Un4seen.Bass.AddOn.Fx.BassFx.BASS_FX_DSP_GetParameters(main.strm, band)
        Assert.Equal(-10, band.fGain)
        Assert.Equal(16000, band.fCenter)
        ' Puts back the saved preset so the shared window leaves with the gains it had.
        main.cmbPresets.Text = My.MySettings.Default.EQPreset
        Program.Click(main._tbbStop)
    End Sub

    ' Whether the box shows, on screen, the visual stand-in's green level bars.
    Private Shared Function Drawn(ByVal box As PictureBox) As Boolean
        ' Copies the box's area from the screen, so only what is really drawn counts; the column
        ' at a quarter of the width is searched top to bottom for a Lime pixel.
        Using shot As New Bitmap(box.Width, box.Height)
            Graphics.FromImage(shot).CopyFromScreen(box.PointToScreen(Point.Empty), Point.Empty, box.Size)
            Return Enumerable.Range(0, box.Height).Any(Function(y) shot.GetPixel(box.Width \ 4, y).ToArgb() = Color.Lime.ToArgb())
        End Using
    End Function

    <Fact>
    Public Sub TheChosenVisualDrawsInThePanelAndInItsWindowAndPlayGoesOn()
        Dim main = MainWith(3, "a.wav")
        ' Exactly one visual, Levels.svp, is expected in the list.
        Assert.Equal({"Levels.svp"}, main.cmbVisuals.Items.Cast(Of String)().Select(Function(v) Path.GetFileName(v)))
        Program.Click(main.fileinfo_visual)
        main.cmbVisuals.SelectedIndex = 0
        Program.Click(main._tbbPlay)
        Assert.True(Pump(Function() Drawn(main.picVisual)))
        Program.DoubleClick(main.picVisual)
        Dim window = Application.OpenForms.OfType(Of frmVisual)().Single()
        Assert.True(Pump(Function() Drawn(window.picVisual)))
        GC.Collect() ' the drawing surfaces of the ticks can be freed (a held DC made Mono's finalizer end the program)
        GC.WaitForPendingFinalizers()
        Assert.Equal(BASSActive.BASS_ACTIVE_PLAYING, Playing(main))
        window.Hide()
        Program.Click(main._tbbStop)
    End Sub

    <Fact>
    Public Sub FileInfoDialogShowsTheFileAndPlaysIt()
        Dim main = MainWith(2, "a.flac")
        main.lView.Items(0).Selected = True
        main._mnuContext_FileInfo.PerformClick()
        ' Last() takes the newest FileInfo window in case an earlier one is still open.
        Dim info = Application.OpenForms.OfType(Of LANDEZO.net.FileInfo)().Last()
        Assert.Equal("a.flac", info.lblFileName.Text)
        Assert.Equal("Song", info.lblTitle.Text)
        Assert.Equal("44100", info.lblFrequency.Text)
        info.btnPlay.PerformClick()
        Assert.EndsWith("a.flac", main.InfoStrip.Text)
        ' The dialog plays on its own stream, info.strm, not on main.strm.
        Assert.Equal(BASSActive.BASS_ACTIVE_PLAYING, Bass.BASS_ChannelIsActive(CInt(info.strm)))
        info.btnStop.PerformClick()
        Assert.True(info.btnPlay.Enabled)
        ' Played to its end, the file plays again.
        info.btnPlay.PerformClick()
        ' Play is enabled again only once the 2-second file has played to its end, well within the
        ' 5-second wait.
        Assert.True(Pump(Function() info.btnPlay.Enabled))
        info.btnPlay.PerformClick()
        Assert.Equal(BASSActive.BASS_ACTIVE_PLAYING, Bass.BASS_ChannelIsActive(CInt(info.strm)))
        info.btnStop.PerformClick()
        info.Close()
    End Sub

    <Fact>
    Public Sub ChosenOutputDeviceIsStoredAndPlayStartsOnIt()
        Dim main = MainWith(2, "a.wav")
        ' At least two devices are needed so the test can choose 0 and then go back to 1.
        Assert.True(main.cmbAudioDevice.Items.Count >= 2)
        Try
            main.cmbAudioDevice.SelectedIndex = 0
            ' Choosing a row stores both its index and its text in the settings straight away.
            Assert.Equal(0, My.MySettings.Default.AudioDevice)
            Assert.Equal(main.cmbAudioDevice.Items(0).ToString(), My.MySettings.Default.AudioDeviceName)
            Program.Click(main._tbbPlay)
            Assert.Equal(BASSActive.BASS_ACTIVE_PLAYING, Playing(main))
        Finally
            main.cmbAudioDevice.SelectedIndex = 1
            Program.Click(main._tbbStop)
        End Try
        Assert.Equal(1, My.MySettings.Default.AudioDevice)
        main.Close()
        ' Closing the default instance makes MainForm build a new window, whose start-up reads the
        ' saved device.
        Assert.Equal(1, Program.MainForm().cmbAudioDevice.SelectedIndex) ' a restart shows the saved device
    End Sub

    <Theory>
    <InlineData(0, 1)>
    <InlineData(1, 0)>
    Public Sub LibraryPlayModeDecidesTheNextTrack(ByVal mode As Integer, ByVal expected As Integer) ' standard, loop
        ' With no names, MainWith only stops play and clears the file list.
        Dim main = MainWith(3)
        Dim dir = TranscodeTests.NewFolder()
        main.lvDBFiles.Items.Clear()
        For Each n In {"a.wav", "b.wav", "c.wav"}
            Program.MakeAudio(Path.Combine(dir, n), 3)
            Dim row = main.lvDBFiles.Items.Add(n)
            For c = 1 To 11
                ' Each row gets 11 sub-items after its text: sub-item 9 holds the file name and 10
                ' the folder, and the others a random Guid, so only those two carry real values.
                row.SubItems.Add(If(c = 9, n, If(c = 10, dir, Guid.NewGuid().ToString())))
            Next
        Next
        main.lvDBFiles.Items(0).Selected = True
        Program.DoubleClick(main.lvDBFiles)
        Assert.EndsWith("a.wav", main.InfoStrip.Text)
        ' mode picks the button: with 0 (Standard) Next goes from row 0 to row 1, with 1 (Loop) it
        ' plays row 0 again.
        Program.Click({main.btnDBPlayer_Standard, main.btnDBPlayer_Loop}(mode))
        Program.Click(main._tbbNext)
        Dim played = main.lvDBFiles.SelectedItems(0).Index
        Assert.Equal(expected, played)
        Assert.EndsWith(main.lvDBFiles.Items(played).Text, main.InfoStrip.Text)
        Assert.Equal(BASSActive.BASS_ACTIVE_PLAYING, Playing(main))
        ' Standard is clicked again so the shared window does not stay in loop mode for later
        ' tests.
        Program.Click(main.btnDBPlayer_Standard)
        Program.Click(main._tbbStop)
    End Sub

End Class
