' Reads and writes values in an INI-style file through the Windows ANSI profile API, using one
' file path and one section stored on the instance. Callers must set both sFilename and sSection
' first; until then WriteKey does nothing, ReadString returns an empty string and ReadNumber
' returns zero. ReadNumber reads its text through ReadString.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Namespace LANDEZO.net
Friend Class clsINI
    Private slFilename As String
    Private slSection As String
    Private Declare Function WritePrivateProfileString Lib "kernel32.dll" Alias "WritePrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpString As String, ByVal lpFileName As String) As Integer
    Private Declare Function GetPrivateProfileString Lib "kernel32.dll" Alias "GetPrivateProfileStringA" (ByVal lpApplicationName As String, ByVal lpKeyName As String, ByVal lpDefault As String, ByVal lpReturnedString As String, ByVal nSize As Integer, ByVal lpFileName As String) As Integer

    Public Property sFilename() As String
        Get
            sFilename = slFilename
        End Get
        Set(ByVal Value As String)
            slFilename = Value
        End Set
    End Property
    Public Property sSection() As String
        Get
            sSection = slSection
        End Get
        Set(ByVal Value As String)
            slSection = Value
        End Set
    End Property

    Public Sub WriteKey(ByVal sKey As String, ByVal vValue As Object)
        If Len(slFilename) > 0 And Len(slSection) > 0 Then
            ' With Option Strict Off, vValue is converted implicitly to the String the API
            ' expects.
            WritePrivateProfileString(slSection, sKey, vValue, slFilename)
        End If
    End Sub

    Public Function ReadNumber(ByVal sKey As String, Optional ByVal nDefault As Single = 0) As Single
        Dim s As String
        If Len(slFilename) > 0 And Len(slSection) > 0 Then
            ' The numeric default is passed as text, so a missing key yields that number.
            s = ReadString(sKey, nDefault)
            ' Val only accepts a dot as the decimal separator, so "3,5" becomes "3.5" and parses
            ' as 3.5 instead of 3.
            s = Replace(s, ",", ".")
            ReadNumber = Val(s)
        End If
    End Function

    Public Function ReadString(ByVal sKey As String, Optional ByVal sDefault As String = "") As String
        ' Values longer than this 255-character buffer come back cut short.
        Dim slTemp As New VB6.FixedLengthString(255)
        ReadString = ""
        If Len(slFilename) > 0 And Len(slSection) > 0 Then
            GetPrivateProfileString(slSection, sKey, sDefault, slTemp.Value, Len(slTemp.Value), slFilename)
            ' The API ends the copied text with a null character, so only the text before it is
            ' kept.
            If InStr(slTemp.Value, vbNullChar) > 0 Then
                ReadString = Trim(Left(slTemp.Value, InStr(slTemp.Value, vbNullChar) - 1))
            Else
                ReadString = Trim(slTemp.Value)
            End If
        End If
    End Function

End Class
End Namespace
