' Declares part of an XtraForm-based form: its toolbar items, declared WithEvents so handlers can
' attach through Handles clauses, and the private state fields the form's code keeps between
' calls.
Imports System.Windows.Forms
Imports CADEngine.NET
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmYardage
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in any part of this class use Handles to receive these items' click
    ''' and check events.
    ''' </summary>
    Friend WithEvents btnEnter As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnSelect As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents Bar5 As DevExpress.XtraBars.Bar
    Friend WithEvents btnPan As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Dim at class level makes these fields Private, so only this class's partial files can reach
    ''' them.
    ''' </summary>
    Dim bIsLoading As Boolean
    Dim sFileName As String
    Dim bReturnVal As Boolean
    Dim sMsg As String
    Dim iResponse As Integer
    Dim CmdLine As String
    Dim TotalDist As Double
    Dim MinZoom As modStructures.Point2d
    Dim MaxZoom As modStructures.Point2d
    Dim dpP0 As modStructures.Point2d
    Dim sPieceName As String
    Dim bPreviewMode As Boolean
    Dim Nodx As TreeNode
    Dim RootNode As TreeNode
    Dim sBodySide As String
    Dim sNodeText As String
End Class
