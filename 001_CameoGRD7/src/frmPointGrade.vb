' Declares the toolbar dock controls, a calculator editor item, a tools submenu and private
' working fields for a designer-generated partial form built on XtraForm; nothing here runs logic,
' so each field keeps its Visual Basic default until other parts of the class assign it.
Imports System.Math
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraPrinting

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmPointGrade
	Inherits DevExpress.XtraEditors.XtraForm

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	''' <summary>
	''' WithEvents lets event handlers elsewhere in the class bind to these controls through Handles
	''' clauses.
	''' </summary>
	Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
	Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
	Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
	Friend WithEvents mnuTools As DevExpress.XtraBars.BarSubItem

#Region "User Variables"
	''' <summary>
	''' Class-level Dim makes these fields private; Booleans start False, Integers zero and Strings
	''' Nothing.
	''' </summary>
	Dim srcChkEdit As DevExpress.XtraEditors.CheckEdit
	Dim sMsg As String
	Dim iResponse As Integer
	Dim bIsLoading As Boolean
	Dim bReturnVal As Boolean
	Dim bConstPoints As Boolean
	Dim sFileName As String
	Dim iPieceEntityCount As Integer
	Dim bSavedFlag As Boolean

	Dim iRotateDirection As Integer
	Dim bGradeRuleAdded As Boolean
	Dim bGradeRefLineSet As Boolean

	Dim GradeP0 As Point2d
	Dim GradeP1 As Point2d
	Dim GrainP0 As Point2d
	Dim GrainP1 As Point2d

	Dim iClickCount As Integer
	Dim dpP0 As Point2d
	Dim dpP1 As Point2d

	''' <summary>
	''' Both TreeNode references start as Nothing until a node is assigned.
	''' </summary>
	Dim Nodx As TreeNode
	Dim RootNode As TreeNode
	Dim sBodySide As String
	Dim sNodeText As String
#End Region
End Class
