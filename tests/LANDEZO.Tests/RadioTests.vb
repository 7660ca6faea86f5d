Imports System.Reflection

' The internet radio of LANDEZO's NetPlayer tab (cRadioList and Main's radio buttons), against the
' stand-in station of stubs/RadioStation that each test starts on 127.0.0.1 and stops again.
Public Class RadioTests

    ''' <summary>
    ''' Load list reads and Save writes this one file under the program folder, so each test first
    ''' overwrites it with the stations it needs.
    ''' </summary>
    Private Shared ReadOnly ListFile As String = Path.Combine(Program.AppDir, "RadioStations", "gxt.pls")

    ' Writes gxt.pls with the stations (title, url, genre, bitrate, type) as SaveRadioList lays it out.
    Private Shared Sub WriteList(ParamArray stations As String()())
        ' The station count comes first. Each station then adds fourteen lines: thirteen keys
        ' numbered from 1 and a blank line.
        Dim lines As New List(Of String) From {"numberofentries=" & stations.Length, "numberofentries=0", ""}
        For i = 1 To stations.Length
            ' Entries are numbered from 1 but the array starts at 0, so entry i takes stations(i -
            ' 1).
            Dim s = stations(i - 1)
            ' Only File, Title, Type, Genre and Bitrate come from the array (indexes 1, 0, 4, 2,
            ' 3). Favorite and Blacklist are always 0, so every station loads neither bookmarked
            ' nor blacklisted.
            lines.AddRange({"File" & i & "=" & s(1), "Title" & i & "=" & s(0), "Type" & i & "=" & s(4), "Genre" & i & "=" & s(2),
                            "TitleFormat" & i & "=", "SplitSize" & i & "=0", "SplitMode" & i & "=0", "Bitrate" & i & "=" & s(3),
                            "Offset" & i & "=0", "Overlap" & i & "=0", "Favorite" & i & "=0", "Rating" & i & "=0", "Blacklist" & i & "=0", ""})
        Next
        ' WriteAllLines replaces the whole file, so no station from an earlier test survives.
        File.WriteAllLines(ListFile, lines)
    End Sub

    Private Shared Function Titles(ByVal main As LANDEZO.net.Main) As String()
        ' The title is the second column, and rows are read in the order the view holds them, so
        ' an active sort changes the result.
        Return main.lRadioList.Items.Cast(Of ListViewItem)().Select(Function(i) i.SubItems(1).Text).ToArray()
    End Function

    Private Shared Function StartStation(ByVal port As Integer) As Process
        Dim exe = Path.Combine(Program.AppDir, "..", "..", "..", "..", "stubs", "RadioStation", "bin", "Debug", "RadioStation.exe")
        ' The station runs under mono with its port, a 10-second MP3 at 128k and the name "Test
        ' FM". The Play test expects exactly that name and bitrate back.
        Dim p = Process.Start(New ProcessStartInfo("mono", """" & exe & """ " & port & " """ & Program.MakeAudio(Path.Combine(Path.GetTempPath(), "radiotest", "programme.mp3"), 10, "-b:a 128k") & """ ""Test FM""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        ' ReadLine blocks until that line arrives, so no test connects before the port is open.
        p.StandardOutput.ReadLine() ' "radio station ... on http://..." once it listens
        Return p
    End Function

    ' Pumps the window's messages until done() holds or the seconds have passed.
    Private Shared Sub WaitFor(ByVal done As Func(Of Boolean), ByVal seconds As Integer)
        Dim until = Date.Now.AddSeconds(seconds)
        ' DoEvents lets the form's handlers and timers run on this thread while it polls every 50
        ' ms. A timeout just returns, and the assertion after the wait then fails.
        While Not done() AndAlso Date.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(50)
        End While
    End Sub

    ' Plays the only station of the list, pointed at the stand-in station on port.
    Private Shared Function PlayStation(ByVal port As Integer) As LANDEZO.net.Main
        ' Play does nothing without a selection, so the only row is selected before the click.
        WriteList({"Test", "http://127.0.0.1:" & port & "/", "Pop", "128", "MP3"})
        Dim main = Program.MainForm()
        Program.Click(main.btnRadioLoadList)
        main.lRadioList.Items(0).Selected = True
        Program.Click(main.btnRadioPlay)
        Return main
    End Function

    <Fact>
    Public Sub SavedListLoadsBackWithItsBookmark()
        WriteList({"Jazz One", "http://127.0.0.1:8101/", "Jazz", "128", "MP3"}, {"Rock Two", "http://127.0.0.1:8102/", "Rock", "64", "AAC"})
        Dim main = Program.MainForm()
        Program.Click(main.btnRadioLoadList)
        ' Only the second station is selected, so only it gets the bookmark.
        main.lRadioList.Items(1).Selected = True
        Program.Click(main.btnRadioAddBookmark)
        Program.Click(main.btnRadioSave)
        ' Clearing the view makes the assertions below depend only on what Save wrote.
        main.lRadioList.Items.Clear()

        Program.Click(main.btnRadioLoadList)
        Assert.Equal({"Jazz One", "Rock Two"}, Titles(main))
        ' Skip(2).Take(4) reads the columns after the title: URL, genre, bitrate and type, as
        ' WriteList laid them out.
        Assert.Equal({"http://127.0.0.1:8102/", "Rock", "64", "AAC"}, main.lRadioList.Items(1).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Skip(2).Take(4).Select(Function(s) s.Text))
        ' The bookmarked row shows image 0, and a row without a bookmark has -1.
        Assert.Equal({-1, 0}, main.lRadioList.Items.Cast(Of ListViewItem)().Select(Function(i) i.ImageIndex))
    End Sub

    ' After a click on a column header, Load list, Load from file (.pls) and Import still fill the
    ' list, and Save keeps the .pls station after a sort by its last column.
    <Fact>
    Public Sub SortedListStillLoadsAndSavesEveryStation()
        WriteList({"Jazz One", "u1", "Jazz", "128", "MP3"}, {"Rock Two", "u2", "Rock", "64", "AAC"})
        Dim dir = Path.Combine(Path.GetTempPath(), "radiotest")
        Directory.CreateDirectory(dir)
        File.WriteAllLines(Path.Combine(dir, "more.pls"), {"[playlist]", "NumberOfEntries=1", "File1=u3", "Title1=Pls Three", "Length1=-1"})
        ' This file puts the count after its entries and adds a Version line, so the loader can't
        ' rely on the count coming first.
        File.WriteAllLines(Path.Combine(dir, "end.pls"), {"[playlist]", "File1=u5", "Title1=Pls Five", "Length1=-1", "NumberOfEntries=1", "Version=2"})
        ' The import format gives one value per line, title and URL first.
        File.WriteAllLines(Path.Combine(dir, "old.txt"), {"Old Four", "u4", "96", "MP3", "Pop", "N"})
        Dim main = Program.MainForm()
        ' OnColumnClick is protected, so reflection calls it the way a header click would, with
        ' the given column index.
        Dim sortBy = Sub(col As Integer) GetType(ListView).GetMethod("OnColumnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(main.lRadioList, {New ColumnClickEventArgs(col)})
        Program.Click(main.btnRadioLoadList)
        sortBy(11)
        Program.Click(main.btnRadioLoadList)
        Program.ChoosingFiles(Path.Combine(dir, "more.pls"), Sub() Program.Click(main.btnRadioLoadFromFile))
        Program.ChoosingFiles(Path.Combine(dir, "end.pls"), Sub() Program.Click(main.btnRadioLoadFromFile)) ' the count after the entries
        Program.ChoosingFiles(Path.Combine(dir, "old.txt"), Sub() Program.Click(main.btnRadioImport))
        ' Sorting again just before Save means the sorted rows are what gets written, and all five
        ' stations must still be among them.
        sortBy(11)
        Program.Click(main.btnRadioSave)
        Program.Click(main.btnRadioLoadList)
        ' With the sorter removed and the titles ordered in the test, the assertion checks which
        ' stations survived, not their order. The five are two from gxt.pls, two from the .pls
        ' files and one import.
        main.lRadioList.ListViewItemSorter = Nothing
        Assert.Equal({"Jazz One", "Old Four", "Pls Five", "Pls Three", "Rock Two"}, Titles(main).OrderBy(Function(t) t))
    End Sub

    <Fact>
    Public Sub PlayShowsTheStationAndItsChangingTitles()
        Dim station = StartStation(8111)
        ' Finally kills the station process even when an assertion fails.
        Try
            Dim main = PlayStation(8111)
            Assert.Equal("Test FM", main.txtNetRadio_Station.Text)
            Assert.StartsWith("bitrate: 128", main.txtNetRadio_Info.Text)
            ' The title is read as soon as Play returns, so Play must already show a stream title
            ' by then.
            Dim first = main.txtNetRadio_Title.Text
            Assert.Contains("Track", first)
            WaitFor(Function() main.txtNetRadio_Title.Text <> first, 10)
            Assert.NotEqual(first, main.txtNetRadio_Title.Text)
            Program.Click(main.btnRadioStop)
        Finally
            station.Kill()
        End Try
    End Sub

    ' A station that answers and then sends nothing for 3 s: while the player waits for its buffer, the
    ' window still takes its messages (its timer ticks) and shows the buffering.
    <Fact>
    Public Sub BufferingKeepsTheWindowLive()
        ' A bare listener instead of the station program. It answers with an ICY header of 128
        ' kbit/s, then keeps the connection 3 s without audio and closes it.
        Dim server As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 8115)
        server.Start()
        Threading.Tasks.Task.Run(Sub()
                                     Using c = server.AcceptTcpClient(), s = c.GetStream()
                                         Dim head = Text.Encoding.ASCII.GetBytes("ICY 200 OK" & vbCrLf & "icy-br:128" & vbCrLf & vbCrLf)
                                         s.Write(head, 0, head.Length)
                                         Threading.Thread.Sleep(3000)
                                     End Using
                                 End Sub)
        WriteList({"Still", "http://127.0.0.1:8115/", "Pop", "128", "MP3"})
        Dim main = Program.MainForm()
        Program.Click(main.btnRadioLoadList)
        main.lRadioList.Items(0).Selected = True
        Dim seen = ""
        ' A Forms timer ticks only while the UI thread pumps messages, so seen changes only if
        ' Play keeps the window live during the wait.
        Dim ticker As New Timer With {.Interval = 100}
        AddHandler ticker.Tick, Sub() seen = main.txtNetRadio_Info.Text
        ticker.Start()
        Try
            Program.Click(main.btnRadioPlay)
        Finally
            ticker.Stop()
            server.Stop()
        End Try
        ' seen holds the info text from the last tick before Play returned.
        Assert.StartsWith("buffering... ", seen)
    End Sub

    <Fact>
    Public Sub RecordWritesTheStreamToAFileNamedAfterTheTitle()
        Dim folder = Path.Combine(Path.GetTempPath(), "radiotest", "rec")
        ' Starting from an empty folder means the name and size checks count only this recording.
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        Directory.CreateDirectory(folder)
        Dim station = StartStation(8112)
        Try
            ' RadioPath is the folder the recorder writes into.
            My.MySettings.Default.RadioPath = folder
            Dim main = PlayStation(8112)
            Program.Click(main.btnRadioRecord)
            ' Waits up to 5 s for the first file, then records one more second.
            WaitFor(Function() Directory.GetFiles(folder).Length > 0, 5)
            Threading.Thread.Sleep(1000)
            Program.Click(main.btnRadioStop)
            ' A new title in the stream closes the file and starts the next one.
            Dim files = Directory.GetFiles(folder)
            Assert.All(files, Sub(f) Assert.Matches("Test FM - Track \d+\.mp3$", f))
            ' 128 kbit/s is 16000 bytes per second, so more than 16000 bytes in all means over a
            ' second of stream was written.
            Assert.True(files.Sum(Function(f) New FileInfo(f).Length) > 16000)
        Finally
            station.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub PlayWithoutAStationSelectedDoesNothing()
        WriteList({"Test", "http://127.0.0.1:8113/", "Pop", "128", "MP3"})
        Dim main = Program.MainForm()
        Program.Click(main.btnRadioLoadList)
        ' Load list selects no row, so Play runs with nothing selected.
        Program.Click(main.btnRadioPlay)
        ' A default cursor and a disabled Record button show that playing never started.
        Assert.Equal(Cursors.Default, main.Cursor)
        Assert.False(main.btnRadioRecord.Enabled)
    End Sub

    <Theory>
    <InlineData("Genre", "Rock", "Rock B")>
    <InlineData("Bitrate", "64", "Rock B")>
    <InlineData("Type", "MP3", "Jazz|Rock A")>
    Public Sub FilterKeepsTheStationsWithThatValue(ByVal field As String, ByVal value As String, ByVal kept As String)
        ' Rock A's genre is "Rock Classic". The Genre case keeps only Rock B, so the value must
        ' match whole. Genre then has three distinct values, while Bitrate and Type have two each.
        WriteList({"Jazz", "u1", "Jazz", "128", "MP3"}, {"Rock A", "u2", "Rock Classic", "128", "MP3"}, {"Rock B", "u3", "Rock", "64", "AAC"})
        Dim main = Program.MainForm()
        Program.Click(main.btnRadioLoadList)
        main.cmbRadioFilterBy.SelectedIndex = -1 ' as the loader's Text = "" leaves it on .NET
        main.cmbRadioFilterBy.SelectedItem = field
        Assert.Equal(If(field = "Genre", 3, 2), main.cmbRadioFilterValue.Items.Count)
        main.cmbRadioFilterValue.SelectedItem = value
        Assert.Equal(kept.Split("|"c), Titles(main))
        ' Save stays disabled while a filter is on.
        Assert.False(main.btnRadioSave.Enabled)
    End Sub

    <Fact>
    Public Sub FavoritesFilterKeepsTheBookmarkedAndTheBlacklistedOneDoesNotPlay()
        WriteList({"A", "http://127.0.0.1:8114/", "Pop", "128", "MP3"}, {"B", "u2", "Pop", "128", "MP3"}, {"C", "u3", "Pop", "128", "MP3"})
        Dim main = Program.MainForm()
        Program.Click(main.btnRadioLoadList)
        main.lRadioList.Items(0).Selected = True
        ' A is blacklisted and C bookmarked, then A is selected alone and played.
        Program.Click(main.btnRadioBlacklist)
        main.lRadioList.Items(0).Selected = False
        main.lRadioList.Items(2).Selected = True
        Program.Click(main.btnRadioAddBookmark)
        main.lRadioList.Items(2).Selected = False
        main.lRadioList.Items(0).Selected = True
        Program.Click(main.btnRadioPlay)
        ' The last event line reports the blocked play.
        Assert.Equal("Blacklisted Station blocked ...", main.lEventView.Items(main.lEventView.Items.Count - 1).Text)
        main.cmbRadioFilterBy.SelectedItem = "Favorites"
        ' Only the bookmarked C is left under Favorites.
        Assert.Equal({"C"}, Titles(main))
    End Sub

End Class
