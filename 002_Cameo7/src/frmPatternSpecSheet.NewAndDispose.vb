' Supplies the form's constructor, its disposal, and the per-instance fields visible to every part
' of this partial class. Construction runs the designer setup, and disposal releases the
' designer's component container before the base form cleans up.
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.Layout.Engine
Imports DevExpress.XtraRichEdit
Imports DevExpress.Office
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting.Native.LayoutAdapters
Imports DevExpress.Utils.Layout
Imports DevExpress.Utils.Paint

Partial Public Class frmPatternSpecSheet
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Dim sNodeText As String = ""
    Dim bIsLoading As Boolean = True
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    Dim bSavePatterns As Boolean = False
    Dim sPieceName As String = ""
    Dim sTrimName As String = ""
    Dim sImagePath As String = ""
    Dim sReportPath As String = ""
    Dim sHTMLName As String = ""
    Dim sStyleNum As String = ""
    ''' <summary>
    ''' A Photo is created for every form instance by the field initializer, which runs before the
    ''' constructor body.
    ''' </summary>
    Dim newImage As New Photo

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not from finalization, and
        ' only if a container exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form always cleans up, whatever the value of disposing.
        MyBase.Dispose(disposing)
    End Sub

End Class
