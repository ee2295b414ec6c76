''' <summary>
''' The database that ships with the program, and what the window's start (OnAppExit) does to it
''' through DatabaseInitializer.
''' </summary>
Public Class DatabaseTests

    <Fact>
    Public Sub ShippedDatabaseHoldsEveryTableAndColumnOfTheSchema()
        TestDatabase.Fresh()
        Const fromSchema As String = "Data Source= Database/schema.sdf"
        File.WriteAllBytes(Path.Combine("Database", "schema.sdf"), New Byte() {})
        Using connection As New SqlCeConnection(fromSchema)
            connection.Open()
            Dim create As New SqlCeCommand(File.ReadAllText(Path.Combine(AppContext.BaseDirectory, "Database", "schema.sql")), connection)
            create.ExecuteNonQuery()
        End Using
        Assert.Equal(Columns(fromSchema), Columns(TestDatabase.ConnectionString))
    End Sub

    Private Shared Function Columns(connectionString As String) As List(Of String)
        Dim names As New DataTable
        Using connection As New SqlCeConnection(connectionString)
            connection.Open()
            Dim adapter As New SqlCeDataAdapter("SELECT m.name || '.' || p.name FROM sqlite_master m JOIN pragma_table_info(m.name) p ORDER BY 1", connection)
            adapter.Fill(names)
        End Using
        Return names.Rows.Cast(Of DataRow).Select(Function(r) CStr(r(0))).ToList()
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
