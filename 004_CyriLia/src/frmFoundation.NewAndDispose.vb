' Builds the form's designer controls on construction and, on disposal, releases the designer
' component container before the base form cleans up.
Partial Public Class frmFoundation : Inherits DevExpress.XtraEditors.XtraForm
    'Required by the Windows Form Designer
    Dim bIsLoading As Boolean = True

#Region " Controls "
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal and only when the designer created
        ' one.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

End Class
