' Builds the form's designer controls and releases its component container when the form is
' disposed.
Imports DevExpress.XtraEditors
Partial Public Class frmSwimwear
    Inherits DevExpress.XtraEditors.XtraForm

    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    Dim bIsLoading As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are freed only on explicit disposal, not during finalization, and the base
        ' disposal always follows.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
