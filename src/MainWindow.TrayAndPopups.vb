' Routes tray icon and popup mouse events on the main window to shared actions elsewhere in the
' class. The tray's double-click and Open item restore the window, and its minimize item minimizes
' it. The no-connection popup's handlers all forward to OnReconnectClick and the licence-server
' popup's to OnRetryClick. Hover events on tile templates and tile details go to the tile enter
' and leave handlers.
Imports System.IO
Imports LinqToTwitter
Imports System.Configuration.ConfigurationSettings
Imports System.Management
Imports System.Windows
Imports System.Windows.Controls
Imports System.Windows.Input


Partial Public Class MainWindow
    Inherits Window

#Region "Tray icon"

    Private Sub OnTrayIconDoubleClick(ByVal sender As Object, ByVal e As Forms.MouseEventArgs)
        RestoreWindow()
    End Sub

    Private Sub OnTrayOpenClick(ByVal sender As Object, ByVal e As EventArgs)
        RestoreWindow()
    End Sub

    Private Sub OnTrayMinimizeClick(ByVal sender As Object, ByVal e As EventArgs)
        MinimizeWindow()
    End Sub

    ''' <summary>
    ''' The tray's "Izlaz": exits the application.
    ''' </summary>
    Private Sub OnTrayExitClick(ByVal sender As Object, ByVal e As EventArgs)
        ShutdownApp()
    End Sub
#End Region

#Region "Popup and tile template mouse handlers"

    ''' <summary>
    ''' Gaining capture, losing capture and releasing the left or right button each forward
    ''' separately, so the reconnect action can be reached from any of them. The sender is cast to
    ''' Grid, which throws if this handler is attached to any other kind of element.
    ''' </summary>
    Private Sub OnNoConnectionGotMouseCapture(ByVal sender As Object, ByVal e As MouseEventArgs)
        OnReconnectClick(CType(sender, Grid), e)
    End Sub

    Private Sub OnLicenceServerGotMouseCapture(ByVal sender As Object, ByVal e As MouseEventArgs)
        OnRetryClick(CType(sender, Grid), e)
    End Sub

    Private Sub OnNoConnectionLeftButtonUp(ByVal sender As Object, ByVal e As MouseButtonEventArgs)
        OnReconnectClick(CType(sender, Grid), e)
    End Sub

    Private Sub OnNoConnectionLostMouseCapture(ByVal sender As Object, ByVal e As MouseEventArgs)
        OnReconnectClick(CType(sender, Grid), e)
    End Sub

    Private Sub OnLicenceServerLostMouseCapture(ByVal sender As Object, ByVal e As MouseEventArgs)
        OnRetryClick(CType(sender, Grid), e)
    End Sub

    Private Sub OnNoConnectionRightButtonUp(ByVal sender As Object, ByVal e As MouseButtonEventArgs)
        OnReconnectClick(CType(sender, Grid), e)
    End Sub

    ''' <summary>
    ''' Template and detail grids share the same enter and leave handlers, so hovering behaves the
    ''' same in both views.
    ''' </summary>
    Private Sub OnTileTemplateMouseEnter(ByVal sender As Object, ByVal e As MouseEventArgs)
        OnTileMouseEnter(CType(sender, Grid), e)
    End Sub

    Private Sub OnTileTemplateMouseLeave(ByVal sender As Object, ByVal e As MouseEventArgs)
        OnTileMouseLeave(CType(sender, Grid), e)
    End Sub

    Private Sub OnLicenceServerLeftButtonUp(ByVal sender As Object, ByVal e As MouseButtonEventArgs)
        OnRetryClick(CType(sender, Grid), e)
    End Sub

    Private Sub OnTileDetailMouseEnter(ByVal sender As Object, ByVal e As MouseEventArgs)
        OnTileMouseEnter(CType(sender, Grid), e)
    End Sub

    Private Sub OnTileDetailMouseLeave(ByVal sender As Object, ByVal e As MouseEventArgs)
        OnTileMouseLeave(CType(sender, Grid), e)
    End Sub

    Private Sub OnLicenceServerRightButtonUp(ByVal sender As Object, ByVal e As MouseButtonEventArgs)
        OnRetryClick(CType(sender, Grid), e)
    End Sub
#End Region

    ''' <summary>
    ''' FileInfo.Length gives the size in bytes and throws FileNotFoundException if the file is
    ''' missing, so callers should pass only files that exist.
    ''' </summary>
    Private Shared Function GetFileSize(ByVal file As FileInfo) As Long
        Return file.Length
    End Function

    Private Sub OnPanelLoaded(ByVal sender As Object, ByVal e As RoutedEventArgs)
        FocusWindow()
    End Sub

#Region "Delegates"
    Private Delegate Sub ReloadHandler(ByVal p0 As Integer)

    Private Delegate Sub RefreshHandler(ByVal p0 As String, ByVal p1 As String)
#End Region
End Class
