Imports Microsoft.Data.Sqlite

''' <summary>
''' The database that ships with the program, and what the window's start (OnAppExit) does to it
''' through DatabaseInitializer.
''' </summary>
Public Class DatabaseTests

    <Fact>
    Public Sub ShippedDatabaseHoldsEveryTableAndColumnOfTheSchema()
        Dim schema = File.ReadAllText(Path.Combine(AppContext.BaseDirectory, "Database", "schema.sql"))
        Dim expected As New SqliteConnection("Data Source=:memory:")
        expected.Open()
        Dim create = expected.CreateCommand()
        create.CommandText = schema
        create.ExecuteNonQuery()
        Dim shipped As New SqliteConnection("Data Source=" & Path.Combine(AppContext.BaseDirectory, "Database", "appdataDb2.sdf") & ";Mode=ReadOnly")
        shipped.Open()
        Assert.Equal(Columns(expected), Columns(shipped))
    End Sub

    Private Shared Function Columns(connection As SqliteConnection) As List(Of String)
        Dim query = connection.CreateCommand()
        query.CommandText = "SELECT m.name || '.' || p.name FROM sqlite_master m JOIN pragma_table_info(m.name) p WHERE m.type = 'table' ORDER BY 1"
        Dim names As New List(Of String)
        Using reader = query.ExecuteReader()
            While reader.Read()
                names.Add(reader.GetString(0))
            End While
        End Using
        Return names
    End Function

    <Fact>
    Public Sub EnsureDatabaseCreatesTheStatusTableOnceOnTheProgramsDatabase()
        TestDatabase.Fresh()
        Dim initializer As New DatabaseInitializer
        initializer.SetConnectionString(New RecordViewModel().GetDescription())
        Assert.False(initializer.HasTable("twitter_status", initializer.GetConnectionString()))

        initializer.EnsureDatabase()
        Assert.True(initializer.HasColumn("[twitter_status]", "User", initializer.GetConnectionString()))
        Assert.False(initializer.HasColumn("[twitter_status]", "Missing", initializer.GetConnectionString()))
        ' A second start finds the table and leaves it as it is.
        TestDatabase.Execute("INSERT INTO twitter_status (ID, [User]) VALUES (@p0, @p1)", "1", "someone")
        initializer.EnsureDatabase()
        Assert.Equal(1L, CLng(TestDatabase.Scalar("SELECT COUNT(*) FROM twitter_status")))
    End Sub

    <Fact>
    Public Sub HasColumnRefusesATableNameThatIsNotOneIdentifier()
        TestDatabase.Fresh()
        Assert.Throws(Of ArgumentException)(Function() New DatabaseInitializer().HasColumn("license; DROP TABLE license", "id", TestDatabase.ConnectionString))
        Assert.True(New DatabaseInitializer().HasColumn("license", "license", TestDatabase.ConnectionString))
    End Sub

End Class
