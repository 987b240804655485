Partial Class frmActivewear
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents optLeotardLegCut6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optLeotardLegStyle5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optLeotardLegStyle4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optLeotardLegStyle3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optLeotardLegStyle2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optLeotardLegStyle1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grpCollar As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl12 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optCollar25 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar31 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar24 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar38 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar37 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar23 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar27 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar28 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar26 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar22 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar21 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar20 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar19 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar36 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar35 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar32 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar18 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar34 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar33 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar30 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar29 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar14 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar13 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar12 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar17 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar16 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar15 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar11 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar9 As DevExpress.XtraEditors.CheckEdit
End Class
