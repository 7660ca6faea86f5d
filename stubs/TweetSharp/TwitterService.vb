' Stand-in for TweetSharp: the sign-in and posting service. It takes the calls, hands out tokens
' of its own and posts nowhere: the status comes back as the posted tweet.
Namespace TweetSharp
    Public Class OAuthRequestToken
        Public Property Token As String
        Public Property TokenSecret As String
    End Class

    Public Class OAuthAccessToken
        Public Property Token As String
        Public Property TokenSecret As String
    End Class

    Public Class SendTweetOptions
        Public Property Status As String
    End Class

    Public Class TwitterStatus
        Public Property Text As String
    End Class

    Public Class TwitterService
        Private ReadOnly consumerKey As String
        Private token As String

        Public Sub New(ByVal consumerKey As String, ByVal consumerSecret As String)
            Me.consumerKey = consumerKey
        End Sub

        Public Function GetRequestToken() As OAuthRequestToken
            Return New OAuthRequestToken With {.Token = Guid.NewGuid().ToString("N"), .TokenSecret = Guid.NewGuid().ToString("N")}
        End Function

        ' The sign-in page: a local address, as the service has no site.
        Public Function GetAuthorizationUri(ByVal requestToken As OAuthRequestToken) As Uri
            Return New Uri("http://127.0.0.1/oauth/authorize?oauth_token=" & requestToken.Token)
        End Function

        ' The verifier the user typed grants the access token.
        Public Function GetAccessToken(ByVal requestToken As OAuthRequestToken, ByVal verifier As String) As OAuthAccessToken
            If String.IsNullOrEmpty(verifier) Then Throw New ArgumentException("No verifier given.")
            Return New OAuthAccessToken With {.Token = consumerKey & "-" & requestToken.Token, .TokenSecret = verifier & "-" & requestToken.TokenSecret}
        End Function

        Public Sub AuthenticateWith(ByVal token As String, ByVal tokenSecret As String)
            Me.token = token
        End Sub

        Public Function SendTweet(ByVal options As SendTweetOptions) As TwitterStatus
            If token Is Nothing Then Return Nothing
            Return New TwitterStatus With {.Text = options.Status}
        End Function
    End Class
End Namespace
