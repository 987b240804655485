' Runs the fitting-garment screen: on load it points the global CAD handles at the three drawings,
' fixes garment type 1, reads the fit and design defaults unless a style is being loaded, fills
' the lists, then draws through SetStyleOptions. After loading, each style option button or check
' box writes to udtStyle and calls SetStyleOptions. Each combo box or spin editor writes to
' udtSetting and calls EnableSettingsByStyle with either the changed field's name or an empty
' string. Combo values are divided by udtGlobal.dUnits on the way in; seam allowance and spin
' editor values are not. The private bIsLoading flag, True from construction until the end of
' Load, keeps the guarded handlers from acting while controls are being filled. Toolbar and
' garment-menu clicks hand their item Tag on to GarmentToolbars or ChangeGarmentType.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

''' <summary>
''' The Fitting garments screen: the style drafted from the chart in CAD1, the front and back sketches in CAD2
''' and CAD3; each option sets the style and redraws.
''' </summary>
Partial Public Class frmSlopers

    ''' <summary>
    ''' Starts True at construction and is cleared only in the Finally of Load. The guarded handlers
    ''' therefore ignore events raised while Load fills the combo boxes and option buttons, even if
    ''' setup throws part way.
    ''' </summary>
    Private bIsLoading As Boolean = True

    ''' <summary>
    ''' Setup runs only when gbHideForm is False, but the status bar, the menu enabling and the
    ''' Finally run either way.
    ''' </summary>
    Private Sub frmSlopers_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' When gbHideForm is set, the whole setup is skipped.
            If Not gbHideForm Then
                ' Every handler checks bIsLoading, so the setup below does not redraw part way.
                bIsLoading = True

                Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                udtGlobal.InterfaceStyle = 1
                ' gsFormFlag records this form as the one on show; mnuGarments_ItemClick copies it
                ' into gsPrevFormLoadedFlag before a garment change.
                gsFormFlag = Me.Name
                gsHelpFlag = Me.Name

                ' The global CAD handles point at this form's three drawings, and gActiveCAD
                ' starts on CAD1; the style option handlers set it back to CAD1 before each
                ' redraw.
                gActiveCAD = CAD1
                gsDrawFrontCAD = CAD2
                gsDrawBackCAD = CAD3
                ' The garment type must be set before the defaults records are read.
                giGarmentType = 1
                udtDefault.GarmentType = 1
                giComponentFlag = 1

                LoadSloperControlArrays()

                ' A loaded style keeps its own settings instead of the defaults.
                If Not gbLoadStyle Then
                    ' Both records are read for udtDefault.GarmentType, which is 1 at this point,
                    ' and only after ResetStructures has run.
                    ResetStructures()
                    LoadFitDefaultsRecord(udtDefault.GarmentType)
                    LoadDesignDefaultsRecord(udtDefault.GarmentType)
                End If

                ' The combo boxes are filled after the defaults are read and before
                ' SetStyleOptions draws, so the drawing is the last step of setup.
                LoadSloperComboBoxes()

                LoadDrawingSymbolFiles()

                ' Sets the controls of the style and draws it.
                SetStyleOptions("Style")
            End If

            ' Runs even when setup was skipped, so the status bar always shows udtStyle.StyleName
            ' after a load.
            frmMain.sbStyleName.Caption = "Style Name: " & udtStyle.StyleName
            frmMain.sbStyleName.Visibility = BarItemVisibility.Always

            ' The garment menu offers the screens of the chart's age (as frmAccessories does).
            btnFitGarments.Enabled = gbChildChart
            btnBlouses.Enabled = gbChildChart
            btnDresses.Enabled = gbChildChart
            btnJackets.Enabled = gbChildChart
            btnJumpsuits.Enabled = gbChildChart
            btnPants.Enabled = gbChildChart
            btnSkirts.Enabled = gbChildChart
            ' The six garment buttons above follow gbChildChart together. Accessories is always
            ' on, swimwear is off only for an infant chart, and infants and toddlers follow their
            ' own chart flags.
            btnAccessories.Enabled = True
            btnSwimwear.Enabled = Not gbInfantChart
            btnInfants.Enabled = gbInfantChart
            btnToddlers.Enabled = gbToddlerChart

        Catch ex As Exception
            ' GeneralError reports the failure under this method's name; the Finally still runs,
            ' so the flags are cleared whatever part of setup completed.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        Finally
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            ' Each drawing is zoomed through DelayZoomAllTool with the same argument that Resize
            ' uses, after setup has drawn them.
            CAD1.DelayZoomAllTool(50)
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)
            ' Clearing gbLoadStyle and gbHideForm here makes each apply to one load only. The next
            ' opening reads defaults and runs setup unless a caller sets them again.
            gbLoadStyle = False
            gbHideForm = False
            ' Only from here on do the guarded handlers act on user changes.
            bIsLoading = False
        End Try
    End Sub

    ''' <summary>
    ''' Every resize zooms all three drawings again, using the same call as the end of Load.
    ''' </summary>
    Private Sub frmSlopers_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        CAD1.DelayZoomAllTool(50)
        CAD2.DelayZoomAllTool(50)
        CAD3.DelayZoomAllTool(50)
    End Sub

    ''' <summary>
    ''' GetSelectedLengths is the only work done here; in any other flag state, a selection in CAD1
    ''' does nothing on this form.
    ''' </summary>
    Private Sub CAD1_SelectObjectEvent() Handles CAD1.SelectObjectEvent
        ' Lengths are collected only after Save has been clicked, and never while a WDF conversion runs.
        If gbSaveClickedFlag = True And gbWDFConvertFlag = False Then GetSelectedLengths()
    End Sub

    ''' <summary>
    ''' Each page's HTML file is regenerated first, then shown only if it exists under
    ''' gsSystemPath\Contents\HTML. If the file is missing, the browser keeps what it showed before.
    ''' Pages other than these three do nothing here.
    ''' </summary>
    Private Sub tabPatterns_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged
        Try
            ' Each page is written when shown, so changes made since the last visit appear.
            If e.Page Is tabSummary Then
                HTMLDesignSettings()
                If IO.File.Exists(gsSystemPath & "\Contents\HTML\Summary.htm") Then webSummary.Navigate(gsSystemPath & "\Contents\HTML\Summary.htm")
            ElseIf e.Page Is tabDefaults Then
                ' The defaults page is written for the current giGarmentType, which the garment
                ' menu may have changed since load.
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
    ''' The Tag is passed as a string; an item with no Tag gives GarmentToolbars Nothing.
    ''' </summary>
    Private Sub ToolbarButtons(sender As Object, e As ItemClickEventArgs) _
        Handles tbHome.ItemClick, tbCharts.ItemClick, tbDefaults.ItemClick, tbSloper.ItemClick, tbZoomAll.ItemClick, _
        tbZoomWin.ItemClick, tbFullScreen.ItemClick, tbDecimal.ItemClick, tbEase.ItemClick, tbSave.ItemClick, _
        tbPrint.ItemClick, tbHelp.ItemClick
        ' Each toolbar item's Tag selects the action in GarmentToolbars.
        GarmentToolbars(CType(e.Item.Tag, String))
    End Sub

    ''' <summary>
    ''' The Tag is the garment type number; 1 is the type that Load sets for this screen.
    ''' </summary>
    Private Sub mnuGarments_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles btnFitGarments.ItemClick, btnBlouses.ItemClick, btnDresses.ItemClick, btnJackets.ItemClick, _
        btnJumpsuits.ItemClick, btnPants.ItemClick, btnSkirts.ItemClick, btnAccessories.ItemClick, _
        btnSwimwear.ItemClick, btnInfants.ItemClick, btnToddlers.ItemClick
        ' giGarmentType takes the new number even when it is 1, so picking this screen again
        ' leaves the type at 1 and does nothing else.
        giGarmentType = CInt(e.Item.Tag)
        ' The screen on show is the one ChangeGarmentType unloads.
        gsPrevFormLoadedFlag = gsFormFlag
        ' Picking this form's own garment type again keeps this form.
        If giGarmentType <> 1 Then ChangeGarmentType()
    End Sub

#Region "Style options and settings"

    ''' <summary>
    ''' Handles the first four style options. Each CheckEdit Tag must hold a value convertible to
    ''' Integer, or CType throws here outside any Try.
    ''' </summary>
    Private Sub optStyleBtns(sender As Object, e As EventArgs) _
        Handles optStyle1.Click, optStyle2.Click, optStyle3.Click, optStyle4.Click
        If bIsLoading Then Exit Sub
        gActiveCAD = CAD1
        ' The Tag is the style number and the caption the style name.
        udtStyle.UStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.UStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("Style")
        ' The status bar shows the caption of the option clicked.
        frmMain.sbStyleName.Caption = "Style Name: " & udtStyleText.UStyle
    End Sub

    ''' <summary>
    ''' Handles the last two style options in the same way, with two differences: no bIsLoading
    ''' guard, and the status bar shows udtStyle.StyleName instead of the caption.
    ''' </summary>
    Private Sub optStyle_Click(sender As Object, e As EventArgs) _
        Handles optStyle5.Click, optStyle6.Click
        gActiveCAD = CAD1
        ' The Tag is the option number and the caption its name.
        udtStyle.UStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.UStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("Style")
        frmMain.sbStyleName.Caption = "Style Name: " & udtStyle.StyleName
    End Sub

    ''' <summary>
    ''' Every combo handler below follows one pattern. It skips during loading, parses the Text,
    ''' stores it in udtSetting, then calls EnableSettingsByStyle with the setting's name when that
    ''' setting has its own case, or an empty string otherwise. CDbl on text that is not a number
    ''' throws InvalidCastException, and these handlers have no Try.
    ''' </summary>
    Private Sub cmbSeams_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSeams.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Seam allowance is stored as shown, as on the other design screens.
        udtSetting.SeamAll = CDbl(cmbSeams.Text)
        EnableSettingsByStyle("Seams")
    End Sub

    Private Sub cmbHipDepth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbHipDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' The shown value is divided by udtGlobal.dUnits before storing; with dUnits 2, a shown 3
        ' is stored as 1.5. Every combo below except seams uses the same division.
        udtSetting.HipDepth = CDbl(cmbHipDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbFNeckDepth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbFNeckDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.FNeckDepth = CDbl(cmbFNeckDepth.Text) / udtGlobal.dUnits
        ' FNeckDepth passes its own case name, while the BNeckDepth handler below passes an empty
        ' string.
        EnableSettingsByStyle("FNeckDepth")
    End Sub

    Private Sub cmbBNeckDepth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbBNeckDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.BNeckDepth = CDbl(cmbBNeckDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbNeckWidth_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbNeckWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.NeckWidth = CDbl(cmbNeckWidth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("NeckWidth")
    End Sub

    Private Sub cmbNeckPoint_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbNeckPoint.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.NeckPoint = CDbl(cmbNeckPoint.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("NeckPoint")
    End Sub

    Private Sub cmbArmhole_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbArmhole.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' The armhole value goes into both ArmDropSetting and Armdrop, so the two are equal after
        ' each pick.
        udtSetting.ArmDropSetting = CDbl(cmbArmhole.Text) / udtGlobal.dUnits
        udtSetting.Armdrop = udtSetting.ArmDropSetting
        ' The bicep arm drop and cap increment are refitted from the new armhole.
        gdBicepArmDrop = 0
        gdCapIncrement = 0
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbShoulderHeight_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbShoulderHeight.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.ShoulderHeight = CDbl(cmbShoulderHeight.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("ShoulderHeight")
    End Sub

    Private Sub cmbShoulderLength_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbShoulderLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.ShoulderLength = CDbl(cmbShoulderLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("ShoulderLength")
    End Sub

    Private Sub cmbShoulderPoint_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbShoulderPoint.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.ShoulderPoint = CDbl(cmbShoulderPoint.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("ShoulderPoint")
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

    Private Sub cmbChestEase_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbChestEase.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Chest ease clears the same two fitted values as the armhole handler before the redraw.
        udtSetting.ChestEase = CDbl(cmbChestEase.Text) / udtGlobal.dUnits
        ' The bicep arm drop and cap increment are refitted from the new armhole.
        gdBicepArmDrop = 0
        gdCapIncrement = 0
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

    Private Sub cmbSideArmPoint_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbSideArmPoint.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SideArmPoint = CDbl(cmbSideArmPoint.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub seFNeckUpDown_Click(sender As Object, e As EventArgs) _
        Handles seFNeckUpDown.Click
        If bIsLoading Then Exit Sub
        ' Spin editor values go into udtSetting as they are, without the dUnits division the combo
        ' boxes use. gbNeckFlag is shared by the front and back neck editors and by both neck
        ' reset buttons.
        udtSetting.FNeckHeight = seFNeckUpDown.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seFNeckLeftRight_Click(sender As Object, e As EventArgs) _
        Handles seFNeckLeftRight.Click
        If bIsLoading Then Exit Sub
        udtSetting.FNeckWidth = seFNeckLeftRight.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seBNeckUpDown_Click(sender As Object, e As EventArgs) _
        Handles seBNeckUpDown.Click
        If bIsLoading Then Exit Sub
        udtSetting.BNeckHeight = seBNeckUpDown.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seBNeckLeftRight_Click(sender As Object, e As EventArgs) _
        Handles seBNeckLeftRight.Click
        If bIsLoading Then Exit Sub
        udtSetting.BNeckWidth = seBNeckLeftRight.Value
        gbNeckFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seFArmUpDown_Click(sender As Object, e As EventArgs) _
        Handles seFArmUpDown.Click
        If bIsLoading Then Exit Sub
        ' The four armhole editors all set gbArmholeFlag; FChestLevel and FChestWidth take the
        ' front pair and BChestLevel and BChestWidth the back pair.
        udtSetting.FChestLevel = seFArmUpDown.Value
        gbArmholeFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seFArmLeftRight_Click(sender As Object, e As EventArgs) _
        Handles seFArmLeftRight.Click
        If bIsLoading Then Exit Sub
        udtSetting.FChestWidth = seFArmLeftRight.Value
        gbArmholeFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seBArmUpDown_Click(sender As Object, e As EventArgs) _
        Handles seBArmUpDown.Click
        If bIsLoading Then Exit Sub
        udtSetting.BChestLevel = seBArmUpDown.Value
        gbArmholeFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seBArmLeftRight_Click(sender As Object, e As EventArgs) _
        Handles seBArmLeftRight.Click
        If bIsLoading Then Exit Sub
        udtSetting.BChestWidth = seBArmLeftRight.Value
        gbArmholeFlag = True
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Both stored offsets are zeroed before the two editors are set back to 0. The shared
    ''' gbNeckFlag goes False, and the drawing is rebuilt from the zeroed values.
    ''' </summary>
    Private Sub btnFNeckReset_Click(sender As Object, e As EventArgs) _
        Handles btnFNeckReset.Click
        If bIsLoading Then Exit Sub
        udtSetting.FNeckHeight = 0
        udtSetting.FNeckWidth = 0
        seFNeckUpDown.Value = 0
        seFNeckLeftRight.Value = 0
        gbNeckFlag = False
        EnableSettingsByStyle("")
    End Sub

    Private Sub btnBNeckReset_Click(sender As Object, e As EventArgs) _
        Handles btnBNeckReset.Click
        If bIsLoading Then Exit Sub
        udtSetting.BNeckHeight = 0
        udtSetting.BNeckWidth = 0
        seBNeckUpDown.Value = 0
        seBNeckLeftRight.Value = 0
        gbNeckFlag = False
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Same sequence as the neck resets, for the front armhole pair and the shared gbArmholeFlag.
    ''' </summary>
    Private Sub btnFArmReset_Click(sender As Object, e As EventArgs) _
        Handles btnFArmReset.Click
        If bIsLoading Then Exit Sub
        udtSetting.FChestLevel = 0
        udtSetting.FChestWidth = 0
        seFArmUpDown.Value = 0
        seFArmLeftRight.Value = 0
        gbArmholeFlag = False
        EnableSettingsByStyle("")
    End Sub

    Private Sub btnBArmReset_Click(sender As Object, e As EventArgs) _
        Handles btnBArmReset.Click
        If bIsLoading Then Exit Sub
        udtSetting.BChestLevel = 0
        udtSetting.BChestWidth = 0
        seBArmUpDown.Value = 0
        seBArmLeftRight.Value = 0
        gbArmholeFlag = False
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Runs without a bIsLoading guard; the Tag sets the number of back waist darts.
    ''' </summary>
    Private Sub optBWaistDarts_Click(sender As Object, e As EventArgs) _
        Handles optBWaistDarts1.Click, optBWaistDarts2.Click, optBWaistDarts3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.NumBWaistDarts = CType(CType(sender, CheckEdit).Tag, Integer)
        ' SetStyleOptions is given the name of the field just changed, unlike the empty string
        ' chkWildCut passes.
        SetStyleOptions("NumBWaistDarts")
    End Sub

    Private Sub optFWaistDarts_Click(sender As Object, e As EventArgs) _
        Handles optFWaistDarts1.Click, optFWaistDarts2.Click, optFWaistDarts3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.NumFWaistDarts = CType(CType(sender, CheckEdit).Tag, Integer)
        ' Same path as the back darts, passing the front field's name.
        SetStyleOptions("NumFWaistDarts")
    End Sub

    ''' <summary>
    ''' WildCut is a style option, so it goes through SetStyleOptions rather than
    ''' EnableSettingsByStyle.
    ''' </summary>
    Private Sub chkWildCut_CheckedChanged(sender As Object, e As EventArgs) _
        Handles chkWildCut.CheckedChanged
        If bIsLoading Then Exit Sub
        udtStyle.WildCut = chkWildCut.Checked
        SetStyleOptions("")
    End Sub

    ''' <summary>
    ''' The crotch extension, hip shape and crotch ease combos take the same divide-by-dUnits path
    ''' and all pass an empty string.
    ''' </summary>
    Private Sub cmbFCrotchExt_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbFCrotchExt.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.FCrotchExt = CDbl(cmbFCrotchExt.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbBCrotchExt_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbBCrotchExt.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.BCrotchExt = CDbl(cmbBCrotchExt.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbHipShape_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbHipShape.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.HipShape = CDbl(cmbHipShape.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbCrotchEase_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbCrotchEase.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.CrotchEase = CDbl(cmbCrotchEase.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' The four crotch editors set gbCrotchToolFlag, which front and back share, and store their
    ''' Value without unit conversion.
    ''' </summary>
    Private Sub seFPantUpDown_Click(sender As Object, e As EventArgs) _
        Handles seFPantUpDown.Click
        If bIsLoading Then Exit Sub
        udtSetting.FCrotchHeight = seFPantUpDown.Value
        gbCrotchToolFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seFPantLeftRight_Click(sender As Object, e As EventArgs) _
        Handles seFPantLeftRight.Click
        If bIsLoading Then Exit Sub
        udtSetting.FCrotchWidth = seFPantLeftRight.Value
        gbCrotchToolFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seBPantUpDown_Click(sender As Object, e As EventArgs) _
        Handles seBPantUpDown.Click
        If bIsLoading Then Exit Sub
        udtSetting.BCrotchHeight = seBPantUpDown.Value
        gbCrotchToolFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub seBPantLeftRight_Click(sender As Object, e As EventArgs) _
        Handles seBPantLeftRight.Click
        If bIsLoading Then Exit Sub
        udtSetting.BCrotchWidth = seBPantLeftRight.Value
        gbCrotchToolFlag = True
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Zeroes the front crotch offsets and editors, then clears the shared gbCrotchToolFlag before
    ''' redrawing.
    ''' </summary>
    Private Sub btnFPantReset_Click(sender As Object, e As EventArgs) _
        Handles btnFPantReset.Click
        If bIsLoading Then Exit Sub
        udtSetting.FCrotchHeight = 0
        udtSetting.FCrotchWidth = 0
        seFPantUpDown.Value = 0
        seFPantLeftRight.Value = 0
        gbCrotchToolFlag = False
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' Same as the front reset, for the back crotch pair.
    ''' </summary>
    Private Sub btnBPantReset_Click(sender As Object, e As EventArgs) _
        Handles btnBPantReset.Click
        If bIsLoading Then Exit Sub
        udtSetting.BCrotchHeight = 0
        udtSetting.BCrotchWidth = 0
        seBPantUpDown.Value = 0
        seBPantLeftRight.Value = 0
        gbCrotchToolFlag = False
        EnableSettingsByStyle("")
    End Sub

    ''' <summary>
    ''' SsMove passes an empty string, while the three drop combos after it pass their own names.
    ''' </summary>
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

    ''' <summary>
    ''' Low waist and the two dart position combos pass an empty string.
    ''' </summary>
    Private Sub cmbLowWaist_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmbLowWaist.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.LowWaist = CDbl(cmbLowWaist.Text) / udtGlobal.dUnits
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

    Private Sub cmbCrotchWidth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles cmbCrotchWidth.SelectedIndexChanged
        ' Not ranks below = in Visual Basic, so it applies to the whole comparison; this is the
        ' same guard as the plain bIsLoading checks elsewhere.
        If Not bIsLoading = True Then
            ' CType to Double converts the Text as CDbl does, and it throws in the same way on
            ' text that is not a number.
            udtSetting.CrotchWidth = CType(cmbCrotchWidth.Text, System.Double) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

#End Region

End Class
