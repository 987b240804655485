Imports System.Windows.Forms
Imports System.Linq
Imports TelroMex

''' <summary>
''' The report editor opened from frmWelcome: a typed report is saved to the styles report folder,
''' opened again through Open, printed, and Done goes back home.
''' </summary>
Public Class ReportTests

    <Fact>
    Public Sub TypedReportIsSavedReopenedAndPrinted()
        StartTests.StartUp()
        ' As in a new process: no report path left by an earlier test's editor.
        modGlobals.gsReportDocSave = ""
        ' Open is refused in evaluation mode.
        modGlobals.gbRetailMode = True
        Dim sPrinter As String = Path.Combine(modGlobals.gsSystemPath, "Printer")
        Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", sPrinter)
        Dim sSaved As String = modGlobals.gsSystemPath & "\Styles\Reports\Styles\Report.rpt"
        Dim Forms = Global.TelroMex.My.MyProject.Forms
        ' The messages are answered OK and the saved report is typed into the open dialog's empty file
        ' name box, as a user would.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               If Forms.frmDialog.Visible Then Forms.frmDialog.btn0.PerformClick()
                               Dim d As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(o) o.Text = "Open")
                               If d IsNot Nothing Then
                                   d.Controls.OfType(Of ComboBox).First(Function(c) c.Text = "").Text = sSaved
                                   CType(d.AcceptButton, Button).PerformClick()
                               End If
                           End Sub
        t.Start()
        Try
            Forms.frmWelcome.btnReport.PerformClick()
            Dim f As frmReport = Forms.frmReport
            f.rtfEdit.Text = "Fit notes for Ada"
            f.btnSaveReport.PerformClick()
            Assert.Contains("Fit notes for Ada", File.ReadAllText(sSaved))
            f.rtfEdit.Text = ""
            f.btnOpen.PerformClick()
            Assert.Contains("Fit notes for Ada", f.rtfEdit.Text)
            f.btnPrint.PerformClick()
            Assert.Single(Directory.GetFiles(sPrinter, "*.png"))
            f.btnDone.PerformClick()
            Assert.True(Forms.frmWelcome.Visible)
            Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        Finally
            t.Stop()
            modGlobals.gbRetailMode = False
            Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", Nothing)
            Forms.frmMain.Dispose()
        End Try
    End Sub

End Class
