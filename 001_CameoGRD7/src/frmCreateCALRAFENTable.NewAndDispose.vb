' Part of a DevExpress form that keeps per-instance state fields, builds its designer controls
' when constructed, and releases the designer's component container when disposed.
Imports System.Data.SqlServerCe
Imports CADEngineAPI

Partial Public Class frmCreateCALRAFENTable
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Dim bIsLoading As Boolean = True
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    Dim bBodyTypeClickedFlag As Boolean = False
    Dim iUnitsFlag As Integer = 0
    Dim bTableLoadedFlag As Boolean = False
    Dim sNodeText As String = ""
    Dim sBodySide As String = ""

    ''' <summary>
    ''' Controls exist only after InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container can be Nothing, and a finalizer call passes False, so managed
        ' cleanup is skipped then.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
