Partial Class frmSwimwear
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents tabAll As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents tabStyle As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents XtraScrollableControl41 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmbBNeckDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl59 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl60 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFNeckDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents XtraScrollableControl36 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmbBTorsoDartPos As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl96 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbHipDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl79 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbStrapWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl71 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraScrollableControl42 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents LabelControl67 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSeams As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCrotchWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents grpLegCut1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents grpLegCut As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl4 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optPanties5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optPanties4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optPanties3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optPanties2 As DevExpress.XtraEditors.CheckEdit
End Class
