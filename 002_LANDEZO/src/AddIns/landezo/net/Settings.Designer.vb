Namespace AddIns.landezo.net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Settings
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Settings))
        Me.tab = New System.Windows.Forms.TabControl()
        Me.tabPath = New System.Windows.Forms.TabPage()
        Me.chkLastDirectory = New System.Windows.Forms.CheckBox()
        Me.btnInputPath = New System.Windows.Forms.Button()
        Me.btnTempPath = New System.Windows.Forms.Button()
        Me.btnOutputPath = New System.Windows.Forms.Button()
        Me.txtInputPath = New System.Windows.Forms.TextBox()
        Me.txtTempPath = New System.Windows.Forms.TextBox()
        Me.txtOutputPath = New System.Windows.Forms.TextBox()
        Me.lblInputPath = New System.Windows.Forms.Label()
        Me.lblTempPath = New System.Windows.Forms.Label()
        Me.lblOutputPath1 = New System.Windows.Forms.Label()
        Me.tabNaming = New System.Windows.Forms.TabPage()
        Me.optFilename2 = New System.Windows.Forms.RadioButton()
        Me.cmbAddition = New System.Windows.Forms.ComboBox()
        Me.optFilename1 = New System.Windows.Forms.RadioButton()
        Me.optFilename0 = New System.Windows.Forms.RadioButton()
        Me.groupOverwriteSettings = New System.Windows.Forms.GroupBox()
        Me.optOverwrite3 = New System.Windows.Forms.RadioButton()
        Me.optOverwrite2 = New System.Windows.Forms.RadioButton()
        Me.optOverwrite1 = New System.Windows.Forms.RadioButton()
        Me.optOverwrite0 = New System.Windows.Forms.RadioButton()
        Me.lblDel3 = New System.Windows.Forms.Label()
        Me.lblDel2 = New System.Windows.Forms.Label()
        Me.lblDel1 = New System.Windows.Forms.Label()
        Me.lblPatter4 = New System.Windows.Forms.Label()
        Me.lblPatter3 = New System.Windows.Forms.Label()
        Me.lblPatter2 = New System.Windows.Forms.Label()
        Me.lblPatter1 = New System.Windows.Forms.Label()
        Me.tabAddIn = New System.Windows.Forms.TabPage()
        Me.chkSaveLastUsed = New System.Windows.Forms.CheckBox()
        Me.cmbStdAddIn = New System.Windows.Forms.ComboBox()
        Me.lblStdAddIn = New System.Windows.Forms.Label()
        Me.btnConfigAddIns = New System.Windows.Forms.Button()
        Me.btnAboutAddIns = New System.Windows.Forms.Button()
        Me.lvAddins = New System.Windows.Forms.ListView()
        Me.colAddIns = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colFormat = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.tabPrePlugin = New System.Windows.Forms.TabPage()
        Me.btnConfigPlugins = New System.Windows.Forms.Button()
        Me.btnAboutPlugins = New System.Windows.Forms.Button()
        Me.lvPrePlugins = New System.Windows.Forms.ListView()
        Me.colPlugins = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colProcess = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.tabPostPlugins = New System.Windows.Forms.TabPage()
        Me.btnConfigPostPlugins = New System.Windows.Forms.Button()
        Me.btnAboutPostPlugins = New System.Windows.Forms.Button()
        Me.lvPostPlugins = New System.Windows.Forms.ListView()
        Me.colPostPlugins = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colPostProcess = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.tabTag = New System.Windows.Forms.TabPage()
        Me.groupNoneMpeg = New System.Windows.Forms.GroupBox()
        Me.chkNMPEG_APE = New System.Windows.Forms.CheckBox()
        Me.chkNMPEG_ID3v2 = New System.Windows.Forms.CheckBox()
        Me.chkNMPEG_ID3v1 = New System.Windows.Forms.CheckBox()
        Me.groupTagMpeg = New System.Windows.Forms.GroupBox()
        Me.chkMPEG_APE = New System.Windows.Forms.CheckBox()
        Me.chkMPEG_ID3v2 = New System.Windows.Forms.CheckBox()
        Me.chkMPEG_ID3v1 = New System.Windows.Forms.CheckBox()
        Me.tabSocial = New System.Windows.Forms.TabPage()
        Me.groupTwitter = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtMsg = New System.Windows.Forms.TextBox()
        Me.btnAuth = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkUseTwitter = New System.Windows.Forms.CheckBox()
        Me.imgFlag = New System.Windows.Forms.ImageList(Me.components)
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.sFolder = New System.Windows.Forms.FolderBrowserDialog()
        Me.lblDecoderVersion = New System.Windows.Forms.Label()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.menuPattern = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ArtistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlbumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TitleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuDeli = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tab.SuspendLayout()
        Me.tabPath.SuspendLayout()
        Me.tabNaming.SuspendLayout()
        Me.groupOverwriteSettings.SuspendLayout()
        Me.tabAddIn.SuspendLayout()
        Me.tabPrePlugin.SuspendLayout()
        Me.tabPostPlugins.SuspendLayout()
        Me.tabTag.SuspendLayout()
        Me.groupNoneMpeg.SuspendLayout()
        Me.groupTagMpeg.SuspendLayout()
        Me.tabSocial.SuspendLayout()
        Me.groupTwitter.SuspendLayout()
        Me.menuPattern.SuspendLayout()
        Me.menuDeli.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tab
        '
        Me.tab.Controls.Add(Me.tabPath)
        Me.tab.Controls.Add(Me.tabNaming)
        Me.tab.Controls.Add(Me.tabAddIn)
        Me.tab.Controls.Add(Me.tabPrePlugin)
        Me.tab.Controls.Add(Me.tabPostPlugins)
        Me.tab.Controls.Add(Me.tabTag)
        Me.tab.Controls.Add(Me.tabSocial)
        Me.tab.Location = New System.Drawing.Point(12, 100)
        Me.tab.Name = "tab"
        Me.tab.SelectedIndex = 0
        Me.tab.Size = New System.Drawing.Size(504, 322)
        Me.tab.TabIndex = 2
        '
        'tabPath
        '
        Me.tabPath.Controls.Add(Me.chkLastDirectory)
        Me.tabPath.Controls.Add(Me.btnInputPath)
        Me.tabPath.Controls.Add(Me.btnTempPath)
        Me.tabPath.Controls.Add(Me.btnOutputPath)
        Me.tabPath.Controls.Add(Me.txtInputPath)
        Me.tabPath.Controls.Add(Me.txtTempPath)
        Me.tabPath.Controls.Add(Me.txtOutputPath)
        Me.tabPath.Controls.Add(Me.lblInputPath)
        Me.tabPath.Controls.Add(Me.lblTempPath)
        Me.tabPath.Controls.Add(Me.lblOutputPath1)
        Me.tabPath.Location = New System.Drawing.Point(4, 22)
        Me.tabPath.Name = "tabPath"
        Me.tabPath.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPath.Size = New System.Drawing.Size(496, 296)
        Me.tabPath.TabIndex = 0
        Me.tabPath.Tag = "tabPath"
        Me.tabPath.Text = "Pfade"
        Me.tabPath.UseVisualStyleBackColor = True
        '
        'chkLastDirectory
        '
        Me.chkLastDirectory.AutoSize = True
        Me.chkLastDirectory.Location = New System.Drawing.Point(135, 124)
        Me.chkLastDirectory.Name = "chkLastDirectory"
        Me.chkLastDirectory.Size = New System.Drawing.Size(146, 17)
        Me.chkLastDirectory.TabIndex = 9
        Me.chkLastDirectory.Text = "Save last used directory"
        Me.chkLastDirectory.UseVisualStyleBackColor = True
        '
        'btnInputPath
        '
        Me.btnInputPath.Location = New System.Drawing.Point(377, 84)
        Me.btnInputPath.Name = "btnInputPath"
        Me.btnInputPath.Size = New System.Drawing.Size(38, 24)
        Me.btnInputPath.TabIndex = 8
        Me.btnInputPath.Text = "..."
        Me.btnInputPath.UseVisualStyleBackColor = True
        '
        'btnTempPath
        '
        Me.btnTempPath.Location = New System.Drawing.Point(377, 49)
        Me.btnTempPath.Name = "btnTempPath"
        Me.btnTempPath.Size = New System.Drawing.Size(38, 24)
        Me.btnTempPath.TabIndex = 7
        Me.btnTempPath.Text = "..."
        Me.btnTempPath.UseVisualStyleBackColor = True
        '
        'btnOutputPath
        '
        Me.btnOutputPath.Location = New System.Drawing.Point(377, 11)
        Me.btnOutputPath.Name = "btnOutputPath"
        Me.btnOutputPath.Size = New System.Drawing.Size(38, 24)
        Me.btnOutputPath.TabIndex = 6
        Me.btnOutputPath.Text = "..."
        Me.btnOutputPath.UseVisualStyleBackColor = True
        '
        'txtInputPath
        '
        Me.txtInputPath.Location = New System.Drawing.Point(135, 84)
        Me.txtInputPath.Name = "txtInputPath"
        Me.txtInputPath.Size = New System.Drawing.Size(236, 22)
        Me.txtInputPath.TabIndex = 5
        '
        'txtTempPath
        '
        Me.txtTempPath.Location = New System.Drawing.Point(135, 49)
        Me.txtTempPath.Name = "txtTempPath"
        Me.txtTempPath.Size = New System.Drawing.Size(236, 22)
        Me.txtTempPath.TabIndex = 4
        '
        'txtOutputPath
        '
        Me.txtOutputPath.Location = New System.Drawing.Point(135, 13)
        Me.txtOutputPath.Name = "txtOutputPath"
        Me.txtOutputPath.Size = New System.Drawing.Size(236, 22)
        Me.txtOutputPath.TabIndex = 3
        '
        'lblInputPath
        '
        Me.lblInputPath.AutoSize = True
        Me.lblInputPath.Location = New System.Drawing.Point(6, 87)
        Me.lblInputPath.Name = "lblInputPath"
        Me.lblInputPath.Size = New System.Drawing.Size(79, 13)
        Me.lblInputPath.TabIndex = 2
        Me.lblInputPath.Text = "Eingabepfad :"
        '
        'lblTempPath
        '
        Me.lblTempPath.AutoSize = True
        Me.lblTempPath.Location = New System.Drawing.Point(6, 52)
        Me.lblTempPath.Name = "lblTempPath"
        Me.lblTempPath.Size = New System.Drawing.Size(69, 13)
        Me.lblTempPath.TabIndex = 1
        Me.lblTempPath.Text = "Temp. Pfad :"
        '
        'lblOutputPath1
        '
        Me.lblOutputPath1.AutoSize = True
        Me.lblOutputPath1.Location = New System.Drawing.Point(6, 16)
        Me.lblOutputPath1.Name = "lblOutputPath1"
        Me.lblOutputPath1.Size = New System.Drawing.Size(82, 13)
        Me.lblOutputPath1.TabIndex = 0
        Me.lblOutputPath1.Text = "Ausgabepfad :"
        '
        'tabNaming
        '
        Me.tabNaming.Controls.Add(Me.optFilename2)
        Me.tabNaming.Controls.Add(Me.cmbAddition)
        Me.tabNaming.Controls.Add(Me.optFilename1)
        Me.tabNaming.Controls.Add(Me.optFilename0)
        Me.tabNaming.Controls.Add(Me.groupOverwriteSettings)
        Me.tabNaming.Controls.Add(Me.lblDel3)
        Me.tabNaming.Controls.Add(Me.lblDel2)
        Me.tabNaming.Controls.Add(Me.lblDel1)
        Me.tabNaming.Controls.Add(Me.lblPatter4)
        Me.tabNaming.Controls.Add(Me.lblPatter3)
        Me.tabNaming.Controls.Add(Me.lblPatter2)
        Me.tabNaming.Controls.Add(Me.lblPatter1)
        Me.tabNaming.Location = New System.Drawing.Point(4, 22)
        Me.tabNaming.Name = "tabNaming"
        Me.tabNaming.Padding = New System.Windows.Forms.Padding(3)
        Me.tabNaming.Size = New System.Drawing.Size(496, 296)
        Me.tabNaming.TabIndex = 2
        Me.tabNaming.Tag = "tabNaming"
        Me.tabNaming.Text = "Dateinamen"
        Me.tabNaming.UseVisualStyleBackColor = True
        '
        'optFilename2
        '
        Me.optFilename2.AutoSize = True
        Me.optFilename2.Location = New System.Drawing.Point(8, 63)
        Me.optFilename2.Name = "optFilename2"
        Me.optFilename2.Size = New System.Drawing.Size(195, 17)
        Me.optFilename2.TabIndex = 17
        Me.optFilename2.Text = "Tag pattern (Click on the pattern)"
        Me.optFilename2.UseVisualStyleBackColor = True
        '
        'cmbAddition
        '
        Me.cmbAddition.FormattingEnabled = True
        Me.cmbAddition.Items.AddRange(New Object() {"Add random number", "Add <_conv> string", "Add date string <01012007>"})
        Me.cmbAddition.Location = New System.Drawing.Point(208, 36)
        Me.cmbAddition.Name = "cmbAddition"
        Me.cmbAddition.Size = New System.Drawing.Size(275, 21)
        Me.cmbAddition.TabIndex = 16
        '
        'optFilename1
        '
        Me.optFilename1.AutoSize = True
        Me.optFilename1.Location = New System.Drawing.Point(8, 40)
        Me.optFilename1.Name = "optFilename1"
        Me.optFilename1.Size = New System.Drawing.Size(182, 17)
        Me.optFilename1.TabIndex = 15
        Me.optFilename1.Text = "Source file and additional info"
        Me.optFilename1.UseVisualStyleBackColor = True
        '
        'optFilename0
        '
        Me.optFilename0.AutoSize = True
        Me.optFilename0.Checked = True
        Me.optFilename0.Location = New System.Drawing.Point(8, 17)
        Me.optFilename0.Name = "optFilename0"
        Me.optFilename0.Size = New System.Drawing.Size(123, 17)
        Me.optFilename0.TabIndex = 14
        Me.optFilename0.TabStop = True
        Me.optFilename0.Text = "Like this source file"
        Me.optFilename0.UseVisualStyleBackColor = True
        '
        'groupOverwriteSettings
        '
        Me.groupOverwriteSettings.Controls.Add(Me.optOverwrite3)
        Me.groupOverwriteSettings.Controls.Add(Me.optOverwrite2)
        Me.groupOverwriteSettings.Controls.Add(Me.optOverwrite1)
        Me.groupOverwriteSettings.Controls.Add(Me.optOverwrite0)
        Me.groupOverwriteSettings.Location = New System.Drawing.Point(8, 131)
        Me.groupOverwriteSettings.Name = "groupOverwriteSettings"
        Me.groupOverwriteSettings.Size = New System.Drawing.Size(475, 147)
        Me.groupOverwriteSettings.TabIndex = 13
        Me.groupOverwriteSettings.TabStop = False
        Me.groupOverwriteSettings.Text = "File overwrite settings"
        '
        'optOverwrite3
        '
        Me.optOverwrite3.AutoSize = True
        Me.optOverwrite3.Location = New System.Drawing.Point(26, 99)
        Me.optOverwrite3.Name = "optOverwrite3"
        Me.optOverwrite3.Size = New System.Drawing.Size(214, 17)
        Me.optOverwrite3.TabIndex = 3
        Me.optOverwrite3.TabStop = True
        Me.optOverwrite3.Text = "Add date to prevent overwrite action"
        Me.optOverwrite3.UseVisualStyleBackColor = True
        '
        'optOverwrite2
        '
        Me.optOverwrite2.AutoSize = True
        Me.optOverwrite2.Location = New System.Drawing.Point(26, 76)
        Me.optOverwrite2.Name = "optOverwrite2"
        Me.optOverwrite2.Size = New System.Drawing.Size(228, 17)
        Me.optOverwrite2.TabIndex = 2
        Me.optOverwrite2.TabStop = True
        Me.optOverwrite2.Text = "Add ""_conv"" to prevent overwrite action"
        Me.optOverwrite2.UseVisualStyleBackColor = True
        '
        'optOverwrite1
        '
        Me.optOverwrite1.AutoSize = True
        Me.optOverwrite1.Location = New System.Drawing.Point(26, 53)
        Me.optOverwrite1.Name = "optOverwrite1"
        Me.optOverwrite1.Size = New System.Drawing.Size(274, 17)
        Me.optOverwrite1.TabIndex = 1
        Me.optOverwrite1.TabStop = True
        Me.optOverwrite1.Text = "Add random number to prevent overwrite action"
        Me.optOverwrite1.UseVisualStyleBackColor = True
        '
        'optOverwrite0
        '
        Me.optOverwrite0.AutoSize = True
        Me.optOverwrite0.Location = New System.Drawing.Point(26, 30)
        Me.optOverwrite0.Name = "optOverwrite0"
        Me.optOverwrite0.Size = New System.Drawing.Size(137, 17)
        Me.optOverwrite0.TabIndex = 0
        Me.optOverwrite0.TabStop = True
        Me.optOverwrite0.Text = "Overwrite existing file"
        Me.optOverwrite0.UseVisualStyleBackColor = True
        '
        'lblDel3
        '
        Me.lblDel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDel3.Location = New System.Drawing.Point(387, 89)
        Me.lblDel3.Name = "lblDel3"
        Me.lblDel3.Size = New System.Drawing.Size(20, 23)
        Me.lblDel3.TabIndex = 8
        Me.lblDel3.Text = "-"
        Me.lblDel3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDel2
        '
        Me.lblDel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDel2.Location = New System.Drawing.Point(285, 89)
        Me.lblDel2.Name = "lblDel2"
        Me.lblDel2.Size = New System.Drawing.Size(20, 23)
        Me.lblDel2.TabIndex = 7
        Me.lblDel2.Text = "-"
        Me.lblDel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDel1
        '
        Me.lblDel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDel1.Location = New System.Drawing.Point(183, 89)
        Me.lblDel1.Name = "lblDel1"
        Me.lblDel1.Size = New System.Drawing.Size(20, 23)
        Me.lblDel1.TabIndex = 6
        Me.lblDel1.Text = "-"
        Me.lblDel1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPatter4
        '
        Me.lblPatter4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPatter4.Location = New System.Drawing.Point(413, 89)
        Me.lblPatter4.Name = "lblPatter4"
        Me.lblPatter4.Size = New System.Drawing.Size(70, 23)
        Me.lblPatter4.TabIndex = 5
        Me.lblPatter4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPatter3
        '
        Me.lblPatter3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPatter3.Location = New System.Drawing.Point(311, 89)
        Me.lblPatter3.Name = "lblPatter3"
        Me.lblPatter3.Size = New System.Drawing.Size(70, 23)
        Me.lblPatter3.TabIndex = 4
        Me.lblPatter3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPatter2
        '
        Me.lblPatter2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPatter2.Location = New System.Drawing.Point(209, 89)
        Me.lblPatter2.Name = "lblPatter2"
        Me.lblPatter2.Size = New System.Drawing.Size(70, 23)
        Me.lblPatter2.TabIndex = 3
        Me.lblPatter2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPatter1
        '
        Me.lblPatter1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPatter1.Location = New System.Drawing.Point(107, 89)
        Me.lblPatter1.Name = "lblPatter1"
        Me.lblPatter1.Size = New System.Drawing.Size(70, 23)
        Me.lblPatter1.TabIndex = 2
        Me.lblPatter1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tabAddIn
        '
        Me.tabAddIn.Controls.Add(Me.chkSaveLastUsed)
        Me.tabAddIn.Controls.Add(Me.cmbStdAddIn)
        Me.tabAddIn.Controls.Add(Me.lblStdAddIn)
        Me.tabAddIn.Controls.Add(Me.btnConfigAddIns)
        Me.tabAddIn.Controls.Add(Me.btnAboutAddIns)
        Me.tabAddIn.Controls.Add(Me.lvAddins)
        Me.tabAddIn.Location = New System.Drawing.Point(4, 22)
        Me.tabAddIn.Name = "tabAddIn"
        Me.tabAddIn.Padding = New System.Windows.Forms.Padding(3)
        Me.tabAddIn.Size = New System.Drawing.Size(496, 296)
        Me.tabAddIn.TabIndex = 1
        Me.tabAddIn.Tag = "tabAddIn"
        Me.tabAddIn.Text = "Addins"
        Me.tabAddIn.UseVisualStyleBackColor = True
        '
        'chkSaveLastUsed
        '
        Me.chkSaveLastUsed.AutoSize = True
        Me.chkSaveLastUsed.Location = New System.Drawing.Point(9, 269)
        Me.chkSaveLastUsed.Name = "chkSaveLastUsed"
        Me.chkSaveLastUsed.Size = New System.Drawing.Size(161, 17)
        Me.chkSaveLastUsed.TabIndex = 5
        Me.chkSaveLastUsed.Text = "Save last used as standard"
        Me.chkSaveLastUsed.UseVisualStyleBackColor = True
        '
        'cmbStdAddIn
        '
        Me.cmbStdAddIn.FormattingEnabled = True
        Me.cmbStdAddIn.Location = New System.Drawing.Point(72, 236)
        Me.cmbStdAddIn.Name = "cmbStdAddIn"
        Me.cmbStdAddIn.Size = New System.Drawing.Size(418, 21)
        Me.cmbStdAddIn.TabIndex = 4
        '
        'lblStdAddIn
        '
        Me.lblStdAddIn.AutoSize = True
        Me.lblStdAddIn.Location = New System.Drawing.Point(6, 239)
        Me.lblStdAddIn.Name = "lblStdAddIn"
        Me.lblStdAddIn.Size = New System.Drawing.Size(60, 13)
        Me.lblStdAddIn.TabIndex = 3
        Me.lblStdAddIn.Text = "Standard :"
        '
        'btnConfigAddIns
        '
        Me.btnConfigAddIns.Location = New System.Drawing.Point(308, 263)
        Me.btnConfigAddIns.Name = "btnConfigAddIns"
        Me.btnConfigAddIns.Size = New System.Drawing.Size(88, 26)
        Me.btnConfigAddIns.TabIndex = 2
        Me.btnConfigAddIns.Text = "Config"
        Me.btnConfigAddIns.UseVisualStyleBackColor = True
        '
        'btnAboutAddIns
        '
        Me.btnAboutAddIns.Location = New System.Drawing.Point(402, 263)
        Me.btnAboutAddIns.Name = "btnAboutAddIns"
        Me.btnAboutAddIns.Size = New System.Drawing.Size(88, 26)
        Me.btnAboutAddIns.TabIndex = 1
        Me.btnAboutAddIns.Text = "About"
        Me.btnAboutAddIns.UseVisualStyleBackColor = True
        '
        'lvAddins
        '
        Me.lvAddins.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colAddIns, Me.colFormat})
        Me.lvAddins.FullRowSelect = True
        Me.lvAddins.Location = New System.Drawing.Point(6, 6)
        Me.lvAddins.Name = "lvAddins"
        Me.lvAddins.Size = New System.Drawing.Size(484, 224)
        Me.lvAddins.TabIndex = 0
        Me.lvAddins.UseCompatibleStateImageBehavior = False
        Me.lvAddins.View = System.Windows.Forms.View.Details
        '
        'colAddIns
        '
        Me.colAddIns.Tag = "colAddins"
        Me.colAddIns.Text = "AddIns"
        Me.colAddIns.Width = 305
        '
        'colFormat
        '
        Me.colFormat.Tag = "colFormat"
        Me.colFormat.Text = "Format"
        Me.colFormat.Width = 85
        '
        'tabPrePlugin
        '
        Me.tabPrePlugin.Controls.Add(Me.btnConfigPlugins)
        Me.tabPrePlugin.Controls.Add(Me.btnAboutPlugins)
        Me.tabPrePlugin.Controls.Add(Me.lvPrePlugins)
        Me.tabPrePlugin.Location = New System.Drawing.Point(4, 22)
        Me.tabPrePlugin.Name = "tabPrePlugin"
        Me.tabPrePlugin.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPrePlugin.Size = New System.Drawing.Size(496, 296)
        Me.tabPrePlugin.TabIndex = 4
        Me.tabPrePlugin.Tag = "tabPlugin"
        Me.tabPrePlugin.Text = "PrePlugins"
        Me.tabPrePlugin.UseVisualStyleBackColor = True
        '
        'btnConfigPlugins
        '
        Me.btnConfigPlugins.Location = New System.Drawing.Point(308, 258)
        Me.btnConfigPlugins.Name = "btnConfigPlugins"
        Me.btnConfigPlugins.Size = New System.Drawing.Size(88, 26)
        Me.btnConfigPlugins.TabIndex = 5
        Me.btnConfigPlugins.Text = "Config"
        Me.btnConfigPlugins.UseVisualStyleBackColor = True
        '
        'btnAboutPlugins
        '
        Me.btnAboutPlugins.Location = New System.Drawing.Point(402, 258)
        Me.btnAboutPlugins.Name = "btnAboutPlugins"
        Me.btnAboutPlugins.Size = New System.Drawing.Size(88, 26)
        Me.btnAboutPlugins.TabIndex = 4
        Me.btnAboutPlugins.Text = "About"
        Me.btnAboutPlugins.UseVisualStyleBackColor = True
        '
        'lvPrePlugins
        '
        Me.lvPrePlugins.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colPlugins, Me.colProcess})
        Me.lvPrePlugins.FullRowSelect = True
        Me.lvPrePlugins.Location = New System.Drawing.Point(6, 6)
        Me.lvPrePlugins.Name = "lvPrePlugins"
        Me.lvPrePlugins.Size = New System.Drawing.Size(484, 246)
        Me.lvPrePlugins.TabIndex = 3
        Me.lvPrePlugins.UseCompatibleStateImageBehavior = False
        Me.lvPrePlugins.View = System.Windows.Forms.View.Details
        '
        'colPlugins
        '
        Me.colPlugins.Tag = "colPlugins"
        Me.colPlugins.Text = "Plugins"
        Me.colPlugins.Width = 228
        '
        'colProcess
        '
        Me.colProcess.Tag = "colProcess"
        Me.colProcess.Text = "Process"
        Me.colProcess.Width = 176
        '
        'tabPostPlugins
        '
        Me.tabPostPlugins.Controls.Add(Me.btnConfigPostPlugins)
        Me.tabPostPlugins.Controls.Add(Me.btnAboutPostPlugins)
        Me.tabPostPlugins.Controls.Add(Me.lvPostPlugins)
        Me.tabPostPlugins.Location = New System.Drawing.Point(4, 22)
        Me.tabPostPlugins.Name = "tabPostPlugins"
        Me.tabPostPlugins.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPostPlugins.Size = New System.Drawing.Size(496, 296)
        Me.tabPostPlugins.TabIndex = 7
        Me.tabPostPlugins.Text = "PostPlugins"
        Me.tabPostPlugins.UseVisualStyleBackColor = True
        '
        'btnConfigPostPlugins
        '
        Me.btnConfigPostPlugins.Location = New System.Drawing.Point(308, 258)
        Me.btnConfigPostPlugins.Name = "btnConfigPostPlugins"
        Me.btnConfigPostPlugins.Size = New System.Drawing.Size(88, 26)
        Me.btnConfigPostPlugins.TabIndex = 8
        Me.btnConfigPostPlugins.Text = "Config"
        Me.btnConfigPostPlugins.UseVisualStyleBackColor = True
        '
        'btnAboutPostPlugins
        '
        Me.btnAboutPostPlugins.Location = New System.Drawing.Point(402, 258)
        Me.btnAboutPostPlugins.Name = "btnAboutPostPlugins"
        Me.btnAboutPostPlugins.Size = New System.Drawing.Size(88, 26)
        Me.btnAboutPostPlugins.TabIndex = 7
        Me.btnAboutPostPlugins.Text = "About"
        Me.btnAboutPostPlugins.UseVisualStyleBackColor = True
        '
        'lvPostPlugins
        '
        Me.lvPostPlugins.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colPostPlugins, Me.colPostProcess})
        Me.lvPostPlugins.FullRowSelect = True
        Me.lvPostPlugins.Location = New System.Drawing.Point(6, 6)
        Me.lvPostPlugins.Name = "lvPostPlugins"
        Me.lvPostPlugins.Size = New System.Drawing.Size(484, 246)
        Me.lvPostPlugins.TabIndex = 6
        Me.lvPostPlugins.UseCompatibleStateImageBehavior = False
        Me.lvPostPlugins.View = System.Windows.Forms.View.Details
        '
        'colPostPlugins
        '
        Me.colPostPlugins.Tag = "colPlugins"
        Me.colPostPlugins.Text = "Plugins"
        Me.colPostPlugins.Width = 228
        '
        'colPostProcess
        '
        Me.colPostProcess.Tag = "colProcess"
        Me.colPostProcess.Text = "Process"
        Me.colPostProcess.Width = 176
        '
        'tabTag
        '
        Me.tabTag.Controls.Add(Me.groupNoneMpeg)
        Me.tabTag.Controls.Add(Me.groupTagMpeg)
        Me.tabTag.Location = New System.Drawing.Point(4, 22)
        Me.tabTag.Name = "tabTag"
        Me.tabTag.Padding = New System.Windows.Forms.Padding(3)
        Me.tabTag.Size = New System.Drawing.Size(496, 296)
        Me.tabTag.TabIndex = 5
        Me.tabTag.Tag = "tabTag"
        Me.tabTag.Text = "Tags"
        Me.tabTag.UseVisualStyleBackColor = True
        '
        'groupNoneMpeg
        '
        Me.groupNoneMpeg.Controls.Add(Me.chkNMPEG_APE)
        Me.groupNoneMpeg.Controls.Add(Me.chkNMPEG_ID3v2)
        Me.groupNoneMpeg.Controls.Add(Me.chkNMPEG_ID3v1)
        Me.groupNoneMpeg.Location = New System.Drawing.Point(6, 103)
        Me.groupNoneMpeg.Name = "groupNoneMpeg"
        Me.groupNoneMpeg.Size = New System.Drawing.Size(484, 73)
        Me.groupNoneMpeg.TabIndex = 1
        Me.groupNoneMpeg.TabStop = False
        Me.groupNoneMpeg.Text = "Andere Formate"
        '
        'chkNMPEG_APE
        '
        Me.chkNMPEG_APE.AutoSize = True
        Me.chkNMPEG_APE.Location = New System.Drawing.Point(198, 21)
        Me.chkNMPEG_APE.Name = "chkNMPEG_APE"
        Me.chkNMPEG_APE.Size = New System.Drawing.Size(45, 17)
        Me.chkNMPEG_APE.TabIndex = 5
        Me.chkNMPEG_APE.Text = "APE"
        Me.chkNMPEG_APE.UseVisualStyleBackColor = True
        '
        'chkNMPEG_ID3v2
        '
        Me.chkNMPEG_ID3v2.AutoSize = True
        Me.chkNMPEG_ID3v2.Location = New System.Drawing.Point(341, 21)
        Me.chkNMPEG_ID3v2.Name = "chkNMPEG_ID3v2"
        Me.chkNMPEG_ID3v2.Size = New System.Drawing.Size(54, 17)
        Me.chkNMPEG_ID3v2.TabIndex = 4
        Me.chkNMPEG_ID3v2.Text = "ID3v2"
        Me.chkNMPEG_ID3v2.UseVisualStyleBackColor = True
        '
        'chkNMPEG_ID3v1
        '
        Me.chkNMPEG_ID3v1.AutoSize = True
        Me.chkNMPEG_ID3v1.Location = New System.Drawing.Point(46, 21)
        Me.chkNMPEG_ID3v1.Name = "chkNMPEG_ID3v1"
        Me.chkNMPEG_ID3v1.Size = New System.Drawing.Size(54, 17)
        Me.chkNMPEG_ID3v1.TabIndex = 3
        Me.chkNMPEG_ID3v1.Text = "ID3v1"
        Me.chkNMPEG_ID3v1.UseVisualStyleBackColor = True
        '
        'groupTagMpeg
        '
        Me.groupTagMpeg.Controls.Add(Me.chkMPEG_APE)
        Me.groupTagMpeg.Controls.Add(Me.chkMPEG_ID3v2)
        Me.groupTagMpeg.Controls.Add(Me.chkMPEG_ID3v1)
        Me.groupTagMpeg.Location = New System.Drawing.Point(6, 6)
        Me.groupTagMpeg.Name = "groupTagMpeg"
        Me.groupTagMpeg.Size = New System.Drawing.Size(484, 73)
        Me.groupTagMpeg.TabIndex = 0
        Me.groupTagMpeg.TabStop = False
        Me.groupTagMpeg.Text = "Mpeg Dateien"
        '
        'chkMPEG_APE
        '
        Me.chkMPEG_APE.AutoSize = True
        Me.chkMPEG_APE.Location = New System.Drawing.Point(198, 21)
        Me.chkMPEG_APE.Name = "chkMPEG_APE"
        Me.chkMPEG_APE.Size = New System.Drawing.Size(45, 17)
        Me.chkMPEG_APE.TabIndex = 2
        Me.chkMPEG_APE.Text = "APE"
        Me.chkMPEG_APE.UseVisualStyleBackColor = True
        '
        'chkMPEG_ID3v2
        '
        Me.chkMPEG_ID3v2.AutoSize = True
        Me.chkMPEG_ID3v2.Location = New System.Drawing.Point(341, 21)
        Me.chkMPEG_ID3v2.Name = "chkMPEG_ID3v2"
        Me.chkMPEG_ID3v2.Size = New System.Drawing.Size(54, 17)
        Me.chkMPEG_ID3v2.TabIndex = 1
        Me.chkMPEG_ID3v2.Text = "ID3v2"
        Me.chkMPEG_ID3v2.UseVisualStyleBackColor = True
        '
        'chkMPEG_ID3v1
        '
        Me.chkMPEG_ID3v1.AutoSize = True
        Me.chkMPEG_ID3v1.Location = New System.Drawing.Point(46, 21)
        Me.chkMPEG_ID3v1.Name = "chkMPEG_ID3v1"
        Me.chkMPEG_ID3v1.Size = New System.Drawing.Size(54, 17)
        Me.chkMPEG_ID3v1.TabIndex = 0
        Me.chkMPEG_ID3v1.Text = "ID3v1"
        Me.chkMPEG_ID3v1.UseVisualStyleBackColor = True
        '
        'tabSocial
        '
        Me.tabSocial.Controls.Add(Me.groupTwitter)
        Me.tabSocial.Controls.Add(Me.chkUseTwitter)
        Me.tabSocial.Location = New System.Drawing.Point(4, 22)
        Me.tabSocial.Name = "tabSocial"
        Me.tabSocial.Padding = New System.Windows.Forms.Padding(3)
        Me.tabSocial.Size = New System.Drawing.Size(496, 296)
        Me.tabSocial.TabIndex = 8
        Me.tabSocial.Text = "Social"
        Me.tabSocial.UseVisualStyleBackColor = True
        '
        'groupTwitter
        '
        Me.groupTwitter.Controls.Add(Me.Label3)
        Me.groupTwitter.Controls.Add(Me.Label2)
        Me.groupTwitter.Controls.Add(Me.txtMsg)
        Me.groupTwitter.Controls.Add(Me.btnAuth)
        Me.groupTwitter.Controls.Add(Me.Label1)
        Me.groupTwitter.Location = New System.Drawing.Point(16, 40)
        Me.groupTwitter.Name = "groupTwitter"
        Me.groupTwitter.Size = New System.Drawing.Size(464, 236)
        Me.groupTwitter.TabIndex = 1
        Me.groupTwitter.TabStop = False
        Me.groupTwitter.Text = "Twitter"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(138, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(320, 106)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "%s = source filename" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "%d = target filename" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "%a = artist" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "%b = album" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "%t = target format" & Global.Microsoft.VisualBasic.ChrW(13) & _
            Global.Microsoft.VisualBasic.ChrW(10) & "%f = source format" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "%i = title"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Variables :"
        '
        'txtMsg
        '
        Me.txtMsg.Location = New System.Drawing.Point(138, 28)
        Me.txtMsg.Name = "txtMsg"
        Me.txtMsg.Size = New System.Drawing.Size(320, 22)
        Me.txtMsg.TabIndex = 2
        Me.txtMsg.Text = "I convert with GXT %s to %f"
        '
        'btnAuth
        '
        Me.btnAuth.Location = New System.Drawing.Point(383, 207)
        Me.btnAuth.Name = "btnAuth"
        Me.btnAuth.Size = New System.Drawing.Size(75, 23)
        Me.btnAuth.TabIndex = 1
        Me.btnAuth.Text = "Authorize "
        Me.btnAuth.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Twitter Message :"
        '
        'chkUseTwitter
        '
        Me.chkUseTwitter.AutoSize = True
        Me.chkUseTwitter.Location = New System.Drawing.Point(16, 17)
        Me.chkUseTwitter.Name = "chkUseTwitter"
        Me.chkUseTwitter.Size = New System.Drawing.Size(86, 17)
        Me.chkUseTwitter.TabIndex = 0
        Me.chkUseTwitter.Text = "Post Twitter"
        Me.chkUseTwitter.UseVisualStyleBackColor = True
        '
        'imgFlag
        '
        Me.imgFlag.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imgFlag.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgFlag.TransparentColor = System.Drawing.Color.Transparent
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(424, 428)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(88, 32)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Abbrechen"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(330, 428)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(88, 32)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "Speichern"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'lblDecoderVersion
        '
        Me.lblDecoderVersion.AutoSize = True
        Me.lblDecoderVersion.Location = New System.Drawing.Point(9, 438)
        Me.lblDecoderVersion.Name = "lblDecoderVersion"
        Me.lblDecoderVersion.Size = New System.Drawing.Size(0, 13)
        Me.lblDecoderVersion.TabIndex = 5
        '
        'lblHeader
        '
        Me.lblHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblHeader.AutoSize = True
        Me.lblHeader.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(73, 20)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(170, 32)
        Me.lblHeader.TabIndex = 9
        Me.lblHeader.Text = "Einstellungen"
        '
        'menuPattern
        '
        Me.menuPattern.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ArtistToolStripMenuItem, Me.AlbumToolStripMenuItem, Me.TitleToolStripMenuItem, Me.TrackToolStripMenuItem, Me.YearToolStripMenuItem})
        Me.menuPattern.Name = "menuPattern"
        Me.menuPattern.Size = New System.Drawing.Size(111, 114)
        '
        'ArtistToolStripMenuItem
        '
        Me.ArtistToolStripMenuItem.Name = "ArtistToolStripMenuItem"
        Me.ArtistToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.ArtistToolStripMenuItem.Text = "Artist"
        '
        'AlbumToolStripMenuItem
        '
        Me.AlbumToolStripMenuItem.Name = "AlbumToolStripMenuItem"
        Me.AlbumToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.AlbumToolStripMenuItem.Text = "Album"
        '
        'TitleToolStripMenuItem
        '
        Me.TitleToolStripMenuItem.Name = "TitleToolStripMenuItem"
        Me.TitleToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.TitleToolStripMenuItem.Text = "Title"
        '
        'TrackToolStripMenuItem
        '
        Me.TrackToolStripMenuItem.Name = "TrackToolStripMenuItem"
        Me.TrackToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.TrackToolStripMenuItem.Text = "Track"
        '
        'YearToolStripMenuItem
        '
        Me.YearToolStripMenuItem.Name = "YearToolStripMenuItem"
        Me.YearToolStripMenuItem.Size = New System.Drawing.Size(110, 22)
        Me.YearToolStripMenuItem.Text = "Year"
        '
        'menuDeli
        '
        Me.menuDeli.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem3, Me.ToolStripMenuItem2, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5})
        Me.menuDeli.Name = "menuDeli"
        Me.menuDeli.Size = New System.Drawing.Size(96, 92)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(95, 22)
        Me.ToolStripMenuItem3.Text = """-"""
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(95, 22)
        Me.ToolStripMenuItem2.Text = """_"""
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(95, 22)
        Me.ToolStripMenuItem4.Text = """ - """
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(95, 22)
        Me.ToolStripMenuItem5.Text = """ _ """
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = Global.My.Resources.Resources.gear1
        Me.PictureBox1.Location = New System.Drawing.Point(12, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(55, 53)
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(534, 471)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lblDecoderVersion)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.tab)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Einstellungen"
        Me.tab.ResumeLayout(False)
        Me.tabPath.ResumeLayout(False)
        Me.tabPath.PerformLayout()
        Me.tabNaming.ResumeLayout(False)
        Me.tabNaming.PerformLayout()
        Me.groupOverwriteSettings.ResumeLayout(False)
        Me.groupOverwriteSettings.PerformLayout()
        Me.tabAddIn.ResumeLayout(False)
        Me.tabAddIn.PerformLayout()
        Me.tabPrePlugin.ResumeLayout(False)
        Me.tabPostPlugins.ResumeLayout(False)
        Me.tabTag.ResumeLayout(False)
        Me.groupNoneMpeg.ResumeLayout(False)
        Me.groupNoneMpeg.PerformLayout()
        Me.groupTagMpeg.ResumeLayout(False)
        Me.groupTagMpeg.PerformLayout()
        Me.tabSocial.ResumeLayout(False)
        Me.tabSocial.PerformLayout()
        Me.groupTwitter.ResumeLayout(False)
        Me.groupTwitter.PerformLayout()
        Me.menuPattern.ResumeLayout(False)
        Me.menuDeli.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tab As System.Windows.Forms.TabControl
    Friend WithEvents tabPath As System.Windows.Forms.TabPage
    Friend WithEvents tabAddIn As System.Windows.Forms.TabPage
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents tabNaming As System.Windows.Forms.TabPage
    Friend WithEvents lblTempPath As System.Windows.Forms.Label
    Friend WithEvents lblOutputPath1 As System.Windows.Forms.Label
    Friend WithEvents btnInputPath As System.Windows.Forms.Button
    Friend WithEvents btnTempPath As System.Windows.Forms.Button
    Friend WithEvents btnOutputPath As System.Windows.Forms.Button
    Friend WithEvents txtInputPath As System.Windows.Forms.TextBox
    Friend WithEvents txtTempPath As System.Windows.Forms.TextBox
    Friend WithEvents txtOutputPath As System.Windows.Forms.TextBox
    Friend WithEvents lblInputPath As System.Windows.Forms.Label
    Friend WithEvents sFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents lvAddins As System.Windows.Forms.ListView
    Friend WithEvents colAddIns As System.Windows.Forms.ColumnHeader
    Friend WithEvents colFormat As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnConfigAddIns As System.Windows.Forms.Button
    Friend WithEvents btnAboutAddIns As System.Windows.Forms.Button
    Friend WithEvents lblDecoderVersion As System.Windows.Forms.Label
    Friend WithEvents tabPrePlugin As System.Windows.Forms.TabPage
    Friend WithEvents tabTag As System.Windows.Forms.TabPage
    Friend WithEvents btnConfigPlugins As System.Windows.Forms.Button
    Friend WithEvents btnAboutPlugins As System.Windows.Forms.Button
    Friend WithEvents lvPrePlugins As System.Windows.Forms.ListView
    Friend WithEvents colPlugins As System.Windows.Forms.ColumnHeader
    Friend WithEvents colProcess As System.Windows.Forms.ColumnHeader
    Friend WithEvents groupNoneMpeg As System.Windows.Forms.GroupBox
    Friend WithEvents chkNMPEG_APE As System.Windows.Forms.CheckBox
    Friend WithEvents chkNMPEG_ID3v2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkNMPEG_ID3v1 As System.Windows.Forms.CheckBox
    Friend WithEvents groupTagMpeg As System.Windows.Forms.GroupBox
    Friend WithEvents chkMPEG_APE As System.Windows.Forms.CheckBox
    Friend WithEvents chkMPEG_ID3v2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMPEG_ID3v1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents imgFlag As System.Windows.Forms.ImageList
    Friend WithEvents lblDel3 As System.Windows.Forms.Label
    Friend WithEvents lblDel2 As System.Windows.Forms.Label
    Friend WithEvents lblDel1 As System.Windows.Forms.Label
    Friend WithEvents lblPatter4 As System.Windows.Forms.Label
    Friend WithEvents lblPatter3 As System.Windows.Forms.Label
    Friend WithEvents lblPatter2 As System.Windows.Forms.Label
    Friend WithEvents lblPatter1 As System.Windows.Forms.Label
    Friend WithEvents groupOverwriteSettings As System.Windows.Forms.GroupBox
    Friend WithEvents optOverwrite3 As System.Windows.Forms.RadioButton
    Friend WithEvents optOverwrite2 As System.Windows.Forms.RadioButton
    Friend WithEvents optOverwrite1 As System.Windows.Forms.RadioButton
    Friend WithEvents optOverwrite0 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbStdAddIn As System.Windows.Forms.ComboBox
    Friend WithEvents lblStdAddIn As System.Windows.Forms.Label
    Friend WithEvents chkSaveLastUsed As System.Windows.Forms.CheckBox
    Friend WithEvents optFilename2 As System.Windows.Forms.RadioButton
    Friend WithEvents cmbAddition As System.Windows.Forms.ComboBox
    Friend WithEvents optFilename1 As System.Windows.Forms.RadioButton
    Friend WithEvents optFilename0 As System.Windows.Forms.RadioButton
    Friend WithEvents menuPattern As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ArtistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlbumToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TitleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuDeli As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkLastDirectory As System.Windows.Forms.CheckBox
    Friend WithEvents tabPostPlugins As System.Windows.Forms.TabPage
    Friend WithEvents btnConfigPostPlugins As System.Windows.Forms.Button
    Friend WithEvents btnAboutPostPlugins As System.Windows.Forms.Button
    Friend WithEvents lvPostPlugins As System.Windows.Forms.ListView
    Public WithEvents colPostPlugins As System.Windows.Forms.ColumnHeader
    Public WithEvents colPostProcess As System.Windows.Forms.ColumnHeader
    Friend WithEvents tabSocial As System.Windows.Forms.TabPage
    Friend WithEvents groupTwitter As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtMsg As System.Windows.Forms.TextBox
    Friend WithEvents btnAuth As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkUseTwitter As System.Windows.Forms.CheckBox
End Class
End Namespace
