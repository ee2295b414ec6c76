' Stand-in for SQL Server Compact 4.0's SqlCeConnection, for this machine: the .sdf database file is
' an SQLite file, opened through Microsoft.Data.Sqlite. Only the members the program calls.
Namespace System.Data.SqlServerCe

    Public NotInheritable Class SqlCeConnection
        Inherits Global.System.Data.Common.DbConnection

        Private Const DataDirectoryMacro As String = "|DataDirectory|"

        Private _connectionString As String = String.Empty
        Private _dataSource As String = String.Empty
        Private _inner As SqliteConnection

        ''' <summary>The transaction begun on this connection and not yet ended.</summary>
        Friend ActiveTransaction As SqlCeTransaction

        Shared Sub New()
            SQLitePCL.raw.SetProvider(New SQLitePCL.SQLite3Provider_e_sqlite3())
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Friend ReadOnly Property Inner As SqliteConnection
            Get
                Return _inner
            End Get
        End Property

        ''' <summary>
        ''' Only the Data Source keyword is read. As with SQL CE, a string that is not a list of
        ''' key=value pairs (such as "no latitude") is refused here with ArgumentException.
        ''' </summary>
        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                Dim builder As New DbConnectionStringBuilder()
                builder.ConnectionString = value
                Dim source As Object = Nothing
                builder.TryGetValue("Data Source", source)
                _dataSource = If(CStr(source), String.Empty).Trim()
                _connectionString = If(value, String.Empty)
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return _dataSource
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return _dataSource
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                If _inner Is Nothing Then Throw New InvalidOperationException("The connection is not open.")
                Return _inner.ServerVersion
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                If _inner Is Nothing Then Return ConnectionState.Closed
                Return _inner.State
            End Get
        End Property

        ''' <summary>
        ''' Like SQL CE, opens only a database file that exists: SQLite would create a new one.
        ''' </summary>
        Public Overrides Sub Open()
            If State = ConnectionState.Open Then
                Throw New InvalidOperationException("The connection is already open.")
            End If
            If _dataSource.Length = 0 Then
                Throw New ArgumentException("The connection string has no Data Source: """ & _connectionString & """.")
            End If
            Dim file As String = DatabasePath()
            If Not IO.File.Exists(file) Then
                Throw New FileNotFoundException("The database file cannot be found. Check the path to the database. [ Data Source = " & IO.Path.GetFullPath(file) & " ]", file)
            End If
            Dim builder As New SqliteConnectionStringBuilder() With {
                .DataSource = file, .Mode = SqliteOpenMode.ReadWrite, .Pooling = False}
            If _inner IsNot Nothing Then _inner.Dispose()
            _inner = New SqliteConnection(builder.ToString())
            _inner.Open()
        End Sub

        Public Overrides Sub Close()
            ActiveTransaction = Nothing
            If _inner IsNot Nothing Then
                _inner.Dispose()
                _inner = Nothing
            End If
        End Sub

        ''' <summary>
        ''' |DataDirectory| stands for the AppDomain's "DataDirectory" data, else the program's
        ''' folder. Backslashes are path separators, as on Windows; a relative path is taken from the
        ''' current directory.
        ''' </summary>
        Private Function DatabasePath() As String
            Dim path As String = _dataSource
            If path.StartsWith(DataDirectoryMacro, StringComparison.OrdinalIgnoreCase) Then
                Dim folder = TryCast(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
                If String.IsNullOrEmpty(folder) Then folder = AppDomain.CurrentDomain.BaseDirectory
                path = IO.Path.Combine(folder, path.Substring(DataDirectoryMacro.Length).TrimStart("\"c, "/"c))
            End If
            Return path.Replace("\"c, IO.Path.DirectorySeparatorChar)
        End Function

        ''' <summary>
        ''' "Tables" lists the user tables (TABLE_NAME, TABLE_TYPE). Of the four restrictions
        ''' (catalog, schema, table name, table type) only the table name narrows the list; it is
        ''' compared without regard to case, as SQL CE compares names.
        ''' </summary>
        Public Overrides Function GetSchema(collectionName As String, restrictionValues() As String) As DataTable
            If Not String.Equals(collectionName, "Tables", StringComparison.OrdinalIgnoreCase) Then
                Throw New NotSupportedException("GetSchema(""" & collectionName & """) is not part of this stand-in.")
            End If
            Dim tableName As String = Nothing
            If restrictionValues IsNot Nothing AndAlso restrictionValues.Length > 2 Then tableName = restrictionValues(2)

            Using command As New SqlCeCommand("SELECT name AS TABLE_NAME, 'TABLE' AS TABLE_TYPE FROM sqlite_master " &
                                              "WHERE type = 'table' AND name NOT LIKE 'sqlite\_%' ESCAPE '\' " &
                                              "AND (@name IS NULL OR name = @name COLLATE NOCASE) ORDER BY name", Me)
                command.Parameters.AddWithValue("@name", tableName)
                Dim tables As New DataTable("Tables")
                Using reader = command.ExecuteReader()
                    tables.Load(reader)
                End Using
                Return tables
            End Using
        End Function

        Protected Overrides Function BeginDbTransaction(isolationLevel As IsolationLevel) As DbTransaction
            If State <> ConnectionState.Open Then
                Throw New InvalidOperationException("BeginTransaction needs an open connection.")
            End If
            ActiveTransaction = New SqlCeTransaction(Me, _inner.BeginTransaction(isolationLevel))
            Return ActiveTransaction
        End Function

        Public Overrides Sub ChangeDatabase(databaseName As String)
            Throw New NotSupportedException("SQL Server Compact has one database per file.")
        End Sub

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return New SqlCeCommand() With {.Connection = Me}
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

    End Class

End Namespace
