Partial Class frmActivewear
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents optCollar8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grpSleeve As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl6 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optSleeve15 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve24 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve27 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve22 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve28 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve26 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve19 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve18 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve17 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve25 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve23 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve11 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve14 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve13 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve20 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve21 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve12 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve16 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSleeve0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grpFNeck As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optFNeck2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFNeck12 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFNeck11 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFNeck10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFNeck13 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFNeck7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFNeck6 As DevExpress.XtraEditors.CheckEdit
End Class
