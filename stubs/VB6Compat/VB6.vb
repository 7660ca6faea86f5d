' Stand-in for Microsoft.VisualBasic.Compatibility (VB6.*): only the members LANDEZO calls,
' VB6.Format / VB6.Support.Format and VB6.FixedLengthString.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    ' A module's members are reached through its namespace, so VB6.Format works as well as VB6.Support.Format.
    Public Module Support
        ''' <summary>VB6 rules: a numeric string is formatted as the number it holds.</summary>
        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "") As String
            If TypeOf Expression Is String AndAlso IsNumeric(Expression) Then Expression = CDbl(Expression)
            Return Strings.Format(Expression, Style)
        End Function
    End Module

    ''' <summary>A string that always holds exactly MaxChars characters (padded with spaces, cut beyond).</summary>
    Public Class FixedLengthString
        Private m_Length As Integer
        Private m_Value As String

        Public Sub New(ByVal MaxChars As Integer)
            m_Length = MaxChars
            m_Value = Space(MaxChars)
        End Sub

        Public Property Value() As String
            Get
                Return m_Value
            End Get
            Set(ByVal v As String)
                If v Is Nothing Then v = ""
                m_Value = If(v.Length >= m_Length, v.Substring(0, m_Length), v.PadRight(m_Length))
            End Set
        End Property

        Public Overrides Function ToString() As String
            Return m_Value
        End Function
    End Class

End Namespace
