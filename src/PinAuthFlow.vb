Imports LinqToTwitter
Imports System.ComponentModel

Partial Public NotInheritable Class PinAuthFlow
    Dim recordModel As New RecordViewModel
    Dim screenname As String
    Dim downloadDB As String
    Dim binDirectory As String
    Dim dataDirectory As String
    Dim mainWin As WpfApplication1.MainWindow
    Dim resultPanel As New ResultPanelController
    Dim credentials As IOAuthCredentials = New InMemoryCredentials()
    Dim twitterCtx As TwitterContext
    Dim auth As New PinAuthorizer()
    ''' <summary>
    ''' Field initializers run in declaration order, so recordModel already exists when this runs.
    ''' </summary>
    Dim consumerKey As String = recordModel.GetDescription()
    Dim consumerSecret As String

    Private WithEvents downloadBW As BackgroundWorker

    Public Sub New()
        Me.downloadBW = New BackgroundWorker()
        ' Must be True before any ReportProgress call, or the worker throws
        ' InvalidOperationException.
        Me.downloadBW.WorkerReportsProgress = True
        AddHandler downloadBW.ProgressChanged, AddressOf downloadBW_ProgressChanged
        AddHandler downloadBW.DoWork, AddressOf downloadBW_DoWork
        AddHandler downloadBW.RunWorkerCompleted, AddressOf downloadBW_RunWorkerCompleted
    End Sub

    Friend NotInheritable Class TokenHolder
        Public Token As String
    End Class

    Friend NotInheritable Class PinHolder
        Public Pin As String
    End Class

End Class
