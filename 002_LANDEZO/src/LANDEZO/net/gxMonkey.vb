Namespace gxMonkey
''' <summary>
''' The Monkey's Audio encoder object clsEncoder holds. APE files are made by the Encoder\mac.exe
''' run in clsEncoder, so nothing raises Progress here.
''' </summary>
Public Class Encoder
    Public Event Progress(ByRef progressPercent As Integer)
End Class
End Namespace
