Imports DevExpress.XtraEditors

Partial Public Class frmActivewear
    Inherits XtraForm

    'Required by the Windows Form Designer

    Dim bIsLoading As Boolean = True
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Release managed components only on explicit disposal; components is Nothing when none
        ' were added.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Always runs so the base form frees its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
