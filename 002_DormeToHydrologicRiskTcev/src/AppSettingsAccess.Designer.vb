Option Strict On
Option Explicit On

<Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
Friend Module AppSettingsAccess

    <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
    Friend ReadOnly Property AppSettings() As Global.DormeTo.HydrologicRisk.Tcev.My.MySettings
        Get
            Return Global.DormeTo.HydrologicRisk.Tcev.My.MySettings.Instance
        End Get
    End Property
End Module
