' Declares a form whose Load event handler runs no code.
Namespace LANDEZO.net
Public Class CoverSearch

    Private Sub CoverSearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
End Namespace
