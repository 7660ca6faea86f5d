Namespace AddIns.landezo.net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _Settings
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Splitter = New DevExpress.XtraEditors.SplitContainerControl()
        Me.navSettings = New DevExpress.XtraNavBar.NavBarControl()
        Me.groupSettings = New DevExpress.XtraNavBar.NavBarGroup()
        Me.itemPath = New DevExpress.XtraNavBar.NavBarItem()
        Me.itemFile = New DevExpress.XtraNavBar.NavBarItem()
        Me.itemAddins = New DevExpress.XtraNavBar.NavBarItem()
        Me.itemPrePlugins = New DevExpress.XtraNavBar.NavBarItem()
        Me.itemPostPlugins = New DevExpress.XtraNavBar.NavBarItem()
        Me.itemTag = New DevExpress.XtraNavBar.NavBarItem()
        Me.itemGUI = New DevExpress.XtraNavBar.NavBarItem()
        Me.itemSocial = New DevExpress.XtraNavBar.NavBarItem()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        CType(Me.Splitter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Splitter.SuspendLayout()
        CType(Me.navSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Splitter
        '
        Me.Splitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Splitter.Location = New System.Drawing.Point(0, 0)
        Me.Splitter.Name = "Splitter"
        '
        'Splitter.Panel1
        '
        Me.Splitter.Panel1.Controls.Add(Me.navSettings)
        Me.Splitter.Panel1.Text = "Panel1"
        '
        'Splitter.Panel2
        '
        Me.Splitter.Panel2.AppearanceCaption.Image = My.Resources.Resources.preferences1
        Me.Splitter.Panel2.AppearanceCaption.Options.UseImage = True
        Me.Splitter.Panel2.Controls.Add(Me.PictureEdit1)
        Me.Splitter.Panel2.Text = "Panel2"
        Me.Splitter.Size = New System.Drawing.Size(688, 554)
        Me.Splitter.SplitterPosition = 177
        Me.Splitter.TabIndex = 0
        Me.Splitter.Text = "SplitContainerControl1"
        '
        'navSettings
        '
        Me.navSettings.ActiveGroup = Me.groupSettings
        Me.navSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.navSettings.Groups.AddRange(New DevExpress.XtraNavBar.NavBarGroup() {Me.groupSettings})
        Me.navSettings.Items.AddRange(New DevExpress.XtraNavBar.NavBarItem() {Me.itemPath, Me.itemFile, Me.itemAddins, Me.itemPrePlugins, Me.itemPostPlugins, Me.itemTag, Me.itemSocial, Me.itemGUI})
        Me.navSettings.Location = New System.Drawing.Point(0, 0)
        Me.navSettings.Name = "navSettings"
        Me.navSettings.OptionsNavPane.ExpandedWidth = 177
        Me.navSettings.Size = New System.Drawing.Size(177, 554)
        Me.navSettings.TabIndex = 0
        Me.navSettings.Text = "NavBarControl1"
        '
        'groupSettings
        '
        Me.groupSettings.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.groupSettings.Appearance.Options.UseFont = True
        Me.groupSettings.Caption = "Settings"
        Me.groupSettings.Expanded = True
        Me.groupSettings.ItemLinks.AddRange(New DevExpress.XtraNavBar.NavBarItemLink() {New DevExpress.XtraNavBar.NavBarItemLink(Me.itemPath), New DevExpress.XtraNavBar.NavBarItemLink(Me.itemFile), New DevExpress.XtraNavBar.NavBarItemLink(Me.itemAddins), New DevExpress.XtraNavBar.NavBarItemLink(Me.itemPrePlugins), New DevExpress.XtraNavBar.NavBarItemLink(Me.itemPostPlugins), New DevExpress.XtraNavBar.NavBarItemLink(Me.itemGUI), New DevExpress.XtraNavBar.NavBarItemLink(Me.itemTag), New DevExpress.XtraNavBar.NavBarItemLink(Me.itemSocial)})
        Me.groupSettings.Name = "groupSettings"
        Me.groupSettings.SmallImage = My.Resources.Resources.preferences
        '
        'itemPath
        '
        Me.itemPath.Caption = "Path"
        Me.itemPath.LargeImage = My.Resources.Resources.folder
        Me.itemPath.Name = "itemPath"
        Me.itemPath.SmallImage = My.Resources.Resources.folder
        '
        'itemFile
        '
        Me.itemFile.Caption = "File"
        Me.itemFile.LargeImage = My.Resources.Resources.document_music
        Me.itemFile.Name = "itemFile"
        Me.itemFile.SmallImage = My.Resources.Resources.document_music
        '
        'itemAddins
        '
        Me.itemAddins.Caption = "Addins"
        Me.itemAddins.LargeImage = My.Resources.Resources.gear_replace
        Me.itemAddins.Name = "itemAddins"
        Me.itemAddins.SmallImage = My.Resources.Resources.gear_replace
        '
        'itemPrePlugins
        '
        Me.itemPrePlugins.Caption = "Pre Plugins"
        Me.itemPrePlugins.LargeImage = My.Resources.Resources.gears_run
        Me.itemPrePlugins.Name = "itemPrePlugins"
        Me.itemPrePlugins.SmallImage = My.Resources.Resources.gears_run
        '
        'itemPostPlugins
        '
        Me.itemPostPlugins.Caption = "Post Plugins"
        Me.itemPostPlugins.LargeImage = My.Resources.Resources.gears_stop
        Me.itemPostPlugins.Name = "itemPostPlugins"
        Me.itemPostPlugins.SmallImage = My.Resources.Resources.gears_stop
        '
        'itemTag
        '
        Me.itemTag.Caption = "Tags"
        Me.itemTag.LargeImage = My.Resources.Resources.table_row_edit
        Me.itemTag.Name = "itemTag"
        Me.itemTag.SmallImage = My.Resources.Resources.table_row_edit
        '
        'itemGUI
        '
        Me.itemGUI.Caption = "GUI Plugins"
        Me.itemGUI.LargeImage = My.Resources.Resources.window_sidebar1
        Me.itemGUI.Name = "itemGUI"
        Me.itemGUI.SmallImage = My.Resources.Resources.window_sidebar2
        '
        'itemSocial
        '
        Me.itemSocial.Caption = "Social"
        Me.itemSocial.LargeImage = My.Resources.Resources.users_family
        Me.itemSocial.Name = "itemSocial"
        Me.itemSocial.SmallImage = My.Resources.Resources.users_family
        '
        'PictureEdit1
        '
        Me.PictureEdit1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PictureEdit1.EditValue = My.Resources.Resources.preferences1
        Me.PictureEdit1.Enabled = False
        Me.PictureEdit1.Location = New System.Drawing.Point(0, 0)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Size = New System.Drawing.Size(506, 554)
        Me.PictureEdit1.TabIndex = 0
        '
        '_Settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(688, 554)
        Me.Controls.Add(Me.Splitter)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "_Settings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        CType(Me.Splitter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Splitter.ResumeLayout(False)
        CType(Me.navSettings, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Splitter As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents navSettings As DevExpress.XtraNavBar.NavBarControl
    Friend WithEvents groupSettings As DevExpress.XtraNavBar.NavBarGroup
    Friend WithEvents itemPath As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents itemFile As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents itemAddins As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents itemPrePlugins As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents itemPostPlugins As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents itemTag As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents itemSocial As DevExpress.XtraNavBar.NavBarItem
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents itemGUI As DevExpress.XtraNavBar.NavBarItem
End Class
End Namespace
