Namespace AddIns.landezo.net
Partial Class main
    Inherits DevExpress.XtraBars.Ribbon.RibbonForm

    Friend WithEvents oFile As System.Windows.Forms.OpenFileDialog
    Friend WithEvents imgFile As System.Windows.Forms.ImageList
    Friend WithEvents fileMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSelectNone As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents statusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents oFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents txtOutputPath As System.Windows.Forms.TextBox
    Friend WithEvents lblAddIn As System.Windows.Forms.Label
    Friend WithEvents cmbFormat As System.Windows.Forms.ComboBox
    Friend WithEvents lblOutputPath As System.Windows.Forms.Label
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cmbPost As System.Windows.Forms.ComboBox
    Friend WithEvents cmbPre As System.Windows.Forms.ComboBox
    Friend WithEvents lblPostProcessor As System.Windows.Forms.Label
    Friend WithEvents lblPreprocessor As System.Windows.Forms.Label
    Friend WithEvents cmbPost2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblPostProcessor1 As System.Windows.Forms.Label
    Friend WithEvents cmbPre2 As System.Windows.Forms.ComboBox
    Friend WithEvents lblPreProcessor1 As System.Windows.Forms.Label
    Friend WithEvents _btnAddFiles As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _btnAddQuick As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _btnRemove As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _btnClearList As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _btnStart As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _btnStop As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _btnSettings As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _btnAbout As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _btnExit As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents RepositoryItemProgressBar2 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents _playPlay As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _playStop As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _playBack As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _playNext As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _playPause As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _fiInfo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _fiUp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _fiDown As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _ribSettings As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents _groupOther As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents _ribPlayer As DevExpress.XtraBars.Ribbon.RibbonPage
    Friend WithEvents _groupPlay As DevExpress.XtraBars.Ribbon.RibbonPageGroup
    Friend WithEvents imgRibbon As DevExpress.Utils.ImageCollection
    Friend WithEvents _hdWeb As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _hdFacebook As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _hdAutoUpdate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _hdEncoder As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents imgHeader As DevExpress.Utils.ImageCollection
    Public WithEvents _prgFile As DevExpress.XtraBars.BarEditItem
    Public WithEvents _prgAll As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ttController As DevExpress.Utils.ToolTipController
    Public WithEvents ribbonMain As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents _ribSkin As DevExpress.XtraBars.Ribbon.RibbonPage
End Class
End Namespace
