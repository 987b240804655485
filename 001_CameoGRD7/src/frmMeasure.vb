''' <summary>
''' Measurement charts, opened from the welcome screen.
''' </summary>
Public Class frmMeasure

    Private Sub frmMeasure_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gsFormFlag = MyBase.Name
            ' The control arrays are loaded first, because txtMeasure is indexed by both the chart
            ' and save handlers.
            LoadMeasurementControlArrays()
            LoadMeasurementChartsComboBox()
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the picked base chart: LoadMeasurementChart fills udtMeas, which is shown in the
    ''' measurement boxes in the order of txtMeasure (1 Chest ... 18 Bust Radius).
    ''' </summary>
    Private Sub cboChart_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboChart.SelectedIndexChanged
        udtMeas.ChartName = cboChart.Text
        LoadMeasurementChart()
        ' Slot 0 is a placeholder, so dValues(i) lines up with txtMeasure(i) for i from 1 to 18.
        Dim dValues() As Double = {0, udtMeas.ChestCir, udtMeas.Cb, udtMeas.BWidth, udtMeas.BSlope, udtMeas.NeckCir,
            udtMeas.WaistCir, udtMeas.HipCir, udtMeas.CrotchLength, udtMeas.ShWrist, udtMeas.Bicep, udtMeas.Height,
            udtMeas.BustDepth, udtMeas.BustPoint, udtMeas.BraBustCir, udtMeas.BraBustPt, udtMeas.BustMound,
            udtMeas.BustCurve, udtMeas.BustRadius}
        For i As Integer = 1 To 18
            ' InvariantCulture always writes a period as the decimal point. That matches Val in
            ' btnSave_Click, which reads only a period whatever the culture.
            txtMeasure(i).Text = dValues(i).ToString(System.Globalization.CultureInfo.InvariantCulture)
        Next
        cmbBraSize.Text = udtMeas.BraCupSize
    End Sub

    ''' <summary>
    ''' Saves the measurement boxes back to the open chart.
    ''' </summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        ' ChartName is set only when a chart is picked, so nothing is saved before then.
        If udtMeas.ChartName = "" Then Exit Sub
        ' Val reads the leading number and gives 0 for blank or non-numeric text. For example,
        ' "34.5in" saves 34.5 and an empty box saves 0.
        udtMeas.ChestCir = Val(txtMeasure(1).Text)
        udtMeas.Cb = Val(txtMeasure(2).Text)
        udtMeas.BWidth = Val(txtMeasure(3).Text)
        udtMeas.BSlope = Val(txtMeasure(4).Text)
        udtMeas.NeckCir = Val(txtMeasure(5).Text)
        udtMeas.WaistCir = Val(txtMeasure(6).Text)
        udtMeas.HipCir = Val(txtMeasure(7).Text)
        udtMeas.CrotchLength = Val(txtMeasure(8).Text)
        udtMeas.ShWrist = Val(txtMeasure(9).Text)
        udtMeas.Bicep = Val(txtMeasure(10).Text)
        udtMeas.Height = Val(txtMeasure(11).Text)
        udtMeas.BustDepth = Val(txtMeasure(12).Text)
        udtMeas.BustPoint = Val(txtMeasure(13).Text)
        udtMeas.BraBustCir = Val(txtMeasure(14).Text)
        udtMeas.BraBustPt = Val(txtMeasure(15).Text)
        udtMeas.BustMound = Val(txtMeasure(16).Text)
        udtMeas.BustCurve = Val(txtMeasure(17).Text)
        udtMeas.BustRadius = Val(txtMeasure(18).Text)
        udtMeas.BraCupSize = cmbBraSize.Text
        udtMeas.SeatedFigure = chkSeatedFigure.Checked
        UpdateMeasurementChart()
    End Sub

    Private Sub frmMeasure_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' However the form is closed, the welcome screen is shown again.
        gsFormFlag = "frmWelcome"
        ShowForm()
    End Sub

End Class
