' The maker's gx_UpdateEngine library, of which the program only calls New: the encoder update asks
' the update site for the newest version of each encoder add-in's DLL (encoders.html, one
' "file<TAB>version" a line) and tells which installed encoders have a newer one there.
Namespace gx_UpdateEngine
Public Class cUpdateBase
    Public Sub New()
        Dim found = AddIns.landezo.net.PluginServices.FindPlugins(My.Application.Info.DirectoryPath, "AddIns.Interfaces.IPlugin")
        Dim text As String = ""
        Try
            Dim latest = New Net.WebClient().DownloadString(AddIns.landezo.net.cAutoUpdate.UpdateSite & "encoders.html").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) l.Trim().Split(CChar(vbTab))).ToDictionary(Function(f) f(0).ToLower(), Function(f) New Version(f(1)))
            For Each p In If(found, {})
                Dim file = IO.Path.GetFileName(p.AssemblyPath).ToLower()
                Dim have As New Version(FileVersionInfo.GetVersionInfo(p.AssemblyPath).FileVersion)
                text &= p.ClassName & "  " & have.ToString() & If(latest.ContainsKey(file) AndAlso latest(file) > have, "  ->  " & latest(file).ToString() & " available", "  up to date") & vbCrLf
            Next
        Catch ex As Exception
            text = "Error during encoder update: " & ex.Message
        End Try
        MsgBox("Installed encoders:" & vbCrLf & text, MsgBoxStyle.Information, "Encoder update")
    End Sub
End Class
End Namespace
