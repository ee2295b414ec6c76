' Stand-in for the LinqToTwitter client library and the Twitter service behind it, for this machine:
' posting a status, a status with media and a retweet, and reading the posts back with their media.
' Only the members the program calls, written from its callers. Each post and each reading is refused
' unless the authorizer is authorized; a post is otherwise recorded by StandInService with a new id,
' where what the program sent can be read back.

Namespace LinqToTwitter

    Public Class TwitterContext

        Public Sub New(authorizer As PinAuthorizer)
            AuthorizedClient = authorizer
        End Sub

        Public ReadOnly Property AuthorizedClient As PinAuthorizer

        Public Function UpdateStatus(status As String) As Status
            Return Post("status", status, Nothing, Nothing)
        End Function

        Public Function TweetWithMedia(status As String, possiblySensitive As Boolean, mediaItems As List(Of Media)) As Status
            Return Post("media", status, "possibly_sensitive: " & possiblySensitive, mediaItems)
        End Function

        Public Function Retweet(statusID As String) As Status
            Return Post("retweet", "", "retweet_of: " & statusID, Nothing)
        End Function

        ''' <summary>Every post the service holds, oldest first, to be queried with LINQ.</summary>
        Public ReadOnly Property Statuses As IQueryable(Of Status)
            Get
                RefuseUnauthorized()
                Return StandInService.ReadAll().AsQueryable()
            End Get
        End Property

        Private Sub RefuseUnauthorized()
            If Not AuthorizedClient.IsAuthorized Then
                Throw New TwitterQueryException("Could not authenticate you.",
                    New UnauthorizedAccessException("The credentials carry no access token."))
            End If
        End Sub

        Private Function Post(kind As String, text As String, extra As String, mediaItems As List(Of Media)) As Status
            RefuseUnauthorized()
            Return StandInService.Record(kind, AuthorizedClient.Credentials.AccessToken, text, extra, mediaItems)
        End Function

    End Class

    Public Class Status
        Public Property StatusID As String
        Public Property Text As String
        Public Property ScreenName As String
        Public Property MediaUrls As List(Of String)

        Public Overrides Function ToString() As String
            Return StatusID & ": " & Text
        End Function
    End Class

    Public Class Media
        Public Property Data As Byte()
        Public Property FileName As String
    End Class

    Public Class Utilities
        Public Shared Function GetFileBytes(path As String) As Byte()
            Return File.ReadAllBytes(path)
        End Function
    End Class

    Public Class TwitterQueryException
        Inherits Exception

        Public Sub New(message As String, innerException As Exception)
            MyBase.New(message, innerException)
        End Sub
    End Class

End Namespace
