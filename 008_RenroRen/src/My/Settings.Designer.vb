Option Strict On
Option Explicit On

' The settings class that My/MySettingsProperty.Designer.vb names (Global.RenroRen.Settings); the
' program keeps no settings of its own here (SaveMySettingsOnExit is False).
<Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
 Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
Partial Friend NotInheritable Class Settings
    Inherits Global.System.Configuration.ApplicationSettingsBase

    Private Shared defaultInstance As Settings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New Settings()), Settings)

    Public Shared ReadOnly Property [Default]() As Settings
        Get
            Return defaultInstance
        End Get
    End Property
End Class
