Partial Public Class frmAccessories
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Private bIsLoading As Boolean = True
    Private sImagePath As String = ""
    Private sImageName As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Release designer components only on an explicit Dispose, not from the finalizer, and
        ' only if any were created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
