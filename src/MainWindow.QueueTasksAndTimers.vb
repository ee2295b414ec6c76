Partial Public Class MainWindow
    Inherits Window

#Region "Timers"
    ''' <summary>
    ''' Stops the queue timers of all accounts and the scanner's timer (PauseServices, on suspend).
    ''' </summary>
    Private Sub stopQueueAndScanTimers()
        For Each accountTimer As DispatcherTimer In Me._queueTimers.Values
            accountTimer.Stop()
        Next
        Me._searchTimer.Stop()
    End Sub

    ''' <summary>
    ''' Starts the scanner's timer when its box is checked, at the minutes the settings gave (the main view's
    ''' start, the box itself, and ResumeServices after the other timers are rebuilt).
    ''' </summary>
    Private Sub startScanTimer()
        If Me.automatedTaskChBox.IsChecked AndAlso Me._appSettings.GetSearchTimerMinutes > 0 Then
            Me._searchTimer.Interval = New TimeSpan(0, Me._appSettings.GetSearchTimerMinutes, 0)
            Me._searchTimer.Start()
        End If
    End Sub

    ''' <summary>
    ''' One queue timer per account whose queue timer is on (Collections: 1 key, 6 on, 7 minutes, 11 random order).
    ''' Each holds its account row in Tag; _queueTimer is the last one made.
    ''' </summary>
    Private Sub reloadAllQueueTimerSetings()
        For Each accountTimer As DispatcherTimer In Me._queueTimers.Values
            accountTimer.Stop()
        Next
        Me._queueTimers.Clear()

        Dim accountsData As DataSet = Me._accounts.LoadAccountsByKey(String.Empty)
        For Each accountRow As DataRow In accountsData.Tables(0).Rows
            If accountRow(6) = 1 Then
                Me._queueTimer = New DispatcherTimer
                Me._queueTimer.Tag = accountRow
                Me._queueTimer.Interval = New TimeSpan(0, accountRow(7), 0)
                AddHandler Me._queueTimer.Tick, AddressOf OnQueueTimerTick
                Me._queueTimers.Add(CStr(accountRow(1)), Me._queueTimer)
                Me._queueTimer.Start()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Sends the account's next queued tweet through TweetSender. In trial the same limit holds as for sending now.
    ''' </summary>
    Private Sub OnQueueTimerTick(ByVal sender As Object, ByVal e As EventArgs)
        If Me.trial AndAlso Me.sendedTweets > Me.maxTrialTweets Then
            Return
        End If
        Dim accountRow As DataRow = sender.Tag
        Dim queuedId As Object = Me._accounts.PickQueuedTweet(CStr(accountRow(1)), accountRow(11) = 1)
        If queuedId IsNot Nothing Then
            Me._tweetSender.StartSendTweet(CStr(queuedId))
        End If
    End Sub
#End Region

#Region "Queue"
    ''' <summary>
    ''' The key of the account chosen in queueAccountsListCombo; empty for index 0, "All".
    ''' </summary>
    Private Function queueAccountKey() As String
        If Me.queueAccountsListCombo.SelectedIndex > 0 Then
            Return Me.queueAccountsListCombo.SelectedItem.Content.ToString
        End If
        Return String.Empty
    End Function

    ''' <summary>
    ''' Fills queueAccountsListCombo ("All" and the accounts) and the queue.
    ''' </summary>
    Public Sub fillQueueList()
        Me.fillAccountsCombo(Me.queueAccountsListCombo)
        Me.fillQueue()
    End Sub

    ''' <summary>
    ''' Fills TaskAccountsListCombo with "All" and the accounts.
    ''' </summary>
    Public Sub fillTaskComboBoxAccountsList()
        Me.fillAccountsCombo(Me.TaskAccountsListCombo)
    End Sub

    Private Sub fillAccountsCombo(ByVal accountsCombo As ComboBox)
        accountsCombo.Items.Clear()
        accountsCombo.Items.Add("All")
        accountsCombo.SelectedIndex = 0
        Dim accountsData As DataSet = Me._accounts.LoadAccountsByKey(String.Empty)
        For Each accountRow As DataRow In accountsData.Tables(0).Rows
            Dim cbi As New ComboBoxItem
            ' Column 1, the account's key ("@" and its screen name), is shown; column 2 is kept in Tag.
            cbi.Content = accountRow.Item(1)
            cbi.Tag = accountRow.Item(2)
            accountsCombo.Items.Add(cbi)
        Next
    End Sub

    ''' <summary>
    ''' One card per queued tweet of the chosen account (all accounts for "All"): its image and text, or its text
    ''' alone when it has no image or the image file is gone. Selections of tweets still queued are kept. A press
    ''' gives a card the keyboard focus (Space selects it), a right click selects it.
    ''' </summary>
    Public Sub fillQueue()
        Me.queuePicturesWrapPanelCont.Children.Clear()

        Dim queueRows As DataRowCollection = Me._accounts.LoadQueue(Me.queueAccountKey()).Tables("queue").Rows
        Dim wasSelected As New List(Of Integer)(Me.queueSelectedList)
        Me.queueSelectedList.Clear()
        Me._queueTotal = queueRows.Count

        Dim position As Integer = 0
        For Each queueRow As DataRow In queueRows
            Dim queueCard As Grid
            If IsDBNull(queueRow(1)) OrElse Not File.Exists(Me._appSettings.GetDownloadFolder() & queueRow(1)) Then
                queueCard = Me._itemFactory.BuildTextCard(position, queueRow(0), queueRow(2).ToString)
            Else
                queueCard = Me._itemFactory.BuildDetailCard(CStr(queueRow(1)), position, queueRow(0), queueRow(2).ToString)
            End If
            Me.markQueueCard(queueCard, Me.queueSelectedList, wasSelected.Contains(queueRow(0)))
            AddHandler queueCard.MouseDown, AddressOf OnTileMouseDown
            AddHandler queueCard.MouseRightButtonDown, Sub(card As Object, args As MouseButtonEventArgs) Me.toggleQueueCard(card)
            Me.queuePicturesWrapPanelCont.Children.Add(queueCard)
            position += 1
        Next

        Me.updateQueueCounter()
    End Sub

    ''' <summary>
    ''' "selected/total" in queueCounterLbl. Sending now takes the selected tweets, so its button (and its
    ''' progress) shows only while one is selected; TweetSender hides both again once a tweet is sent.
    ''' </summary>
    Private Sub updateQueueCounter()
        Me.queueCounterLbl.Content = Me.queueSelectedList.Count & "/" & Me._queueTotal
        If Me.queueSelectedList.Count > 0 Then
            Me.sendNowBtn.Visibility = Visibility.Visible
            Me.sendNowPBarCont.Visibility = Visibility.Visible
        Else
            Me.sendNowBtn.Visibility = Visibility.Hidden
            Me.sendNowPBarCont.Visibility = Visibility.Hidden
        End If
    End Sub

    ''' <summary>
    ''' Selects a queue or task card (CardFactory's detail and text cards) or clears it: its MainBorder is drawn
    ''' or not, and the item id in its tooltipPlaceHolder is in the list or not.
    ''' </summary>
    Private Sub markQueueCard(ByVal card As Grid, ByVal selectedIds As List(Of Integer), ByVal selected As Boolean)
        Dim itemId As Integer = card.FindName("tooltipPlaceHolder").Tag
        selectedIds.Remove(itemId)
        If selected Then
            selectedIds.Add(itemId)
        End If
        CType(card.FindName("MainBorder"), Border).BorderBrush = If(selected, Brushes.WhiteSmoke, Nothing)
    End Sub

    ''' <summary>
    ''' Selects or clears every card of a queue or task panel.
    ''' </summary>
    Private Sub markAllCards(ByVal cards As Panel, ByVal selectedIds As List(Of Integer), ByVal selected As Boolean)
        For Each card As Grid In cards.Children
            Me.markQueueCard(card, selectedIds, selected)
        Next
    End Sub

    ''' <summary>
    ''' Queue panel, Ctrl+A: every card selected.
    ''' </summary>
    Private Sub selectAllQueueCards()
        Me.markAllCards(Me.queuePicturesWrapPanelCont, Me.queueSelectedList, True)
        Me.updateQueueCounter()
    End Sub

    ''' <summary>
    ''' Queue panel, Ctrl+D: no card selected.
    ''' </summary>
    Private Sub deselectAllQueueCards()
        Me.markAllCards(Me.queuePicturesWrapPanelCont, Me.queueSelectedList, False)
        Me.updateQueueCounter()
    End Sub

    ''' <summary>
    ''' Queue panel, Space or right click: the card's selection turns over.
    ''' </summary>
    Private Sub toggleQueueCard(ByVal queueCard As Grid)
        Me.markQueueCard(queueCard, Me.queueSelectedList, Not Me.queueSelectedList.Contains(queueCard.FindName("tooltipPlaceHolder").Tag))
        Me.updateQueueCounter()
    End Sub

    ''' <summary>
    ''' Queue panel, Delete: the selected tweets leave the queue, after a confirmation.
    ''' </summary>
    Private Sub deleteSelectedQueueItems()
        If Me.queueSelectedList.Count > 0 AndAlso MsgBox("Are you sure you want to delete " & Me.queueSelectedList.Count & " tweet(s) from the queue", MsgBoxStyle.YesNo, "Delete tweets") = MsgBoxResult.Yes Then
            If Me._accounts.DeleteQueueItems(Me.queueSelectedList) Then
                Me.queueSelectedList.Clear()
                Me.fillQueue()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Queue panel, after Delete: the preview of a tweet no longer queued is cleared, as after sending.
    ''' </summary>
    Private Sub clearQueuePreview()
        Me.queuePreviewImg.Source = Nothing
        Me.queuePreviewTextBox.Text = String.Empty
    End Sub

    ''' <summary>
    ''' The queue timer of the account chosen in queueAccountsListCombo is shown in its three controls, and the
    ''' queue shows that account's tweets. queueAccountsListCombo.SelectionChanged.
    ''' </summary>
    Private Sub OnQueueAccountChanged(ByVal sender As Object, ByVal e As SelectionChangedEventArgs)
        If Me.queueAccountsListCombo.SelectedIndex > 0 Then
            ' The key is searched with LIKE, so "@ann" also finds "@anna": the account is the row whose key it is.
            Dim accountRow As DataRow = Me._accounts.LoadAccountsByKey(Me.queueAccountKey()).Tables(0).Rows.Cast(Of DataRow).First(Function(r) CStr(r(1)) = Me.queueAccountKey())
            Me.automatedQueueChBox.IsChecked = (accountRow(6) = 1)
            Me.automatedQueueMinutesTbox.Text = CStr(accountRow(7))
            Me.randomizerQueueChkbox.IsChecked = (accountRow(11) = 1)
        End If
        Me.fillQueue()
    End Sub

    ''' <summary>
    ''' Stores the chosen account's queue timer (on, minutes above 0, random order) and starts the queue timers
    ''' again from what is stored. automatedQueueChBox.Click, randomizerQueueChkbox.Click,
    ''' automatedQueueMinutesTbox.LostFocus.
    ''' </summary>
    Private Sub OnAutomatedQueueChanged(ByVal sender As Object, ByVal e As RoutedEventArgs)
        Dim minutes As Integer
        If Me.queueAccountsListCombo.SelectedIndex > 0 AndAlso Integer.TryParse(Me.automatedQueueMinutesTbox.Text, minutes) AndAlso minutes > 0 Then
            Me._accounts.SaveQueueTimer(Me.queueAccountKey(), If(Me.automatedQueueChBox.IsChecked, 1, 0), minutes, If(Me.randomizerQueueChkbox.IsChecked, 1, 0))
            Me.reloadAllQueueTimerSetings()
        End If
    End Sub
#End Region

#Region "Tasks"
    Private Sub updateTaskCounter()
        Me.taskCounterLbl.Content = Me._taskSelectedIds.Count & "/" & Me.tweetTaskPicturesWrapPanelCont.Children.Count
    End Sub

    ''' <summary>
    ''' Task panel, Ctrl+A: every task card selected.
    ''' </summary>
    Private Sub selectAllTaskCards()
        Me.markAllCards(Me.tweetTaskPicturesWrapPanelCont, Me._taskSelectedIds, True)
        Me.updateTaskCounter()
    End Sub

    ''' <summary>
    ''' Task panel, Ctrl+D: no task card selected.
    ''' </summary>
    Private Sub deselectAllTaskCards()
        Me.markAllCards(Me.tweetTaskPicturesWrapPanelCont, Me._taskSelectedIds, False)
        Me.updateTaskCounter()
    End Sub

    ''' <summary>
    ''' Task panel, Space: the task card's selection turns over.
    ''' </summary>
    Private Sub toggleTaskCard(ByVal taskCard As Grid)
        Me.markQueueCard(taskCard, Me._taskSelectedIds, Not Me._taskSelectedIds.Contains(taskCard.FindName("tooltipPlaceHolder").Tag))
        Me.updateTaskCounter()
    End Sub

    ''' <summary>
    ''' Task panel, Delete: the selected task cards leave the panel, after a confirmation. No task is stored in
    ''' the database, so there is nothing to delete there.
    ''' </summary>
    Private Sub deleteSelectedTasks()
        If Me._taskSelectedIds.Count > 0 AndAlso MsgBox("Are you sure you want to delete " & Me._taskSelectedIds.Count & " task(s)", MsgBoxStyle.YesNo, "Delete tasks") = MsgBoxResult.Yes Then
            For Each taskCard As Grid In Me.tweetTaskPicturesWrapPanelCont.Children.OfType(Of Grid)().ToList()
                If Me._taskSelectedIds.Contains(taskCard.FindName("tooltipPlaceHolder").Tag) Then
                    Me.tweetTaskPicturesWrapPanelCont.Children.Remove(taskCard)
                End If
            Next
            Me._taskSelectedIds.Clear()
            Me.updateTaskCounter()
        End If
    End Sub

    ''' <summary>
    ''' Task panel, after Delete: the preview of a deleted task is cleared.
    ''' </summary>
    Private Sub clearTaskPreview()
        Me.taskPreviewImg.Source = Nothing
        Me.taskPreviewTextBox.Text = String.Empty
    End Sub
#End Region

#Region "Retweeter"
    ''' <summary>
    ''' One tile per tweet that RetweetScheduler lists for the account chosen in RetweeterAccountsCombo (every
    ''' account's for index 0, "All"), and that account's automated retweet settings. A click previews a tile
    ''' (OnImageClicked); a press gives it the keyboard focus (Space selects it).
    ''' </summary>
    Public Sub fillRetweeter()
        Me.retweeterWrapPanelCont.Children.Clear()
        ' The new tiles start unselected, so no selection outlives the old ones.
        Me._selectedRetweets.Clear()

        Dim retweeterName As String = String.Empty
        If Me.RetweeterAccountsCombo.SelectedIndex > 0 Then
            retweeterName = Me.RetweeterAccountsCombo.SelectedItem.Content.ToString
        End If

        For Each tweetRow As DataRow In Me._scheduler.GetRetweeterTweets(retweeterName).Rows
            Dim tile As Grid = Me._itemFactory.BuildRetweeterTile(CStr(tweetRow(1)), CStr(tweetRow(0)))
            AddHandler tile.MouseLeftButtonUp, AddressOf OnImageClicked
            AddHandler tile.MouseDown, AddressOf OnTileMouseDown
            Me.retweeterWrapPanelCont.Children.Add(tile)
        Next

        Me._retweeterTotal = Me.retweeterWrapPanelCont.Children.Count
        Me._retweeterSelectedCount = Me._selectedRetweets.Count
        Me.updateRetweeterCounter()

        If retweeterName <> String.Empty Then
            Me._scheduler.ShowRetweetSettings(retweeterName)
        End If
    End Sub

    ''' <summary>
    ''' The task key whose row RetweetScheduler's SaveRetweetInterval and SaveAutoRetweet change: the chosen account's key,
    ''' "@" and a screen name.
    ''' </summary>
    Private Function retweetTaskKey() As String
        Return Me.RetweeterAccountsCombo.SelectedItem.Content.ToString
    End Function

    ''' <summary>
    ''' Turns the chosen account's automated retweets on or off and starts the retweet timers again from what is
    ''' stored. automatedRetweetsChBox.Click.
    ''' </summary>
    Private Sub OnAutomatedRetweetsClick(ByVal sender As Object, ByVal e As RoutedEventArgs)
        If Me.RetweeterAccountsCombo.SelectedIndex > 0 Then
            Me._scheduler.SaveAutoRetweet(If(Me.automatedRetweetsChBox.IsChecked, 1, 0), Me.retweetTaskKey())
            Me._scheduler.ReloadTimers()
        End If
    End Sub

    ''' <summary>
    ''' Stores the minutes (above 0) between the chosen account's automated retweets and restarts its timer.
    ''' automatedRetweeterMinutesTbox.LostFocus.
    ''' </summary>
    Private Sub OnAutomatedRetweeterMinutesChanged(ByVal sender As Object, ByVal e As RoutedEventArgs)
        Dim minutes As Integer
        If Me.RetweeterAccountsCombo.SelectedIndex > 0 AndAlso Integer.TryParse(Me.automatedRetweeterMinutesTbox.Text, minutes) AndAlso minutes > 0 Then
            Me._scheduler.SaveRetweetInterval(minutes, Me.retweetTaskKey())
            Me._scheduler.restartRetweeting(Me.RetweeterAccountsCombo.SelectedItem.Content.ToString)
        End If
    End Sub
#End Region

#Region "Gallery and collection"
    ''' <summary>
    ''' The gallery's Previous and Next buttons show only while there is a page before or after.
    ''' </summary>
    Private Sub showGalleryPagerButtons(ByVal prev As Boolean, ByVal nextBol As Boolean)
        Me.grabberGalleryPrevBtn.Visibility = If(prev, Visibility.Visible, Visibility.Hidden)
        Me.grabberGalleryNextBtn.Visibility = If(nextBol, Visibility.Visible, Visibility.Hidden)
    End Sub

    ''' <summary>
    ''' The collection's Previous and Next buttons work only while there is a page before or after.
    ''' </summary>
    Private Sub updateCollectionNavControl(ByVal backward As Boolean, ByVal forward As Boolean)
        Me.collectionGalleryPrevBtn.IsEnabled = backward
        Me.collectionGalleryNextBtn.IsEnabled = forward
    End Sub

    ''' <summary>
    ''' After the selected gallery images went to the collection: the selection is cleared and the gallery filled
    ''' again without them.
    ''' </summary>
    Private Sub RefreshSelectionView()
        Me.resetGalleryCounter()
        Me.fillGallery()
    End Sub

    ''' <summary>
    ''' One collection card at a time carries the focus mark: a card that has it but no longer the keyboard focus
    ''' goes back to the unselected mark, its overlay to opacity 0.
    ''' </summary>
    Private Sub ResetUnfocusedCards()
        For Each collectionGriditem As Object In Me.collectionWrapPanelCont.Children
            If collectionGriditem.Tag = ResourceStrings.DecodeString(-1084482778) AndAlso Not collectionGriditem.IsFocused Then
                collectionGriditem.Tag = ResourceStrings.DecodeString(-1084474620)
                Dim hoverGrid As Object = collectionGriditem.FindName(ResourceStrings.DecodeString(-1084474686))
                If TypeOf hoverGrid Is Grid Then
                    CType(hoverGrid, Grid).Opacity = 0
                End If
            End If
        Next
    End Sub
#End Region

#Region "Window"
    ''' <summary>
    ''' The tray's "Minimiziraj".
    ''' </summary>
    Private Sub MinimizeWindow()
        Me.WindowState = WindowState.Minimized
    End Sub

    ''' <summary>
    ''' Once loaded, the window takes the keyboard focus, so its key shortcuts (OnKeyDown) work from the start.
    ''' </summary>
    Private Sub FocusWindow()
        Me.Focus()
    End Sub

    ''' <summary>
    ''' The key of the licence chosen in licencesLV (its row's column 1), or Nothing. AccountStore reads it on its
    ''' worker thread, so the list is read on the window's thread.
    ''' </summary>
    Public ReadOnly Property SelectedLicenceKey As String
        Get
            Return Me.Dispatcher.Invoke(Function() If(Me.licencesLV.SelectedItem Is Nothing, Nothing, CStr(Me.licencesLV.SelectedItem(1))))
        End Get
    End Property
#End Region

End Class
