Namespace AddIns.landezo.net
    Partial Class main
        Inherits DevExpress.XtraBars.Ribbon.RibbonForm

        Private WithEvents skinsRibbonPageGroup As DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Private WithEvents RibbonPageGroup1 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Private WithEvents RibbonPageGroup2 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Private WithEvents RibbonPageGroup3 As DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Friend WithEvents rgbiSkins As DevExpress.XtraBars.RibbonGalleryBarItem
        Friend WithEvents _groupSkin As DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Friend WithEvents chkOpenDestFolder As DevExpress.XtraEditors.CheckEdit
        Friend WithEvents _ribLanguage As DevExpress.XtraBars.Ribbon.RibbonPage
        Friend WithEvents imgFlags As DevExpress.Utils.ImageCollection
        Public WithEvents _btnAddInConfig As DevExpress.XtraEditors.SimpleButton
        Public WithEvents _btnPreConfig As DevExpress.XtraEditors.SimpleButton
        Public WithEvents _btnPostConfig As DevExpress.XtraEditors.SimpleButton
        Public WithEvents _btnPre2Config As DevExpress.XtraEditors.SimpleButton
        Public WithEvents _btnPost2Config As DevExpress.XtraEditors.SimpleButton
        Private WithEvents statusBar As DevExpress.XtraBars.Ribbon.RibbonStatusBar
        Public WithEvents _lblStatus As DevExpress.XtraBars.BarStaticItem
        Public WithEvents _lblCPUWatch As DevExpress.XtraBars.BarStaticItem
        Friend WithEvents groupFile As DevExpress.XtraEditors.GroupControl
        Friend WithEvents groupOptions As DevExpress.XtraEditors.GroupControl
        Friend WithEvents _btnSelectOutputPath As DevExpress.XtraEditors.SimpleButton
        Public WithEvents cmb As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
        Friend WithEvents _galLanguage As DevExpress.XtraBars.RibbonGalleryBarItem
        Friend WithEvents _groupLanguage As DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Friend WithEvents _headerGroupPlayer As DevExpress.XtraBars.BarButtonGroup
        Friend WithEvents _galLayout As DevExpress.XtraBars.RibbonGalleryBarItem
        Friend WithEvents _groupLayout As DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Friend WithEvents imgLayout As DevExpress.Utils.ImageCollection
        Friend WithEvents imgLLayout As DevExpress.Utils.ImageCollection
        Friend WithEvents Tray As System.Windows.Forms.NotifyIcon
        Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
        Friend WithEvents mnuPlay As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuStop As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuBack As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuNext As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuPause As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents tabTranscoder As DevExpress.XtraTab.XtraTabPage
        Friend WithEvents SplitContainerControl2 As DevExpress.XtraEditors.SplitContainerControl
        Friend WithEvents SplitContainerControl3 As DevExpress.XtraEditors.SplitContainerControl
        Friend WithEvents _groupTags As DevExpress.XtraEditors.GroupControl
        Friend WithEvents btnSaveTag As DevExpress.XtraEditors.SimpleButton
        Friend WithEvents imgCover As DevExpress.XtraEditors.PictureEdit
        Friend WithEvents cmb_Genre As DevExpress.XtraEditors.ComboBoxEdit
        Friend WithEvents lblTagGenre As DevExpress.XtraEditors.LabelControl
        Friend WithEvents cmb_Comment As DevExpress.XtraEditors.ComboBoxEdit
        Friend WithEvents cmb_Track As DevExpress.XtraEditors.ComboBoxEdit
        Friend WithEvents cmb_Year As DevExpress.XtraEditors.ComboBoxEdit
        Friend WithEvents cmb_Album As DevExpress.XtraEditors.ComboBoxEdit
        Friend WithEvents cmb_Artist As DevExpress.XtraEditors.ComboBoxEdit
        Friend WithEvents cmb_Title As DevExpress.XtraEditors.ComboBoxEdit
        Friend WithEvents lblTagComment As DevExpress.XtraEditors.LabelControl
        Friend WithEvents lblTagTrack As DevExpress.XtraEditors.LabelControl
        Friend WithEvents lblTagYear As DevExpress.XtraEditors.LabelControl
        Friend WithEvents lblTagAlbum As DevExpress.XtraEditors.LabelControl
        Friend WithEvents lblTagArtist As DevExpress.XtraEditors.LabelControl
        Friend WithEvents lblTagTitle As DevExpress.XtraEditors.LabelControl
        Public WithEvents gridTagger As DevExpress.XtraGrid.GridControl
        Public WithEvents gridFiles As DevExpress.XtraGrid.Views.Grid.GridView
        Public WithEvents _groupFileInfo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Public WithEvents _groupTranscoder As DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Public WithEvents _groupInfo As DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Friend WithEvents _ribControl As DevExpress.XtraBars.Ribbon.RibbonPage
        Public WithEvents _groupFiles As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    End Class
End Namespace
