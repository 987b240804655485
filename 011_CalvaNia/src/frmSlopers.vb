' Builds the fitting garments screen and turns each edit into a change of the shared style,
' setting or measurement records, followed by a redraw. Load keeps the order of frmSkirts:
' canvases go to globals, and eSlopers is set before the defaults records are read. Next come the
' control arrays and the defaults unless a style was loaded, then the first draw and the settings
' lists, with bIsLoading held True until Finally. Style buttons, dart options and the wild cut box
' redraw through SetStyleOptions. Spinners, reset buttons and combo boxes write udtSetting, or
' udtMeas for the dart point, and call EnableSettingsByStyle.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

''' <summary>
''' The fitting garments screen: the sloper drafted from the chart in CAD1, the front and back
''' sketches in CAD2 and CAD3.
''' </summary>
Partial Public Class frmSlopers

    ''' <summary>
    ''' Starts True and is cleared only in the Finally block of Load, so guarded handlers ignore
    ''' events raised while controls are filled.
    ''' </summary>
    Private bIsLoading As Boolean = True

    ''' <summary>
    ''' With gbHideForm set, only the status bar and the Finally block run. Otherwise the garment
    ''' type must be set before the defaults records are read, and the control arrays loaded before
    ''' any controls are filled.
    ''' </summary>
    Private Sub frmSlopers_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' When gbHideForm is set, the whole setup is skipped.
            If Not gbHideForm Then
                ' Every handler checks bIsLoading, so the setup below does not redraw part way.
                bIsLoading = True

                Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
                udtGlobal.InterfaceStyle = 1
                ' gsFormFlag names this form; the garment menu handler copies it to
                ' gsPrevFormLoadedFlag before a garment change.
                gsFormFlag = Me.Name
                gsHelpFlag = Me.Name
                gbPatternsSaved = False

                ' Initialize global variables
                gActiveCAD = CAD1
                gsDrawFrontCAD = CAD2
                ' The sketch canvases are published before the first SetStyleOptions call below.
                gsDrawBackCAD = CAD3
                ' The garment type must be set before the defaults records are read, because they
                ' are loaded by udtDefault.GarmentType.
                giGarmentType = modGlobals.Garment.eSlopers
                udtDefault.GarmentType = modGlobals.Garment.eSlopers
                ' Component 1 is the garment, and no handler in this form changes it.
                giComponentFlag = 1

                ' Called before any controls are filled or read below.
                LoadSloperControlArrays()

                ' A loaded style keeps its own settings instead of the defaults.
                If Not gbLoadStyle Then
                    ' The records are cleared first so the fit and design defaults for the fitting
                    ' garment load onto a clean state.
                    ResetStructures()
                    LoadFitDefaultsRecord(udtDefault.GarmentType)
                    LoadDesignDefaultsRecord(udtDefault.GarmentType)
                End If

                ' The style button of the current style is checked.
                For Each opt As CheckEdit In New CheckEdit() {optStyle1, optStyle2, optStyle3, optStyle4}
                    ' Buttons are matched by caption against udtStyleText.UStyle rather than by
                    ' number, so renaming a caption stops that button from being restored. When no
                    ' caption matches, no button is checked.
                    If opt.Text = udtStyleText.UStyle Then opt.Checked = True
                Next

                frmMain.sbChartName.Caption = "Chart Name:  " & udtMeas.ChartName

                ' Symbol files are loaded before the first draw below.
                LoadDrawingSymbolFiles()

                ' Only the drafting canvas gets the text height; all three canvases go into
                ' preview mode.
                CAD1.SetTextHeight(-1, udtText.TextHeight)
                CAD1.SetPreviewMode(True)
                CAD2.SetPreviewMode(True)
                CAD3.SetPreviewMode(True)

                ' Sets the controls of the style and draws it.
                SetStyleOptions("Style")
                ' The lists run over the drafted body (hip and crotch depth).
                LoadSettingsComboBoxes(Me)
                ' A fresh screen shows its stored settings as OpenPatterns shows them after the defaults
                ' screen's Done (a style opened from the catalog gets them there).
                If Not gbLoadStyle Then LoadSloperControls()
            End If

            ' The status bar names the style.
            frmMain.sbStyleName.Caption = "Style Name: " & udtStyleText.UStyle
            ' Made visible in every case; the caption set above uses udtStyleText.UStyle rather
            ' than a StyleName field.
            frmMain.sbStyleName.Visibility = BarItemVisibility.Always
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' Reflection supplies the name frmSlopers_Load for the error report.
            GeneralError(ProcName, ex)
        Finally
            ' Runs after success, error or skipped setup: cursors are restored and every canvas
            ' gets its delayed zoom.
            Me.Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            CAD1.DelayZoomAllTool(50)
            CAD2.DelayZoomAllTool(50)
            CAD3.DelayZoomAllTool(50)
            ' Both one-load flags are cleared here, even after an error.
            gbLoadStyle = False
            gbHideForm = False
            ' Cleared last, so edits from here on store their values and redraw.
            bIsLoading = False
        End Try
    End Sub

    Private Sub frmSlopers_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' A resize re-fits all three canvases with the same delayed zoom used at the end of Load.
        CAD1.DelayZoomAllTool(50)
        CAD2.DelayZoomAllTool(50)
        CAD3.DelayZoomAllTool(50)
    End Sub

    ''' <summary>
    ''' Unlike the dart option handlers, this one checks bIsLoading, so a Click raised during Load
    ''' leaves the style untouched.
    ''' </summary>
    Private Sub optStyleBtns(sender As Object, e As EventArgs) Handles optStyle1.Click, optStyle2.Click, optStyle3.Click, optStyle4.Click
        If bIsLoading Then Exit Sub
        gActiveCAD = CAD1
        ' The Tag is the style number and the caption the style name.
        udtStyle.UStyle = CType(CType(sender, CheckEdit).Tag, Integer)
        ' The caption stored here is what Load matches the four buttons against on the next open,
        ' to check the right one.
        udtStyleText.UStyle = CType(sender, CheckEdit).Text
        SetStyleOptions("Style")
        ' The status bar shows the new caption right after the redraw.
        frmMain.sbStyleName.Caption = "Style Name: " & udtStyleText.UStyle
    End Sub

    Private Sub optBDarts_Click(sender As Object, e As EventArgs) _
        Handles optBDarts0.Click, optBDarts1.Click, optBDarts2.Click, optBDarts3.Click, optBDarts4.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.BDarts = CType(CType(sender, CheckEdit).Tag, Integer)
        udtStyleText.BDarts = CType(sender, CheckEdit).Text
        ' The back dart rules set the closures and dart shapes of the upper garment screens, which
        ' the fitting garment has none of: the sloper is redrawn with the dart.
        SetStyleOptions("")
    End Sub

    Private Sub optBWaistDarts_Click(sender As Object, e As EventArgs) _
        Handles optBWaistDarts1.Click, optBWaistDarts2.Click, optBWaistDarts3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.NumBWaistDarts = CType(CType(sender, CheckEdit).Tag, Integer)
        ' The waist dart counts store only the Tag, with no caption in udtStyleText.
        SetStyleOptions("NumBWaistDarts")
    End Sub

    Private Sub optFWaistDarts_Click(sender As Object, e As EventArgs) _
        Handles optFWaistDarts1.Click, optFWaistDarts2.Click, optFWaistDarts3.Click
        ' The Tag is the option number and the caption its name.
        udtStyle.NumFWaistDarts = CType(CType(sender, CheckEdit).Tag, Integer)
        SetStyleOptions("NumFWaistDarts")
    End Sub

    Private Sub chkWildCut_CheckedChanged(sender As Object, e As EventArgs) Handles chkWildCut.CheckedChanged
        If bIsLoading Then Exit Sub
        ' The sloper is redrawn with an empty key once the wild cut choice is stored.
        udtStyle.WildCut = chkWildCut.Checked
        SetStyleOptions("")
    End Sub

    ' Each spinner stores its own value when clicked and redraws, as on the other design screens.
    Private Sub seArm_Click(sender As Object, e As EventArgs) Handles seFArmUpDown.Click, seFArmLeftRight.Click, seBArmUpDown.Click, seBArmLeftRight.Click
        If bIsLoading Then Exit Sub
        ' Only the spinner that raised Click writes its value. The handler reacts to Click, not to
        ' a value change, so the value is stored when the editor is clicked.
        If sender Is seFArmUpDown Then udtSetting.FChestLevel = seFArmUpDown.Value
        If sender Is seFArmLeftRight Then udtSetting.FChestWidth = seFArmLeftRight.Value
        If sender Is seBArmUpDown Then udtSetting.BChestLevel = seBArmUpDown.Value
        If sender Is seBArmLeftRight Then udtSetting.BChestWidth = seBArmLeftRight.Value
        ' Any armhole spinner click raises the flag, even one that leaves the value at zero; in
        ' this form only the two armhole reset buttons lower it.
        gbArmholeFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub sePant_Click(sender As Object, e As EventArgs) Handles seFPantUpDown.Click, seFPantLeftRight.Click, seBPantUpDown.Click, seBPantLeftRight.Click
        If bIsLoading Then Exit Sub
        If sender Is seFPantUpDown Then udtSetting.FCrotchHeight = seFPantUpDown.Value
        If sender Is seFPantLeftRight Then udtSetting.FCrotchWidth = seFPantLeftRight.Value
        If sender Is seBPantUpDown Then udtSetting.BCrotchHeight = seBPantUpDown.Value
        If sender Is seBPantLeftRight Then udtSetting.BCrotchWidth = seBPantLeftRight.Value
        ' Any crotch spinner click raises gbCrotchToolFlag; in this form only the two crotch reset
        ' buttons lower it.
        gbCrotchToolFlag = True
        EnableSettingsByStyle("")
    End Sub

    Private Sub btnFArmReset_Click(sender As Object, e As EventArgs) Handles btnFArmReset.Click
        If bIsLoading Then Exit Sub
        ' The record and the editors are zeroed together, so the spinners and the draft agree
        ' after a reset.
        udtSetting.FChestLevel = 0
        udtSetting.FChestWidth = 0
        seFArmUpDown.Value = 0
        seFArmLeftRight.Value = 0
        gbArmholeFlag = False
        EnableSettingsByStyle("")
    End Sub

    Private Sub btnBArmReset_Click(sender As Object, e As EventArgs) Handles btnBArmReset.Click
        If bIsLoading Then Exit Sub
        udtSetting.BChestLevel = 0
        udtSetting.BChestWidth = 0
        seBArmUpDown.Value = 0
        seBArmLeftRight.Value = 0
        gbArmholeFlag = False
        EnableSettingsByStyle("")
    End Sub

    Private Sub btnFPantReset_Click(sender As Object, e As EventArgs) Handles btnFPantReset.Click
        If bIsLoading Then Exit Sub
        ' The front crotch reset works like the armhole resets: the record, both spinners and the
        ' flag go back to zero or False.
        udtSetting.FCrotchHeight = 0
        udtSetting.FCrotchWidth = 0
        seFPantUpDown.Value = 0
        seFPantLeftRight.Value = 0
        gbCrotchToolFlag = False
        EnableSettingsByStyle("")
    End Sub

    Private Sub btnBPantReset_Click(sender As Object, e As EventArgs) Handles btnBPantReset.Click
        If bIsLoading Then Exit Sub
        udtSetting.BCrotchHeight = 0
        udtSetting.BCrotchWidth = 0
        seBPantUpDown.Value = 0
        seBPantLeftRight.Value = 0
        gbCrotchToolFlag = False
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSeams_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSeams.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Seam allowance is stored as shown, as on the other design screens.
        udtSetting.SeamAll = CDbl(cmbSeams.Text)
        EnableSettingsByStyle("Seams")
    End Sub

    Private Sub cmbChestEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbChestEase.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' Ease is stored divided by udtGlobal.dUnits; a shown 4 with dUnits 2 is stored as 2.
        udtSetting.ChestEase = CDbl(cmbChestEase.Text) / udtGlobal.dUnits
        ' The bicep arm drop and cap increment are refitted from the new armhole.
        gdBicepArmDrop = 0
        gdCapIncrement = 0
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbWaistEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbWaistEase.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.WaistEase = CDbl(cmbWaistEase.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbHipEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHipEase.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.HipEase = CDbl(cmbHipEase.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbCrotchEase_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCrotchEase.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.CrotchEase = CDbl(cmbCrotchEase.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbFNeckDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFNeckDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.FNeckDepth = CDbl(cmbFNeckDepth.Text) / udtGlobal.dUnits
        ' The notch depth list of the shaped necklines is the upper garment screens'.
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbBNeckDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBNeckDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.BNeckDepth = CDbl(cmbBNeckDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbNeckWidth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNeckWidth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.NeckWidth = CDbl(cmbNeckWidth.Text) / udtGlobal.dUnits
        ' The neck width's back dart rules are the upper garment screens' (as for optBDarts_Click).
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbNeckPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNeckPoint.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.NeckPoint = CDbl(cmbNeckPoint.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("NeckPoint")
    End Sub

    Private Sub cmbNeckSplit_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbNeckSplit.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.NeckSplit = CDbl(cmbNeckSplit.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("NeckSplit")
    End Sub

    Private Sub cmbArmhole_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbArmhole.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.ArmDropSetting = CDbl(cmbArmhole.Text) / udtGlobal.dUnits
        ' Armdrop is set equal to ArmDropSetting, so both fields carry the chosen drop into the
        ' redraw.
        udtSetting.Armdrop = udtSetting.ArmDropSetting
        ' The bicep arm drop and cap increment are refitted from the new armhole.
        gdBicepArmDrop = 0
        gdCapIncrement = 0
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbShoulderHeight_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderHeight.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.ShoulderHeight = CDbl(cmbShoulderHeight.Text) / udtGlobal.dUnits
        ' Shoulder height, length and point each pass their own key, while the side points and
        ' dart lengths below pass an empty one.
        EnableSettingsByStyle("ShoulderHeight")
    End Sub

    Private Sub cmbShoulderLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.ShoulderLength = CDbl(cmbShoulderLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("ShoulderLength")
    End Sub

    Private Sub cmbShoulderPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbShoulderPoint.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.ShoulderPoint = CDbl(cmbShoulderPoint.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("ShoulderPoint")
    End Sub

    Private Sub cmbSideArmPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSideArmPoint.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SideArmPoint = CDbl(cmbSideArmPoint.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSideWaistPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSideWaistPoint.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SideWaistPoint = CDbl(cmbSideWaistPoint.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSideHipPoint_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSideHipPoint.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SideHipPoint = CDbl(cmbSideHipPoint.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbDartOverride_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDartOverride.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.DartOverride = CDbl(cmbDartOverride.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbDartPtVert_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDartPtVert.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        ' This list writes the measurement record, not udtSetting, so choosing a value changes
        ' udtMeas.BustDepth itself; the horizontal list below does the same for BustPoint.
        udtMeas.BustDepth = CDbl(cmbDartPtVert.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbDartPtHorz_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDartPtHorz.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtMeas.BustPoint = CDbl(cmbDartPtHorz.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbBTorsoDartPos_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBTorsoDartPos.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.BTorsoDartPosition = CDbl(cmbBTorsoDartPos.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbFUDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFUDartLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.UFDartLength = CDbl(cmbFUDartLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbBUDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBUDartLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.UBDartLength = CDbl(cmbBUDartLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbFLDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFLDartLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.LFDartLength = CDbl(cmbFLDartLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbBLDartLength_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBLDartLength.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.LBDartLength = CDbl(cmbBLDartLength.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbBShoulderDart_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBShoulderDart.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.BShoulderDartLength = CDbl(cmbBShoulderDart.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbFDartPosition_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFDartPosition.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.FDartPosition = CDbl(cmbFDartPosition.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbBDartPosition_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBDartPosition.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.BDartPosition = CDbl(cmbBDartPosition.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbHipDepth_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHipDepth.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.HipDepth = CDbl(cmbHipDepth.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbHipShape_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbHipShape.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.HipShape = CDbl(cmbHipShape.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbLowWaist_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbLowWaist.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.LowWaist = CDbl(cmbLowWaist.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbSsMove_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSsMove.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SSMove = CDbl(cmbSsMove.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbPantHemMove_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPantHemMove.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.PantHemMove = CDbl(cmbPantHemMove.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbCfDrop_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCfDrop.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.CfDrop = CDbl(cmbCfDrop.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("CfDrop")
    End Sub

    Private Sub cmbCbDrop_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbCbDrop.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.CbDrop = CDbl(cmbCbDrop.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("CbDrop")
    End Sub

    Private Sub cmbSsDrop_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSsDrop.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.SsDrop = CDbl(cmbSsDrop.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("SsDrop")
    End Sub

    Private Sub cmbFCrotchExt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbFCrotchExt.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.FCrotchExt = CDbl(cmbFCrotchExt.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub cmbBCrotchExt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbBCrotchExt.SelectedIndexChanged
        If bIsLoading Then Exit Sub
        udtSetting.BCrotchExt = CDbl(cmbBCrotchExt.Text) / udtGlobal.dUnits
        EnableSettingsByStyle("")
    End Sub

    Private Sub tabPatterns_SelectedPageChanged(sender As Object, e As DevExpress.XtraTab.TabPageChangedEventArgs) Handles tabPatterns.SelectedPageChanged
        ' The path is built before the Try, and only the summary page is rebuilt; this form
        ' handles no dimensions page.
        Dim sFilePath As String = gsSystemPath & "\Contents\HTML\Summary.htm"
        Try
            ' Only the summary tab is built when shown.
            If e.Page Is tabSummary Then
                ' HTMLDesignSettings runs first, and Navigate is skipped if the file does not
                ' exist afterwards, leaving the browser on its previous page.
                HTMLDesignSettings()
                If IO.File.Exists(sFilePath) Then webSummary.Navigate(sFilePath)
            End If
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Eleven toolbar items share this handler, and tbSloper is not among them here. Each item's
    ''' Tag names the GarmentToolbars action.
    ''' </summary>
    Private Sub ToolbarButtons(sender As Object, e As ItemClickEventArgs) Handles tbHome.ItemClick, tbCharts.ItemClick, tbDefaults.ItemClick, tbZoomAll.ItemClick, tbZoomWin.ItemClick, tbFullScreen.ItemClick, tbDecimal.ItemClick, tbEase.ItemClick, tbSave.ItemClick, tbPrint.ItemClick, tbHelp.ItemClick
        GarmentToolbars(CType(e.Item.Tag, String))
    End Sub

    Private Sub mnuGarments_ItemClick(sender As Object, e As ItemClickEventArgs) _
        Handles btnFitGarments.ItemClick, btnBlouses.ItemClick, btnDresses.ItemClick, btnJackets.ItemClick, btnJumpsuits.ItemClick, btnPants.ItemClick, btnSheaths.ItemClick, btnSkirts.ItemClick, btnAccessories.ItemClick
        ' The Tag is the garment type number; it is written to the global before the comparison,
        ' so it holds the picked type even when this form stays.
        giGarmentType = CInt(e.Item.Tag)
        ' The screen on show is the one ChangeGarmentType unloads.
        gsPrevFormLoadedFlag = gsFormFlag
        ' Picking Fitting Garments (1) again keeps this form.
        If giGarmentType <> modGlobals.Garment.eSlopers Then ChangeGarmentType()
    End Sub

End Class
