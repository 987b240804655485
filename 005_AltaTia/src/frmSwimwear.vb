' Declares, as Friend WithEvents fields, the parts of a DevExpress XtraForm: garment category bar
' buttons, toolbar command items, four bar dock areas, a tooltip controller and a label.
' WithEvents lets handlers in this class bind to these fields with Handles clauses, so renaming a
' field means updating any such clause. Being Partial, these declarations merge with the rest of
' frmSwimwear into one type.
Imports DevExpress.Office.Services
Imports DevExpress.XtraRichEdit.API.Native

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmSwimwear
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each BarButtonItem raises ItemClick when pressed, and a handler must catch it for the button
    ''' to do anything.
    ''' </summary>
    Friend WithEvents btnJumpsuits As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPants As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnInfants As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSkirts As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAccessories As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbHome As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbCharts As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbDefaults As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbSloper As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarSubItem is a drop-down menu in the bar rather than a single command.
    ''' </summary>
    Friend WithEvents tbView As DevExpress.XtraBars.BarSubItem
    Friend WithEvents tbZoomAll As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbZoomWin As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbFullScreen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbDecimal As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbEase As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbHelp As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarEditItem embeds an editor in a bar, and that editor is configured through a repository
    ''' item such as the calculator one declared next.
    ''' </summary>
    Friend WithEvents tbCalc As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    ''' <summary>
    ''' These are the four edge regions of the form where bars can dock.
    ''' </summary>
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
    Friend WithEvents btnSwimwear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnToddlers As DevExpress.XtraBars.BarButtonItem

End Class
