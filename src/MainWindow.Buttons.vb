Partial Public Class MainWindow
    Inherits System.Windows.Window

#Region "Menu"
    ''' <summary>
    ''' Shows the panel of the clicked menu button and hides the other six. The keyboard shortcuts
    ''' act on whichever panel is visible.
    ''' </summary>
    Private Sub OnMenuButtonClick(sender As Object, e As System.Windows.RoutedEventArgs)
        Me.grabberStartScanningCont.Visibility = If(sender Is Me.startscanningMenuBtn, Windows.Visibility.Visible, Windows.Visibility.Collapsed)
        Me.grabberShowGalleryCont.Visibility = If(sender Is Me.showGalleryMenuBtn, Windows.Visibility.Visible, Windows.Visibility.Collapsed)
        Me.grabberShowCollectionCont.Visibility = If(sender Is Me.showCollectionMenuBtn, Windows.Visibility.Visible, Windows.Visibility.Collapsed)
        Me.taskContainer.Visibility = If(sender Is Me.showTaskSetupBtn, Windows.Visibility.Visible, Windows.Visibility.Collapsed)
        Me.queueContainer.Visibility = If(sender Is Me.showTaskQueueBtn, Windows.Visibility.Visible, Windows.Visibility.Collapsed)
        Me.setupCanvas.Visibility = If(sender Is Me.showSetupBtn, Windows.Visibility.Visible, Windows.Visibility.Collapsed)
        Me.ShowRetweeterCont.Visibility = If(sender Is Me.showRetweeterQueueBtn, Windows.Visibility.Visible, Windows.Visibility.Collapsed)
    End Sub

    Private Sub OnShutDownClick(sender As Object, e As System.Windows.RoutedEventArgs)
        Me.ShutdownApp()
    End Sub
#End Region

#Region "Licence and trial"
    Private Sub OnAddLicenceClick(sender As Object, e As System.Windows.RoutedEventArgs)
        Me._licence.ActivateLicence(Me.addLiceceTbox.Text)
    End Sub

    ''' <summary>
    ''' The popup and overlay are hidden first; the reload shows again whichever popup still
    ''' applies, so a key that is refused brings the no-licence popup back.
    ''' </summary>
    Private Sub OnNoLicencePopupAddLicenceClick(sender As Object, e As System.Windows.RoutedEventArgs)
        Me.noLicenceCont.Visibility = Windows.Visibility.Hidden
        Me.popupCont.Visibility = Windows.Visibility.Hidden
        Me._licence.ActivateLicence(Me.noLicencePopupAddLicenceTbox.Text)
        Me.loadDefaultFromPopup()
    End Sub

    Private Sub OnRunInTrialClick(sender As Object, e As System.Windows.RoutedEventArgs)
        Me.noLicenceCont.Visibility = Windows.Visibility.Hidden
        Me.popupCont.Visibility = Windows.Visibility.Hidden
        Me._licence.StartValidation()
        Me.loadDefaultFromPopup()
    End Sub

    Private Sub OnTrialPopupLicenceClick(sender As Object, e As System.Windows.RoutedEventArgs)
        Me.trialModeCont.Visibility = Windows.Visibility.Hidden
        Me.popupCont.Visibility = Windows.Visibility.Hidden
        Me._licence.ActivateLicence(Me.tralModePopupLicenceTbox.Text)
        Me.loadDefaultFromPopup()
    End Sub

    ''' <summary>
    ''' The button is enabled only while trial days are left, and the trial branch of loadDefault
    ''' stops before InitializeMainView, so the main view is filled here.
    ''' </summary>
    Private Sub OnContinueTrialClick(sender As Object, e As System.Windows.RoutedEventArgs)
        Me.trialModeCont.Visibility = Windows.Visibility.Hidden
        Me.popupCont.Visibility = Windows.Visibility.Hidden
        Me.InitializeMainView()
    End Sub
#End Region

#Region "Twitter account"
    Private Sub OnOAuthClick(sender As Object, e As System.Windows.RoutedEventArgs)
        Me._accounts.StartAuthorization()
    End Sub

    ''' <summary>
    ''' The PIN is set before the flag, so the waiting authorization reads this PIN.
    ''' </summary>
    Private Sub OnPinApproveClick(sender As Object, e As System.Windows.RoutedEventArgs)
        Me._accounts.SetPinCode(Me.oAuthPinTbox.Text)
        Me._accounts.SetPinEntered(True)
    End Sub
#End Region

#Region "Scanner"
    ''' <summary>
    ''' The scanner's automated box starts its timer (startScanTimer) or stops it.
    ''' </summary>
    Private Sub OnAutomatedTaskClick(sender As Object, e As System.Windows.RoutedEventArgs)
        If Me.automatedTaskChBox.IsChecked Then
            Me.startScanTimer()
        Else
            Me._searchTimer.Stop()
        End If
    End Sub
#End Region

#Region "Refresh and delete buttons"
    ' Each button does what the panel's key already does (Delete) or refills its panel.
    Private Sub OnGalleryRefreshClick(sender As Object, e As System.Windows.RoutedEventArgs)
        Me.fillGallery()
    End Sub

    Private Sub OnQueueRefreshClick(sender As Object, e As System.Windows.RoutedEventArgs)
        Me.fillQueue()
    End Sub

    Private Sub OnRetweeterRefreshClick(sender As Object, e As System.Windows.RoutedEventArgs)
        Me.fillRetweeter()
    End Sub

    Private Sub OnDeleteQueueItemsClick(sender As Object, e As System.Windows.RoutedEventArgs)
        Me.deleteSelectedQueueItems()
        Me.clearQueuePreview()
    End Sub

    Private Sub OnDeleteTaskItemsClick(sender As Object, e As System.Windows.RoutedEventArgs)
        Me.deleteSelectedTasks()
        Me.clearTaskPreview()
    End Sub
#End Region

#Region "Queue"
    ''' <summary>
    ''' Sends the most recently selected queue item.
    ''' </summary>
    Private Sub OnSendNowClick(sender As Object, e As System.Windows.RoutedEventArgs)
        If Me.queueSelectedList.Count > 0 Then
            Me._tweetSender.StartSendNow(CStr(Me.queueSelectedList(Me.queueSelectedList.Count - 1)))
        End If
    End Sub
#End Region

End Class
