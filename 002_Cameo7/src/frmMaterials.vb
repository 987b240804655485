' Declares the controls and private state of a DevExpress form. Because every control field is
' WithEvents, methods of this class can bind to their events with Handles clauses. Fields such as
' the toolbar items, picture boxes and dialog are reached only through these references. The four
' private fields at the end hold values that start out empty.
Imports FocusedTextBox

Imports System.Drawing.Imaging
Imports DevExpress.XtraBars
Imports SystemWindows = System.Windows


Imports System.Media
Imports PLUSManaged

Imports DevExpress.XtraRichEdit.API.Native
Imports PLUSManagedWrapper

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMaterials
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents XtraScrollableControl6 As DevExpress.XtraEditors.XtraScrollableControl
    ''' <summary>
    ''' picColor0 through picColor9 are ten picture boxes declared out of numeric order, so no code
    ''' should rely on declaration order to match their number.
    ''' </summary>
    Friend WithEvents picColor0 As System.Windows.Forms.PictureBox
    Friend WithEvents picColor2 As System.Windows.Forms.PictureBox
    Friend WithEvents picColor1 As System.Windows.Forms.PictureBox
    Friend WithEvents picColor9 As System.Windows.Forms.PictureBox
    Friend WithEvents picColor4 As System.Windows.Forms.PictureBox
    Friend WithEvents picColor7 As System.Windows.Forms.PictureBox
    Friend WithEvents picColor8 As System.Windows.Forms.PictureBox
    Friend WithEvents picColor3 As System.Windows.Forms.PictureBox
    Friend WithEvents picColor6 As System.Windows.Forms.PictureBox
    Friend WithEvents picColor5 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' This is a CADEngine.NET control, stored under the name CADStripes.
    ''' </summary>
    Friend WithEvents CADStripes As CADEngine.NET.CADControl
    Friend WithEvents btnClearColors As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnColors As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClearPic As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOpenPic As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClearStripe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOpenStripe As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents XtraScrollableControl8 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents btnBack As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents imgMaterials As System.Windows.Forms.ImageList
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' barTools is the BarManager that owns Bar1 and the bar items below it, and the four
    ''' BarDockControl fields are the docking areas it manages.
    ''' </summary>
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents lblScreen As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnHome As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnEditor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    ''' <summary>
    ''' This is a repository item, a reusable calculator editor definition that an editing item can
    ''' use in place.
    ''' </summary>
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents rtfEdit As DevExpress.XtraRichEdit.RichEditControl
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    ''' <summary>
    ''' The link wraps a printable component so that PrintingSystem1 can preview and print it.
    ''' </summary>
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents ImageCollection1 As DevExpress.Utils.ImageCollection
    Friend WithEvents txtDateCreated As FocusedTextBox.FocusedTextBox
    Friend WithEvents CD1 As OpenFileDialog
    Friend WithEvents XtraScrollableControl9 As DevExpress.XtraEditors.XtraScrollableControl

    ''' <summary>
    ''' Like any Integer field, it is 0 until assigned.
    ''' </summary>
    Private iResponse As Integer

    ''' <summary>
    ''' It is Nothing until assigned, so readers must check it before use.
    ''' </summary>
    Private fName As String

    ''' <summary>
    ''' The bitmap is Nothing until something loads an image into it.
    ''' </summary>
    Private iSourceImage As Bitmap
    ''' <summary>
    ''' A ReadOnlyCollection cannot be changed through this reference.
    ''' </summary>
    Private fNames As System.Collections.ObjectModel.ReadOnlyCollection(Of String)

End Class
