Namespace AddIns.landezo.net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _set_Files
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl1 überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.radioGroup_Naming = New DevExpress.XtraEditors.RadioGroup()
        Me.groupAdditionalInfo = New DevExpress.XtraEditors.GroupControl()
        Me.cmbAdditions = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.groupTagPatterns = New DevExpress.XtraEditors.GroupControl()
        Me.groupFileOverwiteSettings = New DevExpress.XtraEditors.GroupControl()
        Me.radioOverwrite = New DevExpress.XtraEditors.RadioGroup()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblPatter1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblDel1 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPatter2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblDel2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPatter3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblDel3 = New DevExpress.XtraEditors.LabelControl()
        Me.lblPatter4 = New DevExpress.XtraEditors.LabelControl()
        CType(Me.radioGroup_Naming.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.groupAdditionalInfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupAdditionalInfo.SuspendLayout()
        CType(Me.cmbAdditions.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.groupTagPatterns, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupTagPatterns.SuspendLayout()
        CType(Me.groupFileOverwiteSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupFileOverwiteSettings.SuspendLayout()
        CType(Me.radioOverwrite.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.menuPattern.SuspendLayout()
        Me.menuDeli.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'radioGroup_Naming
        '
        Me.radioGroup_Naming.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.radioGroup_Naming.Location = New System.Drawing.Point(14, 18)
        Me.radioGroup_Naming.Name = "radioGroup_Naming"
        Me.radioGroup_Naming.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Like source file"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Like source fileand  additional info"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Tag patterns")})
        Me.radioGroup_Naming.Size = New System.Drawing.Size(404, 96)
        Me.radioGroup_Naming.TabIndex = 0
        '
        'groupAdditionalInfo
        '
        Me.groupAdditionalInfo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupAdditionalInfo.Controls.Add(Me.cmbAdditions)
        Me.groupAdditionalInfo.Enabled = False
        Me.groupAdditionalInfo.Location = New System.Drawing.Point(14, 120)
        Me.groupAdditionalInfo.Name = "groupAdditionalInfo"
        Me.groupAdditionalInfo.Size = New System.Drawing.Size(404, 68)
        Me.groupAdditionalInfo.TabIndex = 1
        Me.groupAdditionalInfo.Text = "Like source file and additional Info"
        '
        'cmbAdditions
        '
        Me.cmbAdditions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbAdditions.Location = New System.Drawing.Point(18, 33)
        Me.cmbAdditions.Name = "cmbAdditions"
        Me.cmbAdditions.Properties.AccessibleRole = System.Windows.Forms.AccessibleRole.ComboBox
        Me.cmbAdditions.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.DropDown)})
        Me.cmbAdditions.Properties.Items.AddRange(New Object() {"Add random number", "Add <_conv> string", "Add date string <01012007>"})
        Me.cmbAdditions.Properties.PopupSizeable = True
        Me.cmbAdditions.Size = New System.Drawing.Size(371, 20)
        Me.cmbAdditions.TabIndex = 0
        '
        'groupTagPatterns
        '
        Me.groupTagPatterns.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupTagPatterns.Controls.Add(Me.TableLayoutPanel1)
        Me.groupTagPatterns.Enabled = False
        Me.groupTagPatterns.Location = New System.Drawing.Point(14, 194)
        Me.groupTagPatterns.Name = "groupTagPatterns"
        Me.groupTagPatterns.Size = New System.Drawing.Size(404, 87)
        Me.groupTagPatterns.TabIndex = 2
        Me.groupTagPatterns.Text = "Tag Patterns"
        '
        'groupFileOverwiteSettings
        '
        Me.groupFileOverwiteSettings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupFileOverwiteSettings.Controls.Add(Me.radioOverwrite)
        Me.groupFileOverwiteSettings.Location = New System.Drawing.Point(14, 287)
        Me.groupFileOverwiteSettings.Name = "groupFileOverwiteSettings"
        Me.groupFileOverwiteSettings.Size = New System.Drawing.Size(404, 137)
        Me.groupFileOverwiteSettings.TabIndex = 3
        Me.groupFileOverwiteSettings.Text = "File overwrite settings"
        '
        'radioOverwrite
        '
        Me.radioOverwrite.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.radioOverwrite.Location = New System.Drawing.Point(18, 32)
        Me.radioOverwrite.Name = "radioOverwrite"
        Me.radioOverwrite.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Overwrite existing file"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Add random number to prevent overwrite"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Add ""_conv"" to prevent overwrite"), New DevExpress.XtraEditors.Controls.RadioGroupItem(Nothing, "Add date to prevent overwrite")})
        Me.radioOverwrite.Size = New System.Drawing.Size(371, 88)
        Me.radioOverwrite.TabIndex = 0
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(343, 430)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "Save"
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
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 7
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.64706!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.803922!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.64706!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.803922!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.64706!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 9.803922!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.64706!))
        Me.TableLayoutPanel1.Controls.Add(Me.lblPatter4, 6, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDel3, 5, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPatter3, 4, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDel2, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPatter2, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblDel1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lblPatter1, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(18, 33)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(371, 26)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'lblPatter1
        '
        Me.lblPatter1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblPatter1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.lblPatter1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPatter1.Location = New System.Drawing.Point(3, 3)
        Me.lblPatter1.Name = "lblPatter1"
        Me.lblPatter1.Size = New System.Drawing.Size(59, 20)
        Me.lblPatter1.TabIndex = 0
        '
        'lblDel1
        '
        Me.lblDel1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDel1.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.lblDel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDel1.Location = New System.Drawing.Point(68, 3)
        Me.lblDel1.Name = "lblDel1"
        Me.lblDel1.Size = New System.Drawing.Size(30, 20)
        Me.lblDel1.TabIndex = 1
        '
        'lblPatter2
        '
        Me.lblPatter2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblPatter2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.lblPatter2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPatter2.Location = New System.Drawing.Point(104, 3)
        Me.lblPatter2.Name = "lblPatter2"
        Me.lblPatter2.Size = New System.Drawing.Size(59, 20)
        Me.lblPatter2.TabIndex = 2
        '
        'lblDel2
        '
        Me.lblDel2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDel2.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.lblDel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDel2.Location = New System.Drawing.Point(169, 3)
        Me.lblDel2.Name = "lblDel2"
        Me.lblDel2.Size = New System.Drawing.Size(30, 20)
        Me.lblDel2.TabIndex = 3
        '
        'lblPatter3
        '
        Me.lblPatter3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblPatter3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.lblPatter3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPatter3.Location = New System.Drawing.Point(205, 3)
        Me.lblPatter3.Name = "lblPatter3"
        Me.lblPatter3.Size = New System.Drawing.Size(59, 20)
        Me.lblPatter3.TabIndex = 4
        '
        'lblDel3
        '
        Me.lblDel3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblDel3.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.lblDel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblDel3.Location = New System.Drawing.Point(270, 3)
        Me.lblDel3.Name = "lblDel3"
        Me.lblDel3.Size = New System.Drawing.Size(30, 20)
        Me.lblDel3.TabIndex = 5
        '
        'lblPatter4
        '
        Me.lblPatter4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.lblPatter4.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.UltraFlat
        Me.lblPatter4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblPatter4.Location = New System.Drawing.Point(306, 3)
        Me.lblPatter4.Name = "lblPatter4"
        Me.lblPatter4.Size = New System.Drawing.Size(62, 20)
        Me.lblPatter4.TabIndex = 6
        '
        '_set_Files
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.groupTagPatterns)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.groupFileOverwiteSettings)
        Me.Controls.Add(Me.groupAdditionalInfo)
        Me.Controls.Add(Me.radioGroup_Naming)
        Me.Name = "_set_Files"
        Me.Size = New System.Drawing.Size(435, 464)
        CType(Me.radioGroup_Naming.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.groupAdditionalInfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupAdditionalInfo.ResumeLayout(False)
        CType(Me.cmbAdditions.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.groupTagPatterns, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupTagPatterns.ResumeLayout(False)
        CType(Me.groupFileOverwiteSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupFileOverwiteSettings.ResumeLayout(False)
        CType(Me.radioOverwrite.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.menuPattern.ResumeLayout(False)
        Me.menuDeli.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents radioGroup_Naming As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents groupAdditionalInfo As DevExpress.XtraEditors.GroupControl
    Friend WithEvents groupTagPatterns As DevExpress.XtraEditors.GroupControl
    Friend WithEvents groupFileOverwiteSettings As DevExpress.XtraEditors.GroupControl
    Friend WithEvents radioOverwrite As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmbAdditions As DevExpress.XtraEditors.ComboBoxEdit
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
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblPatter4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDel3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPatter3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPatter2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDel1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPatter1 As DevExpress.XtraEditors.LabelControl

End Class
End Namespace
