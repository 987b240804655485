Partial Public Class frmAlter
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    Dim bIsLoading As Boolean = True
    Dim bSavePatternFlag As Boolean = False
    Dim bConstPoints As Boolean = False
    Dim sFileName As String = ""
    Dim bReturnVal As Boolean = False
    Dim iCopyFlag As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only on explicit Dispose, not finalization; components stays Nothing when the designer
        ' added none.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs either way so the base form releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
