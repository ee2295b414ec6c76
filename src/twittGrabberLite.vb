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

    Private _search As TwitterAccount
    Private _ID As String
    Private _key As Integer
    Private _link As Boolean
    Private _path As String
    Private _photoLoc As String
    Private _classe As String
    ''' <summary>
    ''' These defaults are what the getters return before any setter runs. _account and _text have
    ''' no setter in this class, so GetPrefix and GetSuffix always return these values.
    ''' </summary>
    Private _account As String = "sena"
    Private _text As String = "blank text"
    ''' <summary>
    ''' _load is never assigned in this class, so GetLevelText always returns "5".
    ''' </summary>
    Private _load As Integer = 5
    Private _loaded As String
    Private _source As String
    Private _mime As String
    Private _extension As String
    Private _fileSize As Integer
    Private _size As Integer
    Private _width As Integer
    Private _height As Integer
    Private _ds As New DataSet
    Private _lat As String = System.Configuration.ConfigurationManager.ConnectionStrings("appDb2").ConnectionString
    Private _long As String = GetType(RecordViewModel).Assembly.GetName().Version.ToString()
    Public Sub New()

    End Sub

#Region "properties of an item"

    ''' <summary>
    ''' Method names do not match the fields they use. Each setter raises the field name, not the
    ''' method name: SetDescription raises "lat" and SetLimit raises "height". Bindings must listen
    ''' for those names.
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
    Public Function GetLimit() As Integer
        Return _height
    End Function
    Public Sub SetLimit(ByVal height As Integer)
        _height = height
        RaisePropertyChanged("height")
    End Sub
    Public Function GetOffset() As Integer
        Return _width
    End Function
    Public Sub SetOffset(ByVal width As Integer)
        _width = width
        RaisePropertyChanged("width")
    End Sub
    Public Function GetPage() As Integer
        Return _size
    End Function
    Public Sub SetPage(ByVal size As Integer)
        _size = size
        RaisePropertyChanged("size")
    End Sub
    Public Function GetPageSize() As Integer
        Return _fileSize
    End Function
    ''' <summary>
    ''' SetPageSize writes _fileSize but raises "size", the same name SetPage raises for _size. A
    ''' listener for "size" cannot tell which of the two changed.
    ''' </summary>
    Public Sub SetPageSize(ByVal size As Integer)
        _fileSize = size
        RaisePropertyChanged("size")
    End Sub
    Public Function GetFilter() As String
        Return _extension
    End Function
    Public Sub SetFilter(ByVal e As String)
        _extension = e
        RaisePropertyChanged("extension")
    End Sub
    ''' <summary>
    ''' returns extension type (or mime property)
    ''' </summary>
    ''' <returns>string extension of an image</returns>
    ''' <remarks></remarks>
    Public Function GetSort() As String
        Return _mime
    End Function
    ''' <summary>
    ''' sets extension of an image
    ''' </summary>
    ''' <param name="m">string extension (.png,.jpg)</param>
    ''' <remarks></remarks>
    Public Sub SetSort(ByVal m As String)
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
    ''' returns loaded - one of the TwitterStatus properties
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetSearch() As String
        Return _loaded
    End Function
    ''' <summary>
    ''' sets loaded in bindingClass
    ''' </summary>
    ''' <param name="l"></param>
    ''' <remarks></remarks>
    Public Sub SetSearch(ByVal l As String)
        _loaded = l
        RaisePropertyChanged("loaded")
    End Sub
    ''' <summary>
    ''' returns source property of TwitterStatus
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetCategory() As String
        Return _source
    End Function
    ''' <summary>
    ''' sets source in bindingClass
    ''' </summary>
    ''' <param name="s">property of TwitterStatus</param>
    ''' <remarks></remarks>
    Public Sub SetCategory(ByVal s As String)
        _source = s
        RaisePropertyChanged("source")
    End Sub
    ''' <summary>
    ''' return account property of TwitterStatus
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetPrefix() As String
        Return _account
    End Function
    ''' <summary>
    ''' return text property of the TwitterStatus
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetSuffix() As String
        Return _text
    End Function
    ''' <summary>
    ''' return classe attribute
    ''' </summary>
    ''' <returns>image classification</returns>
    ''' <remarks></remarks>
    Public Function GetKeyword() As String
        Return _classe
    End Function
    ''' <summary>
    ''' set classe in bindingClass
    ''' </summary>
    ''' <param name="c"></param>
    ''' <remarks></remarks>
    Public Sub SetKeyword(ByVal c As String)
        _classe = c
        RaisePropertyChanged("classe")
    End Sub
    ''' <summary>
    ''' returns path assigned to an item.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetTitle() As String
        Return _path
    End Function
    ''' <summary>
    ''' sets path to an item in bindingClass
    ''' </summary>
    ''' <param name="p"> path to an image</param>
    ''' <remarks></remarks>
    Public Sub SetTitle(ByVal p As String)
        _path = p
        RaisePropertyChanged("path")
    End Sub
    ''' <summary>
    ''' returns photoLoc (url)
    ''' </summary>
    ''' <returns>string photoLoc </returns>
    ''' <remarks></remarks>
    Public Function GetCaption() As String
        Return _photoLoc
    End Function
    ''' <summary>
    ''' set photoLoc
    ''' </summary>
    ''' <param name="p">string (url)</param>
    ''' <remarks></remarks>
    Public Sub SetCaption(ByVal p As String)
        _photoLoc = p
        RaisePropertyChanged("photoLoc")
    End Sub
    ''' <summary>
    ''' returns link property of an entity
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetIsEnabled() As Boolean
        Return _link
    End Function
    ''' <summary>
    ''' sets link in bindingClass
    ''' </summary>
    ''' <param name="h"></param>
    ''' <remarks></remarks>
    Public Sub SetIsEnabled(ByVal h As Boolean)
        ' No change notification is raised here, nor in SetCounter or SetNote. A bound view shows
        ' the new value only after it reads the property again.
        _link = h
    End Sub
    ''' <summary>
    ''' returns search/id - used to retrieve tweets 
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetCounter() As Integer
        Return _key
    End Function
    ''' <summary>
    ''' set id/search
    ''' </summary>
    ''' <param name="q"></param>
    ''' <remarks></remarks>
    Public Sub SetCounter(ByVal q As Integer)
        _key = q
    End Sub
    ''' <summary>
    ''' returns field ID
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetNote() As String
        Return _ID
    End Function
    ''' <summary>
    ''' set ID
    ''' </summary>
    ''' <param name="i"></param>
    ''' <remarks></remarks>
    Public Sub SetNote(ByVal i As String)
        _ID = i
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
            Dim connetionString As String
            connetionString = _connectionString
            DBConnect = New System.Data.SqlServerCe.SqlCeConnection(connetionString)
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
