' Keeps a radio station list in a key=value playlist file under the application's RadioStations
' folder and mirrors it into controls on the Main form. LoadRadioList and LoadSelected parse that
' file into the shared aRadioList array, then copy records into lRadioList as 12-column items;
' LoadRadioList also builds distinct-value nodes in tvRadio. SaveRadioList writes the list view's
' items back, so the list view, not the array, is what gets saved. The CreateFilter and Filter
' methods read and prune the visible items by column, and ReadPLS and Import224 append items
' parsed from outside files.
Namespace LANDEZO.net
Public Class cRadioList
    ''' <summary>
    ''' Both load methods set this from the second header line of the station file, as the text
    ''' after its 16-character "numberofentries=" prefix.
    ''' </summary>
    Public StationCount As String
    ''' <summary>
    ''' Set the same way from the first header line, which SaveRadioList writes as the total item
    ''' count.
    ''' </summary>
    Public FavCount As String
    ''' <summary>
    ''' One 14-line record of the station file. Each field holds the raw text after the line's first
    ''' "=", and fav and blacklist are compared with 1 when list items are built.
    ''' </summary>
    Public Structure RadioList
        Dim url As String
        Dim title As String
        Dim type As String
        Dim genre As String
        Dim titleformat As String
        Dim splitsize1 As String
        Dim splitmode1 As String
        Dim bitrate As String
        Dim offset As String
        Dim overlap As String
        Dim fav As String
        Dim rating As String
        Dim blacklist As String
        Dim delimiter As String
        Dim cItem As Integer
    End Structure
    ''' <summary>
    ''' Records go into slots 1 to 15000 and slot 0 stays unused. The array is never cleared, so
    ''' slots past the latest load's count keep data from earlier loads.
    ''' </summary>
    Public aRadioList(15000) As RadioList

    ''' <summary>
    ''' One six-line record in the format Import224 reads, with double quotes already removed.
    ''' </summary>
    Public Structure oldPlaylist
        Dim cName As String
        Dim cURL As String
        Dim cBitrate As String
        Dim cPlayType As String
        Dim cGenre As String
        Dim cFav As String
    End Structure
    ''' <summary>
    ''' Import224 fills this from index 1, in the same way the loaders fill aRadioList.
    ''' </summary>
    Public oRadioList(15000) As oldPlaylist
    ''' <summary>
    ''' Replaces the list view's items with every record of the station file, and adds any new
    ''' distinct bitrate, genre, type and rating values as child nodes in tvRadio.
    ''' </summary>
    Public Sub LoadRadioList()
        Dim i As Integer
        Dim strLine As String
        Dim oItem As ListViewItem
        Dim sTmp As String
        Dim nCount, Index As Integer
        ' The reader is opened before any control is touched, so a missing file throws here and
        ' leaves the form unchanged.
        Dim srReader As New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\RadioStations\gxt.pls")
        Main.Cursor = Cursors.WaitCursor
        Main.cmbRadioFilterValue.Text = ""
        Main.cmbRadioFilterBy.Text = ""
        Main.lRadioList.Items.Clear()
        ' Painting stays suspended until EndUpdate near the end, so thousands of adds are not
        ' redrawn one by one.
        Main.lRadioList.BeginUpdate()
        'Language Export Block
        strLine = srReader.ReadLine()
        ' "numberofentries=" is 16 characters, so Mid from position 17 keeps just the number:
        ' "numberofentries=42" (length 18) gives Mid(s, 17, 2) = "42".
        FavCount = Mid(strLine, 17, Len(strLine) - 16)
        Main.SetEvent("Found : " & FavCount & " fav. Stations.", 1)
        'Language Export Block
        strLine = srReader.ReadLine()
        StationCount = Mid(strLine, 17, Len(strLine) - 16)
        Main.SetEvent("Found : " & StationCount & " Stations.", 1)
        ' Skips the blank line SaveRadioList writes after the two headers.
        strLine = srReader.ReadLine 'fob line
        ' End of stream is checked only once per record, so each pass reads exactly 14 lines in
        ' the order SaveRadioList writes them. The last of these is the blank separator, which
        ' GetValue turns into an empty delimiter.
        While srReader.EndOfStream <> True
            ' The count is raised before use, so the first record lands in slot 1, matching the
            ' 1-based loop below.
            nCount = nCount + 1
            'File
            strLine = srReader.ReadLine()
            aRadioList(nCount).url = GetValue(strLine)
            'Title
            strLine = srReader.ReadLine()
            aRadioList(nCount).title = GetValue(strLine)
            'Type
            strLine = srReader.ReadLine()
            aRadioList(nCount).type = GetValue(strLine)
            'Genre
            strLine = srReader.ReadLine()
            aRadioList(nCount).genre = GetValue(strLine)
            'title format
            strLine = srReader.ReadLine()
            aRadioList(nCount).titleformat = GetValue(strLine)
            'split 1
            strLine = srReader.ReadLine()
            aRadioList(nCount).splitsize1 = GetValue(strLine)
            strLine = srReader.ReadLine()
            aRadioList(nCount).splitmode1 = GetValue(strLine)
            'bitrate
            strLine = srReader.ReadLine()
            aRadioList(nCount).bitrate = GetValue(strLine)
            'offset
            strLine = srReader.ReadLine()
            aRadioList(nCount).offset = GetValue(strLine)
            'overlap
            strLine = srReader.ReadLine()
            aRadioList(nCount).overlap = GetValue(strLine)
            'fav
            strLine = srReader.ReadLine()
            aRadioList(nCount).fav = GetValue(strLine)
            'rating
            strLine = srReader.ReadLine()
            aRadioList(nCount).rating = GetValue(strLine)
            strLine = srReader.ReadLine()
            aRadioList(nCount).blacklist = GetValue(strLine)
            'delimiter
            strLine = srReader.ReadLine()
            aRadioList(nCount).delimiter = GetValue(strLine)

        End While

        srReader.Close()
        Main.pgAll.Value = 0

        ' With no records, Maximum is 0 and the loop below does not run.
        Main.pgAll.Maximum = nCount

        For Index = 1 To nCount
            Main.pgAll.Value = Index

            With Main.lRadioList
                ' Column 0 stays empty. Title, URL, genre, bitrate, type, rating, title format,
                ' split size, split mode, offset and overlap follow as columns 1 to 11, which are
                ' the indexes SaveRadioList and the filter methods read.
                oItem = .Items.Add("")
                oItem.SubItems.Add(aRadioList(Index).title)
                oItem.SubItems.Add(aRadioList(Index).url)
                oItem.SubItems.Add(aRadioList(Index).genre)
                oItem.SubItems.Add(aRadioList(Index).bitrate)
                oItem.SubItems.Add(aRadioList(Index).type)
                oItem.SubItems.Add(aRadioList(Index).rating)
                oItem.SubItems.Add(aRadioList(Index).titleformat)
                oItem.SubItems.Add(aRadioList(Index).splitsize1)
                oItem.SubItems.Add(aRadioList(Index).splitmode1)
                oItem.SubItems.Add(aRadioList(Index).offset)
                oItem.SubItems.Add(aRadioList(Index).overlap)
                ' The stored text "1" is converted for this numeric comparison, and icon 0 marks a
                ' favourite.
                If aRadioList(Index).fav = 1 Then
                    oItem.ImageIndex = 0
                End If

                ' This is checked after the favourite test, so a station flagged as both ends with
                ' icon 2 and is saved again as Favorite 0, Blacklist 1.
                If aRadioList(Index).blacklist = 1 Then
                    oItem.ImageIndex = 2
                End If
                ' The four root nodes are looked up by key. An exception at any step skips the
                ' rest of this record's tree nodes, while its list item stays.
                Try
                    With Main.tvRadio
                        ' A child is added only when no node with that key exists yet, so each
                        ' value appears once; nodes from earlier loads are never removed.
                        i = .Nodes("_vBitrate").Nodes.IndexOfKey(aRadioList(Index).bitrate)
                        If i = -1 Then
                            .Nodes("_vBitrate").Nodes.Add(aRadioList(Index).bitrate, aRadioList(Index).bitrate)
                        End If
                        i = .Nodes("_vGenre").Nodes.IndexOfKey(aRadioList(Index).genre)
                        If i = -1 Then
                            .Nodes("_vGenre").Nodes.Add(aRadioList(Index).genre, aRadioList(Index).genre)
                        End If
                        i = .Nodes("_vType").Nodes.IndexOfKey(aRadioList(Index).type)
                        If i = -1 Then
                            .Nodes("_vType").Nodes.Add(aRadioList(Index).type, aRadioList(Index).type)
                        End If
                        ' Ratings are grouped under the "_vStatus" root.
                        i = .Nodes("_vStatus").Nodes.IndexOfKey(aRadioList(Index).rating)
                        If i = -1 Then
                            .Nodes("_vStatus").Nodes.Add(aRadioList(Index).rating, aRadioList(Index).rating)
                        End If
                    End With
                Catch ex As Exception
                End Try
            End With
        Next Index

        ' Sorts once after all nodes are added rather than after each one.
        Main.tvRadio.Sort()
        Main.lRadioList.EndUpdate()
        Main.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Writes every list view item to the station file in the layout LoadRadioList reads, so any
    ''' filtering already applied to the list view also limits what is saved.
    ''' </summary>
    Public Sub SaveRadioList()
        Dim bFav As Integer
        Dim cTab As String = ""
        Dim Text As String
        Dim oItem As ListViewItem
        Dim cStation As Integer
        Dim cCount As Integer
        Dim strFilePath As String
        Dim swWriter As System.IO.StreamWriter

        Try
            ' The old file is deleted first. If deleting or writing throws, the Catch below only
            ' reports the error.
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\RadioStations\gxt.pls") = True Then
                Kill(My.Application.Info.DirectoryPath & "\RadioStations\gxt.pls")
            End If

            strFilePath = My.Application.Info.DirectoryPath & "\RadioStations\gxt.pls"
            swWriter = New System.IO.StreamWriter(strFilePath)
            'Language Export Block
            Text = "numberofentries=" & Main.lRadioList.Items.Count
            swWriter.WriteLine(Text)
            ' Counts items showing icon 1 for the second header, which the loaders read back as
            ' StationCount.
            For Each oItem In Main.lRadioList.Items
                If oItem.ImageIndex = 1 Then
                    cStation = cStation + 1
                End If
            Next


            Text = "numberofentries=" & cStation
            'Language Export Block
            swWriter.WriteLine(Text)
            ' cTab is empty, so this writes the blank line LoadRadioList skips; the same blank
            ' line also ends each record.
            swWriter.WriteLine(cTab)
            cStation = 0
            ' Records are numbered from 1 in list order. Subitem indexes map each column back to
            ' its key, for example column 2 to File and column 5 to Type.
            For Each oItem In Main.lRadioList.Items
                cStation = cStation + 1
                'file
                Text = "File" & cStation & "=" & oItem.SubItems(2).Text
                swWriter.WriteLine(Text)
                'title
                Text = "Title" & cStation & "=" & oItem.SubItems(1).Text
                swWriter.WriteLine(Text)
                'type
                Text = "Type" & cStation & "=" & oItem.SubItems(5).Text
                swWriter.WriteLine(Text)
                Text = "Genre" & cStation & "=" & oItem.SubItems(3).Text
                swWriter.WriteLine(Text)
                Text = "TitleFormat" & cStation & "=" & oItem.SubItems(7).Text
                swWriter.WriteLine(Text)
                Text = "SplitSize" & cStation & "=" & oItem.SubItems(8).Text
                swWriter.WriteLine(Text)
                Text = "SplitMode" & cStation & "=" & oItem.SubItems(9).Text
                swWriter.WriteLine(Text)
                Text = "Bitrate" & cStation & "=" & oItem.SubItems(4).Text
                swWriter.WriteLine(Text)
                Text = "Offset" & cStation & "=" & oItem.SubItems(10).Text
                swWriter.WriteLine(Text)
                Text = "Overlap" & cStation & "=" & oItem.SubItems(11).Text
                swWriter.WriteLine(Text)
                ' Favourite and blacklist live in the item's icon, not in a column, so they are
                ' rebuilt here as 1 or 0 from ImageIndex 0 and 2.
                If oItem.ImageIndex = 0 Then
                    bFav = 1
                Else
                    bFav = 0
                End If
                Text = "Favorite" & cStation & "=" & bFav
                swWriter.WriteLine(Text)
                Text = "Rating" & cStation & "=" & oItem.SubItems(6).Text
                swWriter.WriteLine(Text)
                If oItem.ImageIndex = 2 Then
                    cCount = 1
                Else
                    cCount = 0
                End If
                Text = "Blacklist" & cStation & "=" & cCount
                swWriter.WriteLine(Text)
                swWriter.WriteLine(cTab)
            Next

            swWriter.Close()
        Catch ex As Exception
            Main.SetEvent("Error during radiolist save.", 1)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the filter combo with distinct genre texts. FindStringExact matches the whole text,
    ''' case-insensitively, so "Rock" and "Rock Classic" are both listed.
    ''' </summary>
    Public Sub CreateFilterGenre()
        ' The combo is emptied first, so it lists only genres of items currently in the list view,
        ' which may already be filtered.
        Main.cmbRadioFilterValue.Items.Clear()
        Main.lRadioList.BeginUpdate()
        Dim strGenre As String
        Dim oItem As ListViewItem
        For Each oItem In Main.lRadioList.Items

            strGenre = oItem.SubItems.Item(3).Text
            ' Search list box.
            If Not Main.cmbRadioFilterValue.FindStringExact(strGenre) >= 0 Then
                ' Found none, add item to list box.
                Main.cmbRadioFilterValue.Items.Add(strGenre)
            End If

        Next
        Main.lRadioList.EndUpdate()
        ' Setting Sorted after filling sorts the collected values. The flag stays on, so later
        ' fills insert in order too.
        Main.cmbRadioFilterValue.Sorted = True
    End Sub
    ''' <summary>
    ''' Same as CreateFilterGenre, collecting the distinct texts of column 4, the bitrate.
    ''' </summary>
    Public Sub CreateFilterBitrate()
        Main.cmbRadioFilterValue.Items.Clear()
        Main.lRadioList.BeginUpdate()
        Dim strBitrate As String

        Dim oItem As ListViewItem
        For Each oItem In Main.lRadioList.Items

            strBitrate = oItem.SubItems.Item(4).Text
            ' Search list box.
            If Not Main.cmbRadioFilterValue.FindStringExact(strBitrate) >= 0 Then
                ' Found none, add item to list box.
                Main.cmbRadioFilterValue.Items.Add(strBitrate)
            End If

        Next
        Main.lRadioList.EndUpdate()
        Main.cmbRadioFilterValue.Sorted = True
    End Sub
    ''' <summary>
    ''' Same pattern for column 5, the type.
    ''' </summary>
    Public Sub CreateFilterType()
        Main.cmbRadioFilterValue.Items.Clear()
        Main.lRadioList.BeginUpdate()
        Dim strType As String

        Dim oItem As ListViewItem
        For Each oItem In Main.lRadioList.Items

            strType = oItem.SubItems.Item(5).Text
            ' Search list box.
            If Not Main.cmbRadioFilterValue.FindStringExact(strType) >= 0 Then
                ' Found none, add item to list box.
                Main.cmbRadioFilterValue.Items.Add(strType)
            End If

        Next
        Main.lRadioList.EndUpdate()
        Main.cmbRadioFilterValue.Sorted = True
    End Sub
    ''' <summary>
    ''' Returns the text after the first "=", or the whole line when there is none. For "Title3=Jazz
    ''' Radio", InStr gives 7 and Mid(s, 8, 10) is "Jazz Radio". With no "=", pos is 0 and Mid(s, 1,
    ''' Len) returns everything. Any later "=" stays in the value.
    ''' </summary>
    Private Function GetValue(ByVal strInput As String) As String
        Dim pos As Integer
        pos = InStr(strInput, "=", CompareMethod.Text)
        Try
            GetValue = Mid(strInput, pos + 1, Len(strInput) - pos)
        Catch ex As Exception
            GetValue = strInput
        End Try
    End Function

    ''' <summary>
    ''' Removes from the list view every item whose genre column differs from strGenre. The arrays
    ''' and the file are not touched, so LoadRadioList rebuilds the full list from the file.
    ''' </summary>
    Public Sub FilterGenre(ByVal strGenre As String)
        Dim item As System.Windows.Forms.ListViewItem
        ' Iterates over a copy of the items, because removing from the collection being enumerated
        ' would break the loop.
        For Each item In New ArrayList(Main.lRadioList.Items)
            If item.SubItems(3).Text = strGenre Then
            Else
                item.Remove()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same as FilterGenre, for the bitrate column.
    ''' </summary>
    Public Sub FilterBitrate(ByVal strBitrate As String)
        Dim item As System.Windows.Forms.ListViewItem
        For Each item In New ArrayList(Main.lRadioList.Items)
            If item.SubItems(4).Text = strBitrate Then
            Else
                item.Remove()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Same as FilterGenre, for the type column.
    ''' </summary>
    Public Sub FilterType(ByVal strType As String)
        Dim item As System.Windows.Forms.ListViewItem
        For Each item In New ArrayList(Main.lRadioList.Items)
            If item.SubItems(5).Text = strType Then
            Else
                item.Remove()
            End If
        Next
    End Sub
    ''' <summary>
    ''' Appends the File and Title of each entry in a PLS playlist to the list view without clearing
    ''' existing items; other keys are not kept.
    ''' </summary>
    Public Sub ReadPLS(ByVal strPlaylist As String)
        Dim j As Integer
        Dim i As Integer
        Dim strLine As String
        Dim strFile As String = ""
        Dim strTitle As String = ""
        Dim oItem As ListViewItem
        ' An empty path returns before any file is opened.
        If strPlaylist = "" Then Exit Sub
        Dim PLSReader As New System.IO.StreamReader(strPlaylist)
        strLine = PLSReader.ReadLine
        ' The first line must be exactly "[playlist]"; otherwise the reader is closed and nothing
        ' is added.
        If strLine = "[playlist]" Then
        Else
            Main.SetEvent("Wrong PLS list : " & strPlaylist, 1)
            PLSReader.Close()
            Exit Sub
        End If
        strLine = PLSReader.ReadLine
        ' Many players write NumberOfEntries after the entries; then line two is already File1.
        Dim countAtEnd As Boolean = LCase(strLine).StartsWith("file")
        ' The count comes from line two. When that line is already an entry, it comes instead from
        ' the first line anywhere in the file that starts with numberofentries=, found by reading
        ' the whole file a second time. The string result is converted to Integer for j.
        j = GetValue(If(countAtEnd, Array.Find(System.IO.File.ReadAllLines(strPlaylist), Function(l) LCase(l).StartsWith("numberofentries=")), strLine))
        For i = 1 To j
            ' When the count sits at the end, line two already holds File1 and is used on the
            ' first pass. For example, [playlist], File1=a, Title1=b, Length1=-1,
            ' NumberOfEntries=1 gives j = 1, with no extra read before File1.
            If i > 1 Or Not countAtEnd Then strLine = PLSReader.ReadLine
            strFile = GetValue(strLine)
            strLine = PLSReader.ReadLine
            strTitle = GetValue(strLine)
            ' The third line of each entry, normally Length, is skipped. Entries must therefore
            ' come as File, Title, Length triples in that order.
            PLSReader.ReadLine()

            ' Empty columns keep the item at 12 columns, as Import224 makes them, for SaveRadioList.
            oItem = Main.lRadioList.Items.Add("")
            oItem.SubItems.Add(strTitle)
            oItem.SubItems.Add(strFile)
            oItem.SubItems.AddRange(New String() {"", "", "", "", "", "", "", "", ""})

        Next i
        PLSReader.Close()
    End Sub
    ''' <summary>
    ''' Reads a file of six-line records, strips double quotes, and appends one list item per
    ''' record; existing items are kept.
    ''' </summary>
    Public Sub Import224(ByVal strFile As String)
        Dim strLine As String
        Dim scrSource As String
        Dim oItem As ListViewItem
        Dim nCount, Index As Integer
        ' An empty name returns before anything is opened.
        If Len(strFile) = 0 Then Exit Sub
        scrSource = strFile
        Dim srReader As New System.IO.StreamReader(scrSource)
        Main.Cursor = Cursors.WaitCursor

        While srReader.EndOfStream <> True
            nCount = nCount + 1
            ' Each record's lines come in the order name, URL, bitrate, play type, genre,
            ' favourite flag.
            oRadioList(nCount).cName = Replace(srReader.ReadLine, Chr(34), "")
            oRadioList(nCount).cURL = Replace(srReader.ReadLine, Chr(34), "")
            oRadioList(nCount).cBitrate = Replace(srReader.ReadLine, Chr(34), "")
            oRadioList(nCount).cPlayType = Replace(srReader.ReadLine, Chr(34), "")
            oRadioList(nCount).cGenre = Replace(srReader.ReadLine, Chr(34), "")
            oRadioList(nCount).cFav = Replace(srReader.ReadLine, Chr(34), "")
        End While

        srReader.Close()

        Main.pgAll.Value = 0

        Main.pgAll.Maximum = nCount

        For Index = 1 To nCount
            Main.pgAll.Value = Index

            With Main.lRadioList
                oItem = .Items.Add("")
                oItem.SubItems.Add(oRadioList(Index).cName)
                oItem.SubItems.Add(oRadioList(Index).cURL)
                ' Fields are reordered here into the list view's column layout: genre goes to
                ' column 3, ahead of bitrate in column 4 and type in column 5.
                oItem.SubItems.Add(oRadioList(Index).cGenre)
                oItem.SubItems.Add(oRadioList(Index).cBitrate)
                oItem.SubItems.Add(oRadioList(Index).cPlayType)
                ' Six empty columns fill positions 6 to 11, so SaveRadioList can read rating
                ' through overlap.
                oItem.SubItems.Add("")
                oItem.SubItems.Add("")
                oItem.SubItems.Add("")
                oItem.SubItems.Add("")
                oItem.SubItems.Add("")
                oItem.SubItems.Add("")
                ' Only "Y" marks a favourite; this format has no blacklist flag.
                If oRadioList(Index).cFav = "Y" Then
                    oItem.ImageIndex = 0
                End If
            End With
        Next
        Main.Cursor = Cursors.Default

        Main.SetEvent("Imported " & nCount & " radio stations.", 1)

    End Sub
    ''' <summary>
    ''' Reloads the station file like LoadRadioList, but adds only records whose field named by
    ''' strSelection (Bitrate, Type, Rating or Genre) equals strValue. It does not touch tvRadio.
    ''' </summary>
    Public Function LoadSelected(ByVal strValue As String, ByVal strSelection As String) As Boolean
        Dim strLine As String
        Dim oItem As ListViewItem
        Dim nCount, Index As Integer
        Dim srReader As New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\RadioStations\gxt.pls")
        Main.Cursor = Cursors.WaitCursor
        ' strValue was passed by value, so clearing the filter combo's text here does not change
        ' the value being matched.
        Main.cmbRadioFilterValue.Text = ""
        Main.cmbRadioFilterBy.Text = ""
        ' The list is cleared even if no record matches or strSelection names none of the four
        ' cases.
        Main.lRadioList.Items.Clear()
        Main.lRadioList.BeginUpdate()
        'Language Export Block
        strLine = srReader.ReadLine()
        FavCount = Mid(strLine, 17, Len(strLine) - 16)
        Main.SetEvent("Found : " & FavCount & " fav. Stations.", 1)
        'Language Export Block
        strLine = srReader.ReadLine()
        StationCount = Mid(strLine, 17, Len(strLine) - 16)
        Main.SetEvent("Found : " & StationCount & " Stations.", 1)
        strLine = srReader.ReadLine 'fob line
        ' Parses the same 14-line records into aRadioList as LoadRadioList does, overwriting slots
        ' from 1.
        While srReader.EndOfStream <> True
            nCount = nCount + 1
            'File
            strLine = srReader.ReadLine()
            aRadioList(nCount).url = GetValue(strLine)
            'Title
            strLine = srReader.ReadLine()
            aRadioList(nCount).title = GetValue(strLine)
            'Type
            strLine = srReader.ReadLine()
            aRadioList(nCount).type = GetValue(strLine)
            'Genre
            strLine = srReader.ReadLine()
            aRadioList(nCount).genre = GetValue(strLine)
            'title format
            strLine = srReader.ReadLine()
            aRadioList(nCount).titleformat = GetValue(strLine)
            'split 1
            strLine = srReader.ReadLine()
            aRadioList(nCount).splitsize1 = GetValue(strLine)
            strLine = srReader.ReadLine()
            aRadioList(nCount).splitmode1 = GetValue(strLine)
            'bitrate
            strLine = srReader.ReadLine()
            aRadioList(nCount).bitrate = GetValue(strLine)
            'offset
            strLine = srReader.ReadLine()
            aRadioList(nCount).offset = GetValue(strLine)
            'overlap
            strLine = srReader.ReadLine()
            aRadioList(nCount).overlap = GetValue(strLine)
            'fav
            strLine = srReader.ReadLine()
            aRadioList(nCount).fav = GetValue(strLine)
            'rating
            strLine = srReader.ReadLine()
            aRadioList(nCount).rating = GetValue(strLine)
            strLine = srReader.ReadLine()
            aRadioList(nCount).blacklist = GetValue(strLine)
            'delimiter
            strLine = srReader.ReadLine()
            aRadioList(nCount).delimiter = GetValue(strLine)

        End While

        srReader.Close()
        Main.pgAll.Value = 0

        Main.pgAll.Maximum = nCount

        For Index = 1 To nCount
            Main.pgAll.Value = Index

            With Main.lRadioList
                ' Each case compares the raw text after "=" and builds a match with the same
                ' 12-column layout and icons as LoadRadioList.
                Select Case strSelection
                    Case "Bitrate"
                        If aRadioList(Index).bitrate = strValue Then
                            oItem = .Items.Add("")
                            oItem.SubItems.Add(aRadioList(Index).title)
                            oItem.SubItems.Add(aRadioList(Index).url)
                            oItem.SubItems.Add(aRadioList(Index).genre)
                            oItem.SubItems.Add(aRadioList(Index).bitrate)
                            oItem.SubItems.Add(aRadioList(Index).type)
                            oItem.SubItems.Add(aRadioList(Index).rating)
                            oItem.SubItems.Add(aRadioList(Index).titleformat)
                            oItem.SubItems.Add(aRadioList(Index).splitsize1)
                            oItem.SubItems.Add(aRadioList(Index).splitmode1)
                            oItem.SubItems.Add(aRadioList(Index).offset)
                            oItem.SubItems.Add(aRadioList(Index).overlap)
                            If aRadioList(Index).fav = 1 Then
                                oItem.ImageIndex = 0
                            End If

                            If aRadioList(Index).blacklist = 1 Then
                                oItem.ImageIndex = 2
                            End If
                        End If
                    Case "Type"
                        If aRadioList(Index).type = strValue Then
                            oItem = .Items.Add("")
                            oItem.SubItems.Add(aRadioList(Index).title)
                            oItem.SubItems.Add(aRadioList(Index).url)
                            oItem.SubItems.Add(aRadioList(Index).genre)
                            oItem.SubItems.Add(aRadioList(Index).bitrate)
                            oItem.SubItems.Add(aRadioList(Index).type)
                            oItem.SubItems.Add(aRadioList(Index).rating)
                            oItem.SubItems.Add(aRadioList(Index).titleformat)
                            oItem.SubItems.Add(aRadioList(Index).splitsize1)
                            oItem.SubItems.Add(aRadioList(Index).splitmode1)
                            oItem.SubItems.Add(aRadioList(Index).offset)
                            oItem.SubItems.Add(aRadioList(Index).overlap)
                            If aRadioList(Index).fav = 1 Then
                                oItem.ImageIndex = 0
                            End If

                            If aRadioList(Index).blacklist = 1 Then
                                oItem.ImageIndex = 2
                            End If
                        End If
                    ' Rating values here are the same texts LoadRadioList places under the
                    ' "_vStatus" tree node.
                    Case "Rating"
                        If aRadioList(Index).rating = strValue Then
                            oItem = .Items.Add("")
                            oItem.SubItems.Add(aRadioList(Index).title)
                            oItem.SubItems.Add(aRadioList(Index).url)
                            oItem.SubItems.Add(aRadioList(Index).genre)
                            oItem.SubItems.Add(aRadioList(Index).bitrate)
                            oItem.SubItems.Add(aRadioList(Index).type)
                            oItem.SubItems.Add(aRadioList(Index).rating)
                            oItem.SubItems.Add(aRadioList(Index).titleformat)
                            oItem.SubItems.Add(aRadioList(Index).splitsize1)
                            oItem.SubItems.Add(aRadioList(Index).splitmode1)
                            oItem.SubItems.Add(aRadioList(Index).offset)
                            oItem.SubItems.Add(aRadioList(Index).overlap)
                            If aRadioList(Index).fav = 1 Then
                                oItem.ImageIndex = 0
                            End If

                            If aRadioList(Index).blacklist = 1 Then
                                oItem.ImageIndex = 2
                            End If
                        End If
                    Case "Genre"
                        If aRadioList(Index).genre = strValue Then
                            oItem = .Items.Add("")
                            oItem.SubItems.Add(aRadioList(Index).title)
                            oItem.SubItems.Add(aRadioList(Index).url)
                            oItem.SubItems.Add(aRadioList(Index).genre)
                            oItem.SubItems.Add(aRadioList(Index).bitrate)
                            oItem.SubItems.Add(aRadioList(Index).type)
                            oItem.SubItems.Add(aRadioList(Index).rating)
                            oItem.SubItems.Add(aRadioList(Index).titleformat)
                            oItem.SubItems.Add(aRadioList(Index).splitsize1)
                            oItem.SubItems.Add(aRadioList(Index).splitmode1)
                            oItem.SubItems.Add(aRadioList(Index).offset)
                            oItem.SubItems.Add(aRadioList(Index).overlap)
                            If aRadioList(Index).fav = 1 Then
                                oItem.ImageIndex = 0
                            End If

                            If aRadioList(Index).blacklist = 1 Then
                                oItem.ImageIndex = 2
                            End If
                        End If
                End Select
            End With
        Next Index

        ' Painting resumes only after all matches are added; unlike LoadRadioList, no tree sort
        ' follows.
        Main.lRadioList.EndUpdate()
        Main.Cursor = Cursors.Default
    End Function
End Class
End Namespace
