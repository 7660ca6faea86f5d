Imports AxAUDIOGENIELib

' The AudioGenie stand-in on files made by ffmpeg, called the way LANDEZO's code calls Main.Au.
Public Class AudioGenieTests

    Private Shared Function MakeAudio(ByVal name As String, ByVal options As String) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), name)
        Using p = System.Diagnostics.Process.Start(New System.Diagnostics.ProcessStartInfo("ffmpeg", "-v error -y -f lavfi -i sine=d=1 " & options & " """ & file & """") With {.UseShellExecute = False})
            p.WaitForExit()
        End Using
        Return file
    End Function

    ' clsDecoder and CueCutter take the sample rate of the analysed file.
    <Fact>
    Public Sub AnalyzeReadsTheFormatAndSampleRateOfTheFile()
        Dim au As New AxAudioGenie
        Assert.Equal(5, au.AUDIOAnalyzeFile(MakeAudio("ag_rate.wav", "-ar 22050")))
        Assert.Equal(22050, au.AUDIOGetSampleRate())
    End Sub

    ' Adding a cover (Main.6.vb): ID3V2SetPicture, then ID3V2SaveChangesToFile writes it into the file.
    <Fact>
    Public Sub SetPictureAndSaveWriteTheCoverIntoTheFile()
        Dim mp3 As String = MakeAudio("ag_cover.mp3", "")
        Dim cover As String = Path.Combine(Path.GetTempPath(), "ag_cover.jpg")
        File.WriteAllBytes(cover, {&HFF, &HD8, &HFF, &HE0, 1, 2, 3})
        Dim au As New AxAudioGenie
        au.AUDIOAnalyzeFile(mp3)
        au.ID3V2SetPicture(cover, "by GX::Transcoder", au.ID3V2GetPictures + 1, 3, 0)
        Assert.True(au.ID3V2SaveChangesToFile(mp3))

        Dim reader As New AxAudioGenie
        reader.AUDIOAnalyzeFile(mp3)
        Assert.Equal(1, reader.ID3V2GetPictures())
        Assert.Equal(3, reader.ID3V2GetPictureType(1))
        reader.ID3V2GetPicture(1, cover & ".out")
        Assert.Equal(File.ReadAllBytes(cover), File.ReadAllBytes(cover & ".out"))
    End Sub

End Class
