Namespace LANDEZO.net
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FileInfo
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FileInfo))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnPlay = New System.Windows.Forms.ToolStripButton
        Me.btnStop = New System.Windows.Forms.ToolStripButton
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.FInfo = New System.Windows.Forms.TabPage
        Me.lblLastAccess = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblChanged = New System.Windows.Forms.Label
        Me.lblCreated = New System.Windows.Forms.Label
        Me.lblOwner = New System.Windows.Forms.Label
        Me.lblSize = New System.Windows.Forms.Label
        Me.lblPath = New System.Windows.Forms.Label
        Me.lblFileName = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Audiotag = New System.Windows.Forms.TabPage
        Me.lblComment = New System.Windows.Forms.Label
        Me.lblGenre = New System.Windows.Forms.Label
        Me.lblTrack = New System.Windows.Forms.Label
        Me.lblYear = New System.Windows.Forms.Label
        Me.lblAlbum = New System.Windows.Forms.Label
        Me.lblArtist = New System.Windows.Forms.Label
        Me.lblTitle = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Audioinfo = New System.Windows.Forms.TabPage
        Me.lblResolution = New System.Windows.Forms.Label
        Me.lblCType = New System.Windows.Forms.Label
        Me.lblFrequency = New System.Windows.Forms.Label
        Me.lblChannels = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.lblStatus = New System.Windows.Forms.Label
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.FInfo.SuspendLayout()
        Me.Audiotag.SuspendLayout()
        Me.Audioinfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnPlay, Me.btnStop, Me.btnClose})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(438, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnPlay
        '
        Me.btnPlay.Image = CType(resources.GetObject("btnPlay.Image"), System.Drawing.Image)
        Me.btnPlay.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(47, 22)
        Me.btnPlay.Text = "Play"
        '
        'btnStop
        '
        Me.btnStop.Image = CType(resources.GetObject("btnStop.Image"), System.Drawing.Image)
        Me.btnStop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnStop.Name = "btnStop"
        Me.btnStop.Size = New System.Drawing.Size(49, 22)
        Me.btnStop.Text = "Stop"
        '
        'btnClose
        '
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(53, 22)
        Me.btnClose.Text = "Close"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.FInfo)
        Me.TabControl1.Controls.Add(Me.Audiotag)
        Me.TabControl1.Controls.Add(Me.Audioinfo)
        Me.TabControl1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 28)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(438, 242)
        Me.TabControl1.TabIndex = 1
        '
        'FInfo
        '
        Me.FInfo.Controls.Add(Me.lblLastAccess)
        Me.FInfo.Controls.Add(Me.Label7)
        Me.FInfo.Controls.Add(Me.lblChanged)
        Me.FInfo.Controls.Add(Me.lblCreated)
        Me.FInfo.Controls.Add(Me.lblOwner)
        Me.FInfo.Controls.Add(Me.lblSize)
        Me.FInfo.Controls.Add(Me.lblPath)
        Me.FInfo.Controls.Add(Me.lblFileName)
        Me.FInfo.Controls.Add(Me.Label6)
        Me.FInfo.Controls.Add(Me.Label5)
        Me.FInfo.Controls.Add(Me.Label4)
        Me.FInfo.Controls.Add(Me.Label3)
        Me.FInfo.Controls.Add(Me.Label2)
        Me.FInfo.Controls.Add(Me.Label1)
        Me.FInfo.Location = New System.Drawing.Point(4, 22)
        Me.FInfo.Name = "FInfo"
        Me.FInfo.Padding = New System.Windows.Forms.Padding(3)
        Me.FInfo.Size = New System.Drawing.Size(430, 216)
        Me.FInfo.TabIndex = 2
        Me.FInfo.Text = "Fileinfo"
        Me.FInfo.UseVisualStyleBackColor = True
        '
        'lblLastAccess
        '
        Me.lblLastAccess.Location = New System.Drawing.Point(103, 186)
        Me.lblLastAccess.Name = "lblLastAccess"
        Me.lblLastAccess.Size = New System.Drawing.Size(315, 13)
        Me.lblLastAccess.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(9, 187)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Last Access:"
        '
        'lblChanged
        '
        Me.lblChanged.Location = New System.Drawing.Point(103, 158)
        Me.lblChanged.Name = "lblChanged"
        Me.lblChanged.Size = New System.Drawing.Size(315, 13)
        Me.lblChanged.TabIndex = 11
        '
        'lblCreated
        '
        Me.lblCreated.Location = New System.Drawing.Point(103, 128)
        Me.lblCreated.Name = "lblCreated"
        Me.lblCreated.Size = New System.Drawing.Size(315, 13)
        Me.lblCreated.TabIndex = 10
        '
        'lblOwner
        '
        Me.lblOwner.Location = New System.Drawing.Point(103, 97)
        Me.lblOwner.Name = "lblOwner"
        Me.lblOwner.Size = New System.Drawing.Size(315, 13)
        Me.lblOwner.TabIndex = 9
        '
        'lblSize
        '
        Me.lblSize.Location = New System.Drawing.Point(103, 69)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(315, 13)
        Me.lblSize.TabIndex = 8
        '
        'lblPath
        '
        Me.lblPath.Location = New System.Drawing.Point(103, 41)
        Me.lblPath.Name = "lblPath"
        Me.lblPath.Size = New System.Drawing.Size(315, 13)
        Me.lblPath.TabIndex = 7
        '
        'lblFileName
        '
        Me.lblFileName.Location = New System.Drawing.Point(103, 15)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(318, 13)
        Me.lblFileName.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 158)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Changed:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(8, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Created:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(8, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Extension:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(8, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Size:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(8, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Directory:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Filename:"
        '
        'Audiotag
        '
        Me.Audiotag.Controls.Add(Me.lblComment)
        Me.Audiotag.Controls.Add(Me.lblGenre)
        Me.Audiotag.Controls.Add(Me.lblTrack)
        Me.Audiotag.Controls.Add(Me.lblYear)
        Me.Audiotag.Controls.Add(Me.lblAlbum)
        Me.Audiotag.Controls.Add(Me.lblArtist)
        Me.Audiotag.Controls.Add(Me.lblTitle)
        Me.Audiotag.Controls.Add(Me.Label14)
        Me.Audiotag.Controls.Add(Me.Label13)
        Me.Audiotag.Controls.Add(Me.Label12)
        Me.Audiotag.Controls.Add(Me.Label11)
        Me.Audiotag.Controls.Add(Me.Label10)
        Me.Audiotag.Controls.Add(Me.Label9)
        Me.Audiotag.Controls.Add(Me.Label8)
        Me.Audiotag.Location = New System.Drawing.Point(4, 22)
        Me.Audiotag.Name = "Audiotag"
        Me.Audiotag.Padding = New System.Windows.Forms.Padding(3)
        Me.Audiotag.Size = New System.Drawing.Size(430, 216)
        Me.Audiotag.TabIndex = 0
        Me.Audiotag.Text = "Audiotag"
        Me.Audiotag.UseVisualStyleBackColor = True
        '
        'lblComment
        '
        Me.lblComment.Location = New System.Drawing.Point(100, 166)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Size = New System.Drawing.Size(316, 13)
        Me.lblComment.TabIndex = 13
        '
        'lblGenre
        '
        Me.lblGenre.Location = New System.Drawing.Point(100, 140)
        Me.lblGenre.Name = "lblGenre"
        Me.lblGenre.Size = New System.Drawing.Size(316, 13)
        Me.lblGenre.TabIndex = 12
        '
        'lblTrack
        '
        Me.lblTrack.Location = New System.Drawing.Point(100, 116)
        Me.lblTrack.Name = "lblTrack"
        Me.lblTrack.Size = New System.Drawing.Size(316, 13)
        Me.lblTrack.TabIndex = 11
        '
        'lblYear
        '
        Me.lblYear.Location = New System.Drawing.Point(100, 93)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(316, 13)
        Me.lblYear.TabIndex = 10
        '
        'lblAlbum
        '
        Me.lblAlbum.Location = New System.Drawing.Point(100, 68)
        Me.lblAlbum.Name = "lblAlbum"
        Me.lblAlbum.Size = New System.Drawing.Size(316, 13)
        Me.lblAlbum.TabIndex = 9
        '
        'lblArtist
        '
        Me.lblArtist.Location = New System.Drawing.Point(100, 41)
        Me.lblArtist.Name = "lblArtist"
        Me.lblArtist.Size = New System.Drawing.Size(316, 13)
        Me.lblArtist.TabIndex = 8
        Me.lblArtist.Text = " "
        '
        'lblTitle
        '
        Me.lblTitle.Location = New System.Drawing.Point(100, 17)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(316, 16)
        Me.lblTitle.TabIndex = 7
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(8, 166)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 13)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "Comment:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(8, 140)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 13)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "Genre:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(8, 116)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Track:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(8, 93)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(33, 13)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Year:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 68)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Album:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 41)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Artist:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Title:"
        '
        'Audioinfo
        '
        Me.Audioinfo.Controls.Add(Me.lblResolution)
        Me.Audioinfo.Controls.Add(Me.lblCType)
        Me.Audioinfo.Controls.Add(Me.lblFrequency)
        Me.Audioinfo.Controls.Add(Me.lblChannels)
        Me.Audioinfo.Controls.Add(Me.Label19)
        Me.Audioinfo.Controls.Add(Me.Label20)
        Me.Audioinfo.Controls.Add(Me.Label21)
        Me.Audioinfo.Controls.Add(Me.Label22)
        Me.Audioinfo.Location = New System.Drawing.Point(4, 22)
        Me.Audioinfo.Name = "Audioinfo"
        Me.Audioinfo.Padding = New System.Windows.Forms.Padding(3)
        Me.Audioinfo.Size = New System.Drawing.Size(430, 216)
        Me.Audioinfo.TabIndex = 1
        Me.Audioinfo.Text = "Audioinfo"
        Me.Audioinfo.UseVisualStyleBackColor = True
        '
        'lblResolution
        '
        Me.lblResolution.Location = New System.Drawing.Point(97, 90)
        Me.lblResolution.Name = "lblResolution"
        Me.lblResolution.Size = New System.Drawing.Size(316, 13)
        Me.lblResolution.TabIndex = 18
        '
        'lblCType
        '
        Me.lblCType.Location = New System.Drawing.Point(97, 65)
        Me.lblCType.Name = "lblCType"
        Me.lblCType.Size = New System.Drawing.Size(316, 13)
        Me.lblCType.TabIndex = 17
        '
        'lblFrequency
        '
        Me.lblFrequency.Location = New System.Drawing.Point(97, 38)
        Me.lblFrequency.Name = "lblFrequency"
        Me.lblFrequency.Size = New System.Drawing.Size(316, 13)
        Me.lblFrequency.TabIndex = 16
        Me.lblFrequency.Text = " "
        '
        'lblChannels
        '
        Me.lblChannels.Location = New System.Drawing.Point(97, 14)
        Me.lblChannels.Name = "lblChannels"
        Me.lblChannels.Size = New System.Drawing.Size(316, 16)
        Me.lblChannels.TabIndex = 15
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(5, 90)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(61, 13)
        Me.Label19.TabIndex = 14
        Me.Label19.Text = "Resolution:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(5, 65)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 13)
        Me.Label20.TabIndex = 13
        Me.Label20.Text = "Ctype:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(5, 38)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(62, 13)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "Frequency:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(5, 14)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(55, 13)
        Me.Label22.TabIndex = 11
        Me.Label22.Text = "Channels:"
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ProgressBar1.Location = New System.Drawing.Point(0, 292)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(438, 20)
        Me.ProgressBar1.TabIndex = 2
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(1, 273)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(298, 14)
        Me.lblStatus.TabIndex = 24
        Me.lblStatus.Text = "Elapsed: 00:00 Remain: 00:00 Total: 00:00"
        '
        'FileInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(438, 312)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "FileInfo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FileInfo"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.FInfo.ResumeLayout(False)
        Me.FInfo.PerformLayout()
        Me.Audiotag.ResumeLayout(False)
        Me.Audiotag.PerformLayout()
        Me.Audioinfo.ResumeLayout(False)
        Me.Audioinfo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnPlay As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Audiotag As System.Windows.Forms.TabPage
    Friend WithEvents Audioinfo As System.Windows.Forms.TabPage
    Friend WithEvents btnStop As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents FInfo As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblChanged As System.Windows.Forms.Label
    Friend WithEvents lblCreated As System.Windows.Forms.Label
    Friend WithEvents lblOwner As System.Windows.Forms.Label
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents lblPath As System.Windows.Forms.Label
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents lblLastAccess As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblGenre As System.Windows.Forms.Label
    Friend WithEvents lblTrack As System.Windows.Forms.Label
    Friend WithEvents lblYear As System.Windows.Forms.Label
    Friend WithEvents lblAlbum As System.Windows.Forms.Label
    Friend WithEvents lblArtist As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblComment As System.Windows.Forms.Label
    Friend WithEvents lblResolution As System.Windows.Forms.Label
    Friend WithEvents lblCType As System.Windows.Forms.Label
    Friend WithEvents lblFrequency As System.Windows.Forms.Label
    Friend WithEvents lblChannels As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents lblStatus As System.Windows.Forms.Label
End Class
End Namespace
