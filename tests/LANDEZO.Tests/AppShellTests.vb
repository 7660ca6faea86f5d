Imports System.Reflection
Imports LANDEZO.net

' The main window's own jobs: the event log and its bug report, about, help, the tray icon, the colour
' style, and the window layout kept from one run to the next.
Public Class AppShellTests

    ''' <summary>
    ''' Five events go in first, so the check shows that the delete button clears several lines at
    ''' once, not only the newest one.
    ''' </summary>
    <Fact>
    Public Sub DeleteEmptiesTheEventLog()
        Dim main = Program.MainForm()
        For i = 1 To 5
            main.SetEvent("event " & i)
        Next
        Program.Click(main.btnLog_Delete)
        Assert.Empty(main.lEventView.Items)
    End Sub

    <Fact>
    Public Sub DoubleClickedLogLineOpensTheBugReport()
        Dim main = Program.MainForm()
        main.SetEvent("Error during autoupdate.")
        ' OnDoubleClick is not public on Control, so reflection raises the list's double-click
        ' without a real mouse event; this first call runs while no line is selected.
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main.lEventView, {EventArgs.Empty})
        Assert.Empty(Application.OpenForms.OfType(Of bugTracker)()) ' no line selected: nothing opens
        ' Selecting the line just added makes the second double-click open exactly one bug report,
        ' and its text must be that line's text.
        main.lEventView.Items(main.lEventView.Items.Count - 1).Selected = True
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main.lEventView, {EventArgs.Empty})
        Dim report = Application.OpenForms.OfType(Of bugTracker)().Single()
        Assert.Equal("Error during autoupdate.", report.txtBugTracker.Text)
        ' Cancel must close the report; the last assertion fails if the window is still among the
        ' open forms.
        report.btnCancel.PerformClick()
        Assert.Empty(Application.OpenForms.OfType(Of bugTracker)())
    End Sub

    <Fact>
    Public Sub AboutOpensOnceAndAgainAfterClosing()
        Dim main = Program.MainForm()
        ' Two clicks in a row must still leave a single About window; Single throws on zero
        ' windows and on two.
        Program.Click(main._tbbInfo)
        Program.Click(main._tbbInfo)
        Dim about = Application.OpenForms.OfType(Of About)().Single()
        Assert.Equal("Version 1.0.0.0", about.lblVersion.Text)
        about.btnOK.PerformClick()
        ' After OK has closed it, one more click must open it anew; the test closes that one so no
        ' About window is left open.
        Program.Click(main._tbbInfo)
        Application.OpenForms.OfType(Of About)().Single().Close()
    End Sub

    ' Mono hands the help file to the viewer MONO_HELP_VIEWER names; here a script that notes it.
    <Fact>
    Public Sub HelpAsksTheViewerForTheHelpFile()
        ' The script writes its first argument to a marker file in the temp folder, so the test
        ' can read which file the help button passed to the viewer.
        Dim viewer = Path.Combine(Path.GetTempPath(), "helpviewer.sh"), asked = Path.Combine(Path.GetTempPath(), "helpasked.txt")
        File.WriteAllText(viewer, "#!/bin/sh" & vbLf & "echo ""$1"" > " & asked & vbLf)
        ' chmod makes the script runnable, since the viewer is started as a program.
        Process.Start("chmod", "+x " & viewer).WaitForExit()
        ' Deleting the marker first means the wait below can end early only on a file written
        ' during this run.
        File.Delete(asked)
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", viewer)
        Program.Click(Program.MainForm()._tbbHelp)
        Dim waited = Stopwatch.StartNew()
        ' The viewer runs in its own process, so the test polls for up to five seconds; if the
        ' marker never appears, ReadAllText throws.
        Do Until File.Exists(asked) OrElse waited.ElapsedMilliseconds > 5000
            Threading.Thread.Sleep(50)
        Loop
        Assert.EndsWith(Path.Combine("help", "LANDEZO.chm"), File.ReadAllText(asked).Trim())
        Assert.True(File.Exists(File.ReadAllText(asked).Trim())) ' shipped beside the program
    End Sub

    <Fact>
    Public Sub TrayIconMenuShowsTheWindowAgain()
        Dim main = Program.MainForm()
        Assert.True(main.niInstance.Visible)
        Assert.Same(main.mnuTask, main.niInstance.ContextMenuStrip)
        ' Minimizing first gives the menu item something to undo; the check is that Show brings
        ' the window back to Normal.
        main.WindowState = FormWindowState.Minimized
        main.contextWindowShow.PerformClick()
        Assert.Equal(FormWindowState.Normal, main.WindowState)
    End Sub

    <Fact>
    Public Sub StyleMenuColoursTheRibbon()
        Dim main = Program.MainForm()
        Program.Click(main.btnStyle_Black)
        ' Black and blue each set a fixed RGB back colour, and checking both in turn shows that
        ' the second click replaces the first.
        Assert.Equal(Drawing.Color.FromArgb(83, 83, 83), main.RibbonControl1.BackColor)
        Program.Click(main.btnStyle_Blue)
        Assert.Equal(Drawing.Color.FromArgb(191, 219, 255), main.RibbonControl1.BackColor)
    End Sub

    ' Closing the window keeps its place, the list's column widths and the library's splitters when the
    ' layout options are on; the next start puts them back.
    <Fact>
    Public Sub ClosingKeepsTheLayoutForTheNextStart()
        ' Both layout options must be on for Close to store the layout.
        SettingsTests.Keeping("SavePositionOnExit SaveDBPlayerLayout", Sub()
            My.MySettings.Default.SavePositionOnExit = True
            My.MySettings.Default.SaveDBPlayerLayout = True
            Dim main = Program.MainForm()
            main.SetBounds(40, 30, 900, 700)
            main.lView.Columns(0).Width = 123
            ' The splitters are set to a half, a quarter and a third of their containers' widths,
            ' so they can be checked as percentages even if the restored widths differ.
            main.conatinerDBPlayer.SplitterDistance = main.conatinerDBPlayer.Width \ 2
            main.containerDBListsAlbum.SplitterDistance = main.containerDBListsAlbum.Width \ 4
            ' The artist splitter is set only after its tab is shown, and that tab is opened again
            ' before the check.
            Program.Click(main.tab_Artistlist)
            main.containerDBListsArtist.SplitterDistance = main.containerDBListsArtist.Width \ 3
            main.Close()
            ' Reload drops values held in memory, so the next window sees only what Close saved.
            My.MySettings.Default.Reload() ' what the next start reads from disk
            main = Program.MainForm()
            Assert.Equal(New Drawing.Rectangle(40, 30, 900, 700), main.Bounds)
            Assert.Equal(123, main.lView.Columns(0).Width)
            Program.Click(main.tab_Artistlist)
            ' Example: a container 800 wide with distance 400 gives Math.Round(50.0) = 50;
            ' rounding to whole percent leaves room for a pixel of drift.
            Assert.Equal({50.0, 25.0, 33.0}, {Math.Round(main.conatinerDBPlayer.SplitterDistance / main.conatinerDBPlayer.Width * 100), Math.Round(main.containerDBListsAlbum.SplitterDistance / main.containerDBListsAlbum.Width * 100), Math.Round(main.containerDBListsArtist.SplitterDistance / main.containerDBListsArtist.Width * 100)})
        End Sub)
    End Sub

End Class
