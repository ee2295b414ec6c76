' Stand-in for the LinqToTwitter client library and the Twitter service behind it, for this machine:
' credentials and the PIN sign-in. Only the members the program calls, written from its callers.
' The sign-in page is a file in the stand-in's folder (see StandInService); any non-empty PIN signs in,
' and the account and its tokens are derived from that PIN and the consumer key.

Namespace LinqToTwitter

    Public Interface IOAuthCredentials
        Property ConsumerKey As String
        Property ConsumerSecret As String
        Property AccessToken As String
        Property OAuthToken As String
        Property UserId As String
        Property ScreenName As String
    End Interface

    Public Class InMemoryCredentials
        Implements IOAuthCredentials

        Public Property ConsumerKey As String Implements IOAuthCredentials.ConsumerKey
        Public Property ConsumerSecret As String Implements IOAuthCredentials.ConsumerSecret
        Public Property AccessToken As String Implements IOAuthCredentials.AccessToken
        Public Property OAuthToken As String Implements IOAuthCredentials.OAuthToken
        Public Property UserId As String Implements IOAuthCredentials.UserId
        Public Property ScreenName As String Implements IOAuthCredentials.ScreenName
    End Class

    Public Class PinAuthorizer

        Public Property Credentials As IOAuthCredentials
        Public Property UseCompression As Boolean
        Public Property GetPin As Func(Of String)
        Public Property GoToTwitterAuthorization As Action(Of String)

        ''' <summary>Authorized once the credentials carry an access token and its secret.</summary>
        Public ReadOnly Property IsAuthorized As Boolean
            Get
                Return Credentials IsNot Nothing AndAlso
                    Not String.IsNullOrEmpty(Credentials.AccessToken) AndAlso
                    Not String.IsNullOrEmpty(Credentials.OAuthToken)
            End Get
        End Property

        ''' <summary>
        ''' Hands the sign-in page's address to GoToTwitterAuthorization, then asks GetPin for the PIN.
        ''' With a PIN the credentials get the account (same PIN and consumer key, same account) and new tokens.
        ''' </summary>
        Public Sub Authorize()
            Dim requestToken As String = Guid.NewGuid().ToString("N")
            Dim page As String = Path.Combine(StandInService.Folder, "signin-" & requestToken & ".html")
            File.WriteAllText(page, "<html><body><p>Stand-in sign-in page of this machine for application " &
                Net.WebUtility.HtmlEncode(Credentials.ConsumerKey) &
                ".</p><p>Type any PIN into the program: the same PIN signs in the same account.</p></body></html>")
            GoToTwitterAuthorization.Invoke(New Uri(page).AbsoluteUri)

            Dim pin As String = GetPin.Invoke()
            If String.IsNullOrWhiteSpace(pin) Then Return
            pin = pin.Trim()

            Credentials.UserId = BitConverter.ToUInt32(Hash(Credentials.ConsumerKey & ":" & pin), 0).ToString()
            Credentials.ScreenName = "user" & Credentials.UserId
            Credentials.AccessToken = Credentials.UserId & "-" & Hex(Hash(Credentials.ConsumerKey & ":" & requestToken & ":" & pin))
            Credentials.OAuthToken = Hex(Hash(Credentials.ConsumerSecret & ":" & requestToken & ":" & pin))
        End Sub

        Private Shared Function Hash(text As String) As Byte()
            Using sha = SHA256.Create()
                Return sha.ComputeHash(Encoding.UTF8.GetBytes(text))
            End Using
        End Function

        Private Shared Function Hex(bytes As Byte()) As String
            Return BitConverter.ToString(bytes, 0, 16).Replace("-", "").ToLowerInvariant()
        End Function

    End Class

End Namespace
