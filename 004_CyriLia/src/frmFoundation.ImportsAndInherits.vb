Imports CADEngine
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors
Imports System.Drawing.Drawing2D
Imports CyriLia.modTextWriter

Partial Public Class frmFoundation
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Windows Form Designer generated code "   'Windows Form Designer generated code

#End Region

End Class
