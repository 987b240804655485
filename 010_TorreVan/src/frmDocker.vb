' Declares the controls and per-form state for one part of a partial class behind a DevExpress
' XtraForm. Each control is a Friend WithEvents field, so handlers in any part of the class can
' attach to it through Handles clauses. Controls fall into groups that share a name prefix, and
' each group has its own group control, scrollable control and apply button or check controls. The
' private fields after the controls keep their values between handler calls.
Imports System.Windows.Forms
Imports TorreVan.modStructures
Imports TorreVan.modGeneralRoutines
Imports TorreVan.modGlobals
Imports DevExpress.LookAndFeel
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDocker
	Inherits DevExpress.XtraEditors.XtraForm

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' Because the field is declared WithEvents, assigning a new control to it moves its Handles
	''' subscriptions to that instance. A plain field would silently drop those handlers.
	''' </summary>
	Friend WithEvents lstSymbolFiles As System.Windows.Forms.ListBox
	Friend WithEvents imglstStyle As System.Windows.Forms.ImageList
	Friend WithEvents imglstObjects As System.Windows.Forms.ImageList
	Friend WithEvents imgOMColorList As System.Windows.Forms.ImageList
	''' <summary>
	''' chkOF0 to chkOF7 give eight check boxes, while lblOF0 to lblOF6 give only seven labels. Code
	''' that walks them by index must not assume the two sets line up one to one.
	''' </summary>
	Friend WithEvents fraOF As DevExpress.XtraEditors.GroupControl
	Friend WithEvents XtraScrollableControl34 As DevExpress.XtraEditors.XtraScrollableControl
	Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents cmdOFApply As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents Label78 As Label
	Friend WithEvents lblOF6 As Label
	Friend WithEvents lblOF5 As Label
	Friend WithEvents lblOF4 As Label
	Friend WithEvents lblOF3 As Label
	Friend WithEvents lblOF2 As Label
	Friend WithEvents lblOF1 As Label
	Friend WithEvents lblOF0 As Label
	Friend WithEvents chkOF4 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents chkOF7 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents chkOF6 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents chkOF5 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents chkOF3 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents chkOF2 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents chkOF1 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents chkOF0 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents Label21 As Label
	Friend WithEvents lblOFUnits As Label
	Friend WithEvents txtOF As FocusedTextBox.FocusedTextBox
	Friend WithEvents fraRA As DevExpress.XtraEditors.GroupControl
	Friend WithEvents XtraScrollableControl28 As DevExpress.XtraEditors.XtraScrollableControl
	Friend WithEvents cmdRAApply As DevExpress.XtraEditors.SimpleButton
	''' <summary>
	''' optRA0 to optRA6 are CheckEdit controls, not RadioButtons. Any one-of-seven behaviour has to
	''' come from their configured properties or handlers, not from the type.
	''' </summary>
	Friend WithEvents optRA6 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents optRA5 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents optRA3 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents optRA4 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents optRA2 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents txtRA As FocusedTextBox.FocusedTextBox
	Friend WithEvents Label4 As Label
	Friend WithEvents Label3 As Label
	Friend WithEvents PictureBox51 As PictureBox
	Friend WithEvents optRA1 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents optRA0 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents LabelControl31 As DevExpress.XtraEditors.LabelControl
	Friend WithEvents fraSE As DevExpress.XtraEditors.GroupControl
	Friend WithEvents XtraScrollableControl40 As DevExpress.XtraEditors.XtraScrollableControl
	Friend WithEvents cmdSEApply As DevExpress.XtraEditors.SimpleButton
	''' <summary>
	''' A CheckButton stays pressed or released after a click, so cmdSE0 to cmdSE3 each hold a
	''' toggle state until changed. The SimpleButton apply button does not.
	''' </summary>
	Friend WithEvents cmdSE3 As DevExpress.XtraEditors.CheckButton
	Friend WithEvents cmdSE2 As DevExpress.XtraEditors.CheckButton
	Friend WithEvents cmdSE1 As DevExpress.XtraEditors.CheckButton
	Friend WithEvents cmdSE0 As DevExpress.XtraEditors.CheckButton
	Friend WithEvents LabelControl42 As DevExpress.XtraEditors.LabelControl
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
	Friend WithEvents optNT3 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents optNT2 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents optNT1 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents optNT0 As DevExpress.XtraEditors.CheckEdit
	Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl

	''' <summary>
	''' This field is declared without WithEvents, so no Handles clause can bind to it. It only
	''' refers to whatever CheckEdit other code stores in it, and it is Nothing until then.
	''' </summary>
	Private srcChkEdit As CheckEdit

	''' <summary>
	''' These class-level fields start at the language defaults: Nothing for sMsg, 0 for the
	''' Integers and False for bScaleProportional.
	''' </summary>
	Private sMsg As String
	Private iResponse As Integer
	Private bScaleProportional As Boolean
	Private TMObjectIndex As Integer
	Private CheckNotchSide As Integer
	''' <summary>
	''' This field starts at 0 as well, so a zero here cannot be told apart from a value that was
	''' never set.
	''' </summary>
	Private iRefLine As Integer
	' Ref window for the symbol placement part of Frm Docker

	Private dpMaxWin As Point2d, dpMinWin As Point2d, dpCenterPt As Point2d

End Class
