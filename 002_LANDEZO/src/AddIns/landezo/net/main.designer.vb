Namespace AddIns.landezo.net
Partial Class main
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim GalleryItemGroup1 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim GalleryItemGroup2 As DevExpress.XtraBars.Ribbon.GalleryItemGroup = New DevExpress.XtraBars.Ribbon.GalleryItemGroup()
        Dim SplashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(SplashScreen1), True, True)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(main))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.chkOpenDestFolder = New DevExpress.XtraEditors.CheckEdit()
        Me.ribbonMain = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BackstageViewControl1 = New DevExpress.XtraBars.Ribbon.BackstageViewControl()
        Me.BackstageViewClientControl1 = New DevExpress.XtraBars.Ribbon.BackstageViewClientControl()
        Me.BackstageViewTabItem1 = New DevExpress.XtraBars.Ribbon.BackstageViewTabItem()
        Me.imgHeader = New DevExpress.Utils.ImageCollection()
        Me._btnAddFiles = New DevExpress.XtraBars.BarButtonItem()
        Me._btnAddQuick = New DevExpress.XtraBars.BarButtonItem()
        Me._btnRemove = New DevExpress.XtraBars.BarButtonItem()
        Me._btnClearList = New DevExpress.XtraBars.BarButtonItem()
        Me._btnStart = New DevExpress.XtraBars.BarButtonItem()
        Me._btnStop = New DevExpress.XtraBars.BarButtonItem()
        Me._btnSettings = New DevExpress.XtraBars.BarButtonItem()
        Me._btnAbout = New DevExpress.XtraBars.BarButtonItem()
        Me._btnExit = New DevExpress.XtraBars.BarButtonItem()
        Me._prgFile = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me._prgAll = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemProgressBar2 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me._playPlay = New DevExpress.XtraBars.BarButtonItem()
        Me._playStop = New DevExpress.XtraBars.BarButtonItem()
        Me._playBack = New DevExpress.XtraBars.BarButtonItem()
        Me._playNext = New DevExpress.XtraBars.BarButtonItem()
        Me._playPause = New DevExpress.XtraBars.BarButtonItem()
        Me._fiInfo = New DevExpress.XtraBars.BarButtonItem()
        Me._fiUp = New DevExpress.XtraBars.BarButtonItem()
        Me._fiDown = New DevExpress.XtraBars.BarButtonItem()
        Me._hdWeb = New DevExpress.XtraBars.BarButtonItem()
        Me._hdFacebook = New DevExpress.XtraBars.BarButtonItem()
        Me._hdAutoUpdate = New DevExpress.XtraBars.BarButtonItem()
        Me._hdEncoder = New DevExpress.XtraBars.BarButtonItem()
        Me.rgbiSkins = New DevExpress.XtraBars.RibbonGalleryBarItem()
        Me._lblStatus = New DevExpress.XtraBars.BarStaticItem()
        Me._lblCPUWatch = New DevExpress.XtraBars.BarStaticItem()
        Me._galLanguage = New DevExpress.XtraBars.RibbonGalleryBarItem()
        Me._headerGroupPlayer = New DevExpress.XtraBars.BarButtonGroup()
        Me._galLayout = New DevExpress.XtraBars.RibbonGalleryBarItem()
        Me.imgLLayout = New DevExpress.Utils.ImageCollection()
        Me.imgLayout = New DevExpress.Utils.ImageCollection()
        Me._btnSelectAll = New DevExpress.XtraBars.BarButtonItem()
        Me._btnSelectNone = New DevExpress.XtraBars.BarButtonItem()
        Me.barLeft = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemProgressBar3 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.barRight = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemProgressBar4 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.tbVolume = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemTrackBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemTrackBar()
        Me._lblServer = New DevExpress.XtraBars.BarStaticItem()
        Me.imgRibbon = New DevExpress.Utils.ImageCollection()
        Me._ribControl = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me._groupFiles = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me._groupFileInfo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me._groupTranscoder = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me._groupInfo = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me._groupLevel = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me._groupVolume = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me._ribPlayer = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me._groupPlay = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me._ribSkin = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me._groupSkin = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me._groupLayout = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me._ribLanguage = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me._groupLanguage = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me._ribExtension = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me._groupExtension = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me._ribSettings = New DevExpress.XtraBars.Ribbon.RibbonPage()
        Me._groupOther = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.cmb = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.statusBar = New DevExpress.XtraBars.Ribbon.RibbonStatusBar()
        Me.imgFile = New System.Windows.Forms.ImageList()
        Me._btnPost2Config = New DevExpress.XtraEditors.SimpleButton()
        Me._btnPre2Config = New DevExpress.XtraEditors.SimpleButton()
        Me._btnPostConfig = New DevExpress.XtraEditors.SimpleButton()
        Me._btnPreConfig = New DevExpress.XtraEditors.SimpleButton()
        Me._btnAddInConfig = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbPost2 = New System.Windows.Forms.ComboBox()
        Me.lblPostProcessor1 = New System.Windows.Forms.Label()
        Me.cmbPre2 = New System.Windows.Forms.ComboBox()
        Me.lblPreProcessor1 = New System.Windows.Forms.Label()
        Me.cmbPost = New System.Windows.Forms.ComboBox()
        Me.cmbPre = New System.Windows.Forms.ComboBox()
        Me.lblPostProcessor = New System.Windows.Forms.Label()
        Me.lblPreprocessor = New System.Windows.Forms.Label()
        Me.txtOutputPath = New System.Windows.Forms.TextBox()
        Me.lblAddIn = New System.Windows.Forms.Label()
        Me.cmbFormat = New System.Windows.Forms.ComboBox()
        Me.lblOutputPath = New System.Windows.Forms.Label()
        Me.oFile = New System.Windows.Forms.OpenFileDialog()
        Me.fileMenu = New System.Windows.Forms.ContextMenuStrip()
        Me.mnuSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSelectNone = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuStop = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBack = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuNext = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPause = New System.Windows.Forms.ToolStripMenuItem()
        Me.statusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.oFolder = New System.Windows.Forms.FolderBrowserDialog()
        Me.Timer1 = New System.Windows.Forms.Timer()
        Me.ttController = New DevExpress.Utils.ToolTipController()
        Me.skinsRibbonPageGroup = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup1 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup2 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.RibbonPageGroup3 = New DevExpress.XtraBars.Ribbon.RibbonPageGroup()
        Me.imgFlags = New DevExpress.Utils.ImageCollection()
        Me.groupFile = New DevExpress.XtraEditors.GroupControl()
        Me.chkUseSameFolder = New DevExpress.XtraEditors.CheckEdit()
        Me.gridTagger = New DevExpress.XtraGrid.GridControl()
        Me.gridFiles = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.groupOptions = New DevExpress.XtraEditors.GroupControl()
        Me._btnSelectOutputPath = New DevExpress.XtraEditors.SimpleButton()
        Me.Tray = New System.Windows.Forms.NotifyIcon()
        Me.mainTab = New DevExpress.XtraTab.XtraTabControl()
        Me.tabTranscoder = New DevExpress.XtraTab.XtraTabPage()
        Me.SplitContainerControl2 = New DevExpress.XtraEditors.SplitContainerControl()
        Me._groupTags = New DevExpress.XtraEditors.GroupControl()
        Me.btnTrackAssist = New DevExpress.XtraEditors.SimpleButton()
        Me.btnTagsRun = New DevExpress.XtraEditors.SimpleButton()
        Me.cmbTagChars = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmbCoverArtAddins = New System.Windows.Forms.ComboBox()
        Me.btnCover = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSaveTag = New DevExpress.XtraEditors.SimpleButton()
        Me.imgCover = New DevExpress.XtraEditors.PictureEdit()
        Me.cmb_Genre = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblTagGenre = New DevExpress.XtraEditors.LabelControl()
        Me.cmb_Comment = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmb_Track = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmb_Year = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmb_Album = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmb_Artist = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmb_Title = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.lblTagComment = New DevExpress.XtraEditors.LabelControl()
        Me.lblTagTrack = New DevExpress.XtraEditors.LabelControl()
        Me.lblTagYear = New DevExpress.XtraEditors.LabelControl()
        Me.lblTagAlbum = New DevExpress.XtraEditors.LabelControl()
        Me.lblTagArtist = New DevExpress.XtraEditors.LabelControl()
        Me.lblTagTitle = New DevExpress.XtraEditors.LabelControl()
        Me.SplitContainerControl3 = New DevExpress.XtraEditors.SplitContainerControl()
        CType(Me.chkOpenDestFolder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ribbonMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BackstageViewControl1.SuspendLayout()
        CType(Me.imgHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemTrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgRibbon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fileMenu.SuspendLayout()
        CType(Me.imgFlags, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.groupFile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupFile.SuspendLayout()
        CType(Me.chkUseSameFolder.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridTagger, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridFiles, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.groupOptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupOptions.SuspendLayout()
        CType(Me.mainTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mainTab.SuspendLayout()
        Me.tabTranscoder.SuspendLayout()
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl2.SuspendLayout()
        CType(Me._groupTags, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._groupTags.SuspendLayout()
        CType(Me.cmbTagChars.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCover.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmb_Genre.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmb_Comment.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmb_Track.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmb_Year.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmb_Album.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmb_Artist.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmb_Title.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl3.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkOpenDestFolder
        '
        Me.chkOpenDestFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkOpenDestFolder.Location = New System.Drawing.Point(11, 287)
        Me.chkOpenDestFolder.MenuManager = Me.ribbonMain
        Me.chkOpenDestFolder.Name = "chkOpenDestFolder"
        Me.chkOpenDestFolder.Properties.Caption = "Open target folder after transcoding"
        Me.chkOpenDestFolder.Size = New System.Drawing.Size(347, 19)
        Me.chkOpenDestFolder.TabIndex = 22
        '
        'ribbonMain
        '
        Me.ribbonMain.ApplicationButtonDropDownControl = Me.BackstageViewControl1
        Me.ribbonMain.AutoSizeItems = True
        Me.ribbonMain.ExpandCollapseItem.Id = 0
        Me.ribbonMain.Images = Me.imgHeader
        Me.ribbonMain.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ribbonMain.ExpandCollapseItem, Me._btnAddFiles, Me._btnAddQuick, Me._btnRemove, Me._btnClearList, Me._btnStart, Me._btnStop, Me._btnSettings, Me._btnAbout, Me._btnExit, Me._prgFile, Me._prgAll, Me._playPlay, Me._playStop, Me._playBack, Me._playNext, Me._playPause, Me._fiInfo, Me._fiUp, Me._fiDown, Me._hdWeb, Me._hdFacebook, Me._hdAutoUpdate, Me._hdEncoder, Me.rgbiSkins, Me._lblStatus, Me._lblCPUWatch, Me._galLanguage, Me._headerGroupPlayer, Me._galLayout, Me._btnSelectAll, Me._btnSelectNone, Me.barLeft, Me.barRight, Me.tbVolume, Me._lblServer})
        Me.ribbonMain.LargeImages = Me.imgRibbon
        Me.ribbonMain.Location = New System.Drawing.Point(0, 0)
        Me.ribbonMain.MaxItemId = 42
        Me.ribbonMain.Name = "ribbonMain"
        Me.ribbonMain.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me._ribControl, Me._ribPlayer, Me._ribSkin, Me._ribLanguage, Me._ribExtension, Me._ribSettings})
        Me.ribbonMain.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemProgressBar1, Me.RepositoryItemProgressBar2, Me.cmb, Me.RepositoryItemProgressBar3, Me.RepositoryItemProgressBar4, Me.RepositoryItemTrackBar1})
        Me.ribbonMain.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonControlStyle.Office2013
        Me.ribbonMain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ribbonMain.ShowApplicationButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.ribbonMain.ShowExpandCollapseButton = DevExpress.Utils.DefaultBoolean.[False]
        Me.ribbonMain.ShowToolbarCustomizeItem = False
        Me.ribbonMain.Size = New System.Drawing.Size(1033, 144)
        Me.ribbonMain.StatusBar = Me.statusBar
        Me.ribbonMain.Toolbar.ItemLinks.Add(Me._hdWeb)
        Me.ribbonMain.Toolbar.ItemLinks.Add(Me._hdFacebook)
        Me.ribbonMain.Toolbar.ItemLinks.Add(Me._hdAutoUpdate)
        Me.ribbonMain.Toolbar.ItemLinks.Add(Me._hdEncoder)
        Me.ribbonMain.Toolbar.ItemLinks.Add(Me._btnSettings)
        Me.ribbonMain.Toolbar.ItemLinks.Add(Me._btnAbout)
        Me.ribbonMain.Toolbar.ItemLinks.Add(Me._headerGroupPlayer)
        Me.ribbonMain.Toolbar.ItemLinks.Add(Me._btnExit)
        Me.ribbonMain.Toolbar.ShowCustomizeItem = False
        Me.ribbonMain.TransparentEditors = True
        '
        'BackstageViewControl1
        '
        Me.BackstageViewControl1.ColorScheme = DevExpress.XtraBars.Ribbon.RibbonControlColorScheme.Default
        Me.BackstageViewControl1.Controls.Add(Me.BackstageViewClientControl1)
        Me.BackstageViewControl1.Items.Add(Me.BackstageViewTabItem1)
        Me.BackstageViewControl1.Location = New System.Drawing.Point(72, 216)
        Me.BackstageViewControl1.Name = "BackstageViewControl1"
        Me.BackstageViewControl1.Ribbon = Me.ribbonMain
        Me.BackstageViewControl1.SelectedTab = Nothing
        Me.BackstageViewControl1.Size = New System.Drawing.Size(480, 150)
        Me.BackstageViewControl1.TabIndex = 13
        '
        'BackstageViewClientControl1
        '
        Me.BackstageViewClientControl1.Location = New System.Drawing.Point(184, 63)
        Me.BackstageViewClientControl1.Name = "BackstageViewClientControl1"
        Me.BackstageViewClientControl1.Size = New System.Drawing.Size(295, 86)
        Me.BackstageViewClientControl1.TabIndex = 0
        '
        'BackstageViewTabItem1
        '
        Me.BackstageViewTabItem1.Caption = "BackstageViewTabItem1"
        Me.BackstageViewTabItem1.ContentControl = Me.BackstageViewClientControl1
        Me.BackstageViewTabItem1.Name = "BackstageViewTabItem1"
        Me.BackstageViewTabItem1.Selected = False
        '
        'imgHeader
        '
        Me.imgHeader.ImageStream = CType(resources.GetObject("imgHeader.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imgHeader.Images.SetKeyName(0, "earth_view.png")
        Me.imgHeader.Images.SetKeyName(1, "earth2.png")
        Me.imgHeader.Images.SetKeyName(2, "megaphone.png")
        Me.imgHeader.Images.SetKeyName(3, "Social Network Facebook-01.png")
        Me.imgHeader.Images.SetKeyName(4, "exit.png")
        Me.imgHeader.Images.SetKeyName(5, "media_play.png")
        Me.imgHeader.Images.SetKeyName(6, "media_pause.png")
        Me.imgHeader.Images.SetKeyName(7, "media_step_back.png")
        Me.imgHeader.Images.SetKeyName(8, "media_step_forward.png")
        Me.imgHeader.Images.SetKeyName(9, "media_stop.png")
        Me.imgHeader.Images.SetKeyName(10, "about.png")
        Me.imgHeader.Images.SetKeyName(11, "process.png")
        Me.imgHeader.Images.SetKeyName(12, "preferences.png")
        '
        '_btnAddFiles
        '
        Me._btnAddFiles.Caption = "Add File(s)"
        Me._btnAddFiles.Id = 1
        Me._btnAddFiles.LargeImageIndex = 26
        Me._btnAddFiles.Name = "_btnAddFiles"
        Me._btnAddFiles.RibbonStyle = CType((DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large Or DevExpress.XtraBars.Ribbon.RibbonItemStyles.Default), DevExpress.XtraBars.Ribbon.RibbonItemStyles)
        '
        '_btnAddQuick
        '
        Me._btnAddQuick.Caption = "Quick+"
        Me._btnAddQuick.Id = 3
        Me._btnAddQuick.LargeImageIndex = 25
        Me._btnAddQuick.Name = "_btnAddQuick"
        '
        '_btnRemove
        '
        Me._btnRemove.Caption = "Remove"
        Me._btnRemove.Id = 4
        Me._btnRemove.LargeImageIndex = 27
        Me._btnRemove.Name = "_btnRemove"
        '
        '_btnClearList
        '
        Me._btnClearList.Caption = "Clear List"
        Me._btnClearList.Id = 5
        Me._btnClearList.LargeImageIndex = 24
        Me._btnClearList.Name = "_btnClearList"
        '
        '_btnStart
        '
        Me._btnStart.Caption = "Start"
        Me._btnStart.Id = 6
        Me._btnStart.LargeImageIndex = 11
        Me._btnStart.Name = "_btnStart"
        '
        '_btnStop
        '
        Me._btnStop.Caption = "Stop"
        Me._btnStop.Id = 7
        Me._btnStop.LargeImageIndex = 12
        Me._btnStop.Name = "_btnStop"
        '
        '_btnSettings
        '
        Me._btnSettings.Caption = "Settings"
        Me._btnSettings.Id = 8
        Me._btnSettings.ImageIndex = 12
        Me._btnSettings.LargeImageIndex = 13
        Me._btnSettings.Name = "_btnSettings"
        '
        '_btnAbout
        '
        Me._btnAbout.Caption = "About"
        Me._btnAbout.Id = 9
        Me._btnAbout.ImageIndex = 10
        Me._btnAbout.LargeImageIndex = 7
        Me._btnAbout.Name = "_btnAbout"
        '
        '_btnExit
        '
        Me._btnExit.Caption = "Exit"
        Me._btnExit.Id = 10
        Me._btnExit.ImageIndex = 4
        Me._btnExit.LargeImageIndex = 14
        Me._btnExit.Name = "_btnExit"
        ToolTipTitleItem1.Appearance.Image = My.Resources.Resources.about
        ToolTipTitleItem1.Appearance.Options.UseImage = True
        ToolTipTitleItem1.Image = My.Resources.Resources.about
        ToolTipTitleItem1.Text = "Info"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Exit"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me._btnExit.SuperTip = SuperToolTip1
        '
        '_prgFile
        '
        Me._prgFile.Edit = Me.RepositoryItemProgressBar1
        Me._prgFile.Id = 12
        Me._prgFile.ItemAppearance.Normal.Options.UseTextOptions = True
        Me._prgFile.ItemAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me._prgFile.Name = "_prgFile"
        ToolTipTitleItem2.Appearance.Image = My.Resources.Resources.about
        ToolTipTitleItem2.Appearance.Options.UseImage = True
        ToolTipTitleItem2.Image = My.Resources.Resources.about
        ToolTipTitleItem2.Text = "Info"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "File Progress"
        ToolTipTitleItem3.LeftIndent = 6
        ToolTipTitleItem3.Text = "MelsaRio"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        Me._prgFile.SuperTip = SuperToolTip2
        Me._prgFile.Width = 100
        '
        'RepositoryItemProgressBar1
        '
        Me.RepositoryItemProgressBar1.Name = "RepositoryItemProgressBar1"
        '
        '_prgAll
        '
        Me._prgAll.Edit = Me.RepositoryItemProgressBar2
        Me._prgAll.Id = 13
        Me._prgAll.ItemAppearance.Normal.Options.UseTextOptions = True
        Me._prgAll.ItemAppearance.Normal.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me._prgAll.Name = "_prgAll"
        ToolTipTitleItem4.Appearance.Image = My.Resources.Resources.about
        ToolTipTitleItem4.Appearance.Options.UseImage = True
        ToolTipTitleItem4.Image = My.Resources.Resources.about
        ToolTipTitleItem4.Text = "Info"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Complete Progress"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me._prgAll.SuperTip = SuperToolTip3
        Me._prgAll.Width = 100
        '
        'RepositoryItemProgressBar2
        '
        Me.RepositoryItemProgressBar2.Name = "RepositoryItemProgressBar2"
        '
        '_playPlay
        '
        Me._playPlay.Caption = "Play"
        Me._playPlay.Id = 14
        Me._playPlay.ImageIndex = 5
        Me._playPlay.LargeImageIndex = 15
        Me._playPlay.Name = "_playPlay"
        '
        '_playStop
        '
        Me._playStop.Caption = "Stop"
        Me._playStop.Id = 15
        Me._playStop.ImageIndex = 9
        Me._playStop.LargeImageIndex = 16
        Me._playStop.Name = "_playStop"
        '
        '_playBack
        '
        Me._playBack.Caption = "Back"
        Me._playBack.Id = 16
        Me._playBack.ImageIndex = 7
        Me._playBack.LargeImageIndex = 17
        Me._playBack.Name = "_playBack"
        '
        '_playNext
        '
        Me._playNext.Caption = "Next"
        Me._playNext.Id = 17
        Me._playNext.ImageIndex = 8
        Me._playNext.LargeImageIndex = 18
        Me._playNext.Name = "_playNext"
        '
        '_playPause
        '
        Me._playPause.Caption = "Pause"
        Me._playPause.Id = 18
        Me._playPause.ImageIndex = 6
        Me._playPause.LargeImageIndex = 19
        Me._playPause.Name = "_playPause"
        '
        '_fiInfo
        '
        Me._fiInfo.Caption = "Info"
        Me._fiInfo.Id = 19
        Me._fiInfo.LargeImageIndex = 8
        Me._fiInfo.Name = "_fiInfo"
        '
        '_fiUp
        '
        Me._fiUp.Caption = "Move Up"
        Me._fiUp.Id = 20
        Me._fiUp.LargeImageIndex = 23
        Me._fiUp.Name = "_fiUp"
        '
        '_fiDown
        '
        Me._fiDown.Caption = "Move Down"
        Me._fiDown.Id = 21
        Me._fiDown.LargeImageIndex = 22
        Me._fiDown.Name = "_fiDown"
        '
        '_hdWeb
        '
        Me._hdWeb.Caption = "Web"
        Me._hdWeb.Id = 22
        Me._hdWeb.ImageIndex = 1
        Me._hdWeb.Name = "_hdWeb"
        Me._hdWeb.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.SmallWithText
        ToolTipTitleItem5.Appearance.Image = My.Resources.Resources.about
        ToolTipTitleItem5.Appearance.Options.UseImage = True
        ToolTipTitleItem5.Image = My.Resources.Resources.about
        ToolTipTitleItem5.Text = "Info"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Web"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me._hdWeb.SuperTip = SuperToolTip4
        '
        '_hdFacebook
        '
        Me._hdFacebook.Caption = "Facebook"
        Me._hdFacebook.Id = 23
        Me._hdFacebook.ImageIndex = 3
        Me._hdFacebook.Name = "_hdFacebook"
        ToolTipTitleItem6.Appearance.Image = My.Resources.Resources.about
        ToolTipTitleItem6.Appearance.Options.UseImage = True
        ToolTipTitleItem6.Image = My.Resources.Resources.about
        ToolTipTitleItem6.Text = "Info"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Facebook"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me._hdFacebook.SuperTip = SuperToolTip5
        '
        '_hdAutoUpdate
        '
        Me._hdAutoUpdate.Caption = "AutoUpdate"
        Me._hdAutoUpdate.Id = 24
        Me._hdAutoUpdate.ImageIndex = 0
        Me._hdAutoUpdate.Name = "_hdAutoUpdate"
        ToolTipTitleItem7.Appearance.Image = My.Resources.Resources.about
        ToolTipTitleItem7.Appearance.Options.UseImage = True
        ToolTipTitleItem7.Image = My.Resources.Resources.about
        ToolTipTitleItem7.Text = "Info"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = "Autoupdate"
        SuperToolTip6.Items.Add(ToolTipTitleItem7)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me._hdAutoUpdate.SuperTip = SuperToolTip6
        '
        '_hdEncoder
        '
        Me._hdEncoder.Caption = "Encoder"
        Me._hdEncoder.Id = 25
        Me._hdEncoder.ImageIndex = 2
        Me._hdEncoder.Name = "_hdEncoder"
        ToolTipTitleItem8.Appearance.Image = My.Resources.Resources.about
        ToolTipTitleItem8.Appearance.Options.UseImage = True
        ToolTipTitleItem8.Image = My.Resources.Resources.about
        ToolTipTitleItem8.Text = "Info"
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = "Encoder AutoUpdate"
        SuperToolTip7.Items.Add(ToolTipTitleItem8)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me._hdEncoder.SuperTip = SuperToolTip7
        '
        'rgbiSkins
        '
        Me.rgbiSkins.Caption = "Skins"
        Me.rgbiSkins.Id = 26
        Me.rgbiSkins.Name = "rgbiSkins"
        '
        '_lblStatus
        '
        Me._lblStatus.Caption = "..."
        Me._lblStatus.Id = 30
        Me._lblStatus.Name = "_lblStatus"
        Me._lblStatus.TextAlignment = System.Drawing.StringAlignment.Near
        '
        '_lblCPUWatch
        '
        Me._lblCPUWatch.Caption = "..."
        Me._lblCPUWatch.Id = 31
        Me._lblCPUWatch.Name = "_lblCPUWatch"
        Me._lblCPUWatch.TextAlignment = System.Drawing.StringAlignment.Near
        '
        '_galLanguage
        '
        Me._galLanguage.Caption = "Language"
        Me._galLanguage.Gallery.ColumnCount = 6
        GalleryItemGroup1.Caption = "_galGroupLanguage"
        Me._galLanguage.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup1})
        Me._galLanguage.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me._galLanguage.Gallery.ShowItemText = True
        Me._galLanguage.Gallery.UseMaxImageSize = True
        Me._galLanguage.Id = 32
        Me._galLanguage.Name = "_galLanguage"
        '
        '_headerGroupPlayer
        '
        Me._headerGroupPlayer.Caption = "Player"
        Me._headerGroupPlayer.Id = 33
        Me._headerGroupPlayer.ItemLinks.Add(Me._playPlay)
        Me._headerGroupPlayer.ItemLinks.Add(Me._playStop)
        Me._headerGroupPlayer.ItemLinks.Add(Me._playBack)
        Me._headerGroupPlayer.ItemLinks.Add(Me._playNext)
        Me._headerGroupPlayer.ItemLinks.Add(Me._playPause)
        Me._headerGroupPlayer.Name = "_headerGroupPlayer"
        '
        '_galLayout
        '
        Me._galLayout.Caption = "Layout"
        Me._galLayout.Gallery.AllowHoverImages = True
        GalleryItemGroup2.Caption = "Group3"
        Me._galLayout.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {GalleryItemGroup2})
        Me._galLayout.Gallery.HoverImages = Me.imgLLayout
        Me._galLayout.Gallery.HoverImageSize = New System.Drawing.Size(48, 48)
        Me._galLayout.Gallery.Images = Me.imgLayout
        Me._galLayout.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me._galLayout.Gallery.ShowItemText = True
        Me._galLayout.Id = 34
        Me._galLayout.Name = "_galLayout"
        '
        'imgLLayout
        '
        Me.imgLLayout.ImageSize = New System.Drawing.Size(48, 48)
        Me.imgLLayout.ImageStream = CType(resources.GetObject("imgLLayout.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imgLLayout.Images.SetKeyName(0, "window_colors.png")
        '
        'imgLayout
        '
        Me.imgLayout.ImageStream = CType(resources.GetObject("imgLayout.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imgLayout.Images.SetKeyName(0, "window_colors.png")
        '
        '_btnSelectAll
        '
        Me._btnSelectAll.Caption = "Select All"
        Me._btnSelectAll.Id = 35
        Me._btnSelectAll.LargeImageIndex = 20
        Me._btnSelectAll.Name = "_btnSelectAll"
        '
        '_btnSelectNone
        '
        Me._btnSelectNone.Caption = "Unselect All"
        Me._btnSelectNone.Id = 36
        Me._btnSelectNone.LargeImageIndex = 21
        Me._btnSelectNone.Name = "_btnSelectNone"
        '
        'barLeft
        '
        Me.barLeft.Caption = "Left"
        Me.barLeft.Edit = Me.RepositoryItemProgressBar3
        Me.barLeft.Id = 37
        Me.barLeft.Name = "barLeft"
        '
        'RepositoryItemProgressBar3
        '
        Me.RepositoryItemProgressBar3.Name = "RepositoryItemProgressBar3"
        '
        'barRight
        '
        Me.barRight.Caption = "Right"
        Me.barRight.Edit = Me.RepositoryItemProgressBar4
        Me.barRight.Id = 38
        Me.barRight.Name = "barRight"
        '
        'RepositoryItemProgressBar4
        '
        Me.RepositoryItemProgressBar4.Name = "RepositoryItemProgressBar4"
        '
        'tbVolume
        '
        Me.tbVolume.Edit = Me.RepositoryItemTrackBar1
        Me.tbVolume.Id = 39
        Me.tbVolume.ItemClickFireMode = DevExpress.XtraBars.BarItemEventFireMode.Immediate
        Me.tbVolume.Name = "tbVolume"
        Me.tbVolume.Width = 100
        '
        'RepositoryItemTrackBar1
        '
        Me.RepositoryItemTrackBar1.AutoSize = False
        Me.RepositoryItemTrackBar1.LabelAppearance.Options.UseTextOptions = True
        Me.RepositoryItemTrackBar1.LabelAppearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RepositoryItemTrackBar1.Maximum = 100
        Me.RepositoryItemTrackBar1.Name = "RepositoryItemTrackBar1"
        '
        '_lblServer
        '
        Me._lblServer.Caption = "..."
        Me._lblServer.CategoryGuid = New System.Guid("6ffddb2b-9015-4d97-a4c1-91613e0ef537")
        Me._lblServer.Id = 41
        Me._lblServer.ImageIndex = 1
        Me._lblServer.Name = "_lblServer"
        Me._lblServer.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'imgRibbon
        '
        Me.imgRibbon.ImageSize = New System.Drawing.Size(48, 48)
        Me.imgRibbon.ImageStream = CType(resources.GetObject("imgRibbon.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.imgRibbon.Images.SetKeyName(0, "add.png")
        Me.imgRibbon.Images.SetKeyName(1, "document_add.png")
        Me.imgRibbon.Images.SetKeyName(2, "folder_add.png")
        Me.imgRibbon.Images.SetKeyName(3, "add2.png")
        Me.imgRibbon.Images.SetKeyName(4, "document_delete.png")
        Me.imgRibbon.Images.SetKeyName(5, "delete2.png")
        Me.imgRibbon.Images.SetKeyName(6, "edit.png")
        Me.imgRibbon.Images.SetKeyName(7, "about.png")
        Me.imgRibbon.Images.SetKeyName(8, "box_closed_edit.png")
        Me.imgRibbon.Images.SetKeyName(9, "arrow_up_green.png")
        Me.imgRibbon.Images.SetKeyName(10, "arrow_down_green.png")
        Me.imgRibbon.Images.SetKeyName(11, "media_play_green.png")
        Me.imgRibbon.Images.SetKeyName(12, "media_stop_red.png")
        Me.imgRibbon.Images.SetKeyName(13, "preferences_edit.png")
        Me.imgRibbon.Images.SetKeyName(14, "exit.png")
        Me.imgRibbon.Images.SetKeyName(15, "media_play.png")
        Me.imgRibbon.Images.SetKeyName(16, "media_stop.png")
        Me.imgRibbon.Images.SetKeyName(17, "media_step_back.png")
        Me.imgRibbon.Images.SetKeyName(18, "media_step_forward.png")
        Me.imgRibbon.Images.SetKeyName(19, "media_pause.png")
        Me.imgRibbon.Images.SetKeyName(20, "selection.png")
        Me.imgRibbon.Images.SetKeyName(21, "selection_delete.png")
        Me.imgRibbon.Images.SetKeyName(22, "document_down.png")
        Me.imgRibbon.Images.SetKeyName(23, "document_up.png")
        Me.imgRibbon.Images.SetKeyName(24, "table_delete.png")
        Me.imgRibbon.Images.SetKeyName(25, "table_replace.png")
        Me.imgRibbon.Images.SetKeyName(26, "table_row_add.png")
        Me.imgRibbon.Images.SetKeyName(27, "table_row_delete.png")
        '
        '_ribControl
        '
        Me._ribControl.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me._groupFiles, Me._groupFileInfo, Me._groupTranscoder, Me._groupInfo, Me._groupLevel, Me._groupVolume})
        Me._ribControl.Name = "_ribControl"
        Me._ribControl.Text = "Transcoder"
        '
        '_groupFiles
        '
        Me._groupFiles.ItemLinks.Add(Me._btnAddFiles)
        Me._groupFiles.ItemLinks.Add(Me._btnAddQuick)
        Me._groupFiles.ItemLinks.Add(Me._btnRemove)
        Me._groupFiles.ItemLinks.Add(Me._btnClearList)
        Me._groupFiles.ItemLinks.Add(Me._btnSelectAll)
        Me._groupFiles.ItemLinks.Add(Me._btnSelectNone)
        Me._groupFiles.Name = "_groupFiles"
        Me._groupFiles.Text = "Files"
        '
        '_groupFileInfo
        '
        Me._groupFileInfo.ItemLinks.Add(Me._fiUp)
        Me._groupFileInfo.ItemLinks.Add(Me._fiDown)
        Me._groupFileInfo.ItemLinks.Add(Me._fiInfo)
        Me._groupFileInfo.Name = "_groupFileInfo"
        Me._groupFileInfo.Text = "Fileinfo"
        '
        '_groupTranscoder
        '
        Me._groupTranscoder.ItemLinks.Add(Me._btnStart)
        Me._groupTranscoder.ItemLinks.Add(Me._btnStop)
        Me._groupTranscoder.Name = "_groupTranscoder"
        Me._groupTranscoder.Text = "Transcoder"
        '
        '_groupInfo
        '
        Me._groupInfo.ItemLinks.Add(Me._prgFile)
        Me._groupInfo.ItemLinks.Add(Me._prgAll)
        Me._groupInfo.Name = "_groupInfo"
        Me._groupInfo.Text = "Info"
        '
        '_groupLevel
        '
        Me._groupLevel.ItemLinks.Add(Me.barLeft)
        Me._groupLevel.ItemLinks.Add(Me.barRight)
        Me._groupLevel.Name = "_groupLevel"
        Me._groupLevel.Text = "Level"
        '
        '_groupVolume
        '
        Me._groupVolume.ItemLinks.Add(Me.tbVolume)
        Me._groupVolume.Name = "_groupVolume"
        Me._groupVolume.Text = "Volume"
        '
        '_ribPlayer
        '
        Me._ribPlayer.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me._groupPlay})
        Me._ribPlayer.Name = "_ribPlayer"
        Me._ribPlayer.Text = "Player"
        '
        '_groupPlay
        '
        Me._groupPlay.ItemLinks.Add(Me._playPlay)
        Me._groupPlay.ItemLinks.Add(Me._playStop)
        Me._groupPlay.ItemLinks.Add(Me._playBack)
        Me._groupPlay.ItemLinks.Add(Me._playNext)
        Me._groupPlay.ItemLinks.Add(Me._playPause)
        Me._groupPlay.Name = "_groupPlay"
        Me._groupPlay.Text = "Play"
        '
        '_ribSkin
        '
        Me._ribSkin.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me._groupSkin, Me._groupLayout})
        Me._ribSkin.Name = "_ribSkin"
        Me._ribSkin.Text = "Skin"
        '
        '_groupSkin
        '
        Me._groupSkin.ItemLinks.Add(Me.rgbiSkins)
        Me._groupSkin.Name = "_groupSkin"
        Me._groupSkin.Text = "Skins"
        '
        '_groupLayout
        '
        Me._groupLayout.ItemLinks.Add(Me._galLayout)
        Me._groupLayout.Name = "_groupLayout"
        Me._groupLayout.Text = "Layout"
        '
        '_ribLanguage
        '
        Me._ribLanguage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me._groupLanguage})
        Me._ribLanguage.Name = "_ribLanguage"
        Me._ribLanguage.Text = "Language"
        '
        '_groupLanguage
        '
        Me._groupLanguage.ItemLinks.Add(Me._galLanguage)
        Me._groupLanguage.Name = "_groupLanguage"
        Me._groupLanguage.Text = "Language"
        '
        '_ribExtension
        '
        Me._ribExtension.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me._groupExtension})
        Me._ribExtension.Name = "_ribExtension"
        Me._ribExtension.Text = "Extensions"
        '
        '_groupExtension
        '
        Me._groupExtension.Name = "_groupExtension"
        Me._groupExtension.Text = "Extensions"
        '
        '_ribSettings
        '
        Me._ribSettings.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me._groupOther})
        Me._ribSettings.Name = "_ribSettings"
        Me._ribSettings.Text = "Settings"
        '
        '_groupOther
        '
        Me._groupOther.ItemLinks.Add(Me._btnSettings)
        Me._groupOther.ItemLinks.Add(Me._btnAbout)
        Me._groupOther.ItemLinks.Add(Me._btnExit)
        Me._groupOther.Name = "_groupOther"
        Me._groupOther.Text = "Other"
        '
        'cmb
        '
        Me.cmb.AutoHeight = False
        Me.cmb.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmb.Name = "cmb"
        '
        'statusBar
        '
        Me.statusBar.ItemLinks.Add(Me._lblStatus)
        Me.statusBar.ItemLinks.Add(Me._lblCPUWatch)
        Me.statusBar.ItemLinks.Add(Me._lblServer, True)
        Me.statusBar.Location = New System.Drawing.Point(0, 627)
        Me.statusBar.Name = "statusBar"
        Me.statusBar.Ribbon = Me.ribbonMain
        Me.statusBar.Size = New System.Drawing.Size(1033, 31)
        '
        'imgFile
        '
        Me.imgFile.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imgFile.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgFile.TransparentColor = System.Drawing.Color.Transparent
        '
        '_btnPost2Config
        '
        Me._btnPost2Config.Location = New System.Drawing.Point(677, 83)
        Me._btnPost2Config.Name = "_btnPost2Config"
        Me._btnPost2Config.Size = New System.Drawing.Size(60, 21)
        Me._btnPost2Config.TabIndex = 31
        Me._btnPost2Config.Text = "Config"
        '
        '_btnPre2Config
        '
        Me._btnPre2Config.Location = New System.Drawing.Point(677, 53)
        Me._btnPre2Config.Name = "_btnPre2Config"
        Me._btnPre2Config.Size = New System.Drawing.Size(60, 21)
        Me._btnPre2Config.TabIndex = 30
        Me._btnPre2Config.Text = "Config"
        '
        '_btnPostConfig
        '
        Me._btnPostConfig.Location = New System.Drawing.Point(299, 83)
        Me._btnPostConfig.Name = "_btnPostConfig"
        Me._btnPostConfig.Size = New System.Drawing.Size(60, 21)
        Me._btnPostConfig.TabIndex = 29
        Me._btnPostConfig.Text = "Config"
        '
        '_btnPreConfig
        '
        Me._btnPreConfig.Location = New System.Drawing.Point(298, 54)
        Me._btnPreConfig.Name = "_btnPreConfig"
        Me._btnPreConfig.Size = New System.Drawing.Size(60, 21)
        Me._btnPreConfig.TabIndex = 28
        Me._btnPreConfig.Text = "Config"
        '
        '_btnAddInConfig
        '
        Me._btnAddInConfig.Location = New System.Drawing.Point(299, 25)
        Me._btnAddInConfig.Name = "_btnAddInConfig"
        Me._btnAddInConfig.Size = New System.Drawing.Size(60, 21)
        Me._btnAddInConfig.TabIndex = 27
        Me._btnAddInConfig.Text = "Config"
        '
        'cmbPost2
        '
        Me.cmbPost2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPost2.FormattingEnabled = True
        Me.cmbPost2.Location = New System.Drawing.Point(485, 82)
        Me.cmbPost2.Name = "cmbPost2"
        Me.cmbPost2.Size = New System.Drawing.Size(186, 21)
        Me.cmbPost2.TabIndex = 25
        '
        'lblPostProcessor1
        '
        Me.lblPostProcessor1.Location = New System.Drawing.Point(366, 83)
        Me.lblPostProcessor1.Name = "lblPostProcessor1"
        Me.lblPostProcessor1.Size = New System.Drawing.Size(113, 21)
        Me.lblPostProcessor1.TabIndex = 24
        Me.lblPostProcessor1.Text = "Postprocessor 2 :"
        Me.lblPostProcessor1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbPre2
        '
        Me.cmbPre2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPre2.FormattingEnabled = True
        Me.cmbPre2.Location = New System.Drawing.Point(485, 53)
        Me.cmbPre2.Name = "cmbPre2"
        Me.cmbPre2.Size = New System.Drawing.Size(186, 21)
        Me.cmbPre2.TabIndex = 22
        '
        'lblPreProcessor1
        '
        Me.lblPreProcessor1.Location = New System.Drawing.Point(366, 54)
        Me.lblPreProcessor1.Name = "lblPreProcessor1"
        Me.lblPreProcessor1.Size = New System.Drawing.Size(113, 21)
        Me.lblPreProcessor1.TabIndex = 21
        Me.lblPreProcessor1.Text = "Preprocessor 2 :"
        Me.lblPreProcessor1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbPost
        '
        Me.cmbPost.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPost.FormattingEnabled = True
        Me.cmbPost.Location = New System.Drawing.Point(135, 83)
        Me.cmbPost.Name = "cmbPost"
        Me.cmbPost.Size = New System.Drawing.Size(158, 21)
        Me.cmbPost.TabIndex = 18
        '
        'cmbPre
        '
        Me.cmbPre.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPre.FormattingEnabled = True
        Me.cmbPre.Location = New System.Drawing.Point(135, 54)
        Me.cmbPre.Name = "cmbPre"
        Me.cmbPre.Size = New System.Drawing.Size(158, 21)
        Me.cmbPre.TabIndex = 17
        '
        'lblPostProcessor
        '
        Me.lblPostProcessor.Location = New System.Drawing.Point(10, 82)
        Me.lblPostProcessor.Name = "lblPostProcessor"
        Me.lblPostProcessor.Size = New System.Drawing.Size(118, 21)
        Me.lblPostProcessor.TabIndex = 16
        Me.lblPostProcessor.Text = "Postprocessor 2 :"
        Me.lblPostProcessor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPreprocessor
        '
        Me.lblPreprocessor.Location = New System.Drawing.Point(10, 53)
        Me.lblPreprocessor.Name = "lblPreprocessor"
        Me.lblPreprocessor.Size = New System.Drawing.Size(118, 21)
        Me.lblPreprocessor.TabIndex = 15
        Me.lblPreprocessor.Text = "Preprocessor 1 :"
        Me.lblPreprocessor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOutputPath
        '
        Me.txtOutputPath.Enabled = False
        Me.txtOutputPath.Location = New System.Drawing.Point(485, 27)
        Me.txtOutputPath.Name = "txtOutputPath"
        Me.txtOutputPath.Size = New System.Drawing.Size(217, 22)
        Me.txtOutputPath.TabIndex = 11
        Me.txtOutputPath.Text = "[Quellverzeichnis]"
        '
        'lblAddIn
        '
        Me.lblAddIn.Location = New System.Drawing.Point(10, 25)
        Me.lblAddIn.Name = "lblAddIn"
        Me.lblAddIn.Size = New System.Drawing.Size(118, 21)
        Me.lblAddIn.TabIndex = 8
        Me.lblAddIn.Text = "Format :"
        Me.lblAddIn.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmbFormat
        '
        Me.cmbFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbFormat.FormattingEnabled = True
        Me.cmbFormat.Location = New System.Drawing.Point(135, 25)
        Me.cmbFormat.Name = "cmbFormat"
        Me.cmbFormat.Size = New System.Drawing.Size(158, 21)
        Me.cmbFormat.TabIndex = 9
        '
        'lblOutputPath
        '
        Me.lblOutputPath.Location = New System.Drawing.Point(366, 26)
        Me.lblOutputPath.Name = "lblOutputPath"
        Me.lblOutputPath.Size = New System.Drawing.Size(113, 21)
        Me.lblOutputPath.TabIndex = 10
        Me.lblOutputPath.Text = "Ausgabeverzeichnis:"
        Me.lblOutputPath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'oFile
        '
        Me.oFile.FileName = "OpenFileDialog1"
        '
        'fileMenu
        '
        Me.fileMenu.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fileMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSelectAll, Me.mnuSelectNone, Me.ToolStripSeparator1, Me.mnuPlay, Me.mnuStop, Me.mnuBack, Me.mnuNext, Me.mnuPause})
        Me.fileMenu.Name = "fileMenu"
        Me.fileMenu.Size = New System.Drawing.Size(207, 164)
        '
        'mnuSelectAll
        '
        Me.mnuSelectAll.Image = CType(resources.GetObject("mnuSelectAll.Image"), System.Drawing.Image)
        Me.mnuSelectAll.Name = "mnuSelectAll"
        Me.mnuSelectAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuSelectAll.Size = New System.Drawing.Size(206, 22)
        Me.mnuSelectAll.Text = "Alle Auswählen"
        '
        'mnuSelectNone
        '
        Me.mnuSelectNone.Image = CType(resources.GetObject("mnuSelectNone.Image"), System.Drawing.Image)
        Me.mnuSelectNone.Name = "mnuSelectNone"
        Me.mnuSelectNone.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.mnuSelectNone.Size = New System.Drawing.Size(206, 22)
        Me.mnuSelectNone.Text = "Keine Auswählen"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(203, 6)
        '
        'mnuPlay
        '
        Me.mnuPlay.Image = My.Resources.Resources.media_play1
        Me.mnuPlay.Name = "mnuPlay"
        Me.mnuPlay.Size = New System.Drawing.Size(206, 22)
        Me.mnuPlay.Text = "Play"
        '
        'mnuStop
        '
        Me.mnuStop.Image = My.Resources.Resources.media_stop1
        Me.mnuStop.Name = "mnuStop"
        Me.mnuStop.Size = New System.Drawing.Size(206, 22)
        Me.mnuStop.Text = "Stop"
        '
        'mnuBack
        '
        Me.mnuBack.Image = My.Resources.Resources.media_step_back1
        Me.mnuBack.Name = "mnuBack"
        Me.mnuBack.Size = New System.Drawing.Size(206, 22)
        Me.mnuBack.Text = "Back"
        '
        'mnuNext
        '
        Me.mnuNext.Image = My.Resources.Resources.media_step_forward1
        Me.mnuNext.Name = "mnuNext"
        Me.mnuNext.Size = New System.Drawing.Size(206, 22)
        Me.mnuNext.Text = "Next"
        '
        'mnuPause
        '
        Me.mnuPause.Image = My.Resources.Resources.media_pause2
        Me.mnuPause.Name = "mnuPause"
        Me.mnuPause.Size = New System.Drawing.Size(206, 22)
        Me.mnuPause.Text = "Pause"
        '
        'statusLabel
        '
        Me.statusLabel.AutoSize = False
        Me.statusLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.statusLabel.Name = "statusLabel"
        Me.statusLabel.Size = New System.Drawing.Size(500, 17)
        '
        'skinsRibbonPageGroup
        '
        Me.skinsRibbonPageGroup.Name = "skinsRibbonPageGroup"
        Me.skinsRibbonPageGroup.ShowCaptionButton = False
        Me.skinsRibbonPageGroup.Text = "Skins"
        '
        'RibbonPageGroup1
        '
        Me.RibbonPageGroup1.Name = "RibbonPageGroup1"
        Me.RibbonPageGroup1.ShowCaptionButton = False
        Me.RibbonPageGroup1.Text = "Skins"
        '
        'RibbonPageGroup2
        '
        Me.RibbonPageGroup2.Name = "RibbonPageGroup2"
        Me.RibbonPageGroup2.ShowCaptionButton = False
        Me.RibbonPageGroup2.Text = "Skins"
        '
        'RibbonPageGroup3
        '
        Me.RibbonPageGroup3.Name = "RibbonPageGroup3"
        Me.RibbonPageGroup3.ShowCaptionButton = False
        Me.RibbonPageGroup3.Text = "Skins"
        '
        'imgFlags
        '
        Me.imgFlags.ImageStream = CType(resources.GetObject("imgFlags.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        '
        'groupFile
        '
        Me.groupFile.AllowDrop = True
        Me.groupFile.Controls.Add(Me.chkUseSameFolder)
        Me.groupFile.Controls.Add(Me.gridTagger)
        Me.groupFile.Controls.Add(Me.chkOpenDestFolder)
        Me.groupFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.groupFile.Location = New System.Drawing.Point(0, 0)
        Me.groupFile.Name = "groupFile"
        Me.groupFile.Size = New System.Drawing.Size(744, 311)
        Me.groupFile.TabIndex = 3
        Me.groupFile.Text = "Files"
        '
        'chkUseSameFolder
        '
        Me.chkUseSameFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkUseSameFolder.Location = New System.Drawing.Point(359, 287)
        Me.chkUseSameFolder.MenuManager = Me.ribbonMain
        Me.chkUseSameFolder.Name = "chkUseSameFolder"
        Me.chkUseSameFolder.Properties.Caption = "Use input folder as output folder"
        Me.chkUseSameFolder.Size = New System.Drawing.Size(376, 19)
        Me.chkUseSameFolder.TabIndex = 24
        Me.chkUseSameFolder.Visible = True
        '
        'gridTagger
        '
        Me.gridTagger.AllowDrop = True
        Me.gridTagger.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gridTagger.ContextMenuStrip = Me.fileMenu
        Me.gridTagger.Location = New System.Drawing.Point(5, 29)
        Me.gridTagger.MainView = Me.gridFiles
        Me.gridTagger.MenuManager = Me.ribbonMain
        Me.gridTagger.Name = "gridTagger"
        Me.gridTagger.Size = New System.Drawing.Size(732, 252)
        Me.gridTagger.TabIndex = 23
        Me.gridTagger.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gridFiles})
        '
        'gridFiles
        '
        Me.gridFiles.GridControl = Me.gridTagger
        Me.gridFiles.Name = "gridFiles"
        Me.gridFiles.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridFiles.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.gridFiles.OptionsBehavior.Editable = False
        Me.gridFiles.OptionsCustomization.AllowColumnMoving = False
        Me.gridFiles.OptionsMenu.EnableColumnMenu = False
        Me.gridFiles.OptionsMenu.EnableFooterMenu = False
        Me.gridFiles.OptionsMenu.EnableGroupPanelMenu = False
        Me.gridFiles.OptionsMenu.ShowAutoFilterRowItem = False
        Me.gridFiles.OptionsMenu.ShowDateTimeGroupIntervalItems = False
        Me.gridFiles.OptionsMenu.ShowGroupSortSummaryItems = False
        Me.gridFiles.OptionsMenu.ShowSplitItem = False
        Me.gridFiles.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gridFiles.OptionsSelection.MultiSelect = True
        Me.gridFiles.OptionsView.AutoCalcPreviewLineCount = True
        Me.gridFiles.OptionsView.ShowFilterPanelMode = DevExpress.XtraGrid.Views.Base.ShowFilterPanelMode.Never
        Me.gridFiles.OptionsView.ShowGroupPanel = False
        '
        'groupOptions
        '
        Me.groupOptions.Controls.Add(Me._btnSelectOutputPath)
        Me.groupOptions.Controls.Add(Me._btnPost2Config)
        Me.groupOptions.Controls.Add(Me.txtOutputPath)
        Me.groupOptions.Controls.Add(Me._btnPre2Config)
        Me.groupOptions.Controls.Add(Me.lblOutputPath)
        Me.groupOptions.Controls.Add(Me._btnPostConfig)
        Me.groupOptions.Controls.Add(Me.cmbFormat)
        Me.groupOptions.Controls.Add(Me._btnPreConfig)
        Me.groupOptions.Controls.Add(Me._btnAddInConfig)
        Me.groupOptions.Controls.Add(Me.lblAddIn)
        Me.groupOptions.Controls.Add(Me.cmbPost2)
        Me.groupOptions.Controls.Add(Me.lblPreprocessor)
        Me.groupOptions.Controls.Add(Me.lblPostProcessor1)
        Me.groupOptions.Controls.Add(Me.lblPostProcessor)
        Me.groupOptions.Controls.Add(Me.cmbPre2)
        Me.groupOptions.Controls.Add(Me.cmbPre)
        Me.groupOptions.Controls.Add(Me.lblPreProcessor1)
        Me.groupOptions.Controls.Add(Me.cmbPost)
        Me.groupOptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.groupOptions.Location = New System.Drawing.Point(0, 0)
        Me.groupOptions.Name = "groupOptions"
        Me.groupOptions.Size = New System.Drawing.Size(744, 139)
        Me.groupOptions.TabIndex = 6
        Me.groupOptions.Text = "Optionen"
        '
        '_btnSelectOutputPath
        '
        Me._btnSelectOutputPath.Location = New System.Drawing.Point(705, 27)
        Me._btnSelectOutputPath.Name = "_btnSelectOutputPath"
        Me._btnSelectOutputPath.Size = New System.Drawing.Size(30, 21)
        Me._btnSelectOutputPath.TabIndex = 32
        Me._btnSelectOutputPath.Text = "..."
        '
        'Tray
        '
        Me.Tray.ContextMenuStrip = Me.fileMenu
        Me.Tray.Icon = CType(resources.GetObject("Tray.Icon"), System.Drawing.Icon)
        Me.Tray.Text = "PelraVex Transcoder"
        Me.Tray.Visible = True
        '
        'mainTab
        '
        Me.mainTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mainTab.Location = New System.Drawing.Point(0, 144)
        Me.mainTab.Name = "mainTab"
        Me.mainTab.PaintStyleName = "Skin"
        Me.mainTab.SelectedTabPage = Me.tabTranscoder
        Me.mainTab.Size = New System.Drawing.Size(1033, 483)
        Me.mainTab.TabIndex = 9
        Me.mainTab.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabTranscoder})
        '
        'tabTranscoder
        '
        Me.tabTranscoder.Controls.Add(Me.SplitContainerControl2)
        Me.tabTranscoder.Name = "tabTranscoder"
        Me.tabTranscoder.Size = New System.Drawing.Size(1027, 455)
        Me.tabTranscoder.Text = "Transcoder"
        '
        'SplitContainerControl2
        '
        Me.SplitContainerControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl2.Name = "SplitContainerControl2"
        '
        'SplitContainerControl2.Panel1
        '
        Me.SplitContainerControl2.Panel1.Controls.Add(Me._groupTags)
        Me.SplitContainerControl2.Panel1.Text = "Panel1"
        '
        'SplitContainerControl2.Panel2
        '
        Me.SplitContainerControl2.Panel2.Controls.Add(Me.SplitContainerControl3)
        Me.SplitContainerControl2.Panel2.Text = "Panel2"
        Me.SplitContainerControl2.Size = New System.Drawing.Size(1027, 455)
        Me.SplitContainerControl2.SplitterPosition = 278
        Me.SplitContainerControl2.TabIndex = 7
        Me.SplitContainerControl2.Text = "SplitContainerControl2"
        '
        '_groupTags
        '
        Me._groupTags.Controls.Add(Me.btnTrackAssist)
        Me._groupTags.Controls.Add(Me.btnTagsRun)
        Me._groupTags.Controls.Add(Me.cmbTagChars)
        Me._groupTags.Controls.Add(Me.cmbCoverArtAddins)
        Me._groupTags.Controls.Add(Me.btnCover)
        Me._groupTags.Controls.Add(Me.btnSaveTag)
        Me._groupTags.Controls.Add(Me.imgCover)
        Me._groupTags.Controls.Add(Me.cmb_Genre)
        Me._groupTags.Controls.Add(Me.lblTagGenre)
        Me._groupTags.Controls.Add(Me.cmb_Comment)
        Me._groupTags.Controls.Add(Me.cmb_Track)
        Me._groupTags.Controls.Add(Me.cmb_Year)
        Me._groupTags.Controls.Add(Me.cmb_Album)
        Me._groupTags.Controls.Add(Me.cmb_Artist)
        Me._groupTags.Controls.Add(Me.cmb_Title)
        Me._groupTags.Controls.Add(Me.lblTagComment)
        Me._groupTags.Controls.Add(Me.lblTagTrack)
        Me._groupTags.Controls.Add(Me.lblTagYear)
        Me._groupTags.Controls.Add(Me.lblTagAlbum)
        Me._groupTags.Controls.Add(Me.lblTagArtist)
        Me._groupTags.Controls.Add(Me.lblTagTitle)
        Me._groupTags.Dock = System.Windows.Forms.DockStyle.Fill
        Me._groupTags.Location = New System.Drawing.Point(0, 0)
        Me._groupTags.Name = "_groupTags"
        Me._groupTags.Size = New System.Drawing.Size(278, 455)
        Me._groupTags.TabIndex = 1
        Me._groupTags.Text = "Tags"
        '
        'btnTrackAssist
        '
        Me.btnTrackAssist.Image = My.Resources.Resources.stockbroker3
        Me.btnTrackAssist.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnTrackAssist.Location = New System.Drawing.Point(244, 130)
        Me.btnTrackAssist.Name = "btnTrackAssist"
        Me.btnTrackAssist.Size = New System.Drawing.Size(29, 20)
        Me.btnTrackAssist.TabIndex = 33
        Me.btnTrackAssist.ToolTip = "Set the tracks of the songs in the order of the file list."
        Me.btnTrackAssist.ToolTipIconType = DevExpress.Utils.ToolTipIconType.Information
        Me.btnTrackAssist.ToolTipTitle = "Track Assistent"
        '
        'btnTagsRun
        '
        Me.btnTagsRun.Image = My.Resources.Resources.navigate_right
        Me.btnTagsRun.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnTagsRun.Location = New System.Drawing.Point(186, 208)
        Me.btnTagsRun.Name = "btnTagsRun"
        Me.btnTagsRun.Size = New System.Drawing.Size(49, 20)
        Me.btnTagsRun.TabIndex = 32
        Me.btnTagsRun.ToolTip = "Run the selected tag convert method"
        '
        'cmbTagChars
        '
        Me.cmbTagChars.EditValue = ""
        Me.cmbTagChars.Location = New System.Drawing.Point(11, 208)
        Me.cmbTagChars.MenuManager = Me.ribbonMain
        Me.cmbTagChars.Name = "cmbTagChars"
        Me.cmbTagChars.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbTagChars.Properties.Items.AddRange(New Object() {"<First Char Upper>", "<To Lower Case>", "<To Upper Case>"})
        Me.cmbTagChars.Size = New System.Drawing.Size(169, 20)
        Me.cmbTagChars.TabIndex = 31
        '
        'cmbCoverArtAddins
        '
        Me.cmbCoverArtAddins.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCoverArtAddins.FormattingEnabled = True
        Me.cmbCoverArtAddins.Location = New System.Drawing.Point(11, 425)
        Me.cmbCoverArtAddins.Name = "cmbCoverArtAddins"
        Me.cmbCoverArtAddins.Size = New System.Drawing.Size(178, 21)
        Me.cmbCoverArtAddins.TabIndex = 30
        '
        'btnCover
        '
        Me.btnCover.Location = New System.Drawing.Point(192, 426)
        Me.btnCover.Name = "btnCover"
        Me.btnCover.Size = New System.Drawing.Size(81, 21)
        Me.btnCover.TabIndex = 29
        Me.btnCover.Text = "Cover"
        Me.btnCover.ToolTip = "Get cover from selected provider and save them to selected files ..."
        '
        'btnSaveTag
        '
        Me.btnSaveTag.Image = My.Resources.Resources.floppy_disk
        Me.btnSaveTag.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.btnSaveTag.Location = New System.Drawing.Point(11, 234)
        Me.btnSaveTag.Name = "btnSaveTag"
        Me.btnSaveTag.Size = New System.Drawing.Size(224, 23)
        Me.btnSaveTag.TabIndex = 27
        Me.btnSaveTag.ToolTip = "Save all tags for selected files ..."
        '
        'imgCover
        '
        Me.imgCover.EditValue = My.Resources.Resources.cd_music
        Me.imgCover.Location = New System.Drawing.Point(60, 263)
        Me.imgCover.MenuManager = Me.ribbonMain
        Me.imgCover.Name = "imgCover"
        Me.imgCover.Properties.PictureInterpolationMode = System.Drawing.Drawing2D.InterpolationMode.HighQualityBicubic
        Me.imgCover.Properties.ShowMenu = False
        Me.imgCover.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.imgCover.Size = New System.Drawing.Size(149, 151)
        Me.imgCover.TabIndex = 26
        '
        'cmb_Genre
        '
        Me.cmb_Genre.EditValue = ""
        Me.cmb_Genre.Location = New System.Drawing.Point(102, 182)
        Me.cmb_Genre.MenuManager = Me.ribbonMain
        Me.cmb_Genre.Name = "cmb_Genre"
        Me.cmb_Genre.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmb_Genre.Properties.Items.AddRange(New Object() {"<no action>", "<remove>", "Blues", "Classic Rock", "Country", "Dance", "Disco", "Funk", "Grunge", "Hip-Hop", "Jazz", "Metal", "New Age", "Oldies", "Other", "Pop", "R&B", "Rap", "Reggae", "Rock", "Techno", "Industrial", "Alternative", "Ska", "Death Metal", "Pranks", "Soundtrack", "Euro-Techno", "Ambient", "Trip-Hop", "Vocal", "Jazz+Funk", "Fusion", "Trance", "Classical", "Instrumental", "Acid", "House", "Game", "Sound Clip", "Gospel", "Noise", "AlternRock", "Bass", "Soul", "Punk", "Space", "Meditative", "Instrumental Pop", "Instrumental Rock", "Ethnic", "Gothic", "Darkwave", "Techno-Industrial", "Electronic", "Pop-Folk", "Eurodance", "Dream", "Southern Rock", "Comedy", "Cult", "Gangsta", "Top 40", "Christian Rap", "Pop/Funk", "Jungle", "Native American", "Cabaret", "New Wave", "Psychadelic", "Rave", "Showtunes", "Trailer", "Lo-Fi", "Tribal", "Acid Punk", "Acid Jazz", "Polka", "Retro", "Musical", "Rock & Roll", "Hard Rock", "Folk", "Folk-Rock", "National Folk", "Swing", "Fast Fusion", "Bebob", "Latin", "Revival", "Celtic", "Bluegrass", "Avantgarde", "Gothic Rock", "Progressive Rock", "Psychedelic Rock", "Symphonic Rock", "Slow Rock", "Big Band", "Chorus", "Easy Listening", "Acoustic", "Humour", "Speech", "Chanson", "Opera", "Chamber Music", "Sonata", "Symphony", "Booty Bass", "Primus", "Porn Groove", "Satire", "Slow Jam", "Club", "Tango", "Samba", "Folklore", "Ballad", "Power Ballad", "Rhythmic Soul", "Freestyle", "Duet", "Punk Rock", "Drum Solo", "A capella", "Euro-House", "Dance Hall"})
        Me.cmb_Genre.Size = New System.Drawing.Size(135, 20)
        Me.cmb_Genre.TabIndex = 19
        '
        'lblTagGenre
        '
        Me.lblTagGenre.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblTagGenre.Location = New System.Drawing.Point(11, 183)
        Me.lblTagGenre.Name = "lblTagGenre"
        Me.lblTagGenre.Size = New System.Drawing.Size(85, 18)
        Me.lblTagGenre.TabIndex = 18
        Me.lblTagGenre.Text = "Genre :"
        '
        'cmb_Comment
        '
        Me.cmb_Comment.EditValue = ""
        Me.cmb_Comment.Location = New System.Drawing.Point(102, 156)
        Me.cmb_Comment.MenuManager = Me.ribbonMain
        Me.cmb_Comment.Name = "cmb_Comment"
        Me.cmb_Comment.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmb_Comment.Properties.Items.AddRange(New Object() {"<no action>", "<remove>"})
        Me.cmb_Comment.Size = New System.Drawing.Size(135, 20)
        Me.cmb_Comment.TabIndex = 17
        '
        'cmb_Track
        '
        Me.cmb_Track.EditValue = ""
        Me.cmb_Track.Location = New System.Drawing.Point(102, 130)
        Me.cmb_Track.MenuManager = Me.ribbonMain
        Me.cmb_Track.Name = "cmb_Track"
        Me.cmb_Track.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmb_Track.Properties.Items.AddRange(New Object() {"<no action>", "<remove>"})
        Me.cmb_Track.Size = New System.Drawing.Size(135, 20)
        Me.cmb_Track.TabIndex = 16
        '
        'cmb_Year
        '
        Me.cmb_Year.EditValue = ""
        Me.cmb_Year.Location = New System.Drawing.Point(102, 104)
        Me.cmb_Year.MenuManager = Me.ribbonMain
        Me.cmb_Year.Name = "cmb_Year"
        Me.cmb_Year.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmb_Year.Properties.Items.AddRange(New Object() {"<no action>", "<remove>"})
        Me.cmb_Year.Size = New System.Drawing.Size(135, 20)
        Me.cmb_Year.TabIndex = 15
        '
        'cmb_Album
        '
        Me.cmb_Album.EditValue = ""
        Me.cmb_Album.Location = New System.Drawing.Point(102, 78)
        Me.cmb_Album.MenuManager = Me.ribbonMain
        Me.cmb_Album.Name = "cmb_Album"
        Me.cmb_Album.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmb_Album.Properties.Items.AddRange(New Object() {"<no action>", "<remove>"})
        Me.cmb_Album.Size = New System.Drawing.Size(135, 20)
        Me.cmb_Album.TabIndex = 14
        '
        'cmb_Artist
        '
        Me.cmb_Artist.EditValue = ""
        Me.cmb_Artist.Location = New System.Drawing.Point(102, 52)
        Me.cmb_Artist.MenuManager = Me.ribbonMain
        Me.cmb_Artist.Name = "cmb_Artist"
        Me.cmb_Artist.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmb_Artist.Properties.Items.AddRange(New Object() {"<no action>", "<remove>"})
        Me.cmb_Artist.Size = New System.Drawing.Size(135, 20)
        Me.cmb_Artist.TabIndex = 13
        '
        'cmb_Title
        '
        Me.cmb_Title.EditValue = ""
        Me.cmb_Title.Location = New System.Drawing.Point(102, 26)
        Me.cmb_Title.MenuManager = Me.ribbonMain
        Me.cmb_Title.Name = "cmb_Title"
        Me.cmb_Title.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmb_Title.Properties.Items.AddRange(New Object() {"<no action>", "<remove>"})
        Me.cmb_Title.Size = New System.Drawing.Size(135, 20)
        Me.cmb_Title.TabIndex = 12
        '
        'lblTagComment
        '
        Me.lblTagComment.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblTagComment.Location = New System.Drawing.Point(11, 157)
        Me.lblTagComment.Name = "lblTagComment"
        Me.lblTagComment.Size = New System.Drawing.Size(85, 18)
        Me.lblTagComment.TabIndex = 11
        Me.lblTagComment.Text = "Comment :"
        '
        'lblTagTrack
        '
        Me.lblTagTrack.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblTagTrack.Location = New System.Drawing.Point(11, 130)
        Me.lblTagTrack.Name = "lblTagTrack"
        Me.lblTagTrack.Size = New System.Drawing.Size(85, 20)
        Me.lblTagTrack.TabIndex = 9
        Me.lblTagTrack.Text = "Track :"
        '
        'lblTagYear
        '
        Me.lblTagYear.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblTagYear.Location = New System.Drawing.Point(11, 105)
        Me.lblTagYear.Name = "lblTagYear"
        Me.lblTagYear.Size = New System.Drawing.Size(85, 17)
        Me.lblTagYear.TabIndex = 7
        Me.lblTagYear.Text = "Year :"
        '
        'lblTagAlbum
        '
        Me.lblTagAlbum.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblTagAlbum.Location = New System.Drawing.Point(11, 79)
        Me.lblTagAlbum.Name = "lblTagAlbum"
        Me.lblTagAlbum.Size = New System.Drawing.Size(85, 17)
        Me.lblTagAlbum.TabIndex = 5
        Me.lblTagAlbum.Text = "Album :"
        '
        'lblTagArtist
        '
        Me.lblTagArtist.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblTagArtist.Location = New System.Drawing.Point(11, 52)
        Me.lblTagArtist.Name = "lblTagArtist"
        Me.lblTagArtist.Size = New System.Drawing.Size(85, 17)
        Me.lblTagArtist.TabIndex = 3
        Me.lblTagArtist.Text = "Interpret :"
        '
        'lblTagTitle
        '
        Me.lblTagTitle.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.lblTagTitle.Location = New System.Drawing.Point(11, 29)
        Me.lblTagTitle.Name = "lblTagTitle"
        Me.lblTagTitle.Size = New System.Drawing.Size(85, 17)
        Me.lblTagTitle.TabIndex = 1
        Me.lblTagTitle.Text = "Titel :"
        '
        'SplitContainerControl3
        '
        Me.SplitContainerControl3.Appearance.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
        Me.SplitContainerControl3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl3.FixedPanel = DevExpress.XtraEditors.SplitFixedPanel.None
        Me.SplitContainerControl3.Horizontal = False
        Me.SplitContainerControl3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl3.Name = "SplitContainerControl3"
        '
        'SplitContainerControl3.Panel1
        '
        Me.SplitContainerControl3.Panel1.Controls.Add(Me.groupFile)
        Me.SplitContainerControl3.Panel1.Text = "Panel1"
        '
        'SplitContainerControl3.Panel2
        '
        Me.SplitContainerControl3.Panel2.Controls.Add(Me.groupOptions)
        Me.SplitContainerControl3.Panel2.Text = "Panel2"
        Me.SplitContainerControl3.Size = New System.Drawing.Size(744, 455)
        Me.SplitContainerControl3.SplitterPosition = 311
        Me.SplitContainerControl3.TabIndex = 0
        Me.SplitContainerControl3.Text = "SplitContainerControl3"
        '
        'main
        '
        Me.AllowFormGlass = DevExpress.Utils.DefaultBoolean.[True]
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1033, 658)
        Me.Controls.Add(Me.mainTab)
        Me.Controls.Add(Me.statusBar)
        Me.Controls.Add(Me.BackstageViewControl1)
        Me.Controls.Add(Me.ribbonMain)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "main"
        Me.Ribbon = Me.ribbonMain
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.statusBar = Me.statusBar
        Me.Text = "-"
        CType(Me.chkOpenDestFolder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ribbonMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BackstageViewControl1.ResumeLayout(False)
        CType(Me.imgHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLayout, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemTrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgRibbon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fileMenu.ResumeLayout(False)
        CType(Me.imgFlags, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.groupFile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupFile.ResumeLayout(False)
        CType(Me.chkUseSameFolder.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridTagger, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridFiles, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.groupOptions, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupOptions.ResumeLayout(False)
        Me.groupOptions.PerformLayout()
        CType(Me.mainTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mainTab.ResumeLayout(False)
        Me.tabTranscoder.ResumeLayout(False)
        CType(Me.SplitContainerControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl2.ResumeLayout(False)
        CType(Me._groupTags, System.ComponentModel.ISupportInitialize).EndInit()
        Me._groupTags.ResumeLayout(False)
        CType(Me.cmbTagChars.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCover.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb_Genre.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb_Comment.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb_Track.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb_Year.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb_Album.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb_Artist.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmb_Title.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
