Imports LinqToTwitter
Imports System.ComponentModel
Imports System.Data.SqlServerCe

''' <summary>
''' Runs the retweeter: one DispatcherTimer per enabled row of [RetweetingTasks], and two
''' BackgroundWorkers that retweet one queued tweet each and then delete it from [toReplyTweets]. A
''' timer tick calls QueueRetweetFromTask, which looks up the task's status and starts
''' RetweetFromTaskBW; BeginRetweetNow does the same for the window's button through retweetNowBW.
''' The account's tokens come from AccountStore, and the consumer key and secret from
''' RecordViewModel. SetMainWindow must run before any method that touches mWindow. The retweeter
''' list keeps its shown count in retweeterName, retweeterCount and retweeterTotal between calls.
''' </summary>
Public NotInheritable Class RetweetScheduler

    ''' <summary>
    ''' Field initializers run in declaration order, so appSettings exists before connectionString
    ''' reads GetDescription from it; that returns the "appDb2" connection string unless
    ''' SetDescription was called on this instance.
    ''' </summary>
    Dim appSettings As New RecordViewModel
    ''' <summary>
    ''' Stays Nothing until SetMainWindow, and every UI-touching method and worker completion
    ''' handler dereferences it.
    ''' </summary>
    Private mWindow As MainWindow
    Dim MyTwitterCred As IOAuthCredentials = New InMemoryCredentials()
    ''' <summary>
    ''' These credential fields are shadowed by locals of the same name in both DoWork methods,
    ''' which build fresh credentials on each run.
    ''' </summary>
    Dim twitterCtx As TwitterContext
    Dim auth As New PinAuthorizer()
    Dim connectionString As String = appSettings.GetDescription()
    ''' <summary>
    ''' Shared command text that most UI-thread methods overwrite before use; both DoWork methods
    ''' declare their own local instead, so the background threads do not write it.
    ''' </summary>
    Dim queryStr As String
    Dim accounts As New AccountStore
    ''' <summary>
    ''' Maps a task ID (column 2 of its row) to its running timer; ReloadTimers rebuilds it and
    ''' restartRetweeting only adjusts timers already in it.
    ''' </summary>
    Dim taskList As New Dictionary(Of String, System.Windows.Threading.DispatcherTimer)

    ''' <summary>
    ''' WithEvents field initializers run before this body, so both workers exist here.
    ''' RunWorkerCompleted is wired through Handles clauses, the rest with AddHandler.
    ''' </summary>
    Public Sub New()
        ' Must be set, or the ReportProgress calls in DoRetweetNow throw
        ' InvalidOperationException; RetweetFromTaskBW never reports progress, so it is left
        ' unset.
        retweetNowBW.WorkerReportsProgress = True
        AddHandler retweetNowBW.ProgressChanged, AddressOf retweetNowBW_ProgressChanged
        AddHandler retweetNowBW.DoWork, AddressOf DoRetweetNow
        AddHandler RetweetFromTaskBW.DoWork, AddressOf DoRetweetFromTask
    End Sub

    ''' <summary>
    ''' Copies the task's minutes (column 10) and its on/off flag (column 9) into the window.
    ''' Rows(0) throws IndexOutOfRangeException when the key loads no row.
    ''' </summary>
    Sub ShowRetweetSettings(callingTaskID As String)

        Dim ds_task As DataSet
        ds_task = accounts.LoadAccountsByKey(callingTaskID)
        Dim taskRow As DataRow = ds_task.Tables("collections").Rows(0)

        mWindow.automatedRetweeterMinutesTbox.Text = taskRow(10)
        ' Only the value 1 ticks the box; any other value, such as 0 or 2, leaves it unticked.
        If taskRow(9) = 1 Then
            mWindow.automatedRetweetsChBox.IsChecked = True
        Else
            mWindow.automatedRetweetsChBox.IsChecked = False
        End If


    End Sub

    ''' <summary>
    ''' Stops every existing timer, forgets them, then creates a timer for each task row whose
    ''' column 9 is 1, with column 10 as minutes, and starts them all.
    ''' </summary>
    Sub ReloadTimers()


        ' Stopping before Clear matters: a timer dropped from the dictionary while running would
        ' keep ticking with no way to reach it.
        stopRetweeting()

        ' cleaning list of running tasks!
        taskList.Clear()

        Dim data_set As DataSet
        Dim oAdapt As SqlCeDataAdapter = New SqlCeDataAdapter
        Dim oConn As SqlCeConnection = New SqlCeConnection(connectionString)
        queryStr = "SELECT * FROM [RetweetingTasks]"
        oConn.Open()
        data_set = New DataSet

        Try
            oAdapt.SelectCommand = New SqlCeCommand(queryStr, oConn)
            oAdapt.Fill(data_set, "RetweetingTasks")

        Catch ex As Exception
            Console.WriteLine("[myex]: " + ex.ToString)
            ' On a failed read the dictionary is already empty, so every automated retweet stays
            ' stopped until a later reload succeeds.
            Return
        Finally
            oConn.Close()
        End Try


        '<<finished getting the table of retweeting tasks from the db

        '<<now looping and starting  periodically retweeting for each service:

        Dim taskRow As DataRow
        For Each taskRow In data_set.Tables("RetweetingTasks").Rows
            Dim timer As System.Windows.Threading.DispatcherTimer
            Dim taskID As String
            ' Rows with any other flag value get no timer, so restartRetweeting cannot start them
            ' later; only a new ReloadTimers can.
            If taskRow(9) = 1 Then
                taskID = taskRow(2)
                timer = New System.Windows.Threading.DispatcherTimer
                ' storing the taskID in the .TAG , because we could handle n correspondent timers
                timer.Tag = taskID
                ' TimeSpan(hours, minutes, seconds): a column 10 value of 30 gives a 00:30:00
                ' interval; a negative value makes the Interval setter throw.
                timer.Interval = New TimeSpan(0, taskRow(10), 0)
                ' Two rows with the same task ID make Add throw ArgumentException and end the
                ' reload before any timer starts.
                taskList.Add(taskID, timer)
            End If
        Next

        Dim keyValuePair As KeyValuePair(Of String, System.Windows.Threading.DispatcherTimer)

        ' Handlers and Start come after the whole table is read, so a failed row stops the reload
        ' with no timer started.
        For Each keyValuePair In taskList
            AddHandler keyValuePair.Value.Tick, AddressOf OnTaskTimerTick

            keyValuePair.Value.Start()
        Next
    End Sub

    ''' <summary>
    ''' Stops each timer but keeps it and its Tick handler in taskList, so restartRetweeting can
    ''' still find and restart it.
    ''' </summary>
    Sub stopRetweeting()

        Dim keyValuePair As KeyValuePair(Of String, System.Windows.Threading.DispatcherTimer)

        For Each keyValuePair In taskList
            keyValuePair.Value.Stop()

        Next


    End Sub


    ''' <summary>
    ''' Rereads one task and reapplies its interval and flag to that task's existing timer. A task
    ''' with no timer in taskList is left alone; Rows(0) throws when the key loads no row.
    ''' </summary>
    Sub restartRetweeting(callingTaskID As String)

        Dim data_task As DataSet
        data_task = accounts.LoadAccountsByKey(callingTaskID)

        Dim taskRow As DataRow = data_task.Tables("collections").Rows(0)

        'if exists timerJob that handles "callingTaskID"-"task" ... stop it 
        If taskList.ContainsKey(callingTaskID) Then

            ' Stopping first means a restarted timer counts its new full interval from now, not
            ' from its last tick.
            taskList(callingTaskID).Stop()
            ' review "times" the timer fire:

            taskList(callingTaskID).Interval = New TimeSpan(0, taskRow(10), 0)

            'still a step further; wether the task is/not autoRetweet set...
            If taskRow(9) = 1 Then
                'now check if... restart it
                taskList(callingTaskID).Start()
            Else
                taskList(callingTaskID).Stop()
            End If

        End If

    End Sub


    ''' <summary>
    ''' The sender is the timer whose Tag ReloadTimers set to its task ID; the lowercase tag is
    ''' resolved by late binding.
    ''' </summary>
    Private Sub OnTaskTimerTick(sender As Object, e As EventArgs)
        QueueRetweetFromTask(sender.tag)
    End Sub

    ''' <summary>
    ''' Writes the minutes value through parameters under the given task key. Errors show a message
    ''' box and are otherwise swallowed; nothing is returned.
    ''' </summary>
    Public Function SaveRetweetInterval(minutes As Integer, taskKey As String)


        Dim da As New SqlCeDataAdapter
        Dim myConnection As New SqlCeConnection(connectionString)

        queryStr = "UPDATE [RetweetingTasks] SET [textToRetweet] = @textToRetweet WHERE [taskKey] = @taskKey;"

        myConnection.Open()

        Try

            da.UpdateCommand = New SqlCeCommand(queryStr, myConnection)
            da.UpdateCommand.Parameters.AddWithValue("@textToRetweet", minutes)
            da.UpdateCommand.Parameters.AddWithValue("@taskKey", taskKey)
            da.UpdateCommand.ExecuteNonQuery()
            Console.WriteLine("[Query_executed]...")
        Catch myex As Exception
            Console.WriteLine("[myex]: " + myex.ToString)
            MsgBox("[db_error]")

        Finally

        End Try

        myConnection.Close()

    End Function
    ''' <summary>
    ''' Stores the task's on/off value. Returns True even after a failed update, whose only sign is
    ''' the console line and the message box.
    ''' </summary>
    Public Function SaveAutoRetweet(enable As Integer, taskKey As String)


        Dim da As New SqlCeDataAdapter
        Dim myConnection As New SqlCeConnection(connectionString)

        queryStr = "UPDATE [RetweetingTasks] SET [autoRetweet] = @autoRetweet WHERE [taskKey] = @taskKey;"

        myConnection.Open()

        Try

            da.UpdateCommand = New SqlCeCommand(queryStr, myConnection)
            da.UpdateCommand.Parameters.AddWithValue("@autoRetweet", enable)
            da.UpdateCommand.Parameters.AddWithValue("@taskKey", taskKey)
            da.UpdateCommand.ExecuteNonQuery()
            Console.WriteLine("[Query_executed]...")
        Catch myex As Exception
            Console.WriteLine("[myex]: " + myex.ToString)
            MsgBox("[db_error]")

        Finally

        End Try

        myConnection.Close()

        Return True
    End Function

    ''' <summary>
    ''' For each item, fills a DataSet from a query built of item and fText; when that yields no
    ''' rows, runs an insert and then an update for the item. Returns how many items took that path.
    ''' </summary>
    Public Function SyncEntries(toTweet As List(Of String), fText As String)


        Dim da As New SqlCeDataAdapter
        Dim myConnection As New SqlCeConnection(connectionString)
        Dim iRowsUpdated As Integer = 0

        ' One connection is opened and closed per step, so each item's check and writes use
        ' separate opens.
        For Each item As String In toTweet

            queryStr = ResourceStrings.DecodeString(-1084468159) & item & ResourceStrings.DecodeString(-1084468193) & fText & "  ; "

            myConnection.Open()
            Dim ds As New DataSet

            Try
                da.SelectCommand = New SqlCeCommand(queryStr, myConnection)
                da.Fill(ds, ResourceStrings.DecodeString(-1084468217))
            Catch myex As Exception
                Console.WriteLine("[myex]: " + myex.ToString)
                ' A failed check skips the item; the Finally still closes the connection before
                ' the loop moves on.
                Continue For
            Finally
                myConnection.Close()
            End Try

            If ds.Tables(ResourceStrings.DecodeString(-1084468217)).Rows.Count = 0 Then
                ' Counted before the insert runs, so a failing insert or update still adds to the
                ' returned number.
                iRowsUpdated += 1
                queryStr = ResourceStrings.DecodeString(-1084468240) & item & "  ; "
                Console.WriteLine(queryStr)

                myConnection.Open()

                Try

                    da.InsertCommand = New SqlCeCommand(queryStr, myConnection)
                    da.InsertCommand.ExecuteNonQuery()
                Catch myex As Exception
                    Console.WriteLine("[myex]: " + myex.ToString)

                Finally

                End Try

                queryStr = ResourceStrings.DecodeString(-1084468374) & fText & ResourceStrings.DecodeString(-1084468401) & item & "  ; "

                Try

                    da.UpdateCommand = New SqlCeCommand(queryStr, myConnection)
                    da.UpdateCommand.ExecuteNonQuery()
                    Console.WriteLine("[Query_executed]...")
                Catch myex As Exception
                    Console.WriteLine("[myex]: " + myex.ToString)
                    MsgBox("[db_error]")

                Finally

                End Try

                myConnection.Close()
            End If

        Next

        Return iRowsUpdated
    End Function
    ''' <summary>
    ''' Fills one DataSet from a query that takes fText and the paging values fStart and fCount. A
    ''' failed fill is only logged, so the caller gets a DataSet with no tables.
    ''' </summary>
    Public Function FetchEntries(fText As String, fStart As Integer, fCount As Integer)

        Dim da As New SqlCeDataAdapter
        Dim myConnection As New SqlCeConnection(connectionString)

        queryStr = ResourceStrings.DecodeString(-1084468431) & fText & ResourceStrings.DecodeString(-1084483855) & fStart & ResourceStrings.DecodeString(-1084485762) & fCount & ResourceStrings.DecodeString(-1084485786)

        myConnection.Open()
        Dim ds As New DataSet

        Try
            da.SelectCommand = New SqlCeCommand(queryStr, myConnection)
            da.Fill(ds, "RetweetingTasks")
        Catch myex As Exception
            Console.WriteLine("[myex]: " + myex.ToString)

        Finally
            myConnection.Close()
        End Try

        Return ds
    End Function

    ''' <summary>
    ''' Returns the first column of the first row, or Nothing both when the query fails and when it
    ''' finds no row, so callers cannot tell the two apart.
    ''' </summary>
    Public Function FetchSingleValue(fText As String)

        Dim da As New SqlCeDataAdapter
        Dim myConnection As New SqlCeConnection(connectionString)

        queryStr = ResourceStrings.DecodeString(-1084468477) & fText & ResourceStrings.DecodeString(-1084483903)

        myConnection.Open()
        Dim ds As New DataSet

        Try
            da.SelectCommand = New SqlCeCommand(queryStr, myConnection)
            da.Fill(ds, ResourceStrings.DecodeString(-1084486039))
        Catch myex As Exception
            Console.WriteLine("[myex]: " + myex.ToString)
            Return Nothing
        Finally
            myConnection.Close()
        End Try

        If ds.Tables(ResourceStrings.DecodeString(-1084486039)).Rows.Count = 0 Then Return Nothing
        Return ds.Tables(ResourceStrings.DecodeString(-1084486039)).Rows(0)(0)
    End Function

    ''' <summary>
    ''' Runs one delete per item over a single open connection; a failing item shows a message and
    ''' the loop goes on to the next. Always returns True.
    ''' </summary>
    Public Function DeleteEntries(toDelete As List(Of String))

        Dim da As New SqlCeDataAdapter
        Dim myConnection As New SqlCeConnection(connectionString)

        myConnection.Open()

        For Each item As String In toDelete

            queryStr = ResourceStrings.DecodeString(-1084468534) & item & "';"

            Try

                da.DeleteCommand = New SqlCeCommand(queryStr, myConnection)
                da.DeleteCommand.ExecuteNonQuery()
                Console.WriteLine(ResourceStrings.DecodeString(-1084489282))
            Catch myex As Exception
                Console.WriteLine("[myex]: " + myex.ToString)
                MsgBox("[db_error]")

            Finally

            End Try

        Next

        myConnection.Close()

        Return True
    End Function

    ''' <summary>
    ''' Looks up the status for columnName and retweetMsgSource and hands it, with the source, to
    ''' retweetNowBW. An empty source, a failed lookup or no row does nothing.
    ''' </summary>
    Public Function BeginRetweetNow(columnName As String, retweetMsgSource As String) As Object
        If retweetMsgSource <> String.Empty Then

            Dim data_ As DataSet
            Dim da As New SqlCeDataAdapter
            Dim myConnection As New SqlCeConnection(connectionString)

            queryStr = ResourceStrings.DecodeString(-1084468574) & columnName & ResourceStrings.DecodeString(-1084468621) & retweetMsgSource & "  ; "
            myConnection.Open()
            data_ = New DataSet
            Try
                da.SelectCommand = New SqlCeCommand(queryStr, myConnection)
                da.Fill(data_, "RetweetingTasks")
            Catch myex As Exception
                Console.WriteLine("[myex]: " + myex.ToString)
                Return Nothing
            Finally
                myConnection.Close()
            End Try

            If data_.Tables("RetweetingTasks").Rows.Count = 0 Then Return Nothing
            ' Column 0 of the first row becomes e.Argument(0) in DoRetweetNow, the id it retweets
            ' and deletes.
            Dim transferStatus As String = data_.Tables("RetweetingTasks").Rows(0)(0)

            Dim params(2) As Object
            params(0) = transferStatus
            params(1) = retweetMsgSource
            ' While a retweet is running the click is dropped, not queued, and the progress bar
            ' and button stay as they are.
            If Not retweetNowBW.IsBusy Then
                mWindow.retweetNowProgressBar.Visibility = System.Windows.Visibility.Visible
                mWindow.retweetNowBtn.Visibility = System.Windows.Visibility.Hidden
                retweetNowBW.RunWorkerAsync(params)
                mWindow.defaultViewCont.Visibility = System.Windows.Visibility.Visible
                System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            End If


        End If
    End Function

    ''' <summary>
    ''' Raised on the thread whose context started the worker, so the window can be touched here.
    ''' e.Result is not read; the list is refilled whether or not the retweet went out.
    ''' </summary>
    Private Sub retweetNowBWWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles retweetNowBW.RunWorkerCompleted
        mWindow.fillRetweeter()
        mWindow.retweeterImagePrev.Source = Nothing
        mWindow.retweetNowProgressBar.Visibility = System.Windows.Visibility.Hidden
        mWindow.retweetNowBtn.Visibility = System.Windows.Visibility.Hidden
    End Sub

    ''' <summary>
    ''' Receives the 5, 40, 55, 75 and 100 steps that DoRetweetNow reports.
    ''' </summary>
    Private Sub retweetNowBW_ProgressChanged(sender As Object, e As System.ComponentModel.ProgressChangedEventArgs)
        mWindow.retweetNowProgressBar.Value = e.ProgressPercentage
    End Sub

    ''' <summary>
    ''' Runs on a worker thread. Takes the first account stored for the source, retweets the id with
    ''' its tokens, then deletes that tweet from [toReplyTweets] when the retweet succeeded.
    ''' e.Result is True when it did not.
    ''' </summary>
    Public Function DoRetweetNow(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) As Object
        'need to call retweet function on the retweetMsgID with the heaviest part of the following:
        Dim MyTwitterCred As IOAuthCredentials = New InMemoryCredentials()

        Dim auth As New PinAuthorizer()
        Dim retweetMsgId As String = CStr(e.Argument(0))
        Dim retweetMsgSource As String = CStr(e.Argument(1))
        retweetNowBW.ReportProgress(5)
        ' Starts as failed, so no account row or an unauthorized client leaves the tweet in the
        ' list.
        Dim queryError As Boolean = True
        Dim taskSubData As DataSet = accounts.LoadAccountsByKey(retweetMsgSource)
        retweetNowBW.ReportProgress(40)


        '###############here we get just the first account available. 
        If taskSubData.Tables("collections").Rows.Count > 0 Then

            Dim Access_token As String
            Dim Access_Secret As String
            ' Column 3 goes to AccessToken and column 4 to OAuthToken.
            Access_token = taskSubData.Tables("collections").Rows(0)(3)
            Access_Secret = taskSubData.Tables("collections").Rows(0)(4)

            MyTwitterCred.ConsumerKey = appSettings.GetConsumerKey()
            MyTwitterCred.ConsumerSecret = appSettings.GetConsumerSecret()
            MyTwitterCred.AccessToken = Access_token
            MyTwitterCred.OAuthToken = Access_Secret
            auth.Credentials = MyTwitterCred
            Dim twitterCtx As New TwitterContext(auth)

            retweetNowBW.ReportProgress(55)

            ' When the client is not authorized no retweet is tried, and queryError stays True.
            If twitterCtx.AuthorizedClient.IsAuthorized = True Then
                Try
                    Dim respTweet = twitterCtx.Retweet(retweetMsgId)
                    queryError = False
                Catch ex As Exception
                    queryError = True
                End Try

            End If


        End If

        Dim da As New SqlCeDataAdapter
        Dim myConnection As New SqlCeConnection(connectionString)
        retweetNowBW.ReportProgress(75)
        ' Opened outside the Try, so a failing Open ends DoWork and the exception arrives in the
        ' completed handler's e.Error.
        myConnection.Open()



        Dim queryStr As String = "DELETE FROM [toReplyTweets] WHERE [id] = @id AND [flag] = @flag;"

        Try

            da.DeleteCommand = New SqlCeCommand(queryStr, myConnection)
            da.DeleteCommand.Parameters.AddWithValue("@id", retweetMsgId)
            da.DeleteCommand.Parameters.AddWithValue("@flag", retweetMsgSource)
            ' Only a retweet that went out takes the tweet off the list; a failed one stays to be tried again.
            If Not queryError Then da.DeleteCommand.ExecuteNonQuery()

        Catch myex As Exception
            Console.WriteLine("[myex]: " + myex.ToString)


        Finally

        End Try


        myConnection.Close()
        retweetNowBW.ReportProgress(100)
        ' Set only on a normal run; an exception thrown earlier leaves e.Result unset.
        e.Result = queryError


    End Function


    ''' <summary>
    ''' Declared after the constructor but initialized before its body runs, as all field
    ''' initializers are.
    ''' </summary>
    Private WithEvents retweetNowBW As New BackgroundWorker

    ''' <summary>
    ''' Called on each timer tick. Looks up the transferStatus of the task's flag and starts
    ''' RetweetFromTaskBW with it, sending at most one retweet per tick.
    ''' </summary>
    Public Function QueueRetweetFromTask(retweetMsgType As String) As Object
        If retweetMsgType <> String.Empty Then

            Dim data_ As DataSet
            Dim da As New SqlCeDataAdapter
            Dim myConnection As New SqlCeConnection(connectionString)

            queryStr = "SELECT [transferStatus] FROM [RetweetingTasks] WHERE [flag] = @flag;"
            myConnection.Open()
            data_ = New DataSet
            Try
                da.SelectCommand = New SqlCeCommand(queryStr, myConnection)
                da.SelectCommand.Parameters.AddWithValue("@flag", retweetMsgType)
                da.Fill(data_, "RetweetingTasks")
            Catch myex As Exception
                Console.WriteLine("[myex]: " + myex.ToString)
                Return Nothing
            Finally
                myConnection.Close()
            End Try

            If data_.Tables("RetweetingTasks").Rows.Count > 0 Then
                Dim transferStatus As String = data_.Tables("RetweetingTasks").Rows(0)(0)

                Dim params(2) As Object
                params(0) = transferStatus
                params(1) = retweetMsgType
                ' One worker serves every task: a tick that comes while another task's retweet
                ' runs is dropped, and that task waits for its next tick.
                If Not RetweetFromTaskBW.IsBusy Then
                    RetweetFromTaskBW.RunWorkerAsync(params)
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Refills the list after every timed run, whatever its outcome.
    ''' </summary>
    Private Sub retweetFromTaskBWWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles RetweetFromTaskBW.RunWorkerCompleted
        mWindow.fillRetweeter()

    End Sub
    ''' <summary>
    ''' Does the same as DoRetweetNow without progress reports or a result, and also writes the
    ''' retweet error message to the console.
    ''' </summary>
    Public Function DoRetweetFromTask(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) As Object
        'need to call retweet function on the retweetMsgID with the heaviest part of the following:
        Dim MyTwitterCred As IOAuthCredentials = New InMemoryCredentials()

        Dim auth As New PinAuthorizer()
        Dim retweetMsgId As String = CStr(e.Argument(0))
        Dim retweetMsgSource As String = CStr(e.Argument(1))


        Dim queryError As Boolean = True
        Dim taskSubData As DataSet = accounts.LoadAccountsByKey(retweetMsgSource)


        '###############here we get just the first account available. 
        If taskSubData.Tables("collections").Rows.Count > 0 Then

            Dim Access_token As String
            Dim Access_Secret As String
            Access_token = taskSubData.Tables("collections").Rows(0)(3)
            Access_Secret = taskSubData.Tables("collections").Rows(0)(4)

            MyTwitterCred.ConsumerKey = appSettings.GetConsumerKey()
            MyTwitterCred.ConsumerSecret = appSettings.GetConsumerSecret()
            MyTwitterCred.AccessToken = Access_token
            MyTwitterCred.OAuthToken = Access_Secret
            auth.Credentials = MyTwitterCred
            Dim twitterCtx As New TwitterContext(auth)

            If twitterCtx.AuthorizedClient.IsAuthorized = True Then
                Try
                    Dim respTweet = twitterCtx.Retweet(retweetMsgId)
                    queryError = False
                Catch ex As Exception
                    Console.WriteLine(ex.Message)
                    queryError = True
                End Try
            End If


        End If

        Dim da As New SqlCeDataAdapter
        Dim myConnection As New SqlCeConnection(connectionString)


        myConnection.Open()

        Dim queryStr As String = "DELETE FROM [toReplyTweets] WHERE [id] = @id AND [flag] = @flag;"

        Try

            da.DeleteCommand = New SqlCeCommand(queryStr, myConnection)
            da.DeleteCommand.Parameters.AddWithValue("@id", retweetMsgId)
            da.DeleteCommand.Parameters.AddWithValue("@flag", retweetMsgSource)
            ' Only a retweet that went out takes the tweet off the list; a failed one stays to be tried again.
            If Not queryError Then da.DeleteCommand.ExecuteNonQuery()

        Catch myex As Exception
            Console.WriteLine("[myex]: " + myex.ToString)


        Finally

        End Try


        myConnection.Close()


    End Function

    ''' <summary>
    ''' Its DoWork is wired in the constructor and its completion through the Handles clause above.
    ''' </summary>
    Private WithEvents RetweetFromTaskBW As New BackgroundWorker

    Public Function GetMainWindow() As MainWindow
        Return mWindow
    End Function

    ''' <summary>
    ''' Must be called before ShowRetweetSettings, BeginRetweetNow, ShowRetweeterCount or any worker
    ''' completes, since each of them dereferences mWindow.
    ''' </summary>
    Public Sub SetMainWindow(value As MainWindow)
        mWindow = value
    End Sub

    ''' <summary>
    ''' Stops every automated retweet timer, as stopRetweeting does; ReloadTimers starts them again.
    ''' </summary>
    Public Sub StopTimers()
        stopRetweeting()
    End Sub

    ''' <summary>
    ''' Takes the tweets with these ids off the retweeter's list. Returns False when the database could not be
    ''' changed, so the window keeps them selected.
    ''' </summary>
    Public Function DeleteRetweeterTweets(toDelete As List(Of String)) As Boolean

        Dim da As New SqlCeDataAdapter
        Dim myConnection As New SqlCeConnection(connectionString)

        queryStr = "DELETE FROM [toReplyTweets] WHERE [id] = @id;"

        ' All deletes share one Try, so a failure partway leaves the earlier ids deleted while the
        ' method returns False.
        Try
            myConnection.Open()
            For Each item As String In toDelete
                da.DeleteCommand = New SqlCeCommand(queryStr, myConnection)
                da.DeleteCommand.Parameters.AddWithValue("@id", item)
                da.DeleteCommand.ExecuteNonQuery()
            Next
        Catch myex As Exception
            Console.WriteLine("[myex]: " + myex.ToString)
            Return False
        Finally
            myConnection.Close()
        End Try

        Return True
    End Function

    ' The retweeter's list: the account whose tweets it shows (an empty name: every account's), how many of them
    ' it shows (the count), and how many the account has.
    Dim retweeterName As String
    Dim retweeterCount As Integer
    Dim retweeterTotal As Integer

    ''' <summary>
    ''' Reads the tweets of the account from toReplyTweets (columns 0 id, 1 image) and returns the first count of
    ''' them. The first account, and every other account than the last one, starts with all of its tweets counted.
    ''' </summary>
    Public Function GetRetweeterTweets(screenName As String) As DataTable

        ' Selects every tweet when screenName is empty; otherwise only rows whose flag equals the
        ' name.
        Dim da As New SqlCeDataAdapter
        Dim myConnection As New SqlCeConnection(connectionString)

        queryStr = "SELECT [id], [image] FROM [toReplyTweets]"

        myConnection.Open()
        Dim ds As New DataSet

        Try
            da.SelectCommand = New SqlCeCommand(queryStr, myConnection)
            ' The WHERE clause is appended only here, so an empty name reads all accounts' tweets.
            If screenName <> String.Empty Then
                da.SelectCommand.CommandText = queryStr & " WHERE [flag] = @flag;"
                da.SelectCommand.Parameters.AddWithValue("@flag", screenName)
            End If
            da.Fill(ds, "toReplyTweets")
        Catch myex As Exception
            Console.WriteLine("[myex]: " + myex.ToString)
        Finally
            myConnection.Close()
        End Try

        Dim searchedList As DataTable = ds.Tables("toReplyTweets")
        retweeterTotal = searchedList.Rows.Count
        ' The count resets to the full total only on the first call or when the account changes;
        ' for the same account the last chosen count is kept. Account "a" with 8 tweets shows 8;
        ' stepping down to 7 then shows 7; switching to "b" with 3 tweets shows 3.
        If retweeterName Is Nothing OrElse screenName <> retweeterName Then
            retweeterName = screenName
            retweeterCount = retweeterTotal
        End If

        Dim listTemp As DataTable = searchedList.Clone()
        ' Take stops at the rows present, so a kept count larger than the current total just shows
        ' every row.
        For Each tweetRow As DataRow In searchedList.Rows.Cast(Of DataRow)().Take(retweeterCount)
            listTemp.ImportRow(tweetRow)
        Next
        Return listTemp
    End Function

    ''' <summary>
    ''' 1 counts one tweet more and 0 one less, for the account whose tweets the retweeter shows: from none to all
    ''' of them.
    ''' </summary>
    Public Sub StepRetweeterCount(direction As Integer, screenName As String)
        ' A call for another account than the one last read changes nothing, and a direction other
        ' than 1 or 0 is ignored.
        If screenName = retweeterName Then
            If direction = 1 AndAlso retweeterCount < retweeterTotal Then
                retweeterCount += 1
            ElseIf direction = 0 AndAlso retweeterCount > 0 Then
                retweeterCount -= 1
            End If
        End If
    End Sub

    ''' <summary>
    ''' The retweeter shows the first count tweets of the account. False, with nothing changed, when it shows
    ''' another account's tweets, or count is below 1 or above the account's number of tweets.
    ''' </summary>
    Public Function SetRetweeterCount(count As Integer, screenName As String) As Boolean
        If screenName <> retweeterName OrElse count < 1 OrElse count > retweeterTotal Then
            Return False
        End If
        retweeterCount = count
        Return True
    End Function

    ''' <summary>
    ''' Shows the count in its box, and as many tiles.
    ''' </summary>
    Public Sub ShowRetweeterCount()
        ' The Integer goes into Text by implicit conversion, and fillRetweeter then redraws the
        ' tiles from GetRetweeterTweets.
        mWindow.nbr_rtwToSearch.Text = retweeterCount
        mWindow.fillRetweeter()
    End Sub

End Class
