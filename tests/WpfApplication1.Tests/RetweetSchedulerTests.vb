''' <summary>
''' The retweeter's list and the automated retweets (RetweetScheduler) on the program's own database.
''' </summary>
Public Class RetweetSchedulerTests

    ''' <summary>
    ''' The constructor builds a map of WPF DispatcherTimers, which can't load here; the data members need only
    ''' the connection string, which the constructor takes from App.config's appDb2, and the task retweets
    ''' their worker, joined to its work as the constructor joins it.
    ''' </summary>
    Private Shared Function NewScheduler() As RetweetScheduler
        Dim scheduler = CType(RuntimeHelpers.GetUninitializedObject(GetType(RetweetScheduler)), RetweetScheduler)
        For Each field In {"connectionString", "accounts", "appSettings"}
            ' The connection string is the program's own, so it opens the copy in the current test
            ' folder; accounts and appSettings get fresh objects.
            Dim value As Object = If(field = "connectionString", TestDatabase.ConnectionString, If(field = "accounts", New AccountStore, CObj(New RecordViewModel)))
            ' The fields are private instance fields; if one is renamed, GetField returns Nothing
            ' and this line throws.
            GetType(RetweetScheduler).GetField(field, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(scheduler, value)
        Next
        Dim worker As New ComponentModel.BackgroundWorker
        GetType(RetweetScheduler).GetProperty("RetweetFromTaskBW", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(scheduler, worker)
        ' Attaching the handler here makes running the worker execute DoRetweetFromTask.
        AddHandler worker.DoWork, AddressOf scheduler.DoRetweetFromTask
        Return scheduler
    End Function

    Private Shared Sub AddTweets(account As String, ParamArray ids() As String)
        For Each id In ids
            ' The flag column holds the account, and the image column a file URL built from the
            ' id, which a test reads back as column 1.
            TestDatabase.Execute("INSERT INTO toReplyTweets (id, flag, image) VALUES (@p0, @p1, @p2)", id, account, "file:///" & id & ".jpg")
        Next
    End Sub

    Private Shared Function Ids(tweets As DataTable) As String()
        Return tweets.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToArray()
    End Function

    <Fact>
    Public Sub ChosenAccountListsItsTweetsAndAllListsEveryAccounts()
        TestDatabase.Fresh()
        AddTweets("@ann", "1", "2")
        AddTweets("@bob", "3")
        Dim scheduler = NewScheduler()
        Dim ann = scheduler.GetRetweeterTweets("@ann")
        Assert.Equal({"1", "2"}, Ids(ann))
        Assert.Equal("file:///1.jpg", CStr(ann.Rows(0)(1)))
        Assert.Equal({"1", "2", "3"}, Ids(scheduler.GetRetweeterTweets("")))
    End Sub

    <Fact>
    Public Sub CountLimitsTheListAndMinusAndPlusStayWithinTheAccountsTweets()
        TestDatabase.Fresh()
        AddTweets("@ann", "1", "2", "3")
        Dim scheduler = NewScheduler()
        ' Each count test lists @ann first, so every later count call is made after a listing for
        ' that account.
        scheduler.GetRetweeterTweets("@ann")
        Assert.True(scheduler.SetRetweeterCount(1, "@ann"))
        ' With 0 as the step direction, the count goes 1 to 0 and then stays at 0, which leaves
        ' the list empty.
        scheduler.StepRetweeterCount(0, "@ann")
        scheduler.StepRetweeterCount(0, "@ann")
        Assert.Empty(Ids(scheduler.GetRetweeterTweets("@ann")))
        For i = 1 To 4
            ' Four steps with 1 go 1, 2, 3 and then stay at 3, the number of ann's tweets.
            scheduler.StepRetweeterCount(1, "@ann")
        Next
        ' A step for @bob, whose list was not loaded, leaves ann's count at 3, so all three tweets
        ' show.
        scheduler.StepRetweeterCount(0, "@bob")
        Assert.Equal({"1", "2", "3"}, Ids(scheduler.GetRetweeterTweets("@ann")))
    End Sub

    <Fact>
    Public Sub CountIsRefusedForAnotherAccountOrOutsideTheAccountsTweets()
        TestDatabase.Fresh()
        AddTweets("@ann", "1", "2")
        Dim scheduler = NewScheduler()
        scheduler.GetRetweeterTweets("@ann")
        Assert.False(scheduler.SetRetweeterCount(1, "@bob"))
        ' A count of 0 lies outside ann's 1 to 2 tweets and is refused like the other account's
        ' count; the list keeps both rows.
        Assert.False(scheduler.SetRetweeterCount(0, "@ann"))
        Assert.Equal(2, scheduler.GetRetweeterTweets("@ann").Rows.Count)
    End Sub

    <Fact>
    Public Sub SelectedTweetsAreDeletedAndAFailedDeleteSaysSo()
        Dim folder = TestDatabase.Fresh()
        AddTweets("@ann", "1", "2", "3")
        Dim scheduler = NewScheduler()
        Assert.True(scheduler.DeleteRetweeterTweets(New List(Of String) From {"1", "3"}))
        Assert.Equal({"2"}, Ids(scheduler.GetRetweeterTweets("")))
        File.Delete(Path.Combine(folder, "Database", "appdataDb2.sdf"))
        ' With the database file gone, the delete fails and returns False.
        Assert.False(scheduler.DeleteRetweeterTweets(New List(Of String) From {"2"}))
    End Sub

    <Fact>
    Public Sub AutomatedRetweetSettingsReachOnlyTheirAccountAsTheTimersReadThem()
        TestDatabase.Fresh()
        TestDatabase.Execute("INSERT INTO Collections (CollectionType, CollectionId) VALUES ('@ann', '1'), ('@bob', '2')")
        Dim scheduler = NewScheduler()
        scheduler.SaveAutoRetweet(1, "@bob")
        scheduler.SaveRetweetInterval(5, "@bob")
        Dim accounts As New AccountStore
        Dim bob = accounts.LoadAccountsByKey("@bob").Tables("collections").Rows(0)
        Dim ann = accounts.LoadAccountsByKey("@ann").Tables("collections").Rows(0)
        ' Columns 9 and 10 hold the auto-retweet switch and interval; ann's row keeps the defaults
        ' 0 and 60.
        Assert.Equal({1, 5, 0, 60}, {CInt(bob(9)), CInt(bob(10)), CInt(ann(9)), CInt(ann(10))})
    End Sub

    <Fact>
    Public Sub TaskRetweetsItsAccountsFirstWaitingTweetWithTheAccountsTokensAndTakesItOffTheList()
        Dim folder = TestDatabase.Fresh()
        ' Each outgoing Twitter request is written as a .txt file in this folder, so the test can
        ' read what was sent.
        Environment.SetEnvironmentVariable("LINQTOTWITTER_STANDIN_DIR", Path.Combine(folder, "twitter"))
        ' @cid's tokens are empty strings, so its retweet cannot be sent.
        TestDatabase.Execute("INSERT INTO Collections (CollectionType, CollectionId, collectionAccessToken, collectionOauthToken) VALUES ('@ann', '1', '1-access', 'secret'), ('@bob', '2', '2-access', 'secret'), ('@cid', '3', '', '')")
        AddTweets("@bob", "7", "8")
        AddTweets("@cid", "9")
        Dim scheduler = NewScheduler()

        ' No tweet waits for @ann: only @bob's task starts the worker.
        Dim result = ProgramWorkers.RunWorker(Sub()
                                                  scheduler.QueueRetweetFromTask("@ann")
                                                  scheduler.QueueRetweetFromTask("@bob")
                                              End Sub)
        Assert.Null(result.Error)
        ' Single fails unless exactly one request file was written, so only @bob's task sent
        ' anything.
        Dim sent = Directory.GetFiles(Path.Combine(folder, "twitter"), "*.txt").Select(Function(f) File.ReadAllText(f)).Single()
        Assert.Contains("kind: retweet", sent)
        Assert.Contains("retweet_of: 7", sent)
        Assert.Contains("account: 2-access", sent)
        ' The retweet used bob's first waiting tweet, 7, and his access token; 7 then leaves the
        ' list while 8 and @cid's 9 stay.
        Assert.Equal({"8", "9"}, Ids(scheduler.GetRetweeterTweets("")))

        ' @cid has no tokens, so its retweet can't go out: its tweet stays on the list.
        Assert.Null(ProgramWorkers.RunWorker(Sub() scheduler.QueueRetweetFromTask("@cid")).Error)
        ' A failed send leaves the list unchanged, and the worker still finishes without an error.
        Assert.Equal({"8", "9"}, Ids(scheduler.GetRetweeterTweets("")))
    End Sub

End Class
