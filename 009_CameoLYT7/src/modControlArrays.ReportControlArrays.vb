' Points the shared rtfEdit, ctrlPrintLink and ctrlPrintSys references at frmReport's rich edit
' control, print link and printing system.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars
Imports FocusedTextBox
Imports DevExpress.XtraRichEdit

Partial Module modControlArrays

    Friend Sub LoadReportControlArrays()
        rtfEdit = frmReport.rtfEdit
        ctrlPrintLink = frmReport.PrintableComponentLink1
        ctrlPrintSys = frmReport.PrintingSystem1
    End Sub

End Module
