''' <summary>
''' Measurements: the current chart's body measurements in display units; Done takes the boxes into
''' the drafting values and goes back to the home screen.
''' </summary>
Public Class frmMeasure

    Private Sub frmMeasure_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim iCntr As Integer
        Dim dValues() As Double
        Try
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gsHelpFlag = Me.Name
            LoadMeasurementControlArrays()

            ' The boxes show what GetMeasures reads back: the stored value times dUnits.
            With udtMeas
                txtChartName.Text = .ChartName
                dValues = New Double() {0, .ChestCir, .Cb, .BWidth, .BSlope, .NeckCir, .WaistCir, .HipCir, .CrotchLength, .ShWrist, .Bicep,
                    .Height, .BustDepth, .BustPoint, .BraBustCir, .BraBustPt, .BustMound, .BustCurve, .BustRadius}
                cmbBraSize.Text = .BraCupSize
                chkSeated.Checked = .SeatedFigure
            End With
            For iCntr = 1 To 18
                txtMeasure(iCntr).Text = CStr(Math.Round(dValues(iCntr) * udtGlobal.dUnits, udtGlobal.RoundUnits))
            Next
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        ' DrawWomen reads the boxes while gsFormFlag is still frmMeasure.
        DrawWomen()
        gsPrevFormLoadedFlag = gsFormFlag
        UnloadPrevFormLoaded()
        gsFormFlag = "frmWelcome"
        ShowForm(gsFormFlag)
    End Sub

    ' The pant drafts read the seated figure from the chart, as 011's chart screen sets it.
    Private Sub chkSeated_CheckedChanged(sender As Object, e As EventArgs) Handles chkSeated.CheckedChanged
        udtMeas.SeatedFigure = chkSeated.Checked
    End Sub

End Class
