' Declares four public Label fields on frmDocker with WithEvents, so Handles clauses in the class
' can bind to their events.
Imports CADEngineCameo.NET
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports System.Runtime.CompilerServices
Imports System.Data.SqlServerCe
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars

Partial Public Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

        ''' <summary>
        ''' Assigning a new Label to any of these fields moves its Handles-bound handlers to that
        ''' instance.
        ''' </summary>
        Public WithEvents _Label1_23 As System.Windows.Forms.Label
        Public WithEvents lblNull3 As System.Windows.Forms.Label
        Public WithEvents lblNull2 As System.Windows.Forms.Label
        Public WithEvents lblNull1 As System.Windows.Forms.Label

    End Class
