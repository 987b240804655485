' Declares the controls and per-instance state of a DevExpress XtraForm. The controls are
' WithEvents fields, so event handlers can bind to them with Handles clauses. Option Strict Off
' allows late binding and implicit narrowing conversions throughout the file.
Option Strict Off
Option Explicit On
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmDocker
	Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each of these WithEvents fields is Nothing until a control is assigned to it, so touching
    ''' one any earlier throws.
    ''' </summary>
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSZ0 As FocusedTextBox.FocusedTextBox
    Friend WithEvents txtSZ1 As FocusedTextBox.FocusedTextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents LabelControl46 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents fraTEChange As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl29 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmdTEChangeApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboTEColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents cboTEChangeHeight As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents cboTEChangeFont As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents txtTEChangeRotation As FocusedTextBox.FocusedTextBox
    Friend WithEvents LabelControl32 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents fraCO As DevExpress.XtraEditors.GroupControl
    Friend WithEvents XtraScrollableControl36 As DevExpress.XtraEditors.XtraScrollableControl
    Friend WithEvents cmdCOApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtCO As FocusedTextBox.FocusedTextBox
    Friend WithEvents LabelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PictureEdit2 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit

    ''' <summary>
    ''' A class-level Dim is Private, so these colors are visible only inside frmDocker. They start
    ''' as Color.Empty until set.
    ''' </summary>
    Dim FillColor As System.Drawing.Color
	Dim iCHColor As System.Drawing.Color
	Dim iOFColor As System.Drawing.Color

	''' <summary>
	''' These start at Point2d's default value: Nothing for a class, or zeroed fields for a
	''' structure.
	''' </summary>
	Dim dpMaxWin As Point2d
	Dim dpMinWin As Point2d
	Dim dpCenterPt As Point2d

	''' <summary>
	''' The array is Nothing until it is dimensioned or assigned, so reading its length before then
	''' throws.
	''' </summary>
	Dim FontArray() As String

End Class
