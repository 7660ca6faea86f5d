Namespace LANDEZO.net
Partial Class Encoder

    ' Like the other per-format savers: they only assign My.Settings; btnSaveExit saves.
    Public Sub saveNeroAACSettings()
        ' The VBR and CBR boxes are stored as two separate flags, and LoadSettings restores each
        ' flag to its own box.
        My.Settings.NeroAAC_VBR = chkNeroAAC_VBR.Checked
        My.Settings.NeroAAC_CBR = chkNeroAAC_CBR.Checked
        ' Combo boxes are saved by their current Text, not their index, so LoadSettings puts back
        ' the exact string that was shown.
        My.Settings.NeroAAC_VBRSetting = cmbNeroAAC_VBR.Text
        My.Settings.NeroAAC_CBRSetting = cmbNeroAAC_CBR.Text
        ' Each option of the quality pair gets its own boolean rather than one shared choice
        ' value, as the WinAMP AAC pairs below do too.
        My.Settings.NeroAAC_QualityHigh = optNeroAAC_High.Checked
        My.Settings.NeroAAC_QualityLow = optNeroAAC_Fast.Checked
        My.Settings.NeroAAC_Profile = cmbNeroAAC_Profile.Text
    End Sub

    ''' <summary>
    ''' Stores the WinAMP AAC controls. Unlike the other savers, it keeps the bitrate as a number
    ''' rather than as the combo text.
    ''' </summary>
    Public Sub SaveWinampAAC()
        ' Val reads the leading number and ignores the rest, so "128 kbps" stores 128 and text
        ' without a leading number stores 0. LoadSettings later shows only the number, "128" or
        ' "0".
        My.Settings.WinAMPAAC_Bitrate = CInt(Val(cmbWinAMP_Bitrate.Text))
        My.Settings.WinAMPAAC_DisableParametricStereo = chkWinAMPAAC_DisableParametricStereo.Checked
        ' The two stereo preferences and the two encoder variants below are saved as one boolean
        ' per option.
        My.Settings.WinAMPAAC_PreferIndependentStero = optWinAMPAAC_PreferIndependentStero.Checked
        My.Settings.WinAMPAAC_PreferDualChannel = optWinAMPAAC_PreferDualChannel.Checked
        My.Settings.WinAMPAAC_ProduceMPEG2 = chkWinAMPAAC_ProduceMPEG2.Checked
        My.Settings.WinAMPAAC_UseLCAAC = optWinAMPAAC_UseLCAAC.Checked
        My.Settings.WinAMPAAC_UseAACPlus = optWinAMPAAC_UseAACPlus.Checked
        My.Settings.WinAMPAAC_WrapToMPEG4 = chkWinAMPAAC_WrapToMPEG4.Checked
    End Sub

    ''' <summary>
    ''' TwoLame bitrates, unlike the WinAMP one, are stored as raw combo text with no parsing.
    ''' </summary>
    Public Sub SaveTwoLame()
        My.Settings.TwoLame_Bitrate = cmbTwoLame_Bitrate.Text
        My.Settings.TwoLame_VBR = chkTwoLame_EnableVBR.Checked
        ' The upper bitrate is saved whatever the VBR box shows, so it survives while VBR is off.
        My.Settings.TwoLame_UpperBitrate = cmbTwoLame_UpperBitrate.Text
        My.Settings.TwoLame_Downmix = chkTwoLame_Downmix.Checked
        My.Settings.TwoLame_QuickNum = chkTwoLame_QuickNum.Checked
        My.Settings.TwoLame_SingleFrame = chkTwoLame_SingleFrame.Checked
        ' The channel mode is kept as the combo's text, so LoadSettings restores it by text rather
        ' than by list position.
        My.Settings.TwoLame_Channels = cmbTwoLame_ChannelMode.Text
        My.Settings.TwoLame_DeEmphasis = chkTwoLame_DeEmphasis.Checked
        My.Settings.TwoLame_Copyright = chkTwoLame_Copyright.Checked
        My.Settings.TwoLame_Protected = chkTwoLame_Protect.Checked
        ' Each TwoLame checkbox maps to one boolean setting, and LoadSettings reads them back in
        ' the same order.
        My.Settings.TwoLame_Original = chkTwoLame_Original.Checked
    End Sub

    ''' <summary>
    ''' The reverse of btnSaveExit_Click and the savers above, for the encoders without a Load*Settings
    ''' routine: each control shows the setting it is saved to, each option group its stored choice.
    ''' </summary>
    Public Sub LoadSettings()
        ' Values are assigned straight from the settings with no conversion or checks, one encoder
        ' section after another.
        cmbFrequency.Text = My.Settings.Frequency
        cmbChannels.Text = My.Settings.Channels
        chkISO.Checked = My.Settings.StrictISO
        chkNOFilter.Checked = My.Settings.KeepAllFrequencies
        chkShortBlocks.Checked = My.Settings.DisableShortBlocks
        chkCopyright.Checked = My.Settings.MarkAsCopyright
        chkNonOriginal.Checked = My.Settings.NonOriginal
        chkCBR.Checked = My.Settings.UseCBR
        cmbCBR.Text = My.Settings.CBRBitrate
        chkVBR.Checked = My.Settings.UseVBR
        cmbMinBitrate.Text = My.Settings.MinVBR
        cmbMaxBitrate.Text = My.Settings.MaxVBR
        chkVBRQuality.Checked = My.Settings.UseQuality
        ' The stored quality goes into the slider unchanged, and nothing here clamps it to the
        ' slider's range.
        sldrQuality.Value = My.Settings.Quality
        chkWriteVBRHeader.Checked = My.Settings.WriteVBRHeader
        chkStrictlyMinBitrate.Checked = My.Settings.StrictlyMinBitrate
        ' The box is bound to the DisabelVBRTag setting, so a checked box means that stored flag
        ' is True.
        chkVBRTag.Checked = My.Settings.DisabelVBRTag
        chkPreset.Checked = My.Settings.UsePreset
        cmbFlacCompression.Text = My.Settings.FlacCompression
        cmbMPCCompression.Text = My.Settings.MpcCompression
        cmbOFROptimize.Text = My.Settings.OfrOptimize
        cmbOGGFrequency.Text = My.Settings.OGGFrequency
        cmbOGGChannels.Text = My.Settings.OGGChannels
        chkOGGEnableCBR.Checked = My.Settings.OGGEnableCBR
        cmbOGGBitrate.Text = My.Settings.OGGBitrate
        chkOGGEnableVBR.Checked = My.Settings.OGGEnableVBR
        cmbOGGMinBitrate.Text = My.Settings.OGGMinBitrate
        cmbOGGMaxBitrate.Text = My.Settings.OGGMaxBitrate
        chkOGGEnableQuality.Checked = My.Settings.OGGEnableQuality
        ' Like the LAME quality slider, the OGG, WavPack, AAC and LPAC sliders get their stored
        ' numbers without clamping.
        sldrOggQuality.Value = My.Settings.OGGQuality
        chkWVEnableHybridCompression.Checked = My.Settings.WVEnableHybridCompression
        sldrWVHybridCompression.Value = My.Settings.WVKbps
        chkWVNoiseShapingOverride.Checked = My.Settings.WVNoiseShapingOverride
        chkWVCalculateAveragePeak.Checked = My.Settings.WVCalculatePeak
        chkWVCreateCorrectionFile.Checked = My.Settings.WVCreateCorrectionFile
        chkWVMaximumHybridCompression.Checked = My.Settings.WVMaximumHybridCompression
        chkWVFastMode.Checked = My.Settings.WVFastMode
        chkWVRinInLowPriority.Checked = My.Settings.WVRunAtLowPriority
        cmbMonkeyCompression.Text = My.Settings.MonkeyCoompression
        ' Option pairs such as these are restored from one boolean each. Both assignments run, and
        ' the second one runs last.
        optAACBitrate.Checked = My.Settings.AACBitrate
        optAACQuality.Checked = My.Settings.AACQuality
        sldrAACBitrate.Value = My.Settings.AACBitrateValue
        optAACMpeg2.Checked = My.Settings.AACMpeg2
        optAACMpeg4.Checked = My.Settings.AACMpeg4
        cmbMP2Profile.Text = My.Settings.MP2Profile
        cmbMP2Frequency.Text = My.Settings.MP2Frequency
        cmbMP2Bitrate.Text = My.Settings.MP2Bitrate
        chkLACompession.Checked = My.Settings.LACompression
        chkLANoSeek.Checked = My.Settings.LANoSeek
        chkLPACCheckAccurateDecoding.Checked = My.Settings.LPACCheckForAccurateDecoding
        cmbLPACCompression.Text = My.Settings.LPACCompression
        chkLPACIndependentStereoCoding.Checked = My.Settings.LPACIndependentStereoCoding
        chkLPACRandomAccess.Checked = My.Settings.LPACRandomAccess
        sldrLPACPriority.Value = My.Settings.LPACPriority
        chkNero_2Pass.Checked = My.Settings.Nero_2Pass
        chkNero_HintTrack.Checked = My.Settings.Nero_HintTrack
        chkFLAC_Adaptiv.Checked = My.Settings.FLAC_Adaptive
        chkFLAC_Exhaustive.Checked = My.Settings.FLAC_Exhaustive
        chkFLAC_NonSubsetFiles.Checked = My.Settings.FLAC_NonSubsetFiles
        chkFLAC_ReplayGain.Checked = My.Settings.FLAC_ReplayGain
        chkFLAC_TryModSide.Checked = My.Settings.FLAC_TryModSide
        chkFLAC_Verify.Checked = My.Settings.FLAC_Verify
        ' The three MP2 encoder choices each have their own boolean, assigned in the order FFMPEG,
        ' TooLame, TwoLame.
        optMP2_FFMPEG.Checked = My.Settings.mp2_UseFFMPEG
        optMP2_TooLame.Checked = My.Settings.mp2_UseTooLame
        optMP2_TwoLame.Checked = My.Settings.mp2_UseTwoLame
        chkNeroAAC_VBR.Checked = My.Settings.NeroAAC_VBR
        chkNeroAAC_CBR.Checked = My.Settings.NeroAAC_CBR
        cmbNeroAAC_VBR.Text = My.Settings.NeroAAC_VBRSetting
        cmbNeroAAC_CBR.Text = My.Settings.NeroAAC_CBRSetting
        optNeroAAC_High.Checked = My.Settings.NeroAAC_QualityHigh
        optNeroAAC_Fast.Checked = My.Settings.NeroAAC_QualityLow
        cmbNeroAAC_Profile.Text = My.Settings.NeroAAC_Profile
        ' The integer saved by SaveWinampAAC becomes the combo text, so a saved 0 shows as "0".
        cmbWinAMP_Bitrate.Text = My.Settings.WinAMPAAC_Bitrate
        chkWinAMPAAC_DisableParametricStereo.Checked = My.Settings.WinAMPAAC_DisableParametricStereo
        optWinAMPAAC_PreferIndependentStero.Checked = My.Settings.WinAMPAAC_PreferIndependentStero
        optWinAMPAAC_PreferDualChannel.Checked = My.Settings.WinAMPAAC_PreferDualChannel
        chkWinAMPAAC_ProduceMPEG2.Checked = My.Settings.WinAMPAAC_ProduceMPEG2
        optWinAMPAAC_UseLCAAC.Checked = My.Settings.WinAMPAAC_UseLCAAC
        optWinAMPAAC_UseAACPlus.Checked = My.Settings.WinAMPAAC_UseAACPlus
        chkWinAMPAAC_WrapToMPEG4.Checked = My.Settings.WinAMPAAC_WrapToMPEG4
        cmbTwoLame_Bitrate.Text = My.Settings.TwoLame_Bitrate
        chkTwoLame_EnableVBR.Checked = My.Settings.TwoLame_VBR
        cmbTwoLame_UpperBitrate.Text = My.Settings.TwoLame_UpperBitrate
        chkTwoLame_Downmix.Checked = My.Settings.TwoLame_Downmix
        chkTwoLame_QuickNum.Checked = My.Settings.TwoLame_QuickNum
        chkTwoLame_SingleFrame.Checked = My.Settings.TwoLame_SingleFrame
        cmbTwoLame_ChannelMode.Text = My.Settings.TwoLame_Channels
        chkTwoLame_DeEmphasis.Checked = My.Settings.TwoLame_DeEmphasis
        chkTwoLame_Copyright.Checked = My.Settings.TwoLame_Copyright
        chkTwoLame_Protect.Checked = My.Settings.TwoLame_Protected
        chkTwoLame_Original.Checked = My.Settings.TwoLame_Original
        ' PresetType picks one of six presets by number; for example, 3 checks optStandard. A
        ' value outside 1 to 6 checks none and leaves the preset options as they were.
        If My.Settings.PresetType = 1 Then optMedium.Checked = True
        If My.Settings.PresetType = 2 Then optFastStandard.Checked = True
        If My.Settings.PresetType = 3 Then optStandard.Checked = True
        If My.Settings.PresetType = 4 Then optFastExtreme.Checked = True
        If My.Settings.PresetType = 5 Then optExtreme.Checked = True
        If My.Settings.PresetType = 6 Then optInsane.Checked = True
        ' Nero_Method works the same way with three values: 1 checks optNero_Quality, 2 optNero_BR
        ' and 3 optNero_CBR. Any other value changes nothing.
        If My.Settings.Nero_Method = 1 Then optNero_Quality.Checked = True
        If My.Settings.Nero_Method = 2 Then optNero_BR.Checked = True
        If My.Settings.Nero_Method = 3 Then optNero_CBR.Checked = True
        ' AACEncoder is compared as a whole string, and each of the four options gets True or
        ' False. So, unlike the numbered settings above, an unknown value such as "faac2" leaves
        ' all four unchecked.
        optFAAC.Checked = My.Settings.AACEncoder = "faac"
        optNeroDigital.Checked = My.Settings.AACEncoder = "nero"
        optNeroAAC.Checked = My.Settings.AACEncoder = "neroaac"
        ' The stored key for this option carries a trailing plus, "winampaac+", which must match
        ' exactly.
        optWinAMPAAC.Checked = My.Settings.AACEncoder = "winampaac+"
    End Sub

End Class
End Namespace
