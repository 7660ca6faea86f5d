' Stand-in for the maker's gxMonkey library (Monkey's Audio): LANDEZO's clsEncoder holds its Encoder
' and handles its Progress. APE files are made by the Encoder\mac.exe run in clsEncoder, so nothing
' raises Progress here.
Namespace gxMonkey
Public Class Encoder
    Public Event Progress(ByRef progressPercent As Integer)
End Class
End Namespace
