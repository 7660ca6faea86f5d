Namespace LANDEZO.net
Partial Class Properties

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Runs the designer setup, which creates the controls and the ColorDialog and FontDialog
    ''' components; Properties_Load and every handler use them, so it must come first.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each control shows its setting and SaveSettings writes it back (Save then writes the settings to disk);
    ''' the option buttons of a group stand for the numbers 1, 2, ... of their setting, the colour and
    ''' font boxes show the names their buttons write. The language list holds the files of the Languages folder.
    ''' </summary>
    Private Sub Properties_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The Languages folder under the application folder must exist, or GetFiles throws and the
        ' rest of Load does not run. Only names without the extension are listed, e.g.
        ' "English.lng" becomes "English", because LoadLanguage appends ".lng" again.
        For Each lng As String In IO.Directory.GetFiles(IO.Path.Combine(My.Application.Info.DirectoryPath, "Languages"), "*.lng")
            cmbLanguage.Items.Add(IO.Path.GetFileNameWithoutExtension(lng))
        Next
        ' myLan1 is set before cmbLanguage.Text below. If setting Text selects an item and raises
        ' SelectedIndexChanged, the handler finds the same name in myLan1 and neither saves nor
        ' reloads the captions a second time.
        myLan1 = My.Settings.Language
        ' Only captions change here; the controls are filled from the settings afterwards, so the
        ' order of these two steps does not affect the values shown.
        LoadLanguage(myLan1)
        cmbLanguage.Text = My.Settings.Language
        chkNetRadio_LoadOnStart.Checked = My.Settings.NetRadio_LoadOnStart
        txtRadioPath.Text = My.Settings.RadioPath
        chkSaveDBPlayerLayout.Checked = My.Settings.SaveDBPlayerLayout
        chkLoadDBAtStartup.Checked = My.Settings.DB_LoadAtStartup
        chkTagDelete_OGG.Checked = My.Settings.TagDeleteOGG
        chkTagDelete_APE.Checked = My.Settings.TagDeleteAPE
        chkTagDelete_ID3v2.Checked = My.Settings.TagDeleteID3v2
        chkTagDelete_ID3v1.Checked = My.Settings.TagDeleteID3v1
        chkRenamerTestmode.Checked = My.Settings.RenamerTestmode
        chkID3v1.Checked = My.Settings.Mpeg_ID3v1
        chkID3v2.Checked = My.Settings.Mpeg_ID3v2
        chkAPE.Checked = My.Settings.MPeg_APE
        chkPicture.Checked = My.Settings.MPeg_Picture
        chkID3v1None.Checked = My.Settings.NonMpeg_ID3v1
        chkID3v2None.Checked = My.Settings.NonMpeg_ID3v2
        chkFlac.Checked = My.Settings.NonMpeg_Flac
        chkAPENone.Checked = My.Settings.NonMpeg_APE
        chkWMA.Checked = My.Settings.NonMpeg_WMA
        chkOgg.Checked = My.Settings.NonMpeg_Ogg
        txtGrabberPath.Text = My.Settings.Grabber_Path
        cmbGrabber_Retry.Text = My.Settings.Grabber_Retry
        chkGrabber_SkipError.Checked = My.Settings.Grabber_SkipError
        chkGrabber_AutoSpeed.Checked = My.Settings.Grabber_AutoSpeed
        cmbGrabber_TrackFormat.Text = My.Settings.Grabber_TrackFormat
        cmbGrabber_LoadCDData.Text = My.Settings.Grabber_LoadCDData
        cmbGrabber_FilenameFormat.Text = My.Settings.Grabber_FilenameFormat
        cmbGrabber_SubPath.Text = My.Settings.Grabber_Subpath
        chkGrabber_LoadFreeDBData.Checked = My.Settings.Grabber_LoadFreeDBData
        txtDebugPath.Text = My.Settings.debugDir
        chkInputAsOutput.Checked = My.Settings.InputAsOutput
        txtTempPath.Text = My.Settings.tempDir
        txtOutputPath.Text = My.Settings.outDir
        txtInputPath.Text = My.Settings.inputDir
        chkStartFullScreen.Checked = My.Settings.StartFullScreen
        chkNetworkDrivesLoad.Checked = My.Settings.NetWorkDrivesLoad
        chkRunAutoUpdate.Checked = My.Settings.RunAutoUpdate
        txtLoadDirectory.Text = My.Settings.LoadDirectory
        chkLoadDirectory.Checked = My.Settings.LoadDirectoryOnStartUp
        chkSavePosition.Checked = My.Settings.SavePositionOnExit
        cmbSuffix.Text = My.Settings.Suffix
        chkView_Date.Checked = My.Settings.View_Date
        chkView_Audio.Checked = My.Settings.View_Audio
        chkView_Tag.Checked = My.Settings.View_Tag
        chkSaveColumnLayout.Checked = My.Settings.SaveColumnLayout
        ' While this runs, My.Settings.AutoSizeColumns still holds the loaded value. A stored True
        ' makes the CheckedChanged test fail, and a stored False leaves the box unchecked, so
        ' loading never calls Main.ResizeColumns.
        chkAutoResizeColumns.Checked = My.Settings.AutoSizeColumns
        cmbEQPreset.Text = My.Settings.EQPreset
        ' Color.Name gives a known colour's name, such as "Red", and otherwise the ARGB value as
        ' eight hex digits, so custom colours show as hex text.
        txtForeColor.Text = My.Settings.ForeColor.Name
        txtBackColor.Text = My.Settings.BackColor.Name
        ' Size follows the name after a comma, e.g. a 9-point Tahoma shows "Tahoma, 9". A size of
        ' 8.25 is formatted with the current culture's decimal separator.
        txtGridFont.Text = My.Settings.GridFont.Name & ", " & My.Settings.GridFont.SizeInPoints
        txtTreeFont.Text = My.Settings.TreeFont.Name & ", " & My.Settings.TreeFont.SizeInPoints
        ' A stored value outside 1 to 4 matches no line, so no option here is set from the
        ' setting. The same holds for the three groups below within their own ranges.
        If My.Settings.FileName = 1 Then optFile1.Checked = True
        If My.Settings.FileName = 2 Then optFile2.Checked = True
        If My.Settings.FileName = 3 Then optFile3.Checked = True
        If My.Settings.FileName = 4 Then optFile4.Checked = True
        If My.Settings.FileInfoView = 1 Then optViewFileinfo.Checked = True
        If My.Settings.FileInfoView = 2 Then optViewTag.Checked = True
        If My.Settings.FileInfoView = 3 Then optViewPicture.Checked = True
        If My.Settings.GrabberStartup = 1 Then optGrabberStartUp_Load.Checked = True
        If My.Settings.GrabberStartup = 2 Then optGrabberStartUp_OnlyAudioCD.Checked = True
        If My.Settings.GrabberStartup = 3 Then optGrabberStartUp_Request.Checked = True
        If My.Settings.GrabberStartup = 4 Then optGrabberStartUp_Not.Checked = True
        If My.Settings.CoverSearch = 1 Then optCoverSearch1.Checked = True
        If My.Settings.CoverSearch = 2 Then optCoverSearch2.Checked = True
        If My.Settings.CoverSearch = 3 Then optCoverSearch3.Checked = True
        If My.Settings.CoverSearch = 4 Then optCoverSearch4.Checked = True
        ButtonItem1_Click(btnStartup, EventArgs.Empty) ' the first page; the others are hidden
    End Sub

    ' The reverse of Properties_Load; the language list writes its setting when it changes.
    Private Sub SaveSettings()
        ' Only the in-memory My.Settings changes here; the toolbar save handler calls
        ' My.Settings.Save afterwards. Colours and fonts are missing because their pickers already
        ' wrote them. They reach disk on the next Save, which also happens when the language is
        ' changed.
        My.Settings.NetRadio_LoadOnStart = chkNetRadio_LoadOnStart.Checked
        My.Settings.RadioPath = txtRadioPath.Text
        My.Settings.SaveDBPlayerLayout = chkSaveDBPlayerLayout.Checked
        My.Settings.DB_LoadAtStartup = chkLoadDBAtStartup.Checked
        My.Settings.TagDeleteOGG = chkTagDelete_OGG.Checked
        My.Settings.TagDeleteAPE = chkTagDelete_APE.Checked
        My.Settings.TagDeleteID3v2 = chkTagDelete_ID3v2.Checked
        My.Settings.TagDeleteID3v1 = chkTagDelete_ID3v1.Checked
        My.Settings.RenamerTestmode = chkRenamerTestmode.Checked
        My.Settings.Mpeg_ID3v1 = chkID3v1.Checked
        My.Settings.Mpeg_ID3v2 = chkID3v2.Checked
        My.Settings.MPeg_APE = chkAPE.Checked
        My.Settings.MPeg_Picture = chkPicture.Checked
        My.Settings.NonMpeg_ID3v1 = chkID3v1None.Checked
        My.Settings.NonMpeg_ID3v2 = chkID3v2None.Checked
        My.Settings.NonMpeg_Flac = chkFlac.Checked
        My.Settings.NonMpeg_APE = chkAPENone.Checked
        My.Settings.NonMpeg_WMA = chkWMA.Checked
        My.Settings.NonMpeg_Ogg = chkOgg.Checked
        My.Settings.Grabber_Path = txtGrabberPath.Text
        My.Settings.Grabber_Retry = cmbGrabber_Retry.Text
        My.Settings.Grabber_SkipError = chkGrabber_SkipError.Checked
        My.Settings.Grabber_AutoSpeed = chkGrabber_AutoSpeed.Checked
        My.Settings.Grabber_TrackFormat = cmbGrabber_TrackFormat.Text
        My.Settings.Grabber_LoadCDData = cmbGrabber_LoadCDData.Text
        My.Settings.Grabber_FilenameFormat = cmbGrabber_FilenameFormat.Text
        My.Settings.Grabber_Subpath = cmbGrabber_SubPath.Text
        My.Settings.Grabber_LoadFreeDBData = chkGrabber_LoadFreeDBData.Checked
        My.Settings.debugDir = txtDebugPath.Text
        My.Settings.InputAsOutput = chkInputAsOutput.Checked
        My.Settings.tempDir = txtTempPath.Text
        My.Settings.outDir = txtOutputPath.Text
        My.Settings.inputDir = txtInputPath.Text
        My.Settings.StartFullScreen = chkStartFullScreen.Checked
        My.Settings.NetWorkDrivesLoad = chkNetworkDrivesLoad.Checked
        My.Settings.RunAutoUpdate = chkRunAutoUpdate.Checked
        My.Settings.LoadDirectory = txtLoadDirectory.Text
        My.Settings.LoadDirectoryOnStartUp = chkLoadDirectory.Checked
        My.Settings.SavePositionOnExit = chkSavePosition.Checked
        My.Settings.Suffix = cmbSuffix.Text
        My.Settings.View_Date = chkView_Date.Checked
        My.Settings.View_Audio = chkView_Audio.Checked
        My.Settings.View_Tag = chkView_Tag.Checked
        My.Settings.SaveColumnLayout = chkSaveColumnLayout.Checked
        ' Once True has been saved, the CheckedChanged test in the handlers fails for the rest of
        ' the session. Checking the box again then does not call Main.ResizeColumns until False
        ' has been saved.
        My.Settings.AutoSizeColumns = chkAutoResizeColumns.Checked
        My.Settings.EQPreset = cmbEQPreset.Text
        ' If no option of a group is checked, none of its lines match and the setting keeps its
        ' previous number. For example, FileName stays at 5 if 5 was loaded.
        If optFile1.Checked = True Then My.Settings.FileName = 1
        If optFile2.Checked = True Then My.Settings.FileName = 2
        If optFile3.Checked = True Then My.Settings.FileName = 3
        If optFile4.Checked = True Then My.Settings.FileName = 4
        If optViewFileinfo.Checked = True Then My.Settings.FileInfoView = 1
        If optViewTag.Checked = True Then My.Settings.FileInfoView = 2
        If optViewPicture.Checked = True Then My.Settings.FileInfoView = 3
        If optGrabberStartUp_Load.Checked = True Then My.Settings.GrabberStartup = 1
        If optGrabberStartUp_OnlyAudioCD.Checked = True Then My.Settings.GrabberStartup = 2
        If optGrabberStartUp_Request.Checked = True Then My.Settings.GrabberStartup = 3
        If optGrabberStartUp_Not.Checked = True Then My.Settings.GrabberStartup = 4
        If optCoverSearch1.Checked = True Then My.Settings.CoverSearch = 1
        If optCoverSearch2.Checked = True Then My.Settings.CoverSearch = 2
        If optCoverSearch3.Checked = True Then My.Settings.CoverSearch = 3
        If optCoverSearch4.Checked = True Then My.Settings.CoverSearch = 4
    End Sub

    ''' <summary>Same pattern as chgInputPath, for the debug folder; cancelling keeps the existing path.</summary>
    Private Sub chgDebugPath()
        ' The ShowDialog result is ignored; the length test detects a cancel because a newly
        ' created dialog starts with an empty SelectedPath.
        Dim FBD As New FolderBrowserDialog
        FBD.ShowDialog()

        If Len(FBD.SelectedPath) <> 0 Then
            txtDebugPath.Text = FBD.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' The colour and font pickers store the choice in My.Settings at once (a text box can't hold
    ''' it) and show its name; RunSettings applies them at the next start.
    ''' </summary>
    Private Sub chgForeColor()
        ' ColorDialog is one form-level component used by both colour pickers. Seeding it with the
        ' current setting on every call makes it open on this picker's colour, not on whatever the
        ' other picker chose last. Cancel leaves both the setting and the text unchanged.
        ColorDialog.Color = My.Settings.ForeColor
        If ColorDialog.ShowDialog() = DialogResult.OK Then
            My.Settings.ForeColor = ColorDialog.Color
            txtForeColor.Text = ColorDialog.Color.Name
        End If
    End Sub

    Private Sub chgBackColor()
        ' Same as chgForeColor, for the background colour. The shared dialog is seeded again here
        ' so it does not open on the foreground colour.
        ColorDialog.Color = My.Settings.BackColor
        If ColorDialog.ShowDialog() = DialogResult.OK Then
            My.Settings.BackColor = ColorDialog.Color
            txtBackColor.Text = ColorDialog.Color.Name
        End If
    End Sub

    Private Sub chgGridFont()
        ' FontDialog is shared by the grid and tree pickers, so it is seeded from the matching
        ' setting each time for the same reason as the colour dialog.
        FontDialog.Font = My.Settings.GridFont
        If FontDialog.ShowDialog() = DialogResult.OK Then
            My.Settings.GridFont = FontDialog.Font
            ' The text uses the same "name, size" format as Properties_Load, so the box reads the
            ' same after a pick as after reopening the form.
            txtGridFont.Text = FontDialog.Font.Name & ", " & FontDialog.Font.SizeInPoints
        End If
    End Sub

    Private Sub chgTreeFont()
        ' Same as chgGridFont, for the tree font. Seeding from TreeFont keeps the grid choice out
        ' of this dialog.
        FontDialog.Font = My.Settings.TreeFont
        If FontDialog.ShowDialog() = DialogResult.OK Then
            My.Settings.TreeFont = FontDialog.Font
            ' An OK with an unchanged font still writes it into My.Settings; it reaches disk only
            ' with the next My.Settings.Save.
            txtTreeFont.Text = FontDialog.Font.Name & ", " & FontDialog.Font.SizeInPoints
        End If
    End Sub

End Class
End Namespace
