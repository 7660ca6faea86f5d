Namespace LANDEZO.net
Partial Class Main
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents mnuList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ChangeDestinationPathToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeDestinationFormatToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextMenuPicture As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents contextPicSavePicture As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextPictureRemovePicture As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextPicturePrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbbRunAutoUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SupportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents _btnFileInfo_FileInfo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripButton
    Friend WithEvents DockContainerItem3 As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents DockContainerItem4 As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents fileinfo__fileinfo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents fileinfo__tag As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents fileinfo__picture As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ComboItem1 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem2 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem3 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem4 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem5 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem6 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem7 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem8 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem9 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem10 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem11 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem12 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem13 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem14 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem15 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem16 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem17 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem18 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem19 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem20 As DevComponents.Editors.ComboItem
    Friend WithEvents ComboItem21 As DevComponents.Editors.ComboItem
    Friend WithEvents TabControlPanel2 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents SplitContainer4 As System.Windows.Forms.SplitContainer
    Friend WithEvents PanelEx2 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents SplitContainer6 As System.Windows.Forms.SplitContainer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents fileinfo_visual As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents selectFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents imgRadio As System.Windows.Forms.ImageList

    Friend WithEvents RibbonControl1 As DevComponents.DotNetBar.RibbonControl
    Friend WithEvents RibbonPanel1 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar6 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents _tbbSelectAll As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents _tbbSelectNone As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents _tbbRefresh As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents _tbbChangeFolder As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents _tbbChangeFormat As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar4 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents _tbbInfo As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents _tbbExit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar2 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents _tbbPlay As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents _tbbPause As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents _tbbStop As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents _tbbPrev As DevComponents.DotNetBar.ButtonItem
End Class
End Namespace
