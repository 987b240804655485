' Declares the form's per-instance state fields, builds the designer controls in the constructor,
' and releases the designer's component container on explicit disposal.
Imports DevExpress.XtraEditors

Partial Public Class frmStyles
    Inherits XtraForm

    'Required by the Windows Form Designer

    Private bIsLoading As Boolean = True
    Private sHTMLName As String = ""
    Private sReportPath As String = ""
    Private sImagePath As String = ""
    Private sFileName As String = ""
    Private bStyleSaved As Boolean = False
    Private sBodySide As String = ""
    Private sNodeText As String = ""
    Dim newImage As New Photo()

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' With disposing False, as from a finalizer, managed components are left alone and only
        ' the base cleanup runs.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
