' Runs the retweeter panel of the main window. Each tile in retweeterWrapPanelCont holds an image,
' a shade grid and a marker grid whose Tag identifies a retweet, and these parts are found by
' late-bound lookups on the tile's Content. Selection handlers add or remove marker tags in
' _selectedRetweets, copy its size into _retweeterSelectedCount and then call
' updateRetweeterCounter, which rewrites the label and enables or disables the delete button.
' Clicking an image loads it into the preview and keeps its source text for a later retweet-now
' call to _scheduler, using the account chosen in RetweeterAccountsCombo. Count and page buttons
' pass a step direction of 1 or 0 to _scheduler and _dataGateway.
Imports System.ComponentModel
Imports System.ComponentModel.BackgroundWorker
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input

Partial Public Class MainWindow
    Inherits Window

    ''' <summary>
    ''' These control references are declared WithEvents so the window can handle their events
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents RetweeterHostGrid As Grid
    Friend WithEvents FooterGrid As Grid
    Friend WithEvents ToolbarGrid As Grid
    Friend WithEvents ContentGrid As Grid
    Friend WithEvents ImageGrid As Grid
    Friend WithEvents RetweeterHostButton As Button
    Friend WithEvents SaveButton3 As Button
    Friend WithEvents LoadButton As Button
    Friend WithEvents ExportButton2 As Button
    Friend WithEvents PreviewButton As Button
    Friend WithEvents AddButton As Button
    Friend WithEvents SourceButton As Button
    Friend WithEvents RemoveButton As Button
    Friend WithEvents ConfirmButton2 As Button
    Friend WithEvents SelectionGrid As Grid
    Friend WithEvents SourceGrid As Grid
    Friend WithEvents CountGrid As Grid
    Friend WithEvents RetweeterListView As ListView
    Friend WithEvents RetweeterContextMenu As ContextMenu
    Friend WithEvents RetweeterMenuItem As MenuItem
    Friend WithEvents ActionGrid As Button
    Friend WithEvents RetweeterSearchTextBox As TextBox
    Friend WithEvents NextButton2 As Button
    Friend WithEvents DetailGrid2 As Grid
    Friend WithEvents RetweeterLabel As Label
    Friend WithEvents RetweetCountButton As Button
    Friend WithEvents TotalLabel2 As Label
    Friend WithEvents RetweeterCheckBox As CheckBox
    Friend WithEvents NameTextBox2 As TextBox
    Friend WithEvents CounterLabel As Label
    Friend WithEvents RootGrid As Grid

    ''' <summary>
    ''' The reset of unchecked tiles runs before the dimming, so it cannot undo the shade set on the
    ''' clicked tile.
    ''' </summary>
    Private Sub OnImageClicked(sender As Object, e As System.Windows.RoutedEventArgs)
        ClearUncheckedRetweeters()
        ShowImageDimmed(sender)

        Dim imageContent As New Object
        Dim tile As Object = sender

        ' The tile and its Content are late-bound, so the named part is looked up at run time. If
        ' that part is not an Image, the preview and the retweet-now button stay unchanged.
        imageContent = tile.Content("retweeterImage")
        If TypeOf imageContent Is Image Then
            Dim ImageControl As Image = TryCast(imageContent, Image)
            retweeterImagePrev.Source = ImageControl.Source
            ' The source is stored as text so OnRetweetNowClick can pass it on with
            ' CStr(retweeterImagePrev.Tag).
            retweeterImagePrev.Tag = ImageControl.Source.ToString
            retweetNowBtn.Visibility = Windows.Visibility.Visible
        End If

    End Sub


    Private Sub ShowImageDimmed(sender As Object)
        Dim shadePart As Object = New Object
        Dim tile As Object = sender

        ' An opacity of 0.5 marks the clicked tile, and ClearUncheckedRetweeters sets it back to
        ' 0.
        shadePart = tile.Content("retweeterShade")
        If TypeOf shadePart Is Grid Then
            Dim partGrid As Grid = TryCast(shadePart, Grid)
            partGrid.Opacity = 0.5
        End If

    End Sub

    Private Sub ClearUncheckedRetweeters()
        For Each retweet As Object In retweeterWrapPanelCont.Children
            ' Only tiles whose IsChecked is False are reset: their shade goes back to fully
            ' transparent and their marker is hidden, while other tiles keep their look.
            If retweet.IsChecked = False Then
                If retweet.Content <> "" Then
                    retweet.Content = ""
                End If
                Dim shadePart As Object = New Object
                shadePart = retweet.content("retweeterShade")
                If TypeOf shadePart Is Grid Then
                    Dim partGrid As Grid = TryCast(shadePart, Grid)
                    partGrid.Opacity = 0
                End If
                Dim markerPart As New Object
                markerPart = retweet.content("retweeterMarker")
                If TypeOf markerPart Is Grid Then
                    Dim partGrid As Grid = TryCast(markerPart, Grid)
                    partGrid.Visibility = Windows.Visibility.Hidden
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' IsChecked is used inverted here. A tile found as "True" is highlighted, set to "False" and
    ''' its marker Tag added to _selectedRetweets. A tile found as "False" is restyled, its tag
    ''' removed and it is set back to "True".
    ''' </summary>
    Private Sub ToggleRetweeter(sender As Object)

        Dim markerPart As Object = New Object
        Dim marker As Grid
        markerPart = sender.Content("retweeterMarker")

        If TypeOf markerPart Is Grid Then
            marker = TryCast(markerPart, Grid)
            If sender.IsChecked = "True" Or sender.isChecked = "True" Then
                HighlightThumbnail(sender)
                sender.IsChecked = "False"
                ' The Contains check keeps each tag in the list at most once, so the count taken
                ' below equals the number of distinct selected tiles.
                If Not _selectedRetweets.Contains(marker.Tag) Then
                    _selectedRetweets.Add(marker.Tag)
                End If
            ElseIf sender.Ischecked = "False" Then
                ResetTileStyle(sender)
                _selectedRetweets.Remove(marker.Tag)
                ' The value passes through Nothing before "True", so the last assignment is a
                ' change even when the value was already "True".
                sender.IsChecked = Nothing
                sender.IsChecked = "True"
            End If
            ' The selected count always mirrors the list size after a change, and the delete button
            ' depends on it.
            _retweeterSelectedCount = _selectedRetweets.Count
            updateRetweeterCounter()
        End If
    End Sub

    Public Sub updateRetweeterCounter()
        ' The text comes from retweeterCounterTxt, so _retweeterSelectedCount and _retweeterTotal
        ' must be set before this call.
        retweeterCounterLbl.Content = Me.retweeterCounterTxt
        ' The delete button is enabled only when at least one retweeter is selected.
        If _retweeterSelectedCount > 0 Then
            retweeterTrashBtn.IsEnabled = True
        Else
            retweeterTrashBtn.IsEnabled = False
        End If

    End Sub

    ''' <summary>
    ''' Marks every tile whose marker part is a Grid as selected, using the same "False" state that
    ''' ToggleRetweeter gives selected tiles. Tags already in the list are skipped, so running it
    ''' twice adds nothing.
    ''' </summary>
    Private Sub SelectAllRetweeters()
        For Each retweet As Object In retweeterWrapPanelCont.Children
            Dim markerPart As New Object
            Dim marker As Grid
            markerPart = retweet.content("retweeterMarker")

            If TypeOf markerPart Is Grid Then
                marker = TryCast(markerPart, Grid)
                HighlightThumbnail(retweet)
                retweet.IsChecked = "False"
                If _selectedRetweets.Contains(marker.Tag) Then
                    Continue For
                End If
                _selectedRetweets.Add(marker.Tag)
            End If
        Next
        _retweeterSelectedCount = _selectedRetweets.Count
        updateRetweeterCounter()
    End Sub

    ''' <summary>
    ''' Reverses SelectAllRetweeters: every tile with a marker Grid is unhighlighted, has its tag
    ''' removed and gets its IsChecked set back to "True".
    ''' </summary>
    Private Sub DeselectAllRetweeters()
        For Each retweet As Object In retweeterWrapPanelCont.Children
            Dim markerPart As New Object
            Dim marker As Grid
            markerPart = retweet.content("retweeterMarker")

            If TypeOf markerPart Is Grid Then
                marker = TryCast(markerPart, Grid)
                UnhighlightThumbnail(retweet)
                _selectedRetweets.Remove(marker.Tag)
                retweet.IsChecked = Nothing
                retweet.IsChecked = "True"
            End If
        Next
        _retweeterSelectedCount = _selectedRetweets.Count
        updateRetweeterCounter()
    End Sub

    Public ReadOnly Property retweeterCounterTxt As String
        Get
            ' For example, 3 selected of 10 tiles give "3 from 10 selected".
            Return _retweeterSelectedCount & " from " & _retweeterTotal & " selected"
        End Get
    End Property

    Private Sub ConfirmDeleteRetweeters()
        Dim resp As MsgBoxResult
        Dim templist As New List(Of String)


        ' This copies the reference, not the list, so templist is _selectedRetweets itself.
        ' resetRetweeterCounter clears it, which is why that call waits until after
        ' DeleteRetweeterTweets has used it.
        templist = _selectedRetweets
        ' With nothing selected the prompt still appears and reads 0, but the Count check below
        ' stops any delete.
        resp = MsgBox("Are you sure you want to delete " & templist.Count & " branch(es)", MsgBoxStyle.YesNo, "Delete retweeter")


        If resp = MsgBoxResult.Yes Then
            If templist.Count > 0 Then
                ' The counter is reset and the tiles are refilled only when DeleteRetweeterTweets
                ' returns True; otherwise the selection stays as it was.
                If _scheduler.DeleteRetweeterTweets(templist) Then
                    resetRetweeterCounter()
                    updateRetweeterCounter()
                    fillRetweeter()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears the selection and zeroes both the selected and the total counts, so the label reads
    ''' "0 from 0 selected" until something sets _retweeterTotal again.
    ''' </summary>
    Public Sub resetRetweeterCounter()
        _selectedRetweets.Clear()
        _retweeterTotal = 0
        _retweeterSelectedCount = 0
        updateRetweeterCounter()
    End Sub

    Private Sub OnRetweeterDeleteClick(sender As Object, e As System.Windows.RoutedEventArgs)
        ConfirmDeleteRetweeters()
    End Sub

    Private Sub OnRetweeterAccountChanged(sender As Object, e As System.Windows.Controls.SelectionChangedEventArgs)

        ' Index 0 counts as no account chosen. Only a later entry enables retweeting now and the
        ' count box, and filters by that screen name.
        If RetweeterAccountsCombo.SelectedIndex > 0 Then
            retweetNowBtn.IsEnabled = True
            nbr_rtwToSearch.IsEnabled = True
            ' The screen name is the text of the chosen item's Content, and it goes to
            ' GetRetweeterTweets before fillRetweeter redraws the tiles.
            Dim screenName As String = RetweeterAccountsCombo.SelectedItem.Content.ToString
            _scheduler.GetRetweeterTweets(screenName)
        Else
            retweetNowBtn.IsEnabled = False
            nbr_rtwToSearch.Text = String.Empty
            nbr_rtwToSearch.IsEnabled = False
        End If
        ' fillRetweeter runs on both branches, so the tiles are redrawn even when the choice goes
        ' back to index 0.
        fillRetweeter()

    End Sub

    Private Sub OnRetweetNowClick(sender As Object, e As System.Windows.RoutedEventArgs)
        If RetweeterAccountsCombo.SelectedIndex > 0 Then
            Dim screenName As String = RetweeterAccountsCombo.SelectedItem.Content.ToString
            ' The image is identified by the source text that OnImageClicked stored in the
            ' preview's Tag. Without an account past index 0, nothing is sent.
            _scheduler.BeginRetweetNow(CStr(retweeterImagePrev.Tag), screenName)
        End If
    End Sub

    Private Sub OnIncrementClicked(sender As Object, e As System.Windows.RoutedEventArgs)
        ' Unlike the retweet handlers, the count handlers read SelectedItem without checking
        ' SelectedIndex. The increment handler passes a step of 1 and the decrement handler passes
        ' 0, and ShowRetweeterCount runs after each step.
        Dim screenName As String = RetweeterAccountsCombo.SelectedItem.Content.ToString
        _scheduler.StepRetweeterCount(1, screenName)
        _scheduler.ShowRetweeterCount()
    End Sub

    Private Sub OnDecrementClicked(sender As Object, e As System.Windows.RoutedEventArgs)
        Dim screenName As String = RetweeterAccountsCombo.SelectedItem.Content.ToString
        _scheduler.StepRetweeterCount(0, screenName)
        _scheduler.ShowRetweeterCount()
    End Sub

    Private Sub OnCountKeyDown(sender As Object, e As System.Windows.Input.KeyEventArgs)
        If e.Key = Key.Enter Then
            Dim screenName As String = RetweeterAccountsCombo.SelectedItem.Content.ToString
            Dim tweetCount As Integer
            ' For example, typing 25 and pressing Enter parses to 25 and calls
            ' SetRetweeterCount(25, name). Text that does not parse, or a False result, skips the
            ' display and leaves focus in the box.
            If Integer.TryParse(nbr_rtwToSearch.Text, tweetCount) AndAlso _scheduler.SetRetweeterCount(tweetCount, screenName) Then
                _scheduler.ShowRetweeterCount()
                retweetNowBtn.Focus()
            End If

        End If
    End Sub


    Private Sub OnNextPageClicked(sender As Object, e As System.Windows.RoutedEventArgs)
        ' StepGalleryPage gets 1 here and 0 from the previous-page handler as its direction, with
        ' the gallery profile read from _appSettings on each click.
        _dataGateway.StepGalleryPage(1, _appSettings.GetGalleryProfile())
    End Sub

    Private Sub OnPreviousPageClicked(sender As Object, e As System.Windows.RoutedEventArgs)
        _dataGateway.StepGalleryPage(0, _appSettings.GetGalleryProfile())
    End Sub


End Class
