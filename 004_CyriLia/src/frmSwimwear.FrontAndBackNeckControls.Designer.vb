Partial Class frmSwimwear
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents optPanties1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents XtraScrollableControl7 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmbStretch As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optFDarts1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFDarts0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optPanties6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grpFNeck As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl6 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optFNeck2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFNeck7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFNeck6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFNeck5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFNeck9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFNeck8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFNeck4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFNeck3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optFNeck1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grpHemSweep As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl10 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optBodLength2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBodLength1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBodLength0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grpBNeck As DevExpress.XtraEditors.GroupControl
    Friend WithEvents optBNeck4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents XtraScrollableControl9 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optBNeck7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBNeck6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBNeck5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBNeck3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBNeck2 As DevExpress.XtraEditors.CheckEdit
End Class
