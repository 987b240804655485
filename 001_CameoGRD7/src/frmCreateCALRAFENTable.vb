Imports System.Runtime.InteropServices
Imports System.Data.SqlServerCe
Imports Microsoft.Win32
Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmCreateCALRAFENTable
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnHelp As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnNext As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The bar manager places docked bars into these four dock controls, one per form edge. They
    ''' must stay on the form for the toolbar to show.
    ''' </summary>
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RepositoryItemCalcEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents BarButtonItem6 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The chosen path in FileName is only meaningful when ShowDialog returns DialogResult.OK.
    ''' Otherwise FileName keeps whatever it held before.
    ''' </summary>
    Friend WithEvents CD1 As System.Windows.Forms.OpenFileDialog

    ''' <summary>
    ''' Starts as Nothing, so any use must first check that it has been set.
    ''' </summary>
    Private srcChkEdit As CheckEdit

    ' flag to tell me if the form is loading
    '------------------------------------------------------------
    'Name: bBodyTypeClickedFlag
    'Type: Boolean Variable (form-level)
    'Use: flag used to ensure warning about resetting Size# table
    '     caused by change in BODY TYPE is only shown once per
    '     form visit. Turned ON when user clicks one of the
    '     radio buttons as it's value was distinctly changed. When
    '     TRUE, warning isn't displayed.
    'Set: When any of the body type options are clicked including
    '     click code (although that code only executes when the value
    '     IS ACTUALLY CHANGED), and when seting the value of the
    '     option from within the routine that displays all values
    '     from the CALRAFENLib_Tables DB.
    'TRUE - user has clicked the option previously
    'FALSE - user hasn't clicked the option previously
    '------------------------------------------------------------
    '------------------------------------------------------------
    'Name: iUnitsFlag
    'Type: Integer variable (form level)
    'Use: FLAG TO INDICATE WHICH LABELS HAVE BEEN ALTERED
    '------------------------------------------------------------
    'TRUE IF TABLE HAS BEEN LOADED FROM THE REF MANAGER
    ''' <summary>
    ''' Nodx and RootNode start as Nothing. A node removed from tvTables, for instance by
    ''' Nodes.Clear, keeps its Text but its TreeView becomes Nothing, so a kept reference must be
    ''' reassigned after the tree is rebuilt.
    ''' </summary>
    Private Nodx As System.Windows.Forms.TreeNode
    Private RootNode As System.Windows.Forms.TreeNode

End Class
