Namespace LANDEZO.net
Partial Class Main
    Inherits DevComponents.DotNetBar.Office2007RibbonForm

    Friend WithEvents sldrVolume As System.Windows.Forms.TrackBar
    Friend WithEvents sldrSeek As System.Windows.Forms.TrackBar
    Friend WithEvents NavigationPane1 As DevComponents.DotNetBar.NavigationPane
    Friend WithEvents NavigationPanePanel4 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents SplitContainer15 As System.Windows.Forms.SplitContainer
    Friend WithEvents cmbVisuals As System.Windows.Forms.ComboBox
    Friend WithEvents picVisual As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonItem22 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents NavigationPanePanel2 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents tagList As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ButtonItem23 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents NavigationPanePanel3 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents picTag As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonItem24 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents NavigationPanePanel1 As DevComponents.DotNetBar.NavigationPanePanel
    Friend WithEvents fileView As System.Windows.Forms.ListView
    Friend WithEvents vDesc As System.Windows.Forms.ColumnHeader
    Friend WithEvents vValue As System.Windows.Forms.ColumnHeader
    Friend WithEvents ButtonItem25 As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents PanelEx12 As DevComponents.DotNetBar.PanelEx
    Friend WithEvents cmbLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cmbSubtitle As System.Windows.Forms.ComboBox
    Friend WithEvents ext39 As System.Windows.Forms.Label
    Friend WithEvents cmbRecordingTime As System.Windows.Forms.ComboBox
    Friend WithEvents ext38 As System.Windows.Forms.Label
    Friend WithEvents cmbRecordingDate As System.Windows.Forms.ComboBox
    Friend WithEvents ext37 As System.Windows.Forms.Label
    Friend WithEvents cmbRadioStationURL As System.Windows.Forms.ComboBox
    Friend WithEvents ext36 As System.Windows.Forms.Label
    Friend WithEvents cmbPublisherURL As System.Windows.Forms.ComboBox
    Friend WithEvents ext35 As System.Windows.Forms.Label
    Friend WithEvents cmbPublisher As System.Windows.Forms.ComboBox
    Friend WithEvents ext34 As System.Windows.Forms.Label
    Friend WithEvents cmbPlaylistDelay As System.Windows.Forms.ComboBox
    Friend WithEvents ext33 As System.Windows.Forms.Label
    Friend WithEvents cmbPlayCounter As System.Windows.Forms.ComboBox
    Friend WithEvents ext32 As System.Windows.Forms.Label
    Friend WithEvents cmbPaymentURL As System.Windows.Forms.ComboBox
    Friend WithEvents ext31 As System.Windows.Forms.Label
    Friend WithEvents cmbPartOfSet As System.Windows.Forms.ComboBox
    Friend WithEvents ext30 As System.Windows.Forms.Label
    Friend WithEvents cmbOriginalTextWriter As System.Windows.Forms.ComboBox
    Friend WithEvents ext29 As System.Windows.Forms.Label
    Friend WithEvents btnStyle_Black As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnStyle_Blue As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnStyle_Silver As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnStyle_Settings As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnStyleCustom As DevComponents.DotNetBar.ColorPickerDropDown
    Friend WithEvents Bar3 As DevComponents.DotNetBar.Bar
    Friend WithEvents btnTag_FileNameToTag As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTag_TagToFilename As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTag_TrackHelper As DevComponents.DotNetBar.ButtonItem
    Friend WithEvents btnTag_SelectAll As DevComponents.DotNetBar.ButtonItem
End Class
End Namespace
