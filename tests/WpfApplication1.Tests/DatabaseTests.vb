''' <summary>
''' The database that ships with the program, and what the window's start (OnWindowLoaded) does to it
''' through DatabaseInitializer.
''' </summary>
Public Class DatabaseTests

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
    End Sub

End Class
