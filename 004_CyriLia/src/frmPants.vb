Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab

Partial Public Class frmPants

    Dim bIsLoading As Boolean = True

    ''' <summary>
    ''' Sets the form up as the other design screens do: control arrays, then (for a new style) the
    ''' fit, design and shell defaults of garment type 6, the lists, the drawing symbols and the
    ''' style options, which draw the pattern.
    ''' </summary>
    Private Sub frmPants_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If Not gbHideForm Then
                bIsLoading = True
                LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                udtGlobal.InterfaceStyle = 1
                gsFormFlag = Me.Name
                gsHelpFlag = Me.Name
                Me.Text = "Pants"
                gActiveCAD = CAD1
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3
                giGarmentType = 6
                giComponentFlag = PatternOptions.iPantsPattern
                LoadPantsControlArrays()
                If Not gbLoadStyle Then
                    udtDefault.GarmentType = 6
                    ResetStructures()
                    LoadFitDefaultsRecord(udtDefault.GarmentType)
                    LoadDesignDefaultsRecord(udtDefault.GarmentType)
                    LoadShellDefaultsRecord()
                    ' The crotch spinners and Wild Cut show the default adjustment the draft uses.
                    ResetCrotchShape()
                    chkWildCut.Checked = udtStyle.WildCut
                End If
                LoadPantsComboBoxes()
                LoadDrawingSymbolFiles()
                ' A style opened from the catalog shows its options in the buttons and boxes; a new
                ' style checks the length button of the length it draws.
                If gbLoadStyle Then
                    LoadPantControls()
                Else
                    SetStyleOptions("Style")
                    PantLengthBtns(udtStyle.PantLenOption).Checked = True
                End If
            End If

            If Not udtGlobal.ShowSloper Then
                tbSloper.Caption = "Show Overlay"
                tbSloper.Glyph = My.Resources.ShowSloper
            Else
                tbSloper.Caption = "Hide Overlay"
                tbSloper.Glyph = My.Resources.HideSloper
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        Finally
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            CAD1.DelayZoomAllTool(50)
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)
            gbLoadStyle = False
            gbHideForm = False
            bIsLoading = False
        End Try
    End Sub

    Private Sub frmPants_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        CAD1.DelayZoomAllTool(50)
        CAD2.DelayZoomAllTool(50)
        CAD3.DelayZoomAllTool(50)
    End Sub

    Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent
        If gbSaveClickedFlag = True And gbWDFConvertFlag = False Then
            GetSelectedLengths()
        End If
    End Sub

    Private Sub CAD2_SelectObjectEvent() Handles CAD2.SelectObjectEvent
        GetFrontSymbolName()
    End Sub

    Private Sub CAD3_SelectObjectEvent() Handles CAD3.SelectObjectEvent
        GetBackSymbolName()
    End Sub

    ' The first page draws the garment, the second its pockets; the others only redraw.
    Private Sub tabAll_SelectedPageChanged(ByVal sender As Object, ByVal e As TabPageChangedEventArgs) Handles tabAll.SelectedPageChanged
        Try
            If e.Page Is tabAll.TabPages(0) Then
                giComponentFlag = PatternOptions.iPantsPattern
                SetStyleOptions("StyleTab")
            ElseIf e.Page Is tabAll.TabPages(1) Then
                giComponentFlag = PatternOptions.iPocketPattern
                SetStyleOptions("PocketTab")
            Else
                giComponentFlag = PatternOptions.iPantsPattern
                SetStyleOptions("SettingsTab")
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub tabPatterns_SelectedPageChanged(ByVal sender As Object, ByVal e As TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged
        Dim sFileName As String = ""
        Try
            If e.Page Is tabPatterns.TabPages(0) Then
            ElseIf e.Page Is tabPatterns.TabPages(1) Then
                sFileName = gsSystemPath & "\Contents\HTML\Summary.htm"
                HTMLDesignSettings()
                If IO.File.Exists(sFileName) = True Then webSummary.Navigate(sFileName)
            ElseIf e.Page Is tabPatterns.TabPages(2) Then
                sFileName = gsSystemPath & "\Contents\HTML\PMDefaults.htm"
                GarmentDefaultSettingsHTML(giGarmentType)
                If IO.File.Exists(sFileName) = True Then webFitDefaults.Navigate(sFileName)
            ElseIf e.Page Is tabPatterns.TabPages(3) Then
                sFileName = gsSystemPath & "\Contents\HTML\Dimensions.htm"
                GarmentMeasurementsHTML()
                If IO.File.Exists(sFileName) = True Then webDimensions.Navigate(sFileName)
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Private Sub optStyle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optStyle1.Click, optStyle2.Click, optStyle3.Click, optStyle4.Click, optStyle5.Click, optStyle6.Click, optStyle7.Click, optStyle8.Click, optStyle9.Click, optStyle10.Click, optStyle11.Click, optStyle12.Click, optStyle13.Click, optStyle14.Click, optStyle15.Click, optStyle16.Click, optStyle17.Click, optStyle18.Click, optStyle19.Click, optStyle20.Click, optStyle21.Click, optStyle22.Click
        udtStyle.LStyle = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.LStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("Style")
    End Sub

    Private Sub optWaistFit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optWaistFit1.Click, optWaistFit2.Click, optWaistFit3.Click
        udtStyle.WaistFit = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.WaistFit = CType(sender, CheckEdit).Text
        SetStyleOptions("WaistFit")
    End Sub

    Private Sub optWaist_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optWaist1.Click, optWaist2.Click, optWaist3.Click, optWaist4.Click
        udtStyle.LWaist = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.LWaistline = CType(sender, CheckEdit).Text
        SetStyleOptions("PantWaist")
    End Sub

    Private Sub optClosure_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optClosure0.Click, optClosure1.Click, optClosure2.Click, optClosure3.Click, optClosure4.Click, optClosure15.Click, optClosure16.Click, optClosure17.Click
        udtStyle.LClosure = CInt(CType(sender, CheckEdit).Tag)
        udtStyle.UClosure = udtStyle.LClosure
        udtStyleText.LClosure = CType(sender, CheckEdit).Text
        SetStyleOptions()
    End Sub

    Private Sub optLegCut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLegCut1.Click, optLegCut2.Click, optLegCut3.Click, optLegCut4.Click, optLegCut5.Click
        udtStyle.PantLegStyle = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.PantLegStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("PantLegStyle")
    End Sub

    Private Sub optPantLength_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPantLength1.Click, optPantLength2.Click, optPantLength3.Click, optPantLength4.Click, optPantLength5.Click
        udtStyle.PantLenOption = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.PantLenOption = CType(sender, CheckEdit).Text
        SetStyleOptions("PantLength")
    End Sub

    Private Sub optHem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optHem0.Click, optHem1.Click, optHem2.Click, optHem3.Click, optHem4.Click, optHem5.Click, optHem6.Click, optHem7.Click, optHem8.Click
        udtStyle.HemlineTreatment = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.HemlineTreatment = CType(sender, CheckEdit).Text
        SetStyleOptions("HemTreatment")
    End Sub

    Private Sub optGodetStyle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optGodetStyle1.Click, optGodetStyle2.Click, optGodetStyle3.Click
        udtStyle.GodetStyle = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.GodetStyle = CType(sender, CheckEdit).Text
        SetStyleOptions()
    End Sub

    Private Sub optLDarts_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLDarts0.Click, optLDarts1.Click, optLDarts2.Click
        udtStyle.LDarts = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.LDarts = CType(sender, CheckEdit).Text
        SetStyleOptions()
    End Sub

    Private Sub optLPocket_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optLPocket0.Click, optLPocket1.Click, optLPocket2.Click, optLPocket3.Click, optLPocket4.Click, optLPocket5.Click, optLPocket6.Click, optLPocket7.Click, optLPocket8.Click, optLPocket9.Click, optLPocket10.Click
        udtStyle.LPocket = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.LPocket = CType(sender, CheckEdit).Text
        SetStyleOptions("LPocket")
    End Sub

    Private Sub optPantyLeg_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optPantyLeg1.Click, optPantyLeg2.Click, optPantyLeg3.Click, optPantyLeg4.Click
        udtStyle.LeotardLegStyle = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.LeotardLegStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("LeotardLegStyle")
    End Sub

    Private Sub optWrapShape_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optWrapShape1.Click, optWrapShape2.Click, optWrapShape3.Click, optWrapShape4.Click, optWrapShape5.Click, optWrapShape6.Click
        udtStyle.SkirtWrapShape = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.SkirtWrapShape = CType(sender, CheckEdit).Text
        ' Only redraws: the "Skort" group (SetSkortOptions) puts the shape back to Straight.
        SetStyleOptions()
    End Sub

    Private Sub chkCrotchPanel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCrotchPanel.CheckedChanged
        If Not bIsLoading Then
            ' The flag is taken straight from the check box, and then the settings are refreshed
            ' without a key.
            udtStyle.CrotchPanel = chkCrotchPanel.Checked
            EnableSettingsByStyle()
        End If
    End Sub

    Private Sub chkPantGusset_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkPantGusset.CheckedChanged
        If Not bIsLoading Then
            ' The gusset flag is stored before the refresh so EnableSettingsByStyle runs with the
            ' new state.
            udtStyle.PantGusset = chkPantGusset.Checked
            EnableSettingsByStyle()
        End If
    End Sub

    ' The skort panel opens the Skort Shape options (SetSkortOptions) before the redraw.
    Private Sub chkSkort_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSkort.CheckedChanged
        If Not bIsLoading Then
            udtStyle.SkortPanel = chkSkort.Checked
            SetStyleOptions("Skort")
        End If
    End Sub

    Private Sub chkWildCut_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkWildCut.CheckedChanged
        If Not bIsLoading Then
            udtStyle.WildCut = chkWildCut.Checked
            EnableSettingsByStyle()
        End If
    End Sub

    ' Each crotch spinner stores its own value when clicked and redraws, as the armhole spinners
    ' of frmActivewear do.
    Private Sub sePant_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seFPantUpDown.Click, seFPantLeftRight.Click, seBPantUpDown.Click, seBPantLeftRight.Click
        If bIsLoading Then Exit Sub
        If sender Is seFPantUpDown Then udtSetting.FCrotchHeight = seFPantUpDown.Value
        If sender Is seFPantLeftRight Then udtSetting.FCrotchWidth = seFPantLeftRight.Value
        If sender Is seBPantUpDown Then udtSetting.BCrotchHeight = seBPantUpDown.Value
        If sender Is seBPantLeftRight Then udtSetting.BCrotchWidth = seBPantLeftRight.Value
        gbCrotchToolFlag = True
        EnableSettingsByStyle("")
    End Sub

    ' Each Reset zeroes its side's crotch adjustment, as frmActivewear's armhole Reset does.
    Private Sub btnFPantReset_Click(sender As Object, e As EventArgs) Handles btnFPantReset.Click
        If bIsLoading Then Exit Sub
        udtSetting.FCrotchHeight = 0.0
        udtSetting.FCrotchWidth = 0.0
        seFPantUpDown.Value = 0
        seFPantLeftRight.Value = 0
        gbCrotchToolFlag = False
        EnableSettingsByStyle("")
    End Sub

    Private Sub btnBPantReset_Click(sender As Object, e As EventArgs) Handles btnBPantReset.Click
        If bIsLoading Then Exit Sub
        udtSetting.BCrotchHeight = 0.0
        udtSetting.BCrotchWidth = 0.0
        seBPantUpDown.Value = 0
        seBPantLeftRight.Value = 0
        gbCrotchToolFlag = False
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbBCrotchExt_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBCrotchExt.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.BCrotchExt = cmbBCrotchExt.Text / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    Private Sub cmbCbDrop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCbDrop.SelectedIndexChanged
        If Not bIsLoading Then
            ' Same conversion to internal units as HipDepth.
            udtSetting.CbDrop = CDbl(cmbCbDrop.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbCfDrop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCfDrop.SelectedIndexChanged
        If Not bIsLoading Then
            ' Same conversion to internal units as HipDepth.
            udtSetting.CfDrop = CDbl(cmbCfDrop.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbCrotchEase_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCrotchEase.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.CrotchEase = cmbCrotchEase.Text / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    Private Sub cmbCrotchWidth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCrotchWidth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.CrotchWidth = cmbCrotchWidth.Text / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    Private Sub cmbCuffWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbCuffWidth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.PantCuffWidth = cmbCuffWidth.Text / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    Private Sub cmbFCrotchExt_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFCrotchExt.SelectedIndexChanged
        ' While bIsLoading is set, the selection is neither stored nor refreshed. Values placed in
        ' the combo while it is being filled are therefore not written back.
        If Not bIsLoading Then
            ' The combo text is converted to a number before the division. For example, "3" with
            ' dUnits 1.5 stores 2. Empty or non-numeric text throws InvalidCastException. The
            ' other measurement combos on this form store their values the same way.
            udtSetting.FCrotchExt = cmbFCrotchExt.Text / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    Private Sub cmbFlare_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFlare.SelectedIndexChanged
        If Not bIsLoading Then
            ' Same double rounding as the hem circumference: "25" with dUnits 2 stores 12, not 13.
            ' The cast to TextEdit is only used to read Text.
            udtSetting.HemFlare = CInt(CInt(CType(cmbFlare, TextEdit).Text) / udtGlobal.dUnits)
            EnableSettingsByStyle()
        End If
    End Sub

    Private Sub cmbGodetHeight_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGodetHeight.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.GodetHeight = cmbGodetHeight.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbGodetWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbGodetWidth.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.GodetWidth = cmbGodetWidth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbHem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHem.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.HemWidth = cmbHem.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbHemCir_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHemCir.SelectedIndexChanged
        If Not bIsLoading Then
            ' The text is rounded to an Integer first, and then the quotient is rounded again with
            ' banker's rounding. For example, "25" with dUnits 2 gives 12.5 and stores 12. Empty
            ' or non-numeric text throws InvalidCastException.
            udtSetting.PantHemCir = CInt(CInt(cmbHemCir.Text) / udtGlobal.dUnits)
            EnableSettingsByStyle()
        End If
    End Sub

    Private Sub cmbHipDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHipDepth.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.HipDepth = cmbHipDepth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbHipEase_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHipEase.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.HipEase = cmbHipEase.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbKneeDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbKneeDepth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.KneeDepth = cmbKneeDepth.Text / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    Private Sub cmbKneeWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbKneeWidth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.KneeCir = cmbKneeWidth.Text / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    ' The boxes of Adjustments and of the settings a style enables store what the drafts read.
    Private Sub cmbLowWaist_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLowWaist.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.LowWaist = cmbLowWaist.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbSsMove_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSsMove.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.SSMove = cmbSsMove.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbHipShape_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbHipShape.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.HipShape = cmbHipShape.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbWaistband_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbWaistband.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.WaistbandWidth = cmbWaistband.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbPanelWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPanelWidth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.PantPanelWidth = cmbPanelWidth.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbLYokeDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbLYokeDepth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.LYokeDepth = cmbLYokeDepth.Text / udtGlobal.dUnits
            EnableSettingsByStyle("PantYokeDepth")
        End If
    End Sub

    Private Sub cmbFDartPosition_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbFDartPosition.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.FDartPosition = cmbFDartPosition.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbBDartPosition_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBDartPosition.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.BDartPosition = cmbBDartPosition.Text / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbLPocketHeight_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLPocketHeight.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.LPocketHeight = cmbLPocketHeight.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbLPocketWidth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbLPocketWidth.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.LPocketWidth = cmbLPocketWidth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbPantHemMove_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbPantHemMove.SelectedIndexChanged

        ' This handler has no bIsLoading check, so it also stores the value while the form is
        ' loading.
        udtSetting.PantHemMove = cmbPantHemMove.Text / udtGlobal.dUnits

        'enable/disable settings based on style
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbPantLength_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPantLength.SelectedIndexChanged
        ' Nothing is stored here. The handler only passes a key naming which length combo changed,
        ' and it is ignored while bIsLoading is set.
        If Not bIsLoading Then EnableSettingsByStyle("PantComboLength")
    End Sub

    Private Sub cmbPktBag_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPktBag.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.BagDepth = cmbPktBag.Text / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    Private Sub cmbPktDepth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPktDepth.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.PktDepth = cmbPktDepth.Text / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    Private Sub cmbPktOpen_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbPktOpen.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.PktOpen = cmbPktOpen.Text / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    Private Sub cmbRuffleGathers_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRuffleGathers.SelectedIndexChanged
        If Not bIsLoading Then
            ' Both ruffle combos are read again on either change, so width and gathers are always
            ' stored as a pair from the current texts. This handler refreshes without a key.
            udtSetting.RuffleWidth = cmbRuffleWidth.Text / udtGlobal.dUnits
            udtSetting.RuffleGathers = cmbRuffleGathers.Text / udtGlobal.dUnits
            EnableSettingsByStyle()
        End If
    End Sub

    Private Sub cmbRuffleWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbRuffleWidth.SelectedIndexChanged
        If Not bIsLoading Then
            ' Same pair as the gathers handler. Only a width change passes the "RuffleWidth" key.
            udtSetting.RuffleWidth = cmbRuffleWidth.Text / udtGlobal.dUnits
            udtSetting.RuffleGathers = cmbRuffleGathers.Text / udtGlobal.dUnits
            EnableSettingsByStyle("RuffleWidth")
        End If
    End Sub

    Private Sub cmbSeams_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeams.SelectedIndexChanged

        ' This value is stored as shown, with no dUnits division, and no bIsLoading check applies,
        ' so it also runs while the form is being filled.
        udtSetting.SeamAll = CDbl(cmbSeams.Text)
        EnableSettingsByStyle("Seams")
    End Sub

    Private Sub cmbSsDrop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSsDrop.SelectedIndexChanged
        If Not bIsLoading Then
            ' Same conversion to internal units as HipDepth.
            udtSetting.SsDrop = CDbl(cmbSsDrop.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbStretch_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbStretch.SelectedIndexChanged
        If Not bIsLoading Then
            ' The list position, not the text, is stored as the stretch type. Reordering or
            ' inserting items changes the codes that get stored. SelectedIndex is -1 when nothing
            ' is selected. The visible text goes only to the caption.
            udtSetting.StretchType = cmbStretch.SelectedIndex
            udtStyleText.StretchFactor = cmbStretch.Text
            SetStyleOptions("StretchType")
        End If
    End Sub

    Private Sub cmbWaistEase_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbWaistEase.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.WaistEase = cmbWaistEase.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ' The pocket and flap slots of the Pocket tab, as frmActivewear handles them.
    Private Sub cmbPocket1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPocket1.SelectedIndexChanged, cmbPocket2.SelectedIndexChanged, cmbPocket3.SelectedIndexChanged, cmbPocket4.SelectedIndexChanged

        Dim sPocketStyle As String = ""
        Dim dHeight As Double = 0.0
        Dim dWidth As Double = 0.0

        If bIsLoading = True Then Exit Sub

        Dim iIndex As Integer = DirectCast(sender, ComboBoxEdit).Tag

        'update structure and text values
        udtStyle.Pocket1 = cmbPocket1.SelectedIndex
        udtStyleText.Pocket1 = cmbPocket1.Text
        udtStyle.Pocket2 = cmbPocket2.SelectedIndex
        udtStyleText.Pocket2 = cmbPocket2.Text
        udtStyle.Pocket3 = cmbPocket3.SelectedIndex
        udtStyleText.Pocket3 = cmbPocket3.Text
        udtStyle.Pocket4 = cmbPocket4.SelectedIndex
        udtStyleText.Pocket4 = cmbPocket4.Text

        'sets sPocketStyle based on pocket # selected in combo passed to function
        Select Case iIndex
            Case 1 : sPocketStyle = cmbPocket1.Text
            Case 2 : sPocketStyle = cmbPocket2.Text
            Case 3 : sPocketStyle = cmbPocket3.Text
            Case 4 : sPocketStyle = cmbPocket4.Text
        End Select

        'enable/disable pocket size settings based on style and size
        EnablePocketSettings()

        GetDefaultPocketSizes(sPocketStyle, dHeight, dWidth)
        udtSetting.UPocketHeight = dHeight
        udtSetting.UPocketWidth = dWidth

        'change height/width combos to match pocket and style
        CType(cmbPocketHeight(iIndex), ComboBoxEdit).Text = dHeight.ToString
        CType(cmbPocketWidth(iIndex), ComboBoxEdit).Text = dWidth.ToString

        'fill pocket height combo box size with values
        SetComboPocketSize()
        SetComboFlapSize()

        'enable/disable settings based on style
        SetStyleOptions("")

    End Sub

    Private Sub cmbFlap_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPocket8.SelectedIndexChanged, cmbPocket7.SelectedIndexChanged, cmbPocket6.SelectedIndexChanged, cmbPocket5.SelectedIndexChanged

        Dim sPocketStyle As String = ""
        Dim dHeight As Double = 0
        Dim dWidth As Double = 0

        If bIsLoading = True Then Exit Sub

        Dim iIndex As Integer = DirectCast(sender, ComboBoxEdit).Tag

        'update structure and text values
        udtStyle.Pocket5 = cmbPocket5.SelectedIndex
        udtStyleText.Pocket5 = cmbPocket5.Text
        udtStyle.Pocket6 = cmbPocket6.SelectedIndex
        udtStyleText.Pocket6 = cmbPocket6.Text
        udtStyle.Pocket7 = cmbPocket7.SelectedIndex
        udtStyleText.Pocket7 = cmbPocket7.Text
        udtStyle.Pocket8 = cmbPocket8.SelectedIndex
        udtStyleText.Pocket8 = cmbPocket8.Text

        'get sPocketStyle based on number passed in index
        Select Case iIndex
            Case 5 : sPocketStyle = cmbPocket5.Text
            Case 6 : sPocketStyle = cmbPocket6.Text
            Case 7 : sPocketStyle = cmbPocket7.Text
            Case 8 : sPocketStyle = cmbPocket8.Text
        End Select

        'enable/disable pocket size settings based on style and size
        EnablePocketSettings()

        GetDefaultFlapSizes(sPocketStyle, dHeight, dWidth)
        udtSetting.UFLapHeight = dHeight
        udtSetting.UFlapWidth = dWidth

        'change height/width combos to match pocket and style
        CType(cmbPocketHeight(iIndex), ComboBoxEdit).Text = dHeight.ToString
        CType(cmbPocketWidth(iIndex), ComboBoxEdit).Text = dWidth.ToString

        'fill pocket height combo box size with values
        SetComboPocketSize()
        SetComboFlapSize()

        'enable/disable settings based on style
        SetStyleOptions("")

    End Sub

    Private Sub cmbPktHeight(sender As Object, e As System.EventArgs) Handles cmbPktHeight1.SelectedIndexChanged, cmbPktHeight2.SelectedIndexChanged, cmbPktHeight3.SelectedIndexChanged, cmbPktHeight4.SelectedIndexChanged

        If bIsLoading = True Then Exit Sub

        Dim iIndex As Integer = DirectCast(sender, ComboBoxEdit).Tag

        udtSetting.UPocketHeight = CType(cmbPocketHeight(iIndex), ComboBoxEdit).Text / udtGlobal.dUnits

        SetStyleOptions("PktSize")

    End Sub

    Private Sub cmbFlapHeight(sender As Object, e As System.EventArgs) Handles cmbPktHeight8.SelectedIndexChanged, cmbPktHeight7.SelectedIndexChanged, cmbPktHeight6.SelectedIndexChanged, cmbPktHeight5.SelectedIndexChanged

        If bIsLoading = True Then Exit Sub

        Dim iIndex As Integer = DirectCast(sender, ComboBoxEdit).Tag

        udtSetting.UFLapHeight = CType(cmbPocketHeight(iIndex), ComboBoxEdit).Text / udtGlobal.dUnits

        SetStyleOptions("FlapSize")

    End Sub

    Private Sub cmbPktWidth(sender As Object, e As System.EventArgs) Handles cmbPktWidth1.SelectedIndexChanged, cmbPktWidth2.SelectedIndexChanged, cmbPktWidth3.SelectedIndexChanged, cmbPktWidth4.SelectedIndexChanged

        If bIsLoading = True Then Exit Sub

        Dim iIndex As Integer = DirectCast(sender, ComboBoxEdit).Tag

        udtSetting.UPocketWidth = CType(cmbPocketWidth(iIndex), ComboBoxEdit).Text / udtGlobal.dUnits

        EnableSettingsByStyle("PktSize")

    End Sub

    Private Sub cmbFlapWidth(sender As Object, e As System.EventArgs) Handles cmbPktWidth8.SelectedIndexChanged, cmbPktWidth7.SelectedIndexChanged, cmbPktWidth5.SelectedIndexChanged, cmbPktWidth6.SelectedIndexChanged

        If bIsLoading = True Then Exit Sub

        Dim iIndex As Integer = DirectCast(sender, ComboBoxEdit).Tag

        udtSetting.UFlapWidth = CType(cmbPocketWidth(iIndex), ComboBoxEdit).Text / udtGlobal.dUnits

        EnableSettingsByStyle("FlapSize")

    End Sub

    Private Sub ToolbarButtons(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tbHome.ItemClick, tbCharts.ItemClick, tbDefaults.ItemClick, tbSave.ItemClick, tbPrint.ItemClick, tbSloper.ItemClick, tbZoomAll.ItemClick, tbZoomWin.ItemClick, tbFullScreen.ItemClick, tbDecimal.ItemClick, tbEase.ItemClick, tbHelp.ItemClick
        GarmentToolbars(CStr(e.Item.Tag))
    End Sub

    Private Sub mnuGarments_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAccessories.ItemClick, btnActivewear.ItemClick, btnFoundation.ItemClick, btnFitGarments.ItemClick, btnPants.ItemClick, btnSkirts.ItemClick, btnSwimwear.ItemClick
        giGarmentType = e.Item.Tag
        GarmentChanged()
    End Sub

End Class
