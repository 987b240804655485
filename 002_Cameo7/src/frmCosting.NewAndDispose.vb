' Builds the costing form through InitializeComponent and frees its component container on
' disposal, and declares private flags and strings shared by the form's methods.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraEditors
Imports FocusedTextBox
Partial Public Class frmCosting
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Private bIsLoading As Boolean = True
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private bSaveCostSheet As Boolean = False
    Private sNodeText As String = ""
    Private sHTMLName As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not from the finalizer, and only
        ' once the container exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
