Namespace LANDEZO.net
Partial Class Main
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents _tbbNext As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar1 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents _tbbAddFile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents _tbbAddDirectory As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents _tbbAddPlaylist As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents _tbbRemove As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents _tbbEncode As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents _tbbEncodeStop As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonPanel2 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar8 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents btnRadioPlay As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRadioStop As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRadioRecord As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar7 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents btnRadioLoadList As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRadioSave As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRadioAdd As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRadioLoadFromFile As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRadioEdit As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRadioDelete As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRadioImport As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRadioUpdate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRadioAddBookmark As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRadioDelBookmark As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnRadioBlacklist As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonPanel3 As DevComponents.DotNetBar.RibbonPanel
    Friend WithEvents RibbonBar5 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents _tbbHelp As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents _tbbWeb As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents _tbbAutoUpdate As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents RibbonBar3 As DevComponents.DotNetBar.RibbonBar
    Friend WithEvents _tbbEncoderSettings As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents _tbbSetting As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents _tbbLanguage As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents Transcoder As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents NetPlayer As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents Settings As DevComponents.DotNetBar.RibbonTabItem
    Friend WithEvents QatCustomizeItem1 As DevComponents.DotNetBar.QatCustomizeItem
    Friend WithEvents Office2007StartButton1 As DevComponents.DotNetBar.Office2007StartButton
    Friend WithEvents ButtonItem1 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents freeDB As AxFREEDBControl.AxuFREEDB
    Friend WithEvents TabControlPanel6 As DevComponents.DotNetBar.TabControlPanel
    Friend WithEvents SplitContainer7 As System.Windows.Forms.SplitContainer
    Friend WithEvents PanelEx6 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents SplitContainer8 As System.Windows.Forms.SplitContainer
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
End Class
End Namespace
