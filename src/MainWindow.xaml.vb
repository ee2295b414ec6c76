' Builds the main window and runs the app's startup sequence. The constructor hands this window
' and shared settings to each helper object. On Loaded, the window checks the database connection
' string, makes sure the database exists, builds a tray icon and starts a background licence
' check. loadDefault takes a connectivity flag, reads the server reply and the licence days, and
' then either shows one of the popups or calls InitializeMainView. InitializeMainView sets
' _mainViewShown, which keyboard shortcuts and ResumeServices check before doing anything. Closing
' the window only hides it to the tray, and the gallery is paged by _pageIndex times the
' thumbs-per-page setting.
Imports System.ComponentModel
Imports System.IO
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input
Imports System.Windows.Media
Imports System.Windows.Threading
Imports System.Xml
Imports Microsoft.Win32

Partial Public Class MainWindow
    Inherits Window

    '*************************************** Var & Default ***************************************

    Private _appSettings As New RecordViewModel
    ''' <summary>
    ''' Receives both the window and _licence in the constructor; setDefaultAccount reads the
    ''' default account through it.
    ''' </summary>
    Private _accounts As New AccountStore
    Private _tweetSender As New TweetSender
    ''' <summary>
    ''' Takes the window through its MainWindow property rather than a SetMainWindow call like the
    ''' other helpers.
    ''' </summary>
    Private _layoutHelper As New CommPopupController
    Private _licence As New LicenceChecker
    Private _dataGateway As New DataGateway
    ''' <summary>
    ''' Receives the window and _appSettings as its path provider; fillGallery builds each gallery
    ''' tile through it.
    ''' </summary>
    Private _itemFactory As New CardFactory

    ' -- GALLERRY -- variables --
    Friend _pageIndex As Integer = 0
    ''' <summary>
    ''' Set to True only in InitializeMainView. Until then OnKeyDown and ResumeServices return at
    ''' once, so shortcuts and timer reloads wait for a passed licence check.
    ''' </summary>
    Private _mainViewShown As Boolean
    ''' <summary>
    ''' Set back to 0 after a Delete in the collection view removes images, so RefreshCollection
    ''' starts again from the first page.
    ''' </summary>
    Private _collectionPage As Integer = 0
    ''' <summary>
    ''' Total row count for the current gallery profile and filter, written by fillGallery. It
    ''' drives both the page count and the choice between tiles and the empty label.
    ''' </summary>
    Private _totalItems As Integer = 0
    Private _resultCount As Integer = 0

    ''' <summary>
    ''' Kept by hand from Ctrl KeyDown and KeyUp events, and combined with A or D in OnKeyDown for
    ''' select-all and deselect-all.
    ''' </summary>
    Private _ctrlDown As Boolean = False
    ''' <summary>
    ''' Becomes True only when setDefaultAccount finds at least one row; nothing shown here sets it
    ''' back to False.
    ''' </summary>
    Private _hasAccount As Boolean = False

    ' -- TRIAL -- variables --
    Public trial As Boolean = False
    ''' <summary>
    ''' Set in loadDefault to the length of trialTweetText when the trial flag is on; with the
    ''' default text that is 13.
    ''' </summary>
    Public trialCharCount As Integer = 0
    Public trialTweetText As String = "Trial verzija"

    'Tray icon

    ' -- Queue slider --
    Public sendedTweets As Integer = 0
    Public maxTrialTweets As Integer = 15

    ''' <summary>
    ''' Result of LoadLicenceDays in loadDefault. -1 shows the licence-server popup, a value above 0
    ''' continues to settings, and anything else shows the no-licence popup.
    ''' </summary>
    Private _licenceStatus As Integer = 0
    Private _scheduler As New RetweetScheduler
    Private _databaseInitializer As New DatabaseInitializer

    ''' <summary>
    ''' loadDefault can run again through the retry and reconnect buttons. This flag keeps the
    ''' optional-update window from being shown more than once per run.
    ''' </summary>
    Private _updatePrompted As Boolean = False

    ''' <summary>
    ''' Built once with the window and reused by both update branches of loadDefault.
    ''' </summary>
    Private _updateWindow As New updatePopupWindow

    ' Gallery
    Private _cachedNames As New List(Of String)
    ''' <summary>
    ''' Copied from _totalItems on each fillGallery and shown in galleryCounterTxt.
    ''' </summary>
    Private _galleryTotal As Integer = 0
    ''' <summary>
    ''' When above 0, updateGalleryCounter enables the download-to-collection and trash buttons.
    ''' </summary>
    Private _selectedCount As Integer = 0

    Private _collectionSelection As New List(Of String)
    Private _collectionTotal As Integer = 0
    Private _collectionSelectedCount As Integer = 0

    'Font color
    Private _colorConverter As New BrushConverter

    Private _lastTagIndex As Integer = 0
    Private _queuePageCount As Integer = 0
    ''' <summary>
    ''' Both handlers are built around PauseServices, so whatever invokes them stops the same set of
    ''' timers as a system suspend.
    ''' </summary>
    Private _reloadHandler As New ReloadHandler(AddressOf PauseServices)
    Private _refreshHandler As New RefreshHandler(AddressOf PauseServices)

    'QUEUE variable
    Private _taskSelectedIds As New List(Of Integer)
    Private _queuePageIndex As Integer = 0
    Private _queueTotal As Integer = 0
    Private _queueItemCount As Integer = 0

    Public queueSelectedList As New List(Of Integer)
    Private _searchOffset As Integer = 0
    Private _searchCount As Integer = 0
    Private _searchPage As Integer = 0

    'QUEUE char limit
    Private _tweetMaxLength As Integer = 140

    ' NEW Queue
    Private _queueTimers As New Dictionary(Of String, DispatcherTimer)
    ''' <summary>
    ''' Stopped in PauseServices, but only when it is enabled.
    ''' </summary>
    Private _queueTimer As New DispatcherTimer

    Friend WithEvents BackgroundWorker1 As New BackgroundWorker
    Friend WithEvents BackgroundWorker2 As New BackgroundWorker

    Private _statusMessage As String = String.Empty

    'Search timer
    Private WithEvents _searchTimer As New DispatcherTimer
    Private _selectedRetweets As New List(Of String)
    Private _retweeterTotal As Integer = 0
    Private _retweeterSelectedCount As Integer = 0
    Private _searchTotal As Integer = 0

#Region "Constructor"

    ''' <summary>
    ''' If InitializeComponent throws, the exception text goes to log-bd.txt in the current working
    ''' directory and the constructor carries on with the remaining setup.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
        Catch ex As Exception
            IO.File.WriteAllText("log-bd.txt", ex.ToString)
        End Try
        ' The version label shows a fixed prefix followed by the header text from _appSettings.
        Me.setupTGVesionLbl.Content = "Verzija programa: " & Me._appSettings.GetHeader
        ' Startup
        Me.WindowStartupLocation = 1
        ' Each helper receives the window before anything uses it. The licence checker is also
        ' handed to _accounts, and the connection string for _databaseInitializer comes from
        ' _appSettings.GetDescription.
        Me._accounts.SetMainWindow(Me)
        Me._accounts.SetLicences(Me._licence)
        Me._itemFactory.SetMainWindow(Me)
        Me._tweetSender.SetMainWindow(Me)
        Me._tweetSender.SetAppSettings(Me._appSettings)
        Me._dataGateway.SetMainWindow(Me)
        Me._layoutHelper.MainWindow = Me
        Me._licence.SetMainWindow(Me)
        Me._itemFactory.SetPathProvider(Me._appSettings)
        Me._scheduler.SetMainWindow(Me)
        Me._databaseInitializer.SetConnectionString(Me._appSettings.GetDescription())

        ' These are private Overloads subs with a (sender, e) signature, so they do not replace
        ' the Window's own OnKeyDown/OnKeyUp overrides. They are attached as ordinary event
        ' handlers instead.
        AddHandler Me.KeyDown, New KeyEventHandler(AddressOf Me.OnKeyDown)
        AddHandler Me.KeyUp, New KeyEventHandler(AddressOf Me.OnKeyUp)
        ' SystemEvents is a static class, so this subscription keeps a reference to the window for
        ' as long as it stays attached.
        AddHandler Microsoft.Win32.SystemEvents.PowerModeChanged, AddressOf OnPowerModeChanged

        Console.WriteLine("**********************************************************************************************************Init kraj")
    End Sub
#End Region

#Region "Power States Suspend/Resume"
    ''' <summary>
    ''' Only Resume and Suspend are acted on; a StatusChange mode falls through both checks and does
    ''' nothing.
    ''' </summary>
    Private Sub OnPowerModeChanged(ByVal sender As Object, ByVal e As Microsoft.Win32.PowerModeChangedEventArgs)
        ' Evaluate the Mode property to determine
        ' whether the system is suspending or resuming.
        If e.Mode = Microsoft.Win32.PowerModes.Resume Then
            ' Resume from suspended mode.
            Me.ResumeServices()
        End If
        If e.Mode = Microsoft.Win32.PowerModes.Suspend Then
            ' Occurs before the application is suspended.
            Me.PauseServices()
        End If
    End Sub

    ''' <summary>
    ''' Stops the queue and scan timers, the scheduler's timers and _queueTimer. Nothing is rebuilt
    ''' here; ResumeServices rebuilds the timers from stored settings.
    ''' </summary>
    Private Sub PauseServices()
        Me.stopQueueAndScanTimers()
        Me._scheduler.StopTimers()
        If Me._queueTimer.IsEnabled Then
            Me._queueTimer.Stop()
        End If
    End Sub
    Private Sub ResumeServices()
        ' Only a main view that the licence check let through has timers to bring back.
        If Not Me._mainViewShown Then Return
        'Very important
        Me._scheduler.ReloadTimers()
        ' Timers are rebuilt from the stored settings rather than restarted as they were.
        ' startScanTimer comes last, after the retweet, queue and search timers are
        ' rebuilt.
        reloadAllQueueTimerSetings()
        ' Reads the scan flag and minutes again from the settings table before startScanTimer uses
        ' them.
        reloadSrchTimerSetings()
        Me.startScanTimer()
    End Sub
    '***************************************************Exit aplicAtion***************************************************
    ' Exit event when Shotdown
    Private Sub ShutdownApp()

        ' The icon is disposed before the NotifyIcon that owns it, then the application is shut
        ' down.
        If Not Me._trayIcon.Icon Is Nothing Then
            Me._trayIcon.Icon.Dispose()
        End If
        If Not Me._trayIcon Is Nothing Then
            Me._trayIcon.Dispose()
        End If
        Application.Current.Shutdown()
    End Sub
    'TrayIcon NOTIFY
    Private Sub CreateTrayIcon()
        ' The icon path is relative, so it is resolved against the current working directory, not
        ' the executable's folder.
        Me._trayIcon = New System.Windows.Forms.NotifyIcon
        Me._trayIcon.Icon = New System.Drawing.Icon("logo\mini.ico")
        AddHandler Me._trayIcon.MouseDoubleClick, AddressOf OnTrayIconDoubleClick

        ' The menu holds three items in a fixed order: open, minimize and exit. Each item is wired
        ' to its own tray handler.
        Me._trayMenu = New System.Windows.Forms.ContextMenuStrip()
        Dim ToolStripMenuItem_Exit, ToolStripMenuItem_Minimize As System.Windows.Forms.ToolStripMenuItem
        ' First item
        Dim ToolStripMenuItem_Open As New System.Windows.Forms.ToolStripMenuItem()
        ToolStripMenuItem_Open.Text = "Otvori Twitter Asistent"
        AddHandler ToolStripMenuItem_Open.Click, AddressOf OnTrayOpenClick
        Me._trayMenu.Items.Add(ToolStripMenuItem_Open)
        ' Second Item
        ToolStripMenuItem_Minimize = New System.Windows.Forms.ToolStripMenuItem()
        ToolStripMenuItem_Minimize.Name = "ToolStripMenuItem_Show"
        ToolStripMenuItem_Minimize.Text = "Minimiziraj"
        AddHandler ToolStripMenuItem_Minimize.Click, AddressOf OnTrayMinimizeClick
        Me._trayMenu.Items.Add(ToolStripMenuItem_Minimize)
        ' Third Item
        ToolStripMenuItem_Exit = New System.Windows.Forms.ToolStripMenuItem()
        ToolStripMenuItem_Exit.Text = "Izlaz"
        AddHandler ToolStripMenuItem_Exit.Click, AddressOf OnTrayExitClick
        Me._trayMenu.Items.Add(ToolStripMenuItem_Exit)

        Me._trayIcon.ContextMenuStrip = Me._trayMenu
        ' The tray icon only appears once Visible is set, after the icon and the menu are
        ' attached.
        Me._trayIcon.Visible = True
    End Sub

    ''' <summary>
    ''' Walks the connectionStrings children of the App.config in the working directory. It acts on
    ''' the appDb2 entry only while its connectionString still equals the provider text. If the
    ''' Database folder under the base directory is missing, it creates the folder and points the
    ''' entry at the .sdf file there. It always returns True.
    ''' </summary>
    Private Function UpdateDatabaseConnectionString()
        Dim doc As New XmlDocument

        doc.Load("App.config")

        Dim elemList As XmlNode = doc.SelectSingleNode("/configuration/connectionStrings")

        For Each elem As XmlNode In elemList

            ' AndAlso means the connectionString attribute is read only for the entry named
            ' appDb2.
            If elem.Attributes("name").Value = "appDb2" AndAlso _
                elem.Attributes("connectionString").Value = "System.Data.SqlServerCe.4.0" Then

                Dim databaseFolder As String = System.AppDomain.CurrentDomain.BaseDirectory & "Database"

                ' The rewrite happens only when the folder has to be created; if Database already
                ' exists, the config is left untouched.
                If Me._dataGateway.DirectoryMissing(databaseFolder) Then
                    Directory.CreateDirectory(System.AppDomain.CurrentDomain.BaseDirectory & "Database")
                    ' The inner loop goes over the same node list again and rewrites every appDb2
                    ' entry, including the one the outer loop is on.
                    For Each elemNew As XmlNode In elemList
                        If elemNew.Attributes("name").Value = "appDb2" Then
                            elemNew.Attributes("connectionString").Value = "Data Source= Database/appdataDb2.sdf"
                        End If
                    Next

                    ' Both the working-directory App.config and the running AppDomain's
                    ' configuration file get the same document.
                    doc.Save("App.config")
                    doc.Save(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile)
                End If


            End If

        Next elem

        Return True

    End Function

    Private Sub OnWindowLoaded(ByVal sender As Object, ByVal e As EventArgs)
        ' Runs before EnsureDatabase, so any folder and config rewrite is done before the database
        ' check.
        UpdateDatabaseConnectionString()
        Me._databaseInitializer.EnsureDatabase()

        Console.WriteLine("Aplikacija Loaded")
        CreateTrayIcon()
        ' OnClosing cancels every close, so this shutdown mode does not end the app from the close
        ' button; ShutdownApp ends it.
        Application.Current.ShutdownMode = ShutdownMode.OnMainWindowClose

        ' The wait cursor is reset to Arrow in the popup branches of loadDefault.
        Me.Cursor = Cursors.Wait
        Me._licence.RunInBackground("http://www.licence-server.example/")

        Console.WriteLine("lOAD DEFAULT")


    End Sub
    'ONCLOSING
    Protected Overrides Sub OnClosing(ByVal e As CancelEventArgs)
        ' The balloon shows for 2000 ms. Cancelling the close and hiding the window keeps it and
        ' all its timers alive in the background.
        Me._trayIcon.ShowBalloonTip(2000, "Twitter Asistent", "Aplikacija nastavlja s radom u pozadini.", System.Windows.Forms.ToolTipIcon.Info)
        e.Cancel = True
        Me.Hide()
    End Sub

    ' show application
    Private Sub RestoreWindow()
        ' Show comes first so that a hidden window is made visible before its state is set back to
        ' Normal.
        Me.Show()
        Me.WindowState = WindowState.Normal
    End Sub

    Protected Overrides Sub OnStateChanged(e As System.EventArgs)
        ' Only passes the event on to the base Window.
        MyBase.OnStateChanged(e)
    End Sub
    'dispose tary icon
    Private Sub OnTrayDisposing(sender As Object, e As System.ComponentModel.CancelEventArgs)
        ' Does the same icon disposal as ShutdownApp, without ending the application.
        If Not Me._trayIcon.Icon Is Nothing Then
            Me._trayIcon.Icon.Dispose()
        End If
        If Not Me._trayIcon Is Nothing Then
            Me._trayIcon.Dispose()
        End If
    End Sub
    '***************************************************End Exit aplicAtion***************************************************
#End Region

#Region "Start-up check"
#Region "Reconnect"

    Private Sub OnReconnectClick(ByVal sender As Object, ByVal e As RoutedEventArgs)

        ' Both popups are hidden before the check restarts; loadDefault shows again whichever
        ' popup still applies.
        Me.noConnectionPopup.Visibility = Windows.Visibility.Hidden
        Me.popupCont.Visibility = Windows.Visibility.Hidden
        Me.loadDefaultFromPopup()

    End Sub
#End Region

    ''' <summary>
    ''' Main postupak
    ''' </summary>
    ''' <param name="isConnection"></param>
    ''' <remarks></remarks>
    Public Sub loadDefault(ByVal isConnection As Boolean)

        ' With isConnection False, only the no-connection popup is shown. With True, the trimmed
        ' server reply selects a branch. "kritičan" and "opcionalan" go on to the licence check,
        ' and "opcionalan" also opens the update window once. "obavezan" shows only the update
        ' window. Any other reply matches no branch, so neither the licence check nor
        ' InitializeMainView runs.
        Console.WriteLine("MAIN LOAD DEFAULT")

        If isConnection = True Then
            Console.WriteLine("Sa internetom")
            ' The reply is trimmed at each comparison, but the raw text is what gets logged.
            Dim responseCheck As String = CStr(Me._licence.FetchServerText())
            Console.WriteLine("RESPONSE JE: " & responseCheck)

            ' UPDATE
            If responseCheck.Trim = "kritičan" Or responseCheck.Trim = "opcionalan" Then
                Console.WriteLine("Moramo skinuti novu verziju jer je: " & responseCheck)
                If responseCheck.Trim = "opcionalan" Then


                    ' The flag is set before Show, so a later run of loadDefault skips this block
                    ' even if the window was closed.
                    If Me._updatePrompted = False Then
                        Me._updatePrompted = True

                        Me._updateWindow.UpdateType = responseCheck.Trim
                        Me._updateWindow.WindowStartupLocation = 1
                        Me._updateWindow.Show(Me)

                        Console.WriteLine("TU TREBAM OTVORITI WINDOW")

                    End If

                End If

                Console.WriteLine("Otvori mi popup za update i skidanje!")

                ' The licence days are read only in this branch, after the update prompt.
                Me._licenceStatus = CInt(Me._licence.LoadLicenceDays())

                If Me._licenceStatus = -1 Then

                    Me.noLicenceServerConnectionPopup.Visibility = Windows.Visibility.Visible
                    Me.popupCont.Visibility = Windows.Visibility.Visible


                    Me.Cursor = Cursors.Arrow

                ElseIf Me._licenceStatus > 0 Then

                    ' Settings are loaded before the trial check, so the trial popup and the main
                    ' view both start with settings in place.
                    Me.reloadSystemSetings()
                    If Me.trial = True Then

                        Me.trialCharCount = Me.trialTweetText.Length

                        ' Both outcomes show the same label with the day count. The close button
                        ' is enabled only while days remain, and with 0 or fewer it stays
                        ' disabled, labelled as expired.
                        If Me.trialDaysLeft > 0 Then
                            Me.trialDaysLeftLbl.Content = "Trial verzija programa. Još imate " & Me.trialDaysLeft & " dana besplatne upotrebe."
                            Me.ContinueTrialBtn.IsEnabled = True
                            Me.ContinueTrialBtn.Content = "Zatvori"
                            Me.popupCont.Visibility = Windows.Visibility.Visible
                            Me.trialModeCont.Visibility = Windows.Visibility.Visible

                        Else
                            Me.trialDaysLeftLbl.Content = "Trial verzija programa. Još imate " & Me.trialDaysLeft & " dana besplatne upotrebe."
                            Me.ContinueTrialBtn.IsEnabled = False
                            Me.ContinueTrialBtn.Content = "Trial je istekao!"
                            Me.popupCont.Visibility = Windows.Visibility.Visible
                            Me.trialModeCont.Visibility = Windows.Visibility.Visible
                        End If

                        Me.Cursor = Cursors.Arrow

                    Else
                        ' Frontend Load Account
                        Me.InitializeMainView()
                    End If


                Else
                    ' Reached when the status is 0 or a negative value other than -1.
                    Me.popupCont.Visibility = Windows.Visibility.Visible
                    Me.noLicenceCont.Visibility = Windows.Visibility.Visible

                    Me.Cursor = Cursors.Arrow

                End If

            ElseIf responseCheck.Trim = "obavezan" Then
                ' Here UpdateType gets the reply untrimmed. popupCont stays visible and
                ' nothing else in this method loads.
                Me._updateWindow.UpdateType = responseCheck
                ' popupCont is shown without an inner popup; the update window opens on top of it,
                ' owned by this window.
                Me.popupCont.Visibility = Windows.Visibility.Visible
                Me._updateWindow.WindowStartupLocation = 1
                Me._updateWindow.Show(Me)
            End If

        Else

            ' Poziv prozora NEMA INTERNETA

            Me.noConnectionPopup.Visibility = Windows.Visibility.Visible
            ' The no-connection popup's Reconnect button leads to OnReconnectClick, which restarts
            ' the background check.
            Me.popupCont.Visibility = Windows.Visibility.Visible

            Me.Cursor = Cursors.Arrow

        End If



    End Sub

#End Region


#Region "Load beyond Startup"
    ''' <summary>
    ''' all futher opperations does Load
    ''' reload all timers
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitializeMainView()
        ' The flag is set first, so a power resume during the loads below already finds it True.
        Me._mainViewShown = True
        Me.defaultViewCont.IsEnabled = True

        ' Reload all timers
        reloadAllQueueTimerSetings()
        ' The scan timer starts after the queue timers are reloaded, and the scheduler's timers
        ' follow.
        Me.startScanTimer()

        ' The order here differs from ResumeServices, where the scheduler goes first; this method
        ' has no search-timer reload, because reloadSystemSetings in loadDefault has already set
        ' the scan values.
        Me._scheduler.ReloadTimers()

        ' LogInBox Load
        Me.fillLicenceLV()

        ' Save default account
        Me.setDefaultAccount()

        ' The queue, gallery profiles, gallery, collection, folders and the two account combos are
        ' filled only after setDefaultAccount has set the default account.
        Me.fillQueueList()

        Me.BindGalleryProfileList()

        Me.fillGallery()


        Me.RefreshCollection()
        Me.BindFolderList()

        Me.fillCollectionComboBoxAccountsList()
        Me.fillTaskComboBoxAccountsList()

        ' Passes a fixed "load" value to _appSettings as the last startup step.
        Me._appSettings.SetCollectionFolder("load")

    End Sub

    ''' <summary>
    ''' Used when loadDefault is triggered from PopupWindow
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub loadDefaultFromPopup()
        ' Restarts the same background reachability check used at startup, setting the wait cursor
        ' first.
        Me.Cursor = Cursors.Wait
        Me._licence.RunInBackground("http://www.licence-server.example/")
    End Sub


    ''' <summary>
    ''' sends back to loadDefault
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub OnRetryClick(ByVal sender As Object, ByVal e As RoutedEventArgs)
        ' Unlike loadDefaultFromPopup, this does not set the wait cursor. The popup is hidden
        ' as in OnReconnectClick; the reload shows again whichever popup still applies.
        Me.noLicenceServerConnectionPopup.Visibility = Windows.Visibility.Hidden
        ' The popup is hidden before the check restarts, so loadDefault can show it again if the
        ' server still cannot be reached.
        Me.popupCont.Visibility = Windows.Visibility.Hidden
        Me._licence.RunInBackground("http://www.licence-server.example/")


    End Sub

#End Region

#Region "Settings, licences and default account"

    ''' <summary>
    ''' Binds the "licence" table's default view to licencesLV through DataContext, not ItemsSource.
    ''' </summary>
    Public Sub fillLicenceLV()

        Dim data As DataSet = Me._licence.LoadLicenceRows()
        Me.licencesLV.DataContext = Me._licence.LoadLicenceRows().Tables("licence").DefaultView

    End Sub

    ''' <summary>
    ''' Takes the first row of the "settings" table, so an empty table makes Rows(0) throw. Column 1
    ''' is the scan flag and column 2 the minutes, the same columns reloadSystemSetings reads.
    ''' </summary>
    Public Sub reloadSrchTimerSetings()
        Dim xSrchData As New DataSet

        xSrchData = Me._dataGateway.GetSystemSettings
        Dim srchRow As DataRow = xSrchData.Tables("settings").Rows(0)

        Dim scanTimerFlag As Integer = CInt(srchRow(1))
        Dim scanMinutes As Integer = CInt(srchRow(2))

        Me._appSettings.SetSearchTimerEnable(scanTimerFlag)
        Me._appSettings.SetSearchTimerMinutes(scanMinutes)

        Me.automatedTaskMinutesTbox.Text = CStr(Me._appSettings.GetSearchTimerMinutes)

        ' IsChecked is only ever set to True here; a flag other than 1 leaves the check box as it
        ' was.
        If scanTimerFlag = 1 Then
            Me.automatedTaskChBox.IsChecked = True
        End If
    End Sub

    ''' <summary>
    ''' The scanner's start button and its timer start the image grabber, unless it is still running.
    ''' </summary>
    Private Sub StartScanning(ByVal sender As Object, ByVal e As EventArgs) Handles startScanningBtn.Click, _searchTimer.Tick
        ' RunWorkerAsync throws on a BackgroundWorker that is already busy, so a timer tick during
        ' a running scan is skipped.
        If Not Me._dataGateway.downloadBW.IsBusy Then Me._dataGateway.downloadBW.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Get Default system values
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub reloadSystemSetings()
        ' Reads columns 1, 2, 5 and 6 of the first settings row: scan flag, scan minutes, thumbs
        ' per page and download folder.
        Dim setings As New DataSet
        setings = Me._dataGateway.GetSystemSettings

        Dim oneRow As DataRow = setings.Tables("settings").Rows(0)

        Dim scanTimerFlag As Integer = CInt(oneRow(1))
        Dim scanMinutes As Integer = CInt(oneRow(2))
        Dim thumbsPerPage As Integer = CInt(oneRow(5))
        Dim downloadFolder As String = CStr(oneRow(6))

        Me._appSettings.SetSearchTimerEnable(scanTimerFlag)
        Me._appSettings.SetSearchTimerMinutes(scanMinutes)
        ' SetThumbsPerPage must run before SelectThumbsPerPageItem, which matches against GetThumbsPerPage.
        ' fillGallery also uses GetThumbsPerPage as its page size.
        Me._appSettings.SetThumbsPerPage(thumbsPerPage)

        ' thumbs per page
        SelectThumbsPerPageItem()

        ' download folder
        Me._appSettings.SetDownloadFolder(downloadFolder)
        ' The column 6 text goes to four places: the _appSettings note, the _tweetSender media
        ' folder, the _dataGateway query and settingsDownloadFolderTbox.
        Me._tweetSender.SetMediaFolder(downloadFolder)

        Me._dataGateway.SetDownloadFolder(downloadFolder)
        Me.settingsDownloadFolderTbox.Text = downloadFolder

        Me.automatedTaskMinutesTbox.Text = CStr(Me._appSettings.GetSearchTimerMinutes)

        If scanTimerFlag = 1 Then
            Me.automatedTaskChBox.IsChecked = True
        End If
    End Sub
    ''' <summary>
    ''' Selects the stored value in combobox
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SelectThumbsPerPageItem()
        ' setIndex is raised before each comparison, so the first item is index 0. The comparison
        ' is on text, and the last matching item wins; with no match the selection is left alone.
        ' For example, with items 10, 20 and 30 and a stored value of 20, index 1 is selected.
        Dim setIndex As Integer = -1
        For Each setItem As ComboBoxItem In Me.setupThumbsPerPageCombo.Items
            setIndex += 1
            If setItem.Content.ToString = Me._appSettings.GetThumbsPerPage.ToString Then
                Me.setupThumbsPerPageCombo.SelectedIndex = setIndex
            End If
        Next
    End Sub

    Public Sub setDefaultAccount()
        ' LoadAccounts binds the accounts list; the default account needs every column of its row.
        Me._accounts.LoadAccounts()
        Dim returnAcount As New DataSet
        returnAcount = Me._accounts.LoadAccountsByKey(String.Empty)
        ' Only the first row of "collections" is used; with no rows the settings and gateway keep
        ' their previous account values.
        If returnAcount.Tables("collections").Rows.Count > 0 Then
            Me._hasAccount = True

            ' Column 3 goes to SetAccessToken and column 4 to SetAccessTokenSecret, and both reach
            ' _dataGateway in that order.
            Dim accountRow As DataRow = returnAcount.Tables("collections").Rows(0)

            Me._appSettings.SetCurrentRow(accountRow)

            ' # add user ID
            Me._appSettings.SetAccessToken(CStr(accountRow(3)))
            Me._appSettings.SetAccessTokenSecret(CStr(accountRow(4)))
            Me._dataGateway.SetDefaultAccount(CStr(accountRow(3)), CStr(accountRow(4)))
        End If
    End Sub
#End Region

#Region "Keyboard shortcuts"
    'Slider state
    Private Overloads Sub OnKeyDown(sender As Object, e As KeyEventArgs)
        ' The shortcuts act on the main view, which only the licence check (InitializeMainView) lets through.
        If Not Me._mainViewShown Then Return

        ' In the Delete branch each visible panel is checked on its own, so several visible panels
        ' would each act on one key press.
        Dim collectionDeleteAnswer As MsgBoxResult

        If e.Key = Key.Delete Then
            If Me.collectionWrapPanelCont.IsVisible = True Then
                ' Only the collection delete asks for confirmation here; the other panels' delete
                ' methods are called directly.
                collectionDeleteAnswer = MsgBox("Jeste li sigurni da želite obrisati kolekciju?", MsgBoxStyle.YesNo, "Obriši kolekciju")

                If collectionDeleteAnswer = MsgBoxResult.Yes Then
                    Dim listOfImages As New List(Of String)
                    ' The names come from the current collection selection.
                    listOfImages = Me.GetSelectedNames

                    ' The collection view is reset only when DeleteCollectionImages returns True.
                    If Me._dataGateway.DeleteCollectionImages(listOfImages, "Obriši kolekciju") Then
                        Me.resetCollectionCounter()
                        Me._collectionPage = 0
                        Me.RefreshCollection()
                    End If

                End If
            End If
            If Me.taskContainer.IsVisible = True Then
                ' The task preview is cleared after the delete, and the queue preview likewise
                ' below.
                Me.deleteSelectedTasks()
                Me.clearTaskPreview()
            End If

            If Me.queueContainer.IsVisible = True Then
                Me.deleteSelectedQueueItems()
                Me.clearQueuePreview()
            End If

            If Me.galleryWrapPanelCont.IsVisible = True Then
                Me.ConfirmDeleteGalleryImages()
            End If

            If Me.retweeterWrapPanelCont.IsVisible = True Then
                Me.ConfirmDeleteRetweeters()
            End If
        End If

        ' The Ctrl state is kept in _ctrlDown across key events, instead of being read from the
        ' current modifier keys.
        If e.Key = Key.LeftCtrl Or e.Key = Key.RightCtrl Then
            Me._ctrlDown = True
        End If

        ' And is not short-circuit, but both operands are cheap Boolean tests. A stays inert
        ' unless a Ctrl KeyDown has come before it without a matching KeyUp.
        If e.Key = Key.A And Me._ctrlDown = True Then
            If Me.collectionWrapPanelCont.IsVisible = True Then
                Me.SelectAll()
            End If
            If Me.taskContainer.IsVisible = True Then
                Me.selectAllTaskCards()
            End If

            If Me.galleryWrapPanelCont.IsVisible = True Then
                Me.SelectAllTiles()
            End If

            If Me.queuePicturesWrapPanelCont.IsVisible = True Then
                Me.selectAllQueueCards()
            End If

            If Me.retweeterWrapPanelCont.IsVisible = True Then
                Me.SelectAllRetweeters()
            End If
        End If

        ' Mirrors the Ctrl+A branch, panel for panel, with the deselect calls.
        If e.Key = Key.D And Me._ctrlDown = True Then
            If Me.collectionWrapPanelCont.IsVisible = True Then
                Me.DeselectAll()
            End If
            If Me.taskContainer.IsVisible = True Then
                Me.deselectAllTaskCards()
            End If

            If Me.galleryWrapPanelCont.IsVisible = True Then
                Me.DeselectAllTiles()
            End If

            If Me.queuePicturesWrapPanelCont.IsVisible = True Then
                Me.deselectAllQueueCards()
            End If

            If Me.retweeterWrapPanelCont.IsVisible = True Then
                Me.DeselectAllRetweeters()
            End If
        End If


        If e.Key = Key.Space Then
            ' Skipped while the text box has focus, so typing a space does not toggle a task
            ' item.
            If Me.taskContainer.IsVisible = True And Me.taskPreviewTextBox.IsFocused = False Then
                ' Only the focused child is toggled. The gallery and collection loops take their
                ' Grid cards only, past the label an empty panel shows.
                For Each taskCard As Grid In Me.tweetTaskPicturesWrapPanelCont.Children
                    ' Only a card that itself has keyboard focus is toggled, so focus must be on
                    ' the Grid and not on a child inside it.
                    If taskCard.IsFocused = True Then
                        Me.toggleTaskCard(taskCard)
                    End If
                Next
            End If
            If Me.queueContainer.IsVisible = True And Me.queuePreviewTextBox.IsFocused = False Then
                ' Same focused-card rule as the task panel, skipped while the queue preview text
                ' box has focus.
                For Each queueCard As Grid In Me.queuePicturesWrapPanelCont.Children
                    If queueCard.IsFocused = True Then
                        Me.toggleQueueCard(queueCard)
                    End If
                Next
            End If

            If Me.grabberShowCollectionCont.IsVisible = True Then
                ' This loop is gated by grabberShowCollectionCont, while the Delete and Ctrl
                ' shortcuts are gated by collectionWrapPanelCont.
                For Each itemSrch As Grid In Me.collectionWrapPanelCont.Children.OfType(Of Grid)()
                    If itemSrch.IsFocused = True Then
                        Me.ToggleThumbnail(itemSrch)
                    End If
                Next
            End If

            If Me.grabberShowGalleryCont.IsVisible = True Then
                For Each itemGall As Grid In Me.galleryWrapPanelCont.Children.OfType(Of Grid)()
                    If itemGall.IsFocused = True Then
                        Me.ToggleTileSelection(itemGall)
                    End If
                Next
            End If

            If Me.retweeterWrapPanelCont.IsVisible = True Then
                ' This loop casts every child to Grid, with no OfType filter.
                For Each itemRt As Grid In Me.retweeterWrapPanelCont.Children
                    If itemRt.IsFocused = True Then
                        Me.ToggleRetweeter(itemRt)
                    End If
                Next
            End If

        End If
    End Sub


    Private Overloads Sub OnKeyUp(sender As Object, e As KeyEventArgs)
        ' Either Ctrl key clears the flag, even if the other Ctrl key is still held.
        If e.Key = Key.LeftCtrl Or e.Key = Key.RightCtrl Then
            If Me._ctrlDown = True Then
                Me._ctrlDown = False
            End If
        End If

    End Sub
#End Region

#Region "Gallery profiles and counter"
    ''' <summary>
    ''' The list is bound only when there are rows; an empty result leaves any earlier binding in
    ''' place.
    ''' </summary>
    Private Sub BindGalleryProfileList()
        Dim dataSetGallery As DataSet = Me._dataGateway.GetCollectionList
        Dim profileTable As DataTable = dataSetGallery.Tables("collectionList")
        'Combo Box Define
        If profileTable.Rows.Count > 0 Then
            Me.galleryTagList.DataContext = dataSetGallery.Tables("collectionList").DefaultView
        End If
    End Sub

    ''' <summary>
    ''' The preview image is cleared on every selection change, even one that leaves nothing
    ''' selected.
    ''' </summary>
    Private Sub OnGalleryProfileSelectionChanged(ByVal sender As Object, ByVal e As SelectionChangedEventArgs)
        Me.galleryImagePrev.Source = Nothing
        Dim profileList As ListView = CType(sender, ListView)
        If profileList.SelectedItems.Count > 0 Then
            ' sender.SelectedItem(0) is a late-bound call on the selected item; its text becomes
            ' the gallery profile.
            Me._appSettings.SetGalleryProfile(sender.SelectedItem(0).ToString)


            ' A new profile restarts at page 0 with no remembered selection and the scroll at the
            ' top, then fillGallery reloads.
            Me._pageIndex = 0
            Me._cachedNames.Clear()
            Me.resetGalleryCounter()
            Me.galleryScrollView.ScrollToHome()
            Me.fillGallery()

        End If
    End Sub

    Public ReadOnly Property galleryCounterTxt As String
        Get
            ' For example, 3 selected tiles out of 40 give "3 od 40 iz ", then the profile name,
            ' then " - ".
            Return Me._selectedCount & " od " & Me._galleryTotal & " iz " & Me._appSettings.GetGalleryProfile & " - "
        End Get
    End Property

    Public Sub updateGalleryCounter()
        Me.galleryCounterLbl.Content = Me.galleryCounterTxt
        If Me._selectedCount > 0 Then
            Me.downloadToCollectionBtn.IsEnabled = True
            Me.galleryTrashBtn.IsEnabled = True
        Else
            Me.downloadToCollectionBtn.IsEnabled = False
            Me.galleryTrashBtn.IsEnabled = False
        End If

    End Sub

    Public Sub resetGalleryCounter()
        Me._cachedNames.Clear()
        Me._galleryTotal = 0
        Me._selectedCount = 0
        ' The counter label is refreshed, and with zero selected both action buttons turn off.
        updateGalleryCounter()
    End Sub

#End Region

#Region "Load Gallery"
    ''' <summary>
    ''' Rebuilds the page from scratch. The offset is the page index times the thumbs per page; for
    ''' example, page index 2 at 20 per page skips 40 rows. Tiles whose name is in _cachedNames are
    ''' shown as selected again, and the pager buttons are set from the total.
    ''' </summary>
    Public Sub fillGallery()

        Me.galleryWrapPanelCont.Children.Clear()


        Dim galeryLimitOffset As Integer = Me._pageIndex * Me._appSettings.GetThumbsPerPage()

        Dim galleryData As DataSet

        If Me.galleryFilterChkBox.IsChecked = True Then

            Dim searchTerm As String = String.Empty

            ' Index 0 and -1 both leave searchTerm as String.Empty; only a positive index takes
            ' the combo item's text.
            If Me.GalleryAccountsCombo.SelectedIndex <> 0 Then

                If Me.GalleryAccountsCombo.SelectedIndex > 0 Then
                    ' SelectedItem.Content is resolved late-bound, as the items are ComboBoxItems.
                    searchTerm = Me.GalleryAccountsCombo.SelectedItem.Content.ToString
                End If

            End If

            ' With galleryFilterChkBox checked, the filtered overloads supply both the page and
            ' the total.
            galleryData = Me._dataGateway.GetGalleryImages(Me._appSettings.GetGalleryProfile, searchTerm, galeryLimitOffset, Me._appSettings.GetThumbsPerPage)
            Me._totalItems = Me._dataGateway.GetGalleryTotalItems(Me._appSettings.GetGalleryProfile, searchTerm)
        Else
            galleryData = Me._dataGateway.GetGalleryImages(Me._appSettings.GetGalleryProfile, galeryLimitOffset, Me._appSettings.GetThumbsPerPage)
            Me._totalItems = Me._dataGateway.GetGalleryTotalItems(Me._appSettings.GetGalleryProfile)
        End If

        ' The counter is updated before any tile exists, using the new total and the current
        ' _selectedCount.
        Me._galleryTotal = Me._totalItems

        Me.updateGalleryCounter()

        Dim galleryTable As DataTable = galleryData.Tables("gallery")

        ' The branch is chosen by the total, not by the rows on this page; a page past the end
        ' with a positive total shows neither tiles nor the label.
        If Me._totalItems > 0 Then


            For Each row As DataRow In galleryData.Tables("gallery").Rows

                ' Columns 1 to 3 go to BuildImageCard. Column 1 is also the name looked up in
                ' _cachedNames.
                Dim imageGrid As Grid = Me._itemFactory.BuildImageCard(CStr(row.Item(1)), _
                                                            CStr(row.Item(2)), _
                                                            CStr(row.Item(3)))

                If Me._cachedNames.Contains(CStr(row.Item(1))) Then

                    ' Selection is re-applied for names remembered from earlier pages, so it
                    ' carries across paging.
                    ToggleTileSelection(imageGrid)
                End If

                Me.galleryWrapPanelCont.Children.Add(imageGrid)

                ' The handlers are attached to each new Grid. The old tiles were dropped by
                ' Children.Clear at the top.
                AddHandler imageGrid.MouseEnter, AddressOf OnTileMouseEnter ' hover mouse
                AddHandler imageGrid.MouseLeave, AddressOf OnTileMouseLeave ' izc mouse
                AddHandler imageGrid.MouseDown, AddressOf OnTileMouseDown
                AddHandler imageGrid.MouseLeftButtonDown, AddressOf OnTileCtrlClick
                AddHandler imageGrid.MouseRightButtonDown, AddressOf OnTileRightClick
                AddHandler imageGrid.GotFocus, AddressOf OnTileGotFocus

            Next

        Else
            ' An empty profile gets a label instead of tiles, which is why the Space loop filters
            ' children with OfType(Of Grid).
            Dim noTweets As New Label()
            noTweets.Content = "Ne postoje slike iz profila: " & Me._appSettings.GetGalleryProfile & " - "
            noTweets.FontSize = 25
            noTweets.Foreground = New SolidColorBrush(System.Windows.Media.Colors.Tan)
            Me.galleryWrapPanelCont.Children.Add(noTweets)
        End If

        Dim prev As Boolean = False
        Dim nextBol As Boolean = False
        Dim loadedCurentPage As Integer = Me._pageIndex

        If loadedCurentPage = 0 Then
            loadedCurentPage = 1
        End If
        ' The division is done in Double before Ceiling. For example, 45 items at 20 per page give
        ' 2.25, which rounds up to 3, so page index 0 reads "1 od 3". A total of 0 reads "1 od 0".
        Dim totalPages As Double = Me._totalItems / Me._appSettings.GetThumbsPerPage
        Me.galleryPageInfoLbl.Content = Me._pageIndex + 1 & " od " & Math.Ceiling(totalPages)

        ' Next is enabled while another page follows. With 3 pages, index 1 gives 2 < 3, so Next
        ' is on; at index 2 it is off.
        If Math.Ceiling(totalPages) > 1 And Me._pageIndex + 1 < Math.Ceiling(totalPages) Then
            nextBol = True
        End If

        If Me._pageIndex > 0 Then
            prev = True
        End If


        ' The tiles were already built from values read out of the rows, so the table and the set
        ' are disposed once the loop is done.
        galleryTable.Dispose()
        galleryData.Dispose()

        GC.Collect()

        ' Prev is enabled for any page index above 0, and Next from the page count above.
        Me.showGalleryPagerButtons(prev, nextBol)

    End Sub
#End Region

End Class
