' Holds the SHGetFileInfo declaration, its flag constants and the result structure that the icon
' cache fills.
Namespace LANDEZO.net.Helpers
Friend Class Shell32

    Public Const FILE_ATTRIBUTE_NORMAL As Integer = &H80
    Public Const SHGFI_ICON As Integer = &H100

    Public Const SHGFI_SMALLICON As Integer = &H1 ' get small icon
    ''' <summary>
    ''' With this flag the shell works from the attribute value passed in, so the named file does
    ''' not have to exist.
    ''' </summary>
    Public Const SHGFI_USEFILEATTRIBUTES As Integer = &H10

    Public Const MAX_PATH As Integer = 260

    Public Declare Function SHGetFileInfo Lib "shell32.dll" Alias "SHGetFileInfo" (ByVal pszPath As String, _
     ByVal dwFileAttributes As Integer, ByRef psfi As SHFILEINFO, ByVal cbFileInfo As Integer, _
     ByVal uFlags As Integer) As Integer

    ''' <summary>
    ''' Field order follows the native SHFILEINFO; the two strings are marshalled as inline
    ''' character buffers of MAX_PATH and 80 characters.
    ''' </summary>
    Public Structure SHFILEINFO

        Public hIcon As Integer ' : icon 
        Public iIcon As Integer ' : icoIndex 
        Public dwAttributes As Integer ' : SFGAO_ flags 
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=MAX_PATH)> Public szDisplayName As String
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValTStr, SizeConst:=80)> Public szTypeName As String
    End Structure

End Class
End Namespace
