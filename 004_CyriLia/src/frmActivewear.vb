' Declares, as one part of a designer-generated DevExpress XtraForm class, fields for check-edit
' option controls plus a group control and a scrollable container.
Imports CADEngine.NET
Imports DevExpress.XtraEditors.Controls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmActivewear
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets a Handles clause on any method of this class bind to these controls' events,
    ''' such as a checked-state change.
    ''' </summary>
    Friend WithEvents optClosure4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optCollar41 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grpBClosure As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl34 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents optBClosure0 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBClosure2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBClosure1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBClosure5 As DevExpress.XtraEditors.CheckEdit

#Region "Variables"
    'Form Load Variables
#End Region

End Class
