Namespace LANDEZO.net
    Partial Class Main
        Inherits DevComponents.DotNetBar.Office2007RibbonForm

        Friend WithEvents btnStyle_Exit As DevComponents.DotNetBar.ButtonItem
        Friend WithEvents hlpForm As System.Windows.Forms.HelpProvider
        Friend WithEvents btnDBPlayer_Remove As DevComponents.DotNetBar.ButtonItem
        Friend WithEvents imgTabs As System.Windows.Forms.ImageList
        Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
        Friend WithEvents btnDBPlayer_DeleteRecord As DevComponents.DotNetBar.ButtonItem
        Friend WithEvents btnDBPlayer_DeleteDatabase As DevComponents.DotNetBar.ButtonItem
        Friend WithEvents btnDBPlayer_Export As DevComponents.DotNetBar.ButtonItem
        Friend WithEvents btnDBPlayer_Import As DevComponents.DotNetBar.ButtonItem
        Friend WithEvents colRating As System.Windows.Forms.ColumnHeader
        Friend WithEvents colTrack As System.Windows.Forms.ColumnHeader
        Friend WithEvents colLastPlayed As System.Windows.Forms.ColumnHeader
        Friend WithEvents colPlayCount As System.Windows.Forms.ColumnHeader
        Friend WithEvents colGUID As System.Windows.Forms.ColumnHeader
        Friend WithEvents mnuPlayer As System.Windows.Forms.ContextMenuStrip
        Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
        Friend WithEvents pgAll As System.Windows.Forms.ToolStripProgressBar
        Friend WithEvents pgFile As System.Windows.Forms.ToolStripProgressBar
        Friend WithEvents StatusLine As System.Windows.Forms.ToolStripStatusLabel
        Friend WithEvents mnuPlayer_Rate1 As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuPlayer_Rate2 As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuPlayer_Rate3 As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuPlayer_sep1 As System.Windows.Forms.ToolStripSeparator
        Friend WithEvents mnuPlayer_Play As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuPlay_Stop As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuPlay_Prev As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnPlayer_Next As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents mnuPlayer_Sep2 As System.Windows.Forms.ToolStripSeparator
        Friend WithEvents mnuPlayer_Remove As System.Windows.Forms.ToolStripMenuItem
        Friend WithEvents imgRating As System.Windows.Forms.ImageList
        Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
        Friend WithEvents txtRecordFile As System.Windows.Forms.TextBox
        Friend WithEvents Label35 As System.Windows.Forms.Label
        Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
        Friend WithEvents Label37 As System.Windows.Forms.Label
        Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
        Friend WithEvents Label36 As System.Windows.Forms.Label
        Friend WithEvents SplitContainer18 As System.Windows.Forms.SplitContainer
        Friend WithEvents tvRadio As System.Windows.Forms.TreeView
        Friend WithEvents lRadioList As System.Windows.Forms.ListView
        Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
        Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
        Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
        Friend WithEvents ColumnHeader17 As System.Windows.Forms.ColumnHeader
        Friend WithEvents ColumnHeader18 As System.Windows.Forms.ColumnHeader
        Friend WithEvents ColumnHeader19 As System.Windows.Forms.ColumnHeader
        Friend WithEvents ColumnHeader20 As System.Windows.Forms.ColumnHeader
        Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
        Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
        Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
        Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
        Friend WithEvents ColumnHeader25 As System.Windows.Forms.ColumnHeader
        Friend WithEvents ColumnHeader26 As System.Windows.Forms.ColumnHeader
        Friend WithEvents ColumnHeader27 As System.Windows.Forms.ColumnHeader
        Friend WithEvents RibbonPanel6 As DevComponents.DotNetBar.RibbonPanel
        Friend WithEvents RibbonBar16 As DevComponents.DotNetBar.RibbonBar
        Friend WithEvents btnLog_Delete As DevComponents.DotNetBar.ButtonItem
        Friend WithEvents btnLog_Save As DevComponents.DotNetBar.ButtonItem
        Friend WithEvents btnLog_Print As DevComponents.DotNetBar.ButtonItem
    End Class
End Namespace
