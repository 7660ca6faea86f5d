Namespace AddIns.landezo.net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _set_GUIPlugins
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.navGUI = New DevExpress.XtraNavBar.NavBarControl()
        Me.configPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.ctlPanel = New DevExpress.XtraEditors.PanelControl()
        CType(Me.navGUI, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.configPanel.SuspendLayout()
        CType(Me.ctlPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'navGUI
        '
        Me.navGUI.ActiveGroup = Nothing
        Me.navGUI.Dock = System.Windows.Forms.DockStyle.Fill
        Me.navGUI.Location = New System.Drawing.Point(3, 3)
        Me.navGUI.Name = "navGUI"
        Me.navGUI.OptionsNavPane.ExpandedWidth = 436
        Me.navGUI.Size = New System.Drawing.Size(436, 194)
        Me.navGUI.TabIndex = 16
        Me.navGUI.Text = "NavBarControl1"
        '
        'configPanel
        '
        Me.configPanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.configPanel.ColumnCount = 1
        Me.configPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.configPanel.Controls.Add(Me.navGUI, 0, 0)
        Me.configPanel.Controls.Add(Me.ctlPanel, 0, 1)
        Me.configPanel.Location = New System.Drawing.Point(3, 3)
        Me.configPanel.Name = "configPanel"
        Me.configPanel.RowCount = 2
        Me.configPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.configPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.configPanel.Size = New System.Drawing.Size(442, 404)
        Me.configPanel.TabIndex = 17
        '
        'ctlPanel
        '
        Me.ctlPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctlPanel.Location = New System.Drawing.Point(3, 203)
        Me.ctlPanel.Name = "ctlPanel"
        Me.ctlPanel.Size = New System.Drawing.Size(436, 198)
        Me.ctlPanel.TabIndex = 17
        '
        '_set_GUIPlugins
        '
        Me.Controls.Add(Me.configPanel)
        Me.Name = "_set_GUIPlugins"
        Me.Size = New System.Drawing.Size(448, 410)
        CType(Me.navGUI, System.ComponentModel.ISupportInitialize).EndInit()
        Me.configPanel.ResumeLayout(False)
        CType(Me.ctlPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents navGUI As DevExpress.XtraNavBar.NavBarControl
    Public WithEvents configPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ctlPanel As DevExpress.XtraEditors.PanelControl
End Class
End Namespace
