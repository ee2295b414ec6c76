<Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Module SettingsAccess
    
    ''' <summary>
    ''' Returns the shared instance whose DbConnectionString opens the adapter's connection.
    ''' </summary>
    Friend Function GetSettings() As Global.WpfApplication1.My.MySettings
        Return Global.WpfApplication1.My.MySettings.Default
    End Function
End Module
