Namespace AddIns.landezo.net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class nAbout
    Inherits DevExpress.XtraEditors.XtraForm

    'Form Overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(nAbout))
        Me.XtraTabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me._Tab1 = New DevExpress.XtraTab.XtraTabPage()
        Me.lblKernelBoxVersion = New System.Windows.Forms.Label()
        Me.HyperLinkEdit1 = New DevExpress.XtraEditors.HyperLinkEdit()
        Me.lblBassVersion = New System.Windows.Forms.Label()
        Me.lblDecoderVersion = New System.Windows.Forms.Label()
        Me.lblInterfaceVersion = New System.Windows.Forms.Label()
        Me._lblPlayedFiles = New System.Windows.Forms.Label()
        Me._lblBytesOut = New System.Windows.Forms.Label()
        Me._lblBytesIn = New System.Windows.Forms.Label()
        Me._lblTranscodedFiles = New System.Windows.Forms.Label()
        Me.lbl_PlayedFiles = New System.Windows.Forms.Label()
        Me.lbl_BytesOut = New System.Windows.Forms.Label()
        Me.lbl_BytesIn = New System.Windows.Forms.Label()
        Me.lbl_TransCount = New System.Windows.Forms.Label()
        Me.lblWindowsVersion = New System.Windows.Forms.Label()
        Me.lblProcessorCount = New System.Windows.Forms.Label()
        Me.lblNetVersion = New System.Windows.Forms.Label()
        Me.lblWindowsPlattform = New System.Windows.Forms.Label()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me._lblVersion = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me._Tab2 = New DevExpress.XtraTab.XtraTabPage()
        Me.btnGPL = New DevExpress.XtraEditors.SimpleButton()
        Me.btnLossyWav = New DevExpress.XtraEditors.SimpleButton()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me._Tab3 = New DevExpress.XtraTab.XtraTabPage()
        Me.lvCopyright = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.txtgpl = New System.Windows.Forms.TextBox()
        Me.txtLossyWav = New System.Windows.Forms.TextBox()
        Me.txtGX = New DevExpress.XtraEditors.SimpleButton()
        Me.textGX = New System.Windows.Forms.TextBox()
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.XtraTabControl1.SuspendLayout()
        Me._Tab1.SuspendLayout()
        CType(Me.HyperLinkEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._Tab2.SuspendLayout()
        Me._Tab3.SuspendLayout()
        Me.SuspendLayout()
        '
        'XtraTabControl1
        '
        Me.XtraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.XtraTabControl1.Name = "XtraTabControl1"
        Me.XtraTabControl1.SelectedTabPage = Me._Tab1
        Me.XtraTabControl1.Size = New System.Drawing.Size(606, 403)
        Me.XtraTabControl1.TabIndex = 4
        Me.XtraTabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me._Tab1, Me._Tab2, Me._Tab3})
        '
        '_Tab1
        '
        Me._Tab1.Controls.Add(Me.lblKernelBoxVersion)
        Me._Tab1.Controls.Add(Me.HyperLinkEdit1)
        Me._Tab1.Controls.Add(Me.lblBassVersion)
        Me._Tab1.Controls.Add(Me.lblDecoderVersion)
        Me._Tab1.Controls.Add(Me.lblInterfaceVersion)
        Me._Tab1.Controls.Add(Me._lblPlayedFiles)
        Me._Tab1.Controls.Add(Me._lblBytesOut)
        Me._Tab1.Controls.Add(Me._lblBytesIn)
        Me._Tab1.Controls.Add(Me._lblTranscodedFiles)
        Me._Tab1.Controls.Add(Me.lbl_PlayedFiles)
        Me._Tab1.Controls.Add(Me.lbl_BytesOut)
        Me._Tab1.Controls.Add(Me.lbl_BytesIn)
        Me._Tab1.Controls.Add(Me.lbl_TransCount)
        Me._Tab1.Controls.Add(Me.lblWindowsVersion)
        Me._Tab1.Controls.Add(Me.lblProcessorCount)
        Me._Tab1.Controls.Add(Me.lblNetVersion)
        Me._Tab1.Controls.Add(Me.lblWindowsPlattform)
        Me._Tab1.Controls.Add(Me.LabelControl4)
        Me._Tab1.Controls.Add(Me.LabelControl3)
        Me._Tab1.Controls.Add(Me._lblVersion)
        Me._Tab1.Controls.Add(Me.LabelControl1)
        Me._Tab1.Controls.Add(Me.PictureBox1)
        Me._Tab1.Name = "_Tab1"
        Me._Tab1.Size = New System.Drawing.Size(600, 375)
        Me._Tab1.Text = "About"
        '
        'lblKernelBoxVersion
        '
        Me.lblKernelBoxVersion.AutoSize = True
        Me.lblKernelBoxVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblKernelBoxVersion.Location = New System.Drawing.Point(293, 347)
        Me.lblKernelBoxVersion.Name = "lblKernelBoxVersion"
        Me.lblKernelBoxVersion.Size = New System.Drawing.Size(100, 13)
        Me.lblKernelBoxVersion.TabIndex = 29
        Me.lblKernelBoxVersion.Text = "lblKernelBoxVersion"
        '
        'HyperLinkEdit1
        '
        Me.HyperLinkEdit1.EditValue = "http://www.pelravexsoft.de"
        Me.HyperLinkEdit1.Location = New System.Drawing.Point(296, 194)
        Me.HyperLinkEdit1.Name = "HyperLinkEdit1"
        Me.HyperLinkEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.HyperLinkEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.HyperLinkEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.HyperLinkEdit1.Size = New System.Drawing.Size(239, 18)
        Me.HyperLinkEdit1.TabIndex = 28
        '
        'lblBassVersion
        '
        Me.lblBassVersion.AutoSize = True
        Me.lblBassVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblBassVersion.Location = New System.Drawing.Point(293, 330)
        Me.lblBassVersion.Name = "lblBassVersion"
        Me.lblBassVersion.Size = New System.Drawing.Size(74, 13)
        Me.lblBassVersion.TabIndex = 27
        Me.lblBassVersion.Text = "lblBassVersion"
        '
        'lblDecoderVersion
        '
        Me.lblDecoderVersion.AutoSize = True
        Me.lblDecoderVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblDecoderVersion.Location = New System.Drawing.Point(293, 313)
        Me.lblDecoderVersion.Name = "lblDecoderVersion"
        Me.lblDecoderVersion.Size = New System.Drawing.Size(92, 13)
        Me.lblDecoderVersion.TabIndex = 26
        Me.lblDecoderVersion.Text = "lblDecoderVersion"
        '
        'lblInterfaceVersion
        '
        Me.lblInterfaceVersion.AutoSize = True
        Me.lblInterfaceVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblInterfaceVersion.Location = New System.Drawing.Point(293, 296)
        Me.lblInterfaceVersion.Name = "lblInterfaceVersion"
        Me.lblInterfaceVersion.Size = New System.Drawing.Size(97, 13)
        Me.lblInterfaceVersion.TabIndex = 25
        Me.lblInterfaceVersion.Text = "lblInterfaceVersion"
        '
        '_lblPlayedFiles
        '
        Me._lblPlayedFiles.AutoSize = True
        Me._lblPlayedFiles.Location = New System.Drawing.Point(162, 352)
        Me._lblPlayedFiles.Name = "_lblPlayedFiles"
        Me._lblPlayedFiles.Size = New System.Drawing.Size(13, 13)
        Me._lblPlayedFiles.TabIndex = 24
        Me._lblPlayedFiles.Text = "0"
        '
        '_lblBytesOut
        '
        Me._lblBytesOut.AutoSize = True
        Me._lblBytesOut.Location = New System.Drawing.Point(162, 329)
        Me._lblBytesOut.Name = "_lblBytesOut"
        Me._lblBytesOut.Size = New System.Drawing.Size(13, 13)
        Me._lblBytesOut.TabIndex = 23
        Me._lblBytesOut.Text = "0"
        '
        '_lblBytesIn
        '
        Me._lblBytesIn.AutoSize = True
        Me._lblBytesIn.Location = New System.Drawing.Point(162, 307)
        Me._lblBytesIn.Name = "_lblBytesIn"
        Me._lblBytesIn.Size = New System.Drawing.Size(13, 13)
        Me._lblBytesIn.TabIndex = 22
        Me._lblBytesIn.Text = "0"
        '
        '_lblTranscodedFiles
        '
        Me._lblTranscodedFiles.AutoSize = True
        Me._lblTranscodedFiles.Location = New System.Drawing.Point(162, 282)
        Me._lblTranscodedFiles.Name = "_lblTranscodedFiles"
        Me._lblTranscodedFiles.Size = New System.Drawing.Size(13, 13)
        Me._lblTranscodedFiles.TabIndex = 21
        Me._lblTranscodedFiles.Text = "0"
        '
        'lbl_PlayedFiles
        '
        Me.lbl_PlayedFiles.AutoSize = True
        Me.lbl_PlayedFiles.Location = New System.Drawing.Point(8, 352)
        Me.lbl_PlayedFiles.Name = "lbl_PlayedFiles"
        Me.lbl_PlayedFiles.Size = New System.Drawing.Size(68, 13)
        Me.lbl_PlayedFiles.TabIndex = 20
        Me.lbl_PlayedFiles.Text = "Played files :"
        '
        'lbl_BytesOut
        '
        Me.lbl_BytesOut.AutoSize = True
        Me.lbl_BytesOut.Location = New System.Drawing.Point(8, 329)
        Me.lbl_BytesOut.Name = "lbl_BytesOut"
        Me.lbl_BytesOut.Size = New System.Drawing.Size(60, 13)
        Me.lbl_BytesOut.TabIndex = 19
        Me.lbl_BytesOut.Text = "Bytes out :"
        '
        'lbl_BytesIn
        '
        Me.lbl_BytesIn.AutoSize = True
        Me.lbl_BytesIn.Location = New System.Drawing.Point(8, 307)
        Me.lbl_BytesIn.Name = "lbl_BytesIn"
        Me.lbl_BytesIn.Size = New System.Drawing.Size(52, 13)
        Me.lbl_BytesIn.TabIndex = 18
        Me.lbl_BytesIn.Text = "Bytes in :"
        '
        'lbl_TransCount
        '
        Me.lbl_TransCount.AutoSize = True
        Me.lbl_TransCount.Location = New System.Drawing.Point(8, 283)
        Me.lbl_TransCount.Name = "lbl_TransCount"
        Me.lbl_TransCount.Size = New System.Drawing.Size(92, 13)
        Me.lbl_TransCount.TabIndex = 17
        Me.lbl_TransCount.Text = "Transcoded files :"
        '
        'lblWindowsVersion
        '
        Me.lblWindowsVersion.AutoSize = True
        Me.lblWindowsVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblWindowsVersion.Location = New System.Drawing.Point(293, 245)
        Me.lblWindowsVersion.Name = "lblWindowsVersion"
        Me.lblWindowsVersion.Size = New System.Drawing.Size(95, 13)
        Me.lblWindowsVersion.TabIndex = 16
        Me.lblWindowsVersion.Text = "lblWindowsVersion"
        '
        'lblProcessorCount
        '
        Me.lblProcessorCount.AutoSize = True
        Me.lblProcessorCount.BackColor = System.Drawing.Color.Transparent
        Me.lblProcessorCount.Location = New System.Drawing.Point(293, 279)
        Me.lblProcessorCount.Name = "lblProcessorCount"
        Me.lblProcessorCount.Size = New System.Drawing.Size(93, 13)
        Me.lblProcessorCount.TabIndex = 15
        Me.lblProcessorCount.Text = "lblProcessorCount"
        '
        'lblNetVersion
        '
        Me.lblNetVersion.AutoSize = True
        Me.lblNetVersion.BackColor = System.Drawing.Color.Transparent
        Me.lblNetVersion.Location = New System.Drawing.Point(293, 262)
        Me.lblNetVersion.Name = "lblNetVersion"
        Me.lblNetVersion.Size = New System.Drawing.Size(69, 13)
        Me.lblNetVersion.TabIndex = 14
        Me.lblNetVersion.Text = "lblNetVersion"
        '
        'lblWindowsPlattform
        '
        Me.lblWindowsPlattform.AutoSize = True
        Me.lblWindowsPlattform.BackColor = System.Drawing.Color.Transparent
        Me.lblWindowsPlattform.Location = New System.Drawing.Point(293, 228)
        Me.lblWindowsPlattform.Name = "lblWindowsPlattform"
        Me.lblWindowsPlattform.Size = New System.Drawing.Size(104, 13)
        Me.lblWindowsPlattform.TabIndex = 13
        Me.lblWindowsPlattform.Text = "lblWindowsPlattform"
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Segoe UI Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl4.Location = New System.Drawing.Point(296, 167)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(185, 20)
        Me.LabelControl4.TabIndex = 7
        Me.LabelControl4.Text = "PelraVexSoft, Telvidor Welmetra"
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Segoe UI Semilight", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl3.Location = New System.Drawing.Point(296, 141)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(159, 20)
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "© copyright 2002 - 2014"
        '
        '_lblVersion
        '
        Me._lblVersion.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._lblVersion.Location = New System.Drawing.Point(296, 97)
        Me._lblVersion.Name = "_lblVersion"
        Me._lblVersion.Size = New System.Drawing.Size(78, 25)
        Me._lblVersion.TabIndex = 5
        Me._lblVersion.Text = "Version :"
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Segoe UI", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelControl1.Location = New System.Drawing.Point(296, 50)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(193, 25)
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "PelraVex Transcoder"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = My.Resources.Resources.logopng
        Me.PictureBox1.ImageLocation = ""
        Me.PictureBox1.InitialImage = My.Resources.Resources.exchange1
        Me.PictureBox1.Location = New System.Drawing.Point(11, 14)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(261, 255)
        Me.PictureBox1.TabIndex = 3
        Me.PictureBox1.TabStop = False
        '
        '_Tab2
        '
        Me._Tab2.Controls.Add(Me.txtGX)
        Me._Tab2.Controls.Add(Me.btnGPL)
        Me._Tab2.Controls.Add(Me.btnLossyWav)
        Me._Tab2.Controls.Add(Me.TextBox1)
        Me._Tab2.Name = "_Tab2"
        Me._Tab2.Size = New System.Drawing.Size(600, 375)
        Me._Tab2.Text = "License"
        '
        'btnGPL
        '
        Me.btnGPL.Location = New System.Drawing.Point(119, 329)
        Me.btnGPL.Name = "btnGPL"
        Me.btnGPL.Size = New System.Drawing.Size(102, 31)
        Me.btnGPL.TabIndex = 6
        Me.btnGPL.Tag = ""
        Me.btnGPL.Text = "GPL"
        '
        'btnLossyWav
        '
        Me.btnLossyWav.Location = New System.Drawing.Point(11, 329)
        Me.btnLossyWav.Name = "btnLossyWav"
        Me.btnLossyWav.Size = New System.Drawing.Size(102, 31)
        Me.btnLossyWav.TabIndex = 5
        Me.btnLossyWav.Text = "lossyWav"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(11, 14)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TextBox1.Size = New System.Drawing.Size(582, 309)
        Me.TextBox1.TabIndex = 4
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        '_Tab3
        '
        Me._Tab3.Controls.Add(Me.lvCopyright)
        Me._Tab3.Name = "_Tab3"
        Me._Tab3.Size = New System.Drawing.Size(600, 375)
        Me._Tab3.Text = "Copyrights"
        '
        'lvCopyright
        '
        Me.lvCopyright.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvCopyright.FullRowSelect = True
        Me.lvCopyright.Location = New System.Drawing.Point(11, 12)
        Me.lvCopyright.Name = "lvCopyright"
        Me.lvCopyright.Size = New System.Drawing.Size(582, 351)
        Me.lvCopyright.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvCopyright.TabIndex = 1
        Me.lvCopyright.UseCompatibleStateImageBehavior = False
        Me.lvCopyright.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Product"
        Me.ColumnHeader1.Width = 203
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Copyright"
        Me.ColumnHeader2.Width = 201
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Location = New System.Drawing.Point(480, 409)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(114, 31)
        Me.SimpleButton1.TabIndex = 5
        Me.SimpleButton1.Text = "OK"
        '
        'txtgpl
        '
        Me.txtgpl.Location = New System.Drawing.Point(12, 409)
        Me.txtgpl.Name = "txtgpl"
        Me.txtgpl.Size = New System.Drawing.Size(100, 21)
        Me.txtgpl.TabIndex = 7
        Me.txtgpl.Text = resources.GetString("txtgpl.Text")
        Me.txtgpl.Visible = False
        '
        'txtLossyWav
        '
        Me.txtLossyWav.Location = New System.Drawing.Point(122, 409)
        Me.txtLossyWav.Name = "txtLossyWav"
        Me.txtLossyWav.Size = New System.Drawing.Size(100, 21)
        Me.txtLossyWav.TabIndex = 8
        Me.txtLossyWav.Text = resources.GetString("txtLossyWav.Text")
        Me.txtLossyWav.Visible = False
        '
        'txtGX
        '
        Me.txtGX.Location = New System.Drawing.Point(227, 329)
        Me.txtGX.Name = "txtGX"
        Me.txtGX.Size = New System.Drawing.Size(102, 31)
        Me.txtGX.TabIndex = 7
        Me.txtGX.Tag = ""
        Me.txtGX.Text = "PelraVexSoft"
        '
        'textGX
        '
        Me.textGX.Location = New System.Drawing.Point(230, 409)
        Me.textGX.Name = "textGX"
        Me.textGX.Size = New System.Drawing.Size(100, 21)
        Me.textGX.TabIndex = 9
        Me.textGX.Text = resources.GetString("textGX.Text")
        Me.textGX.Visible = False
        '
        'nAbout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(606, 448)
        Me.Controls.Add(Me.textGX)
        Me.Controls.Add(Me.txtLossyWav)
        Me.Controls.Add(Me.txtgpl)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.XtraTabControl1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "nAbout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About"
        CType(Me.XtraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.XtraTabControl1.ResumeLayout(False)
        Me._Tab1.ResumeLayout(False)
        Me._Tab1.PerformLayout()
        CType(Me.HyperLinkEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._Tab2.ResumeLayout(False)
        Me._Tab2.PerformLayout()
        Me._Tab3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _Tab1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _Tab2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _Tab3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lblVersion As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents lvCopyright As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblWindowsVersion As System.Windows.Forms.Label
    Friend WithEvents lblProcessorCount As System.Windows.Forms.Label
    Friend WithEvents lblNetVersion As System.Windows.Forms.Label
    Friend WithEvents lblWindowsPlattform As System.Windows.Forms.Label
    Friend WithEvents _lblPlayedFiles As System.Windows.Forms.Label
    Friend WithEvents _lblBytesOut As System.Windows.Forms.Label
    Friend WithEvents _lblBytesIn As System.Windows.Forms.Label
    Friend WithEvents _lblTranscodedFiles As System.Windows.Forms.Label
    Friend WithEvents lbl_PlayedFiles As System.Windows.Forms.Label
    Friend WithEvents lbl_BytesOut As System.Windows.Forms.Label
    Friend WithEvents lbl_BytesIn As System.Windows.Forms.Label
    Friend WithEvents lbl_TransCount As System.Windows.Forms.Label
    Friend WithEvents lblInterfaceVersion As System.Windows.Forms.Label
    Friend WithEvents lblBassVersion As System.Windows.Forms.Label
    Friend WithEvents lblDecoderVersion As System.Windows.Forms.Label
    Friend WithEvents HyperLinkEdit1 As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents lblKernelBoxVersion As System.Windows.Forms.Label
    Friend WithEvents btnGPL As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnLossyWav As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtgpl As System.Windows.Forms.TextBox
    Friend WithEvents txtLossyWav As System.Windows.Forms.TextBox
    Friend WithEvents txtGX As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents textGX As System.Windows.Forms.TextBox
End Class
End Namespace
