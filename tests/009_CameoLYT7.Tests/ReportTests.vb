Imports System.Windows.Forms
Imports CameoLYT7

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
        modLicense.StartProgram()
        ' Open is refused in evaluation mode.
        modGlobals.gbRetailMode = True
        Dim sPrinter As String = Path.Combine(Path.GetTempPath(), "lytreport-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", sPrinter)
        Dim sSaved As String = modGlobals.gsSystemPath & "\Styles\Reports\Styles\Report.rpt"
        Dim Forms = Global.CameoLYT7.My.MyProject.Forms
        Try
            StartTests.Click(Forms.frmWelcome.btnEditor)
            Dim f As frmReport = Forms.frmReport
            f.rtfEdit.Text = "Marker M12: 3.4 yd"
            f.btnSaveReport.PerformClick()
            Assert.Contains("Marker M12: 3.4 yd", File.ReadAllText(sSaved))
            f.rtfEdit.Text = ""
            ' The saved report is typed into the open dialog's empty file name box.
            StartTests.OnDialog = Sub(d)
                                      d.Controls.OfType(Of ComboBox).First(Function(c) c.Text = "").Text = sSaved
                                      CType(d.AcceptButton, Button).PerformClick()
                                  End Sub
            f.btnOpen.PerformClick()
            Assert.Contains("Marker M12: 3.4 yd", f.rtfEdit.Text)
            f.btnPrint.PerformClick()
            Assert.Single(Directory.GetFiles(sPrinter, "*.png"))
            f.btnDone.PerformClick()
            Assert.True(Forms.frmWelcome.Visible)
            StartTests.AssertNoErrors()
        Finally
            modGlobals.gbRetailMode = False
            Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", Nothing)
            Forms.frmMain.Dispose()
        End Try
    End Sub

End Class
