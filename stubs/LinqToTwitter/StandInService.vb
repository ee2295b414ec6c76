' Stand-in for the Twitter service behind the LinqToTwitter client library, for this machine.
' Its folder is the environment variable LINQTOTWITTER_STANDIN_DIR, or LinqToTwitter-standin in the
' system temp folder. Each post is a file <id>.txt there: "key: value" lines (id, kind, account,
' then possibly_sensitive / retweet_of / one "media:" line per item), a blank line, then the text
' as sent. Media bytes are saved beside it as <id>-<n>-<file name>. Reading back gives every post
' with its author and the addresses of its media files.

Namespace LinqToTwitter

    Friend NotInheritable Class StandInService

        Private Shared ReadOnly gate As New Object

        Friend Shared ReadOnly Property Folder As String
            Get
                Dim dir As String = Environment.GetEnvironmentVariable("LINQTOTWITTER_STANDIN_DIR")
                If String.IsNullOrEmpty(dir) Then dir = Path.Combine(Path.GetTempPath(), "LinqToTwitter-standin")
                Directory.CreateDirectory(dir)
                Return dir
            End Get
        End Property

        ''' <summary>Records one post under the next free id (one above the highest recorded).</summary>
        Friend Shared Function Record(kind As String, account As String, text As String, extra As String, mediaItems As List(Of Media)) As Status
            SyncLock gate
                Dim dir As String = Folder
                Dim id As Long = 0
                For Each f In Directory.GetFiles(dir, "*.txt")
                    Dim n As Long
                    If Long.TryParse(Path.GetFileNameWithoutExtension(f), n) AndAlso n > id Then id = n
                Next
                id += 1

                Dim head As New StringBuilder
                head.AppendLine("id: " & id).AppendLine("kind: " & kind).AppendLine("account: " & account)
                If extra IsNot Nothing Then head.AppendLine(extra)
                If mediaItems IsNot Nothing Then
                    For i = 0 To mediaItems.Count - 1
                        Dim name As String = id & "-" & (i + 1) & "-" & Path.GetFileName(mediaItems(i).FileName)
                        File.WriteAllBytes(Path.Combine(dir, name), mediaItems(i).Data)
                        head.AppendLine("media: " & name & " (" & mediaItems(i).Data.Length & " bytes)")
                    Next
                End If
                File.WriteAllText(Path.Combine(dir, id & ".txt"), head.ToString() & Environment.NewLine & text)

                Return New Status With {.StatusID = id.ToString(), .Text = text}
            End SyncLock
        End Function

        ''' <summary>
        ''' Every recorded post, oldest first. Its author is the account whose access token posted it: the
        ''' token begins with the user id, and the sign-in names that user "user" &amp; id.
        ''' </summary>
        Friend Shared Function ReadAll() As List(Of Status)
            SyncLock gate
                Dim dir As String = Folder
                Dim posts As New List(Of Status)
                For Each f In Directory.GetFiles(dir, "*.txt")
                    Dim n As Long
                    If Not Long.TryParse(Path.GetFileNameWithoutExtension(f), n) Then Continue For
                    Dim content As String = File.ReadAllText(f)
                    Dim split As Integer = content.IndexOf(Environment.NewLine & Environment.NewLine)
                    Dim post As New Status With {.StatusID = n.ToString(), .Text = content.Substring(split + 2 * Environment.NewLine.Length),
                                                 .MediaUrls = New List(Of String)}
                    For Each line In content.Substring(0, split).Split({Environment.NewLine}, StringSplitOptions.None)
                        If line.StartsWith("account: ") Then post.ScreenName = "user" & line.Substring(9).Split("-"c)(0)
                        If line.StartsWith("media: ") Then
                            Dim name As String = line.Substring(7, line.LastIndexOf(" (") - 7)
                            post.MediaUrls.Add(New Uri(Path.Combine(dir, name)).AbsoluteUri)
                        End If
                    Next
                    posts.Add(post)
                Next
                Return posts.OrderBy(Function(p) CLng(p.StatusID)).ToList()
            End SyncLock
        End Function

    End Class

End Namespace
