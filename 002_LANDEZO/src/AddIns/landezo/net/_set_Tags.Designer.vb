Namespace AddIns.landezo.net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _set_Tags
    Inherits DevExpress.XtraEditors.XtraUserControl

    'XtraUserControl 重写 Dispose，以清理组件列表。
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
        Me.groupMPegFiles = New DevExpress.XtraEditors.GroupControl()
        Me.groupOtherFiles = New DevExpress.XtraEditors.GroupControl()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.chkMPEG_ID3v1 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMPEG_ID3v2 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkMPEG_APE = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNMPEG_APE = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNMPEG_ID3v2 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNMPEG_ID3v1 = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.groupMPegFiles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupMPegFiles.SuspendLayout()
        CType(Me.groupOtherFiles, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupOtherFiles.SuspendLayout()
        CType(Me.chkMPEG_ID3v1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMPEG_ID3v2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMPEG_APE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNMPEG_APE.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNMPEG_ID3v2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkNMPEG_ID3v1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'groupMPegFiles
        '
        Me.groupMPegFiles.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupMPegFiles.Controls.Add(Me.chkMPEG_APE)
        Me.groupMPegFiles.Controls.Add(Me.chkMPEG_ID3v2)
        Me.groupMPegFiles.Controls.Add(Me.chkMPEG_ID3v1)
        Me.groupMPegFiles.Location = New System.Drawing.Point(13, 16)
        Me.groupMPegFiles.Name = "groupMPegFiles"
        Me.groupMPegFiles.Size = New System.Drawing.Size(363, 100)
        Me.groupMPegFiles.TabIndex = 0
        Me.groupMPegFiles.Text = "Mpeg Files"
        '
        'groupOtherFiles
        '
        Me.groupOtherFiles.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupOtherFiles.Controls.Add(Me.chkNMPEG_APE)
        Me.groupOtherFiles.Controls.Add(Me.chkNMPEG_ID3v2)
        Me.groupOtherFiles.Controls.Add(Me.chkNMPEG_ID3v1)
        Me.groupOtherFiles.Location = New System.Drawing.Point(13, 135)
        Me.groupOtherFiles.Name = "groupOtherFiles"
        Me.groupOtherFiles.Size = New System.Drawing.Size(363, 100)
        Me.groupOtherFiles.TabIndex = 1
        Me.groupOtherFiles.Text = "Other Files"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(293, 331)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(83, 27)
        Me.btnSave.TabIndex = 2
        Me.btnSave.Text = "Save"
        '
        'chkMPEG_ID3v1
        '
        Me.chkMPEG_ID3v1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkMPEG_ID3v1.Location = New System.Drawing.Point(19, 47)
        Me.chkMPEG_ID3v1.Name = "chkMPEG_ID3v1"
        Me.chkMPEG_ID3v1.Properties.Caption = "ID3v1"
        Me.chkMPEG_ID3v1.Size = New System.Drawing.Size(92, 19)
        Me.chkMPEG_ID3v1.TabIndex = 0
        '
        'chkMPEG_ID3v2
        '
        Me.chkMPEG_ID3v2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkMPEG_ID3v2.Location = New System.Drawing.Point(134, 47)
        Me.chkMPEG_ID3v2.Name = "chkMPEG_ID3v2"
        Me.chkMPEG_ID3v2.Properties.Caption = "ID3v2"
        Me.chkMPEG_ID3v2.Size = New System.Drawing.Size(92, 19)
        Me.chkMPEG_ID3v2.TabIndex = 1
        '
        'chkMPEG_APE
        '
        Me.chkMPEG_APE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkMPEG_APE.Location = New System.Drawing.Point(249, 47)
        Me.chkMPEG_APE.Name = "chkMPEG_APE"
        Me.chkMPEG_APE.Properties.Caption = "APE"
        Me.chkMPEG_APE.Size = New System.Drawing.Size(92, 19)
        Me.chkMPEG_APE.TabIndex = 2
        '
        'chkNMPEG_APE
        '
        Me.chkNMPEG_APE.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkNMPEG_APE.Location = New System.Drawing.Point(250, 41)
        Me.chkNMPEG_APE.Name = "chkNMPEG_APE"
        Me.chkNMPEG_APE.Properties.Caption = "APE"
        Me.chkNMPEG_APE.Size = New System.Drawing.Size(92, 19)
        Me.chkNMPEG_APE.TabIndex = 5
        '
        'chkNMPEG_ID3v2
        '
        Me.chkNMPEG_ID3v2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkNMPEG_ID3v2.Location = New System.Drawing.Point(135, 41)
        Me.chkNMPEG_ID3v2.Name = "chkNMPEG_ID3v2"
        Me.chkNMPEG_ID3v2.Properties.Caption = "ID3v2"
        Me.chkNMPEG_ID3v2.Size = New System.Drawing.Size(92, 19)
        Me.chkNMPEG_ID3v2.TabIndex = 4
        '
        'chkNMPEG_ID3v1
        '
        Me.chkNMPEG_ID3v1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkNMPEG_ID3v1.Location = New System.Drawing.Point(20, 41)
        Me.chkNMPEG_ID3v1.Name = "chkNMPEG_ID3v1"
        Me.chkNMPEG_ID3v1.Properties.Caption = "ID3v1"
        Me.chkNMPEG_ID3v1.Size = New System.Drawing.Size(92, 19)
        Me.chkNMPEG_ID3v1.TabIndex = 3
        '
        '_set_Tags
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.groupOtherFiles)
        Me.Controls.Add(Me.groupMPegFiles)
        Me.Name = "_set_Tags"
        Me.Size = New System.Drawing.Size(391, 370)
        CType(Me.groupMPegFiles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupMPegFiles.ResumeLayout(False)
        CType(Me.groupOtherFiles, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupOtherFiles.ResumeLayout(False)
        CType(Me.chkMPEG_ID3v1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMPEG_ID3v2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMPEG_APE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNMPEG_APE.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNMPEG_ID3v2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkNMPEG_ID3v1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents groupMPegFiles As DevExpress.XtraEditors.GroupControl
    Friend WithEvents groupOtherFiles As DevExpress.XtraEditors.GroupControl
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkMPEG_APE As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMPEG_ID3v2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkMPEG_ID3v1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNMPEG_APE As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNMPEG_ID3v2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkNMPEG_ID3v1 As DevExpress.XtraEditors.CheckEdit

End Class
End Namespace
