' Holds the designer-generated half of an XtraForm: the component container, a CAD drawing
' control, toolbar bars and buttons, a check-box repository item and a save dialog, plus private
' points and a type converter kept as drawing state. Its WithEvents fields let handlers in the
' other half of the class attach through Handles clauses.
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.Data.Filtering
Imports PLUSManaged
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend Class frmEditor
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because this is declared WithEvents, assigning a new control detaches Handles-bound handlers
    ''' from the old one and attaches them to the new one.
    ''' </summary>
    Friend WithEvents CAD1 As CADEngine.NET.CADControl
    Friend WithEvents btnPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSelectAdjoining As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSelectionFilter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnObjectFilter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnStretch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnReverseSelect As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnUngroupOverride As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents btnErase As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrintMarks As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnResetDocker As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEraseInvalid As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar6 As DevExpress.XtraBars.Bar
    Friend WithEvents btnHome As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SD1 As SaveFileDialog
    Friend WithEvents btnMatch As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPan As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnResetObjects As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnQuickChange As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' One As clause gives both MinZoom and MaxZoom the Point2d type.
    ''' </summary>
    Private MinZoom, MaxZoom As modStructures.Point2d
    Private dpP0 As modStructures.Point2d '-last curr_pt3d
    ''' <summary>
    ''' This field holds Nothing until code in the class assigns a converter, so any use must come
    ''' after that assignment.
    ''' </summary>
    Private pointConverter As TypeConverter


End Class
