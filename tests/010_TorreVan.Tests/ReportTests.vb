Imports System.Windows.Forms
Imports TorreVan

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
        Dim sPrinter As String = Path.Combine(modGlobals.gsSystemPath, "Printer")
        Environment.SetEnvironmentVariable("SUITE_PRINT_DIR", sPrinter)
        Dim sSaved As String = modGlobals.gsSystemPath & "\Styles\Reports\Styles\Report.rpt"
        ' The saved report is typed into the open dialog's empty file name box, as a user would.
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim d As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(o) o.Text = "Open")
                               If d IsNot Nothing Then
                                   d.Controls.OfType(Of ComboBox).First(Function(c) c.Text = "").Text = sSaved
                                   CType(d.AcceptButton, Button).PerformClick()
                               End If
                           End Sub
        Try
            Using Sample.AnswerDialogs(0)
                Forms.frmWelcome.btnReport.PerformClick()
                Dim f As frmReport = Forms.frmReport
                f.rtfEdit.Text = "Client Bea: let out waist 1.5 in"
                f.btnSaveReport.PerformClick()
                Assert.Contains("Client Bea: let out waist 1.5 in", File.ReadAllText(sSaved))
                f.rtfEdit.Text = ""
                t.Start()
                f.btnOpen.PerformClick()
                t.Stop()
                Assert.Contains("Client Bea: let out waist 1.5 in", f.rtfEdit.Text)
                f.btnPrint.PerformClick()
                Assert.Single(Directory.GetFiles(sPrinter, "*.png"))
                f.btnDone.PerformClick()
            End Using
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
