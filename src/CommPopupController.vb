''' <summary>
''' Shows or hides a shared popup on the main window along with one of three contents: the folder
''' list, a collection counter or task page info. Each Show makes the popup and its content visible,
''' and each Hide collapses both. MainWindow must be set before any of these calls.
''' </summary>
Public NotInheritable Class CommPopupController
    Private _mainWindow As WpfApplication1.MainWindow
    Public Sub ShowFolderList()
        ' Reads index 1 of the selected folder item into the destination label, so a folder must
        ' already be selected.
        _mainWindow.AddFromDiskDestfolderLbl.Content = _mainWindow.myFoldersLV.SelectedItem(1).ToString
        _mainWindow.CommPopup.Visibility = Windows.Visibility.Visible
        _mainWindow.myFoldersLV.Visibility = Windows.Visibility.Visible
    End Sub

    ''' <summary>
    ''' CommPopup is shared by all three panels, so any Hide call collapses it even while
    ''' another panel stays visible.
    ''' </summary>
    Public Sub HideFolderList()
        _mainWindow.CommPopup.Visibility = Windows.Visibility.Collapsed
        _mainWindow.myFoldersLV.Visibility = Windows.Visibility.Collapsed
    End Sub

    ''' <summary>
    ''' Only this label is shown; other contents keep their visibility, so several can be visible
    ''' together.
    ''' </summary>
    Public Sub ShowCollectionCounter()
        _mainWindow.CommPopup.Visibility = Windows.Visibility.Visible
        _mainWindow.collectionCounterLbl.Visibility = Windows.Visibility.Visible


    End Sub
    Public Sub HideCollectionCounter()
        _mainWindow.CommPopup.Visibility = Windows.Visibility.Collapsed
        _mainWindow.collectionCounterLbl.Visibility = Windows.Visibility.Collapsed
    End Sub

    Public Sub ShowTaskPageInfo()
        _mainWindow.CommPopup.Visibility = Windows.Visibility.Visible
        _mainWindow.taskPageInfoLbl.Visibility = Windows.Visibility.Visible
    End Sub
    Public Sub HideTaskPageInfo()
        _mainWindow.CommPopup.Visibility = Windows.Visibility.Collapsed
        _mainWindow.taskPageInfoLbl.Visibility = Windows.Visibility.Collapsed
    End Sub

    ''' <summary>
    ''' The setter only stores the reference and changes no visibility.
    ''' </summary>
    Public Property MainWindow As WpfApplication1.MainWindow
        Get
            Return _mainWindow
        End Get
        Set(value As WpfApplication1.MainWindow)
            _mainWindow = value
        End Set
    End Property

End Class
