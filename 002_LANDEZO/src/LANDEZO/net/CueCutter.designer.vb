Namespace LANDEZO.net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CueCutter
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CueCutter))
        Me.fView = New System.Windows.Forms.ListView()
        Me.Track = New System.Windows.Forms.ColumnHeader()
        Me.TrackType = New System.Windows.Forms.ColumnHeader()
        Me.Artist = New System.Windows.Forms.ColumnHeader()
        Me.Title = New System.Windows.Forms.ColumnHeader()
        Me.PreGap = New System.Windows.Forms.ColumnHeader()
        Me.Duration = New System.Windows.Forms.ColumnHeader()
        Me.StartPoint = New System.Windows.Forms.ColumnHeader()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblAlbumPerformer = New System.Windows.Forms.Label()
        Me.lblAlbumTitle = New System.Windows.Forms.Label()
        Me.lblAlbumFile = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblAlbumLength = New System.Windows.Forms.Label()
        Me.lblOutputDir = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnDir = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.btnStop = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSelectAll = New System.Windows.Forms.ToolStripButton()
        Me.btnSelectNone = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnExit = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.pgComplete = New System.Windows.Forms.ToolStripProgressBar()
        Me.PostGap = New System.Windows.Forms.ColumnHeader()
        Me.ISRC = New System.Windows.Forms.ColumnHeader()
        Me.btnViewCue = New System.Windows.Forms.ToolStripButton()
        Me.lblCueFile = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'fView
        '
        Me.fView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Track, Me.TrackType, Me.Artist, Me.Title, Me.PreGap, Me.Duration, Me.StartPoint, Me.PostGap, Me.ISRC})
        Me.fView.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fView.FullRowSelect = True
        Me.fView.GridLines = True
        Me.fView.HideSelection = False
        Me.fView.Location = New System.Drawing.Point(12, 181)
        Me.fView.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.fView.Name = "fView"
        Me.fView.Size = New System.Drawing.Size(780, 236)
        Me.fView.TabIndex = 0
        Me.fView.UseCompatibleStateImageBehavior = False
        Me.fView.View = System.Windows.Forms.View.Details
        '
        'Track
        '
        Me.Track.Text = "Track"
        Me.Track.Width = 51
        '
        'TrackType
        '
        Me.TrackType.Text = "Type"
        '
        'Artist
        '
        Me.Artist.Text = "Artist"
        Me.Artist.Width = 114
        '
        'Title
        '
        Me.Title.Text = "Title"
        Me.Title.Width = 164
        '
        'PreGap
        '
        Me.PreGap.Text = "PreGap (ms)"
        Me.PreGap.Width = 91
        '
        'Duration
        '
        Me.Duration.Text = "Duration (ms)"
        Me.Duration.Width = 94
        '
        'StartPoint
        '
        Me.StartPoint.Text = "Start Point (ms)"
        Me.StartPoint.Width = 100
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(17, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 15)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Album Performer :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(17, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 15)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Album Title :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(17, 98)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 15)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Album File :"
        '
        'lblAlbumPerformer
        '
        Me.lblAlbumPerformer.AutoSize = True
        Me.lblAlbumPerformer.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlbumPerformer.Location = New System.Drawing.Point(156, 46)
        Me.lblAlbumPerformer.Name = "lblAlbumPerformer"
        Me.lblAlbumPerformer.Size = New System.Drawing.Size(97, 15)
        Me.lblAlbumPerformer.TabIndex = 8
        Me.lblAlbumPerformer.Text = "                              "
        '
        'lblAlbumTitle
        '
        Me.lblAlbumTitle.AutoSize = True
        Me.lblAlbumTitle.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlbumTitle.Location = New System.Drawing.Point(156, 72)
        Me.lblAlbumTitle.Name = "lblAlbumTitle"
        Me.lblAlbumTitle.Size = New System.Drawing.Size(97, 15)
        Me.lblAlbumTitle.TabIndex = 9
        Me.lblAlbumTitle.Text = "                              "
        '
        'lblAlbumFile
        '
        Me.lblAlbumFile.AutoSize = True
        Me.lblAlbumFile.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlbumFile.Location = New System.Drawing.Point(156, 98)
        Me.lblAlbumFile.Name = "lblAlbumFile"
        Me.lblAlbumFile.Size = New System.Drawing.Size(97, 15)
        Me.lblAlbumFile.TabIndex = 10
        Me.lblAlbumFile.Text = "                              "
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(17, 124)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(103, 15)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Album Length (ms) :"
        '
        'lblAlbumLength
        '
        Me.lblAlbumLength.AutoSize = True
        Me.lblAlbumLength.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlbumLength.Location = New System.Drawing.Point(156, 124)
        Me.lblAlbumLength.Name = "lblAlbumLength"
        Me.lblAlbumLength.Size = New System.Drawing.Size(97, 15)
        Me.lblAlbumLength.TabIndex = 12
        Me.lblAlbumLength.Text = "                              "
        '
        'lblOutputDir
        '
        Me.lblOutputDir.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblOutputDir.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOutputDir.Location = New System.Drawing.Point(156, 427)
        Me.lblOutputDir.Name = "lblOutputDir"
        Me.lblOutputDir.Size = New System.Drawing.Size(571, 18)
        Me.lblOutputDir.TabIndex = 14
        Me.lblOutputDir.Text = " "
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 427)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(108, 16)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Output Directory :"
        '
        'btnDir
        '
        Me.btnDir.Location = New System.Drawing.Point(733, 424)
        Me.btnDir.Name = "btnDir"
        Me.btnDir.Size = New System.Drawing.Size(61, 21)
        Me.btnDir.TabIndex = 15
        Me.btnDir.Text = "..."
        Me.btnDir.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.ErrorImage = CType(resources.GetObject("PictureBox1.ErrorImage"), System.Drawing.Image)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(746, 46)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 46)
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.btnStop, Me.ToolStripSeparator1, Me.btnSelectAll, Me.btnSelectNone, Me.btnViewCue, Me.ToolStripSeparator2, Me.btnExit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(806, 39)
        Me.ToolStrip1.TabIndex = 17
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(36, 36)
        Me.ToolStripButton1.Text = "Cut"
        '
        'btnStop
        '
        Me.btnStop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnStop.Image = CType(resources.GetObject("btnStop.Image"), System.Drawing.Image)
        Me.btnStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(36, 36)
        Me.btnStop.Text = "Stop"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 39)
        '
        'btnSelectAll
        '
        Me.btnSelectAll.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSelectAll.Image = CType(resources.GetObject("btnSelectAll.Image"), System.Drawing.Image)
        Me.btnSelectAll.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(36, 36)
        Me.btnSelectAll.Text = "Select All"
        '
        'btnSelectNone
        '
        Me.btnSelectNone.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSelectNone.Image = CType(resources.GetObject("btnSelectNone.Image"), System.Drawing.Image)
        Me.btnSelectNone.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSelectNone.Name = "btnSelectNone"
        Me.btnSelectNone.Size = New System.Drawing.Size(36, 36)
        Me.btnSelectNone.Text = "Select None"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 39)
        '
        'btnExit
        '
        Me.btnExit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnExit.Image = CType(resources.GetObject("btnExit.Image"), System.Drawing.Image)
        Me.btnExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(36, 36)
        Me.btnExit.Text = "Exit"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.pgComplete})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 458)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(806, 22)
        Me.StatusStrip1.TabIndex = 18
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'pgComplete
        '
        Me.pgComplete.Name = "pgComplete"
        Me.pgComplete.Size = New System.Drawing.Size(300, 16)
        '
        'PostGap
        '
        Me.PostGap.Text = "PostGap (ms)"
        Me.PostGap.Width = 95
        '
        'ISRC
        '
        Me.ISRC.Text = "ISRC"
        '
        'btnViewCue
        '
        Me.btnViewCue.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnViewCue.Image = CType(resources.GetObject("btnViewCue.Image"), System.Drawing.Image)
        Me.btnViewCue.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnViewCue.Name = "btnViewCue"
        Me.btnViewCue.Size = New System.Drawing.Size(36, 36)
        Me.btnViewCue.Text = "View Cue file"
        '
        'lblCueFile
        '
        Me.lblCueFile.AutoSize = True
        Me.lblCueFile.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCueFile.Location = New System.Drawing.Point(159, 152)
        Me.lblCueFile.Name = "lblCueFile"
        Me.lblCueFile.Size = New System.Drawing.Size(97, 15)
        Me.lblCueFile.TabIndex = 20
        Me.lblCueFile.Text = "                              "
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(17, 152)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 15)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "CueSheet File:"
        '
        'CueCutter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(806, 480)
        Me.Controls.Add(Me.lblCueFile)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnDir)
        Me.Controls.Add(Me.lblOutputDir)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblAlbumLength)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblAlbumFile)
        Me.Controls.Add(Me.lblAlbumTitle)
        Me.Controls.Add(Me.lblAlbumPerformer)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.fView)
        Me.Font = New System.Drawing.Font("Arial Unicode MS", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "CueCutter"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CueCutter"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents fView As System.Windows.Forms.ListView
    Friend WithEvents Track As System.Windows.Forms.ColumnHeader
    Friend WithEvents Artist As System.Windows.Forms.ColumnHeader
    Friend WithEvents Title As System.Windows.Forms.ColumnHeader
    Friend WithEvents PreGap As System.Windows.Forms.ColumnHeader
    Friend WithEvents Duration As System.Windows.Forms.ColumnHeader
    Friend WithEvents StartPoint As System.Windows.Forms.ColumnHeader
    Friend WithEvents TrackType As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblAlbumPerformer As System.Windows.Forms.Label
    Friend WithEvents lblAlbumTitle As System.Windows.Forms.Label
    Friend WithEvents lblAlbumFile As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblAlbumLength As System.Windows.Forms.Label
    Friend WithEvents lblOutputDir As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnDir As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnStop As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSelectAll As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSelectNone As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnExit As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents pgComplete As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents PostGap As System.Windows.Forms.ColumnHeader
    Friend WithEvents ISRC As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnViewCue As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblCueFile As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
End Namespace
