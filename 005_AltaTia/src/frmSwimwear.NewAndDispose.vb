' Creates the form's designer controls on construction and frees its component container on
' disposal.
Imports DevExpress.XtraEditors
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports Microsoft.VisualBasic.ApplicationServices
Partial Public Class frmSwimwear
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private bIsLoading As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are freed only on explicit disposal, not during finalization; the base class
        ' still runs its cleanup either way.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
