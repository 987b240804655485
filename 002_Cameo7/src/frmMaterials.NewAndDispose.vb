' Holds form-level state for the materials form, builds its designer controls on construction, and
' releases the designer component container when the form is disposed.
Imports DevExpress.Utils.ToolTip
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.PivotGrid.XtraPivotGrid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports System.Drawing.Printing
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraReports
Imports DevExpress.XtraPrinting
Imports DevExpress.Drawing.Printing
Imports DevExpress.XtraRichEdit
Imports System.Drawing.Imaging
Imports DevExpress.Skins
Imports DevExpress.LookAndFeel
Imports System.Data.SqlTypes
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraWaitForm
Imports CADENGINELib
Imports System.Web
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraSpellChecker
Partial Public Class frmMaterials
    Inherits DevExpress.XtraEditors.XtraForm

    Dim sNodeText As String = ""
    ''' <summary>
    ''' Starts True, so any check of this flag treats the form as still loading until code sets it
    ''' False.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    Dim sReportPath As String = ""
    Dim sImagePath As String = ""
    Dim sHTMLName As String = ""
    Dim bMaterialSaved As Boolean = False
    ''' <summary>
    ''' Field initializers run during construction, so each form instance gets its own Photo.
    ''' </summary>
    Dim newImage As New Photo

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call, not finalization, disposes components; the Nothing check
        ' covers a designer that created no container.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        ' Runs in both cases so XtraForm releases its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
