Imports DevExpress.XtraEditors
Imports DevExpress.XtraTab

Partial Public Class frmSlopers

    Dim bIsLoading As Boolean = True

    ''' <summary>
    ''' Sets the form up as the other design screens do: control arrays, then (for a new style) the
    ''' fit, design and shell defaults of garment type 1, the lists, the drawing symbols and the
    ''' style options, which draw the pattern.
    ''' </summary>
    Private Sub frmSlopers_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            If Not gbHideForm Then
                bIsLoading = True
                LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                udtGlobal.InterfaceStyle = 1
                gsFormFlag = Me.Name
                gsHelpFlag = Me.Name
                Me.Text = "Fitting Garments"
                gActiveCAD = CAD1
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3
                giGarmentType = 1
                giComponentFlag = PatternOptions.iTablePattern
                LoadSloperControlArrays()
                If Not gbLoadStyle Then
                    udtDefault.GarmentType = 1
                    ResetStructures()
                    LoadFitDefaultsRecord(udtDefault.GarmentType)
                    LoadDesignDefaultsRecord(udtDefault.GarmentType)
                    LoadShellDefaultsRecord()
                End If
                LoadSloperComboBoxes()
                LoadDrawingSymbolFiles()
                ' A style opened from the catalog shows its options in the buttons and boxes.
                If gbLoadStyle Then LoadSloperControls() Else SetStyleOptions("Style")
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

    Private Sub frmSlopers_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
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

    Private Sub optStyle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optStyle1.Click, optStyle2.Click, optStyle3.Click, optStyle4.Click
        udtStyle.UStyle = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.UStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("Style")
    End Sub

    Private Sub optWaistFit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optWaistFit1.Click, optWaistFit2.Click, optWaistFit3.Click
        udtStyle.WaistFit = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.WaistFit = CType(sender, CheckEdit).Text
        SetStyleOptions("WaistFit")
    End Sub

    Private Sub optBraShape_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBraShape0.Click, optBraShape1.Click, optBraShape2.Click, optBraShape3.Click, optBraShape4.Click
        udtStyle.BraCupShape = CInt(CType(sender, CheckEdit).Tag)
        udtStyleText.BraCupShape = CType(sender, CheckEdit).Text
        SetStyleOptions()
    End Sub

    Private Sub chkMastectomy_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkMastectomy.CheckedChanged

        If bIsLoading = False Then

            udtStyle.Mastectomy = chkMastectomy.Checked
            EnableSettingsByStyle("")

        End If
    End Sub

    Private Sub chkWildCut_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkWildCut.CheckedChanged
        If bIsLoading = False Then
            udtStyle.WildCut = chkWildCut.Checked
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbArmhole_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbArmhole.SelectedIndexChanged
        ' Filling the combo boxes during load raises this event; the bIsLoading check keeps loaded
        ' values from being overwritten and avoids one redraw per box.
        If bIsLoading = True Then
            Exit Sub
        End If
        ' Shown text is divided by dUnits to store the value; with dUnits = 2.54 a shown 5.08 is
        ' stored as 2. Text that is empty or not numeric throws on conversion, and there is no Try
        ' here.
        udtSetting.ArmDropSetting = cmbArmhole.Text / udtGlobal.dUnits
        udtSetting.Armdrop = udtSetting.ArmDropSetting
        ' Armhole drop, chest ease and sleeve pleat width all clear the bicep drop and cap
        ' increment, so the sleeve cap is refitted from zero to the new armhole.
        gdBicepArmDrop = 0
        gdCapIncrement = 0
        EnableSettingsByStyle("")
    End Sub

    ' Each neck, armhole and crotch spinner stores its own value when clicked and redraws, as
    ' the spinners of frmActivewear do.
    Private Sub seNeck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seFNeckUpDown.Click, seFNeckLeftRight.Click, seBNeckUpDown.Click, seBNeckLeftRight.Click
        If bIsLoading Then Exit Sub
        If sender Is seFNeckUpDown Then udtSetting.FNeckHeight = seFNeckUpDown.Value
        If sender Is seFNeckLeftRight Then udtSetting.FNeckWidth = seFNeckLeftRight.Value
        If sender Is seBNeckUpDown Then udtSetting.BNeckHeight = seBNeckUpDown.Value
        If sender Is seBNeckLeftRight Then udtSetting.BNeckWidth = seBNeckLeftRight.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seArm_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seFArmUpDown.Click, seFArmLeftRight.Click, seBArmUpDown.Click, seBArmLeftRight.Click
        If bIsLoading Then Exit Sub
        If sender Is seFArmUpDown Then udtSetting.FChestLevel = seFArmUpDown.Value
        If sender Is seFArmLeftRight Then udtSetting.FChestWidth = seFArmLeftRight.Value
        If sender Is seBArmUpDown Then udtSetting.BChestLevel = seBArmUpDown.Value
        If sender Is seBArmLeftRight Then udtSetting.BChestWidth = seBArmLeftRight.Value
        gbArmholeFlag = True
        EnableSettingsByStyle("")
    End Sub

    ' Each Reset zeroes its side's armhole or crotch adjustment, as frmActivewear's armhole Reset
    ' does.
    Private Sub btnFArmReset_Click(sender As Object, e As EventArgs) Handles btnFArmReset.Click
        If bIsLoading Then Exit Sub
        udtSetting.FChestLevel = 0.0
        udtSetting.FChestWidth = 0.0
        seFArmUpDown.Value = 0
        seFArmLeftRight.Value = 0
        gbArmholeFlag = False
        EnableSettingsByStyle("")
    End Sub

    Private Sub btnBArmReset_Click(sender As Object, e As EventArgs) Handles btnBArmReset.Click
        If bIsLoading Then Exit Sub
        udtSetting.BChestLevel = 0.0
        udtSetting.BChestWidth = 0.0
        seBArmUpDown.Value = 0
        seBArmLeftRight.Value = 0
        gbArmholeFlag = False
        EnableSettingsByStyle("")
    End Sub

    Private Sub sePant_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles seFPantUpDown.Click, seFPantLeftRight.Click, seBPantUpDown.Click, seBPantLeftRight.Click
        If bIsLoading Then Exit Sub
        If sender Is seFPantUpDown Then udtSetting.FCrotchHeight = seFPantUpDown.Value
        If sender Is seFPantLeftRight Then udtSetting.FCrotchWidth = seFPantLeftRight.Value
        If sender Is seBPantUpDown Then udtSetting.BCrotchHeight = seBPantUpDown.Value
        If sender Is seBPantLeftRight Then udtSetting.BCrotchWidth = seBPantLeftRight.Value
        gbCrotchToolFlag = True
        EnableSettingsByStyle("")
    End Sub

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

    Private Sub cmbBNeckDepth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBNeckDepth.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.BNeckDepth = cmbBNeckDepth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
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

    Private Sub cmbChestEase_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbChestEase.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.ChestEase = cmbChestEase.Text / udtGlobal.dUnits
        gdBicepArmDrop = 0
        gdCapIncrement = 0
        EnableSettingsByStyle("")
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

    Private Sub cmbDartOverride_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDartOverride.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.DartOverride = cmbDartOverride.Text / udtGlobal.dUnits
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

    Private Sub cmbFNeckDepth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFNeckDepth.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.FNeckDepth = cmbFNeckDepth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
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

    ' The Fitting Pants boxes of Settings store what the draft reads.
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

    Private Sub cmbNeckPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNeckPoint.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.NeckPoint = cmbNeckPoint.Text / udtGlobal.dUnits
        ' Neck point, neck width, seams and sleeve length pass their own key to
        ' EnableSettingsByStyle; the other boxes pass an empty string.
        EnableSettingsByStyle("NeckPoint")
    End Sub

    Private Sub cmbNeckWidth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbNeckWidth.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.NeckWidth = cmbNeckWidth.Text / udtGlobal.dUnits
        EnableSettingsByStyle("NeckWidth")
    End Sub

    Private Sub cmbPantHemMove_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbPantHemMove.SelectedIndexChanged

        ' This handler has no bIsLoading check, so it also stores the value while the form is
        ' loading.
        udtSetting.PantHemMove = cmbPantHemMove.Text / udtGlobal.dUnits

        'enable/disable settings based on style
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSeams_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSeams.SelectedIndexChanged

        ' This value is stored as shown, with no dUnits division, and no bIsLoading check applies,
        ' so it also runs while the form is being filled.
        udtSetting.SeamAll = CDbl(cmbSeams.Text)
        EnableSettingsByStyle("Seams")
    End Sub

    Private Sub cmbShoulderHeight_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbShoulderHeight.SelectedIndexChanged
        If Not bIsLoading Then
            ' The key "ShoulderHeight" is passed so the refresh knows which shoulder value
            ' changed.
            udtSetting.ShoulderHeight = cmbShoulderHeight.Text / udtGlobal.dUnits
            EnableSettingsByStyle("ShoulderHeight")
        End If
    End Sub

    Private Sub cmbShoulderLength_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbShoulderLength.SelectedIndexChanged
        If Not bIsLoading Then
            ' Unlike the other shoulder combos, this one refreshes through SetStyleOptions rather
            ' than EnableSettingsByStyle.
            udtSetting.ShoulderLength = cmbShoulderLength.Text / udtGlobal.dUnits
            SetStyleOptions("ShoulderLength")
        End If
    End Sub

    Private Sub cmbShoulderPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbShoulderPoint.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.ShoulderPoint = cmbShoulderPoint.Text / udtGlobal.dUnits
            EnableSettingsByStyle("ShoulderPoint")
        End If
    End Sub

    Private Sub cmbSideArmPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSideArmPoint.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.SideArmPoint = cmbSideArmPoint.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSideHipPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSideHipPoint.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.SideHipPoint = cmbSideHipPoint.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSideWaistPoint_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSideWaistPoint.SelectedIndexChanged
        If bIsLoading = True Then
            Exit Sub
        End If
        udtSetting.SideWaistPoint = cmbSideWaistPoint.Text / udtGlobal.dUnits
        EnableSettingsByStyle("")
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

    Private Sub ToolbarButtons(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles tbHome.ItemClick, tbCharts.ItemClick, tbDefaults.ItemClick, tbSave.ItemClick, tbPrint.ItemClick, tbZoomAll.ItemClick, tbZoomWin.ItemClick, tbFullScreen.ItemClick, tbDecimal.ItemClick, tbEase.ItemClick, tbHelp.ItemClick
        GarmentToolbars(CStr(e.Item.Tag))
    End Sub

    Private Sub mnuGarments_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnAccessories.ItemClick, btnActivewear.ItemClick, btnFoundation.ItemClick, btnFitGarments.ItemClick, btnPants.ItemClick, btnSkirts.ItemClick, btnSwimwear.ItemClick
        giGarmentType = e.Item.Tag
        GarmentChanged()
    End Sub

End Class
