Namespace LANDEZO.net
Partial Class Encoder
    Inherits System.Windows.Forms.Form

End Class
End Namespace
