Namespace AddIns.landezo.net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _set_Addins
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lstAddins = New DevExpress.XtraEditors.ListBoxControl()
        Me.lblStandard = New DevExpress.XtraEditors.LabelControl()
        Me.cmbStdAddIn = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.chkSaveLastUsed = New DevExpress.XtraEditors.CheckEdit()
        Me.btnConfig = New DevExpress.XtraEditors.SimpleButton()
        Me.btnAbout = New DevExpress.XtraEditors.SimpleButton()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.lstAddins, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cmbStdAddIn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSaveLastUsed.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lstAddins
        '
        Me.lstAddins.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstAddins.Location = New System.Drawing.Point(13, 12)
        Me.lstAddins.Name = "lstAddins"
        Me.lstAddins.Size = New System.Drawing.Size(368, 311)
        Me.lstAddins.TabIndex = 0
        '
        'lblStandard
        '
        Me.lblStandard.Location = New System.Drawing.Point(13, 329)
        Me.lblStandard.Name = "lblStandard"
        Me.lblStandard.Size = New System.Drawing.Size(51, 13)
        Me.lblStandard.TabIndex = 1
        Me.lblStandard.Text = "Standard :"
        '
        'cmbStdAddIn
        '
        Me.cmbStdAddIn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbStdAddIn.Location = New System.Drawing.Point(80, 326)
        Me.cmbStdAddIn.Name = "cmbStdAddIn"
        Me.cmbStdAddIn.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cmbStdAddIn.Size = New System.Drawing.Size(301, 20)
        Me.cmbStdAddIn.TabIndex = 2
        '
        'chkSaveLastUsed
        '
        Me.chkSaveLastUsed.Location = New System.Drawing.Point(11, 352)
        Me.chkSaveLastUsed.Name = "chkSaveLastUsed"
        Me.chkSaveLastUsed.Properties.Caption = "Save last used format addin as standard"
        Me.chkSaveLastUsed.Size = New System.Drawing.Size(261, 19)
        Me.chkSaveLastUsed.TabIndex = 3
        '
        'btnConfig
        '
        Me.btnConfig.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnConfig.Location = New System.Drawing.Point(291, 384)
        Me.btnConfig.Name = "btnConfig"
        Me.btnConfig.Size = New System.Drawing.Size(90, 23)
        Me.btnConfig.TabIndex = 4
        Me.btnConfig.Text = "Config"
        '
        'btnAbout
        '
        Me.btnAbout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAbout.Location = New System.Drawing.Point(195, 384)
        Me.btnAbout.Name = "btnAbout"
        Me.btnAbout.Size = New System.Drawing.Size(90, 23)
        Me.btnAbout.TabIndex = 5
        Me.btnAbout.Text = "About"
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(291, 413)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(90, 23)
        Me.btnSave.TabIndex = 6
        Me.btnSave.Text = "Save"
        '
        '_set_Addins
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnAbout)
        Me.Controls.Add(Me.btnConfig)
        Me.Controls.Add(Me.chkSaveLastUsed)
        Me.Controls.Add(Me.cmbStdAddIn)
        Me.Controls.Add(Me.lblStandard)
        Me.Controls.Add(Me.lstAddins)
        Me.Name = "_set_Addins"
        Me.Size = New System.Drawing.Size(398, 457)
        CType(Me.lstAddins, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cmbStdAddIn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSaveLastUsed.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstAddins As DevExpress.XtraEditors.ListBoxControl
    Friend WithEvents lblStandard As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStdAddIn As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkSaveLastUsed As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents btnConfig As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnAbout As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton

End Class
End Namespace
