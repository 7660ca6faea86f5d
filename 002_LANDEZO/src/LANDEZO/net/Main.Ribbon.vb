' Handles the main ribbon window's start, close and commands. On load it prepares folders and
' settings, and on close it saves the layout and the settings. Ribbon, toolbar and context-menu
' clicks become calls into the player, encoder, transcoder and dialog code held elsewhere in the
' class. The ribbon tabs and Bar1's dock tabs are kept in step, since choosing either one selects
' its partner. Flags shared with the rest of the class (isAbout, isProps, isEncoder, flgStop,
' flgCancel, dbPlayer) gate windows and signal playback and encoding. My.Settings.AURun links the
' load, paint and closing handlers so that the automatic update check happens at most once per
' run.
Imports System.Text
Imports System.Windows.Forms.ListViewItem
Imports System.Data.OleDb

Imports System.Drawing.Text
Imports Un4seen.Bass
Imports Un4seen.Bass.AddOn.Fx
Imports Un4seen.Bass.Misc
Imports Un4seen.Bass.AddOn.Enc
Imports Un4seen.Bass.AddOn.EncMP3
Imports Un4seen.Bass.AddOn.Cue
Imports Un4seen.Bass.AddOn.Tags
Imports Un4seen.Bass.AddOn.Mix
Imports Un4seen.Bass.AddOn.Vis
Imports Un4seen.Bass.AddOn.SoundIn

Namespace LANDEZO.net
Partial Public Class Main
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ''' <summary>
    ''' Designer-declared controls; WithEvents is what lets the Handles clauses in this class bind
    ''' their events.
    ''' </summary>
    Friend WithEvents btnLog_Copy As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Log As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents btn_Tak As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtSearch As DevComponents.DotNetBar.Controls.TextBoxX
    Friend WithEvents TabControlPanel19 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tab_Search As DevComponents.DotNetBar.TabItem
    Friend WithEvents PanelEx13 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents lblDB_Search As System.Windows.Forms.Label
    Friend WithEvents btnDB_Search As System.Windows.Forms.Button
    Friend WithEvents txtDB_Search As System.Windows.Forms.TextBox
    Friend WithEvents TabControlPanel20 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tab_SoundControl As DevComponents.DotNetBar.TabItem
    Friend WithEvents mixerPanel As DevComponents.DotNetBar.PanelEx
    ''' <summary>
    ''' Ten track bars, declared from EQ10 down to EQ1; each is a separate control with no shared
    ''' array.
    ''' </summary>
    Friend WithEvents EQ10 As System.Windows.Forms.TrackBar
    Friend WithEvents EQ9 As System.Windows.Forms.TrackBar
    Friend WithEvents EQ8 As System.Windows.Forms.TrackBar
    Friend WithEvents EQ7 As System.Windows.Forms.TrackBar
    Friend WithEvents EQ6 As System.Windows.Forms.TrackBar
    Friend WithEvents EQ5 As System.Windows.Forms.TrackBar
    Friend WithEvents EQ4 As System.Windows.Forms.TrackBar
    Friend WithEvents EQ3 As System.Windows.Forms.TrackBar
    Friend WithEvents EQ2 As System.Windows.Forms.TrackBar
    Friend WithEvents EQ1 As System.Windows.Forms.TrackBar
    Friend WithEvents Bar_Volume As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents btnDBPlayer_VolumeMinus As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDBPlayer_VolumePlus As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents cmbPresets As System.Windows.Forms.ComboBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BadMoodToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LowMoodToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PleasantMoodToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SubduedMoodToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MerryMoodToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' The start: working folders (and tmp\ for pictures and downloads), saved settings, language,
    ''' visual plug-ins, encoder probes, the open-file filter, the folder tree, and the start folder,
    ''' station list and library when their settings ask for them.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The application folder anchors the tmp folder and the existence test that decides
        ' whether initPath runs.
        Dim appDir As String = My.Application.Info.DirectoryPath
        My.Settings.AURun = False ' a new run: the auto-update has not looked yet (Exit's End skips the reset at closing)
        ' initPath points the four path settings at the program's folders, so it runs while they are missing only.
        If Not System.IO.Directory.Exists(System.IO.Path.Combine(appDir, "Grabber")) Then initPath()
        ' Runs on every start, unlike initPath; CreateDirectory leaves an existing tmp folder
        ' untouched.
        System.IO.Directory.CreateDirectory(System.IO.Path.Combine(appDir, "tmp"))
        ' RunSettings comes before LoadLanguage, so the language is read from My.Settings only
        ' after the saved settings have been applied.
        RunSettings()
        LoadLanguage(My.Settings.Language)
        LoadVisuals()
        CheckWinAMP()
        CheckNero()
        CheckFAAC()
        CheckNeroDigital()
        ' Builds the pattern list from the DeEncoder table; for the formats mp3 and flac this
        ' gives "*.mp3;*.flac;", and the filter becomes "Audio files|*.mp3;*.flac;|All files|*.*".
        Dim exts As String = ""
        For i As Integer = 0 To fSettings.formatCount
            exts &= "*." & fSettings.DeEncoder(i).Format & ";"
        Next
        strFilter = "Audio files|" & exts & "|All files|*.*"
        ' The folder tree is filled before the optional start folder is loaded.
        FillRootTree(sysTree, False)
        If My.Settings.LoadDirectoryOnStartUp Then LoadStartUpDirectory()
        If My.Settings.NetRadio_LoadOnStart Then
            ' The station list is loaded before btnRadioSave is enabled, so saving is offered only
            ' once there is a list to save.
            Dim radio As New cRadioList
            radio.LoadRadioList()
            btnRadioSave.Enabled = True
        End If
        If My.Settings.DB_LoadAtStartup Then
            ' ReloadDB runs only when DB_LoadAtStartup is set; otherwise the library is not loaded
            ' during start-up.
            Dim db As New cDB
            db.ReloadDB()
        End If
        ' The list index is the device number BASS_Init takes: 0 is no sound, 1 the first device.
        cmbAudioDevice.Items.AddRange(New Object() {"No sound", "Default device"})
        ' Only two items exist, so the stored AudioDevice must be 0 or 1 to be a valid index here.
        cmbAudioDevice.SelectedIndex = My.Settings.AudioDevice
    End Sub

    Private Sub Main_Paint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Paint, Me.Shown
        ' A cAutoUpdate instance is created on every Paint and Shown event, but RunAutoUpdate is
        ' called only on the guarded path below.
        Dim AutoUpdate As New cAutoUpdate
        ' The first paint or showing after the start looks for an update when the setting asks; AURun keeps it to once a run.
        If My.Settings.RunAutoUpdate And Not My.Settings.AURun Then My.Settings.AURun = True : AutoUpdate.RunAutoUpdate()
    End Sub

    ''' <summary>
    ''' Creates the four working folders under the program folder, stores their paths in the
    ''' settings and saves them at once. Any exception is written to the event log instead of being
    ''' raised.
    ''' </summary>
    Public Sub initPath()
        Try
            ' CreateDirectory passes over a folder that already exists, so the rest are made and
            ' the stored paths set whichever of them are there.
            My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\Grabber")
            My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\outDir")
            My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\tempDir")
            My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\debugDir")

            My.Settings.Grabber_Path = My.Application.Info.DirectoryPath & "\Grabber"
            My.Settings.outDir = My.Application.Info.DirectoryPath & "\outDir"
            My.Settings.tempDir = My.Application.Info.DirectoryPath & "\tempDir"
            My.Settings.debugDir = My.Application.Info.DirectoryPath & "\debugDir"

            My.Settings.Save()
        Catch ex As Exception
            ' The full text, the stack trace and the failing method are logged as three separate
            ' events, all passed 1 as the second argument.
            SetEvent(ex.ToString, 1)
            SetEvent(ex.StackTrace, 1)
            SetEvent(ex.TargetSite.ToString, 1)
        End Try
    End Sub

    Private Sub Main_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' On activation the plug-in is always resized to the main form's picVisual, whatever
        ' visWindow says.
        BassVis.BASS_SONIQUEVIS_Resize(visPlugin, picVisual.Width, picVisual.Height)
        Dim test As Boolean = My.Settings.SaveDBPlayerLayout
    End Sub

    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Each split position is saved as a percentage of its container's size. For example, a
        ' Panel1 300 pixels wide in a container 1200 pixels wide stores 25.
        If My.Settings.SaveDBPlayerLayout Then
            My.Settings.ContainerDBPlayer = conatinerDBPlayer.Panel1.Width / conatinerDBPlayer.Width * 100
            My.Settings.ContainerDBFileLists = containerDBFilelists.Panel1.Height / containerDBFilelists.Height * 100
            My.Settings.ContainerDBLists_Album = containerDBListsAlbum.Panel1.Width / containerDBListsAlbum.Width * 100
            My.Settings.ContainerDBLists_Artist = containerDBListsArtist.Panel1.Width / containerDBListsArtist.Width * 100
            My.Settings.ContainerDBLists_Genre = containerDBListsGenre.Panel1.Width / containerDBListsGenre.Width * 100
            My.Settings.ContainerDBLists_Year = containerDBListsYear.Panel1.Width / containerDBListsYear.Width * 100
            My.Settings.ContainerDBLists_Fav = containerDBListsFav.Panel1.Width / containerDBListsFav.Width * 100

        End If
        ' Clearing AURun and saving before saveSettings means the next start begins with the
        ' update check still pending. Only this closing path does that, not the Exit button.
        My.Settings.AURun = False
        My.Settings.Save()
        saveSettings()
        ' The icon is hidden before the reference is dropped, so it does not stay visible once the
        ' form has closed.
        niInstance.Visible = False

        niInstance = Nothing
    End Sub

    Private Sub _tbbAddDirectory_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbbAddDirectory.Click
        ' Show returns immediately, so clearing the local variable does not close the window. The
        ' form stays open and is owned by Main.
        Dim AddDirTranscoder As New AddDirTranscoder
        AddDirTranscoder.Show(Me)
        AddDirTranscoder = Nothing
    End Sub

    Private Sub Main_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps the single event column 5 pixels narrower than the list, so it follows the form's
        ' width on every resize.
        lEventView.Columns(0).Width = lEventView.Width - 5
        ResizeVisual()
    End Sub

    ''' <summary>
    ''' visWindow chooses the target. When it is false the plug-in is sized to the main form's
    ''' picVisual, and when it is true to the picVisual of frmV.
    ''' </summary>
    Sub ResizeVisual()
        If Not visWindow Then
            BassVis.BASS_SONIQUEVIS_Resize(visPlugin, picVisual.Width, picVisual.Height)
        Else
            BassVis.BASS_SONIQUEVIS_Resize(visPlugin, frmV.picVisual.Width, frmV.picVisual.Height)
        End If
    End Sub

    ''' <summary>
    ''' Matches on the clicked item's text. The Net Player case repeats the station-list load that
    ''' Main_Load and Bar1_DockTabChange do, so the list is reloaded on each visit when
    ''' NetRadio_LoadOnStart is set.
    ''' </summary>
    Private Sub RibbonControl1_ItemClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RibbonControl1.ItemClick
        ' sender is an Object, so ToString is called on the runtime type. An unmatched text falls
        ' through and changes nothing.
        Select Case sender.ToString
            Case "Transcoder"
                Bar1.SelectedDockContainerItem = DockContainerItem1
            Case "Net Player"
                Bar1.SelectedDockContainerItem = DockContainerItem2
                If My.Settings.NetRadio_LoadOnStart Then
                    Dim radio As New cRadioList
                    radio.LoadRadioList()
                    btnRadioSave.Enabled = True
                End If
            Case "Player"
                Bar1.SelectedDockContainerItem = DockContainerItem6
            Case "Web"
                Bar1.SelectedDockContainerItem = WebView
            Case "Log"
                Bar1.SelectedDockContainerItem = LogView
        End Select
    End Sub

    Private Sub Bar1_BeforeDockTabDisplayed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Bar1.BeforeDockTabDisplayed
    End Sub


    Private Sub Bar1_DockTabChange(ByVal sender As Object, ByVal e As DevComponents.DotNetBar.DockTabChangeEventArgs) Handles Bar1.DockTabChange
        ' Tag is compared with fixed strings. A dock tab whose Tag matches none of them leaves the
        ' ribbon selection unchanged.
        Select Case e.NewTab.Tag
            Case "TranscoderWindow"
                RibbonControl1.SelectedRibbonTabItem = Transcoder
            Case "NetPlayerWindow"
                RibbonControl1.SelectedRibbonTabItem = NetPlayer
                ' This uses the same start-up setting as Main_Load to decide whether switching to
                ' the net player reloads the station list.
                If My.Settings.NetRadio_LoadOnStart Then
                    Dim radio As New cRadioList
                    radio.LoadRadioList()
                    btnRadioSave.Enabled = True
                End If
            Case "PlayerWindow"
                RibbonControl1.SelectedRibbonTabItem = Player
            Case "WebView"
                RibbonControl1.SelectedRibbonTabItem = Web
            Case "LogView"
                RibbonControl1.SelectedRibbonTabItem = Log
        End Select
    End Sub

    ''' <summary>
    ''' The home page opens in the system's default handler rather than in the embedded WWW browser.
    ''' </summary>
    Private Sub _mnuWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbbWeb.Click
        Process.Start("http://www.vendor.example")
    End Sub

    ''' <summary>
    ''' The web tab's browser buttons and the link buttons, which open their page in WWW (the codec
    ''' and audio pages are those the program's credits name).
    ''' </summary>
    Private Sub btnWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWeb_WebHome.Click, btnWeb_Home.Click, btnWeb_Forum.Click, btnWeb_Downloads.Click, btnWeb_Audio1.Click, btnWeb_Audio2.Click, btnWeb_Audio3.Click, btn_MP3.Click, btn_MP2.Click, btn_MPC.Click, btn_FLAC.Click, btn_APE.Click, btn_WV.Click, btn_TTA.Click, btn_WMA.Click, btn_MP4ALS.Click, btn_LPAC.Click, btn_Tak.Click
        ' sender.Name is resolved at run time because sender is typed Object. Buttons not listed
        ' here are ignored.
        Select Case CStr(sender.Name)
            Case "btnWeb_WebHome", "btnWeb_Home" : WWW.Navigate("http://www.vendor.example")
            Case "btnWeb_Forum" : WWW.Navigate("http://www.vendor.example/forum")
            Case "btnWeb_Downloads" : WWW.Navigate("http://www.vendor.example/downloads")
            Case "btnWeb_Audio1" : WWW.Navigate("http://www.un4seen.com")
            Case "btnWeb_Audio2" : WWW.Navigate("http://www.maresweb.de")
            Case "btnWeb_Audio3" : WWW.Navigate("http://www.xiph.org")
            Case "btn_MP3" : WWW.Navigate("http://www.mp3dev.org")
            Case "btn_MP2" : WWW.Navigate("http://ffmpeg.sourceforge.net")
            Case "btn_MPC" : WWW.Navigate("http://www.personal.uni-jena.de/~pfk/mpp/index2.html")
            Case "btn_FLAC" : WWW.Navigate("http://flac.sourceforge.net")
            Case "btn_APE" : WWW.Navigate("http://www.monkeysaudio.com")
            Case "btn_WV" : WWW.Navigate("http://www.wavpack.com")
            Case "btn_TTA" : WWW.Navigate("http://www.true-audio.com")
            Case "btn_WMA" : WWW.Navigate("http://www.microsoft.com")
            ' Two buttons lead to the same page.
            Case "btn_MP4ALS" : WWW.Navigate("http://www.nue.tu-berlin.de/wer/liebchen/lpac.html")
            Case "btn_LPAC" : WWW.Navigate("http://www.nue.tu-berlin.de/wer/liebchen/lpac.html")
            Case "btn_Tak" : WWW.Navigate("http://www.thbeck.de/Tak/Tak.html")
        End Select
    End Sub

    Private Sub btnWeb_Back_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWeb_Back.Click
        ' GoBack, GoForward and Refresh act on WWW's own history, which the Navigate calls above
        ' fill.
        WWW.GoBack()
    End Sub

    Private Sub btnWeb_Forward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWeb_Forward.Click
        WWW.GoForward()
    End Sub

    Private Sub btnWeb_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWeb_Refresh.Click
        WWW.Refresh()
    End Sub

    Private Sub _tbbHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbbHelp.Click
        ' The help file is looked for in a help folder under the program folder, not in the
        ' working directory.
        Help.ShowHelp(Me, My.Application.Info.DirectoryPath & "\help\LANDEZO.chm")
    End Sub

    Private Sub _tbbAutoUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbbAutoUpdate.Click, tbbRunAutoUpdate.Click
        Dim AutoUpdate As New cAutoUpdate
        ' This runs the update directly, with no check of RunAutoUpdate or AURun, so it can run
        ' more than once in a session.
        AutoUpdate.RunAutoUpdate()
    End Sub

    ''' <summary>
    ''' The colour scheme chosen in the Style menu is kept in m_BaseColorScheme and applied to the form.
    ''' </summary>
    Private Sub btnStyle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStyle_Blue.Click, btnStyle_Silver.Click, btnStyle_Black.Click
        ' At most one of the three tests matches. The chosen scheme is kept in the field and then
        ' applied to the whole form.
        If sender Is btnStyle_Blue Then m_BaseColorScheme = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Blue
        If sender Is btnStyle_Silver Then m_BaseColorScheme = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Silver
        If sender Is btnStyle_Black Then m_BaseColorScheme = DevComponents.DotNetBar.Rendering.eOffice2007ColorScheme.Black
        DevComponents.DotNetBar.RibbonPredefinedColorSchemes.ChangeOffice2007ColorTable(Me, m_BaseColorScheme)
    End Sub

    Private Sub contextWindowShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles contextWindowShow.Click
        ' Show, then restore, then activate brings the window back from hidden or minimised and
        ' gives it focus.
        Me.Show()
        Me.WindowState = FormWindowState.Normal
        Me.Activate()
    End Sub

    Private Sub ButtonItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonItem3.Click
    End Sub


    Private Sub _tbbEncoder(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbbEncoderSettings.Click
        ' Returns at once while isEncoder is set, so a second Encoder window is not created by
        ' this handler.
        If isEncoder Then Return

        Dim encoder As New Encoder
        encoder.Show(Me)
    End Sub

    Private Sub _tbbAddPlaylist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbbAddPlaylist.Click
        LoadPlaylist()
    End Sub

    Private Sub _tbbPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbbPause.Click
        PausePlayer()
    End Sub

    Private Sub _tbbStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbbStop.Click, contextPlayStop.Click
        ' flgStop is raised before StopPlayer runs, so the flag is already set during the stop.
        ' Play does not set it.
        flgStop = True
        StopPlayer()
    End Sub

    Private Sub _tbbPlay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbbPlay.Click, contextPlayPlay.Click
        ' Play clears dbPlayer, stops any current playback, then calls StartPlay with 0. Stopping
        ' first keeps two streams from playing together.
        dbPlayer = False
        StopPlayer()
        StartPlay(0)
    End Sub

    Private Sub _tbbInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbbInfo.Click
        ' The form is kept in frmAbout. While isAbout stays true, further clicks open nothing new.
        If isAbout = False Then
            frmAbout = New About
            frmAbout.Show(Me)
            isAbout = True
        End If


    End Sub

    ''' <summary>
    ''' End stops the process without raising FormClosing. Settings are saved here first, but the
    ''' layout ratios and the AURun reset in Main_FormClosing are skipped on this path (the next start clears AURun).
    ''' </summary>
    Private Sub _tbbExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbbExit.Click, btnStyle_Exit.Click, contextWindowExit.Click
        ' Playback is stopped and settings saved before End, because End ends the process at once.
        StopPlayer()
        saveSettings()
        End
    End Sub

    Private Sub _tbbSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbbSetting.Click, btnStyle_Settings.Click, btnStyle_Options.Click
        ' Same pattern as the About window: frmProp holds the form, and isProps blocks a second
        ' one while it is set.
        If Not isProps Then
            frmProp = New Properties
            frmProp.Show(Me)
            isProps = True
        End If
    End Sub

    Private Sub _tbbNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbbNext.Click, contextPlayNext.Click
        PlayNext()
    End Sub

    Private Sub _tbbPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbbPrev.Click, contextPlayPrev.Click
        PlayPrevious()
    End Sub

    Private Sub _tbbEncodeStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbbEncodeStop.Click
        ' Only raises flgCancel. Nothing is stopped directly here, so the encode ends when the
        ' code that reads the flag sees it.
        flgCancel = True
    End Sub

    Private Sub _tbbAddFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _tbbAddFile.Click
        ' Adding a single file, a folder (through AddDirTranscoder) and a playlist are three
        ' separate entry points, each with its own handler.
        AddFileToList()
    End Sub

End Class
End Namespace
