<Microsoft.VisualBasic.CompilerServices.DesignerGenerated>
Partial Public Class MainWindow
    Inherits System.Windows.Window
    Implements System.Windows.Markup.IComponentConnector, System.Windows.Markup.IStyleConnector

    ''' <summary>
    ''' These are plain threads, not dispatcher threads. Code running on them must go through the
    ''' window's Dispatcher to read or change any WPF control below, or WPF throws
    ''' InvalidOperationException.
    ''' </summary>
    Dim uploadThreadSendNow As System.Threading.Thread
    Dim uploadThreadRetweeter As System.Threading.Thread
    ''' <summary>
    ''' A DataSet is not safe for concurrent writes. Background threads that fill it must not
    ''' overlap with UI code reading it.
    ''' </summary>
    Dim thdCollection As DataSet
    ''' <summary>
    ''' Integer fields start at 0. With the default Visual Basic overflow checking, arithmetic past
    ''' Integer.MaxValue throws OverflowException instead of wrapping.
    ''' </summary>
    Dim _loadedCount As Integer
    Public trialDaysLeft As Integer
    ''' <summary>
    ''' NotifyIcon is a Windows Forms component hosted in a WPF window. Its icon stays in the tray
    ''' after the process ends unless it is hidden or disposed first.
    ''' </summary>
    Dim _trayIcon As System.Windows.Forms.NotifyIcon
    ''' <summary>
    ''' This is a Windows Forms menu, not a WPF ContextMenu. Its item Click events run on the thread
    ''' that created it.
    ''' </summary>
    Dim _trayMenu As System.Windows.Forms.ContextMenuStrip
    Dim _pageSize As Integer
    ''' <summary>
    ''' This is Nothing until assigned. The Visual Basic = operator treats Nothing and "" as equal,
    ''' but String methods called on it throw.
    ''' </summary>
    Dim _searchFilter As String
    Dim _skippedCount As Integer
    Dim savetoDiskFolder As String
    ''' <summary>
    ''' With WithEvents, handlers declared with Handles on this field are detached and reattached
    ''' whenever the field is reassigned. DoWork runs on a pool thread. ProgressChanged and
    ''' RunWorkerCompleted return to the UI thread only when RunWorkerAsync is called from it.
    ''' </summary>
    Friend WithEvents moveBW As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' The same threading rules as moveBW apply. Any value DoWork reads, such as the target folder,
    ''' should be set before RunWorkerAsync, not changed while the worker runs.
    ''' </summary>
    Friend WithEvents saveToDiskBW As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Each Friend WithEvents field below mirrors an x:Name in the window's XAML. The fields are
    ''' filled in when the markup is connected through IComponentConnector.Connect. Renaming a field
    ''' without renaming the element leaves it Nothing and breaks its Handles clauses.
    ''' </summary>
    Friend WithEvents innerWindow As System.Windows.Controls.Grid
    Friend WithEvents defaultViewCont As System.Windows.Controls.Grid
    Friend WithEvents mainMenuCont As System.Windows.Controls.Grid
    Friend WithEvents grabberCanvas As System.Windows.Controls.Grid
    Friend WithEvents grabberTopMenuCont As System.Windows.Controls.Grid
    Friend WithEvents startscanningMenuBtn As System.Windows.Controls.Button
    Friend WithEvents showGalleryMenuBtn As System.Windows.Controls.Button
    Friend WithEvents showCollectionMenuBtn As System.Windows.Controls.Button
    Friend WithEvents showTaskSetupBtn As System.Windows.Controls.Button
    Friend WithEvents showTaskQueueBtn As System.Windows.Controls.Button
    Friend WithEvents showSetupBtn As System.Windows.Controls.Button
    Friend WithEvents shutDownBtn As System.Windows.Controls.Button
    Friend WithEvents helpBtn As System.Windows.Controls.Button
    Friend WithEvents showRetweeterQueueBtn As System.Windows.Controls.Button
    Friend WithEvents grabberStartScanningCont As System.Windows.Controls.Grid
    Friend WithEvents grabberStartScanningContInner As System.Windows.Controls.Grid
    Friend WithEvents StartScaningRightCont As System.Windows.Controls.Grid
    Friend WithEvents grabberScanneragsListView As System.Windows.Controls.ListView
    ''' <summary>
    ''' The name is used as it stands. Handles clauses and the markup refer to it, so it cannot be
    ''' renamed on its own.
    ''' </summary>
    Friend WithEvents InvoiceDetailsList As System.Windows.Controls.ContextMenu
    Friend WithEvents removeTagCmenu As System.Windows.Controls.MenuItem
    Friend WithEvents saveDefaultTagsBtn As System.Windows.Controls.Button
    Friend WithEvents newTagInput As System.Windows.Controls.TextBox
    Friend WithEvents newTagSubmit As System.Windows.Controls.Button
    Friend WithEvents startScaningLeftCont As System.Windows.Controls.Grid
    Friend WithEvents infoImagescannerWork As System.Windows.Controls.Label
    Friend WithEvents startScanningBtn As System.Windows.Controls.Button
    Friend WithEvents infoImagescannerTask As System.Windows.Controls.Label
    Friend WithEvents automatedTaskChBox As System.Windows.Controls.CheckBox
    Friend WithEvents automatedTaskMinutesTbox As System.Windows.Controls.TextBox
    Friend WithEvents ImagescannerOverallCounter As System.Windows.Controls.Label
    Friend WithEvents grabbergalleryMenuBar_Copy As System.Windows.Controls.Grid
    Friend WithEvents grabberShowGalleryCont As System.Windows.Controls.Grid
    Friend WithEvents grabberShowGalleryLeftCont As System.Windows.Controls.Grid
    Friend WithEvents galleryTagList As System.Windows.Controls.ListView
    Friend WithEvents grabberShowGalleryRightCont As System.Windows.Controls.Grid
    Friend WithEvents galleryRightInnerCont As System.Windows.Controls.Grid
    Friend WithEvents galleryScrollView As System.Windows.Controls.ScrollViewer
    Friend WithEvents galleryWrapPanelCont As System.Windows.Controls.WrapPanel
    Friend WithEvents galleryCounterLbl As System.Windows.Controls.Label
    Friend WithEvents galleryRefreshBtn As System.Windows.Controls.Button
    Friend WithEvents galleryPageInfoLbl As System.Windows.Controls.Label
    Friend WithEvents galleryImagePrev As System.Windows.Controls.Image
    Friend WithEvents downloadToCollectionBtn As System.Windows.Controls.Button
    Friend WithEvents grabberGalleryPrevBtn As System.Windows.Controls.Button
    Friend WithEvents grabberGalleryNextBtn As System.Windows.Controls.Button
    Friend WithEvents galleryTrashBtn As System.Windows.Controls.Button
    Friend WithEvents GalleryAccountsCombo As System.Windows.Controls.ComboBox
    Friend WithEvents sentToRTweeterBtn As System.Windows.Controls.Button
    Friend WithEvents galleryFilterChkBox As System.Windows.Controls.CheckBox
    Friend WithEvents grabbergalleryMenuBar As System.Windows.Controls.Grid
    Friend WithEvents grabberShowCollectionCont As System.Windows.Controls.Grid
    Friend WithEvents grabberCollectionMenuBar As System.Windows.Controls.Grid
    Friend WithEvents grabberShowCollectionLeftCont As System.Windows.Controls.Grid
    Friend WithEvents collectionTagList As System.Windows.Controls.Grid
    Friend WithEvents myFoldersLV As System.Windows.Controls.ListView
    Friend WithEvents newFolderTbox As System.Windows.Controls.TextBox
    Friend WithEvents addNewFolderBtn As System.Windows.Controls.Button
    Friend WithEvents addFromDiskShowBtn As System.Windows.Controls.Button
    Friend WithEvents saveToDiskBtn As System.Windows.Controls.Button
    Friend WithEvents grabberShowCollectionRightCont As System.Windows.Controls.Grid
    Friend WithEvents collectionGalleryPrevBtn As System.Windows.Controls.Button
    Friend WithEvents collectionGalleryNextBtn As System.Windows.Controls.Button
    Friend WithEvents collectionFilterChkbox As System.Windows.Controls.CheckBox
    Friend WithEvents collectionAddToTweetBtn As System.Windows.Controls.Button
    Friend WithEvents emptyTrashBtn As System.Windows.Controls.Button
    Friend WithEvents collectionScrollView As System.Windows.Controls.ScrollViewer
    Friend WithEvents collectionWrapPanelCont As System.Windows.Controls.WrapPanel
    Friend WithEvents foldersCombo As System.Windows.Controls.ComboBox
    Friend WithEvents AccountsListCombo As System.Windows.Controls.ComboBox
    Friend WithEvents collectionImageMoveBtn As System.Windows.Controls.Button
    Friend WithEvents collectionRefreshBtn As System.Windows.Controls.Button
    Friend WithEvents CollectionPageInfoLbl As System.Windows.Controls.Label
    Friend WithEvents collectionCounterLbl As System.Windows.Controls.Label
    Friend WithEvents collectionPreviewImg As System.Windows.Controls.Image
    Friend WithEvents setupCanvas As System.Windows.Controls.Grid
    Friend WithEvents setupCollectionMenuBar As System.Windows.Controls.Grid
    ''' <summary>
    ''' This field, oauth, is a Button, not an authorization object.
    ''' </summary>
    Friend WithEvents oauth As System.Windows.Controls.Button
    ''' <summary>
    ''' Text here is whatever the user typed, including empty or padded text. Code reading it should
    ''' not assume it is a valid value.
    ''' </summary>
    Friend WithEvents oAuthPinTbox As System.Windows.Controls.TextBox
    Friend WithEvents pinApproveBtn As System.Windows.Controls.Button
    Friend WithEvents licencesLV As System.Windows.Controls.ListView
    ''' <summary>
    ''' The Text property returns "" rather than Nothing when the box is empty.
    ''' </summary>
    Friend WithEvents addLiceceTbox As System.Windows.Controls.TextBox
    Friend WithEvents addLicenceBtn As System.Windows.Controls.Button
    Friend WithEvents AccountsListLV As System.Windows.Controls.ListView
    Friend WithEvents setupCollectionMenuBar_Copy As System.Windows.Controls.Grid
    Friend WithEvents settingsDownloadFolderTbox As System.Windows.Controls.TextBox
    Friend WithEvents settingsDownloadFolderBtn As System.Windows.Controls.Button
    Friend WithEvents setupThumbsPerPageCombo As System.Windows.Controls.ComboBox
    Friend WithEvents setupTGVesionLbl As System.Windows.Controls.Label
    Friend WithEvents taskContainer As System.Windows.Controls.Grid
    Friend WithEvents grabberCollectionMenuBar1 As System.Windows.Controls.Grid
    Friend WithEvents grabberShowCollectionLeftCont1 As System.Windows.Controls.Grid
    Friend WithEvents collectionTagList1 As System.Windows.Controls.Grid
    Friend WithEvents newTextTemplateTbox As System.Windows.Controls.TextBox
    Friend WithEvents addNewFolderBtn1 As System.Windows.Controls.Button
    Friend WithEvents textTemplateCharactesCount As System.Windows.Controls.Label
    Friend WithEvents myTextsDG As System.Windows.Controls.DataGrid
    Friend WithEvents addEmptyTweetBtn As System.Windows.Controls.Button
    Friend WithEvents DelTextTemplateBtn As System.Windows.Controls.Button
    Friend WithEvents grabberShowCollectionRightCont1 As System.Windows.Controls.Grid
    Friend WithEvents TaskPrevBtn As System.Windows.Controls.Button
    Friend WithEvents taskNextBtn As System.Windows.Controls.Button
    Friend WithEvents delTaskItemBtn As System.Windows.Controls.Button
    Friend WithEvents TaskAccountsListCombo As System.Windows.Controls.ComboBox
    Friend WithEvents addToQueueBtn As System.Windows.Controls.Button
    Friend WithEvents tweetTaskPicturesWrapPanelCont As System.Windows.Controls.WrapPanel
    Friend WithEvents taskCounterLbl As System.Windows.Controls.Label
    Friend WithEvents taskRefreshBtn As System.Windows.Controls.Button
    Friend WithEvents taskPageInfoLbl As System.Windows.Controls.Label
    Friend WithEvents gridimageOuterCont As System.Windows.Controls.Grid
    Friend WithEvents taskPreviewImg As System.Windows.Controls.Image
    Friend WithEvents taskTweetTextBorder As System.Windows.Controls.Border
    Friend WithEvents tweetCharactesCount As System.Windows.Controls.Label
    Friend WithEvents taskPreviewTextBox As System.Windows.Controls.TextBox
    Friend WithEvents queueContainer As System.Windows.Controls.Grid
    Friend WithEvents queueMenuBar As System.Windows.Controls.Grid
    Friend WithEvents queueLeftCont2 As System.Windows.Controls.Grid
    Friend WithEvents collectionTagList2 As System.Windows.Controls.Grid
    Friend WithEvents queueNewTweetTBox As System.Windows.Controls.TextBox
    Friend WithEvents QueueAddNewTextTweetBtn As System.Windows.Controls.Button
    Friend WithEvents automatedQueueChBox As System.Windows.Controls.CheckBox
    Friend WithEvents automatedQueueMinutesTbox As System.Windows.Controls.TextBox
    Friend WithEvents queueTweetPbarCont As System.Windows.Controls.Grid
    Friend WithEvents queueTweetPBar As System.Windows.Controls.ProgressBar
    Friend WithEvents queueNewTweetCharCount As System.Windows.Controls.Label
    Friend WithEvents randomizerQueueChkbox As System.Windows.Controls.CheckBox
    Friend WithEvents grabberShowCollectionRightCont2 As System.Windows.Controls.Grid
    Friend WithEvents queuePrevBtn As System.Windows.Controls.Button
    Friend WithEvents queueNextBtn As System.Windows.Controls.Button
    Friend WithEvents delQueueItemBtn As System.Windows.Controls.Button
    Friend WithEvents queueAccountsListCombo As System.Windows.Controls.ComboBox
    Friend WithEvents queuePicturesWrapPanelCont As System.Windows.Controls.WrapPanel
    Friend WithEvents queueCounterLbl As System.Windows.Controls.Label
    Friend WithEvents queueRefreshBtn As System.Windows.Controls.Button
    Friend WithEvents queuePageInfoLbl As System.Windows.Controls.Label
    Friend WithEvents queuePreviewImg As System.Windows.Controls.Image
    Friend WithEvents sendNowBtn As System.Windows.Controls.Button
    Friend WithEvents queueTweetTextBorder As System.Windows.Controls.Border
    Friend WithEvents queuTweetCharactesCount As System.Windows.Controls.Label
    Friend WithEvents queuePreviewTextBox As System.Windows.Controls.TextBox
    Friend WithEvents sendNowPBarCont As System.Windows.Controls.Grid
    Friend WithEvents SendNowProgressBar As System.Windows.Controls.ProgressBar
    Friend WithEvents ShowRetweeterCont As System.Windows.Controls.Grid
    Friend WithEvents grabberShowGalleryLeftCont1 As System.Windows.Controls.Grid
    Friend WithEvents automatedRetweetsChBox As System.Windows.Controls.CheckBox
    Friend WithEvents automatedRetweeterMinutesTbox As System.Windows.Controls.TextBox
    Friend WithEvents grabberShowGalleryRightCont1 As System.Windows.Controls.Grid
    Friend WithEvents galleryRightInnerCont1 As System.Windows.Controls.Grid
    Friend WithEvents retweeterScrollView As System.Windows.Controls.ScrollViewer
    Friend WithEvents retweeterWrapPanelCont As System.Windows.Controls.WrapPanel
    Friend WithEvents retweeterCounterLbl As System.Windows.Controls.Label
    Friend WithEvents retweeterRefreshBtn As System.Windows.Controls.Button
    Friend WithEvents retweeterPageInfoLbl As System.Windows.Controls.Label
    Friend WithEvents retweeterImagePrev As System.Windows.Controls.Image
    Friend WithEvents retweeterGalleryPrevBtn As System.Windows.Controls.Button
    Friend WithEvents retweeterGalleryNextBtn As System.Windows.Controls.Button
    Friend WithEvents retweeterTrashBtn As System.Windows.Controls.Button
    Friend WithEvents RetweeterAccountsCombo As System.Windows.Controls.ComboBox
    Friend WithEvents retweetNowBtn As System.Windows.Controls.Button
    Friend WithEvents retweetNowProgressBar As System.Windows.Controls.ProgressBar
    Friend WithEvents grabbergalleryMenuBar1 As System.Windows.Controls.Grid
    Friend WithEvents CommPopup As System.Windows.Controls.Grid
    Friend WithEvents commPopupLbl As System.Windows.Controls.Label
    Friend WithEvents popupCont As System.Windows.Controls.Grid
    Friend WithEvents addFromDiskMainBorder As System.Windows.Controls.Border
    Friend WithEvents popupAddFromDiskCont As System.Windows.Controls.Grid
    Friend WithEvents downloadInnerBorder As System.Windows.Controls.Border
    Friend WithEvents AddFromDiskDestfolderLbl As System.Windows.Controls.Label
    Friend WithEvents addFromDiskDialogCloseBtn As System.Windows.Controls.Button
    Friend WithEvents AddFromDiskFilesInfoLbl As System.Windows.Controls.Label
    Friend WithEvents downloadMainBorder As System.Windows.Controls.Border
    Friend WithEvents popupDownload As System.Windows.Controls.Grid
    Friend WithEvents download2InnerBorder As System.Windows.Controls.Border
    Friend WithEvents popupDownloadProgressBar As System.Windows.Controls.ProgressBar
    Friend WithEvents downloadSuccessLbl As System.Windows.Controls.Label
    Friend WithEvents downloadSkippedLbl As System.Windows.Controls.Label
    Friend WithEvents noLicenceCont As System.Windows.Controls.Border
    Friend WithEvents popupNoLicence As System.Windows.Controls.Grid
    Friend WithEvents noLicenceInnerBorder As System.Windows.Controls.Border
    Friend WithEvents downloadSuccessLbl1 As System.Windows.Controls.Label
    Friend WithEvents downloadSkippedLbl1 As System.Windows.Controls.Label
    Friend WithEvents noLicencePopupAddLicenceTbox As System.Windows.Controls.TextBox
    Friend WithEvents noLicencePopupAddLicenceBtn As System.Windows.Controls.Button
    Friend WithEvents noLicencePopupBuyLicenceBtn As System.Windows.Controls.Button
    Friend WithEvents runInTrialBtn As System.Windows.Controls.Button
    Friend WithEvents noConnectionPopup As System.Windows.Controls.Border
    Friend WithEvents popupDownload1 As System.Windows.Controls.Grid
    Friend WithEvents download2InnerBorder1 As System.Windows.Controls.Border
    Friend WithEvents downloadSuccessLbl2 As System.Windows.Controls.Label
    Friend WithEvents downloadSkippedLbl2 As System.Windows.Controls.Label
    Friend WithEvents reconectBtn As System.Windows.Controls.Button
    Friend WithEvents movingCollectionMainBorder As System.Windows.Controls.Border
    Friend WithEvents popupDownload2 As System.Windows.Controls.Grid
    Friend WithEvents download2InnerBorder2 As System.Windows.Controls.Border
    Friend WithEvents moveDownloadFolderProgressBar As System.Windows.Controls.ProgressBar
    Friend WithEvents downloadSuccessLbl3 As System.Windows.Controls.Label
    Friend WithEvents downloadSkippedLbl3 As System.Windows.Controls.Label
    Friend WithEvents przeniesioneLbl As System.Windows.Controls.Label
    Friend WithEvents trialModeCont As System.Windows.Controls.Border
    Friend WithEvents popupNoLicence1 As System.Windows.Controls.Grid
    Friend WithEvents noLicenceInnerBorder1 As System.Windows.Controls.Border
    Friend WithEvents downloadSuccessLbl4 As System.Windows.Controls.Label
    Friend WithEvents downloadSkippedLbl4 As System.Windows.Controls.Label
    Friend WithEvents tralModePopupLicenceTbox As System.Windows.Controls.TextBox
    Friend WithEvents trialModePopupLicenceBtn As System.Windows.Controls.Button
    Friend WithEvents ContinueTrialBtn As System.Windows.Controls.Button
    Friend WithEvents trialDaysLeftLbl As System.Windows.Controls.Label
    Friend WithEvents noLicenceServerConnectionPopup As System.Windows.Controls.Border
    Friend WithEvents popupDownload3 As System.Windows.Controls.Grid
    Friend WithEvents download2InnerBorder3 As System.Windows.Controls.Border
    Friend WithEvents downloadSuccessLbl5 As System.Windows.Controls.Label
    Friend WithEvents downloadSkippedLbl5 As System.Windows.Controls.Label
    Friend WithEvents reconectBtn1 As System.Windows.Controls.Button
    Friend WithEvents saveToDiskMainBorder As System.Windows.Controls.Border
    Friend WithEvents popupAddFromDiskCont1 As System.Windows.Controls.Grid
    Friend WithEvents downloadInnerBorder1 As System.Windows.Controls.Border
    Friend WithEvents SaveToDiskPbar As System.Windows.Controls.ProgressBar
    Friend WithEvents noLicencesContOLD As System.Windows.Controls.Grid
    ''' <summary>
    ''' The WPF build pairs this flag with InitializeComponent so the markup is loaded only once per
    ''' window instance.
    ''' </summary>
    Private _contentLoaded As Boolean

End Class
