' Holds state shared by the other parts of MainWindow: two threads, a DataSet, several counts, the
' tray icon and its menu, a search filter, a save folder and two background workers.
Partial Public Class MainWindow
    Inherits System.Windows.Window
    Implements System.Windows.Markup.IComponentConnector, System.Windows.Markup.IStyleConnector

    Dim uploadThreadSendNow As System.Threading.Thread
    Dim uploadThreadRetweeter As System.Threading.Thread
    Dim thdCollection As DataSet
    Dim _loadedCount As Integer
    Public trialDaysLeft As Integer
    Dim _trayIcon As System.Windows.Forms.NotifyIcon
    Dim _trayMenu As System.Windows.Forms.ContextMenuStrip
    Dim _pageSize As Integer
    Dim _searchFilter As String
    Dim _skippedCount As Integer
    Dim savetoDiskFolder As String
    ''' <summary>
    ''' Because these are declared WithEvents, Handles clauses in any part of the class attach to
    ''' whichever worker instance the field holds at the time.
    ''' </summary>
    Friend WithEvents moveBW As System.ComponentModel.BackgroundWorker
    Friend WithEvents saveToDiskBW As System.ComponentModel.BackgroundWorker

End Class
