' Designer-side declarations for a DevExpress XtraForm: garment-category buttons, toolbar
' commands, a View dropdown, a calculator box and the four dock areas that bars attach to, all
' declared WithEvents so handlers can bind through Handles clauses.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmSwimwear
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each category button is a BarButtonItem, so a click raises its ItemClick event rather than a
    ''' control Click.
    ''' </summary>
    Friend WithEvents btnFitGarments As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnFoundation As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnActivewear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPants As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSkirts As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSwimwear As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnAccessories As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbHome As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbCharts As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbDefaults As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbSloper As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' tbView is a BarSubItem, a dropdown container whose linked items raise the clicks; the sub
    ''' item itself does not.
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
    ''' A BarEditItem keeps its value in EditValue, not in the editor. RepositoryItemCalcEdit1 only
    ''' supplies the calculator editor shown in the toolbar.
    ''' </summary>
    Friend WithEvents tbCalc As DevExpress.XtraBars.BarEditItem
    ''' <summary>
    ''' A repository item holds shared editor settings, so one RepositoryItemCalcEdit can back
    ''' several BarEditItems.
    ''' </summary>
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    ''' <summary>
    ''' Bars dock only to form edges that have one of these four BarDockControl areas.
    ''' </summary>
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl

End Class
