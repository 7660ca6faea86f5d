Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)
        
#Region "My.Settings Auto-Save Functionality"
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\")>  _
        Public Property outDir() As String
            Get
                Return CType(Me("outDir"),String)
            End Get
            Set
                Me("outDir") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\")>  _
        Public Property inputDir() As String
            Get
                Return CType(Me("inputDir"),String)
            End Get
            Set
                Me("inputDir") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\")>  _
        Public Property tempDir() As String
            Get
                Return CType(Me("tempDir"),String)
            End Get
            Set
                Me("tempDir") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\")>  _
        Public Property debugDir() As String
            Get
                Return CType(Me("debugDir"),String)
            End Get
            Set
                Me("debugDir") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("mp3")>  _
        Public Property StdFormat() As String
            Get
                Return CType(Me("StdFormat"),String)
            End Get
            Set
                Me("StdFormat") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Englisch - English")>  _
        Public Property Language() As String
            Get
                Return CType(Me("Language"),String)
            End Get
            Set
                Me("Language") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property FileName() As Long
            Get
                Return CType(Me("FileName"),Long)
            End Get
            Set
                Me("FileName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Mpeg_ID3v1() As Boolean
            Get
                Return CType(Me("Mpeg_ID3v1"),Boolean)
            End Get
            Set
                Me("Mpeg_ID3v1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Mpeg_ID3v2() As Boolean
            Get
                Return CType(Me("Mpeg_ID3v2"),Boolean)
            End Get
            Set
                Me("Mpeg_ID3v2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MPeg_APE() As Boolean
            Get
                Return CType(Me("MPeg_APE"),Boolean)
            End Get
            Set
                Me("MPeg_APE") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MPeg_Picture() As Boolean
            Get
                Return CType(Me("MPeg_Picture"),Boolean)
            End Get
            Set
                Me("MPeg_Picture") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property NonMpeg_ID3v1() As Boolean
            Get
                Return CType(Me("NonMpeg_ID3v1"),Boolean)
            End Get
            Set
                Me("NonMpeg_ID3v1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property NonMpeg_ID3v2() As Boolean
            Get
                Return CType(Me("NonMpeg_ID3v2"),Boolean)
            End Get
            Set
                Me("NonMpeg_ID3v2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property NonMpeg_Flac() As Boolean
            Get
                Return CType(Me("NonMpeg_Flac"),Boolean)
            End Get
            Set
                Me("NonMpeg_Flac") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property NonMpeg_APE() As Boolean
            Get
                Return CType(Me("NonMpeg_APE"),Boolean)
            End Get
            Set
                Me("NonMpeg_APE") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property NonMpeg_WMA() As Boolean
            Get
                Return CType(Me("NonMpeg_WMA"),Boolean)
            End Get
            Set
                Me("NonMpeg_WMA") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property NonMpeg_Ogg() As Boolean
            Get
                Return CType(Me("NonMpeg_Ogg"),Boolean)
            End Get
            Set
                Me("NonMpeg_Ogg") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property BackColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("BackColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("BackColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ForeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("ForeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ForeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Arial Unicode MS, 9pt")>  _
        Public Property GridFont() As Global.System.Drawing.Font
            Get
                Return CType(Me("GridFont"),Global.System.Drawing.Font)
            End Get
            Set
                Me("GridFont") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Arial Unicode MS, 9pt")>  _
        Public Property TreeFont() As Global.System.Drawing.Font
            Get
                Return CType(Me("TreeFont"),Global.System.Drawing.Font)
            End Get
            Set
                Me("TreeFont") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property InputAsOutput() As Boolean
            Get
                Return CType(Me("InputAsOutput"),Boolean)
            End Get
            Set
                Me("InputAsOutput") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Top() As Long
            Get
                Return CType(Me("Top"),Long)
            End Get
            Set
                Me("Top") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Left() As Long
            Get
                Return CType(Me("Left"),Long)
            End Get
            Set
                Me("Left") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Width() As Long
            Get
                Return CType(Me("Width"),Long)
            End Get
            Set
                Me("Width") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Hight() As Long
            Get
                Return CType(Me("Hight"),Long)
            End Get
            Set
                Me("Hight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Upper Chars - MP3")>  _
        Public Property Suffix() As String
            Get
                Return CType(Me("Suffix"),String)
            End Get
            Set
                Me("Suffix") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property GridWidth1() As Long
            Get
                Return CType(Me("GridWidth1"),Long)
            End Get
            Set
                Me("GridWidth1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property GridWidth2() As Long
            Get
                Return CType(Me("GridWidth2"),Long)
            End Get
            Set
                Me("GridWidth2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property GridWidth3() As Long
            Get
                Return CType(Me("GridWidth3"),Long)
            End Get
            Set
                Me("GridWidth3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property GridWidth4() As Long
            Get
                Return CType(Me("GridWidth4"),Long)
            End Get
            Set
                Me("GridWidth4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property GridWidth5() As Long
            Get
                Return CType(Me("GridWidth5"),Long)
            End Get
            Set
                Me("GridWidth5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("44.1")>  _
        Public Property Frequency() As Double
            Get
                Return CType(Me("Frequency"),Double)
            End Get
            Set
                Me("Frequency") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Joint Stereo")>  _
        Public Property Channels() As String
            Get
                Return CType(Me("Channels"),String)
            End Get
            Set
                Me("Channels") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property StrictISO() As Boolean
            Get
                Return CType(Me("StrictISO"),Boolean)
            End Get
            Set
                Me("StrictISO") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property KeepAllFrequencies() As Boolean
            Get
                Return CType(Me("KeepAllFrequencies"),Boolean)
            End Get
            Set
                Me("KeepAllFrequencies") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DisableShortBlocks() As Boolean
            Get
                Return CType(Me("DisableShortBlocks"),Boolean)
            End Get
            Set
                Me("DisableShortBlocks") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property MarkAsCopyright() As Boolean
            Get
                Return CType(Me("MarkAsCopyright"),Boolean)
            End Get
            Set
                Me("MarkAsCopyright") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property CRCErrorProtection() As Boolean
            Get
                Return CType(Me("CRCErrorProtection"),Boolean)
            End Get
            Set
                Me("CRCErrorProtection") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property NonOriginal() As Boolean
            Get
                Return CType(Me("NonOriginal"),Boolean)
            End Get
            Set
                Me("NonOriginal") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property UseCBR() As Boolean
            Get
                Return CType(Me("UseCBR"),Boolean)
            End Get
            Set
                Me("UseCBR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("192")>  _
        Public Property CBRBitrate() As Long
            Get
                Return CType(Me("CBRBitrate"),Long)
            End Get
            Set
                Me("CBRBitrate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UseVBR() As Boolean
            Get
                Return CType(Me("UseVBR"),Boolean)
            End Get
            Set
                Me("UseVBR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("128")>  _
        Public Property MinVBR() As Long
            Get
                Return CType(Me("MinVBR"),Long)
            End Get
            Set
                Me("MinVBR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("256")>  _
        Public Property MaxVBR() As Long
            Get
                Return CType(Me("MaxVBR"),Long)
            End Get
            Set
                Me("MaxVBR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UseQuality() As Boolean
            Get
                Return CType(Me("UseQuality"),Boolean)
            End Get
            Set
                Me("UseQuality") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property Quality() As Long
            Get
                Return CType(Me("Quality"),Long)
            End Get
            Set
                Me("Quality") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property WriteVBRHeader() As Boolean
            Get
                Return CType(Me("WriteVBRHeader"),Boolean)
            End Get
            Set
                Me("WriteVBRHeader") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property StrictlyMinBitrate() As Boolean
            Get
                Return CType(Me("StrictlyMinBitrate"),Boolean)
            End Get
            Set
                Me("StrictlyMinBitrate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DisabelVBRTag() As Boolean
            Get
                Return CType(Me("DisabelVBRTag"),Boolean)
            End Get
            Set
                Me("DisabelVBRTag") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UsePreset() As Boolean
            Get
                Return CType(Me("UsePreset"),Boolean)
            End Get
            Set
                Me("UsePreset") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("4")>  _
        Public Property PresetType() As Long
            Get
                Return CType(Me("PresetType"),Long)
            End Get
            Set
                Me("PresetType") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SavePositionOnExit() As Boolean
            Get
                Return CType(Me("SavePositionOnExit"),Boolean)
            End Get
            Set
                Me("SavePositionOnExit") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LoadDirectoryOnStartUp() As Boolean
            Get
                Return CType(Me("LoadDirectoryOnStartUp"),Boolean)
            End Get
            Set
                Me("LoadDirectoryOnStartUp") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\")>  _
        Public Property LoadDirectory() As String
            Get
                Return CType(Me("LoadDirectory"),String)
            End Get
            Set
                Me("LoadDirectory") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property FlacCompression() As String
            Get
                Return CType(Me("FlacCompression"),String)
            End Get
            Set
                Me("FlacCompression") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("standard / high quality (142... 184 kbps)")>  _
        Public Property MpcCompression() As String
            Get
                Return CType(Me("MpcCompression"),String)
            End Get
            Set
                Me("MpcCompression") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("normal")>  _
        Public Property OfrOptimize() As String
            Get
                Return CType(Me("OfrOptimize"),String)
            End Get
            Set
                Me("OfrOptimize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AutoPlayNext() As Boolean
            Get
                Return CType(Me("AutoPlayNext"),Boolean)
            End Get
            Set
                Me("AutoPlayNext") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("44100")>  _
        Public Property OGGFrequency() As Long
            Get
                Return CType(Me("OGGFrequency"),Long)
            End Get
            Set
                Me("OGGFrequency") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Stereo")>  _
        Public Property OGGChannels() As String
            Get
                Return CType(Me("OGGChannels"),String)
            End Get
            Set
                Me("OGGChannels") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property OGGEnableCBR() As Boolean
            Get
                Return CType(Me("OGGEnableCBR"),Boolean)
            End Get
            Set
                Me("OGGEnableCBR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("192")>  _
        Public Property OGGBitrate() As Long
            Get
                Return CType(Me("OGGBitrate"),Long)
            End Get
            Set
                Me("OGGBitrate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OGGEnableVBR() As Boolean
            Get
                Return CType(Me("OGGEnableVBR"),Boolean)
            End Get
            Set
                Me("OGGEnableVBR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("112")>  _
        Public Property OGGMinBitrate() As Long
            Get
                Return CType(Me("OGGMinBitrate"),Long)
            End Get
            Set
                Me("OGGMinBitrate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("256")>  _
        Public Property OGGMaxBitrate() As Long
            Get
                Return CType(Me("OGGMaxBitrate"),Long)
            End Get
            Set
                Me("OGGMaxBitrate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property OGGEnableQuality() As Boolean
            Get
                Return CType(Me("OGGEnableQuality"),Boolean)
            End Get
            Set
                Me("OGGEnableQuality") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property OGGQuality() As Long
            Get
                Return CType(Me("OGGQuality"),Long)
            End Get
            Set
                Me("OGGQuality") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property WVEnableHybridCompression() As Boolean
            Get
                Return CType(Me("WVEnableHybridCompression"),Boolean)
            End Get
            Set
                Me("WVEnableHybridCompression") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("4500")>  _
        Public Property WVKbps() As Long
            Get
                Return CType(Me("WVKbps"),Long)
            End Get
            Set
                Me("WVKbps") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property WVNoiseShapingOverride() As Boolean
            Get
                Return CType(Me("WVNoiseShapingOverride"),Boolean)
            End Get
            Set
                Me("WVNoiseShapingOverride") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property WVCalculatePeak() As Boolean
            Get
                Return CType(Me("WVCalculatePeak"),Boolean)
            End Get
            Set
                Me("WVCalculatePeak") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property WVCreateCorrectionFile() As Boolean
            Get
                Return CType(Me("WVCreateCorrectionFile"),Boolean)
            End Get
            Set
                Me("WVCreateCorrectionFile") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property WVMaximumHybridCompression() As Boolean
            Get
                Return CType(Me("WVMaximumHybridCompression"),Boolean)
            End Get
            Set
                Me("WVMaximumHybridCompression") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property WVFastMode() As Boolean
            Get
                Return CType(Me("WVFastMode"),Boolean)
            End Get
            Set
                Me("WVFastMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property WVRunAtLowPriority() As Boolean
            Get
                Return CType(Me("WVRunAtLowPriority"),Boolean)
            End Get
            Set
                Me("WVRunAtLowPriority") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>  _
        Public Property MonkeyCoompression() As String
            Get
                Return CType(Me("MonkeyCoompression"),String)
            End Get
            Set
                Me("MonkeyCoompression") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AACQuality() As Boolean
            Get
                Return CType(Me("AACQuality"),Boolean)
            End Get
            Set
                Me("AACQuality") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AACBitrate() As Boolean
            Get
                Return CType(Me("AACBitrate"),Boolean)
            End Get
            Set
                Me("AACBitrate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("128")>  _
        Public Property AACBitrateValue() As Long
            Get
                Return CType(Me("AACBitrateValue"),Long)
            End Get
            Set
                Me("AACBitrateValue") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AACMpeg2() As Boolean
            Get
                Return CType(Me("AACMpeg2"),Boolean)
            End Get
            Set
                Me("AACMpeg2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AACMpeg4() As Boolean
            Get
                Return CType(Me("AACMpeg4"),Boolean)
            End Get
            Set
                Me("AACMpeg4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("None (Use settings below)")>  _
        Public Property MP2Profile() As String
            Get
                Return CType(Me("MP2Profile"),String)
            End Get
            Set
                Me("MP2Profile") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("48000")>  _
        Public Property MP2Frequency() As Long
            Get
                Return CType(Me("MP2Frequency"),Long)
            End Get
            Set
                Me("MP2Frequency") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("384")>  _
        Public Property MP2Bitrate() As Long
            Get
                Return CType(Me("MP2Bitrate"),Long)
            End Get
            Set
                Me("MP2Bitrate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LACompression() As Boolean
            Get
                Return CType(Me("LACompression"),Boolean)
            End Get
            Set
                Me("LACompression") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LANoSeek() As Boolean
            Get
                Return CType(Me("LANoSeek"),Boolean)
            End Get
            Set
                Me("LANoSeek") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3 = Medium")>  _
        Public Property LPACCompression() As String
            Get
                Return CType(Me("LPACCompression"),String)
            End Get
            Set
                Me("LPACCompression") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LPACIndependentStereoCoding() As Boolean
            Get
                Return CType(Me("LPACIndependentStereoCoding"),Boolean)
            End Get
            Set
                Me("LPACIndependentStereoCoding") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LPACRandomAccess() As Boolean
            Get
                Return CType(Me("LPACRandomAccess"),Boolean)
            End Get
            Set
                Me("LPACRandomAccess") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property LPACCheckForAccurateDecoding() As Boolean
            Get
                Return CType(Me("LPACCheckForAccurateDecoding"),Boolean)
            End Get
            Set
                Me("LPACCheckForAccurateDecoding") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property LPACPriority() As Long
            Get
                Return CType(Me("LPACPriority"),Long)
            End Get
            Set
                Me("LPACPriority") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property AutoSizeColumns() As Boolean
            Get
                Return CType(Me("AutoSizeColumns"),Boolean)
            End Get
            Set
                Me("AutoSizeColumns") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SaveColumnLayout() As Boolean
            Get
                Return CType(Me("SaveColumnLayout"),Boolean)
            End Get
            Set
                Me("SaveColumnLayout") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property Column1() As Long
            Get
                Return CType(Me("Column1"),Long)
            End Get
            Set
                Me("Column1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property Column2() As Long
            Get
                Return CType(Me("Column2"),Long)
            End Get
            Set
                Me("Column2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property Column3() As Long
            Get
                Return CType(Me("Column3"),Long)
            End Get
            Set
                Me("Column3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property Column0() As Long
            Get
                Return CType(Me("Column0"),Long)
            End Get
            Set
                Me("Column0") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("100")>  _
        Public Property Column4() As Long
            Get
                Return CType(Me("Column4"),Long)
            End Get
            Set
                Me("Column4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property FileInfoView() As Long
            Get
                Return CType(Me("FileInfoView"),Long)
            End Get
            Set
                Me("FileInfoView") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("faac")>  _
        Public Property AACEncoder() As String
            Get
                Return CType(Me("AACEncoder"),String)
            End Get
            Set
                Me("AACEncoder") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.5")>  _
        Public Property Nero_TargetQuality() As Double
            Get
                Return CType(Me("Nero_TargetQuality"),Double)
            End Get
            Set
                Me("Nero_TargetQuality") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("215")>  _
        Public Property Nero_Bitrate() As Long
            Get
                Return CType(Me("Nero_Bitrate"),Long)
            End Get
            Set
                Me("Nero_Bitrate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("215")>  _
        Public Property Nero_CBR() As Long
            Get
                Return CType(Me("Nero_CBR"),Long)
            End Get
            Set
                Me("Nero_CBR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Nero_2Pass() As Boolean
            Get
                Return CType(Me("Nero_2Pass"),Boolean)
            End Get
            Set
                Me("Nero_2Pass") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Nero_HintTrack() As Boolean
            Get
                Return CType(Me("Nero_HintTrack"),Boolean)
            End Get
            Set
                Me("Nero_HintTrack") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Nero_Method() As Long
            Get
                Return CType(Me("Nero_Method"),Long)
            End Get
            Set
                Me("Nero_Method") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("%n - %i - %t")>  _
        Public Property FilenameToTag() As String
            Get
                Return CType(Me("FilenameToTag"),String)
            End Get
            Set
                Me("FilenameToTag") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("%n - %i - %t")>  _
        Public Property TagToFilename() As String
            Get
                Return CType(Me("TagToFilename"),String)
            End Get
            Set
                Me("TagToFilename") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("## (01, 02, 03, ... 11, 12)")>  _
        Public Property TrackFormat() As String
            Get
                Return CType(Me("TrackFormat"),String)
            End Get
            Set
                Me("TrackFormat") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property TagCharacter() As String
            Get
                Return CType(Me("TagCharacter"),String)
            End Get
            Set
                Me("TagCharacter") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("$-")>  _
        Public Property TagToFilenameReplace() As String
            Get
                Return CType(Me("TagToFilenameReplace"),String)
            End Get
            Set
                Me("TagToFilenameReplace") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ALS_APO() As Boolean
            Get
                Return CType(Me("ALS_APO"),Boolean)
            End Get
            Set
                Me("ALS_APO") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ALS_ISC() As Boolean
            Get
                Return CType(Me("ALS_ISC"),Boolean)
            End Get
            Set
                Me("ALS_ISC") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ALS_LTP() As Boolean
            Get
                Return CType(Me("ALS_LTP"),Boolean)
            End Get
            Set
                Me("ALS_LTP") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property ALS_PO() As Integer
            Get
                Return CType(Me("ALS_PO"),Integer)
            End Get
            Set
                Me("ALS_PO") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("No RLSMLS")>  _
        Public Property ALS_RLSMLS() As String
            Get
                Return CType(Me("ALS_RLSMLS"),String)
            End Get
            Set
                Me("ALS_RLSMLS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("44100")>  _
        Public Property WMA_Frequency() As Integer
            Get
                Return CType(Me("WMA_Frequency"),Integer)
            End Get
            Set
                Me("WMA_Frequency") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property WMA_CBR() As Boolean
            Get
                Return CType(Me("WMA_CBR"),Boolean)
            End Get
            Set
                Me("WMA_CBR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property WMA_VBR() As Boolean
            Get
                Return CType(Me("WMA_VBR"),Boolean)
            End Get
            Set
                Me("WMA_VBR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property WMA_Stereo() As Boolean
            Get
                Return CType(Me("WMA_Stereo"),Boolean)
            End Get
            Set
                Me("WMA_Stereo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property WMA_Mono() As Boolean
            Get
                Return CType(Me("WMA_Mono"),Boolean)
            End Get
            Set
                Me("WMA_Mono") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("128000")>  _
        Public Property WMA_CBRBitrates() As Integer
            Get
                Return CType(Me("WMA_CBRBitrates"),Integer)
            End Get
            Set
                Me("WMA_CBRBitrates") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10% - ~ 70 kbps")>  _
        Public Property WMA_VBRBitrates() As String
            Get
                Return CType(Me("WMA_VBRBitrates"),String)
            End Get
            Set
                Me("WMA_VBRBitrates") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property rka_CompressionLevel() As Integer
            Get
                Return CType(Me("rka_CompressionLevel"),Integer)
            End Get
            Set
                Me("rka_CompressionLevel") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property rka_SimpleLossyMode() As Integer
            Get
                Return CType(Me("rka_SimpleLossyMode"),Integer)
            End Get
            Set
                Me("rka_SimpleLossyMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("5")>  _
        Public Property rka_VRQLossyMode() As Integer
            Get
                Return CType(Me("rka_VRQLossyMode"),Integer)
            End Get
            Set
                Me("rka_VRQLossyMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property rka_StreamingFormat() As Boolean
            Get
                Return CType(Me("rka_StreamingFormat"),Boolean)
            End Get
            Set
                Me("rka_StreamingFormat") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property rka_SeparateStereoChannels() As Boolean
            Get
                Return CType(Me("rka_SeparateStereoChannels"),Boolean)
            End Get
            Set
                Me("rka_SeparateStereoChannels") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property rka_Mode() As Integer
            Get
                Return CType(Me("rka_Mode"),Integer)
            End Get
            Set
                Me("rka_Mode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("%n - %a - %t")>  _
        Public Property FilenameToTag_Setting() As String
            Get
                Return CType(Me("FilenameToTag_Setting"),String)
            End Get
            Set
                Me("FilenameToTag_Setting") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property FilenameToTag_Char() As Integer
            Get
                Return CType(Me("FilenameToTag_Char"),Integer)
            End Get
            Set
                Me("FilenameToTag_Char") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property FilenameToTag_Replace() As String
            Get
                Return CType(Me("FilenameToTag_Replace"),String)
            End Get
            Set
                Me("FilenameToTag_Replace") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Wideband")>  _
        Public Property SPX_Band() As String
            Get
                Return CType(Me("SPX_Band"),String)
            End Get
            Set
                Me("SPX_Band") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("8")>  _
        Public Property SPX_Quality() As String
            Get
                Return CType(Me("SPX_Quality"),String)
            End Get
            Set
                Me("SPX_Quality") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SPX_VBR() As Boolean
            Get
                Return CType(Me("SPX_VBR"),Boolean)
            End Get
            Set
                Me("SPX_VBR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SPX_ABR() As Boolean
            Get
                Return CType(Me("SPX_ABR"),Boolean)
            End Get
            Set
                Me("SPX_ABR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property SPX_Compexity() As String
            Get
                Return CType(Me("SPX_Compexity"),String)
            End Get
            Set
                Me("SPX_Compexity") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("32")>  _
        Public Property SPX_ABRRate() As Integer
            Get
                Return CType(Me("SPX_ABRRate"),Integer)
            End Get
            Set
                Me("SPX_ABRRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property RenamerTestmode() As Boolean
            Get
                Return CType(Me("RenamerTestmode"),Boolean)
            End Get
            Set
                Me("RenamerTestmode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FLAC_NonSubsetFiles() As Boolean
            Get
                Return CType(Me("FLAC_NonSubsetFiles"),Boolean)
            End Get
            Set
                Me("FLAC_NonSubsetFiles") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FLAC_ReplayGain() As Boolean
            Get
                Return CType(Me("FLAC_ReplayGain"),Boolean)
            End Get
            Set
                Me("FLAC_ReplayGain") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FLAC_TryModSide() As Boolean
            Get
                Return CType(Me("FLAC_TryModSide"),Boolean)
            End Get
            Set
                Me("FLAC_TryModSide") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FLAC_Exhaustive() As Boolean
            Get
                Return CType(Me("FLAC_Exhaustive"),Boolean)
            End Get
            Set
                Me("FLAC_Exhaustive") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FLAC_Verify() As Boolean
            Get
                Return CType(Me("FLAC_Verify"),Boolean)
            End Get
            Set
                Me("FLAC_Verify") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FLAC_Adaptive() As Boolean
            Get
                Return CType(Me("FLAC_Adaptive"),Boolean)
            End Get
            Set
                Me("FLAC_Adaptive") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property View_Tag() As Boolean
            Get
                Return CType(Me("View_Tag"),Boolean)
            End Get
            Set
                Me("View_Tag") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property View_Audio() As Boolean
            Get
                Return CType(Me("View_Audio"),Boolean)
            End Get
            Set
                Me("View_Audio") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property View_Date() As Boolean
            Get
                Return CType(Me("View_Date"),Boolean)
            End Get
            Set
                Me("View_Date") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Grabber_LoadFreeDBData() As Boolean
            Get
                Return CType(Me("Grabber_LoadFreeDBData"),Boolean)
            End Get
            Set
                Me("Grabber_LoadFreeDBData") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<Artist> \ <Album>")>  _
        Public Property Grabber_Subpath() As String
            Get
                Return CType(Me("Grabber_Subpath"),String)
            End Get
            Set
                Me("Grabber_Subpath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<Internet FreeDB Database>")>  _
        Public Property Grabber_LoadCDData() As String
            Get
                Return CType(Me("Grabber_LoadCDData"),String)
            End Get
            Set
                Me("Grabber_LoadCDData") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("freedb.freedb.org http 80 /~cddb/cddb.cgi N000.00 W000.00 Random freed"& _ 
            "b server")>  _
        Public Property Grabber_FreeDBServer() As String
            Get
                Return CType(Me("Grabber_FreeDBServer"),String)
            End Get
            Set
                Me("Grabber_FreeDBServer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("GX::Transcoder")>  _
        Public Property Grabber_AppName() As String
            Get
                Return CType(Me("Grabber_AppName"),String)
            End Get
            Set
                Me("Grabber_AppName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("support@vendor.example")>  _
        Public Property Grabber_EMailAdress() As String
            Get
                Return CType(Me("Grabber_EMailAdress"),String)
            End Get
            Set
                Me("Grabber_EMailAdress") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("<Track - Artist - Title>")>  _
        Public Property Grabber_FilenameFormat() As String
            Get
                Return CType(Me("Grabber_FilenameFormat"),String)
            End Get
            Set
                Me("Grabber_FilenameFormat") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property NeroAAC_VBR() As Boolean
            Get
                Return CType(Me("NeroAAC_VBR"),Boolean)
            End Get
            Set
                Me("NeroAAC_VBR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property NeroAAC_CBR() As Boolean
            Get
                Return CType(Me("NeroAAC_CBR"),Boolean)
            End Get
            Set
                Me("NeroAAC_CBR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("normal")>  _
        Public Property NeroAAC_VBRSetting() As String
            Get
                Return CType(Me("NeroAAC_VBRSetting"),String)
            End Get
            Set
                Me("NeroAAC_VBRSetting") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("128")>  _
        Public Property NeroAAC_CBRSetting() As String
            Get
                Return CType(Me("NeroAAC_CBRSetting"),String)
            End Get
            Set
                Me("NeroAAC_CBRSetting") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property NeroAAC_QualityHigh() As Boolean
            Get
                Return CType(Me("NeroAAC_QualityHigh"),Boolean)
            End Get
            Set
                Me("NeroAAC_QualityHigh") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property NeroAAC_QualityLow() As Boolean
            Get
                Return CType(Me("NeroAAC_QualityLow"),Boolean)
            End Get
            Set
                Me("NeroAAC_QualityLow") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-he (high efficiency) default for CBR <= 96 kbps")>  _
        Public Property NeroAAC_Profile() As String
            Get
                Return CType(Me("NeroAAC_Profile"),String)
            End Get
            Set
                Me("NeroAAC_Profile") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("## - 01, 02 ... 11, 12")>  _
        Public Property Grabber_TrackFormat() As String
            Get
                Return CType(Me("Grabber_TrackFormat"),String)
            End Get
            Set
                Me("Grabber_TrackFormat") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Grabber_Retry() As Integer
            Get
                Return CType(Me("Grabber_Retry"),Integer)
            End Get
            Set
                Me("Grabber_Retry") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Grabber_AutoSpeed() As Boolean
            Get
                Return CType(Me("Grabber_AutoSpeed"),Boolean)
            End Get
            Set
                Me("Grabber_AutoSpeed") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property Grabber_SkipError() As Boolean
            Get
                Return CType(Me("Grabber_SkipError"),Boolean)
            End Get
            Set
                Me("Grabber_SkipError") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property RunAutoUpdate() As Boolean
            Get
                Return CType(Me("RunAutoUpdate"),Boolean)
            End Get
            Set
                Me("RunAutoUpdate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("128000")>  _
        Public Property WinAMPAAC_Bitrate() As Integer
            Get
                Return CType(Me("WinAMPAAC_Bitrate"),Integer)
            End Get
            Set
                Me("WinAMPAAC_Bitrate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property WinAMPAAC_DisableParametricStereo() As Boolean
            Get
                Return CType(Me("WinAMPAAC_DisableParametricStereo"),Boolean)
            End Get
            Set
                Me("WinAMPAAC_DisableParametricStereo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property WinAMPAAC_PreferIndependentStero() As Boolean
            Get
                Return CType(Me("WinAMPAAC_PreferIndependentStero"),Boolean)
            End Get
            Set
                Me("WinAMPAAC_PreferIndependentStero") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property WinAMPAAC_PreferDualChannel() As Boolean
            Get
                Return CType(Me("WinAMPAAC_PreferDualChannel"),Boolean)
            End Get
            Set
                Me("WinAMPAAC_PreferDualChannel") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property WinAMPAAC_ProduceMPEG2() As Boolean
            Get
                Return CType(Me("WinAMPAAC_ProduceMPEG2"),Boolean)
            End Get
            Set
                Me("WinAMPAAC_ProduceMPEG2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property WinAMPAAC_UseLCAAC() As Boolean
            Get
                Return CType(Me("WinAMPAAC_UseLCAAC"),Boolean)
            End Get
            Set
                Me("WinAMPAAC_UseLCAAC") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property WinAMPAAC_UseAACPlus() As Boolean
            Get
                Return CType(Me("WinAMPAAC_UseAACPlus"),Boolean)
            End Get
            Set
                Me("WinAMPAAC_UseAACPlus") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property WinAMPAAC_WrapToMPEG4() As Boolean
            Get
                Return CType(Me("WinAMPAAC_WrapToMPEG4"),Boolean)
            End Get
            Set
                Me("WinAMPAAC_WrapToMPEG4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property WinAMPIsPresent() As Boolean
            Get
                Return CType(Me("WinAMPIsPresent"),Boolean)
            End Get
            Set
                Me("WinAMPIsPresent") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property NeroIsPresent() As Boolean
            Get
                Return CType(Me("NeroIsPresent"),Boolean)
            End Get
            Set
                Me("NeroIsPresent") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property FAACIsPresent() As Boolean
            Get
                Return CType(Me("FAACIsPresent"),Boolean)
            End Get
            Set
                Me("FAACIsPresent") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property NeroDigitalIsPresent() As Boolean
            Get
                Return CType(Me("NeroDigitalIsPresent"),Boolean)
            End Get
            Set
                Me("NeroDigitalIsPresent") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property GrabberStartup() As Integer
            Get
                Return CType(Me("GrabberStartup"),Integer)
            End Get
            Set
                Me("GrabberStartup") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property NetWorkDrivesLoad() As Boolean
            Get
                Return CType(Me("NetWorkDrivesLoad"),Boolean)
            End Get
            Set
                Me("NetWorkDrivesLoad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\")>  _
        Public Property Grabber_Path() As String
            Get
                Return CType(Me("Grabber_Path"),String)
            End Get
            Set
                Me("Grabber_Path") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property mp2_UseFFMPEG() As Boolean
            Get
                Return CType(Me("mp2_UseFFMPEG"),Boolean)
            End Get
            Set
                Me("mp2_UseFFMPEG") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property mp2_UseTwoLame() As Boolean
            Get
                Return CType(Me("mp2_UseTwoLame"),Boolean)
            End Get
            Set
                Me("mp2_UseTwoLame") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property mp2_UseTooLame() As Boolean
            Get
                Return CType(Me("mp2_UseTooLame"),Boolean)
            End Get
            Set
                Me("mp2_UseTooLame") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("224")>  _
        Public Property TwoLame_Bitrate() As String
            Get
                Return CType(Me("TwoLame_Bitrate"),String)
            End Get
            Set
                Me("TwoLame_Bitrate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TwoLame_VBR() As Boolean
            Get
                Return CType(Me("TwoLame_VBR"),Boolean)
            End Get
            Set
                Me("TwoLame_VBR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("224")>  _
        Public Property TwoLame_UpperBitrate() As String
            Get
                Return CType(Me("TwoLame_UpperBitrate"),String)
            End Get
            Set
                Me("TwoLame_UpperBitrate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TwoLame_Downmix() As Boolean
            Get
                Return CType(Me("TwoLame_Downmix"),Boolean)
            End Get
            Set
                Me("TwoLame_Downmix") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TwoLame_QuickNum() As Boolean
            Get
                Return CType(Me("TwoLame_QuickNum"),Boolean)
            End Get
            Set
                Me("TwoLame_QuickNum") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TwoLame_SingleFrame() As Boolean
            Get
                Return CType(Me("TwoLame_SingleFrame"),Boolean)
            End Get
            Set
                Me("TwoLame_SingleFrame") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Stereo")>  _
        Public Property TwoLame_Channels() As String
            Get
                Return CType(Me("TwoLame_Channels"),String)
            End Get
            Set
                Me("TwoLame_Channels") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TwoLame_DeEmphasis() As Boolean
            Get
                Return CType(Me("TwoLame_DeEmphasis"),Boolean)
            End Get
            Set
                Me("TwoLame_DeEmphasis") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TwoLame_Copyright() As Boolean
            Get
                Return CType(Me("TwoLame_Copyright"),Boolean)
            End Get
            Set
                Me("TwoLame_Copyright") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TwoLame_Protected() As Boolean
            Get
                Return CType(Me("TwoLame_Protected"),Boolean)
            End Get
            Set
                Me("TwoLame_Protected") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TwoLame_Original() As Boolean
            Get
                Return CType(Me("TwoLame_Original"),Boolean)
            End Get
            Set
                Me("TwoLame_Original") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property CoverSearch() As Integer
            Get
                Return CType(Me("CoverSearch"),Integer)
            End Get
            Set
                Me("CoverSearch") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property StartFullScreen() As Boolean
            Get
                Return CType(Me("StartFullScreen"),Boolean)
            End Get
            Set
                Me("StartFullScreen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("AAA")>  _
        Public Property LastVisual() As String
            Get
                Return CType(Me("LastVisual"),String)
            End Get
            Set
                Me("LastVisual") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AURun() As Boolean
            Get
                Return CType(Me("AURun"),Boolean)
            End Get
            Set
                Me("AURun") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TagDeleteID3v1() As Boolean
            Get
                Return CType(Me("TagDeleteID3v1"),Boolean)
            End Get
            Set
                Me("TagDeleteID3v1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TagDeleteID3v2() As Boolean
            Get
                Return CType(Me("TagDeleteID3v2"),Boolean)
            End Get
            Set
                Me("TagDeleteID3v2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TagDeleteAPE() As Boolean
            Get
                Return CType(Me("TagDeleteAPE"),Boolean)
            End Get
            Set
                Me("TagDeleteAPE") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TagDeleteOGG() As Boolean
            Get
                Return CType(Me("TagDeleteOGG"),Boolean)
            End Get
            Set
                Me("TagDeleteOGG") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\")>  _
        Public Property RadioPath() As String
            Get
                Return CType(Me("RadioPath"),String)
            End Get
            Set
                Me("RadioPath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property ColorStyle() As Global.System.Drawing.Color
            Get
                Return CType(Me("ColorStyle"),Global.System.Drawing.Color)
            End Get
            Set
                Me("ColorStyle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("-1")>  _
        Public Property AudioDevice() As Integer
            Get
                Return CType(Me("AudioDevice"),Integer)
            End Get
            Set
                Me("AudioDevice") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("myDevice")>  _
        Public Property AudioDeviceName() As String
            Get
                Return CType(Me("AudioDeviceName"),String)
            End Get
            Set
                Me("AudioDeviceName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property DB_LoadAtStartup() As Boolean
            Get
                Return CType(Me("DB_LoadAtStartup"),Boolean)
            End Get
            Set
                Me("DB_LoadAtStartup") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SaveDBPlayerLayout() As Boolean
            Get
                Return CType(Me("SaveDBPlayerLayout"),Boolean)
            End Get
            Set
                Me("SaveDBPlayerLayout") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("30")>  _
        Public Property ContainerDBPlayer() As Integer
            Get
                Return CType(Me("ContainerDBPlayer"),Integer)
            End Get
            Set
                Me("ContainerDBPlayer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("40")>  _
        Public Property ContainerDBFileLists() As Integer
            Get
                Return CType(Me("ContainerDBFileLists"),Integer)
            End Get
            Set
                Me("ContainerDBFileLists") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("30")>  _
        Public Property ContainerDBLists_Album() As Integer
            Get
                Return CType(Me("ContainerDBLists_Album"),Integer)
            End Get
            Set
                Me("ContainerDBLists_Album") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("30")>  _
        Public Property ContainerDBLists_Artist() As Integer
            Get
                Return CType(Me("ContainerDBLists_Artist"),Integer)
            End Get
            Set
                Me("ContainerDBLists_Artist") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("30")>  _
        Public Property ContainerDBLists_Year() As Integer
            Get
                Return CType(Me("ContainerDBLists_Year"),Integer)
            End Get
            Set
                Me("ContainerDBLists_Year") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("30")>  _
        Public Property ContainerDBLists_Genre() As Integer
            Get
                Return CType(Me("ContainerDBLists_Genre"),Integer)
            End Get
            Set
                Me("ContainerDBLists_Genre") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("30")>  _
        Public Property ContainerDBLists_Fav() As Integer
            Get
                Return CType(Me("ContainerDBLists_Fav"),Integer)
            End Get
            Set
                Me("ContainerDBLists_Fav") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property TAK_Preset() As String
            Get
                Return CType(Me("TAK_Preset"),String)
            End Get
            Set
                Me("TAK_Preset") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TAK_Verify() As Boolean
            Get
                Return CType(Me("TAK_Verify"),Boolean)
            End Get
            Set
                Me("TAK_Verify") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TAK_Save() As Boolean
            Get
                Return CType(Me("TAK_Save"),Boolean)
            End Get
            Set
                Me("TAK_Save") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property NetRadio_LoadOnStart() As Boolean
            Get
                Return CType(Me("NetRadio_LoadOnStart"),Boolean)
            End Get
            Set
                Me("NetRadio_LoadOnStart") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Standard")>  _
        Public Property EQPreset() As String
            Get
                Return CType(Me("EQPreset"),String)
            End Get
            Set
                Me("EQPreset") = value
            End Set
        End Property
    End Class
End Namespace
