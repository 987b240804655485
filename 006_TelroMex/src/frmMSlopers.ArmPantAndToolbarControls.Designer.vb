Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

Partial Class frmMSlopers
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents PanelControl3 As PanelControl
    Friend WithEvents CAD2 As CADEngine.NET.CADControl
    Friend WithEvents XtraScrollableControl1 As XtraScrollableControl
    Friend WithEvents LabelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPantHemMove As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents lblSepHorz As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl48 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents seBArmLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFArmLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnBArmReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFArmReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl91 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl92 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl93 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents seBArmUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFArmUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GroupControl24 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl24 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents seBPantLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFPantLeftRight As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnBPantReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFPantReset As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents seBPantUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents seFPantUpDown As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As Bar
    Friend WithEvents tbHome As BarButtonItem
    Friend WithEvents tbCharts As BarButtonItem
    Friend WithEvents tbView As BarSubItem
    Friend WithEvents tbZoomAll As BarButtonItem
    Friend WithEvents tbZoomWin As BarButtonItem
    Friend WithEvents tbFullScreen As BarButtonItem
    Friend WithEvents tbDecimal As BarButtonItem
    Friend WithEvents tbEase As BarButtonItem
    Friend WithEvents tbSave As BarButtonItem
    Friend WithEvents tbPrint As BarButtonItem
    Friend WithEvents tbHelp As BarButtonItem
    Friend WithEvents tbCalc As BarEditItem
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents barDockControlTop As BarDockControl
    Friend WithEvents barDockControlBottom As BarDockControl
    Friend WithEvents barDockControlLeft As BarDockControl
    Friend WithEvents barDockControlRight As BarDockControl
    Friend WithEvents optBDarts4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBDarts3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBDarts2 As DevExpress.XtraEditors.CheckEdit
End Class
