Namespace LANDEZO.net
Partial Class Main
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    ' Fields the pieces use and declare nowhere.
    Friend WithEvents Bar1 As DevComponents.DotNetBar.Bar
    Friend WithEvents DockContainerItem1 As DevComponents.DotNetBar.DockContainerItem
    Private frmAbout As About
    Private frmProp As Properties
    Public cCulture As String
    Public RtL As Integer
    Private rStream As Integer
    Private _fs As System.IO.FileStream
    Private TmpNameHold As String
    Private TmpNameHold2 As String
    Private DlOutput As String

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Genre")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Bitrate")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Type")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Rating")
        Me.DockSite8 = New DevComponents.DotNetBar.DockSite()
        Me.Bar1 = New DevComponents.DotNetBar.Bar()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.sysTree = New System.Windows.Forms.TreeView()
        Me.NavigationPane1 = New DevComponents.DotNetBar.NavigationPane()
        Me.NavigationPanePanel1 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.fileView = New System.Windows.Forms.ListView()
        Me.vDesc = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.vValue = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.NavigationPanePanel2 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.tagList = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.NavigationPanePanel3 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.picTag = New System.Windows.Forms.PictureBox()
        Me.NavigationPanePanel4 = New DevComponents.DotNetBar.NavigationPanePanel()
        Me.SplitContainer15 = New System.Windows.Forms.SplitContainer()
        Me.cmbVisuals = New System.Windows.Forms.ComboBox()
        Me.picVisual = New System.Windows.Forms.PictureBox()
        Me.fileinfo__fileinfo = New DevComponents.DotNetBar.ButtonItem()
        Me.fileinfo__tag = New DevComponents.DotNetBar.ButtonItem()
        Me.fileinfo__picture = New DevComponents.DotNetBar.ButtonItem()
        Me.fileinfo_visual = New DevComponents.DotNetBar.ButtonItem()
        Me.SplitContainer12 = New System.Windows.Forms.SplitContainer()
        Me.lView = New System.Windows.Forms.ListView()
        Me.File = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Path = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Format = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DestFormat = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DestPath = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SizeMB = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LastChange = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Bitrate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Titel = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Artist = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Album = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Track = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Year = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Genre = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PanelEx4 = New DevComponents.DotNetBar.PanelEx()
        Me.sldrSeek = New System.Windows.Forms.TrackBar()
        Me.sldrVolume = New System.Windows.Forms.TrackBar()
        Me.TabControl2 = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel9 = New DevComponents.DotNetBar.TabControlPanel()
        Me.PanelEx1 = New DevComponents.DotNetBar.PanelEx()
        Me.cmbTitle = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbArtist = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbAlbum = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbTrack = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbYear = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbGenre = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbComment = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Bar3 = New DevComponents.DotNetBar.Bar()
        Me.btnTag_FileNameToTag = New DevComponents.DotNetBar.ButtonItem()
        Me.btnTag_TagToFilename = New DevComponents.DotNetBar.ButtonItem()
        Me.btnTag_TrackHelper = New DevComponents.DotNetBar.ButtonItem()
        Me.btnTag_SelectAll = New DevComponents.DotNetBar.ButtonItem()
        Me.btnTag_SelectNone = New DevComponents.DotNetBar.ButtonItem()
        Me.btnTag_Copy = New DevComponents.DotNetBar.ButtonItem()
        Me.btnTag_Paste = New DevComponents.DotNetBar.ButtonItem()
        Me.btnTag_Refresh = New DevComponents.DotNetBar.ButtonItem()
        Me.btnTag_Save = New DevComponents.DotNetBar.ButtonItem()
        Me.btnTag_DeleteTag = New DevComponents.DotNetBar.ButtonItem()
        Me.TabControlPanel10 = New DevComponents.DotNetBar.TabControlPanel()
        Me.PanelEx8 = New DevComponents.DotNetBar.PanelEx()
        Me.cmbPictureType = New System.Windows.Forms.ComboBox()
        Me.ComboItem1 = New DevComponents.Editors.ComboItem()
        Me.ComboItem2 = New DevComponents.Editors.ComboItem()
        Me.ComboItem3 = New DevComponents.Editors.ComboItem()
        Me.ComboItem4 = New DevComponents.Editors.ComboItem()
        Me.ComboItem5 = New DevComponents.Editors.ComboItem()
        Me.ComboItem6 = New DevComponents.Editors.ComboItem()
        Me.ComboItem7 = New DevComponents.Editors.ComboItem()
        Me.ComboItem8 = New DevComponents.Editors.ComboItem()
        Me.ComboItem9 = New DevComponents.Editors.ComboItem()
        Me.ComboItem10 = New DevComponents.Editors.ComboItem()
        Me.ComboItem11 = New DevComponents.Editors.ComboItem()
        Me.ComboItem12 = New DevComponents.Editors.ComboItem()
        Me.ComboItem13 = New DevComponents.Editors.ComboItem()
        Me.ComboItem14 = New DevComponents.Editors.ComboItem()
        Me.ComboItem15 = New DevComponents.Editors.ComboItem()
        Me.ComboItem16 = New DevComponents.Editors.ComboItem()
        Me.ComboItem17 = New DevComponents.Editors.ComboItem()
        Me.ComboItem18 = New DevComponents.Editors.ComboItem()
        Me.ComboItem19 = New DevComponents.Editors.ComboItem()
        Me.ComboItem20 = New DevComponents.Editors.ComboItem()
        Me.ComboItem21 = New DevComponents.Editors.ComboItem()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblCurrentPicture = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblPictureCount = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.picIDTag = New System.Windows.Forms.PictureBox()
        Me.Bar4 = New DevComponents.DotNetBar.Bar()
        Me.btnTag_SearchPicture = New DevComponents.DotNetBar.ButtonItem()
        Me.btnTag_DeletePicture = New DevComponents.DotNetBar.ButtonItem()
        Me.btnTag_AddPicture = New DevComponents.DotNetBar.ButtonItem()
        Me.btnTag_NextPicture = New DevComponents.DotNetBar.ButtonItem()
        Me.TabControlPanel11 = New DevComponents.DotNetBar.TabControlPanel()
        Me.PanelEx9 = New DevComponents.DotNetBar.PanelEx()
        Me.cmbArtistURL = New System.Windows.Forms.ComboBox()
        Me.ext1 = New System.Windows.Forms.Label()
        Me.cmbAudiofileURL = New System.Windows.Forms.ComboBox()
        Me.ext2 = New System.Windows.Forms.Label()
        Me.cmbAudiosourceURL = New System.Windows.Forms.ComboBox()
        Me.ext3 = New System.Windows.Forms.Label()
        Me.cmbBeatsPerMinute = New System.Windows.Forms.ComboBox()
        Me.ext4 = New System.Windows.Forms.Label()
        Me.cmbCategory = New System.Windows.Forms.ComboBox()
        Me.ext5 = New System.Windows.Forms.Label()
        Me.cmbCommercialURL = New System.Windows.Forms.ComboBox()
        Me.ext6 = New System.Windows.Forms.Label()
        Me.cmbComposer = New System.Windows.Forms.ComboBox()
        Me.ext7 = New System.Windows.Forms.Label()
        Me.cmbConductor = New System.Windows.Forms.ComboBox()
        Me.ext8 = New System.Windows.Forms.Label()
        Me.cmbCopyright = New System.Windows.Forms.ComboBox()
        Me.ext9 = New System.Windows.Forms.Label()
        Me.cmbCopyrightURL = New System.Windows.Forms.ComboBox()
        Me.ext10 = New System.Windows.Forms.Label()
        Me.cmbDate = New System.Windows.Forms.ComboBox()
        Me.ext11 = New System.Windows.Forms.Label()
        Me.cmbEncoder = New System.Windows.Forms.ComboBox()
        Me.ext12 = New System.Windows.Forms.Label()
        Me.cmbEncoderSettings = New System.Windows.Forms.ComboBox()
        Me.ext13 = New System.Windows.Forms.Label()
        Me.cmbFileOwner = New System.Windows.Forms.ComboBox()
        Me.ext14 = New System.Windows.Forms.Label()
        Me.TabControlPanel12 = New DevComponents.DotNetBar.TabControlPanel()
        Me.PanelEx11 = New DevComponents.DotNetBar.PanelEx()
        Me.cmbFileType = New System.Windows.Forms.ComboBox()
        Me.ext15 = New System.Windows.Forms.Label()
        Me.cmbISRC = New System.Windows.Forms.ComboBox()
        Me.ext16 = New System.Windows.Forms.Label()
        Me.cmbINetRadioName = New System.Windows.Forms.ComboBox()
        Me.ext17 = New System.Windows.Forms.Label()
        Me.cmbINetRadioOwner = New System.Windows.Forms.ComboBox()
        Me.ext18 = New System.Windows.Forms.Label()
        Me.cmbInitialKey = New System.Windows.Forms.ComboBox()
        Me.ext19 = New System.Windows.Forms.Label()
        Me.cmbInterpreted = New System.Windows.Forms.ComboBox()
        Me.ext20 = New System.Windows.Forms.Label()
        Me.cmbTextwriter = New System.Windows.Forms.ComboBox()
        Me.ext21 = New System.Windows.Forms.Label()
        Me.cmbLength = New System.Windows.Forms.ComboBox()
        Me.ext22 = New System.Windows.Forms.Label()
        Me.cmbMediaType = New System.Windows.Forms.ComboBox()
        Me.ext23 = New System.Windows.Forms.Label()
        Me.cmbOrchestra = New System.Windows.Forms.ComboBox()
        Me.ext24 = New System.Windows.Forms.Label()
        Me.cmbOriginalAlbum = New System.Windows.Forms.ComboBox()
        Me.ext25 = New System.Windows.Forms.Label()
        Me.cmbOrginalArtist = New System.Windows.Forms.ComboBox()
        Me.ext26 = New System.Windows.Forms.Label()
        Me.cmbOriginalFilname = New System.Windows.Forms.ComboBox()
        Me.ext27 = New System.Windows.Forms.Label()
        Me.cmbOriginalReleaseYear = New System.Windows.Forms.ComboBox()
        Me.ext28 = New System.Windows.Forms.Label()
        Me.TabControlPanel13 = New DevComponents.DotNetBar.TabControlPanel()
        Me.PanelEx12 = New DevComponents.DotNetBar.PanelEx()
        Me.cmbOriginalTextWriter = New System.Windows.Forms.ComboBox()
        Me.ext29 = New System.Windows.Forms.Label()
        Me.cmbPartOfSet = New System.Windows.Forms.ComboBox()
        Me.ext30 = New System.Windows.Forms.Label()
        Me.cmbPaymentURL = New System.Windows.Forms.ComboBox()
        Me.ext31 = New System.Windows.Forms.Label()
        Me.cmbPlayCounter = New System.Windows.Forms.ComboBox()
        Me.ext32 = New System.Windows.Forms.Label()
        Me.cmbPlaylistDelay = New System.Windows.Forms.ComboBox()
        Me.ext33 = New System.Windows.Forms.Label()
        Me.cmbPublisher = New System.Windows.Forms.ComboBox()
        Me.ext34 = New System.Windows.Forms.Label()
        Me.cmbPublisherURL = New System.Windows.Forms.ComboBox()
        Me.ext35 = New System.Windows.Forms.Label()
        Me.cmbRadioStationURL = New System.Windows.Forms.ComboBox()
        Me.ext36 = New System.Windows.Forms.Label()
        Me.cmbRecordingDate = New System.Windows.Forms.ComboBox()
        Me.ext37 = New System.Windows.Forms.Label()
        Me.cmbRecordingTime = New System.Windows.Forms.ComboBox()
        Me.ext38 = New System.Windows.Forms.Label()
        Me.cmbSubtitle = New System.Windows.Forms.ComboBox()
        Me.ext39 = New System.Windows.Forms.Label()
        Me.cmbLanguage = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TabItem6 = New DevComponents.DotNetBar.TabItem()
        Me.TabItem7 = New DevComponents.DotNetBar.TabItem()
        Me.TabItem8 = New DevComponents.DotNetBar.TabItem()
        Me.TabItem9 = New DevComponents.DotNetBar.TabItem()
        Me.TabItem10 = New DevComponents.DotNetBar.TabItem()
        Me.PanelDockContainer2 = New DevComponents.DotNetBar.PanelDockContainer()
        Me.SplitContainer19 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer18 = New System.Windows.Forms.SplitContainer()
        Me.tvRadio = New System.Windows.Forms.TreeView()
        Me.lRadioList = New System.Windows.Forms.ListView()
        Me.Status = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.URL = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader16 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SplitContainer20 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbRadioFilterBy = New System.Windows.Forms.ComboBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.cmbRadioFilterValue = New System.Windows.Forms.ComboBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.txtNetRadio_Station = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.txtNetRadio_Title = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.txtNetRadio_Info = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtRecordFile = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.PanelEx14 = New DevComponents.DotNetBar.PanelEx()
        Me.txtSearch = New DevComponents.DotNetBar.Controls.TextBoxX()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.PanelDockContainer5 = New DevComponents.DotNetBar.PanelDockContainer()
        Me.conatinerDBPlayer = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer21 = New System.Windows.Forms.SplitContainer()
        Me.tvPlayer = New System.Windows.Forms.TreeView()
        Me.PanelEx15 = New DevComponents.DotNetBar.PanelEx()
        Me.txtDB_Title = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtDB_Artist = New System.Windows.Forms.TextBox()
        Me.lbl_AlbumList = New System.Windows.Forms.Label()
        Me.txtDB_Album = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtDB_Genre = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtDB_Size = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtDB_Comment = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtDB_Format = New System.Windows.Forms.TextBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtDB_Time = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.containerDBFilelists = New System.Windows.Forms.SplitContainer()
        Me.lvDBFiles = New System.Windows.Forms.ListView()
        Me.colRating = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colTitle = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colArist = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colAlbum = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colTrack = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colGenre = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colYear = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colLastPlayed = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colPlayCount = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colFile = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colDir = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colGUID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.tab_Equalizer = New DevComponents.DotNetBar.TabControl()
        Me.TabControlPanel14 = New DevComponents.DotNetBar.TabControlPanel()
        Me.containerDBListsAlbum = New System.Windows.Forms.SplitContainer()
        Me.picPAlbum = New System.Windows.Forms.PictureBox()
        Me.lvAlbumlist = New System.Windows.Forms.ListView()
        Me.col_Album = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabControlPanel15 = New DevComponents.DotNetBar.TabControlPanel()
        Me.containerDBListsArtist = New System.Windows.Forms.SplitContainer()
        Me.picPArtist = New System.Windows.Forms.PictureBox()
        Me.lvArtistlist = New System.Windows.Forms.ListView()
        Me.ColumnHeader28 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabControlPanel16 = New DevComponents.DotNetBar.TabControlPanel()
        Me.containerDBListsGenre = New System.Windows.Forms.SplitContainer()
        Me.picPGenre = New System.Windows.Forms.PictureBox()
        Me.lvGenrelist = New System.Windows.Forms.ListView()
        Me.ColumnHeader29 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabControlPanel17 = New DevComponents.DotNetBar.TabControlPanel()
        Me.containerDBListsYear = New System.Windows.Forms.SplitContainer()
        Me.picPYear = New System.Windows.Forms.PictureBox()
        Me.lvYearlist = New System.Windows.Forms.ListView()
        Me.ColumnHeader30 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabControlPanel18 = New DevComponents.DotNetBar.TabControlPanel()
        Me.containerDBListsFav = New System.Windows.Forms.SplitContainer()
        Me.picPFavorites = New System.Windows.Forms.PictureBox()
        Me.lvFavoriteslist = New System.Windows.Forms.ListView()
        Me.ColumnHeader31 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.TabControlPanel19 = New DevComponents.DotNetBar.TabControlPanel()
        Me.PanelEx13 = New DevComponents.DotNetBar.PanelEx()
        Me.txtDB_Search = New System.Windows.Forms.TextBox()
        Me.lblDB_Search = New System.Windows.Forms.Label()
        Me.btnDB_Search = New System.Windows.Forms.Button()
        Me.TabControlPanel20 = New DevComponents.DotNetBar.TabControlPanel()
        Me.mixerPanel = New DevComponents.DotNetBar.PanelEx()
        Me.EQ1 = New System.Windows.Forms.TrackBar()
        Me.EQ2 = New System.Windows.Forms.TrackBar()
        Me.EQ3 = New System.Windows.Forms.TrackBar()
        Me.EQ4 = New System.Windows.Forms.TrackBar()
        Me.EQ5 = New System.Windows.Forms.TrackBar()
        Me.EQ6 = New System.Windows.Forms.TrackBar()
        Me.EQ7 = New System.Windows.Forms.TrackBar()
        Me.EQ8 = New System.Windows.Forms.TrackBar()
        Me.EQ9 = New System.Windows.Forms.TrackBar()
        Me.EQ10 = New System.Windows.Forms.TrackBar()
        Me.cmbPresets = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.tab_Albumlist = New DevComponents.DotNetBar.TabItem()
        Me.tab_Artistlist = New DevComponents.DotNetBar.TabItem()
        Me.tab_Genrelist = New DevComponents.DotNetBar.TabItem()
        Me.tab_Yearlist = New DevComponents.DotNetBar.TabItem()
        Me.tab_Favlist = New DevComponents.DotNetBar.TabItem()
        Me.tab_Search = New DevComponents.DotNetBar.TabItem()
        Me.tab_SoundControl = New DevComponents.DotNetBar.TabItem()
        Me.PanelDockContainer6 = New DevComponents.DotNetBar.PanelDockContainer()
        Me.WWW = New System.Windows.Forms.WebBrowser()
        Me.PanelDockContainer3 = New DevComponents.DotNetBar.PanelDockContainer()
        Me.lEventView = New System.Windows.Forms.ListView()
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DockContainerItem1 = New DevComponents.DotNetBar.DockContainerItem()
        Me.DockContainerItem2 = New DevComponents.DotNetBar.DockContainerItem()
        Me.DockContainerItem6 = New DevComponents.DotNetBar.DockContainerItem()
        Me.WebView = New DevComponents.DotNetBar.DockContainerItem()
        Me.LogView = New DevComponents.DotNetBar.DockContainerItem()
        Me.RibbonControl1 = New DevComponents.DotNetBar.RibbonControl()
        Me.RibbonPanel1 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar4 = New DevComponents.DotNetBar.RibbonBar()
        Me._tbbInfo = New DevComponents.DotNetBar.ButtonItem()
        Me._tbbExit = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar2 = New DevComponents.DotNetBar.RibbonBar()
        Me._tbbPlay = New DevComponents.DotNetBar.ButtonItem()
        Me._tbbPause = New DevComponents.DotNetBar.ButtonItem()
        Me._tbbStop = New DevComponents.DotNetBar.ButtonItem()
        Me._tbbPrev = New DevComponents.DotNetBar.ButtonItem()
        Me._tbbNext = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar6 = New DevComponents.DotNetBar.RibbonBar()
        Me._tbbSelectAll = New DevComponents.DotNetBar.ButtonItem()
        Me._tbbSelectNone = New DevComponents.DotNetBar.ButtonItem()
        Me._tbbRefresh = New DevComponents.DotNetBar.ButtonItem()
        Me._tbbChangeFolder = New DevComponents.DotNetBar.ButtonItem()
        Me._tbbChangeFormat = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar1 = New DevComponents.DotNetBar.RibbonBar()
        Me._tbbAddFile = New DevComponents.DotNetBar.ButtonItem()
        Me._tbbAddDirectory = New DevComponents.DotNetBar.ButtonItem()
        Me._tbbAddPlaylist = New DevComponents.DotNetBar.ButtonItem()
        Me._tbbRemove = New DevComponents.DotNetBar.ButtonItem()
        Me._tbbEncode = New DevComponents.DotNetBar.ButtonItem()
        Me._tbbEncodeStop = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel2 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar7 = New DevComponents.DotNetBar.RibbonBar()
        Me.btnRadioLoadList = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRadioSave = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRadioAdd = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRadioLoadFromFile = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRadioEdit = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRadioDelete = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRadioImport = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRadioUpdate = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRadioAddBookmark = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRadioDelBookmark = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRadioBlacklist = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar8 = New DevComponents.DotNetBar.RibbonBar()
        Me.btnRadioPlay = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRadioStop = New DevComponents.DotNetBar.ButtonItem()
        Me.btnRadioRecord = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel4 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar10 = New DevComponents.DotNetBar.RibbonBar()
        Me.btnDBPlayer_DBCreate = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDBPlayer_OpenDatabase = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDBPlayer_AddDatabase = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDBPlayer_AddFileToDatabase = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDBPlayer_AddDirToDatabase = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDBPlayer_AddPlaylistToDatabase = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDBPlayer_Edit = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDBPlayer_Refresh = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDBPlayer_Remove = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDBPlayer_DeleteRecord = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDBPlayer_DeleteDatabase = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDBPlayer_ExportImport = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDBPlayer_Export = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDBPlayer_Import = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDBPlayer_Info = New DevComponents.DotNetBar.ButtonItem()
        Me.Bar_Volume = New DevComponents.DotNetBar.RibbonBar()
        Me.btnDBPlayer_VolumeMinus = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDBPlayer_VolumePlus = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar11 = New DevComponents.DotNetBar.RibbonBar()
        Me.btnDBPlayer_Standard = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDBPlayer_Loop = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDBPlayer_Random = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar9 = New DevComponents.DotNetBar.RibbonBar()
        Me.btnDBPlayer_Play = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDBPlayer_Pause = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDBPlayer_Stop = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDBPlayer_FR = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDBPlayer_FF = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDBPlayer_StepBack = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDBPlayer_StepForward = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel5 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar13 = New DevComponents.DotNetBar.RibbonBar()
        Me.btnWeb_Audio1 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWeb_Audio2 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWeb_Audio3 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWeb_Audio4 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWeb_Audio5 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWeb_Audio6 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWeb_Audio7 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWeb_Audio8 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWeb_Audio9 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWeb_Audio10 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnAudioLink11 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_MP3 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_MP2 = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_MPC = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_FLAC = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_APE = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_WV = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_TTA = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_WMA = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_MP4ALS = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_LPAC = New DevComponents.DotNetBar.ButtonItem()
        Me.btn_Tak = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar12 = New DevComponents.DotNetBar.RibbonBar()
        Me.btnWeb_Home = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWeb_Forum = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWeb_Downloads = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWeb_Donation = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar14 = New DevComponents.DotNetBar.RibbonBar()
        Me.btnWeb_WebHome = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWeb_Back = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWeb_Forward = New DevComponents.DotNetBar.ButtonItem()
        Me.btnWeb_Refresh = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel6 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar16 = New DevComponents.DotNetBar.RibbonBar()
        Me.btnLog_Delete = New DevComponents.DotNetBar.ButtonItem()
        Me.btnLog_Save = New DevComponents.DotNetBar.ButtonItem()
        Me.btnLog_Print = New DevComponents.DotNetBar.ButtonItem()
        Me.btnLog_Copy = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonPanel3 = New DevComponents.DotNetBar.RibbonPanel()
        Me.RibbonBar15 = New DevComponents.DotNetBar.RibbonBar()
        Me.cmbAudioDevice = New DevComponents.DotNetBar.ComboBoxItem()
        Me.RibbonBar5 = New DevComponents.DotNetBar.RibbonBar()
        Me._tbbHelp = New DevComponents.DotNetBar.ButtonItem()
        Me._tbbWeb = New DevComponents.DotNetBar.ButtonItem()
        Me._tbbAutoUpdate = New DevComponents.DotNetBar.ButtonItem()
        Me.RibbonBar3 = New DevComponents.DotNetBar.RibbonBar()
        Me._tbbEncoderSettings = New DevComponents.DotNetBar.ButtonItem()
        Me._tbbSetting = New DevComponents.DotNetBar.ButtonItem()
        Me._tbbLanguage = New DevComponents.DotNetBar.ButtonItem()
        Me._tbbLanguageEditor = New DevComponents.DotNetBar.ButtonItem()
        Me.Office2007StartButton1 = New DevComponents.DotNetBar.Office2007StartButton()
        Me.ItemContainer1 = New DevComponents.DotNetBar.ItemContainer()
        Me.ItemContainer2 = New DevComponents.DotNetBar.ItemContainer()
        Me.ItemContainer3 = New DevComponents.DotNetBar.ItemContainer()
        Me.ButtonItem2 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem3 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem4 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem5 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem6 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem7 = New DevComponents.DotNetBar.ButtonItem()
        Me.ItemContainer4 = New DevComponents.DotNetBar.ItemContainer()
        Me.labelItem8 = New DevComponents.DotNetBar.LabelItem()
        Me.ItemContainer5 = New DevComponents.DotNetBar.ItemContainer()
        Me.btnStyle_Options = New DevComponents.DotNetBar.ButtonItem()
        Me.btnStyle_Exit = New DevComponents.DotNetBar.ButtonItem()
        Me.Transcoder = New DevComponents.DotNetBar.RibbonTabItem()
        Me.NetPlayer = New DevComponents.DotNetBar.RibbonTabItem()
        Me.Player = New DevComponents.DotNetBar.RibbonTabItem()
        Me.Web = New DevComponents.DotNetBar.RibbonTabItem()
        Me.Log = New DevComponents.DotNetBar.RibbonTabItem()
        Me.Settings = New DevComponents.DotNetBar.RibbonTabItem()
        Me.ButtonItem1 = New DevComponents.DotNetBar.ButtonItem()
        Me.btnStyle_Blue = New DevComponents.DotNetBar.ButtonItem()
        Me.btnStyle_Silver = New DevComponents.DotNetBar.ButtonItem()
        Me.btnStyle_Black = New DevComponents.DotNetBar.ButtonItem()
        Me.btnStyleCustom = New DevComponents.DotNetBar.ColorPickerDropDown()
        Me.btnStyle_Settings = New DevComponents.DotNetBar.ButtonItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.InfoStrip = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusLine = New System.Windows.Forms.ToolStripStatusLabel()
        Me.pgFile = New System.Windows.Forms.ToolStripProgressBar()
        Me.pgAll = New System.Windows.Forms.ToolStripProgressBar()
        Me.lblCPULoad = New System.Windows.Forms.ToolStripStatusLabel()
        Me.hlpForm = New System.Windows.Forms.HelpProvider()
        Me.imgTabs = New System.Windows.Forms.ImageList(Me.components)
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.imgRating = New System.Windows.Forms.ImageList(Me.components)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader17 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader18 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader19 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader25 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader26 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader27 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.selectFolder = New System.Windows.Forms.FolderBrowserDialog()
        Me.imgRadio = New System.Windows.Forms.ImageList(Me.components)
        Me.imgPlayer = New System.Windows.Forms.ImageList(Me.components)
        Me.OpenFiles = New System.Windows.Forms.OpenFileDialog()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ImageList2 = New System.Windows.Forms.ImageList(Me.components)
        Me.mnuPlayer = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuPlayer_Rate1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPlayer_Rate2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPlayer_Rate3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPlayer_sep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPlayer_Play = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPlay_Stop = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPlay_Prev = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnPlayer_Next = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPlayer_Sep2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuPlayer_Remove = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.BadMoodToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LowMoodToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PleasantMoodToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubduedMoodToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MerryMoodToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me._mnuContext_EncoderStop = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me._mnuContext_Remove = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        Me._mnuContext_SelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuContext_SelectNone = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator()
        Me._mnuContext_ChangeFormat = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuContext_ChangeDir = New System.Windows.Forms.ToolStripMenuItem()
        Me._mnuContext_FileInfo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ChangeDestinationPathToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeDestinationFormatToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.contextMenuPicture = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.contextPicSavePicture = New System.Windows.Forms.ToolStripMenuItem()
        Me.contextPictureRemovePicture = New System.Windows.Forms.ToolStripMenuItem()
        Me.contextPicturePrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbbRunAutoUpdate = New System.Windows.Forms.ToolStripMenuItem()
        Me.SupportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me._btnFileInfo_FileInfo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.DockContainerItem3 = New DevComponents.DotNetBar.DockContainerItem()
        Me.DockContainerItem4 = New DevComponents.DotNetBar.DockContainerItem()
        Me.TabControlPanel2 = New DevComponents.DotNetBar.TabControlPanel()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.PanelEx2 = New DevComponents.DotNetBar.PanelEx()
        Me.SplitContainer6 = New System.Windows.Forms.SplitContainer()
        Me.QatCustomizeItem1 = New DevComponents.DotNetBar.QatCustomizeItem()
        Me.freeDB = New AxFREEDBControl.AxuFREEDB()
        Me.TabControlPanel6 = New DevComponents.DotNetBar.TabControlPanel()
        Me.SplitContainer7 = New System.Windows.Forms.SplitContainer()
        Me.PanelEx6 = New DevComponents.DotNetBar.PanelEx()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.SplitContainer8 = New System.Windows.Forms.SplitContainer()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.DockSite7 = New DevComponents.DotNetBar.DockSite()
        Me.SplitContainer13 = New System.Windows.Forms.SplitContainer()
        Me.PanelEx = New DevComponents.DotNetBar.PanelEx()
        Me.Au = New AxAUDIOGENIELib.AxAudioGenie()
        Me.SplitContainer16 = New System.Windows.Forms.SplitContainer()
        Me.SplitContainer17 = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ButtonItem22 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem23 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem24 = New DevComponents.DotNetBar.ButtonItem()
        Me.ButtonItem25 = New DevComponents.DotNetBar.ButtonItem()
        Me.ContextMenuBar1 = New DevComponents.DotNetBar.ContextMenuBar()
        Me.contextPlayPrev = New System.Windows.Forms.ToolStripMenuItem()
        Me.contextPlayNext = New System.Windows.Forms.ToolStripMenuItem()
        Me.contextPlayPlay = New System.Windows.Forms.ToolStripMenuItem()
        Me.contextPlayStop = New System.Windows.Forms.ToolStripMenuItem()
        Me.contextSep1 = New System.Windows.Forms.ToolStripSeparator()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddFileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddDirectoryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddPlaylistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.RemoveSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.WebToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnAddFile = New System.Windows.Forms.ToolStripButton()
        Me.btnOpenDir = New System.Windows.Forms.ToolStripButton()
        Me.btnOpenPlaylist = New System.Windows.Forms.ToolStripButton()
        Me.btnRemoveFiles = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnAbout = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnExit = New System.Windows.Forms.ToolStripButton()
        Me.btnProps = New System.Windows.Forms.ToolStripButton()
        Me.mnuTask = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.contextWindowShow = New System.Windows.Forms.ToolStripMenuItem()
        Me.contextSep2 = New System.Windows.Forms.ToolStripSeparator()
        Me.contextWindowExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnStart = New System.Windows.Forms.ToolStripButton()
        Me.btnStop = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnPlay = New System.Windows.Forms.ToolStripButton()
        Me.btnPause = New System.Windows.Forms.ToolStripButton()
        Me.btnPlayStop = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarkAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SelectNoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator()
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnPlayPrev = New System.Windows.Forms.ToolStripButton()
        Me.btnPlayNext = New System.Windows.Forms.ToolStripButton()
        Me.btnFileInfo_Info = New System.Windows.Forms.ToolStripButton()
        Me.btnFileInfo_Tag = New System.Windows.Forms.ToolStripButton()
        Me.btnFileInfo_Picture = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.RefreshToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtraToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuspendLayout()
        '
        'DockSite8
        '
        Me.DockSite8.Controls.Add(Me.Bar1)
        Me.DockSite8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DockSite8.Location = New System.Drawing.Point(0, 130)
        Me.DockSite8.Name = "DockSite8"
        Me.DockSite8.Size = New System.Drawing.Size(2000, 2000)
        '
        'Bar1
        '
        Me.Bar1.Controls.Add(Me.SplitContainer1)
        Me.Bar1.Controls.Add(Me.PanelDockContainer2)
        Me.Bar1.Controls.Add(Me.PanelDockContainer5)
        Me.Bar1.Controls.Add(Me.PanelDockContainer6)
        Me.Bar1.Controls.Add(Me.PanelDockContainer3)
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.DockContainerItem1, Me.DockContainerItem2, Me.DockContainerItem6, Me.WebView, Me.LogView})
        Me.Bar1.Name = "Bar1"
        Me.Bar1.Size = New System.Drawing.Size(2000, 2000)
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Size = New System.Drawing.Size(2000, 2000)
        Me.SplitContainer1.SplitterDistance = 260
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.SplitContainer3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer12)
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer3.Size = New System.Drawing.Size(2000, 2000)
        Me.SplitContainer3.SplitterDistance = 250
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.sysTree)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.NavigationPane1)
        '
        'sysTree
        '
        Me.sysTree.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sysTree.HideSelection = False
        Me.sysTree.ImageList = Me.ImageList1
        Me.sysTree.Name = "sysTree"
        Me.sysTree.Size = New System.Drawing.Size(260, 250)
        '
        'NavigationPane1
        '
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel1)
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel2)
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel3)
        Me.NavigationPane1.Controls.Add(Me.NavigationPanePanel4)
        Me.NavigationPane1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NavigationPane1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.fileinfo__fileinfo, Me.fileinfo__tag, Me.fileinfo__picture, Me.fileinfo_visual})
        Me.NavigationPane1.Name = "NavigationPane1"
        Me.NavigationPane1.Size = New System.Drawing.Size(2000, 2000)
        '
        'NavigationPanePanel1
        '
        Me.NavigationPanePanel1.Controls.Add(Me.fileView)
        Me.NavigationPanePanel1.Name = "NavigationPanePanel1"
        Me.NavigationPanePanel1.ParentItem = Me.fileinfo__fileinfo
        Me.NavigationPanePanel1.Size = New System.Drawing.Size(2000, 2000)
        '
        'fileView
        '
        Me.fileView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.vDesc, Me.vValue})
        Me.fileView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.fileView.FullRowSelect = True
        Me.fileView.HideSelection = False
        Me.fileView.Name = "fileView"
        Me.fileView.Size = New System.Drawing.Size(2000, 2000)
        Me.fileView.View = System.Windows.Forms.View.Details
        '
        'vDesc
        '
        Me.vDesc.Name = "vDesc"
        Me.vDesc.Text = "Property"
        Me.vDesc.Width = 100
        '
        'vValue
        '
        Me.vValue.Name = "vValue"
        Me.vValue.Text = "Value"
        Me.vValue.Width = 100
        '
        'NavigationPanePanel2
        '
        Me.NavigationPanePanel2.Controls.Add(Me.tagList)
        Me.NavigationPanePanel2.Name = "NavigationPanePanel2"
        Me.NavigationPanePanel2.ParentItem = Me.fileinfo__tag
        Me.NavigationPanePanel2.Size = New System.Drawing.Size(2000, 2000)
        '
        'tagList
        '
        Me.tagList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.tagList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tagList.FullRowSelect = True
        Me.tagList.HideSelection = False
        Me.tagList.Name = "tagList"
        Me.tagList.Size = New System.Drawing.Size(2000, 2000)
        Me.tagList.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Name = "ColumnHeader1"
        Me.ColumnHeader1.Text = "Tag"
        Me.ColumnHeader1.Width = 100
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Name = "ColumnHeader2"
        Me.ColumnHeader2.Text = "Value"
        Me.ColumnHeader2.Width = 100
        '
        'NavigationPanePanel3
        '
        Me.NavigationPanePanel3.Controls.Add(Me.picTag)
        Me.NavigationPanePanel3.Name = "NavigationPanePanel3"
        Me.NavigationPanePanel3.ParentItem = Me.fileinfo__picture
        Me.NavigationPanePanel3.Size = New System.Drawing.Size(2000, 2000)
        '
        'picTag
        '
        Me.picTag.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picTag.Name = "picTag"
        Me.picTag.Size = New System.Drawing.Size(2000, 2000)
        Me.picTag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'NavigationPanePanel4
        '
        Me.NavigationPanePanel4.Controls.Add(Me.SplitContainer15)
        Me.NavigationPanePanel4.Name = "NavigationPanePanel4"
        Me.NavigationPanePanel4.ParentItem = Me.fileinfo_visual
        Me.NavigationPanePanel4.Size = New System.Drawing.Size(2000, 2000)
        '
        'SplitContainer15
        '
        Me.SplitContainer15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer15.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer15.Name = "SplitContainer15"
        Me.SplitContainer15.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer15.Size = New System.Drawing.Size(2000, 2000)
        Me.SplitContainer15.SplitterDistance = 25
        '
        'SplitContainer15.Panel1
        '
        Me.SplitContainer15.Panel1.Controls.Add(Me.cmbVisuals)
        '
        'SplitContainer15.Panel2
        '
        Me.SplitContainer15.Panel2.Controls.Add(Me.picVisual)
        '
        'cmbVisuals
        '
        Me.cmbVisuals.Dock = System.Windows.Forms.DockStyle.Fill
        Me.cmbVisuals.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVisuals.Name = "cmbVisuals"
        Me.cmbVisuals.Size = New System.Drawing.Size(2000, 21)
        '
        'picVisual
        '
        Me.picVisual.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picVisual.Name = "picVisual"
        Me.picVisual.Size = New System.Drawing.Size(2000, 1971)
        '
        'fileinfo__fileinfo
        '
        Me.fileinfo__fileinfo.Name = "fileinfo__fileinfo"
        Me.fileinfo__fileinfo.Text = "File info"
        '
        'fileinfo__tag
        '
        Me.fileinfo__tag.Name = "fileinfo__tag"
        Me.fileinfo__tag.Text = "Tags"
        '
        'fileinfo__picture
        '
        Me.fileinfo__picture.Name = "fileinfo__picture"
        Me.fileinfo__picture.Text = "Picture"
        '
        'fileinfo_visual
        '
        Me.fileinfo_visual.Name = "fileinfo_visual"
        Me.fileinfo_visual.Text = "Visual"
        '
        'SplitContainer12
        '
        Me.SplitContainer12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer12.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer12.Name = "SplitContainer12"
        Me.SplitContainer12.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer12.Size = New System.Drawing.Size(2000, 2000)
        Me.SplitContainer12.SplitterDistance = 300
        '
        'SplitContainer12.Panel1
        '
        Me.SplitContainer12.Panel1.Controls.Add(Me.lView)
        Me.SplitContainer12.Panel1.Controls.Add(Me.PanelEx4)
        '
        'SplitContainer12.Panel2
        '
        Me.SplitContainer12.Panel2.Controls.Add(Me.TabControl2)
        '
        'lView
        '
        Me.lView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.File, Me.Path, Me.Format, Me.DestFormat, Me.DestPath, Me.SizeMB, Me.LastChange, Me.Bitrate, Me.Titel, Me.Artist, Me.Album, Me.Track, Me.Year, Me.Genre})
        Me.lView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lView.FullRowSelect = True
        Me.lView.HideSelection = False
        Me.lView.Name = "lView"
        Me.lView.Size = New System.Drawing.Size(836, 255)
        Me.lView.View = System.Windows.Forms.View.Details
        '
        'File
        '
        Me.File.Name = "File"
        Me.File.Text = "File"
        Me.File.Width = 100
        '
        'Path
        '
        Me.Path.Name = "Path"
        Me.Path.Text = "Path"
        Me.Path.Width = 100
        '
        'Format
        '
        Me.Format.Name = "Format"
        Me.Format.Text = "Format"
        Me.Format.Width = 100
        '
        'DestFormat
        '
        Me.DestFormat.Name = "DestFormat"
        Me.DestFormat.Text = "Target format"
        Me.DestFormat.Width = 100
        '
        'DestPath
        '
        Me.DestPath.Name = "DestPath"
        Me.DestPath.Text = "Target folder"
        Me.DestPath.Width = 100
        '
        'SizeMB
        '
        Me.SizeMB.Name = "SizeMB"
        Me.SizeMB.Text = "Size"
        Me.SizeMB.Width = 100
        '
        'LastChange
        '
        Me.LastChange.Name = "LastChange"
        Me.LastChange.Text = "Last change"
        Me.LastChange.Width = 100
        '
        'Bitrate
        '
        Me.Bitrate.Name = "Bitrate"
        Me.Bitrate.Text = "Bitrate"
        Me.Bitrate.Width = 100
        '
        'Titel
        '
        Me.Titel.Name = "Titel"
        Me.Titel.Text = "Title"
        Me.Titel.Width = 100
        '
        'Artist
        '
        Me.Artist.Name = "Artist"
        Me.Artist.Text = "Artist"
        Me.Artist.Width = 100
        '
        'Album
        '
        Me.Album.Name = "Album"
        Me.Album.Text = "Album"
        Me.Album.Width = 100
        '
        'Track
        '
        Me.Track.Name = "Track"
        Me.Track.Text = "Track"
        Me.Track.Width = 100
        '
        'Year
        '
        Me.Year.Name = "Year"
        Me.Year.Text = "Year"
        Me.Year.Width = 100
        '
        'Genre
        '
        Me.Genre.Name = "Genre"
        Me.Genre.Text = "Genre"
        Me.Genre.Width = 100
        '
        'PanelEx4
        '
        Me.PanelEx4.Controls.Add(Me.sldrSeek)
        Me.PanelEx4.Controls.Add(Me.sldrVolume)
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEx4.Location = New System.Drawing.Point(0, 255)
        Me.PanelEx4.Name = "PanelEx4"
        Me.PanelEx4.Size = New System.Drawing.Size(2000, 45)
        '
        'sldrSeek
        '
        Me.sldrSeek.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sldrSeek.Name = "sldrSeek"
        Me.sldrSeek.Size = New System.Drawing.Size(686, 45)
        '
        'sldrVolume
        '
        Me.sldrVolume.Dock = System.Windows.Forms.DockStyle.Right
        Me.sldrVolume.Location = New System.Drawing.Point(686, 0)
        Me.sldrVolume.Maximum = 100
        Me.sldrVolume.Name = "sldrVolume"
        Me.sldrVolume.Size = New System.Drawing.Size(150, 45)
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabControlPanel9)
        Me.TabControl2.Controls.Add(Me.TabControlPanel10)
        Me.TabControl2.Controls.Add(Me.TabControlPanel11)
        Me.TabControl2.Controls.Add(Me.TabControlPanel12)
        Me.TabControl2.Controls.Add(Me.TabControlPanel13)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.Size = New System.Drawing.Size(2000, 2000)
        Me.TabControl2.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.TabItem6, Me.TabItem7, Me.TabItem8, Me.TabItem9, Me.TabItem10})
        '
        'TabControlPanel9
        '
        Me.TabControlPanel9.Controls.Add(Me.PanelEx1)
        Me.TabControlPanel9.Controls.Add(Me.Bar3)
        Me.TabControlPanel9.Name = "TabControlPanel9"
        Me.TabControlPanel9.Size = New System.Drawing.Size(2000, 2000)
        '
        'PanelEx1
        '
        Me.PanelEx1.Controls.Add(Me.cmbTitle)
        Me.PanelEx1.Controls.Add(Me.Label8)
        Me.PanelEx1.Controls.Add(Me.cmbArtist)
        Me.PanelEx1.Controls.Add(Me.Label2)
        Me.PanelEx1.Controls.Add(Me.cmbAlbum)
        Me.PanelEx1.Controls.Add(Me.Label3)
        Me.PanelEx1.Controls.Add(Me.cmbTrack)
        Me.PanelEx1.Controls.Add(Me.Label4)
        Me.PanelEx1.Controls.Add(Me.cmbYear)
        Me.PanelEx1.Controls.Add(Me.Label5)
        Me.PanelEx1.Controls.Add(Me.cmbGenre)
        Me.PanelEx1.Controls.Add(Me.Label6)
        Me.PanelEx1.Controls.Add(Me.cmbComment)
        Me.PanelEx1.Controls.Add(Me.Label7)
        Me.PanelEx1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx1.Location = New System.Drawing.Point(0, 28)
        Me.PanelEx1.Name = "PanelEx1"
        Me.PanelEx1.Size = New System.Drawing.Size(2000, 2000)
        '
        'cmbTitle
        '
        Me.cmbTitle.Location = New System.Drawing.Point(108, 20)
        Me.cmbTitle.Name = "cmbTitle"
        Me.cmbTitle.Size = New System.Drawing.Size(200, 21)
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(4, 23)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 20)
        Me.Label8.Text = "Title"
        '
        'cmbArtist
        '
        Me.cmbArtist.Location = New System.Drawing.Point(108, 44)
        Me.cmbArtist.Name = "cmbArtist"
        Me.cmbArtist.Size = New System.Drawing.Size(200, 21)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(4, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.Text = "Artist"
        '
        'cmbAlbum
        '
        Me.cmbAlbum.Location = New System.Drawing.Point(108, 68)
        Me.cmbAlbum.Name = "cmbAlbum"
        Me.cmbAlbum.Size = New System.Drawing.Size(200, 21)
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(4, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.Text = "Album"
        '
        'cmbTrack
        '
        Me.cmbTrack.Location = New System.Drawing.Point(108, 92)
        Me.cmbTrack.Name = "cmbTrack"
        Me.cmbTrack.Size = New System.Drawing.Size(200, 21)
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(4, 95)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.Text = "Track"
        '
        'cmbYear
        '
        Me.cmbYear.Location = New System.Drawing.Point(108, 116)
        Me.cmbYear.Name = "cmbYear"
        Me.cmbYear.Size = New System.Drawing.Size(200, 21)
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(4, 119)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.Text = "Year"
        '
        'cmbGenre
        '
        Me.cmbGenre.Location = New System.Drawing.Point(108, 140)
        Me.cmbGenre.Name = "cmbGenre"
        Me.cmbGenre.Size = New System.Drawing.Size(200, 21)
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(4, 143)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 20)
        Me.Label6.Text = "Genre"
        '
        'cmbComment
        '
        Me.cmbComment.Location = New System.Drawing.Point(108, 164)
        Me.cmbComment.Name = "cmbComment"
        Me.cmbComment.Size = New System.Drawing.Size(200, 21)
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(4, 167)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 20)
        Me.Label7.Text = "Comment"
        '
        'Bar3
        '
        Me.Bar3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnTag_FileNameToTag, Me.btnTag_TagToFilename, Me.btnTag_TrackHelper, Me.btnTag_SelectAll, Me.btnTag_SelectNone, Me.btnTag_Copy, Me.btnTag_Paste, Me.btnTag_Refresh, Me.btnTag_Save, Me.btnTag_DeleteTag})
        Me.Bar3.Name = "Bar3"
        Me.Bar3.Size = New System.Drawing.Size(2000, 28)
        '
        'btnTag_FileNameToTag
        '
        Me.btnTag_FileNameToTag.Name = "btnTag_FileNameToTag"
        Me.btnTag_FileNameToTag.Text = "File Name To Tag"
        '
        'btnTag_TagToFilename
        '
        Me.btnTag_TagToFilename.Name = "btnTag_TagToFilename"
        Me.btnTag_TagToFilename.Text = "Tag To Filename"
        '
        'btnTag_TrackHelper
        '
        Me.btnTag_TrackHelper.Name = "btnTag_TrackHelper"
        Me.btnTag_TrackHelper.Text = "Track Helper"
        '
        'btnTag_SelectAll
        '
        Me.btnTag_SelectAll.Name = "btnTag_SelectAll"
        Me.btnTag_SelectAll.Text = "Select All"
        '
        'btnTag_SelectNone
        '
        Me.btnTag_SelectNone.Name = "btnTag_SelectNone"
        Me.btnTag_SelectNone.Text = "Select None"
        '
        'btnTag_Copy
        '
        Me.btnTag_Copy.Name = "btnTag_Copy"
        Me.btnTag_Copy.Text = "Copy"
        '
        'btnTag_Paste
        '
        Me.btnTag_Paste.Enabled = False
        Me.btnTag_Paste.Name = "btnTag_Paste"
        Me.btnTag_Paste.Text = "Paste"
        '
        'btnTag_Refresh
        '
        Me.btnTag_Refresh.Name = "btnTag_Refresh"
        Me.btnTag_Refresh.Text = "Refresh"
        '
        'btnTag_Save
        '
        Me.btnTag_Save.Name = "btnTag_Save"
        Me.btnTag_Save.Text = "Save"
        '
        'btnTag_DeleteTag
        '
        Me.btnTag_DeleteTag.Name = "btnTag_DeleteTag"
        Me.btnTag_DeleteTag.Text = "Delete Tag"
        '
        'TabControlPanel10
        '
        Me.TabControlPanel10.Controls.Add(Me.PanelEx8)
        Me.TabControlPanel10.Controls.Add(Me.Bar4)
        Me.TabControlPanel10.Name = "TabControlPanel10"
        Me.TabControlPanel10.Size = New System.Drawing.Size(2000, 2000)
        '
        'PanelEx8
        '
        Me.PanelEx8.Controls.Add(Me.cmbPictureType)
        Me.PanelEx8.Controls.Add(Me.Label1)
        Me.PanelEx8.Controls.Add(Me.lblCurrentPicture)
        Me.PanelEx8.Controls.Add(Me.Label11)
        Me.PanelEx8.Controls.Add(Me.lblPictureCount)
        Me.PanelEx8.Controls.Add(Me.Label9)
        Me.PanelEx8.Controls.Add(Me.picIDTag)
        Me.PanelEx8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx8.Location = New System.Drawing.Point(0, 28)
        Me.PanelEx8.Name = "PanelEx8"
        Me.PanelEx8.Size = New System.Drawing.Size(2000, 2000)
        '
        'ComboItem1
        '
        Me.ComboItem1.Text = "Other"
        '
        'ComboItem2
        '
        Me.ComboItem2.Text = "File icon"
        '
        'ComboItem3
        '
        Me.ComboItem3.Text = "Other file icon"
        '
        'ComboItem4
        '
        Me.ComboItem4.Text = "Cover (front)"
        '
        'ComboItem5
        '
        Me.ComboItem5.Text = "Cover (back)"
        '
        'ComboItem6
        '
        Me.ComboItem6.Text = "Leaflet page"
        '
        'ComboItem7
        '
        Me.ComboItem7.Text = "Media"
        '
        'ComboItem8
        '
        Me.ComboItem8.Text = "Lead artist"
        '
        'ComboItem9
        '
        Me.ComboItem9.Text = "Artist"
        '
        'ComboItem10
        '
        Me.ComboItem10.Text = "Conductor"
        '
        'ComboItem11
        '
        Me.ComboItem11.Text = "Band"
        '
        'ComboItem12
        '
        Me.ComboItem12.Text = "Composer"
        '
        'ComboItem13
        '
        Me.ComboItem13.Text = "Lyricist"
        '
        'ComboItem14
        '
        Me.ComboItem14.Text = "Recording location"
        '
        'ComboItem15
        '
        Me.ComboItem15.Text = "During recording"
        '
        'ComboItem16
        '
        Me.ComboItem16.Text = "During performance"
        '
        'ComboItem17
        '
        Me.ComboItem17.Text = "Video screen capture"
        '
        'ComboItem18
        '
        Me.ComboItem18.Text = "Bright coloured fish"
        '
        'ComboItem19
        '
        Me.ComboItem19.Text = "Illustration"
        '
        'ComboItem20
        '
        Me.ComboItem20.Text = "Band logotype"
        '
        'ComboItem21
        '
        Me.ComboItem21.Text = "Publisher logotype"
        '
        'cmbPictureType
        '
        Me.cmbPictureType.Items.AddRange(New Object() {Me.ComboItem1, Me.ComboItem2, Me.ComboItem3, Me.ComboItem4, Me.ComboItem5, Me.ComboItem6, Me.ComboItem7, Me.ComboItem8, Me.ComboItem9, Me.ComboItem10, Me.ComboItem11, Me.ComboItem12, Me.ComboItem13, Me.ComboItem14, Me.ComboItem15, Me.ComboItem16, Me.ComboItem17, Me.ComboItem18, Me.ComboItem19, Me.ComboItem20, Me.ComboItem21})
        Me.cmbPictureType.Location = New System.Drawing.Point(108, 20)
        Me.cmbPictureType.Name = "cmbPictureType"
        Me.cmbPictureType.SelectedIndex = 3
        Me.cmbPictureType.Size = New System.Drawing.Size(200, 21)
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(4, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.Text = "Picture Type"
        '
        'lblCurrentPicture
        '
        Me.lblCurrentPicture.Location = New System.Drawing.Point(108, 44)
        Me.lblCurrentPicture.Name = "lblCurrentPicture"
        Me.lblCurrentPicture.Size = New System.Drawing.Size(200, 21)
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(4, 47)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 20)
        Me.Label11.Text = "Current Picture"
        '
        'lblPictureCount
        '
        Me.lblPictureCount.Location = New System.Drawing.Point(108, 68)
        Me.lblPictureCount.Name = "lblPictureCount"
        Me.lblPictureCount.Size = New System.Drawing.Size(200, 21)
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(4, 71)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 20)
        Me.Label9.Text = "Picture Count"
        '
        'picIDTag
        '
        Me.picIDTag.Location = New System.Drawing.Point(108, 96)
        Me.picIDTag.Name = "picIDTag"
        Me.picIDTag.Size = New System.Drawing.Size(200, 200)
        Me.picIDTag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'Bar4
        '
        Me.Bar4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar4.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnTag_SearchPicture, Me.btnTag_DeletePicture, Me.btnTag_AddPicture, Me.btnTag_NextPicture})
        Me.Bar4.Name = "Bar4"
        Me.Bar4.Size = New System.Drawing.Size(2000, 28)
        '
        'btnTag_SearchPicture
        '
        Me.btnTag_SearchPicture.Name = "btnTag_SearchPicture"
        Me.btnTag_SearchPicture.Text = "Search Picture"
        '
        'btnTag_DeletePicture
        '
        Me.btnTag_DeletePicture.Name = "btnTag_DeletePicture"
        Me.btnTag_DeletePicture.Text = "Delete Picture"
        '
        'btnTag_AddPicture
        '
        Me.btnTag_AddPicture.Name = "btnTag_AddPicture"
        Me.btnTag_AddPicture.Text = "Add Picture"
        '
        'btnTag_NextPicture
        '
        Me.btnTag_NextPicture.Name = "btnTag_NextPicture"
        Me.btnTag_NextPicture.Text = "Next Picture"
        '
        'TabControlPanel11
        '
        Me.TabControlPanel11.Controls.Add(Me.PanelEx9)
        Me.TabControlPanel11.Name = "TabControlPanel11"
        Me.TabControlPanel11.Size = New System.Drawing.Size(2000, 2000)
        '
        'PanelEx9
        '
        Me.PanelEx9.Controls.Add(Me.cmbArtistURL)
        Me.PanelEx9.Controls.Add(Me.ext1)
        Me.PanelEx9.Controls.Add(Me.cmbAudiofileURL)
        Me.PanelEx9.Controls.Add(Me.ext2)
        Me.PanelEx9.Controls.Add(Me.cmbAudiosourceURL)
        Me.PanelEx9.Controls.Add(Me.ext3)
        Me.PanelEx9.Controls.Add(Me.cmbBeatsPerMinute)
        Me.PanelEx9.Controls.Add(Me.ext4)
        Me.PanelEx9.Controls.Add(Me.cmbCategory)
        Me.PanelEx9.Controls.Add(Me.ext5)
        Me.PanelEx9.Controls.Add(Me.cmbCommercialURL)
        Me.PanelEx9.Controls.Add(Me.ext6)
        Me.PanelEx9.Controls.Add(Me.cmbComposer)
        Me.PanelEx9.Controls.Add(Me.ext7)
        Me.PanelEx9.Controls.Add(Me.cmbConductor)
        Me.PanelEx9.Controls.Add(Me.ext8)
        Me.PanelEx9.Controls.Add(Me.cmbCopyright)
        Me.PanelEx9.Controls.Add(Me.ext9)
        Me.PanelEx9.Controls.Add(Me.cmbCopyrightURL)
        Me.PanelEx9.Controls.Add(Me.ext10)
        Me.PanelEx9.Controls.Add(Me.cmbDate)
        Me.PanelEx9.Controls.Add(Me.ext11)
        Me.PanelEx9.Controls.Add(Me.cmbEncoder)
        Me.PanelEx9.Controls.Add(Me.ext12)
        Me.PanelEx9.Controls.Add(Me.cmbEncoderSettings)
        Me.PanelEx9.Controls.Add(Me.ext13)
        Me.PanelEx9.Controls.Add(Me.cmbFileOwner)
        Me.PanelEx9.Controls.Add(Me.ext14)
        Me.PanelEx9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx9.Name = "PanelEx9"
        Me.PanelEx9.Size = New System.Drawing.Size(2000, 2000)
        '
        'cmbArtistURL
        '
        Me.cmbArtistURL.Location = New System.Drawing.Point(108, 20)
        Me.cmbArtistURL.Name = "cmbArtistURL"
        Me.cmbArtistURL.Size = New System.Drawing.Size(200, 21)
        '
        'ext1
        '
        Me.ext1.Location = New System.Drawing.Point(4, 23)
        Me.ext1.Name = "ext1"
        Me.ext1.Size = New System.Drawing.Size(100, 20)
        Me.ext1.Text = "Artist URL"
        '
        'cmbAudiofileURL
        '
        Me.cmbAudiofileURL.Location = New System.Drawing.Point(108, 44)
        Me.cmbAudiofileURL.Name = "cmbAudiofileURL"
        Me.cmbAudiofileURL.Size = New System.Drawing.Size(200, 21)
        '
        'ext2
        '
        Me.ext2.Location = New System.Drawing.Point(4, 47)
        Me.ext2.Name = "ext2"
        Me.ext2.Size = New System.Drawing.Size(100, 20)
        Me.ext2.Text = "Audio file URL"
        '
        'cmbAudiosourceURL
        '
        Me.cmbAudiosourceURL.Location = New System.Drawing.Point(108, 68)
        Me.cmbAudiosourceURL.Name = "cmbAudiosourceURL"
        Me.cmbAudiosourceURL.Size = New System.Drawing.Size(200, 21)
        '
        'ext3
        '
        Me.ext3.Location = New System.Drawing.Point(4, 71)
        Me.ext3.Name = "ext3"
        Me.ext3.Size = New System.Drawing.Size(100, 20)
        Me.ext3.Text = "Audio source URL"
        '
        'cmbBeatsPerMinute
        '
        Me.cmbBeatsPerMinute.Location = New System.Drawing.Point(108, 92)
        Me.cmbBeatsPerMinute.Name = "cmbBeatsPerMinute"
        Me.cmbBeatsPerMinute.Size = New System.Drawing.Size(200, 21)
        '
        'ext4
        '
        Me.ext4.Location = New System.Drawing.Point(4, 95)
        Me.ext4.Name = "ext4"
        Me.ext4.Size = New System.Drawing.Size(100, 20)
        Me.ext4.Text = "Beats Per Minute"
        '
        'cmbCategory
        '
        Me.cmbCategory.Location = New System.Drawing.Point(108, 116)
        Me.cmbCategory.Name = "cmbCategory"
        Me.cmbCategory.Size = New System.Drawing.Size(200, 21)
        '
        'ext5
        '
        Me.ext5.Location = New System.Drawing.Point(4, 119)
        Me.ext5.Name = "ext5"
        Me.ext5.Size = New System.Drawing.Size(100, 20)
        Me.ext5.Text = "Category"
        '
        'cmbCommercialURL
        '
        Me.cmbCommercialURL.Location = New System.Drawing.Point(108, 140)
        Me.cmbCommercialURL.Name = "cmbCommercialURL"
        Me.cmbCommercialURL.Size = New System.Drawing.Size(200, 21)
        '
        'ext6
        '
        Me.ext6.Location = New System.Drawing.Point(4, 143)
        Me.ext6.Name = "ext6"
        Me.ext6.Size = New System.Drawing.Size(100, 20)
        Me.ext6.Text = "Commercial URL"
        '
        'cmbComposer
        '
        Me.cmbComposer.Location = New System.Drawing.Point(108, 164)
        Me.cmbComposer.Name = "cmbComposer"
        Me.cmbComposer.Size = New System.Drawing.Size(200, 21)
        '
        'ext7
        '
        Me.ext7.Location = New System.Drawing.Point(4, 167)
        Me.ext7.Name = "ext7"
        Me.ext7.Size = New System.Drawing.Size(100, 20)
        Me.ext7.Text = "Composer"
        '
        'cmbConductor
        '
        Me.cmbConductor.Location = New System.Drawing.Point(108, 188)
        Me.cmbConductor.Name = "cmbConductor"
        Me.cmbConductor.Size = New System.Drawing.Size(200, 21)
        '
        'ext8
        '
        Me.ext8.Location = New System.Drawing.Point(4, 191)
        Me.ext8.Name = "ext8"
        Me.ext8.Size = New System.Drawing.Size(100, 20)
        Me.ext8.Text = "Conductor"
        '
        'cmbCopyright
        '
        Me.cmbCopyright.Location = New System.Drawing.Point(108, 212)
        Me.cmbCopyright.Name = "cmbCopyright"
        Me.cmbCopyright.Size = New System.Drawing.Size(200, 21)
        '
        'ext9
        '
        Me.ext9.Location = New System.Drawing.Point(4, 215)
        Me.ext9.Name = "ext9"
        Me.ext9.Size = New System.Drawing.Size(100, 20)
        Me.ext9.Text = "Copyright"
        '
        'cmbCopyrightURL
        '
        Me.cmbCopyrightURL.Location = New System.Drawing.Point(108, 236)
        Me.cmbCopyrightURL.Name = "cmbCopyrightURL"
        Me.cmbCopyrightURL.Size = New System.Drawing.Size(200, 21)
        '
        'ext10
        '
        Me.ext10.Location = New System.Drawing.Point(4, 239)
        Me.ext10.Name = "ext10"
        Me.ext10.Size = New System.Drawing.Size(100, 20)
        Me.ext10.Text = "Copyright URL"
        '
        'cmbDate
        '
        Me.cmbDate.Location = New System.Drawing.Point(108, 260)
        Me.cmbDate.Name = "cmbDate"
        Me.cmbDate.Size = New System.Drawing.Size(200, 21)
        '
        'ext11
        '
        Me.ext11.Location = New System.Drawing.Point(4, 263)
        Me.ext11.Name = "ext11"
        Me.ext11.Size = New System.Drawing.Size(100, 20)
        Me.ext11.Text = "Date"
        '
        'cmbEncoder
        '
        Me.cmbEncoder.Location = New System.Drawing.Point(108, 284)
        Me.cmbEncoder.Name = "cmbEncoder"
        Me.cmbEncoder.Size = New System.Drawing.Size(200, 21)
        '
        'ext12
        '
        Me.ext12.Location = New System.Drawing.Point(4, 287)
        Me.ext12.Name = "ext12"
        Me.ext12.Size = New System.Drawing.Size(100, 20)
        Me.ext12.Text = "Encoder"
        '
        'cmbEncoderSettings
        '
        Me.cmbEncoderSettings.Location = New System.Drawing.Point(108, 308)
        Me.cmbEncoderSettings.Name = "cmbEncoderSettings"
        Me.cmbEncoderSettings.Size = New System.Drawing.Size(200, 21)
        '
        'ext13
        '
        Me.ext13.Location = New System.Drawing.Point(4, 311)
        Me.ext13.Name = "ext13"
        Me.ext13.Size = New System.Drawing.Size(100, 20)
        Me.ext13.Text = "Encoder Settings"
        '
        'cmbFileOwner
        '
        Me.cmbFileOwner.Location = New System.Drawing.Point(108, 332)
        Me.cmbFileOwner.Name = "cmbFileOwner"
        Me.cmbFileOwner.Size = New System.Drawing.Size(200, 21)
        '
        'ext14
        '
        Me.ext14.Location = New System.Drawing.Point(4, 335)
        Me.ext14.Name = "ext14"
        Me.ext14.Size = New System.Drawing.Size(100, 20)
        Me.ext14.Text = "File Owner"
        '
        'TabControlPanel12
        '
        Me.TabControlPanel12.Controls.Add(Me.PanelEx11)
        Me.TabControlPanel12.Name = "TabControlPanel12"
        Me.TabControlPanel12.Size = New System.Drawing.Size(2000, 2000)
        '
        'PanelEx11
        '
        Me.PanelEx11.Controls.Add(Me.cmbFileType)
        Me.PanelEx11.Controls.Add(Me.ext15)
        Me.PanelEx11.Controls.Add(Me.cmbISRC)
        Me.PanelEx11.Controls.Add(Me.ext16)
        Me.PanelEx11.Controls.Add(Me.cmbINetRadioName)
        Me.PanelEx11.Controls.Add(Me.ext17)
        Me.PanelEx11.Controls.Add(Me.cmbINetRadioOwner)
        Me.PanelEx11.Controls.Add(Me.ext18)
        Me.PanelEx11.Controls.Add(Me.cmbInitialKey)
        Me.PanelEx11.Controls.Add(Me.ext19)
        Me.PanelEx11.Controls.Add(Me.cmbInterpreted)
        Me.PanelEx11.Controls.Add(Me.ext20)
        Me.PanelEx11.Controls.Add(Me.cmbTextwriter)
        Me.PanelEx11.Controls.Add(Me.ext21)
        Me.PanelEx11.Controls.Add(Me.cmbLength)
        Me.PanelEx11.Controls.Add(Me.ext22)
        Me.PanelEx11.Controls.Add(Me.cmbMediaType)
        Me.PanelEx11.Controls.Add(Me.ext23)
        Me.PanelEx11.Controls.Add(Me.cmbOrchestra)
        Me.PanelEx11.Controls.Add(Me.ext24)
        Me.PanelEx11.Controls.Add(Me.cmbOriginalAlbum)
        Me.PanelEx11.Controls.Add(Me.ext25)
        Me.PanelEx11.Controls.Add(Me.cmbOrginalArtist)
        Me.PanelEx11.Controls.Add(Me.ext26)
        Me.PanelEx11.Controls.Add(Me.cmbOriginalFilname)
        Me.PanelEx11.Controls.Add(Me.ext27)
        Me.PanelEx11.Controls.Add(Me.cmbOriginalReleaseYear)
        Me.PanelEx11.Controls.Add(Me.ext28)
        Me.PanelEx11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx11.Name = "PanelEx11"
        Me.PanelEx11.Size = New System.Drawing.Size(2000, 2000)
        '
        'cmbFileType
        '
        Me.cmbFileType.Location = New System.Drawing.Point(108, 20)
        Me.cmbFileType.Name = "cmbFileType"
        Me.cmbFileType.Size = New System.Drawing.Size(200, 21)
        '
        'ext15
        '
        Me.ext15.Location = New System.Drawing.Point(4, 23)
        Me.ext15.Name = "ext15"
        Me.ext15.Size = New System.Drawing.Size(100, 20)
        Me.ext15.Text = "File Type"
        '
        'cmbISRC
        '
        Me.cmbISRC.Location = New System.Drawing.Point(108, 44)
        Me.cmbISRC.Name = "cmbISRC"
        Me.cmbISRC.Size = New System.Drawing.Size(200, 21)
        '
        'ext16
        '
        Me.ext16.Location = New System.Drawing.Point(4, 47)
        Me.ext16.Name = "ext16"
        Me.ext16.Size = New System.Drawing.Size(100, 20)
        Me.ext16.Text = "ISRC"
        '
        'cmbINetRadioName
        '
        Me.cmbINetRadioName.Location = New System.Drawing.Point(108, 68)
        Me.cmbINetRadioName.Name = "cmbINetRadioName"
        Me.cmbINetRadioName.Size = New System.Drawing.Size(200, 21)
        '
        'ext17
        '
        Me.ext17.Location = New System.Drawing.Point(4, 71)
        Me.ext17.Name = "ext17"
        Me.ext17.Size = New System.Drawing.Size(100, 20)
        Me.ext17.Text = "Internet radio name"
        '
        'cmbINetRadioOwner
        '
        Me.cmbINetRadioOwner.Location = New System.Drawing.Point(108, 92)
        Me.cmbINetRadioOwner.Name = "cmbINetRadioOwner"
        Me.cmbINetRadioOwner.Size = New System.Drawing.Size(200, 21)
        '
        'ext18
        '
        Me.ext18.Location = New System.Drawing.Point(4, 95)
        Me.ext18.Name = "ext18"
        Me.ext18.Size = New System.Drawing.Size(100, 20)
        Me.ext18.Text = "Internet radio owner"
        '
        'cmbInitialKey
        '
        Me.cmbInitialKey.Location = New System.Drawing.Point(108, 116)
        Me.cmbInitialKey.Name = "cmbInitialKey"
        Me.cmbInitialKey.Size = New System.Drawing.Size(200, 21)
        '
        'ext19
        '
        Me.ext19.Location = New System.Drawing.Point(4, 119)
        Me.ext19.Name = "ext19"
        Me.ext19.Size = New System.Drawing.Size(100, 20)
        Me.ext19.Text = "Initial Key"
        '
        'cmbInterpreted
        '
        Me.cmbInterpreted.Location = New System.Drawing.Point(108, 140)
        Me.cmbInterpreted.Name = "cmbInterpreted"
        Me.cmbInterpreted.Size = New System.Drawing.Size(200, 21)
        '
        'ext20
        '
        Me.ext20.Location = New System.Drawing.Point(4, 143)
        Me.ext20.Name = "ext20"
        Me.ext20.Size = New System.Drawing.Size(100, 20)
        Me.ext20.Text = "Interpreted by"
        '
        'cmbTextwriter
        '
        Me.cmbTextwriter.Location = New System.Drawing.Point(108, 164)
        Me.cmbTextwriter.Name = "cmbTextwriter"
        Me.cmbTextwriter.Size = New System.Drawing.Size(200, 21)
        '
        'ext21
        '
        Me.ext21.Location = New System.Drawing.Point(4, 167)
        Me.ext21.Name = "ext21"
        Me.ext21.Size = New System.Drawing.Size(100, 20)
        Me.ext21.Text = "Text writer"
        '
        'cmbLength
        '
        Me.cmbLength.Location = New System.Drawing.Point(108, 188)
        Me.cmbLength.Name = "cmbLength"
        Me.cmbLength.Size = New System.Drawing.Size(200, 21)
        '
        'ext22
        '
        Me.ext22.Location = New System.Drawing.Point(4, 191)
        Me.ext22.Name = "ext22"
        Me.ext22.Size = New System.Drawing.Size(100, 20)
        Me.ext22.Text = "Length"
        '
        'cmbMediaType
        '
        Me.cmbMediaType.Location = New System.Drawing.Point(108, 212)
        Me.cmbMediaType.Name = "cmbMediaType"
        Me.cmbMediaType.Size = New System.Drawing.Size(200, 21)
        '
        'ext23
        '
        Me.ext23.Location = New System.Drawing.Point(4, 215)
        Me.ext23.Name = "ext23"
        Me.ext23.Size = New System.Drawing.Size(100, 20)
        Me.ext23.Text = "Media Type"
        '
        'cmbOrchestra
        '
        Me.cmbOrchestra.Location = New System.Drawing.Point(108, 236)
        Me.cmbOrchestra.Name = "cmbOrchestra"
        Me.cmbOrchestra.Size = New System.Drawing.Size(200, 21)
        '
        'ext24
        '
        Me.ext24.Location = New System.Drawing.Point(4, 239)
        Me.ext24.Name = "ext24"
        Me.ext24.Size = New System.Drawing.Size(100, 20)
        Me.ext24.Text = "Orchestra"
        '
        'cmbOriginalAlbum
        '
        Me.cmbOriginalAlbum.Location = New System.Drawing.Point(108, 260)
        Me.cmbOriginalAlbum.Name = "cmbOriginalAlbum"
        Me.cmbOriginalAlbum.Size = New System.Drawing.Size(200, 21)
        '
        'ext25
        '
        Me.ext25.Location = New System.Drawing.Point(4, 263)
        Me.ext25.Name = "ext25"
        Me.ext25.Size = New System.Drawing.Size(100, 20)
        Me.ext25.Text = "Original Album"
        '
        'cmbOrginalArtist
        '
        Me.cmbOrginalArtist.Location = New System.Drawing.Point(108, 284)
        Me.cmbOrginalArtist.Name = "cmbOrginalArtist"
        Me.cmbOrginalArtist.Size = New System.Drawing.Size(200, 21)
        '
        'ext26
        '
        Me.ext26.Location = New System.Drawing.Point(4, 287)
        Me.ext26.Name = "ext26"
        Me.ext26.Size = New System.Drawing.Size(100, 20)
        Me.ext26.Text = "Original Artist"
        '
        'cmbOriginalFilname
        '
        Me.cmbOriginalFilname.Location = New System.Drawing.Point(108, 308)
        Me.cmbOriginalFilname.Name = "cmbOriginalFilname"
        Me.cmbOriginalFilname.Size = New System.Drawing.Size(200, 21)
        '
        'ext27
        '
        Me.ext27.Location = New System.Drawing.Point(4, 311)
        Me.ext27.Name = "ext27"
        Me.ext27.Size = New System.Drawing.Size(100, 20)
        Me.ext27.Text = "Original Filename"
        '
        'cmbOriginalReleaseYear
        '
        Me.cmbOriginalReleaseYear.Location = New System.Drawing.Point(108, 332)
        Me.cmbOriginalReleaseYear.Name = "cmbOriginalReleaseYear"
        Me.cmbOriginalReleaseYear.Size = New System.Drawing.Size(200, 21)
        '
        'ext28
        '
        Me.ext28.Location = New System.Drawing.Point(4, 335)
        Me.ext28.Name = "ext28"
        Me.ext28.Size = New System.Drawing.Size(100, 20)
        Me.ext28.Text = "Original Release Year"
        '
        'TabControlPanel13
        '
        Me.TabControlPanel13.Controls.Add(Me.PanelEx12)
        Me.TabControlPanel13.Name = "TabControlPanel13"
        Me.TabControlPanel13.Size = New System.Drawing.Size(2000, 2000)
        '
        'PanelEx12
        '
        Me.PanelEx12.Controls.Add(Me.cmbOriginalTextWriter)
        Me.PanelEx12.Controls.Add(Me.ext29)
        Me.PanelEx12.Controls.Add(Me.cmbPartOfSet)
        Me.PanelEx12.Controls.Add(Me.ext30)
        Me.PanelEx12.Controls.Add(Me.cmbPaymentURL)
        Me.PanelEx12.Controls.Add(Me.ext31)
        Me.PanelEx12.Controls.Add(Me.cmbPlayCounter)
        Me.PanelEx12.Controls.Add(Me.ext32)
        Me.PanelEx12.Controls.Add(Me.cmbPlaylistDelay)
        Me.PanelEx12.Controls.Add(Me.ext33)
        Me.PanelEx12.Controls.Add(Me.cmbPublisher)
        Me.PanelEx12.Controls.Add(Me.ext34)
        Me.PanelEx12.Controls.Add(Me.cmbPublisherURL)
        Me.PanelEx12.Controls.Add(Me.ext35)
        Me.PanelEx12.Controls.Add(Me.cmbRadioStationURL)
        Me.PanelEx12.Controls.Add(Me.ext36)
        Me.PanelEx12.Controls.Add(Me.cmbRecordingDate)
        Me.PanelEx12.Controls.Add(Me.ext37)
        Me.PanelEx12.Controls.Add(Me.cmbRecordingTime)
        Me.PanelEx12.Controls.Add(Me.ext38)
        Me.PanelEx12.Controls.Add(Me.cmbSubtitle)
        Me.PanelEx12.Controls.Add(Me.ext39)
        Me.PanelEx12.Controls.Add(Me.cmbLanguage)
        Me.PanelEx12.Controls.Add(Me.Label22)
        Me.PanelEx12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx12.Name = "PanelEx12"
        Me.PanelEx12.Size = New System.Drawing.Size(2000, 2000)
        '
        'cmbOriginalTextWriter
        '
        Me.cmbOriginalTextWriter.Location = New System.Drawing.Point(108, 20)
        Me.cmbOriginalTextWriter.Name = "cmbOriginalTextWriter"
        Me.cmbOriginalTextWriter.Size = New System.Drawing.Size(200, 21)
        '
        'ext29
        '
        Me.ext29.Location = New System.Drawing.Point(4, 23)
        Me.ext29.Name = "ext29"
        Me.ext29.Size = New System.Drawing.Size(100, 20)
        Me.ext29.Text = "Original Text Writer"
        '
        'cmbPartOfSet
        '
        Me.cmbPartOfSet.Location = New System.Drawing.Point(108, 44)
        Me.cmbPartOfSet.Name = "cmbPartOfSet"
        Me.cmbPartOfSet.Size = New System.Drawing.Size(200, 21)
        '
        'ext30
        '
        Me.ext30.Location = New System.Drawing.Point(4, 47)
        Me.ext30.Name = "ext30"
        Me.ext30.Size = New System.Drawing.Size(100, 20)
        Me.ext30.Text = "Part Of Set"
        '
        'cmbPaymentURL
        '
        Me.cmbPaymentURL.Location = New System.Drawing.Point(108, 68)
        Me.cmbPaymentURL.Name = "cmbPaymentURL"
        Me.cmbPaymentURL.Size = New System.Drawing.Size(200, 21)
        '
        'ext31
        '
        Me.ext31.Location = New System.Drawing.Point(4, 71)
        Me.ext31.Name = "ext31"
        Me.ext31.Size = New System.Drawing.Size(100, 20)
        Me.ext31.Text = "Payment URL"
        '
        'cmbPlayCounter
        '
        Me.cmbPlayCounter.Location = New System.Drawing.Point(108, 92)
        Me.cmbPlayCounter.Name = "cmbPlayCounter"
        Me.cmbPlayCounter.Size = New System.Drawing.Size(200, 21)
        '
        'ext32
        '
        Me.ext32.Location = New System.Drawing.Point(4, 95)
        Me.ext32.Name = "ext32"
        Me.ext32.Size = New System.Drawing.Size(100, 20)
        Me.ext32.Text = "Play Counter"
        '
        'cmbPlaylistDelay
        '
        Me.cmbPlaylistDelay.Location = New System.Drawing.Point(108, 116)
        Me.cmbPlaylistDelay.Name = "cmbPlaylistDelay"
        Me.cmbPlaylistDelay.Size = New System.Drawing.Size(200, 21)
        '
        'ext33
        '
        Me.ext33.Location = New System.Drawing.Point(4, 119)
        Me.ext33.Name = "ext33"
        Me.ext33.Size = New System.Drawing.Size(100, 20)
        Me.ext33.Text = "Playlist Delay"
        '
        'cmbPublisher
        '
        Me.cmbPublisher.Location = New System.Drawing.Point(108, 140)
        Me.cmbPublisher.Name = "cmbPublisher"
        Me.cmbPublisher.Size = New System.Drawing.Size(200, 21)
        '
        'ext34
        '
        Me.ext34.Location = New System.Drawing.Point(4, 143)
        Me.ext34.Name = "ext34"
        Me.ext34.Size = New System.Drawing.Size(100, 20)
        Me.ext34.Text = "Publisher"
        '
        'cmbPublisherURL
        '
        Me.cmbPublisherURL.Location = New System.Drawing.Point(108, 164)
        Me.cmbPublisherURL.Name = "cmbPublisherURL"
        Me.cmbPublisherURL.Size = New System.Drawing.Size(200, 21)
        '
        'ext35
        '
        Me.ext35.Location = New System.Drawing.Point(4, 167)
        Me.ext35.Name = "ext35"
        Me.ext35.Size = New System.Drawing.Size(100, 20)
        Me.ext35.Text = "Publisher URL"
        '
        'cmbRadioStationURL
        '
        Me.cmbRadioStationURL.Location = New System.Drawing.Point(108, 188)
        Me.cmbRadioStationURL.Name = "cmbRadioStationURL"
        Me.cmbRadioStationURL.Size = New System.Drawing.Size(200, 21)
        '
        'ext36
        '
        Me.ext36.Location = New System.Drawing.Point(4, 191)
        Me.ext36.Name = "ext36"
        Me.ext36.Size = New System.Drawing.Size(100, 20)
        Me.ext36.Text = "Station URL"
        '
        'cmbRecordingDate
        '
        Me.cmbRecordingDate.Location = New System.Drawing.Point(108, 212)
        Me.cmbRecordingDate.Name = "cmbRecordingDate"
        Me.cmbRecordingDate.Size = New System.Drawing.Size(200, 21)
        '
        'ext37
        '
        Me.ext37.Location = New System.Drawing.Point(4, 215)
        Me.ext37.Name = "ext37"
        Me.ext37.Size = New System.Drawing.Size(100, 20)
        Me.ext37.Text = "Recording Date"
        '
        'cmbRecordingTime
        '
        Me.cmbRecordingTime.Location = New System.Drawing.Point(108, 236)
        Me.cmbRecordingTime.Name = "cmbRecordingTime"
        Me.cmbRecordingTime.Size = New System.Drawing.Size(200, 21)
        '
        'ext38
        '
        Me.ext38.Location = New System.Drawing.Point(4, 239)
        Me.ext38.Name = "ext38"
        Me.ext38.Size = New System.Drawing.Size(100, 20)
        Me.ext38.Text = "Recording Time"
        '
        'cmbSubtitle
        '
        Me.cmbSubtitle.Location = New System.Drawing.Point(108, 260)
        Me.cmbSubtitle.Name = "cmbSubtitle"
        Me.cmbSubtitle.Size = New System.Drawing.Size(200, 21)
        '
        'ext39
        '
        Me.ext39.Location = New System.Drawing.Point(4, 263)
        Me.ext39.Name = "ext39"
        Me.ext39.Size = New System.Drawing.Size(100, 20)
        Me.ext39.Text = "Subtitle"
        '
        'cmbLanguage
        '
        Me.cmbLanguage.Location = New System.Drawing.Point(108, 284)
        Me.cmbLanguage.Name = "cmbLanguage"
        Me.cmbLanguage.Size = New System.Drawing.Size(200, 21)
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(4, 287)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 20)
        Me.Label22.Text = "Language"
        '
        'TabItem6
        '
        Me.TabItem6.AttachedControl = Me.TabControlPanel9
        Me.TabItem6.Name = "TabItem6"
        Me.TabItem6.Text = "Tags"
        '
        'TabItem7
        '
        Me.TabItem7.AttachedControl = Me.TabControlPanel10
        Me.TabItem7.Name = "TabItem7"
        Me.TabItem7.Text = "Picture"
        '
        'TabItem8
        '
        Me.TabItem8.AttachedControl = Me.TabControlPanel11
        Me.TabItem8.Name = "TabItem8"
        Me.TabItem8.Text = "Extended 1"
        '
        'TabItem9
        '
        Me.TabItem9.AttachedControl = Me.TabControlPanel12
        Me.TabItem9.Name = "TabItem9"
        Me.TabItem9.Text = "Extended 2"
        '
        'TabItem10
        '
        Me.TabItem10.AttachedControl = Me.TabControlPanel13
        Me.TabItem10.Name = "TabItem10"
        Me.TabItem10.Text = "Extended 3"
        '
        'PanelDockContainer2
        '
        Me.PanelDockContainer2.Controls.Add(Me.SplitContainer19)
        Me.PanelDockContainer2.Controls.Add(Me.PanelEx14)
        Me.PanelDockContainer2.Name = "PanelDockContainer2"
        Me.PanelDockContainer2.Size = New System.Drawing.Size(2000, 2000)
        '
        'SplitContainer19
        '
        Me.SplitContainer19.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer19.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer19.Location = New System.Drawing.Point(0, 46)
        Me.SplitContainer19.Name = "SplitContainer19"
        Me.SplitContainer19.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer19.Size = New System.Drawing.Size(2000, 2000)
        Me.SplitContainer19.SplitterDistance = 300
        '
        'SplitContainer19.Panel1
        '
        Me.SplitContainer19.Panel1.Controls.Add(Me.SplitContainer18)
        '
        'SplitContainer19.Panel2
        '
        Me.SplitContainer19.Panel2.Controls.Add(Me.SplitContainer20)
        '
        'SplitContainer18
        '
        Me.SplitContainer18.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer18.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer18.Name = "SplitContainer18"
        Me.SplitContainer18.Size = New System.Drawing.Size(2000, 2000)
        Me.SplitContainer18.SplitterDistance = 200
        '
        'SplitContainer18.Panel1
        '
        Me.SplitContainer18.Panel1.Controls.Add(Me.tvRadio)
        '
        'SplitContainer18.Panel2
        '
        Me.SplitContainer18.Panel2.Controls.Add(Me.lRadioList)
        '
        'tvRadio
        '
        Me.tvRadio.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvRadio.Name = "tvRadio"
        TreeNode1.Name = "_vGenre"
        TreeNode1.Text = "Genre"
        TreeNode2.Name = "_vBitrate"
        TreeNode2.Text = "Bitrate"
        TreeNode3.Name = "_vType"
        TreeNode3.Text = "Type"
        TreeNode4.Name = "_vStatus"
        TreeNode4.Text = "Rating"
        Me.tvRadio.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4})
        Me.tvRadio.Size = New System.Drawing.Size(200, 300)
        '
        'lRadioList
        '
        Me.lRadioList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Status, Me.ColumnHeader9, Me.URL, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lRadioList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lRadioList.FullRowSelect = True
        Me.lRadioList.HideSelection = False
        Me.lRadioList.Name = "lRadioList"
        Me.lRadioList.Size = New System.Drawing.Size(1796, 300)
        Me.lRadioList.SmallImageList = Me.imgRadio
        Me.lRadioList.View = System.Windows.Forms.View.Details
        '
        'Status
        '
        Me.Status.Name = "Status"
        Me.Status.Text = ""
        Me.Status.Width = 100
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Name = "ColumnHeader9"
        Me.ColumnHeader9.Text = "Title"
        Me.ColumnHeader9.Width = 100
        '
        'URL
        '
        Me.URL.Name = "URL"
        Me.URL.Text = "URL"
        Me.URL.Width = 100
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Name = "ColumnHeader11"
        Me.ColumnHeader11.Text = "Genre"
        Me.ColumnHeader11.Width = 100
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Name = "ColumnHeader12"
        Me.ColumnHeader12.Text = "Bitrate"
        Me.ColumnHeader12.Width = 100
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Name = "ColumnHeader13"
        Me.ColumnHeader13.Text = "Type"
        Me.ColumnHeader13.Width = 100
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Name = "ColumnHeader14"
        Me.ColumnHeader14.Text = "Rating"
        Me.ColumnHeader14.Width = 100
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Name = "ColumnHeader15"
        Me.ColumnHeader15.Text = "Title format"
        Me.ColumnHeader15.Width = 100
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Name = "ColumnHeader16"
        Me.ColumnHeader16.Text = "Split size"
        Me.ColumnHeader16.Width = 100
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Name = "ColumnHeader3"
        Me.ColumnHeader3.Text = "Split mode"
        Me.ColumnHeader3.Width = 100
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Name = "ColumnHeader4"
        Me.ColumnHeader4.Text = "Offset"
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Name = "ColumnHeader5"
        Me.ColumnHeader5.Text = "Overlap"
        Me.ColumnHeader5.Width = 100
        '
        'SplitContainer20
        '
        Me.SplitContainer20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer20.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer20.Name = "SplitContainer20"
        Me.SplitContainer20.Size = New System.Drawing.Size(2000, 2000)
        Me.SplitContainer20.SplitterDistance = 450
        '
        'SplitContainer20.Panel1
        '
        Me.SplitContainer20.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer20.Panel2
        '
        Me.SplitContainer20.Panel2.Controls.Add(Me.GroupBox3)
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbRadioFilterBy)
        Me.GroupBox1.Controls.Add(Me.Label81)
        Me.GroupBox1.Controls.Add(Me.cmbRadioFilterValue)
        Me.GroupBox1.Controls.Add(Me.Label82)
        Me.GroupBox1.Controls.Add(Me.txtNetRadio_Station)
        Me.GroupBox1.Controls.Add(Me.Label78)
        Me.GroupBox1.Controls.Add(Me.txtNetRadio_Title)
        Me.GroupBox1.Controls.Add(Me.Label79)
        Me.GroupBox1.Controls.Add(Me.txtNetRadio_Info)
        Me.GroupBox1.Controls.Add(Me.Label80)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(2000, 2000)
        Me.GroupBox1.Text = "Station"
        '
        'cmbRadioFilterBy
        '
        Me.cmbRadioFilterBy.Items.AddRange(New Object() {"Genre", "Bitrate", "Type", "Favorites"})
        Me.cmbRadioFilterBy.Location = New System.Drawing.Point(108, 20)
        Me.cmbRadioFilterBy.Name = "cmbRadioFilterBy"
        Me.cmbRadioFilterBy.Size = New System.Drawing.Size(200, 21)
        '
        'Label81
        '
        Me.Label81.Location = New System.Drawing.Point(4, 23)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(100, 20)
        Me.Label81.Text = "Filter By"
        '
        'cmbRadioFilterValue
        '
        Me.cmbRadioFilterValue.Location = New System.Drawing.Point(108, 44)
        Me.cmbRadioFilterValue.Name = "cmbRadioFilterValue"
        Me.cmbRadioFilterValue.Size = New System.Drawing.Size(200, 21)
        '
        'Label82
        '
        Me.Label82.Location = New System.Drawing.Point(4, 47)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(100, 20)
        Me.Label82.Text = "Filter Value"
        '
        'txtNetRadio_Station
        '
        Me.txtNetRadio_Station.Location = New System.Drawing.Point(108, 68)
        Me.txtNetRadio_Station.Name = "txtNetRadio_Station"
        Me.txtNetRadio_Station.Size = New System.Drawing.Size(200, 20)
        '
        'Label78
        '
        Me.Label78.Location = New System.Drawing.Point(4, 71)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(100, 20)
        Me.Label78.Text = "Station"
        '
        'txtNetRadio_Title
        '
        Me.txtNetRadio_Title.Location = New System.Drawing.Point(108, 92)
        Me.txtNetRadio_Title.Name = "txtNetRadio_Title"
        Me.txtNetRadio_Title.Size = New System.Drawing.Size(200, 20)
        '
        'Label79
        '
        Me.Label79.Location = New System.Drawing.Point(4, 95)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(100, 20)
        Me.Label79.Text = "Title"
        '
        'txtNetRadio_Info
        '
        Me.txtNetRadio_Info.Location = New System.Drawing.Point(108, 116)
        Me.txtNetRadio_Info.Name = "txtNetRadio_Info"
        Me.txtNetRadio_Info.Size = New System.Drawing.Size(200, 20)
        '
        'Label80
        '
        Me.Label80.Location = New System.Drawing.Point(4, 119)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(100, 20)
        Me.Label80.Text = "Info"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtRecordFile)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.TextBox1)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.TextBox2)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(2000, 2000)
        Me.GroupBox3.Text = "Recording"
        '
        'txtRecordFile
        '
        Me.txtRecordFile.Location = New System.Drawing.Point(108, 20)
        Me.txtRecordFile.Name = "txtRecordFile"
        Me.txtRecordFile.Size = New System.Drawing.Size(200, 20)
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(4, 23)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(100, 20)
        Me.Label35.Text = "Record File"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(108, 44)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(200, 20)
        '
        'Label36
        '
        Me.Label36.Location = New System.Drawing.Point(4, 47)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(100, 20)
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(108, 68)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(200, 20)
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(4, 71)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(100, 20)
        '
        'PanelEx14
        '
        Me.PanelEx14.Controls.Add(Me.txtSearch)
        Me.PanelEx14.Controls.Add(Me.Label38)
        Me.PanelEx14.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx14.Name = "PanelEx14"
        Me.PanelEx14.Size = New System.Drawing.Size(2000, 46)
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(108, 20)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(200, 20)
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(4, 23)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(100, 20)
        Me.Label38.Text = "Search"
        '
        'PanelDockContainer5
        '
        Me.PanelDockContainer5.Controls.Add(Me.conatinerDBPlayer)
        Me.PanelDockContainer5.Name = "PanelDockContainer5"
        Me.PanelDockContainer5.Size = New System.Drawing.Size(2000, 2000)
        '
        'conatinerDBPlayer
        '
        Me.conatinerDBPlayer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.conatinerDBPlayer.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.conatinerDBPlayer.Name = "conatinerDBPlayer"
        Me.conatinerDBPlayer.Size = New System.Drawing.Size(2000, 2000)
        Me.conatinerDBPlayer.SplitterDistance = 250
        '
        'conatinerDBPlayer.Panel1
        '
        Me.conatinerDBPlayer.Panel1.Controls.Add(Me.SplitContainer21)
        '
        'conatinerDBPlayer.Panel2
        '
        Me.conatinerDBPlayer.Panel2.Controls.Add(Me.containerDBFilelists)
        '
        'SplitContainer21
        '
        Me.SplitContainer21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer21.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer21.Name = "SplitContainer21"
        Me.SplitContainer21.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.SplitContainer21.Size = New System.Drawing.Size(2000, 2000)
        Me.SplitContainer21.SplitterDistance = 250
        '
        'SplitContainer21.Panel1
        '
        Me.SplitContainer21.Panel1.Controls.Add(Me.tvPlayer)
        '
        'SplitContainer21.Panel2
        '
        Me.SplitContainer21.Panel2.Controls.Add(Me.PanelEx15)
        '
        'tvPlayer
        '
        Me.tvPlayer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvPlayer.ImageList = Me.imgPlayer
        Me.tvPlayer.Name = "tvPlayer"
        Me.tvPlayer.Size = New System.Drawing.Size(250, 250)
        '
        'PanelEx15
        '
        Me.PanelEx15.Controls.Add(Me.txtDB_Title)
        Me.PanelEx15.Controls.Add(Me.Label29)
        Me.PanelEx15.Controls.Add(Me.txtDB_Artist)
        Me.PanelEx15.Controls.Add(Me.lbl_AlbumList)
        Me.PanelEx15.Controls.Add(Me.txtDB_Album)
        Me.PanelEx15.Controls.Add(Me.Label23)
        Me.PanelEx15.Controls.Add(Me.txtDB_Genre)
        Me.PanelEx15.Controls.Add(Me.Label30)
        Me.PanelEx15.Controls.Add(Me.txtDB_Size)
        Me.PanelEx15.Controls.Add(Me.Label34)
        Me.PanelEx15.Controls.Add(Me.txtDB_Comment)
        Me.PanelEx15.Controls.Add(Me.Label33)
        Me.PanelEx15.Controls.Add(Me.txtDB_Format)
        Me.PanelEx15.Controls.Add(Me.Label32)
        Me.PanelEx15.Controls.Add(Me.txtDB_Time)
        Me.PanelEx15.Controls.Add(Me.Label31)
        Me.PanelEx15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx15.Name = "PanelEx15"
        Me.PanelEx15.Size = New System.Drawing.Size(2000, 2000)
        '
        'txtDB_Title
        '
        Me.txtDB_Title.Location = New System.Drawing.Point(108, 20)
        Me.txtDB_Title.Name = "txtDB_Title"
        Me.txtDB_Title.Size = New System.Drawing.Size(200, 20)
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(4, 23)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(100, 20)
        Me.Label29.Text = "Title"
        '
        'txtDB_Artist
        '
        Me.txtDB_Artist.Location = New System.Drawing.Point(108, 44)
        Me.txtDB_Artist.Name = "txtDB_Artist"
        Me.txtDB_Artist.Size = New System.Drawing.Size(200, 20)
        '
        'lbl_AlbumList
        '
        Me.lbl_AlbumList.Location = New System.Drawing.Point(4, 47)
        Me.lbl_AlbumList.Name = "lbl_AlbumList"
        Me.lbl_AlbumList.Size = New System.Drawing.Size(100, 20)
        Me.lbl_AlbumList.Text = "Artist"
        '
        'txtDB_Album
        '
        Me.txtDB_Album.Location = New System.Drawing.Point(108, 68)
        Me.txtDB_Album.Name = "txtDB_Album"
        Me.txtDB_Album.Size = New System.Drawing.Size(200, 20)
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(4, 71)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(100, 20)
        Me.Label23.Text = "Album"
        '
        'txtDB_Genre
        '
        Me.txtDB_Genre.Location = New System.Drawing.Point(108, 92)
        Me.txtDB_Genre.Name = "txtDB_Genre"
        Me.txtDB_Genre.Size = New System.Drawing.Size(200, 20)
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(4, 95)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(100, 20)
        Me.Label30.Text = "Genre"
        '
        'txtDB_Size
        '
        Me.txtDB_Size.Location = New System.Drawing.Point(108, 116)
        Me.txtDB_Size.Name = "txtDB_Size"
        Me.txtDB_Size.Size = New System.Drawing.Size(200, 20)
        '
        'Label34
        '
        Me.Label34.Location = New System.Drawing.Point(4, 119)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(100, 20)
        Me.Label34.Text = "Size"
        '
        'txtDB_Comment
        '
        Me.txtDB_Comment.Location = New System.Drawing.Point(108, 140)
        Me.txtDB_Comment.Name = "txtDB_Comment"
        Me.txtDB_Comment.Size = New System.Drawing.Size(200, 20)
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(4, 143)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(100, 20)
        Me.Label33.Text = "Comment"
        '
        'txtDB_Format
        '
        Me.txtDB_Format.Location = New System.Drawing.Point(108, 164)
        Me.txtDB_Format.Name = "txtDB_Format"
        Me.txtDB_Format.Size = New System.Drawing.Size(200, 20)
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(4, 167)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(100, 20)
        Me.Label32.Text = "Format"
        '
        'txtDB_Time
        '
        Me.txtDB_Time.Location = New System.Drawing.Point(108, 188)
        Me.txtDB_Time.Name = "txtDB_Time"
        Me.txtDB_Time.Size = New System.Drawing.Size(200, 20)
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(4, 191)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(100, 20)
        Me.Label31.Text = "Time"
        '
        'containerDBFilelists
        '
        Me.containerDBFilelists.Dock = System.Windows.Forms.DockStyle.Fill
        Me.containerDBFilelists.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.containerDBFilelists.Name = "containerDBFilelists"
        Me.containerDBFilelists.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.containerDBFilelists.Size = New System.Drawing.Size(2000, 2000)
        Me.containerDBFilelists.SplitterDistance = 280
        '
        'containerDBFilelists.Panel1
        '
        Me.containerDBFilelists.Panel1.Controls.Add(Me.lvDBFiles)
        '
        'containerDBFilelists.Panel2
        '
        Me.containerDBFilelists.Panel2.Controls.Add(Me.tab_Equalizer)
        '
        'lvDBFiles
        '
        Me.lvDBFiles.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colRating, Me.colTitle, Me.colArist, Me.colAlbum, Me.colTrack, Me.colGenre, Me.colYear, Me.colLastPlayed, Me.colPlayCount, Me.colFile, Me.colDir, Me.colGUID})
        Me.lvDBFiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvDBFiles.FullRowSelect = True
        Me.lvDBFiles.HideSelection = False
        Me.lvDBFiles.Name = "lvDBFiles"
        Me.lvDBFiles.Size = New System.Drawing.Size(1746, 280)
        Me.lvDBFiles.SmallImageList = Me.imgRating
        Me.lvDBFiles.View = System.Windows.Forms.View.Details
        '
        'colRating
        '
        Me.colRating.Name = "colRating"
        Me.colRating.Text = "Rating"
        Me.colRating.Width = 100
        '
        'colTitle
        '
        Me.colTitle.Name = "colTitle"
        Me.colTitle.Text = "Title"
        Me.colTitle.Width = 100
        '
        'colArist
        '
        Me.colArist.Name = "colArist"
        Me.colArist.Text = "Artist"
        Me.colArist.Width = 100
        '
        'colAlbum
        '
        Me.colAlbum.Name = "colAlbum"
        Me.colAlbum.Text = "Album"
        Me.colAlbum.Width = 100
        '
        'colTrack
        '
        Me.colTrack.Name = "colTrack"
        Me.colTrack.Text = "Track"
        Me.colTrack.Width = 100
        '
        'colGenre
        '
        Me.colGenre.Name = "colGenre"
        Me.colGenre.Text = "Genre"
        Me.colGenre.Width = 100
        '
        'colYear
        '
        Me.colYear.Name = "colYear"
        Me.colYear.Text = "Year"
        Me.colYear.Width = 100
        '
        'colLastPlayed
        '
        Me.colLastPlayed.Name = "colLastPlayed"
        Me.colLastPlayed.Text = "Last Played"
        Me.colLastPlayed.Width = 100
        '
        'colPlayCount
        '
        Me.colPlayCount.Name = "colPlayCount"
        Me.colPlayCount.Text = "Play Count"
        Me.colPlayCount.Width = 100
        '
        'colFile
        '
        Me.colFile.Name = "colFile"
        Me.colFile.Text = "File"
        Me.colFile.Width = 100
        '
        'colDir
        '
        Me.colDir.Name = "colDir"
        Me.colDir.Text = "Folder"
        Me.colDir.Width = 100
        '
        'colGUID
        '
        Me.colGUID.Name = "colGUID"
        Me.colGUID.Text = "GUID"
        Me.colGUID.Width = 100
        '
        'tab_Equalizer
        '
        Me.tab_Equalizer.Controls.Add(Me.TabControlPanel14)
        Me.tab_Equalizer.Controls.Add(Me.TabControlPanel15)
        Me.tab_Equalizer.Controls.Add(Me.TabControlPanel16)
        Me.tab_Equalizer.Controls.Add(Me.TabControlPanel17)
        Me.tab_Equalizer.Controls.Add(Me.TabControlPanel18)
        Me.tab_Equalizer.Controls.Add(Me.TabControlPanel19)
        Me.tab_Equalizer.Controls.Add(Me.TabControlPanel20)
        Me.tab_Equalizer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tab_Equalizer.Name = "tab_Equalizer"
        Me.tab_Equalizer.Size = New System.Drawing.Size(2000, 2000)
        Me.tab_Equalizer.Tabs.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.tab_Albumlist, Me.tab_Artistlist, Me.tab_Genrelist, Me.tab_Yearlist, Me.tab_Favlist, Me.tab_Search, Me.tab_SoundControl})
        '
        'TabControlPanel14
        '
        Me.TabControlPanel14.Controls.Add(Me.containerDBListsAlbum)
        Me.TabControlPanel14.Name = "TabControlPanel14"
        Me.TabControlPanel14.Size = New System.Drawing.Size(2000, 2000)
        '
        'containerDBListsAlbum
        '
        Me.containerDBListsAlbum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.containerDBListsAlbum.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.containerDBListsAlbum.Name = "containerDBListsAlbum"
        Me.containerDBListsAlbum.Size = New System.Drawing.Size(2000, 2000)
        Me.containerDBListsAlbum.SplitterDistance = 120
        '
        'containerDBListsAlbum.Panel1
        '
        Me.containerDBListsAlbum.Panel1.Controls.Add(Me.picPAlbum)
        '
        'containerDBListsAlbum.Panel2
        '
        Me.containerDBListsAlbum.Panel2.Controls.Add(Me.lvAlbumlist)
        '
        'picPAlbum
        '
        Me.picPAlbum.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picPAlbum.Name = "picPAlbum"
        Me.picPAlbum.Size = New System.Drawing.Size(120, 2000)
        Me.picPAlbum.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'lvAlbumlist
        '
        Me.lvAlbumlist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.col_Album})
        Me.lvAlbumlist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvAlbumlist.FullRowSelect = True
        Me.lvAlbumlist.HideSelection = False
        Me.lvAlbumlist.Name = "lvAlbumlist"
        Me.lvAlbumlist.Size = New System.Drawing.Size(1876, 2000)
        Me.lvAlbumlist.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvAlbumlist.View = System.Windows.Forms.View.Details
        '
        'col_Album
        '
        Me.col_Album.Name = "col_Album"
        Me.col_Album.Text = "Album"
        Me.col_Album.Width = 100
        '
        'TabControlPanel15
        '
        Me.TabControlPanel15.Controls.Add(Me.containerDBListsArtist)
        Me.TabControlPanel15.Name = "TabControlPanel15"
        Me.TabControlPanel15.Size = New System.Drawing.Size(2000, 2000)
        '
        'containerDBListsArtist
        '
        Me.containerDBListsArtist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.containerDBListsArtist.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.containerDBListsArtist.Name = "containerDBListsArtist"
        Me.containerDBListsArtist.Size = New System.Drawing.Size(2000, 2000)
        Me.containerDBListsArtist.SplitterDistance = 120
        '
        'containerDBListsArtist.Panel1
        '
        Me.containerDBListsArtist.Panel1.Controls.Add(Me.picPArtist)
        '
        'containerDBListsArtist.Panel2
        '
        Me.containerDBListsArtist.Panel2.Controls.Add(Me.lvArtistlist)
        '
        'picPArtist
        '
        Me.picPArtist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picPArtist.Name = "picPArtist"
        Me.picPArtist.Size = New System.Drawing.Size(120, 2000)
        Me.picPArtist.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'lvArtistlist
        '
        Me.lvArtistlist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader28})
        Me.lvArtistlist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvArtistlist.FullRowSelect = True
        Me.lvArtistlist.HideSelection = False
        Me.lvArtistlist.Name = "lvArtistlist"
        Me.lvArtistlist.Size = New System.Drawing.Size(1876, 2000)
        Me.lvArtistlist.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvArtistlist.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Name = "ColumnHeader28"
        Me.ColumnHeader28.Text = "Artist"
        Me.ColumnHeader28.Width = 100
        '
        'TabControlPanel16
        '
        Me.TabControlPanel16.Controls.Add(Me.containerDBListsGenre)
        Me.TabControlPanel16.Name = "TabControlPanel16"
        Me.TabControlPanel16.Size = New System.Drawing.Size(2000, 2000)
        '
        'containerDBListsGenre
        '
        Me.containerDBListsGenre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.containerDBListsGenre.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.containerDBListsGenre.Name = "containerDBListsGenre"
        Me.containerDBListsGenre.Size = New System.Drawing.Size(2000, 2000)
        Me.containerDBListsGenre.SplitterDistance = 120
        '
        'containerDBListsGenre.Panel1
        '
        Me.containerDBListsGenre.Panel1.Controls.Add(Me.picPGenre)
        '
        'containerDBListsGenre.Panel2
        '
        Me.containerDBListsGenre.Panel2.Controls.Add(Me.lvGenrelist)
        '
        'picPGenre
        '
        Me.picPGenre.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picPGenre.Name = "picPGenre"
        Me.picPGenre.Size = New System.Drawing.Size(120, 2000)
        Me.picPGenre.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'lvGenrelist
        '
        Me.lvGenrelist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader29})
        Me.lvGenrelist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvGenrelist.FullRowSelect = True
        Me.lvGenrelist.HideSelection = False
        Me.lvGenrelist.Name = "lvGenrelist"
        Me.lvGenrelist.Size = New System.Drawing.Size(1876, 2000)
        Me.lvGenrelist.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvGenrelist.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Name = "ColumnHeader29"
        Me.ColumnHeader29.Text = "Genre"
        Me.ColumnHeader29.Width = 100
        '
        'TabControlPanel17
        '
        Me.TabControlPanel17.Controls.Add(Me.containerDBListsYear)
        Me.TabControlPanel17.Name = "TabControlPanel17"
        Me.TabControlPanel17.Size = New System.Drawing.Size(2000, 2000)
        '
        'containerDBListsYear
        '
        Me.containerDBListsYear.Dock = System.Windows.Forms.DockStyle.Fill
        Me.containerDBListsYear.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.containerDBListsYear.Name = "containerDBListsYear"
        Me.containerDBListsYear.Size = New System.Drawing.Size(2000, 2000)
        Me.containerDBListsYear.SplitterDistance = 120
        '
        'containerDBListsYear.Panel1
        '
        Me.containerDBListsYear.Panel1.Controls.Add(Me.picPYear)
        '
        'containerDBListsYear.Panel2
        '
        Me.containerDBListsYear.Panel2.Controls.Add(Me.lvYearlist)
        '
        'picPYear
        '
        Me.picPYear.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picPYear.Name = "picPYear"
        Me.picPYear.Size = New System.Drawing.Size(120, 2000)
        Me.picPYear.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'lvYearlist
        '
        Me.lvYearlist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader30})
        Me.lvYearlist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvYearlist.FullRowSelect = True
        Me.lvYearlist.HideSelection = False
        Me.lvYearlist.Name = "lvYearlist"
        Me.lvYearlist.Size = New System.Drawing.Size(1876, 2000)
        Me.lvYearlist.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvYearlist.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Name = "ColumnHeader30"
        Me.ColumnHeader30.Text = "Year"
        Me.ColumnHeader30.Width = 100
        '
        'TabControlPanel18
        '
        Me.TabControlPanel18.Controls.Add(Me.containerDBListsFav)
        Me.TabControlPanel18.Name = "TabControlPanel18"
        Me.TabControlPanel18.Size = New System.Drawing.Size(2000, 2000)
        '
        'containerDBListsFav
        '
        Me.containerDBListsFav.Dock = System.Windows.Forms.DockStyle.Fill
        Me.containerDBListsFav.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.containerDBListsFav.Name = "containerDBListsFav"
        Me.containerDBListsFav.Size = New System.Drawing.Size(2000, 2000)
        Me.containerDBListsFav.SplitterDistance = 120
        '
        'containerDBListsFav.Panel1
        '
        Me.containerDBListsFav.Panel1.Controls.Add(Me.picPFavorites)
        '
        'containerDBListsFav.Panel2
        '
        Me.containerDBListsFav.Panel2.Controls.Add(Me.lvFavoriteslist)
        '
        'picPFavorites
        '
        Me.picPFavorites.Dock = System.Windows.Forms.DockStyle.Fill
        Me.picPFavorites.Name = "picPFavorites"
        Me.picPFavorites.Size = New System.Drawing.Size(120, 2000)
        Me.picPFavorites.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        '
        'lvFavoriteslist
        '
        Me.lvFavoriteslist.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader31})
        Me.lvFavoriteslist.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvFavoriteslist.FullRowSelect = True
        Me.lvFavoriteslist.HideSelection = False
        Me.lvFavoriteslist.Name = "lvFavoriteslist"
        Me.lvFavoriteslist.Size = New System.Drawing.Size(1876, 2000)
        Me.lvFavoriteslist.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Name = "ColumnHeader31"
        Me.ColumnHeader31.Text = "Rating"
        Me.ColumnHeader31.Width = 100
        '
        'TabControlPanel19
        '
        Me.TabControlPanel19.Controls.Add(Me.PanelEx13)
        Me.TabControlPanel19.Name = "TabControlPanel19"
        Me.TabControlPanel19.Size = New System.Drawing.Size(2000, 2000)
        '
        'PanelEx13
        '
        Me.PanelEx13.Controls.Add(Me.txtDB_Search)
        Me.PanelEx13.Controls.Add(Me.lblDB_Search)
        Me.PanelEx13.Controls.Add(Me.btnDB_Search)
        Me.PanelEx13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelEx13.Name = "PanelEx13"
        Me.PanelEx13.Size = New System.Drawing.Size(2000, 2000)
        '
        'txtDB_Search
        '
        Me.txtDB_Search.Location = New System.Drawing.Point(108, 20)
        Me.txtDB_Search.Name = "txtDB_Search"
        Me.txtDB_Search.Size = New System.Drawing.Size(200, 20)
        '
        'lblDB_Search
        '
        Me.lblDB_Search.Location = New System.Drawing.Point(4, 23)
        Me.lblDB_Search.Name = "lblDB_Search"
        Me.lblDB_Search.Size = New System.Drawing.Size(100, 20)
        Me.lblDB_Search.Text = "Search"
        '
        'btnDB_Search
        '
        Me.btnDB_Search.Location = New System.Drawing.Point(312, 19)
        Me.btnDB_Search.Name = "btnDB_Search"
        Me.btnDB_Search.Text = "Search"
        '
        'TabControlPanel20
        '
        Me.TabControlPanel20.Controls.Add(Me.mixerPanel)
        Me.TabControlPanel20.Name = "TabControlPanel20"
        Me.TabControlPanel20.Size = New System.Drawing.Size(2000, 2000)
        '
        'mixerPanel
        '
        Me.mixerPanel.Controls.Add(Me.EQ1)
        Me.mixerPanel.Controls.Add(Me.EQ2)
        Me.mixerPanel.Controls.Add(Me.EQ3)
        Me.mixerPanel.Controls.Add(Me.EQ4)
        Me.mixerPanel.Controls.Add(Me.EQ5)
        Me.mixerPanel.Controls.Add(Me.EQ6)
        Me.mixerPanel.Controls.Add(Me.EQ7)
        Me.mixerPanel.Controls.Add(Me.EQ8)
        Me.mixerPanel.Controls.Add(Me.EQ9)
        Me.mixerPanel.Controls.Add(Me.EQ10)
        Me.mixerPanel.Controls.Add(Me.cmbPresets)
        Me.mixerPanel.Controls.Add(Me.Label39)
        Me.mixerPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mixerPanel.Name = "mixerPanel"
        Me.mixerPanel.Size = New System.Drawing.Size(2000, 2000)
        '
        'EQ1
        '
        Me.EQ1.Location = New System.Drawing.Point(4, 50)
        Me.EQ1.Maximum = 30
        Me.EQ1.Name = "EQ1"
        Me.EQ1.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.EQ1.Size = New System.Drawing.Size(45, 150)
        Me.EQ1.Tag = "31"
        Me.EQ1.Value = 15
        '
        'EQ2
        '
        Me.EQ2.Location = New System.Drawing.Point(54, 50)
        Me.EQ2.Maximum = 30
        Me.EQ2.Name = "EQ2"
        Me.EQ2.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.EQ2.Size = New System.Drawing.Size(45, 150)
        Me.EQ2.Tag = "62"
        Me.EQ2.Value = 15
        '
        'EQ3
        '
        Me.EQ3.Location = New System.Drawing.Point(104, 50)
        Me.EQ3.Maximum = 30
        Me.EQ3.Name = "EQ3"
        Me.EQ3.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.EQ3.Size = New System.Drawing.Size(45, 150)
        Me.EQ3.Tag = "125"
        Me.EQ3.Value = 15
        '
        'EQ4
        '
        Me.EQ4.Location = New System.Drawing.Point(154, 50)
        Me.EQ4.Maximum = 30
        Me.EQ4.Name = "EQ4"
        Me.EQ4.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.EQ4.Size = New System.Drawing.Size(45, 150)
        Me.EQ4.Tag = "250"
        Me.EQ4.Value = 15
        '
        'EQ5
        '
        Me.EQ5.Location = New System.Drawing.Point(204, 50)
        Me.EQ5.Maximum = 30
        Me.EQ5.Name = "EQ5"
        Me.EQ5.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.EQ5.Size = New System.Drawing.Size(45, 150)
        Me.EQ5.Tag = "500"
        Me.EQ5.Value = 15
        '
        'EQ6
        '
        Me.EQ6.Location = New System.Drawing.Point(254, 50)
        Me.EQ6.Maximum = 30
        Me.EQ6.Name = "EQ6"
        Me.EQ6.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.EQ6.Size = New System.Drawing.Size(45, 150)
        Me.EQ6.Tag = "1000"
        Me.EQ6.Value = 15
        '
        'EQ7
        '
        Me.EQ7.Location = New System.Drawing.Point(304, 50)
        Me.EQ7.Maximum = 30
        Me.EQ7.Name = "EQ7"
        Me.EQ7.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.EQ7.Size = New System.Drawing.Size(45, 150)
        Me.EQ7.Tag = "2000"
        Me.EQ7.Value = 15
        '
        'EQ8
        '
        Me.EQ8.Location = New System.Drawing.Point(354, 50)
        Me.EQ8.Maximum = 30
        Me.EQ8.Name = "EQ8"
        Me.EQ8.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.EQ8.Size = New System.Drawing.Size(45, 150)
        Me.EQ8.Tag = "4000"
        Me.EQ8.Value = 15
        '
        'EQ9
        '
        Me.EQ9.Location = New System.Drawing.Point(404, 50)
        Me.EQ9.Maximum = 30
        Me.EQ9.Name = "EQ9"
        Me.EQ9.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.EQ9.Size = New System.Drawing.Size(45, 150)
        Me.EQ9.Tag = "8000"
        Me.EQ9.Value = 15
        '
        'EQ10
        '
        Me.EQ10.Location = New System.Drawing.Point(454, 50)
        Me.EQ10.Maximum = 30
        Me.EQ10.Name = "EQ10"
        Me.EQ10.Orientation = System.Windows.Forms.Orientation.Vertical
        Me.EQ10.Size = New System.Drawing.Size(45, 150)
        Me.EQ10.Tag = "16000"
        Me.EQ10.Value = 15
        '
        'cmbPresets
        '
        Me.cmbPresets.Items.AddRange(New Object() {"Standard", "Full Bass", "Pop", "Rock", "Laptop / Headphone", "Dance", "Party", "Techno"})
        Me.cmbPresets.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.My.MySettings.Default, "EQPreset", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.cmbPresets.Location = New System.Drawing.Point(108, 20)
        Me.cmbPresets.Name = "cmbPresets"
        Me.cmbPresets.Size = New System.Drawing.Size(200, 21)
        '
        'Label39
        '
        Me.Label39.Location = New System.Drawing.Point(4, 23)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(100, 20)
        Me.Label39.Text = "Presets"
        '
        'tab_Albumlist
        '
        Me.tab_Albumlist.AttachedControl = Me.TabControlPanel14
        Me.tab_Albumlist.Name = "tab_Albumlist"
        Me.tab_Albumlist.Text = "Albums"
        '
        'tab_Artistlist
        '
        Me.tab_Artistlist.AttachedControl = Me.TabControlPanel15
        Me.tab_Artistlist.Name = "tab_Artistlist"
        Me.tab_Artistlist.Text = "Artists"
        '
        'tab_Genrelist
        '
        Me.tab_Genrelist.AttachedControl = Me.TabControlPanel16
        Me.tab_Genrelist.Name = "tab_Genrelist"
        Me.tab_Genrelist.Text = "Genres"
        '
        'tab_Yearlist
        '
        Me.tab_Yearlist.AttachedControl = Me.TabControlPanel17
        Me.tab_Yearlist.Name = "tab_Yearlist"
        Me.tab_Yearlist.Text = "Years"
        '
        'tab_Favlist
        '
        Me.tab_Favlist.AttachedControl = Me.TabControlPanel18
        Me.tab_Favlist.Name = "tab_Favlist"
        Me.tab_Favlist.Text = "Rating"
        '
        'tab_Search
        '
        Me.tab_Search.AttachedControl = Me.TabControlPanel19
        Me.tab_Search.Name = "tab_Search"
        Me.tab_Search.Text = "Search"
        '
        'tab_SoundControl
        '
        Me.tab_SoundControl.AttachedControl = Me.TabControlPanel20
        Me.tab_SoundControl.Name = "tab_SoundControl"
        Me.tab_SoundControl.Text = "Equalizer"
        '
        'PanelDockContainer6
        '
        Me.PanelDockContainer6.Controls.Add(Me.WWW)
        Me.PanelDockContainer6.Name = "PanelDockContainer6"
        Me.PanelDockContainer6.Size = New System.Drawing.Size(2000, 2000)
        '
        'WWW
        '
        Me.WWW.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WWW.Name = "WWW"
        Me.WWW.Size = New System.Drawing.Size(2000, 2000)
        '
        'PanelDockContainer3
        '
        Me.PanelDockContainer3.Controls.Add(Me.lEventView)
        Me.PanelDockContainer3.Name = "PanelDockContainer3"
        Me.PanelDockContainer3.Size = New System.Drawing.Size(2000, 2000)
        '
        'lEventView
        '
        Me.lEventView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader7})
        Me.lEventView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lEventView.FullRowSelect = True
        Me.lEventView.HideSelection = False
        Me.lEventView.Name = "lEventView"
        Me.lEventView.Size = New System.Drawing.Size(2000, 2000)
        Me.lEventView.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Name = "ColumnHeader7"
        Me.ColumnHeader7.Text = "Event"
        Me.ColumnHeader7.Width = 1995
        '
        'DockContainerItem1
        '
        Me.DockContainerItem1.Control = Me.SplitContainer1
        Me.DockContainerItem1.Name = "DockContainerItem1"
        Me.DockContainerItem1.Tag = "TranscoderWindow"
        Me.DockContainerItem1.Text = "Transcoder"
        '
        'DockContainerItem2
        '
        Me.DockContainerItem2.Control = Me.PanelDockContainer2
        Me.DockContainerItem2.Name = "DockContainerItem2"
        Me.DockContainerItem2.Tag = "NetPlayerWindow"
        Me.DockContainerItem2.Text = "Net Player"
        '
        'DockContainerItem6
        '
        Me.DockContainerItem6.Control = Me.PanelDockContainer5
        Me.DockContainerItem6.Name = "DockContainerItem6"
        Me.DockContainerItem6.Tag = "PlayerWindow"
        Me.DockContainerItem6.Text = "Player"
        '
        'WebView
        '
        Me.WebView.Control = Me.PanelDockContainer6
        Me.WebView.Name = "WebView"
        Me.WebView.Tag = "WebView"
        Me.WebView.Text = "Web"
        '
        'LogView
        '
        Me.LogView.Control = Me.PanelDockContainer3
        Me.LogView.Name = "LogView"
        Me.LogView.Tag = "LogView"
        Me.LogView.Text = "Log"
        '
        'RibbonControl1
        '
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel1)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel2)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel4)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel5)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel6)
        Me.RibbonControl1.Controls.Add(Me.RibbonPanel3)
        Me.RibbonControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RibbonControl1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Office2007StartButton1, Me.Transcoder, Me.NetPlayer, Me.Player, Me.Web, Me.Log, Me.Settings, Me.ButtonItem1})
        Me.RibbonControl1.Name = "RibbonControl1"
        Me.RibbonControl1.Size = New System.Drawing.Size(2000, 130)
        '
        'RibbonPanel1
        '
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar4)
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar2)
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar6)
        Me.RibbonPanel1.Controls.Add(Me.RibbonBar1)
        Me.RibbonPanel1.Name = "RibbonPanel1"
        Me.RibbonPanel1.Size = New System.Drawing.Size(2000, 2000)
        '
        'RibbonBar4
        '
        Me.RibbonBar4.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar4.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me._tbbInfo, Me._tbbExit})
        Me.RibbonBar4.Location = New System.Drawing.Point(657, 0)
        Me.RibbonBar4.Name = "RibbonBar4"
        Me.RibbonBar4.Size = New System.Drawing.Size(66, 2000)
        Me.RibbonBar4.Text = "Program"
        '
        '_tbbInfo
        '
        Me._tbbInfo.Name = "_tbbInfo"
        Me._tbbInfo.Text = "Info"
        '
        '_tbbExit
        '
        Me._tbbExit.Name = "_tbbExit"
        Me._tbbExit.Text = "Exit"
        '
        'RibbonBar2
        '
        Me.RibbonBar2.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar2.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me._tbbPlay, Me._tbbPause, Me._tbbStop, Me._tbbPrev, Me._tbbNext})
        Me.RibbonBar2.Location = New System.Drawing.Point(509, 0)
        Me.RibbonBar2.Name = "RibbonBar2"
        Me.RibbonBar2.Size = New System.Drawing.Size(148, 2000)
        Me.RibbonBar2.Text = "Player"
        '
        '_tbbPlay
        '
        Me._tbbPlay.Name = "_tbbPlay"
        Me._tbbPlay.Text = "Play"
        '
        '_tbbPause
        '
        Me._tbbPause.Name = "_tbbPause"
        Me._tbbPause.Text = "Pause"
        '
        '_tbbStop
        '
        Me._tbbStop.Name = "_tbbStop"
        Me._tbbStop.Text = "Stop"
        '
        '_tbbPrev
        '
        Me._tbbPrev.Name = "_tbbPrev"
        Me._tbbPrev.Text = "Previous"
        '
        '_tbbNext
        '
        Me._tbbNext.Name = "_tbbNext"
        Me._tbbNext.Text = "Next"
        '
        'RibbonBar6
        '
        Me.RibbonBar6.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar6.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me._tbbSelectAll, Me._tbbSelectNone, Me._tbbRefresh, Me._tbbChangeFolder, Me._tbbChangeFormat})
        Me.RibbonBar6.Location = New System.Drawing.Point(264, 0)
        Me.RibbonBar6.Name = "RibbonBar6"
        Me.RibbonBar6.Size = New System.Drawing.Size(245, 2000)
        Me.RibbonBar6.Text = "List"
        '
        '_tbbSelectAll
        '
        Me._tbbSelectAll.Name = "_tbbSelectAll"
        Me._tbbSelectAll.Text = "Select All"
        '
        '_tbbSelectNone
        '
        Me._tbbSelectNone.Name = "_tbbSelectNone"
        Me._tbbSelectNone.Text = "Select None"
        '
        '_tbbRefresh
        '
        Me._tbbRefresh.Name = "_tbbRefresh"
        Me._tbbRefresh.Text = "Refresh"
        '
        '_tbbChangeFolder
        '
        Me._tbbChangeFolder.Name = "_tbbChangeFolder"
        Me._tbbChangeFolder.Text = "Change Folder"
        '
        '_tbbChangeFormat
        '
        Me._tbbChangeFormat.Name = "_tbbChangeFormat"
        Me._tbbChangeFormat.Text = "Change Format"
        '
        'RibbonBar1
        '
        Me.RibbonBar1.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me._tbbAddFile, Me._tbbAddDirectory, Me._tbbAddPlaylist, Me._tbbRemove, Me._tbbEncode, Me._tbbEncodeStop})
        Me.RibbonBar1.Name = "RibbonBar1"
        Me.RibbonBar1.Size = New System.Drawing.Size(264, 2000)
        Me.RibbonBar1.Text = "Files"
        '
        '_tbbAddFile
        '
        Me._tbbAddFile.Name = "_tbbAddFile"
        Me._tbbAddFile.Text = "Add File"
        '
        '_tbbAddDirectory
        '
        Me._tbbAddDirectory.Name = "_tbbAddDirectory"
        Me._tbbAddDirectory.Text = "Add Directory"
        '
        '_tbbAddPlaylist
        '
        Me._tbbAddPlaylist.Name = "_tbbAddPlaylist"
        Me._tbbAddPlaylist.Text = "Add Playlist"
        '
        '_tbbRemove
        '
        Me._tbbRemove.Name = "_tbbRemove"
        Me._tbbRemove.Text = "Remove"
        '
        '_tbbEncode
        '
        Me._tbbEncode.Name = "_tbbEncode"
        Me._tbbEncode.Text = "Encode"
        '
        '_tbbEncodeStop
        '
        Me._tbbEncodeStop.Name = "_tbbEncodeStop"
        Me._tbbEncodeStop.Text = "Encode Stop"
        '
        'RibbonPanel2
        '
        Me.RibbonPanel2.Controls.Add(Me.RibbonBar7)
        Me.RibbonPanel2.Controls.Add(Me.RibbonBar8)
        Me.RibbonPanel2.Name = "RibbonPanel2"
        Me.RibbonPanel2.Size = New System.Drawing.Size(2000, 2000)
        '
        'RibbonBar7
        '
        Me.RibbonBar7.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar7.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnRadioLoadList, Me.btnRadioSave, Me.btnRadioAdd, Me.btnRadioLoadFromFile, Me.btnRadioEdit, Me.btnRadioDelete, Me.btnRadioImport, Me.btnRadioUpdate, Me.btnRadioAddBookmark, Me.btnRadioDelBookmark, Me.btnRadioBlacklist})
        Me.RibbonBar7.Location = New System.Drawing.Point(101, 0)
        Me.RibbonBar7.Name = "RibbonBar7"
        Me.RibbonBar7.Size = New System.Drawing.Size(416, 2000)
        Me.RibbonBar7.Text = "Station list"
        '
        'btnRadioLoadList
        '
        Me.btnRadioLoadList.Name = "btnRadioLoadList"
        Me.btnRadioLoadList.Text = "Load List"
        '
        'btnRadioSave
        '
        Me.btnRadioSave.Name = "btnRadioSave"
        Me.btnRadioSave.Text = "Save"
        '
        'btnRadioAdd
        '
        Me.btnRadioAdd.Name = "btnRadioAdd"
        Me.btnRadioAdd.Text = "Add"
        '
        'btnRadioLoadFromFile
        '
        Me.btnRadioLoadFromFile.Name = "btnRadioLoadFromFile"
        Me.btnRadioLoadFromFile.Text = "Load From File"
        '
        'btnRadioEdit
        '
        Me.btnRadioEdit.Name = "btnRadioEdit"
        Me.btnRadioEdit.Text = "Edit"
        '
        'btnRadioDelete
        '
        Me.btnRadioDelete.Name = "btnRadioDelete"
        Me.btnRadioDelete.Text = "Delete"
        '
        'btnRadioImport
        '
        Me.btnRadioImport.Name = "btnRadioImport"
        Me.btnRadioImport.Text = "Import"
        '
        'btnRadioUpdate
        '
        Me.btnRadioUpdate.Name = "btnRadioUpdate"
        Me.btnRadioUpdate.Text = "Update"
        '
        'btnRadioAddBookmark
        '
        Me.btnRadioAddBookmark.Name = "btnRadioAddBookmark"
        Me.btnRadioAddBookmark.Text = "Add Bookmark"
        '
        'btnRadioDelBookmark
        '
        Me.btnRadioDelBookmark.Name = "btnRadioDelBookmark"
        Me.btnRadioDelBookmark.Text = "Delete Bookmark"
        '
        'btnRadioBlacklist
        '
        Me.btnRadioBlacklist.Name = "btnRadioBlacklist"
        Me.btnRadioBlacklist.Text = "Blacklist"
        '
        'RibbonBar8
        '
        Me.RibbonBar8.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar8.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnRadioPlay, Me.btnRadioStop, Me.btnRadioRecord})
        Me.RibbonBar8.Name = "RibbonBar8"
        Me.RibbonBar8.Size = New System.Drawing.Size(101, 2000)
        Me.RibbonBar8.Text = "Radio"
        '
        'btnRadioPlay
        '
        Me.btnRadioPlay.Name = "btnRadioPlay"
        Me.btnRadioPlay.Text = "Play"
        '
        'btnRadioStop
        '
        Me.btnRadioStop.Name = "btnRadioStop"
        Me.btnRadioStop.Text = "Stop"
        '
        'btnRadioRecord
        '
        Me.btnRadioRecord.Name = "btnRadioRecord"
        Me.btnRadioRecord.Text = "Record"
        '
        'RibbonPanel4
        '
        Me.RibbonPanel4.Controls.Add(Me.RibbonBar10)
        Me.RibbonPanel4.Controls.Add(Me.Bar_Volume)
        Me.RibbonPanel4.Controls.Add(Me.RibbonBar11)
        Me.RibbonPanel4.Controls.Add(Me.RibbonBar9)
        Me.RibbonPanel4.Name = "RibbonPanel4"
        Me.RibbonPanel4.Size = New System.Drawing.Size(2000, 2000)
        '
        'RibbonBar10
        '
        Me.RibbonBar10.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar10.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDBPlayer_DBCreate, Me.btnDBPlayer_OpenDatabase, Me.btnDBPlayer_AddDatabase, Me.btnDBPlayer_AddFileToDatabase, Me.btnDBPlayer_AddDirToDatabase, Me.btnDBPlayer_AddPlaylistToDatabase, Me.btnDBPlayer_Edit, Me.btnDBPlayer_Refresh, Me.btnDBPlayer_Remove, Me.btnDBPlayer_ExportImport, Me.btnDBPlayer_Info})
        Me.RibbonBar10.Location = New System.Drawing.Point(462, 0)
        Me.RibbonBar10.Name = "RibbonBar10"
        Me.RibbonBar10.Size = New System.Drawing.Size(548, 2000)
        Me.RibbonBar10.Text = "Database"
        '
        'btnDBPlayer_DBCreate
        '
        Me.btnDBPlayer_DBCreate.Name = "btnDBPlayer_DBCreate"
        Me.btnDBPlayer_DBCreate.Text = "Create Database"
        '
        'btnDBPlayer_OpenDatabase
        '
        Me.btnDBPlayer_OpenDatabase.Name = "btnDBPlayer_OpenDatabase"
        Me.btnDBPlayer_OpenDatabase.Text = "Open Database"
        '
        'btnDBPlayer_AddDatabase
        '
        Me.btnDBPlayer_AddDatabase.Name = "btnDBPlayer_AddDatabase"
        Me.btnDBPlayer_AddDatabase.Text = "Add Database"
        '
        'btnDBPlayer_AddFileToDatabase
        '
        Me.btnDBPlayer_AddFileToDatabase.Name = "btnDBPlayer_AddFileToDatabase"
        Me.btnDBPlayer_AddFileToDatabase.Text = "Add File To Database"
        '
        'btnDBPlayer_AddDirToDatabase
        '
        Me.btnDBPlayer_AddDirToDatabase.Name = "btnDBPlayer_AddDirToDatabase"
        Me.btnDBPlayer_AddDirToDatabase.Text = "Add Folder To Database"
        '
        'btnDBPlayer_AddPlaylistToDatabase
        '
        Me.btnDBPlayer_AddPlaylistToDatabase.Name = "btnDBPlayer_AddPlaylistToDatabase"
        Me.btnDBPlayer_AddPlaylistToDatabase.Text = "Add Playlist To Database"
        '
        'btnDBPlayer_Edit
        '
        Me.btnDBPlayer_Edit.Name = "btnDBPlayer_Edit"
        Me.btnDBPlayer_Edit.Text = "Edit"
        '
        'btnDBPlayer_Refresh
        '
        Me.btnDBPlayer_Refresh.Name = "btnDBPlayer_Refresh"
        Me.btnDBPlayer_Refresh.Text = "Refresh"
        '
        'btnDBPlayer_Remove
        '
        Me.btnDBPlayer_Remove.Name = "btnDBPlayer_Remove"
        Me.btnDBPlayer_Remove.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDBPlayer_DeleteRecord, Me.btnDBPlayer_DeleteDatabase})
        Me.btnDBPlayer_Remove.Text = "Remove"
        '
        'btnDBPlayer_DeleteRecord
        '
        Me.btnDBPlayer_DeleteRecord.Name = "btnDBPlayer_DeleteRecord"
        Me.btnDBPlayer_DeleteRecord.Text = "Delete Record"
        '
        'btnDBPlayer_DeleteDatabase
        '
        Me.btnDBPlayer_DeleteDatabase.Name = "btnDBPlayer_DeleteDatabase"
        Me.btnDBPlayer_DeleteDatabase.Text = "Delete Database"
        '
        'btnDBPlayer_ExportImport
        '
        Me.btnDBPlayer_ExportImport.Name = "btnDBPlayer_ExportImport"
        Me.btnDBPlayer_ExportImport.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDBPlayer_Export, Me.btnDBPlayer_Import})
        Me.btnDBPlayer_ExportImport.Text = "Export / Import"
        '
        'btnDBPlayer_Export
        '
        Me.btnDBPlayer_Export.Name = "btnDBPlayer_Export"
        Me.btnDBPlayer_Export.Text = "Export"
        '
        'btnDBPlayer_Import
        '
        Me.btnDBPlayer_Import.Name = "btnDBPlayer_Import"
        Me.btnDBPlayer_Import.Text = "Import"
        '
        'btnDBPlayer_Info
        '
        Me.btnDBPlayer_Info.Name = "btnDBPlayer_Info"
        Me.btnDBPlayer_Info.Text = "Info"
        '
        'Bar_Volume
        '
        Me.Bar_Volume.Dock = System.Windows.Forms.DockStyle.Left
        Me.Bar_Volume.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDBPlayer_VolumeMinus, Me.btnDBPlayer_VolumePlus})
        Me.Bar_Volume.Location = New System.Drawing.Point(345, 0)
        Me.Bar_Volume.Name = "Bar_Volume"
        Me.Bar_Volume.Size = New System.Drawing.Size(117, 2000)
        Me.Bar_Volume.Text = "Volume"
        '
        'btnDBPlayer_VolumeMinus
        '
        Me.btnDBPlayer_VolumeMinus.Name = "btnDBPlayer_VolumeMinus"
        Me.btnDBPlayer_VolumeMinus.Text = "Volume Minus"
        '
        'btnDBPlayer_VolumePlus
        '
        Me.btnDBPlayer_VolumePlus.Name = "btnDBPlayer_VolumePlus"
        Me.btnDBPlayer_VolumePlus.Text = "Volume Plus"
        '
        'RibbonBar11
        '
        Me.RibbonBar11.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar11.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDBPlayer_Standard, Me.btnDBPlayer_Loop, Me.btnDBPlayer_Random})
        Me.RibbonBar11.Location = New System.Drawing.Point(226, 0)
        Me.RibbonBar11.Name = "RibbonBar11"
        Me.RibbonBar11.Size = New System.Drawing.Size(119, 2000)
        Me.RibbonBar11.Text = "Play mode"
        '
        'btnDBPlayer_Standard
        '
        Me.btnDBPlayer_Standard.Name = "btnDBPlayer_Standard"
        Me.btnDBPlayer_Standard.Text = "Standard"
        '
        'btnDBPlayer_Loop
        '
        Me.btnDBPlayer_Loop.Name = "btnDBPlayer_Loop"
        Me.btnDBPlayer_Loop.Text = "Loop"
        '
        'btnDBPlayer_Random
        '
        Me.btnDBPlayer_Random.Name = "btnDBPlayer_Random"
        Me.btnDBPlayer_Random.Text = "Random"
        '
        'RibbonBar9
        '
        Me.RibbonBar9.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar9.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDBPlayer_Play, Me.btnDBPlayer_Pause, Me.btnDBPlayer_Stop, Me.btnDBPlayer_FR, Me.btnDBPlayer_FF, Me.btnDBPlayer_StepBack, Me.btnDBPlayer_StepForward})
        Me.RibbonBar9.Name = "RibbonBar9"
        Me.RibbonBar9.Size = New System.Drawing.Size(226, 2000)
        Me.RibbonBar9.Text = "Player"
        '
        'btnDBPlayer_Play
        '
        Me.btnDBPlayer_Play.Name = "btnDBPlayer_Play"
        Me.btnDBPlayer_Play.Text = "Play"
        '
        'btnDBPlayer_Pause
        '
        Me.btnDBPlayer_Pause.Name = "btnDBPlayer_Pause"
        Me.btnDBPlayer_Pause.Text = "Pause"
        '
        'btnDBPlayer_Stop
        '
        Me.btnDBPlayer_Stop.Name = "btnDBPlayer_Stop"
        Me.btnDBPlayer_Stop.Text = "Stop"
        '
        'btnDBPlayer_FR
        '
        Me.btnDBPlayer_FR.Name = "btnDBPlayer_FR"
        Me.btnDBPlayer_FR.Text = "Rewind"
        '
        'btnDBPlayer_FF
        '
        Me.btnDBPlayer_FF.Name = "btnDBPlayer_FF"
        Me.btnDBPlayer_FF.Text = "Fast Forward"
        '
        'btnDBPlayer_StepBack
        '
        Me.btnDBPlayer_StepBack.Name = "btnDBPlayer_StepBack"
        Me.btnDBPlayer_StepBack.Text = "Step Back"
        '
        'btnDBPlayer_StepForward
        '
        Me.btnDBPlayer_StepForward.Name = "btnDBPlayer_StepForward"
        Me.btnDBPlayer_StepForward.Text = "Step Forward"
        '
        'RibbonPanel5
        '
        Me.RibbonPanel5.Controls.Add(Me.RibbonBar13)
        Me.RibbonPanel5.Controls.Add(Me.RibbonBar12)
        Me.RibbonPanel5.Controls.Add(Me.RibbonBar14)
        Me.RibbonPanel5.Name = "RibbonPanel5"
        Me.RibbonPanel5.Size = New System.Drawing.Size(2000, 2000)
        '
        'RibbonBar13
        '
        Me.RibbonBar13.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar13.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnWeb_Audio1, Me.btnWeb_Audio2, Me.btnWeb_Audio3, Me.btnWeb_Audio4, Me.btnWeb_Audio5, Me.btnWeb_Audio6, Me.btnWeb_Audio7, Me.btnWeb_Audio8, Me.btnWeb_Audio9, Me.btnWeb_Audio10, Me.btnAudioLink11})
        Me.RibbonBar13.Location = New System.Drawing.Point(317, 0)
        Me.RibbonBar13.Name = "RibbonBar13"
        Me.RibbonBar13.Size = New System.Drawing.Size(391, 2000)
        Me.RibbonBar13.Text = "Audio"
        '
        'btnWeb_Audio1
        '
        Me.btnWeb_Audio1.Name = "btnWeb_Audio1"
        Me.btnWeb_Audio1.Text = "Audio 1"
        '
        'btnWeb_Audio2
        '
        Me.btnWeb_Audio2.Name = "btnWeb_Audio2"
        Me.btnWeb_Audio2.Text = "Audio 2"
        '
        'btnWeb_Audio3
        '
        Me.btnWeb_Audio3.Name = "btnWeb_Audio3"
        Me.btnWeb_Audio3.Text = "Audio 3"
        '
        'btnWeb_Audio4
        '
        Me.btnWeb_Audio4.Name = "btnWeb_Audio4"
        Me.btnWeb_Audio4.Text = "Audio 4"
        '
        'btnWeb_Audio5
        '
        Me.btnWeb_Audio5.Name = "btnWeb_Audio5"
        Me.btnWeb_Audio5.Text = "Audio 5"
        '
        'btnWeb_Audio6
        '
        Me.btnWeb_Audio6.Name = "btnWeb_Audio6"
        Me.btnWeb_Audio6.Text = "Audio 6"
        '
        'btnWeb_Audio7
        '
        Me.btnWeb_Audio7.Name = "btnWeb_Audio7"
        Me.btnWeb_Audio7.Text = "Audio 7"
        '
        'btnWeb_Audio8
        '
        Me.btnWeb_Audio8.Name = "btnWeb_Audio8"
        Me.btnWeb_Audio8.Text = "Audio 8"
        '
        'btnWeb_Audio9
        '
        Me.btnWeb_Audio9.Name = "btnWeb_Audio9"
        Me.btnWeb_Audio9.Text = "Audio 9"
        '
        'btnWeb_Audio10
        '
        Me.btnWeb_Audio10.Name = "btnWeb_Audio10"
        Me.btnWeb_Audio10.Text = "Audio 10"
        '
        'btnAudioLink11
        '
        Me.btnAudioLink11.Name = "btnAudioLink11"
        Me.btnAudioLink11.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_MP3, Me.btn_MP2, Me.btn_MPC, Me.btn_FLAC, Me.btn_APE, Me.btn_WV, Me.btn_TTA, Me.btn_WMA, Me.btn_MP4ALS, Me.btn_LPAC, Me.btn_Tak})
        Me.btnAudioLink11.Text = "Codecs"
        '
        'btn_MP3
        '
        Me.btn_MP3.Name = "btn_MP3"
        Me.btn_MP3.Text = "MP3"
        '
        'btn_MP2
        '
        Me.btn_MP2.Name = "btn_MP2"
        Me.btn_MP2.Text = "MP2"
        '
        'btn_MPC
        '
        Me.btn_MPC.Name = "btn_MPC"
        Me.btn_MPC.Text = "MPC"
        '
        'btn_FLAC
        '
        Me.btn_FLAC.Name = "btn_FLAC"
        Me.btn_FLAC.Text = "FLAC"
        '
        'btn_APE
        '
        Me.btn_APE.Name = "btn_APE"
        Me.btn_APE.Text = "APE"
        '
        'btn_WV
        '
        Me.btn_WV.Name = "btn_WV"
        Me.btn_WV.Text = "WV"
        '
        'btn_TTA
        '
        Me.btn_TTA.Name = "btn_TTA"
        Me.btn_TTA.Text = "TTA"
        '
        'btn_WMA
        '
        Me.btn_WMA.Name = "btn_WMA"
        Me.btn_WMA.Text = "WMA"
        '
        'btn_MP4ALS
        '
        Me.btn_MP4ALS.Name = "btn_MP4ALS"
        Me.btn_MP4ALS.Text = "MP4ALS"
        '
        'btn_LPAC
        '
        Me.btn_LPAC.Name = "btn_LPAC"
        Me.btn_LPAC.Text = "LPAC"
        '
        'btn_Tak
        '
        Me.btn_Tak.Name = "btn_Tak"
        Me.btn_Tak.Text = "TAK"
        '
        'RibbonBar12
        '
        Me.RibbonBar12.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar12.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnWeb_Home, Me.btnWeb_Forum, Me.btnWeb_Downloads, Me.btnWeb_Donation})
        Me.RibbonBar12.Location = New System.Drawing.Point(157, 0)
        Me.RibbonBar12.Name = "RibbonBar12"
        Me.RibbonBar12.Size = New System.Drawing.Size(160, 2000)
        Me.RibbonBar12.Text = "Web"
        '
        'btnWeb_Home
        '
        Me.btnWeb_Home.Name = "btnWeb_Home"
        Me.btnWeb_Home.Text = "Home"
        '
        'btnWeb_Forum
        '
        Me.btnWeb_Forum.Name = "btnWeb_Forum"
        Me.btnWeb_Forum.Text = "Forum"
        '
        'btnWeb_Downloads
        '
        Me.btnWeb_Downloads.Name = "btnWeb_Downloads"
        Me.btnWeb_Downloads.Text = "Downloads"
        '
        'btnWeb_Donation
        '
        Me.btnWeb_Donation.Name = "btnWeb_Donation"
        Me.btnWeb_Donation.Text = "Donation"
        '
        'RibbonBar14
        '
        Me.RibbonBar14.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar14.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnWeb_WebHome, Me.btnWeb_Back, Me.btnWeb_Forward, Me.btnWeb_Refresh})
        Me.RibbonBar14.Name = "RibbonBar14"
        Me.RibbonBar14.Size = New System.Drawing.Size(157, 2000)
        Me.RibbonBar14.Text = "Browser"
        '
        'btnWeb_WebHome
        '
        Me.btnWeb_WebHome.Name = "btnWeb_WebHome"
        Me.btnWeb_WebHome.Text = "Home Page"
        '
        'btnWeb_Back
        '
        Me.btnWeb_Back.Name = "btnWeb_Back"
        Me.btnWeb_Back.Text = "Back"
        '
        'btnWeb_Forward
        '
        Me.btnWeb_Forward.Name = "btnWeb_Forward"
        Me.btnWeb_Forward.Text = "Forward"
        '
        'btnWeb_Refresh
        '
        Me.btnWeb_Refresh.Name = "btnWeb_Refresh"
        Me.btnWeb_Refresh.Text = "Refresh"
        '
        'RibbonPanel6
        '
        Me.RibbonPanel6.Controls.Add(Me.RibbonBar16)
        Me.RibbonPanel6.Name = "RibbonPanel6"
        Me.RibbonPanel6.Size = New System.Drawing.Size(2000, 2000)
        '
        'RibbonBar16
        '
        Me.RibbonBar16.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar16.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnLog_Delete, Me.btnLog_Save, Me.btnLog_Print, Me.btnLog_Copy})
        Me.RibbonBar16.Name = "RibbonBar16"
        Me.RibbonBar16.Size = New System.Drawing.Size(129, 2000)
        Me.RibbonBar16.Text = "Log"
        '
        'btnLog_Delete
        '
        Me.btnLog_Delete.Name = "btnLog_Delete"
        Me.btnLog_Delete.Text = "Delete"
        '
        'btnLog_Save
        '
        Me.btnLog_Save.Name = "btnLog_Save"
        Me.btnLog_Save.Text = "Save"
        '
        'btnLog_Print
        '
        Me.btnLog_Print.Name = "btnLog_Print"
        Me.btnLog_Print.Text = "Print"
        '
        'btnLog_Copy
        '
        Me.btnLog_Copy.Name = "btnLog_Copy"
        Me.btnLog_Copy.Text = "Copy"
        '
        'RibbonPanel3
        '
        Me.RibbonPanel3.Controls.Add(Me.RibbonBar15)
        Me.RibbonPanel3.Controls.Add(Me.RibbonBar5)
        Me.RibbonPanel3.Controls.Add(Me.RibbonBar3)
        Me.RibbonPanel3.Name = "RibbonPanel3"
        Me.RibbonPanel3.Size = New System.Drawing.Size(2000, 2000)
        '
        'RibbonBar15
        '
        Me.RibbonBar15.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar15.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.cmbAudioDevice})
        Me.RibbonBar15.Location = New System.Drawing.Point(325, 0)
        Me.RibbonBar15.Name = "RibbonBar15"
        Me.RibbonBar15.Size = New System.Drawing.Size(140, 2000)
        Me.RibbonBar15.Text = "Audio device"
        '
        'cmbAudioDevice
        '
        Me.cmbAudioDevice.Name = "cmbAudioDevice"
        '
        'RibbonBar5
        '
        Me.RibbonBar5.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar5.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me._tbbHelp, Me._tbbWeb, Me._tbbAutoUpdate})
        Me.RibbonBar5.Location = New System.Drawing.Point(209, 0)
        Me.RibbonBar5.Name = "RibbonBar5"
        Me.RibbonBar5.Size = New System.Drawing.Size(116, 2000)
        Me.RibbonBar5.Text = "Help"
        '
        '_tbbHelp
        '
        Me._tbbHelp.Name = "_tbbHelp"
        Me._tbbHelp.Text = "Help"
        '
        '_tbbWeb
        '
        Me._tbbWeb.Name = "_tbbWeb"
        Me._tbbWeb.Text = "Web"
        '
        '_tbbAutoUpdate
        '
        Me._tbbAutoUpdate.Name = "_tbbAutoUpdate"
        Me._tbbAutoUpdate.Text = "Auto Update"
        '
        'RibbonBar3
        '
        Me.RibbonBar3.Dock = System.Windows.Forms.DockStyle.Left
        Me.RibbonBar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me._tbbEncoderSettings, Me._tbbSetting, Me._tbbLanguage, Me._tbbLanguageEditor})
        Me.RibbonBar3.Name = "RibbonBar3"
        Me.RibbonBar3.Size = New System.Drawing.Size(209, 2000)
        Me.RibbonBar3.Text = "Settings"
        '
        '_tbbEncoderSettings
        '
        Me._tbbEncoderSettings.Name = "_tbbEncoderSettings"
        Me._tbbEncoderSettings.Text = "Encoder Settings"
        '
        '_tbbSetting
        '
        Me._tbbSetting.Name = "_tbbSetting"
        Me._tbbSetting.Text = "Settings"
        '
        '_tbbLanguage
        '
        Me._tbbLanguage.Name = "_tbbLanguage"
        Me._tbbLanguage.Text = "Language"
        '
        '_tbbLanguageEditor
        '
        Me._tbbLanguageEditor.Name = "_tbbLanguageEditor"
        Me._tbbLanguageEditor.Text = "Language Editor"
        '
        'Office2007StartButton1
        '
        Me.Office2007StartButton1.Name = "Office2007StartButton1"
        Me.Office2007StartButton1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1})
        Me.Office2007StartButton1.Text = "Menu"
        '
        'ItemContainer1
        '
        Me.ItemContainer1.Name = "ItemContainer1"
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer2, Me.ItemContainer5})
        '
        'ItemContainer2
        '
        Me.ItemContainer2.Name = "ItemContainer2"
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer3, Me.ItemContainer4})
        '
        'ItemContainer3
        '
        Me.ItemContainer3.Name = "ItemContainer3"
        Me.ItemContainer3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem2, Me.ButtonItem3, Me.ButtonItem4, Me.ButtonItem5, Me.ButtonItem6, Me.ButtonItem7})
        '
        'ButtonItem2
        '
        Me.ButtonItem2.Name = "ButtonItem2"
        Me.ButtonItem2.Text = "New Document"
        '
        'ButtonItem3
        '
        Me.ButtonItem3.Name = "ButtonItem3"
        Me.ButtonItem3.Text = "Open..."
        '
        'ButtonItem4
        '
        Me.ButtonItem4.Name = "ButtonItem4"
        Me.ButtonItem4.Text = "Close"
        '
        'ButtonItem5
        '
        Me.ButtonItem5.Name = "ButtonItem5"
        Me.ButtonItem5.Text = "Save..."
        '
        'ButtonItem6
        '
        Me.ButtonItem6.Name = "ButtonItem6"
        Me.ButtonItem6.Text = "Share..."
        '
        'ButtonItem7
        '
        Me.ButtonItem7.Name = "ButtonItem7"
        Me.ButtonItem7.Text = "Print..."
        '
        'ItemContainer4
        '
        Me.ItemContainer4.Name = "ItemContainer4"
        Me.ItemContainer4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.labelItem8})
        '
        'labelItem8
        '
        Me.labelItem8.Name = "labelItem8"
        Me.labelItem8.Text = "Recent Documents"
        '
        'ItemContainer5
        '
        Me.ItemContainer5.Name = "ItemContainer5"
        Me.ItemContainer5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnStyle_Options, Me.btnStyle_Exit})
        '
        'btnStyle_Options
        '
        Me.btnStyle_Options.Name = "btnStyle_Options"
        Me.btnStyle_Options.Text = "Options"
        '
        'btnStyle_Exit
        '
        Me.btnStyle_Exit.Name = "btnStyle_Exit"
        Me.btnStyle_Exit.Text = "Exit"
        '
        'Transcoder
        '
        Me.Transcoder.Name = "Transcoder"
        Me.Transcoder.Panel = Me.RibbonPanel1
        Me.Transcoder.Text = "Transcoder"
        '
        'NetPlayer
        '
        Me.NetPlayer.Name = "NetPlayer"
        Me.NetPlayer.Panel = Me.RibbonPanel2
        Me.NetPlayer.Text = "Net Player"
        '
        'Player
        '
        Me.Player.Name = "Player"
        Me.Player.Panel = Me.RibbonPanel4
        Me.Player.Text = "Player"
        '
        'Web
        '
        Me.Web.Name = "Web"
        Me.Web.Panel = Me.RibbonPanel5
        Me.Web.Text = "Web"
        '
        'Log
        '
        Me.Log.Name = "Log"
        Me.Log.Panel = Me.RibbonPanel6
        Me.Log.Text = "Log"
        '
        'Settings
        '
        Me.Settings.Name = "Settings"
        Me.Settings.Panel = Me.RibbonPanel3
        Me.Settings.Text = "Settings"
        '
        'ButtonItem1
        '
        Me.ButtonItem1.Name = "ButtonItem1"
        Me.ButtonItem1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnStyle_Blue, Me.btnStyle_Silver, Me.btnStyle_Black, Me.btnStyleCustom, Me.btnStyle_Settings})
        Me.ButtonItem1.Text = "Style"
        '
        'btnStyle_Blue
        '
        Me.btnStyle_Blue.Name = "btnStyle_Blue"
        Me.btnStyle_Blue.Text = "Blue"
        '
        'btnStyle_Silver
        '
        Me.btnStyle_Silver.Name = "btnStyle_Silver"
        Me.btnStyle_Silver.Text = "Silver"
        '
        'btnStyle_Black
        '
        Me.btnStyle_Black.Name = "btnStyle_Black"
        Me.btnStyle_Black.Text = "Black"
        '
        'btnStyleCustom
        '
        Me.btnStyleCustom.Name = "btnStyleCustom"
        Me.btnStyleCustom.Text = "Custom"
        '
        'btnStyle_Settings
        '
        Me.btnStyle_Settings.Name = "btnStyle_Settings"
        Me.btnStyle_Settings.Text = "Settings"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InfoStrip, Me.StatusLine, Me.pgFile, Me.pgAll, Me.lblCPULoad})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 742)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1100, 18)
        '
        'InfoStrip
        '
        Me.InfoStrip.Name = "InfoStrip"
        Me.InfoStrip.Spring = True
        '
        'StatusLine
        '
        Me.StatusLine.Name = "StatusLine"
        '
        'pgFile
        '
        Me.pgFile.Name = "pgFile"
        '
        'pgAll
        '
        Me.pgAll.Name = "pgAll"
        '
        'lblCPULoad
        '
        Me.lblCPULoad.Name = "lblCPULoad"
        '
        'hlpForm
        '
        '
        'imgTabs
        '
        '
        'SaveFileDialog1
        '
        '
        'imgRating
        '
        Me.imgRating.ImageStream = CType(resources.GetObject("imgRating.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgRating.TransparentColor = System.Drawing.Color.Transparent
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Name = "ColumnHeader6"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Name = "ColumnHeader8"
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Name = "ColumnHeader10"
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Name = "ColumnHeader17"
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Name = "ColumnHeader18"
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Name = "ColumnHeader19"
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Name = "ColumnHeader20"
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Name = "ColumnHeader21"
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Name = "ColumnHeader22"
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Name = "ColumnHeader23"
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Name = "ColumnHeader24"
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Name = "ColumnHeader25"
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Name = "ColumnHeader26"
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Name = "ColumnHeader27"
        '
        'Timer2
        '
        '
        'selectFolder
        '
        '
        'imgRadio
        '
        Me.imgRadio.ImageStream = CType(resources.GetObject("imgRadio.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgRadio.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgPlayer
        '
        Me.imgPlayer.ImageStream = CType(resources.GetObject("imgPlayer.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgPlayer.TransparentColor = System.Drawing.Color.Transparent
        '
        'OpenFiles
        '
        '
        'Timer1
        '
        Me.Timer1.Interval = 250
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'ImageList2
        '
        '
        'mnuPlayer
        '
        Me.mnuPlayer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPlayer_Rate1, Me.mnuPlayer_Rate2, Me.mnuPlayer_Rate3, Me.mnuPlayer_sep1, Me.mnuPlayer_Play, Me.mnuPlay_Stop, Me.mnuPlay_Prev, Me.mnPlayer_Next, Me.mnuPlayer_Sep2, Me.mnuPlayer_Remove, Me.ToolStripMenuItem4, Me.BadMoodToolStripMenuItem, Me.LowMoodToolStripMenuItem, Me.PleasantMoodToolStripMenuItem, Me.SubduedMoodToolStripMenuItem, Me.MerryMoodToolStripMenuItem})
        Me.mnuPlayer.Name = "mnuPlayer"
        Me.mnuPlayer.Size = New System.Drawing.Size(197, 311)
        '
        'mnuPlayer_Rate1
        '
        Me.mnuPlayer_Rate1.Name = "mnuPlayer_Rate1"
        Me.mnuPlayer_Rate1.Text = "Rating 1"
        '
        'mnuPlayer_Rate2
        '
        Me.mnuPlayer_Rate2.Name = "mnuPlayer_Rate2"
        Me.mnuPlayer_Rate2.Text = "Rating 2"
        '
        'mnuPlayer_Rate3
        '
        Me.mnuPlayer_Rate3.Name = "mnuPlayer_Rate3"
        Me.mnuPlayer_Rate3.Text = "Rating 3"
        '
        'mnuPlayer_sep1
        '
        Me.mnuPlayer_sep1.Name = "mnuPlayer_sep1"
        '
        'mnuPlayer_Play
        '
        Me.mnuPlayer_Play.Name = "mnuPlayer_Play"
        Me.mnuPlayer_Play.Text = "Play"
        '
        'mnuPlay_Stop
        '
        Me.mnuPlay_Stop.Name = "mnuPlay_Stop"
        Me.mnuPlay_Stop.Text = "Stop"
        '
        'mnuPlay_Prev
        '
        Me.mnuPlay_Prev.Name = "mnuPlay_Prev"
        Me.mnuPlay_Prev.Text = "Previous"
        '
        'mnPlayer_Next
        '
        Me.mnPlayer_Next.Name = "mnPlayer_Next"
        Me.mnPlayer_Next.Text = "Next"
        '
        'mnuPlayer_Sep2
        '
        Me.mnuPlayer_Sep2.Name = "mnuPlayer_Sep2"
        '
        'mnuPlayer_Remove
        '
        Me.mnuPlayer_Remove.Name = "mnuPlayer_Remove"
        Me.mnuPlayer_Remove.Text = "Remove"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        '
        'BadMoodToolStripMenuItem
        '
        Me.BadMoodToolStripMenuItem.Name = "BadMoodToolStripMenuItem"
        Me.BadMoodToolStripMenuItem.Text = "Bad Mood"
        '
        'LowMoodToolStripMenuItem
        '
        Me.LowMoodToolStripMenuItem.Name = "LowMoodToolStripMenuItem"
        Me.LowMoodToolStripMenuItem.Text = "Low Mood"
        '
        'PleasantMoodToolStripMenuItem
        '
        Me.PleasantMoodToolStripMenuItem.Name = "PleasantMoodToolStripMenuItem"
        Me.PleasantMoodToolStripMenuItem.Text = "Pleasant Mood"
        '
        'SubduedMoodToolStripMenuItem
        '
        Me.SubduedMoodToolStripMenuItem.Name = "SubduedMoodToolStripMenuItem"
        Me.SubduedMoodToolStripMenuItem.Text = "Subdued Mood"
        '
        'MerryMoodToolStripMenuItem
        '
        Me.MerryMoodToolStripMenuItem.Name = "MerryMoodToolStripMenuItem"
        Me.MerryMoodToolStripMenuItem.Text = "Merry Mood"
        '
        'mnuList
        '
        Me.mnuList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._mnuContext_EncoderStop, Me.ToolStripMenuItem8, Me._mnuContext_Remove, Me.ToolStripMenuItem9, Me._mnuContext_SelectAll, Me._mnuContext_SelectNone, Me.ToolStripMenuItem10, Me._mnuContext_ChangeFormat, Me._mnuContext_ChangeDir, Me._mnuContext_FileInfo})
        Me.mnuList.Name = "mnuList"
        Me.mnuList.Size = New System.Drawing.Size(201, 179)
        '
        '_mnuContext_EncoderStop
        '
        Me._mnuContext_EncoderStop.Name = "_mnuContext_EncoderStop"
        Me._mnuContext_EncoderStop.Text = "Stop Encoding"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        '
        '_mnuContext_Remove
        '
        Me._mnuContext_Remove.Name = "_mnuContext_Remove"
        Me._mnuContext_Remove.Text = "Remove"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        '
        '_mnuContext_SelectAll
        '
        Me._mnuContext_SelectAll.Name = "_mnuContext_SelectAll"
        Me._mnuContext_SelectAll.Text = "Select All"
        '
        '_mnuContext_SelectNone
        '
        Me._mnuContext_SelectNone.Name = "_mnuContext_SelectNone"
        Me._mnuContext_SelectNone.Text = "Select None"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        '
        '_mnuContext_ChangeFormat
        '
        Me._mnuContext_ChangeFormat.Name = "_mnuContext_ChangeFormat"
        Me._mnuContext_ChangeFormat.Text = "Change Format"
        '
        '_mnuContext_ChangeDir
        '
        Me._mnuContext_ChangeDir.Name = "_mnuContext_ChangeDir"
        Me._mnuContext_ChangeDir.Text = "Change Folder"
        '
        '_mnuContext_FileInfo
        '
        Me._mnuContext_FileInfo.Name = "_mnuContext_FileInfo"
        Me._mnuContext_FileInfo.Text = "File Info"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        '
        'ChangeDestinationPathToolStripMenuItem1
        '
        Me.ChangeDestinationPathToolStripMenuItem1.Name = "ChangeDestinationPathToolStripMenuItem1"
        Me.ChangeDestinationPathToolStripMenuItem1.Text = "Change Destination Path"
        '
        'ChangeDestinationFormatToolStripMenuItem1
        '
        Me.ChangeDestinationFormatToolStripMenuItem1.Name = "ChangeDestinationFormatToolStripMenuItem1"
        Me.ChangeDestinationFormatToolStripMenuItem1.Text = "Change Destination Format"
        '
        'contextMenuPicture
        '
        Me.contextMenuPicture.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.contextPicSavePicture, Me.contextPictureRemovePicture, Me.contextPicturePrint})
        Me.contextMenuPicture.Name = "contextMenuPicture"
        Me.contextMenuPicture.Size = New System.Drawing.Size(230, 70)
        '
        'contextPicSavePicture
        '
        Me.contextPicSavePicture.Name = "contextPicSavePicture"
        Me.contextPicSavePicture.Text = "Save picture to tag"
        '
        'contextPictureRemovePicture
        '
        Me.contextPictureRemovePicture.Name = "contextPictureRemovePicture"
        Me.contextPictureRemovePicture.Text = "Remove picture"
        '
        'contextPicturePrint
        '
        Me.contextPicturePrint.Name = "contextPicturePrint"
        Me.contextPicturePrint.Text = "Print picture"
        '
        'tbbRunAutoUpdate
        '
        Me.tbbRunAutoUpdate.Name = "tbbRunAutoUpdate"
        Me.tbbRunAutoUpdate.Text = "Run Auto Update"
        '
        'SupportToolStripMenuItem
        '
        Me.SupportToolStripMenuItem.Name = "SupportToolStripMenuItem"
        Me.SupportToolStripMenuItem.Text = "Support"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Name = "ToolStripButton1"
        '
        '_btnFileInfo_FileInfo
        '
        Me._btnFileInfo_FileInfo.Name = "_btnFileInfo_FileInfo"
        Me._btnFileInfo_FileInfo.Text = "File Info"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Name = "ToolStripButton3"
        '
        'DockContainerItem3
        '
        Me.DockContainerItem3.Name = "DockContainerItem3"
        '
        'DockContainerItem4
        '
        Me.DockContainerItem4.Name = "DockContainerItem4"
        '
        'TabControlPanel2
        '
        Me.TabControlPanel2.Name = "TabControlPanel2"
        Me.TabControlPanel2.Size = New System.Drawing.Size(2000, 2000)
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Size = New System.Drawing.Size(2000, 2000)
        Me.SplitContainer4.SplitterDistance = 666
        '
        'SplitContainer4.Panel1
        '
        '
        'SplitContainer4.Panel2
        '
        '
        'PanelEx2
        '
        Me.PanelEx2.Name = "PanelEx2"
        Me.PanelEx2.Size = New System.Drawing.Size(2000, 2000)
        '
        'SplitContainer6
        '
        Me.SplitContainer6.Name = "SplitContainer6"
        Me.SplitContainer6.Size = New System.Drawing.Size(2000, 2000)
        Me.SplitContainer6.SplitterDistance = 666
        '
        'SplitContainer6.Panel1
        '
        '
        'SplitContainer6.Panel2
        '
        '
        'QatCustomizeItem1
        '
        Me.QatCustomizeItem1.Name = "QatCustomizeItem1"
        '
        'freeDB
        '
        Me.freeDB.Name = "freeDB"
        '
        'TabControlPanel6
        '
        Me.TabControlPanel6.Name = "TabControlPanel6"
        Me.TabControlPanel6.Size = New System.Drawing.Size(2000, 2000)
        '
        'SplitContainer7
        '
        Me.SplitContainer7.Name = "SplitContainer7"
        Me.SplitContainer7.Size = New System.Drawing.Size(2000, 2000)
        Me.SplitContainer7.SplitterDistance = 666
        '
        'SplitContainer7.Panel1
        '
        '
        'SplitContainer7.Panel2
        '
        '
        'PanelEx6
        '
        Me.PanelEx6.Name = "PanelEx6"
        Me.PanelEx6.Size = New System.Drawing.Size(2000, 2000)
        '
        'Label10
        '
        Me.Label10.Name = "Label10"
        '
        'Label12
        '
        Me.Label12.Name = "Label12"
        '
        'Label14
        '
        Me.Label14.Name = "Label14"
        '
        'Label15
        '
        Me.Label15.Name = "Label15"
        '
        'ComboBox1
        '
        Me.ComboBox1.Name = "ComboBox1"
        '
        'Label16
        '
        Me.Label16.Name = "Label16"
        '
        'SplitContainer8
        '
        Me.SplitContainer8.Name = "SplitContainer8"
        Me.SplitContainer8.Size = New System.Drawing.Size(2000, 2000)
        Me.SplitContainer8.SplitterDistance = 666
        '
        'SplitContainer8.Panel1
        '
        '
        'SplitContainer8.Panel2
        '
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Name = "ToolStrip2"
        '
        'DockSite7
        '
        Me.DockSite7.Name = "DockSite7"
        Me.DockSite7.Size = New System.Drawing.Size(2000, 2000)
        '
        'SplitContainer13
        '
        Me.SplitContainer13.Name = "SplitContainer13"
        Me.SplitContainer13.Size = New System.Drawing.Size(2000, 2000)
        Me.SplitContainer13.SplitterDistance = 666
        '
        'SplitContainer13.Panel1
        '
        '
        'SplitContainer13.Panel2
        '
        '
        'PanelEx
        '
        Me.PanelEx.Name = "PanelEx"
        Me.PanelEx.Size = New System.Drawing.Size(2000, 2000)
        '
        'Au
        '
        Me.Au.Name = "Au"
        '
        'SplitContainer16
        '
        Me.SplitContainer16.Name = "SplitContainer16"
        Me.SplitContainer16.Size = New System.Drawing.Size(2000, 2000)
        Me.SplitContainer16.SplitterDistance = 666
        '
        'SplitContainer16.Panel1
        '
        '
        'SplitContainer16.Panel2
        '
        '
        'SplitContainer17
        '
        Me.SplitContainer17.Name = "SplitContainer17"
        Me.SplitContainer17.Size = New System.Drawing.Size(2000, 2000)
        Me.SplitContainer17.SplitterDistance = 666
        '
        'SplitContainer17.Panel1
        '
        '
        'SplitContainer17.Panel2
        '
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(2000, 2000)
        '
        'ButtonItem22
        '
        Me.ButtonItem22.Name = "ButtonItem22"
        '
        'ButtonItem23
        '
        Me.ButtonItem23.Name = "ButtonItem23"
        '
        'ButtonItem24
        '
        Me.ButtonItem24.Name = "ButtonItem24"
        '
        'ButtonItem25
        '
        Me.ButtonItem25.Name = "ButtonItem25"
        '
        'ContextMenuBar1
        '
        Me.ContextMenuBar1.Name = "ContextMenuBar1"
        Me.ContextMenuBar1.Size = New System.Drawing.Size(2000, 2000)
        '
        'contextPlayPrev
        '
        Me.contextPlayPrev.Name = "contextPlayPrev"
        Me.contextPlayPrev.Text = "Previous"
        '
        'contextPlayNext
        '
        Me.contextPlayNext.Name = "contextPlayNext"
        Me.contextPlayNext.Text = "Next"
        '
        'contextPlayPlay
        '
        Me.contextPlayPlay.Name = "contextPlayPlay"
        Me.contextPlayPlay.Text = "Play"
        '
        'contextPlayStop
        '
        Me.contextPlayStop.Name = "contextPlayStop"
        Me.contextPlayStop.Text = "Stop"
        '
        'contextSep1
        '
        Me.contextSep1.Name = "contextSep1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(2000, 2000)
        '
        'CheckBox1
        '
        Me.CheckBox1.Name = "CheckBox1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "File"
        '
        'AddFileToolStripMenuItem
        '
        Me.AddFileToolStripMenuItem.Name = "AddFileToolStripMenuItem"
        Me.AddFileToolStripMenuItem.Text = "Add File"
        '
        'AddDirectoryToolStripMenuItem
        '
        Me.AddDirectoryToolStripMenuItem.Name = "AddDirectoryToolStripMenuItem"
        Me.AddDirectoryToolStripMenuItem.Text = "Add Directory"
        '
        'AddPlaylistToolStripMenuItem
        '
        Me.AddPlaylistToolStripMenuItem.Name = "AddPlaylistToolStripMenuItem"
        Me.AddPlaylistToolStripMenuItem.Text = "Add Playlist"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        '
        'RemoveSelectedToolStripMenuItem
        '
        Me.RemoveSelectedToolStripMenuItem.Name = "RemoveSelectedToolStripMenuItem"
        Me.RemoveSelectedToolStripMenuItem.Text = "Remove Selected"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'HelpToolStripMenuItem1
        '
        Me.HelpToolStripMenuItem1.Name = "HelpToolStripMenuItem1"
        Me.HelpToolStripMenuItem1.Text = "Help Topics"
        '
        'WebToolStripMenuItem
        '
        Me.WebToolStripMenuItem.Name = "WebToolStripMenuItem"
        Me.WebToolStripMenuItem.Text = "Web"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'btnAddFile
        '
        Me.btnAddFile.Name = "btnAddFile"
        Me.btnAddFile.Text = "Add File"
        '
        'btnOpenDir
        '
        Me.btnOpenDir.Name = "btnOpenDir"
        Me.btnOpenDir.Text = "Open Folder"
        '
        'btnOpenPlaylist
        '
        Me.btnOpenPlaylist.Name = "btnOpenPlaylist"
        Me.btnOpenPlaylist.Text = "Open Playlist"
        '
        'btnRemoveFiles
        '
        Me.btnRemoveFiles.Name = "btnRemoveFiles"
        Me.btnRemoveFiles.Text = "Remove Files"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'btnAbout
        '
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Text = "About"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'btnExit
        '
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Text = "Exit"
        '
        'btnProps
        '
        Me.btnProps.Name = "btnProps"
        Me.btnProps.Text = "Properties"
        '
        'mnuTask
        '
        Me.mnuTask.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.contextWindowShow, Me.contextSep1, Me.contextPlayPlay, Me.contextPlayStop, Me.contextPlayPrev, Me.contextPlayNext, Me.contextSep2, Me.contextWindowExit})
        Me.mnuTask.Name = "mnuTask"
        Me.mnuTask.Size = New System.Drawing.Size(190, 150)
        '
        'contextWindowShow
        '
        Me.contextWindowShow.Name = "contextWindowShow"
        Me.contextWindowShow.Text = "Show"
        '
        'contextSep2
        '
        Me.contextSep2.Name = "contextSep2"
        '
        'contextWindowExit
        '
        Me.contextWindowExit.Name = "contextWindowExit"
        Me.contextWindowExit.Text = "Exit"
        '
        'btnStart
        '
        Me.btnStart.Name = "btnStart"
        Me.btnStart.Text = "Start"
        '
        'btnStop
        '
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Text = "Stop"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        '
        'btnPlay
        '
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Text = "Play"
        '
        'btnPause
        '
        Me.btnPause.Name = "btnPause"
        Me.btnPause.Text = "Pause"
        '
        'btnPlayStop
        '
        Me.btnPlayStop.Name = "btnPlayStop"
        Me.btnPlayStop.Text = "Stop"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'MarkAllToolStripMenuItem
        '
        Me.MarkAllToolStripMenuItem.Name = "MarkAllToolStripMenuItem"
        Me.MarkAllToolStripMenuItem.Text = "Mark All"
        '
        'SelectNoneToolStripMenuItem
        '
        Me.SelectNoneToolStripMenuItem.Name = "SelectNoneToolStripMenuItem"
        Me.SelectNoneToolStripMenuItem.Text = "Select None"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Text = "Search"
        '
        'btnPlayPrev
        '
        Me.btnPlayPrev.Name = "btnPlayPrev"
        Me.btnPlayPrev.Text = "Previous"
        '
        'btnPlayNext
        '
        Me.btnPlayNext.Name = "btnPlayNext"
        Me.btnPlayNext.Text = "Next"
        '
        'btnFileInfo_Info
        '
        Me.btnFileInfo_Info.Name = "btnFileInfo_Info"
        Me.btnFileInfo_Info.Text = "Info"
        '
        'btnFileInfo_Tag
        '
        Me.btnFileInfo_Tag.Name = "btnFileInfo_Tag"
        Me.btnFileInfo_Tag.Text = "Tag"
        '
        'btnFileInfo_Picture
        '
        Me.btnFileInfo_Picture.Name = "btnFileInfo_Picture"
        Me.btnFileInfo_Picture.Text = "Picture"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        '
        'RefreshToolStripMenuItem
        '
        Me.RefreshToolStripMenuItem.Name = "RefreshToolStripMenuItem"
        Me.RefreshToolStripMenuItem.Text = "Refresh"
        '
        'ExtraToolStripMenuItem
        '
        Me.ExtraToolStripMenuItem.Name = "ExtraToolStripMenuItem"
        Me.ExtraToolStripMenuItem.Text = "Extra"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        '
        'niInstance
        '
        Me.niInstance.ContextMenuStrip = Me.mnuTask
        Me.niInstance.Icon = Me.Icon
        Me.niInstance.Text = "LANDEZO"
        Me.niInstance.Visible = True
        '
        'Main
        '
        Me.ClientSize = New System.Drawing.Size(1100, 760)
        Me.Controls.Add(Me.DockSite8)
        Me.Controls.Add(Me.RibbonControl1)
        Me.Controls.Add(Me.StatusStrip)
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LANDEZO"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
End Namespace
