' Main ribbon window of the converter. It finds add-ins in the executable's folder and fills the
' format, pre-processor, post-processor, cover-art and language choices from them. It applies and
' saves the skin, ribbon style and language, and converts the selected grid rows as a batch. The
' add-in arrays (Plugins, PrePlugins, PostPlugins, CoverAddins, LanAddins) are filled by
' PopulatePluginList and GetLanguages and later indexed by combo positions or by
' My.Settings.Language, so both must run before any config button, conversion or GetLanString
' call. My.Settings is the shared state: handlers write the language index, skin name, ribbon
' style and last used add-in, and startup reads them back. A conversion decodes each file to WAV,
' runs it through the optional pre-processors and the chosen encoder, then through the optional
' post-processors.
Imports DevExpress.Skins
Imports DevExpress.UserSkins
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports System.Runtime.InteropServices
Imports DevExpress.XtraGrid.Columns
Imports System.ComponentModel

Namespace AddIns.landezo.net
Partial Public Class main
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm
    Private logger As NLog.Logger = NLog.LogManager.GetLogger("main")
    Dim mFormatInterface As Interfaces.IPlugin
    Dim flgplay As Boolean
    Dim panel As New WaitForm1, scaling As XmlSettings.Settings
    ''' <summary>
    ''' Tag holder shared across a conversion: btnStart_Click reads the source file's tags into it,
    ''' writes them to the encoded file and uses them for the tweet.
    ''' </summary>
    Dim cTag As New cTag
    Dim bPlugins As Dictionary(Of Integer, String) = New Dictionary(Of Integer, String)
    Delegate Sub AddFilesToList_Delegate(ByVal files As IEnumerable(Of cFile))

    Dim gridDataList As BindingList(Of cFile) = New BindingList(Of cFile)

    ''' <summary>
    ''' InitSkins runs before InitializeComponent so that form skinning and the bonus skins are
    ''' registered before any control is created. The skin gallery and layout setup need the
    ''' designer controls, and the saved style and skin are applied only after those exist.
    ''' </summary>
    Public Sub New()
        InitSkins()
        InitializeComponent()
        InitSkinGallery()
        AddLayouts()
        AddStyle()
        SetSkin(My.Settings.Skin)
        InitGrid()
    End Sub

    ''' <summary>
    ''' The pre- and post-processor combos get a leading "None" entry, so their plugin sits at
    ''' SelectedIndex - 1. The format and cover-art combos map SelectedIndex straight to the array.
    ''' Setting SelectedIndex to 0 on those two needs at least one format and one cover-art plugin
    ''' to be found.
    ''' </summary>
    Private Sub PopulatePluginList()
        'Load plugins 
        Plugins = PluginServices.FindPlugins(System.IO.Path.GetDirectoryName(Application.ExecutablePath), "AddIns.Interfaces.IPlugin")

        'Walk through the plugins list, creating an instance of each and adding it to the listbox
        Dim x As Integer 'loop idx
        For x = 0 To Plugins.Length - 1
            Dim plugin As Interfaces.IPlugin
            ' Each plugin is created here only to read its display name; the instance goes out of
            ' scope, and later code creates a fresh one from the same array index.
            plugin = CType(PluginServices.CreateInstance(Plugins(x)), Interfaces.IPlugin)
            cmbFormat.Items.Add(plugin.GetFormatLong)
        Next
        cmbFormat.SelectedIndex = 0

        'PostPlugins
        cmbPost.Items.Add("None")
        cmbPost2.Items.Add("None")
        PostPlugins = PluginServices.FindPlugins(System.IO.Path.GetDirectoryName(Application.ExecutablePath), "AddIns.Interfaces.IPostPlugin")
        For x = 0 To PostPlugins.Length - 1
            Dim plugin As Interfaces.IPostPlugin
            plugin = CType(PluginServices.CreateInstance(PostPlugins(x)), Interfaces.IPostPlugin)
            cmbPost.Items.Add(plugin.GetFormatLong)
            cmbPost2.Items.Add(plugin.GetFormatLong)
        Next
        cmbPost.SelectedIndex = 0
        cmbPost2.SelectedIndex = 0

        'PreProcessor
        cmbPre.Items.Add("None")
        cmbPre2.Items.Add("None")
        PrePlugins = PluginServices.FindPlugins(System.IO.Path.GetDirectoryName(Application.ExecutablePath), "AddIns.Interfaces.IPrePlugin")
        For x = 0 To PrePlugins.Length - 1
            Dim plugin As Interfaces.IPrePlugin
            plugin = CType(PluginServices.CreateInstance(PrePlugins(x)), Interfaces.IPrePlugin)
            cmbPre.Items.Add(plugin.GetFormatLong)
            cmbPre2.Items.Add(plugin.GetFormatLong)
        Next
        cmbPre.SelectedIndex = 0
        cmbPre2.SelectedIndex = 0

        'CoverArt Addins
        CoverAddins = PluginServices.FindPlugins(System.IO.Path.GetDirectoryName(Application.ExecutablePath), "AddIns.Interfaces.ICoverArt")
        For x = 0 To CoverAddins.Length - 1
            Dim plugin As Interfaces.ICoverArt
            plugin = CType(PluginServices.CreateInstance(CoverAddins(x)), Interfaces.ICoverArt)
            cmbCoverArtAddins.Items.Add(plugin.GetProvider)
        Next
        cmbCoverArtAddins.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Opens the settings of the add-in in the first pre-processor slot. An empty selection and
    ''' "None" both do nothing. Otherwise a new instance is taken from PrePlugins at SelectedIndex -
    ''' 1 (entry 0 is "None") and given the host, and any exception from ShowConfig is shown as the
    ''' localized add-in error.
    ''' </summary>
    Private Sub btnPreConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _btnPreConfig.Click
        If cmbPre.Text = "" Then
            'do nothing
        ElseIf cmbPre.Text = "None" Then
            Exit Sub
        Else
            Dim plugin As Interfaces.IPrePlugin
            plugin = CType(PluginServices.CreateInstance(PrePlugins(cmbPre.SelectedIndex - 1)), Interfaces.IPrePlugin)
            plugin.Initialize(objHost)
            Try
                plugin.ShowConfig()
            Catch
                MessageBox.Show(GetLanString("_ErrorPerformingAddin"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same steps as btnPreConfig_Click for the first post-processor slot, indexing PostPlugins.
    ''' </summary>
    Private Sub btnPostConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _btnPostConfig.Click
        If cmbPost.Text = "" Then
            'do nothing
        ElseIf cmbPost.Text = "None" Then
            Exit Sub
        Else
            Dim plugin As Interfaces.IPostPlugin
            plugin = CType(PluginServices.CreateInstance(PostPlugins(cmbPost.SelectedIndex - 1)), Interfaces.IPostPlugin)
            plugin.Initialize(objHost)
            Try
                plugin.ShowConfig()
            Catch
                MessageBox.Show(GetLanString("_ErrorPerformingAddin"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same steps as btnPreConfig_Click for the second pre-processor slot.
    ''' </summary>
    Private Sub btnPre2Config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _btnPre2Config.Click
        If cmbPre2.Text = "" Then
            'do nothing
        ElseIf cmbPre2.Text = "None" Then
            Exit Sub
        Else
            Dim plugin As Interfaces.IPrePlugin
            plugin = CType(PluginServices.CreateInstance(PrePlugins(cmbPre2.SelectedIndex - 1)), Interfaces.IPrePlugin)
            plugin.Initialize(objHost)
            Try
                plugin.ShowConfig()
            Catch
                MessageBox.Show(GetLanString("_ErrorPerformingAddin"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same steps as btnPreConfig_Click for the second post-processor slot, indexing PostPlugins.
    ''' </summary>
    Private Sub btnPost2Config_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _btnPost2Config.Click
        If cmbPost2.Text = "" Then
            'do nothing
        ElseIf cmbPost2.Text = "None" Then
            Exit Sub
        Else
            Dim plugin As Interfaces.IPostPlugin
            plugin = CType(PluginServices.CreateInstance(PostPlugins(cmbPost2.SelectedIndex - 1)), Interfaces.IPostPlugin)
            plugin.Initialize(objHost)
            Try
                plugin.ShowConfig()
            Catch
                MessageBox.Show(GetLanString("_ErrorPerformingAddin"), Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Adds one gallery item per language add-in. The item's Tag holds the add-in's position in
    ''' LanAddins, which SelectLan saves as the language setting and GetLanString uses as the index.
    ''' </summary>
    Private Sub GetLanguages()
        LanAddins = PluginServices.FindPlugins(System.IO.Path.GetDirectoryName(Application.ExecutablePath), "AddIns.Interfaces.ILanguage")
        Dim x As Integer
        Dim _rpgLangSelect As New RibbonPageGroup

        For x = 0 To LanAddins.Length - 1
            Dim plugin As Interfaces.ILanguage
            Dim lanInfo As New Interfaces.ILanguage.lanInfo

            plugin = CType(PluginServices.CreateInstance(LanAddins(x)), Interfaces.ILanguage)
            lanInfo = plugin.GetLanguageInfo()

            Dim Gal As New GalleryItem()
            imgFlags.Images.Add(lanInfo.img)
            ' Each flag is appended to imgFlags and the item points at the image just added, e.g.
            ' with two flags already present the third item gets ImageIndex 2.
            Gal.ImageIndex = imgFlags.Images.Count - 1
            Gal.Caption = lanInfo.nLanguage
            Gal.Hint = lanInfo.nLanguage
            Gal.Image = lanInfo.img
            Gal.Tag = x
            _galLanguage.Gallery.Groups(0).Items.Add(Gal)
        Next
    End Sub

    ''' <summary>
    ''' The setting is saved first because localizeUI reads it through GetLanString. Listeners of
    ''' LanguageChanged are told only after this form's captions are updated.
    ''' </summary>
    Public Sub SelectLan(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles _galLanguage.GalleryItemClick
        My.Settings.Language = CInt(e.Item.Tag)
        My.Settings.Save()
        localizeUI()
        GetLanInfo()
        RaiseEvent LanguageChanged()
    End Sub

    Public Sub GetLanInfo()
        Dim mLanguage As Interfaces.ILanguage
        Dim mLanInfo As Interfaces.ILanguage.lanInfo

        mLanguage = CType(PluginServices.CreateInstance(LanAddins(My.Settings.Language)), Interfaces.ILanguage)
        mLanInfo = mLanguage.GetLanguageInfo
    End Sub

    ''' <summary>
    ''' Creates a new instance of the language add-in chosen by My.Settings.Language on every call
    ''' and asks it for the named resource. The setting must be a valid index into LanAddins, so
    ''' GetLanguages has to have run first.
    ''' </summary>
    Public Function GetLanString(ByVal _name As String) As String
        Dim mLanguage As Interfaces.ILanguage = CType(PluginServices.CreateInstance(LanAddins(My.Settings.Language)), Interfaces.ILanguage)
        GetLanString = mLanguage.GetResource(_name)
    End Function

#Region "Localization"

    ''' <summary>
    ''' Re-applies every caption from the current language. The keys must match the resource names
    ''' in each language add-in character for character, e.g. "lblPrePorcessor" and "hdrFielname",
    ''' so renaming a key here means renaming it in every language add-in.
    ''' </summary>
    Sub localizeUI()
        _groupFiles.Text = GetLanString("mainFile")
        _groupFileInfo.Text = GetLanString("mainFileInfo")
        _groupTranscoder.Text = GetLanString("mainTranscoder")
        _groupInfo.Text = GetLanString("mainInfo")
        _groupLevel.Text = GetLanString("mainLevel")
        barLeft.Caption = GetLanString("lblLeftChannel")
        barRight.Caption = GetLanString("lblRightChannel")
        btnCover.Text = GetLanString("btnCover")
        ' Both pre-processor labels share one resource and are told apart by the slot number
        ' appended to it.
        lblPreprocessor.Text = GetLanString("lblPrePorcessor") & " 1"
        lblPreProcessor1.Text = GetLanString("lblPrePorcessor") & " 2"
        lblPostProcessor.Text = GetLanString("lblPostProcessor") & " 1"
        lblPostProcessor1.Text = GetLanString("lblPostProcessor") & " 2"

        ' Columns are addressed by position, so the grid's first three columns must be file name,
        ' extension and size, in that order.
        gridFiles.Columns(0).Caption = GetLanString("hdrFielname")
        gridFiles.Columns(1).Caption = GetLanString("hdrExtension")
        gridFiles.Columns(2).Caption = GetLanString("hdrSize")

        _playPlay.Caption = GetLanString("btnPlay")
        _playPause.Caption = GetLanString("btnPause")
        _playNext.Caption = GetLanString("btnNext")
        _playBack.Caption = GetLanString("btnBack")
        _playStop.Caption = GetLanString("btnStop")
        _groupPlay.Text = GetLanString("btnPlay")
        _groupLanguage.Text = GetLanString("_ribLanguage")

        _groupOther.Text = GetLanString("_ribSettings")
        _groupSkin.Text = GetLanString("_ribSkin")
        _btnAbout.Caption = GetLanString("btnAbout")
        _btnAddFiles.Caption = GetLanString("btnAddFiles")
        _btnExit.Caption = GetLanString("btnExit")
        groupOptions.Text = GetLanString("groupOptions")
        groupFile.Text = GetLanString("groupFile")
        _btnSettings.Caption = GetLanString("btnSettings")
        _btnStart.Caption = GetLanString("btnStart")
        _btnStop.Caption = GetLanString("btnStop")
        _btnAddQuick.Caption = GetLanString("btnQuickAdd")
        lblOutputPath.Text = GetLanString("lblOutputPath")
        lblAddIn.Text = GetLanString("lblAddin")
        _btnClearList.Caption = GetLanString("btnClearList")
        chkOpenDestFolder.Text = GetLanString("chkOpenDestFolder")
        _btnRemove.Caption = GetLanString("btnRemoveFiles")
        _btnAddInConfig.Text = GetLanString("btnAddinConfig")
        _btnPreConfig.Text = GetLanString("btnPreConfig")
        _btnPre2Config.Text = GetLanString("btnPre2Config")
        _btnPostConfig.Text = GetLanString("btnPostConfig")
        _btnPost2Config.Text = GetLanString("btnPost2Config")
        _fiInfo.Caption = GetLanString("_fiInfo")
        _fiUp.Caption = GetLanString("_fiUp")
        _fiDown.Caption = GetLanString("_fiDown")
        _ribControl.Text = GetLanString("_ribControl")
        _ribPlayer.Text = GetLanString("_ribPlayer")
        _ribSkin.Text = GetLanString("_ribSkin")
        _ribSettings.Text = GetLanString("_ribSettings")
        _ribLanguage.Text = GetLanString("_ribLanguage")
        lblTagAlbum.Text = GetLanString("lblAlbum")
        lblTagArtist.Text = GetLanString("lblArtist")
        lblTagComment.Text = GetLanString("lblComment")
        lblTagGenre.Text = GetLanString("lblGenre")
        lblTagTrack.Text = GetLanString("lblTrack")
        lblTagYear.Text = GetLanString("lblYear")
        lblTagTitle.Text = GetLanString("lblTitle")
        btnSaveTag.Text = GetLanString("btnSaveTag")
        _groupTags.Text = GetLanString("groupTag")
        _btnSelectAll.Caption = GetLanString("_btnSelectAll")
        _btnSelectNone.Caption = GetLanString("_btnSelectNone")
        mnuSelectAll.Text = GetLanString("_btnSelectAll")
        mnuSelectNone.Text = GetLanString("_btnSelectNone")
    End Sub
#End Region


#Region "Skin"

    ''' <summary>
    ''' Only stores the chosen skin name; the constructor's SetSkin applies the stored name at the
    ''' next start.
    ''' </summary>
    Sub SelectSkin(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles rgbiSkins.GalleryItemClick
        My.Settings.Skin = e.Item.Caption
        My.Settings.Save()
    End Sub

    Private Sub SetSkin(ByVal strSkin As String)
        UserLookAndFeel.Default.SkinName = strSkin
    End Sub

    ''' <summary>
    ''' The caption text selects the ribbon style, so it must match the captions built in
    ''' AddLayouts. A caption outside the four cases leaves the style unchanged but is still saved.
    ''' </summary>
    Private Sub SelectStyle(ByVal sender As Object, ByVal e As DevExpress.XtraBars.Ribbon.GalleryItemClickEventArgs) Handles _galLayout.GalleryItemClick
        Select Case e.Item.Caption
            Case "2007"
                ribbonMain.RibbonStyle = RibbonControlStyle.Office2007
            Case "2010"
                ribbonMain.RibbonStyle = RibbonControlStyle.Office2010
            Case "2013"
                ribbonMain.RibbonStyle = RibbonControlStyle.Office2013
            Case "Mac"
                ribbonMain.RibbonStyle = RibbonControlStyle.MacOffice
        End Select
        My.Settings.Style = e.Item.Caption
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Builds the layout gallery whose captions SelectStyle and AddStyle switch on, so the strings
    ''' here and in both Select Case blocks must stay identical.
    ''' </summary>
    Private Sub AddLayouts()
        Dim _names() As String = {"2007", "2010", "2013", "Mac"}

        For Each cStyle In _names
            Dim gal As New GalleryItem()
            gal.ImageIndex = imgFlags.Images.Count - 1
            gal.Caption = cStyle
            gal.ImageIndex = 0
            gal.HoverImageIndex = 0

            _galLayout.Gallery.Groups(0).Items.Add(gal)
        Next
    End Sub
    ''' <summary>
    ''' Restores the saved ribbon style at startup. A stored value that matches none of the cases
    ''' keeps the current style.
    ''' </summary>
    Private Sub AddStyle()
        Dim cStyle As String = My.Settings.Style
        Select Case cStyle
            Case "2007"
                ribbonMain.RibbonStyle = RibbonControlStyle.Office2007
            Case "2010"
                ribbonMain.RibbonStyle = RibbonControlStyle.Office2010
            Case "2013"
                ribbonMain.RibbonStyle = RibbonControlStyle.Office2013
            Case "Mac"
                ribbonMain.RibbonStyle = RibbonControlStyle.MacOffice
        End Select
    End Sub

#End Region

    Sub InitSkins()
        DevExpress.Skins.SkinManager.EnableFormSkins()
        DevExpress.UserSkins.BonusSkins.Register()
    End Sub
    Private Sub InitSkinGallery()
        DevExpress.XtraBars.Helpers.SkinHelper.InitSkinGallery(rgbiSkins, True)
    End Sub

    ''' <summary>
    ''' Converts each selected grid row: decode to WAV, up to two pre-processors, encode, copy the
    ''' tags, delete the intermediate file, update the counters, up to two post-processors, and an
    ''' optional tweet.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _btnStart.ItemClick
        ' Controls are disabled for the run and re-enabled after the loop. Playback is stopped,
        ' and the cancel flag is cleared so that an earlier cancel does not end this batch at
        ' once.
        SwitchControls(False)
        _prgAll.EditValue = 0
        _prgAll.Refresh()
        cPlayer.StopPlayer()
        flgCancel = False

        ' selCount is the divisor for the overall progress bar.
        Dim selCount As Long = gridFiles.SelectedRowsCount, cur As Long = 0

        ' The format combo has no "None" entry, so SelectedIndex indexes Plugins directly. One
        ' encoder instance serves every file in the batch.
        Dim _inter As Interfaces.IPlugin = CType(PluginServices.CreateInstance(Plugins(cmbFormat.SelectedIndex)), Interfaces.IPlugin)
        Dim _bRet, _check As Boolean, sDecFile As String
        _inter.Initialize(objHost)

        If My.Settings.SaveLastUsed = True Then
            My.Settings.LastAddIn = cmbFormat.Text
            My.Settings.Save()
        End If
        _prgAll.EditValue = 0

        ' Only an add-in reporting the type "format" runs the batch; any other type goes straight
        ' to re-enabling the controls.
        If _inter.TypeOfAddIn = "format" Then
            'Get our selected rows
            Dim selRow() As Integer = gridFiles.GetSelectedRows()
            For Each row In selRow
                Dim c = CType(gridFiles.GetRow(row), cFile)
                ' Cancellation is checked before each file, so the file in progress finishes. The
                ' flag is cleared again for the next run.
                If flgCancel = True Then
                    flgCancel = False
                    Exit For
                End If
                ' Source tags go into the shared cTag field, to be written to the encoded file and
                ' used in the tweet further down.
                Dim _check2 As Boolean = cTag.readTag(c.Filename)
                _prgFile.EditValue = 0
                Dim sFile As String = c.Filename

                Dec.InputFileName = sFile
                ' Check our source file
                Dim settings As New XmlSettings.Settings(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\GXT\gxt_default.xml")
                Dim cTools As New cTools
                ' Input bytes are added before decoding, so a file that then fails to decode still
                ' counts: a stored 1000 plus a 500-byte file is written back as "1500".
                Dim inBytes As Int64 = CType(settings.GetValue("Info", "BytesIn"), Int64) + cTools.GetFileSize(sFile)
                settings.SetValue("Info", "BytesIn", CStr(inBytes))
                ' Path of the intermediate WAV; both pre-processor slots and the encoder read this
                ' file.
                sDecFile = CreateDestFile(sFile, ".wav", 0)
                Dec.OutputFileName = sDecFile
                SetStatus("Decode : " & sFile, 0)
                _bRet = Dec.Decode()
                If _bRet = False Then
                    ' No decoded file: the file is left out, and the batch goes on with the next.
                    SetStatus("Error during decode : " & sFile, 2)
                    Continue For
                End If
                '####################
                'Check if pre-encoder
                If cmbPre.Text <> "None" Then
                    Dim _plugin As Interfaces.IPrePlugin
                    _plugin = CType(PluginServices.CreateInstance(PrePlugins(cmbPre.SelectedIndex - 1)), Interfaces.IPrePlugin)
                    _plugin.Initialize(objHost)
                    _plugin.strSourceFile = sDecFile
                    _lblStatus.Caption = "Process " & sDecFile & " with " & _plugin.Name
                    statusBar.Update()
                    _plugin.processFile()
                End If
                '####################
                'Check if pre-encoder
                If cmbPre2.Text <> "None" Then
                    Dim _plugin As Interfaces.IPrePlugin
                    _plugin = CType(PluginServices.CreateInstance(PrePlugins(cmbPre2.SelectedIndex - 1)), Interfaces.IPrePlugin)
                    _plugin.Initialize(objHost)
                    _plugin.strSourceFile = sDecFile
                    _lblStatus.Caption = "Process " & sDecFile & " with " & _plugin.Name
                    statusBar.Update()
                    _plugin.processFile()
                End If
                If cmbFormat.Text = "" Then Exit Sub
                ' The encoder source is set before sDecFile is reassigned. From here on sDecFile
                ' names the encoded output, while strSourceFile still points at the WAV.
                _inter.strSourceFile = sDecFile
                sDecFile = CreateDestFile(sFile, "." & _inter.GetSuffix(), 1)
                _inter.strDestinationFile = sDecFile

                '############################################################
                SetStatus("Encode : " & sDecFile, 1)
                ' DoEvents lets the progress bar and status text repaint before the blocking
                ' encode call.
                _prgFile.EditValue = 100
                Application.DoEvents()
                _lblStatus.Caption = "Process " & sDecFile & " with " & _inter.Name
                statusBar.Update()
                _bRet = _inter.processFile()
                ' Tags read from the source file are written into the encoded output.
                _check = cTag.saveTag(sDecFile)
                Try
                    ' Deletes the intermediate WAV. A failed delete is ignored so the batch goes
                    ' on.
                    Kill(_inter.strSourceFile)
                Catch ex As Exception

                End Try
                cur += 1
                ' Progress counts finished encodes against all selected rows: with 3 rows, after
                ' the second it is 2 / 3 * 100 ≈ 66.7. Rows skipped after a failed decode do not
                ' advance cur.
                _prgAll.EditValue = cur / selCount * 100
                _prgAll.Refresh()
                '############################################################
                'update info
                Dim outBytes As Int64 = CType(settings.GetValue("Info", "BytesOut"), Int64) + cTools.GetFileSize(sDecFile)
                settings.SetValue("Info", "BytesOut", CStr(outBytes))
                Dim actTime As Int64 = CType(settings.GetValue("Info", "Files"), Int64) + 1
                settings.SetValue("Info", "Files", CStr(actTime))
                '#############################################################################
                'Do we have a Post processor
                For Each cmbPostX In {cmbPost, cmbPost2}
                If cmbPostX.Text <> "None" Then
                    Dim _plugin As Interfaces.IPostPlugin
                    _plugin = CType(PluginServices.CreateInstance(PostPlugins(cmbPostX.SelectedIndex - 1)), Interfaces.IPostPlugin)
                    _plugin.Initialize(objHost)
                    _plugin.strSourceFile = sDecFile
                    Dim _tmp = New cTag
                    _tmp.readTag(sDecFile)
                    _plugin._Album = _tmp.sTag.Album
                    _plugin._Artist = _tmp.sTag.Artist
                    _plugin._Track = _tmp.sTag.Track
                    _plugin._Year = _tmp.sTag.Year
                    _plugin._Title = _tmp.sTag.Title
                    _lblStatus.Caption = "Process " & sDecFile & " with " & _plugin.Name
                    statusBar.Update()
                    _plugin.processFile()
                End If
                Next
                '#############################################################################
                'Tweet
                If My.Settings.UseTwitter = True Then
                    Dim twitter As New cTwitter
                    Dim Post As New cTwitter.twVar

                    Post.Album = cTag.sTag.Album
                    Post.Artist = cTag.sTag.Artist
                    Post.iFile = sFile
                    Post.oFile = sDecFile
                    Post.oFormat = cmbFormat.Text
                    Post.Title = cTag.sTag.Title

                    Dim check As Boolean = twitter.PostTweet(Post)
                    If check = True Then
                        _lblStatus.Caption = "Posted tweet ..."
                    Else
                        _lblStatus.Caption = "Error during tweet post ..."
                    End If
                End If
            Next
        Else 'End addin type format
        End If
        SwitchControls(True)
        ' Hands the output path to Process.Start once the batch has ended.
        If chkOpenDestFolder.Checked = True Then
            Process.Start(txtOutputPath.Text)
        End If
    End Sub
End Class
End Namespace
