Partial Class frmDefaults
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents cmbSleeveWrist As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveThree As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveElbowLen As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSleeveShort As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl16 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl17 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optSheathLength6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSheathLength5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSheathLength4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbSheathShort As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSheathFloor As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents optSheathLength3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbSheathMaxi As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents optSheathLength2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbSheathMidi As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents optSheathLength1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbSheathKnee As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSheathMini As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl9 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl9 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optPantLength5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbPantAnkleHem As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents optPantLength4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optPantLength3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbPantAnkle As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents optPantLength2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optPantLength1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbPantKneeHem As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPantBermudaHem As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPantShortsHem As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPantCapriHem As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPantCapri As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPantKnee As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPantBermuda As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPantShorts As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl12 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl16 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents optSkirtLength5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbSkirtFloor As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents optSkirtLength4 As DevExpress.XtraEditors.CheckEdit
End Class
