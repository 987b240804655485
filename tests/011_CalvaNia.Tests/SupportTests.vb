Imports CalvaNia

''' <summary>
''' The help centre's Support Ticket: with no mail server the ticket is written to TechSupport.txt.
''' </summary>
Public Class SupportTests

    <Fact>
    Public Sub SupportTicketWithoutMailServerWritesTechSupportText()
        ' A screen test run before this one may leave its main window open: the ticket starts from a fresh one.
        Global.CalvaNia.My.MyProject.Forms.frmMain.Dispose()
        StartTests.StartUp()
        modLicense.StartProgram()
        Dim oForms = Global.CalvaNia.My.MyProject.Forms
        oForms.frmHelp.Show()
        ' The ticket form opens modally: a timer fills it in and sends it.
        Dim tmr As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 If Not oForms.frmTechSupport.Visible Then Return
                                 tmr.Stop()
                                 With oForms.frmTechSupport
                                     .txtName.Text = "Ann Tester"
                                     .txtEmail.Text = "ann@tester.example"
                                     .txtTelephone.Text = "555 0100"
                                     .txtComments.Text = "Sleeve will not draft"
                                     .btnSend.PerformClick()
                                     ' Offline the form stays open until Done.
                                     If Not .IsDisposed Then .btnDone.PerformClick()
                                 End With
                             End Sub
        tmr.Start()
        ' The ticket's closing message waits for its OK, as for a user.
        Dim tmrOk As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler tmrOk.Tick, Sub() If oForms.frmDialog.Visible Then oForms.frmDialog.btn0.PerformClick()
        tmrOk.Start()

        oForms.frmHelp.tbSupport.PerformClick()
        tmrOk.Stop()
        Dim sDoc = File.ReadAllText(Path.Combine(modGlobals.gsSystemPath, "TechSupport.txt"))
        Assert.Contains("Registered Owner: Ann Tester", sDoc)
        Assert.Contains("Comments: Sleeve will not draft", sDoc)
        oForms.frmDialog.Dispose()
    End Sub

    ''' <summary>
    ''' The help centre's contents with all topics picked: each branch is there once, Measurements
    ''' and the print branches too.
    ''' </summary>
    <Fact>
    Public Sub HelpContentsWithAllTopicsListEachBranchOnce()
        Global.CalvaNia.My.MyProject.Forms.frmMain.Dispose()
        StartTests.StartUp()
        modLicense.StartProgram()
        Dim oForms = Global.CalvaNia.My.MyProject.Forms
        oForms.frmHelp.Show()
        ' The help centre opens on this program's library topics; the user picks all topics.
        oForms.frmHelp.cmbContents.SelectedIndex = oForms.frmHelp.cmbContents.Properties.Items.IndexOf("View All Topics")
        Dim roots = oForms.frmHelp.tvContents.Nodes.Cast(Of System.Windows.Forms.TreeNode).Select(Function(o) o.Text).ToList()
        Assert.Equal(1, roots.Where(Function(s) s = "Measurements").Count)
        Assert.Equal(1, roots.Where(Function(s) s = "Print Reports").Count)
        Assert.Equal(roots.Count, roots.Distinct().Count)
        oForms.frmHelp.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
