' The cue sheet reader behind clsCueParser and CueCutter.
Public Class CueSheetTests

    <Fact>
    Public Sub CueSheetTracksAndTimesAreRead()
        Dim file As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString() & ".cue")
        System.IO.File.WriteAllText(file,
            "REM GENRE Rock" & vbCrLf &
            "PERFORMER ""The Band""" & vbCrLf &
            "TITLE ""Live Album""" & vbCrLf &
            "FILE ""Live Album.wav"" WAVE" & vbCrLf &
            "  TRACK 01 AUDIO" & vbCrLf &
            "    TITLE ""Opening""" & vbCrLf &
            "    PERFORMER ""The Band""" & vbCrLf &
            "    INDEX 01 00:00:00" & vbCrLf &
            "  TRACK 02 AUDIO" & vbCrLf &
            "    TITLE ""Second Song""" & vbCrLf &
            "    PERFORMER ""Guest""" & vbCrLf &
            "    ISRC USABC0000001" & vbCrLf &
            "    PREGAP 00:02:00" & vbCrLf &
            "    INDEX 00 03:23:10" & vbCrLf &
            "    INDEX 01 03:25:40" & vbCrLf)

        Dim cs As New CueSharp.CueParser(file)
        Assert.Equal("The Band", cs.Performer)
        Assert.Equal("Live Album", cs.Title)
        Assert.Equal("Live Album.wav", cs.DataFile.Filename)
        Assert.Equal(2, cs.Tracks.Length)
        Assert.Equal(2, cs(1).TrackNumber)
        Assert.Equal("Second Song", cs(1).Title)
        Assert.Equal("Guest", cs(1).Performer)
        Assert.Equal("USABC0000001", cs(1).ISRC)
        Assert.Equal(2, cs(1).PreGap.Seconds)
        Assert.Equal(3, cs(1)(1).Minutes)
        Assert.Equal(25, cs(1)(1).Seconds)
        Assert.Equal(40, cs(1)(1).Frames)
        Assert.Contains("TRACK 02 AUDIO", cs.ToString())
    End Sub

End Class
