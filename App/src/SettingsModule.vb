''' <summary>
''' Exposes the settings object as a read-only module property; HideModuleName lets callers reach it
''' without naming the module, and each read returns MySettings.GetInstance().
''' </summary>
<Global.Microsoft.VisualBasic.HideModuleName(),
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>
Friend Module SettingsModule

    <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
    Friend ReadOnly Property Settings() As Global.My.MySettings
        Get
            Return Global.My.MySettings.GetInstance()
        End Get
    End Property
End Module
