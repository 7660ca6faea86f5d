Namespace AddIns.landezo.net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTag
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTag))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.groupTags = New System.Windows.Forms.GroupBox()
        Me.txtComment = New System.Windows.Forms.TextBox()
        Me.lblComment = New System.Windows.Forms.Label()
        Me.txtYear = New System.Windows.Forms.TextBox()
        Me.lblYear = New System.Windows.Forms.Label()
        Me.txtGenre = New System.Windows.Forms.TextBox()
        Me.lblGenre = New System.Windows.Forms.Label()
        Me.txtTrack = New System.Windows.Forms.TextBox()
        Me.lblTrack = New System.Windows.Forms.Label()
        Me.txtAlbum = New System.Windows.Forms.TextBox()
        Me.lblAlbum = New System.Windows.Forms.Label()
        Me.txtArtist = New System.Windows.Forms.TextBox()
        Me.lblArtist = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.groupFiles = New System.Windows.Forms.GroupBox()
        Me.lstFiles = New System.Windows.Forms.ListBox()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupTags.SuspendLayout()
        Me.groupFiles.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.lblHeader)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Location = New System.Drawing.Point(1, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(650, 94)
        Me.Panel1.TabIndex = 7
        '
        'lblHeader
        '
        Me.lblHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblHeader.AutoSize = True
        Me.lblHeader.Font = New System.Drawing.Font("Segoe UI", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(75, 20)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(133, 32)
        Me.lblHeader.TabIndex = 3
        Me.lblHeader.Text = "Tag Editor"
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(14, 20)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(55, 53)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'groupTags
        '
        Me.groupTags.Controls.Add(Me.txtComment)
        Me.groupTags.Controls.Add(Me.lblComment)
        Me.groupTags.Controls.Add(Me.txtYear)
        Me.groupTags.Controls.Add(Me.lblYear)
        Me.groupTags.Controls.Add(Me.txtGenre)
        Me.groupTags.Controls.Add(Me.lblGenre)
        Me.groupTags.Controls.Add(Me.txtTrack)
        Me.groupTags.Controls.Add(Me.lblTrack)
        Me.groupTags.Controls.Add(Me.txtAlbum)
        Me.groupTags.Controls.Add(Me.lblAlbum)
        Me.groupTags.Controls.Add(Me.txtArtist)
        Me.groupTags.Controls.Add(Me.lblArtist)
        Me.groupTags.Controls.Add(Me.txtTitle)
        Me.groupTags.Controls.Add(Me.lblTitle)
        Me.groupTags.Location = New System.Drawing.Point(12, 103)
        Me.groupTags.Name = "groupTags"
        Me.groupTags.Size = New System.Drawing.Size(311, 239)
        Me.groupTags.TabIndex = 8
        Me.groupTags.TabStop = False
        Me.groupTags.Tag = "groupTags"
        Me.groupTags.Text = "Tags"
        '
        'txtComment
        '
        Me.txtComment.Location = New System.Drawing.Point(100, 193)
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Size = New System.Drawing.Size(201, 22)
        Me.txtComment.TabIndex = 13
        '
        'lblComment
        '
        Me.lblComment.Location = New System.Drawing.Point(6, 193)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Size = New System.Drawing.Size(88, 22)
        Me.lblComment.TabIndex = 12
        Me.lblComment.Tag = "lblComment"
        Me.lblComment.Text = "Comment :"
        '
        'txtYear
        '
        Me.txtYear.Location = New System.Drawing.Point(100, 165)
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(201, 22)
        Me.txtYear.TabIndex = 11
        '
        'lblYear
        '
        Me.lblYear.Location = New System.Drawing.Point(6, 165)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(88, 22)
        Me.lblYear.TabIndex = 10
        Me.lblYear.Tag = "lblYear"
        Me.lblYear.Text = "Year :"
        '
        'txtGenre
        '
        Me.txtGenre.Location = New System.Drawing.Point(100, 137)
        Me.txtGenre.Name = "txtGenre"
        Me.txtGenre.Size = New System.Drawing.Size(201, 22)
        Me.txtGenre.TabIndex = 9
        '
        'lblGenre
        '
        Me.lblGenre.Location = New System.Drawing.Point(6, 137)
        Me.lblGenre.Name = "lblGenre"
        Me.lblGenre.Size = New System.Drawing.Size(88, 22)
        Me.lblGenre.TabIndex = 8
        Me.lblGenre.Tag = "lblGenre"
        Me.lblGenre.Text = "Genre :"
        '
        'txtTrack
        '
        Me.txtTrack.Location = New System.Drawing.Point(100, 109)
        Me.txtTrack.Name = "txtTrack"
        Me.txtTrack.Size = New System.Drawing.Size(201, 22)
        Me.txtTrack.TabIndex = 7
        '
        'lblTrack
        '
        Me.lblTrack.Location = New System.Drawing.Point(6, 109)
        Me.lblTrack.Name = "lblTrack"
        Me.lblTrack.Size = New System.Drawing.Size(88, 22)
        Me.lblTrack.TabIndex = 6
        Me.lblTrack.Tag = "lblTrack"
        Me.lblTrack.Text = "Track :"
        '
        'txtAlbum
        '
        Me.txtAlbum.Location = New System.Drawing.Point(100, 81)
        Me.txtAlbum.Name = "txtAlbum"
        Me.txtAlbum.Size = New System.Drawing.Size(201, 22)
        Me.txtAlbum.TabIndex = 5
        '
        'lblAlbum
        '
        Me.lblAlbum.Location = New System.Drawing.Point(6, 81)
        Me.lblAlbum.Name = "lblAlbum"
        Me.lblAlbum.Size = New System.Drawing.Size(88, 22)
        Me.lblAlbum.TabIndex = 4
        Me.lblAlbum.Tag = "lblAlbum"
        Me.lblAlbum.Text = "Album :"
        '
        'txtArtist
        '
        Me.txtArtist.Location = New System.Drawing.Point(100, 53)
        Me.txtArtist.Name = "txtArtist"
        Me.txtArtist.Size = New System.Drawing.Size(201, 22)
        Me.txtArtist.TabIndex = 3
        '
        'lblArtist
        '
        Me.lblArtist.Location = New System.Drawing.Point(6, 53)
        Me.lblArtist.Name = "lblArtist"
        Me.lblArtist.Size = New System.Drawing.Size(88, 22)
        Me.lblArtist.TabIndex = 2
        Me.lblArtist.Tag = "lblArtist"
        Me.lblArtist.Text = "Künstler :"
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(100, 25)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(201, 22)
        Me.txtTitle.TabIndex = 1
        '
        'lblTitle
        '
        Me.lblTitle.Location = New System.Drawing.Point(6, 25)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(88, 22)
        Me.lblTitle.TabIndex = 0
        Me.lblTitle.Tag = "lblTitle"
        Me.lblTitle.Text = "Titel :"
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(553, 348)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(87, 35)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Tag = "btnCancel"
        Me.btnCancel.Text = "Abbrechen"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(460, 348)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(87, 35)
        Me.btnSave.TabIndex = 10
        Me.btnSave.Tag = "btnSave"
        Me.btnSave.Text = "Speichern"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'groupFiles
        '
        Me.groupFiles.Controls.Add(Me.lstFiles)
        Me.groupFiles.Location = New System.Drawing.Point(329, 103)
        Me.groupFiles.Name = "groupFiles"
        Me.groupFiles.Size = New System.Drawing.Size(311, 239)
        Me.groupFiles.TabIndex = 11
        Me.groupFiles.TabStop = False
        Me.groupFiles.Tag = "groupFiles"
        Me.groupFiles.Text = "Files"
        '
        'lstFiles
        '
        Me.lstFiles.FormattingEnabled = True
        Me.lstFiles.Location = New System.Drawing.Point(6, 25)
        Me.lstFiles.Name = "lstFiles"
        Me.lstFiles.Size = New System.Drawing.Size(299, 199)
        Me.lstFiles.TabIndex = 0
        '
        'frmTag
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(650, 403)
        Me.Controls.Add(Me.groupFiles)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.groupTags)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmTag"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tag Editor"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupTags.ResumeLayout(False)
        Me.groupTags.PerformLayout()
        Me.groupFiles.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents groupTags As System.Windows.Forms.GroupBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents txtComment As System.Windows.Forms.TextBox
    Friend WithEvents lblComment As System.Windows.Forms.Label
    Friend WithEvents txtYear As System.Windows.Forms.TextBox
    Friend WithEvents lblYear As System.Windows.Forms.Label
    Friend WithEvents txtGenre As System.Windows.Forms.TextBox
    Friend WithEvents lblGenre As System.Windows.Forms.Label
    Friend WithEvents txtTrack As System.Windows.Forms.TextBox
    Friend WithEvents lblTrack As System.Windows.Forms.Label
    Friend WithEvents txtAlbum As System.Windows.Forms.TextBox
    Friend WithEvents lblAlbum As System.Windows.Forms.Label
    Friend WithEvents txtArtist As System.Windows.Forms.TextBox
    Friend WithEvents lblArtist As System.Windows.Forms.Label
    Friend WithEvents txtTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents groupFiles As System.Windows.Forms.GroupBox
    Friend WithEvents lstFiles As System.Windows.Forms.ListBox
End Class
End Namespace
