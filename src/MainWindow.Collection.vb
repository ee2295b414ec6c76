' Shows one page of image thumbnails for the collection folder chosen in the folder list, and
' tracks which images the user has selected. RefreshCollection asks _dataGateway for one page of
' rows, using _collectionPage and the thumbs-per-page setting. It builds a card through
' _itemFactory for each row whose file exists on disk, then wires the mouse and focus handlers.
' Selected file names live in _collectionSelection, which persists across pages, while each card's
' Tag string records its visual state. Select and deselect keep that list and the counter label in
' step. Changing folder clears the selection and resets the page before the reload.
Imports System.IO
Imports System.ComponentModel
Imports System.Windows.Threading
Imports Microsoft.Win32
Imports System.Management
Imports System.Data
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input
Imports System.Windows.Media
Imports System.Windows.Media.Imaging

Partial Public Class MainWindow
    Inherits Window

    ''' <summary>
    ''' Total item count the gateway reports for the current folder. It is reset to 0 on every
    ''' refresh and drives the page count, the counter and the empty-folder message.
    ''' </summary>
    Private _totalCollectionItems As Integer

    ''' <summary>
    ''' The folder name comes from index 1 of the selected item through late binding, so each item
    ''' must be indexable with at least two entries. When the selection becomes empty, nothing is
    ''' reloaded.
    ''' </summary>
    Private Sub OnFolderSelectionChanged(sender As Object, ByVal e As System.Windows.Controls.SelectionChangedEventArgs)
        Dim folderList As ListView = sender
        If folderList.SelectedItems.Count > 0 Then
            _appSettings.SetCollectionFolder(sender.SelectedItem(1).ToString)
            ' The label below is shown only when the stored folder equals one fixed value, and it
            ' is hidden for every other folder.
            If _appSettings.GetCollectionFolder() = ResourceStrings.DecodeString(-1084489577) Then
                downloadSkippedLbl1.Visibility = System.Windows.Visibility.Visible
            Else

                downloadSkippedLbl1.Visibility = System.Windows.Visibility.Hidden
            End If
            ' A new folder starts clean: the selection and counter are cleared, cards deselected, and
            ' paging reset to the first page before the reload.
            resetCollectionCounter()
            ' DeselectAll runs over the old folder's cards while they are still on the panel, so
            ' their borders and Tags are reset before RefreshCollection clears them.
            DeselectAll()
            ' Page 0 gives a row offset of 0, so the new folder opens on its first page.
            _collectionPage = 0

            collectionScrollView.ScrollToHome()

            ' The preview is cleared so it does not keep showing an image from the previous
            ' folder.
            collectionPreviewImg.Source = Nothing

            RefreshCollection()
        End If
    End Sub
    ''' <summary>
    ''' Moves the selected files to the folder named by the text of the combo's selected entry.
    ''' </summary>
    Private Sub OnMoveImagesClick(sender As Object, e As System.Windows.RoutedEventArgs)
        Dim getSelection As New List(Of String)

        ' The action is skipped when no page entry is selected, or it equals one fixed value.
        If foldersCombo.SelectedItem IsNot Nothing AndAlso foldersCombo.SelectedItem.ToString <> ResourceStrings.DecodeString(-1084473249) Then
            getSelection = GetSelectedNames()
            ' The selection is cleared and the page reloaded only when the gateway call returns
            ' True; on False the cards and selection stay as they are.
            If _dataGateway.MoveCollectionImages(getSelection, foldersCombo.SelectedItem.ToString) Then
                DeselectAll()
                RefreshCollection()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Declared As Object; the caller assigns the result to a List(Of String), which works through
    ''' late binding only while the runtime value is such a list.
    ''' </summary>
    Private Function GetSelectedNames() As Object
        ' This is the selection list itself, not a copy, so later changes to the list show
        ' through it.
        Return _collectionSelection 'returns list of string 
    End Function
    ''' <summary>
    ''' Text is selected count, "/", total, then the folder name with no separator. For example, 3
    ''' selected of 40 in folder Cats reads "3/40Cats".
    ''' </summary>
    Public ReadOnly Property collectionCounterTxt As String
        Get
            Return _collectionSelectedCount & "/" & _collectionTotal & "" & _appSettings.GetCollectionFolder()
        End Get

    End Property
    ''' <summary>
    ''' Updates the collection counter. The counter shows total number of items selected and total number of items for the gallery filters
    ''' </summary>

    Public Sub updateCollectionCounter()
        ' The selected count always comes from the selection itself, so it cannot drift from
        ' _collectionSelection.
        _collectionSelectedCount = _collectionSelection.Count
        collectionCounterLbl.Content = collectionCounterTxt

        ' Add-to-tweets needs at least one selected item and an entry other than the first in
        ' AccountsListCombo.
        If _collectionSelectedCount > 0 And AccountsListCombo.SelectedIndex > 0 Then
            collectionAddToTweetBtn.IsEnabled = True
        Else
            collectionAddToTweetBtn.IsEnabled = False
        End If
    End Sub


    ''' <summary>
    ''' Resets the collection counter. Used when user close or clear collection.
    ''' </summary>
    Public Sub resetCollectionCounter()
        _collectionSelection.Clear()
        _collectionTotal = 0
        _collectionSelectedCount = 0
        collectionCounterLbl.Content = galleryCounterTxt
    End Sub
    ''' <summary>
    ''' Reloads the current page; the page index and the selection are kept.
    ''' </summary>
    Private Sub OnRefreshClick(sender As Object, e As System.Windows.RoutedEventArgs)
        RefreshCollection()
    End Sub
    ''' <summary>
    ''' Rebuilds the page so that the filter checkbox takes effect; _collectionPage is not reset.
    ''' </summary>
    Private Sub OnFilterToggled(sender As Object, e As System.Windows.RoutedEventArgs)

        RefreshCollection()

    End Sub
    ''' <summary>
    ''' Rebuilds the thumbnail panel for the current page: it fetches the rows, loads the folder
    ''' total, updates the counter, builds one card per existing file, and sets the page label and
    ''' the navigation arrows.
    ''' </summary>
    Private Sub RefreshCollection()
        If collectionWrapPanelCont.Children.Count > 0 Then
            collectionWrapPanelCont.Children.Clear()
        End If
        Dim tempDataset As New DataSet

        Dim tempTable As DataTable

        ' Rows to skip before this page. For example, page index 2 with 24 thumbs per page skips
        ' 48 rows.
        Dim rowOffset As Integer = _collectionPage * _appSettings.GetThumbsPerPage()

        ' _searchFilter is applied only when an account other than the first is chosen and the
        ' filter checkbox is checked. An unset IsChecked counts as False in VB, so it uses the
        ' unfiltered call.
        If AccountsListCombo.SelectedIndex > 0 Then
            If collectionFilterChkbox.IsChecked Then
                tempDataset = _dataGateway.GetCollectionImages(_appSettings.GetCollectionFolder(), _searchFilter, _appSettings.GetThumbsPerPage(), rowOffset)

            Else
                tempDataset = _dataGateway.GetCollectionImages(_appSettings.GetCollectionFolder(), _appSettings.GetThumbsPerPage(), rowOffset)
            End If
        Else
            tempDataset = _dataGateway.GetCollectionImages(_appSettings.GetCollectionFolder(), _appSettings.GetThumbsPerPage(), rowOffset)
        End If

        tempTable = New DataTable

        ' The page's rows are read from one named table in the returned DataSet. The loop below
        ' looks the table up by the same name again.
        tempTable = tempDataset.Tables(ResourceStrings.DecodeString(-1084485804))

        _totalCollectionItems = 0

        ' VB treats Nothing and an empty string as equal here, so an empty folder setting also
        ' skips the query and leaves the total at 0.
        If _appSettings.GetCollectionFolder() <> Nothing Then
            _totalCollectionItems = _dataGateway.GetCollectionTotalItems(_appSettings.GetCollectionFolder())
        End If

        ' The counter is updated before the cards are built. Its selected count already includes
        ' names kept from other pages.
        _collectionTotal = _totalCollectionItems
        updateCollectionCounter()
        ' The branch depends on the folder total, not on this page's rows. If every file on a page
        ' is missing from disk, the panel stays empty and shows no message.
        If _totalCollectionItems > 0 Then
            ' Numbers only the cards that are actually built, starting at 1, so skipped missing
            ' files leave no gaps.
            Dim count As Integer = 1
            For Each dr As DataRow In tempDataset.Tables(ResourceStrings.DecodeString(-1084485804)).Rows
                Dim imagePath As String

                ' Column 1 holds the file name relative to the download folder. The path is plain
                ' concatenation, so the download folder must end with a path separator.
                If Not IsDBNull(dr(1)) Then
                    imagePath = _appSettings.GetDownloadFolder() & dr(1)
                Else
                    imagePath = _appSettings.GetDownloadFolder() & ResourceStrings.DecodeString(-1084469411)
                End If

                Dim fileExists As Boolean
                fileExists = File.Exists(imagePath)

                ' Rows whose file is missing on disk are skipped silently, with no card and no
                ' count.
                If fileExists Then
                    Dim collectionGrid As Grid = CType(_itemFactory.BuildImageCardWithPath(dr(1), count), Grid)

                    ' Names selected on other pages are marked again when this page is rebuilt, so a
                    ' selection survives paging. SelectThumbnail checks Contains, so it adds no
                    ' duplicate.
                    If _collectionSelection.Contains(dr(1)) Then
                        collectionGrid.Tag = ResourceStrings.DecodeString(-1084473213)
                        SelectThumbnail(collectionGrid)
                    End If
                    collectionWrapPanelCont.Children.Add(collectionGrid)
                    ' Handlers are attached to each new card. The cards are dropped when the panel
                    ' is cleared at the next refresh.
                    AddHandler collectionGrid.MouseEnter, AddressOf OnThumbnailMouseEnter
                    AddHandler collectionGrid.MouseLeave, AddressOf OnThumbnailMouseLeave

                    AddHandler collectionGrid.MouseLeftButtonDown, AddressOf OnThumbnailLeftButtonDown
                    AddHandler collectionGrid.MouseRightButtonDown, AddressOf OnThumbnailRightButtonDown
                    AddHandler collectionGrid.MouseDown, AddressOf OnThumbnailMouseDown
                    AddHandler collectionGrid.GotFocus, AddressOf OnThumbnailGotFocus
                    count += 1
                End If
            Next
        Else
            ' Shown only when the folder total is 0, including when no folder is set.
            Dim emptyResultTxt As New Label
            emptyResultTxt.Content = "Ops, it seem we cannot find any files under the folder : " & _appSettings.GetCollectionFolder() & ". Please check back again."
            emptyResultTxt.FontSize = 25
            emptyResultTxt.Foreground = New SolidColorBrush(Colors.Tan)
            collectionWrapPanelCont.Children.Add(emptyResultTxt)


        End If

        Dim forwardAvailable As Boolean = False
        Dim BackwardAvailable As Boolean = False

        Dim temppage As Integer = _collectionPage

        If temppage = 0 Then
            temppage = 1
        End If
        ' Division of the two Integers gives a Double. For example, 50 items at 24 per page gives
        ' 2.083, which rounds up to 3 pages, so the first page reads "1/3". With no items the
        ' label reads "1/0".
        Dim pageTotal As Double = _totalCollectionItems / _appSettings.GetThumbsPerPage()
        CollectionPageInfoLbl.Content = (_collectionPage + 1) & "/" & Math.Ceiling(pageTotal)

        ' Forward is offered only while a later page exists. With 3 pages it is enabled on pages 1
        ' and 2 (_collectionPage 0 and 1) and disabled on page 3.
        If Math.Ceiling(pageTotal) > 1 And _collectionPage + 1 < Math.Ceiling(pageTotal) Then
            forwardAvailable = True
        End If

        ' Back is offered on every page after the first.
        If _collectionPage > 0 Then
            BackwardAvailable = True
        End If

        ' The DataSet is disposed only after every row has been turned into a card.
        tempDataset.Dispose()
        GC.Collect()

        updateCollectionNavControl(BackwardAvailable, forwardAvailable)


    End Sub
    ''' <summary>
    ''' On hover, the overlay child is faded to 0.1 unless a property read by name equals the value
    ''' OnThumbnailGotFocus writes to Tag. If the right button is held while entering, the card is
    ''' toggled, so a right-drag across cards toggles each one it enters.
    ''' </summary>
    Private Sub OnThumbnailMouseEnter(sender As Object, e As System.Windows.RoutedEventArgs)
        If CallByName(sender, ResourceStrings.DecodeString(-1084487204), CallType.Get) <> ResourceStrings.DecodeString(-1084482778) Then
            Dim currentGridItem = New Object()
            currentGridItem = sender.FindName(ResourceStrings.DecodeString(-1084474686))
            If TypeOf currentGridItem Is Grid Then
                Dim hoverGrid As Grid = TryCast(currentGridItem, Grid)
                hoverGrid.Opacity = 0.1
            End If
        End If
        If Mouse.RightButton = MouseButtonState.Pressed Then
            If sender.Tag = ResourceStrings.DecodeString(-1084474620) Or sender.Tag = ResourceStrings.DecodeString(-1084482778) Then
                ' Unlike ToggleThumbnail, this drag path calls ResetUnfocusedCards before changing
                ' the card's selection.
                ResetUnfocusedCards()
                SelectThumbnail(sender)
                sender.Tag = ResourceStrings.DecodeString(-1084473213)
            Else
                If sender.Tag = ResourceStrings.DecodeString(-1084473213) Then
                    ' Before deselecting, a property named by a decoded string is cleared to
                    ' Nothing through CallByName.
                    CallByName(sender, ResourceStrings.DecodeString(-1084473230), CallType.Set, New Object() {Nothing})
                    ResetUnfocusedCards()
                    DeselectThumbnail(sender)
                    sender.Tag = ResourceStrings.DecodeString(-1084474620)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Hides the hover overlay with the same check as OnThumbnailMouseEnter. A card that fails the
    ''' check keeps its overlay opacity.
    ''' </summary>
    Private Sub OnThumbnailMouseLeave(sender As Object, e As System.Windows.RoutedEventArgs)
        Dim currentGridItem = New Object()
        If CallByName(sender, ResourceStrings.DecodeString(-1084487204), CallType.Get) <> ResourceStrings.DecodeString(-1084482778) Then
            currentGridItem = sender.FindName(ResourceStrings.DecodeString(-1084474686))
            If TypeOf currentGridItem Is Grid Then
                Dim hoverGrid As Grid = TryCast(currentGridItem, Grid)
                hoverGrid.Opacity = 0
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs when a card gains focus. It loads the full-size preview, sets the overlay to 0.5 and
    ''' records one child's Tag in _lastTagIndex. It then either toggles the selection (Ctrl held)
    ''' or resets the other cards and marks this one.
    ''' </summary>
    Private Sub OnThumbnailGotFocus(sender As Object, e As System.Windows.RoutedEventArgs)


        Dim currentGridItem = New Object()
        currentGridItem = New Object()

        ' The inner grid's Tag holds the file name relative to the folder from GetDownloadFolder. It is used
        ' both for the preview path and as the key in _collectionSelection.
        currentGridItem = sender.FindName(ResourceStrings.DecodeString(-1084474689))

        If TypeOf currentGridItem Is Grid Then
            Dim currentGrid As Grid = TryCast(currentGridItem, Grid)
            Dim displayPath As String = _appSettings.GetDownloadFolder() & currentGrid.Tag
            Dim higherRes As New BitmapImage
            higherRes.BeginInit()
            ' Uri needs an absolute path here, so a relative download folder would make the
            ' constructor throw.
            higherRes.UriSource = New Uri(displayPath)
            higherRes.EndInit()
            collectionPreviewImg.Source = higherRes
        End If

        currentGridItem = New Object()
        currentGridItem = sender.FindName(ResourceStrings.DecodeString(-1084474686))


        If TypeOf currentGridItem Is Grid Then
            Dim currentGrid As Grid = TryCast(currentGridItem, Grid)

            currentGrid.Opacity = 0.5
        End If


        currentGridItem = New Object()
        currentGridItem = sender.FindName(ResourceStrings.DecodeString(-1084474717))

        If TypeOf currentGridItem Is Grid Then
            Dim currentGrid As Grid = TryCast(currentGridItem, Grid)

            ' _lastTagIndex takes the Tag of a separate named child, not of the inner grid used
            ' for the preview.
            _lastTagIndex = currentGrid.Tag
        End If


        ' While _ctrlDown is True, focusing toggles the card and keeps the other cards as they
        ' are, so the selection grows. Otherwise the other cards are reset and this card is marked
        ' focused, unless it already carries the selected value.
        If _ctrlDown Then
            ToggleThumbnail(sender)
        Else
            ResetUnfocusedCards()


            If sender.Tag <> ResourceStrings.DecodeString(-1084473213) Then
                sender.Tag = ResourceStrings.DecodeString(-1084482778)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Moves keyboard focus to the card. When that succeeds, GotFocus runs, so a click reaches the
    ''' preview and selection logic in OnThumbnailGotFocus.
    ''' </summary>
    Private Sub OnThumbnailMouseDown(sender As Object, e As System.Windows.RoutedEventArgs)
        sender.Focus()
    End Sub
    Private Sub OnThumbnailLeftButtonDown(sender As Object, e As System.Windows.RoutedEventArgs)
    End Sub

    ''' <summary>
    ''' A right click toggles the card's selection without resetting the other cards.
    ''' </summary>
    Private Sub OnThumbnailRightButtonDown(sender As Object, e As System.Windows.RoutedEventArgs)
        ToggleThumbnail(sender)
    End Sub
    ''' <summary>
    ''' Acts on three Tag values. The deselected and focused values lead to a select, and the
    ''' selected value leads to a deselect. Any other Tag leaves the card unchanged.
    ''' </summary>
    Private Sub ToggleThumbnail(ByVal e As Object)

        If e.Tag = ResourceStrings.DecodeString(-1084474620) Or e.Tag = ResourceStrings.DecodeString(-1084482778) Then

            SelectThumbnail(e)
            e.Tag = ResourceStrings.DecodeString(-1084473213)

        Else

            If e.Tag = ResourceStrings.DecodeString(-1084473213) Then
                CallByName(e, ResourceStrings.DecodeString(-1084473230), CallType.Set, New Object() {Nothing})
                DeselectThumbnail(e)
                e.Tag = ResourceStrings.DecodeString(-1084474620)

            End If
        End If
    End Sub
    ''' <summary>
    ''' Marks only the cards on the current page. Rows on other pages are not added to
    ''' _collectionSelection.
    ''' </summary>
    Private Sub SelectAll()
        For Each collectionGriditem As Object In collectionWrapPanelCont.Children

            SelectThumbnail(collectionGriditem)
            collectionGriditem.Tag = ResourceStrings.DecodeString(-1084473213)

        Next
    End Sub
    ''' <summary>
    ''' Clears only the cards on the panel. Names selected on other pages stay in
    ''' _collectionSelection until resetCollectionCounter clears the list.
    ''' </summary>
    Private Sub DeselectAll()
        For Each collectionGriditem As Object In collectionWrapPanelCont.Children

            DeselectThumbnail(collectionGriditem)
            collectionGriditem.Tag = ResourceStrings.DecodeString(-1084474620)


        Next
    End Sub
    ''' <summary>
    ''' Adds the card's file name to the selection only if absent, so repeated selection does not
    ''' inflate the counter.
    ''' </summary>
    Private Sub SelectThumbnail(e As Object)
        ' Each part is found with FindName and is optional: a missing part gives Nothing, fails
        ' the TypeOf test and is skipped.
        Dim currentGridItem = New Object()
        currentGridItem = e.FindName(ResourceStrings.DecodeString(-1084474602))

        If TypeOf currentGridItem Is Border Then
            Dim borderItem As Border = TryCast(currentGridItem, Border)
            borderItem.BorderBrush = New SolidColorBrush(Colors.WhiteSmoke)
        End If


        currentGridItem = e.FindName(ResourceStrings.DecodeString(-1084474689))

        If TypeOf currentGridItem Is Grid Then
            Dim currentGrid As Grid = TryCast(currentGridItem, Grid)

            If _collectionSelection.Contains(currentGrid.Tag) = False Then
                _collectionSelection.Add(currentGrid.Tag)
                updateCollectionCounter()
            End If
        End If

        currentGridItem = e.FindName(ResourceStrings.DecodeString(-1084474592))

        If TypeOf currentGridItem Is Border Then
            Dim borderItem As Border = TryCast(currentGridItem, Border)
            borderItem.BorderBrush = New SolidColorBrush(Colors.Black)
        End If

        currentGridItem = e.FindName(ResourceStrings.DecodeString(-1084474573))

        If TypeOf currentGridItem Is Image Then
            Dim thumbImage As Image = TryCast(currentGridItem, Image)

        End If
    End Sub
    ''' <summary>
    ''' Also clears the outer border's Effect. The counter is refreshed even when the name was not
    ''' in the list.
    ''' </summary>
    Private Sub DeselectThumbnail(e As Object)
        Dim currentGridItem = New Object()
        currentGridItem = e.FindName(ResourceStrings.DecodeString(-1084474602))

        If TypeOf currentGridItem Is Border Then
            Dim borderItem As Border = TryCast(currentGridItem, Border)
            borderItem.Effect = Nothing
            borderItem.BorderBrush = Nothing
        End If

        currentGridItem = e.FindName(ResourceStrings.DecodeString(-1084474689))

        If TypeOf currentGridItem Is Grid Then
            Dim currentGrid As Grid = TryCast(currentGridItem, Grid)
            ' Removing a name that is not selected leaves the list unchanged, so deselecting an
            ' unselected card is harmless.
            _collectionSelection.Remove(currentGrid.Tag)
            updateCollectionCounter()
        End If

        currentGridItem = e.FindName(ResourceStrings.DecodeString(-1084474592))

        If TypeOf currentGridItem Is Border Then
            Dim borderItem As Border = TryCast(currentGridItem, Border)
            borderItem.BorderBrush = Nothing
        End If

        currentGridItem = e.FindName(ResourceStrings.DecodeString(-1084474573))

        If TypeOf currentGridItem Is Image Then
            Dim thumbImage As Image = TryCast(currentGridItem, Image)


        End If
    End Sub
    ''' <summary>
    ''' Changes only the borders and the Tag; the selection and counter are not touched, unlike
    ''' SelectThumbnail.
    ''' </summary>
    Private Sub HighlightThumbnail(e As Object)
        ' The Tag is set only when the outer border part is found, so a card without it keeps its
        ' old Tag.
        Dim currentGridItem = New Object()
        currentGridItem = e.FindName(ResourceStrings.DecodeString(-1084474602))

        If TypeOf currentGridItem Is Border Then
            Dim borderItem As Border = TryCast(currentGridItem, Border)
            borderItem.BorderBrush = New SolidColorBrush(Colors.WhiteSmoke)
            e.Tag = ResourceStrings.DecodeString(-1084473213)
        End If

        currentGridItem = e.FindName(ResourceStrings.DecodeString(-1084474592))

        If TypeOf currentGridItem Is Border Then
            Dim borderItem As Border = TryCast(currentGridItem, Border)
            borderItem.BorderBrush = New SolidColorBrush(Colors.Black)
        End If

        currentGridItem = e.FindName(ResourceStrings.DecodeString(-1084474573))

        If TypeOf currentGridItem Is Image Then
            Dim thumbImage As Image = TryCast(currentGridItem, Image)

        End If
    End Sub
    ''' <summary>
    ''' Mirrors HighlightThumbnail and likewise leaves the selection and counter unchanged.
    ''' </summary>
    Private Sub UnhighlightThumbnail(e As Object)
        Dim currentGridItem = New Object()
        currentGridItem = e.FindName(ResourceStrings.DecodeString(-1084474602))

        If TypeOf currentGridItem Is Border Then
            Dim borderItem As Border = TryCast(currentGridItem, Border)
            borderItem.Effect = Nothing
            borderItem.BorderBrush = Nothing
            e.Tag = ResourceStrings.DecodeString(-1084474620)
        End If

        currentGridItem = e.FindName(ResourceStrings.DecodeString(-1084474592))

        If TypeOf currentGridItem Is Border Then
            Dim borderItem As Border = TryCast(currentGridItem, Border)
            borderItem.BorderBrush = Nothing
        End If

        currentGridItem = e.FindName(ResourceStrings.DecodeString(-1084474573))

        If TypeOf currentGridItem Is Image Then
            Dim thumbImage As Image = TryCast(currentGridItem, Image)

        End If
    End Sub
    ''' <summary>
    ''' Returns the _cachedNames field as Object; callers need late binding or a cast to use it.
    ''' </summary>
    Private Function GetCachedNames() As Object
        Return _cachedNames
    End Function
    Private Sub ReadVisibility()
        Dim isShown As Boolean = collectionWrapPanelCont.IsVisible
    End Sub
End Class
