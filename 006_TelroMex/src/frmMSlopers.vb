' Declares the designer-generated half of a DevExpress XtraForm that gathers pattern settings:
' style check boxes, combo boxes for dart, shoulder, armhole and side-arm values, group and
' scrollable panels, and a toolbar button. Each control is held in a Friend WithEvents field so
' that other parts of this partial class, and code elsewhere in the assembly, can reach it and
' handle its events.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMSlopers
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, a Handles clause binds to whatever control the field
    ''' currently holds, so assigning a new control to a field moves its handlers to that control.
    ''' </summary>
    Friend WithEvents optStyle4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupControl36 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl35 As DevExpress.XtraEditors.XtraScrollableControl
    ''' <summary>
    ''' The four dart-length combo boxes differ only by their two-letter prefixes, which are used as
    ''' they stand.
    ''' </summary>
    Friend WithEvents cmbBLDartLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbBUDartLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFLDartLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl46 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl47 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl48 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbFUDartLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbDartWidth As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl50 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbShoulderHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl81 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbShoulderPoint As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbShoulderLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl80 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbArmhole As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl82 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl77 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbSideArmPoint As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl41 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmbBShoulderDart As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl43 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl5 As DevExpress.XtraEditors.XtraScrollableControl
    ''' <summary>
    ''' Paired with cmbFDartPosition below, one box for each prefix.
    ''' </summary>
    Friend WithEvents cmbBDartPosition As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFDartPosition As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents optFWaistDarts0 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' tbDefaults comes from DevExpress.XtraBars, which is not imported above, so its type must
    ''' stay fully qualified.
    ''' </summary>
    Friend WithEvents tbDefaults As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' bIsLoading starts as True, so the designer's own settings do not run the handlers, and
    ''' keeps that value until Load ends.
    ''' </summary>
    Private bIsLoading As Boolean = True

    ''' <summary>
    ''' sMsg is declared at form level rather than inside a method, so any method of the partial
    ''' class can read or set it.
    ''' </summary>
    Private sMsg As String
    ''' <summary>
    ''' Like sMsg, iResponse is shared by the whole class and keeps its value between calls.
    ''' </summary>
    Private iResponse As Integer

End Class
