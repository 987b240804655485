' Designer-generated field declarations for a DevExpress form: two bar buttons, a bar edit item
' and a calculator editor repository item, four bar dock areas, and two private form-level fields.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAccessories
    Inherits DevExpress.XtraEditors.XtraForm

    Private components As System.ComponentModel.IContainer

    Friend WithEvents tbPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents tbHelp As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarEditItem has no editor of its own; it displays whichever repository item is assigned to
    ''' it.
    ''' </summary>
    Friend WithEvents tbCalc As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    ''' <summary>
    ''' Each BarDockControl is the area along one edge of the form where bars dock.
    ''' </summary>
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl

    Private sMsg As String
    Private iResponse As Integer
End Class
