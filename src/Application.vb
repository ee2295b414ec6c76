''' <summary>
''' Starts a WPF application and records unhandled errors. Main builds the instance, whose
''' constructor sets the startup page and subscribes four error handlers. Each handler writes the
''' message of the inner exception, or of the exception itself when there is none, to a file whose
''' path comes from ResourceStrings.DecodeString.
''' </summary>
Public NotInheritable Class Application

    Inherits System.Windows.Application
    Public Sub New()
        Me.InitializeComponent()
        ' Domain-level subscription also catches exceptions thrown on non-UI threads.
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf OnDomainUnhandledException
        AddHandler Application.Current.DispatcherUnhandledException, AddressOf OnApplicationDispatcherException
        AddHandler Me.Dispatcher.UnhandledException, AddressOf OnDispatcherUnhandledException
        AddHandler System.Threading.Tasks.TaskScheduler.UnobservedTaskException, AddressOf OnUnobservedTaskException
    End Sub

    Public Sub OnDomainUnhandledException(ByVal sender As Object, ByVal args As UnhandledExceptionEventArgs)
        ' ExceptionObject is typed Object, so CType throws here if a non-Exception object was
        ' thrown.
        Dim ex As Exception = CType(args.ExceptionObject, Exception)
        ' WriteAllText overwrites the file, so only the latest message is kept.
        System.IO.File.WriteAllText(ResourceStrings.DecodeString(-1084487682), If(ex.InnerException, ex).Message)
    End Sub

    Public Sub OnApplicationDispatcherException(ByVal sender As Object, ByVal args As System.Windows.Threading.DispatcherUnhandledExceptionEventArgs)
        System.IO.File.WriteAllText(ResourceStrings.DecodeString(-1084487710), If(args.Exception.InnerException, args.Exception).Message)
    End Sub

    Public Sub OnDispatcherUnhandledException(ByVal sender As Object, ByVal args As System.Windows.Threading.DispatcherUnhandledExceptionEventArgs)
        System.IO.File.WriteAllText(ResourceStrings.DecodeString(-1084487722), If(args.Exception.InnerException, args.Exception).Message)
    End Sub

    Public Sub OnUnobservedTaskException(ByVal sender As Object, ByVal args As System.Threading.Tasks.UnobservedTaskExceptionEventArgs)
        ' Same key as the dispatcher handler, so both write to the same path. For tasks,
        ' args.Exception is an AggregateException whose InnerException is its first wrapped
        ' exception.
        System.IO.File.WriteAllText(ResourceStrings.DecodeString(-1084487722), If(args.Exception.InnerException, args.Exception).Message)
    End Sub

    <System.Diagnostics.DebuggerHidden()> _
    Friend Function GetAssemblyInfo() As Microsoft.VisualBasic.ApplicationServices.AssemblyInfo
        Return New Microsoft.VisualBasic.ApplicationServices.AssemblyInfo(System.Reflection.Assembly.GetExecutingAssembly())
    End Function

    '''<summary>
    '''InitializeComponent
    '''</summary>
    <System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("PresentationBuildTasks", "4.0.0.0")>  _
    Public Sub InitializeComponent()
        Me.StartupUri = New System.Uri(ResourceStrings.DecodeString(-1084487750), System.UriKind.Relative)
    End Sub

    '''<summary>
    '''Application Entry Point.
    '''</summary>
    <System.STAThreadAttribute(),  _
     System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("PresentationBuildTasks", "4.0.0.0")>  _
    Public Shared Sub Main()
        Dim app As Application = New Application
        app.InitializeComponent()
        ' Run shows the StartupUri page and blocks until the application shuts down.
        app.Run()
    End Sub

End Class
