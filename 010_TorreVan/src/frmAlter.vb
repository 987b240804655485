' Holds the designer-declared controls of a DevExpress form: a bar button, bar dock controls, a
' tools submenu, a bar edit item for text height, and two repository editor definitions.
Imports System.Math
Imports CADEngine.NET
Imports System.Data.SqlServerCe
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit.Forms
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmAlter
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class handle this item's events through Handles clauses.
    ''' </summary>
    Friend WithEvents btnCacel As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents mnuTools As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' A bar edit item hosts an in-place editor in a bar; the editor it uses is assigned through
    ''' its Edit property, not by this declaration.
    ''' </summary>
    Friend WithEvents cboTextHeight As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ricboTextHeight As DevExpress.XtraEditors.Repository.RepositoryItemComboBox

End Class
