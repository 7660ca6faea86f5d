' Keeps a music library in a VistaDB file under gxtDB and mirrors it into the Main form's tree
' view, list views and text boxes. Each public method rebuilds the database path, opens the file
' through the one shared DDA object, works on the Filebase table, closes the file and returns a
' status string; on failure the string starts with the "Vista Exception:" or ".NET Exception:"
' prefix instead. Rows are keyed by the GUID column. The public filData structure is a shared
' buffer: AddRecords and UpdateRecord (in edit mode) read it, while GetRecord and FindFilterData
' overwrite it row by row. GetRecord fills child nodes under the five root nodes that ClearTree
' creates, so ClearTree must run first, as ReloadDB does.
Imports VistaDB
Imports VistaDB.DDA
Imports VistaDB.Diagnostic
Imports System.IO
Namespace LANDEZO.net
''' <summary>
''' Not thread-aware: the fields, filData and the form controls are written directly, so calls are
''' expected from the UI thread, one at a time.
''' </summary>
Public Class cDB
    ''' <summary>
    ''' Reassigned to the same gxtDB\gxPlayer.vdb3 path at the start of most methods; ImportXML sets
    ''' no path itself and relies on the value left by its CreateDB call.
    ''' </summary>
    Private databaseName As String
    Private queryDatabaseName As String
    Private databaseConnString As String
    Private elapsedTime As Double = 0
    Private mStartTimer As Date = DateTime.Now
    Private mEndTimer As Date = DateTime.Now
    ''' <summary>
    ''' The only table the methods open; CreateDB builds its schema and every other method reads or
    ''' writes it by this name.
    ''' </summary>
    Private fileTableName As String = "Filebase"
    Private sumeTableName = "Sume"
    ''' <summary>
    ''' Error prefixes put in front of exception messages, so a caller can tell a failure from a
    ''' success message by its first words.
    ''' </summary>
    Private VdbException As String = "Vista Exception:" & vbLf
    Private NetException As String = ".NET Exception:" & vbLf
    Private VistaDBType As VistaDB.VistaDBType

    ' Keep one connection for all to share.
    ' This will automatically "pool" the connection so that the Open method is fast.
    Private Shared DDA As VistaDB.DDA.IVistaDBDDA = VistaDB.DDA.VistaDBEngine.Connections.OpenDDA

    ''' <summary>
    ''' One in-memory row of the Filebase table. Field names match the column names, except that
    ''' Res1 here is a Char while the column is text.
    ''' </summary>
    Public Structure fileData
        Public fileShort As String
        Public Directory As String
        Public FileLong As String
        Public Type As String
        Public Album As String
        Public Artist As String
        Public Title As String
        Public Year As String
        Public Genre As String
        Public GenreID As Integer
        Public Track As String
        Public Add As Date
        Public Rating As Integer
        Public PlayCount As Integer
        Public LastPlayed As Date
        Public Size As Integer
        Public GUID As String
        Public Comment As String
        Public Res1 As Char
    End Structure
    ''' <summary>
    ''' Set only by UpdateRecord when it counts a play, so they are valid just after such a call.
    ''' </summary>
    Public lngUpdateCounter As Long   'return value from UpdatePlayed sub function
    Public dateLastPlayed As Date     'return value from UpdatePlayed sub function
    ''' <summary>
    ''' Shared buffer: fill it before AddRecords or an edit-mode UpdateRecord; after GetRecord or
    ''' FindFilterData it holds the last row read.
    ''' </summary>
    Public filData As fileData

    ''' <summary>
    ''' Drops and recreates the database file with an empty Filebase table, after asking the user.
    ''' If the user declines, nothing is touched and the returned text does not start with "Database
    ''' created in", which ImportXML tests for.
    ''' </summary>
    Public Function CreateDB() As String
        Dim blnRes As Boolean
        Dim intRes As Integer
        databaseName = My.Application.Info.DirectoryPath & "\gxtDB\gxPlayer.vdb3"

        ' The prompt and the early return come before the Try, so a cancel also skips the
        ' GC.Collect in Finally.
        intRes = MsgBox("Delete current DB?", vbYesNo, "Question")
        If intRes = vbNo Then
            Return "DB creation canceled by user"
        End If
        ' Outside the Try, so an I/O failure here, such as a missing gxtDB folder, reaches the
        ' caller as an exception instead of a status string.
        File.Delete(databaseName)
        If File.Exists(databaseName) Then
            File.Delete(databaseName)
        End If

        Try

            ' Passed as the last argument of every NVarChar column below; the numeric columns take
            ' no code page.
            Dim intCodePage As Integer = 1250
            ' Creating a New database With a specific code page Like the first In a SQL collation name 
            Using database As VistaDB.DDA.IVistaDBDatabase = DDA.CreateDatabase(databaseName, True, Nothing, 1, Globalization.CultureInfo.CurrentCulture.LCID, False)

                ' Create the schema.
                Dim schema As VistaDB.DDA.IVistaDBTableSchema = database.NewTable(fileTableName)
                ' Most text columns get 8100 as their size; Type, Track and Year are narrower (4,
                ' 100 and 20), so longer values for them may be refused or cut by the engine.
                schema.AddColumn("FileShort", VistaDBType.NVarChar, 8100, intCodePage)
                schema.AddColumn("Directory", VistaDBType.NVarChar, 8100, intCodePage)
                schema.AddColumn("FileLong", VistaDBType.NVarChar, 8100, intCodePage)
                schema.AddColumn("Type", VistaDBType.NVarChar, 4, intCodePage)
                schema.AddColumn("Album", VistaDBType.NVarChar, 8100, intCodePage)
                schema.AddColumn("Artist", VistaDBType.NVarChar, 8100, intCodePage)
                schema.AddColumn("Title", VistaDBType.NVarChar, 8100, intCodePage)
                schema.AddColumn("Genre", VistaDBType.NVarChar, 8100, intCodePage)
                schema.AddColumn("GenreID", VistaDBType.Int)
                schema.AddColumn("Track", VistaDBType.NVarChar, 100, intCodePage)
                schema.AddColumn("Add", VistaDBType.DateTime)
                schema.AddColumn("Rating", VistaDBType.Int)
                schema.AddColumn("PlayCount", VistaDBType.BigInt)
                schema.AddColumn("LastPlayed", VistaDBType.DateTime)
                schema.AddColumn("Size", VistaDBType.Int)
                schema.AddColumn("Year", VistaDBType.NVarChar, 20, intCodePage)
                schema.AddColumn("GUID", VistaDBType.NVarChar, 8100, intCodePage)
                schema.AddColumn("Comment", VistaDBType.NVarChar, 8100, intCodePage)
                schema.AddColumn("Res1", VistaDBType.NVarChar, 8100, intCodePage)
                schema.AddColumn("Res2", VistaDBType.NVarChar, 8100, intCodePage)
                schema.AddColumn("Res3", VistaDBType.NVarChar, 8100, intCodePage)
                ' The unique primary-key index on GUID keeps duplicate keys out, which the
                ' single-row lookups by GUID in the update, rate, mood, read and delete methods
                ' depend on.
                schema.DefineIndex("PrimaryKey", "GUID", True, True)
                schema.DefineIndex("FileLong", "FileLong")
                schema.DefineIndex("Album", "Album")
                schema.DefineIndex("Artist", "Artist")
                schema.DefineIndex("Genre", "Genre")
                schema.DefineIndex("Year", "Year")
                schema.DefineIndex("GUID", "GUID")


                ' CreateTable writes the schema into the file; the Using block then disposes the
                ' database handle when the method returns.
                Dim table As VistaDB.DDA.IVistaDBTable = database.CreateTable(schema, True, False)

                ' ImportXML matches the start of this exact text, so changing the wording breaks
                ' the import check.
                Return "Database created in " & databaseName
            End Using

        Catch vdb As VistaDB.Diagnostic.VistaDBException
            Return VdbException & vdb.Message

        Catch ex As Exception
            Return NetException & ex.Message
        Finally
            GC.Collect()
        End Try

    End Function

    ''' <summary>
    ''' Inserts one row built from filData, so the caller must fill filData first. The GUID is
    ''' generated here, and any GUID already in filData is ignored.
    ''' </summary>
    Public Function AddRecords() As String
        databaseName = My.Application.Info.DirectoryPath & "\gxtDB\gxPlayer.vdb3"
        Dim blnRes As Boolean
        Dim recordGuid As Guid

        Try

            ' Create a connection to open the database.
            Dim database As VistaDB.DDA.IVistaDBDatabase = DDA.OpenDatabase(databaseName, VistaDBDatabaseOpenMode.ExclusiveReadWrite, Nothing)

            ' Opened in exclusive mode, so no other open handle on the file may exist during the
            ' insert.
            Dim table As VistaDB.DDA.IVistaDBTable = database.OpenTable(fileTableName, True, False)
            Try
                ' Insert starts a new row; the Put calls fill it, and Post below writes it.
                ' Columns with no Put call, such as Res1, Res2 and Res3, are left unset.
                table.Insert()
                table.PutString("FileShort", filData.fileShort)
                table.PutString("Directory", filData.Directory)
                table.PutString("FileLong", filData.FileLong)
                table.PutString("Type", filData.Type)
                table.PutString("Album", filData.Album)
                table.PutString("Artist", filData.Artist)
                table.PutString("Title", filData.Title)
                table.PutString("Genre", filData.Genre)
                table.PutInt32("GenreID", filData.GenreID)
                table.PutString("Track", filData.Track)
                table.PutInt32("Rating", filData.Rating)
                table.PutInt32("PlayCount", filData.PlayCount)
                table.PutDateTime("LastPlayed", filData.LastPlayed)
                table.PutInt32("Size", filData.Size)
                table.PutString("Year", filData.Year)
                ' A fresh GUID per call gives every inserted row a distinct primary key, even when
                ' the same file is added twice.
                recordGuid = Guid.NewGuid
                table.PutString("GUID", recordGuid.ToString)

                table.PutDateTime("Add", filData.Add)
                table.PutString("Comment", filData.Comment)


                ' If Post throws, the Finally still closes the database. The outer Catch then
                ' replaces the message set there with the error text.
                table.Post()

            Finally

                database.Close()
                ' Assigning the function name sets the return value without leaving the method. An
                ' exception from the Try body still reaches the outer Catch, whose Return wins.
                AddRecords = "Add record " & recordGuid.ToString & " : " & filData.FileLong
            End Try

        Catch vdb As VistaDB.Diagnostic.VistaDBException
            Return VdbException & vdb.Message

        Catch ex As Exception
            Return NetException & ex.Message

        Finally
            GC.Collect()
        End Try

    End Function

    ''' <summary>
    ''' Walks every row in the table and adds each distinct Album, Artist, Genre, Year and Rating
    ''' once, both as a child of the matching tvPlayer root node and as an item in the matching list
    ''' view. Run ClearTree and ClearLists first, as ReloadDB does.
    ''' </summary>
    Public Function GetRecord() As String
        databaseName = My.Application.Info.DirectoryPath & "\gxtDB\gxPlayer.vdb3"
        Dim count As Integer
        Dim recordGuid As Guid
        Dim AddData As Boolean

        Try
            Dim database As VistaDB.DDA.IVistaDBDatabase = DDA.OpenDatabase(databaseName, VistaDBDatabaseOpenMode.ExclusiveReadWrite, Nothing)

            Dim table As VistaDB.DDA.IVistaDBTable = database.OpenTable(fileTableName, True, False)

            Try

                ' Without a filter, First and Next visit all rows; Next is what moves the loop
                ' toward EndOfTable.
                table.First()

                Do Until table.EndOfTable
                    filData.FileLong = table.Get("FileLong").Value.ToString
                    filData.fileShort = table.Get("FileShort").Value.ToString
                    filData.Album = table.Get("Album").Value.ToString
                    filData.Artist = table.Get("Artist").Value.ToString
                    filData.Genre = table.Get("Genre").Value.ToString
                    filData.Year = table.Get("Year").Value.ToString
                    ' CInt of the text value, so a null or non-numeric Rating throws and ends the
                    ' scan through the outer Catch. The lists stay as filled so far and are still
                    ' sorted by the Finally.
                    filData.Rating = CInt(table.Get("Rating").Value.ToString)

                    ' BeginUpdate here and EndUpdate after the tree work bracket each row, so the
                    ' list views redraw once per row, not once per item added.
                    With Main
                        .lvArtistlist.BeginUpdate()
                        .lvAlbumlist.BeginUpdate()
                        .lvYearlist.BeginUpdate()
                        .lvGenrelist.BeginUpdate()
                        .lvFavoriteslist.BeginUpdate()

                    End With

                    With Main.tvPlayer
                        Try
                            ' A row is used only when all four text values are non-empty, since in
                            ' VB a String compared with Nothing is compared with "". A row with no
                            ' Genre therefore adds nothing, not even its Album or Rating.
                            If filData.Album <> Nothing And filData.Artist <> Nothing And filData.Genre <> Nothing And filData.Year <> Nothing Then

                                ' IndexOfKey returns -1 when no child has this key, which is how
                                ' duplicates are skipped: ten rows with the same album add one
                                ' node and one list item.
                                count = .Nodes.Item("tAlbum").Nodes.IndexOfKey(filData.Album)
                                If count = -1 Then
                                    .Nodes.Item("tAlbum").Nodes.Add(filData.Album.ToString, filData.Album.ToString, 0, 0)

                                    'Add unique Album to tvPlayer
                                    Main.lvAlbumlist.Items.Add(filData.Album, filData.Album)
                                End If
                                count = .Nodes.Item("tArtist").Nodes.IndexOfKey(filData.Artist)
                                If count = -1 Then
                                    .Nodes.Item("tArtist").Nodes.Add(filData.Artist, filData.Artist, 1, 1)

                                    'Add unique Artist to tvPlayer
                                    Main.lvArtistlist.Items.Add(filData.Artist, filData.Artist)
                                End If

                                count = .Nodes.Item("tGenre").Nodes.IndexOfKey(filData.Genre)
                                If count = -1 Then
                                    .Nodes.Item("tGenre").Nodes.Add(filData.Genre, filData.Genre, 2, 2)

                                    'Add unique Genre to tvPlayer
                                    Main.lvGenrelist.Items.Add(filData.Genre, filData.Genre)
                                End If

                                count = .Nodes.Item("tYear").Nodes.IndexOfKey(filData.Year)
                                If count = -1 Then
                                    .Nodes.Item("tYear").Nodes.Add(filData.Year, filData.Year, 3, 3)

                                    'Add unique Year to tvPlayer
                                    Main.lvYearlist.Items.Add(filData.Year, filData.Year)
                                End If

                                ' The integer Rating is converted to its text, so a rating of 3 is
                                ' looked up and added under key "3". If a root node is missing,
                                ' Nodes.Item returns Nothing and the empty Catch below silently
                                ' skips the row.
                                count = .Nodes.Item("tFav").Nodes.IndexOfKey(filData.Rating)
                                If count = -1 Then
                                    .Nodes.Item("tFav").Nodes.Add(filData.Rating.ToString, filData.Rating.ToString, 4, 4)

                                    'Add unique Rating to tvPlayer
                                    Main.lvFavoriteslist.Items.Add(filData.Rating.ToString, filData.Rating.ToString)
                                End If

                            End If
                        Catch ex As Exception

                        End Try
                    End With

                    ' Runs for every row, even when the tree step failed, so each BeginUpdate
                    ' above is always matched.
                    With Main
                        .lvArtistlist.EndUpdate()
                        .lvAlbumlist.EndUpdate()
                        .lvYearlist.EndUpdate()
                        .lvGenrelist.EndUpdate()
                        .lvFavoriteslist.EndUpdate()
                    End With


                    ' Must stay outside the inner Try; otherwise a failing row would repeat
                    ' forever.
                    table.Next()
                Loop

            Finally
                ' The message carries a newly made GUID, not one read from the table.
                recordGuid = Guid.NewGuid
                GetRecord = "Get record : " & recordGuid.ToString & " to Tree"
                database.Close()
                With Main
                    ' Sorting runs in Finally, so the views are ordered even when the scan stops
                    ' early.
                    .tvPlayer.Sort()
                    .lvAlbumlist.Sort()
                    .lvArtistlist.Sort()
                    .lvGenrelist.Sort()
                    .lvYearlist.Sort()
                    .lvFavoriteslist.Sort()
                End With
            End Try

        Catch vdb As VistaDB.Diagnostic.VistaDBException
            Return VdbException & vdb.Message
        Catch ex As Exception
            Return NetException & ex.Message
        Finally
            GC.Collect()
        End Try
    End Function

    ''' <summary>
    ''' Lists the rows whose column, chosen by strFilterType, equals strFilter into lvDBFiles. With
    ''' EntryEdit True, the list is left alone and the call only loads the last matching row into
    ''' filData, ready to be edited and saved by UpdateRecord.
    ''' </summary>
    Public Function FindFilterData(ByVal strFilter As String, ByVal strFilterType As String, Optional ByVal EntryEdit As Boolean = False) As String
        databaseName = My.Application.Info.DirectoryPath & "\gxtDB\gxPlayer.vdb3"

        Dim lvMyItem As ListViewItem

        Try

            Dim database As VistaDB.DDA.IVistaDBDatabase = DDA.OpenDatabase(databaseName, VistaDBDatabaseOpenMode.ExclusiveReadWrite, Nothing)


            Dim table As VistaDB.DDA.IVistaDBTable = database.OpenTable(fileTableName, True, False)

            ' In edit mode the current list is kept, so the user's view does not change while a
            ' record is loaded.
            If EntryEdit = False Then
                Main.lvDBFiles.Items.Clear()
            End If

            Try
                ' Only these type names set a filter; any other value, including an empty one,
                ' sets none, so every row is listed. Note the key "GUIID", not "GUID". "Fav" and
                ' "Rating" filter the same column.
                Select Case strFilterType
                    Case "Album"
                        ' Doubling single quotes keeps the value inside the quoted literal: an
                        ' album named Rock 'n' Roll becomes the filter text Album='Rock ''n''
                        ' Roll'.
                        table.SetFilter("Album='" & Replace(strFilter, "'", "''") & "'")
                    Case "Artist"
                        table.SetFilter("Artist='" & Replace(strFilter, "'", "''") & "'")
                    Case "Genre"
                        table.SetFilter("Genre='" & Replace(strFilter, "'", "''") & "'")
                    Case "Year"
                        table.SetFilter("Year='" & Replace(strFilter, "'", "''") & "'")
                    Case "Fav"
                        table.SetFilter("Rating='" & Replace(strFilter, "'", "''") & "'")
                    Case "GUIID"
                        table.SetFilter("GUID='" & Replace(strFilter, "'", "''") & "'")
                    Case "Rating"
                        table.SetFilter("Rating='" & Replace(strFilter, "'", "''") & "'")
                    Case "Mood"
                        table.SetFilter("Res1='" & Replace(strFilter, "'", "''") & "'")
                End Select

                ' The filter hides non-matching rows, so the loop below sees only matches; with
                ' none, EndOfTable is reached at once.
                table.First()
                Main.lvDBFiles.BeginUpdate()

                Do Until table.EndOfTable
                    filData.FileLong = Trim(table.Get("FileLong").Value.ToString)
                    filData.fileShort = Trim(table.Get("FileShort").Value.ToString)
                    filData.Album = Trim(table.Get("Album").Value.ToString)
                    filData.Artist = Trim(table.Get("Artist").Value.ToString)
                    filData.Genre = Trim(table.Get("Genre").Value.ToString)
                    filData.Year = Trim(table.Get("Year").Value.ToString)
                    filData.Title = Trim(table.Get("Title").Value.ToString)
                    filData.Comment = Trim(table.Get("Comment").Value.ToString)
                    filData.fileShort = Trim(table.Get("Fileshort").Value.ToString)
                    filData.Directory = Trim(table.Get("Directory").Value.ToString)
                    ' Rating, LastPlayed and PlayCount are read as trimmed text and converted
                    ' implicitly to the field types. A value that does not convert throws, which
                    ' ends the listing through the outer Catch.
                    filData.Rating = Trim(table.Get("Rating").Value.ToString)
                    filData.Track = Trim(table.Get("Track").Value.ToString)

                    filData.LastPlayed = Trim(table.Get("LastPlayed").Value.ToString)
                    filData.PlayCount = Trim(table.Get("PlayCount").Value.ToString)

                    filData.GUID = Trim(table.Get("GUID").Value.ToString)

                    ' Only when EntryEdit is False is a row added to the list; in edit mode the
                    ' loop still runs, so filData ends up holding the last match.
                    If EntryEdit = False Then
                        With Main.lvDBFiles
                            ' The item's text and its ImageIndex are both the rating, so a rating
                            ' of 3 shows image 3 of the list view's image list. The subitems
                            ' follow in the column order of lvDBFiles, with the GUID last, where
                            ' the caller can read it back.
                            lvMyItem = .Items.Add(filData.Rating)
                            lvMyItem.ImageIndex = filData.Rating
                            lvMyItem.SubItems.Add(filData.Title)
                            lvMyItem.SubItems.Add(filData.Artist)
                            lvMyItem.SubItems.Add(filData.Album)
                            lvMyItem.SubItems.Add(filData.Track)
                            lvMyItem.SubItems.Add(filData.Genre)
                            lvMyItem.SubItems.Add(filData.Year)
                            lvMyItem.SubItems.Add(filData.LastPlayed)
                            lvMyItem.SubItems.Add(filData.PlayCount)
                            lvMyItem.SubItems.Add(filData.fileShort)
                            lvMyItem.SubItems.Add(filData.Directory)
                            lvMyItem.SubItems.Add(filData.GUID)
                            .Sort()
                        End With
                    End If
                    table.Next()
                Loop

                ' Skipped if the loop throws, leaving the list in update mode.
                Main.lvDBFiles.EndUpdate()

            Finally
                ' Set in Finally, so this message is the return value only when no exception was
                ' raised.
                FindFilterData = "Data listed ... " & strFilterType & " : " & strFilter
                database.Close()
            End Try

        Catch vdb As VistaDB.Diagnostic.VistaDBException
            Return VdbException & vdb.Message
        Catch ex As Exception
            Return NetException & ex.Message
        Finally
            GC.Collect()
        End Try
    End Function

    ''' <summary>
    ''' Recreates the five root nodes whose keys tAlbum, tArtist, tGenre, tYear and tFav are what
    ''' GetRecord looks up. The third argument is the image index, matching the index GetRecord
    ''' gives each category's child nodes.
    ''' </summary>
    Public Sub ClearTree()
        Main.tvPlayer.Nodes.Clear()

        With Main.tvPlayer
            .Nodes.Add("tAlbum", "Albums", 0)
            .Nodes.Add("tArtist", "Artist", 1)
            .Nodes.Add("tGenre", "Genre", 2)
            .Nodes.Add("tYear", "Year", 3)
            .Nodes.Add("tFav", "Rating", 4)
        End With
    End Sub

    ''' <summary>
    ''' Empties the five category lists and the file list, so GetRecord can refill them without
    ''' duplicate keys from an earlier load.
    ''' </summary>
    Public Sub ClearLists()
        Main.lvAlbumlist.Items.Clear()
        Main.lvArtistlist.Items.Clear()
        Main.lvGenrelist.Items.Clear()
        Main.lvYearlist.Items.Clear()
        Main.lvFavoriteslist.Items.Clear()
        Main.lvDBFiles.Items.Clear()

    End Sub

    ''' <summary>
    ''' Order matters: the tree must have its root nodes and the lists must be empty before
    ''' GetRecord fills them.
    ''' </summary>
    Public Sub ReloadDB()
        ClearTree()
        ClearLists()
        GetRecord()
    End Sub

    ''' <summary>
    ''' Writes the Filebase table, with its schema, to a new XML file in the gxtDB folder and
    ''' returns its path.
    ''' </summary>
    Public Function ExportXML() As String
        databaseName = My.Application.Info.DirectoryPath & "\gxtDB\gxPlayer.vdb3"
        ' The name holds the day, month, year, hour, minute and second, so exports made in
        ' different seconds never overwrite each other.
        Dim strExportFile As String = My.Application.Info.DirectoryPath & "\gxtDB\Export" & Format(Date.Now, "ddMMyyyyHHmmss") & ".XML"

        Try

            ' Opened non-exclusive, unlike the other methods, since the export only reads.
            Dim database As VistaDB.DDA.IVistaDBDatabase = DDA.OpenDatabase(databaseName, VistaDBDatabaseOpenMode.NonexclusiveReadWrite, Nothing)

            Try
                ' Add the table to the transfer list for an xml export.
                database.AddToXmlTransferList(fileTableName)
                ' Only the tables added to the transfer list just above are written.
                database.ExportXml(strExportFile, VistaDB.DDA.VistaDBXmlWriteMode.IncludeSchema)

            Finally
                ExportXML = "Export to : " & strExportFile
                database.Close()
            End Try

        Catch vdb As VistaDB.Diagnostic.VistaDBException
            Return VdbException & vdb.Message
        Catch ex As Exception
            Return NetException & ex.Message
        Finally
            GC.Collect()
        End Try

    End Function

    ''' <summary>
    ''' Replaces the whole library with the contents of an XML file the user picks. It first
    ''' recreates an empty database through CreateDB, so a cancel in the file dialog leaves the
    ''' library empty.
    ''' </summary>
    Public Function ImportXML() As String
        Dim strCreate As String
        Dim strImportFile As String

        ' CreateDB also sets databaseName, which the OpenDatabase call below relies on.
        strCreate = CreateDB()
        ' Any result other than the success text, whether a user cancel or an error string, stops
        ' the import before a file is chosen.
        If strCreate.StartsWith("Database created in") = False Then
            Return "Databse deletion canceled by user"
        End If

        ' Uses the form's OpenFiles dialog; its FileName is read only after the dialog closes
        ' without Cancel.
        If Main.OpenFiles.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Return "Import canceled by user."
        End If
        strImportFile = Main.OpenFiles.FileName


        Try

            ' The table was just created empty, so importing in Overwrite mode fills it with the
            ' XML rows.
            Dim database As VistaDB.DDA.IVistaDBDatabase = DDA.OpenDatabase(databaseName, VistaDBDatabaseOpenMode.NonexclusiveReadWrite, Nothing)

            Try
                database.AddToXmlTransferList(fileTableName)
                ' Overwrite the existing table.
                database.ImportXml(strImportFile, VistaDB.DDA.VistaDBXmlReadMode.Overwrite, False)
            Finally
                ImportXML = "Import : " & strImportFile
                database.Close()
            End Try

        Catch vdb As VistaDB.Diagnostic.VistaDBException
            Return VdbException & vdb.Message
        Catch ex As Exception
            Return NetException & ex.Message
        Finally
            GC.Collect()

        End Try

    End Function

    ''' <summary>
    ''' Removes the row whose GUID equals strGUIID, using the same filter-and-First lookup as the
    ''' other single-row methods.
    ''' </summary>
    Public Function DeleteRecord(ByVal strGUIID As String) As String
        databaseName = My.Application.Info.DirectoryPath & "\gxtDB\gxPlayer.vdb3"

        Try
            ' Create a connection to open the database.
            Dim database As VistaDB.DDA.IVistaDBDatabase = DDA.OpenDatabase(databaseName, VistaDBDatabaseOpenMode.ExclusiveReadWrite, Nothing)
            Dim table As VistaDB.DDA.IVistaDBTable = database.OpenTable(fileTableName, True, False)

            Try

                ' Get data to delete
                table.SetFilter("GUID='" & Replace(strGUIID, "'", "''") & "'")
                ' The GUID filter plus the unique key leave at most one row, and First moves to
                ' it. The trimmed value is then compared again, so Delete runs only on an exact
                ' match.
                table.First()
                ' Delete matching records.
                If Trim(table.Get("GUID").Value.ToString) = strGUIID Then
                    table.Delete()
                End If


            Catch ex As Exception
                ' This inner handler shows the error to the user, closes the file itself and
                ' returns, so the close below is not reached twice.
                MsgBox(NetException & ex.Message)
                database.Close()
                Return NetException & ex.Message
            End Try

            ' Set after the inner Try ends, so it reports the GUID whether or not a matching row
            ' was found.
            DeleteRecord = "Record " & strGUIID & " deleted."
            database.Close()

        Catch vdb As VistaDB.Diagnostic.VistaDBException
            Return VdbException & vdb.Message
        Catch ex As Exception
            Return NetException & ex.Message
        Finally

            GC.Collect()
        End Try
    End Function

    ''' <summary>
    ''' Calls CreateDB, which asks the user before recreating the empty table. Its result is not
    ''' checked, so this message is returned even when the user declines.
    ''' </summary>
    Public Function DeleteContent() As String
        CreateDB()
        DeleteContent = "Database content deleted."
    End Function

    ''' <summary>
    ''' Fills Main's txtDB_ text boxes with the row whose GUID is strGUIID, adding audio details
    ''' read from the file on disk. With no match the boxes keep their old text.
    ''' </summary>
    Public Function ReadTag(ByVal strGUIID As String) As String
        databaseName = My.Application.Info.DirectoryPath & "\gxtDB\gxPlayer.vdb3"
        Try
            ' Create a connection to open the database.
            Dim database As VistaDB.DDA.IVistaDBDatabase = DDA.OpenDatabase(databaseName, VistaDBDatabaseOpenMode.ExclusiveReadWrite, Nothing)
            Dim table As VistaDB.DDA.IVistaDBTable = database.OpenTable(fileTableName, True, False)
            Dim FileLong, strFormat As String

            Try

                table.SetFilter("GUID='" & Replace(strGUIID, "'", "''") & "'")
                table.First()


                ' RowCount counts rows under the current filter, so zero means no row has this
                ' GUID.
                If table.RowCount > 0 Then
                    With Main
                        .txtDB_Album.Text = table.Get("Album").Value.ToString.Trim
                        .txtDB_Artist.Text = table.Get("Artist").Value.ToString.Trim
                        .txtDB_Title.Text = table.Get("Title").Value.ToString.Trim
                        .txtDB_Genre.Text = table.Get("Genre").Value.ToString.Trim

                        .txtDB_Comment.Text = table.Get("Comment").Value.ToString.Trim

                        FileLong = table.Get("FileLong").Value.ToString.Trim
                        ' Opens and analyzes the audio file named by FileLong, so a missing or
                        ' moved file can throw. That throw is caught just below, shown to the user
                        ' and returned.
                        strFormat = GetFormat(FileLong)
                        .txtDB_Format.Text = strFormat

                        ' The time box is given the LastPlayed column value.
                        .txtDB_Time.Text = table.Get("LastPlayed").Value.ToString.Trim
                        .txtDB_Size.Text = table.Get("Size").Value.ToString.Trim
                    End With
                End If

            Catch ex As Exception
                MsgBox(NetException & ex.Message)
                database.Close()
                Return NetException & ex.Message
            End Try

            ReadTag = "Record " & strGUIID & " deleted."
            database.Close()

        Catch vdb As VistaDB.Diagnostic.VistaDBException
            Return VdbException & vdb.Message
        Catch ex As Exception
            Return NetException & ex.Message
        Finally

            GC.Collect()
        End Try
    End Function

    ''' <summary>
    ''' Returns text of the form "Bitrate: &lt;n&gt;, Frequency: &lt;n&gt;", built from values read
    ''' from Main.Au after it analyzes the file. An empty path returns "" without touching Main.Au.
    ''' </summary>
    Private Function GetFormat(ByVal strFilename As String) As String
        Dim audFormat As String
        audFormat = ""

        If strFilename.Length = 0 Then
            Return ""
        End If

        With Main.Au
            .AUDIOAnalyzeFile(strFilename)
            audFormat = "Bitrate: " & .AUDIOGetBitrate
            audFormat = audFormat & ", Frequency: " & .AUDIOGetSampleRate
        End With

        Return audFormat
    End Function

    ''' <summary>
    ''' Shows the first embedded picture of the given audio file in all five preview picture boxes.
    ''' Nothing is shown when no row of lvDBFiles is selected or the file has no pictures.
    ''' </summary>
    Public Sub GetImage(ByVal strFilename As String)
        Dim intCount As Integer
        Dim cover, cov As String

        If strFilename = "" Then
            Exit Sub
        End If

        ' The boxes are cleared before any check, so a file without a picture does not keep
        ' showing the previous cover.
        With Main
            .picPFavorites.Image = Nothing
            .picPGenre.Image = Nothing
            .picPYear.Image = Nothing
            .picPArtist.Image = Nothing
            .picPAlbum.Image = Nothing
        End With

        If Main.lvDBFiles.SelectedItems.Count > 0 Then
            With Main.Au
                .AUDIOAnalyzeFile(strFilename)
                intCount = .ID3V2GetPictures

                ' The picture count comes from the analysis just done, so it always refers to
                ' strFilename.
                If intCount > 0 Then
                    cover = My.Application.Info.DirectoryPath & "\tmp\"
                    cov = cover & "tmpFile"
                    ' The first picture is written to the fixed path tmp\tmpFile, overwriting the
                    ' previous one; the tmp folder must already exist.
                    .ID3V2GetPicture(1, cov)

                    With Main
                        ' All five boxes load the same temporary file.
                        .picPAlbum.Load(cov)
                        .picPArtist.Load(cov)
                        .picPGenre.Load(cov)
                        .picPYear.Load(cov)
                        .picPFavorites.Load(cov)
                    End With
                End If
            End With
        End If
    End Sub

    ''' <summary>
    ''' With EntryEdit False, counts one play of the row whose GUID is strGUIID: it adds one to
    ''' PlayCount, sets LastPlayed to now and copies both into the public result fields. With
    ''' EntryEdit True, it instead writes the edited text fields from filData, typically loaded by
    ''' FindFilterData in edit mode.
    ''' </summary>
    Public Function UpdateRecord(ByVal strGUIID As String, Optional ByVal EntryEdit As Boolean = False) As String
        Dim intPlayCount As Integer
        databaseName = My.Application.Info.DirectoryPath & "\gxtDB\gxPlayer.vdb3"

        Try
            Dim database As VistaDB.DDA.IVistaDBDatabase = DDA.OpenDatabase(databaseName, VistaDBDatabaseOpenMode.ExclusiveReadWrite, Nothing)
            Dim table As VistaDB.DDA.IVistaDBTable = database.OpenTable(fileTableName, True, False)

            Try

                table.SetFilter("GUID='" & Replace(strGUIID, "'", "''") & "'")
                table.First()


                ' With no matching row nothing is written, yet the "updated" message below is
                ' still returned.
                If table.RowCount > 0 Then
                    If EntryEdit = False Then
                        ' The stored count is read as text and converted to Integer: a count of 4
                        ' becomes 5, which goes into lngUpdateCounter and is written back.
                        intPlayCount = table.Get("PlayCount").Value.ToString.Trim
                        intPlayCount = intPlayCount + 1
                        lngUpdateCounter = intPlayCount
                        table.PutInt32("PlayCount", intPlayCount)
                        ' The same timestamp goes to the row and to dateLastPlayed, so the caller
                        ' can show it without reading the table again.
                        dateLastPlayed = Now()
                        table.PutDateTime("LastPlayed", dateLastPlayed)
                        table.Post(False)
                    Else
                        ' Only these seven columns are rewritten; the file path, rating, play data
                        ' and GUID keep their stored values.
                        table.PutString("Album", filData.Album)
                        table.PutString("Artist", filData.Artist)
                        table.PutString("Title", filData.Title)
                        table.PutString("Genre", filData.Genre)
                        table.PutString("Year", filData.Year)
                        table.PutString("Track", filData.Track)
                        table.PutString("Comment", filData.Comment)
                        table.Post(False)
                    End If


                End If

            Catch ex As Exception
                MsgBox(VdbException)
            End Try

            ' An error inside the Try is shown in a message box and then execution continues here,
            ' so the caller still gets this success text.
            UpdateRecord = "Record " & strGUIID & " updated."
            database.Close()

        Catch vdb As VistaDB.Diagnostic.VistaDBException
            Return VdbException & vdb.Message
        Catch ex As Exception
            Return NetException & ex.Message
        Finally

            GC.Collect()
        End Try

    End Function

    ''' <summary>
    ''' Stores intRate in the Rating column of the row with GUID strGUID. The value is also the
    ''' image index FindFilterData shows for the row and the key GetRecord groups under tFav.
    ''' </summary>
    Public Function RateFile(ByVal strGUID As String, ByVal intRate As Integer) As String
        databaseName = My.Application.Info.DirectoryPath & "\gxtDB\gxPlayer.vdb3"

        Try
            Dim database As VistaDB.DDA.IVistaDBDatabase = DDA.OpenDatabase(databaseName, VistaDBDatabaseOpenMode.ExclusiveReadWrite, Nothing)
            Dim table As VistaDB.DDA.IVistaDBTable = database.OpenTable(fileTableName, True, False)

            Try

                table.SetFilter("GUID='" & Replace(strGUID, "'", "''") & "'")
                table.First()


                ' Any integer is stored as given; the method applies no range.
                If table.RowCount > 0 Then
                    table.PutInt32("Rating", intRate)
                    table.Post(False)
                End If

            Catch ex As Exception
                MsgBox(VdbException)
            End Try

            ' Returned even when no row matched, because the inner Catch does not return.
            RateFile = "Rating " & strGUID & " changed to " & intRate
            database.Close()

        Catch vdb As VistaDB.Diagnostic.VistaDBException
            Return VdbException & vdb.Message
        Catch ex As Exception
            Return NetException & ex.Message
        Finally

            GC.Collect()
        End Try

    End Function

    ''' <summary>
    ''' Stores strMood in the Res1 column of the row with GUID strGUID; FindFilterData reads it back
    ''' with the filter type "Mood".
    ''' </summary>
    Public Function MoodFile(ByVal strGUID As String, ByVal strMood As String) As String
        databaseName = My.Application.Info.DirectoryPath & "\gxtDB\gxPlayer.vdb3"

        Try
            Dim database As VistaDB.DDA.IVistaDBDatabase = DDA.OpenDatabase(databaseName, VistaDBDatabaseOpenMode.ExclusiveReadWrite, Nothing)
            Dim table As VistaDB.DDA.IVistaDBTable = database.OpenTable(fileTableName, True, False)

            Try

                table.SetFilter("GUID='" & Replace(strGUID, "'", "''") & "'")
                table.First()


                If table.RowCount > 0 Then
                    ' Res1 is the only column changed here; AddRecords never writes it, so a new
                    ' row has no mood until this runs.
                    table.PutString("Res1", strMood)
                    table.Post(False)
                End If

            Catch ex As Exception
                MsgBox(VdbException)
            End Try

            ' As in RateFile, this message is returned whether or not a matching row was found.
            MoodFile = "Mood from " & strGUID & " changed to " & strMood
            database.Close()

        Catch vdb As VistaDB.Diagnostic.VistaDBException
            Return VdbException & vdb.Message
        Catch ex As Exception
            Return NetException & ex.Message
        Finally

            GC.Collect()
        End Try

    End Function
End Class
End Namespace
