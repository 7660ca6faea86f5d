' Declares user32 DestroyIcon with the handle and result typed as Integer.
Namespace LANDEZO.net.Helpers
Friend Class User32

    Public Declare Function DestroyIcon Lib "user32.dll" (ByVal hIcon As Integer) As Integer
End Class
End Namespace
