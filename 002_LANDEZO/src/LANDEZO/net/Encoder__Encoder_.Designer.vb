Imports DevComponents.DotNetBar
Namespace LANDEZO.net
Partial Class Encoder
    Inherits System.Windows.Forms.Form

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Encoder))
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("AAC Encoder")
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("AAC Lossless Codec")
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Flac Encoder")
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("LA Encoder")
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("LPAC Encoder")
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Monkeys Audio Encoder")
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("MP2 Encoder")
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("MP3 Encoder (Lame)")
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("MPC Encoder")
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("OGG Encoder")
        Dim TreeNode11 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("OptimFrog Encoder")
        Dim TreeNode12 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("rkAudio Encoder")
        Dim TreeNode13 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Shorten Encoder")
        Dim TreeNode14 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Speex Encoder")
        Dim TreeNode15 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("TAK Encoder")
        Dim TreeNode16 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("TTA Encoder")
        Dim TreeNode17 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("WavPack Encoder")
        Dim TreeNode18 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("WMA Encoder")
        Dim TreeNode19 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Encoder", New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4, TreeNode5, TreeNode6, TreeNode7, TreeNode8, TreeNode9, TreeNode10, TreeNode11, TreeNode12, TreeNode13, TreeNode14, TreeNode15, TreeNode16, TreeNode17, TreeNode18})
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnHelp = New System.Windows.Forms.ToolStripButton
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.btnSaveExit = New System.Windows.Forms.ToolStripButton
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.tvEncoder = New System.Windows.Forms.TreeView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.frameOGG = New System.Windows.Forms.GroupBox
        Me.cmbOGGFrequency = New System.Windows.Forms.ComboBox
        Me.cmbOGGChannels = New System.Windows.Forms.ComboBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.cmbOGGBitrate = New System.Windows.Forms.ComboBox
        Me.chkOGGEnableCBR = New System.Windows.Forms.CheckBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.frameOGG_VBR = New System.Windows.Forms.GroupBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label67 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.sldrOggQuality = New System.Windows.Forms.TrackBar
        Me.Label14 = New System.Windows.Forms.Label
        Me.chkOGGEnableQuality = New System.Windows.Forms.CheckBox
        Me.cmbOGGMaxBitrate = New System.Windows.Forms.ComboBox
        Me.cmbOGGMinBitrate = New System.Windows.Forms.ComboBox
        Me.chkOGGEnableVBR = New System.Windows.Forms.CheckBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.frameOFR = New System.Windows.Forms.GroupBox
        Me.cmbOFROptimize = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.frameMPC = New System.Windows.Forms.GroupBox
        Me.cmbMPCCompression = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.frameMP2 = New System.Windows.Forms.GroupBox
        Me.optMP2_TooLame = New System.Windows.Forms.RadioButton
        Me.optMP2_TwoLame = New System.Windows.Forms.RadioButton
        Me.optMP2_FFMPEG = New System.Windows.Forms.RadioButton
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.cmbMP2Bitrate = New System.Windows.Forms.ComboBox
        Me.cmbMP2Frequency = New System.Windows.Forms.ComboBox
        Me.cmbMP2Profile = New System.Windows.Forms.ComboBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.Label52 = New System.Windows.Forms.Label
        Me.Other = New System.Windows.Forms.GroupBox
        Me.chkTwoLame_Protect = New System.Windows.Forms.CheckBox
        Me.chkTwoLame_Original = New System.Windows.Forms.CheckBox
        Me.chkTwoLame_Copyright = New System.Windows.Forms.CheckBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.chkTwoLame_DeEmphasis = New System.Windows.Forms.CheckBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.chkTwoLame_SingleFrame = New System.Windows.Forms.CheckBox
        Me.chkTwoLame_QuickNum = New System.Windows.Forms.CheckBox
        Me.cmbTwoLame_UpperBitrate = New System.Windows.Forms.ComboBox
        Me.Label51 = New System.Windows.Forms.Label
        Me.chkTwoLame_EnableVBR = New System.Windows.Forms.CheckBox
        Me.chkTwoLame_Downmix = New System.Windows.Forms.CheckBox
        Me.cmbTwoLame_ChannelMode = New System.Windows.Forms.ComboBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.cmbTwoLame_Bitrate = New System.Windows.Forms.ComboBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.frameLPAC = New System.Windows.Forms.GroupBox
        Me.sldrLPACPriority = New DevComponents.DotNetBar.Controls.Slider
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.chkLPACCheckAccurateDecoding = New System.Windows.Forms.CheckBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.cmbLPACCompression = New System.Windows.Forms.ComboBox
        Me.chkLPACRandomAccess = New System.Windows.Forms.CheckBox
        Me.chkLPACIndependentStereoCoding = New System.Windows.Forms.CheckBox
        Me.frameALS = New System.Windows.Forms.GroupBox
        Me.sldrALS_PO = New DevComponents.DotNetBar.Controls.Slider
        Me.cmbALS_RLSMLS = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.lblALS_PO = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.chkALS_LTP = New System.Windows.Forms.CheckBox
        Me.chkALS_ISC = New System.Windows.Forms.CheckBox
        Me.chkALS_APO = New System.Windows.Forms.CheckBox
        Me.frameAAC = New System.Windows.Forms.GroupBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.optWinAMPAAC = New System.Windows.Forms.RadioButton
        Me.optNeroAAC = New System.Windows.Forms.RadioButton
        Me.optNeroDigital = New System.Windows.Forms.RadioButton
        Me.optFAAC = New System.Windows.Forms.RadioButton
        Me.aacTab = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.groupFAACBitrate = New System.Windows.Forms.GroupBox
        Me.sldrAACBitrate = New DevComponents.DotNetBar.Controls.Slider
        Me.lblAACBitrate = New System.Windows.Forms.Label
        Me.optAACBitrate = New System.Windows.Forms.RadioButton
        Me.optAACQuality = New System.Windows.Forms.RadioButton
        Me.groupFAACMpegVersion = New System.Windows.Forms.GroupBox
        Me.optAACMpeg4 = New System.Windows.Forms.RadioButton
        Me.optAACMpeg2 = New System.Windows.Forms.RadioButton
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.groupNeroDigitalOther = New System.Windows.Forms.GroupBox
        Me.chkNero_HintTrack = New System.Windows.Forms.CheckBox
        Me.chkNero_2Pass = New System.Windows.Forms.CheckBox
        Me.groupNeroDigitalBitrate = New System.Windows.Forms.GroupBox
        Me.sldrNero = New DevComponents.DotNetBar.Controls.Slider
        Me.lblNero_Value = New System.Windows.Forms.Label
        Me.lblNero_Maximum = New System.Windows.Forms.Label
        Me.lblNero_Minimum = New System.Windows.Forms.Label
        Me.optNero_CBR = New System.Windows.Forms.RadioButton
        Me.optNero_BR = New System.Windows.Forms.RadioButton
        Me.optNero_Quality = New System.Windows.Forms.RadioButton
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.groupNeroProfile = New System.Windows.Forms.GroupBox
        Me.cmbNeroAAC_Profile = New System.Windows.Forms.ComboBox
        Me.groupNeroQuality = New System.Windows.Forms.GroupBox
        Me.optNeroAAC_Fast = New System.Windows.Forms.RadioButton
        Me.optNeroAAC_High = New System.Windows.Forms.RadioButton
        Me.tabNeroAAC = New System.Windows.Forms.TabControl
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.chkNeroAAC_VBR = New System.Windows.Forms.CheckBox
        Me.cmbNeroAAC_VBR = New System.Windows.Forms.ComboBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.chkNeroAAC_CBR = New System.Windows.Forms.CheckBox
        Me.cmbNeroAAC_CBR = New System.Windows.Forms.ComboBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.groupWinAMPOptions = New System.Windows.Forms.GroupBox
        Me.chkWinAMPAAC_ProduceMPEG2 = New System.Windows.Forms.CheckBox
        Me.chkWinAMPAAC_WrapToMPEG4 = New System.Windows.Forms.CheckBox
        Me.optWinAMPAAC_UseAACPlus = New System.Windows.Forms.RadioButton
        Me.optWinAMPAAC_UseLCAAC = New System.Windows.Forms.RadioButton
        Me.groupWinAMPChannel = New System.Windows.Forms.GroupBox
        Me.chkWinAMPAAC_DisableParametricStereo = New System.Windows.Forms.CheckBox
        Me.optWinAMPAAC_PreferDualChannel = New System.Windows.Forms.RadioButton
        Me.optWinAMPAAC_PreferIndependentStero = New System.Windows.Forms.RadioButton
        Me.Label48 = New System.Windows.Forms.Label
        Me.cmbWinAMP_Bitrate = New System.Windows.Forms.ComboBox
        Me.frameLame = New System.Windows.Forms.GroupBox
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.Basic = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.chkCopyright = New System.Windows.Forms.CheckBox
        Me.chkNOFilter = New System.Windows.Forms.CheckBox
        Me.chkNonOriginal = New System.Windows.Forms.CheckBox
        Me.chkShortBlocks = New System.Windows.Forms.CheckBox
        Me.chkCRC = New System.Windows.Forms.CheckBox
        Me.chkISO = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.cmbChannels = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.cmbCBR = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.chkCBR = New System.Windows.Forms.CheckBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmbFrequency = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.VBR = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.chkVBRTag = New System.Windows.Forms.CheckBox
        Me.chkStrictlyMinBitrate = New System.Windows.Forms.CheckBox
        Me.chkWriteVBRHeader = New System.Windows.Forms.CheckBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.sldrQuality = New System.Windows.Forms.TrackBar
        Me.chkVBRQuality = New System.Windows.Forms.CheckBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.cmbMaxBitrate = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmbMinBitrate = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.chkVBR = New System.Windows.Forms.CheckBox
        Me.Presets = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.optInsane = New System.Windows.Forms.RadioButton
        Me.optExtreme = New System.Windows.Forms.RadioButton
        Me.optFastExtreme = New System.Windows.Forms.RadioButton
        Me.optStandard = New System.Windows.Forms.RadioButton
        Me.optFastStandard = New System.Windows.Forms.RadioButton
        Me.optMedium = New System.Windows.Forms.RadioButton
        Me.chkPreset = New System.Windows.Forms.CheckBox
        Me.frameFLAC = New System.Windows.Forms.GroupBox
        Me.chkFLAC_Verify = New System.Windows.Forms.CheckBox
        Me.chkFLAC_Exhaustive = New System.Windows.Forms.CheckBox
        Me.chkFLAC_Adaptiv = New System.Windows.Forms.CheckBox
        Me.chkFLAC_TryModSide = New System.Windows.Forms.CheckBox
        Me.chkFLAC_ReplayGain = New System.Windows.Forms.CheckBox
        Me.chkFLAC_NonSubsetFiles = New System.Windows.Forms.CheckBox
        Me.cmbFlacCompression = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.frameSpeex = New System.Windows.Forms.GroupBox
        Me.txtSPX_ABRBitrate = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.cmbSPX_Complexity = New System.Windows.Forms.ComboBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.chkSPX_ABR = New System.Windows.Forms.CheckBox
        Me.chkSPX_VBR = New System.Windows.Forms.CheckBox
        Me.cmbSPX_Quality = New System.Windows.Forms.ComboBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.cmbSPX_Band = New System.Windows.Forms.ComboBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.frameRKA = New System.Windows.Forms.GroupBox
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.optRKA_VRQMode = New System.Windows.Forms.RadioButton
        Me.optRKA_SimpleMode = New System.Windows.Forms.RadioButton
        Me.chkRKA_SeparateStereoChannels = New System.Windows.Forms.CheckBox
        Me.chkRKA_StreamingFormat = New System.Windows.Forms.CheckBox
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.sldrRKA_VRQMode = New System.Windows.Forms.TrackBar
        Me.sldrRKA_SimpleMode = New System.Windows.Forms.TrackBar
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.optRKAMax = New System.Windows.Forms.RadioButton
        Me.optRKADefault = New System.Windows.Forms.RadioButton
        Me.optRKAFast = New System.Windows.Forms.RadioButton
        Me.Label23 = New System.Windows.Forms.Label
        Me.frameWMA = New System.Windows.Forms.GroupBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.cmbWMAFrequency = New System.Windows.Forms.ComboBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.cmbVBR_Bitrates = New System.Windows.Forms.ComboBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.cmbCBR_Bitrates = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.optMono = New System.Windows.Forms.RadioButton
        Me.optStereo = New System.Windows.Forms.RadioButton
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.optWMAVBR = New System.Windows.Forms.RadioButton
        Me.optWMACBR = New System.Windows.Forms.RadioButton
        Me.Label22 = New System.Windows.Forms.Label
        Me.frameLA = New System.Windows.Forms.GroupBox
        Me.chkLANoSeek = New System.Windows.Forms.CheckBox
        Me.chkLACompession = New System.Windows.Forms.CheckBox
        Me.frameSHN = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.frameTTA = New System.Windows.Forms.GroupBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.frameEncoder = New System.Windows.Forms.GroupBox
        Me.fView = New System.Windows.Forms.ListView
        Me.fFormat = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.fEncoder = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.fDecoder = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label8 = New System.Windows.Forms.Label
        Me.frameAPE = New System.Windows.Forms.GroupBox
        Me.cmbMonkeyCompression = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.frameWV = New System.Windows.Forms.GroupBox
        Me.chkWVRinInLowPriority = New System.Windows.Forms.CheckBox
        Me.chkWVFastMode = New System.Windows.Forms.CheckBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.chkWVMaximumHybridCompression = New System.Windows.Forms.CheckBox
        Me.chkWVCreateCorrectionFile = New System.Windows.Forms.CheckBox
        Me.chkWVCalculateAveragePeak = New System.Windows.Forms.CheckBox
        Me.chkWVNoiseShapingOverride = New System.Windows.Forms.CheckBox
        Me.lblkbps = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.sldrWVHybridCompression = New System.Windows.Forms.TrackBar
        Me.chkWVEnableHybridCompression = New System.Windows.Forms.CheckBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.CheckBox4 = New System.Windows.Forms.CheckBox
        Me.ComboBox3 = New System.Windows.Forms.ComboBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.ComboBox4 = New System.Windows.Forms.ComboBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.frameTAK = New System.Windows.Forms.GroupBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.cmbTAK_Preset = New System.Windows.Forms.ComboBox
        Me.chkTAK_Verify = New System.Windows.Forms.CheckBox
        Me.chkTAK_Save = New System.Windows.Forms.CheckBox
        Me.ToolStrip1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.frameOGG.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.frameOGG_VBR.SuspendLayout()
        CType(Me.sldrOggQuality, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frameOFR.SuspendLayout()
        Me.frameMPC.SuspendLayout()
        Me.frameMP2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.Other.SuspendLayout()
        Me.frameLPAC.SuspendLayout()
        Me.frameALS.SuspendLayout()
        Me.frameAAC.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.aacTab.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.groupFAACBitrate.SuspendLayout()
        Me.groupFAACMpegVersion.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.groupNeroDigitalOther.SuspendLayout()
        Me.groupNeroDigitalBitrate.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.groupNeroProfile.SuspendLayout()
        Me.groupNeroQuality.SuspendLayout()
        Me.tabNeroAAC.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.groupWinAMPOptions.SuspendLayout()
        Me.groupWinAMPChannel.SuspendLayout()
        Me.frameLame.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.Basic.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.VBR.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.sldrQuality, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.Presets.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.frameFLAC.SuspendLayout()
        Me.frameSpeex.SuspendLayout()
        Me.frameRKA.SuspendLayout()
        Me.GroupBox20.SuspendLayout()
        Me.GroupBox19.SuspendLayout()
        CType(Me.sldrRKA_VRQMode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sldrRKA_SimpleMode, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox18.SuspendLayout()
        Me.frameWMA.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.frameLA.SuspendLayout()
        Me.frameSHN.SuspendLayout()
        Me.frameTTA.SuspendLayout()
        Me.frameEncoder.SuspendLayout()
        Me.frameAPE.SuspendLayout()
        Me.frameWV.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        CType(Me.sldrWVHybridCompression, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frameTAK.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnHelp, Me.btnSave, Me.btnSaveExit, Me.btnClose})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(747, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnHelp
        '
        Me.btnHelp.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHelp.Image = CType(resources.GetObject("btnHelp.Image"), System.Drawing.Image)
        Me.btnHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.Size = New System.Drawing.Size(49, 22)
        Me.btnHelp.Text = "Help"
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Image = CType(resources.GetObject("btnSave.Image"), System.Drawing.Image)
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(52, 22)
        Me.btnSave.Text = "Save"
        '
        'btnSaveExit
        '
        Me.btnSaveExit.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveExit.Image = CType(resources.GetObject("btnSaveExit.Image"), System.Drawing.Image)
        Me.btnSaveExit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSaveExit.Name = "btnSaveExit"
        Me.btnSaveExit.Size = New System.Drawing.Size(83, 22)
        Me.btnSaveExit.Text = "Save && Exit"
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Image = CType(resources.GetObject("btnClose.Image"), System.Drawing.Image)
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(55, 22)
        Me.btnClose.Text = "Close"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 28.39695!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 71.60305!))
        Me.TableLayoutPanel1.Controls.Add(Me.tvEncoder, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel1, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 25)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 561.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(747, 547)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'tvEncoder
        '
        Me.tvEncoder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tvEncoder.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tvEncoder.Location = New System.Drawing.Point(3, 3)
        Me.tvEncoder.Name = "tvEncoder"
        TreeNode1.Name = "aac"
        TreeNode1.Text = "AAC Encoder"
        TreeNode2.Name = "als"
        TreeNode2.Text = "AAC Lossless Codec"
        TreeNode3.Name = "flac"
        TreeNode3.Text = "Flac Encoder"
        TreeNode4.Name = "la"
        TreeNode4.Text = "LA Encoder"
        TreeNode5.Name = "lpac"
        TreeNode5.Text = "LPAC Encoder"
        TreeNode6.Name = "apl"
        TreeNode6.Text = "Monkeys Audio Encoder"
        TreeNode7.Name = "mp2"
        TreeNode7.Text = "MP2 Encoder"
        TreeNode8.Name = "mp3"
        TreeNode8.Text = "MP3 Encoder (Lame)"
        TreeNode9.Name = "mpc"
        TreeNode9.Text = "MPC Encoder"
        TreeNode10.Name = "ogg"
        TreeNode10.Text = "OGG Encoder"
        TreeNode11.Name = "ofr"
        TreeNode11.Text = "OptimFrog Encoder"
        TreeNode12.Name = "rka"
        TreeNode12.Text = "rkAudio Encoder"
        TreeNode13.Name = "shn"
        TreeNode13.Text = "Shorten Encoder"
        TreeNode14.Name = "spx"
        TreeNode14.Text = "Speex Encoder"
        TreeNode15.Name = "tak"
        TreeNode15.Text = "TAK Encoder"
        TreeNode16.Name = "tta"
        TreeNode16.Text = "TTA Encoder"
        TreeNode17.Name = "wv"
        TreeNode17.Text = "WavPack Encoder"
        TreeNode18.Name = "wma"
        TreeNode18.Text = "WMA Encoder"
        TreeNode19.Name = "Root"
        TreeNode19.Text = "Encoder"
        Me.tvEncoder.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode19})
        Me.tvEncoder.Size = New System.Drawing.Size(206, 541)
        Me.tvEncoder.TabIndex = 1
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.frameTAK)
        Me.Panel1.Controls.Add(Me.frameOGG)
        Me.Panel1.Controls.Add(Me.frameOFR)
        Me.Panel1.Controls.Add(Me.frameMPC)
        Me.Panel1.Controls.Add(Me.frameMP2)
        Me.Panel1.Controls.Add(Me.frameLPAC)
        Me.Panel1.Controls.Add(Me.frameALS)
        Me.Panel1.Controls.Add(Me.frameAAC)
        Me.Panel1.Controls.Add(Me.frameLame)
        Me.Panel1.Controls.Add(Me.frameFLAC)
        Me.Panel1.Controls.Add(Me.frameSpeex)
        Me.Panel1.Controls.Add(Me.frameRKA)
        Me.Panel1.Controls.Add(Me.frameWMA)
        Me.Panel1.Controls.Add(Me.frameLA)
        Me.Panel1.Controls.Add(Me.frameSHN)
        Me.Panel1.Controls.Add(Me.frameTTA)
        Me.Panel1.Controls.Add(Me.frameEncoder)
        Me.Panel1.Controls.Add(Me.frameAPE)
        Me.Panel1.Controls.Add(Me.frameWV)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(215, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(529, 541)
        Me.Panel1.TabIndex = 2
        '
        'frameOGG
        '
        Me.frameOGG.Controls.Add(Me.cmbOGGFrequency)
        Me.frameOGG.Controls.Add(Me.cmbOGGChannels)
        Me.frameOGG.Controls.Add(Me.Label17)
        Me.frameOGG.Controls.Add(Me.Label16)
        Me.frameOGG.Controls.Add(Me.GroupBox9)
        Me.frameOGG.Controls.Add(Me.frameOGG_VBR)
        Me.frameOGG.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameOGG.Location = New System.Drawing.Point(10, 10)
        Me.frameOGG.Name = "frameOGG"
        Me.frameOGG.Size = New System.Drawing.Size(466, 410)
        Me.frameOGG.TabIndex = 6
        Me.frameOGG.TabStop = False
        Me.frameOGG.Text = "OGG Vorbis"
        Me.frameOGG.Visible = False
        '
        'cmbOGGFrequency
        '
        Me.cmbOGGFrequency.FormattingEnabled = True
        Me.cmbOGGFrequency.Items.AddRange(New Object() {"8000", "11025", "12000", "16000", "22050", "24000", "32000", "44100", "48000"})
        Me.cmbOGGFrequency.Location = New System.Drawing.Point(133, 20)
        Me.cmbOGGFrequency.Name = "cmbOGGFrequency"
        Me.cmbOGGFrequency.Size = New System.Drawing.Size(305, 21)
        Me.cmbOGGFrequency.TabIndex = 11
        '
        'cmbOGGChannels
        '
        Me.cmbOGGChannels.FormattingEnabled = True
        Me.cmbOGGChannels.Items.AddRange(New Object() {"Mono", "Stereo"})
        Me.cmbOGGChannels.Location = New System.Drawing.Point(133, 57)
        Me.cmbOGGChannels.Name = "cmbOGGChannels"
        Me.cmbOGGChannels.Size = New System.Drawing.Size(305, 21)
        Me.cmbOGGChannels.TabIndex = 10
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(6, 60)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(51, 13)
        Me.Label17.TabIndex = 9
        Me.Label17.Text = "Channels"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(7, 23)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(62, 13)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Frequency:"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.cmbOGGBitrate)
        Me.GroupBox9.Controls.Add(Me.chkOGGEnableCBR)
        Me.GroupBox9.Controls.Add(Me.Label15)
        Me.GroupBox9.Location = New System.Drawing.Point(9, 92)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(445, 95)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "VBR"
        '
        'cmbOGGBitrate
        '
        Me.cmbOGGBitrate.FormattingEnabled = True
        Me.cmbOGGBitrate.Location = New System.Drawing.Point(124, 52)
        Me.cmbOGGBitrate.Name = "cmbOGGBitrate"
        Me.cmbOGGBitrate.Size = New System.Drawing.Size(305, 21)
        Me.cmbOGGBitrate.TabIndex = 3
        '
        'chkOGGEnableCBR
        '
        Me.chkOGGEnableCBR.AutoSize = True
        Me.chkOGGEnableCBR.Location = New System.Drawing.Point(18, 23)
        Me.chkOGGEnableCBR.Name = "chkOGGEnableCBR"
        Me.chkOGGEnableCBR.Size = New System.Drawing.Size(127, 17)
        Me.chkOGGEnableCBR.TabIndex = 2
        Me.chkOGGEnableCBR.Text = "Enable CBR Encoding"
        Me.chkOGGEnableCBR.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(15, 55)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(87, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Average Bitrate:"
        '
        'frameOGG_VBR
        '
        Me.frameOGG_VBR.Controls.Add(Me.Label68)
        Me.frameOGG_VBR.Controls.Add(Me.Label67)
        Me.frameOGG_VBR.Controls.Add(Me.Label66)
        Me.frameOGG_VBR.Controls.Add(Me.sldrOggQuality)
        Me.frameOGG_VBR.Controls.Add(Me.Label14)
        Me.frameOGG_VBR.Controls.Add(Me.chkOGGEnableQuality)
        Me.frameOGG_VBR.Controls.Add(Me.cmbOGGMaxBitrate)
        Me.frameOGG_VBR.Controls.Add(Me.cmbOGGMinBitrate)
        Me.frameOGG_VBR.Controls.Add(Me.chkOGGEnableVBR)
        Me.frameOGG_VBR.Controls.Add(Me.Label13)
        Me.frameOGG_VBR.Controls.Add(Me.Label12)
        Me.frameOGG_VBR.Location = New System.Drawing.Point(9, 195)
        Me.frameOGG_VBR.Name = "frameOGG_VBR"
        Me.frameOGG_VBR.Size = New System.Drawing.Size(445, 207)
        Me.frameOGG_VBR.TabIndex = 0
        Me.frameOGG_VBR.TabStop = False
        Me.frameOGG_VBR.Text = "VBR"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(240, 178)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(13, 13)
        Me.Label68.TabIndex = 11
        Me.Label68.Text = "5"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(77, 180)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(13, 13)
        Me.Label67.TabIndex = 10
        Me.Label67.Text = "0"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(413, 180)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(19, 13)
        Me.Label66.TabIndex = 9
        Me.Label66.Text = "10"
        '
        'sldrOggQuality
        '
        Me.sldrOggQuality.Location = New System.Drawing.Point(74, 148)
        Me.sldrOggQuality.Name = "sldrOggQuality"
        Me.sldrOggQuality.Size = New System.Drawing.Size(355, 45)
        Me.sldrOggQuality.TabIndex = 8
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(15, 158)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(45, 13)
        Me.Label14.TabIndex = 7
        Me.Label14.Text = "Quality:"
        '
        'chkOGGEnableQuality
        '
        Me.chkOGGEnableQuality.AutoSize = True
        Me.chkOGGEnableQuality.Location = New System.Drawing.Point(18, 125)
        Me.chkOGGEnableQuality.Name = "chkOGGEnableQuality"
        Me.chkOGGEnableQuality.Size = New System.Drawing.Size(141, 17)
        Me.chkOGGEnableQuality.TabIndex = 5
        Me.chkOGGEnableQuality.Text = "Enable Quality Encoding"
        Me.chkOGGEnableQuality.UseVisualStyleBackColor = True
        '
        'cmbOGGMaxBitrate
        '
        Me.cmbOGGMaxBitrate.FormattingEnabled = True
        Me.cmbOGGMaxBitrate.Location = New System.Drawing.Point(123, 84)
        Me.cmbOGGMaxBitrate.Name = "cmbOGGMaxBitrate"
        Me.cmbOGGMaxBitrate.Size = New System.Drawing.Size(305, 21)
        Me.cmbOGGMaxBitrate.TabIndex = 4
        '
        'cmbOGGMinBitrate
        '
        Me.cmbOGGMinBitrate.FormattingEnabled = True
        Me.cmbOGGMinBitrate.Location = New System.Drawing.Point(124, 52)
        Me.cmbOGGMinBitrate.Name = "cmbOGGMinBitrate"
        Me.cmbOGGMinBitrate.Size = New System.Drawing.Size(305, 21)
        Me.cmbOGGMinBitrate.TabIndex = 3
        '
        'chkOGGEnableVBR
        '
        Me.chkOGGEnableVBR.AutoSize = True
        Me.chkOGGEnableVBR.Location = New System.Drawing.Point(18, 23)
        Me.chkOGGEnableVBR.Name = "chkOGGEnableVBR"
        Me.chkOGGEnableVBR.Size = New System.Drawing.Size(126, 17)
        Me.chkOGGEnableVBR.TabIndex = 2
        Me.chkOGGEnableVBR.Text = "Enable VBR Encoding"
        Me.chkOGGEnableVBR.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(15, 88)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(66, 13)
        Me.Label13.TabIndex = 1
        Me.Label13.Text = "Max Bitrate:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(15, 55)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Min. Bitrate:"
        '
        'frameOFR
        '
        Me.frameOFR.Controls.Add(Me.cmbOFROptimize)
        Me.frameOFR.Controls.Add(Me.Label11)
        Me.frameOFR.Location = New System.Drawing.Point(27, 385)
        Me.frameOFR.Name = "frameOFR"
        Me.frameOFR.Size = New System.Drawing.Size(445, 145)
        Me.frameOFR.TabIndex = 5
        Me.frameOFR.TabStop = False
        Me.frameOFR.Text = "OptimFrog"
        Me.frameOFR.Visible = False
        '
        'cmbOFROptimize
        '
        Me.cmbOFROptimize.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbOFROptimize.FormattingEnabled = True
        Me.cmbOFROptimize.Items.AddRange(New Object() {"fast", "normal", "high", "extra", "best", "highnew", "extranew", "bestnew"})
        Me.cmbOFROptimize.Location = New System.Drawing.Point(136, 35)
        Me.cmbOFROptimize.Name = "cmbOFROptimize"
        Me.cmbOFROptimize.Size = New System.Drawing.Size(288, 21)
        Me.cmbOFROptimize.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(16, 38)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(101, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Compression Mode:"
        '
        'frameMPC
        '
        Me.frameMPC.Controls.Add(Me.cmbMPCCompression)
        Me.frameMPC.Controls.Add(Me.Label10)
        Me.frameMPC.Location = New System.Drawing.Point(3, 362)
        Me.frameMPC.Name = "frameMPC"
        Me.frameMPC.Size = New System.Drawing.Size(457, 102)
        Me.frameMPC.TabIndex = 4
        Me.frameMPC.TabStop = False
        Me.frameMPC.Text = "MPC"
        Me.frameMPC.Visible = False
        '
        'cmbMPCCompression
        '
        Me.cmbMPCCompression.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMPCCompression.FormattingEnabled = True
        Me.cmbMPCCompression.Items.AddRange(New Object() {"thumb / low quality (58... 86 kbps)", "radio / medium (112... 152 kbps)", "standard / high quality (142... 184 kbps)", "xtreme / extreme high quality(168... 212 kbps)"})
        Me.cmbMPCCompression.Location = New System.Drawing.Point(136, 36)
        Me.cmbMPCCompression.Name = "cmbMPCCompression"
        Me.cmbMPCCompression.Size = New System.Drawing.Size(288, 21)
        Me.cmbMPCCompression.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(16, 39)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Compression Level:"
        '
        'frameMP2
        '
        Me.frameMP2.Controls.Add(Me.optMP2_TooLame)
        Me.frameMP2.Controls.Add(Me.optMP2_TwoLame)
        Me.frameMP2.Controls.Add(Me.optMP2_FFMPEG)
        Me.frameMP2.Controls.Add(Me.TabControl1)
        Me.frameMP2.Location = New System.Drawing.Point(16, 89)
        Me.frameMP2.Name = "frameMP2"
        Me.frameMP2.Size = New System.Drawing.Size(478, 435)
        Me.frameMP2.TabIndex = 17
        Me.frameMP2.TabStop = False
        Me.frameMP2.Text = "MP2 Encoder"
        Me.frameMP2.Visible = False
        '
        'optMP2_TooLame
        '
        Me.optMP2_TooLame.AutoSize = True
        Me.optMP2_TooLame.Enabled = False
        Me.optMP2_TooLame.Location = New System.Drawing.Point(375, 31)
        Me.optMP2_TooLame.Name = "optMP2_TooLame"
        Me.optMP2_TooLame.Size = New System.Drawing.Size(70, 19)
        Me.optMP2_TooLame.TabIndex = 3
        Me.optMP2_TooLame.TabStop = True
        Me.optMP2_TooLame.Text = "TooLame"
        Me.optMP2_TooLame.UseVisualStyleBackColor = True
        '
        'optMP2_TwoLame
        '
        Me.optMP2_TwoLame.AutoSize = True
        Me.optMP2_TwoLame.Location = New System.Drawing.Point(198, 30)
        Me.optMP2_TwoLame.Name = "optMP2_TwoLame"
        Me.optMP2_TwoLame.Size = New System.Drawing.Size(72, 19)
        Me.optMP2_TwoLame.TabIndex = 2
        Me.optMP2_TwoLame.TabStop = True
        Me.optMP2_TwoLame.Text = "TwoLame"
        Me.optMP2_TwoLame.UseVisualStyleBackColor = True
        '
        'optMP2_FFMPEG
        '
        Me.optMP2_FFMPEG.AutoSize = True
        Me.optMP2_FFMPEG.Checked = True
        Me.optMP2_FFMPEG.Location = New System.Drawing.Point(11, 31)
        Me.optMP2_FFMPEG.Name = "optMP2_FFMPEG"
        Me.optMP2_FFMPEG.Size = New System.Drawing.Size(71, 19)
        Me.optMP2_FFMPEG.TabIndex = 1
        Me.optMP2_FFMPEG.TabStop = True
        Me.optMP2_FFMPEG.Text = "FFMPEG"
        Me.optMP2_FFMPEG.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Controls.Add(Me.TabPage8)
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Location = New System.Drawing.Point(10, 70)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(448, 351)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.cmbMP2Bitrate)
        Me.TabPage7.Controls.Add(Me.cmbMP2Frequency)
        Me.TabPage7.Controls.Add(Me.cmbMP2Profile)
        Me.TabPage7.Controls.Add(Me.Label27)
        Me.TabPage7.Controls.Add(Me.Label25)
        Me.TabPage7.Controls.Add(Me.Label24)
        Me.TabPage7.Location = New System.Drawing.Point(4, 24)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(440, 323)
        Me.TabPage7.TabIndex = 0
        Me.TabPage7.Text = "FFMPEG"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'cmbMP2Bitrate
        '
        Me.cmbMP2Bitrate.FormattingEnabled = True
        Me.cmbMP2Bitrate.Location = New System.Drawing.Point(136, 99)
        Me.cmbMP2Bitrate.Name = "cmbMP2Bitrate"
        Me.cmbMP2Bitrate.Size = New System.Drawing.Size(266, 23)
        Me.cmbMP2Bitrate.TabIndex = 11
        '
        'cmbMP2Frequency
        '
        Me.cmbMP2Frequency.FormattingEnabled = True
        Me.cmbMP2Frequency.Location = New System.Drawing.Point(136, 65)
        Me.cmbMP2Frequency.Name = "cmbMP2Frequency"
        Me.cmbMP2Frequency.Size = New System.Drawing.Size(266, 23)
        Me.cmbMP2Frequency.TabIndex = 10
        '
        'cmbMP2Profile
        '
        Me.cmbMP2Profile.FormattingEnabled = True
        Me.cmbMP2Profile.Items.AddRange(New Object() {"None (Use settings below)", "CD Audio (44,1 kHz, 256  kbps)", "DVD Audio Low Quality (48 kHz, 192 kbps)", "VCD Audio Quality (48 kHz, 224 kbps)", "DVD Audio High Quality (48 kHz, 384 kbps)"})
        Me.cmbMP2Profile.Location = New System.Drawing.Point(136, 25)
        Me.cmbMP2Profile.Name = "cmbMP2Profile"
        Me.cmbMP2Profile.Size = New System.Drawing.Size(266, 23)
        Me.cmbMP2Profile.TabIndex = 9
        Me.cmbMP2Profile.Text = "None (Use settings below)"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(15, 32)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(40, 15)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "Profile:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(15, 103)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(38, 15)
        Me.Label25.TabIndex = 7
        Me.Label25.Text = "Bitrate"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(15, 68)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(63, 15)
        Me.Label24.TabIndex = 6
        Me.Label24.Text = "Frequency:"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Label52)
        Me.TabPage8.Controls.Add(Me.Other)
        Me.TabPage8.Controls.Add(Me.Label65)
        Me.TabPage8.Controls.Add(Me.chkTwoLame_DeEmphasis)
        Me.TabPage8.Controls.Add(Me.Label56)
        Me.TabPage8.Controls.Add(Me.Label55)
        Me.TabPage8.Controls.Add(Me.Label54)
        Me.TabPage8.Controls.Add(Me.Label53)
        Me.TabPage8.Controls.Add(Me.chkTwoLame_SingleFrame)
        Me.TabPage8.Controls.Add(Me.chkTwoLame_QuickNum)
        Me.TabPage8.Controls.Add(Me.cmbTwoLame_UpperBitrate)
        Me.TabPage8.Controls.Add(Me.Label51)
        Me.TabPage8.Controls.Add(Me.chkTwoLame_EnableVBR)
        Me.TabPage8.Controls.Add(Me.chkTwoLame_Downmix)
        Me.TabPage8.Controls.Add(Me.cmbTwoLame_ChannelMode)
        Me.TabPage8.Controls.Add(Me.Label50)
        Me.TabPage8.Controls.Add(Me.cmbTwoLame_Bitrate)
        Me.TabPage8.Controls.Add(Me.Label49)
        Me.TabPage8.Location = New System.Drawing.Point(4, 24)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(440, 323)
        Me.TabPage8.TabIndex = 1
        Me.TabPage8.Text = "TwoLame"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Label52
        '
        Me.Label52.Location = New System.Drawing.Point(17, 279)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(404, 33)
        Me.Label52.TabIndex = 19
        Me.Label52.Text = "Copy the twolame.exe in the application subdirectory ENCODER. You can find the en" & _
            "coder at www.rarware.org."
        '
        'Other
        '
        Me.Other.Controls.Add(Me.chkTwoLame_Protect)
        Me.Other.Controls.Add(Me.chkTwoLame_Original)
        Me.Other.Controls.Add(Me.chkTwoLame_Copyright)
        Me.Other.Location = New System.Drawing.Point(209, 157)
        Me.Other.Name = "Other"
        Me.Other.Size = New System.Drawing.Size(216, 115)
        Me.Other.TabIndex = 18
        Me.Other.TabStop = False
        Me.Other.Text = "Other"
        '
        'chkTwoLame_Protect
        '
        Me.chkTwoLame_Protect.AutoSize = True
        Me.chkTwoLame_Protect.Location = New System.Drawing.Point(15, 78)
        Me.chkTwoLame_Protect.Name = "chkTwoLame_Protect"
        Me.chkTwoLame_Protect.Size = New System.Drawing.Size(61, 19)
        Me.chkTwoLame_Protect.TabIndex = 2
        Me.chkTwoLame_Protect.Text = "Protect"
        Me.chkTwoLame_Protect.UseVisualStyleBackColor = True
        '
        'chkTwoLame_Original
        '
        Me.chkTwoLame_Original.AutoSize = True
        Me.chkTwoLame_Original.Location = New System.Drawing.Point(15, 53)
        Me.chkTwoLame_Original.Name = "chkTwoLame_Original"
        Me.chkTwoLame_Original.Size = New System.Drawing.Size(63, 19)
        Me.chkTwoLame_Original.TabIndex = 1
        Me.chkTwoLame_Original.Text = "Original"
        Me.chkTwoLame_Original.UseVisualStyleBackColor = True
        '
        'chkTwoLame_Copyright
        '
        Me.chkTwoLame_Copyright.AutoSize = True
        Me.chkTwoLame_Copyright.Location = New System.Drawing.Point(15, 28)
        Me.chkTwoLame_Copyright.Name = "chkTwoLame_Copyright"
        Me.chkTwoLame_Copyright.Size = New System.Drawing.Size(73, 19)
        Me.chkTwoLame_Copyright.TabIndex = 0
        Me.chkTwoLame_Copyright.Text = "Copyright"
        Me.chkTwoLame_Copyright.UseVisualStyleBackColor = True
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(17, 257)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(71, 15)
        Me.Label65.TabIndex = 17
        Me.Label65.Text = "DeEmphasis:"
        '
        'chkTwoLame_DeEmphasis
        '
        Me.chkTwoLame_DeEmphasis.AutoSize = True
        Me.chkTwoLame_DeEmphasis.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkTwoLame_DeEmphasis.Location = New System.Drawing.Point(137, 256)
        Me.chkTwoLame_DeEmphasis.Name = "chkTwoLame_DeEmphasis"
        Me.chkTwoLame_DeEmphasis.Size = New System.Drawing.Size(15, 14)
        Me.chkTwoLame_DeEmphasis.TabIndex = 16
        Me.chkTwoLame_DeEmphasis.UseVisualStyleBackColor = True
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(17, 62)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(68, 15)
        Me.Label56.TabIndex = 15
        Me.Label56.Text = "Enable VBR:"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(17, 159)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(96, 15)
        Me.Label55.TabIndex = 14
        Me.Label55.Text = "Downmix to Mono:"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(17, 192)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(64, 15)
        Me.Label54.TabIndex = 13
        Me.Label54.Text = "Quick Num:"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(17, 224)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(73, 15)
        Me.Label53.TabIndex = 12
        Me.Label53.Text = "Single Frame:"
        '
        'chkTwoLame_SingleFrame
        '
        Me.chkTwoLame_SingleFrame.AutoSize = True
        Me.chkTwoLame_SingleFrame.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkTwoLame_SingleFrame.Location = New System.Drawing.Point(137, 222)
        Me.chkTwoLame_SingleFrame.Name = "chkTwoLame_SingleFrame"
        Me.chkTwoLame_SingleFrame.Size = New System.Drawing.Size(15, 14)
        Me.chkTwoLame_SingleFrame.TabIndex = 9
        Me.chkTwoLame_SingleFrame.UseVisualStyleBackColor = True
        '
        'chkTwoLame_QuickNum
        '
        Me.chkTwoLame_QuickNum.AutoSize = True
        Me.chkTwoLame_QuickNum.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkTwoLame_QuickNum.Location = New System.Drawing.Point(137, 190)
        Me.chkTwoLame_QuickNum.Name = "chkTwoLame_QuickNum"
        Me.chkTwoLame_QuickNum.Size = New System.Drawing.Size(15, 14)
        Me.chkTwoLame_QuickNum.TabIndex = 8
        Me.chkTwoLame_QuickNum.UseVisualStyleBackColor = True
        '
        'cmbTwoLame_UpperBitrate
        '
        Me.cmbTwoLame_UpperBitrate.Enabled = False
        Me.cmbTwoLame_UpperBitrate.FormattingEnabled = True
        Me.cmbTwoLame_UpperBitrate.Items.AddRange(New Object() {"32", "40", "56", "64", "80", "96", "112", "128", "160", "192", "224", "256", "320", "384"})
        Me.cmbTwoLame_UpperBitrate.Location = New System.Drawing.Point(137, 91)
        Me.cmbTwoLame_UpperBitrate.Name = "cmbTwoLame_UpperBitrate"
        Me.cmbTwoLame_UpperBitrate.Size = New System.Drawing.Size(288, 23)
        Me.cmbTwoLame_UpperBitrate.TabIndex = 7
        Me.cmbTwoLame_UpperBitrate.Text = "224"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Enabled = False
        Me.Label51.Location = New System.Drawing.Point(17, 95)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(105, 15)
        Me.Label51.TabIndex = 6
        Me.Label51.Text = "Bitrate (upper VBR):"
        '
        'chkTwoLame_EnableVBR
        '
        Me.chkTwoLame_EnableVBR.AutoSize = True
        Me.chkTwoLame_EnableVBR.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkTwoLame_EnableVBR.Location = New System.Drawing.Point(137, 62)
        Me.chkTwoLame_EnableVBR.Name = "chkTwoLame_EnableVBR"
        Me.chkTwoLame_EnableVBR.Size = New System.Drawing.Size(15, 14)
        Me.chkTwoLame_EnableVBR.TabIndex = 5
        Me.chkTwoLame_EnableVBR.UseVisualStyleBackColor = True
        '
        'chkTwoLame_Downmix
        '
        Me.chkTwoLame_Downmix.AutoSize = True
        Me.chkTwoLame_Downmix.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkTwoLame_Downmix.Location = New System.Drawing.Point(137, 158)
        Me.chkTwoLame_Downmix.Name = "chkTwoLame_Downmix"
        Me.chkTwoLame_Downmix.Size = New System.Drawing.Size(15, 14)
        Me.chkTwoLame_Downmix.TabIndex = 4
        Me.chkTwoLame_Downmix.UseVisualStyleBackColor = True
        '
        'cmbTwoLame_ChannelMode
        '
        Me.cmbTwoLame_ChannelMode.FormattingEnabled = True
        Me.cmbTwoLame_ChannelMode.Items.AddRange(New Object() {"Stereo", "Joint-Stereo", "Mono", "Auto"})
        Me.cmbTwoLame_ChannelMode.Location = New System.Drawing.Point(137, 123)
        Me.cmbTwoLame_ChannelMode.Name = "cmbTwoLame_ChannelMode"
        Me.cmbTwoLame_ChannelMode.Size = New System.Drawing.Size(288, 23)
        Me.cmbTwoLame_ChannelMode.TabIndex = 3
        Me.cmbTwoLame_ChannelMode.Text = "Stereo"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(17, 127)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(80, 15)
        Me.Label50.TabIndex = 2
        Me.Label50.Text = "Channel Mode:"
        '
        'cmbTwoLame_Bitrate
        '
        Me.cmbTwoLame_Bitrate.FormattingEnabled = True
        Me.cmbTwoLame_Bitrate.Items.AddRange(New Object() {"32", "40", "56", "64", "80", "96", "112", "128", "160", "192", "224", "256", "320", "384"})
        Me.cmbTwoLame_Bitrate.Location = New System.Drawing.Point(137, 27)
        Me.cmbTwoLame_Bitrate.Name = "cmbTwoLame_Bitrate"
        Me.cmbTwoLame_Bitrate.Size = New System.Drawing.Size(288, 23)
        Me.cmbTwoLame_Bitrate.TabIndex = 1
        Me.cmbTwoLame_Bitrate.Text = "224"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(17, 30)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(93, 15)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "Bitrate (low VBR):"
        '
        'TabPage9
        '
        Me.TabPage9.Location = New System.Drawing.Point(4, 24)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(440, 323)
        Me.TabPage9.TabIndex = 2
        Me.TabPage9.Text = "TooLame"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'frameLPAC
        '
        Me.frameLPAC.Controls.Add(Me.sldrLPACPriority)
        Me.frameLPAC.Controls.Add(Me.Label31)
        Me.frameLPAC.Controls.Add(Me.Label30)
        Me.frameLPAC.Controls.Add(Me.Label29)
        Me.frameLPAC.Controls.Add(Me.Label28)
        Me.frameLPAC.Controls.Add(Me.chkLPACCheckAccurateDecoding)
        Me.frameLPAC.Controls.Add(Me.Label26)
        Me.frameLPAC.Controls.Add(Me.cmbLPACCompression)
        Me.frameLPAC.Controls.Add(Me.chkLPACRandomAccess)
        Me.frameLPAC.Controls.Add(Me.chkLPACIndependentStereoCoding)
        Me.frameLPAC.Location = New System.Drawing.Point(24, 172)
        Me.frameLPAC.Name = "frameLPAC"
        Me.frameLPAC.Size = New System.Drawing.Size(478, 241)
        Me.frameLPAC.TabIndex = 18
        Me.frameLPAC.TabStop = False
        Me.frameLPAC.Text = "LPAC Encoder"
        Me.frameLPAC.Visible = False
        '
        'sldrLPACPriority
        '
        Me.sldrLPACPriority.LabelVisible = False
        Me.sldrLPACPriority.Location = New System.Drawing.Point(130, 167)
        Me.sldrLPACPriority.Maximum = 2
        Me.sldrLPACPriority.Name = "sldrLPACPriority"
        Me.sldrLPACPriority.Size = New System.Drawing.Size(304, 27)
        Me.sldrLPACPriority.Step = 10
        Me.sldrLPACPriority.TabIndex = 14
        Me.sldrLPACPriority.Value = 0
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(405, 208)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(29, 15)
        Me.Label31.TabIndex = 9
        Me.Label31.Text = "High"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(270, 208)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(24, 15)
        Me.Label30.TabIndex = 8
        Me.Label30.Text = "Idle"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(129, 208)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(41, 15)
        Me.Label29.TabIndex = 7
        Me.Label29.Text = "Normal"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(11, 172)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(44, 15)
        Me.Label28.TabIndex = 6
        Me.Label28.Text = "Priority:"
        '
        'chkLPACCheckAccurateDecoding
        '
        Me.chkLPACCheckAccurateDecoding.AutoSize = True
        Me.chkLPACCheckAccurateDecoding.Location = New System.Drawing.Point(14, 140)
        Me.chkLPACCheckAccurateDecoding.Name = "chkLPACCheckAccurateDecoding"
        Me.chkLPACCheckAccurateDecoding.Size = New System.Drawing.Size(174, 19)
        Me.chkLPACCheckAccurateDecoding.TabIndex = 4
        Me.chkLPACCheckAccurateDecoding.Text = "Check For Accurate Decoding"
        Me.chkLPACCheckAccurateDecoding.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(11, 31)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(74, 15)
        Me.Label26.TabIndex = 3
        Me.Label26.Text = "Compression:"
        '
        'cmbLPACCompression
        '
        Me.cmbLPACCompression.FormattingEnabled = True
        Me.cmbLPACCompression.Items.AddRange(New Object() {"1 = Fast", "2 = Simple", "3 = Medium", "4 = High", "5 = Extra High"})
        Me.cmbLPACCompression.Location = New System.Drawing.Point(132, 30)
        Me.cmbLPACCompression.Name = "cmbLPACCompression"
        Me.cmbLPACCompression.Size = New System.Drawing.Size(306, 23)
        Me.cmbLPACCompression.TabIndex = 2
        '
        'chkLPACRandomAccess
        '
        Me.chkLPACRandomAccess.AutoSize = True
        Me.chkLPACRandomAccess.Location = New System.Drawing.Point(14, 106)
        Me.chkLPACRandomAccess.Name = "chkLPACRandomAccess"
        Me.chkLPACRandomAccess.Size = New System.Drawing.Size(295, 19)
        Me.chkLPACRandomAccess.TabIndex = 1
        Me.chkLPACRandomAccess.Text = "Random Access (allow fast search in compressed files)"
        Me.chkLPACRandomAccess.UseVisualStyleBackColor = True
        '
        'chkLPACIndependentStereoCoding
        '
        Me.chkLPACIndependentStereoCoding.AutoSize = True
        Me.chkLPACIndependentStereoCoding.Location = New System.Drawing.Point(14, 76)
        Me.chkLPACIndependentStereoCoding.Name = "chkLPACIndependentStereoCoding"
        Me.chkLPACIndependentStereoCoding.Size = New System.Drawing.Size(271, 19)
        Me.chkLPACIndependentStereoCoding.TabIndex = 0
        Me.chkLPACIndependentStereoCoding.Text = "Independent Stereo Coding (switch off joint stereo)"
        Me.chkLPACIndependentStereoCoding.UseVisualStyleBackColor = True
        '
        'frameALS
        '
        Me.frameALS.Controls.Add(Me.sldrALS_PO)
        Me.frameALS.Controls.Add(Me.cmbALS_RLSMLS)
        Me.frameALS.Controls.Add(Me.Label33)
        Me.frameALS.Controls.Add(Me.lblALS_PO)
        Me.frameALS.Controls.Add(Me.Label32)
        Me.frameALS.Controls.Add(Me.chkALS_LTP)
        Me.frameALS.Controls.Add(Me.chkALS_ISC)
        Me.frameALS.Controls.Add(Me.chkALS_APO)
        Me.frameALS.Location = New System.Drawing.Point(4, 8)
        Me.frameALS.Name = "frameALS"
        Me.frameALS.Size = New System.Drawing.Size(505, 504)
        Me.frameALS.TabIndex = 22
        Me.frameALS.TabStop = False
        Me.frameALS.Text = "AAC Lossless Coding"
        Me.frameALS.Visible = False
        '
        'sldrALS_PO
        '
        Me.sldrALS_PO.LabelVisible = False
        Me.sldrALS_PO.Location = New System.Drawing.Point(235, 138)
        Me.sldrALS_PO.Maximum = 1023
        Me.sldrALS_PO.Name = "sldrALS_PO"
        Me.sldrALS_PO.Size = New System.Drawing.Size(212, 27)
        Me.sldrALS_PO.Step = 10
        Me.sldrALS_PO.TabIndex = 14
        Me.sldrALS_PO.Value = 10
        '
        'cmbALS_RLSMLS
        '
        Me.cmbALS_RLSMLS.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbALS_RLSMLS.FormattingEnabled = True
        Me.cmbALS_RLSMLS.Items.AddRange(New Object() {"No RLSMLS", "Quick", "Medium", "Best"})
        Me.cmbALS_RLSMLS.Location = New System.Drawing.Point(242, 193)
        Me.cmbALS_RLSMLS.Name = "cmbALS_RLSMLS"
        Me.cmbALS_RLSMLS.Size = New System.Drawing.Size(123, 22)
        Me.cmbALS_RLSMLS.TabIndex = 7
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(15, 198)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(83, 14)
        Me.Label33.TabIndex = 6
        Me.Label33.Text = "RLSMLS Mode"
        '
        'lblALS_PO
        '
        Me.lblALS_PO.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblALS_PO.Location = New System.Drawing.Point(450, 138)
        Me.lblALS_PO.Name = "lblALS_PO"
        Me.lblALS_PO.Size = New System.Drawing.Size(38, 18)
        Me.lblALS_PO.TabIndex = 5
        Me.lblALS_PO.Text = "10"
        Me.lblALS_PO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(15, 142)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(96, 14)
        Me.Label32.TabIndex = 3
        Me.Label32.Text = "Prediction Order"
        '
        'chkALS_LTP
        '
        Me.chkALS_LTP.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkALS_LTP.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkALS_LTP.Location = New System.Drawing.Point(15, 105)
        Me.chkALS_LTP.Name = "chkALS_LTP"
        Me.chkALS_LTP.Size = New System.Drawing.Size(241, 24)
        Me.chkALS_LTP.TabIndex = 2
        Me.chkALS_LTP.Text = "Long Term Prediction"
        Me.chkALS_LTP.UseVisualStyleBackColor = True
        '
        'chkALS_ISC
        '
        Me.chkALS_ISC.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkALS_ISC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkALS_ISC.Location = New System.Drawing.Point(15, 69)
        Me.chkALS_ISC.Name = "chkALS_ISC"
        Me.chkALS_ISC.Size = New System.Drawing.Size(241, 24)
        Me.chkALS_ISC.TabIndex = 1
        Me.chkALS_ISC.Text = "Independent Stereo Coding"
        Me.chkALS_ISC.UseVisualStyleBackColor = True
        '
        'chkALS_APO
        '
        Me.chkALS_APO.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkALS_APO.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkALS_APO.Location = New System.Drawing.Point(15, 35)
        Me.chkALS_APO.Name = "chkALS_APO"
        Me.chkALS_APO.Size = New System.Drawing.Size(241, 24)
        Me.chkALS_APO.TabIndex = 0
        Me.chkALS_APO.Text = "Adaptive Prediction Order"
        Me.chkALS_APO.UseVisualStyleBackColor = True
        '
        'frameAAC
        '
        Me.frameAAC.Controls.Add(Me.GroupBox12)
        Me.frameAAC.Controls.Add(Me.aacTab)
        Me.frameAAC.Location = New System.Drawing.Point(9, 8)
        Me.frameAAC.Name = "frameAAC"
        Me.frameAAC.Size = New System.Drawing.Size(474, 530)
        Me.frameAAC.TabIndex = 13
        Me.frameAAC.TabStop = False
        Me.frameAAC.Text = "AAC Encoder"
        Me.frameAAC.Visible = False
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.optWinAMPAAC)
        Me.GroupBox12.Controls.Add(Me.optNeroAAC)
        Me.GroupBox12.Controls.Add(Me.optNeroDigital)
        Me.GroupBox12.Controls.Add(Me.optFAAC)
        Me.GroupBox12.Location = New System.Drawing.Point(11, 363)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(459, 151)
        Me.GroupBox12.TabIndex = 6
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "AAC Encoder"
        '
        'optWinAMPAAC
        '
        Me.optWinAMPAAC.AutoSize = True
        Me.optWinAMPAAC.Location = New System.Drawing.Point(26, 119)
        Me.optWinAMPAAC.Name = "optWinAMPAAC"
        Me.optWinAMPAAC.Size = New System.Drawing.Size(141, 19)
        Me.optWinAMPAAC.TabIndex = 3
        Me.optWinAMPAAC.TabStop = True
        Me.optWinAMPAAC.Text = "WinAMP AAC+ Encoder"
        Me.optWinAMPAAC.UseVisualStyleBackColor = True
        '
        'optNeroAAC
        '
        Me.optNeroAAC.AutoSize = True
        Me.optNeroAAC.Location = New System.Drawing.Point(27, 90)
        Me.optNeroAAC.Name = "optNeroAAC"
        Me.optNeroAAC.Size = New System.Drawing.Size(226, 19)
        Me.optNeroAAC.TabIndex = 2
        Me.optNeroAAC.TabStop = True
        Me.optNeroAAC.Text = "Nero AAC Encoder (need nero 6.x install)"
        Me.optNeroAAC.UseVisualStyleBackColor = True
        '
        'optNeroDigital
        '
        Me.optNeroDigital.AutoSize = True
        Me.optNeroDigital.Location = New System.Drawing.Point(27, 58)
        Me.optNeroDigital.Name = "optNeroDigital"
        Me.optNeroDigital.Size = New System.Drawing.Size(355, 19)
        Me.optNeroDigital.TabIndex = 1
        Me.optNeroDigital.TabStop = True
        Me.optNeroDigital.Text = "Nero Digital AAC Encoder (need a installed nero aac digital encoder)"
        Me.optNeroDigital.UseVisualStyleBackColor = True
        '
        'optFAAC
        '
        Me.optFAAC.AutoSize = True
        Me.optFAAC.Location = New System.Drawing.Point(27, 28)
        Me.optFAAC.Name = "optFAAC"
        Me.optFAAC.Size = New System.Drawing.Size(310, 19)
        Me.optFAAC.TabIndex = 0
        Me.optFAAC.TabStop = True
        Me.optFAAC.Text = "FAAC Encoder (copy the faac.exe in the encoder subpath)"
        Me.optFAAC.UseVisualStyleBackColor = True
        '
        'aacTab
        '
        Me.aacTab.Controls.Add(Me.TabPage1)
        Me.aacTab.Controls.Add(Me.TabPage2)
        Me.aacTab.Controls.Add(Me.TabPage3)
        Me.aacTab.Controls.Add(Me.TabPage6)
        Me.aacTab.Location = New System.Drawing.Point(10, 20)
        Me.aacTab.Name = "aacTab"
        Me.aacTab.SelectedIndex = 0
        Me.aacTab.Size = New System.Drawing.Size(459, 338)
        Me.aacTab.TabIndex = 5
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.groupFAACBitrate)
        Me.TabPage1.Controls.Add(Me.groupFAACMpegVersion)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(451, 310)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "FAAC Encoder"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'groupFAACBitrate
        '
        Me.groupFAACBitrate.Controls.Add(Me.sldrAACBitrate)
        Me.groupFAACBitrate.Controls.Add(Me.lblAACBitrate)
        Me.groupFAACBitrate.Controls.Add(Me.optAACBitrate)
        Me.groupFAACBitrate.Controls.Add(Me.optAACQuality)
        Me.groupFAACBitrate.Location = New System.Drawing.Point(15, 17)
        Me.groupFAACBitrate.Name = "groupFAACBitrate"
        Me.groupFAACBitrate.Size = New System.Drawing.Size(422, 152)
        Me.groupFAACBitrate.TabIndex = 10
        Me.groupFAACBitrate.TabStop = False
        Me.groupFAACBitrate.Text = "FAAC Bitrate"
        '
        'sldrAACBitrate
        '
        Me.sldrAACBitrate.LabelVisible = False
        Me.sldrAACBitrate.Location = New System.Drawing.Point(16, 100)
        Me.sldrAACBitrate.Maximum = 256
        Me.sldrAACBitrate.Minimum = 16
        Me.sldrAACBitrate.Name = "sldrAACBitrate"
        Me.sldrAACBitrate.Size = New System.Drawing.Size(310, 27)
        Me.sldrAACBitrate.Step = 10
        Me.sldrAACBitrate.TabIndex = 13
        Me.sldrAACBitrate.Value = 16
        '
        'lblAACBitrate
        '
        Me.lblAACBitrate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAACBitrate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAACBitrate.Location = New System.Drawing.Point(339, 104)
        Me.lblAACBitrate.Name = "lblAACBitrate"
        Me.lblAACBitrate.Size = New System.Drawing.Size(42, 23)
        Me.lblAACBitrate.TabIndex = 12
        Me.lblAACBitrate.Text = "256"
        Me.lblAACBitrate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'optAACBitrate
        '
        Me.optAACBitrate.AutoSize = True
        Me.optAACBitrate.Location = New System.Drawing.Point(16, 57)
        Me.optAACBitrate.Name = "optAACBitrate"
        Me.optAACBitrate.Size = New System.Drawing.Size(56, 19)
        Me.optAACBitrate.TabIndex = 10
        Me.optAACBitrate.Text = "Bitrate"
        Me.optAACBitrate.UseVisualStyleBackColor = True
        '
        'optAACQuality
        '
        Me.optAACQuality.AutoSize = True
        Me.optAACQuality.Checked = True
        Me.optAACQuality.Location = New System.Drawing.Point(16, 21)
        Me.optAACQuality.Name = "optAACQuality"
        Me.optAACQuality.Size = New System.Drawing.Size(59, 19)
        Me.optAACQuality.TabIndex = 9
        Me.optAACQuality.TabStop = True
        Me.optAACQuality.Text = "Quality"
        Me.optAACQuality.UseVisualStyleBackColor = True
        '
        'groupFAACMpegVersion
        '
        Me.groupFAACMpegVersion.Controls.Add(Me.optAACMpeg4)
        Me.groupFAACMpegVersion.Controls.Add(Me.optAACMpeg2)
        Me.groupFAACMpegVersion.Location = New System.Drawing.Point(15, 177)
        Me.groupFAACMpegVersion.Name = "groupFAACMpegVersion"
        Me.groupFAACMpegVersion.Size = New System.Drawing.Size(423, 114)
        Me.groupFAACMpegVersion.TabIndex = 9
        Me.groupFAACMpegVersion.TabStop = False
        Me.groupFAACMpegVersion.Text = "MPEG Version"
        '
        'optAACMpeg4
        '
        Me.optAACMpeg4.AutoSize = True
        Me.optAACMpeg4.Location = New System.Drawing.Point(17, 66)
        Me.optAACMpeg4.Name = "optAACMpeg4"
        Me.optAACMpeg4.Size = New System.Drawing.Size(63, 19)
        Me.optAACMpeg4.TabIndex = 1
        Me.optAACMpeg4.TabStop = True
        Me.optAACMpeg4.Text = "MPEG4"
        Me.optAACMpeg4.UseVisualStyleBackColor = True
        '
        'optAACMpeg2
        '
        Me.optAACMpeg2.AutoSize = True
        Me.optAACMpeg2.Location = New System.Drawing.Point(17, 30)
        Me.optAACMpeg2.Name = "optAACMpeg2"
        Me.optAACMpeg2.Size = New System.Drawing.Size(63, 19)
        Me.optAACMpeg2.TabIndex = 0
        Me.optAACMpeg2.TabStop = True
        Me.optAACMpeg2.Text = "MPEG2"
        Me.optAACMpeg2.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.groupNeroDigitalOther)
        Me.TabPage2.Controls.Add(Me.groupNeroDigitalBitrate)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(451, 310)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Nero Digital Encoder"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'groupNeroDigitalOther
        '
        Me.groupNeroDigitalOther.Controls.Add(Me.chkNero_HintTrack)
        Me.groupNeroDigitalOther.Controls.Add(Me.chkNero_2Pass)
        Me.groupNeroDigitalOther.Location = New System.Drawing.Point(9, 172)
        Me.groupNeroDigitalOther.Name = "groupNeroDigitalOther"
        Me.groupNeroDigitalOther.Size = New System.Drawing.Size(432, 118)
        Me.groupNeroDigitalOther.TabIndex = 6
        Me.groupNeroDigitalOther.TabStop = False
        Me.groupNeroDigitalOther.Text = "Other Settings"
        '
        'chkNero_HintTrack
        '
        Me.chkNero_HintTrack.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkNero_HintTrack.Location = New System.Drawing.Point(14, 65)
        Me.chkNero_HintTrack.Name = "chkNero_HintTrack"
        Me.chkNero_HintTrack.Size = New System.Drawing.Size(122, 24)
        Me.chkNero_HintTrack.TabIndex = 7
        Me.chkNero_HintTrack.Text = "Hinttrack"
        Me.chkNero_HintTrack.UseVisualStyleBackColor = True
        '
        'chkNero_2Pass
        '
        Me.chkNero_2Pass.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkNero_2Pass.Location = New System.Drawing.Point(14, 28)
        Me.chkNero_2Pass.Name = "chkNero_2Pass"
        Me.chkNero_2Pass.Size = New System.Drawing.Size(122, 27)
        Me.chkNero_2Pass.TabIndex = 6
        Me.chkNero_2Pass.Text = "2 Pass"
        Me.chkNero_2Pass.UseVisualStyleBackColor = True
        '
        'groupNeroDigitalBitrate
        '
        Me.groupNeroDigitalBitrate.Controls.Add(Me.sldrNero)
        Me.groupNeroDigitalBitrate.Controls.Add(Me.lblNero_Value)
        Me.groupNeroDigitalBitrate.Controls.Add(Me.lblNero_Maximum)
        Me.groupNeroDigitalBitrate.Controls.Add(Me.lblNero_Minimum)
        Me.groupNeroDigitalBitrate.Controls.Add(Me.optNero_CBR)
        Me.groupNeroDigitalBitrate.Controls.Add(Me.optNero_BR)
        Me.groupNeroDigitalBitrate.Controls.Add(Me.optNero_Quality)
        Me.groupNeroDigitalBitrate.Location = New System.Drawing.Point(9, 14)
        Me.groupNeroDigitalBitrate.Name = "groupNeroDigitalBitrate"
        Me.groupNeroDigitalBitrate.Size = New System.Drawing.Size(432, 148)
        Me.groupNeroDigitalBitrate.TabIndex = 0
        Me.groupNeroDigitalBitrate.TabStop = False
        Me.groupNeroDigitalBitrate.Text = "Bitrate Options"
        '
        'sldrNero
        '
        Me.sldrNero.LabelVisible = False
        Me.sldrNero.Location = New System.Drawing.Point(14, 61)
        Me.sldrNero.Maximum = 256
        Me.sldrNero.Minimum = 16
        Me.sldrNero.Name = "sldrNero"
        Me.sldrNero.Size = New System.Drawing.Size(400, 27)
        Me.sldrNero.Step = 10
        Me.sldrNero.TabIndex = 14
        Me.sldrNero.Value = 16
        '
        'lblNero_Value
        '
        Me.lblNero_Value.AutoSize = True
        Me.lblNero_Value.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNero_Value.Location = New System.Drawing.Point(207, 113)
        Me.lblNero_Value.Name = "lblNero_Value"
        Me.lblNero_Value.Size = New System.Drawing.Size(16, 16)
        Me.lblNero_Value.TabIndex = 7
        Me.lblNero_Value.Text = "5"
        '
        'lblNero_Maximum
        '
        Me.lblNero_Maximum.AutoSize = True
        Me.lblNero_Maximum.Location = New System.Drawing.Point(395, 112)
        Me.lblNero_Maximum.Name = "lblNero_Maximum"
        Me.lblNero_Maximum.Size = New System.Drawing.Size(19, 15)
        Me.lblNero_Maximum.TabIndex = 6
        Me.lblNero_Maximum.Text = "10"
        '
        'lblNero_Minimum
        '
        Me.lblNero_Minimum.AutoSize = True
        Me.lblNero_Minimum.Location = New System.Drawing.Point(11, 108)
        Me.lblNero_Minimum.Name = "lblNero_Minimum"
        Me.lblNero_Minimum.Size = New System.Drawing.Size(19, 15)
        Me.lblNero_Minimum.TabIndex = 5
        Me.lblNero_Minimum.Text = "10"
        '
        'optNero_CBR
        '
        Me.optNero_CBR.AutoSize = True
        Me.optNero_CBR.Location = New System.Drawing.Point(265, 24)
        Me.optNero_CBR.Name = "optNero_CBR"
        Me.optNero_CBR.Size = New System.Drawing.Size(149, 19)
        Me.optNero_CBR.TabIndex = 4
        Me.optNero_CBR.TabStop = True
        Me.optNero_CBR.Text = "Streaming Bitrate Enabled"
        Me.optNero_CBR.UseVisualStyleBackColor = True
        '
        'optNero_BR
        '
        Me.optNero_BR.AutoSize = True
        Me.optNero_BR.Location = New System.Drawing.Point(144, 25)
        Me.optNero_BR.Name = "optNero_BR"
        Me.optNero_BR.Size = New System.Drawing.Size(98, 19)
        Me.optNero_BR.TabIndex = 2
        Me.optNero_BR.TabStop = True
        Me.optNero_BR.Text = "Bitrate Enabled"
        Me.optNero_BR.UseVisualStyleBackColor = True
        '
        'optNero_Quality
        '
        Me.optNero_Quality.AutoSize = True
        Me.optNero_Quality.Location = New System.Drawing.Point(14, 25)
        Me.optNero_Quality.Name = "optNero_Quality"
        Me.optNero_Quality.Size = New System.Drawing.Size(101, 19)
        Me.optNero_Quality.TabIndex = 0
        Me.optNero_Quality.TabStop = True
        Me.optNero_Quality.Text = "Quality Enabled"
        Me.optNero_Quality.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.groupNeroProfile)
        Me.TabPage3.Controls.Add(Me.groupNeroQuality)
        Me.TabPage3.Controls.Add(Me.tabNeroAAC)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(451, 310)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Nero AAC Encoder"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'groupNeroProfile
        '
        Me.groupNeroProfile.Controls.Add(Me.cmbNeroAAC_Profile)
        Me.groupNeroProfile.Location = New System.Drawing.Point(9, 207)
        Me.groupNeroProfile.Name = "groupNeroProfile"
        Me.groupNeroProfile.Size = New System.Drawing.Size(432, 61)
        Me.groupNeroProfile.TabIndex = 2
        Me.groupNeroProfile.TabStop = False
        Me.groupNeroProfile.Text = "AAC Profile"
        '
        'cmbNeroAAC_Profile
        '
        Me.cmbNeroAAC_Profile.FormattingEnabled = True
        Me.cmbNeroAAC_Profile.Items.AddRange(New Object() {"-lc (low complexity) default for CBR > 96 kbps", "-he (high efficiency) default for CBR <= 96 kbps"})
        Me.cmbNeroAAC_Profile.Location = New System.Drawing.Point(13, 23)
        Me.cmbNeroAAC_Profile.Name = "cmbNeroAAC_Profile"
        Me.cmbNeroAAC_Profile.Size = New System.Drawing.Size(404, 23)
        Me.cmbNeroAAC_Profile.TabIndex = 0
        Me.cmbNeroAAC_Profile.Text = "-he (high efficiency) default for CBR <= 96 kbps"
        '
        'groupNeroQuality
        '
        Me.groupNeroQuality.Controls.Add(Me.optNeroAAC_Fast)
        Me.groupNeroQuality.Controls.Add(Me.optNeroAAC_High)
        Me.groupNeroQuality.Location = New System.Drawing.Point(9, 136)
        Me.groupNeroQuality.Name = "groupNeroQuality"
        Me.groupNeroQuality.Size = New System.Drawing.Size(432, 62)
        Me.groupNeroQuality.TabIndex = 1
        Me.groupNeroQuality.TabStop = False
        Me.groupNeroQuality.Text = "Encoder Quality"
        '
        'optNeroAAC_Fast
        '
        Me.optNeroAAC_Fast.AutoSize = True
        Me.optNeroAAC_Fast.Location = New System.Drawing.Point(206, 27)
        Me.optNeroAAC_Fast.Name = "optNeroAAC_Fast"
        Me.optNeroAAC_Fast.Size = New System.Drawing.Size(47, 19)
        Me.optNeroAAC_Fast.TabIndex = 1
        Me.optNeroAAC_Fast.TabStop = True
        Me.optNeroAAC_Fast.Text = "Fast"
        Me.optNeroAAC_Fast.UseVisualStyleBackColor = True
        '
        'optNeroAAC_High
        '
        Me.optNeroAAC_High.AutoSize = True
        Me.optNeroAAC_High.Location = New System.Drawing.Point(24, 25)
        Me.optNeroAAC_High.Name = "optNeroAAC_High"
        Me.optNeroAAC_High.Size = New System.Drawing.Size(47, 19)
        Me.optNeroAAC_High.TabIndex = 0
        Me.optNeroAAC_High.TabStop = True
        Me.optNeroAAC_High.Text = "High"
        Me.optNeroAAC_High.UseVisualStyleBackColor = True
        '
        'tabNeroAAC
        '
        Me.tabNeroAAC.Controls.Add(Me.TabPage4)
        Me.tabNeroAAC.Controls.Add(Me.TabPage5)
        Me.tabNeroAAC.Location = New System.Drawing.Point(9, 10)
        Me.tabNeroAAC.Name = "tabNeroAAC"
        Me.tabNeroAAC.SelectedIndex = 0
        Me.tabNeroAAC.Size = New System.Drawing.Size(435, 119)
        Me.tabNeroAAC.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.chkNeroAAC_VBR)
        Me.TabPage4.Controls.Add(Me.cmbNeroAAC_VBR)
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(427, 91)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "VBR"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'chkNeroAAC_VBR
        '
        Me.chkNeroAAC_VBR.AutoSize = True
        Me.chkNeroAAC_VBR.Location = New System.Drawing.Point(10, 7)
        Me.chkNeroAAC_VBR.Name = "chkNeroAAC_VBR"
        Me.chkNeroAAC_VBR.Size = New System.Drawing.Size(136, 19)
        Me.chkNeroAAC_VBR.TabIndex = 1
        Me.chkNeroAAC_VBR.Text = "Enable Nero AAC VBR"
        Me.chkNeroAAC_VBR.UseVisualStyleBackColor = True
        '
        'cmbNeroAAC_VBR
        '
        Me.cmbNeroAAC_VBR.FormattingEnabled = True
        Me.cmbNeroAAC_VBR.Items.AddRange(New Object() {"tape", "radio", "internet", "streaming", "normal", "extreme", "audiophile", "transcode"})
        Me.cmbNeroAAC_VBR.Location = New System.Drawing.Point(10, 42)
        Me.cmbNeroAAC_VBR.Name = "cmbNeroAAC_VBR"
        Me.cmbNeroAAC_VBR.Size = New System.Drawing.Size(404, 23)
        Me.cmbNeroAAC_VBR.TabIndex = 0
        Me.cmbNeroAAC_VBR.Text = "normal"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.chkNeroAAC_CBR)
        Me.TabPage5.Controls.Add(Me.cmbNeroAAC_CBR)
        Me.TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(427, 91)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "CBR"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'chkNeroAAC_CBR
        '
        Me.chkNeroAAC_CBR.AutoSize = True
        Me.chkNeroAAC_CBR.Location = New System.Drawing.Point(9, 8)
        Me.chkNeroAAC_CBR.Name = "chkNeroAAC_CBR"
        Me.chkNeroAAC_CBR.Size = New System.Drawing.Size(137, 19)
        Me.chkNeroAAC_CBR.TabIndex = 3
        Me.chkNeroAAC_CBR.Text = "Enable Nero AAC CBR"
        Me.chkNeroAAC_CBR.UseVisualStyleBackColor = True
        '
        'cmbNeroAAC_CBR
        '
        Me.cmbNeroAAC_CBR.FormattingEnabled = True
        Me.cmbNeroAAC_CBR.Items.AddRange(New Object() {"16", "20", "24", "28", "32", "40", "48", "56", "64", "80", "96", "112", "128", "160", "192", "224", "256", "320", "388", "448", "", ""})
        Me.cmbNeroAAC_CBR.Location = New System.Drawing.Point(9, 43)
        Me.cmbNeroAAC_CBR.Name = "cmbNeroAAC_CBR"
        Me.cmbNeroAAC_CBR.Size = New System.Drawing.Size(404, 23)
        Me.cmbNeroAAC_CBR.TabIndex = 2
        Me.cmbNeroAAC_CBR.Text = "128"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.groupWinAMPOptions)
        Me.TabPage6.Controls.Add(Me.groupWinAMPChannel)
        Me.TabPage6.Controls.Add(Me.Label48)
        Me.TabPage6.Controls.Add(Me.cmbWinAMP_Bitrate)
        Me.TabPage6.Location = New System.Drawing.Point(4, 24)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(451, 310)
        Me.TabPage6.TabIndex = 3
        Me.TabPage6.Text = "WinAMP AAC+ Encoder"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'groupWinAMPOptions
        '
        Me.groupWinAMPOptions.Controls.Add(Me.chkWinAMPAAC_ProduceMPEG2)
        Me.groupWinAMPOptions.Controls.Add(Me.chkWinAMPAAC_WrapToMPEG4)
        Me.groupWinAMPOptions.Controls.Add(Me.optWinAMPAAC_UseAACPlus)
        Me.groupWinAMPOptions.Controls.Add(Me.optWinAMPAAC_UseLCAAC)
        Me.groupWinAMPOptions.Location = New System.Drawing.Point(17, 170)
        Me.groupWinAMPOptions.Name = "groupWinAMPOptions"
        Me.groupWinAMPOptions.Size = New System.Drawing.Size(422, 127)
        Me.groupWinAMPOptions.TabIndex = 7
        Me.groupWinAMPOptions.TabStop = False
        Me.groupWinAMPOptions.Text = "AAC Options"
        '
        'chkWinAMPAAC_ProduceMPEG2
        '
        Me.chkWinAMPAAC_ProduceMPEG2.AutoSize = True
        Me.chkWinAMPAAC_ProduceMPEG2.Location = New System.Drawing.Point(9, 74)
        Me.chkWinAMPAAC_ProduceMPEG2.Name = "chkWinAMPAAC_ProduceMPEG2"
        Me.chkWinAMPAAC_ProduceMPEG2.Size = New System.Drawing.Size(249, 19)
        Me.chkWinAMPAAC_ProduceMPEG2.TabIndex = 4
        Me.chkWinAMPAAC_ProduceMPEG2.Text = "Produce MPEG2 AAC isntead of MPEG4 AAC"
        Me.chkWinAMPAAC_ProduceMPEG2.UseVisualStyleBackColor = True
        '
        'chkWinAMPAAC_WrapToMPEG4
        '
        Me.chkWinAMPAAC_WrapToMPEG4.AutoSize = True
        Me.chkWinAMPAAC_WrapToMPEG4.Location = New System.Drawing.Point(9, 99)
        Me.chkWinAMPAAC_WrapToMPEG4.Name = "chkWinAMPAAC_WrapToMPEG4"
        Me.chkWinAMPAAC_WrapToMPEG4.Size = New System.Drawing.Size(191, 19)
        Me.chkWinAMPAAC_WrapToMPEG4.TabIndex = 3
        Me.chkWinAMPAAC_WrapToMPEG4.Text = "Wrap result into MPEG4 container"
        Me.chkWinAMPAAC_WrapToMPEG4.UseVisualStyleBackColor = True
        '
        'optWinAMPAAC_UseAACPlus
        '
        Me.optWinAMPAAC_UseAACPlus.AutoSize = True
        Me.optWinAMPAAC_UseAACPlus.Location = New System.Drawing.Point(9, 47)
        Me.optWinAMPAAC_UseAACPlus.Name = "optWinAMPAAC_UseAACPlus"
        Me.optWinAMPAAC_UseAACPlus.Size = New System.Drawing.Size(151, 19)
        Me.optWinAMPAAC_UseAACPlus.TabIndex = 2
        Me.optWinAMPAAC_UseAACPlus.TabStop = True
        Me.optWinAMPAAC_UseAACPlus.Text = "use aacPlusHigh Encoder"
        Me.optWinAMPAAC_UseAACPlus.UseVisualStyleBackColor = True
        '
        'optWinAMPAAC_UseLCAAC
        '
        Me.optWinAMPAAC_UseLCAAC.AutoSize = True
        Me.optWinAMPAAC_UseLCAAC.Location = New System.Drawing.Point(9, 22)
        Me.optWinAMPAAC_UseLCAAC.Name = "optWinAMPAAC_UseLCAAC"
        Me.optWinAMPAAC_UseLCAAC.Size = New System.Drawing.Size(193, 19)
        Me.optWinAMPAAC_UseLCAAC.TabIndex = 1
        Me.optWinAMPAAC_UseLCAAC.TabStop = True
        Me.optWinAMPAAC_UseLCAAC.Text = "Encode LC-AAC instead HE-AAC+"
        Me.optWinAMPAAC_UseLCAAC.UseVisualStyleBackColor = True
        '
        'groupWinAMPChannel
        '
        Me.groupWinAMPChannel.Controls.Add(Me.chkWinAMPAAC_DisableParametricStereo)
        Me.groupWinAMPChannel.Controls.Add(Me.optWinAMPAAC_PreferDualChannel)
        Me.groupWinAMPChannel.Controls.Add(Me.optWinAMPAAC_PreferIndependentStero)
        Me.groupWinAMPChannel.Location = New System.Drawing.Point(17, 44)
        Me.groupWinAMPChannel.Name = "groupWinAMPChannel"
        Me.groupWinAMPChannel.Size = New System.Drawing.Size(424, 112)
        Me.groupWinAMPChannel.TabIndex = 6
        Me.groupWinAMPChannel.TabStop = False
        Me.groupWinAMPChannel.Text = "Channel Mode"
        '
        'chkWinAMPAAC_DisableParametricStereo
        '
        Me.chkWinAMPAAC_DisableParametricStereo.AutoSize = True
        Me.chkWinAMPAAC_DisableParametricStereo.Location = New System.Drawing.Point(9, 75)
        Me.chkWinAMPAAC_DisableParametricStereo.Name = "chkWinAMPAAC_DisableParametricStereo"
        Me.chkWinAMPAAC_DisableParametricStereo.Size = New System.Drawing.Size(152, 19)
        Me.chkWinAMPAAC_DisableParametricStereo.TabIndex = 3
        Me.chkWinAMPAAC_DisableParametricStereo.Text = "Disable Parametric Stereo"
        Me.chkWinAMPAAC_DisableParametricStereo.UseVisualStyleBackColor = True
        '
        'optWinAMPAAC_PreferDualChannel
        '
        Me.optWinAMPAAC_PreferDualChannel.AutoSize = True
        Me.optWinAMPAAC_PreferDualChannel.Location = New System.Drawing.Point(9, 48)
        Me.optWinAMPAAC_PreferDualChannel.Name = "optWinAMPAAC_PreferDualChannel"
        Me.optWinAMPAAC_PreferDualChannel.Size = New System.Drawing.Size(129, 19)
        Me.optWinAMPAAC_PreferDualChannel.TabIndex = 2
        Me.optWinAMPAAC_PreferDualChannel.TabStop = True
        Me.optWinAMPAAC_PreferDualChannel.Text = "Prefer Dual Channels"
        Me.optWinAMPAAC_PreferDualChannel.UseVisualStyleBackColor = True
        '
        'optWinAMPAAC_PreferIndependentStero
        '
        Me.optWinAMPAAC_PreferIndependentStero.AutoSize = True
        Me.optWinAMPAAC_PreferIndependentStero.Location = New System.Drawing.Point(9, 23)
        Me.optWinAMPAAC_PreferIndependentStero.Name = "optWinAMPAAC_PreferIndependentStero"
        Me.optWinAMPAAC_PreferIndependentStero.Size = New System.Drawing.Size(150, 19)
        Me.optWinAMPAAC_PreferIndependentStero.TabIndex = 1
        Me.optWinAMPAAC_PreferIndependentStero.TabStop = True
        Me.optWinAMPAAC_PreferIndependentStero.Text = "Prefer Independed Stereo"
        Me.optWinAMPAAC_PreferIndependentStero.UseVisualStyleBackColor = True
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(14, 14)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(44, 15)
        Me.Label48.TabIndex = 5
        Me.Label48.Text = "Bitrate :"
        '
        'cmbWinAMP_Bitrate
        '
        Me.cmbWinAMP_Bitrate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbWinAMP_Bitrate.FormattingEnabled = True
        Me.cmbWinAMP_Bitrate.Items.AddRange(New Object() {"16000", "20000", "24000", "28000", "32000", "40000", "48000", "56000", "64000", "80000", "96000", "112000", "128000", "160000", "192000", "224000", "256000", "320000", ""})
        Me.cmbWinAMP_Bitrate.Location = New System.Drawing.Point(89, 10)
        Me.cmbWinAMP_Bitrate.Name = "cmbWinAMP_Bitrate"
        Me.cmbWinAMP_Bitrate.Size = New System.Drawing.Size(355, 23)
        Me.cmbWinAMP_Bitrate.TabIndex = 4
        '
        'frameLame
        '
        Me.frameLame.Controls.Add(Me.TabControl2)
        Me.frameLame.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameLame.Location = New System.Drawing.Point(19, 13)
        Me.frameLame.Name = "frameLame"
        Me.frameLame.Size = New System.Drawing.Size(461, 407)
        Me.frameLame.TabIndex = 1
        Me.frameLame.TabStop = False
        Me.frameLame.Text = "Lame MP3 Encoder"
        Me.frameLame.Visible = False
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.Basic)
        Me.TabControl2.Controls.Add(Me.VBR)
        Me.TabControl2.Controls.Add(Me.Presets)
        Me.TabControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl2.Location = New System.Drawing.Point(3, 18)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(455, 386)
        Me.TabControl2.TabIndex = 0
        '
        'Basic
        '
        Me.Basic.Controls.Add(Me.GroupBox5)
        Me.Basic.Controls.Add(Me.GroupBox2)
        Me.Basic.Controls.Add(Me.GroupBox4)
        Me.Basic.Controls.Add(Me.GroupBox1)
        Me.Basic.Location = New System.Drawing.Point(4, 23)
        Me.Basic.Name = "Basic"
        Me.Basic.Padding = New System.Windows.Forms.Padding(3)
        Me.Basic.Size = New System.Drawing.Size(447, 359)
        Me.Basic.TabIndex = 0
        Me.Basic.Text = "Basic"
        Me.Basic.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.chkCopyright)
        Me.GroupBox5.Controls.Add(Me.chkNOFilter)
        Me.GroupBox5.Controls.Add(Me.chkNonOriginal)
        Me.GroupBox5.Controls.Add(Me.chkShortBlocks)
        Me.GroupBox5.Controls.Add(Me.chkCRC)
        Me.GroupBox5.Controls.Add(Me.chkISO)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 135)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(436, 95)
        Me.GroupBox5.TabIndex = 5
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Other"
        '
        'chkCopyright
        '
        Me.chkCopyright.AutoSize = True
        Me.chkCopyright.Location = New System.Drawing.Point(152, 52)
        Me.chkCopyright.Name = "chkCopyright"
        Me.chkCopyright.Size = New System.Drawing.Size(122, 18)
        Me.chkCopyright.TabIndex = 5
        Me.chkCopyright.Text = "Mark as Copyright"
        Me.chkCopyright.UseVisualStyleBackColor = True
        '
        'chkNOFilter
        '
        Me.chkNOFilter.AutoSize = True
        Me.chkNOFilter.Location = New System.Drawing.Point(4, 52)
        Me.chkNOFilter.Name = "chkNOFilter"
        Me.chkNOFilter.Size = New System.Drawing.Size(137, 18)
        Me.chkNOFilter.TabIndex = 4
        Me.chkNOFilter.Text = "Keep all Frequencies"
        Me.chkNOFilter.UseVisualStyleBackColor = True
        '
        'chkNonOriginal
        '
        Me.chkNonOriginal.AutoSize = True
        Me.chkNonOriginal.Location = New System.Drawing.Point(288, 52)
        Me.chkNonOriginal.Name = "chkNonOriginal"
        Me.chkNonOriginal.Size = New System.Drawing.Size(91, 18)
        Me.chkNonOriginal.TabIndex = 3
        Me.chkNonOriginal.Text = "Non Original"
        Me.chkNonOriginal.UseVisualStyleBackColor = True
        '
        'chkShortBlocks
        '
        Me.chkShortBlocks.AutoSize = True
        Me.chkShortBlocks.Location = New System.Drawing.Point(152, 24)
        Me.chkShortBlocks.Name = "chkShortBlocks"
        Me.chkShortBlocks.Size = New System.Drawing.Size(134, 18)
        Me.chkShortBlocks.TabIndex = 2
        Me.chkShortBlocks.Text = "Disabel Short Blocks"
        Me.chkShortBlocks.UseVisualStyleBackColor = True
        '
        'chkCRC
        '
        Me.chkCRC.AutoSize = True
        Me.chkCRC.Location = New System.Drawing.Point(288, 24)
        Me.chkCRC.Name = "chkCRC"
        Me.chkCRC.Size = New System.Drawing.Size(138, 18)
        Me.chkCRC.TabIndex = 1
        Me.chkCRC.Text = "CRC Error Protection"
        Me.chkCRC.UseVisualStyleBackColor = True
        '
        'chkISO
        '
        Me.chkISO.AutoSize = True
        Me.chkISO.Location = New System.Drawing.Point(4, 24)
        Me.chkISO.Name = "chkISO"
        Me.chkISO.Size = New System.Drawing.Size(142, 18)
        Me.chkISO.TabIndex = 0
        Me.chkISO.Text = "strict ISO complience"
        Me.chkISO.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmbChannels)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(6, 68)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(436, 62)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Channels"
        '
        'cmbChannels
        '
        Me.cmbChannels.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbChannels.FormattingEnabled = True
        Me.cmbChannels.Items.AddRange(New Object() {"Mono", "Stereo", "Joint Stereo", "Force Mid/Side Stereo", "Auto"})
        Me.cmbChannels.Location = New System.Drawing.Point(80, 22)
        Me.cmbChannels.Name = "cmbChannels"
        Me.cmbChannels.Size = New System.Drawing.Size(334, 21)
        Me.cmbChannels.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(6, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Channesls:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.cmbCBR)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.chkCBR)
        Me.GroupBox4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(6, 237)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(436, 91)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "CBR"
        '
        'cmbCBR
        '
        Me.cmbCBR.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbCBR.FormattingEnabled = True
        Me.cmbCBR.Items.AddRange(New Object() {"32", "40", "48", "56", "64", "80", "96", "112", "128", "160", "192", "224", "256", "320"})
        Me.cmbCBR.Location = New System.Drawing.Point(80, 50)
        Me.cmbCBR.Name = "cmbCBR"
        Me.cmbCBR.Size = New System.Drawing.Size(334, 21)
        Me.cmbCBR.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 53)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Bitrate:"
        '
        'chkCBR
        '
        Me.chkCBR.AutoSize = True
        Me.chkCBR.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCBR.Location = New System.Drawing.Point(9, 24)
        Me.chkCBR.Name = "chkCBR"
        Me.chkCBR.Size = New System.Drawing.Size(127, 17)
        Me.chkCBR.TabIndex = 0
        Me.chkCBR.Text = "Use Constant-Bitrate"
        Me.chkCBR.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmbFrequency)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(6, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(436, 54)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Frequency"
        '
        'cmbFrequency
        '
        Me.cmbFrequency.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFrequency.FormattingEnabled = True
        Me.cmbFrequency.Items.AddRange(New Object() {"8", "11,025", "12", "16", "22,050", "24", "32", "44,1", "48"})
        Me.cmbFrequency.Location = New System.Drawing.Point(80, 22)
        Me.cmbFrequency.Name = "cmbFrequency"
        Me.cmbFrequency.Size = New System.Drawing.Size(334, 21)
        Me.cmbFrequency.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(6, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(62, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Frequency:"
        '
        'VBR
        '
        Me.VBR.Controls.Add(Me.GroupBox7)
        Me.VBR.Controls.Add(Me.GroupBox6)
        Me.VBR.Controls.Add(Me.GroupBox3)
        Me.VBR.Location = New System.Drawing.Point(4, 23)
        Me.VBR.Name = "VBR"
        Me.VBR.Padding = New System.Windows.Forms.Padding(3)
        Me.VBR.Size = New System.Drawing.Size(447, 359)
        Me.VBR.TabIndex = 1
        Me.VBR.Text = "VBR"
        Me.VBR.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.chkVBRTag)
        Me.GroupBox7.Controls.Add(Me.chkStrictlyMinBitrate)
        Me.GroupBox7.Controls.Add(Me.chkWriteVBRHeader)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 240)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(425, 75)
        Me.GroupBox7.TabIndex = 5
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Other VBR Settings"
        '
        'chkVBRTag
        '
        Me.chkVBRTag.AutoSize = True
        Me.chkVBRTag.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVBRTag.Location = New System.Drawing.Point(301, 38)
        Me.chkVBRTag.Name = "chkVBRTag"
        Me.chkVBRTag.Size = New System.Drawing.Size(103, 17)
        Me.chkVBRTag.TabIndex = 12
        Me.chkVBRTag.Text = "Disable VBR Tag"
        Me.chkVBRTag.UseVisualStyleBackColor = True
        '
        'chkStrictlyMinBitrate
        '
        Me.chkStrictlyMinBitrate.AutoSize = True
        Me.chkStrictlyMinBitrate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStrictlyMinBitrate.Location = New System.Drawing.Point(156, 38)
        Me.chkStrictlyMinBitrate.Name = "chkStrictlyMinBitrate"
        Me.chkStrictlyMinBitrate.Size = New System.Drawing.Size(117, 17)
        Me.chkStrictlyMinBitrate.TabIndex = 11
        Me.chkStrictlyMinBitrate.Text = "Strictly Min. Bitrate"
        Me.chkStrictlyMinBitrate.UseVisualStyleBackColor = True
        '
        'chkWriteVBRHeader
        '
        Me.chkWriteVBRHeader.AutoSize = True
        Me.chkWriteVBRHeader.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWriteVBRHeader.Location = New System.Drawing.Point(9, 38)
        Me.chkWriteVBRHeader.Name = "chkWriteVBRHeader"
        Me.chkWriteVBRHeader.Size = New System.Drawing.Size(112, 17)
        Me.chkWriteVBRHeader.TabIndex = 10
        Me.chkWriteVBRHeader.Text = "Write VBR Header"
        Me.chkWriteVBRHeader.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.sldrQuality)
        Me.GroupBox6.Controls.Add(Me.chkVBRQuality)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 134)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(425, 99)
        Me.GroupBox6.TabIndex = 4
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Quality"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(352, 76)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 14)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "High/Slow"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 76)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 14)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Low/Fast"
        '
        'sldrQuality
        '
        Me.sldrQuality.Location = New System.Drawing.Point(9, 44)
        Me.sldrQuality.Maximum = 9
        Me.sldrQuality.Name = "sldrQuality"
        Me.sldrQuality.Size = New System.Drawing.Size(405, 45)
        Me.sldrQuality.TabIndex = 3
        Me.sldrQuality.TickStyle = System.Windows.Forms.TickStyle.None
        '
        'chkVBRQuality
        '
        Me.chkVBRQuality.AutoSize = True
        Me.chkVBRQuality.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVBRQuality.Location = New System.Drawing.Point(9, 24)
        Me.chkVBRQuality.Name = "chkVBRQuality"
        Me.chkVBRQuality.Size = New System.Drawing.Size(158, 17)
        Me.chkVBRQuality.TabIndex = 2
        Me.chkVBRQuality.Text = "Use Variable-Bitrate Quality"
        Me.chkVBRQuality.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmbMaxBitrate)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.cmbMinBitrate)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.chkVBR)
        Me.GroupBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(6, 7)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(425, 120)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "VBR"
        '
        'cmbMaxBitrate
        '
        Me.cmbMaxBitrate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMaxBitrate.FormattingEnabled = True
        Me.cmbMaxBitrate.Items.AddRange(New Object() {"32", "40", "48", "56", "64", "80", "96", "112", "128", "160", "192", "224", "256", "320"})
        Me.cmbMaxBitrate.Location = New System.Drawing.Point(80, 84)
        Me.cmbMaxBitrate.Name = "cmbMaxBitrate"
        Me.cmbMaxBitrate.Size = New System.Drawing.Size(334, 21)
        Me.cmbMaxBitrate.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(6, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Max. Bitrate:"
        '
        'cmbMinBitrate
        '
        Me.cmbMinBitrate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbMinBitrate.FormattingEnabled = True
        Me.cmbMinBitrate.Items.AddRange(New Object() {"32", "40", "48", "56", "64", "80", "96", "112", "128", "160", "192", "224", "256", "320"})
        Me.cmbMinBitrate.Location = New System.Drawing.Point(80, 52)
        Me.cmbMinBitrate.Name = "cmbMinBitrate"
        Me.cmbMinBitrate.Size = New System.Drawing.Size(334, 21)
        Me.cmbMinBitrate.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Min. Bitrate:"
        '
        'chkVBR
        '
        Me.chkVBR.AutoSize = True
        Me.chkVBR.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVBR.Location = New System.Drawing.Point(9, 24)
        Me.chkVBR.Name = "chkVBR"
        Me.chkVBR.Size = New System.Drawing.Size(121, 17)
        Me.chkVBR.TabIndex = 1
        Me.chkVBR.Text = "Use Variable-Bitrate"
        Me.chkVBR.UseVisualStyleBackColor = True
        '
        'Presets
        '
        Me.Presets.Controls.Add(Me.GroupBox8)
        Me.Presets.Location = New System.Drawing.Point(4, 23)
        Me.Presets.Name = "Presets"
        Me.Presets.Size = New System.Drawing.Size(447, 359)
        Me.Presets.TabIndex = 2
        Me.Presets.Text = "Preset"
        Me.Presets.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.optInsane)
        Me.GroupBox8.Controls.Add(Me.optExtreme)
        Me.GroupBox8.Controls.Add(Me.optFastExtreme)
        Me.GroupBox8.Controls.Add(Me.optStandard)
        Me.GroupBox8.Controls.Add(Me.optFastStandard)
        Me.GroupBox8.Controls.Add(Me.optMedium)
        Me.GroupBox8.Controls.Add(Me.chkPreset)
        Me.GroupBox8.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(439, 308)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Preset"
        '
        'optInsane
        '
        Me.optInsane.AutoSize = True
        Me.optInsane.Location = New System.Drawing.Point(72, 218)
        Me.optInsane.Name = "optInsane"
        Me.optInsane.Size = New System.Drawing.Size(61, 18)
        Me.optInsane.TabIndex = 6
        Me.optInsane.TabStop = True
        Me.optInsane.Text = "Insane"
        Me.optInsane.UseVisualStyleBackColor = True
        '
        'optExtreme
        '
        Me.optExtreme.AutoSize = True
        Me.optExtreme.Location = New System.Drawing.Point(72, 190)
        Me.optExtreme.Name = "optExtreme"
        Me.optExtreme.Size = New System.Drawing.Size(71, 18)
        Me.optExtreme.TabIndex = 5
        Me.optExtreme.TabStop = True
        Me.optExtreme.Text = "Extreme"
        Me.optExtreme.UseVisualStyleBackColor = True
        '
        'optFastExtreme
        '
        Me.optFastExtreme.AutoSize = True
        Me.optFastExtreme.Location = New System.Drawing.Point(72, 163)
        Me.optFastExtreme.Name = "optFastExtreme"
        Me.optFastExtreme.Size = New System.Drawing.Size(97, 18)
        Me.optFastExtreme.TabIndex = 4
        Me.optFastExtreme.TabStop = True
        Me.optFastExtreme.Text = "Fast Extreme"
        Me.optFastExtreme.UseVisualStyleBackColor = True
        '
        'optStandard
        '
        Me.optStandard.AutoSize = True
        Me.optStandard.Location = New System.Drawing.Point(72, 135)
        Me.optStandard.Name = "optStandard"
        Me.optStandard.Size = New System.Drawing.Size(74, 18)
        Me.optStandard.TabIndex = 3
        Me.optStandard.TabStop = True
        Me.optStandard.Text = "Standard"
        Me.optStandard.UseVisualStyleBackColor = True
        '
        'optFastStandard
        '
        Me.optFastStandard.AutoSize = True
        Me.optFastStandard.Location = New System.Drawing.Point(72, 107)
        Me.optFastStandard.Name = "optFastStandard"
        Me.optFastStandard.Size = New System.Drawing.Size(100, 18)
        Me.optFastStandard.TabIndex = 2
        Me.optFastStandard.TabStop = True
        Me.optFastStandard.Text = "Fast Standard"
        Me.optFastStandard.UseVisualStyleBackColor = True
        '
        'optMedium
        '
        Me.optMedium.AutoSize = True
        Me.optMedium.Location = New System.Drawing.Point(72, 80)
        Me.optMedium.Name = "optMedium"
        Me.optMedium.Size = New System.Drawing.Size(67, 18)
        Me.optMedium.TabIndex = 1
        Me.optMedium.TabStop = True
        Me.optMedium.Text = "Medium"
        Me.optMedium.UseVisualStyleBackColor = True
        '
        'chkPreset
        '
        Me.chkPreset.AutoSize = True
        Me.chkPreset.Location = New System.Drawing.Point(6, 24)
        Me.chkPreset.Name = "chkPreset"
        Me.chkPreset.Size = New System.Drawing.Size(85, 18)
        Me.chkPreset.TabIndex = 0
        Me.chkPreset.Text = "Use Preset"
        Me.chkPreset.UseVisualStyleBackColor = True
        '
        'frameFLAC
        '
        Me.frameFLAC.Controls.Add(Me.chkFLAC_Verify)
        Me.frameFLAC.Controls.Add(Me.chkFLAC_Exhaustive)
        Me.frameFLAC.Controls.Add(Me.chkFLAC_Adaptiv)
        Me.frameFLAC.Controls.Add(Me.chkFLAC_TryModSide)
        Me.frameFLAC.Controls.Add(Me.chkFLAC_ReplayGain)
        Me.frameFLAC.Controls.Add(Me.chkFLAC_NonSubsetFiles)
        Me.frameFLAC.Controls.Add(Me.cmbFlacCompression)
        Me.frameFLAC.Controls.Add(Me.Label9)
        Me.frameFLAC.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameFLAC.Location = New System.Drawing.Point(13, 204)
        Me.frameFLAC.Name = "frameFLAC"
        Me.frameFLAC.Size = New System.Drawing.Size(457, 284)
        Me.frameFLAC.TabIndex = 3
        Me.frameFLAC.TabStop = False
        Me.frameFLAC.Text = "FLAC"
        Me.frameFLAC.Visible = False
        '
        'chkFLAC_Verify
        '
        Me.chkFLAC_Verify.AutoSize = True
        Me.chkFLAC_Verify.Location = New System.Drawing.Point(136, 210)
        Me.chkFLAC_Verify.Name = "chkFLAC_Verify"
        Me.chkFLAC_Verify.Size = New System.Drawing.Size(146, 17)
        Me.chkFLAC_Verify.TabIndex = 7
        Me.chkFLAC_Verify.Text = "Verify a correct encoding"
        Me.chkFLAC_Verify.UseVisualStyleBackColor = True
        '
        'chkFLAC_Exhaustive
        '
        Me.chkFLAC_Exhaustive.AutoSize = True
        Me.chkFLAC_Exhaustive.Location = New System.Drawing.Point(136, 183)
        Me.chkFLAC_Exhaustive.Name = "chkFLAC_Exhaustive"
        Me.chkFLAC_Exhaustive.Size = New System.Drawing.Size(225, 17)
        Me.chkFLAC_Exhaustive.TabIndex = 6
        Me.chkFLAC_Exhaustive.Text = "Do exhaustive model search (expensive!)"
        Me.chkFLAC_Exhaustive.UseVisualStyleBackColor = True
        '
        'chkFLAC_Adaptiv
        '
        Me.chkFLAC_Adaptiv.AutoSize = True
        Me.chkFLAC_Adaptiv.Location = New System.Drawing.Point(136, 158)
        Me.chkFLAC_Adaptiv.Name = "chkFLAC_Adaptiv"
        Me.chkFLAC_Adaptiv.Size = New System.Drawing.Size(215, 17)
        Me.chkFLAC_Adaptiv.TabIndex = 5
        Me.chkFLAC_Adaptiv.Text = "Adaptive mod-side coding for all frames"
        Me.chkFLAC_Adaptiv.UseVisualStyleBackColor = True
        '
        'chkFLAC_TryModSide
        '
        Me.chkFLAC_TryModSide.AutoSize = True
        Me.chkFLAC_TryModSide.Location = New System.Drawing.Point(136, 132)
        Me.chkFLAC_TryModSide.Name = "chkFLAC_TryModSide"
        Me.chkFLAC_TryModSide.Size = New System.Drawing.Size(196, 17)
        Me.chkFLAC_TryModSide.TabIndex = 4
        Me.chkFLAC_TryModSide.Text = "Try mod-side coding for each frame"
        Me.chkFLAC_TryModSide.UseVisualStyleBackColor = True
        '
        'chkFLAC_ReplayGain
        '
        Me.chkFLAC_ReplayGain.AutoSize = True
        Me.chkFLAC_ReplayGain.Location = New System.Drawing.Point(136, 105)
        Me.chkFLAC_ReplayGain.Name = "chkFLAC_ReplayGain"
        Me.chkFLAC_ReplayGain.Size = New System.Drawing.Size(265, 17)
        Me.chkFLAC_ReplayGain.TabIndex = 3
        Me.chkFLAC_ReplayGain.Text = "Calculate ReplayGain and store in vorbis comment"
        Me.chkFLAC_ReplayGain.UseVisualStyleBackColor = True
        '
        'chkFLAC_NonSubsetFiles
        '
        Me.chkFLAC_NonSubsetFiles.AutoSize = True
        Me.chkFLAC_NonSubsetFiles.Location = New System.Drawing.Point(136, 77)
        Me.chkFLAC_NonSubsetFiles.Name = "chkFLAC_NonSubsetFiles"
        Me.chkFLAC_NonSubsetFiles.Size = New System.Drawing.Size(251, 17)
        Me.chkFLAC_NonSubsetFiles.TabIndex = 2
        Me.chkFLAC_NonSubsetFiles.Text = "Allow the encoder to generate non Subset files"
        Me.chkFLAC_NonSubsetFiles.UseVisualStyleBackColor = True
        '
        'cmbFlacCompression
        '
        Me.cmbFlacCompression.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbFlacCompression.FormattingEnabled = True
        Me.cmbFlacCompression.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8"})
        Me.cmbFlacCompression.Location = New System.Drawing.Point(136, 32)
        Me.cmbFlacCompression.Name = "cmbFlacCompression"
        Me.cmbFlacCompression.Size = New System.Drawing.Size(288, 21)
        Me.cmbFlacCompression.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(16, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Compression Level:"
        '
        'frameSpeex
        '
        Me.frameSpeex.Controls.Add(Me.txtSPX_ABRBitrate)
        Me.frameSpeex.Controls.Add(Me.Label47)
        Me.frameSpeex.Controls.Add(Me.cmbSPX_Complexity)
        Me.frameSpeex.Controls.Add(Me.Label46)
        Me.frameSpeex.Controls.Add(Me.chkSPX_ABR)
        Me.frameSpeex.Controls.Add(Me.chkSPX_VBR)
        Me.frameSpeex.Controls.Add(Me.cmbSPX_Quality)
        Me.frameSpeex.Controls.Add(Me.Label45)
        Me.frameSpeex.Controls.Add(Me.cmbSPX_Band)
        Me.frameSpeex.Controls.Add(Me.Label44)
        Me.frameSpeex.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameSpeex.Location = New System.Drawing.Point(99, 51)
        Me.frameSpeex.Name = "frameSpeex"
        Me.frameSpeex.Size = New System.Drawing.Size(445, 539)
        Me.frameSpeex.TabIndex = 28
        Me.frameSpeex.TabStop = False
        Me.frameSpeex.Text = "Speex"
        Me.frameSpeex.Visible = False
        '
        'txtSPX_ABRBitrate
        '
        Me.txtSPX_ABRBitrate.Location = New System.Drawing.Point(203, 194)
        Me.txtSPX_ABRBitrate.Name = "txtSPX_ABRBitrate"
        Me.txtSPX_ABRBitrate.Size = New System.Drawing.Size(223, 22)
        Me.txtSPX_ABRBitrate.TabIndex = 9
        Me.txtSPX_ABRBitrate.Text = "32"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(27, 198)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(99, 14)
        Me.Label47.TabIndex = 8
        Me.Label47.Text = "Average Bit-Rate"
        '
        'cmbSPX_Complexity
        '
        Me.cmbSPX_Complexity.FormattingEnabled = True
        Me.cmbSPX_Complexity.Items.AddRange(New Object() {"0 - Lowest", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10 - Highest"})
        Me.cmbSPX_Complexity.Location = New System.Drawing.Point(204, 233)
        Me.cmbSPX_Complexity.Name = "cmbSPX_Complexity"
        Me.cmbSPX_Complexity.Size = New System.Drawing.Size(222, 22)
        Me.cmbSPX_Complexity.TabIndex = 7
        Me.cmbSPX_Complexity.Text = "3"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(27, 240)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(118, 14)
        Me.Label46.TabIndex = 6
        Me.Label46.Text = "Encoding Compexity"
        '
        'chkSPX_ABR
        '
        Me.chkSPX_ABR.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSPX_ABR.Location = New System.Drawing.Point(28, 158)
        Me.chkSPX_ABR.Name = "chkSPX_ABR"
        Me.chkSPX_ABR.Size = New System.Drawing.Size(192, 21)
        Me.chkSPX_ABR.TabIndex = 5
        Me.chkSPX_ABR.Text = "Enable Average Bit-Rate"
        Me.chkSPX_ABR.UseVisualStyleBackColor = True
        '
        'chkSPX_VBR
        '
        Me.chkSPX_VBR.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSPX_VBR.Location = New System.Drawing.Point(27, 118)
        Me.chkSPX_VBR.Name = "chkSPX_VBR"
        Me.chkSPX_VBR.Size = New System.Drawing.Size(192, 21)
        Me.chkSPX_VBR.TabIndex = 4
        Me.chkSPX_VBR.Text = "Enable Variable Bit-Rate"
        Me.chkSPX_VBR.UseVisualStyleBackColor = True
        '
        'cmbSPX_Quality
        '
        Me.cmbSPX_Quality.FormattingEnabled = True
        Me.cmbSPX_Quality.Items.AddRange(New Object() {"0 - Lowest", "1", "2", "3", "4", "5", "6", "7", "8", "9", "10 - Highest"})
        Me.cmbSPX_Quality.Location = New System.Drawing.Point(204, 76)
        Me.cmbSPX_Quality.Name = "cmbSPX_Quality"
        Me.cmbSPX_Quality.Size = New System.Drawing.Size(222, 22)
        Me.cmbSPX_Quality.TabIndex = 3
        Me.cmbSPX_Quality.Text = "8"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(27, 80)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(44, 14)
        Me.Label45.TabIndex = 2
        Me.Label45.Text = "Quality"
        '
        'cmbSPX_Band
        '
        Me.cmbSPX_Band.FormattingEnabled = True
        Me.cmbSPX_Band.Items.AddRange(New Object() {"Narrowband", "Wideband", "Ultra-Wideband"})
        Me.cmbSPX_Band.Location = New System.Drawing.Point(204, 30)
        Me.cmbSPX_Band.Name = "cmbSPX_Band"
        Me.cmbSPX_Band.Size = New System.Drawing.Size(222, 22)
        Me.cmbSPX_Band.TabIndex = 1
        Me.cmbSPX_Band.Text = "Wideband"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(27, 40)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(38, 14)
        Me.Label44.TabIndex = 0
        Me.Label44.Text = "Band:"
        '
        'frameRKA
        '
        Me.frameRKA.Controls.Add(Me.GroupBox20)
        Me.frameRKA.Controls.Add(Me.chkRKA_SeparateStereoChannels)
        Me.frameRKA.Controls.Add(Me.chkRKA_StreamingFormat)
        Me.frameRKA.Controls.Add(Me.GroupBox19)
        Me.frameRKA.Controls.Add(Me.GroupBox18)
        Me.frameRKA.Controls.Add(Me.Label23)
        Me.frameRKA.Location = New System.Drawing.Point(59, 87)
        Me.frameRKA.Name = "frameRKA"
        Me.frameRKA.Size = New System.Drawing.Size(475, 474)
        Me.frameRKA.TabIndex = 24
        Me.frameRKA.TabStop = False
        Me.frameRKA.Text = "rkAudio Encoder"
        Me.frameRKA.Visible = False
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.optRKA_VRQMode)
        Me.GroupBox20.Controls.Add(Me.optRKA_SimpleMode)
        Me.GroupBox20.Location = New System.Drawing.Point(10, 103)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(450, 66)
        Me.GroupBox20.TabIndex = 6
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Lossy Mode Selection"
        '
        'optRKA_VRQMode
        '
        Me.optRKA_VRQMode.AutoSize = True
        Me.optRKA_VRQMode.Location = New System.Drawing.Point(191, 27)
        Me.optRKA_VRQMode.Name = "optRKA_VRQMode"
        Me.optRKA_VRQMode.Size = New System.Drawing.Size(79, 19)
        Me.optRKA_VRQMode.TabIndex = 1
        Me.optRKA_VRQMode.TabStop = True
        Me.optRKA_VRQMode.Text = "VRQ Mode"
        Me.optRKA_VRQMode.UseVisualStyleBackColor = True
        '
        'optRKA_SimpleMode
        '
        Me.optRKA_SimpleMode.AutoSize = True
        Me.optRKA_SimpleMode.Location = New System.Drawing.Point(24, 27)
        Me.optRKA_SimpleMode.Name = "optRKA_SimpleMode"
        Me.optRKA_SimpleMode.Size = New System.Drawing.Size(86, 19)
        Me.optRKA_SimpleMode.TabIndex = 0
        Me.optRKA_SimpleMode.TabStop = True
        Me.optRKA_SimpleMode.Text = "Simple Mode"
        Me.optRKA_SimpleMode.UseVisualStyleBackColor = True
        '
        'chkRKA_SeparateStereoChannels
        '
        Me.chkRKA_SeparateStereoChannels.AutoSize = True
        Me.chkRKA_SeparateStereoChannels.Location = New System.Drawing.Point(140, 384)
        Me.chkRKA_SeparateStereoChannels.Name = "chkRKA_SeparateStereoChannels"
        Me.chkRKA_SeparateStereoChannels.Size = New System.Drawing.Size(154, 19)
        Me.chkRKA_SeparateStereoChannels.TabIndex = 5
        Me.chkRKA_SeparateStereoChannels.Text = "Separate Stereo Channels"
        Me.chkRKA_SeparateStereoChannels.UseVisualStyleBackColor = True
        '
        'chkRKA_StreamingFormat
        '
        Me.chkRKA_StreamingFormat.AutoSize = True
        Me.chkRKA_StreamingFormat.Checked = True
        Me.chkRKA_StreamingFormat.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRKA_StreamingFormat.Location = New System.Drawing.Point(26, 383)
        Me.chkRKA_StreamingFormat.Name = "chkRKA_StreamingFormat"
        Me.chkRKA_StreamingFormat.Size = New System.Drawing.Size(111, 19)
        Me.chkRKA_StreamingFormat.TabIndex = 4
        Me.chkRKA_StreamingFormat.Text = "Streaming Format"
        Me.chkRKA_StreamingFormat.UseVisualStyleBackColor = True
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.Label43)
        Me.GroupBox19.Controls.Add(Me.Label42)
        Me.GroupBox19.Controls.Add(Me.Label41)
        Me.GroupBox19.Controls.Add(Me.Label40)
        Me.GroupBox19.Controls.Add(Me.Label39)
        Me.GroupBox19.Controls.Add(Me.Label38)
        Me.GroupBox19.Controls.Add(Me.sldrRKA_VRQMode)
        Me.GroupBox19.Controls.Add(Me.sldrRKA_SimpleMode)
        Me.GroupBox19.Location = New System.Drawing.Point(10, 175)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(450, 194)
        Me.GroupBox19.TabIndex = 2
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Lossy Mode Settings"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(14, 127)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(64, 15)
        Me.Label43.TabIndex = 7
        Me.Label43.Text = "VRQ Mode:"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(15, 36)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(71, 15)
        Me.Label42.TabIndex = 6
        Me.Label42.Text = "Simple Mode:"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(353, 162)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(66, 15)
        Me.Label41.TabIndex = 5
        Me.Label41.Text = "High Quality"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(91, 162)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(64, 15)
        Me.Label40.TabIndex = 4
        Me.Label40.Text = "Low Quality"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(356, 70)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(64, 15)
        Me.Label39.TabIndex = 3
        Me.Label39.Text = "Low Quality"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(91, 70)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(66, 15)
        Me.Label38.TabIndex = 2
        Me.Label38.Text = "High Quality"
        '
        'sldrRKA_VRQMode
        '
        Me.sldrRKA_VRQMode.Location = New System.Drawing.Point(87, 117)
        Me.sldrRKA_VRQMode.Maximum = 8
        Me.sldrRKA_VRQMode.Minimum = 1
        Me.sldrRKA_VRQMode.Name = "sldrRKA_VRQMode"
        Me.sldrRKA_VRQMode.Size = New System.Drawing.Size(346, 45)
        Me.sldrRKA_VRQMode.TabIndex = 1
        Me.sldrRKA_VRQMode.Value = 1
        '
        'sldrRKA_SimpleMode
        '
        Me.sldrRKA_SimpleMode.Location = New System.Drawing.Point(84, 25)
        Me.sldrRKA_SimpleMode.Maximum = 15
        Me.sldrRKA_SimpleMode.Minimum = 1
        Me.sldrRKA_SimpleMode.Name = "sldrRKA_SimpleMode"
        Me.sldrRKA_SimpleMode.Size = New System.Drawing.Size(346, 45)
        Me.sldrRKA_SimpleMode.TabIndex = 0
        Me.sldrRKA_SimpleMode.Value = 1
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.optRKAMax)
        Me.GroupBox18.Controls.Add(Me.optRKADefault)
        Me.GroupBox18.Controls.Add(Me.optRKAFast)
        Me.GroupBox18.Location = New System.Drawing.Point(10, 25)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(450, 66)
        Me.GroupBox18.TabIndex = 1
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Compression Level"
        '
        'optRKAMax
        '
        Me.optRKAMax.AutoSize = True
        Me.optRKAMax.Location = New System.Drawing.Point(379, 27)
        Me.optRKAMax.Name = "optRKAMax"
        Me.optRKAMax.Size = New System.Drawing.Size(46, 19)
        Me.optRKAMax.TabIndex = 2
        Me.optRKAMax.TabStop = True
        Me.optRKAMax.Text = "Max"
        Me.optRKAMax.UseVisualStyleBackColor = True
        '
        'optRKADefault
        '
        Me.optRKADefault.AutoSize = True
        Me.optRKADefault.Location = New System.Drawing.Point(191, 27)
        Me.optRKADefault.Name = "optRKADefault"
        Me.optRKADefault.Size = New System.Drawing.Size(59, 19)
        Me.optRKADefault.TabIndex = 1
        Me.optRKADefault.TabStop = True
        Me.optRKADefault.Text = "Default"
        Me.optRKADefault.UseVisualStyleBackColor = True
        '
        'optRKAFast
        '
        Me.optRKAFast.AutoSize = True
        Me.optRKAFast.Location = New System.Drawing.Point(24, 27)
        Me.optRKAFast.Name = "optRKAFast"
        Me.optRKAFast.Size = New System.Drawing.Size(47, 19)
        Me.optRKAFast.TabIndex = 0
        Me.optRKAFast.TabStop = True
        Me.optRKAFast.Text = "Fast"
        Me.optRKAFast.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label23.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(3, 18)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(469, 453)
        Me.Label23.TabIndex = 0
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frameWMA
        '
        Me.frameWMA.Controls.Add(Me.Label37)
        Me.frameWMA.Controls.Add(Me.cmbWMAFrequency)
        Me.frameWMA.Controls.Add(Me.Label34)
        Me.frameWMA.Controls.Add(Me.GroupBox17)
        Me.frameWMA.Controls.Add(Me.GroupBox16)
        Me.frameWMA.Controls.Add(Me.GroupBox15)
        Me.frameWMA.Controls.Add(Me.GroupBox14)
        Me.frameWMA.Controls.Add(Me.Label22)
        Me.frameWMA.Location = New System.Drawing.Point(77, 59)
        Me.frameWMA.Name = "frameWMA"
        Me.frameWMA.Size = New System.Drawing.Size(448, 467)
        Me.frameWMA.TabIndex = 23
        Me.frameWMA.TabStop = False
        Me.frameWMA.Text = "WMA Encoder"
        Me.frameWMA.Visible = False
        '
        'Label37
        '
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(7, 389)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(435, 46)
        Me.Label37.TabIndex = 7
        Me.Label37.Text = "For VBR and Lossless encoding you need a installed WMA Codec 9  - otherwise a cod" & _
            "ec 5+."
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmbWMAFrequency
        '
        Me.cmbWMAFrequency.FormattingEnabled = True
        Me.cmbWMAFrequency.Items.AddRange(New Object() {"8000", "12000", "16000", "22050", "32000", "44100", "48000"})
        Me.cmbWMAFrequency.Location = New System.Drawing.Point(161, 24)
        Me.cmbWMAFrequency.Name = "cmbWMAFrequency"
        Me.cmbWMAFrequency.Size = New System.Drawing.Size(264, 23)
        Me.cmbWMAFrequency.TabIndex = 6
        Me.cmbWMAFrequency.Text = "44100"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(16, 28)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(63, 15)
        Me.Label34.TabIndex = 5
        Me.Label34.Text = "Frequency:"
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.cmbVBR_Bitrates)
        Me.GroupBox17.Controls.Add(Me.Label36)
        Me.GroupBox17.Location = New System.Drawing.Point(10, 302)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(432, 69)
        Me.GroupBox17.TabIndex = 4
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "VBR / Quality Settings"
        '
        'cmbVBR_Bitrates
        '
        Me.cmbVBR_Bitrates.Enabled = False
        Me.cmbVBR_Bitrates.FormattingEnabled = True
        Me.cmbVBR_Bitrates.Items.AddRange(New Object() {"10% - ~ 70 kbps", "25% - ~ 95 kbps", "50% - ~ 110 kbps", "75% - ~ 160 kbps", "90% - ~ 295 kbps", "100% - ~ 1060 kbps (Loessless)"})
        Me.cmbVBR_Bitrates.Location = New System.Drawing.Point(151, 25)
        Me.cmbVBR_Bitrates.Name = "cmbVBR_Bitrates"
        Me.cmbVBR_Bitrates.Size = New System.Drawing.Size(264, 23)
        Me.cmbVBR_Bitrates.TabIndex = 10
        Me.cmbVBR_Bitrates.Text = "75% ~ 160 kbps"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(6, 29)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(66, 15)
        Me.Label36.TabIndex = 9
        Me.Label36.Text = "VBR Bitrate:"
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.cmbCBR_Bitrates)
        Me.GroupBox16.Controls.Add(Me.Label35)
        Me.GroupBox16.Location = New System.Drawing.Point(10, 217)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(432, 69)
        Me.GroupBox16.TabIndex = 3
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "CBR"
        '
        'cmbCBR_Bitrates
        '
        Me.cmbCBR_Bitrates.FormattingEnabled = True
        Me.cmbCBR_Bitrates.Location = New System.Drawing.Point(151, 28)
        Me.cmbCBR_Bitrates.Name = "cmbCBR_Bitrates"
        Me.cmbCBR_Bitrates.Size = New System.Drawing.Size(264, 23)
        Me.cmbCBR_Bitrates.TabIndex = 8
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(6, 31)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(67, 15)
        Me.Label35.TabIndex = 7
        Me.Label35.Text = "CBR Bitrate:"
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.optMono)
        Me.GroupBox15.Controls.Add(Me.optStereo)
        Me.GroupBox15.Location = New System.Drawing.Point(10, 133)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(432, 69)
        Me.GroupBox15.TabIndex = 2
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Channels"
        '
        'optMono
        '
        Me.optMono.AutoSize = True
        Me.optMono.Location = New System.Drawing.Point(234, 27)
        Me.optMono.Name = "optMono"
        Me.optMono.Size = New System.Drawing.Size(52, 19)
        Me.optMono.TabIndex = 3
        Me.optMono.Text = "Mono"
        Me.optMono.UseVisualStyleBackColor = True
        '
        'optStereo
        '
        Me.optStereo.AutoSize = True
        Me.optStereo.Checked = True
        Me.optStereo.Location = New System.Drawing.Point(45, 27)
        Me.optStereo.Name = "optStereo"
        Me.optStereo.Size = New System.Drawing.Size(57, 19)
        Me.optStereo.TabIndex = 2
        Me.optStereo.TabStop = True
        Me.optStereo.Text = "Stereo"
        Me.optStereo.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.optWMAVBR)
        Me.GroupBox14.Controls.Add(Me.optWMACBR)
        Me.GroupBox14.Location = New System.Drawing.Point(10, 53)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(432, 69)
        Me.GroupBox14.TabIndex = 1
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Endoding Method"
        '
        'optWMAVBR
        '
        Me.optWMAVBR.AutoSize = True
        Me.optWMAVBR.Location = New System.Drawing.Point(234, 29)
        Me.optWMAVBR.Name = "optWMAVBR"
        Me.optWMAVBR.Size = New System.Drawing.Size(90, 19)
        Me.optWMAVBR.TabIndex = 1
        Me.optWMAVBR.Text = "VBR / Quality"
        Me.optWMAVBR.UseVisualStyleBackColor = True
        '
        'optWMACBR
        '
        Me.optWMACBR.AutoSize = True
        Me.optWMACBR.Checked = True
        Me.optWMACBR.Location = New System.Drawing.Point(45, 29)
        Me.optWMACBR.Name = "optWMACBR"
        Me.optWMACBR.Size = New System.Drawing.Size(48, 19)
        Me.optWMACBR.TabIndex = 0
        Me.optWMACBR.TabStop = True
        Me.optWMACBR.Text = "CBR"
        Me.optWMACBR.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(3, 18)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(442, 446)
        Me.Label22.TabIndex = 0
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frameLA
        '
        Me.frameLA.Controls.Add(Me.chkLANoSeek)
        Me.frameLA.Controls.Add(Me.chkLACompession)
        Me.frameLA.Location = New System.Drawing.Point(24, 172)
        Me.frameLA.Name = "frameLA"
        Me.frameLA.Size = New System.Drawing.Size(478, 219)
        Me.frameLA.TabIndex = 20
        Me.frameLA.TabStop = False
        Me.frameLA.Text = "LA Encoder"
        Me.frameLA.Visible = False
        '
        'chkLANoSeek
        '
        Me.chkLANoSeek.AutoSize = True
        Me.chkLANoSeek.Location = New System.Drawing.Point(17, 63)
        Me.chkLANoSeek.Name = "chkLANoSeek"
        Me.chkLANoSeek.Size = New System.Drawing.Size(264, 19)
        Me.chkLANoSeek.TabIndex = 1
        Me.chkLANoSeek.Text = "Disable Seeking (Improves Compression Slightly)"
        Me.chkLANoSeek.UseVisualStyleBackColor = True
        '
        'chkLACompession
        '
        Me.chkLACompession.AutoSize = True
        Me.chkLACompession.Location = New System.Drawing.Point(17, 29)
        Me.chkLACompession.Name = "chkLACompession"
        Me.chkLACompession.Size = New System.Drawing.Size(300, 19)
        Me.chkLACompession.TabIndex = 0
        Me.chkLACompession.Text = "High Compression mode - slower but better compression"
        Me.chkLACompession.UseVisualStyleBackColor = True
        '
        'frameSHN
        '
        Me.frameSHN.Controls.Add(Me.Label20)
        Me.frameSHN.Location = New System.Drawing.Point(8, 153)
        Me.frameSHN.Name = "frameSHN"
        Me.frameSHN.Size = New System.Drawing.Size(478, 219)
        Me.frameSHN.TabIndex = 11
        Me.frameSHN.TabStop = False
        Me.frameSHN.Text = "Shorten Encoder"
        Me.frameSHN.Visible = False
        '
        'Label20
        '
        Me.Label20.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(3, 18)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(472, 198)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "No Settings."
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frameTTA
        '
        Me.frameTTA.Controls.Add(Me.Label21)
        Me.frameTTA.Location = New System.Drawing.Point(10, 57)
        Me.frameTTA.Name = "frameTTA"
        Me.frameTTA.Size = New System.Drawing.Size(475, 414)
        Me.frameTTA.TabIndex = 15
        Me.frameTTA.TabStop = False
        Me.frameTTA.Text = "TTA Encoder"
        Me.frameTTA.Visible = False
        '
        'Label21
        '
        Me.Label21.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(3, 18)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(469, 393)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "No Settings."
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frameEncoder
        '
        Me.frameEncoder.Controls.Add(Me.fView)
        Me.frameEncoder.Controls.Add(Me.Label8)
        Me.frameEncoder.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.frameEncoder.Location = New System.Drawing.Point(5, 28)
        Me.frameEncoder.Name = "frameEncoder"
        Me.frameEncoder.Size = New System.Drawing.Size(481, 489)
        Me.frameEncoder.TabIndex = 9
        Me.frameEncoder.TabStop = False
        Me.frameEncoder.Text = "Encoder/Decoder"
        '
        'fView
        '
        Me.fView.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.fFormat, Me.fEncoder, Me.fDecoder})
        Me.fView.FullRowSelect = True
        Me.fView.GridLines = True
        Me.fView.Location = New System.Drawing.Point(9, 40)
        Me.fView.Name = "fView"
        Me.fView.Size = New System.Drawing.Size(464, 448)
        Me.fView.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.fView.TabIndex = 1
        Me.fView.UseCompatibleStateImageBehavior = False
        Me.fView.View = System.Windows.Forms.View.Details
        '
        'fFormat
        '
        Me.fFormat.Text = "Format"
        Me.fFormat.Width = 277
        '
        'fEncoder
        '
        Me.fEncoder.Text = "Encoder"
        Me.fEncoder.Width = 70
        '
        'fDecoder
        '
        Me.fDecoder.Text = "Decoder"
        Me.fDecoder.Width = 67
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(152, 14)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Installed Encoder/Decoder"
        '
        'frameAPE
        '
        Me.frameAPE.Controls.Add(Me.cmbMonkeyCompression)
        Me.frameAPE.Controls.Add(Me.Label19)
        Me.frameAPE.Location = New System.Drawing.Point(5, 103)
        Me.frameAPE.Name = "frameAPE"
        Me.frameAPE.Size = New System.Drawing.Size(484, 322)
        Me.frameAPE.TabIndex = 12
        Me.frameAPE.TabStop = False
        Me.frameAPE.Text = "Monkeys Audio Encoder"
        Me.frameAPE.Visible = False
        '
        'cmbMonkeyCompression
        '
        Me.cmbMonkeyCompression.FormattingEnabled = True
        Me.cmbMonkeyCompression.Items.AddRange(New Object() {"Fast", "Normal", "High", "Extra High", "Insane"})
        Me.cmbMonkeyCompression.Location = New System.Drawing.Point(92, 28)
        Me.cmbMonkeyCompression.Name = "cmbMonkeyCompression"
        Me.cmbMonkeyCompression.Size = New System.Drawing.Size(364, 23)
        Me.cmbMonkeyCompression.TabIndex = 1
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 31)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(71, 15)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Compression"
        '
        'frameWV
        '
        Me.frameWV.Controls.Add(Me.chkWVRinInLowPriority)
        Me.frameWV.Controls.Add(Me.chkWVFastMode)
        Me.frameWV.Controls.Add(Me.GroupBox10)
        Me.frameWV.Location = New System.Drawing.Point(4, 47)
        Me.frameWV.Name = "frameWV"
        Me.frameWV.Size = New System.Drawing.Size(476, 452)
        Me.frameWV.TabIndex = 7
        Me.frameWV.TabStop = False
        Me.frameWV.Text = "WavPack Encoder"
        Me.frameWV.Visible = False
        '
        'chkWVRinInLowPriority
        '
        Me.chkWVRinInLowPriority.AutoSize = True
        Me.chkWVRinInLowPriority.Location = New System.Drawing.Point(15, 280)
        Me.chkWVRinInLowPriority.Name = "chkWVRinInLowPriority"
        Me.chkWVRinInLowPriority.Size = New System.Drawing.Size(296, 19)
        Me.chkWVRinInLowPriority.TabIndex = 5
        Me.chkWVRinInLowPriority.Text = "Run In Low Priority (much slower but lower CPU usage)"
        Me.chkWVRinInLowPriority.UseVisualStyleBackColor = True
        '
        'chkWVFastMode
        '
        Me.chkWVFastMode.AutoSize = True
        Me.chkWVFastMode.Location = New System.Drawing.Point(15, 250)
        Me.chkWVFastMode.Name = "chkWVFastMode"
        Me.chkWVFastMode.Size = New System.Drawing.Size(78, 19)
        Me.chkWVFastMode.TabIndex = 3
        Me.chkWVFastMode.Text = "Fast Mode"
        Me.chkWVFastMode.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.chkWVMaximumHybridCompression)
        Me.GroupBox10.Controls.Add(Me.chkWVCreateCorrectionFile)
        Me.GroupBox10.Controls.Add(Me.chkWVCalculateAveragePeak)
        Me.GroupBox10.Controls.Add(Me.chkWVNoiseShapingOverride)
        Me.GroupBox10.Controls.Add(Me.lblkbps)
        Me.GroupBox10.Controls.Add(Me.Label18)
        Me.GroupBox10.Controls.Add(Me.sldrWVHybridCompression)
        Me.GroupBox10.Controls.Add(Me.chkWVEnableHybridCompression)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 23)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(463, 216)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Hybrid Compression"
        '
        'chkWVMaximumHybridCompression
        '
        Me.chkWVMaximumHybridCompression.AutoSize = True
        Me.chkWVMaximumHybridCompression.Location = New System.Drawing.Point(9, 179)
        Me.chkWVMaximumHybridCompression.Name = "chkWVMaximumHybridCompression"
        Me.chkWVMaximumHybridCompression.Size = New System.Drawing.Size(173, 19)
        Me.chkWVMaximumHybridCompression.TabIndex = 7
        Me.chkWVMaximumHybridCompression.Text = "Maximum Hybrid Compression"
        Me.chkWVMaximumHybridCompression.UseVisualStyleBackColor = True
        '
        'chkWVCreateCorrectionFile
        '
        Me.chkWVCreateCorrectionFile.AutoSize = True
        Me.chkWVCreateCorrectionFile.Location = New System.Drawing.Point(9, 152)
        Me.chkWVCreateCorrectionFile.Name = "chkWVCreateCorrectionFile"
        Me.chkWVCreateCorrectionFile.Size = New System.Drawing.Size(167, 19)
        Me.chkWVCreateCorrectionFile.TabIndex = 6
        Me.chkWVCreateCorrectionFile.Text = "Create Correction File (.wvc)"
        Me.chkWVCreateCorrectionFile.UseVisualStyleBackColor = True
        '
        'chkWVCalculateAveragePeak
        '
        Me.chkWVCalculateAveragePeak.AutoSize = True
        Me.chkWVCalculateAveragePeak.Location = New System.Drawing.Point(9, 126)
        Me.chkWVCalculateAveragePeak.Name = "chkWVCalculateAveragePeak"
        Me.chkWVCalculateAveragePeak.Size = New System.Drawing.Size(259, 19)
        Me.chkWVCalculateAveragePeak.TabIndex = 5
        Me.chkWVCalculateAveragePeak.Text = "Calculate Average and Peak Quantization Noise"
        Me.chkWVCalculateAveragePeak.UseVisualStyleBackColor = True
        '
        'chkWVNoiseShapingOverride
        '
        Me.chkWVNoiseShapingOverride.AutoSize = True
        Me.chkWVNoiseShapingOverride.Location = New System.Drawing.Point(9, 97)
        Me.chkWVNoiseShapingOverride.Name = "chkWVNoiseShapingOverride"
        Me.chkWVNoiseShapingOverride.Size = New System.Drawing.Size(159, 19)
        Me.chkWVNoiseShapingOverride.TabIndex = 4
        Me.chkWVNoiseShapingOverride.Text = "Noise Shaping Override (1)"
        Me.chkWVNoiseShapingOverride.UseVisualStyleBackColor = True
        '
        'lblkbps
        '
        Me.lblkbps.Location = New System.Drawing.Point(407, 58)
        Me.lblkbps.Name = "lblkbps"
        Me.lblkbps.Size = New System.Drawing.Size(43, 22)
        Me.lblkbps.TabIndex = 3
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(7, 62)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(86, 15)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "kbits/sec (kbps)"
        '
        'sldrWVHybridCompression
        '
        Me.sldrWVHybridCompression.Location = New System.Drawing.Point(86, 50)
        Me.sldrWVHybridCompression.Maximum = 9600
        Me.sldrWVHybridCompression.Minimum = 24
        Me.sldrWVHybridCompression.Name = "sldrWVHybridCompression"
        Me.sldrWVHybridCompression.Size = New System.Drawing.Size(315, 45)
        Me.sldrWVHybridCompression.TabIndex = 1
        Me.sldrWVHybridCompression.TickFrequency = 100
        Me.sldrWVHybridCompression.Value = 24
        '
        'chkWVEnableHybridCompression
        '
        Me.chkWVEnableHybridCompression.AutoSize = True
        Me.chkWVEnableHybridCompression.Location = New System.Drawing.Point(9, 27)
        Me.chkWVEnableHybridCompression.Name = "chkWVEnableHybridCompression"
        Me.chkWVEnableHybridCompression.Size = New System.Drawing.Size(161, 19)
        Me.chkWVEnableHybridCompression.TabIndex = 0
        Me.chkWVEnableHybridCompression.Text = "Enable Hybrid Compression"
        Me.chkWVEnableHybridCompression.UseVisualStyleBackColor = True
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(19, 209)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(72, 13)
        Me.Label57.TabIndex = 12
        Me.Label57.Text = "Single Frame:"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(19, 69)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(65, 13)
        Me.Label58.TabIndex = 15
        Me.Label58.Text = "Enable VBR:"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(19, 153)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(96, 13)
        Me.Label59.TabIndex = 14
        Me.Label59.Text = "Downmix to Mono:"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(19, 181)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(61, 13)
        Me.Label60.TabIndex = 13
        Me.Label60.Text = "Quick Num:"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"32000", "44100", "48000"})
        Me.ComboBox1.Location = New System.Drawing.Point(139, 10)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(268, 21)
        Me.ComboBox1.TabIndex = 11
        Me.ComboBox1.Text = "44100"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(19, 13)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(62, 13)
        Me.Label61.TabIndex = 10
        Me.Label61.Text = "Frequency:"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox1.Location = New System.Drawing.Point(139, 211)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 9
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox2.Location = New System.Drawing.Point(139, 180)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 8
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'ComboBox2
        '
        Me.ComboBox2.Enabled = False
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Items.AddRange(New Object() {"32", "40", "56", "64", "80", "96", "112", "128", "160", "192", "224", "256", "320", "384"})
        Me.ComboBox2.Location = New System.Drawing.Point(139, 94)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(266, 21)
        Me.ComboBox2.TabIndex = 7
        Me.ComboBox2.Text = "224"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Enabled = False
        Me.Label62.Location = New System.Drawing.Point(19, 97)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(104, 13)
        Me.Label62.TabIndex = 6
        Me.Label62.Text = "Bitrate (upper VBR):"
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox3.Location = New System.Drawing.Point(139, 69)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox3.TabIndex = 5
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.CheckBox4.Location = New System.Drawing.Point(139, 152)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox4.TabIndex = 4
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'ComboBox3
        '
        Me.ComboBox3.FormattingEnabled = True
        Me.ComboBox3.Items.AddRange(New Object() {"Stereo", "Joint-Stereo", "Mono", "Auto"})
        Me.ComboBox3.Location = New System.Drawing.Point(139, 122)
        Me.ComboBox3.Name = "ComboBox3"
        Me.ComboBox3.Size = New System.Drawing.Size(266, 21)
        Me.ComboBox3.TabIndex = 3
        Me.ComboBox3.Text = "Stereo"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(19, 125)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(79, 13)
        Me.Label63.TabIndex = 2
        Me.Label63.Text = "Channel Mode:"
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Items.AddRange(New Object() {"32", "40", "56", "64", "80", "96", "112", "128", "160", "192", "224", "256", "320", "384"})
        Me.ComboBox4.Location = New System.Drawing.Point(139, 38)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(268, 21)
        Me.ComboBox4.TabIndex = 1
        Me.ComboBox4.Text = "224"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(19, 41)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(92, 13)
        Me.Label64.TabIndex = 0
        Me.Label64.Text = "Bitrate (low VBR):"
        '
        'frameTAK
        '
        Me.frameTAK.Controls.Add(Me.chkTAK_Save)
        Me.frameTAK.Controls.Add(Me.chkTAK_Verify)
        Me.frameTAK.Controls.Add(Me.cmbTAK_Preset)
        Me.frameTAK.Controls.Add(Me.Label69)
        Me.frameTAK.Location = New System.Drawing.Point(76, 154)
        Me.frameTAK.Name = "frameTAK"
        Me.frameTAK.Size = New System.Drawing.Size(431, 321)
        Me.frameTAK.TabIndex = 30
        Me.frameTAK.TabStop = False
        Me.frameTAK.Text = "TAK Encoder"
        Me.frameTAK.Visible = False
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(8, 30)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(92, 15)
        Me.Label69.TabIndex = 0
        Me.Label69.Text = "Encoder Preset : "
        '
        'cmbTAK_Preset
        '
        Me.cmbTAK_Preset.FormattingEnabled = True
        Me.cmbTAK_Preset.Items.AddRange(New Object() {"Turbo", "Fast", "Normal", "High", "Extra"})
        Me.cmbTAK_Preset.Location = New System.Drawing.Point(151, 27)
        Me.cmbTAK_Preset.Name = "cmbTAK_Preset"
        Me.cmbTAK_Preset.Size = New System.Drawing.Size(261, 23)
        Me.cmbTAK_Preset.TabIndex = 1
        '
        'chkTAK_Verify
        '
        Me.chkTAK_Verify.AutoSize = True
        Me.chkTAK_Verify.Location = New System.Drawing.Point(151, 64)
        Me.chkTAK_Verify.Name = "chkTAK_Verify"
        Me.chkTAK_Verify.Size = New System.Drawing.Size(123, 19)
        Me.chkTAK_Verify.TabIndex = 2
        Me.chkTAK_Verify.Text = "Verify encoded data"
        Me.chkTAK_Verify.UseVisualStyleBackColor = True
        '
        'chkTAK_Save
        '
        Me.chkTAK_Save.AutoSize = True
        Me.chkTAK_Save.Location = New System.Drawing.Point(151, 93)
        Me.chkTAK_Save.Name = "chkTAK_Save"
        Me.chkTAK_Save.Size = New System.Drawing.Size(149, 19)
        Me.chkTAK_Save.TabIndex = 3
        Me.chkTAK_Save.Text = "Save non-audio wav data"
        Me.chkTAK_Save.UseVisualStyleBackColor = True
        '
        'Encoder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(747, 572)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Arial Unicode MS", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Encoder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Encoder Settings"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.frameOGG.ResumeLayout(False)
        Me.frameOGG.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.frameOGG_VBR.ResumeLayout(False)
        Me.frameOGG_VBR.PerformLayout()
        CType(Me.sldrOggQuality, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frameOFR.ResumeLayout(False)
        Me.frameOFR.PerformLayout()
        Me.frameMPC.ResumeLayout(False)
        Me.frameMPC.PerformLayout()
        Me.frameMP2.ResumeLayout(False)
        Me.frameMP2.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.Other.ResumeLayout(False)
        Me.Other.PerformLayout()
        Me.frameLPAC.ResumeLayout(False)
        Me.frameLPAC.PerformLayout()
        Me.frameALS.ResumeLayout(False)
        Me.frameALS.PerformLayout()
        Me.frameAAC.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.aacTab.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.groupFAACBitrate.ResumeLayout(False)
        Me.groupFAACBitrate.PerformLayout()
        Me.groupFAACMpegVersion.ResumeLayout(False)
        Me.groupFAACMpegVersion.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.groupNeroDigitalOther.ResumeLayout(False)
        Me.groupNeroDigitalBitrate.ResumeLayout(False)
        Me.groupNeroDigitalBitrate.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.groupNeroProfile.ResumeLayout(False)
        Me.groupNeroQuality.ResumeLayout(False)
        Me.groupNeroQuality.PerformLayout()
        Me.tabNeroAAC.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.groupWinAMPOptions.ResumeLayout(False)
        Me.groupWinAMPOptions.PerformLayout()
        Me.groupWinAMPChannel.ResumeLayout(False)
        Me.groupWinAMPChannel.PerformLayout()
        Me.frameLame.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.Basic.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.VBR.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.sldrQuality, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Presets.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.frameFLAC.ResumeLayout(False)
        Me.frameFLAC.PerformLayout()
        Me.frameSpeex.ResumeLayout(False)
        Me.frameSpeex.PerformLayout()
        Me.frameRKA.ResumeLayout(False)
        Me.frameRKA.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        CType(Me.sldrRKA_VRQMode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sldrRKA_SimpleMode, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.frameWMA.ResumeLayout(False)
        Me.frameWMA.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.frameLA.ResumeLayout(False)
        Me.frameLA.PerformLayout()
        Me.frameSHN.ResumeLayout(False)
        Me.frameTTA.ResumeLayout(False)
        Me.frameEncoder.ResumeLayout(False)
        Me.frameEncoder.PerformLayout()
        Me.frameAPE.ResumeLayout(False)
        Me.frameAPE.PerformLayout()
        Me.frameWV.ResumeLayout(False)
        Me.frameWV.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        CType(Me.sldrWVHybridCompression, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frameTAK.ResumeLayout(False)
        Me.frameTAK.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
End Namespace
