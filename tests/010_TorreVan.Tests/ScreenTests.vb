' Each screen test starts from StartTests.StartUp and modLicense.StartProgram, then presses
' frmWelcome's buttons and checks the visible forms, gbShowHelp and the help page on disk. An
' error.txt in the program folder fails a test.
Imports TorreVan

''' <summary>
''' The report editor and the help screen open from frmWelcome; Done returns home.
''' </summary>
Public Class ScreenTests

    <Fact>
    Public Sub ReportAndHelpOpenFromHome()
        StartTests.StartUp()
        modLicense.StartProgram()
        Forms.frmWelcome.btnHelp.PerformClick()
        Assert.True(Forms.frmHelp.Visible)
        Assert.True(modGlobals.gbShowHelp)
        Forms.frmHelp.Close()
        Assert.False(modGlobals.gbShowHelp)

        Forms.frmWelcome.btnReport.PerformClick()
        Assert.True(Forms.frmReport.Visible)
        Forms.frmReport.btnDone.PerformClick()
        Assert.True(Forms.frmWelcome.Visible)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub HelpWritesThePageOfTheTopicClicked()
        StartTests.StartUp()
        modLicense.StartProgram()
        Forms.frmWelcome.btnHelp.PerformClick()
        ' Setting SelectedNode alone must write the page. The topic is looked up by its text among
        ' the first root node's children, and First throws if it is absent.
        Forms.frmHelp.tvContents.SelectedNode = Forms.frmHelp.tvContents.Nodes(0).Nodes.Cast(Of System.Windows.Forms.TreeNode).First(Function(n) n.Text = "Attach Tags")
        Assert.Contains("A tag must be attached to each construction point", File.ReadAllText(modGlobals.gsHelpHTML))
        Forms.frmHelp.Close()
    End Sub

    <Fact>
    Public Sub SecondPhotoResizeGivesTheSizeAsked()
        Using oSource As New System.Drawing.Bitmap(40, 30), oResized As System.Drawing.Bitmap = New Photo().ResizePhoto1(oSource, New System.Drawing.Size(8, 6))
            Assert.Equal(New System.Drawing.Size(8, 6), oResized.Size)
        End Using
    End Sub

End Class
