' A file I/O class that holds a private StreamWriter field; its open, close and write methods each
' return False without doing any I/O.
Imports System.IO


Namespace LANDEZO.net
Public Class clsFileIO

    Private sr As StreamWriter

    Public Function OpenFile(ByVal FileN As String) As Boolean

        Return False
    End Function
    Public Function CloseFile() As Boolean

        Return False
    End Function
    Public Function WriteBytes(ByVal Pointer As Long, ByVal Size As Long) As Boolean

        Return False
    End Function
End Class
End Namespace
