' Holds the defaults form's per-instance state, its constructor and its disposal, including two
' HTML paths built from gsSystemPath.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraNavBar

Partial Public Class frmDefaults
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Private bIsLoading As Boolean = True
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private bGarmentSelected As Boolean = False

    Private sSettingDesc As String = ""
    Private senderTag As Integer = -1
    Private senderText As String = ""
    Private bDefaultsSaved As Boolean = False
    ''' <summary>
    ''' Field initializers run before the body of New, so both paths take gsSystemPath as it is when
    ''' the form is constructed.
    ''' </summary>
    Private sSettingsHTML As String = gsSystemPath & "\Contents\HTML\Settings.htm"
    Private sDefaultsHTML As String = gsSystemPath & "\Contents\HTML\PMDefaults.htm"

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only on an explicit Dispose call; the base Dispose
        ' always runs.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
