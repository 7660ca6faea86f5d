Imports LANDEZO.net

' A .pls playlist read through LANDEZO's clsINI, whose kernel32 GetPrivateProfileStringA
' Declare Mono maps (LANDEZO.exe.config) to the INI stand-in libkernel32.so of stubs/WinApi.
Public Class WinApiTests

    <Fact>
    Public Sub ReadsPlsPlaylistThroughClsIni()
        Dim file = Path.GetTempFileName()
        IO.File.WriteAllText(file, "[playlist]" & vbCrLf & "File1=/music/a b.mp3" & vbCrLf & "NumberOfEntries=2" & vbCrLf & "Version=2" & vbCrLf)
        Dim ini As New clsINI With {.sFilename = file, .sSection = "Playlist"}
        Assert.Equal(2, ini.ReadNumber("NumberOfEntries", 0))
        Assert.Equal("/music/a b.mp3", ini.ReadString("File1", ""))
        Assert.Equal("none", ini.ReadString("File2", "none"))
        IO.File.Delete(file)
    End Sub

End Class
