' The FreeDB lookup: the disc id from the TOC, and the lookup through AxuFREEDB (called as Main.5.vb
' calls it) against the stand-in CDDB server (stubs/CDDBServer) on 127.0.0.1.
Public Class FreeDbTests

    Private Const Toc As String = "150 10000 20000 30000"

    <Fact>
    Public Sub DiscIdFollowsTheCddbRule()
        ' Starts 2, 154, 335 and 611 s: digit sums 2 + 10 + 11 + 8 = 31 (&H1F); 738 - 2 = 736 s (&H2E0); 4 tracks.
        Assert.Equal("1f02e004", New FREEDBControl.uFREEDBStandIn().get_CalMediaID("150 11563 25174 45863 55370"))
        Assert.Equal("17018e03", New FREEDBControl.uFREEDBStandIn().get_CalMediaID(Toc))
    End Sub

    <Fact>
    Public Sub LookupFillsAlbumAndTracksFromTheServer()
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "freedb-" & Guid.NewGuid().ToString("N"))).FullName
        Directory.CreateDirectory(Path.Combine(dir, "db", "rock"))
        File.WriteAllText(Path.Combine(dir, "db", "rock", "17018e03"), "# xmcd" & vbLf & "DISCID=17018e03" & vbLf & _
            "DTITLE=The Artist / The Album" & vbLf & "DYEAR=1999" & vbLf & "DGENRE=Rock" & vbLf & "TTITLE0=One" & vbLf & _
            "TTITLE1=Two, first half " & vbLf & "TTITLE1=and second" & vbLf & "TTITLE2=Three" & vbLf)
        File.WriteAllText(Path.Combine(dir, "toc"), Toc & vbLf)
        Environment.SetEnvironmentVariable("BASSCD_DRIVE", dir)
        Dim server = CDDBServer.Start(18880, Path.Combine(dir, "db"))
        Try
            Dim freeDB As New AxFREEDBControl.AxuFREEDB()
            freeDB.CDDBServer = "127.0.0.1 http 18880 /~cddb/cddb.cgi N000.00 W000.00 stand-in"
            freeDB.AppName = "LANDEZO"
            freeDB.EmailAddress = "user@example.org"
            Dim discdata As String = freeDB.GetMediaTOC("D")
            Assert.Equal(FREEDBControl.uCDDBMatchCode.MATCH_EXACT, freeDB.LookupMediaByToc(discdata))
            Assert.Equal({"The Album", "The Artist", "1999", "Rock"}, {freeDB.GetAlbumName, freeDB.GetArtistName, freeDB.GetAlbumYear, freeDB.GetAlbumGenre})
            Assert.Equal(3, freeDB.GetAlbumTracks)
            Assert.Equal("Two, first half and second", freeDB.GetTrackName(2))

            ' A disc the server does not know: no match and nothing left from the last one.
            Assert.Equal(FREEDBControl.uCDDBMatchCode.MATCH_NONE, freeDB.LookupMediaByToc("150 10000 30000"))
            Assert.Equal(0, freeDB.GetAlbumTracks)
        Finally
            server.Stop()
            Directory.Delete(dir, True)
        End Try
    End Sub

End Class
