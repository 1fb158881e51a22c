' Exposes AppSettings.Default through a read-only Settings property, which HideModuleName lets
' callers reach without naming the module.
Option Strict On
Option Explicit On


<Global.Microsoft.VisualBasic.HideModuleName()> _
<Global.System.Diagnostics.DebuggerNonUserCode()> _
Module MySettingsModule

    <Global.System.ComponentModel.Design.HelpKeyword("My.Settings")> _
    Friend ReadOnly Property Settings() As AppSettings
        Get
            Return AppSettings.Default
        End Get
    End Property
End Module
