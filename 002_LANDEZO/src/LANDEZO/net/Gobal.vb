' Shared helpers: a user32 SendMessage declaration with a list-view find-item structure and its
' message and flag constants, a routine that strips a fixed set of punctuation from text, and two
' math helpers built on exponentiation and natural logarithms.
Imports System.Runtime.InteropServices


Namespace LANDEZO.net
Module Gobal
    ''' <summary>
    ''' The fields are laid out in the order SendMessage expects, because the structure is passed by
    ''' reference as lParam.
    ''' </summary>
    Public Structure LVFINDINFO
        Dim flags As Integer
        Dim psz As String
        Dim lParam As Integer
        Dim pt As Point
        Dim vkDirection As Integer
    End Structure
    Public Const LVFI_PARTIAL As Int32 = &H8
    Public Const LVFI_STRING As Int32 = &H2
    Public Const LVM_FINDITEM As Int32 = &H1000 + 13
    Public Declare Function SendMessage Lib "user32.dll" Alias "SendMessageA" _
       (ByVal hWnd As IntPtr, ByVal uMsg As Int32, ByVal wParam As Int32, ByRef lParam As LVFINDINFO) As Int32
    ''' <summary>
    ''' Deletes ? / \ + &amp; % and ; wherever they appear, so "a/b?c;d" becomes "abcd"; other
    ''' characters are kept.
    ''' </summary>
    Public Function RemoveIllegalChars(ByVal strText As String) As String
        Dim Result As String = ""
        If strText = "" Then
            Result = ""
        Else
            strText = Replace(strText, "?", "")
            strText = Replace(strText, "/", "")
            strText = Replace(strText, "\", "")
            strText = Replace(strText, "+", "")
            strText = Replace(strText, "&", "")
            strText = Replace(strText, "%", "")
            strText = Replace(strText, ";", "")
            Result = strText
        End If
        Return Result
    End Function
    Public Function Sqrt(ByVal num As Double) As Double
        ' Raising to 0.5 gives the square root, so 9 yields 3; a negative input yields NaN.
        Sqrt = num ^ (1 / 2)
    End Function
    Public Function Log10(ByVal X As Double) As Double
        ' Divides natural logs to change base, so 1000 yields 3.
        Return Math.Log(X) / Math.Log(10)
    End Function
End Module
End Namespace
