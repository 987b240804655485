' Declares the designer-side part of a DevExpress form, holding its component container and the
' tree-node, file-name, bitmap and name-list fields shared by the rest of the partial class.
Imports Cameo7.Global_Items
Imports Cameo7.Global_Items.Modules
Imports System.Data.SqlServerCe
Imports System.Math
Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices.Marshal
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports PLUSManaged
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars
Imports Cameo7.Global_Items.Arrays
Imports System.Globalization.CultureInfo
Imports DevExpress.XtraRichEdit
Imports HTMLCharacters
Imports System.Environment
Imports DevExpress.Compatibility.System.Windows.Forms
Imports System.Collections.ObjectModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPatternSpecSheet
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'Frequently Used Variables
    '==========================================
    Private Nodx As System.Windows.Forms.TreeNode
    ''' <summary>
    ''' Starts as Nothing until code elsewhere in the class assigns a node.
    ''' </summary>
    Private RootNode As System.Windows.Forms.TreeNode

    Private fName As String
    ''' <summary>
    ''' A Bitmap holds GDI resources, so a replaced image should be disposed.
    ''' </summary>
    Private iSourceImage As System.Drawing.Bitmap
    ''' <summary>
    ''' Callers can read this collection but cannot add or remove items through it.
    ''' </summary>
    Private fNames As ReadOnlyCollection(Of String)
End Class
