Imports AddIns.landezo.net

' The tweet after each converted file and the authorisation on the settings' Social page, through
' the TweetSharp stand-in (which posts nowhere); then the rules of the tokens and of the tweet's text.
Public Class SocialTests

    ' The running program with one file in its list, converting into dir, tweets switched on.
    Private Shared Function Tweeting(ByVal dir As String) As main
        Dim f = MainForm()
        f.AddFile(MakeAudio(Path.Combine(dir, "a.wav"), 1, "Song", "Band"))
        My.Settings.OutputPath = Directory.CreateDirectory(Path.Combine(dir, "out")).FullName
        My.Settings.TempPath = Directory.CreateDirectory(Path.Combine(dir, "tmp")).FullName
        f.txtOutputPath.Text = My.Settings.OutputPath
        My.Settings.UseTwitter = True
        SelectOnly(f, 0)
        Return f
    End Function

    <Fact>
    Public Sub EachConvertedFileIsTweetedOnceAuthorised()
        If RanInProgram(Me) Then Return
        Dim f = Tweeting(NewDir())
        ' Not authorised yet: the file is converted, the tweet is not posted.
        Click(f._btnStart)
        Assert.Equal("Error during tweet post ...", f._lblStatus.Caption)
        Call New cTwitter().WriteTW(New cTwitter.oAuthVars With {.cToken = "token-1", .cTokenSecret = "secret-1"})
        Click(f._btnStart)
        Assert.Equal("Posted tweet ...", f._lblStatus.Caption)
    End Sub

    ' The sign-in page opens with Process.Start, which finds no browser here (Mono's shell start fails), so
    ' the authorisation ends with its error box and stores no token.
    <Fact>
    Public Sub AuthorisingFromTheSocialPageStoresNoTokenWithoutTheSignInPage()
        If RanInProgram(Me) Then Return
        Dim f = MainForm()
        Click(f._btnSettings)
        Dim s = Windows.Forms.Application.OpenForms.OfType(Of _Settings)().Single()
        SettingsTests.Open(s.itemSocial)
        Dim social = s.Splitter.Panel2.Controls.OfType(Of _set_Social)().Single()
        social.chkUseTwitter.Checked = True
        Assert.Equal({"Error"}, SettingsTests.Answering(Sub() social.SimpleButton1.PerformClick()))
        Assert.Equal("", New cTwitter().ReadTW().cToken)
    End Sub

    ' WriteTW and ReadTW store the two tokens crosswise, and PostTweet reads them back the same way.
    <Fact>
    Public Sub TokensComeBackAsStoredAndAShortOneIsRefused()
        If RanInProgram(Me) Then Return
        Dim f = MainForm(), tw As New cTwitter
        tw.WriteTW(New cTwitter.oAuthVars With {.cToken = "token-1", .cTokenSecret = "secret-1"})
        Dim back = tw.ReadTW()
        Assert.Equal({"secret-1", "token-1"}, {back.cToken, back.cTokenSecret})
        Assert.True(tw.PostTweet(New cTwitter.twVar With {.Title = "Song"}))
        tw.WriteTW(New cTwitter.oAuthVars With {.cToken = "t", .cTokenSecret = "abc"})
        Assert.False(tw.PostTweet(New cTwitter.twVar))
        Assert.Equal("Authorisize Twitter first in the settings screen.", f._lblStatus.Caption)
    End Sub

    ' A placeholder is filled only after a space; one at the very start stays as typed.
    <Fact>
    Public Sub TweetTextFillsThePlaceholders()
        If RanInProgram(Me) Then Return
        My.Settings.TwitterString = "%a: now %a - %i from %s to %d as %t on (%b) %b"
        Dim post = New cTwitter().CreatePost(New cTwitter.twVar With {.Artist = "Band", .Title = "Song", .Album = "LP", .iFile = "a.wav", .oFile = "a.m4a", .oFormat = "AAC"})
        Assert.Equal("%a: now Band - Song from a.wav to a.m4a as AAC on (%b) LP", post)
    End Sub

End Class
