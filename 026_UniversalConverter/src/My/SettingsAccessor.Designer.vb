Option Strict On
Option Explicit On


Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module SettingsAccessor
        
        Friend Function GetSettings() As Global.Universal_Converter.My.MySettings
            Return Global.Universal_Converter.My.MySettings.Default
        End Function
    End Module
End Namespace
