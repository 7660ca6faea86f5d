Namespace LANDEZO.net
Partial Class Main
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents PanelDockContainer5 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents DockContainerItem6 As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents RibbonPanel5 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar12 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents btnWeb_Home As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWeb_Forum As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWeb_Downloads As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWeb_Donation As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Web As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents PanelDockContainer6 As DevComponents.DotNetBar.PanelDockContainer
    Friend WithEvents WebView As DevComponents.DotNetBar.DockContainerItem
    Friend WithEvents WWW As System.Windows.Forms.WebBrowser
    Friend WithEvents RibbonBar13 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents btnWeb_Audio1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWeb_Audio2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWeb_Audio3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWeb_Audio4 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWeb_Audio5 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWeb_Audio6 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWeb_Audio7 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWeb_Audio8 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWeb_Audio9 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWeb_Audio10 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar14 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents btnWeb_WebHome As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWeb_Back As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWeb_Forward As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnWeb_Refresh As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnAudioLink11 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_MPC As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_FLAC As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_MP2 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_MP3 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_MP4ALS As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_APE As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_WMA As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_LPAC As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_TTA As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btn_WV As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents RibbonBar15 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents cmbAudioDevice As DevComponents.DotNetBar.ComboBoxItem
    Friend WithEvents conatinerDBPlayer As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer21 As System.Windows.Forms.SplitContainer
    Friend WithEvents tvPlayer As System.Windows.Forms.TreeView
    Friend WithEvents tab_Equalizer As DevComponents.DotNetBar.TabControl
    Friend WithEvents TabControlPanel14 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tab_Albumlist As DevComponents.DotNetBar.TabItem
    Friend WithEvents TabControlPanel18 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents tab_Favlist As DevComponents.DotNetBar.TabItem
End Class
End Namespace
