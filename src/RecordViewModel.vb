''' <summary>
''' simple class used as data binding template
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class RecordViewModel
    Implements System.ComponentModel.INotifyPropertyChanged
    ''' <summary>
    ''' Holds the same DataRow reference passed to SetCurrentRow, not a copy, so edits made through
    ''' GetCurrentRow land in that row's own table.
    ''' </summary>
    Private _dataRow As DataRow

    Private _search As AccountStore
    Private _downloadFolder As String
    Private _thumbsPerPage As Integer
    Private _link As Boolean
    Private _galleryProfile As String
    Private _photoLoc As String
    Private _collectionFolder As String
    ''' <summary>
    ''' These defaults are what the getters return before any setter runs. _consumerKey and
    ''' _consumerSecret have no setter in this class, so their getters always return these values.
    ''' </summary>
    Private _consumerKey As String = "sena"
    Private _consumerSecret As String = "blank text"
    ''' <summary>
    ''' _load is never assigned in this class, so GetLevelText always returns "5".
    ''' </summary>
    Private _load As Integer = 5
    Private _accessTokenSecret As String
    Private _accessToken As String
    Private _mime As String
    Private _extension As String
    Private _searchTimerEnable As Integer
    Private _searchTimerMinutes As Integer
    Private _width As Integer
    Private _height As Integer
    Private _ds As New DataSet
    Private _lat As String = System.Configuration.ConfigurationManager.ConnectionStrings("appDb2").ConnectionString
    Private _long As String = GetType(RecordViewModel).Assembly.GetName().Version.ToString()
    Public Sub New()

    End Sub

#Region "properties of an item"

    ''' <summary>
    ''' Each setter raises a name of its own, not the method name: SetDescription raises "lat" and
    ''' SetSearchTimerMinutes raises "size". Bindings must listen for those names.
    ''' </summary>
    Public Function GetHeader() As String
        Return _long
    End Function
    Public Function GetDescription() As String
        Return _lat
    End Function
    'set lat
    Public Sub SetDescription(ByVal lat As String)
        _lat = lat
        RaisePropertyChanged("lat")
    End Sub
    Public Function GetHeight() As Integer
        Return _height
    End Function
    Public Sub SetHeight(ByVal height As Integer)
        _height = height
        RaisePropertyChanged("height")
    End Sub
    Public Function GetWidth() As Integer
        Return _width
    End Function
    Public Sub SetWidth(ByVal width As Integer)
        _width = width
        RaisePropertyChanged("width")
    End Sub
    Public Function GetSearchTimerMinutes() As Integer
        Return _searchTimerMinutes
    End Function
    Public Sub SetSearchTimerMinutes(ByVal minutes As Integer)
        _searchTimerMinutes = minutes
        RaisePropertyChanged("size")
    End Sub
    Public Function GetSearchTimerEnable() As Integer
        Return _searchTimerEnable
    End Function
    ''' <summary>
    ''' SetSearchTimerEnable raises "size", the same name SetSearchTimerMinutes raises. A listener
    ''' for "size" cannot tell which of the two changed.
    ''' </summary>
    Public Sub SetSearchTimerEnable(ByVal enable As Integer)
        _searchTimerEnable = enable
        RaisePropertyChanged("size")
    End Sub
    Public Function GetExtension() As String
        Return _extension
    End Function
    Public Sub SetExtension(ByVal e As String)
        _extension = e
        RaisePropertyChanged("extension")
    End Sub
    ''' <summary>
    ''' returns extension type (or mime property)
    ''' </summary>
    ''' <returns>string extension of an image</returns>
    ''' <remarks></remarks>
    Public Function GetMime() As String
        Return _mime
    End Function
    ''' <summary>
    ''' sets extension of an image
    ''' </summary>
    ''' <param name="m">string extension (.png,.jpg)</param>
    ''' <remarks></remarks>
    Public Sub SetMime(ByVal m As String)
        _mime = m
        RaisePropertyChanged("mime")
    End Sub
    ''' <summary>
    ''' returns datarow used to write data to the database table texts after parsing 
    ''' </summary>
    ''' <returns> datarow</returns>
    ''' <remarks></remarks>
    Public Function GetCurrentRow() As DataRow
        Return _dataRow
    End Function
    ''' <summary>
    '''  sets dataRow in bindingClass 
    ''' </summary>
    ''' <param name="row">original string from the twit feed</param>
    ''' <remarks></remarks>
    Public Sub SetCurrentRow(ByVal row As DataRow)
        _dataRow = row
        RaisePropertyChanged("dataRow")
    End Sub
    ''' <summary>
    ''' returns minimum load. Controls number of images on the tile
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetLevelText() As String
        Return CStr(_load)
    End Function
    ''' <summary>
    ''' returns the default account's access token secret
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetAccessTokenSecret() As String
        Return _accessTokenSecret
    End Function
    ''' <summary>
    ''' sets the default account's access token secret
    ''' </summary>
    ''' <param name="secret"></param>
    ''' <remarks></remarks>
    Public Sub SetAccessTokenSecret(ByVal secret As String)
        _accessTokenSecret = secret
        RaisePropertyChanged("loaded")
    End Sub
    ''' <summary>
    ''' returns the default account's access token
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetAccessToken() As String
        Return _accessToken
    End Function
    ''' <summary>
    ''' sets the default account's access token
    ''' </summary>
    ''' <param name="token">column 3 of the account's row</param>
    ''' <remarks></remarks>
    Public Sub SetAccessToken(ByVal token As String)
        _accessToken = token
        RaisePropertyChanged("source")
    End Sub
    ''' <summary>
    ''' returns the consumer key the Twitter requests are signed with
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetConsumerKey() As String
        Return _consumerKey
    End Function
    ''' <summary>
    ''' returns the consumer secret that goes with the consumer key
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetConsumerSecret() As String
        Return _consumerSecret
    End Function
    ''' <summary>
    ''' returns the collection folder whose images the collection shows
    ''' </summary>
    ''' <returns>folder name</returns>
    ''' <remarks></remarks>
    Public Function GetCollectionFolder() As String
        Return _collectionFolder
    End Function
    ''' <summary>
    ''' sets the collection folder whose images the collection shows
    ''' </summary>
    ''' <param name="folder"></param>
    ''' <remarks></remarks>
    Public Sub SetCollectionFolder(ByVal folder As String)
        _collectionFolder = folder
        RaisePropertyChanged("classe")
    End Sub
    ''' <summary>
    ''' returns the collection-list name whose images the gallery shows.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetGalleryProfile() As String
        Return _galleryProfile
    End Function
    ''' <summary>
    ''' sets the collection-list name whose images the gallery shows
    ''' </summary>
    ''' <param name="profile"> screen name or #tag</param>
    ''' <remarks></remarks>
    Public Sub SetGalleryProfile(ByVal profile As String)
        _galleryProfile = profile
        RaisePropertyChanged("path")
    End Sub
    ''' <summary>
    ''' returns photoLoc (url)
    ''' </summary>
    ''' <returns>string photoLoc </returns>
    ''' <remarks></remarks>
    Public Function GetPhotoLoc() As String
        Return _photoLoc
    End Function
    ''' <summary>
    ''' set photoLoc
    ''' </summary>
    ''' <param name="p">string (url)</param>
    ''' <remarks></remarks>
    Public Sub SetPhotoLoc(ByVal p As String)
        _photoLoc = p
        RaisePropertyChanged("photoLoc")
    End Sub
    ''' <summary>
    ''' returns link property of an entity
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetLink() As Boolean
        Return _link
    End Function
    ''' <summary>
    ''' sets link in bindingClass
    ''' </summary>
    ''' <param name="h"></param>
    ''' <remarks></remarks>
    Public Sub SetLink(ByVal h As Boolean)
        ' No change notification is raised here, nor in SetThumbsPerPage or SetDownloadFolder. A
        ' bound view shows the new value only after it reads the property again.
        _link = h
    End Sub
    ''' <summary>
    ''' returns the number of thumbnails per page 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetThumbsPerPage() As Integer
        Return _thumbsPerPage
    End Function
    ''' <summary>
    ''' set the number of thumbnails per page
    ''' </summary>
    ''' <param name="count"></param>
    ''' <remarks></remarks>
    Public Sub SetThumbsPerPage(ByVal count As Integer)
        _thumbsPerPage = count
    End Sub
    ''' <summary>
    ''' returns the download folder, which file names are joined to as they are
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetDownloadFolder() As String
        Return _downloadFolder
    End Function
    ''' <summary>
    ''' set the download folder
    ''' </summary>
    ''' <param name="folder"></param>
    ''' <remarks></remarks>
    Public Sub SetDownloadFolder(ByVal folder As String)
        _downloadFolder = folder
    End Sub

#End Region
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' RaiseEvent does nothing when no handler is attached, so setters can run before any view
    ''' binds.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal name As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(name))
    End Sub

End Class

''' <summary>
''' Database queries and singular database operations
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class DatabaseInitializer

    Private _connectionString As String
    Public Sub New()

    End Sub

    ''' <summary>
    ''' checks for the table and column, creates the table when they are missing
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function EnsureDatabase() As Object
        Dim result As Object
        Console.WriteLine("creating database if one does not exist")
        ' The table is created only when HasColumn finds no User column in [twitter_status].
        ' _connectionString must be set with SetConnectionString first, since both the check and
        ' the create use it.
        If HasColumn("[twitter_status]", "User", _connectionString) = False Then
            Console.WriteLine("database does not exist yet")

            Dim sqlCeCmd As System.Data.SqlServerCe.SqlCeCommand
            Dim DBConnect As System.Data.SqlServerCe.SqlCeConnection
            DBConnect = New System.Data.SqlServerCe.SqlCeConnection(_connectionString)
            DBConnect.Open()
            ' User is bracketed because USER is a reserved word. ID is the primary key, so
            ' inserting a second status with an ID already stored is rejected.
            Dim excuteString = "CREATE TABLE [twitter_status] (ID NVARCHAR(150) NOT NULL, [User] NVARCHAR(150),CreatedAt DATETIME,InReplyToStatusId NVARCHAR(145),PRIMARY KEY (ID))"
            sqlCeCmd = New System.Data.SqlServerCe.SqlCeCommand(excuteString, DBConnect)
            Try
                sqlCeCmd.ExecuteNonQuery()
            Finally
                sqlCeCmd.Dispose()
                DBConnect.Close()
            End Try
        Else
            Console.WriteLine("database exists already")
        End If
        Return result
    End Function

    Public Function HasColumn(ByVal tablename As String, ByVal columname As String, ByVal connectionString As String) As Boolean
        ' The table name is joined into the SELECT text below, so it must be a single identifier.
        ' That is either one bracketed name with no closing bracket inside, or word characters
        ' only. "[twitter_status]" and "texts" pass, while "texts; DROP" is refused before any
        ' connection opens.
        If Not System.Text.RegularExpressions.Regex.IsMatch(tablename, "^(\[[^\]]+\]|\w+)$") Then
            Throw New ArgumentException("Invalid table name.", "tablename")
        End If

        ' A missing table has no columns; the SELECT below would fail on it.
        If Not HasTable(tablename.Trim("["c, "]"c), connectionString) Then Return False
        Dim connection = New System.Data.SqlServerCe.SqlCeConnection(connectionString)
        connection.Open()
        Dim dta As DataTable = New DataTable
        Dim columnindex As Integer
        Dim execSelectString = "Select * FROM " + tablename
        Dim sqlDtaAdapter = New System.Data.SqlServerCe.SqlCeDataAdapter(execSelectString, connection)
        Try
            sqlDtaAdapter.Fill(dta)
        Finally
            sqlDtaAdapter.Dispose()
            connection.Close()
        End Try
        ' IndexOf returns -1 when no column of that name came back from the SELECT.
        columnindex = dta.Columns.IndexOf(columname)
        If columnindex = -1 Then
            HasColumn = False
        Else
            HasColumn = True
        End If
        dta.Dispose()
        connection.Dispose()
    End Function

    ''' <summary>
    ''' simpler way to check if a table exists already.
    ''' </summary>
    ''' <param name="tablename"></param>
    ''' <param name="connectionString"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function HasTable(ByVal tablename As String, ByVal connectionString As String) As Boolean

        Dim connection = New System.Data.SqlServerCe.SqlCeConnection(connectionString)
        connection.Open()
        Dim dta As DataTable
        ' restrictions(3) gives four slots, 0 to 3, for catalog, schema, table and table type.
        ' Only the table slot is filled, so any schema and type match.
        Dim restrictions(3) As String
        ' Unlike in HasColumn, the name is passed as a value, not as SQL text, so it goes without
        ' brackets: "twitter_status", not "[twitter_status]".
        restrictions(2) = tablename
        dta = connection.GetSchema("Tables", restrictions)
        If (dta.Rows.Count = 0) Then
            HasTable = False
        Else
            HasTable = True
        End If

        dta.Dispose()
        connection.Close()
        connection.Dispose()
    End Function
    Public Function GetConnectionString() As String
        Return _connectionString
    End Function
    Public Sub SetConnectionString(ByVal str As String)
        _connectionString = str
    End Sub
End Class
