Option Strict On
Option Explicit On

Namespace My
<Global.Microsoft.VisualBasic.HideModuleName(),  _
 Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
Friend Module MySettingsProperty
    
    <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
    Friend ReadOnly Property Settings() As Global.RenroRen.Settings
        Get
            Return Global.RenroRen.Settings.Default
        End Get
    End Property
End Module
End Namespace
