' Stand-in for the maker's gx_UpdateEngine library, of which the transcoder only calls New ("Open
' Updatedialog"): New asks the update site for the newest version of each encoder add-in's DLL
' (encoders.html, one "file<TAB>version" a line) and tells in a message box, for each of those DLLs
' beside the program, whether a newer version is there.
Namespace gx_UpdateEngine
Public Class cUpdateBase
    Public Sub New()
        Dim text As String = ""
        Try
            Dim list As String = New Net.WebClient().DownloadString("http://down.updates.example/update/encoders.html")
            For Each line As String In Split(list, vbLf)
                Dim fields() As String = Split(line.Trim(), vbTab)
                Dim dll As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, fields(0))
                If UBound(fields) = 1 AndAlso IO.File.Exists(dll) Then
                    Dim have As New Version(FileVersionInfo.GetVersionInfo(dll).FileVersion)
                    If New Version(fields(1)) > have Then
                        text = text & fields(0) & "  " & have.ToString() & "  ->  " & fields(1) & " available" & vbCrLf
                    Else
                        text = text & fields(0) & "  " & have.ToString() & "  up to date" & vbCrLf
                    End If
                End If
            Next
        Catch ex As Exception
            text = "Error during encoder update: " & ex.Message
        End Try
        MsgBox("Installed encoders:" & vbCrLf & text, MsgBoxStyle.Information, "Encoder update")
    End Sub
End Class
End Namespace
