' Builds and disposes the settings form and declares its form-level state: change and loading
' flags, a web client, and integer and string working values.
Imports DevExpress.XtraBars.Ribbon.ViewInfo
Imports DevExpress.XtraPrinting.Native

Partial Public Class frmSettings
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Private bReminderHasChanged As Boolean = False

    Dim Client As New System.Net.WebClient
    Dim iResponse As Integer = 0
    Dim iLicenseID As Integer = 0
    Dim varDirectory As String = ""

    Private bUnitsChanged As Boolean = False

    Private bIsLoading As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component container is released only on explicit disposal; the base call still runs
        ' every time.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
