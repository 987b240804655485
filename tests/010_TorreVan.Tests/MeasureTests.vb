Imports System.Windows.Forms
Imports TorreVan

''' <summary>
''' The measurement charts screen opened from frmWelcome shows a client chart and saves a change,
''' and makes a new chart.
''' </summary>
Public Class MeasureTests

    <Fact>
    Public Sub ChartOpensAndSavesChangedMeasurement()
        StartTests.StartUp()
        Sample.AddSample()
        modLicense.StartProgram()
        Forms.frmWelcome.btnMeasurements.PerformClick()
        Dim f As frmMeasure = Forms.frmMeasure
        f.lstCharts.SelectedIndex = f.lstCharts.Items.IndexOf("Jane")
        Assert.Equal("41", f.txtHip.Text)

        f.txtHip.Text = "42"
        f.cmbBraSize.Text = "B"
        f.btnSave.PerformClick()
        ' Zeroing HipCir makes the 42 asserted after the load prove that the saved chart holds the
        ' changed value.
        udtMeas.HipCir = 0
        udtMeas.ChartType = 1
        modMeasuresDB.LoadMeasurementChart()
        Assert.Equal(42.0, udtMeas.HipCir)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    <Fact>
    Public Sub NewChartAsksForNameThenSavesNewRow()
        StartTests.StartUp()
        Sample.AddSample()
        modLicense.StartProgram()
        Forms.frmWelcome.btnMeasurements.PerformClick()
        Dim f As frmMeasure = Forms.frmMeasure
        f.lstCharts.SelectedIndex = f.lstCharts.Items.IndexOf("Jane")
        f.btnNew.PerformClick()
        ' The boxes and values are paired by index, so both arrays must keep the same order; the
        ' loop runs over sValues.Length, and any extra box would stay empty.
        Dim oBoxes() As TextBox = {f.txtChest, f.txtCb, f.txtBWidth, f.txtBSlope, f.txtNeck, f.txtWaist, f.txtHip, f.txtCrotchLength, f.txtShWrist, f.txtBicep, f.txtHeight, f.txtBustDepth, f.txtBustPt}
        Dim sValues() As String = {"36", "16", "15", "17.25", "14", "29", "40", "27", "23", "11", "65", "9.5", "7.5"}
        For i As Integer = 0 To sValues.Length - 1
            oBoxes(i).Text = sValues(i)
        Next
        f.cmbBraSize.Text = "B"
        ' Saved without a name: the user reads the message and clicks OK.
        Dim sMessage As String = ""
        Dim t As New Timer With {.Interval = 200}
        ' The tick fires every 200 ms and stops the timer first, so the dialog is answered only
        ' once; it keeps the label text so the message can be checked after Save returns.
        AddHandler t.Tick, Sub()
                               If Forms.frmDialog.Visible Then
                                   t.Stop()
                                   sMessage = Forms.frmDialog.lblInfo.Text
                                   Forms.frmDialog.btn0.PerformClick()
                               End If
                           End Sub
        t.Start()
        f.btnSave.PerformClick()
        Assert.Equal("Please enter a chart name and all of the measurements.", sMessage)
        ' The refused save must not add a chart with an empty name.
        Assert.DoesNotContain("", modMeasuresDB.GetChartNames(1))

        f.txtChartName.Text = "Anna"
        f.chkSeated.Checked = True
        f.btnSave.PerformClick()
        Assert.Contains("Anna", f.lstCharts.Items.Cast(Of String))
        ' Opened again from the list after another chart, it shows Seated Figure as it was saved.
        f.lstCharts.SelectedIndex = f.lstCharts.Items.IndexOf("Jane")
        Assert.False(f.chkSeated.Checked)
        f.lstCharts.SelectedIndex = f.lstCharts.Items.IndexOf("Anna")
        Assert.True(f.chkSeated.Checked)
        udtMeas.HipCir = 0
        modMeasuresDB.LoadMeasurementChart()
        Assert.Equal(40.0, udtMeas.HipCir)
        Assert.Equal(37.5, udtMeas.BraBustCir)
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

    ''' <summary>
    ''' On a new women's chart the bust measures are worked out: ticking Bust Mound (then Bust Radius)
    ''' lets its box take a typed value that is saved with the chart; unticking it saves the worked-out
    ''' value again.
    ''' </summary>
    <Fact>
    Public Sub TickedBustBoxSavesTheTypedValue()
        StartTests.StartUp()
        modLicense.StartProgram()
        Forms.frmWelcome.btnMeasurements.PerformClick()
        Dim f As frmMeasure = Forms.frmMeasure
        f.btnNew.PerformClick()
        f.txtChartName.Text = "Kay"
        Dim oBoxes() As TextBox = {f.txtChest, f.txtCb, f.txtBWidth, f.txtBSlope, f.txtNeck, f.txtWaist, f.txtHip, f.txtCrotchLength, f.txtShWrist, f.txtBicep, f.txtHeight, f.txtBustDepth, f.txtBustPt}
        Dim sValues() As String = {"36", "16", "15", "17.25", "14", "29", "40", "27", "23", "11", "65", "9.5", "7.5"}
        For i As Integer = 0 To sValues.Length - 1
            oBoxes(i).Text = sValues(i)
        Next
        f.cmbBraSize.Text = "B"
        ' Saves, zeroes both bust fields, reloads and returns them as "mound radius", so each
        ' assertion shows both stored values after one save.
        Dim Saved = Function() As String
                        f.btnSave.PerformClick()
                        udtMeas.BustMound = 0
                        udtMeas.BustRadius = 0
                        modMeasuresDB.LoadMeasurementChart()
                        Return udtMeas.BustMound & " " & udtMeas.BustRadius
                    End Function
        Assert.False(f.txtBustMound.Enabled)
        f.chkBustMound.Checked = True
        Assert.True(f.txtBustMound.Enabled)
        f.txtBustMound.Text = "13"
        ' With Bust Mound ticked the typed 13 is stored, while the radius keeps its worked-out 4.
        Assert.Equal("13 4", Saved())
        f.chkBustMound.Checked = False
        Assert.False(f.txtBustMound.Enabled)
        ' Unticked, the mound goes back to its worked-out 11.25 in place of the typed 13.
        Assert.Equal("11.25 4", Saved())
        f.chkBustRadius.Checked = True
        f.txtBustRadius.Text = "5"
        ' Ticking Bust Radius stores the typed 5 and leaves the mound at its worked-out value.
        Assert.Equal("11.25 5", Saved())
        f.chkBustRadius.Checked = False
        ' Unticking the radius brings back its worked-out 4.
        Assert.Equal("11.25 4", Saved())
        Assert.False(File.Exists(Path.Combine(modGlobals.gsSystemPath, "error.txt")))
    End Sub

End Class
