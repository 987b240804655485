Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDefaults
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents optSkirtLength3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optSkirtLength2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbSkirtMaxi As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents optSkirtLength1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbSkirtMidi As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSkirtKnee As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbSkirtMini As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl17 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl18 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmbHem As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFacings As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSeams As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl19 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl19 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optPantCut4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optPantCut3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optPantCut2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optPantCut1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl20 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl20 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPktBag As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPktDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbPktOpen As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl21 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl21 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents LabelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbCfExtension As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFlareDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbCbExtension As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFlare As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbPantFlare As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbWaistband As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbKneeWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl26 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbKneeDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl22 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl22 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmbSleeveCapHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents optTopLength2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbTopMidThighLen As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents optTopLength1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cmbTopHipLen As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbTopHighHipLen As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents Label12 As System.Windows.Forms.Label

#Region "VARIABLES"
    'Variables

    'HTML Help Flags

#End Region
End Class
