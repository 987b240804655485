' Declares the controls of a DevExpress form as one part of a partial class: combo boxes, group
' panels, scrollable panels and labels, nine numbered style check edits and a toolbar button. It
' also holds three private fields for a load flag, a string and an integer.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCSlopers
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets other parts of this partial class handle these controls' events with
    ''' Handles clauses. Each field is Nothing until it is assigned.
    ''' </summary>
    Friend WithEvents cmbLowWaist As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupControl3 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl3 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmbBDartPosition As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFDartPosition As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupControl36 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl35 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmbBLDartLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cmbFLDartLength As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl47 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents grpStyle As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl5 As DevExpress.XtraEditors.XtraScrollableControl
    ''' <summary>
    ''' The nine CheckEdit fields, optStyle1 through optStyle9, are declared out of numeric order.
    ''' Declaration order has no effect on the form's layout.
    ''' </summary>
    Friend WithEvents optStyle8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents optStyle7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents optStyle5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optStyle1 As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' tbDefaults is an XtraBars BarButtonItem, which is a bar item rather than a control on the
    ''' form. WithEvents lets its ItemClick event be handled in this class.
    ''' </summary>
    Friend WithEvents tbDefaults As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Fields declared with Dim at class level are Private. bIsLoading is True until Load ends, so
    ''' the designer's own settings do not run the handlers; sMsg is Nothing (not an empty string)
    ''' and iResponse is 0.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    Dim sMsg As String
    Dim iResponse As Integer
End Class
