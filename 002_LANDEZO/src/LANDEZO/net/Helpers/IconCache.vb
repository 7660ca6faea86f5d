' Keeps one shared cache of small shell icons keyed by a file name or extension string, so each
' key goes to the shell only once. The single instance is created by the nested class on first use
' of Instance. GetByExtension asks SHGetFileInfo for the icon using only the normal-file
' attribute, copies it into a managed Icon, releases the native handle and stores the copy.
#Region "Dependencies"
Imports System.Drawing
Imports System.Runtime.InteropServices
#End Region

#Region "Interop"
#End Region

#Region "Main Class"
#End Region

#Region "Container"

#End Region

Namespace LANDEZO.net.Helpers
Public NotInheritable Class IconCache
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property Instance() As IconCache
        Get
            Return Nested.instance
        End Get
    End Property

    ''' <summary>
    ''' Holding the field in a nested class with a Shared constructor delays building the instance
    ''' until Instance is first read.
    ''' </summary>
    Class Nested
        Shared Sub New()
        End Sub

        Friend Shared ReadOnly instance As New IconCache()

    End Class

    Private _icons As New Dictionary(Of String, Icon)

    Private Declare Function DestroyIcon Lib "user32" (ByVal hIcon As IntPtr) As Boolean

    Public Function GetByExtension(ByVal key As String) As Icon
        ' A key seen before returns the same cached Icon object, so callers share it.
        If _icons.ContainsKey(key) Then Return _icons(key)
        Dim num As Integer = 0
        Dim lpFI As New Shell32.SHFILEINFO

        num = Shell32.SHGetFileInfo(key, _
           Shell32.FILE_ATTRIBUTE_NORMAL, lpFI, _
           Marshal.SizeOf(lpFI), _
           Shell32.SHGFI_ICON Or _
           Shell32.SHGFI_USEFILEATTRIBUTES Or _
           Shell32.SHGFI_SMALLICON)
        Dim hIcon As New IntPtr(lpFI.hIcon)
        ' Icon.FromHandle does not own the handle; the clone is an independent copy, which is what
        ' allows the native icon to be destroyed on the next line.
        Dim ico As Icon = DirectCast(Icon.FromHandle(hIcon).Clone(), Icon)
        DestroyIcon(hIcon)
        _icons(key) = ico
        Return ico

    End Function

End Class
End Namespace
