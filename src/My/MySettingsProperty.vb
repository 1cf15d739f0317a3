' Exposes the shared default MySettings instance as My.Settings, with the module name hidden so
' callers write My.Settings directly.
Namespace My
<Global.Microsoft.VisualBasic.HideModuleName()> _
<Global.System.Diagnostics.DebuggerNonUserCode()> _
Friend Module MySettingsProperty

    <Global.System.ComponentModel.Design.HelpKeyword("My.Settings")> _
    Friend ReadOnly Property Settings() As MySettings
        Get
            Return MySettings.Default
        End Get
    End Property
End Module
End Namespace
