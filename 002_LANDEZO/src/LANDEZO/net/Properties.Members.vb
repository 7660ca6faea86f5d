Namespace LANDEZO.net
Partial Class Properties

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each control shows its setting and writes a change back to it (Save writes the settings to disk);
    ''' the option buttons of a group stand for the numbers 1, 2, ... of their setting, the colour and
    ''' font boxes show the names their buttons write. The language list holds the files of the Languages folder.
    ''' </summary>
    Private Sub Properties_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        For Each lng As String In IO.Directory.GetFiles(IO.Path.Combine(My.Application.Info.DirectoryPath, "Languages"), "*.lng")
            cmbLanguage.Items.Add(IO.Path.GetFileNameWithoutExtension(lng))
        Next
        myLan1 = My.Settings.Language
        For Each pair As String In Split("cmbLanguage=Language chkNetRadio_LoadOnStart=NetRadio_LoadOnStart txtRadioPath=RadioPath chkSaveDBPlayerLayout=SaveDBPlayerLayout " &
                "chkLoadDBAtStartup=DB_LoadAtStartup chkTagDelete_OGG=TagDeleteOGG chkTagDelete_APE=TagDeleteAPE chkTagDelete_ID3v2=TagDeleteID3v2 chkTagDelete_ID3v1=TagDeleteID3v1 " &
                "chkRenamerTestmode=RenamerTestmode chkID3v1=Mpeg_ID3v1 chkID3v2=Mpeg_ID3v2 chkAPE=MPeg_APE chkPicture=MPeg_Picture chkID3v1None=NonMpeg_ID3v1 " &
                "chkID3v2None=NonMpeg_ID3v2 chkFlac=NonMpeg_Flac chkAPENone=NonMpeg_APE chkWMA=NonMpeg_WMA chkOgg=NonMpeg_Ogg txtGrabberPath=Grabber_Path " &
                "cmbGrabber_Retry=Grabber_Retry chkGrabber_SkipError=Grabber_SkipError chkGrabber_AutoSpeed=Grabber_AutoSpeed cmbGrabber_TrackFormat=Grabber_TrackFormat " &
                "cmbGrabber_LoadCDData=Grabber_LoadCDData cmbGrabber_FilenameFormat=Grabber_FilenameFormat cmbGrabber_SubPath=Grabber_Subpath " &
                "chkGrabber_LoadFreeDBData=Grabber_LoadFreeDBData txtDebugPath=debugDir chkInputAsOutput=InputAsOutput txtTempPath=tempDir txtOutputPath=outDir " &
                "txtInputPath=inputDir chkStartFullScreen=StartFullScreen chkNetworkDrivesLoad=NetWorkDrivesLoad chkRunAutoUpdate=RunAutoUpdate " &
                "txtLoadDirectory=LoadDirectory chkLoadDirectory=LoadDirectoryOnStartUp chkSavePosition=SavePositionOnExit cmbSuffix=Suffix " &
                "chkView_Date=View_Date chkView_Audio=View_Audio chkView_Tag=View_Tag chkSaveColumnLayout=SaveColumnLayout chkAutoResizeColumns=AutoSizeColumns cmbEQPreset=EQPreset")
            Dim c As Control = Controls.Find(Split(pair, "=")(0), True)(0)
            c.DataBindings.Add(If(TypeOf c Is CheckBox, "Checked", "Text"), My.Settings, Split(pair, "=")(1), True, DataSourceUpdateMode.OnPropertyChanged)
        Next
        txtForeColor.Text = My.Settings.ForeColor.Name : txtBackColor.Text = My.Settings.BackColor.Name
        txtGridFont.Text = My.Settings.GridFont.Name & ", " & My.Settings.GridFont.SizeInPoints : txtTreeFont.Text = My.Settings.TreeFont.Name & ", " & My.Settings.TreeFont.SizeInPoints
        For Each pair As String In Split("FileName=optFile1,optFile2,optFile3,optFile4 FileInfoView=optViewFileinfo,optViewTag,optViewPicture " &
                "GrabberStartup=optGrabberStartUp_Load,optGrabberStartUp_OnlyAudioCD,optGrabberStartUp_Request,optGrabberStartUp_Not CoverSearch=optCoverSearch1,optCoverSearch2,optCoverSearch3,optCoverSearch4")
            Dim name As String = Split(pair, "=")(0), opts() As String = Split(Split(pair, "=")(1), ",")
            For i As Integer = 0 To opts.Length - 1
                Dim opt As RadioButton = Controls.Find(opts(i), True)(0), value As Integer = i + 1
                opt.Checked = (My.Settings(name) = value)
                AddHandler opt.CheckedChanged, Sub() If opt.Checked Then My.Settings(name) = CTypeDynamic(value, My.Settings(name).GetType())
            Next
        Next
        ButtonItem1_Click(btnStartup, EventArgs.Empty) ' the first page; the others are hidden
    End Sub

    ''' <summary>Same pattern as chgInputPath, for the debug folder; cancelling keeps the existing path.</summary>
    Private Sub chgDebugPath()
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
        ColorDialog.Color = My.Settings.ForeColor
        If ColorDialog.ShowDialog() = DialogResult.OK Then
            My.Settings.ForeColor = ColorDialog.Color
            txtForeColor.Text = ColorDialog.Color.Name
        End If
    End Sub

    Private Sub chgBackColor()
        ColorDialog.Color = My.Settings.BackColor
        If ColorDialog.ShowDialog() = DialogResult.OK Then
            My.Settings.BackColor = ColorDialog.Color
            txtBackColor.Text = ColorDialog.Color.Name
        End If
    End Sub

    Private Sub chgGridFont()
        FontDialog.Font = My.Settings.GridFont
        If FontDialog.ShowDialog() = DialogResult.OK Then
            My.Settings.GridFont = FontDialog.Font
            txtGridFont.Text = FontDialog.Font.Name & ", " & FontDialog.Font.SizeInPoints
        End If
    End Sub

    Private Sub chgTreeFont()
        FontDialog.Font = My.Settings.TreeFont
        If FontDialog.ShowDialog() = DialogResult.OK Then
            My.Settings.TreeFont = FontDialog.Font
            txtTreeFont.Text = FontDialog.Font.Name & ", " & FontDialog.Font.SizeInPoints
        End If
    End Sub

End Class
End Namespace
