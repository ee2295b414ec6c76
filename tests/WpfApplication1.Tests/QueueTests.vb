''' <summary>
''' The tweet queue and its per-account timers (AccountStore) on the program's own database.
''' </summary>
Public Class QueueTests

    ''' <summary>
    ''' The published flag defaults to 0, the value LoadQueue treats as unpublished, so a row is
    ''' only left out of the queue when a test passes 1, as the "sent" row below does.
    ''' </summary>
    Private Shared Sub Queue(account As String, text As String, Optional published As Integer = 0)
        TestDatabase.Execute("INSERT INTO tweetsToSendList (text, account, published) VALUES (@p0, @p1, @p2)", text, account, published)
    End Sub

    Private Shared Function Texts(queue As DataSet) As String()
        ' Column 2 of the "queue" table holds the tweet text; rows keep the order LoadQueue
        ' returned them in, so the assertions also check order.
        Return queue.Tables("queue").Rows.Cast(Of DataRow).Select(Function(r) CStr(r(2))).ToArray()
    End Function

    <Fact>
    Public Sub QueueListsTheUnpublishedTweetsOfTheChosenAccountOrOfAll()
        TestDatabase.Fresh()
        Queue("@ann", "a1")
        Queue("@bob", "b1")
        Queue("@ann", "sent", 1)
        Queue("@ann", "a2")
        Dim accounts As New AccountStore
        Assert.Equal({"a1", "a2"}, Texts(accounts.LoadQueue("@ann")))
        ' An empty account string lists every account's unpublished tweets in insertion order (a1,
        ' b1, a2), still without "sent".
        Assert.Equal({"a1", "b1", "a2"}, Texts(accounts.LoadQueue("")))
    End Sub

    <Fact>
    Public Sub QueueTimerSendsTheAccountsOldestTweetOrOneAtRandomAndNothingWhenEmpty()
        TestDatabase.Fresh()
        Queue("@bob", "b1")
        Queue("@ann", "a1")
        Queue("@ann", "a2")
        Dim accounts As New AccountStore
        Dim annQueue As DataSet = accounts.LoadQueue("@ann")
        ' Column 0 holds the queue id; reading ann's ids in LoadQueue order puts the oldest first.
        Dim annIds = annQueue.Tables("queue").Rows.Cast(Of DataRow).Select(Function(r) CInt(r(0))).ToArray()
        ' With random off, the pick is ann's first id, not bob's older b1; with random on, it may
        ' be either of ann's two ids but never bob's.
        Assert.Equal(annIds(0), CInt(accounts.PickQueuedTweet("@ann", False)))
        Assert.Contains(CInt(accounts.PickQueuedTweet("@ann", True)), annIds)
        ' An account with no queued rows yields Nothing rather than an id.
        Assert.Null(accounts.PickQueuedTweet("@cid", False))
    End Sub

    <Fact>
    Public Sub SelectedTweetsLeaveTheQueueAndAFailedDeleteSaysSo()
        Dim folder = TestDatabase.Fresh()
        Queue("@ann", "a1")
        Queue("@ann", "a2")
        Dim accounts As New AccountStore
        Dim first = CInt(accounts.PickQueuedTweet("@ann", False))
        Assert.True(accounts.DeleteQueueItems(New List(Of Integer) From {first}))
        Assert.Equal({"a2"}, Texts(accounts.LoadQueue("@ann")))
        ' Removing the database file makes the next delete fail, and DeleteQueueItems reports that
        ' by returning False instead of throwing.
        File.Delete(Path.Combine(folder, "Database", "appdataDb2.sdf"))
        Assert.False(accounts.DeleteQueueItems(New List(Of Integer) From {first + 1}))
    End Sub

    <Fact>
    Public Sub QueueTimerSettingsAreStoredForTheirAccountOnly()
        TestDatabase.Fresh()
        TestDatabase.Execute("INSERT INTO Collections (CollectionType, CollectionId) VALUES ('@ann', '1'), ('@bob', '2')")
        Dim accounts As New AccountStore
        ' Only bob's row should change; ann's row keeps the table's defaults 0, 60 and 0, which
        ' the first three expected values check.
        accounts.SaveQueueTimer("@bob", 1, 15, 1)
        ' As reloadAllQueueTimerSetings reads them: 6 on, 7 minutes, 11 random order.
        Dim rows = accounts.LoadAccountsByKey(String.Empty).Tables("collections").Rows
        Assert.Equal({0, 60, 0, 1, 15, 1}, {CInt(rows(0)(6)), CInt(rows(0)(7)), CInt(rows(0)(11)), CInt(rows(1)(6)), CInt(rows(1)(7)), CInt(rows(1)(11))})
    End Sub

End Class
