Namespace My

    ' The My.Settings accessor that belongs beside MySettings.Designer.vb.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.My.MySettings
            Get
                ' Returns the shared MySettings.Default instance, so every My.Settings access,
                ' such as My.Settings.outDir in SelectDestPath, reads and writes the same object.
                Return Global.My.MySettings.Default
            End Get
        End Property
    End Module

End Namespace
