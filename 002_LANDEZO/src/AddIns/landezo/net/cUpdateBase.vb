Namespace gx_UpdateEngine
''' <summary>
''' The encoder update dialog: lists the encoder add-ins in the program's folder with their versions.
''' </summary>
Public Class cUpdateBase
    Public Sub New()
        Dim dir As String = My.Application.Info.DirectoryPath
        Dim found = AddIns.landezo.net.PluginServices.FindPlugins(dir, "AddIns.Interfaces.IPlugin")
        Dim text As String = ""
        If found IsNot Nothing Then
            For Each p In found
                text &= p.ClassName & "  " & FileVersionInfo.GetVersionInfo(p.AssemblyPath).FileVersion & vbCrLf
            Next
        End If
        MsgBox("Installed encoders:" & vbCrLf & text, MsgBoxStyle.Information, "Encoder update")
    End Sub
End Class
End Namespace
