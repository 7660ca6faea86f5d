Namespace LANDEZO.net
Partial Class Properties
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Properties))
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Folder = New System.Windows.Forms.FolderBrowserDialog()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.ColorDialog = New System.Windows.Forms.ColorDialog()
        Me.FontDialog = New System.Windows.Forms.FontDialog()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.GroupBox14 = New System.Windows.Forms.GroupBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.GroupBox15 = New System.Windows.Forms.GroupBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.CheckBox15 = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
        Me.CheckBox17 = New System.Windows.Forms.CheckBox()
        Me.CheckBox18 = New System.Windows.Forms.CheckBox()
        Me.GroupBox16 = New System.Windows.Forms.GroupBox()
        Me.CheckBox19 = New System.Windows.Forms.CheckBox()
        Me.CheckBox20 = New System.Windows.Forms.CheckBox()
        Me.CheckBox21 = New System.Windows.Forms.CheckBox()
        Me.CheckBox22 = New System.Windows.Forms.CheckBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.ExplorerBar1 = New DevComponents.DotNetBar.ExplorerBar()
        Me.ExplorerBarGroupItem1 = New DevComponents.DotNetBar.ExplorerBarGroupItem()
        Me.btnStartup = New DevComponents.DotNetBar.ButtonItem()
        Me.btnLayout = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPathes = New DevComponents.DotNetBar.ButtonItem()
        Me.btnFormat = New DevComponents.DotNetBar.ButtonItem()
        Me.btnNaming = New DevComponents.DotNetBar.ButtonItem()
        Me.btnTags = New DevComponents.DotNetBar.ButtonItem()
        Me.btnGrabber = New DevComponents.DotNetBar.ButtonItem()
        Me.btnDBPlayer = New DevComponents.DotNetBar.ButtonItem()
        Me.btnNetRadio = New DevComponents.DotNetBar.ButtonItem()
        Me.btnColors = New DevComponents.DotNetBar.ButtonItem()
        Me.btnLanguage = New DevComponents.DotNetBar.ButtonItem()
        Me.btnPlugins = New DevComponents.DotNetBar.ButtonItem()
        Me.groupNetRadio = New System.Windows.Forms.GroupBox()
        Me.chkNetRadio_LoadOnStart = New System.Windows.Forms.CheckBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.GroupBox23 = New System.Windows.Forms.GroupBox()
        Me.GroupBox22 = New System.Windows.Forms.GroupBox()
        Me.cmbNetRadio_FileAppendix = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.chkNetRadio_AutoUpdateStationList = New System.Windows.Forms.CheckBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.chkNetRadio_AutoUpdateStations = New System.Windows.Forms.CheckBox()
        Me.btnSelectRadioPath = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtRadioPath = New System.Windows.Forms.TextBox()
        Me.groupDBPlayer = New System.Windows.Forms.GroupBox()
        Me.chkSaveDBPlayerLayout = New System.Windows.Forms.CheckBox()
        Me.chkLoadDBAtStartup = New System.Windows.Forms.CheckBox()
        Me.groupLanguage = New System.Windows.Forms.GroupBox()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.cmbLanguage = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.groupPlugins = New System.Windows.Forms.GroupBox()
        Me.lvPlugins = New System.Windows.Forms.ListView()
        Me.chFile = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chVersion = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chFormats = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.groupColors = New System.Windows.Forms.GroupBox()
        Me.cmdTreeFont = New System.Windows.Forms.Button()
        Me.cmdGridFont = New System.Windows.Forms.Button()
        Me.cmdBackColor = New System.Windows.Forms.Button()
        Me.cmdForeColor = New System.Windows.Forms.Button()
        Me.txtTreeFont = New System.Windows.Forms.TextBox()
        Me.txtGridFont = New System.Windows.Forms.TextBox()
        Me.txtBackColor = New System.Windows.Forms.TextBox()
        Me.txtForeColor = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.groupTags = New System.Windows.Forms.GroupBox()
        Me.GroupBox21 = New System.Windows.Forms.GroupBox()
        Me.chkTagDelete_OGG = New System.Windows.Forms.CheckBox()
        Me.chkTagDelete_APE = New System.Windows.Forms.CheckBox()
        Me.chkTagDelete_ID3v2 = New System.Windows.Forms.CheckBox()
        Me.chkTagDelete_ID3v1 = New System.Windows.Forms.CheckBox()
        Me.GroupBox20 = New System.Windows.Forms.GroupBox()
        Me.optCoverSearch4 = New System.Windows.Forms.RadioButton()
        Me.optCoverSearch3 = New System.Windows.Forms.RadioButton()
        Me.optCoverSearch2 = New System.Windows.Forms.RadioButton()
        Me.optCoverSearch1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkRenamerTestmode = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkWMA = New System.Windows.Forms.CheckBox()
        Me.chkAPENone = New System.Windows.Forms.CheckBox()
        Me.chkOgg = New System.Windows.Forms.CheckBox()
        Me.chkFlac = New System.Windows.Forms.CheckBox()
        Me.chkID3v2None = New System.Windows.Forms.CheckBox()
        Me.chkID3v1None = New System.Windows.Forms.CheckBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.chkPicture = New System.Windows.Forms.CheckBox()
        Me.chkAPE = New System.Windows.Forms.CheckBox()
        Me.chkID3v2 = New System.Windows.Forms.CheckBox()
        Me.chkID3v1 = New System.Windows.Forms.CheckBox()
        Me.groupGrabber = New System.Windows.Forms.GroupBox()
        Me.btnGrabberPath = New System.Windows.Forms.Button()
        Me.txtGrabberPath = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox17 = New System.Windows.Forms.GroupBox()
        Me.cmbGrabber_Retry = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.chkGrabber_SkipError = New System.Windows.Forms.CheckBox()
        Me.chkGrabber_AutoSpeed = New System.Windows.Forms.CheckBox()
        Me.cmbGrabber_TrackFormat = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbGrabber_LoadCDData = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmbGrabber_FilenameFormat = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbGrabber_SubPath = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.chkGrabber_LoadFreeDBData = New System.Windows.Forms.CheckBox()
        Me.groupPathes = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.txtDebugPath = New System.Windows.Forms.TextBox()
        Me.chkInputAsOutput = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.txtTempPath = New System.Windows.Forms.TextBox()
        Me.txtOutputPath = New System.Windows.Forms.TextBox()
        Me.txtInputPath = New System.Windows.Forms.TextBox()
        Me.groupStartup = New System.Windows.Forms.GroupBox()
        Me.chkStartFullScreen = New System.Windows.Forms.CheckBox()
        Me.GroupBox19 = New System.Windows.Forms.GroupBox()
        Me.chkNetworkDrivesLoad = New System.Windows.Forms.CheckBox()
        Me.GroupBox18 = New System.Windows.Forms.GroupBox()
        Me.optGrabberStartUp_Not = New System.Windows.Forms.RadioButton()
        Me.optGrabberStartUp_Request = New System.Windows.Forms.RadioButton()
        Me.optGrabberStartUp_OnlyAudioCD = New System.Windows.Forms.RadioButton()
        Me.optGrabberStartUp_Load = New System.Windows.Forms.RadioButton()
        Me.chkRunAutoUpdate = New System.Windows.Forms.CheckBox()
        Me.btnLoadDirectory = New System.Windows.Forms.Button()
        Me.txtLoadDirectory = New System.Windows.Forms.TextBox()
        Me.chkLoadDirectory = New System.Windows.Forms.CheckBox()
        Me.chkSavePosition = New System.Windows.Forms.CheckBox()
        Me.groupFormat = New System.Windows.Forms.GroupBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.cmbFormat = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.groupNaming = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.optFile4 = New System.Windows.Forms.RadioButton()
        Me.optFile3 = New System.Windows.Forms.RadioButton()
        Me.optFile2 = New System.Windows.Forms.RadioButton()
        Me.optFile1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.cmbSuffix = New System.Windows.Forms.ComboBox()
        Me.groupLayout = New System.Windows.Forms.GroupBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.chkView_Date = New System.Windows.Forms.CheckBox()
        Me.chkView_Audio = New System.Windows.Forms.CheckBox()
        Me.chkView_Tag = New System.Windows.Forms.CheckBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.optViewPicture = New System.Windows.Forms.RadioButton()
        Me.optViewTag = New System.Windows.Forms.RadioButton()
        Me.optViewFileinfo = New System.Windows.Forms.RadioButton()
        Me.chkSaveColumnLayout = New System.Windows.Forms.CheckBox()
        Me.chkAutoResizeColumns = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.cmbEQPreset = New System.Windows.Forms.ComboBox()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.ExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupNetRadio.SuspendLayout()
        Me.groupDBPlayer.SuspendLayout()
        Me.groupLanguage.SuspendLayout()
        Me.groupPlugins.SuspendLayout()
        Me.groupColors.SuspendLayout()
        Me.groupTags.SuspendLayout()
        Me.GroupBox21.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.groupGrabber.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.groupPathes.SuspendLayout()
        Me.groupStartup.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.groupFormat.SuspendLayout()
        Me.groupNaming.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.groupLayout.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "startup.png")
        Me.ImageList1.Images.SetKeyName(1, "layout.png")
        Me.ImageList1.Images.SetKeyName(2, "folder.png")
        Me.ImageList1.Images.SetKeyName(3, "formats.png")
        Me.ImageList1.Images.SetKeyName(4, "naming.png")
        Me.ImageList1.Images.SetKeyName(5, "tags.png")
        Me.ImageList1.Images.SetKeyName(6, "colors.png")
        Me.ImageList1.Images.SetKeyName(7, "language.png")
        Me.ImageList1.Images.SetKeyName(8, "plugins.png")
        Me.ImageList1.Images.SetKeyName(9, "grabber.png")
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(6, 103)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(406, 70)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Filename"
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(55, 63)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(247, 17)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Text = "Same as sourcefile (overwrite in the same path)"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(55, 40)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(181, 17)
        Me.RadioButton2.TabIndex = 1
        Me.RadioButton2.Text = "Add Date+Time to destination file"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Checked = True
        Me.RadioButton1.Location = New System.Drawing.Point(55, 17)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(169, 17)
        Me.RadioButton1.TabIndex = 0
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Add ""_conv"" to destination file"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2, Me.ToolStripButton3})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(756, 25)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(49, 22)
        Me.ToolStripButton1.Text = "Help"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(52, 22)
        Me.ToolStripButton2.Text = "Save"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(55, 22)
        Me.ToolStripButton3.Text = "Close"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.GroupBox10)
        Me.GroupBox8.Controls.Add(Me.GroupBox11)
        Me.GroupBox8.Controls.Add(Me.GroupBox12)
        Me.GroupBox8.Location = New System.Drawing.Point(466, 35)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(522, 325)
        Me.GroupBox8.TabIndex = 32
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Tags"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.CheckBox1)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 228)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(503, 76)
        Me.GroupBox10.TabIndex = 8
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Defaults"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(26, 30)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(189, 19)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.Text = "Start renamer allways in testmode"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.CheckBox2)
        Me.GroupBox11.Controls.Add(Me.CheckBox3)
        Me.GroupBox11.Controls.Add(Me.GroupBox13)
        Me.GroupBox11.Controls.Add(Me.CheckBox4)
        Me.GroupBox11.Controls.Add(Me.CheckBox5)
        Me.GroupBox11.Controls.Add(Me.CheckBox6)
        Me.GroupBox11.Controls.Add(Me.CheckBox7)
        Me.GroupBox11.Location = New System.Drawing.Point(6, 117)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(503, 98)
        Me.GroupBox11.TabIndex = 7
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Non MPeg Files"
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(510, 59)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(52, 19)
        Me.CheckBox2.TabIndex = 7
        Me.CheckBox2.Text = "WMA"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(510, 32)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(65, 19)
        Me.CheckBox3.TabIndex = 6
        Me.CheckBox3.Text = "APE 2.0"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.GroupBox14)
        Me.GroupBox13.Controls.Add(Me.GroupBox15)
        Me.GroupBox13.Controls.Add(Me.GroupBox16)
        Me.GroupBox13.Location = New System.Drawing.Point(37, 3)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(522, 325)
        Me.GroupBox13.TabIndex = 32
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Tags"
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.CheckBox12)
        Me.GroupBox14.Location = New System.Drawing.Point(6, 228)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(503, 76)
        Me.GroupBox14.TabIndex = 8
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Defaults"
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Location = New System.Drawing.Point(26, 30)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(189, 19)
        Me.CheckBox12.TabIndex = 0
        Me.CheckBox12.Text = "Start renamer allways in testmode"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.CheckBox13)
        Me.GroupBox15.Controls.Add(Me.CheckBox14)
        Me.GroupBox15.Controls.Add(Me.CheckBox15)
        Me.GroupBox15.Controls.Add(Me.CheckBox16)
        Me.GroupBox15.Controls.Add(Me.CheckBox17)
        Me.GroupBox15.Controls.Add(Me.CheckBox18)
        Me.GroupBox15.Location = New System.Drawing.Point(6, 117)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(503, 98)
        Me.GroupBox15.TabIndex = 7
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Non MPeg Files"
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Location = New System.Drawing.Point(510, 59)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(52, 19)
        Me.CheckBox13.TabIndex = 7
        Me.CheckBox13.Text = "WMA"
        Me.CheckBox13.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Location = New System.Drawing.Point(510, 32)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(65, 19)
        Me.CheckBox14.TabIndex = 6
        Me.CheckBox14.Text = "APE 2.0"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'CheckBox15
        '
        Me.CheckBox15.AutoSize = True
        Me.CheckBox15.Location = New System.Drawing.Point(248, 59)
        Me.CheckBox15.Name = "CheckBox15"
        Me.CheckBox15.Size = New System.Drawing.Size(126, 19)
        Me.CheckBox15.TabIndex = 5
        Me.CheckBox15.Text = "OggVorbis Comment"
        Me.CheckBox15.UseVisualStyleBackColor = True
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.Location = New System.Drawing.Point(248, 32)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(102, 19)
        Me.CheckBox16.TabIndex = 4
        Me.CheckBox16.Text = "FLAC Comment"
        Me.CheckBox16.UseVisualStyleBackColor = True
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Location = New System.Drawing.Point(26, 59)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(55, 19)
        Me.CheckBox17.TabIndex = 3
        Me.CheckBox17.Text = "ID3v2"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox18
        '
        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.Location = New System.Drawing.Point(26, 32)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(55, 19)
        Me.CheckBox18.TabIndex = 2
        Me.CheckBox18.Text = "ID3v1"
        Me.CheckBox18.UseVisualStyleBackColor = True
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.CheckBox19)
        Me.GroupBox16.Controls.Add(Me.CheckBox20)
        Me.GroupBox16.Controls.Add(Me.CheckBox21)
        Me.GroupBox16.Controls.Add(Me.CheckBox22)
        Me.GroupBox16.Location = New System.Drawing.Point(6, 29)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(503, 81)
        Me.GroupBox16.TabIndex = 6
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "MPeg Files"
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Location = New System.Drawing.Point(248, 48)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(100, 19)
        Me.CheckBox19.TabIndex = 3
        Me.CheckBox19.Text = "Picture (ID3v2)"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Location = New System.Drawing.Point(248, 22)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(65, 19)
        Me.CheckBox20.TabIndex = 2
        Me.CheckBox20.Text = "APE 2.0"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.Location = New System.Drawing.Point(26, 48)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(55, 19)
        Me.CheckBox21.TabIndex = 1
        Me.CheckBox21.Text = "ID3v2"
        Me.CheckBox21.UseVisualStyleBackColor = True
        '
        'CheckBox22
        '
        Me.CheckBox22.AutoSize = True
        Me.CheckBox22.Location = New System.Drawing.Point(26, 22)
        Me.CheckBox22.Name = "CheckBox22"
        Me.CheckBox22.Size = New System.Drawing.Size(55, 19)
        Me.CheckBox22.TabIndex = 0
        Me.CheckBox22.Text = "ID3v1"
        Me.CheckBox22.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(248, 59)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(126, 19)
        Me.CheckBox4.TabIndex = 5
        Me.CheckBox4.Text = "OggVorbis Comment"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Location = New System.Drawing.Point(248, 32)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(102, 19)
        Me.CheckBox5.TabIndex = 4
        Me.CheckBox5.Text = "FLAC Comment"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(26, 59)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(55, 19)
        Me.CheckBox6.TabIndex = 3
        Me.CheckBox6.Text = "ID3v2"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(26, 32)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(55, 19)
        Me.CheckBox7.TabIndex = 2
        Me.CheckBox7.Text = "ID3v1"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.CheckBox8)
        Me.GroupBox12.Controls.Add(Me.CheckBox9)
        Me.GroupBox12.Controls.Add(Me.CheckBox10)
        Me.GroupBox12.Controls.Add(Me.CheckBox11)
        Me.GroupBox12.Location = New System.Drawing.Point(6, 29)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(503, 81)
        Me.GroupBox12.TabIndex = 6
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "MPeg Files"
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(248, 48)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(100, 19)
        Me.CheckBox8.TabIndex = 3
        Me.CheckBox8.Text = "Picture (ID3v2)"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(248, 22)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(65, 19)
        Me.CheckBox9.TabIndex = 2
        Me.CheckBox9.Text = "APE 2.0"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(26, 48)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(55, 19)
        Me.CheckBox10.TabIndex = 1
        Me.CheckBox10.Text = "ID3v2"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(26, 22)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(55, 19)
        Me.CheckBox11.TabIndex = 0
        Me.CheckBox11.Text = "ID3v1"
        Me.CheckBox11.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 25)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.ExplorerBar1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.groupDBPlayer)
        Me.SplitContainer1.Panel2.Controls.Add(Me.groupNetRadio)
        Me.SplitContainer1.Panel2.Controls.Add(Me.groupLanguage)
        Me.SplitContainer1.Panel2.Controls.Add(Me.groupPlugins)
        Me.SplitContainer1.Panel2.Controls.Add(Me.groupColors)
        Me.SplitContainer1.Panel2.Controls.Add(Me.groupTags)
        Me.SplitContainer1.Panel2.Controls.Add(Me.groupGrabber)
        Me.SplitContainer1.Panel2.Controls.Add(Me.groupPathes)
        Me.SplitContainer1.Panel2.Controls.Add(Me.groupStartup)
        Me.SplitContainer1.Panel2.Controls.Add(Me.groupFormat)
        Me.SplitContainer1.Panel2.Controls.Add(Me.groupNaming)
        Me.SplitContainer1.Panel2.Controls.Add(Me.groupLayout)
        Me.SplitContainer1.Size = New System.Drawing.Size(756, 546)
        Me.SplitContainer1.SplitterDistance = 153
        Me.SplitContainer1.TabIndex = 33
        '
        'ExplorerBar1
        '
        Me.ExplorerBar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.ExplorerBar1.BackColor = System.Drawing.SystemColors.Control
        Me.ExplorerBar1.BackStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.ExplorerBarBackground2
        Me.ExplorerBar1.BackStyle.BackColorGradientAngle = 90
        Me.ExplorerBar1.BackStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.ExplorerBarBackground
        Me.ExplorerBar1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ExplorerBar1.GroupImages = Nothing
        Me.ExplorerBar1.Groups.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.ExplorerBarGroupItem1})
        Me.ExplorerBar1.Images = Nothing
        Me.ExplorerBar1.Location = New System.Drawing.Point(0, 0)
        Me.ExplorerBar1.Name = "ExplorerBar1"
        Me.ExplorerBar1.Size = New System.Drawing.Size(153, 546)
        Me.ExplorerBar1.TabIndex = 57
        Me.ExplorerBar1.Text = "ExplorerBar1"
        Me.ExplorerBar1.ThemeAware = True
        '
        'ExplorerBarGroupItem1
        '
        Me.ExplorerBarGroupItem1.BackStyle.BackColorSchemePart = DevComponents.DotNetBar.eColorSchemePart.None
        Me.ExplorerBarGroupItem1.BackStyle.BorderBottom = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem1.BackStyle.BorderBottomColor = System.Drawing.SystemColors.Window
        Me.ExplorerBarGroupItem1.BackStyle.BorderBottomWidth = 1
        Me.ExplorerBarGroupItem1.BackStyle.BorderLeft = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem1.BackStyle.BorderLeftColor = System.Drawing.SystemColors.Window
        Me.ExplorerBarGroupItem1.BackStyle.BorderLeftWidth = 1
        Me.ExplorerBarGroupItem1.BackStyle.BorderRight = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem1.BackStyle.BorderRightColor = System.Drawing.SystemColors.Window
        Me.ExplorerBarGroupItem1.BackStyle.BorderRightWidth = 1
        Me.ExplorerBarGroupItem1.BackStyle.BorderTop = DevComponents.DotNetBar.eStyleBorderType.Solid
        Me.ExplorerBarGroupItem1.BackStyle.BorderTopColor = System.Drawing.SystemColors.Window
        Me.ExplorerBarGroupItem1.BackStyle.BorderTopWidth = 1
        Me.ExplorerBarGroupItem1.Cursor = System.Windows.Forms.Cursors.Default
        Me.ExplorerBarGroupItem1.ExpandBackColor = System.Drawing.SystemColors.Window
        Me.ExplorerBarGroupItem1.ExpandBorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.ExplorerBarGroupItem1.Expanded = True
        Me.ExplorerBarGroupItem1.ExpandForeColor = System.Drawing.SystemColors.Highlight
        Me.ExplorerBarGroupItem1.ExpandHotBackColor = System.Drawing.SystemColors.Window
        Me.ExplorerBarGroupItem1.ExpandHotBorderColor = System.Drawing.SystemColors.ActiveCaption
        Me.ExplorerBarGroupItem1.Image = CType(resources.GetObject("ExplorerBarGroupItem1.Image"), System.Drawing.Image)
        Me.ExplorerBarGroupItem1.Name = "ExplorerBarGroupItem1"
        Me.ExplorerBarGroupItem1.SubItems.AddRange(New DevComponents.DotNetBar.BaseItem() {Me.btnStartup, Me.btnLayout, Me.btnPathes, Me.btnFormat, Me.btnNaming, Me.btnTags, Me.btnGrabber, Me.btnDBPlayer, Me.btnNetRadio, Me.btnColors, Me.btnLanguage, Me.btnPlugins})
        Me.ExplorerBarGroupItem1.Text = "Settings"
        Me.ExplorerBarGroupItem1.TitleHotStyle.BackColor = System.Drawing.SystemColors.Window
        Me.ExplorerBarGroupItem1.TitleHotStyle.BackColor2 = System.Drawing.SystemColors.InactiveCaption
        Me.ExplorerBarGroupItem1.TitleHotStyle.TextColor = System.Drawing.SystemColors.ActiveCaption
        Me.ExplorerBarGroupItem1.TitleStyle.BackColor = System.Drawing.SystemColors.Window
        Me.ExplorerBarGroupItem1.TitleStyle.BackColor2SchemePart = DevComponents.DotNetBar.eColorSchemePart.BarBackground
        Me.ExplorerBarGroupItem1.TitleStyle.TextColor = System.Drawing.SystemColors.ControlText
        '
        'btnStartup
        '
        Me.btnStartup.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnStartup.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnStartup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnStartup.HotFontUnderline = True
        Me.btnStartup.HotForeColor = System.Drawing.SystemColors.ControlDark
        Me.btnStartup.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnStartup.Image = CType(resources.GetObject("btnStartup.Image"), System.Drawing.Image)
        Me.btnStartup.Name = "btnStartup"
        Me.btnStartup.PopupSide = DevComponents.DotNetBar.ePopupSide.Left
        Me.btnStartup.Text = "Startup"
        '
        'btnLayout
        '
        Me.btnLayout.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnLayout.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLayout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnLayout.HotFontUnderline = True
        Me.btnLayout.HotForeColor = System.Drawing.SystemColors.ControlDark
        Me.btnLayout.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnLayout.Image = CType(resources.GetObject("btnLayout.Image"), System.Drawing.Image)
        Me.btnLayout.Name = "btnLayout"
        Me.btnLayout.PopupSide = DevComponents.DotNetBar.ePopupSide.Left
        Me.btnLayout.Text = "Layout"
        '
        'btnPathes
        '
        Me.btnPathes.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnPathes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPathes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPathes.HotFontUnderline = True
        Me.btnPathes.HotForeColor = System.Drawing.SystemColors.ControlDark
        Me.btnPathes.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnPathes.Image = CType(resources.GetObject("btnPathes.Image"), System.Drawing.Image)
        Me.btnPathes.Name = "btnPathes"
        Me.btnPathes.PopupSide = DevComponents.DotNetBar.ePopupSide.Left
        Me.btnPathes.Text = "Pathes"
        '
        'btnFormat
        '
        Me.btnFormat.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnFormat.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnFormat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnFormat.HotFontUnderline = True
        Me.btnFormat.HotForeColor = System.Drawing.SystemColors.ControlDark
        Me.btnFormat.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnFormat.Image = CType(resources.GetObject("btnFormat.Image"), System.Drawing.Image)
        Me.btnFormat.Name = "btnFormat"
        Me.btnFormat.PopupSide = DevComponents.DotNetBar.ePopupSide.Left
        Me.btnFormat.Text = "Format"
        '
        'btnNaming
        '
        Me.btnNaming.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnNaming.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNaming.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnNaming.HotFontUnderline = True
        Me.btnNaming.HotForeColor = System.Drawing.SystemColors.ControlDark
        Me.btnNaming.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnNaming.Image = CType(resources.GetObject("btnNaming.Image"), System.Drawing.Image)
        Me.btnNaming.Name = "btnNaming"
        Me.btnNaming.PopupSide = DevComponents.DotNetBar.ePopupSide.Left
        Me.btnNaming.Text = "Naming"
        '
        'btnTags
        '
        Me.btnTags.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnTags.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnTags.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnTags.HotFontUnderline = True
        Me.btnTags.HotForeColor = System.Drawing.SystemColors.ControlDark
        Me.btnTags.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnTags.Image = CType(resources.GetObject("btnTags.Image"), System.Drawing.Image)
        Me.btnTags.Name = "btnTags"
        Me.btnTags.PopupSide = DevComponents.DotNetBar.ePopupSide.Left
        Me.btnTags.Text = "Tags"
        '
        'btnGrabber
        '
        Me.btnGrabber.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnGrabber.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnGrabber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnGrabber.HotFontUnderline = True
        Me.btnGrabber.HotForeColor = System.Drawing.SystemColors.ControlDark
        Me.btnGrabber.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnGrabber.Image = CType(resources.GetObject("btnGrabber.Image"), System.Drawing.Image)
        Me.btnGrabber.Name = "btnGrabber"
        Me.btnGrabber.PopupSide = DevComponents.DotNetBar.ePopupSide.Left
        Me.btnGrabber.Text = "Grabber"
        '
        'btnDBPlayer
        '
        Me.btnDBPlayer.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnDBPlayer.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDBPlayer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnDBPlayer.HotFontUnderline = True
        Me.btnDBPlayer.HotForeColor = System.Drawing.SystemColors.ControlDark
        Me.btnDBPlayer.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnDBPlayer.Image = CType(resources.GetObject("btnDBPlayer.Image"), System.Drawing.Image)
        Me.btnDBPlayer.Name = "btnDBPlayer"
        Me.btnDBPlayer.Text = "Database Player"
        '
        'btnNetRadio
        '
        Me.btnNetRadio.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnNetRadio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNetRadio.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnNetRadio.HotFontUnderline = True
        Me.btnNetRadio.HotForeColor = System.Drawing.SystemColors.ControlDark
        Me.btnNetRadio.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnNetRadio.Image = CType(resources.GetObject("btnNetRadio.Image"), System.Drawing.Image)
        Me.btnNetRadio.Name = "btnNetRadio"
        Me.btnNetRadio.Text = "NetRadio"
        '
        'btnColors
        '
        Me.btnColors.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnColors.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnColors.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnColors.HotFontUnderline = True
        Me.btnColors.HotForeColor = System.Drawing.SystemColors.ControlDark
        Me.btnColors.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnColors.Image = CType(resources.GetObject("btnColors.Image"), System.Drawing.Image)
        Me.btnColors.Name = "btnColors"
        Me.btnColors.PopupSide = DevComponents.DotNetBar.ePopupSide.Left
        Me.btnColors.Text = "Colors"
        '
        'btnLanguage
        '
        Me.btnLanguage.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnLanguage.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnLanguage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnLanguage.HotFontUnderline = True
        Me.btnLanguage.HotForeColor = System.Drawing.SystemColors.ControlDark
        Me.btnLanguage.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnLanguage.Image = CType(resources.GetObject("btnLanguage.Image"), System.Drawing.Image)
        Me.btnLanguage.Name = "btnLanguage"
        Me.btnLanguage.PopupSide = DevComponents.DotNetBar.ePopupSide.Left
        Me.btnLanguage.Text = "Language"
        '
        'btnPlugins
        '
        Me.btnPlugins.ButtonStyle = DevComponents.DotNetBar.eButtonStyle.ImageAndText
        Me.btnPlugins.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPlugins.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPlugins.HotFontUnderline = True
        Me.btnPlugins.HotForeColor = System.Drawing.SystemColors.ControlDark
        Me.btnPlugins.HotTrackingStyle = DevComponents.DotNetBar.eHotTrackingStyle.None
        Me.btnPlugins.Image = CType(resources.GetObject("btnPlugins.Image"), System.Drawing.Image)
        Me.btnPlugins.Name = "btnPlugins"
        Me.btnPlugins.PopupSide = DevComponents.DotNetBar.ePopupSide.Left
        Me.btnPlugins.Text = "Plugins"
        '
        'groupNetRadio
        '
        Me.groupNetRadio.Controls.Add(Me.chkNetRadio_LoadOnStart)
        Me.groupNetRadio.Controls.Add(Me.Label21)
        Me.groupNetRadio.Controls.Add(Me.GroupBox23)
        Me.groupNetRadio.Controls.Add(Me.GroupBox22)
        Me.groupNetRadio.Controls.Add(Me.cmbNetRadio_FileAppendix)
        Me.groupNetRadio.Controls.Add(Me.Label20)
        Me.groupNetRadio.Controls.Add(Me.chkNetRadio_AutoUpdateStationList)
        Me.groupNetRadio.Controls.Add(Me.Label19)
        Me.groupNetRadio.Controls.Add(Me.Label18)
        Me.groupNetRadio.Controls.Add(Me.chkNetRadio_AutoUpdateStations)
        Me.groupNetRadio.Controls.Add(Me.btnSelectRadioPath)
        Me.groupNetRadio.Controls.Add(Me.Label17)
        Me.groupNetRadio.Controls.Add(Me.txtRadioPath)
        Me.groupNetRadio.Location = New System.Drawing.Point(40, 42)
        Me.groupNetRadio.Name = "groupNetRadio"
        Me.groupNetRadio.Size = New System.Drawing.Size(519, 446)
        Me.groupNetRadio.TabIndex = 59
        Me.groupNetRadio.TabStop = False
        Me.groupNetRadio.Text = "NetRadio"
        '
        'chkNetRadio_LoadOnStart
        '
        Me.chkNetRadio_LoadOnStart.Location = New System.Drawing.Point(159, 164)
        Me.chkNetRadio_LoadOnStart.Name = "chkNetRadio_LoadOnStart"
        Me.chkNetRadio_LoadOnStart.Size = New System.Drawing.Size(179, 19)
        Me.chkNetRadio_LoadOnStart.TabIndex = 12
        Me.chkNetRadio_LoadOnStart.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(15, 165)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(140, 15)
        Me.Label21.TabIndex = 11
        Me.Label21.Text = "Load Radiolist at Raio start:"
        '
        'GroupBox23
        '
        Me.GroupBox23.Location = New System.Drawing.Point(18, 307)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(475, 81)
        Me.GroupBox23.TabIndex = 10
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Filesize base recording"
        '
        'GroupBox22
        '
        Me.GroupBox22.Location = New System.Drawing.Point(19, 210)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(475, 86)
        Me.GroupBox22.TabIndex = 9
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Time based recording"
        '
        'cmbNetRadio_FileAppendix
        '
        Me.cmbNetRadio_FileAppendix.FormattingEnabled = True
        Me.cmbNetRadio_FileAppendix.Items.AddRange(New Object() {"Add random number", "Add random string", "Add time stamp", "Add station + time stamp"})
        Me.cmbNetRadio_FileAppendix.Location = New System.Drawing.Point(160, 129)
        Me.cmbNetRadio_FileAppendix.Name = "cmbNetRadio_FileAppendix"
        Me.cmbNetRadio_FileAppendix.Size = New System.Drawing.Size(278, 23)
        Me.cmbNetRadio_FileAppendix.TabIndex = 8
        Me.cmbNetRadio_FileAppendix.Text = "Add random number"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(16, 131)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(131, 15)
        Me.Label20.TabIndex = 7
        Me.Label20.Text = "File appendix on new file :"
        '
        'chkNetRadio_AutoUpdateStationList
        '
        Me.chkNetRadio_AutoUpdateStationList.Location = New System.Drawing.Point(160, 94)
        Me.chkNetRadio_AutoUpdateStationList.Name = "chkNetRadio_AutoUpdateStationList"
        Me.chkNetRadio_AutoUpdateStationList.Size = New System.Drawing.Size(179, 19)
        Me.chkNetRadio_AutoUpdateStationList.TabIndex = 6
        Me.chkNetRadio_AutoUpdateStationList.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(16, 95)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(118, 15)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "AutoUpdate station list:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(16, 62)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(108, 15)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "AutoUpdate stations:"
        '
        'chkNetRadio_AutoUpdateStations
        '
        Me.chkNetRadio_AutoUpdateStations.Location = New System.Drawing.Point(160, 61)
        Me.chkNetRadio_AutoUpdateStations.Name = "chkNetRadio_AutoUpdateStations"
        Me.chkNetRadio_AutoUpdateStations.Size = New System.Drawing.Size(179, 19)
        Me.chkNetRadio_AutoUpdateStations.TabIndex = 3
        Me.chkNetRadio_AutoUpdateStations.UseVisualStyleBackColor = True
        '
        'btnSelectRadioPath
        '
        Me.btnSelectRadioPath.Location = New System.Drawing.Point(449, 27)
        Me.btnSelectRadioPath.Name = "btnSelectRadioPath"
        Me.btnSelectRadioPath.Size = New System.Drawing.Size(45, 23)
        Me.btnSelectRadioPath.TabIndex = 2
        Me.btnSelectRadioPath.Text = "..."
        Me.btnSelectRadioPath.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(16, 31)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(71, 15)
        Me.Label17.TabIndex = 1
        Me.Label17.Text = "Output Path :"
        '
        'txtRadioPath
        '
        Me.txtRadioPath.Location = New System.Drawing.Point(160, 28)
        Me.txtRadioPath.Name = "txtRadioPath"
        Me.txtRadioPath.Size = New System.Drawing.Size(278, 22)
        Me.txtRadioPath.TabIndex = 0
        '
        'groupDBPlayer
        '
        Me.groupDBPlayer.Controls.Add(Me.cmbEQPreset)
        Me.groupDBPlayer.Controls.Add(Me.Label22)
        Me.groupDBPlayer.Controls.Add(Me.chkSaveDBPlayerLayout)
        Me.groupDBPlayer.Controls.Add(Me.chkLoadDBAtStartup)
        Me.groupDBPlayer.Location = New System.Drawing.Point(34, 54)
        Me.groupDBPlayer.Name = "groupDBPlayer"
        Me.groupDBPlayer.Size = New System.Drawing.Size(523, 475)
        Me.groupDBPlayer.TabIndex = 66
        Me.groupDBPlayer.TabStop = False
        Me.groupDBPlayer.Text = "Database Player"
        '
        'chkSaveDBPlayerLayout
        '
        Me.chkSaveDBPlayerLayout.AutoSize = True
        Me.chkSaveDBPlayerLayout.Location = New System.Drawing.Point(24, 59)
        Me.chkSaveDBPlayerLayout.Name = "chkSaveDBPlayerLayout"
        Me.chkSaveDBPlayerLayout.Size = New System.Drawing.Size(121, 19)
        Me.chkSaveDBPlayerLayout.TabIndex = 1
        Me.chkSaveDBPlayerLayout.Text = "Save Player Layout"
        Me.chkSaveDBPlayerLayout.UseVisualStyleBackColor = True
        '
        'chkLoadDBAtStartup
        '
        Me.chkLoadDBAtStartup.AutoSize = True
        Me.chkLoadDBAtStartup.Location = New System.Drawing.Point(24, 31)
        Me.chkLoadDBAtStartup.Name = "chkLoadDBAtStartup"
        Me.chkLoadDBAtStartup.Size = New System.Drawing.Size(147, 19)
        Me.chkLoadDBAtStartup.TabIndex = 0
        Me.chkLoadDBAtStartup.Text = "Load database at startup"
        Me.chkLoadDBAtStartup.UseVisualStyleBackColor = True
        '
        'groupLanguage
        '
        Me.groupLanguage.Controls.Add(Me.Button7)
        Me.groupLanguage.Controls.Add(Me.cmbLanguage)
        Me.groupLanguage.Controls.Add(Me.Label4)
        Me.groupLanguage.Location = New System.Drawing.Point(22, 146)
        Me.groupLanguage.Name = "groupLanguage"
        Me.groupLanguage.Size = New System.Drawing.Size(551, 238)
        Me.groupLanguage.TabIndex = 61
        Me.groupLanguage.TabStop = False
        Me.groupLanguage.Text = "Language"
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(342, 56)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(194, 24)
        Me.Button7.TabIndex = 5
        Me.Button7.Text = "Create new language file"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'cmbLanguage
        '
        Me.cmbLanguage.FormattingEnabled = True
        Me.cmbLanguage.Location = New System.Drawing.Point(148, 27)
        Me.cmbLanguage.Name = "cmbLanguage"
        Me.cmbLanguage.Size = New System.Drawing.Size(389, 23)
        Me.cmbLanguage.TabIndex = 4
        Me.cmbLanguage.Tag = ""
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 30)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 15)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Language:"
        '
        'groupPlugins
        '
        Me.groupPlugins.Controls.Add(Me.lvPlugins)
        Me.groupPlugins.Location = New System.Drawing.Point(88, 122)
        Me.groupPlugins.Name = "groupPlugins"
        Me.groupPlugins.Size = New System.Drawing.Size(423, 287)
        Me.groupPlugins.TabIndex = 65
        Me.groupPlugins.TabStop = False
        Me.groupPlugins.Text = "Plugins"
        Me.groupPlugins.Visible = False
        '
        'lvPlugins
        '
        Me.lvPlugins.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chFile, Me.chVersion, Me.chFormats})
        Me.lvPlugins.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvPlugins.Location = New System.Drawing.Point(3, 18)
        Me.lvPlugins.Name = "lvPlugins"
        Me.lvPlugins.Size = New System.Drawing.Size(417, 266)
        Me.lvPlugins.TabIndex = 1
        Me.lvPlugins.UseCompatibleStateImageBehavior = False
        Me.lvPlugins.View = System.Windows.Forms.View.Details
        '
        'chFile
        '
        Me.chFile.Text = "File"
        Me.chFile.Width = 90
        '
        'chVersion
        '
        Me.chVersion.Text = "Name"
        Me.chVersion.Width = 157
        '
        'chFormats
        '
        Me.chFormats.Text = "Extensions"
        Me.chFormats.Width = 218
        '
        'groupColors
        '
        Me.groupColors.Controls.Add(Me.cmdTreeFont)
        Me.groupColors.Controls.Add(Me.cmdGridFont)
        Me.groupColors.Controls.Add(Me.cmdBackColor)
        Me.groupColors.Controls.Add(Me.cmdForeColor)
        Me.groupColors.Controls.Add(Me.txtTreeFont)
        Me.groupColors.Controls.Add(Me.txtGridFont)
        Me.groupColors.Controls.Add(Me.txtBackColor)
        Me.groupColors.Controls.Add(Me.txtForeColor)
        Me.groupColors.Controls.Add(Me.Label10)
        Me.groupColors.Controls.Add(Me.Label9)
        Me.groupColors.Controls.Add(Me.Label8)
        Me.groupColors.Controls.Add(Me.Label7)
        Me.groupColors.Location = New System.Drawing.Point(58, 160)
        Me.groupColors.Name = "groupColors"
        Me.groupColors.Size = New System.Drawing.Size(482, 210)
        Me.groupColors.TabIndex = 64
        Me.groupColors.TabStop = False
        Me.groupColors.Text = "Colors and Fonts"
        Me.groupColors.Visible = False
        '
        'cmdTreeFont
        '
        Me.cmdTreeFont.Location = New System.Drawing.Point(420, 136)
        Me.cmdTreeFont.Name = "cmdTreeFont"
        Me.cmdTreeFont.Size = New System.Drawing.Size(50, 24)
        Me.cmdTreeFont.TabIndex = 23
        Me.cmdTreeFont.Text = "..."
        Me.cmdTreeFont.UseVisualStyleBackColor = True
        '
        'cmdGridFont
        '
        Me.cmdGridFont.Location = New System.Drawing.Point(420, 99)
        Me.cmdGridFont.Name = "cmdGridFont"
        Me.cmdGridFont.Size = New System.Drawing.Size(50, 24)
        Me.cmdGridFont.TabIndex = 22
        Me.cmdGridFont.Text = "..."
        Me.cmdGridFont.UseVisualStyleBackColor = True
        '
        'cmdBackColor
        '
        Me.cmdBackColor.Location = New System.Drawing.Point(420, 57)
        Me.cmdBackColor.Name = "cmdBackColor"
        Me.cmdBackColor.Size = New System.Drawing.Size(50, 24)
        Me.cmdBackColor.TabIndex = 21
        Me.cmdBackColor.Text = "..."
        Me.cmdBackColor.UseVisualStyleBackColor = True
        '
        'cmdForeColor
        '
        Me.cmdForeColor.Location = New System.Drawing.Point(420, 18)
        Me.cmdForeColor.Name = "cmdForeColor"
        Me.cmdForeColor.Size = New System.Drawing.Size(50, 24)
        Me.cmdForeColor.TabIndex = 20
        Me.cmdForeColor.Text = "..."
        Me.cmdForeColor.UseVisualStyleBackColor = True
        '
        'txtTreeFont
        '
        Me.txtTreeFont.Location = New System.Drawing.Point(142, 136)
        Me.txtTreeFont.Name = "txtTreeFont"
        Me.txtTreeFont.Size = New System.Drawing.Size(272, 22)
        Me.txtTreeFont.TabIndex = 19
        '
        'txtGridFont
        '
        Me.txtGridFont.Location = New System.Drawing.Point(142, 98)
        Me.txtGridFont.Name = "txtGridFont"
        Me.txtGridFont.Size = New System.Drawing.Size(272, 22)
        Me.txtGridFont.TabIndex = 18
        '
        'txtBackColor
        '
        Me.txtBackColor.Location = New System.Drawing.Point(142, 57)
        Me.txtBackColor.Name = "txtBackColor"
        Me.txtBackColor.Size = New System.Drawing.Size(272, 22)
        Me.txtBackColor.TabIndex = 17
        '
        'txtForeColor
        '
        Me.txtForeColor.Location = New System.Drawing.Point(142, 18)
        Me.txtForeColor.Name = "txtForeColor"
        Me.txtForeColor.Size = New System.Drawing.Size(272, 22)
        Me.txtForeColor.TabIndex = 16
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(8, 145)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 15)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Tree Font:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(8, 107)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 15)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Grid Font:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(8, 66)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 15)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Grid Backcolor:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(81, 15)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Grid Forecolor:"
        '
        'groupTags
        '
        Me.groupTags.Controls.Add(Me.GroupBox21)
        Me.groupTags.Controls.Add(Me.GroupBox20)
        Me.groupTags.Controls.Add(Me.GroupBox1)
        Me.groupTags.Controls.Add(Me.GroupBox2)
        Me.groupTags.Controls.Add(Me.GroupBox6)
        Me.groupTags.Location = New System.Drawing.Point(14, 34)
        Me.groupTags.Name = "groupTags"
        Me.groupTags.Size = New System.Drawing.Size(554, 394)
        Me.groupTags.TabIndex = 56
        Me.groupTags.TabStop = False
        Me.groupTags.Text = "Tags"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.chkTagDelete_OGG)
        Me.GroupBox21.Controls.Add(Me.chkTagDelete_APE)
        Me.GroupBox21.Controls.Add(Me.chkTagDelete_ID3v2)
        Me.GroupBox21.Controls.Add(Me.chkTagDelete_ID3v1)
        Me.GroupBox21.Location = New System.Drawing.Point(6, 232)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(540, 63)
        Me.GroupBox21.TabIndex = 10
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Delete Tags"
        '
        'chkTagDelete_OGG
        '
        Me.chkTagDelete_OGG.AutoSize = True
        Me.chkTagDelete_OGG.Location = New System.Drawing.Point(404, 25)
        Me.chkTagDelete_OGG.Name = "chkTagDelete_OGG"
        Me.chkTagDelete_OGG.Size = New System.Drawing.Size(53, 19)
        Me.chkTagDelete_OGG.TabIndex = 3
        Me.chkTagDelete_OGG.Text = "OGG"
        Me.chkTagDelete_OGG.UseVisualStyleBackColor = True
        '
        'chkTagDelete_APE
        '
        Me.chkTagDelete_APE.AutoSize = True
        Me.chkTagDelete_APE.Location = New System.Drawing.Point(278, 25)
        Me.chkTagDelete_APE.Name = "chkTagDelete_APE"
        Me.chkTagDelete_APE.Size = New System.Drawing.Size(47, 19)
        Me.chkTagDelete_APE.TabIndex = 2
        Me.chkTagDelete_APE.Text = "APE"
        Me.chkTagDelete_APE.UseVisualStyleBackColor = True
        '
        'chkTagDelete_ID3v2
        '
        Me.chkTagDelete_ID3v2.AutoSize = True
        Me.chkTagDelete_ID3v2.Location = New System.Drawing.Point(152, 25)
        Me.chkTagDelete_ID3v2.Name = "chkTagDelete_ID3v2"
        Me.chkTagDelete_ID3v2.Size = New System.Drawing.Size(55, 19)
        Me.chkTagDelete_ID3v2.TabIndex = 1
        Me.chkTagDelete_ID3v2.Text = "ID3v2"
        Me.chkTagDelete_ID3v2.UseVisualStyleBackColor = True
        '
        'chkTagDelete_ID3v1
        '
        Me.chkTagDelete_ID3v1.AutoSize = True
        Me.chkTagDelete_ID3v1.Location = New System.Drawing.Point(26, 25)
        Me.chkTagDelete_ID3v1.Name = "chkTagDelete_ID3v1"
        Me.chkTagDelete_ID3v1.Size = New System.Drawing.Size(55, 19)
        Me.chkTagDelete_ID3v1.TabIndex = 0
        Me.chkTagDelete_ID3v1.Text = "ID3v1"
        Me.chkTagDelete_ID3v1.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.optCoverSearch4)
        Me.GroupBox20.Controls.Add(Me.optCoverSearch3)
        Me.GroupBox20.Controls.Add(Me.optCoverSearch2)
        Me.GroupBox20.Controls.Add(Me.optCoverSearch1)
        Me.GroupBox20.Location = New System.Drawing.Point(5, 296)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(539, 91)
        Me.GroupBox20.TabIndex = 9
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Cover Search"
        '
        'optCoverSearch4
        '
        Me.optCoverSearch4.AutoSize = True
        Me.optCoverSearch4.Location = New System.Drawing.Point(248, 51)
        Me.optCoverSearch4.Name = "optCoverSearch4"
        Me.optCoverSearch4.Size = New System.Drawing.Size(66, 19)
        Me.optCoverSearch4.TabIndex = 3
        Me.optCoverSearch4.TabStop = True
        Me.optCoverSearch4.Text = "<Album>"
        Me.optCoverSearch4.UseVisualStyleBackColor = True
        '
        'optCoverSearch3
        '
        Me.optCoverSearch3.AutoSize = True
        Me.optCoverSearch3.Location = New System.Drawing.Point(248, 23)
        Me.optCoverSearch3.Name = "optCoverSearch3"
        Me.optCoverSearch3.Size = New System.Drawing.Size(62, 19)
        Me.optCoverSearch3.TabIndex = 2
        Me.optCoverSearch3.TabStop = True
        Me.optCoverSearch3.Text = "<Artist>"
        Me.optCoverSearch3.UseVisualStyleBackColor = True
        '
        'optCoverSearch2
        '
        Me.optCoverSearch2.AutoSize = True
        Me.optCoverSearch2.Location = New System.Drawing.Point(26, 51)
        Me.optCoverSearch2.Name = "optCoverSearch2"
        Me.optCoverSearch2.Size = New System.Drawing.Size(97, 19)
        Me.optCoverSearch2.TabIndex = 1
        Me.optCoverSearch2.TabStop = True
        Me.optCoverSearch2.Text = "<Artist> <Title>"
        Me.optCoverSearch2.UseVisualStyleBackColor = True
        '
        'optCoverSearch1
        '
        Me.optCoverSearch1.AutoSize = True
        Me.optCoverSearch1.Location = New System.Drawing.Point(26, 23)
        Me.optCoverSearch1.Name = "optCoverSearch1"
        Me.optCoverSearch1.Size = New System.Drawing.Size(106, 19)
        Me.optCoverSearch1.TabIndex = 0
        Me.optCoverSearch1.TabStop = True
        Me.optCoverSearch1.Text = "<Artist> <Album>"
        Me.optCoverSearch1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkRenamerTestmode)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 175)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(540, 51)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Defaults"
        '
        'chkRenamerTestmode
        '
        Me.chkRenamerTestmode.AutoSize = True
        Me.chkRenamerTestmode.Location = New System.Drawing.Point(27, 20)
        Me.chkRenamerTestmode.Name = "chkRenamerTestmode"
        Me.chkRenamerTestmode.Size = New System.Drawing.Size(189, 19)
        Me.chkRenamerTestmode.TabIndex = 0
        Me.chkRenamerTestmode.Text = "Start renamer allways in testmode"
        Me.chkRenamerTestmode.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkWMA)
        Me.GroupBox2.Controls.Add(Me.chkAPENone)
        Me.GroupBox2.Controls.Add(Me.chkOgg)
        Me.GroupBox2.Controls.Add(Me.chkFlac)
        Me.GroupBox2.Controls.Add(Me.chkID3v2None)
        Me.GroupBox2.Controls.Add(Me.chkID3v1None)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 94)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(540, 76)
        Me.GroupBox2.TabIndex = 7
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Non MPeg Files"
        '
        'chkWMA
        '
        Me.chkWMA.AutoSize = True
        Me.chkWMA.Location = New System.Drawing.Point(406, 46)
        Me.chkWMA.Name = "chkWMA"
        Me.chkWMA.Size = New System.Drawing.Size(52, 19)
        Me.chkWMA.TabIndex = 7
        Me.chkWMA.Text = "WMA"
        Me.chkWMA.UseVisualStyleBackColor = True
        '
        'chkAPENone
        '
        Me.chkAPENone.AutoSize = True
        Me.chkAPENone.Location = New System.Drawing.Point(406, 19)
        Me.chkAPENone.Name = "chkAPENone"
        Me.chkAPENone.Size = New System.Drawing.Size(65, 19)
        Me.chkAPENone.TabIndex = 6
        Me.chkAPENone.Text = "APE 2.0"
        Me.chkAPENone.UseVisualStyleBackColor = True
        '
        'chkOgg
        '
        Me.chkOgg.AutoSize = True
        Me.chkOgg.Location = New System.Drawing.Point(184, 45)
        Me.chkOgg.Name = "chkOgg"
        Me.chkOgg.Size = New System.Drawing.Size(126, 19)
        Me.chkOgg.TabIndex = 5
        Me.chkOgg.Text = "OggVorbis Comment"
        Me.chkOgg.UseVisualStyleBackColor = True
        '
        'chkFlac
        '
        Me.chkFlac.AutoSize = True
        Me.chkFlac.Location = New System.Drawing.Point(184, 18)
        Me.chkFlac.Name = "chkFlac"
        Me.chkFlac.Size = New System.Drawing.Size(102, 19)
        Me.chkFlac.TabIndex = 4
        Me.chkFlac.Text = "FLAC Comment"
        Me.chkFlac.UseVisualStyleBackColor = True
        '
        'chkID3v2None
        '
        Me.chkID3v2None.AutoSize = True
        Me.chkID3v2None.Location = New System.Drawing.Point(26, 45)
        Me.chkID3v2None.Name = "chkID3v2None"
        Me.chkID3v2None.Size = New System.Drawing.Size(55, 19)
        Me.chkID3v2None.TabIndex = 3
        Me.chkID3v2None.Text = "ID3v2"
        Me.chkID3v2None.UseVisualStyleBackColor = True
        '
        'chkID3v1None
        '
        Me.chkID3v1None.AutoSize = True
        Me.chkID3v1None.Location = New System.Drawing.Point(26, 18)
        Me.chkID3v1None.Name = "chkID3v1None"
        Me.chkID3v1None.Size = New System.Drawing.Size(55, 19)
        Me.chkID3v1None.TabIndex = 2
        Me.chkID3v1None.Text = "ID3v1"
        Me.chkID3v1None.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.chkPicture)
        Me.GroupBox6.Controls.Add(Me.chkAPE)
        Me.GroupBox6.Controls.Add(Me.chkID3v2)
        Me.GroupBox6.Controls.Add(Me.chkID3v1)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 18)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(540, 71)
        Me.GroupBox6.TabIndex = 6
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "MPeg Files"
        '
        'chkPicture
        '
        Me.chkPicture.AutoSize = True
        Me.chkPicture.Location = New System.Drawing.Point(248, 43)
        Me.chkPicture.Name = "chkPicture"
        Me.chkPicture.Size = New System.Drawing.Size(100, 19)
        Me.chkPicture.TabIndex = 3
        Me.chkPicture.Text = "Picture (ID3v2)"
        Me.chkPicture.UseVisualStyleBackColor = True
        '
        'chkAPE
        '
        Me.chkAPE.AutoSize = True
        Me.chkAPE.Location = New System.Drawing.Point(248, 17)
        Me.chkAPE.Name = "chkAPE"
        Me.chkAPE.Size = New System.Drawing.Size(65, 19)
        Me.chkAPE.TabIndex = 2
        Me.chkAPE.Text = "APE 2.0"
        Me.chkAPE.UseVisualStyleBackColor = True
        '
        'chkID3v2
        '
        Me.chkID3v2.AutoSize = True
        Me.chkID3v2.Location = New System.Drawing.Point(26, 43)
        Me.chkID3v2.Name = "chkID3v2"
        Me.chkID3v2.Size = New System.Drawing.Size(55, 19)
        Me.chkID3v2.TabIndex = 1
        Me.chkID3v2.Text = "ID3v2"
        Me.chkID3v2.UseVisualStyleBackColor = True
        '
        'chkID3v1
        '
        Me.chkID3v1.AutoSize = True
        Me.chkID3v1.Location = New System.Drawing.Point(26, 17)
        Me.chkID3v1.Name = "chkID3v1"
        Me.chkID3v1.Size = New System.Drawing.Size(55, 19)
        Me.chkID3v1.TabIndex = 0
        Me.chkID3v1.Text = "ID3v1"
        Me.chkID3v1.UseVisualStyleBackColor = True
        '
        'groupGrabber
        '
        Me.groupGrabber.Controls.Add(Me.btnGrabberPath)
        Me.groupGrabber.Controls.Add(Me.txtGrabberPath)
        Me.groupGrabber.Controls.Add(Me.Label16)
        Me.groupGrabber.Controls.Add(Me.GroupBox17)
        Me.groupGrabber.Controls.Add(Me.cmbGrabber_TrackFormat)
        Me.groupGrabber.Controls.Add(Me.Label14)
        Me.groupGrabber.Controls.Add(Me.cmbGrabber_LoadCDData)
        Me.groupGrabber.Controls.Add(Me.Label13)
        Me.groupGrabber.Controls.Add(Me.cmbGrabber_FilenameFormat)
        Me.groupGrabber.Controls.Add(Me.Label12)
        Me.groupGrabber.Controls.Add(Me.cmbGrabber_SubPath)
        Me.groupGrabber.Controls.Add(Me.Label11)
        Me.groupGrabber.Controls.Add(Me.chkGrabber_LoadFreeDBData)
        Me.groupGrabber.Location = New System.Drawing.Point(-1, 6)
        Me.groupGrabber.Name = "groupGrabber"
        Me.groupGrabber.Size = New System.Drawing.Size(585, 418)
        Me.groupGrabber.TabIndex = 46
        Me.groupGrabber.TabStop = False
        Me.groupGrabber.Text = "Grabber"
        '
        'btnGrabberPath
        '
        Me.btnGrabberPath.Location = New System.Drawing.Point(518, 119)
        Me.btnGrabberPath.Name = "btnGrabberPath"
        Me.btnGrabberPath.Size = New System.Drawing.Size(35, 23)
        Me.btnGrabberPath.TabIndex = 12
        Me.btnGrabberPath.Text = "..."
        Me.btnGrabberPath.UseVisualStyleBackColor = True
        '
        'txtGrabberPath
        '
        Me.txtGrabberPath.Location = New System.Drawing.Point(270, 120)
        Me.txtGrabberPath.Name = "txtGrabberPath"
        Me.txtGrabberPath.Size = New System.Drawing.Size(243, 22)
        Me.txtGrabberPath.TabIndex = 11
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 122)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(142, 15)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "Output path for the grabber:"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.cmbGrabber_Retry)
        Me.GroupBox17.Controls.Add(Me.Label15)
        Me.GroupBox17.Controls.Add(Me.chkGrabber_SkipError)
        Me.GroupBox17.Controls.Add(Me.chkGrabber_AutoSpeed)
        Me.GroupBox17.Location = New System.Drawing.Point(15, 225)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(538, 113)
        Me.GroupBox17.TabIndex = 9
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "CD Drive Options"
        '
        'cmbGrabber_Retry
        '
        Me.cmbGrabber_Retry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGrabber_Retry.FormattingEnabled = True
        Me.cmbGrabber_Retry.Items.AddRange(New Object() {"0", "1", "5", "10", "20"})
        Me.cmbGrabber_Retry.Location = New System.Drawing.Point(255, 75)
        Me.cmbGrabber_Retry.Name = "cmbGrabber_Retry"
        Me.cmbGrabber_Retry.Size = New System.Drawing.Size(265, 23)
        Me.cmbGrabber_Retry.TabIndex = 3
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 78)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(168, 15)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Number of times to retry reading :"
        '
        'chkGrabber_SkipError
        '
        Me.chkGrabber_SkipError.AutoSize = True
        Me.chkGrabber_SkipError.Location = New System.Drawing.Point(15, 51)
        Me.chkGrabber_SkipError.Name = "chkGrabber_SkipError"
        Me.chkGrabber_SkipError.Size = New System.Drawing.Size(306, 19)
        Me.chkGrabber_SkipError.TabIndex = 1
        Me.chkGrabber_SkipError.Text = "Skip errors and goto next frame (otherwise stop grabbing)"
        Me.chkGrabber_SkipError.UseVisualStyleBackColor = True
        '
        'chkGrabber_AutoSpeed
        '
        Me.chkGrabber_AutoSpeed.AutoSize = True
        Me.chkGrabber_AutoSpeed.Location = New System.Drawing.Point(15, 27)
        Me.chkGrabber_AutoSpeed.Name = "chkGrabber_AutoSpeed"
        Me.chkGrabber_AutoSpeed.Size = New System.Drawing.Size(241, 19)
        Me.chkGrabber_AutoSpeed.TabIndex = 0
        Me.chkGrabber_AutoSpeed.Text = "Autospeed CD (reduce the speed on errors)"
        Me.chkGrabber_AutoSpeed.UseVisualStyleBackColor = True
        '
        'cmbGrabber_TrackFormat
        '
        Me.cmbGrabber_TrackFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGrabber_TrackFormat.FormattingEnabled = True
        Me.cmbGrabber_TrackFormat.Items.AddRange(New Object() {"# - 1, 2 ... 11, 12", "## - 01, 02 ... 11, 12", "### - 001, 002 ... 011, 012"})
        Me.cmbGrabber_TrackFormat.Location = New System.Drawing.Point(270, 188)
        Me.cmbGrabber_TrackFormat.Name = "cmbGrabber_TrackFormat"
        Me.cmbGrabber_TrackFormat.Size = New System.Drawing.Size(283, 23)
        Me.cmbGrabber_TrackFormat.TabIndex = 8
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 192)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(153, 15)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "Format for tracks in filenames:"
        '
        'cmbGrabber_LoadCDData
        '
        Me.cmbGrabber_LoadCDData.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGrabber_LoadCDData.FormattingEnabled = True
        Me.cmbGrabber_LoadCDData.Items.AddRange(New Object() {"<Internet FreeDB Database>"})
        Me.cmbGrabber_LoadCDData.Location = New System.Drawing.Point(270, 152)
        Me.cmbGrabber_LoadCDData.Name = "cmbGrabber_LoadCDData"
        Me.cmbGrabber_LoadCDData.Size = New System.Drawing.Size(283, 23)
        Me.cmbGrabber_LoadCDData.TabIndex = 6
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 157)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 15)
        Me.Label13.TabIndex = 5
        Me.Label13.Text = "Source for CD data:"
        '
        'cmbGrabber_FilenameFormat
        '
        Me.cmbGrabber_FilenameFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGrabber_FilenameFormat.FormattingEnabled = True
        Me.cmbGrabber_FilenameFormat.Items.AddRange(New Object() {"<Artist - Title>", "<Track - Title>", "<Track - Artist - Title>", "<Track - Album - Artist - Title>", "<Year - Track - Album - Artist  - Title>"})
        Me.cmbGrabber_FilenameFormat.Location = New System.Drawing.Point(270, 85)
        Me.cmbGrabber_FilenameFormat.Name = "cmbGrabber_FilenameFormat"
        Me.cmbGrabber_FilenameFormat.Size = New System.Drawing.Size(283, 23)
        Me.cmbGrabber_FilenameFormat.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 89)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(151, 15)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Filename for grabbed content:"
        '
        'cmbGrabber_SubPath
        '
        Me.cmbGrabber_SubPath.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbGrabber_SubPath.FormattingEnabled = True
        Me.cmbGrabber_SubPath.Items.AddRange(New Object() {"<Artist> \ <Album>", "<Artist> \ <Year> \ <Album>", "<Artist> \ <Album> \ <Year>", "<Artist>"})
        Me.cmbGrabber_SubPath.Location = New System.Drawing.Point(270, 51)
        Me.cmbGrabber_SubPath.Name = "cmbGrabber_SubPath"
        Me.cmbGrabber_SubPath.Size = New System.Drawing.Size(283, 23)
        Me.cmbGrabber_SubPath.TabIndex = 2
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 54)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(167, 15)
        Me.Label11.TabIndex = 1
        Me.Label11.Text = "Create subpath for grabbed cd's:"
        '
        'chkGrabber_LoadFreeDBData
        '
        Me.chkGrabber_LoadFreeDBData.AutoSize = True
        Me.chkGrabber_LoadFreeDBData.Location = New System.Drawing.Point(15, 23)
        Me.chkGrabber_LoadFreeDBData.Name = "chkGrabber_LoadFreeDBData"
        Me.chkGrabber_LoadFreeDBData.Size = New System.Drawing.Size(336, 19)
        Me.chkGrabber_LoadFreeDBData.TabIndex = 0
        Me.chkGrabber_LoadFreeDBData.Text = "Load FreeDB Data in CD Load (if ineternet connection available)"
        Me.chkGrabber_LoadFreeDBData.UseVisualStyleBackColor = True
        '
        'groupPathes
        '
        Me.groupPathes.Controls.Add(Me.Label5)
        Me.groupPathes.Controls.Add(Me.Button6)
        Me.groupPathes.Controls.Add(Me.txtDebugPath)
        Me.groupPathes.Controls.Add(Me.chkInputAsOutput)
        Me.groupPathes.Controls.Add(Me.Label3)
        Me.groupPathes.Controls.Add(Me.Label2)
        Me.groupPathes.Controls.Add(Me.Label1)
        Me.groupPathes.Controls.Add(Me.Button5)
        Me.groupPathes.Controls.Add(Me.Button4)
        Me.groupPathes.Controls.Add(Me.Button3)
        Me.groupPathes.Controls.Add(Me.txtTempPath)
        Me.groupPathes.Controls.Add(Me.txtOutputPath)
        Me.groupPathes.Controls.Add(Me.txtInputPath)
        Me.groupPathes.Location = New System.Drawing.Point(17, 68)
        Me.groupPathes.Name = "groupPathes"
        Me.groupPathes.Size = New System.Drawing.Size(548, 323)
        Me.groupPathes.TabIndex = 55
        Me.groupPathes.TabStop = False
        Me.groupPathes.Text = "Pathes"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 97)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 15)
        Me.Label5.TabIndex = 38
        Me.Label5.Text = "Debug Path:"
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(501, 91)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(31, 22)
        Me.Button6.TabIndex = 37
        Me.Button6.Text = "..."
        Me.Button6.UseVisualStyleBackColor = True
        '
        'txtDebugPath
        '
        Me.txtDebugPath.Location = New System.Drawing.Point(198, 90)
        Me.txtDebugPath.Name = "txtDebugPath"
        Me.txtDebugPath.Size = New System.Drawing.Size(296, 22)
        Me.txtDebugPath.TabIndex = 36
        '
        'chkInputAsOutput
        '
        Me.chkInputAsOutput.AutoSize = True
        Me.chkInputAsOutput.Location = New System.Drawing.Point(198, 132)
        Me.chkInputAsOutput.Name = "chkInputAsOutput"
        Me.chkInputAsOutput.Size = New System.Drawing.Size(128, 19)
        Me.chkInputAsOutput.TabIndex = 35
        Me.chkInputAsOutput.Text = "User Input as Output"
        Me.chkInputAsOutput.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 166)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 15)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "Temp. Path:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 15)
        Me.Label2.TabIndex = 33
        Me.Label2.Text = "Output Path:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 15)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Input Path:"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(501, 163)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(29, 24)
        Me.Button5.TabIndex = 31
        Me.Button5.Text = "..."
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(501, 55)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(31, 22)
        Me.Button4.TabIndex = 30
        Me.Button4.Text = "..."
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(499, 18)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(33, 22)
        Me.Button3.TabIndex = 29
        Me.Button3.Text = "..."
        Me.Button3.UseVisualStyleBackColor = True
        '
        'txtTempPath
        '
        Me.txtTempPath.Location = New System.Drawing.Point(198, 163)
        Me.txtTempPath.Name = "txtTempPath"
        Me.txtTempPath.Size = New System.Drawing.Size(296, 22)
        Me.txtTempPath.TabIndex = 28
        '
        'txtOutputPath
        '
        Me.txtOutputPath.Location = New System.Drawing.Point(198, 54)
        Me.txtOutputPath.Name = "txtOutputPath"
        Me.txtOutputPath.Size = New System.Drawing.Size(296, 22)
        Me.txtOutputPath.TabIndex = 27
        '
        'txtInputPath
        '
        Me.txtInputPath.Location = New System.Drawing.Point(198, 16)
        Me.txtInputPath.Name = "txtInputPath"
        Me.txtInputPath.Size = New System.Drawing.Size(296, 22)
        Me.txtInputPath.TabIndex = 26
        '
        'groupStartup
        '
        Me.groupStartup.Controls.Add(Me.chkStartFullScreen)
        Me.groupStartup.Controls.Add(Me.GroupBox19)
        Me.groupStartup.Controls.Add(Me.GroupBox18)
        Me.groupStartup.Controls.Add(Me.chkRunAutoUpdate)
        Me.groupStartup.Controls.Add(Me.btnLoadDirectory)
        Me.groupStartup.Controls.Add(Me.txtLoadDirectory)
        Me.groupStartup.Controls.Add(Me.chkLoadDirectory)
        Me.groupStartup.Controls.Add(Me.chkSavePosition)
        Me.groupStartup.Location = New System.Drawing.Point(14, 28)
        Me.groupStartup.Name = "groupStartup"
        Me.groupStartup.Size = New System.Drawing.Size(554, 403)
        Me.groupStartup.TabIndex = 47
        Me.groupStartup.TabStop = False
        Me.groupStartup.Text = "Startup"
        '
        'chkStartFullScreen
        '
        Me.chkStartFullScreen.AutoSize = True
        Me.chkStartFullScreen.Location = New System.Drawing.Point(6, 114)
        Me.chkStartFullScreen.Name = "chkStartFullScreen"
        Me.chkStartFullScreen.Size = New System.Drawing.Size(139, 19)
        Me.chkStartFullScreen.TabIndex = 15
        Me.chkStartFullScreen.Text = "Start in fullscreen mode"
        Me.chkStartFullScreen.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.chkNetworkDrivesLoad)
        Me.GroupBox19.Location = New System.Drawing.Point(6, 320)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(540, 57)
        Me.GroupBox19.TabIndex = 14
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Network Drives"
        '
        'chkNetworkDrivesLoad
        '
        Me.chkNetworkDrivesLoad.AutoSize = True
        Me.chkNetworkDrivesLoad.Location = New System.Drawing.Point(13, 23)
        Me.chkNetworkDrivesLoad.Name = "chkNetworkDrivesLoad"
        Me.chkNetworkDrivesLoad.Size = New System.Drawing.Size(179, 19)
        Me.chkNetworkDrivesLoad.TabIndex = 0
        Me.chkNetworkDrivesLoad.Text = "Load Network Drives at Startup"
        Me.chkNetworkDrivesLoad.UseVisualStyleBackColor = True
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.optGrabberStartUp_Not)
        Me.GroupBox18.Controls.Add(Me.optGrabberStartUp_Request)
        Me.GroupBox18.Controls.Add(Me.optGrabberStartUp_OnlyAudioCD)
        Me.GroupBox18.Controls.Add(Me.optGrabberStartUp_Load)
        Me.GroupBox18.Location = New System.Drawing.Point(6, 142)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(540, 170)
        Me.GroupBox18.TabIndex = 13
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "CD Drive and Grabber StartUp Options"
        '
        'optGrabberStartUp_Not
        '
        Me.optGrabberStartUp_Not.AutoSize = True
        Me.optGrabberStartUp_Not.Location = New System.Drawing.Point(15, 121)
        Me.optGrabberStartUp_Not.Name = "optGrabberStartUp_Not"
        Me.optGrabberStartUp_Not.Size = New System.Drawing.Size(199, 19)
        Me.optGrabberStartUp_Not.TabIndex = 3
        Me.optGrabberStartUp_Not.TabStop = True
        Me.optGrabberStartUp_Not.Text = "Do not load Grabber and CD Drives"
        Me.optGrabberStartUp_Not.UseVisualStyleBackColor = True
        '
        'optGrabberStartUp_Request
        '
        Me.optGrabberStartUp_Request.AutoSize = True
        Me.optGrabberStartUp_Request.Location = New System.Drawing.Point(15, 89)
        Me.optGrabberStartUp_Request.Name = "optGrabberStartUp_Request"
        Me.optGrabberStartUp_Request.Size = New System.Drawing.Size(235, 19)
        Me.optGrabberStartUp_Request.TabIndex = 2
        Me.optGrabberStartUp_Request.TabStop = True
        Me.optGrabberStartUp_Request.Text = "Load Grabber on request (CTRL-ALT-F12)"
        Me.optGrabberStartUp_Request.UseVisualStyleBackColor = True
        '
        'optGrabberStartUp_OnlyAudioCD
        '
        Me.optGrabberStartUp_OnlyAudioCD.AutoSize = True
        Me.optGrabberStartUp_OnlyAudioCD.Location = New System.Drawing.Point(15, 58)
        Me.optGrabberStartUp_OnlyAudioCD.Name = "optGrabberStartUp_OnlyAudioCD"
        Me.optGrabberStartUp_OnlyAudioCD.Size = New System.Drawing.Size(352, 19)
        Me.optGrabberStartUp_OnlyAudioCD.TabIndex = 1
        Me.optGrabberStartUp_OnlyAudioCD.TabStop = True
        Me.optGrabberStartUp_OnlyAudioCD.Text = "Load Grabber as Drive on startup - only if Audio CD inside the drive"
        Me.optGrabberStartUp_OnlyAudioCD.UseVisualStyleBackColor = True
        '
        'optGrabberStartUp_Load
        '
        Me.optGrabberStartUp_Load.AutoSize = True
        Me.optGrabberStartUp_Load.Location = New System.Drawing.Point(15, 28)
        Me.optGrabberStartUp_Load.Name = "optGrabberStartUp_Load"
        Me.optGrabberStartUp_Load.Size = New System.Drawing.Size(189, 19)
        Me.optGrabberStartUp_Load.TabIndex = 0
        Me.optGrabberStartUp_Load.TabStop = True
        Me.optGrabberStartUp_Load.Text = "Load Grabber as Drive on startup"
        Me.optGrabberStartUp_Load.UseVisualStyleBackColor = True
        '
        'chkRunAutoUpdate
        '
        Me.chkRunAutoUpdate.AutoSize = True
        Me.chkRunAutoUpdate.Location = New System.Drawing.Point(6, 89)
        Me.chkRunAutoUpdate.Name = "chkRunAutoUpdate"
        Me.chkRunAutoUpdate.Size = New System.Drawing.Size(188, 19)
        Me.chkRunAutoUpdate.TabIndex = 12
        Me.chkRunAutoUpdate.Text = "Check for new version on startup"
        Me.chkRunAutoUpdate.UseVisualStyleBackColor = True
        '
        'btnLoadDirectory
        '
        Me.btnLoadDirectory.Enabled = False
        Me.btnLoadDirectory.Location = New System.Drawing.Point(503, 61)
        Me.btnLoadDirectory.Name = "btnLoadDirectory"
        Me.btnLoadDirectory.Size = New System.Drawing.Size(42, 23)
        Me.btnLoadDirectory.TabIndex = 11
        Me.btnLoadDirectory.Text = "..."
        Me.btnLoadDirectory.UseVisualStyleBackColor = True
        '
        'txtLoadDirectory
        '
        Me.txtLoadDirectory.Enabled = False
        Me.txtLoadDirectory.Location = New System.Drawing.Point(24, 60)
        Me.txtLoadDirectory.Name = "txtLoadDirectory"
        Me.txtLoadDirectory.Size = New System.Drawing.Size(473, 22)
        Me.txtLoadDirectory.TabIndex = 10
        '
        'chkLoadDirectory
        '
        Me.chkLoadDirectory.AutoSize = True
        Me.chkLoadDirectory.Location = New System.Drawing.Point(6, 40)
        Me.chkLoadDirectory.Name = "chkLoadDirectory"
        Me.chkLoadDirectory.Size = New System.Drawing.Size(151, 19)
        Me.chkLoadDirectory.TabIndex = 9
        Me.chkLoadDirectory.Text = "Load Directory on Startup"
        Me.chkLoadDirectory.UseVisualStyleBackColor = True
        '
        'chkSavePosition
        '
        Me.chkSavePosition.AutoSize = True
        Me.chkSavePosition.Location = New System.Drawing.Point(6, 15)
        Me.chkSavePosition.Name = "chkSavePosition"
        Me.chkSavePosition.Size = New System.Drawing.Size(128, 19)
        Me.chkSavePosition.TabIndex = 8
        Me.chkSavePosition.Text = "Save Position on Exit"
        Me.chkSavePosition.UseVisualStyleBackColor = True
        '
        'groupFormat
        '
        Me.groupFormat.Controls.Add(Me.Button8)
        Me.groupFormat.Controls.Add(Me.cmbFormat)
        Me.groupFormat.Controls.Add(Me.Label6)
        Me.groupFormat.Location = New System.Drawing.Point(13, 89)
        Me.groupFormat.Name = "groupFormat"
        Me.groupFormat.Size = New System.Drawing.Size(557, 283)
        Me.groupFormat.TabIndex = 50
        Me.groupFormat.TabStop = False
        Me.groupFormat.Text = "Format"
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(387, 55)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(146, 32)
        Me.Button8.TabIndex = 7
        Me.Button8.Text = "Format Settings"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'cmbFormat
        '
        Me.cmbFormat.FormattingEnabled = True
        Me.cmbFormat.Items.AddRange(New Object() {"AAC", "FLAC", "MP3", "MP4", "WAV", "WMA"})
        Me.cmbFormat.Location = New System.Drawing.Point(171, 24)
        Me.cmbFormat.Name = "cmbFormat"
        Me.cmbFormat.Size = New System.Drawing.Size(362, 23)
        Me.cmbFormat.Sorted = True
        Me.cmbFormat.TabIndex = 6
        Me.cmbFormat.Tag = ""
        Me.cmbFormat.Text = "FLAC"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(19, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 15)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Formats:"
        '
        'groupNaming
        '
        Me.groupNaming.Controls.Add(Me.GroupBox3)
        Me.groupNaming.Controls.Add(Me.GroupBox5)
        Me.groupNaming.Location = New System.Drawing.Point(16, 106)
        Me.groupNaming.Name = "groupNaming"
        Me.groupNaming.Size = New System.Drawing.Size(551, 247)
        Me.groupNaming.TabIndex = 51
        Me.groupNaming.TabStop = False
        Me.groupNaming.Text = "Naming"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.optFile4)
        Me.GroupBox3.Controls.Add(Me.optFile3)
        Me.GroupBox3.Controls.Add(Me.optFile2)
        Me.GroupBox3.Controls.Add(Me.optFile1)
        Me.GroupBox3.Location = New System.Drawing.Point(11, 23)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(525, 130)
        Me.GroupBox3.TabIndex = 10
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Filename"
        '
        'optFile4
        '
        Me.optFile4.AutoSize = True
        Me.optFile4.Location = New System.Drawing.Point(6, 104)
        Me.optFile4.Name = "optFile4"
        Me.optFile4.Size = New System.Drawing.Size(205, 19)
        Me.optFile4.TabIndex = 3
        Me.optFile4.Text = "Add random number to destination file"
        Me.optFile4.UseVisualStyleBackColor = True
        '
        'optFile3
        '
        Me.optFile3.AutoSize = True
        Me.optFile3.Location = New System.Drawing.Point(6, 77)
        Me.optFile3.Name = "optFile3"
        Me.optFile3.Size = New System.Drawing.Size(176, 19)
        Me.optFile3.TabIndex = 2
        Me.optFile3.Text = "Add date+time to destination file"
        Me.optFile3.UseVisualStyleBackColor = True
        '
        'optFile2
        '
        Me.optFile2.AutoSize = True
        Me.optFile2.Location = New System.Drawing.Point(6, 51)
        Me.optFile2.Name = "optFile2"
        Me.optFile2.Size = New System.Drawing.Size(168, 19)
        Me.optFile2.TabIndex = 1
        Me.optFile2.Text = "Add ""_conv"" to destination file"
        Me.optFile2.UseVisualStyleBackColor = True
        '
        'optFile1
        '
        Me.optFile1.AutoSize = True
        Me.optFile1.Checked = True
        Me.optFile1.Location = New System.Drawing.Point(6, 24)
        Me.optFile1.Name = "optFile1"
        Me.optFile1.Size = New System.Drawing.Size(242, 19)
        Me.optFile1.TabIndex = 0
        Me.optFile1.TabStop = True
        Me.optFile1.Text = "Same as source (overwrite in the same path)"
        Me.optFile1.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.cmbSuffix)
        Me.GroupBox5.Location = New System.Drawing.Point(11, 160)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(525, 66)
        Me.GroupBox5.TabIndex = 9
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Suffix"
        '
        'cmbSuffix
        '
        Me.cmbSuffix.FormattingEnabled = True
        Me.cmbSuffix.Items.AddRange(New Object() {"Upper Chars - MP3", "Lower Chars - mp3", "First Char upper - Mp3"})
        Me.cmbSuffix.Location = New System.Drawing.Point(6, 22)
        Me.cmbSuffix.Name = "cmbSuffix"
        Me.cmbSuffix.Size = New System.Drawing.Size(492, 23)
        Me.cmbSuffix.TabIndex = 0
        '
        'groupLayout
        '
        Me.groupLayout.Controls.Add(Me.GroupBox9)
        Me.groupLayout.Controls.Add(Me.GroupBox7)
        Me.groupLayout.Controls.Add(Me.chkSaveColumnLayout)
        Me.groupLayout.Controls.Add(Me.chkAutoResizeColumns)
        Me.groupLayout.Location = New System.Drawing.Point(17, 60)
        Me.groupLayout.Name = "groupLayout"
        Me.groupLayout.Size = New System.Drawing.Size(549, 339)
        Me.groupLayout.TabIndex = 45
        Me.groupLayout.TabStop = False
        Me.groupLayout.Text = "Layout"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.chkView_Date)
        Me.GroupBox9.Controls.Add(Me.chkView_Audio)
        Me.GroupBox9.Controls.Add(Me.chkView_Tag)
        Me.GroupBox9.Location = New System.Drawing.Point(10, 195)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(510, 106)
        Me.GroupBox9.TabIndex = 19
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Extended File Infos"
        '
        'chkView_Date
        '
        Me.chkView_Date.AutoSize = True
        Me.chkView_Date.Location = New System.Drawing.Point(6, 76)
        Me.chkView_Date.Name = "chkView_Date"
        Me.chkView_Date.Size = New System.Drawing.Size(151, 19)
        Me.chkView_Date.TabIndex = 2
        Me.chkView_Date.Text = "View Date Infos in fileview"
        Me.chkView_Date.UseVisualStyleBackColor = True
        '
        'chkView_Audio
        '
        Me.chkView_Audio.AutoSize = True
        Me.chkView_Audio.Location = New System.Drawing.Point(6, 50)
        Me.chkView_Audio.Name = "chkView_Audio"
        Me.chkView_Audio.Size = New System.Drawing.Size(249, 19)
        Me.chkView_Audio.TabIndex = 1
        Me.chkView_Audio.Text = "View Audio Infos in fileview (not for all formats)"
        Me.chkView_Audio.UseVisualStyleBackColor = True
        '
        'chkView_Tag
        '
        Me.chkView_Tag.AutoSize = True
        Me.chkView_Tag.Location = New System.Drawing.Point(6, 23)
        Me.chkView_Tag.Name = "chkView_Tag"
        Me.chkView_Tag.Size = New System.Drawing.Size(147, 19)
        Me.chkView_Tag.TabIndex = 0
        Me.chkView_Tag.Text = "View Tag Infos in fileview"
        Me.chkView_Tag.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.optViewPicture)
        Me.GroupBox7.Controls.Add(Me.optViewTag)
        Me.GroupBox7.Controls.Add(Me.optViewFileinfo)
        Me.GroupBox7.Location = New System.Drawing.Point(10, 82)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(510, 106)
        Me.GroupBox7.TabIndex = 18
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Fileinfo Properties"
        '
        'optViewPicture
        '
        Me.optViewPicture.AutoSize = True
        Me.optViewPicture.Location = New System.Drawing.Point(6, 76)
        Me.optViewPicture.Name = "optViewPicture"
        Me.optViewPicture.Size = New System.Drawing.Size(110, 19)
        Me.optViewPicture.TabIndex = 2
        Me.optViewPicture.TabStop = True
        Me.optViewPicture.Text = "View Picture First"
        Me.optViewPicture.UseVisualStyleBackColor = True
        '
        'optViewTag
        '
        Me.optViewTag.AutoSize = True
        Me.optViewTag.Location = New System.Drawing.Point(6, 50)
        Me.optViewTag.Name = "optViewTag"
        Me.optViewTag.Size = New System.Drawing.Size(116, 19)
        Me.optViewTag.TabIndex = 1
        Me.optViewTag.TabStop = True
        Me.optViewTag.Text = "View Tag Info First"
        Me.optViewTag.UseVisualStyleBackColor = True
        '
        'optViewFileinfo
        '
        Me.optViewFileinfo.AutoSize = True
        Me.optViewFileinfo.Location = New System.Drawing.Point(6, 23)
        Me.optViewFileinfo.Name = "optViewFileinfo"
        Me.optViewFileinfo.Size = New System.Drawing.Size(114, 19)
        Me.optViewFileinfo.TabIndex = 0
        Me.optViewFileinfo.TabStop = True
        Me.optViewFileinfo.Text = "View File Info First"
        Me.optViewFileinfo.UseVisualStyleBackColor = True
        '
        'chkSaveColumnLayout
        '
        Me.chkSaveColumnLayout.AutoSize = True
        Me.chkSaveColumnLayout.Location = New System.Drawing.Point(10, 55)
        Me.chkSaveColumnLayout.Name = "chkSaveColumnLayout"
        Me.chkSaveColumnLayout.Size = New System.Drawing.Size(126, 19)
        Me.chkSaveColumnLayout.TabIndex = 17
        Me.chkSaveColumnLayout.Text = "Save Column Layout"
        Me.chkSaveColumnLayout.UseVisualStyleBackColor = True
        '
        'chkAutoResizeColumns
        '
        Me.chkAutoResizeColumns.AutoSize = True
        Me.chkAutoResizeColumns.Location = New System.Drawing.Point(10, 29)
        Me.chkAutoResizeColumns.Name = "chkAutoResizeColumns"
        Me.chkAutoResizeColumns.Size = New System.Drawing.Size(187, 19)
        Me.chkAutoResizeColumns.TabIndex = 16
        Me.chkAutoResizeColumns.Text = "Auto Resize Columns in File View"
        Me.chkAutoResizeColumns.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(21, 88)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(96, 15)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "Equalizer Preset : "
        '
        'cmbEQPreset
        '
        Me.cmbEQPreset.FormattingEnabled = True
        Me.cmbEQPreset.Items.AddRange(New Object() {"Standard", "Full Bass", "Pop", "Rock", "Laptop / Headphone", "Dance", "Party", "Techno"})
        Me.cmbEQPreset.Location = New System.Drawing.Point(181, 80)
        Me.cmbEQPreset.Name = "cmbEQPreset"
        Me.cmbEQPreset.Size = New System.Drawing.Size(310, 23)
        Me.cmbEQPreset.TabIndex = 3
        Me.cmbEQPreset.Text = "Standard"
        '
        'Properties
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(756, 571)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Properties"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Properties"
        Me.TopMost = True
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.ExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupNetRadio.ResumeLayout(False)
        Me.groupNetRadio.PerformLayout()
        Me.groupDBPlayer.ResumeLayout(False)
        Me.groupDBPlayer.PerformLayout()
        Me.groupLanguage.ResumeLayout(False)
        Me.groupLanguage.PerformLayout()
        Me.groupPlugins.ResumeLayout(False)
        Me.groupColors.ResumeLayout(False)
        Me.groupColors.PerformLayout()
        Me.groupTags.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.groupGrabber.ResumeLayout(False)
        Me.groupGrabber.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.groupPathes.ResumeLayout(False)
        Me.groupPathes.PerformLayout()
        Me.groupStartup.ResumeLayout(False)
        Me.groupStartup.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.groupFormat.ResumeLayout(False)
        Me.groupFormat.PerformLayout()
        Me.groupNaming.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.groupLayout.ResumeLayout(False)
        Me.groupLayout.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
