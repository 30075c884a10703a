Option Strict On
Option Explicit On


Namespace Resources

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Friend Module AppSettingsAccessor
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.IEManager.My.MySettings
            Get
                Return Global.IEManager.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
