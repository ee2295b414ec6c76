''' <summary>
''' Runs what starts one of the program's BackgroundWorkers, as the window would, and waits for the worker
''' to end. Its progress and completion are posted to the window, whose handlers can't load here: each is
''' run where it is posted, the failure to load the window is let pass, and the completion is kept.
''' </summary>
Public Module ProgramWorkers

    Public Function RunWorker(start As Action) As ComponentModel.RunWorkerCompletedEventArgs
        Dim context As New WindowlessContext
        Dim previous = Threading.SynchronizationContext.Current
        Threading.SynchronizationContext.SetSynchronizationContext(context)
        Try
            start()
        Finally
            Threading.SynchronizationContext.SetSynchronizationContext(previous)
        End Try
        Assert.True(context.Completed.Wait(TimeSpan.FromSeconds(30)))
        Return context.Result
    End Function

    Private Class WindowlessContext
        Inherits Threading.SynchronizationContext
        Public ReadOnly Completed As New Threading.ManualResetEventSlim
        Public Result As ComponentModel.RunWorkerCompletedEventArgs

        Public Overrides Sub Post(d As Threading.SendOrPostCallback, state As Object)
            Try
                d(state)
            Catch ex As FileNotFoundException When ex.Message.Contains("PresentationFramework")
            End Try
            If TypeOf state Is ComponentModel.RunWorkerCompletedEventArgs Then
                Result = state
                Completed.Set()
            End If
        End Sub
    End Class

End Module
