''' <summary>
''' Accounts and licences as the window and the senders read them from the program's own database
''' (the connection string is App.config's appDb2).
''' </summary>
Public Class AccountsTests

    Private Shared Sub AddAccount(screenName As String, userId As String, accessToken As String, oauthToken As String)
        TestDatabase.Execute("INSERT INTO Collections (CollectionType, CollectionId, collectionAccessToken, collectionOauthToken, mapId) VALUES (@p0, @p1, @p2, @p3, 'key')", "@" & screenName, userId, accessToken, oauthToken)
    End Sub

    <Fact>
    Public Sub CountAccountsCountsTheStoredAccounts()
        TestDatabase.Fresh()
        AddAccount("first", "1", "a1", "o1")
        AddAccount("second", "2", "a2", "o2")
        Assert.Equal(2, CInt(New AccountStore().CountAccounts()))
    End Sub

    <Fact>
    Public Sub LoadAccountsByKeyGivesTheTokensAtTheOrdinalsTheSendersRead()
        TestDatabase.Fresh()
        AddAccount("first", "1", "a1", "o1")
        AddAccount("second", "2", "a2", "o2")
        Dim accounts As DataSet = New AccountStore().LoadAccountsByKey("second")
        Dim row = accounts.Tables("collections").Rows.Cast(Of DataRow).Single()
        Assert.Equal("a2", CStr(row(3)))
        Assert.Equal("o2", CStr(row(4)))
        ' An empty term is how the window lists every account.
        Assert.Equal(2, New AccountStore().LoadAccountsByKey(String.Empty).Tables("collections").Rows.Count)
    End Sub

    <Fact>
    Public Sub LoadLicenceRowsReadsTheLicenceTable()
        TestDatabase.Fresh()
        TestDatabase.Execute("INSERT INTO license (license) VALUES (@p0)", "trial")
        Dim rows = New LicenceChecker().LoadLicenceRows().Tables("licence").Rows
        Assert.Equal("trial", CStr(rows(0)(1)))
    End Sub

End Class
