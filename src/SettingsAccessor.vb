''' <summary>
''' Hands callers the shared default settings instance, My.MySettings.Default, through one function.
''' </summary>
<Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Friend Module SettingsAccessor

    Friend Function GetSettings() As My.MySettings
        Return My.MySettings.Default
    End Function

End Module
