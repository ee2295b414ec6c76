' Defines the My members for a WPF project and compiles only when _MyType is not "Empty".
' My.Application casts the current WPF application. My.Computer, My.User and My.Log come from
' providers that create their objects lazily. My.Windows hands out one shared instance per window
' type: reading a window member creates the window through Create__Instance__ if none exists, and
' setting it to Nothing clears it through Dispose__Instance__.
#If _MyType <> "Empty" Then

Namespace My
    ''' <summary>
    ''' Module used to define the properties that are available in the My Namespace for WPF projects.
    ''' </summary>
    ''' <remarks></remarks>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Module MyWpfExtenstionModule

        ''' <summary>
        ''' Each provider creates its object lazily when GetInstance is called, not when the module
        ''' loads.
        ''' </summary>
        Private s_Computer As New ThreadSafeObjectProvider(Of Global.Microsoft.VisualBasic.Devices.Computer)
        Private s_User As New ThreadSafeObjectProvider(Of Global.Microsoft.VisualBasic.ApplicationServices.User)
        Private s_MyWpfWindows As New ThreadSafeObjectProvider(Of MyWindows)
        Private s_Log As New ThreadSafeObjectProvider(Of Global.Microsoft.VisualBasic.Logging.Log)

        ''' <summary>
        ''' Returns the current WPF Application Object
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
        Friend Function GetApplication() As Global.WpfApplication1.Application
            ' CType throws InvalidCastException when Application.Current is of another Application
            ' type, and yields Nothing when there is no current application.
            Return CType(Global.System.Windows.Application.Current, Global.WpfApplication1.Application)
        End Function

        ''' <summary>
        ''' Returns information about the host computer.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
        Friend Function GetComputer() As Global.Microsoft.VisualBasic.Devices.Computer
            Return s_Computer.GetInstance()
        End Function

        ''' <summary>
        ''' Returns information for the current Application user.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
        Friend Function GetUser() As Global.Microsoft.VisualBasic.ApplicationServices.User
            Return s_User.GetInstance()
        End Function

        ''' <summary>
        ''' Provides access to the application's log.
        ''' </summary>
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
        Friend Function GetLog() As Global.Microsoft.VisualBasic.Logging.Log
            Return s_Log.GetInstance()
        End Function

        ''' <summary>  
        ''' Used to create new Windows and subwindows.    
        ''' </summary>  
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")> _
        <Global.System.Diagnostics.DebuggerHidden()> _
        Friend Function GetForms() As MyWindows
            Return s_MyWpfWindows.GetInstance()
        End Function

        ''' <summary>
        ''' The attribute makes the compiler generate one property per Window subclass: reading it
        ''' calls Create__Instance__ with the stored field, and setting it calls
        ''' Dispose__Instance__.
        ''' </summary>
        <Global.Microsoft.VisualBasic.MyGroupCollection("System.Windows.Window", "Create__Instance__", "Dispose__Instance__", "My.MyWpfExtenstionModule.Windows")> _
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
        Friend NotInheritable Class MyWindows

            ''' <summary>
            ''' The compiler adds one member per window type (MainWindow among them) through the
            ''' attribute above; other windows are held in a public field, so one instance is shared
            ''' through this object.
            ''' </summary>
            Public UpdatePopup As Global.WpfApplication1.updatePopupWindow

            ''' <summary>
            ''' ThreadStatic gives each thread its own table, and the field starts as Nothing on
            ''' every thread, which is why Create__Instance__ creates it on first use.
            ''' </summary>
            <Global.System.ThreadStatic()> _
            Private Shared windowsBeingCreated As Global.System.Collections.Hashtable

            <Global.System.Diagnostics.DebuggerHidden()> _
            Private Shared Function Create__Instance__(Of T As {New, Global.System.Windows.Window})(ByVal Instance As T) As T
                If Instance Is Nothing Then
                    If windowsBeingCreated Is Nothing Then windowsBeingCreated = New Global.System.Collections.Hashtable()
                    If windowsBeingCreated.ContainsKey(GetType(T)) Then Throw New Global.System.InvalidOperationException("The window cannot be accessed via My.Windows from the Window constructor.")
                    windowsBeingCreated.Add(GetType(T), Nothing)
                    Try
                        Return New T()
                    Finally
                        windowsBeingCreated.Remove(GetType(T))
                    End Try
                End If
                Return Instance
            End Function

            <Global.System.Diagnostics.DebuggerHidden()> _
            Private Sub Dispose__Instance__(Of T As Global.System.Windows.Window)(ByRef instance As T)
                instance = Nothing
            End Sub

            <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
            <Global.System.Diagnostics.DebuggerHidden()> _
            Public Sub New()
                MyBase.New()
            End Sub

            ''' <summary>
            ''' Equals, GetHashCode and ToString keep the base behaviour; the attribute hides them
            ''' from IntelliSense in the editor.
            ''' </summary>
            <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
            Public Overrides Function Equals(ByVal o As Object) As Boolean
                Return MyBase.Equals(o)
            End Function

            <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
            Public Overrides Function GetHashCode() As Integer
                Return MyBase.GetHashCode()
            End Function

            <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Never)> _
            Public Overrides Function ToString() As String
                Return MyBase.ToString()
            End Function

        End Class

    End Module

End Namespace

#End If
