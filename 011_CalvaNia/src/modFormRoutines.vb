Option Strict Off
Option Explicit On
Imports System.IO

''' <summary>
''' Routines the forms and the summary pages call under these names; most hand on to the routine
''' of this program that does the work under another name.
''' </summary>
Module modFormRoutines

    ''' <summary>
    ''' True when the current chart has a row of optional measurements.
    ''' </summary>
    Friend Function CheckForOptionalData() As Boolean
        Return CheckForOptionalMeasurementRecord()
    End Function

    ''' <summary>
    ''' Opens the optional measurements of the current chart when it has any and shows them on the
    ''' chart screen, in display units as SetMeasures shows the chart.
    ''' </summary>
    Friend Sub OpenOptionalMeasurementChart()
        If CheckForOptionalMeasurementRecord() Then
            LoadOptionalMeasurementChart()
            With frmMeasure
                .txtShortLength.Text = (udtOptionalChart.ShortLength * udtGlobal.dUnits).ToString
                .txtKneeLength.Text = (udtOptionalChart.KneeLength * udtGlobal.dUnits).ToString
                .txtFloorLength.Text = (udtOptionalChart.FloorLength * udtGlobal.dUnits).ToString
                .txtInseamLength.Text = (udtOptionalChart.InseamLength * udtGlobal.dUnits).ToString
                .txtKneeDepth.Text = (udtOptionalChart.KneeDepth * udtGlobal.dUnits).ToString
                .txtSideseamFloor.Text = (udtOptionalChart.SideseamFloor * udtGlobal.dUnits).ToString
                .txtUnderBust.Text = Math.Round(udtOptionalChart.UnderBust * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                .txtHighHipCir.Text = Math.Round(udtOptionalChart.HighHipCir * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                .txtElbowLength.Text = Math.Round(udtOptionalChart.ElbowLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                .txtWristLength.Text = Math.Round(udtOptionalChart.WristLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                .txtMeas1.Text = Math.Round(udtOptionalChart.Meas1 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                .txtMeas2.Text = Math.Round(udtOptionalChart.Meas2 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                .txtMeas3.Text = Math.Round(udtOptionalChart.Meas3 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                .txtMeas4.Text = Math.Round(udtOptionalChart.Meas4 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                .txtMeas5.Text = Math.Round(udtOptionalChart.Meas5 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                .txtMeas6.Text = Math.Round(udtOptionalChart.Meas6 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                .txtMeas7.Text = Math.Round(udtOptionalChart.Meas7 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                .txtMeas8.Text = Math.Round(udtOptionalChart.Meas8 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                .txtMeas9.Text = Math.Round(udtOptionalChart.Meas9 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                .txtMeas10.Text = Math.Round(udtOptionalChart.Meas10 * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                .lblMeas1.Text = udtOptionalChart.MeasText1
                .lblMeas2.Text = udtOptionalChart.MeasText2
                .lblMeas3.Text = udtOptionalChart.MeasText3
                .lblMeas4.Text = udtOptionalChart.MeasText4
                .lblMeas5.Text = udtOptionalChart.MeasText5
                .lblMeas6.Text = udtOptionalChart.MeasText6
                .lblMeas7.Text = udtOptionalChart.MeasText7
                .lblMeas8.Text = udtOptionalChart.MeasText8
                .lblMeas9.Text = udtOptionalChart.MeasText9
                .lblMeas10.Text = udtOptionalChart.MeasText10
            End With
        End If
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

    ''' <summary>
    ''' Writes the measurements help page for the measurement in giMeasIndex.
    ''' </summary>
    Friend Sub GetMeasuresHelp()
        GenerateMeasuresHelpHTML()
        If File.Exists(gsMeasHelpHTML) Then frmMeasure.webMeasures.Navigate(gsMeasHelpHTML)
    End Sub

    ''' <summary>
    ''' Adds the style name and garment type to the summary page body.
    ''' </summary>
    Friend Sub LoadStyleCatalog(ByRef sBodyText As String)
        sBodyText &= "<p>" & udtStyleText.UStyle & " (" & GetGarmentTypeForSave(giGarmentType) & ")</p>" & vbNewLine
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
    ''' Fills the historic screen's ease combos with 0 to 4 in eighths.
    ''' </summary>
    Friend Sub LoadEaseComboBoxes()
        Dim d As Double
        For Each cmb As DevExpress.XtraEditors.ComboBoxEdit In New DevExpress.XtraEditors.ComboBoxEdit() {frmHistoric.cmbChestEase, frmHistoric.cmbWaistEase, frmHistoric.cmbHipEase, frmHistoric.cmbCrotchEase}
            cmb.Properties.Items.Clear()
            For d = 0 To 4 Step 0.125
                cmb.Properties.Items.Add(Format(d * udtGlobal.dUnits, "0.000"))
            Next
        Next
    End Sub

    ''' <summary>
    ''' A size list from dFrom to dTo by dStep (inches), shown in the user's units as the screens show
    ''' their settings.
    ''' </summary>
    Friend Sub FillComboBox(ByVal cmb As DevExpress.XtraEditors.ComboBoxEdit, ByVal dFrom As Double, ByVal dTo As Double, ByVal dStep As Double)
        cmb.Properties.Items.Clear()
        For d As Double = dFrom To dTo Step dStep
            cmb.Properties.Items.Add(Math.Round(d * udtGlobal.dUnits, udtGlobal.RoundUnits))
        Next
    End Sub

    ''' <summary>
    ''' Fills each settings list of a design screen that holds no items yet over the range the
    ''' Defaults screen (LoadFitGarmentDefaultComboBoxes, LoadDesignDefaultComboBoxes), or else the
    ''' Historic screen (LoadHistoricComboBoxes), lists for the same setting, from the body as drafted.
    ''' The value a list shows stays; the lists the screens' own routines fill (pockets, neck depths,
    ''' collar bands, lengths) are left to them, and so are those no screen gives a range.
    ''' </summary>
    Friend Sub LoadSettingsComboBoxes(ByVal ctl As Control)
        For Each c As Control In ctl.Controls
            Dim cmb As DevExpress.XtraEditors.ComboBoxEdit = TryCast(c, DevExpress.XtraEditors.ComboBoxEdit)
            If cmb Is Nothing Then
                LoadSettingsComboBoxes(c)
            ElseIf cmb.Properties.Items.Count = 0 Then
                Select Case cmb.Name
                    Case "cmbSeams"
                        If udtGlobal.iUnits = eUnits.Inches Then
                            FillComboBox(cmb, 0, 1.25, 0.125)
                        Else
                            ' SetComboSeamAllowance takes these centimetre values as they are listed.
                            cmb.Properties.Items.AddRange(New Object() {0, 0.3, 0.6, 1, 1.3, 1.6, 2, 2.5, 3})
                        End If
                    ' The Defaults screen's fit lists (the back torso dart position under its name there).
                    Case "cmbChestEase", "cmbHipEase" : FillComboBox(cmb, 0, 10, 0.5)
                    Case "cmbWaistEase" : FillComboBox(cmb, 0, 5, 0.25)
                    Case "cmbCrotchEase", "cmbFUDartLength", "cmbBUDartLength" : FillComboBox(cmb, 0, 2, 0.25)
                    Case "cmbFNeckDepth", "cmbBNeckDepth" : FillComboBox(cmb, -0.5, 1.5, 0.125)
                    Case "cmbNeckSplit", "cmbNeckPoint", "cmbDartOverride", "cmbShoulderHeight" : FillComboBox(cmb, -1, 1, 0.125)
                    Case "cmbNeckWidth" : FillComboBox(cmb, -0.75, 2, 0.125)
                    Case "cmbShoulderLength", "cmbShoulderPoint", "cmbSsMove" : FillComboBox(cmb, -2, 2, 0.125)
                    Case "cmbSideArmPoint", "cmbSideWaistPoint", "cmbSideHipPoint", "cmbPantHemMove" : FillComboBox(cmb, -2, 2, 0.25)
                    Case "cmbArmhole" : FillComboBox(cmb, -2, 4, 0.25)
                    Case "cmbBShoulderDartLen", "cmbBShoulderDart" : FillComboBox(cmb, 2, 5, 0.25)
                    Case "cmbFDartPosition", "cmbBDartPosition", "cmbBTorsoDartPos" : FillComboBox(cmb, 1, 8, 0.25)
                    Case "cmbFLDartLength", "cmbBLDartLength" : FillComboBox(cmb, 2, udtSetting.HipDepth, 0.25)
                    Case "cmbDartPtVert" : FillComboBox(cmb, 6, 15, 0.25)
                    Case "cmbDartPtHorz" : FillComboBox(cmb, 2, 8, 0.25)
                    Case "cmbHipDepth" : FillComboBox(cmb, 2, gdCrotchDepth, 0.25)
                    Case "cmbLowWaist" : FillComboBox(cmb, udtMeas.WaistCir - 10, udtMeas.WaistCir + 10, 0.25)
                    Case "cmbHipShape" : FillComboBox(cmb, 0, 10, 0.25)
                    Case "cmbCfDrop", "cmbCbDrop", "cmbSsDrop" : FillComboBox(cmb, -3, gdCrotchDepth / 1.5, 0.25)
                    Case "cmbFCrotchExt", "cmbBCrotchExt" : FillComboBox(cmb, -1, 3, 0.25)
                    ' Its design lists (hem width, the pant and sleeve hem circumferences under their names
                    ' there).
                    Case "cmbHem", "cmbSleeveHemWidth" : FillComboBox(cmb, 0.5, 3, 0.5)
                    Case "cmbFacings" : FillComboBox(cmb, 1.5, 6, 0.5)
                    Case "cmbCfExtension", "cmbCbExtension" : FillComboBox(cmb, 0, 3, 0.5)
                    Case "cmbCollar" : FillComboBox(cmb, 0.5, 6, 0.5)
                    Case "cmbFlare"
                        ' The pants and jumpsuits box is the pant flare (cmbPantFlare).
                        If giGarmentType = Garment.ePants Or giGarmentType = Garment.eJumpsuits Then FillComboBox(cmb, 3, 10, 1) Else FillComboBox(cmb, 0, 15, 1)
                    Case "cmbFlareDepth" : FillComboBox(cmb, 0, gdSideseam, 1)
                    Case "cmbKneeDepth" : FillComboBox(cmb, CInt(gdSideseam / 3), CInt(gdSideseam / 1.5), 0.5)
                    Case "cmbKneeWidth" : FillComboBox(cmb, 0, 5, 0.25)
                    Case "cmbWaistband" : FillComboBox(cmb, 0.5, 3, 0.25)
                    Case "cmbHemCir" : FillComboBox(cmb, 10, CInt(gdThighCir + 3), 1)
                    Case "cmbSleeveElbowCir" : FillComboBox(cmb, CInt(udtMeas.Bicep / 2), udtMeas.Bicep + 3, 0.5)
                    Case "cmbSleeveElbowDepth" : FillComboBox(cmb, 3, CInt(gdShWrist - 10), 1)
                    Case "cmbSleeveCapHeight" : FillComboBox(cmb, -3, 1.5, 0.25)
                    Case "cmbSleeveCuffWidth" : FillComboBox(cmb, 0.5, 5, 0.5)
                    Case "cmbSleeveCuffLength" : FillComboBox(cmb, gdWristCir, udtMeas.Bicep + 3, 0.5)
                    Case "cmbSleeveHem" : FillComboBox(cmb, 4, udtMeas.Bicep + 5, 0.5)
                    ' The Historic screen's lists (the bust cup adjustment under its name there).
                    Case "cmbButton" : FillComboBox(cmb, 0.125, 5, 0.125)
                    Case "cmbCfWaistDepth", "cmbCbWaistDepth" : FillComboBox(cmb, 1, 5, 0.25)
                    Case "cmbBraSize" : FillComboBox(cmb, -0.5, 1, 0.125)
                    Case "cmbRaiseWaistline" : FillComboBox(cmb, 0, 4, 0.5)
                    Case "cmbGodetHeight" : FillComboBox(cmb, 3, gdSideseam, 0.5)
                    Case "cmbGodetWidth" : FillComboBox(cmb, 3, 15, 0.5)
                    Case "cmbRuffleGathers", "cmbSkirtGathers" : FillComboBox(cmb, 1.5, 5, 0.5)
                    Case "cmbRuffleWidth" : FillComboBox(cmb, 1.5, 15, 0.5)
                    Case "cmbSleeveFlare" : FillComboBox(cmb, 1, 10, 1)
                    Case "cmbSleeveGathers" : FillComboBox(cmb, 2, 5, 0.5)
                    ' Blousing is whole units, as its handlers store it; no screen lists it otherwise.
                    Case "cmbBlousing" : FillComboBox(cmb, 0, 4, 1)
                End Select
            End If
        Next
    End Sub

    ''' <summary>
    ''' Loads the historic screen's style controls, as the other garment types load theirs.
    ''' </summary>
    Friend Sub LoadHistoricStyleControls()
        LoadHistoricComboBoxes()
        LoadEaseComboBoxes()
    End Sub

    ''' <summary>
    ''' Fills the accessories' pocket and flap combos with the styles the pocket routines draw.
    ''' </summary>
    Friend Sub LoadAccessoriesComboBoxes()
        ' The accessory sizes over the ranges of the Historic screen's accessory lists.
        FillComboBox(frmAccessories.cmbDepth, 1, 25, 1)
        FillComboBox(frmAccessories.cmbHeight, 1, 40, 1)
        FillComboBox(frmAccessories.cmbCircum, 3, 40, 1)
        FillComboBox(frmAccessories.cmbWidth, 1, 80, 1)
        FillComboBox(frmAccessories.cmbLength, 5, 40, 1)
        LoadSettingsComboBoxes(frmAccessories)
        frmAccessories.cmbPocket1.Properties.Items.Clear()
        frmAccessories.cmbPocket1.Properties.Items.AddRange(New String() {"No Pocket", "Accordion", "Angled", "Banded", "Baseball", "Bellows", "Box", "Cargo", "Chevron", "Diamond", "Gathered", "Gusset", "Jeans", "Patch", "Vee Patch", "Zip Patch"})
        frmAccessories.cmbPocket5.Properties.Items.Clear()
        frmAccessories.cmbPocket5.Properties.Items.AddRange(New String() {"No Flap", "Bellows", "Chevron", "Diamond", "Pleated", "Pointed", "Rectangle", "Round", "Scalloped", "Slant", "Tab", "Triangle", "Tucked", "Tulip"})
    End Sub

    ''' <summary>
    ''' Fills a design screen's pocket combos (slots 1 to 4) and flap combos (5 to 8) with the styles
    ''' DrawPocket draws, picks each slot's saved style and shows its size in the current units.
    ''' </summary>
    Friend Sub LoadPocketComboBoxes()
        Dim sPockets() As String = {"No Pocket", "Accordion", "Angled", "Banded", "Baseball", "Bellows", "Box", "Cargo", "Chevron", "Diamond", "Gathered", "Gusset", "Hoodie", "Jeans", "Patch", "Pleated Horizontal", "Pleated Vertical", "Pointed", "Round", "Scalloped", "Tab", "Tulip", "Tucked", "Vee Patch", "Zip Patch"}
        Dim sFlaps() As String = {"No Flap", "Angled", "Bellows", "Chevron", "Diamond", "Pleated", "Pointed", "Rectangle", "Round", "Scalloped", "Tab", "Triangle", "Tucked", "Tulip"}
        Dim iPocket() As Integer = {0, udtStyle.Pocket1, udtStyle.Pocket2, udtStyle.Pocket3, udtStyle.Pocket4, udtStyle.Pocket5, udtStyle.Pocket6, udtStyle.Pocket7, udtStyle.Pocket8}
        Dim dHeight() As Double = {0, udtSetting.PktHeight1, udtSetting.PktHeight2, udtSetting.PktHeight3, udtSetting.PktHeight4, udtSetting.PktHeight5, udtSetting.PktHeight6, udtSetting.PktHeight7, udtSetting.PktHeight8}
        Dim dWidth() As Double = {0, udtSetting.PktWidth1, udtSetting.PktWidth2, udtSetting.PktWidth3, udtSetting.PktWidth4, udtSetting.PktWidth5, udtSetting.PktWidth6, udtSetting.PktWidth7, udtSetting.PktWidth8}
        For i As Integer = 1 To 8
            cmbPocket(i).Properties.Items.Clear()
            cmbPocket(i).Properties.Items.AddRange(If(i <= 4, sPockets, sFlaps))
            cmbPocket(i).SelectedIndex = iPocket(i)
            cmbPocketHeight(i).Text = Math.Round(dHeight(i) * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            cmbPocketWidth(i).Text = Math.Round(dWidth(i) * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        Next
        EnablePocketSettings()
    End Sub

    ''' <summary>
    ''' The style picked in pocket slot i (1 to 4 pockets, 5 to 8 flaps) into udtStyle and
    ''' udtStyleText, with that style's default size in the slot's size combos.
    ''' </summary>
    Friend Sub SetPocketStyle(ByVal i As Integer)
        Dim dHeight, dWidth As Double
        Dim iIndex As Integer = cmbPocket(i).SelectedIndex
        Dim sText As String = cmbPocket(i).Text
        Select Case i
            Case 1 : udtStyle.Pocket1 = iIndex : udtStyleText.Pocket1 = sText
            Case 2 : udtStyle.Pocket2 = iIndex : udtStyleText.Pocket2 = sText
            Case 3 : udtStyle.Pocket3 = iIndex : udtStyleText.Pocket3 = sText
            Case 4 : udtStyle.Pocket4 = iIndex : udtStyleText.Pocket4 = sText
            Case 5 : udtStyle.Pocket5 = iIndex : udtStyleText.Pocket5 = sText
            Case 6 : udtStyle.Pocket6 = iIndex : udtStyleText.Pocket6 = sText
            Case 7 : udtStyle.Pocket7 = iIndex : udtStyleText.Pocket7 = sText
            Case 8 : udtStyle.Pocket8 = iIndex : udtStyleText.Pocket8 = sText
        End Select
        If i <= 4 Then
            GetDefaultPocketSizes(sText, dHeight, dWidth)
        Else
            GetDefaultFlapSizes(sText, dHeight, dWidth)
        End If
        cmbPocketHeight(i).Text = Math.Round(dHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        cmbPocketWidth(i).Text = Math.Round(dWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
        If i <= 4 Then SetComboPocketSize() Else SetComboFlapSize()
        EnablePocketSettings()
    End Sub

    ''' <summary>
    ''' Default pocket height and width for a pocket style (inches).
    ''' </summary>
    Friend Sub GetDefaultPocketSizes(ByVal sPocket As String, ByRef dHeight As Double, ByRef dWidth As Double)
        Select Case sPocket
            Case "Jeans", "Baseball"
                dHeight = 6 : dWidth = 5.5
            Case "Cargo", "Bellows", "Box", "Accordion"
                dHeight = 7.5 : dWidth = 6.5
            Case Else
                dHeight = 7 : dWidth = 6
        End Select
    End Sub

    ''' <summary>
    ''' Default flap height and width for a flap style (inches).
    ''' </summary>
    Friend Sub GetDefaultFlapSizes(ByVal sFlap As String, ByRef dHeight As Double, ByRef dWidth As Double)
        Select Case sFlap
            Case "Pointed", "Chevron", "Diamond", "Triangle"
                dHeight = 3 : dWidth = 6
            Case Else
                dHeight = 2.5 : dWidth = 6
        End Select
    End Sub

End Module
