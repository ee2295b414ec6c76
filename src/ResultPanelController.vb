''' <summary>
''' Every method uses _mainWindow directly, so MainWindow must be set before any Show or Hide call.
''' </summary>
Public NotInheritable Class ResultPanelController
    Private _mainWindow As WpfApplication1.MainWindow
    Public Sub ShowDetails()
        ' Requires a selection: with none, SelectedItem is Nothing and indexing it with 1 throws.
        _mainWindow.GetAddFromDiskDestFolderLabel.Content = _mainWindow.ItemListView.SelectedItem(1).ToString
        _mainWindow.opis_na_ikone.Visibility = Windows.Visibility.Visible
        _mainWindow.ItemListView.Visibility = Windows.Visibility.Visible
    End Sub

    ''' <summary>
    ''' opis_na_ikone is shared by all three panels, so any Hide call collapses it even while
    ''' another panel stays visible.
    ''' </summary>
    Public Sub HideDetails()
        _mainWindow.opis_na_ikone.Visibility = Windows.Visibility.Collapsed
        _mainWindow.ItemListView.Visibility = Windows.Visibility.Collapsed
    End Sub

    Public Sub ShowSummary()
        _mainWindow.opis_na_ikone.Visibility = Windows.Visibility.Visible
        _mainWindow.CountLabel.Visibility = Windows.Visibility.Visible


    End Sub
    Public Sub HideSummary()
        _mainWindow.opis_na_ikone.Visibility = Windows.Visibility.Collapsed
        _mainWindow.CountLabel.Visibility = Windows.Visibility.Collapsed
    End Sub

    Public Sub ShowHistory()
        _mainWindow.opis_na_ikone.Visibility = Windows.Visibility.Visible
        _mainWindow.ErrorLabel.Visibility = Windows.Visibility.Visible
    End Sub
    Public Sub HideHistory()
        _mainWindow.opis_na_ikone.Visibility = Windows.Visibility.Collapsed
        _mainWindow.ErrorLabel.Visibility = Windows.Visibility.Collapsed
    End Sub

    Public Property MainWindow As WpfApplication1.MainWindow
        Get
            Return _mainWindow
        End Get
        Set(value As WpfApplication1.MainWindow)
            _mainWindow = value
        End Set
    End Property

End Class
