' Declares the controls and working fields of a DevExpress form: a pattern tree view with two
' image lists, a rich-text editor, buttons for opening and clearing two pictures and for colors
' and a schedule, a garment-type image combo box, and a bar manager carrying the toolbar buttons.
' It also declares a printing system with a component link, and an open-file dialog.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStyles
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declaring a field WithEvents lets methods attach to it with Handles clauses, and assigning a
    ''' new control to the field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents tvPatterns As System.Windows.Forms.TreeView
    Friend WithEvents chkShowDetails As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtColors As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cboGarmentType As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents btnClearPic1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOpenPic1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClearPic2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnOpenPic2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents imgStyles As System.Windows.Forms.ImageList
    Friend WithEvents imgPatterns As System.Windows.Forms.ImageList
    Friend WithEvents lblMilestone10 As System.Windows.Forms.Label
    Friend WithEvents PrintingSystem1 As DevExpress.XtraPrinting.PrintingSystem
    ''' <summary>
    ''' A BarManager places its bars (here Bar1) in dock controls such as BarDockControl1 to
    ''' BarDockControl4, which line the form's edges.
    ''' </summary>
    Friend WithEvents barTools As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents btnReport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDone As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHome As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNew As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lblScreen As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents btnOverview As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents rtfEdit As DevExpress.XtraRichEdit.RichEditControl
    ''' <summary>
    ''' A PrintableComponentLink builds a printing system's document from a component that
    ''' implements IPrintable.
    ''' </summary>
    Friend WithEvents PrintableComponentLink1 As DevExpress.XtraPrinting.PrintableComponentLink
    Friend WithEvents btnClearColors As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnColors As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnClearSchedule As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' When the dialog is cancelled, ShowDialog returns DialogResult.Cancel.
    ''' </summary>
    Friend WithEvents CD1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents XtraScrollableControl6 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents XtraScrollableControl13 As DevExpress.XtraEditors.XtraScrollableControl

    ''' <summary>
    ''' A plain Dim at class level is private and not WithEvents, so Handles clauses cannot bind to
    ''' this field's control. These fields keep their values between calls and are shared by every
    ''' method of the form.
    ''' </summary>
    Dim srcChkEdit As DevExpress.XtraEditors.CheckEdit
    Dim sMsg As String
    Dim iResponse As Integer

    Dim Nodx As TreeNode
    Dim RootNode As System.Windows.Forms.TreeNode
    Dim fName As String
    Dim iSourceImage As System.Drawing.Bitmap

End Class
