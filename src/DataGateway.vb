Imports LinqToTwitter
Imports System.ComponentModel

Partial Public NotInheritable Class DataGateway
    Dim appSettings As New RecordViewModel
    Dim screenname As String
    Dim downloadFolder As String
    Dim binDirectory As String
    Dim dataDirectory As String
    Dim mainWin As WpfApplication1.MainWindow
    Dim commPopup As New CommPopupController
    Dim credentials As IOAuthCredentials = New InMemoryCredentials()
    Dim twitterCtx As TwitterContext
    Dim auth As New PinAuthorizer()
    ''' <summary>
    ''' Field initializers run in declaration order, so appSettings already exists when this runs.
    ''' </summary>
    Dim consumerKey As String = appSettings.GetConsumerKey()
    Dim consumerSecret As String = appSettings.GetConsumerSecret()

    Friend WithEvents downloadBW As BackgroundWorker

    Public Sub New()
        Me.downloadBW = New BackgroundWorker()
        ' Must be True before any ReportProgress call, or the worker throws
        ' InvalidOperationException.
        Me.downloadBW.WorkerReportsProgress = True
        AddHandler downloadBW.ProgressChanged, AddressOf downloadBW_ProgressChanged
        AddHandler downloadBW.DoWork, AddressOf downloadBW_DoWork
        AddHandler downloadBW.RunWorkerCompleted, AddressOf downloadBW_RunWorkerCompleted
    End Sub

#Region "Window and settings"
    Public Sub SetMainWindow(ByVal value As WpfApplication1.MainWindow)
        mainWin = value
    End Sub

    Public Function DirectoryMissing(ByVal folder As String) As Boolean
        Return Not Directory.Exists(folder)
    End Function

    ''' <summary>
    ''' Table "settings", one row: id, the scanner's timer on (1) or off, its minutes, two columns no
    ''' caller reads, thumbnails per page, and the download folder, as a full path: the window loads
    ''' the images in it by URI, which must be absolute.
    ''' </summary>
    Public Function GetSystemSettings() As DataSet
        Dim settings = Fill(New DataSet, "SELECT id, searchTimerEnable, searchTimerInterval, NULL, NULL, thumbsPerPage, downloadFolder FROM systemSettings", "settings")
        settings.Tables("settings").Rows(0)(6) = Path.GetFullPath(CStr(settings.Tables("settings").Rows(0)(6)))
        Return settings
    End Function

    ''' <summary>
    ''' The download folder the grabber saves images in. Like the window, it joins file names to it
    ''' as they are, so it ends with a path separator.
    ''' </summary>
    Public Sub SetDownloadFolder(ByVal folder As String)
        downloadFolder = folder
    End Sub

    ''' <summary>
    ''' The default account's access token and its secret: the grabber reads Twitter with them.
    ''' </summary>
    Public Sub SetDefaultAccount(ByVal accessToken As String, ByVal accessTokenSecret As String)
        credentials.ConsumerKey = consumerKey
        credentials.ConsumerSecret = consumerSecret
        credentials.AccessToken = accessToken
        credentials.OAuthToken = accessTokenSecret
        auth.Credentials = credentials
        twitterCtx = New TwitterContext(auth)
    End Sub

    ''' <summary>
    ''' The gallery's Next (1) and Previous (0) page buttons, with the gallery's profile as search text:
    ''' steps the window's gallery page and shows it (fillGallery pages by that profile).
    ''' </summary>
    Public Sub StepGalleryPage(ByVal direction As Integer, ByVal searchText As String)
        mainWin._pageIndex += If(direction = 1, 1, -1)
        mainWin.fillGallery()
    End Sub
#End Region

#Region "Collection list"
    ''' <summary>
    ''' Table "collectionList": the screen names and #tags whose images the grabber fetches (column 0),
    ''' in the order they were added.
    ''' </summary>
    Public Function GetCollectionList() As DataSet
        Return Fill(New DataSet, "SELECT screenName FROM collectionList ORDER BY id", "collectionList")
    End Function

    ''' <summary>
    ''' The same names as the collection's folders: id, name.
    ''' </summary>
    Public Function GetCollectionFolders() As DataSet
        Return Fill(New DataSet, "SELECT id, screenName FROM collectionList ORDER BY id", "collectionList")
    End Function

    ''' <summary>
    ''' Adds the name to the collection list unless it is there already; True once it is there.
    ''' </summary>
    Public Function AddToCollectionList(ByVal screenName As String) As Boolean
        If Fill(New DataSet, "SELECT id FROM collectionList WHERE screenName = @screenName", "found",
                "@screenName", screenName).Tables("found").Rows.Count > 0 Then
            Return True
        End If
        Return Execute("INSERT INTO collectionList (screenName) VALUES (@screenName)", "@screenName", screenName)
    End Function

    ''' <summary>
    ''' Drops the name from the collection list together with the records of its images: those fetched
    ''' for it and those in its folder. The files are the caller's to delete.
    ''' </summary>
    Public Function DeleteUserScreenNameMedia(ByVal screenName As String) As Boolean
        Return Execute("DELETE FROM newPics WHERE source = @screenName OR folder = @screenName", "@screenName", screenName) And
            Execute("DELETE FROM collectionList WHERE screenName = @screenName", "@screenName", screenName)
    End Function
#End Region

#Region "Gallery"
    ''' <summary>
    ''' Table "gallery": one page (offset, count) of the images fetched for a collection-list name that
    ''' are still in the gallery, oldest first: id, url, author, text. The search term must be part of
    ''' the author or the text; an empty term matches every image.
    ''' </summary>
    Public Function GetGalleryImages(ByVal title As String, ByVal search As String, ByVal offset As Integer, ByVal count As Integer) As DataSet
        Return Fill(New DataSet, "SELECT id, url, author, text FROM newPics WHERE source = @source AND folder IS NULL" &
                    " AND (author LIKE @search OR text LIKE @search) ORDER BY id OFFSET @offset ROWS FETCH NEXT @count ROWS ONLY", "gallery",
                    "@source", title, "@search", "%" & search & "%", "@offset", offset, "@count", count)
    End Function

    Public Function GetGalleryImages(ByVal title As String, ByVal offset As Integer, ByVal count As Integer) As DataSet
        Return GetGalleryImages(title, String.Empty, offset, count)
    End Function

    ''' <summary>
    ''' How many images GetGalleryImages pages through.
    ''' </summary>
    Public Function GetGalleryTotalItems(ByVal title As String, ByVal search As String) As Integer
        Return Fill(New DataSet, "SELECT COUNT(*) FROM newPics WHERE source = @source AND folder IS NULL" &
                    " AND (author LIKE @search OR text LIKE @search)", "total",
                    "@source", title, "@search", "%" & search & "%").Tables("total").Rows(0)(0)
    End Function

    Public Function GetGalleryTotalItems(ByVal title As String) As Integer
        Return GetGalleryTotalItems(title, String.Empty)
    End Function

    ''' <summary>
    ''' Moves the gallery images with these urls into the collection folder.
    ''' </summary>
    Public Function MoveGalleryImages(ByVal urls As List(Of String), ByVal folder As String) As Boolean
        Return MoveImages("url", urls, folder)
    End Function

    ''' <summary>
    ''' Deletes the gallery images with these urls: their files and their records.
    ''' </summary>
    Public Function DeleteFiles(ByVal urls As List(Of String)) As Boolean
        Return DeleteImages("url", urls)
    End Function
#End Region

#Region "Collection"
    ''' <summary>
    ''' One page (count, offset) of the images in a collection folder, oldest first: id, file name in
    ''' the download folder. The search term must be part of the author or the text of their post. The
    ''' window reads the rows under a table name that is hidden (DecodeString); they are filled as
    ''' "collection".
    ''' </summary>
    Public Function GetCollectionImages(ByVal folder As String, ByVal search As String, ByVal count As Integer, ByVal offset As Integer) As DataSet
        Return Fill(New DataSet, "SELECT id, fileName FROM newPics WHERE folder = @folder" &
                    " AND (author LIKE @search OR text LIKE @search) ORDER BY id OFFSET @offset ROWS FETCH NEXT @count ROWS ONLY", "collection",
                    "@folder", folder, "@search", "%" & search & "%", "@offset", offset, "@count", count)
    End Function

    Public Function GetCollectionImages(ByVal folder As String, ByVal count As Integer, ByVal offset As Integer) As DataSet
        Return GetCollectionImages(folder, String.Empty, count, offset)
    End Function

    Public Function GetCollectionTotalItems(ByVal folder As String) As Integer
        Return Fill(New DataSet, "SELECT COUNT(*) FROM newPics WHERE folder = @folder", "total",
                    "@folder", folder).Tables("total").Rows(0)(0)
    End Function

    ''' <summary>
    ''' Moves the collection images with these file names into another folder.
    ''' </summary>
    Public Function MoveCollectionImages(ByVal fileNames As List(Of String), ByVal folder As String) As Boolean
        Return MoveImages("fileName", fileNames, folder)
    End Function

    ''' <summary>
    ''' Deletes the collection images with these file names: their files and their records. The
    ''' caption is the title of the caller's own confirmation.
    ''' </summary>
    Public Function DeleteCollectionImages(ByVal fileNames As List(Of String), ByVal caption As String) As Boolean
        Return DeleteImages("fileName", fileNames)
    End Function

    ''' <summary>
    ''' The records held for a collection-list name, or for every name with "All": table 0 its
    ''' collection-list row, table 1 its images in the gallery, table 2 its images in its folder, and
    ''' table 3 all of its images (id, file name). Its callers pass -1 and 0, every row from the first,
    ''' so the tables are not paged.
    ''' </summary>
    Public Function GetTweetsMediaSource(ByVal screenName As String, ByVal count As Integer, ByVal offset As Integer) As DataSet
        Dim ds As New DataSet
        Dim all As Integer = If(screenName = "All", 1, 0)
        Fill(ds, "SELECT id, screenName FROM collectionList WHERE @all = 1 OR screenName = @name", "collectionList", "@all", all, "@name", screenName)
        Fill(ds, "SELECT id, url, author, text FROM newPics WHERE folder IS NULL AND (@all = 1 OR source = @name)", "gallery", "@all", all, "@name", screenName)
        Fill(ds, "SELECT id, fileName FROM newPics WHERE folder IS NOT NULL AND (@all = 1 OR folder = @name)", "collection", "@all", all, "@name", screenName)
        Return Fill(ds, "SELECT id, fileName FROM newPics WHERE @all = 1 OR source = @name OR folder = @name", "media", "@all", all, "@name", screenName)
    End Function

    ''' <summary>
    ''' Drops the record of one image, by its file name. The file is the caller's to delete.
    ''' </summary>
    Public Sub DeleteMedia(ByVal fileName As String)
        Execute("DELETE FROM newPics WHERE fileName = @fileName", "@fileName", fileName)
    End Sub

    Public Function DeleteAllMedia() As Boolean
        Return Execute("DELETE FROM newPics")
    End Function
#End Region

#Region "Tweet queue"
    ''' <summary>
    ''' Table "result": the queued tweet with this id: id, image file name, text, account search key.
    ''' </summary>
    Public Function GetQueuedTweet(ByVal id As Object) As DataSet
        Return Fill(New DataSet, "SELECT id, image, text, account FROM tweetsToSendList WHERE id = @id", "result", "@id", id)
    End Function

    Public Sub setPublished(ByVal id As Integer)
        Execute("UPDATE tweetsToSendList SET published = 1 WHERE id = @id", "@id", id)
    End Sub
#End Region

#Region "Image grabber"
    ''' <summary>
    ''' Runs on the worker thread. For each collection-list name, the posts of that screen name (or, for
    ''' a #tag, the posts whose text holds it) are read with the default account, and each of their
    ''' images not fetched before is saved in the download folder and recorded in the gallery; the others,
    ''' and any that can't be fetched, are skipped. Progress is reported after each name with the counts {saved, skipped}.
    ''' </summary>
    Private Sub downloadBW_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs)
        Dim saved As Integer = 0
        Dim skipped As Integer = 0
        downloadBW.ReportProgress(0, New Integer() {saved, skipped})
        If twitterCtx Is Nothing OrElse Not twitterCtx.AuthorizedClient.IsAuthorized Then Return

        If DirectoryMissing(downloadFolder) Then Directory.CreateDirectory(downloadFolder)
        Dim names As DataRowCollection = GetCollectionList().Tables("collectionList").Rows
        For i = 0 To names.Count - 1
            Dim name As String = CStr(names(i)(0))
            Dim posts = From tweet In twitterCtx.Statuses
                        Where If(name.StartsWith("#"), tweet.Text.IndexOf(name, StringComparison.OrdinalIgnoreCase) >= 0,
                                 String.Equals(tweet.ScreenName, name.TrimStart("@"c), StringComparison.OrdinalIgnoreCase))
            For Each post In posts
                For Each url In post.MediaUrls
                    If Fill(New DataSet, "SELECT id FROM newPics WHERE url = @url", "found", "@url", url).Tables("found").Rows.Count > 0 Then
                        skipped += 1
                    Else
                        Dim fileName As String = Path.GetFileName(New Uri(url).LocalPath)
                        Try
                            Using client As New Net.WebClient
                                client.DownloadFile(url, downloadFolder & fileName)
                            End Using
                        Catch ex As Exception
                            Console.WriteLine(ex.Message)
                            skipped += 1
                            Continue For
                        End Try
                        Execute("INSERT INTO newPics (url, author, text, source, fileName) VALUES (@url, @author, @text, @source, @fileName)",
                                "@url", url, "@author", post.ScreenName, "@text", post.Text, "@source", name, "@fileName", fileName)
                        saved += 1
                    End If
                Next
            Next
            downloadBW.ReportProgress((i + 1) * 100 \ names.Count, New Integer() {saved, skipped})
        Next
    End Sub

    Private Sub downloadBW_ProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs)
        mainWin.downloadMainBorder.Visibility = Windows.Visibility.Visible
        mainWin.popupDownloadProgressBar.Value = e.ProgressPercentage
        mainWin.downloadSuccessLbl.Content = "Downloaded: " & e.UserState(0)
        mainWin.downloadSkippedLbl.Content = "Skipped: " & e.UserState(1)
    End Sub

    ''' <summary>
    ''' Hides the download popup and shows the new images of the gallery's current name.
    ''' </summary>
    Private Sub downloadBW_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs)
        If e.Error IsNot Nothing Then
            Console.WriteLine("Error: " & e.Error.ToString())
        End If
        mainWin.downloadMainBorder.Visibility = Windows.Visibility.Hidden
        mainWin.fillGallery()
    End Sub
#End Region

#Region "Data access"
    ''' <summary>
    ''' Fills the rows of sql into ds as the named table; values are pairs of parameter name and value.
    ''' On an error the table is left out.
    ''' </summary>
    Private Function Fill(ByVal ds As DataSet, ByVal sql As String, ByVal table As String, ByVal ParamArray values() As Object) As DataSet
        Dim da As New SqlCeDataAdapter
        Dim con As SqlCeConnection = New SqlCeConnection(appSettings.GetDescription())

        con.Open()
        Try
            da.SelectCommand = New SqlCeCommand(sql, con)
            For i = 0 To values.Length - 1 Step 2
                da.SelectCommand.Parameters.AddWithValue(values(i), If(values(i + 1), DBNull.Value))
            Next
            da.Fill(ds, table)
        Catch ex As Exception
            Console.WriteLine("Error: " & ex.ToString())
        Finally
            con.Close()
        End Try

        Return ds
    End Function

    ''' <summary>
    ''' Runs one change; values as for Fill. False when it failed.
    ''' </summary>
    Private Function Execute(ByVal sql As String, ByVal ParamArray values() As Object) As Boolean
        Dim con As SqlCeConnection = New SqlCeConnection(appSettings.GetDescription())

        con.Open()
        Try
            Dim cmd As New SqlCeCommand(sql, con)
            For i = 0 To values.Length - 1 Step 2
                cmd.Parameters.AddWithValue(values(i), If(values(i + 1), DBNull.Value))
            Next
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Console.WriteLine("Error: " & ex.ToString())
            Return False
        Finally
            con.Close()
        End Try
    End Function

    ''' <summary>
    ''' Puts the images whose column (url or fileName) holds one of the values into the folder.
    ''' </summary>
    Private Function MoveImages(ByVal column As String, ByVal values As List(Of String), ByVal folder As String) As Boolean
        Dim done As Boolean = True
        For Each value In values
            done = Execute("UPDATE newPics SET folder = @folder WHERE " & column & " = @value", "@folder", folder, "@value", value) And done
        Next
        Return done
    End Function

    ''' <summary>
    ''' Deletes the files in the download folder and the records of the images whose column (url or
    ''' fileName) holds one of the values.
    ''' </summary>
    Private Function DeleteImages(ByVal column As String, ByVal values As List(Of String)) As Boolean
        Dim done As Boolean = True
        For Each value In values
            For Each row As DataRow In Fill(New DataSet, "SELECT fileName FROM newPics WHERE " & column & " = @value", "files",
                                            "@value", value).Tables("files").Rows
                If File.Exists(downloadFolder & row(0)) Then
                    File.Delete(downloadFolder & row(0))
                End If
            Next
            done = Execute("DELETE FROM newPics WHERE " & column & " = @value", "@value", value) And done
        Next
        Return done
    End Function
#End Region

    Friend NotInheritable Class TokenHolder
        Public Token As String
    End Class

    Friend NotInheritable Class PinHolder
        Public Pin As String
    End Class

End Class
