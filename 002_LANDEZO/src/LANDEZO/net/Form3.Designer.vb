Namespace LANDEZO.net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3))
        Me.lblCurrentPicture = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.btnNextPicture = New System.Windows.Forms.Button
        Me.lblPictureCount = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.cmbPictureType = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.btnLoadPicture = New System.Windows.Forms.Button
        Me.btnDeletePicture = New System.Windows.Forms.Button
        Me.btnSearchPicture = New System.Windows.Forms.Button
        Me.picIDTag = New System.Windows.Forms.PictureBox
        Me.cmbComment = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmbGenre = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmbYear = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmbTrack = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbAlbum = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmbArtist = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbTitle = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip
        Me.btnTag__FileNameToTag = New System.Windows.Forms.ToolStripButton
        Me.btnTag__TagToFilename = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.btnTag__TrackHelper = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.btnTag__SelectAll = New System.Windows.Forms.ToolStripButton
        Me.btnTag__SelectNone = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.btnTag__Copy = New System.Windows.Forms.ToolStripButton
        Me.btnTag__Paste = New System.Windows.Forms.ToolStripButton
        Me.btnTag__Refresh = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.btnTag__Save = New System.Windows.Forms.ToolStripButton
        CType(Me.picIDTag, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblCurrentPicture
        '
        Me.lblCurrentPicture.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCurrentPicture.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.lblCurrentPicture.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblCurrentPicture.Location = New System.Drawing.Point(549, 275)
        Me.lblCurrentPicture.Name = "lblCurrentPicture"
        Me.lblCurrentPicture.Size = New System.Drawing.Size(61, 21)
        Me.lblCurrentPicture.TabIndex = 49
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(450, 276)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(81, 15)
        Me.Label11.TabIndex = 48
        Me.Label11.Text = "Current Picture"
        '
        'btnNextPicture
        '
        Me.btnNextPicture.Enabled = False
        Me.btnNextPicture.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.btnNextPicture.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnNextPicture.Location = New System.Drawing.Point(549, 306)
        Me.btnNextPicture.Name = "btnNextPicture"
        Me.btnNextPicture.Size = New System.Drawing.Size(61, 25)
        Me.btnNextPicture.TabIndex = 47
        Me.btnNextPicture.Text = "Next"
        Me.btnNextPicture.UseVisualStyleBackColor = True
        '
        'lblPictureCount
        '
        Me.lblPictureCount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPictureCount.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.lblPictureCount.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.lblPictureCount.Location = New System.Drawing.Point(549, 244)
        Me.lblPictureCount.Name = "lblPictureCount"
        Me.lblPictureCount.Size = New System.Drawing.Size(61, 21)
        Me.lblPictureCount.TabIndex = 46
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label9.Location = New System.Drawing.Point(450, 245)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 15)
        Me.Label9.TabIndex = 45
        Me.Label9.Text = "Picture Count"
        '
        'cmbPictureType
        '
        Me.cmbPictureType.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.cmbPictureType.FormattingEnabled = True
        Me.cmbPictureType.Items.AddRange(New Object() {"00 = Other", "01 = 32*32 pixels file icon", "02 = Other file icon", "03 = Cover front", "04 = Cover back", "05 = Leaflet page", "06 = Media ( label side of CD )", "07 = Lead artist/solist", "08 = Artist/Performer", "09 = Conductor", "10 = Band/Orchestra", "11 = Composer", "12 = Lyricist/text writer", "13 = Recording Location", "14 = During recording", "15 = During performance", "16 = Movie/video screen capture", "17 = A bright coloured fish", "18 = Illustration", "19 = Band/artist logotype", "20 = Publisher/Studio logotype"})
        Me.cmbPictureType.Location = New System.Drawing.Point(549, 211)
        Me.cmbPictureType.Name = "cmbPictureType"
        Me.cmbPictureType.Size = New System.Drawing.Size(228, 23)
        Me.cmbPictureType.TabIndex = 44
        Me.cmbPictureType.Text = "<ALL Pictures>"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.Label8.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label8.Location = New System.Drawing.Point(447, 214)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(57, 15)
        Me.Label8.TabIndex = 43
        Me.Label8.Text = "Covert Art"
        '
        'btnLoadPicture
        '
        Me.btnLoadPicture.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.btnLoadPicture.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnLoadPicture.Location = New System.Drawing.Point(709, 306)
        Me.btnLoadPicture.Name = "btnLoadPicture"
        Me.btnLoadPicture.Size = New System.Drawing.Size(68, 25)
        Me.btnLoadPicture.TabIndex = 42
        Me.btnLoadPicture.Text = "Load"
        Me.btnLoadPicture.UseVisualStyleBackColor = True
        '
        'btnDeletePicture
        '
        Me.btnDeletePicture.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.btnDeletePicture.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnDeletePicture.Location = New System.Drawing.Point(709, 274)
        Me.btnDeletePicture.Name = "btnDeletePicture"
        Me.btnDeletePicture.Size = New System.Drawing.Size(68, 25)
        Me.btnDeletePicture.TabIndex = 41
        Me.btnDeletePicture.Text = "Delete"
        Me.btnDeletePicture.UseVisualStyleBackColor = True
        '
        'btnSearchPicture
        '
        Me.btnSearchPicture.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.btnSearchPicture.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.btnSearchPicture.Location = New System.Drawing.Point(709, 242)
        Me.btnSearchPicture.Name = "btnSearchPicture"
        Me.btnSearchPicture.Size = New System.Drawing.Size(68, 25)
        Me.btnSearchPicture.TabIndex = 40
        Me.btnSearchPicture.Text = "Search"
        Me.btnSearchPicture.UseVisualStyleBackColor = True
        '
        'picIDTag
        '
        Me.picIDTag.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picIDTag.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.picIDTag.Location = New System.Drawing.Point(616, 242)
        Me.picIDTag.Name = "picIDTag"
        Me.picIDTag.Size = New System.Drawing.Size(87, 86)
        Me.picIDTag.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picIDTag.TabIndex = 39
        Me.picIDTag.TabStop = False
        '
        'cmbComment
        '
        Me.cmbComment.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.cmbComment.FormattingEnabled = True
        Me.cmbComment.Location = New System.Drawing.Point(549, 180)
        Me.cmbComment.Name = "cmbComment"
        Me.cmbComment.Size = New System.Drawing.Size(228, 23)
        Me.cmbComment.TabIndex = 38
        Me.cmbComment.Text = "<No Change>"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(447, 183)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 15)
        Me.Label7.TabIndex = 37
        Me.Label7.Text = "Comment"
        '
        'cmbGenre
        '
        Me.cmbGenre.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.cmbGenre.FormattingEnabled = True
        Me.cmbGenre.Location = New System.Drawing.Point(213, 335)
        Me.cmbGenre.Name = "cmbGenre"
        Me.cmbGenre.Size = New System.Drawing.Size(228, 23)
        Me.cmbGenre.TabIndex = 36
        Me.cmbGenre.Text = "<No Change>"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.Label6.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label6.Location = New System.Drawing.Point(111, 338)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 15)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "Genre"
        '
        'cmbYear
        '
        Me.cmbYear.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.cmbYear.FormattingEnabled = True
        Me.cmbYear.Location = New System.Drawing.Point(213, 304)
        Me.cmbYear.Name = "cmbYear"
        Me.cmbYear.Size = New System.Drawing.Size(228, 23)
        Me.cmbYear.TabIndex = 34
        Me.cmbYear.Text = "<No Change>"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label5.Location = New System.Drawing.Point(111, 307)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 15)
        Me.Label5.TabIndex = 33
        Me.Label5.Text = "Year"
        '
        'cmbTrack
        '
        Me.cmbTrack.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.cmbTrack.FormattingEnabled = True
        Me.cmbTrack.Location = New System.Drawing.Point(213, 273)
        Me.cmbTrack.Name = "cmbTrack"
        Me.cmbTrack.Size = New System.Drawing.Size(228, 23)
        Me.cmbTrack.TabIndex = 32
        Me.cmbTrack.Text = "<No Change>"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.Label4.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label4.Location = New System.Drawing.Point(111, 276)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 15)
        Me.Label4.TabIndex = 31
        Me.Label4.Text = "Track"
        '
        'cmbAlbum
        '
        Me.cmbAlbum.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.cmbAlbum.FormattingEnabled = True
        Me.cmbAlbum.Location = New System.Drawing.Point(213, 242)
        Me.cmbAlbum.Name = "cmbAlbum"
        Me.cmbAlbum.Size = New System.Drawing.Size(228, 23)
        Me.cmbAlbum.TabIndex = 30
        Me.cmbAlbum.Text = "<No Change>"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label3.Location = New System.Drawing.Point(111, 245)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 15)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Album"
        '
        'cmbArtist
        '
        Me.cmbArtist.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.cmbArtist.FormattingEnabled = True
        Me.cmbArtist.Location = New System.Drawing.Point(213, 211)
        Me.cmbArtist.Name = "cmbArtist"
        Me.cmbArtist.Size = New System.Drawing.Size(228, 23)
        Me.cmbArtist.TabIndex = 28
        Me.cmbArtist.Text = "<No Change>"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label2.Location = New System.Drawing.Point(111, 214)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 15)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "Artist"
        '
        'cmbTitle
        '
        Me.cmbTitle.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.cmbTitle.FormattingEnabled = True
        Me.cmbTitle.Location = New System.Drawing.Point(213, 180)
        Me.cmbTitle.Name = "cmbTitle"
        Me.cmbTitle.Size = New System.Drawing.Size(228, 23)
        Me.cmbTitle.TabIndex = 26
        Me.cmbTitle.Text = "<No Change>"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label1.Location = New System.Drawing.Point(111, 183)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 15)
        Me.Label1.TabIndex = 25
        Me.Label1.Text = "Title"
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!)
        Me.ToolStrip3.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnTag__FileNameToTag, Me.btnTag__TagToFilename, Me.ToolStripSeparator10, Me.btnTag__TrackHelper, Me.ToolStripSeparator11, Me.btnTag__SelectAll, Me.btnTag__SelectNone, Me.ToolStripSeparator12, Me.btnTag__Copy, Me.btnTag__Paste, Me.btnTag__Refresh, Me.ToolStripSeparator13, Me.btnTag__Save})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(889, 31)
        Me.ToolStrip3.TabIndex = 50
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'btnTag__FileNameToTag
        '
        Me.btnTag__FileNameToTag.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnTag__FileNameToTag.Image = CType(resources.GetObject("btnTag__FileNameToTag.Image"), System.Drawing.Image)
        Me.btnTag__FileNameToTag.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTag__FileNameToTag.Name = "btnTag__FileNameToTag"
        Me.btnTag__FileNameToTag.Size = New System.Drawing.Size(28, 28)
        Me.btnTag__FileNameToTag.Text = "Filename to Tag"
        '
        'btnTag__TagToFilename
        '
        Me.btnTag__TagToFilename.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnTag__TagToFilename.Image = CType(resources.GetObject("btnTag__TagToFilename.Image"), System.Drawing.Image)
        Me.btnTag__TagToFilename.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTag__TagToFilename.Name = "btnTag__TagToFilename"
        Me.btnTag__TagToFilename.Size = New System.Drawing.Size(28, 28)
        Me.btnTag__TagToFilename.Text = "Tag to Filename"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 31)
        '
        'btnTag__TrackHelper
        '
        Me.btnTag__TrackHelper.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnTag__TrackHelper.Image = CType(resources.GetObject("btnTag__TrackHelper.Image"), System.Drawing.Image)
        Me.btnTag__TrackHelper.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTag__TrackHelper.Name = "btnTag__TrackHelper"
        Me.btnTag__TrackHelper.Size = New System.Drawing.Size(28, 28)
        Me.btnTag__TrackHelper.Text = "Track Helper"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(6, 31)
        '
        'btnTag__SelectAll
        '
        Me.btnTag__SelectAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnTag__SelectAll.Image = CType(resources.GetObject("btnTag__SelectAll.Image"), System.Drawing.Image)
        Me.btnTag__SelectAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTag__SelectAll.Name = "btnTag__SelectAll"
        Me.btnTag__SelectAll.Size = New System.Drawing.Size(28, 28)
        Me.btnTag__SelectAll.Text = "Select All"
        '
        'btnTag__SelectNone
        '
        Me.btnTag__SelectNone.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnTag__SelectNone.Image = CType(resources.GetObject("btnTag__SelectNone.Image"), System.Drawing.Image)
        Me.btnTag__SelectNone.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTag__SelectNone.Name = "btnTag__SelectNone"
        Me.btnTag__SelectNone.Size = New System.Drawing.Size(28, 28)
        Me.btnTag__SelectNone.Text = "Select None"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(6, 31)
        '
        'btnTag__Copy
        '
        Me.btnTag__Copy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnTag__Copy.Image = CType(resources.GetObject("btnTag__Copy.Image"), System.Drawing.Image)
        Me.btnTag__Copy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTag__Copy.Name = "btnTag__Copy"
        Me.btnTag__Copy.Size = New System.Drawing.Size(28, 28)
        Me.btnTag__Copy.Text = "Copy"
        '
        'btnTag__Paste
        '
        Me.btnTag__Paste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnTag__Paste.Enabled = False
        Me.btnTag__Paste.Image = CType(resources.GetObject("btnTag__Paste.Image"), System.Drawing.Image)
        Me.btnTag__Paste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTag__Paste.Name = "btnTag__Paste"
        Me.btnTag__Paste.Size = New System.Drawing.Size(28, 28)
        Me.btnTag__Paste.Text = "Paste"
        '
        'btnTag__Refresh
        '
        Me.btnTag__Refresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnTag__Refresh.Image = CType(resources.GetObject("btnTag__Refresh.Image"), System.Drawing.Image)
        Me.btnTag__Refresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTag__Refresh.Name = "btnTag__Refresh"
        Me.btnTag__Refresh.Size = New System.Drawing.Size(28, 28)
        Me.btnTag__Refresh.Text = "Refresh"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(6, 31)
        '
        'btnTag__Save
        '
        Me.btnTag__Save.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnTag__Save.Image = CType(resources.GetObject("btnTag__Save.Image"), System.Drawing.Image)
        Me.btnTag__Save.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnTag__Save.Name = "btnTag__Save"
        Me.btnTag__Save.Size = New System.Drawing.Size(28, 28)
        Me.btnTag__Save.Text = "Save"
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(889, 539)
        Me.Controls.Add(Me.ToolStrip3)
        Me.Controls.Add(Me.lblCurrentPicture)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.btnNextPicture)
        Me.Controls.Add(Me.lblPictureCount)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmbPictureType)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.btnLoadPicture)
        Me.Controls.Add(Me.btnDeletePicture)
        Me.Controls.Add(Me.btnSearchPicture)
        Me.Controls.Add(Me.picIDTag)
        Me.Controls.Add(Me.cmbComment)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmbGenre)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cmbYear)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmbTrack)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmbAlbum)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmbArtist)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmbTitle)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Form3"
        Me.Text = "Form3"
        CType(Me.picIDTag, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblCurrentPicture As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnNextPicture As System.Windows.Forms.Button
    Friend WithEvents lblPictureCount As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmbPictureType As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents btnLoadPicture As System.Windows.Forms.Button
    Friend WithEvents btnDeletePicture As System.Windows.Forms.Button
    Friend WithEvents btnSearchPicture As System.Windows.Forms.Button
    Friend WithEvents picIDTag As System.Windows.Forms.PictureBox
    Friend WithEvents cmbComment As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbGenre As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbYear As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbTrack As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbAlbum As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbArtist As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbTitle As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnTag__FileNameToTag As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnTag__TagToFilename As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnTag__TrackHelper As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnTag__SelectAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnTag__SelectNone As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnTag__Copy As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnTag__Paste As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnTag__Refresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnTag__Save As System.Windows.Forms.ToolStripButton
End Class
End Namespace
