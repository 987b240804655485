''' <summary>
''' The measurement charts: pick a client or base-size chart, see and change its measurements.
''' </summary>
Public Class frmMeasure

    ''' <summary>
    ''' Set during Load so that the option and tick-box change events raised while the controls are
    ''' primed do not clear the chart, reload the list or change Calc.
    ''' </summary>
    Private bIsLoading As Boolean = False

    Private Sub frmMeasure_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        bIsLoading = True
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        gsHelpFlag = Me.Name
        LoadMeasurementControlArrays()
        LoadBraSizeCombo()
        LoadAgeCombo()
        SetMeasureControls()
        If udtGlobal.BodyType = BodyTypes.Women Then SetCalcCheckBoxes()
        ' ChartType is set before option 0 is checked because that change event is skipped while
        ' loading, so LoadChartList then reads chart type 1.
        udtMeas.ChartType = 1
        optChartType0.Checked = True
        LoadChartList()
        bIsLoading = False
    End Sub

    Private Sub LoadChartList()
        lstCharts.Items.Clear()
        For Each sName As String In GetChartNames(udtMeas.ChartType)
            lstCharts.Items.Add(sName)
        Next
    End Sub

    Private Sub optChartType_CheckedChanged(sender As Object, e As EventArgs) Handles optChartType0.CheckedChanged, optChartType1.CheckedChanged
        If bIsLoading Then Exit Sub
        ' Option 1 gives chart type 2 and anything else gives 1. The shown chart is cleared before
        ' the list of the new type is loaded.
        udtMeas.ChartType = If(optChartType1.Checked, 2, 1)
        ClearChart()
        LoadChartList()
    End Sub

    Private Sub lstCharts_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstCharts.SelectedIndexChanged
        ' An index of -1 (nothing selected) opens no chart and leaves ChartName unchanged.
        If lstCharts.SelectedIndex < 0 Then Exit Sub
        udtMeas.ChartName = lstCharts.Text
        OpenMeasurementChart()
    End Sub

    ''' <summary>A ticked box means the measurement is entered, not derived.</summary>
    Private Sub CalcBoxChanged(sender As Object, e As EventArgs) Handles chkBustRadius.CheckedChanged,
        chkBustMound.CheckedChanged, chkBustCurve.CheckedChanged, chkBraBustCir.CheckedChanged, chkBraBustPt.CheckedChanged
        If bIsLoading Then Exit Sub
        ' Select Case True runs the first branch whose test matches the sender. giMeasIndex gets
        ' the MainIdx number of that measure, 14 to 18.
        Select Case True
            Case sender Is chkBraBustCir
                Calc.BraBustCir = chkBraBustCir.Checked
                giMeasIndex = 14
            Case sender Is chkBraBustPt
                Calc.BraBustPt = chkBraBustPt.Checked
                giMeasIndex = 15
            Case sender Is chkBustMound
                Calc.BustMound = chkBustMound.Checked
                giMeasIndex = 16
            Case sender Is chkBustCurve
                Calc.BustCurve = chkBustCurve.Checked
                giMeasIndex = 17
            Case sender Is chkBustRadius
                Calc.BustRadius = chkBustRadius.Checked
                giMeasIndex = 18
        End Select
        ' Runs after the Calc flag and giMeasIndex are set, so it sees the changed measure.
        SetMeasureControls()
    End Sub

    ''' <summary>Writes the chart on the screen: a new row for a new name, else the row of that name.</summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' The bust measures not ticked as entered are derived from chest and bra size first.
        If udtGlobal.BodyType = BodyTypes.Women Then CreateMeasurements()
        ' Or evaluates both sides, so CheckForValidData runs even when the name is blank.
        If Trim(txtChartName.Text) = "" Or Not CheckForValidData() Then
            CustomBox("Please enter a chart name and all of the measurements.", 1)
            Exit Sub
        End If
        GetMeasures()
        udtMeas.Units = udtGlobal.iUnits
        udtMeas.ChartActive = True
        ' A chart already stored under this name is updated in place, otherwise a new record is
        ' written. The list is reloaded either way, so a new name shows.
        If CheckforMeasurementRecord() Then
            UpdateMeasurementChart()
        Else
            SaveMeasurementChart()
        End If
        LoadChartList()
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ClearChart()
        LoadChartList()
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        ' The form is disposed first, then ShowForm opens the screen named by gsFormFlag.
        Me.Dispose()
        gsFormFlag = "frmWelcome"
        Call ShowForm()
    End Sub

End Class
