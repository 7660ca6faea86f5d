' Stand-in for the maker's gx_UpdateEngine library, of which the transcoder only calls New ("Open
' Updatedialog"): New asks the update site for the newest version of each encoder add-in's DLL
' (encoders.html, one "file<TAB>version" a line) and tells in a message box which of the encoder
' add-ins beside the program (public classes of its DLLs with the interface IPlugin) have a newer one there.
Namespace gx_UpdateEngine
Public Class cUpdateBase
    Public Sub New()
        Dim text As String = ""
        Try
            Dim latest = New Net.WebClient().DownloadString("http://down.updates.example/update/encoders.html").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) l.Trim().Split(CChar(vbTab))).ToDictionary(Function(f) f(0).ToLower(), Function(f) New Version(f(1)))
            For Each dll As String In IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*.dll")
                Dim types() As Type = {}
                Try
                    types = Reflection.Assembly.LoadFrom(dll).GetTypes()
                Catch ex As Exception
                End Try
                Dim file = IO.Path.GetFileName(dll).ToLower()
                For Each t In types.Where(Function(c) c.IsPublic AndAlso Not c.IsAbstract AndAlso c.GetInterface("AddIns.Interfaces.IPlugin", True) IsNot Nothing)
                    Dim have As New Version(FileVersionInfo.GetVersionInfo(dll).FileVersion)
                    text &= t.FullName & "  " & have.ToString() & If(latest.ContainsKey(file) AndAlso latest(file) > have, "  ->  " & latest(file).ToString() & " available", "  up to date") & vbCrLf
                Next
            Next
        Catch ex As Exception
            text = "Error during encoder update: " & ex.Message
        End Try
        MsgBox("Installed encoders:" & vbCrLf & text, MsgBoxStyle.Information, "Encoder update")
    End Sub
End Class
End Namespace
