Imports LANDEZO.net
Imports VistaDB
Imports VistaDB.DDA

' The library database (VistaDB stand-in) through LANDEZO's cDB: rows added, rated and deleted by
' cDB stay in the file gxtDB\gxPlayer.vdb3, and its XML export reads back into a new database.
' The table is made the way cDB.CreateDB makes it (CreateDB itself first asks Yes/No in a MsgBox).
Public Class VistaDBTests

    Private Shared Sub MakeLibrary(ByVal file As String)
        Using database As IVistaDBDatabase = VistaDBEngine.Connections.OpenDDA.CreateDatabase(file, True, Nothing, 1, 1033, False)
            Dim schema As IVistaDBTableSchema = database.NewTable("Filebase")
            For Each c In "FileShort Directory FileLong Type Album Artist Title Genre Track Year GUID Comment Res1 Res2 Res3".Split(" "c)
                schema.AddColumn(c, VistaDBType.NVarChar, 8100, 1250)
            Next
            For Each c In "GenreID Rating Size".Split(" "c)
                schema.AddColumn(c, VistaDBType.Int)
            Next
            schema.AddColumn("PlayCount", VistaDBType.BigInt)
            schema.AddColumn("Add", VistaDBType.DateTime)
            schema.AddColumn("LastPlayed", VistaDBType.DateTime)
            schema.DefineIndex("PrimaryKey", "GUID", True, True)
            database.CreateTable(schema, True, False)
        End Using
    End Sub

    Private Shared Function Guids(ByVal file As String, ByVal filter As String) As List(Of String)
        Dim database = VistaDBEngine.Connections.OpenDDA.OpenDatabase(file, VistaDBDatabaseOpenMode.ExclusiveReadWrite, Nothing)
        Dim table = database.OpenTable("Filebase", True, False)
        If filter <> "" Then table.SetFilter(filter)
        Guids = New List(Of String)
        table.First()
        Do Until table.EndOfTable
            Guids.Add(table.Get("GUID").Value.ToString)
            table.Next()
        Loop
        database.Close()
    End Function

    <Fact>
    Public Sub LibraryRowsStayInTheFileAndComeBackFromTheXmlExport()
        Dim dbDir As String = Path.Combine(Path.GetDirectoryName(GetType(cDB).Assembly.Location), "gxtDB")
        Dim dbFile As String = Path.Combine(dbDir, "gxPlayer.vdb3")
        Directory.CreateDirectory(dbDir)
        MakeLibrary(dbFile)

        Dim db As New cDB
        db.filData.Album = "O'Brien"
        db.filData.FileLong = "/music/a.mp3"
        Assert.StartsWith("Add record", db.AddRecords())
        db.filData.Album = "Other"
        db.filData.FileLong = "/music/b.mp3"
        db.AddRecords()
        Dim obrien As String = Guids(dbFile, "Album='O''Brien'").Single()
        Dim other As String = Guids(dbFile, "Album='Other'").Single()

        db.RateFile(obrien, 4)
        db.DeleteRecord(other)
        Assert.Equal(obrien, Guids(dbFile, "Rating='4'").Single())
        Assert.Equal(obrien, Guids(dbFile, "").Single())

        Dim export As String = db.ExportXML().Substring("Export to : ".Length)
        Dim copy As String = Path.Combine(dbDir, "copy.vdb3")
        MakeLibrary(copy)
        Dim database = VistaDBEngine.Connections.OpenDDA.OpenDatabase(copy, VistaDBDatabaseOpenMode.NonexclusiveReadWrite, Nothing)
        database.AddToXmlTransferList("Filebase")
        database.ImportXml(export, VistaDBXmlReadMode.Overwrite, False)
        database.Close()
        Assert.Equal(obrien, Guids(copy, "Rating='4'").Single())
    End Sub

End Class
