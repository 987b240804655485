Imports DevExpress

Partial Class frmActivewear
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents XtraScrollableControl36 As XtraEditors.XtraScrollableControl
    Friend WithEvents cmbBTorsoDartPos As XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl16 As XtraEditors.LabelControl
    Friend WithEvents cmbShoulderDartPos As XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl17 As XtraEditors.LabelControl
    Friend WithEvents GroupControl36 As XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl35 As XtraEditors.XtraScrollableControl
    Friend WithEvents cmbBLDartLength As XtraEditors.ComboBoxEdit
    Friend WithEvents cmbBUDartLength As XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFLDartLength As XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl19 As XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As XtraEditors.LabelControl
    Friend WithEvents LabelControl47 As XtraEditors.LabelControl
    Friend WithEvents LabelControl48 As XtraEditors.LabelControl
    Friend WithEvents cmbFUDartLength As XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl7 As XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl23 As XtraEditors.XtraScrollableControl
    Friend WithEvents optBodiceStyle4 As XtraEditors.CheckEdit
    Friend WithEvents optBodiceStyle3 As XtraEditors.CheckEdit
    Friend WithEvents optBodiceStyle2 As XtraEditors.CheckEdit
    Friend WithEvents optBodiceStyle1 As XtraEditors.CheckEdit
    Friend WithEvents optFNeck14 As XtraEditors.CheckEdit
    Friend WithEvents optBodiceStyle5 As XtraEditors.CheckEdit
    Friend WithEvents optSkirt0 As XtraEditors.CheckEdit
    Friend WithEvents tabDarts As XtraTab.XtraTabPage
    Friend WithEvents optBodiceStyle7 As XtraEditors.CheckEdit
    Friend WithEvents optBodiceStyle6 As XtraEditors.CheckEdit
    Friend WithEvents chkCasing As XtraEditors.CheckEdit
    Friend WithEvents GroupControl9 As XtraEditors.GroupControl
    Friend WithEvents optHemSweep3 As XtraEditors.CheckEdit
    Friend WithEvents XtraScrollableControl11 As XtraEditors.XtraScrollableControl
    Friend WithEvents optHemSweep2 As XtraEditors.CheckEdit
    Friend WithEvents optHemSweep1 As XtraEditors.CheckEdit
    Friend WithEvents cmbFlare As XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl83 As XtraEditors.LabelControl
    Friend WithEvents GroupControl10 As XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl37 As XtraEditors.XtraScrollableControl
    Friend WithEvents optPStyle2 As XtraEditors.CheckEdit
    Friend WithEvents optPStyle5 As XtraEditors.CheckEdit
    Friend WithEvents optPStyle4 As XtraEditors.CheckEdit
    Friend WithEvents optPStyle3 As XtraEditors.CheckEdit
    Friend WithEvents optPStyle1 As XtraEditors.CheckEdit
    Friend WithEvents optPStyle6 As XtraEditors.CheckEdit
    Friend WithEvents optPStyle7 As XtraEditors.CheckEdit
    Friend WithEvents cmbHipDepth As XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl79 As XtraEditors.LabelControl
    Friend WithEvents GroupControl15 As XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl16 As XtraEditors.XtraScrollableControl
    Friend WithEvents optLDarts1 As XtraEditors.CheckEdit
    Friend WithEvents optLDarts0 As XtraEditors.CheckEdit
End Class
