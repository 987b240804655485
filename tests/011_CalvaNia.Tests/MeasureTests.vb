Imports CalvaNia

''' <summary>
''' The measurement chart screen: open a chart from the list, save it under a new name with an
''' optional measurement, start a new chart and open the saved one again.
''' </summary>
Public Class MeasureTests

    Private Shared Sub OpenFromList(frm As frmMeasure, sChart As String)
        frm.lstCharts.ClearSelected()
        For i = 0 To frm.lstCharts.Items.Count - 1
            If frm.lstCharts.Items(i).ToString = sChart Then frm.lstCharts.SetSelected(i, True)
        Next
        frm.btnOpen.PerformClick()
    End Sub

    <Fact>
    Public Sub ChartScreenSavesAChartUnderANewNameAndOpensItAgain()
        StartTests.StartUp()
        modLicense.StartProgram()
        Dim oForms = Global.CalvaNia.My.MyProject.Forms
        oForms.frmMain.Show()
        ' The Charts button of a screen's toolbar.
        modMenuItems.GarmentToolbars("tbCharts")
        Dim frm = oForms.frmMeasure
        Assert.True(frm.Visible)
        ' Save Labels shows the shipped Config setting (on).
        Assert.True(frm.chkSaveLabels.Checked)

        OpenFromList(frm, "Cameo_Sample_Client_Women")
        Dim sChest = frm.txtChest.Text
        Assert.NotEqual("", sChest)
        frm.txtChartName.Text = "Test Client"
        frm.txtShortLength.Text = "24"
        frm.btnSave.PerformClick()
        Assert.Contains("Test Client", frm.lstCharts.Items.Cast(Of Object).Select(Function(o) o.ToString))

        ' New clears the screen; the saved chart opens with its measures and optional measures.
        frm.btnNew.PerformClick()
        Assert.Equal("", frm.txtChest.Text)
        OpenFromList(frm, "Test Client")
        Assert.Equal(sChest, frm.txtChest.Text)
        Assert.Equal("24", frm.txtShortLength.Text)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        frm.Dispose()
        oForms.frmMain.Dispose()
    End Sub

End Class
