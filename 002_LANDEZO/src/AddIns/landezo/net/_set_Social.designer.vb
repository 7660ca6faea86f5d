Namespace AddIns.landezo.net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _set_Social
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.groupFacebook = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblFBVariables = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.lblFBMsg = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.groupTwitter = New DevExpress.XtraEditors.GroupControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.lblTwitterVariables = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.lblTWMsg = New DevExpress.XtraEditors.LabelControl()
        Me.txtMsg = New DevExpress.XtraEditors.TextEdit()
        Me.chkUseTwitter = New DevExpress.XtraEditors.CheckEdit()
        Me.chkUseFacebook = New DevExpress.XtraEditors.CheckEdit()
        Me.btnSave = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.groupFacebook, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupFacebook.SuspendLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.groupTwitter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupTwitter.SuspendLayout()
        CType(Me.txtMsg.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUseTwitter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkUseFacebook.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'groupFacebook
        '
        Me.groupFacebook.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupFacebook.CaptionImage = My.Resources.Resources.social_facebook_box_blue_32
        Me.groupFacebook.Controls.Add(Me.SimpleButton2)
        Me.groupFacebook.Controls.Add(Me.lblFBVariables)
        Me.groupFacebook.Controls.Add(Me.LabelControl4)
        Me.groupFacebook.Controls.Add(Me.lblFBMsg)
        Me.groupFacebook.Controls.Add(Me.TextEdit1)
        Me.groupFacebook.Enabled = False
        Me.groupFacebook.Location = New System.Drawing.Point(13, 234)
        Me.groupFacebook.Name = "groupFacebook"
        Me.groupFacebook.Size = New System.Drawing.Size(350, 175)
        Me.groupFacebook.TabIndex = 1
        Me.groupFacebook.Text = "Facebook"
        '
        'SimpleButton2
        '
        Me.SimpleButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton2.Location = New System.Drawing.Point(261, 147)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton2.TabIndex = 9
        Me.SimpleButton2.Text = "Authorisize"
        '
        'lblFBVariables
        '
        Me.lblFBVariables.Location = New System.Drawing.Point(16, 79)
        Me.lblFBVariables.Name = "lblFBVariables"
        Me.lblFBVariables.Size = New System.Drawing.Size(50, 13)
        Me.lblFBVariables.TabIndex = 8
        Me.lblFBVariables.Text = "Variables :"
        '
        'LabelControl4
        '
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Location = New System.Drawing.Point(128, 79)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(208, 90)
        Me.LabelControl4.TabIndex = 7
        Me.LabelControl4.Text = "%s = source filename" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "%d = target filename" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "%a = artist" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "%b = album" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "%t = target format" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "%f = source format" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "%i = title"
        '
        'lblFBMsg
        '
        Me.lblFBMsg.Location = New System.Drawing.Point(16, 56)
        Me.lblFBMsg.Name = "lblFBMsg"
        Me.lblFBMsg.Size = New System.Drawing.Size(98, 13)
        Me.lblFBMsg.TabIndex = 6
        Me.lblFBMsg.Text = "Facebook Message :"
        '
        'TextEdit1
        '
        Me.TextEdit1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextEdit1.Location = New System.Drawing.Point(128, 53)
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(208, 20)
        Me.TextEdit1.TabIndex = 5
        '
        'groupTwitter
        '
        Me.groupTwitter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupTwitter.CaptionImage = My.Resources.Resources.social_twitter_box_blue_32
        Me.groupTwitter.Controls.Add(Me.SimpleButton1)
        Me.groupTwitter.Controls.Add(Me.lblTwitterVariables)
        Me.groupTwitter.Controls.Add(Me.LabelControl2)
        Me.groupTwitter.Controls.Add(Me.lblTWMsg)
        Me.groupTwitter.Controls.Add(Me.txtMsg)
        Me.groupTwitter.Location = New System.Drawing.Point(13, 27)
        Me.groupTwitter.Name = "groupTwitter"
        Me.groupTwitter.Size = New System.Drawing.Size(350, 175)
        Me.groupTwitter.TabIndex = 0
        Me.groupTwitter.Text = "Twitter"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SimpleButton1.Location = New System.Drawing.Point(261, 147)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(75, 23)
        Me.SimpleButton1.TabIndex = 4
        Me.SimpleButton1.Text = "Authorisize"
        '
        'lblTwitterVariables
        '
        Me.lblTwitterVariables.Location = New System.Drawing.Point(16, 80)
        Me.lblTwitterVariables.Name = "lblTwitterVariables"
        Me.lblTwitterVariables.Size = New System.Drawing.Size(50, 13)
        Me.lblTwitterVariables.TabIndex = 3
        Me.lblTwitterVariables.Text = "Variables :"
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(128, 80)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(208, 90)
        Me.LabelControl2.TabIndex = 2
        Me.LabelControl2.Text = "%s = source filename" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "%d = target filename" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "%a = artist" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "%b = album" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "%t = target format" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "%f = source format" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "%i = title"
        '
        'lblTWMsg
        '
        Me.lblTWMsg.Location = New System.Drawing.Point(16, 57)
        Me.lblTWMsg.Name = "lblTWMsg"
        Me.lblTWMsg.Size = New System.Drawing.Size(86, 13)
        Me.lblTWMsg.TabIndex = 1
        Me.lblTWMsg.Text = "Twitter Message :"
        '
        'txtMsg
        '
        Me.txtMsg.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMsg.Location = New System.Drawing.Point(128, 54)
        Me.txtMsg.Name = "txtMsg"
        Me.txtMsg.Size = New System.Drawing.Size(208, 20)
        Me.txtMsg.TabIndex = 0
        '
        'chkUseTwitter
        '
        Me.chkUseTwitter.Location = New System.Drawing.Point(13, 2)
        Me.chkUseTwitter.Name = "chkUseTwitter"
        Me.chkUseTwitter.Properties.Caption = "Use Twitter"
        Me.chkUseTwitter.Size = New System.Drawing.Size(168, 19)
        Me.chkUseTwitter.TabIndex = 2
        '
        'chkUseFacebook
        '
        Me.chkUseFacebook.Enabled = False
        Me.chkUseFacebook.Location = New System.Drawing.Point(13, 209)
        Me.chkUseFacebook.Name = "chkUseFacebook"
        Me.chkUseFacebook.Properties.Caption = "Use Facebook"
        Me.chkUseFacebook.Size = New System.Drawing.Size(147, 19)
        Me.chkUseFacebook.TabIndex = 3
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.Location = New System.Drawing.Point(274, 415)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(89, 23)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "Save"
        '
        '_set_Social
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.chkUseFacebook)
        Me.Controls.Add(Me.chkUseTwitter)
        Me.Controls.Add(Me.groupFacebook)
        Me.Controls.Add(Me.groupTwitter)
        Me.Name = "_set_Social"
        Me.Size = New System.Drawing.Size(379, 454)
        CType(Me.groupFacebook, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupFacebook.ResumeLayout(False)
        Me.groupFacebook.PerformLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.groupTwitter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupTwitter.ResumeLayout(False)
        Me.groupTwitter.PerformLayout()
        CType(Me.txtMsg.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUseTwitter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkUseFacebook.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents groupTwitter As DevExpress.XtraEditors.GroupControl
    Friend WithEvents groupFacebook As DevExpress.XtraEditors.GroupControl
    Friend WithEvents chkUseTwitter As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkUseFacebook As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblTWMsg As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMsg As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblTwitterVariables As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblFBVariables As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFBMsg As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnSave As DevExpress.XtraEditors.SimpleButton
End Class
End Namespace
