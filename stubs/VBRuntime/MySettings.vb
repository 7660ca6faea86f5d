' Mends, in each program's My.Settings, a fault of Mono's settings file provider, which the
' programs' settings jobs meet here: a setting whose value was not changed since the load is written
' as an empty value, so the next start reads "" for it. Marking each value as set keeps what it holds.
' And a folder setting at its Windows default C:\ (no folder here) names the user's home folder.
Namespace My

    Partial Friend NotInheritable Class MySettings
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each v As Global.System.Configuration.SettingsPropertyValue In PropertyValues
                v.PropertyValue = v.PropertyValue
            Next
        End Sub

        Private Sub MySettings_SettingsLoaded(ByVal sender As Object, ByVal e As Global.System.Configuration.SettingsLoadedEventArgs) Handles Me.SettingsLoaded
            For Each v As Global.System.Configuration.SettingsPropertyValue In PropertyValues
                If "C:\".Equals(v.PropertyValue) Then v.PropertyValue = Global.System.Environment.GetFolderPath(Global.System.Environment.SpecialFolder.UserProfile)
            Next
        End Sub
    End Class

End Namespace
