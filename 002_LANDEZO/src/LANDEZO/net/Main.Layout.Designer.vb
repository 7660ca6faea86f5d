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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        ' Every Friend WithEvents field of the pieces gets its object. Setting it through its property
        ' joins its Handles clauses; items, menu entries and columns take a caption made from their name.
        For Each f As System.Reflection.FieldInfo In GetType(Main).GetFields(System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
            Dim a As System.Runtime.CompilerServices.AccessedThroughPropertyAttribute = Attribute.GetCustomAttribute(f, GetType(System.Runtime.CompilerServices.AccessedThroughPropertyAttribute))
            If a Is Nothing Then Continue For
            Dim o As Object = Activator.CreateInstance(f.FieldType)
            If TypeOf o Is Control OrElse TypeOf o Is ToolStripItem OrElse TypeOf o Is ColumnHeader OrElse TypeOf o Is DevComponents.DotNetBar.BaseItem Then o.Name = a.PropertyName
            If Not TypeOf o Is Control AndAlso f.FieldType.GetProperty("Text") IsNot Nothing Then o.Text = Caption(a.PropertyName)
            ' Containers start larger than the window, so no splitter in them is squeezed before the form's layout.
            If TypeOf o Is Panel OrElse TypeOf o Is SplitContainer OrElse TypeOf o Is GroupBox OrElse TypeOf o Is Control AndAlso f.FieldType.Namespace = "DevComponents.DotNetBar" Then o.Size = New System.Drawing.Size(2000, 2000)
            GetType(Main).GetProperty(a.PropertyName, System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic).SetValue(Me, o, Nothing)
        Next
        Me.SuspendLayout()
        '
        'RibbonControl1: one tab per window, each tab's page holds its bars
        '
        Me.RibbonControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.RibbonControl1.Height = 130
        Me.Transcoder.Text = "Transcoder"
        Me.NetPlayer.Text = "Net Player"
        Me.Player.Text = "Player"
        Me.Web.Text = "Web"
        Me.Log.Text = "Log"
        Me.Settings.Text = "Settings"
        Me.Office2007StartButton1.Text = "Menu"
        Me.ButtonItem1.Text = "Style"
        Me.RibbonControl1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.Office2007StartButton1, Me.Transcoder, Me.NetPlayer, Me.Player, Me.Web, Me.Log, Me.Settings, Me.ButtonItem1})
        Me.Office2007StartButton1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer1})
        Me.ItemContainer1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer2, Me.ItemContainer5})
        Me.ItemContainer2.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ItemContainer3, Me.ItemContainer4})
        Me.ItemContainer3.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ButtonItem2, Me.ButtonItem3, Me.ButtonItem4, Me.ButtonItem5, Me.ButtonItem6, Me.ButtonItem7})
        Me.ItemContainer4.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.labelItem8})
        Me.ItemContainer5.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnStyle_Options, Me.btnStyle_Exit})
        Me.ButtonItem1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnStyle_Blue, Me.btnStyle_Silver, Me.btnStyle_Black, Me.btnStyleCustom, Me.btnStyle_Settings})
        RibbonTab(Me.Transcoder, Me.RibbonPanel1, Me.RibbonBar1, Me.RibbonBar6, Me.RibbonBar2, Me.RibbonBar4)
        RibbonTab(Me.NetPlayer, Me.RibbonPanel2, Me.RibbonBar8, Me.RibbonBar7)
        RibbonTab(Me.Player, Me.RibbonPanel4, Me.RibbonBar9, Me.RibbonBar11, Me.Bar_Volume, Me.RibbonBar10)
        RibbonTab(Me.Web, Me.RibbonPanel5, Me.RibbonBar14, Me.RibbonBar12, Me.RibbonBar13)
        RibbonTab(Me.Log, Me.RibbonPanel6, Me.RibbonBar16)
        RibbonTab(Me.Settings, Me.RibbonPanel3, Me.RibbonBar3, Me.RibbonBar5, Me.RibbonBar15)
        RibbonBar(Me.RibbonBar1, "Files", Me._tbbAddFile, Me._tbbAddDirectory, Me._tbbAddPlaylist, Me._tbbRemove, Me._tbbEncode, Me._tbbEncodeStop)
        RibbonBar(Me.RibbonBar6, "List", Me._tbbSelectAll, Me._tbbSelectNone, Me._tbbRefresh, Me._tbbChangeFolder, Me._tbbChangeFormat)
        RibbonBar(Me.RibbonBar2, "Player", Me._tbbPlay, Me._tbbPause, Me._tbbStop, Me._tbbPrev, Me._tbbNext)
        RibbonBar(Me.RibbonBar4, "Program", Me._tbbInfo, Me._tbbExit)
        RibbonBar(Me.RibbonBar8, "Radio", Me.btnRadioPlay, Me.btnRadioStop, Me.btnRadioRecord)
        RibbonBar(Me.RibbonBar7, "Station list", Me.btnRadioLoadList, Me.btnRadioSave, Me.btnRadioAdd, Me.btnRadioLoadFromFile, Me.btnRadioEdit, Me.btnRadioDelete, Me.btnRadioImport, Me.btnRadioUpdate, Me.btnRadioAddBookmark, Me.btnRadioDelBookmark, Me.btnRadioBlacklist)
        RibbonBar(Me.RibbonBar9, "Player", Me.btnDBPlayer_Play, Me.btnDBPlayer_Pause, Me.btnDBPlayer_Stop, Me.btnDBPlayer_FR, Me.btnDBPlayer_FF, Me.btnDBPlayer_StepBack, Me.btnDBPlayer_StepForward)
        RibbonBar(Me.RibbonBar11, "Play mode", Me.btnDBPlayer_Standard, Me.btnDBPlayer_Loop, Me.btnDBPlayer_Random)
        RibbonBar(Me.Bar_Volume, "Volume", Me.btnDBPlayer_VolumeMinus, Me.btnDBPlayer_VolumePlus)
        RibbonBar(Me.RibbonBar10, "Database", Me.btnDBPlayer_DBCreate, Me.btnDBPlayer_OpenDatabase, Me.btnDBPlayer_AddDatabase, Me.btnDBPlayer_AddFileToDatabase, Me.btnDBPlayer_AddDirToDatabase, Me.btnDBPlayer_AddPlaylistToDatabase, Me.btnDBPlayer_Edit, Me.btnDBPlayer_Refresh, Me.btnDBPlayer_Remove, Me.btnDBPlayer_ExportImport, Me.btnDBPlayer_Info)
        Me.btnDBPlayer_Remove.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDBPlayer_DeleteRecord, Me.btnDBPlayer_DeleteDatabase})
        Me.btnDBPlayer_ExportImport.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnDBPlayer_Export, Me.btnDBPlayer_Import})
        RibbonBar(Me.RibbonBar14, "Browser", Me.btnWeb_WebHome, Me.btnWeb_Back, Me.btnWeb_Forward, Me.btnWeb_Refresh)
        RibbonBar(Me.RibbonBar12, "Web", Me.btnWeb_Home, Me.btnWeb_Forum, Me.btnWeb_Downloads, Me.btnWeb_Donation)
        RibbonBar(Me.RibbonBar13, "Audio", Me.btnWeb_Audio1, Me.btnWeb_Audio2, Me.btnWeb_Audio3, Me.btnWeb_Audio4, Me.btnWeb_Audio5, Me.btnWeb_Audio6, Me.btnWeb_Audio7, Me.btnWeb_Audio8, Me.btnWeb_Audio9, Me.btnWeb_Audio10, Me.btnAudioLink11)
        Me.btnAudioLink11.Text = "Codecs"
        Me.btnAudioLink11.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btn_MP3, Me.btn_MP2, Me.btn_MPC, Me.btn_FLAC, Me.btn_APE, Me.btn_WV, Me.btn_TTA, Me.btn_WMA, Me.btn_MP4ALS, Me.btn_LPAC, Me.btn_Tak})
        RibbonBar(Me.RibbonBar16, "Log", Me.btnLog_Delete, Me.btnLog_Save, Me.btnLog_Print, Me.btnLog_Copy)
        RibbonBar(Me.RibbonBar3, "Settings", Me._tbbEncoderSettings, Me._tbbSetting, Me._tbbLanguage, Me._tbbLanguageEditor)
        RibbonBar(Me.RibbonBar5, "Help", Me._tbbHelp, Me._tbbWeb, Me._tbbAutoUpdate)
        RibbonBar(Me.RibbonBar15, "Audio device", Me.cmbAudioDevice)
        '
        'Bar1: the docked windows, one tab each; the tags are the names Bar1_DockTabChange reads
        '
        Me.DockSite8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DockSite8.Controls.Add(Me.Bar1)
        Me.Bar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Bar1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.DockContainerItem1, Me.DockContainerItem2, Me.DockContainerItem6, Me.WebView, Me.LogView})
        DockTab(Me.DockContainerItem1, "Transcoder", "TranscoderWindow", Me.SplitContainer1)
        DockTab(Me.DockContainerItem2, "Net Player", "NetPlayerWindow", Me.PanelDockContainer2)
        DockTab(Me.DockContainerItem6, "Player", "PlayerWindow", Me.PanelDockContainer5)
        DockTab(Me.WebView, "Web", "WebView", Me.PanelDockContainer6)
        DockTab(Me.LogView, "Log", "LogView", Me.PanelDockContainer3)
        '
        'Transcoder window: folder tree and info panes | file list, player sliders and tag tabs
        '
        SplitIn(Me.SplitContainer1, System.Windows.Forms.Orientation.Vertical, 260, Me.SplitContainer3, Me.SplitContainer12)
        SplitIn(Me.SplitContainer3, System.Windows.Forms.Orientation.Horizontal, 250, Me.sysTree, Me.NavigationPane1)
        SplitIn(Me.SplitContainer12, System.Windows.Forms.Orientation.Horizontal, 300, Me.lView, Me.TabControl2)
        Me.SplitContainer12.Panel1.Controls.Add(Me.PanelEx4)
        Me.PanelEx4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.PanelEx4.Height = 45
        Me.PanelEx4.Controls.AddRange(New System.Windows.Forms.Control() {Me.sldrSeek, Me.sldrVolume})
        Me.sldrSeek.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sldrVolume.Dock = System.Windows.Forms.DockStyle.Right
        Me.sldrVolume.Maximum = 100
        Me.sldrVolume.Width = 150
        Me.sysTree.ImageList = Images(Me.ImageList1, 7)
        Me.sysTree.HideSelection = False
        Columns(Me.lView, "", Me.File, Me.Path, Me.Format, Me.DestFormat, Me.DestPath, Me.SizeMB, Me.LastChange, Me.Bitrate, Me.Titel, Me.Artist, Me.Album, Me.Track, Me.Year, Me.Genre)
        Me.NavigationPane1.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.fileinfo__fileinfo, Me.fileinfo__tag, Me.fileinfo__picture, Me.fileinfo_visual})
        Me.NavigationPane1.Controls.AddRange(New System.Windows.Forms.Control() {Me.NavigationPanePanel1, Me.NavigationPanePanel2, Me.NavigationPanePanel3, Me.NavigationPanePanel4})
        Me.NavigationPanePanel1.ParentItem = Me.fileinfo__fileinfo
        Me.NavigationPanePanel2.ParentItem = Me.fileinfo__tag
        Me.NavigationPanePanel3.ParentItem = Me.fileinfo__picture
        Me.NavigationPanePanel4.ParentItem = Me.fileinfo_visual
        Me.fileinfo_visual.Text = "Visual"
        Fill(Me.NavigationPanePanel1, Me.fileView)
        Fill(Me.NavigationPanePanel2, Me.tagList)
        Fill(Me.NavigationPanePanel3, Me.picTag)
        Fill(Me.NavigationPanePanel4, Me.SplitContainer15)
        Columns(Me.fileView, "", Me.vDesc, Me.vValue)
        Columns(Me.tagList, "Tag|Value", Me.ColumnHeader1, Me.ColumnHeader2)
        Me.picTag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        SplitIn(Me.SplitContainer15, System.Windows.Forms.Orientation.Horizontal, 25, Me.cmbVisuals, Me.picVisual)
        Me.cmbVisuals.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Tab(Me.TabControl2, Me.TabItem6, Me.TabControlPanel9, "Tags", Me.PanelEx1, Me.Bar3)
        Tab(Me.TabControl2, Me.TabItem7, Me.TabControlPanel10, "Picture", Me.PanelEx8, Me.Bar4)
        Tab(Me.TabControl2, Me.TabItem8, Me.TabControlPanel11, "Extended 1", Me.PanelEx9)
        Tab(Me.TabControl2, Me.TabItem9, Me.TabControlPanel12, "Extended 2", Me.PanelEx11)
        Tab(Me.TabControl2, Me.TabItem10, Me.TabControlPanel13, "Extended 3", Me.PanelEx12)
        Me.Bar3.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnTag_FileNameToTag, Me.btnTag_TagToFilename, Me.btnTag_TrackHelper, Me.btnTag_SelectAll, Me.btnTag_SelectNone, Me.btnTag_Copy, Me.btnTag_Paste, Me.btnTag_Refresh, Me.btnTag_Save, Me.btnTag_DeleteTag})
        Me.Bar4.Items.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnTag_SearchPicture, Me.btnTag_DeletePicture, Me.btnTag_AddPicture, Me.btnTag_NextPicture})
        Me.Bar3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Bar3.Height = 28
        Me.Bar4.Height = 28
        Pairs(Me.PanelEx1, Me.cmbTitle, Me.Label8, Me.cmbArtist, Me.Label2, Me.cmbAlbum, Me.Label3, Me.cmbTrack, Me.Label4, Me.cmbYear, Me.Label5, Me.cmbGenre, Me.Label6, Me.cmbComment, Me.Label7)
        Pairs(Me.PanelEx8, Me.cmbPictureType, Me.Label1, Me.lblCurrentPicture, Me.Label11, Me.lblPictureCount, Me.Label9)
        Me.PanelEx8.Controls.Add(Me.picIDTag)
        Me.picIDTag.SetBounds(108, 96, 200, 200)
        Me.picIDTag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        ' ID3v2 picture types in the order of their numbers; the code uses the index as the type.
        Dim picTypes() As String = Split("Other|File icon|Other file icon|Cover (front)|Cover (back)|Leaflet page|Media|Lead artist|Artist|Conductor|Band|Composer|Lyricist|Recording location|During recording|During performance|Video screen capture|Bright coloured fish|Illustration|Band logotype|Publisher logotype", "|")
        Dim picItems() As DevComponents.Editors.ComboItem = {Me.ComboItem1, Me.ComboItem2, Me.ComboItem3, Me.ComboItem4, Me.ComboItem5, Me.ComboItem6, Me.ComboItem7, Me.ComboItem8, Me.ComboItem9, Me.ComboItem10, Me.ComboItem11, Me.ComboItem12, Me.ComboItem13, Me.ComboItem14, Me.ComboItem15, Me.ComboItem16, Me.ComboItem17, Me.ComboItem18, Me.ComboItem19, Me.ComboItem20, Me.ComboItem21}
        For i As Integer = 0 To 20
            picItems(i).Text = picTypes(i)
        Next
        Me.cmbPictureType.Items.AddRange(picItems)
        Me.cmbPictureType.SelectedIndex = 3
        Pairs(Me.PanelEx9, Me.cmbArtistURL, Me.ext1, Me.cmbAudiofileURL, Me.ext2, Me.cmbAudiosourceURL, Me.ext3, Me.cmbBeatsPerMinute, Me.ext4, Me.cmbCategory, Me.ext5, Me.cmbCommercialURL, Me.ext6, Me.cmbComposer, Me.ext7, Me.cmbConductor, Me.ext8, Me.cmbCopyright, Me.ext9, Me.cmbCopyrightURL, Me.ext10, Me.cmbDate, Me.ext11, Me.cmbEncoder, Me.ext12, Me.cmbEncoderSettings, Me.ext13, Me.cmbFileOwner, Me.ext14)
        Pairs(Me.PanelEx11, Me.cmbFileType, Me.ext15, Me.cmbISRC, Me.ext16, Me.cmbINetRadioName, Me.ext17, Me.cmbINetRadioOwner, Me.ext18, Me.cmbInitialKey, Me.ext19, Me.cmbInterpreted, Me.ext20, Me.cmbTextwriter, Me.ext21, Me.cmbLength, Me.ext22, Me.cmbMediaType, Me.ext23, Me.cmbOrchestra, Me.ext24, Me.cmbOriginalAlbum, Me.ext25, Me.cmbOrginalArtist, Me.ext26, Me.cmbOriginalFilname, Me.ext27, Me.cmbOriginalReleaseYear, Me.ext28)
        Pairs(Me.PanelEx12, Me.cmbOriginalTextWriter, Me.ext29, Me.cmbPartOfSet, Me.ext30, Me.cmbPaymentURL, Me.ext31, Me.cmbPlayCounter, Me.ext32, Me.cmbPlaylistDelay, Me.ext33, Me.cmbPublisher, Me.ext34, Me.cmbPublisherURL, Me.ext35, Me.cmbRadioStationURL, Me.ext36, Me.cmbRecordingDate, Me.ext37, Me.cmbRecordingTime, Me.ext38, Me.cmbSubtitle, Me.ext39, Me.cmbLanguage, Me.Label22)
        '
        'Net Player window: search line, filter tree | station list, filter and stream boxes, recording
        '
        Me.PanelDockContainer2.Controls.AddRange(New System.Windows.Forms.Control() {Me.SplitContainer19, Me.PanelEx14})
        Me.PanelEx14.Dock = System.Windows.Forms.DockStyle.Top
        Me.PanelEx14.Height = 46
        Pairs(Me.PanelEx14, Me.txtSearch, Me.Label38)
        SplitIn(Me.SplitContainer19, System.Windows.Forms.Orientation.Horizontal, 300, Me.SplitContainer18, Me.SplitContainer20)
        SplitIn(Me.SplitContainer18, System.Windows.Forms.Orientation.Vertical, 200, Me.tvRadio, Me.lRadioList)
        SplitIn(Me.SplitContainer20, System.Windows.Forms.Orientation.Vertical, 450, Me.GroupBox1, Me.GroupBox3)
        ' The branches cRadioList fills by their keys.
        Me.tvRadio.Nodes.Add("_vGenre", "Genre")
        Me.tvRadio.Nodes.Add("_vBitrate", "Bitrate")
        Me.tvRadio.Nodes.Add("_vType", "Type")
        Me.tvRadio.Nodes.Add("_vStatus", "Rating")
        Columns(Me.lRadioList, "|Title|URL|Genre|Bitrate|Type|Rating|Title format|Split size|Split mode|Offset|Overlap", Me.Status, Me.ColumnHeader9, Me.URL, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5)
        Me.lRadioList.SmallImageList = Images(Me.imgRadio, 3)
        Me.GroupBox1.Text = "Station"
        Me.GroupBox3.Text = "Recording"
        Pairs(Me.GroupBox1, Me.cmbRadioFilterBy, Me.Label81, Me.cmbRadioFilterValue, Me.Label82, Me.txtNetRadio_Station, Me.Label78, Me.txtNetRadio_Title, Me.Label79, Me.txtNetRadio_Info, Me.Label80)
        Me.cmbRadioFilterBy.Items.AddRange(New Object() {"Genre", "Bitrate", "Type", "Favorites"})
        Pairs(Me.GroupBox3, Me.txtRecordFile, Me.Label35, Me.TextBox1, Me.Label36, Me.TextBox2, Me.Label37)
        '
        'Player window: library tree and record details | files of the library, lists, search and equalizer
        '
        Fill(Me.PanelDockContainer5, Me.conatinerDBPlayer)
        SplitIn(Me.conatinerDBPlayer, System.Windows.Forms.Orientation.Vertical, 250, Me.SplitContainer21, Me.containerDBFilelists)
        SplitIn(Me.SplitContainer21, System.Windows.Forms.Orientation.Horizontal, 250, Me.tvPlayer, Me.PanelEx15)
        SplitIn(Me.containerDBFilelists, System.Windows.Forms.Orientation.Horizontal, 280, Me.lvDBFiles, Me.tab_Equalizer)
        Me.tvPlayer.ImageList = Images(Me.imgPlayer, 5)
        Pairs(Me.PanelEx15, Me.txtDB_Title, Me.Label29, Me.txtDB_Artist, Me.lbl_AlbumList, Me.txtDB_Album, Me.Label23, Me.txtDB_Genre, Me.Label30, Me.txtDB_Size, Me.Label34, Me.txtDB_Comment, Me.Label33, Me.txtDB_Format, Me.Label32, Me.txtDB_Time, Me.Label31)
        Columns(Me.lvDBFiles, "", Me.colRating, Me.colTitle, Me.colArist, Me.colAlbum, Me.colTrack, Me.colGenre, Me.colYear, Me.colLastPlayed, Me.colPlayCount, Me.colFile, Me.colDir, Me.colGUID)
        Me.colArist.Text = "Artist"
        Me.lvDBFiles.SmallImageList = Images(Me.imgRating, 4)
        Tab(Me.tab_Equalizer, Me.tab_Albumlist, Me.TabControlPanel14, "Albums", Me.containerDBListsAlbum)
        Tab(Me.tab_Equalizer, Me.tab_Artistlist, Me.TabControlPanel15, "Artists", Me.containerDBListsArtist)
        Tab(Me.tab_Equalizer, Me.tab_Genrelist, Me.TabControlPanel16, "Genres", Me.containerDBListsGenre)
        Tab(Me.tab_Equalizer, Me.tab_Yearlist, Me.TabControlPanel17, "Years", Me.containerDBListsYear)
        Tab(Me.tab_Equalizer, Me.tab_Favlist, Me.TabControlPanel18, "Rating", Me.containerDBListsFav)
        Tab(Me.tab_Equalizer, Me.tab_Search, Me.TabControlPanel19, "Search", Me.PanelEx13)
        Tab(Me.tab_Equalizer, Me.tab_SoundControl, Me.TabControlPanel20, "Equalizer", Me.mixerPanel)
        SplitIn(Me.containerDBListsAlbum, System.Windows.Forms.Orientation.Vertical, 120, Me.picPAlbum, Me.lvAlbumlist)
        SplitIn(Me.containerDBListsArtist, System.Windows.Forms.Orientation.Vertical, 120, Me.picPArtist, Me.lvArtistlist)
        SplitIn(Me.containerDBListsGenre, System.Windows.Forms.Orientation.Vertical, 120, Me.picPGenre, Me.lvGenrelist)
        SplitIn(Me.containerDBListsYear, System.Windows.Forms.Orientation.Vertical, 120, Me.picPYear, Me.lvYearlist)
        SplitIn(Me.containerDBListsFav, System.Windows.Forms.Orientation.Vertical, 120, Me.picPFavorites, Me.lvFavoriteslist)
        Columns(Me.lvAlbumlist, "", Me.col_Album)
        Columns(Me.lvArtistlist, "Artist", Me.ColumnHeader28)
        Columns(Me.lvGenrelist, "Genre", Me.ColumnHeader29)
        Columns(Me.lvYearlist, "Year", Me.ColumnHeader30)
        Columns(Me.lvFavoriteslist, "Rating", Me.ColumnHeader31)
        For Each pic As System.Windows.Forms.PictureBox In New System.Windows.Forms.PictureBox() {Me.picPAlbum, Me.picPArtist, Me.picPGenre, Me.picPYear, Me.picPFavorites}
            pic.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Next
        Pairs(Me.PanelEx13, Me.txtDB_Search, Me.lblDB_Search)
        Me.PanelEx13.Controls.Add(Me.btnDB_Search)
        Me.btnDB_Search.SetBounds(312, 19, 75, 23)
        Me.btnDB_Search.Text = "Search"
        ' Ten bands; SetupEQ reads each slider's Tag as its centre frequency in Hz, the presets move
        ' the sliders between 0 and 30 with 15 as no change.
        Dim freqs() As Integer = {31, 62, 125, 250, 500, 1000, 2000, 4000, 8000, 16000}
        Dim eqs() As System.Windows.Forms.TrackBar = {Me.EQ1, Me.EQ2, Me.EQ3, Me.EQ4, Me.EQ5, Me.EQ6, Me.EQ7, Me.EQ8, Me.EQ9, Me.EQ10}
        For i As Integer = 0 To 9
            eqs(i).Orientation = System.Windows.Forms.Orientation.Vertical
            eqs(i).Maximum = 30
            eqs(i).Value = 15
            eqs(i).Tag = CStr(freqs(i))
            eqs(i).SetBounds(4 + 50 * i, 50, 45, 150)
        Next
        Me.mixerPanel.Controls.AddRange(eqs)
        Pairs(Me.mixerPanel, Me.cmbPresets, Me.Label39)
        Me.cmbPresets.Items.AddRange(New Object() {"Standard", "Full Bass", "Pop", "Rock", "Laptop / Headphone", "Dance", "Party", "Techno"})
        Me.cmbPresets.DataBindings.Add(New System.Windows.Forms.Binding("Text", Global.My.MySettings.Default, "EQPreset", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Fill(Me.PanelDockContainer6, Me.WWW)
        Fill(Me.PanelDockContainer3, Me.lEventView)
        Columns(Me.lEventView, "Event", Me.ColumnHeader7)
        '
        'Menus and status line
        '
        Me.mnuList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._mnuContext_EncoderStop, Me.ToolStripMenuItem8, Me._mnuContext_Remove, Me.ToolStripMenuItem9, Me._mnuContext_SelectAll, Me._mnuContext_SelectNone, Me.ToolStripMenuItem10, Me._mnuContext_ChangeFormat, Me._mnuContext_ChangeDir, Me._mnuContext_FileInfo})
        Me.mnuPlayer.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPlayer_Rate1, Me.mnuPlayer_Rate2, Me.mnuPlayer_Rate3, Me.mnuPlayer_sep1, Me.mnuPlayer_Play, Me.mnuPlay_Stop, Me.mnuPlay_Prev, Me.mnPlayer_Next, Me.mnuPlayer_Sep2, Me.mnuPlayer_Remove, Me.ToolStripMenuItem4, Me.BadMoodToolStripMenuItem, Me.LowMoodToolStripMenuItem, Me.PleasantMoodToolStripMenuItem, Me.SubduedMoodToolStripMenuItem, Me.MerryMoodToolStripMenuItem})
        Me.mnuTask.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.contextWindowShow, Me.contextSep1, Me.contextPlayPlay, Me.contextPlayStop, Me.contextPlayPrev, Me.contextPlayNext, Me.contextSep2, Me.contextWindowExit})
        ' The tray icon: the window's icon, with the task menu (show, player, exit).
        Me.niInstance.Icon = Me.Icon : Me.niInstance.Text = "LANDEZO" : Me.niInstance.ContextMenuStrip = Me.mnuTask : Me.niInstance.Visible = True
        Me.contextMenuPicture.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.contextPicSavePicture, Me.contextPictureRemovePicture, Me.contextPicturePrint})
        Me.contextPicSavePicture.Text = "Save picture to tag" : Me.contextPictureRemovePicture.Text = "Remove picture"
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.InfoStrip, Me.StatusLine, Me.pgFile, Me.pgAll, Me.lblCPULoad})
        Me.InfoStrip.Spring = True
        Me.InfoStrip.Text = ""
        Me.StatusLine.Text = ""
        Me.lblCPULoad.Text = ""
        Me.Timer1.Interval = 250
        ' The language menu: one entry per language file, each calling _tbbLanguage_Click.
        Dim lngDir As String = System.IO.Path.Combine(My.Application.Info.DirectoryPath, "Languages")
        If System.IO.Directory.Exists(lngDir) Then
            For Each lng As String In System.IO.Directory.GetFiles(lngDir, "*.lng")
                Dim item As New DevComponents.DotNetBar.ButtonItem()
                item.Text = System.IO.Path.GetFileNameWithoutExtension(lng)
                AddHandler item.Click, AddressOf Me._tbbLanguage_Click
                Me._tbbLanguage.SubItems.Add(item)
            Next
        End If
        '
        'Main
        '
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.DockSite8, Me.RibbonControl1, Me.StatusStrip})
        Me.ClientSize = New System.Drawing.Size(1100, 760)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LANDEZO"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    ''' <summary>
    ''' The start: working folders (and tmp\ for pictures and downloads), saved settings, language,
    ''' visual plug-ins, encoder probes, the open-file filter, the folder tree, and the start folder,
    ''' station list and library when their settings ask for them.
    ''' </summary>
    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim appDir As String = My.Application.Info.DirectoryPath
        My.Settings.AURun = False ' a new run: the auto-update has not looked yet (Exit's End skips the reset at closing)
        ' initPath's MkDir fails on folders that exist, so it runs while they are missing only.
        If Not System.IO.Directory.Exists(System.IO.Path.Combine(appDir, "Grabber")) Then initPath()
        System.IO.Directory.CreateDirectory(System.IO.Path.Combine(appDir, "tmp"))
        RunSettings()
        LoadLanguage(My.Settings.Language)
        LoadVisuals()
        CheckWinAMP()
        CheckNero()
        CheckFAAC()
        CheckNeroDigital()
        Dim exts As String = ""
        For i As Integer = 0 To fSettings.formatCount
            exts &= "*." & fSettings.DeEncoder(i).Format & ";"
        Next
        strFilter = "Audio files|" & exts & "|All files|*.*"
        FillRootTree(sysTree, False)
        If My.Settings.LoadDirectoryOnStartUp Then LoadStartUpDirectory()
        If My.Settings.NetRadio_LoadOnStart Then
            Dim radio As New cRadioList
            radio.LoadRadioList()
            btnRadioSave.Enabled = True
        End If
        If My.Settings.DB_LoadAtStartup Then
            Dim db As New cDB
            db.ReloadDB()
        End If
        ' The list index is the device number BASS_Init takes: 0 is no sound, 1 the first device.
        cmbAudioDevice.Items.AddRange(New Object() {"No sound", "Default device"})
    End Sub

    ''' <summary>A caption from a field name: "_tbbAddFile" gives "Add File", "txtDB_Title" gives "Title".</summary>
    Private Shared Function Caption(ByVal name As String) As String
        name = System.Text.RegularExpressions.Regex.Replace(name, "^(_tbb|_mnuContext_|btnDBPlayer_|btnRadio|btnTag_|btnWeb_|btnLog_|btnStyle_?|btn_?|mnuPlayer_|mnuPlay_|mnPlayer_|context|fileinfo_+|txtDB_|txtNetRadio_|txt|cmbRadio|cmb|lbl_?|col_?)|ToolStripMenuItem$", "")
        Return System.Text.RegularExpressions.Regex.Replace(name, "(?<=[a-z])(?=[A-Z])", " ")
    End Function

    Private Sub RibbonTab(ByVal tab As DevComponents.DotNetBar.RibbonTabItem, ByVal page As DevComponents.DotNetBar.RibbonPanel, ByVal ParamArray bars() As DevComponents.DotNetBar.RibbonBar)
        tab.Panel = page
        Me.RibbonControl1.Controls.Add(page)
        Array.Reverse(bars)
        page.Controls.AddRange(bars)
    End Sub

    ''' <summary>A ribbon group, docked left and wide enough for three rows of its items.</summary>
    Private Sub RibbonBar(ByVal bar As DevComponents.DotNetBar.RibbonBar, ByVal text As String, ByVal ParamArray items() As DevComponents.DotNetBar.BaseItem)
        Dim w As Integer = 0
        For Each item As DevComponents.DotNetBar.BaseItem In items
            w += System.Windows.Forms.TextRenderer.MeasureText(item.Text, bar.Font).Width + 16
        Next
        bar.Text = text
        bar.Dock = System.Windows.Forms.DockStyle.Left
        bar.Width = w \ 2 + 20
        bar.Items.AddRange(items)
    End Sub

    Private Sub DockTab(ByVal item As DevComponents.DotNetBar.DockContainerItem, ByVal text As String, ByVal tag As String, ByVal page As System.Windows.Forms.Control)
        item.Text = text
        item.Tag = tag
        item.Control = page
        Me.Bar1.Controls.Add(page)
    End Sub

    Private Sub Tab(ByVal tc As DevComponents.DotNetBar.TabControl, ByVal item As DevComponents.DotNetBar.TabItem, ByVal page As DevComponents.DotNetBar.TabControlPanel, ByVal text As String, ByVal ParamArray c() As System.Windows.Forms.Control)
        item.Text = text
        item.AttachedControl = page
        tc.Controls.Add(page)
        tc.Tabs.Add(item)
        page.Controls.AddRange(c)
        c(0).Dock = System.Windows.Forms.DockStyle.Fill
    End Sub

    Private Sub SplitIn(ByVal s As System.Windows.Forms.SplitContainer, ByVal o As System.Windows.Forms.Orientation, ByVal distance As Integer, ByVal one As System.Windows.Forms.Control, ByVal two As System.Windows.Forms.Control)
        s.Dock = System.Windows.Forms.DockStyle.Fill
        s.Orientation = o
        s.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        s.SplitterDistance = distance
        Fill(s.Panel1, one)
        Fill(s.Panel2, two)
    End Sub

    Private Sub Fill(ByVal parent As System.Windows.Forms.Control, ByVal c As System.Windows.Forms.Control)
        parent.Controls.Add(c)
        c.Dock = System.Windows.Forms.DockStyle.Fill
    End Sub

    ''' <summary>Puts (control, label) pairs in rows; a label gets a caption from its control's name.</summary>
    Private Sub Pairs(ByVal box As System.Windows.Forms.Control, ByVal ParamArray c() As System.Windows.Forms.Control)
        For i As Integer = 0 To c.Length - 1 Step 2
            c(i + 1).Text = Caption(c(i).Name)
            c(i + 1).SetBounds(4, 23 + 12 * i, 100, 20)
            c(i).SetBounds(108, 20 + 12 * i, 200, 21)
            box.Controls.AddRange(New System.Windows.Forms.Control() {c(i), c(i + 1)})
        Next
    End Sub

    ''' <summary>Shows the list as details with the columns in this order; captions "a|b|..." replace the ones from the names.</summary>
    Private Sub Columns(ByVal lv As System.Windows.Forms.ListView, ByVal captions As String, ByVal ParamArray cols() As System.Windows.Forms.ColumnHeader)
        lv.View = System.Windows.Forms.View.Details
        lv.FullRowSelect = True
        lv.HideSelection = False
        lv.Columns.AddRange(cols)
        For i As Integer = 0 To cols.Length - 1
            If captions <> "" Then cols(i).Text = Split(captions, "|")(i)
            cols(i).Width = 100
        Next
    End Sub

    ''' <summary>Fills an image list with n plain squares of different colours (the code picks them by index).</summary>
    Private Function Images(ByVal il As System.Windows.Forms.ImageList, ByVal n As Integer) As System.Windows.Forms.ImageList
        For i As Integer = 0 To n - 1
            Dim b As New System.Drawing.Bitmap(16, 16)
            Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(b)
                g.FillRectangle(New System.Drawing.SolidBrush(System.Drawing.Color.FromArgb(255, 60 * i Mod 256, 200 - 30 * i, 90 + 25 * i)), 2, 2, 12, 12)
            End Using
            il.Images.Add(b)
        Next
        Return il
    End Function

End Class
End Namespace
