' Switches the application's formatting and UI culture and logs the change, and builds CultureInfo
' objects to show or return a culture's names. ChangeCultureUI records the old and new culture and
' passes the text to Main.SetEvent. The other methods each build a CultureInfo from the given name
' and read properties from it.
Imports System.Globalization

Namespace LANDEZO.net
Public Class cLangauge
    Public Sub ChangeCultureUI(ByVal strCulture As String)

        Try
            ' The old culture name and time are captured before the change, e.g. "Changed culture
            ' from : English (United States) <time> to : German (Germany) <time>".
            Dim strHistory As String

            strHistory = "Changed culture from : " & _
                My.Application.Culture.EnglishName & " " & _
                Now()

            ' Any exception, such as an unknown culture name, ends the method silently; nothing is
            ' logged, and the UI culture is left unchanged when the first call fails.
            My.Application.ChangeCulture(strCulture)
            My.Application.ChangeUICulture(strCulture)
            strHistory = strHistory & " to : " & _
                My.Application.Culture.EnglishName & " " & _
                Now
            Main.SetEvent(strHistory, 1)
        Catch ex As Exception
        End Try
    End Sub
    Public Sub cultureInfo(ByVal strCulture As String)
        ' Passing False ignores the user's regional overrides, so the standard values of the
        ' culture are reported.
        Dim cultureInf As New System.Globalization.CultureInfo(strCulture, False)
        Dim culturestr As String
        culturestr = "CompareInfo: " & cultureInf.CompareInfo.ToString() & vbLf
        culturestr = culturestr & "DisplayName: " & cultureInf.DisplayName.ToString() & vbLf
        culturestr = culturestr & "EnglishName: " & cultureInf.EnglishName.ToString() & vbLf
        culturestr = culturestr & "IsNeutralCulture: " & cultureInf.IsNeutralCulture.ToString() & vbLf
        culturestr = culturestr & "IsReadOnly: " & cultureInf.IsReadOnly.ToString() & vbLf
        culturestr = culturestr & "LCID: " & cultureInf.LCID.ToString() & vbLf
        culturestr = culturestr & "Name: " & cultureInf.Name.ToString() & vbLf
        culturestr = culturestr & "NativeName: " & cultureInf.NativeName.ToString() & vbLf
        culturestr = culturestr & "Parent: " & cultureInf.Parent.ToString() & vbLf
        culturestr = culturestr & "TextInfo: " & cultureInf.TextInfo.ToString() & vbLf
        culturestr = culturestr & "ThreeLetterISOLanguageName: " & cultureInf.ThreeLetterISOLanguageName.ToString() & vbLf
        culturestr = culturestr & "ThreeLetterWindowsLanguageName: " & cultureInf.ThreeLetterWindowsLanguageName.ToString() & vbLf
        culturestr = culturestr & "TwoLetterISOLanguageName: " & cultureInf.TwoLetterISOLanguageName.ToString() & vbLf
        MsgBox(culturestr, MsgBoxStyle.Information, "Language Info")
    End Sub

    Public Function GetLngEnglish(ByVal strLan As String) As String
        ' An unknown culture name throws from this constructor, and these helpers do not catch it.
        Dim cultureInf As New System.Globalization.CultureInfo(strLan, False)

        Return cultureInf.EnglishName.ToString
    End Function
    Public Function GetLngNative(ByVal strLan As String) As String
        Dim cultureInf As New System.Globalization.CultureInfo(strLan, False)

        Return cultureInf.NativeName.ToString
    End Function
    Public Function GetDisplayName(ByVal strLan As String) As String
        Dim cultureInf As New System.Globalization.CultureInfo(strLan, False)

        ' For "de-DE" on an English system this gives "German (Germany) - deu".
        Return cultureInf.DisplayName.ToString & " - " & cultureInf.ThreeLetterISOLanguageName.ToString
    End Function
End Class
End Namespace
