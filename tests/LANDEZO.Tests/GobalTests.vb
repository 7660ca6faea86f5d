Imports LANDEZO.net

Public Class GobalTests

    ' Output and tag file names pass through RemoveIllegalChars: the listed characters go, the rest stay.
    <Fact>
    Public Sub RemoveIllegalChars_DropsOnlyTheListedCharacters()
        Assert.Equal("ACDC - Back in Black 100 live", Gobal.RemoveIllegalChars("AC/DC - Back in Black? 100% live;"))
        Assert.Equal("", Gobal.RemoveIllegalChars(""))
    End Sub

End Class
