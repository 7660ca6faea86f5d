Imports System.IO

Namespace AddIns.landezo.net
''' <summary>
''' One row of the file grid. The grid makes its columns from the public properties in this order:
''' name, extension, size (in bytes), then the full path.
''' </summary>
Public Class cFile
    Public ReadOnly Property Name As String
    Public ReadOnly Property Extension As String
    Public ReadOnly Property Size As Long
    Public ReadOnly Property Filename As String

    Public Sub New(ByVal path As String)
        Dim fi As New FileInfo(path)
        Name = fi.Name
        Extension = fi.Extension
        Size = fi.Length
        Filename = fi.FullName
    End Sub
End Class
End Namespace
