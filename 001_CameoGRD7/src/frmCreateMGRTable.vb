' Declares the controls of a DevExpress form. The form holds a tree of tables with an image list
' and an expand checkbox, a notes box, five size-limit text boxes, eighteen increment combo boxes
' with a grade-increment checkbox, and a toolbar of navigation and file buttons. It also has
' private fields for a CheckEdit and two tree nodes, which start as Nothing.
Imports System.Data.SqlServerCe
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCreateMGRTable
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The lblSizeTo fields are FocusedTextBox editors numbered 0 to 4, not labels. Because they
    ''' are WithEvents, any method with a Handles clause on them gets their events, and assigning a
    ''' new control to a field moves those handlers to it.
    ''' </summary>
    Friend WithEvents lblSizeTo4 As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblSizeTo3 As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblSizeTo2 As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblSizeTo1 As FocusedTextBox.FocusedTextBox
    Friend WithEvents lblSizeTo0 As FocusedTextBox.FocusedTextBox
    ''' <summary>
    ''' cboInc1 to cboInc18 are eighteen separate ComboBoxEdit fields rather than an array, so code
    ''' that works on them as a set must name each one or look them up by name.
    ''' </summary>
    Friend WithEvents cboInc18 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboInc17 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboInc16 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboInc15 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboInc14 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboInc13 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboInc12 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboInc11 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboInc10 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboInc9 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboInc8 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboInc7 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboInc6 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboInc5 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboInc4 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboInc3 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboInc2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboInc1 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents chkSetGradeInc As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtNotes As FocusedTextBox.FocusedTextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' Node ImageIndex and ImageKey values on tvTables resolve against the ImageList set on the
    ''' tree. Removing or reordering images in imgTables therefore changes which picture each node
    ''' shows.
    ''' </summary>
    Friend WithEvents tvTables As System.Windows.Forms.TreeView
    Friend WithEvents chkExpand As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents imgTables As System.Windows.Forms.ImageList
    ''' <summary>
    ''' barTools owns Bar1 and its items. The four BarDockControl fields are the docking areas it
    ''' places bars into along the form edges.
    ''' </summary>
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents lblScreen As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents btnBack As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnCopy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNext As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit

    ''' <summary>
    ''' srcChkEdit is declared without WithEvents, so no Handles clause can bind to it. It stays
    ''' Nothing until code assigns a CheckEdit to it.
    ''' </summary>
    Private srcChkEdit As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Nodx and RootNode stay Nothing until they are assigned, so tree code must not reach through
    ''' them before a node has been set.
    ''' </summary>
    Dim Nodx As System.Windows.Forms.TreeNode
    Dim RootNode As System.Windows.Forms.TreeNode

End Class
