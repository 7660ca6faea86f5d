Namespace AddIns.landezo.net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _set_PostPlugins
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnAbout = New DevExpress.XtraEditors.SimpleButton()
        Me.btnConfig = New DevExpress.XtraEditors.SimpleButton()
        Me.lstAddins = New DevExpress.XtraEditors.ListBoxControl()
        CType(Me.lstAddins, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnAbout
        '
        Me.btnAbout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAbout.Location = New System.Drawing.Point(197, 365)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(90, 23)
        Me.btnAbout.TabIndex = 15
        Me.btnAbout.Text = "About"
        '
        'btnConfig
        '
        Me.btnConfig.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfig.Location = New System.Drawing.Point(293, 365)
        Me.btnConfig.Name = "btnConfig"
        Me.btnConfig.Size = New System.Drawing.Size(90, 23)
        Me.btnConfig.TabIndex = 14
        Me.btnConfig.Text = "Config"
        '
        'lstAddins
        '
        Me.lstAddins.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstAddins.Location = New System.Drawing.Point(15, 15)
        Me.lstAddins.Name = "lstAddins"
        Me.lstAddins.Size = New System.Drawing.Size(368, 344)
        Me.lstAddins.TabIndex = 13
        '
        '_set_PostPlugins
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnAbout)
        Me.Controls.Add(Me.btnConfig)
        Me.Controls.Add(Me.lstAddins)
        Me.Name = "_set_PostPlugins"
        Me.Size = New System.Drawing.Size(398, 402)
        CType(Me.lstAddins, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnAbout As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnConfig As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lstAddins As DevExpress.XtraEditors.ListBoxControl

End Class
End Namespace
