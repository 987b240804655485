Imports System.Windows.Forms
Imports System.Linq
Imports TelroMex

''' <summary>
''' J7: the charts screen opened from frmWelcome shows the loaded chart; a new chart typed in is
''' saved with the bust measures it leaves to be derived, and Done goes back home.
''' </summary>
Public Class MeasureTests

    <Fact>
    Public Sub NewChartIsSavedWithDerivedBustMeasures()
        StartTests.StartUp()
        ' the path modGlobals builds from the program folder when it is first read
        modGlobals.gsMeasHelpHTML = modGlobals.gsSystemPath & "\Contents\HTML\Measure.htm"
        Dim Forms = Global.TelroMex.My.MyProject.Forms
        Try
            Forms.frmWelcome.btnMeasurements.PerformClick()
            Dim f As frmMeasure = Forms.frmMeasure
            Assert.Equal("36", f.txtChest.Text)
            f.btnNew.PerformClick()
            f.txtChartName.Text = "Jane"
            Dim sValues() As String = {"38", "16.5", "15", "17.5", "14.5", "30", "40", "28", "23", "11.5", "65", "10", "8.5"}
            For i As Integer = 0 To 12
                modControlArrays.txtMeasure(i + 1).Text = sValues(i)
            Next
            f.cmbBraSize.Text = "C"
            f.btnSave.PerformClick()
            Assert.Contains("Jane", f.lstCharts.Items.Cast(Of Object).Select(Function(o) o.ToString()))
            modStructures.udtMeas.BraBustCir = 0
            modMeasuresDB.LoadMeasurementChart()
            ' chest 38, cup C: underbust 32, bra bust 39 + 6 / 8
            Assert.Equal(39.75, modStructures.udtMeas.BraBustCir)
            f.btnDone.PerformClick()
            Assert.True(Forms.frmWelcome.Visible)
            Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
        Finally
            Forms.frmMain.Dispose()
        End Try
    End Sub

End Class
