' Declares the public class Form3, with no members in this declaration.
Namespace LANDEZO.net
Public Class Form3

End Class
End Namespace
