Namespace LANDEZO.net
Partial Class Main
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents btnTag_SelectNone As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTag_Copy As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTag_Paste As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTag_Refresh As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTag_Save As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTag_DeleteTag As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Bar4 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnTag_SearchPicture As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTag_DeletePicture As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTag_AddPicture As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTag_NextPicture As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ContextMenuBar1 As DevComponents.DotNetBar.ContextMenuBar
    Friend WithEvents contextPlayPrev As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextPlayNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextPlayPlay As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextPlayStop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents contextSep1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents RibbonPanel4 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar10 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents RibbonBar9 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents Player As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents btnDBPlayer_Play As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDBPlayer_Pause As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDBPlayer_FR As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDBPlayer_FF As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDBPlayer_StepBack As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDBPlayer_StepForward As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDBPlayer_Stop As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDBPlayer_DBCreate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDBPlayer_OpenDatabase As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDBPlayer_AddDatabase As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDBPlayer_Edit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDBPlayer_AddFileToDatabase As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDBPlayer_AddDirToDatabase As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDBPlayer_Refresh As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDBPlayer_ExportImport As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDBPlayer_Info As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDBPlayer_AddPlaylistToDatabase As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar11 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents btnDBPlayer_Standard As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDBPlayer_Loop As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnDBPlayer_Random As DevComponents.DotNetBar.ButtonItem

End Class
End Namespace
