' Drives the image gallery's tiles and the folder and account lists beside it. Each tile keeps its
' state in its own Tag ("S" when selected, "C" or "False" when not), and an overlay grid and a
' detail grid show that state. The detail grid's Tag holds the tile's name. Selecting or clearing
' a tile adds or removes that name in the shared _cachedNames list, and _selectedCount and the
' counter are then refreshed from it. Move and delete actions read those names and pass them to
' _dataGateway. The folder handlers change folders and media through _dataGateway, delete files
' under the download folder, and then rebind the list view and combos.
Imports System.IO
Imports System.IO.Compression
Imports System.Management
Imports System.Media
Imports System.Resources
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Controls.Primitives
Imports System.Windows.Input
Imports System.Windows.Media.Animation
Imports LinqToTwitter
Imports LinqToTwitter.OAuth
Imports Microsoft.Win32


Partial Public Class MainWindow
    Inherits Window

#Region "Gallery tile handlers"
    ''' <summary>
    ''' Every tile handler takes the tile as a late-bound Object, so FindName and Tag resolve at run
    ''' time; Tag "S" marks a selected tile.
    ''' </summary>
    Private Sub OnTileMouseEnter(ByVal sender As Object, ByVal e As RoutedEventArgs)
        ' Entering a tile with the right button held toggles it, so dragging across tiles with
        ' that button selects or clears each one passed over; otherwise an unselected tile gets a
        ' faint overlay at 0.1 opacity and its detail grid is shown.
        If Mouse.RightButton = MouseButtonState.Pressed Then
            ToggleTileSelection(sender)
        ElseIf sender.Tag <> "S" Then
            Dim _t As New Object
            _t = sender.FindName("grdGal_Item")
            If TypeOf (_t) Is Grid Then
                Dim _g As Grid = TryCast(_t, Grid)
                _g.Opacity = 0.1
            End If
            _t = sender.FindName("grdGal_ItemSelectedDetail")
            If TypeOf (_t) Is Grid Then
                Dim _g As Grid = TryCast(_t, Grid)
                _g.Visibility = Visibility.Visible
            End If
        End If
    End Sub

    Private Sub OnTileMouseLeave(ByVal sender As Object, ByVal e As RoutedEventArgs)
        ' Selected tiles keep their look. The overlay is cleared at once, but the detail grid is
        ' hidden only if the pointer is no longer over the tile.
        If sender.Tag <> "S" Then
            Dim _t As New Object
            _t = sender.FindName("grdGal_Item")
            If TypeOf (_t) Is Grid Then
                Dim _g As Grid = TryCast(_t, Grid)
                _g.Opacity = 0
            End If
            If sender.IsMouseOver = False Then
                _t = sender.FindName("grdGal_ItemSelectedDetail")
                If TypeOf (_t) Is Grid Then
                    Dim _g As Grid = TryCast(_t, Grid)
                    _g.Visibility = Visibility.Hidden
                End If
            End If
        End If
    End Sub

    Private Sub OnTileCtrlClick(ByVal sender As Object, ByVal e As RoutedEventArgs)
        ' A click toggles selection only while the _ctrlDown flag is set; a plain click does
        ' nothing here.
        If _ctrlDown Then
            ToggleTileSelection(sender)
        End If
    End Sub

    Private Sub OnDownloadToCollectionClick(sender As Object, e As RoutedEventArgs)

        Dim vl As List(Of String) = New List(Of String)
        ' The gathered names are moved into the current gallery profile, and nothing is called
        ' when the list is empty. On success the large preview is cleared, since its image may be
        ' one of those moved.
        vl = GetCachedNames()

        If vl.Count > 0 Then
            If _dataGateway.MoveGalleryImages(vl, _appSettings.GetGalleryProfile()) Then

                galleryImagePrev.Source = Nothing
                RefreshSelectionView()

            End If
        End If
    End Sub

    Private Sub OnGalleryDeleteClick(sender As Object, e As RoutedEventArgs)
        ConfirmDeleteGalleryImages()
    End Sub

    Private Sub ConfirmDeleteGalleryImages()

        Dim ms As MsgBoxResult

        Dim vl As List(Of String) = New List(Of String)
        vl = GetCachedNames()

        ' The prompt shows even when the count is zero, but a Yes with an empty list still deletes
        ' nothing.
        ms = MsgBox("Size of list to delete is " & vl.Count & ".. Is this correct?", MsgBoxStyle.YesNo, "Sure you want to proceed???")

        If ms = MsgBoxResult.Yes AndAlso vl.Count > 0 Then

            If _dataGateway.DeleteFiles(vl) Then

                ' After a successful delete the counter is reset and redrawn before the gallery is
                ' refilled.
                resetGalleryCounter()
                updateGalleryCounter()

                fillGallery()

            End If
        End If

    End Sub

    ''' <summary>
    ''' Half opacity marks the focused tile, against 0.1 on hover and 0 when dimmed.
    ''' </summary>
    Private Sub HighlightTile(e As Object)

        Dim _t As New Object
        _t = e.FindName("grdGal_Item")
        If TypeOf (_t) Is Grid Then
            Dim _g As Grid = TryCast(_t, Grid)
            _g.Opacity = 0.5
        End If

    End Sub

    ''' <summary>
    ''' Selected tiles are skipped. Every other tile is set to Tag "C", which also turns a "False"
    ''' tag into "C", and it loses its overlay and detail grid.
    ''' </summary>
    Private Sub DimAllTiles()

        For Each e In galleryWrapPanelCont.Children
            If e.Tag <> "S" Then
                If e.Tag <> "S" Then
                    e.Tag = "C"
                End If
                Dim _t As New Object
                _t = e.FindName("grdGal_Item")
                If TypeOf (_t) Is Grid Then
                    Dim _g As Grid = TryCast(_t, Grid)
                    _g.Opacity = 0
                End If
                _t = New Object
                _t = e.FindName("grdGal_ItemSelectedDetail")
                If TypeOf (_t) Is Grid Then
                    Dim _g As Grid = TryCast(_t, Grid)
                    _g.Visibility = Visibility.Hidden
                End If
            End If
        Next

    End Sub

    Private Sub OnTileGotFocus(sender As Object, ByVal e As RoutedEventArgs)
        ' Dimming runs first because it would reset this tile's overlay to 0 if it ran after the
        ' highlight; the tile's own image is then copied into the large preview.
        DimAllTiles()
        HighlightTile(sender)
        Dim _t As New Object
        _t = sender.FindName("aicCam_Image")
        If TypeOf (_t) Is Image Then
            Dim _i As Image = TryCast(_t, Image)
            galleryImagePrev.Source = _i.Source
        End If
    End Sub

    Private Sub OnTileRightClick(sender As Object, ByVal e As RoutedEventArgs)
        ToggleTileSelection(sender)
    End Sub
#End Region


#Region "Gallery tile selection"

    Private Sub OnTileMouseDown(ByVal sender As Object, ByVal e As RoutedEventArgs)
        ' Pressing a tile only gives it focus, and the highlight is left to the focus handling.
        sender.Focus()
    End Sub

    ''' <summary>
    ''' Flips one tile between selected and cleared, and only when the tile has a detail grid.
    ''' Selecting adds the grid's Tag name to _cachedNames once, and clearing removes it. Tags other
    ''' than "C", "False" or "S" leave the tile as it is, but the count is still recomputed. For
    ''' example, with three tiles selected, toggling one of them removes its name and sets
    ''' _selectedCount to 2.
    ''' </summary>
    Private Sub ToggleTileSelection(ByVal e As Object)

        Dim _t As New Object
        _t = e.FindName("grdGal_ItemSelectedDetail")
        If TypeOf (_t) Is Grid Then
            Dim _g As Grid = TryCast(_t, Grid)
            If e.Tag = "C" Or e.Tag = "False" Then
                HighlightThumbnail(e)
                e.Tag = "S"
                If _cachedNames.Contains(_g.Tag) Then
                Else
                    _cachedNames.Add(_g.Tag)
                End If
            ElseIf e.Tag = "S" Then
                ResetTileStyle(e)
                _cachedNames.Remove(_g.Tag)
                e.Effect = Nothing
                e.Tag = "C"
            End If
            _selectedCount = _cachedNames.Count
            updateGalleryCounter()
        End If

    End Sub

    ''' <summary>
    ''' Marks every tile that has a detail grid as selected. The Contains check keeps _cachedNames
    ''' free of duplicates, so a second run leaves the count unchanged.
    ''' </summary>
    Private Sub SelectAllTiles()

        For Each e In galleryWrapPanelCont.Children
            Dim _t As New Object
            _t = e.FindName("grdGal_ItemSelectedDetail")
            If TypeOf (_t) Is Grid Then
                Dim _g As Grid = TryCast(_t, Grid)
                HighlightThumbnail(e)
                e.Tag = "S"
                If _cachedNames.Contains(_g.Tag) Then
                Else
                    _cachedNames.Add(_g.Tag)
                End If
            End If
        Next

        _selectedCount = _cachedNames.Count
        updateGalleryCounter()

    End Sub

    ''' <summary>
    ''' Unlike DimAllTiles, this clears only the overlays of unselected tiles, leaving tags and
    ''' detail grids as they are.
    ''' </summary>
    Private Sub FadeOutTiles()
        For Each e In galleryWrapPanelCont.Children
            If e.Tag <> "S" Then
                Dim _t As New Object
                _t = e.FindName("grdGal_Item")
                If TypeOf (_t) Is Grid Then
                    Dim _g As Grid = TryCast(_t, Grid)
                    _g.Opacity = 0
                End If
            End If

        Next
    End Sub

    ''' <summary>
    ''' Only the names of tiles now in the panel are removed, so a name in _cachedNames from a tile
    ''' no longer shown stays counted in _selectedCount.
    ''' </summary>
    Private Sub DeselectAllTiles()

        For Each e In galleryWrapPanelCont.Children
            Dim _t As New Object
            _t = e.FindName("grdGal_ItemSelectedDetail")
            If TypeOf (_t) Is Grid Then
                Dim _g As Grid = TryCast(_t, Grid)
                UnhighlightThumbnail(e)
                _cachedNames.Remove(_g.Tag)
                e.Effect = Nothing
                e.Tag = "C"
            End If
        Next

        _selectedCount = _cachedNames.Count
        updateGalleryCounter()

    End Sub

#End Region

#Region "Gallery tile style"
    ''' <summary>
    ''' Effect and border brush are cleared only where the named element is a Border.
    ''' </summary>
    Private Sub ResetTileStyle(ByVal e As Object)

        Dim _t As New Object

        Dim _b As Border
        Dim ig As Image

        _t = e.FindName("grdGal_Item")
        If TypeOf (_t) Is Border Then
            _b = TryCast(_t, Border)
            _b.Effect = Nothing
            _b.BorderBrush = Nothing
        End If

        _t = e.FindName("grdGal_ItemSelectedDetail")
        If TypeOf (_t) Is Border Then
            _b = TryCast(_t, Border)
            _b.BorderBrush = Nothing
        End If

        _t = e.FindName("aicCam_Image")
        If TypeOf (_t) Is Image Then
            ig = TryCast(_t, Image)
        End If


    End Sub

#End Region

#Region "Folder and account lists"
    ''' <summary>
    ''' The list view binds to the first table's default view, and the combo is filled from a
    ''' separate query.
    ''' </summary>
    Private Sub BindFolderList()
        Dim dsTwitterAccnts As DataSet = _dataGateway.GetCollectionFolders()
        myFoldersLV.DataContext = dsTwitterAccnts.Tables(0).DefaultView

        PopulateFoldersCombo()

    End Sub

    Private Sub PopulateFoldersCombo()
        ' Clearing first keeps repeated calls from stacking entries. "All" always sits at index 0
        ' and starts selected, and each folder row then adds its second column.
        foldersCombo.Items.Clear()

        Dim dsTwitterAccnts As DataSet = _dataGateway.GetCollectionFolders()

        foldersCombo.Items.Add("All")
        foldersCombo.SelectedIndex = 0
        Dim dr As DataRow

        For Each dr In dsTwitterAccnts.Tables(0).Rows

            foldersCombo.Items.Add(dr.Item(1))

        Next
    End Sub

    Public Sub fillCollectionComboBoxAccountsList()

        ' Each account becomes a ComboBoxItem that shows column 1 and keeps column 2 in its Tag.
        ' The leading "All" entry is a plain string with no Tag, so code that reads the selection
        ' must handle both kinds.
        AccountsListCombo.Items.Clear()

        Dim _dst As DataSet = _accounts.LoadAccountsByKey(String.Empty)

        AccountsListCombo.Items.Add("All")
        AccountsListCombo.SelectedIndex = 0
        Dim cbi As ComboBoxItem
        Dim _r As DataRow
        For Each _r In _dst.Tables(0).Rows
            cbi = New ComboBoxItem
            cbi.Content = _r.Item(1)
            cbi.Tag = _r.Item(2)
            AccountsListCombo.Items.Add(cbi)
        Next

        ' The retweeter combo is refilled on every call, which loads the accounts a second time.
        fillRetweeterComboBoxAccountsList()

    End Sub

    Public Sub fillRetweeterComboBoxAccountsList()

        ' Built the same way as the collection combo: "All" at index 0, then one ComboBoxItem per
        ' account row.
        RetweeterAccountsCombo.Items.Clear()

        Dim _cdset As DataSet = _accounts.LoadAccountsByKey(String.Empty)

        RetweeterAccountsCombo.Items.Add("All")
        RetweeterAccountsCombo.SelectedIndex = 0
        Dim cbi As ComboBoxItem
        Dim _r As DataRow
        For Each _r In _cdset.Tables(0).Rows
            cbi = New ComboBoxItem
            cbi.Content = _r.Item(1)
            cbi.Tag = _r.Item(2)
            RetweeterAccountsCombo.Items.Add(cbi)
        Next

    End Sub
#End Region

#Region "Add folder"

    Private Sub OnAddFolderClick(sender As Object, e As RoutedEventArgs)
        ' Only a successful add clears the box and rebinds the list view, folder combo and
        ' profiles; on failure the typed text stays.
        If _dataGateway.AddToCollectionList(newFolderTbox.Text) Then

            newFolderTbox.Text = String.Empty

            Dim ds As DataSet = _dataGateway.GetCollectionFolders()
            myFoldersLV.DataContext = ds.Tables(0).DefaultView

            PopulateFoldersCombo()
            ' The names are the gallery's profiles too.
            BindGalleryProfileList()

        End If
    End Sub
#End Region

#Region "Empty trash and delete folders"

    Private Sub OnEmptyTrashClick(sender As Object, e As RoutedEventArgs)
        DeleteCollectionFiles()
    End Sub

    Private Sub ClearPreviews()
        ' Drops each tile's image source but leaves the tiles themselves in the panel.
        For Each e In galleryWrapPanelCont.Children

            Dim _t As New Object
            _t = e.FindName("aicCam_Image")
            If TypeOf (_t) Is Image Then
                Dim _i As Image = TryCast(_t, Image)
                _i.Source = Nothing
            End If

        Next
    End Sub

    Private Sub DeleteCollectionFiles()
        Dim _us As Object = myFoldersLV.SelectedItem
        ' The trash is emptied for every name, with or without a selected row.
        Dim _uname As String = If(_us Is Nothing, String.Empty, _us(1).ToString)

        Dim _ms As MsgBoxResult = MsgBox("Tweets Count: ", MsgBoxStyle.YesNo, "Are you Sure you want to proceed???")

        If _ms = MsgBoxResult.Yes Then

            ' Rows of the fourth table hold file names in column 1. Each name is joined directly
            ' to the download folder string, so that string must end with its own separator.
            Dim tms As DataSet = _dataGateway.GetTweetsMediaSource("All", -1, 0)

            ' The collection panel and preview are emptied before any file is removed, so none of
            ' the media being deleted stays on screen.
            collectionWrapPanelCont.Children.Clear()
            collectionPreviewImg.Source = Nothing

            Dim _r As DataRow
            For Each _r In tms.Tables(3).Rows()
                ' Only files still on disk get a per-row DeleteMedia, and rows whose file is
                ' already gone are left to DeleteAllMedia below.
                If File.Exists(_appSettings.GetDownloadFolder() & _r.Item(1)) Then
                    File.Delete(_appSettings.GetDownloadFolder() & _r.Item(1))
                    _dataGateway.DeleteMedia(_r.Item(1))
                End If
            Next

            ' The lists are rebound and the collection refreshed only when the bulk delete reports
            ' success.
            If _dataGateway.DeleteAllMedia() = True Then

                Dim _d As DataSet = _dataGateway.GetCollectionFolders()
                myFoldersLV.DataContext = _d.Tables(0).DefaultView

                RefreshCollection()
                PopulateFoldersCombo()

            End If
        End If
    End Sub

    Private Sub OnDeleteFolderClick(sender As Object, e As RoutedEventArgs)

        Dim _us As Object = myFoldersLV.SelectedItem
        ' With no folder row selected, the handler quits before any prompt.
        If _us Is Nothing Then Return
        ' Column 1 of the selected row is the name used for the media query, the prompt and the
        ' record delete.
        Dim _uname As String = _us(1).ToString

        Dim _ms As MsgBoxResult = MsgBox("Name: " & _uname & ". Delete " & _uname & " and all of its media?", MsgBoxStyle.YesNo, "Delete Account?????")

        If _ms = MsgBoxResult.Yes Then

            Dim tms As DataSet = _dataGateway.GetTweetsMediaSource(_uname, -1, 0)

            collectionWrapPanelCont.Children.Clear()
            collectionPreviewImg.Source = Nothing

            Dim _r As DataRow
            ' Same disk-then-record pass as in DeleteCollectionFiles, limited to this name's
            ' media.
            For Each _r In tms.Tables(3).Rows()
                If File.Exists(_appSettings.GetDownloadFolder() & _r.Item(1)) Then
                    File.Delete(_appSettings.GetDownloadFolder() & _r.Item(1))
                    _dataGateway.DeleteMedia(_r.Item(1))
                End If
            Next

            ' The lists and gallery profiles are rebound only if this name's records were deleted.
            If _dataGateway.DeleteUserScreenNameMedia(_uname) Then
                Dim _dset As DataSet = _dataGateway.GetCollectionFolders()
                myFoldersLV.DataContext = _dset.Tables(0).DefaultView

                PopulateFoldersCombo()
                BindGalleryProfileList()
            End If

        End If

    End Sub


#End Region

End Class
