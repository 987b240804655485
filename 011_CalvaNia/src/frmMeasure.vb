' Declares the controls and private state of frmMeasure, a DevExpress XtraForm whose class is
' split across partial files. Because bIsLoading is initialized to True on its declaration, it
' holds that value from the start of construction. It is set before the base-class constructor has
' returned to the rest of construction and before any control value is set. This is how the
' check-box guard described on the flag takes effect without any constructor code.
Imports System.Drawing.Printing
Imports CADHost
Imports OSPrint
Imports DXScheduling
Imports GuiCommon
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports DevExpress
Imports DevExpress.CodeParser
Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab.ViewInfo
Imports System.ComponentModel.Design.ObjectSelectorEditor
Imports System.Reflection
Imports System.Runtime.Versioning

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmMeasure
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents, so handlers that name these bar buttons in a Handles clause attach to
    ''' whatever instance each field holds.
    ''' </summary>
    Friend WithEvents btnOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEditor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents rtfEdit As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents GroupControl6 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents webChartSummary As WebBrowser
    Friend WithEvents txtDate As FocusedTextBox.FocusedTextBox
    Friend WithEvents CD1 As OpenFileDialog
    Friend WithEvents Label16 As Label
    Friend WithEvents cmbChartType As DevExpress.XtraEditors.ComboBoxEdit

#Region "Module Variables"

    ''' <summary>
    ''' Starts True, so the check boxes the designer sets while the form is made (Show All Charts,
    ''' Chart Active) do not write the chart; Load clears it when it ends.
    ''' </summary>
    Private bIsLoading As Boolean = True
    ''' <summary>
    ''' A class-level Dim is Private, the same access as these Private fields; the fields here start
    ''' at 0, False or Nothing.
    ''' </summary>
    Private sMsg As String
    Dim iResponse As Integer
    Dim sHTMLName As String
    Dim bChartSaved As Boolean
    Dim sCustomerName As String
    Dim sReportPath As String
    Dim sImagePath As String

#End Region

End Class
