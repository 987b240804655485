Imports System.Reflection

Public Class frmMeasure

    Dim bIsLoading As Boolean = True
    Dim sMsg As String
    Dim iResponse As Integer

    Private Sub frmMeasure_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            bIsLoading = True
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            LoadMeasurementControlArrays()
            LoadBraSizeCombo()
            LoadAgeCombo()
            If udtGlobal.BodyType = 0 Then SetCalcCheckBoxes()

            LoadMeasurementChartListBox()

            ' The chart already loaded (the sample chart in evaluation mode) opens with the screen.
            If udtMeas.ChartName <> "" AndAlso CheckforMeasurementRecord() Then
                OpenMeasurementChart()
                LoadOptionalMeasurementChart()
            End If

            frmMain.Cursor = Cursors.Default
        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod().Name, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub

    Private Sub lstCharts_DoubleClick(sender As Object, e As EventArgs) Handles lstCharts.DoubleClick
        If lstCharts.SelectedIndex < 0 Then Exit Sub
        udtMeas.ChartName = lstCharts.Text
        OpenMeasurementChart()
        LoadOptionalMeasurementChart()
    End Sub

    ''' <summary>Takes the measurement the help and the range check refer to.</summary>
    Private Sub MeasureBoxEnter(sender As Object, e As EventArgs) Handles txtChest.Enter, txtCb.Enter, txtBWidth.Enter,
        txtBSlope.Enter, txtNeck.Enter, txtWaist.Enter, txtHip.Enter, txtCrotchLength.Enter, txtShWrist.Enter,
        txtBicep.Enter, txtHeight.Enter, txtBustDepth.Enter, txtBustPt.Enter, txtBraBustCir.Enter, txtBraBustPt.Enter,
        txtBustMound.Enter, txtBustCurve.Enter, txtBustRadius.Enter
        If bIsLoading Then Exit Sub
        giMeasIndex = Array.IndexOf(txtMeasure, sender)
        GenerateMeasuresHelpHTML()
        If IO.File.Exists(gsMeasHelpHTML) Then webMeasures.Navigate(gsMeasHelpHTML)
    End Sub

    Private Sub MeasureBoxLeave(sender As Object, e As EventArgs) Handles txtChest.Leave, txtCb.Leave, txtBWidth.Leave,
        txtBSlope.Leave, txtNeck.Leave, txtWaist.Leave, txtHip.Leave, txtCrotchLength.Leave, txtShWrist.Leave,
        txtBicep.Leave, txtHeight.Leave, txtBustDepth.Leave, txtBustPt.Leave, txtBraBustCir.Leave, txtBraBustPt.Leave,
        txtBustMound.Leave, txtBustCurve.Leave, txtBustRadius.Leave
        If bIsLoading Or CType(sender, Control).Text = "" Then Exit Sub
        ' The box left is checked, whichever box's Enter ran last.
        giMeasIndex = Array.IndexOf(txtMeasure, sender)
        ' A child's chart is checked against the children's ranges.
        If udtGlobal.BodyType = 2 Then CheckChildMeasurementInput() Else CheckMeasurementInput()
    End Sub

    ''' <summary>A ticked box means the measurement is entered, not derived.</summary>
    Private Sub CalcBoxChanged(sender As Object, e As EventArgs) Handles chkBustRadius.CheckedChanged,
        chkBustMound.CheckedChanged, chkBustCurve.CheckedChanged, chkBraBustCir.CheckedChanged, chkBraBustPt.CheckedChanged
        If bIsLoading Then Exit Sub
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
        SetMeasureControls()
    End Sub

    Private Sub chkSeated_CheckedChanged(sender As Object, e As EventArgs) Handles chkSeated.CheckedChanged
        If bIsLoading Then Exit Sub
        udtMeas.SeatedFigure = chkSeated.Checked
    End Sub

    ''' <summary>Keeps only letters, numbers, an underscore and space in the chart name.</summary>
    Private Sub txtChartName_Leave(sender As Object, e As EventArgs) Handles txtChartName.Leave
        Dim newName As New System.Text.StringBuilder
        For Each ch As Char In txtChartName.Text
            If Char.IsLetterOrDigit(ch) Or ch = "_" Or ch = Chr(32) Then newName.Append(ch)
        Next ch
        txtChartName.Text = newName.ToString
    End Sub

    Private Sub btnNew_Click(sender As Object, e As EventArgs) Handles btnNew.Click
        ClearChart()
        LoadMeasurementChartListBox()
    End Sub

    ''' <summary>Writes the chart on the screen: a new row for a new name, else the row of that name.</summary>
    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        Try
            ' The bust measures not ticked as entered are derived from chest and bra size first.
            If udtGlobal.BodyType = 0 Then CreateMeasurements()
            If Trim(txtChartName.Text) = "" Or Not CheckForValidData() Then
                sMsg = "Please enter a chart name and all of the measurements."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If
            GetMeasures()
            udtMeas.Units = udtGlobal.iUnits
            udtMeas.ChartActive = True
            If CheckforMeasurementRecord() Then
                UpdateMeasurementChart()
            Else
                SaveMeasurementChart()
            End If
            If CheckForOptionalMeasurementRecord() Then
                UpdateOptionalMeasurementChart()
            Else
                SaveOptionalMeasurementChart()
            End If
            gbChartLoadedFlag = True
            frmMain.sbChartName.Caption = "Chart: " & udtMeas.ChartName
            LoadMeasurementChartListBox()
        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As EventArgs) Handles btnDelete.Click
        If udtMeas.ChartName = "" Then Exit Sub
        sMsg = "This command cannot be undone. Delete chart " & udtMeas.ChartName & "?"
        iResponse = CustomBox(sMsg, 2)
        If iResponse = 2 Then
            DeleteMeasurementRecord()
            DeleteOptionalMeasurementRecord()
            ClearChart()
            LoadMeasurementChartListBox()
        End If
    End Sub

    ''' <summary>
    ''' Back to the sloper screen that opened the charts (or that a welcome fit-garment button
    ''' opened them for), drafted on the chart now shown; from anywhere else back to the welcome screen.
    ''' </summary>
    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        Dim sNext As String = "frmWelcome"
        If GetPreviousStyleScreenFlag() And udtMeas.ChartName <> "" Then
            sNext = gsPrevFormLoadedFlag
            ' Derives the drafting measurements from the boxes while this screen is still current.
            Select Case sNext
                Case "frmWSlopers"
                    DrawWomen()
                Case "frmMSlopers"
                    DrawMen()
                Case "frmCSlopers"
                    DrawChild()
            End Select
        End If
        gsPrevFormLoadedFlag = gsFormFlag
        UnloadPrevFormLoaded()
        gsFormFlag = sNext
        ShowForm()
    End Sub

End Class
