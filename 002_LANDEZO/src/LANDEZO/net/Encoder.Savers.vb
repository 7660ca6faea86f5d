Namespace LANDEZO.net
Partial Class Encoder

    ' Like the other per-format savers: they only assign My.Settings; btnSaveExit saves.
    Public Sub saveNeroAACSettings()
        My.Settings.NeroAAC_VBR = chkNeroAAC_VBR.Checked
        My.Settings.NeroAAC_CBR = chkNeroAAC_CBR.Checked
        My.Settings.NeroAAC_VBRSetting = cmbNeroAAC_VBR.Text
        My.Settings.NeroAAC_CBRSetting = cmbNeroAAC_CBR.Text
        My.Settings.NeroAAC_QualityHigh = optNeroAAC_High.Checked
        My.Settings.NeroAAC_QualityLow = optNeroAAC_Fast.Checked
        My.Settings.NeroAAC_Profile = cmbNeroAAC_Profile.Text
    End Sub

    Public Sub SaveWinampAAC()
        My.Settings.WinAMPAAC_Bitrate = CInt(Val(cmbWinAMP_Bitrate.Text))
        My.Settings.WinAMPAAC_DisableParametricStereo = chkWinAMPAAC_DisableParametricStereo.Checked
        My.Settings.WinAMPAAC_PreferIndependentStero = optWinAMPAAC_PreferIndependentStero.Checked
        My.Settings.WinAMPAAC_PreferDualChannel = optWinAMPAAC_PreferDualChannel.Checked
        My.Settings.WinAMPAAC_ProduceMPEG2 = chkWinAMPAAC_ProduceMPEG2.Checked
        My.Settings.WinAMPAAC_UseLCAAC = optWinAMPAAC_UseLCAAC.Checked
        My.Settings.WinAMPAAC_UseAACPlus = optWinAMPAAC_UseAACPlus.Checked
        My.Settings.WinAMPAAC_WrapToMPEG4 = chkWinAMPAAC_WrapToMPEG4.Checked
    End Sub

    Public Sub SaveTwoLame()
        My.Settings.TwoLame_Bitrate = cmbTwoLame_Bitrate.Text
        My.Settings.TwoLame_VBR = chkTwoLame_EnableVBR.Checked
        My.Settings.TwoLame_UpperBitrate = cmbTwoLame_UpperBitrate.Text
        My.Settings.TwoLame_Downmix = chkTwoLame_Downmix.Checked
        My.Settings.TwoLame_QuickNum = chkTwoLame_QuickNum.Checked
        My.Settings.TwoLame_SingleFrame = chkTwoLame_SingleFrame.Checked
        My.Settings.TwoLame_Channels = cmbTwoLame_ChannelMode.Text
        My.Settings.TwoLame_DeEmphasis = chkTwoLame_DeEmphasis.Checked
        My.Settings.TwoLame_Copyright = chkTwoLame_Copyright.Checked
        My.Settings.TwoLame_Protected = chkTwoLame_Protect.Checked
        My.Settings.TwoLame_Original = chkTwoLame_Original.Checked
    End Sub

    ''' <summary>
    ''' The reverse of btnSaveExit_Click and the savers above, for the encoders without a Load*Settings
    ''' routine: each control shows the setting it is saved to, each option group its stored choice.
    ''' </summary>
    Public Sub LoadSettings()
        For Each pair As String In Split("cmbFrequency=Frequency cmbChannels=Channels chkISO=StrictISO chkNOFilter=KeepAllFrequencies chkShortBlocks=DisableShortBlocks chkCopyright=MarkAsCopyright chkNonOriginal=NonOriginal " &
                "chkCBR=UseCBR cmbCBR=CBRBitrate chkVBR=UseVBR cmbMinBitrate=MinVBR cmbMaxBitrate=MaxVBR chkVBRQuality=UseQuality sldrQuality=Quality " &
                "chkWriteVBRHeader=WriteVBRHeader chkStrictlyMinBitrate=StrictlyMinBitrate chkVBRTag=DisabelVBRTag chkPreset=UsePreset cmbFlacCompression=FlacCompression cmbMPCCompression=MpcCompression cmbOFROptimize=OfrOptimize " &
                "cmbOGGFrequency=OGGFrequency cmbOGGChannels=OGGChannels chkOGGEnableCBR=OGGEnableCBR cmbOGGBitrate=OGGBitrate chkOGGEnableVBR=OGGEnableVBR cmbOGGMinBitrate=OGGMinBitrate cmbOGGMaxBitrate=OGGMaxBitrate " &
                "chkOGGEnableQuality=OGGEnableQuality sldrOggQuality=OGGQuality chkWVEnableHybridCompression=WVEnableHybridCompression sldrWVHybridCompression=WVKbps chkWVNoiseShapingOverride=WVNoiseShapingOverride chkWVCalculateAveragePeak=WVCalculatePeak chkWVCreateCorrectionFile=WVCreateCorrectionFile " &
                "chkWVMaximumHybridCompression=WVMaximumHybridCompression chkWVFastMode=WVFastMode chkWVRinInLowPriority=WVRunAtLowPriority cmbMonkeyCompression=MonkeyCoompression optAACBitrate=AACBitrate optAACQuality=AACQuality sldrAACBitrate=AACBitrateValue " &
                "optAACMpeg2=AACMpeg2 optAACMpeg4=AACMpeg4 cmbMP2Profile=MP2Profile cmbMP2Frequency=MP2Frequency cmbMP2Bitrate=MP2Bitrate chkLACompession=LACompression chkLANoSeek=LANoSeek " &
                "chkLPACCheckAccurateDecoding=LPACCheckForAccurateDecoding cmbLPACCompression=LPACCompression chkLPACIndependentStereoCoding=LPACIndependentStereoCoding chkLPACRandomAccess=LPACRandomAccess sldrLPACPriority=LPACPriority chkNero_2Pass=Nero_2Pass chkNero_HintTrack=Nero_HintTrack " &
                "chkFLAC_Adaptiv=FLAC_Adaptive chkFLAC_Exhaustive=FLAC_Exhaustive chkFLAC_NonSubsetFiles=FLAC_NonSubsetFiles chkFLAC_ReplayGain=FLAC_ReplayGain chkFLAC_TryModSide=FLAC_TryModSide chkFLAC_Verify=FLAC_Verify optMP2_FFMPEG=mp2_UseFFMPEG " &
                "optMP2_TooLame=mp2_UseTooLame optMP2_TwoLame=mp2_UseTwoLame chkNeroAAC_VBR=NeroAAC_VBR chkNeroAAC_CBR=NeroAAC_CBR cmbNeroAAC_VBR=NeroAAC_VBRSetting cmbNeroAAC_CBR=NeroAAC_CBRSetting optNeroAAC_High=NeroAAC_QualityHigh " &
                "optNeroAAC_Fast=NeroAAC_QualityLow cmbNeroAAC_Profile=NeroAAC_Profile cmbWinAMP_Bitrate=WinAMPAAC_Bitrate chkWinAMPAAC_DisableParametricStereo=WinAMPAAC_DisableParametricStereo optWinAMPAAC_PreferIndependentStero=WinAMPAAC_PreferIndependentStero optWinAMPAAC_PreferDualChannel=WinAMPAAC_PreferDualChannel chkWinAMPAAC_ProduceMPEG2=WinAMPAAC_ProduceMPEG2 " &
                "optWinAMPAAC_UseLCAAC=WinAMPAAC_UseLCAAC optWinAMPAAC_UseAACPlus=WinAMPAAC_UseAACPlus chkWinAMPAAC_WrapToMPEG4=WinAMPAAC_WrapToMPEG4 cmbTwoLame_Bitrate=TwoLame_Bitrate chkTwoLame_EnableVBR=TwoLame_VBR cmbTwoLame_UpperBitrate=TwoLame_UpperBitrate chkTwoLame_Downmix=TwoLame_Downmix " &
                "chkTwoLame_QuickNum=TwoLame_QuickNum chkTwoLame_SingleFrame=TwoLame_SingleFrame cmbTwoLame_ChannelMode=TwoLame_Channels chkTwoLame_DeEmphasis=TwoLame_DeEmphasis chkTwoLame_Copyright=TwoLame_Copyright chkTwoLame_Protect=TwoLame_Protected chkTwoLame_Original=TwoLame_Original")
            Dim c As Control = Controls.Find(Split(pair, "=")(0), True)(0)
            CallByName(c, If(TypeOf c Is CheckBox OrElse TypeOf c Is RadioButton, "Checked", If(TypeOf c Is TrackBar, "Value", "Text")), CallType.Let, My.Settings(Split(pair, "=")(1)))
        Next
        If My.Settings.PresetType >= 1 And My.Settings.PresetType <= 6 Then CType({optMedium, optFastStandard, optStandard, optFastExtreme, optExtreme, optInsane}(My.Settings.PresetType - 1), RadioButton).Checked = True
        If My.Settings.Nero_Method >= 1 And My.Settings.Nero_Method <= 3 Then CType({optNero_Quality, optNero_BR, optNero_CBR}(My.Settings.Nero_Method - 1), RadioButton).Checked = True
        optFAAC.Checked = My.Settings.AACEncoder = "faac" : optNeroDigital.Checked = My.Settings.AACEncoder = "nero"
        optNeroAAC.Checked = My.Settings.AACEncoder = "neroaac" : optWinAMPAAC.Checked = My.Settings.AACEncoder = "winampaac+"
    End Sub

End Class
End Namespace
