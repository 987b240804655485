' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports System.IO

Partial Module modFormRoutines

    ''' <summary>
    ''' Mirrors the entities of one layer about the line dpP0-dpP1, keeping the original.
    ''' </summary>
    Friend Sub MirrorPiece(ByVal lLayerNum As Integer, ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Try
            Dim bRet As Boolean
            gActiveCAD.SetPreviewMode(False)
            bRet = gActiveCAD.DeSelectAll
            Call gActiveCAD.SetLayer(-1, lLayerNum)
            bRet = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
            Call gActiveCAD.SetSelectionFilterActive(True)
            bRet = gActiveCAD.SelectAll
            If bRet Then
                Call MirrorSelectedBP(dpP0, dpP1, True)
            End If
            Call gActiveCAD.ClearSelectionFilter()
            Call gActiveCAD.SetSelectionFilterActive(False)
            bRet = gActiveCAD.DeSelectAll
            Call gActiveCAD.ZoomAllTool()
            Call gActiveCAD.SetPreviewMode(True)
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Makes a block of every layer that holds entities on oCAD.
    ''' </summary>
    Friend Sub CreateBlocks(ByVal oCAD As CADEngine.NET.CADControl)
        Static i As Integer
        Dim iLayer As Integer
        Dim bSuccess As Boolean

        Try
            If i = 0 Then i = 1
            For iLayer = 0 To 255
                bSuccess = oCAD.DeSelectAll()
                bSuccess = oCAD.GetLayerHasData(iLayer)
                If bSuccess = True Then
                    oCAD.SetLayer(-1, iLayer)
                    bSuccess = oCAD.SetSelectionFilter(-1, iLayer, -1, -1, -1)
                    oCAD.SetSelectionFilterActive(True)
                    bSuccess = oCAD.SelectAll()
                    Dim sBlockName As String = CStr(i)
                    i = i + 1
                    bSuccess = oCAD.SymbolCreateAutoRefPoint(sBlockName)
                    oCAD.SetDoNotExplodeDef(sBlockName, False)
                    oCAD.ClearSelectionFilter()
                    oCAD.SetSelectionFilterActive(False)
                    bSuccess = oCAD.DeSelectAll()
                End If
            Next iLayer
            oCAD.ZoomAllTool()
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(ProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' True when the current chart has a row of optional measurements.
    ''' </summary>
    Friend Function CheckForOptionalData() As Boolean
        Return CheckForOptionalMeasurementRecord()
    End Function

    ''' <summary>
    ''' Fills the current garment screen's ease combos with 0 to 4 in eighths.
    ''' </summary>
    Friend Sub LoadEaseComboBoxes()
        Dim d As Double
        For Each cmb As DevExpress.XtraEditors.ComboBoxEdit In New DevExpress.XtraEditors.ComboBoxEdit() {cmbChestEase, cmbWaistEase, cmbHipEase, cmbCrotchEase}
            If cmb Is Nothing Then Continue For
            cmb.Properties.Items.Clear()
            For d = 0 To 4 Step 0.125
                cmb.Properties.Items.Add(Format(d * udtGlobal.dUnits, "0.000"))
            Next
        Next
    End Sub

    ''' <summary>
    ''' Writes the measurements help page for the measurement in giMeasIndex.
    ''' </summary>
    Friend Sub GetMeasuresHelp()
        GenerateMeasuresHelpHTML()
    End Sub

    ''' <summary>
    ''' Opens the optional measurements of the current chart when it has any.
    ''' </summary>
    Friend Sub OpenOptionalMeasurementChart()
        If CheckForOptionalMeasurementRecord() Then LoadOptionalMeasurementChart()
    End Sub

    ''' <summary>
    ''' Puts the default labels (Config DMeasText1-10) on the ten extra measurement boxes.
    ''' </summary>
    Friend Sub SetDefaultMeasurementLabels()
        Try
            frmMeasure.lblMeas1.Text = udtOptionalChart.DMeasText1
            frmMeasure.lblMeas2.Text = udtOptionalChart.DMeasText2
            frmMeasure.lblMeas3.Text = udtOptionalChart.DMeasText3
            frmMeasure.lblMeas4.Text = udtOptionalChart.DMeasText4
            frmMeasure.lblMeas5.Text = udtOptionalChart.DMeasText5
            frmMeasure.lblMeas6.Text = udtOptionalChart.DMeasText6
            frmMeasure.lblMeas7.Text = udtOptionalChart.DMeasText7
            frmMeasure.lblMeas8.Text = udtOptionalChart.DMeasText8
            frmMeasure.lblMeas9.Text = udtOptionalChart.DMeasText9
            frmMeasure.lblMeas10.Text = udtOptionalChart.DMeasText10
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
