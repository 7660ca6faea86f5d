Namespace AddIns.landezo.net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _set_Path
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblOutputPath = New DevExpress.XtraEditors.LabelControl()
        Me.txtOutputPath = New DevExpress.XtraEditors.TextEdit()
        Me.txtInputPath = New DevExpress.XtraEditors.TextEdit()
        Me.lblInputPath = New DevExpress.XtraEditors.LabelControl()
        Me.txtTempPath = New DevExpress.XtraEditors.TextEdit()
        Me.lblTempPath = New DevExpress.XtraEditors.LabelControl()
        Me.btnSelectOutputPath = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSelectTempPath = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSelectInputPath = New DevExpress.XtraEditors.SimpleButton()
        Me.chkSaveLastUsed = New DevExpress.XtraEditors.CheckEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        Me.sFolder = New System.Windows.Forms.FolderBrowserDialog()
        CType(Me.txtOutputPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInputPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTempPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSaveLastUsed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblOutputPath
        '
        Me.lblOutputPath.Location = New System.Drawing.Point(16, 29)
        Me.lblOutputPath.Name = "lblOutputPath"
        Me.lblOutputPath.Size = New System.Drawing.Size(66, 13)
        Me.lblOutputPath.TabIndex = 0
        Me.lblOutputPath.Text = "Output Path :"
        '
        'txtOutputPath
        '
        Me.txtOutputPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOutputPath.Enabled = False
        Me.txtOutputPath.Location = New System.Drawing.Point(145, 26)
        Me.txtOutputPath.Name = "txtOutputPath"
        Me.txtOutputPath.Size = New System.Drawing.Size(239, 20)
        Me.txtOutputPath.TabIndex = 1
        '
        'txtInputPath
        '
        Me.txtInputPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInputPath.Enabled = False
        Me.txtInputPath.Location = New System.Drawing.Point(145, 62)
        Me.txtInputPath.Name = "txtInputPath"
        Me.txtInputPath.Size = New System.Drawing.Size(239, 20)
        Me.txtInputPath.TabIndex = 3
        '
        'lblInputPath
        '
        Me.lblInputPath.Location = New System.Drawing.Point(16, 65)
        Me.lblInputPath.Name = "lblInputPath"
        Me.lblInputPath.Size = New System.Drawing.Size(58, 13)
        Me.lblInputPath.TabIndex = 2
        Me.lblInputPath.Text = "Input Path :"
        '
        'txtTempPath
        '
        Me.txtTempPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTempPath.Enabled = False
        Me.txtTempPath.Location = New System.Drawing.Point(145, 97)
        Me.txtTempPath.Name = "txtTempPath"
        Me.txtTempPath.Size = New System.Drawing.Size(239, 20)
        Me.txtTempPath.TabIndex = 5
        '
        'lblTempPath
        '
        Me.lblTempPath.Location = New System.Drawing.Point(16, 100)
        Me.lblTempPath.Name = "lblTempPath"
        Me.lblTempPath.Size = New System.Drawing.Size(62, 13)
        Me.lblTempPath.TabIndex = 4
        Me.lblTempPath.Text = "Temp. Path :"
        '
        'btnSelectOutputPath
        '
        Me.btnSelectOutputPath.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectOutputPath.Location = New System.Drawing.Point(390, 23)
        Me.btnSelectOutputPath.Name = "btnSelectOutputPath"
        Me.btnSelectOutputPath.Size = New System.Drawing.Size(27, 23)
        Me.btnSelectOutputPath.TabIndex = 6
        Me.btnSelectOutputPath.Text = "..."
        '
        'btnSelectTempPath
        '
        Me.btnSelectTempPath.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectTempPath.Location = New System.Drawing.Point(390, 94)
        Me.btnSelectTempPath.Name = "btnSelectTempPath"
        Me.btnSelectTempPath.Size = New System.Drawing.Size(27, 23)
        Me.btnSelectTempPath.TabIndex = 7
        Me.btnSelectTempPath.Text = "..."
        '
        'btnSelectInputPath
        '
        Me.btnSelectInputPath.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectInputPath.Location = New System.Drawing.Point(390, 59)
        Me.btnSelectInputPath.Name = "btnSelectInputPath"
        Me.btnSelectInputPath.Size = New System.Drawing.Size(27, 23)
        Me.btnSelectInputPath.TabIndex = 8
        Me.btnSelectInputPath.Text = "..."
        '
        'chkSaveLastUsed
        '
        Me.chkSaveLastUsed.Location = New System.Drawing.Point(145, 135)
        Me.chkSaveLastUsed.Name = "chkSaveLastUsed"
        Me.chkSaveLastUsed.Properties.Caption = "Save last used output path."
        Me.chkSaveLastUsed.Size = New System.Drawing.Size(244, 19)
        Me.chkSaveLastUsed.TabIndex = 9
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(342, 278)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 10
        Me.btnSave.Text = "Save"
        '
        '_set_Path
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.chkSaveLastUsed)
        Me.Controls.Add(Me.btnSelectInputPath)
        Me.Controls.Add(Me.btnSelectTempPath)
        Me.Controls.Add(Me.btnSelectOutputPath)
        Me.Controls.Add(Me.txtTempPath)
        Me.Controls.Add(Me.lblTempPath)
        Me.Controls.Add(Me.txtInputPath)
        Me.Controls.Add(Me.lblInputPath)
        Me.Controls.Add(Me.txtOutputPath)
        Me.Controls.Add(Me.lblOutputPath)
        Me.Name = "_set_Path"
        Me.Size = New System.Drawing.Size(428, 320)
        CType(Me.txtOutputPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInputPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTempPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSaveLastUsed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblOutputPath As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtOutputPath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtInputPath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblInputPath As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTempPath As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTempPath As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnSelectOutputPath As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSelectTempPath As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSelectInputPath As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkSaveLastUsed As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents sFolder As System.Windows.Forms.FolderBrowserDialog

End Class
End Namespace
