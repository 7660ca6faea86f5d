' Connects the application to Twitter through TweetSharp and posts a status built from a template
' the user sets. AuthTwitter runs the PIN-based OAuth flow once and stores the access token pair
' through WriteTW in an XML settings file under My Documents. PostTweet later reads that pair back
' with ReadTW, fills the template with CreatePost and sends it. The consumer key and secret come
' from My.Settings.
Imports TweetSharp
Imports XmlSettings

Namespace AddIns.landezo.net

    Public Class cTwitter


        Public Structure twVar
            Dim iFile As String
            Dim oFile As String
            Dim iFormat As String
            Dim oFormat As String

            Dim Album As String
            Dim Artist As String
            Dim Title As String
        End Structure

        Public Structure oAuthVars
            Dim cKey As String
            Dim cSecret As String
            Dim cToken As String
            Dim cTokenSecret As String

        End Structure

        Public Function ReadTW() As oAuthVars
            Dim o As New oAuthVars
            Dim sp = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\GXT\gxt_default.xml"
            Dim xSettings As New XmlSettings.Settings(sp)
            ' The value stored under TokenSecret goes into cToken and the one under Token goes
            ' into cTokenSecret. PostTweet passes them to AuthenticateWith as (cTokenSecret,
            ' cToken), which restores the order they were written in, so these two places must
            ' change together.
            o.cToken = xSettings.GetValue("Twitter", "TokenSecret")
            o.cTokenSecret = xSettings.GetValue("Twitter", "Token")
            o.cKey = My.Settings.tw_ConsumerKey
            o.cSecret = My.Settings.tw_ConsumerSecret
            Return o
        End Function

        Public Function WriteTW(ByVal oAVars As oAuthVars) As Boolean

            Dim sp = My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\GXT\gxt_default.xml"
            Dim xSettings As New XmlSettings.Settings(sp)
            xSettings.SetValue("Twitter", "TokenSecret", oAVars.cTokenSecret)
            xSettings.SetValue("Twitter", "Token", oAVars.cToken)
            Return True
        End Function


        Public Function AuthTwitter() As Boolean
            Dim oA As New oAuthVars
            Try
                oA.cSecret = My.Settings.tw_ConsumerSecret
                oA.cKey = My.Settings.tw_ConsumerKey
                Dim service = New TwitterService(My.Settings.tw_ConsumerKey, My.Settings.tw_ConsumerSecret)
                Dim RToken As OAuthRequestToken = service.GetRequestToken()
                Dim uri = service.GetAuthorizationUri(RToken)
                System.Diagnostics.Process.Start(uri.ToString())

                ' The user pastes the verifier shown in the browser after approving access; it is
                ' exchanged, together with the request token, for the access token.
                Dim verifier = InputBox("Input verifier : ", "Grand access", "")
                Dim Access = service.GetAccessToken(RToken, verifier)
                oA.cToken = Access.Token
                oA.cTokenSecret = Access.TokenSecret

                WriteTW(oA)
                Return True
            Catch ex As Exception
                Return False

            End Try

        End Function

        Function PostTweet(ByVal twVar As twVar) As Boolean

            Dim sOut As Boolean = False
            Dim mStr As String = CreatePost(twVar)

            Dim sendOptions As SendTweetOptions
            Dim tOAuth As oAuthVars = ReadTW()

            ' cToken holds the value stored under TokenSecret here; fewer than four characters is
            ' taken to mean authorisation has not been done yet.
            If tOAuth.cToken.Length < 4 Then
                main._lblStatus.Caption = "Authorisize Twitter first in the settings screen."
                Return False
            End If

            Dim service = New TwitterService(My.Settings.tw_ConsumerKey, My.Settings.tw_ConsumerSecret)
            service.AuthenticateWith(tOAuth.cTokenSecret, tOAuth.cToken)

            sendOptions = New SendTweetOptions()
            sendOptions.Status = mStr

            Dim tweet = service.SendTweet(sendOptions)
            sOut = tweet IsNot Nothing

            Return sOut
        End Function

        ''' <summary>
        ''' A placeholder is replaced only when a space precedes it, so one at the very start of the
        ''' template stays as literal text. For example, "Done: %a - %i" with Artist X and Title Y
        ''' gives "Done: X - Y". %t takes oFormat and %f takes iFormat.
        ''' </summary>
        Function CreatePost(ByVal twVar As twVar) As String
            Dim sSTR As String
            sSTR = My.Settings.TwitterString
            sSTR = sSTR.Replace(" %s", " " & twVar.iFile)
            sSTR = sSTR.Replace(" %d", " " & twVar.oFile)
            sSTR = sSTR.Replace(" %a", " " & twVar.Artist)
            sSTR = sSTR.Replace(" %b", " " & twVar.Album)
            sSTR = sSTR.Replace(" %t", " " & twVar.oFormat)
            sSTR = sSTR.Replace(" %f", " " & twVar.iFormat)
            sSTR = sSTR.Replace(" %i", " " & twVar.Title)

            Return sSTR
        End Function
    End Class
End Namespace
