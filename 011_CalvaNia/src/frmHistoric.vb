' Designer-generated half of a DevExpress form that only declares its label, combo box and
' check-box controls as WithEvents fields, so code in the partial class can bind handlers to them.
Imports System.Data.SqlServerCe
Imports CalvaNia.R7
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports CADEngine.NET

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmHistoric
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LabelControl61 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Renaming this field or changing its type breaks any Handles clause bound to it.
    ''' </summary>
    Friend WithEvents cmbZipperType As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents optClosure15 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBClosure2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents optBClosure5 As DevExpress.XtraEditors.CheckEdit

End Class
