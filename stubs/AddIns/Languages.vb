' Stand-in language add-ins: the user-interface strings of five languages (Strings.txt, one column
' per language) and a flag drawn from its colours. Their order here is their index in the program.
Namespace StockAddIns
    Public MustInherit Class LanguageBase
        Implements ILanguage

        Private Shared table As List(Of String())

        Protected MustOverride ReadOnly Property Column As Integer
        Protected MustOverride ReadOnly Property Stripes As Color()
        Protected Overridable ReadOnly Property Vertical As Boolean = False

        Public Function GetResource(ByVal name As String) As String Implements ILanguage.GetResource
            If table Is Nothing Then
                Using r As New StreamReader(GetType(LanguageBase).Assembly.GetManifestResourceStream("Strings.txt"))
                    table = r.ReadToEnd().Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) l.TrimEnd(ChrW(13)).Split(ChrW(9))).ToList()
                End Using
            End If
            Dim row = table.FirstOrDefault(Function(r) r(0) = name)
            If row Is Nothing Then Return name
            Return row(Column)
        End Function

        Public Function GetLanguageInfo() As ILanguage.lanInfo Implements ILanguage.GetLanguageInfo
            Dim flag As New Bitmap(24, 16)
            Using g = Graphics.FromImage(flag)
                Dim n = Stripes.Length
                For i = 0 To n - 1
                    Using b As New SolidBrush(Stripes(i))
                        If Vertical Then g.FillRectangle(b, i * 24 \ n, 0, 24 \ n + 1, 16) Else g.FillRectangle(b, 0, i * 16 \ n, 24, 16 \ n + 1)
                    End Using
                Next
            End Using
            Return New ILanguage.lanInfo With {.nLanguage = GetResource("key"), .img = flag}
        End Function
    End Class

    Public Class German
        Inherits LanguageBase
        Protected Overrides ReadOnly Property Column As Integer = 2
        Protected Overrides ReadOnly Property Stripes As Color() = {Color.Black, Color.Red, Color.Gold}
    End Class

    Public Class Spanish
        Inherits LanguageBase
        Protected Overrides ReadOnly Property Column As Integer = 4
        Protected Overrides ReadOnly Property Stripes As Color() = {Color.Red, Color.Gold, Color.Gold, Color.Red}
    End Class

    Public Class French
        Inherits LanguageBase
        Protected Overrides ReadOnly Property Column As Integer = 3
        Protected Overrides ReadOnly Property Stripes As Color() = {Color.Blue, Color.White, Color.Red}
        Protected Overrides ReadOnly Property Vertical As Boolean = True
    End Class

    Public Class Italian
        Inherits LanguageBase
        Protected Overrides ReadOnly Property Column As Integer = 5
        Protected Overrides ReadOnly Property Stripes As Color() = {Color.Green, Color.White, Color.Red}
        Protected Overrides ReadOnly Property Vertical As Boolean = True
    End Class

    Public Class English
        Inherits LanguageBase
        Protected Overrides ReadOnly Property Column As Integer = 1
        Protected Overrides ReadOnly Property Stripes As Color() = {Color.Navy, Color.White, Color.Red, Color.White, Color.Navy}
    End Class
End Namespace
