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

End Class
End Namespace
