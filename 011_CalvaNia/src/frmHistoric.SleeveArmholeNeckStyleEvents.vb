' Event handlers for a historic-garment pattern form copy user edits from combo boxes, text boxes,
' spin editors, option checks and list boxes into the shared udtSetting and udtStyle/udtStyleText
' records. Typed sizes are divided by udtGlobal.dUnits to store them in internal units, then
' EnableHistoricSettingsByStyle or SetHistoricStyleOptions is called to refresh. Most handlers
' exit early while bIsLoading is set, so filling the controls in code does not trigger refreshes.
' Armhole and neck spin editors set gbArmholeFlag or gbNeckFlag, and the reset buttons zero both
' settings and editors and clear the flag. Collection and style choices swap the preview images
' and update the main status bar caption.
Imports CADEngineCameo

Partial Public Class frmHistoric
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Sleeve Changed Events for Text Boxes"

    Private Sub cmbSleeveGathers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cmbSleeveGathers.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub
        ' Converts the displayed value to internal units: with a dUnits of 2, choosing 10 stores
        ' 5. CDbl throws if the combo text is not numeric.
        udtSetting.SleeveGathers = CDbl(Me.cmbSleeveGathers.Text) / udtGlobal.dUnits
        ' An empty argument names no particular changed setting.
        Call EnableHistoricSettingsByStyle("")
    End Sub

    Private Sub txtSleeveLength_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtSleeveLength.TextChanged
        If bIsLoading = True Then Exit Sub

        ' Empty or "0" text leaves the previous SleeveLength in place, so clearing the box while
        ' typing does not zero the stored value. Other text that CDbl cannot parse, such as a lone
        ' minus sign, throws.
        If txtSleeveLength.Text <> "" And txtSleeveLength.Text <> "0" Then
            udtSetting.SleeveLength = CDbl(txtSleeveLength.Text) / udtGlobal.dUnits
        End If

        ' Only the "17th Early Gown 2" style gets extra rules here; other styles keep whatever
        ' length was typed.
        Select Case udtStyleText.UStyle
            Case "17th Early Gown 2"
                'SleeveLength
                If udtSetting.SleeveLength < gdShWrist * 0.67 Then udtSetting.SleeveLength = udtDefault.SleeveWristLen
                ' A length shorter than two thirds of gdShWrist snaps back to the default wrist
                ' length. For example, with gdShWrist 24 the threshold is 16.08, so 15 is
                ' replaced. Writing the text back can raise TextChanged again, re-entering this
                ' handler with the corrected value.
                txtSleeveLength.Text = (udtSetting.SleeveLength * udtGlobal.dUnits).ToString()
                ' The elbow sits at half the sleeve length plus one, so a length of 22 gives 12.
                udtSetting.SleeveElbowDepth = (udtSetting.SleeveLength / 2) + 1
                ' CInt rounds to a whole number for the combo display, while the setting keeps the
                ' unrounded depth.
                cmbSleeveElbowDepth.Text = CInt(udtSetting.SleeveElbowDepth * udtGlobal.dUnits).ToString()
        End Select

        ' Lengths of zero or less, or not shorter than udtMeas.Height, are stored but do not
        ' trigger a refresh. The "SleeveLength" argument names the changed setting.
        If udtSetting.SleeveLength > 0 And udtSetting.SleeveLength < udtMeas.Height Then
            Call EnableHistoricSettingsByStyle("SleeveLength")
        End If

    End Sub

    Private Sub txtSleeveHemCir_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtSleeveHem.TextChanged
        If bIsLoading = True Then Exit Sub

        If txtSleeveHemCir.Text <> "" And txtSleeveHemCir.Text <> "0" Then
            udtSetting.SleeveHemCir = CDbl(txtSleeveHemCir.Text) / udtGlobal.dUnits
        End If

        ' The accepted range depends on the style, and both bounds are exclusive. For "15th
        ' Houppelande" a circumference of 25 is stored but not redrawn, while for other styles
        ' anything above 3 and below 60 refreshes. The value stays stored either way.
        Select Case udtStyleText.UStyle
            Case "15th Houppelande"
                If udtSetting.SleeveHemCir > 30 And udtSetting.SleeveHemCir < 60 Then Call EnableHistoricSettingsByStyle("")
            Case Else
                If udtSetting.SleeveHemCir > 3 And udtSetting.SleeveHemCir < 60 Then Call EnableHistoricSettingsByStyle("")
        End Select
    End Sub

    Private Sub txtTrainLength_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtTrainLength.TextChanged
        If bIsLoading = True Then Exit Sub

        If txtTrainLength.Text <> "" Then
            ' CInt turns the text into a whole number before dividing, so a fractional entry is
            ' rounded first; "12.5" becomes 12 under banker's rounding. Empty text keeps the
            ' previous train length.
            udtSetting.TrainLength = CInt(txtTrainLength.Text) / udtGlobal.dUnits
        End If

        ' Zero is accepted here, unlike the sleeve fields, so a train can be set to none. Values
        ' of 100 or more are stored but not redrawn.
        If udtSetting.TrainLength >= 0 And udtSetting.TrainLength < 100 Then
            Call EnableHistoricSettingsByStyle("")
        End If
    End Sub

#End Region

#Region "Waestline Changes on GPV"

    Private Sub cmbCfWaistDepth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cmbCfWaistDepth.SelectedIndexChanged

        ' This handler has no bIsLoading guard, so it also runs when the index changes while the
        ' form is loading.
        udtSetting.CfWaistDepth = CDbl(Me.cmbCfWaistDepth.Text) / udtGlobal.dUnits

        Call EnableHistoricSettingsByStyle("")

    End Sub

    Private Sub cmbCbWaistDepth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cmbCbWaistDepth.SelectedIndexChanged

        ' This handler also has no loading guard, so it refreshes whenever the combo index
        ' changes.
        udtSetting.CbWaistDepth = CDbl(cmbCbWaistDepth.Text) / udtGlobal.dUnits
        Call EnableHistoricSettingsByStyle("")

    End Sub

    Private Sub cmbRaiseWaistline_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cmbRaiseWaistline.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        ' This is the same conversion as the other combos. It is skipped while loading.
        udtSetting.RaiseWaist = CDbl(cmbRaiseWaistline.Text) / udtGlobal.dUnits
        Call EnableHistoricSettingsByStyle("")
    End Sub

    Private Sub cmbBustCupAdj_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If bIsLoading = True Then Exit Sub

        ' This handler has no Handles clause; it refreshes only when it is attached to an event.
        udtSetting.BustCupAdj = CDbl(Me.cmbBustCupAdj.Text) / udtGlobal.dUnits
        Call EnableHistoricSettingsByStyle("")

    End Sub

    Private Sub cmbZipperType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbZipperType.SelectedIndexChanged
        If bIsLoading = True Then Exit Sub

        ' The selected index is stored, not the text. The refresh goes through
        ' EnableSettingsByStyle rather than the historic variant.
        udtSetting.ZipperType = Me.cmbZipperType.SelectedIndex
        Call EnableSettingsByStyle("")

    End Sub

#End Region

#Region " Draw History Armhole And Neck"

    'Front Level
    Private Sub btnFArmReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFArmReset.Click
        ' Both the settings and the spin editors are zeroed so the form and the stored values
        ' agree. The spin handlers below listen to Click, so setting Value here does not re-enter
        ' them.
        If bIsLoading = True Then Exit Sub

        udtSetting.FChestLevel = 0
        udtSetting.FChestWidth = 0
        seFArmUpDown.Value = 0
        seFArmLeftRight.Value = 0
        ' gbArmholeFlag is shared by front and back, so this reset clears it even if the back
        ' armhole still holds adjusted values.
        gbArmholeFlag = False
        Call EnableHistoricSettingsByStyle("")

    End Sub

    'Back Level
    Private Sub btnBArmReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBArmReset.Click
        If bIsLoading = True Then Exit Sub

        udtSetting.BChestLevel = 0
        udtSetting.BChestWidth = 0
        seBArmUpDown.Value = 0
        seBArmLeftRight.Value = 0
        gbArmholeFlag = False
        Call EnableHistoricSettingsByStyle("")

    End Sub

    Private Sub seFArmUpDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seFArmUpDown.Click
        If bIsLoading = True Then Exit Sub

        ' The spin value is stored as-is, with no division by dUnits, unlike the text and combo
        ' fields.
        udtSetting.FChestLevel = Me.seFArmUpDown.Value
        ' Marks the armhole as hand-adjusted until a reset clears the flag.
        gbArmholeFlag = True
        Call EnableHistoricSettingsByStyle("")

    End Sub

    Private Sub seFArmLeftRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seFArmLeftRight.Click
        If bIsLoading = True Then Exit Sub

        ' This is the horizontal counterpart of the front level adjustment, and it uses the same
        ' shared flag.
        udtSetting.FChestWidth = Me.seFArmLeftRight.Value
        gbArmholeFlag = True
        Call EnableHistoricSettingsByStyle("")

    End Sub

    Private Sub seBArmUpDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seBArmUpDown.Click
        If bIsLoading = True Then Exit Sub

        ' Back armhole level is stored raw, like the front one.
        udtSetting.BChestLevel = Me.seBArmUpDown.Value
        gbArmholeFlag = True
        Call EnableHistoricSettingsByStyle("")

    End Sub

    Private Sub seBArmLeftRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seBArmLeftRight.Click
        If bIsLoading = True Then Exit Sub

        ' Back armhole width is stored raw and also sets the shared armhole flag.
        udtSetting.BChestWidth = Me.seBArmLeftRight.Value
        gbArmholeFlag = True
        Call EnableHistoricSettingsByStyle("")

    End Sub

    'Front Neck
    Private Sub btnFNeckReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFNeckReset.Click
        If bIsLoading = True Then Exit Sub

        ' This mirrors the armhole reset. gbNeckFlag is shared by front and back necks, so
        ' clearing it here ignores any back neck values still set.
        udtSetting.FNeckHeight = 0
        udtSetting.FNeckWidth = 0
        seFNeckUpDown.Value = 0
        seFNeckLeftRight.Value = 0
        gbNeckFlag = False
        Call EnableHistoricSettingsByStyle("")

    End Sub

    Private Sub btnBNeckReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBNeckReset.Click
        If bIsLoading = True Then Exit Sub

        ' Back neck reset zeroes its own settings and editors but clears the same shared neck
        ' flag.
        udtSetting.BNeckHeight = 0
        udtSetting.BNeckWidth = 0
        seBNeckUpDown.Value = 0
        seBNeckLeftRight.Value = 0
        gbNeckFlag = False
        Call EnableHistoricSettingsByStyle("")

    End Sub

    Private Sub btnFNeckUpDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seFNeckUpDown.Click
        If bIsLoading = True Then Exit Sub

        ' Front neck height is taken directly from the spin editor and marks the neck as adjusted.
        udtSetting.FNeckHeight = Me.seFNeckUpDown.Value
        gbNeckFlag = True
        Call EnableHistoricSettingsByStyle("")

    End Sub

    Private Sub btnBNeckUpDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seBNeckUpDown.Click
        If bIsLoading = True Then Exit Sub

        ' Back neck height is stored raw, in the same way as the front.
        udtSetting.BNeckHeight = Me.seBNeckUpDown.Value
        gbNeckFlag = True
        Call EnableHistoricSettingsByStyle("")

    End Sub

    Private Sub btnFNeckLeftRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seFNeckLeftRight.Click
        If bIsLoading = True Then Exit Sub

        ' Front neck width follows the same pattern.
        udtSetting.FNeckWidth = Me.seFNeckLeftRight.Value
        gbNeckFlag = True
        Call EnableHistoricSettingsByStyle("")

    End Sub

    Private Sub btnBNeckLeftRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seBNeckLeftRight.Click
        If bIsLoading = True Then Exit Sub

        ' Back neck width follows the same pattern.
        udtSetting.BNeckWidth = Me.seBNeckLeftRight.Value
        gbNeckFlag = True
        Call EnableHistoricSettingsByStyle("")

    End Sub

#End Region

#Region "CheckEdit Changed Events for Style"

    Private Sub optClosure(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles _
    optClosure0.Click, optClosure1.Click, optClosure3.Click, optClosure15.Click, optClosure17.Click,
    optClosure18.Click
        ' One handler serves several check edits: each control's Tag holds the integer code and
        ' its Text holds the label. The string argument tells SetHistoricStyleOptions which option
        ' changed. There is no loading guard, since it responds to Click only.
        udtStyle.UClosure = CType(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag, Integer)
        udtStyleText.UClosure = CType(CType(sender, DevExpress.XtraEditors.CheckEdit), DevExpress.XtraEditors.BaseCheckEdit).Text
        Call SetHistoricStyleOptions("UClosure")

    End Sub

    Private Sub optBClosure_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles _
    optBClosure0.Click, optBClosure3.Click, optBClosure16.Click, optBClosure20.Click, optBClosure1.Click,
    optBClosure2.Click
        ' Back closure choices follow the same Tag/Text pattern as the closure handler above.
        udtStyle.BClosure = CType(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag, Integer)
        udtStyleText.BClosure = CType(CType(sender, DevExpress.XtraEditors.CheckEdit), DevExpress.XtraEditors.BaseCheckEdit).Text
        Call SetHistoricStyleOptions("BClosure")

    End Sub

    Private Sub optFNeck(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles _
    optFNeck28.Click, optFNeck6.Click, optFNeck5.Click, optFNeck3.Click, optFNeck2.Click, optFNeck1.Click,
    optFNeck37.Click
        ' Neckline codes come from each check edit's Tag, so the numbers in the control names are
        ' not read.
        udtStyle.FNeckline = CType(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag, Integer)
        udtStyleText.FNeckline = CType(CType(sender, DevExpress.XtraEditors.CheckEdit), DevExpress.XtraEditors.BaseCheckEdit).Text
        Call SetHistoricStyleOptions("FNeck")
    End Sub

    Private Sub NeckFinish_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles optFacing0.Click, optFacing1.Click, optFacing2.Click, optFacing3.Click
        ' Neck finish uses the facing options, with the same Tag/Text mapping.
        udtStyle.NeckFinish = CType(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag, Integer)
        udtStyleText.NeckFinish = CType(CType(sender, DevExpress.XtraEditors.CheckEdit), DevExpress.XtraEditors.BaseCheckEdit).Text
        Call SetHistoricStyleOptions("NeckFinish")
    End Sub

    Private Sub optHemSweep(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles optHemSweep1.Click, optHemSweep2.Click, optHemSweep11.Click
        ' Hem sweep is stored as the clicked option's Tag code and label.
        udtStyle.HemlineSweep = CType(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag, Integer)
        udtStyleText.HemlineSweep = CType(CType(sender, DevExpress.XtraEditors.CheckEdit), DevExpress.XtraEditors.BaseCheckEdit).Text
        Call SetHistoricStyleOptions("HemSweep")
    End Sub

    Private Sub optSleeveSeam(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles optSleeveSeam7.Click, optSleeveSeam8.Click, optSleeveSeam9.Click
        ' Sleeve seam is stored in the same way.
        udtStyle.SleeveSeam = CType(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag, Integer)
        udtStyleText.SleeveSeam = CType(CType(sender, DevExpress.XtraEditors.CheckEdit), DevExpress.XtraEditors.BaseCheckEdit).Text
        Call SetHistoricStyleOptions("SleeveSeam")
    End Sub

    Private Sub CorsetTabs_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles optTabs1.Click, optTabs2.Click
        ' Corset tabs are stored in the same way.
        udtStyle.CorsetTabs = CType(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag, Integer)
        udtStyleText.CorsetTabs = CType(CType(sender, DevExpress.XtraEditors.CheckEdit), DevExpress.XtraEditors.BaseCheckEdit).Text
        Call SetHistoricStyleOptions("CorsetTabs")
    End Sub


    Private Sub chkLacing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLacing.CheckedChanged
        If bIsLoading = True Then Exit Sub

        ' CheckedChanged also fires when the box is set in code, which is why this handler keeps
        ' the loading guard.
        udtStyle.LacingAdj = chkLacing.Checked
        Call SetHistoricStyleOptions("LacingAdj")
    End Sub

#End Region

    Private Sub lstStyles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles lstStyles.Click
        If bIsLoading = True Then Exit Sub

        ' DoEvents lets pending messages run before the CAD view is hidden. The view stays hidden
        ' while the options and images are rebuilt and is shown again at the end.
        Application.DoEvents()
        gActiveCAD.Visible = False
        udtStyleText.UStyle = CStr(lstStyles.Text)
        udtStyle.StyleName = udtStyleText.UStyle

        ' Only the four known collection codes load their images; any other gsCollection loads
        ' none.
        Select Case gsCollection
            Case "PMB01-C"
                Call LoadPMB01Image()
            Case "PMB02-C"
                Call LoadPMB02Image()
            Case "PMB03-C"
                Call LoadPMB03Image()
            Case "PMB04-C"
                Call LoadPMB04Image()
        End Select

        ' StylePic is read after SetHistoricStyleOptions, so any change that call makes to it is
        ' picked up by the image path.
        Call SetHistoricStyleOptions("Style")
        picFront.Image = Nothing
        Call GetCollectionsFilePath(udtStyle.CollectionName, sImagePath)
        ' The folder path is concatenated directly, so it must end with a separator for the file
        ' to be found. If the file is missing, picStyle keeps its previous image.
        sImageName = sImagePath & udtStyle.StylePic & ".png"
        If IO.File.Exists(sImageName) = True Then
            picStyle.Load(sImageName)
        End If

        frmMain.sbStyleName.Caption = "Style Name: " & udtStyleText.UStyle
        gActiveCAD.Visible = True

    End Sub

    Private Sub mnuCollections_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles btnPMB01.ItemClick, btnPMB02.ItemClick, btnPMB03.ItemClick, btnPMB04.ItemClick
        Dim sNewCollection As String
        ' Each collection button's Tag holds its collection code.
        sNewCollection = CType(e.Item.Tag, String)

        ' Choosing the current collection skips the reload, but print, save and the caption below
        ' are still updated.
        If sNewCollection <> udtStyle.CollectionName Then
            udtStyle.CollectionName = sNewCollection

            gsCollection = udtStyle.CollectionName

            ' Each collection sets its default style before LoadHistoricCollections runs. An
            ' unknown code keeps the previous style name.
            Select Case udtStyle.CollectionName
                Case "PMB01-C"
                    udtStyleText.UStyle = "Egyptian Sheath"
                Case "PMB02-C"
                    udtStyleText.UStyle = "16th Early Gown"
                Case "PMB03-C"
                    udtStyleText.UStyle = "Classic Chemise"
                Case "PMB04-C"
                    udtStyleText.UStyle = "Barbette"
                    ' Only the PMB04-C collection clears the back drawing and zooms it to fit.
                    gsDrawBackCAD.ClearDrawing()
                    gsDrawBackCAD.ZoomAllTool()
            End Select

            LoadHistoricCollections()
            Call SetHistoricStyleOptions("Style")
            picFront.Image = Nothing
            Call GetCollectionsFilePath(udtStyle.CollectionName, sImagePath)
            ' The preview image is loaded the same way as in the style list handler.
            sImageName = sImagePath & udtStyle.StylePic & ".png"
            If IO.File.Exists(sImageName) = True Then
                picStyle.Load(sImageName)
            End If
        End If

        tbPrint.Enabled = True
        tbSave.Enabled = True
        frmMain.sbStyleName.Caption = "Style Name: " & udtStyleText.UStyle

    End Sub

    Private Sub ToolbarButtons(Sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) _
    Handles tbZoomAll.ItemClick, tbZoomWin.ItemClick, tbFullScreen.ItemClick, tbEase.ItemClick, tbDecimal.ItemClick, _
        tbCharts.ItemClick, tbGuideSheet.ItemClick, tbHelp.ItemClick, tbHome.ItemClick, tbDefaults.ItemClick, tbPrint.ItemClick, tbSave.ItemClick, tbSloper.ItemClick
        ' Every listed toolbar button is routed through its Tag string, with no loading guard.
        Call GarmentToolbars(CType(e.Item.Tag, String))
    End Sub

    Private Sub lstSleeveStyles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles lstSleeveStyles.Click
        If bIsLoading = True Then Exit Sub

        ' The list text is stored first, so GetSleeveTag can work from the new selection.
        udtStyleText.SleeveStyle = CStr(lstSleeveStyles.Text)

        Call GetSleeveTag()

        ' The copy runs after GetSleeveTag, so it takes whatever value that call leaves in
        ' SleeveStyle.
        udtStyle.DolmanSleeveStyle = udtStyle.SleeveStyle
        Call SetHistoricStyleOptions("SleeveStyle")
    End Sub

    Private Sub lstSleeveCuffs_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles lstSleeveCuffs.Click
        If bIsLoading = True Then Exit Sub

        ' Cuff text is stored before GetSleeveCuffTag runs, in the same order as the sleeve
        ' handler.
        udtStyleText.SleeveCuff = CStr(lstSleeveCuffs.Text)

        Call GetSleeveCuffTag()

        Call SetHistoricStyleOptions("SleeveCuffs")

    End Sub

    Private Sub lstCollarStyles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles lstCollarStyles.Click
        If bIsLoading = True Then Exit Sub

        ' Collar text is stored before GetCollarTag runs, and then the options are refreshed for
        ' "CollarStyle".
        udtStyleText.CollarStyle = CStr(lstCollarStyles.Text)

        Call GetCollarTag()

        Call SetHistoricStyleOptions("CollarStyle")

    End Sub

End Class
