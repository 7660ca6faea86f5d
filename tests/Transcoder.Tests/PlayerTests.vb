Imports System.Reflection
Imports AddIns.landezo.net
Imports Un4seen.Bass

' The player of the running transcoder (cPlayer on the Bass.Net stand-in): play, pause, stop, next, back from
' the ribbon, the file list's context menu and a double-click; the move to the next file at the end, the level
' meters, the play counter and the volume bar.
Public Class PlayerTests
    Private Shared Function Playing(ByVal f As main) As String
        Return Path.GetFileName(f._lblStatus.Caption)
    End Function

    <Fact>
    Public Sub PlaysPausesAndStepsThroughTheList()
        If RanInProgram(Me) Then Return
        Dim f = MainForm(), dir = NewDir()
        f.AddFile(MakeAudio(Path.Combine(dir, "a.wav"), 3))
        f.AddFile(MakeAudio(Path.Combine(dir, "b.mp3"), 3))
        SelectOnly(f, 0)
        Click(f._playPlay)
        Assert.Equal("a.wav", Playing(f))
        Assert.Equal(100.0F, CSng(f.tbVolume.EditValue))
        Assert.True(Until(Function() CInt(f._prgFile.EditValue) > 0 AndAlso CDbl(f.barLeft.EditValue) > 0 AndAlso CDbl(f.barRight.EditValue) > 0))
        Assert.Equal("1", New XmlSettings.Settings(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "GXT", "gxt_default.xml")).GetValue("Info", "Played"))

        Click(f._playPause)
        Assert.False(f.Timer1.Enabled)
        Click(f._playPause)
        Assert.True(f.Timer1.Enabled)
        Click(f._playNext)
        Assert.Equal("b.mp3", Playing(f))
        Assert.Equal({1}, f.gridFiles.GetSelectedRows())
        Click(f._playNext)
        Assert.Equal("a.wav", Playing(f))
        Click(f._playBack)
        Assert.Equal("b.mp3", Playing(f))
        Click(f._playStop)
        Assert.False(f.Timer1.Enabled)
        Assert.Equal(BASSActive.BASS_ACTIVE_STOPPED, Bass.BASS_ChannelIsActive(1))

        ' The context menu of the list, then a double-click on it.
        f.mnuBack.PerformClick()
        Assert.Equal("a.wav", Playing(f))
        f.mnuPause.PerformClick()
        Assert.False(f.Timer1.Enabled)
        f.mnuStop.PerformClick()
        SelectOnly(f, 1)
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f.gridTagger, {EventArgs.Empty})
        Assert.Equal("b.mp3", Playing(f))
        f.mnuStop.PerformClick()
    End Sub

    <Fact>
    Public Sub GoesOnToTheNextFileAtTheEndAndSetsTheVolume()
        If RanInProgram(Me) Then Return
        Dim f = MainForm(), dir = NewDir()
        f.AddFile(MakeAudio(Path.Combine(dir, "short.wav"), 0.5))
        f.AddFile(MakeAudio(Path.Combine(dir, "next.mp3"), 3))
        ' The user drags the volume bar to 40.
        Dim find As Func(Of Control, TrackBar) = Function(c) If(TryCast(c, TrackBar), c.Controls.Cast(Of Control).Select(find).FirstOrDefault(Function(t) t IsNot Nothing))
        Dim bar = find(f.ribbonMain)
        bar.Value = 40
        GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(bar, {EventArgs.Empty})
        Assert.Equal(0.4F, Bass.BASS_GetVolume())

        SelectOnly(f, 0)
        f.mnuPlay.PerformClick()
        Assert.Equal(40.0F, CSng(f.tbVolume.EditValue))
        Assert.True(Until(Function() Playing(f) = "next.mp3"))
        Assert.Equal({1}, f.gridFiles.GetSelectedRows())
        f.mnuStop.PerformClick()
    End Sub
End Class
