Imports System.Reflection
Imports AddIns.landezo.net
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars.Ribbon

' The running transcoder's language, skins and ribbon style from the ribbon's
' galleries, the about window, exit from the ribbon and by closing the window, the web links, the CPU load in
' the status bar and the tray icon.
Public Class ShellTests
    Private Shared ReadOnly Defaults As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "GXT", "gxt_default.xml")

    ' The ribbon's button (gallery item or bar item) that shows caption.
    Private Shared Function RibbonButton(ByVal f As main, ByVal caption As String) As Button
        Dim find As Func(Of Control, Button) = Function(c) If(TypeOf c Is Button AndAlso c.Text = caption, CType(c, Button), c.Controls.Cast(Of Control).Select(find).FirstOrDefault(Function(b) b IsNot Nothing))
        Return find(f.ribbonMain)
    End Function

    ' A user's click on it.
    Private Shared Sub ClickRibbon(ByVal f As main, ByVal caption As String)
        GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(RibbonButton(f, caption), {EventArgs.Empty})
    End Sub

    Private Shared Function Watching(ByVal f As main) As Boolean
        Dim clw = GetType(main).GetField("_CLW", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
        Return CType(GetType(CPULoadWatcher).GetField("WatcherCollection", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(clw), ICollection).Count > 0
    End Function

    <Fact>
    Public Sub LanguageFromTheGalleryChangesTheCaptions()
        If RanInProgram(Me) Then Return
        Dim f = MainForm()
        ClickRibbon(f, "Deutsch")
        Assert.Equal({"Beenden", "Einstellungen", "Skins", "0"}, {f._btnExit.Caption, f._btnSettings.Caption, f._ribSkin.Text, CStr(My.Settings.Language)})
        Assert.NotNull(RibbonButton(f, "Beenden"))
        Click(f._btnSettings)
        Assert.Equal("Ordner", Application.OpenForms.OfType(Of _Settings)().Single().itemPath.Caption)
        ClickRibbon(f, "Italiano")
        Assert.Equal("Esci", f._btnExit.Caption)
    End Sub

    <Fact>
    Public Sub SkinAndRibbonStyleFromTheGalleriesAreKept()
        If RanInProgram(Me) Then Return
        Dim f = MainForm()
        ClickRibbon(f, "Dark")
        ClickRibbon(f, "2010")
        Assert.Equal(Drawing.Color.DimGray, f.BackColor)
        Assert.Equal(RibbonControlStyle.Office2010, f.ribbonMain.RibbonStyle)
        ' Saved again later with the skin unchanged (a change of language), it is still in the file.
        My.Settings.Reload()
        ClickRibbon(f, "English")
        My.Settings.Reload()
        ' The next start as the program makes it.
        UserLookAndFeel.Default.SkinName = "Office 2013"
        Using g As New main()
            Assert.Equal("Dark", UserLookAndFeel.Default.SkinName)
            Assert.Equal(RibbonControlStyle.Office2010, g.ribbonMain.RibbonStyle)
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsVersionsCountersAndLicences()
        If RanInProgram(Me) Then Return
        Dim f = MainForm()
        Dim xs As New XmlSettings.Settings(Defaults)
        xs.SetValue("Info", "Files", "1234")
        Click(f._btnAbout)
        Dim a = Application.OpenForms.OfType(Of nAbout)().Single()
        Assert.Equal("Decoder DLL v" & FileVersionInfo.GetVersionInfo(GetType(clsDecoder).Assembly.Location).FileVersion, a.lblDecoderVersion.Text)
        Assert.StartsWith("Interface DLL v", a.lblInterfaceVersion.Text)
        Assert.Equal("1,234", a._lblTranscodedFiles.Text)
        Assert.Equal(19, a.lvCopyright.Items.Count)
        a.XtraTabControl1.SelectedTabPage = a._Tab2
        a.btnGPL.PerformClick()
        Assert.Contains("GNU", a.TextBox1.Text)
        a.SimpleButton1.PerformClick()
        Assert.False(a.Visible Or f.isAbout)
    End Sub

    ' Closing the window: the defaults are written and the user asked; No keeps the window and the CPU watch.
    <Fact>
    Public Sub ClosingTheWindowAsksAndStopsTheCpuWatchOnlyOnYes()
        If RanInProgram(Me) Then Return
        Dim f = MainForm()
        File.Delete(Defaults)
        Assert.Equal({"Confirm Closing"}, SettingsTests.Answering(Sub() f.Close(), "No"))
        Assert.True(f.Visible And Watching(f) And File.Exists(Defaults))
        Assert.Equal({"Confirm Closing"}, SettingsTests.Answering(Sub() f.Close(), "Yes"))
        Assert.False(f.Visible Or Watching(f))
    End Sub

    ' Exit from the ribbon ends the program, so it runs in a program of its own here, with a home to look in.
    <Fact>
    Public Sub ExitFromTheRibbonAsksThenWritesTheDefaultsAndEnds()
        Dim home = NewDir()
        Dim psi As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Transcoder.Tests.exe") & """ ShellTests RibbonExit") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        psi.EnvironmentVariables("MONO_IOMAP") = "all"
        psi.EnvironmentVariables("HOME") = home
        Using p = Process.Start(psi)
            Dim output = p.StandardOutput.ReadToEndAsync()
            Assert.True(p.WaitForExit(60000))
            Assert.True(p.ExitCode = 0, output.Result)
        End Using
        Assert.Equal("0", New XmlSettings.Settings(Path.Combine(home, "GXT", "gxt_default.xml")).GetValue("Info", "Files"))
    End Sub

    Public Sub RibbonExit()
        Dim f = MainForm()
        File.Delete(Defaults)
        Assert.Equal({"Confirm Closing"}, SettingsTests.Answering(Sub() Click(f._btnExit), "No"))
        Assert.True(f.Visible And Not File.Exists(Defaults))
        SettingsTests.Answering(Sub() Click(f._btnExit), "Yes")
        Environment.Exit(2)
    End Sub

    ' Each link hands its address to Process.Start, which opens it with the desktop's browser; there is none
    ' here (Mono's shell start fails), so the try reads the call from the failure.
    <Fact>
    Public Sub WebAndFacebookLinksStartTheirPages()
        If RanInProgram(Me) Then Return
        Dim f = MainForm()
        For Each link In {(f._hdWeb, "btnWeb_Click"), (f._hdFacebook, "btnFacebook_Click")}
            Dim ex = Assert.ThrowsAny(Of Exception)(Sub() Click(link.Item1)).InnerException
            Assert.IsType(Of System.ComponentModel.Win32Exception)(ex)
            Assert.Matches("Process\.Start \(System\.String fileName\)[^\n]*\n[^\n]*main\." & link.Item2 & " ", ex.StackTrace)
        Next
    End Sub

    <Fact>
    Public Sub CpuLoadShowsInTheStatusBar()
        If RanInProgram(Me) Then Return
        Dim f = MainForm()
        Assert.True(Until(Function() f._lblCPUWatch.Caption.StartsWith("CPU1: ")))
        Assert.InRange(Val(f._lblCPUWatch.Caption.Substring(6).TrimEnd("%"c)), 0, 100)
    End Sub

    <Fact>
    Public Sub TrayIconCarriesThePlayerMenu()
        If RanInProgram(Me) Then Return
        Dim f = MainForm()
        Assert.True(f.Tray.Visible AndAlso f.Tray.Icon IsNot Nothing)
        f.AddFile(MakeAudio(Path.Combine(NewDir(), "a.wav"), 3))
        SelectOnly(f)
        Assert.Same(f.fileMenu, f.Tray.ContextMenuStrip)
        f.Tray.ContextMenuStrip.Items(0).PerformClick()
        Assert.Equal(1, f.gridFiles.SelectedRowsCount)
        f.Tray.ContextMenuStrip.Items(3).PerformClick()
        Assert.Equal("a.wav", Path.GetFileName(f._lblStatus.Caption))
        f.mnuStop.PerformClick()
    End Sub

End Class
