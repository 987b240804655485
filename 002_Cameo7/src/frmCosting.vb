Imports DevExpress.XtraGrid.Views
Imports System.Data.SqlServerCe
Imports PLUSManaged
Imports System.Data.OleDb
Imports CADEngineCameo.NET
Imports DevExpress.XtraRichEdit
Imports DevExpress.Export
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrinting.BarCode
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.Data.Printing
Imports DevExpress.XtraRichEdit.API.Native

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmCosting

    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
