''' <summary>
''' The window's data gateway on the program's own database: settings, the collection
''' list, the gallery and the collection of grabbed images, and the tweet queue.
''' </summary>
Public Class DataGatewayTests

    ''' <summary>Records a grabbed image; folder Nothing keeps it in the gallery.</summary>
    Private Shared Sub AddImage(url As String, author As String, text As String, source As String, fileName As String, folder As String)
        ' If(folder, DBNull.Value) turns a Nothing folder into SQL NULL. A NULL folder is what
        ' keeps a row in the gallery: the tests below count only such rows as gallery images.
        TestDatabase.Execute("INSERT INTO newPics (url, author, text, source, fileName, folder) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)",
                             url, author, text, source, fileName, If(folder, DBNull.Value))
    End Sub

    <Fact>
    Public Sub SystemSettingsGiveTheShippedRowAtTheColumnsTheWindowReads()
        TestDatabase.Fresh()
        Dim row = New DataGateway().GetSystemSettings().Tables("settings").Rows(0)
        ' The shipped settings row holds 0, 60 and 20 at ordinals 1, 2 and 5.
        Assert.Equal({0, 60, 20}, {CInt(row(1)), CInt(row(2)), CInt(row(5))})
        ' Ordinal 6 is the download folder as a full path, Download\ resolved against the test's
        ' current directory.
        Assert.Equal(Path.GetFullPath("Download\"), CStr(row(6)))
    End Sub

    <Fact>
    Public Sub AddedNameIsListedOnceInTheGalleryListAndAsAFolder()
        TestDatabase.Fresh()
        Dim gateway As New DataGateway
        Assert.True(gateway.AddToCollectionList("nasa"))
        ' Adding a name that is already listed still reports True, and Single below fails if the
        ' name was stored twice.
        Assert.True(gateway.AddToCollectionList("nasa"))
        Assert.Equal("nasa", CStr(gateway.GetCollectionList().Tables("collectionList").Rows.Cast(Of DataRow).Single()(0)))
        Assert.Equal("nasa", CStr(gateway.GetCollectionFolders().Tables(0).Rows.Cast(Of DataRow).Single()(1)))
    End Sub

    <Fact>
    Public Sub GalleryPagesTheNamesImagesStillInTheGallery()
        TestDatabase.Fresh()
        For i = 1 To 5
            AddImage("file:///i" & i & ".jpg", "someone", "post " & i, "nasa", "i" & i & ".jpg", Nothing)
        Next
        AddImage("file:///moved.jpg", "someone", "moved", "nasa", "moved.jpg", "nasa")
        AddImage("file:///other.jpg", "someone", "other", "esa", "other.jpg", Nothing)
        Dim gateway As New DataGateway
        ' Of nasa's five gallery rows, (2, 2) gives i3 and i4, so the first number is how many
        ' rows to skip and the second how many to take. moved.jpg has a folder and other.jpg
        ' belongs to esa, so both are left out.
        Dim page = gateway.GetGalleryImages("nasa", 2, 2).Tables("gallery").Rows
        Assert.Equal({"file:///i3.jpg", "file:///i4.jpg"}, page.Cast(Of DataRow).Select(Function(r) CStr(r(1))))
        ' Ordinal 1 is the url, 2 the author and 3 the text.
        Assert.Equal({"someone", "post 3"}, {CStr(page(0)(2)), CStr(page(0)(3))})
        ' The total counts only nasa's gallery rows, 5, not the page and not moved.jpg.
        Assert.Equal(5, gateway.GetGalleryTotalItems("nasa"))
    End Sub

    <Fact>
    Public Sub GallerySearchTermMatchesAuthorOrTextInAnyCase()
        TestDatabase.Fresh()
        AddImage("file:///a.jpg", "Astronaut", "launch", "nasa", "a.jpg", Nothing)
        AddImage("file:///b.jpg", "someone", "Moon landing", "nasa", "b.jpg", Nothing)
        AddImage("file:///c.jpg", "someone", "other", "nasa", "c.jpg", Nothing)
        Dim gateway As New DataGateway
        ' "astro" matches the author Astronaut whatever its case. "Moon" matches b.jpg by its
        ' text, so either field can match; c.jpg matches neither.
        Assert.Equal(1, gateway.GetGalleryTotalItems("nasa", "astro"))
        Assert.Equal("file:///b.jpg", CStr(gateway.GetGalleryImages("nasa", "Moon", 0, 10).Tables("gallery").Rows(0)(1)))
    End Sub

    <Fact>
    Public Sub SelectedGalleryImagesMoveIntoTheCollectionAndBetweenFolders()
        TestDatabase.Fresh()
        AddImage("file:///a.jpg", "someone", "a", "nasa", "a.jpg", Nothing)
        AddImage("file:///b.jpg", "someone", "b", "nasa", "b.jpg", Nothing)
        Dim gateway As New DataGateway
        ' Gallery images are picked by url. Moving a.jpg into the nasa folder takes it out of the
        ' gallery count (2 to 1) and into the collection count (0 to 1).
        Assert.True(gateway.MoveGalleryImages(New List(Of String) From {"file:///a.jpg"}, "nasa"))
        Assert.Equal(1, gateway.GetGalleryTotalItems("nasa"))
        Assert.Equal(1, gateway.GetCollectionTotalItems("nasa"))
        ' The count comes first and the offset second here, the reverse of GetGalleryImages'
        ' order.
        Assert.Equal("a.jpg", CStr(gateway.GetCollectionImages("nasa", 10, 0).Tables("collection").Rows(0)(1)))

        ' Collection images are picked by file name instead. The move takes a.jpg out of nasa's
        ' collection and into favourites.
        Assert.True(gateway.MoveCollectionImages(New List(Of String) From {"a.jpg"}, "favourites"))
        Assert.Equal(0, gateway.GetCollectionTotalItems("nasa"))
        Assert.Equal(1, gateway.GetCollectionTotalItems("favourites"))
    End Sub

    <Fact>
    Public Sub DeletingImagesDeletesTheirFilesInTheDownloadFolderAndTheirRecords()
        ' Fresh returns a folder that serves as the download folder. The separator is appended
        ' because file names are joined to it by plain concatenation, both here and in
        ' SetDownloadFolder's value.
        Dim folder = TestDatabase.Fresh() & Path.DirectorySeparatorChar
        File.WriteAllText(folder & "a.jpg", "")
        File.WriteAllText(folder & "b.jpg", "")
        AddImage("file:///a.jpg", "someone", "a", "nasa", "a.jpg", Nothing)
        AddImage("file:///b.jpg", "someone", "b", "nasa", "b.jpg", "nasa")
        Dim gateway As New DataGateway
        gateway.SetDownloadFolder(folder)
        ' DeleteFiles takes gallery urls, while DeleteCollectionImages takes file names; both
        ' remove the file from the download folder and the row from newPics.
        Assert.True(gateway.DeleteFiles(New List(Of String) From {"file:///a.jpg"}))
        Assert.True(gateway.DeleteCollectionImages(New List(Of String) From {"b.jpg"}, "Obriši kolekciju"))
        Assert.False(File.Exists(folder & "a.jpg") OrElse File.Exists(folder & "b.jpg"))
        Assert.Equal(0L, CLng(TestDatabase.Scalar("SELECT COUNT(*) FROM newPics")))
    End Sub

    <Fact>
    Public Sub DeletingANameDropsItAndTheRecordsOfItsMediaOnly()
        TestDatabase.Fresh()
        Dim gateway As New DataGateway
        gateway.AddToCollectionList("nasa")
        gateway.AddToCollectionList("esa")
        AddImage("file:///a.jpg", "someone", "a", "nasa", "a.jpg", Nothing)
        AddImage("file:///b.jpg", "someone", "b", "esa", "b.jpg", "nasa")
        AddImage("file:///c.jpg", "someone", "c", "esa", "c.jpg", Nothing)
        ' Table 3 holds the media. For nasa it gives a.jpg, whose source is nasa, and b.jpg, whose
        ' source is esa but whose folder is nasa, so a name matches by source or by folder. "All"
        ' gives all three rows.
        Dim media = gateway.GetTweetsMediaSource("nasa", -1, 0).Tables(3).Rows
        Assert.Equal({"a.jpg", "b.jpg"}, media.Cast(Of DataRow).Select(Function(r) CStr(r(1))))
        Assert.Equal(3, gateway.GetTweetsMediaSource("All", -1, 0).Tables(3).Rows.Count)

        ' With a.jpg already gone, dropping nasa removes the name and b.jpg, which sits in nasa's
        ' folder. c.jpg is esa's and has no folder, so it stays.
        gateway.DeleteMedia("a.jpg")
        Assert.True(gateway.DeleteUserScreenNameMedia("nasa"))
        Assert.Equal("esa", CStr(gateway.GetCollectionFolders().Tables(0).Rows.Cast(Of DataRow).Single()(1)))
        Assert.Equal("c.jpg", CStr(TestDatabase.Scalar("SELECT fileName FROM newPics")))
        Assert.True(gateway.DeleteAllMedia())
        ' Once DeleteAllMedia has emptied newPics, the scalar query finds no row and gives
        ' Nothing.
        Assert.Null(TestDatabase.Scalar("SELECT fileName FROM newPics"))
    End Sub

    <Fact>
    Public Sub AFailedChangeIsReportedSoTheWindowKeepsItsView()
        TestDatabase.Fresh()
        ' Without newPics the delete fails inside the gateway, which reports False rather than
        ' letting the exception out.
        TestDatabase.Execute("DROP TABLE newPics")
        Assert.False(New DataGateway().DeleteAllMedia())
    End Sub

    ''' <summary>Posts one image as the account whose access token begins with userId: the stand-in names it "user" &amp; userId.</summary>
    Private Shared Sub PostImage(userId As String, fileName As String)
        ' The access token is userId followed by "-access", so SetDefaultAccount("1-access", ...)
        ' below makes the grabber act as account 1.
        Dim auth As New LinqToTwitter.PinAuthorizer With {.Credentials = New LinqToTwitter.InMemoryCredentials With {.AccessToken = userId & "-access", .OAuthToken = "secret"}}
        Call New LinqToTwitter.TwitterContext(auth).TweetWithMedia("image " & fileName, False,
            New List(Of LinqToTwitter.Media) From {New LinqToTwitter.Media With {.Data = {1, 2, 3}, .FileName = fileName}})
    End Sub

    ''' <summary>Starts the grabber as StartScanning does, and waits for it to end.</summary>
    Private Shared Function Scan(gateway As DataGateway) As ComponentModel.RunWorkerCompletedEventArgs
        ' downloadBW is a non-public instance property, so it is read by reflection. The IsBusy
        ' check keeps RunWorkerAsync from being called on a worker that is still running, which
        ' BackgroundWorker refuses with an exception.
        Dim worker = CType(GetType(DataGateway).GetProperty("downloadBW", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(gateway), ComponentModel.BackgroundWorker)
        Return ProgramWorkers.RunWorker(Sub() If Not worker.IsBusy Then worker.RunWorkerAsync())
    End Function

    <Fact>
    Public Sub ScanSavesTheListedNamesNewImagesOnceAndGoesPastOneItCannotFetch()
        Dim folder = TestDatabase.Fresh()
        Dim twitter = Path.Combine(folder, "twitter")
        Environment.SetEnvironmentVariable("LINQTOTWITTER_STANDIN_DIR", twitter)
        PostImage("1", "gone.jpg")
        ' Deleting the stored file of the first post leaves the scan an image it cannot fetch.
        File.Delete(Path.Combine(twitter, "1-1-gone.jpg"))
        PostImage("1", "a.jpg")
        PostImage("2", "b.jpg")
        ' Account 3 is never added to the list, so its image must not be saved.
        PostImage("3", "unlisted.jpg")
        Dim gateway As New DataGateway
        gateway.AddToCollectionList("user1")
        gateway.AddToCollectionList("user2")
        Dim download = Path.Combine(folder, "Download") & Path.DirectorySeparatorChar
        gateway.SetDownloadFolder(download)
        gateway.SetDefaultAccount("1-access", "secret")

        ' The scan runs twice and both runs must give the same result: the second run saves no
        ' file again and adds no second record.
        For run = 1 To 2
            Assert.Null(Scan(gateway).Error)
            ' Only the listed accounts' fetchable images arrive; gone.jpg and unlisted.jpg do not.
            Assert.Equal({"2-1-a.jpg", "3-1-b.jpg"}, Directory.GetFiles(download).Select(Function(f) Path.GetFileName(f)).OrderBy(Function(f) f))
            ' newPics holds exactly one row per saved image, its source being the account's name.
            Assert.Equal("user1 2-1-a.jpg,user2 3-1-b.jpg", CStr(TestDatabase.Scalar("SELECT group_concat(source || ' ' || fileName) FROM newPics")))
        Next
    End Sub

    <Fact>
    Public Sub QueuedTweetIsReadForSendingAndMarkedPublished()
        TestDatabase.Fresh()
        ' The image is NULL, so ordinal 1 of the row read back must come back as DBNull.
        TestDatabase.Execute("INSERT INTO tweetsToSendList (image, text, account) VALUES (NULL, @p0, @p1)", "hello", "@first")
        Dim id = CLng(TestDatabase.Scalar("SELECT id FROM tweetsToSendList"))
        Dim gateway As New DataGateway
        ' The id is passed as a string. Ordinal 0 is the id, 1 the image, 2 the text and 3 the
        ' account.
        Dim row = gateway.GetQueuedTweet(id.ToString()).Tables("result").Rows(0)
        Assert.Equal(id, CLng(row(0)))
        Assert.True(IsDBNull(row(1)))
        Assert.Equal({"hello", "@first"}, {CStr(row(2)), CStr(row(3))})

        gateway.setPublished(CInt(id))
        ' setPublished sets published to 1 for that id.
        Assert.Equal(1L, CLng(TestDatabase.Scalar("SELECT published FROM tweetsToSendList WHERE id = @p0", id)))
    End Sub

End Class
