Imports TelroMex.clsDatabase
Imports TelroMex.basGarmentTemplates
Imports System.ComponentModel
Imports System.Data.SqlServerCe
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.Utils

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmWSlopers
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupControl5 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl4 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmbHipDepth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl79 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbInseamLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl73 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbLowWaist As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents tbDefaults As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupControl37 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl36 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmbBTorsoDartPos As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl96 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl95 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbDartPtHorz As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbDartPtVert As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl49 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl50 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' These three fields are declared with Dim at class level, which makes them Private to the
    ''' form. They are not WithEvents and have no Handles binding. bIsLoading is True until Load
    ''' ends, so the designer's own settings do not run the handlers; sMsg is Nothing rather than
    ''' an empty string, and iResponse is 0.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    Dim sMsg As String
    Dim iResponse As Integer

End Class
