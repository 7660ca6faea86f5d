' Stand-in for VistaDB 3 (the DDA API that cDB.vb uses): a database is a real file holding a
' System.Data DataSet as XML with its schema; filters are DataView row filters.
' The I-named types are plain classes here, since the program only declares variables of them.
Imports System.IO
Imports VistaDB.Diagnostic

Namespace VistaDB
    Public Enum VistaDBType
        NVarChar
        Int
        BigInt
        DateTime
    End Enum
End Namespace

Namespace VistaDB.Diagnostic
    Public Class VistaDBException
        Inherits Exception
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class
End Namespace

Namespace VistaDB.DDA
    Public Enum VistaDBDatabaseOpenMode
        ExclusiveReadWrite
        NonexclusiveReadWrite
    End Enum

    Public Enum VistaDBXmlWriteMode
        IncludeSchema
    End Enum

    Public Enum VistaDBXmlReadMode
        Overwrite
    End Enum

    Public Class VistaDBEngine
        Public Shared ReadOnly Property Connections As New VistaDBEngine

        Public Function OpenDDA() As IVistaDBDDA
            Return New IVistaDBDDA
        End Function
    End Class

    Public Class IVistaDBDDA
        ''' <summary>
        ''' stayOpen, the encryption key, page size, locale and case sensitivity are ignored, and
        ''' the file is always plain XML, whereas VistaDB can encrypt the database with the key.
        ''' </summary>
        Public Function CreateDatabase(ByVal fileName As String, ByVal stayOpen As Boolean, ByVal encryptionKey As String, ByVal pageSize As Integer, ByVal lcid As Integer, ByVal caseSensitive As Boolean) As IVistaDBDatabase
            Dim db As New IVistaDBDatabase(fileName, New DataSet("VistaDB"))
            db.Save()
            Return db
        End Function

        ''' <summary>
        ''' The open mode and key are ignored, so an exclusive open locks nothing, unlike VistaDB.
        ''' </summary>
        Public Function OpenDatabase(ByVal fileName As String, ByVal mode As VistaDBDatabaseOpenMode, ByVal encryptionKey As String) As IVistaDBDatabase
            If Not File.Exists(fileName) Then Throw New VistaDBException("Database not found: " & fileName)
            Dim ds As New DataSet
            ds.ReadXml(fileName, XmlReadMode.ReadSchema)
            Return New IVistaDBDatabase(fileName, ds)
        End Function
    End Class

    Public Class IVistaDBDatabase
        Implements IDisposable

        Private ReadOnly fileName As String
        Private ReadOnly ds As DataSet
        Private ReadOnly transfer As New List(Of String)

        Friend Sub New(ByVal fileName As String, ByVal ds As DataSet)
            Me.fileName = fileName
            Me.ds = ds
        End Sub

        Friend Sub Save()
            ds.AcceptChanges()
            ds.WriteXml(fileName, XmlWriteMode.WriteSchema)
        End Sub

        Public Function NewTable(ByVal name As String) As IVistaDBTableSchema
            Return New IVistaDBTableSchema(New DataTable(name))
        End Function

        Public Function CreateTable(ByVal schema As IVistaDBTableSchema, ByVal exclusive As Boolean, ByVal [readOnly] As Boolean) As IVistaDBTable
            ds.Tables.Add(schema.Table)
            Save()
            Return New IVistaDBTable(schema.Table)
        End Function

        ''' <summary>
        ''' exclusive and readOnly are ignored, so a table opened read-only still accepts Put, Post
        ''' and Delete.
        ''' </summary>
        Public Function OpenTable(ByVal name As String, ByVal exclusive As Boolean, ByVal [readOnly] As Boolean) As IVistaDBTable
            If Not ds.Tables.Contains(name) Then Throw New VistaDBException("Table not found: " & name)
            Return New IVistaDBTable(ds.Tables(name))
        End Function

        Public Sub AddToXmlTransferList(ByVal tableName As String)
            transfer.Add(tableName)
        End Sub

        Public Sub ExportXml(ByVal fileName As String, ByVal mode As VistaDBXmlWriteMode)
            Dim export As New DataSet(ds.DataSetName)
            For Each name As String In transfer
                export.Tables.Add(ds.Tables(name).Copy())
            Next
            export.WriteXml(fileName, XmlWriteMode.WriteSchema)
        End Sub

        ' Overwrite: the rows of each listed table are replaced by the rows in the file.
        Public Sub ImportXml(ByVal fileName As String, ByVal mode As VistaDBXmlReadMode, ByVal unused As Boolean)
            Dim import As New DataSet
            import.ReadXml(fileName, XmlReadMode.ReadSchema)
            For Each name As String In transfer
                ds.Tables(name).Clear()
                ds.Tables(name).Merge(import.Tables(name))
            Next
        End Sub

        Public Sub Close()
            Save()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class IVistaDBTableSchema
        Friend ReadOnly Table As DataTable

        Friend Sub New(ByVal table As DataTable)
            Me.Table = table
        End Sub

        ' The length and code page are not kept: text columns hold any length.
        Public Sub AddColumn(ByVal name As String, ByVal type As VistaDBType, Optional ByVal maxLength As Integer = 0, Optional ByVal codePage As Integer = 0)
            Dim types() As Type = {GetType(String), GetType(Integer), GetType(Long), GetType(Date)}
            Table.Columns.Add(name, types(type))
        End Sub

        ' A primary or unique index is a constraint on its column; other indexes change nothing here.
        Public Sub DefineIndex(ByVal name As String, ByVal expression As String, Optional ByVal primary As Boolean = False, Optional ByVal unique As Boolean = False)
            If primary Then
                Table.PrimaryKey = {Table.Columns(expression)}
            ElseIf unique Then
                Table.Constraints.Add(name, Table.Columns(expression), False)
            End If
        End Sub
    End Class

    Public Class IVistaDBTable
        Private ReadOnly table As DataTable
        Private view As DataView
        Private position As Integer
        Private newRow As DataRow

        Friend Sub New(ByVal table As DataTable)
            Me.table = table
            view = New DataView(table)
        End Sub

        Public Sub SetFilter(ByVal expression As String)
            view.RowFilter = expression
            position = 0
        End Sub

        Public ReadOnly Property RowCount As Long
            Get
                Return view.Count
            End Get
        End Property

        Public Sub First()
            position = 0
        End Sub

        Public Sub [Next]()
            position += 1
        End Sub

        Public ReadOnly Property EndOfTable As Boolean
            Get
                Return position >= view.Count
            End Get
        End Property

        ' At the end of the table the value is null (DBNull).
        Public Function [Get](ByVal column As String) As VistaDBValue
            If EndOfTable Then Return New VistaDBValue(DBNull.Value)
            Return New VistaDBValue(view(position).Row(column))
        End Function

        Public Sub Insert()
            newRow = table.NewRow()
        End Sub

        Public Sub PutString(ByVal column As String, ByVal value As String)
            Put(column, value)
        End Sub

        Public Sub PutInt32(ByVal column As String, ByVal value As Integer)
            Put(column, value)
        End Sub

        Public Sub PutDateTime(ByVal column As String, ByVal value As Date)
            Put(column, value)
        End Sub

        ' Values go to the row being inserted, else to the current row.
        Private Sub Put(ByVal column As String, ByVal value As Object)
            Dim row As DataRow = If(newRow, view(position).Row)
            row(column) = If(value, DBNull.Value)
        End Sub

        ''' <summary>
        ''' Post only adds the row to the DataTable, and changes reach the file only when Save runs
        ''' (CreateTable, Close or Dispose), unlike VistaDB, which writes posted rows to the
        ''' database.
        ''' </summary>
        Public Sub Post(Optional ByVal unused As Boolean = True)
            If newRow IsNot Nothing Then table.Rows.Add(newRow)
            newRow = Nothing
        End Sub

        Public Sub Delete()
            view(position).Row.Delete()
        End Sub
    End Class

    Public Class VistaDBValue
        Public ReadOnly Value As Object

        Friend Sub New(ByVal value As Object)
            Me.Value = value
        End Sub
    End Class
End Namespace
