' Event handlers for the encoder settings window, which move each encoder option between the
' form's controls and My.Settings. Encoder_Load runs the Speex, RKA, WMA and ALS Load helpers,
' then LoadSettings, then LoadLanguage. Save and Save & Exit write the controls back, run the
' matching Save helpers and persist everything with one My.Settings.Save call. CheckedChanged
' handlers keep mode checkboxes mutually exclusive, reshape the shared Nero slider for each mode,
' and refill the WMA CBR bitrate list from BASS WMA. With Option Strict Off, slider integers,
' combo text and settings convert implicitly, and the late-bound sender.Checked call in the Lame
' handler compiles.
Option Strict Off
Option Explicit On
Namespace LANDEZO.net
Partial Public Class Encoder
    Inherits System.Windows.Forms.Form
#Region "Save All"


    ''' <summary>
    ''' Serves both buttons. Each control is copied into its setting, with combo text stored as
    ''' text, checkboxes as Booleans and sliders as integers. Only the Save &amp; Exit button closes
    ''' the window afterwards.
    ''' </summary>
    Private Sub btnSaveExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveExit.Click, btnSave.Click
        ' Turns off any active error handler in this procedure, so a failing assignment or save
        ' goes up to the caller instead of being skipped.
        On Error GoTo 0
        My.Settings.Frequency = cmbFrequency.Text
        My.Settings.Channels = cmbChannels.Text
        My.Settings.StrictISO = chkISO.Checked
        My.Settings.KeepAllFrequencies = chkNOFilter.Checked
        My.Settings.DisableShortBlocks = chkShortBlocks.Checked
        My.Settings.MarkAsCopyright = chkCopyright.Checked
        My.Settings.NonOriginal = chkNonOriginal.Checked
        My.Settings.UseCBR = chkCBR.Checked
        My.Settings.CBRBitrate = cmbCBR.Text
        My.Settings.UseVBR = chkVBR.Checked
        My.Settings.MinVBR = cmbMinBitrate.Text
        My.Settings.MaxVBR = cmbMaxBitrate.Text
        My.Settings.UseQuality = chkVBRQuality.Checked
        My.Settings.Quality = sldrQuality.Value
        My.Settings.WriteVBRHeader = chkWriteVBRHeader.Checked
        My.Settings.StrictlyMinBitrate = chkStrictlyMinBitrate.Checked
        My.Settings.DisabelVBRTag = chkVBRTag.Checked
        My.Settings.UsePreset = chkPreset.Checked
        ' The Lame preset is stored as a code from 1 (Medium) to 6 (Insane). If no option is
        ' checked, the earlier PresetType stays. If several were checked, the last matching test
        ' wins.
        If optMedium.Checked Then
            My.Settings.PresetType = 1
        End If
        If optFastStandard.Checked Then
            My.Settings.PresetType = 2
        End If
        If optStandard.Checked Then
            My.Settings.PresetType = 3
        End If
        If optFastExtreme.Checked Then
            My.Settings.PresetType = 4
        End If
        If optExtreme.Checked Then
            My.Settings.PresetType = 5
        End If
        If optInsane.Checked Then
            My.Settings.PresetType = 6
        End If
        My.Settings.FlacCompression = cmbFlacCompression.Text
        My.Settings.MpcCompression = cmbMPCCompression.Text
        My.Settings.OfrOptimize = cmbOFROptimize.Text
        My.Settings.OGGFrequency = cmbOGGFrequency.Text
        My.Settings.OGGChannels = cmbOGGChannels.Text
        My.Settings.OGGEnableCBR = chkOGGEnableCBR.Checked
        My.Settings.OGGBitrate = cmbOGGBitrate.Text
        My.Settings.OGGEnableVBR = chkOGGEnableVBR.Checked
        My.Settings.OGGMinBitrate = cmbOGGMinBitrate.Text
        My.Settings.OGGMaxBitrate = cmbOGGMaxBitrate.Text
        My.Settings.OGGEnableQuality = chkOGGEnableQuality.Checked
        My.Settings.OGGQuality = sldrOggQuality.Value
        My.Settings.WVEnableHybridCompression = chkWVEnableHybridCompression.Checked
        My.Settings.WVKbps = sldrWVHybridCompression.Value
        My.Settings.WVNoiseShapingOverride = chkWVNoiseShapingOverride.Checked
        My.Settings.WVCalculatePeak = chkWVCalculateAveragePeak.Checked
        My.Settings.WVCreateCorrectionFile = chkWVCreateCorrectionFile.Checked
        My.Settings.WVMaximumHybridCompression = chkWVMaximumHybridCompression.Checked
        My.Settings.WVFastMode = chkWVFastMode.Checked
        My.Settings.WVRunAtLowPriority = chkWVRinInLowPriority.Checked
        My.Settings.MonkeyCoompression = cmbMonkeyCompression.Text
        My.Settings.AACBitrate = optAACBitrate.Checked
        My.Settings.AACQuality = optAACQuality.Checked
        My.Settings.AACBitrateValue = sldrAACBitrate.Value
        My.Settings.AACMpeg2 = optAACMpeg2.Checked
        My.Settings.AACMpeg4 = optAACMpeg4.Checked
        My.Settings.MP2Profile = cmbMP2Profile.Text
        My.Settings.MP2Frequency = cmbMP2Frequency.Text
        My.Settings.MP2Bitrate = cmbMP2Bitrate.Text
        My.Settings.LACompression = chkLACompession.Checked
        My.Settings.LANoSeek = chkLANoSeek.Checked
        My.Settings.LPACCheckForAccurateDecoding = chkLPACCheckAccurateDecoding.Checked
        My.Settings.LPACCompression = cmbLPACCompression.Text
        My.Settings.LPACIndependentStereoCoding = chkLPACIndependentStereoCoding.Checked
        My.Settings.LPACRandomAccess = chkLPACRandomAccess.Checked
        My.Settings.LPACPriority = sldrLPACPriority.Value
        ' Each Nero mode keeps its own saved value, and only the checked mode's value is updated.
        ' Nero_Method records which mode that is: 1 for quality, 2 for bitrate, 3 for CBR. Quality
        ' is stored as a fraction, so a slider value of 45 becomes 0.45.
        If optNero_Quality.Checked Then
            My.Settings.Nero_TargetQuality = sldrNero.Value / 100
            My.Settings.Nero_Method = 1
        End If
        If optNero_BR.Checked Then
            My.Settings.Nero_Bitrate = sldrNero.Value
            My.Settings.Nero_Method = 2
        End If
        If optNero_CBR.Checked Then
            My.Settings.Nero_CBR = sldrNero.Value
            My.Settings.Nero_Method = 3
        End If
        My.Settings.Nero_2Pass = chkNero_2Pass.Checked
        My.Settings.Nero_HintTrack = chkNero_HintTrack.Checked
        ' AACEncoder holds a short key naming the AAC encoder. If none of the four options is
        ' checked, the previous key is kept.
        If optFAAC.Checked Then
            My.Settings.AACEncoder = "faac"
        End If
        If optNeroDigital.Checked Then
            My.Settings.AACEncoder = "nero"
        End If

        If optNeroAAC.Checked Then
            My.Settings.AACEncoder = "neroaac"
        End If

        If optWinAMPAAC.Checked Then
            My.Settings.AACEncoder = "winampaac+"
        End If

        My.Settings.FLAC_Adaptive = chkFLAC_Adaptiv.Checked
        My.Settings.FLAC_Exhaustive = chkFLAC_Exhaustive.Checked
        My.Settings.FLAC_NonSubsetFiles = chkFLAC_NonSubsetFiles.Checked
        My.Settings.FLAC_ReplayGain = chkFLAC_ReplayGain.Checked
        My.Settings.FLAC_TryModSide = chkFLAC_TryModSide.Checked
        My.Settings.FLAC_Verify = chkFLAC_Verify.Checked


        My.Settings.mp2_UseFFMPEG = optMP2_FFMPEG.Checked
        My.Settings.mp2_UseTooLame = optMP2_TooLame.Checked
        My.Settings.mp2_UseTwoLame = optMP2_TwoLame.Checked

        ' The helpers only assign values into My.Settings, so they must run before the single Save
        ' below to be persisted.
        SaveALSSettings()
        SaveWMASettings()
        SaveRKASettings()
        SaveSPXSettings()
        saveNeroAACSettings()
        SaveWinampAAC()
        SaveTwoLame()

        My.Settings.Save()
        Main.InfoStrip.Text = "Settings saved ..."
        ' Save keeps the window open; Save & Exit closes it.
        If sender Is btnSaveExit Then Me.Close()
    End Sub

    ''' <summary>
    ''' Shows the raw slider value. The integer becomes label text through the implicit conversion
    ''' allowed by Option Strict Off.
    ''' </summary>
    Private Sub sldrAACBitrate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lblAACBitrate.Text = sldrAACBitrate.Value
    End Sub

    ''' <summary>
    ''' Known profiles fill in their frequency and bitrate, so "CD Audio" sets 44100 and 256. "None"
    ''' and any text not listed leave both combos as they are.
    ''' </summary>
    Private Sub cmbMP2Profile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Select Case cmbMP2Profile.Text
            Case Is = "None (Use settings below)"
            Case Is = "CD Audio (44,1 kHz, 256  kbps)"
                cmbMP2Frequency.Text = 44100
                cmbMP2Bitrate.Text = 256
            Case Is = "DVD Audio Low Quality (48 kHz, 192 kbps)"
                cmbMP2Frequency.Text = 48000
                cmbMP2Bitrate.Text = 192
            Case Is = "VCD Audio Quality (48 kHz, 224 kbps)"
                cmbMP2Frequency.Text = 48000
                cmbMP2Bitrate.Text = 224
            Case Is = "DVD Audio High Quality (48 kHz, 384 kbps)"
                cmbMP2Frequency.Text = 48000
                cmbMP2Bitrate.Text = 384
        End Select
    End Sub

    ''' <summary>
    ''' In quality mode the 0–100 slider is shown as a fraction, so 73 displays as 0.73. The two
    ''' bitrate modes show kbps directly.
    ''' </summary>
    Private Sub sldrNero_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If optNero_Quality.Checked = True Then
            lblNero_Value.Text = sldrNero.Value / 100
        Else
            lblNero_Value.Text = sldrNero.Value
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the shared slider for quality mode and loads the saved quality scaled by 100, so
    ''' 0.5 becomes 50. Minimum and Maximum are set before Value because a TrackBar throws if Value
    ''' is outside its range. A saved quality above 1.0 would therefore fail here.
    ''' </summary>
    Private Sub optNero_Quality_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optNero_Quality.CheckedChanged
        If optNero_Quality.Checked = True Then
            optNero_Quality.Checked = True
            sldrNero.Minimum = 0
            sldrNero.Maximum = 100
            sldrNero.Step = 1
            sldrNero.Value = My.Settings.Nero_TargetQuality * 100
            lblNero_Minimum.Text = sldrNero.Minimum / 100
            lblNero_Maximum.Text = sldrNero.Maximum / 100
            lblNero_Value.Text = sldrNero.Value / 100

        End If

    End Sub

    ''' <summary>
    ''' Bitrate mode uses a range of 8–320. The saved Nero_Bitrate must lie in that range, or
    ''' assigning Value throws.
    ''' </summary>
    Private Sub optNero_BR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optNero_BR.CheckedChanged
        If optNero_BR.Checked = True Then
            optNero_BR.Checked = True

            sldrNero.Minimum = 8
            sldrNero.Maximum = 320
            sldrNero.Step = 1
            sldrNero.Value = My.Settings.Nero_Bitrate

            lblNero_Minimum.Text = sldrNero.Minimum
            lblNero_Maximum.Text = sldrNero.Maximum
            lblNero_Value.Text = sldrNero.Value
        End If

    End Sub

    ''' <summary>
    ''' Same range as bitrate mode, but it shows the separately saved CBR value.
    ''' </summary>
    Private Sub optNero_CBR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optNero_CBR.CheckedChanged
        If optNero_CBR.Checked = True Then
            optNero_CBR.Checked = True
            sldrNero.Minimum = 8
            sldrNero.Maximum = 320
            sldrNero.Step = 1
            sldrNero.Value = My.Settings.Nero_CBR
            lblNero_Minimum.Text = sldrNero.Minimum
            lblNero_Maximum.Text = sldrNero.Maximum
            lblNero_Value.Text = sldrNero.Value
        End If

    End Sub

    ''' <summary>
    ''' Fills the Speex controls from settings. If both VBR and ABR were saved as on, the final line
    ''' lets VBR win.
    ''' </summary>
    Public Sub LoadSPXSettings()
        cmbSPX_Band.Text = My.Settings.SPX_Band
        cmbSPX_Quality.Text = My.Settings.SPX_Quality
        chkSPX_VBR.Checked = My.Settings.SPX_VBR
        chkSPX_ABR.Checked = My.Settings.SPX_ABR
        txtSPX_ABRBitrate.Text = My.Settings.SPX_ABRRate
        cmbSPX_Complexity.Text = My.Settings.SPX_Compexity
        If chkSPX_VBR.Checked = True Then chkSPX_ABR.Checked = False
    End Sub

    Public Sub SaveSPXSettings()
        My.Settings.SPX_Band = cmbSPX_Band.Text
        My.Settings.SPX_Quality = cmbSPX_Quality.Text
        My.Settings.SPX_VBR = chkSPX_VBR.Checked
        My.Settings.SPX_ABR = chkSPX_ABR.Checked
        My.Settings.SPX_ABRRate = txtSPX_ABRBitrate.Text
        My.Settings.SPX_Compexity = cmbSPX_Complexity.Text
    End Sub

    Public Sub LoadRKASettings()
        ' Compression codes 1–3 select Fast, Default or Max. Any other value leaves all three
        ' options as they are.
        Select Case My.Settings.rka_CompressionLevel
            Case Is = 1
                optRKAFast.Checked = True
            Case Is = 2
                optRKADefault.Checked = True
            Case Is = 3
                optRKAMax.Checked = True
        End Select

        ' Mode 1 selects Simple, and every other value selects VRQ.
        If My.Settings.rka_Mode = 1 Then
            optRKA_SimpleMode.Checked = True
        Else : optRKA_VRQMode.Checked = True
        End If

        sldrRKA_SimpleMode.Value = My.Settings.rka_SimpleLossyMode
        sldrRKA_VRQMode.Value = My.Settings.rka_VRQLossyMode
        chkRKA_SeparateStereoChannels.Checked = My.Settings.rka_SeparateStereoChannels
        chkRKA_StreamingFormat.Checked = My.Settings.rka_StreamingFormat

    End Sub

    ''' <summary>
    ''' Reverses LoadRKASettings and uses the same 1–3 and 1–2 codes. If no option in a group is
    ''' checked, the earlier code stays.
    ''' </summary>
    Public Sub SaveRKASettings()
        If optRKAFast.Checked = True Then My.Settings.rka_CompressionLevel = 1
        If optRKADefault.Checked = True Then My.Settings.rka_CompressionLevel = 2
        If optRKAMax.Checked = True Then My.Settings.rka_CompressionLevel = 3
        If optRKA_SimpleMode.Checked = True Then My.Settings.rka_Mode = 1
        If optRKA_VRQMode.Checked = True Then My.Settings.rka_Mode = 2
        My.Settings.rka_SimpleLossyMode = sldrRKA_SimpleMode.Value
        My.Settings.rka_VRQLossyMode = sldrRKA_VRQMode.Value
        My.Settings.rka_SeparateStereoChannels = chkRKA_SeparateStereoChannels.Checked
        My.Settings.rka_StreamingFormat = chkRKA_StreamingFormat.Checked
    End Sub
    '//ENDE
    '############################ WMA SETTINGS
    '//LOAD
    Public Sub LoadWMASettings()
        ' Frequency and channel options are set before the bitrate text, because their handlers
        ' can clear and refill cmbCBR_Bitrates.
        cmbWMAFrequency.Text = My.Settings.WMA_Frequency
        optWMACBR.Checked = My.Settings.WMA_CBR
        optWMAVBR.Checked = My.Settings.WMA_VBR
        optStereo.Checked = My.Settings.WMA_Stereo
        optMono.Checked = My.Settings.WMA_Mono
        cmbCBR_Bitrates.Text = My.Settings.WMA_CBRBitrates
        cmbVBR_Bitrates.Text = My.Settings.WMA_VBRBitrates

    End Sub

    Public Sub SaveWMASettings()

        My.Settings.WMA_Frequency = cmbWMAFrequency.Text
        My.Settings.WMA_CBR = optWMACBR.Checked
        My.Settings.WMA_VBR = optWMAVBR.Checked
        My.Settings.WMA_Stereo = optStereo.Checked
        My.Settings.WMA_Mono = optMono.Checked
        My.Settings.WMA_CBRBitrates = cmbCBR_Bitrates.Text
        My.Settings.WMA_VBRBitrates = cmbVBR_Bitrates.Text

    End Sub

    Public Sub LoadALSSettings()
        chkALS_APO.Checked = My.Settings.ALS_APO
        chkALS_ISC.Checked = My.Settings.ALS_ISC
        'if no ltp enabled ... disable ltp by setting po = 0 .. if ltp enabled, load po
        chkALS_LTP.Checked = If(My.Settings.ALS_PO <> 0, True, False)

        cmbALS_RLSMLS.Text = My.Settings.ALS_RLSMLS
        ' The saved PO must fall within the slider's range, or assigning Value throws.
        sldrALS_PO.Value = My.Settings.ALS_PO
        lblALS_PO.Text = My.Settings.ALS_PO
    End Sub
    ''' <summary>
    ''' ALS_LTP is written here but is not read back by LoadALSSettings, which uses ALS_PO instead.
    ''' </summary>
    Public Sub SaveALSSettings()
        My.Settings.ALS_APO = chkALS_APO.Checked
        My.Settings.ALS_ISC = chkALS_ISC.Checked
        My.Settings.ALS_LTP = chkALS_LTP.Checked
        My.Settings.ALS_RLSMLS = cmbALS_RLSMLS.Text
        My.Settings.ALS_PO = sldrALS_PO.Value
    End Sub

    Private Sub sldrALS_PO_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        lblALS_PO.Text = sldrALS_PO.Value
    End Sub
    '################################## WMA AUDIO
    Public Sub GetRatesWMACBR()

        ' Asks BASS WMA for the bitrates available at the chosen frequency and channel count (2
        ' for stereo, otherwise 1), then lists them. A missing codec, or frequency text that
        ' cannot convert to an integer, ends up in the Catch block, which reports an event.
        Try
            Dim rates As Long()
            rates = New Long(1) {}

            ' The list is cleared first, so a failed query leaves it empty rather than showing
            ' rates for the previous settings.
            cmbCBR_Bitrates.Items.Clear()

            Dim buff() As Integer
            If optStereo.Checked Then
                buff = Un4seen.Bass.AddOn.Wma.BassWma.BASS_WMA_EncodeGetRates(cmbWMAFrequency.Text, 2, Un4seen.Bass.AddOn.Wma.BASSWMAEncode.BASS_WMA_ENCODE_DEFAULT)
            Else
                buff = Un4seen.Bass.AddOn.Wma.BassWma.BASS_WMA_EncodeGetRates(cmbWMAFrequency.Text, 1, Un4seen.Bass.AddOn.Wma.BASSWMAEncode.BASS_WMA_ENCODE_DEFAULT)
            End If

            For Each it As Integer In buff
                cmbCBR_Bitrates.Items.Add(it)
            Next
        Catch ex As Exception
            Main.SetEvent("No wma codec installed.", 1)
        End Try
    End Sub
    Public Sub GetRatesWMAVBR()

    End Sub
    ''' <summary>
    ''' Only one of the two bitrate lists can be used at a time. Switching modes also refreshes the
    ''' rates for the list that becomes active.
    ''' </summary>
    Private Sub optWMACBR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optWMACBR.CheckedChanged
        If optWMACBR.Checked = True Then
            cmbVBR_Bitrates.Enabled = False
            cmbCBR_Bitrates.Enabled = True
            GetRatesWMACBR()
        Else
            cmbVBR_Bitrates.Enabled = True
            cmbCBR_Bitrates.Enabled = False
            GetRatesWMAVBR()
        End If

    End Sub
    ''' <summary>
    ''' A change in channel count changes which rates exist, so the list is queried again for the
    ''' current mode.
    ''' </summary>
    Private Sub optStereo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optStereo.CheckedChanged
        If optWMACBR.Checked = True Then
            GetRatesWMACBR()
        Else
            GetRatesWMAVBR()
        End If
    End Sub

    Private Sub optMono_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optMono.CheckedChanged
        If optWMACBR.Checked = True Then
            GetRatesWMACBR()
        Else
            GetRatesWMAVBR()
        End If
    End Sub

    ''' <summary>
    ''' The available rates also depend on frequency, so a new selection triggers a fresh query.
    ''' </summary>
    Private Sub cmbWMAFrequency_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbWMAFrequency.SelectedIndexChanged
        If optWMACBR.Checked = True Then
            GetRatesWMACBR()
        Else
            GetRatesWMAVBR()
        End If
    End Sub


    Public Sub SaveAll()

    End Sub
#End Region

    ''' <summary>
    ''' Speex VBR and ABR exclude each other, but both may be off.
    ''' </summary>
    Private Sub chkSPX_VBR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSPX_VBR.CheckedChanged
        If chkSPX_VBR.Checked = True Then chkSPX_ABR.Checked = False

    End Sub

    Private Sub chkSPX_ABR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSPX_ABR.CheckedChanged
        If chkSPX_ABR.Checked = True Then chkSPX_VBR.Checked = False
    End Sub

    ''' <summary>
    ''' Exactly one of Nero AAC VBR and CBR stays checked, because clearing one checks the other.
    ''' The handlers do not loop endlessly: assigning a checkbox the value it already has raises no
    ''' CheckedChanged event.
    ''' </summary>
    Private Sub chkNeroAAC_VBR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNeroAAC_VBR.CheckedChanged
        If chkNeroAAC_VBR.Checked = True Then
            chkNeroAAC_CBR.Checked = False
        Else
            chkNeroAAC_CBR.Checked = True
        End If

    End Sub

    Private Sub chkNeroAAC_CBR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNeroAAC_CBR.CheckedChanged
        If chkNeroAAC_CBR.Checked = True Then
            chkNeroAAC_VBR.Checked = False
        Else
            chkNeroAAC_VBR.Checked = True
        End If
    End Sub

    'OGG Vorbis
    Private Sub chkOGGEnableCBR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOGGEnableCBR.CheckedChanged
        ' Checking one OGG mode clears the other two. If all three end up cleared, Quality is
        ' checked again, so one mode is always selected.
        If chkOGGEnableCBR.Checked = True Then
            chkOGGEnableVBR.Checked = False
            chkOGGEnableQuality.Checked = False

        End If

        ' Example: the user clears CBR while VBR and Quality are already off. Quality gets
        ' checked, and its own handler then clears the other two, which are already off.
        If chkOGGEnableCBR.Checked = False And chkOGGEnableVBR.Checked = False And chkOGGEnableQuality.Checked = False Then
            chkOGGEnableQuality.Checked = True
        End If
    End Sub

    Private Sub chkOGGEnableVBR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOGGEnableVBR.CheckedChanged
        If chkOGGEnableVBR.Checked = True Then
            chkOGGEnableCBR.Checked = False
            chkOGGEnableQuality.Checked = False
        End If

        If chkOGGEnableCBR.Checked = False And chkOGGEnableVBR.Checked = False And chkOGGEnableQuality.Checked = False Then
            chkOGGEnableQuality.Checked = True
        End If
    End Sub

    Private Sub chkOGGEnableQuality_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOGGEnableQuality.CheckedChanged
        If chkOGGEnableQuality.Checked = True Then
            chkOGGEnableVBR.Checked = False
            chkOGGEnableCBR.Checked = False
        End If

        If chkOGGEnableCBR.Checked = False And chkOGGEnableVBR.Checked = False And chkOGGEnableQuality.Checked = False Then
            chkOGGEnableQuality.Checked = True
        End If
    End Sub

    Private Sub sldrOGGQuality_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
        sldrOggQuality.Text = sldrOggQuality.Value
    End Sub

#Region "LoadLanguage "


    ''' <summary>
    ''' Reads Languages\&lt;strLan&gt;.lng under the application folder line by line until the end
    ''' of the file. When it meets the "[Encoder-GUI]" header, the next four lines become the
    ''' captions of Help, Save, Save &amp; Exit and Close, in that order.
    ''' </summary>
    Public Sub LoadLanguage(ByVal strLan As String)
        Dim sPath As String
        sPath = My.Application.Info.DirectoryPath & "\Languages\" & strLan & ".lng"
        Dim strline As String = ""
        Try
            Dim str As New System.IO.StreamReader(sPath)


            Do
                strline = str.ReadLine
                If strline = "[Encoder-GUI]" Then

                    strline = str.ReadLine
                    Me.btnHelp.Text = strline
                    strline = str.ReadLine
                    Me.btnSave.Text = strline
                    strline = str.ReadLine
                    Me.btnSaveExit.Text = strline
                    strline = str.ReadLine
                    Me.btnClose.Text = strline

                End If
            Loop Until strline Is Nothing

            ' Any failure to open or read the file is swallowed, so the buttons keep their current
            ' captions.
            str.Close()


        Catch ex As Exception

        End Try

        ' The culture and right-to-left steps run whether or not the language file was read.
        CLanguageUI(Main.cCulture)
        RtLChange(Main.RtL)
    End Sub

#End Region

#Region "RightLanguage"
    ''' <summary>
    ''' Passes the culture name to cLangauge.ChangeCultureUI.
    ''' </summary>
    Public Sub CLanguageUI(ByVal strLan As String)
        Dim culturesclas As New cLangauge
        culturesclas.ChangeCultureUI(strLan)
    End Sub
    Public Sub RtLChange(ByVal RightToLeftv As Integer)
    End Sub

#End Region
    'TwoLame
    '------------------------------------------------
    Private Sub chkTwoLame_EnableVBR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTwoLame_EnableVBR.CheckedChanged
        ' The upper bitrate combo and its label, Label51, can only be used while TwoLame VBR is
        ' enabled.
        If chkTwoLame_EnableVBR.Checked = True Then
            cmbTwoLame_UpperBitrate.Enabled = True
            Label51.Enabled = True
        Else : cmbTwoLame_UpperBitrate.Enabled = False
            Label51.Enabled = False
        End If
    End Sub

    Private Sub sldrLPACPriority_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub tvEncoder_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvEncoder.AfterSelect
        ' The encoder nodes come in the order of these pages; the root node shows the Encoder/Decoder
        ' page.
        Dim frames() As Control = {frameAAC, frameALS, frameFLAC, frameLA, frameLPAC, frameAPE, frameMP2, frameLame, frameMPC, frameOGG, frameOFR, frameRKA, frameSHN, frameSpeex, frameTAK, frameTTA, frameWV, frameWMA}
        ' The root node (one with no parent) shows the general Encoder page and hides every codec
        ' frame. Any other node shows the frame at its index within its parent, so index 0 shows
        ' AAC and index 7 shows Lame. An index of 18 or more leaves every frame hidden.
        frameEncoder.Visible = e.Node.Parent Is Nothing
        For i As Integer = 0 To frames.Length - 1
            frames(i).Visible = e.Node.Parent IsNot Nothing AndAlso e.Node.Index = i
        Next
    End Sub

    Private Sub Encoder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The Load helpers fill the controls before LoadSettings and LoadLanguage run. Their
        ' assignments can raise the CheckedChanged handlers, such as the WMA rate refresh, while
        ' the form is loading.
        LoadSPXSettings()
        LoadRKASettings()
        LoadWMASettings()
        LoadALSSettings()
        LoadSettings()
        LoadLanguage(My.Settings.Language)
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    'Lame: constant bitrate, variable bitrate, VBR quality and preset exclude each other
    Private Sub chkLameMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCBR.CheckedChanged, chkVBR.CheckedChanged, chkVBRQuality.CheckedChanged, chkPreset.CheckedChanged
        ' Only reacts to a box being checked, so unchecking can leave all four Lame modes clear.
        ' Clearing the other boxes re-enters this handler, which exits at once because those boxes
        ' are now unchecked.
        If sender.Checked = False Then Exit Sub
        For Each chk As CheckBox In New CheckBox() {chkCBR, chkVBR, chkVBRQuality, chkPreset}
            If chk IsNot sender Then chk.Checked = False
        Next
    End Sub

    'WavPack
    Private Sub sldrWVHybridCompression_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldrWVHybridCompression.Scroll, sldrWVHybridCompression.ValueChanged
        ' Handles both Scroll and ValueChanged, so the kbps label follows both dragging and
        ' changes made in code.
        lblkbps.Text = sldrWVHybridCompression.Value
    End Sub
End Class
End Namespace
