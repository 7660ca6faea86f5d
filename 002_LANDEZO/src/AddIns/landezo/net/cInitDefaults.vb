Namespace AddIns.landezo.net
''' <summary>
''' The defaults file Documents\GXT\gxt_default.xml: usage counters (Info) and the Twitter tokens.
''' </summary>
Public Class cInitDefaults
    Private ReadOnly folder As String = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\GXT"

    ' Creates the file with its values on the first start.
    Public Sub CheckFirst()
        If Not IO.File.Exists(folder & "\gxt_default.xml") Then WriteValues()
    End Sub

    ' Writes every value back: counters as numbers (0 when missing), tokens as they are.
    Public Sub WriteValues()
        IO.Directory.CreateDirectory(folder)
        Dim xs As New XmlSettings.Settings(folder & "\gxt_default.xml")
        For Each key In {"BytesIn", "BytesOut", "Files", "Played"}
            xs.SetValue("Info", key, CStr(CLng(Val(xs.GetValue("Info", key)))))
        Next
        For Each key In {"Token", "TokenSecret"}
            xs.SetValue("Twitter", key, xs.GetValue("Twitter", key))
        Next
    End Sub
End Class
End Namespace
