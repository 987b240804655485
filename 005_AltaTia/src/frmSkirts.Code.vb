' Drives the skirts design screen. Load points the global view handles at CAD1, CAD2 and CAD3 and
' sets garment type 8. It then fills the control arrays and combo lists, reads the defaults unless
' a style is being loaded, and draws through SetStyleOptions. After that, each option group's
' Click handler copies the clicked CheckEdit's Tag into udtStyle, and usually its caption into
' udtStyleText, then calls SetStyleOptions with a key. The check boxes also call SetStyleOptions,
' while most combos convert their text into udtSetting and call EnableSettingsByStyle. The
' bIsLoading flag keeps the CheckedChanged and SelectedIndexChanged handlers idle while Load fills
' the controls.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

''' <summary>
''' The skirts screen: the style drafted from the chart in CAD1, the front and back sketches in CAD2
''' and CAD3; each option sets the style and redraws.
''' </summary>
Partial Public Class frmSkirts

    ' Raised by the screen's Load and by its controls loader while they write the lists.
    Friend bIsLoading As Boolean = True

    ''' <summary>
    ''' Setup runs inside one Try so that the Finally block always clears the loading flags and
    ''' refits the views, even when a step throws part way.
    ''' </summary>
    Private Sub frmSkirts_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The status bar caption and garment menu below sit outside the gbHideForm test, so they
        ' are refreshed even when the rest of the setup is skipped.
        Try
            ' When gbHideForm is set, the whole setup is skipped.
            If Not gbHideForm Then
                ' Every handler checks bIsLoading, so the setup below does not redraw part way.
                bIsLoading = True

                ' The skin is applied before any control is filled, so the lists are built on
                ' controls that already have their final look.
                Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                udtGlobal.InterfaceStyle = 1
                ' gsFormFlag must hold this screen's name, because mnuGarments_ItemClick copies it
                ' into gsPrevFormLoadedFlag before ChangeGarmentType runs.
                gsFormFlag = Me.Name
                gsHelpFlag = Me.Name

                ' The print and save screens assign gsDrawFrontCAD and gsDrawBackCAD to their own
                ' CAD2 and CAD3. These three globals are therefore pointed back at this form's
                ' views before anything here draws.
                gActiveCAD = CAD1
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3
                ' The garment type must be set before the defaults records are read.
                giGarmentType = 8
                ' udtDefault.GarmentType is the key that LoadFitDefaultsRecord and
                ' LoadDesignDefaultsRecord receive below. The value 8 also matches the test in
                ' mnuGarments_ItemClick that keeps this form.
                udtDefault.GarmentType = 8
                ' The print and save screens save giComponentFlag before CreatePatternFiles and
                ' restore it afterwards, so this value is still in place when they return here.
                giComponentFlag = 5

                ' The control arrays are filled before SkirtLengthBtns is indexed below and before
                ' cmbPocket is searched in cmbPocket_SelectedIndexChanged.
                LoadSkirtControlArrays()

                ' A loaded style keeps its own settings instead of the defaults.
                If Not gbLoadStyle Then
                    ' Structures are cleared first, then the fit and design defaults for the
                    ' garment type are read into them. A loaded style skips all three calls and
                    ' keeps the values it arrived with.
                    ResetStructures()
                    LoadFitDefaultsRecord(udtDefault.GarmentType)
                    LoadDesignDefaultsRecord(udtDefault.GarmentType)
                End If

                ' The combo lists are filled while bIsLoading is True, so each
                ' SelectedIndexChanged fired by the filling exits at its guard and writes nothing
                ' into udtSetting.
                LoadSkirtComboBoxes()
                LoadEaseComboBoxes()

                ' The drawing symbols are loaded after the views are assigned and before
                ' SetStyleOptions makes the first draft.
                LoadDrawingSymbolFiles()

                ' The length button of the style is checked, as LoadSkirtControls does for a loaded
                ' style: the first draft takes its length (the designer checks Mini).
                If SkirtLengthBtns(udtStyle.SkirtLenOption) IsNot Nothing Then SkirtLengthBtns(udtStyle.SkirtLenOption).Checked = True

                ' Sets the controls of the style and draws it.
                SetStyleOptions("Style")
            End If

            ' This runs for a hidden load too, so the status bar always names the style currently
            ' held in udtStyle.
            frmMain.sbStyleName.Caption = "Style Name: " & udtStyle.StyleName
            frmMain.sbStyleName.Visibility = BarItemVisibility.Always

            ' The garment menu offers the screens of the chart's age (as frmAccessories does).
            btnFitGarments.Enabled = gbChildChart
            ' A child chart enables the adult-sized garment screens listed here. An infant chart
            ' swaps Swimwear for Infants, and Toddlers follows its own chart flag.
            btnBlouses.Enabled = gbChildChart
            btnDresses.Enabled = gbChildChart
            btnJackets.Enabled = gbChildChart
            btnJumpsuits.Enabled = gbChildChart
            btnPants.Enabled = gbChildChart
            btnSkirts.Enabled = gbChildChart
            ' Accessories is the only menu entry that stays enabled whatever the chart.
            btnAccessories.Enabled = True
            btnSwimwear.Enabled = Not gbInfantChart
            btnInfants.Enabled = gbInfantChart
            btnToddlers.Enabled = gbToddlerChart

        Catch ex As Exception
            ' The method name is passed to GeneralError so the report shows where the failure
            ' happened. The Finally block below still runs afterwards.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            ' Both cursors are reset here, including the main window's, so a wait cursor set by
            ' the caller does not outlive this load.
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            ' Each view is zoomed to fit through a delayed call, so the fit happens after the form
            ' has its final size rather than during Load.
            CAD1.DelayZoomAllTool(50)
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)
            ' gbLoadStyle and gbHideForm are single-use. They are cleared even when Load fails, so
            ' the next time this screen loads it starts from the defaults unless the caller sets
            ' them again.
            gbLoadStyle = False
            gbHideForm = False
            bIsLoading = False
        End Try
    End Sub

    ''' <summary>
    ''' A size change alters the visible area of all three views, so each one is refit with the same
    ''' delayed call that Load uses.
    ''' </summary>
    Private Sub frmSkirts_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        CAD1.DelayZoomAllTool(50)
        CAD2.DelayZoomAllTool(50)
        CAD3.DelayZoomAllTool(50)
    End Sub

    ''' <summary>
    ''' CAD1 is the only view whose selections feed GetSelectedLengths.
    ''' </summary>
    Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent
        ' Lengths are collected only after Save has been clicked, and never while a WDF conversion runs.
        If gbSaveClickedFlag = True And gbWDFConvertFlag = False Then GetSelectedLengths()
    End Sub

    ''' <summary>
    ''' The HTML is regenerated before every navigation. If a writer leaves no file behind, the
    ''' File.Exists test skips navigation and the browser keeps the page it last showed.
    ''' </summary>
    Private Sub tabPatterns_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged
        Try
            ' Each page is written when shown, so changes made since the last visit appear.
            If e.Page Is tabSummary Then
                HTMLDesignSettings()
                If IO.File.Exists(gsSystemPath & "\Contents\HTML\Summary.htm") Then webSummary.Navigate(gsSystemPath & "\Contents\HTML\Summary.htm")
            ElseIf e.Page Is tabDefaults Then
                GarmentDefaultSettingsHTML(giGarmentType)
                If IO.File.Exists(gsSystemPath & "\Contents\HTML\PMDefaults.htm") Then webFitDefaults.Navigate(gsSystemPath & "\Contents\HTML\PMDefaults.htm")
            ElseIf e.Page Is tabDimensions Then
                GarmentMeasurementsHTML()
                If IO.File.Exists(gsSystemPath & "\Contents\HTML\Dimensions.htm") Then webDimensions.Navigate(gsSystemPath & "\Contents\HTML\Dimensions.htm")
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all twelve toolbar items. A new toolbar item needs a Tag that
    ''' GarmentToolbars recognises, as well as an entry in this Handles list.
    ''' </summary>
    Private Sub ToolbarButtons(sender As Object, e As ItemClickEventArgs) _
        Handles tbHome.ItemClick, tbCharts.ItemClick, tbDefaults.ItemClick, tbSloper.ItemClick, tbZoomAll.ItemClick, _
        tbZoomWin.ItemClick, tbFullScreen.ItemClick, tbDecimal.ItemClick, tbEase.ItemClick, tbSave.ItemClick, _
        tbPrint.ItemClick, tbHelp.ItemClick
        ' Each toolbar item's Tag selects the action in GarmentToolbars.
        GarmentToolbars(CType(e.Item.Tag, String))
    End Sub

    ''' <summary>
    ''' The Tag of each menu item is the garment number, which CInt turns into giGarmentType before
    ''' anything else runs.
    ''' </summary>
    Private Sub mnuGarments_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles btnFitGarments.ItemClick, btnBlouses.ItemClick, btnDresses.ItemClick, btnJackets.ItemClick, _
        btnJumpsuits.ItemClick, btnPants.ItemClick, btnSkirts.ItemClick, btnAccessories.ItemClick, _
        btnSwimwear.ItemClick, btnInfants.ItemClick, btnToddlers.ItemClick
        ' giGarmentType is assigned even when the pick is 8. In that case it is rewritten with the
        ' value Load already gave it, and ChangeGarmentType is not called.
        giGarmentType = CInt(e.Item.Tag)
        ' The screen on show is the one ChangeGarmentType unloads.
        gsPrevFormLoadedFlag = gsFormFlag
        ' Picking this form's own garment type again keeps this form.
        If giGarmentType <> 8 Then ChangeGarmentType()
    End Sub

#Region "Style options and settings"

    ''' <summary>
    ''' These option handlers use Click, which setting Checked from code does not raise. That is why
    ''' they run without the bIsLoading test the check boxes and combos carry.
    ''' </summary>
    Private Sub optBWaistDarts_Click(sender As Object, e As EventArgs) _
        Handles optBWaistDarts1.Click, optBWaistDarts2.Click, optBWaistDarts3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.NumBWaistDarts = CType(CType(sender, CheckEdit).Tag, Integer)
        ' The back waist dart count stores only the Tag. No caption is copied into udtStyleText,
        ' just as with the front darts below.
        SetStyleOptions("NumBWaistDarts")
    End Sub

    Private Sub optClosure_Click(sender As Object, e As EventArgs) _
        Handles optClosure0.Click, optClosure1.Click, optClosure2.Click, optClosure3.Click, optClosure4.Click, _
        optClosure5.Click, optClosure6.Click, optClosure7.Click, optClosure8.Click, optClosure9.Click, _
        optClosure10.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.LClosure = CType(CType(sender, CheckEdit).Tag, Integer)
        ' The caption is kept alongside the number so that text output has the option's name
        ' without looking it up again.
        udtStyleText.LClosure = CType(sender, CheckEdit).Text
        SetStyleOptions("LClosure")
    End Sub

    Private Sub optFWaistDarts_Click(sender As Object, e As EventArgs) _
        Handles optFWaistDarts1.Click, optFWaistDarts2.Click, optFWaistDarts3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.NumFWaistDarts = CType(CType(sender, CheckEdit).Tag, Integer)
        SetStyleOptions("NumFWaistDarts")
    End Sub

    Private Sub optFlounce_Click(sender As Object, e As EventArgs) _
        Handles optFlounce1.Click, optFlounce2.Click, optFlounce3.Click, optFlounce4.Click, optFlounce5.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.SkirtFlounce = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.SkirtFlounce = CType(sender, CheckEdit).Text
        SetStyleOptions("SkirtFlounce")
    End Sub

    Private Sub optGodetStyle_Click(sender As Object, e As EventArgs) _
        Handles optGodetStyle1.Click, optGodetStyle2.Click, optGodetStyle3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.GodetStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.GodetStyle = CType(sender, CheckEdit).Text
        ' Godet style passes an empty key to SetStyleOptions, as tiers and belt loops also do,
        ' rather than a key of its own.
        SetStyleOptions("")
    End Sub

    Private Sub optGores_Click(sender As Object, e As EventArgs) _
        Handles optGores1.Click, optGores2.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.NumGores = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.NumGores = CType(sender, CheckEdit).Text
        ' The key passed here is SkirtGores, while the field written is NumGores. The key names
        ' what SetStyleOptions reacts to, not the field.
        SetStyleOptions("SkirtGores")
    End Sub

    Private Sub optHem_Click(sender As Object, e As EventArgs) _
        Handles optHem0.Click, optHem1.Click, optHem2.Click, optHem3.Click, optHem4.Click, optHem5.Click, _
        optHem6.Click, optHem7.Click, optHem8.Click, optHem9.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.HemlineTreatment = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.HemlineTreatment = CType(sender, CheckEdit).Text
        SetStyleOptions("HemTreatment")
    End Sub

    Private Sub optHemShape_Click(sender As Object, e As EventArgs) _
        Handles optHemShape1.Click, optHemShape2.Click, optHemShape3.Click, optHemShape4.Click, optHemShape5.Click, _
        optHemShape6.Click, optHemShape7.Click, optHemShape8.Click, optHemShape9.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.HemShape = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.HemShape = CType(sender, CheckEdit).Text
        SetStyleOptions("HemShape")
    End Sub

    Private Sub optHemSweep_Click(sender As Object, e As EventArgs) _
        Handles optHemSweep1.Click, optHemSweep2.Click, optHemSweep3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.HemlineSweep = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.HemlineSweep = CType(sender, CheckEdit).Text
        SetStyleOptions("HemSweep")
    End Sub

    Private Sub optLPocket_Click(sender As Object, e As EventArgs) _
        Handles optLPocket0.Click, optLPocket1.Click, optLPocket2.Click, optLPocket3.Click, optLPocket4.Click, _
        optLPocket5.Click, optLPocket6.Click, optLPocket7.Click, optLPocket8.Click, optLPocket9.Click, _
        optLPocket10.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.LPocket = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.LPocket = CType(sender, CheckEdit).Text
        SetStyleOptions("LPocket")
    End Sub

    Private Sub optSkirtLength_Click(sender As Object, e As EventArgs) _
        Handles optSkirtLength1.Click, optSkirtLength2.Click, optSkirtLength3.Click, optSkirtLength4.Click, _
        optSkirtLength5.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.SkirtLenOption = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.SkirtLenOption = CType(sender, CheckEdit).Text
        ' This handler is the counterpart of the SkirtLengthBtns check in Load. Both leave
        ' udtStyle.SkirtLenOption matching the checked length button.
        SetStyleOptions("Length")
    End Sub

    Private Sub optSkirtYoke_Click(sender As Object, e As EventArgs) _
        Handles optSkirtYoke1.Click, optSkirtYoke2.Click, optSkirtYoke3.Click, optSkirtYoke4.Click, _
        optSkirtYoke5.Click, optSkirtYoke6.Click, optSkirtYoke7.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.LYoke = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.LYoke = CType(sender, CheckEdit).Text
        SetStyleOptions("SkirtYoke")
    End Sub

    Private Sub optStyle_Click(sender As Object, e As EventArgs) _
        Handles optStyle1.Click, optStyle2.Click, optStyle3.Click, optStyle4.Click, optStyle5.Click, optStyle6.Click, _
        optStyle7.Click, optStyle8.Click, optStyle9.Click, optStyle10.Click, optStyle11.Click, _
        optStyle12.Click, optStyle13.Click, optStyle14.Click, optStyle15.Click, optStyle16.Click, _
        optStyle17.Click, optStyle18.Click, optStyle19.Click, optStyle20.Click, optStyle21.Click, _
        optStyle22.Click, optStyle23.Click, optStyle24.Click, optStyle25.Click, optStyle26.Click, _
        optStyle27.Click
        ' The active view is pointed back at CAD1 before the redraw, as in Load, so the new style
        ' is drafted into this screen's pattern view.
        gActiveCAD = CAD1
        ' The Tag is the option number and the caption its name.
        udtStyle.LStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.LStyle = CType(sender, CheckEdit).Text
        ' The Style key is the same one Load uses for the first draw, so changing the style takes
        ' the same path as opening the screen.
        SetStyleOptions("Style")
        ' The caption is refreshed after SetStyleOptions returns, so it shows the style name as it
        ' stands once the new style has been applied.
        frmMain.sbStyleName.Caption = "Style Name: " & udtStyle.StyleName
    End Sub

    Private Sub optTiers_Click(sender As Object, e As EventArgs) _
        Handles optTiers1.Click, optTiers2.Click, optTiers3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.NumTiers = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.NumTiers = CType(sender, CheckEdit).Text
        SetStyleOptions("")
    End Sub

    Private Sub optWaist_Click(sender As Object, e As EventArgs) _
        Handles optWaist1.Click, optWaist2.Click, optWaist3.Click, optWaist4.Click, optWaist5.Click, optWaist6.Click, _
        optWaist7.Click, optWaist8.Click, optWaist9.Click, optWaist10.Click, optWaist11.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.LWaist = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.LWaistline = CType(sender, CheckEdit).Text
        ' The caption goes into udtStyleText.LWaistline while the number goes into
        ' udtStyle.LWaist, so the two fields have different names.
        SetStyleOptions("SkirtWaist")
    End Sub

    Private Sub optWrapShape_Click(sender As Object, e As EventArgs) _
        Handles optWrapShape1.Click, optWrapShape2.Click, optWrapShape3.Click, optWrapShape4.Click, _
        optWrapShape5.Click, optWrapShape6.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.SkirtWrapShape = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.SkirtWrapShape = CType(sender, CheckEdit).Text
        SetStyleOptions("SkirtWrapShape")
    End Sub

    Private Sub chkBKickPleat_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkBKickPleat.CheckedChanged
        ' Load sets these boxes while filling the controls. The guard stops those changes from
        ' writing into udtStyle and redrawing before setup ends.
        If bIsLoading Then Exit Sub
        ' The Boolean is stored as it is, so the style field always matches the box after a user
        ' change.
        udtStyle.BKickPleat = chkBKickPleat.Checked
        SetStyleOptions("BKickPleat")
    End Sub

    Private Sub chkBeltLoops_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkBeltLoops.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.BeltLoops = chkBeltLoops.Checked
        SetStyleOptions("")
    End Sub

    Private Sub chkCbBoxPleat_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkCbBoxPleat.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.CbBoxPleat = chkCbBoxPleat.Checked
        SetStyleOptions("CbPleat")
    End Sub

    Private Sub chkCfBoxPleat_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkCfBoxPleat.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.CFBoxPleat = chkCfBoxPleat.Checked
        SetStyleOptions("CfPleat")
    End Sub

    Private Sub chkFKickPleat_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkFKickPleat.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.FKickPleat = chkFKickPleat.Checked
        SetStyleOptions("FKickPleat")
    End Sub

    Private Sub chkSFPleat_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkSFPleat.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.SsBoxPleat = chkSFPleat.Checked
        SetStyleOptions("SsPleat")
    End Sub

    Private Sub cmbSeams_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSeams.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Seam allowance is stored as shown, as on the other design screens.
        udtSetting.SeamAll = CDbl(cmbSeams.Text)
        ' Seams is the only combo here whose value is not divided by dUnits, and it has its own
        ' key for EnableSettingsByStyle.
        EnableSettingsByStyle("Seams")
    End Sub

    Private Sub cmbHem_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbHem.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Shown values are divided by dUnits before storage. For example, with dUnits at 2, a box
        ' showing 5 stores 2.5, and the combo loaders must multiply back to show the same figure.
        udtSetting.HemWidth = CDbl(cmbHem.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbFacings_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbFacings.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.FacingWidth = CDbl(cmbFacings.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbHipDepth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbHipDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.HipDepth = CDbl(cmbHipDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbFlareDepth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbFlareDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Unlike the other measurements, the flare depth is rounded to a whole number twice, once
        ' on the text and once after the division. With dUnits at 2 and a box showing 5, 5 / 2 =
        ' 2.5, and CInt rounds half to even, so 2 is stored.
        udtSetting.FlareDepth = CInt(CInt(cmbFlareDepth.Text) / udtGlobal.dUnits)
        EnableSettingsByStyle("FlareDepth")
    End Sub

    Private Sub cmbKickPleat_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbKickPleat.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.KickPleatHeight = CDbl(cmbKickPleat.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbLYokeDepth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbLYokeDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.LYokeDepth = CDbl(cmbLYokeDepth.Text) / udtGlobal.dUnits
        ' The key passed to EnableSettingsByStyle is PantYokeDepth, while the field written is
        ' LYokeDepth.
        EnableSettingsByStyle("PantYokeDepth")
    End Sub

    Private Sub cmbSsMove_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSsMove.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SSMove = CDbl(cmbSsMove.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbCfDrop_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbCfDrop.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.CfDrop = CDbl(cmbCfDrop.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("CfDrop")
    End Sub

    Private Sub cmbCbDrop_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbCbDrop.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.CbDrop = CDbl(cmbCbDrop.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("CbDrop")
    End Sub

    Private Sub cmbSsDrop_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSsDrop.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SsDrop = CDbl(cmbSsDrop.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("SsDrop")
    End Sub

    Private Sub cmbLowWaist_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbLowWaist.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.LowWaist = CDbl(cmbLowWaist.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbWaistband_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbWaistband.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.WaistbandWidth = CDbl(cmbWaistband.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbButton_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbButton.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.ButtonWidth = CDbl(cmbButton.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbFlare_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbFlare.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' HemFlare is rounded in the same two steps as FlareDepth, so values between whole numbers
        ' are lost here as well.
        udtSetting.HemFlare = CInt(CInt(cmbFlare.Text) / udtGlobal.dUnits)
        EnableSettingsByStyle("Flare")
    End Sub

    Private Sub cmbSkirtLength_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSkirtLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' The skirt length rule reads the box back into the finished length.
        EnableSettingsByStyle("ComboLength")
    End Sub

    Private Sub cmbSkirtGathers_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSkirtGathers.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SkirtGathers = CDbl(cmbSkirtGathers.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbPleatWidth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbPleatWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.PleatWidth = CDbl(cmbPleatWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbNumPleats_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbNumPleats.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' A count, shown as stored.
        udtStyle.NumPleats = CInt(cmbNumPleats.Text)
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbGodetHeight_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbGodetHeight.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.GodetHeight = CDbl(cmbGodetHeight.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbGodetWidth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbGodetWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.GodetWidth = CDbl(cmbGodetWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbRuffleWidth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbRuffleWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.RuffleWidth = CDbl(cmbRuffleWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("RuffleWidth")
    End Sub

    Private Sub cmbRuffleGathers_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbRuffleGathers.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.RuffleGathers = CDbl(cmbRuffleGathers.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbFHemDepth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbFHemDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.FrontHemDepth = CDbl(cmbFHemDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbFLDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbFLDartLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.LFDartLength = CDbl(cmbFLDartLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbBLDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbBLDartLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.LBDartLength = CDbl(cmbBLDartLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbFDartPosition_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbFDartPosition.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.FDartPosition = CDbl(cmbFDartPosition.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbBDartPosition_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbBDartPosition.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.BDartPosition = CDbl(cmbBDartPosition.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbWaistEase_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbWaistEase.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.WaistEase = CDbl(cmbWaistEase.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbHipEase_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbHipEase.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.HipEase = CDbl(cmbHipEase.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbLPocketHeight_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbLPocketHeight.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.LPocketHeight = CDbl(cmbLPocketHeight.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbLPocketWidth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbLPocketWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.LPocketWidth = CDbl(cmbLPocketWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbPktOpen_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbPktOpen.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.PktOpen = CDbl(cmbPktOpen.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbPktDepth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbPktDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.PktDepth = CDbl(cmbPktDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbPktBag_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbPktBag.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.BagDepth = CDbl(cmbPktBag.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbPocket_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbPocket1.SelectedIndexChanged, cmbPocket2.SelectedIndexChanged, cmbPocket3.SelectedIndexChanged, _
        cmbPocket4.SelectedIndexChanged, cmbPocket5.SelectedIndexChanged, cmbPocket6.SelectedIndexChanged, _
        cmbPocket7.SelectedIndexChanged, cmbPocket8.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Array.IndexOf gives the sender's position within the cmbPocket array, and that position
        ' is passed to SetPocketStyle as the pocket number. A combo missing from the array gives
        ' -1.
        SetPocketStyle(Array.IndexOf(cmbPocket, sender))
    End Sub

    Private Sub cmbPktSize_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbPktHeight1.SelectedIndexChanged, cmbPktHeight2.SelectedIndexChanged, cmbPktHeight3.SelectedIndexChanged, _
        cmbPktHeight4.SelectedIndexChanged, cmbPktWidth1.SelectedIndexChanged, cmbPktWidth2.SelectedIndexChanged, _
        cmbPktWidth3.SelectedIndexChanged, cmbPktWidth4.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Heights and widths 1 to 4 use the PktSize key, while 5 to 8 are handled by
        ' cmbFlapSize_SelectedIndexChanged with the FlapSize key. Neither handler stores a value
        ' itself.
        EnableSettingsByStyle("PktSize")
    End Sub

    Private Sub cmbFlapSize_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbPktHeight5.SelectedIndexChanged, cmbPktHeight6.SelectedIndexChanged, cmbPktHeight7.SelectedIndexChanged, _
        cmbPktHeight8.SelectedIndexChanged, cmbPktWidth5.SelectedIndexChanged, cmbPktWidth6.SelectedIndexChanged, _
        cmbPktWidth7.SelectedIndexChanged, cmbPktWidth8.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        EnableSettingsByStyle("FlapSize")
    End Sub

    Private Sub optWaistFit_Click(sender As Object, e As EventArgs) _
        Handles optWaistFit1.Click, optWaistFit2.Click, optWaistFit3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.WaistFit = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.WaistFit = CType(sender, CheckEdit).Text
        ' Waist fit stores both number and caption, like most option groups, and uses its own key.
        SetStyleOptions("WaistFit")
    End Sub

    Private Sub cmbCfExtension_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbCfExtension.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.CfExtension = CDbl(cmbCfExtension.Text) / udtGlobal.dUnits
        ' The centre-front and centre-back extensions each have a key of their own, so
        ' EnableSettingsByStyle can tell which side changed.
        EnableSettingsByStyle("CfExtension")
    End Sub

    Private Sub cmbCbExtension_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbCbExtension.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.CbExtension = CDbl(cmbCbExtension.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("CbExtension")
    End Sub

    Private Sub cmbStretch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmbStretch.SelectedIndexChanged
        ' This is the same loading guard as in the other combos, written as a comparison with
        ' True.
        If Not bIsLoading = True Then
            ' The stored StretchType is the list position, so reordering the combo items changes
            ' what saved settings mean.
            udtSetting.StretchType = cmbStretch.SelectedIndex
            udtStyleText.StretchFactor = cmbStretch.Text
            EnableSettingsByStyle("StretchType")
        End If
    End Sub

#End Region

End Class
