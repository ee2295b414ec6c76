' Keeps the monitored Twitter accounts and the tweet queue in a SQL Server Compact database, and
' adds accounts through LinqToTwitter's PIN-based OAuth. Every data method opens and closes one
' shared connection and reuses one shared adapter, so no two calls may overlap, including the
' authorization running on the BackgroundWorker thread. StartAuthorization runs AuthorizeAccount
' on the worker, which blocks in WaitForPin until the window supplies the PIN through SetPinCode
' and SetPinEntered. RunWorkerCompleted then resets that PIN state and refreshes the window's
' lists. SetMainWindow must be called before any method that touches the window.
Imports System.ComponentModel
Imports System.Threading
Imports LinqToTwitter
Imports System.Data.SqlServerCe

Public NotInheritable Class AccountStore

    ''' <summary>
    ''' Supplies the connection string through GetDescription, and the consumer key and secret that
    ''' AuthorizeAccount puts into each new credentials object.
    ''' </summary>
    Dim appSettings As New RecordViewModel

    ''' <summary>
    ''' Field initializers run in declaration order, so appSettings must stay declared above this line.
    ''' </summary>
    Dim connectionString As String = appSettings.GetDescription()

    ''' <summary>
    ''' Scratch holder for SQL text; every method overwrites it before use, so its value means
    ''' nothing between calls.
    ''' </summary>
    Dim selectSQL As String
    ''' <summary>
    ''' One adapter shared by all methods; each call replaces the Select, Insert, Update or Delete
    ''' command it needs, so the methods must not run at the same time.
    ''' </summary>
    Dim adapter As New SqlCeDataAdapter
    ''' <summary>
    ''' Shared by all methods; each opens it and closes it in a Finally, and Open on an already open
    ''' connection throws, so UI-thread calls and the worker must not overlap.
    ''' </summary>
    Dim connection As New SqlCeConnection(connectionString)
    Dim licence As New LicenceChecker
    Dim pinAuth As New PinAuthorizer

    Dim credentials As IOAuthCredentials = New InMemoryCredentials()
    Private workerThreadDb As Thread

    Dim customAccountsynclock As Object = New ManualResetEvent(False)

    Private WithEvents bw As BackgroundWorker = New BackgroundWorker

    ''' <summary>
    ''' Written by the window through SetPinEntered and SetPinCode on the UI thread, read by
    ''' WaitForPin on the worker thread, and reset by OnAuthorizationCompleted.
    ''' </summary>
    Dim pinEntered As Boolean = False
    Dim pinCode As String
    ''' <summary>
    ''' Set through SetMainWindow; LoadAccounts, StartAuthorization, AuthorizeAccount and the
    ''' completion handler all use it, so it must be set before any of them runs.
    ''' </summary>
    Dim thisWindow As WpfApplication1.MainWindow

    Public Sub New()

        ' Without this flag, the CancelAsync call in StartAuthorization throws
        ' InvalidOperationException.
        bw.WorkerSupportsCancellation = True

    End Sub

    ''' <summary>
    ''' Reads every account row into table "collections" and binds its DefaultView to the window's
    ''' account list. On a query error it logs and returns the empty DataSet without touching the
    ''' list; a failing Open sits outside the Try and reaches the caller.
    ''' </summary>
    Public Function LoadAccounts() As Object

        selectSQL = "Select CollectionId,CollectionType from Collections"
        connection.Open()
        Dim ds As New DataSet


        Try
            adapter.SelectCommand = New SqlCeCommand(selectSQL, connection)
            adapter.Fill(ds, "collections")
        Catch ex As Exception
            System.Console.WriteLine("Error accessing datasource: " + ex.ToString())
            Return ds
        Finally
            connection.Close()
        End Try

        thisWindow.AccountsListLV.DataContext = ds.Tables("collections").DefaultView

        Return ds

    End Function


    ''' <summary>
    ''' Returns the number of account rows as a boxed Integer, or 0 when the query fails, so a
    ''' failure looks the same as an empty table.
    ''' </summary>
    Public Function CountAccounts() As Object

        selectSQL = "Select CollectionId,CollectionType from Collections"
        connection.Open()
        Dim ds As New DataSet
        Dim tableCount As Integer

        Try
            adapter.SelectCommand = New SqlCeCommand(selectSQL, connection)
            adapter.Fill(ds, "collections")
        Catch ex As Exception
            System.Console.WriteLine("Error accessing datasource: " + ex.ToString())
            Return 0
        Finally
            connection.Close()
        End Try

        tableCount = ds.Tables("collections").Rows.Count()

        Return tableCount

    End Function

    Public Function LoadAccountsByKey(ByVal accountKey As String) As Object

        selectSQL = "Select * from Collections where CollectionType like @pattern"
        connection.Open()
        Dim ds As New DataSet

        Try
            adapter.SelectCommand = New SqlCeCommand(selectSQL, connection)
            adapter.SelectCommand.Parameters.AddWithValue("@pattern", "%" & accountKey & "%")
            adapter.Fill(ds, "collections")
        Catch ex As Exception
            System.Console.WriteLine("Error accessing datasource: " + ex.ToString())
        Finally
            connection.Close()
        End Try

        Return ds

    End Function

    ''' <summary>
    ''' Raised after AuthorizeAccount ends, whether it added an account, found a duplicate or threw.
    ''' Because StartAuthorization starts the worker from the window, this runs on the UI thread; it
    ''' clears the PIN state so the next WaitForPin waits for a fresh entry.
    ''' </summary>
    Private Sub OnAuthorizationCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw.RunWorkerCompleted

        pinEntered = False
        pinCode = String.Empty
        thisWindow.oAuthPinTbox.Text = String.Empty
        LoadAccounts()
        thisWindow.fillCollectionComboBoxAccountsList()
        thisWindow.fillTaskComboBoxAccountsList()
        thisWindow.loadDefaultFromPopup()


    End Sub

    Private Sub OnWorkerDisposed(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw.Disposed

        pinEntered = False
        pinCode = String.Empty
        thisWindow.oAuthPinTbox.Text = String.Empty
        LoadAccounts()
        thisWindow.fillCollectionComboBoxAccountsList()
        thisWindow.fillTaskComboBoxAccountsList()


    End Sub

    Private Sub OnAuthorizationProgress(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bw.ProgressChanged

        'Nothing just required for procedure


    End Sub

    ''' <summary>
    ''' Proceeds only when a licence is selected in licencesLV and CountUsedLicences returns more
    ''' than 0 for its key; the window itself is passed as the worker argument.
    ''' </summary>
    Public Sub StartAuthorization()

        If thisWindow.licencesLV.SelectedItems.Count > 0 Then

            Dim resultCheck As Integer = CInt(licence.CountUsedLicences(thisWindow.SelectedLicenceKey))

            If resultCheck > 0 Then

                ' Removing before adding keeps exactly one AuthorizeAccount subscription however
                ' often this runs; RemoveHandler on a handler that is not attached does nothing.
                RemoveHandler bw.DoWork, AddressOf AuthorizeAccount
                AddHandler bw.DoWork, AddressOf AuthorizeAccount

                If Not bw.IsBusy = True Then

                    ' Start the asynchronous operation.
                    bw.RunWorkerAsync(thisWindow)

                Else

                    ' CancelAsync only sets CancellationPending, which WaitForPin checks every 300
                    ' ms. IsBusy stays True until the worker has ended, so the check below starts
                    ' a run only if the old one already finished; otherwise the user has to start
                    ' again.
                    bw.CancelAsync()

                    If Not bw.IsBusy = True Then
                        ' Start the asynchronous operation to check if cancel has completed.
                        bw.RunWorkerAsync(thisWindow)
                    End If

                End If

            Else


                MsgBox("This account has no credits, please select another to monitor")


            End If

        Else


            MsgBox("Please select an account to monitor")

        End If


    End Sub

    ''' <summary>
    ''' Runs on the worker thread. It builds fresh credentials and a PinAuthorizer that opens the
    ''' authorization page in the default browser and blocks in WaitForPin, then inserts the account
    ''' unless its user id is stored. Exceptions from Authorize are swallowed; success is judged
    ''' only by IsAuthorized.
    ''' </summary>
    Public Sub AuthorizeAccount(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        Dim alreadyAdded As Boolean

        Dim thisAuth As PinAuthorizer
        Dim thisCreds As IOAuthCredentials = New InMemoryCredentials()

        thisCreds.ConsumerKey = appSettings.GetConsumerKey
        thisCreds.ConsumerSecret = appSettings.GetConsumerSecret
        thisAuth = New PinAuthorizer

        With thisAuth

            .UseCompression = True
            .Credentials = thisCreds


            ' Authorize calls this on the worker thread, so the wait does not freeze the window;
            ' it returns the text set through SetPinCode, or an empty string when cancelled.
            .GetPin = AddressOf WaitForPin

            .GoToTwitterAuthorization =
                Sub(pageLink)
                    Process.Start(pageLink)

                End Sub

        End With

        Try
            thisAuth.Authorize()
        Catch ex As Exception
        End Try

        If thisAuth.IsAuthorized Then
            selectSQL = "select * from collections where collectionId = @collectionId"

            Dim checkCommand As SqlCeCommand
            checkCommand = New SqlCeCommand(selectSQL, connection)
            ' A matching CollectionId means this user id is already stored; a Nothing id is
            ' searched as an empty string.
            checkCommand.Parameters.AddWithValue("@collectionId", If(thisAuth.Credentials.UserId, String.Empty))
            Dim newreader As SqlCeDataReader


            ' Open and ExecuteReader sit outside the reading Try, so their exceptions end DoWork and
            ' reach RunWorkerCompleted as e.Error; a failed ExecuteReader closes the connection first.
            connection.Open()
            Try
                newreader = checkCommand.ExecuteReader()
            Catch
                connection.Close()
                Throw
            End Try

            Try
                ' Read is True when at least one row exists. If it throws, alreadyAdded keeps its
                ' default False and the insert below is still attempted.
                alreadyAdded = newreader.Read()
            Catch ex As Exception
                System.Console.WriteLine("Error accessing datasource: " + ex.ToString())
            Finally
                newreader.Close()
                connection.Close()
            End Try

            If alreadyAdded Then

                MsgBox("This account has already been added", MsgBoxStyle.OkOnly)

            Else

                ' CollectionType stores the screen name with an "@" prefix ("abc" becomes "@abc"),
                ' the key LoadAccountsByKey and SaveQueueTimer match against; mapId ties the
                ' account to the selected licence key, and Nothing values are stored as empty
                ' strings.
                selectSQL = "Insert into Collections (CollectionType,CollectionId,collectionAccessToken,collectionOauthToken,mapId) VALUES (@collectionType,@collectionId,@accessToken,@oauthToken,@mapId)"

                Try
                    connection.Open()
                    adapter.InsertCommand = New SqlCeCommand(selectSQL, connection)
                    adapter.InsertCommand.Parameters.AddWithValue("@collectionType", "@" & thisAuth.Credentials.ScreenName)
                    adapter.InsertCommand.Parameters.AddWithValue("@collectionId", If(thisAuth.Credentials.UserId, String.Empty))
                    adapter.InsertCommand.Parameters.AddWithValue("@accessToken", If(thisAuth.Credentials.AccessToken, String.Empty))
                    adapter.InsertCommand.Parameters.AddWithValue("@oauthToken", If(thisAuth.Credentials.OAuthToken, String.Empty))
                    adapter.InsertCommand.Parameters.AddWithValue("@mapId", If(thisWindow.SelectedLicenceKey, String.Empty))
                    adapter.InsertCommand.ExecuteNonQuery()
                    System.Console.WriteLine("account parameters inserted successfully.")
                Catch ex As Exception
                    MsgBox("Sorry there was a probem adding this account, please contact us quoting error id 2334", MsgBoxStyle.OkOnly)
                Finally
                    connection.Close()
                End Try

            End If

        Else
            MsgBox("Sorry there was a probem adding this account, please contact us quoting error id 1211", MsgBoxStyle.OkOnly)
        End If

        e.Result = "End"

    End Sub


    ''' <summary>
    ''' Polls every 300 ms: while the flag is False the counter is reset to 1, so the loop only
    ''' exits once SetPinEntered(True) is seen or the authorization is cancelled, with no time limit.
    ''' </summary>
    Private Function WaitForPin() As String

        Dim pollCount As Integer = 1


        For pollCount = 1 To 2

            Thread.Sleep(300)

            ' A cancelled authorization stops waiting, with no PIN.
            If bw.CancellationPending Then Return String.Empty

            ' Trace: flag False sets pollCount to 1 and Next makes it 2, so the loop repeats; flag
            ' True at 1 makes it 2 and Next makes it 3, past the limit, so the loop ends after the
            ' first poll that sees the flag.
            If pinEntered = True Then
                pollCount = pollCount + 1

            Else
                pollCount = 1


            End If

        Next

        ' SetPinCode must be called before SetPinEntered(True), or this can return an older or
        ' empty code.
        Return pinCode

    End Function

    Public Function GetLicences() As LicenceChecker
        GetLicences = licence
    End Function
    Public Sub SetLicences(ByVal value As LicenceChecker)
        licence = value
    End Sub



    Public Function GetPinEntered() As Boolean
        GetPinEntered = pinEntered
    End Function
    Public Sub SetPinEntered(ByVal value As Boolean)
        pinEntered = value
    End Sub


    Public Function GetPinCode() As String

        GetPinCode = pinCode

    End Function

    Public Sub SetPinCode(ByVal value As String)
        pinCode = value
    End Sub


    Public Function GetMainWindow() As WpfApplication1.MainWindow
        GetMainWindow = thisWindow
    End Function

    Public Sub SetMainWindow(ByVal value As WpfApplication1.MainWindow)
        thisWindow = value
    End Sub

    ''' <summary>
    ''' The queue: the tweets of tweetsToSendList not yet published (columns 0 id, 1 image, 2 text, 3 account), of
    ''' the account with this key or, for an empty key, of every account, oldest first, in table "queue".
    ''' </summary>
    Public Function LoadQueue(ByVal account As String) As Object

        ' The order clause is appended after the optional account filter, because the where
        ' condition must come before order by.
        selectSQL = "Select id, image, text, account from tweetsToSendList where published = 0"
        connection.Open()
        Dim ds As New DataSet

        Try
            adapter.SelectCommand = New SqlCeCommand(selectSQL & " order by id", connection)
            ' An empty key keeps the unfiltered text and adds no parameter, so unpublished tweets
            ' of every account come back.
            If account <> String.Empty Then
                adapter.SelectCommand.CommandText = selectSQL & " and account = @account order by id"
                adapter.SelectCommand.Parameters.AddWithValue("@account", account)
            End If
            adapter.Fill(ds, "queue")
        Catch ex As Exception
            System.Console.WriteLine("Error accessing datasource: " + ex.ToString())
        Finally
            connection.Close()
        End Try

        Return ds

    End Function

    ''' <summary>
    ''' The id of the queued tweet the account's queue timer sends next: its oldest, or any of them at random;
    ''' Nothing when the account has none.
    ''' </summary>
    Public Function PickQueuedTweet(ByVal account As String, ByVal atRandom As Boolean) As Object

        ' Rows arrive in id order from LoadQueue, so row 0 is the oldest.
        Dim queued As DataRowCollection = LoadQueue(account).Tables("queue").Rows
        If queued.Count = 0 Then
            Return Nothing
        End If
        If atRandom Then
            ' Next(n) returns 0 to n-1: with 3 queued tweets it picks row 0, 1 or 2 and returns
            ' column 0, the id. A new Random is created on each call.
            Return queued(New Random().Next(queued.Count))(0)
        End If
        Return queued(0)(0)

    End Function

    ''' <summary>
    ''' Deletes the queued tweets with these ids. False when the database could not be changed.
    ''' </summary>
    Public Function DeleteQueueItems(ByVal ids As List(Of Integer)) As Boolean

        ' Builds one command per id on the open connection, with no transaction: if the third
        ' delete fails, the first two stay deleted and the result is False. An empty list or an id
        ' with no row still returns True.
        selectSQL = "Delete from tweetsToSendList where id = @id"

        Try
            connection.Open()
            For Each id As Integer In ids
                adapter.DeleteCommand = New SqlCeCommand(selectSQL, connection)
                adapter.DeleteCommand.Parameters.AddWithValue("@id", id)
                adapter.DeleteCommand.ExecuteNonQuery()
            Next
        Catch ex As Exception
            System.Console.WriteLine("Error accessing datasource: " + ex.ToString())
            Return False
        Finally
            connection.Close()
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Stores the queue timer of the account with this key: on (1) or off (0), its interval in minutes, and
    ''' whether it sends the queued tweets in random order (1) or oldest first (0).
    ''' </summary>
    Public Sub SaveQueueTimer(ByVal account As String, ByVal enable As Integer, ByVal minutes As Integer, ByVal random As Integer)

        ' Rows are matched by CollectionType, the "@"-prefixed screen name; an unknown key updates
        ' no rows and reports nothing. Query errors are only logged, while a failing Open above
        ' the Try reaches the caller.
        selectSQL = "Update Collections set queueTimerEnable = @enable, queueTimerInterval = @interval, randomQueue = @random where CollectionType = @account"
        connection.Open()

        Try
            adapter.UpdateCommand = New SqlCeCommand(selectSQL, connection)
            adapter.UpdateCommand.Parameters.AddWithValue("@enable", enable)
            adapter.UpdateCommand.Parameters.AddWithValue("@interval", minutes)
            adapter.UpdateCommand.Parameters.AddWithValue("@random", random)
            adapter.UpdateCommand.Parameters.AddWithValue("@account", account)
            adapter.UpdateCommand.ExecuteNonQuery()
        Catch ex As Exception
            System.Console.WriteLine("Error accessing datasource: " + ex.ToString())
        Finally
            connection.Close()
        End Try

    End Sub

End Class
