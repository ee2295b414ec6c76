' Posts a queued message to Twitter through LINQ to Twitter on a background worker. It reads the
' message row from the data gateway, the account's tokens from the account store and the consumer
' keys from the settings object. Each of the two workers takes its queue id as slot 0 of an object
' array and reports fixed progress steps to its own bar. A row is marked published only when the
' post raised no caught error. SetMainWindow must be called before either start method, because
' the start methods, worker bodies and completion handlers all read the window.
Imports System.ComponentModel
Imports LinqToTwitter
Imports System.Windows.Forms
Imports System.IO

''' <summary>
''' Sends one queued message per run on one of two background workers: the send-now path, which
''' checks the trial limit and updates the selected queue list, and the scheduled path, which shows
''' the queue's progress container. Both count each finished run toward the trial total.
''' </summary>
Public NotInheritable Class TweetSender

    ''' <summary>
    ''' These default instances are replaced through SetAppSettings and SetMediaFolder; the media folder
    ''' stays Nothing until it is set.
    ''' </summary>
    Dim accounts As AccountStore = New AccountStore
    Dim gateway As DataGateway = New DataGateway
    Dim appSettings As RecordViewModel = New RecordViewModel
    Dim main As WpfApplication1.MainWindow
    ''' <summary>
    ''' Prefixed to the stored file name by plain string concatenation, so it needs its trailing
    ''' separator: "media\" &amp; "a.jpg" gives "media\a.jpg", while "media" gives "mediaa.jpg".
    ''' </summary>
    Dim workImagePath As String

    WithEvents sendNowBW As New BackgroundWorker()
    WithEvents sendTweet As New BackgroundWorker()

    ''' <summary>
    ''' Id of the message being sent by sendNowBW; the completion handler reads it to take that item
    ''' out of the selected list.
    ''' </summary>
    Dim workingOnTweet As String
    ''' <summary>
    ''' Set by StartSendTweet on every call, even when the worker is busy and the call is dropped.
    ''' </summary>
    Dim workingOnTweetScheduled As String

    ''' <summary>
    ''' Progress reporting must be enabled before DoWork calls ReportProgress, or BackgroundWorker
    ''' throws InvalidOperationException. The send-now completion handler is attached by its Handles
    ''' clause rather than here; adding it here as well would run it twice per run.
    ''' </summary>
    Sub New()

        sendNowBW.WorkerReportsProgress = True
        AddHandler sendNowBW.ProgressChanged, AddressOf sendNowBW_ProgressChanged
        AddHandler sendNowBW.DoWork, AddressOf SendNowWork

        sendTweet.WorkerReportsProgress = True
        AddHandler sendTweet.ProgressChanged, AddressOf sendTweet_ProgressChanged
        AddHandler sendTweet.DoWork, AddressOf SendTweetWork
        AddHandler sendTweet.RunWorkerCompleted, AddressOf sendTweet_RunWorkerCompleted
    End Sub

    Public Sub StartSendNow(workingOnTweetId As String)

        ' Blocks only when the counter is strictly above the limit. With maxTrialTweets 10, runs
        ' still start while sendedTweets is 0 through 10, so eleven sends complete before the
        ' block. The scheduled path makes no such check.
        If main.trial AndAlso main.sendedTweets > main.maxTrialTweets Then
            MsgBox("Trial limit reached.")
            main.sendNowBtn.Visibility = Windows.Visibility.Hidden
            main.sendNowPBarCont.Visibility = Windows.Visibility.Hidden
            Return
        End If

        ' New Object(1) creates two slots, indices 0 and 1. Only slot 0 is filled, and SendNowWork
        ' reads it back late-bound as e.Argument(0).
        Dim info As Object() = New Object(1) {}
        info(0) = workingOnTweetId

        ' A call made while the worker runs is ignored without notice. workingOnTweet is written
        ' only here, so it keeps the running id and the completion handler removes the right item.
        If Not sendNowBW.IsBusy Then
            workingOnTweet = workingOnTweetId
            sendNowBW.RunWorkerAsync(info)
            GetMainWindow().SendNowProgressBar.Visibility = Windows.Visibility.Visible
            Cursor.Current = Cursors.WaitCursor
        End If

    End Sub

    ''' <summary>
    ''' Runs after every run, including ones where no row or account was found or the post failed,
    ''' so the trial counter grows for those runs too.
    ''' </summary>
    Private Sub sendNowBW_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles sendNowBW.RunWorkerCompleted

        main.sendedTweets = main.sendedTweets + 1
        GetMainWindow().queueSelectedList.Remove(workingOnTweet)
        GetMainWindow().fillQueue()

        GetMainWindow().SendNowProgressBar.Visibility = Windows.Visibility.Hidden
        GetMainWindow().queuePreviewImg.Source = Nothing
        GetMainWindow().queuePreviewTextBox.Text = Nothing
        GetMainWindow().SendNowProgressBar.Visibility = Windows.Visibility.Hidden
        GetMainWindow().sendNowBtn.Visibility = Windows.Visibility.Hidden
        GetMainWindow().sendNowBtn.Visibility = Windows.Visibility.Hidden
        Cursor.Current = Cursors.Arrow
        GetMainWindow().sendNowPBarCont.Visibility = Windows.Visibility.Hidden

    End Sub


    Private Sub sendNowBW_ProgressChanged(sender As Object, e As ProgressChangedEventArgs)
        GetMainWindow().SendNowProgressBar.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. Its return value is dropped by the DoWork delegate and e.Result
    ''' is never set, so the completion handler learns nothing from it. With no queue row it ends
    ''' without a value; with a row but no account row it returns True without posting.
    ''' </summary>
    Public Function SendNowWork(sender As Object, e As DoWorkEventArgs)
        Dim accessToken As String
        Dim accessTokenSecret As String

        Dim credentials = New InMemoryCredentials()
        Dim auth = New PinAuthorizer()


        sendNowBW.ReportProgress(5)

        Dim resultDS As DataSet
        ' Columns are read by position: 0 is the content id, 1 the image file name or DBNull, 2
        ' the text or DBNull, and 3 the account key.
        resultDS = gateway.GetQueuedTweet(e.Argument(0))


        If resultDS.Tables("result").Rows.Count > 0 Then
            Dim contentId As Integer = resultDS.Tables("result").Rows(0).Item(0)

            Dim imageFile As String

            If Not IsDBNull(resultDS.Tables("result").Rows(0).Item(1)) Then
                imageFile = resultDS.Tables("result").Rows(0).Item(1)
            Else
                imageFile = Nothing
            End If

            sendNowBW.ReportProgress(20)

            Dim tweetText As String
            If Not IsDBNull(resultDS.Tables("result").Rows(0).Item(2)) Then
                tweetText = resultDS.Tables("result").Rows(0).Item(2)
            Else
                ' A DBNull text is replaced by a fixed fallback string, so a post is still
                ' attempted.
                tweetText = "semmi üzi"
            End If

            ' The trial text is appended after any fallback, so every trial post ends with
            ' main.trialTweetText.
            If main.trial = True Then
                tweetText = tweetText & main.trialTweetText
            End If


            sendNowBW.ReportProgress(30)


            Dim accountKey As String = resultDS.Tables("result").Rows(0).Item(3)

            ' Only the first matching account row is used. Its columns 3 and 4 supply the token
            ' and the secret.
            Dim tokenDS As DataSet = accounts.LoadAccountsByKey(accountKey)
            sendNowBW.ReportProgress(40)

            If tokenDS.Tables("collections").Rows.Count > 0 Then

                accessToken = tokenDS.Tables("collections").Rows(0).Item(3)
                accessTokenSecret = tokenDS.Tables("collections").Rows(0).Item(4)


                credentials.ConsumerKey = appSettings.GetConsumerKey()
                credentials.ConsumerSecret = appSettings.GetConsumerSecret()
                credentials.AccessToken = accessToken
                ' The secret goes into OAuthToken, next to AccessToken.
                credentials.OAuthToken = accessTokenSecret

                auth.Credentials = credentials

                Dim twitterCtx = New TwitterContext(auth)

                ''''''' LINQ TO TWITTER PART '''''''

                sendNowBW.ReportProgress(45)
                Dim sendOk As Boolean = True


                ' When the context is not authorized, nothing is posted or marked published, yet
                ' progress still jumps to 100.
                If (twitterCtx.AuthorizedClient.IsAuthorized) Then

                    ' IsNothing is true only for a DBNull column. An empty file name takes the
                    ' image branch and reads workImagePath alone as the file.
                    If IsNothing(imageFile) Then

                        ' No image file: the text goes alone.
                        Console.WriteLine("csak szöveg")

                        ' tweet send
                        Console.WriteLine("feltölteni:" & tweetText)

                        Dim status As Status

                        Try
                            status = twitterCtx.UpdateStatus(tweetText)

                            Console.WriteLine("Sent tweet: " & status.ToString())

                        Catch tE As TwitterQueryException
                            MsgBox(tE.Message)
                            sendOk = False
                        Finally
                            If sendOk = True Then
                                gateway.setPublished(contentId)
                            End If
                        End Try

                        sendNowBW.ReportProgress(50)

                    Else

                        Try
                            Dim mediaOne = New Media()

                            ' Using GetFileBytes is optional. You can load your the image as a stream however you want.
                            mediaOne.Data = Utilities.GetFileBytes(workImagePath & imageFile)
                            ' Every upload carries this fixed name, whatever the source file's
                            ' name or type.
                            mediaOne.FileName = "two.jpg"
                            Dim mediaItems = New List(Of Media)()
                            mediaItems.Add(mediaOne)

                            sendNowBW.ReportProgress(80)

                            Dim tweet = twitterCtx.TweetWithMedia(tweetText, True, mediaItems)

                        Catch tE As TwitterQueryException
                            Console.WriteLine("Error posting tweet: " + tE.Message)
                            Console.WriteLine("Deeper: " + tE.InnerException?.ToString())
                            MsgBox(tE.Message)
                            sendOk = False
                        Catch fileE As Exception When TypeOf fileE Is IOException OrElse TypeOf fileE Is UnauthorizedAccessException
                            ' The image file is missing or can't be read: nothing was posted.
                            MsgBox(fileE.Message)
                            sendOk = False
                        Finally
                            If sendOk = True Then
                                gateway.setPublished(contentId)
                            End If
                        End Try

                    End If

                End If

                sendNowBW.ReportProgress(100)
                twitterCtx = Nothing

            End If

            Return True
        End If

    End Function

    ''' <summary>
    ''' Unlike StartSendNow, this makes no trial check and does not show the wait cursor.
    ''' </summary>
    Public Sub StartSendTweet(workingOnTweetId As String)

        Dim info As Object() = New Object(1) {}
        info(0) = workingOnTweetId
        workingOnTweetScheduled = workingOnTweetId

        If sendTweet.IsBusy = False Then
            GetMainWindow().queueTweetPbarCont.Visibility = Windows.Visibility.Visible

            sendTweet.RunWorkerAsync(info)
        End If

    End Sub

    ''' <summary>
    ''' Unlike the send-now handler, this leaves queueSelectedList and the preview controls
    ''' untouched.
    ''' </summary>
    Private Sub sendTweet_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs)
        sendTweet.Dispose()

        main.sendedTweets = main.sendedTweets + 1
        GetMainWindow().fillQueue()
        GetMainWindow().queueTweetPbarCont.Visibility = Windows.Visibility.Hidden
    End Sub

    Private Sub sendTweet_ProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs)
        GetMainWindow().queueTweetPBar.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Follows the same steps, columns and progress values as SendNowWork; the differences are in
    ''' the image and error branches below.
    ''' </summary>
    Public Function SendTweetWork(ByVal sender As Object, ByVal e As DoWorkEventArgs)
        Dim accessToken As String
        Dim accessTokenSecret As String

        Dim credentials = New InMemoryCredentials()
        Dim auth = New PinAuthorizer()

        sendTweet.ReportProgress(5)

        Dim resultDS As DataSet
        resultDS = gateway.GetQueuedTweet(e.Argument(0))

        If resultDS.Tables("result").Rows.Count > 0 Then
            Dim contentId As Integer = resultDS.Tables("result").Rows(0).Item(0)

            Dim imageFile As String

            If Not IsDBNull(resultDS.Tables("result").Rows(0).Item(1)) Then
                imageFile = resultDS.Tables("result").Rows(0).Item(1)
            Else
                imageFile = Nothing
            End If

            sendTweet.ReportProgress(20)

            Dim tweetText As String
            If Not IsDBNull(resultDS.Tables("result").Rows(0).Item(2)) Then
                tweetText = resultDS.Tables("result").Rows(0).Item(2)
            Else
                tweetText = "semmi üzi"
            End If

            If main.trial = True Then
                tweetText = tweetText & main.trialTweetText
            End If

            sendTweet.ReportProgress(30)

            Dim accountKey As String = resultDS.Tables("result").Rows(0).Item(3)

            Dim tokenDS As DataSet = accounts.LoadAccountsByKey(accountKey)
            sendTweet.ReportProgress(40)

            If tokenDS.Tables("collections").Rows.Count > 0 Then

                accessToken = tokenDS.Tables("collections").Rows(0).Item(3)
                accessTokenSecret = tokenDS.Tables("collections").Rows(0).Item(4)


                credentials.ConsumerKey = appSettings.GetConsumerKey()
                credentials.ConsumerSecret = appSettings.GetConsumerSecret()
                credentials.AccessToken = accessToken
                credentials.OAuthToken = accessTokenSecret

                auth.Credentials = credentials

                Dim twitterCtx = New TwitterContext(auth)

                ''''''' LINQ TO TWITTER PART '''''''

                sendTweet.ReportProgress(45)
                Dim sendOk As Boolean = True
                If (twitterCtx.AuthorizedClient.IsAuthorized) Then

                    ' Comparing a String with Nothing through = treats Nothing as an empty string,
                    ' so here both a DBNull column and an empty file name post text only.
                    If imageFile = Nothing Then

                        ' No image file: the text goes alone.
                        ' tweet send
                        Dim status As Status

                        Try
                            status = twitterCtx.UpdateStatus(tweetText)
                        Catch tE As TwitterQueryException
                            Console.WriteLine("Error posting tweet: " + tE.Message)
                            Console.WriteLine("Deeper: " + tE.InnerException?.ToString())
                            MsgBox(tE.Message)
                            sendOk = False
                        Finally
                            If sendOk = True Then
                                gateway.setPublished(contentId)
                            End If
                        End Try

                        sendTweet.ReportProgress(50)

                    Else

                        ' The file is read before the Try, so a read exception ends DoWork before
                        ' anything is posted or marked published. BackgroundWorker passes that
                        ' exception to the completion handler, which still counts the run.
                        Dim mediaOne = New Media()


                        ' Using GetFileBytes is optional. You can load your the image as a stream however you want.
                        mediaOne.Data = Utilities.GetFileBytes(workImagePath & imageFile)
                        mediaOne.FileName = "two.jpg"
                        Dim mediaItems = New List(Of Media)()
                        mediaItems.Add(mediaOne)

                        sendTweet.ReportProgress(80)
                        Try
                            Dim tweet = twitterCtx.TweetWithMedia(tweetText, True, mediaItems)
                        Catch tE As TwitterQueryException
                            MsgBox(tE.Message)
                            sendOk = False

                        Finally
                            If sendOk = True Then
                                gateway.setPublished(contentId)
                            End If
                        End Try

                    End If

                End If

                sendTweet.ReportProgress(100)
                twitterCtx = Nothing

            End If

            Return True
        End If

    End Function

    Public Function GetMainWindow() As WpfApplication1.MainWindow
        Return main
    End Function

    ''' <summary>
    ''' Must be called before any start method, since every path dereferences the window without a
    ''' check.
    ''' </summary>
    Public Sub SetMainWindow(ByVal value As WpfApplication1.MainWindow)
        main = value
    End Sub

    Public Function GetMediaFolder() As String
        Return workImagePath
    End Function

    ''' <summary>
    ''' If this is never called, workImagePath stays Nothing and the concatenation yields just the
    ''' stored file name.
    ''' </summary>
    Public Sub SetMediaFolder(ByVal value As String)
        workImagePath = value
    End Sub

    Public Function GetAppSettings() As RecordViewModel
        Return appSettings
    End Function

    Public Sub SetAppSettings(ByVal value As RecordViewModel)
        appSettings = value
    End Sub

End Class
