' Records the user's garment-style choices and fitting adjustments on this form, then hands
' control back to the form's refresh logic. Option-button clicks store two things: a numeric code
' taken from the clicked control's Tag in udtStyle, and its caption in udtStyleText. They then
' call SetStyleOptions with a key naming what changed. Combo and checkbox changes write
' measurements into udtSetting and call EnableSettingsByStyle, but only when bIsLoading is False,
' so filling the controls during loading writes nothing back. Spinner clicks set gbArmholeFlag or
' gbNeckFlag, and the reset buttons zero the values and clear those flags. Toolbar and menu items
' pass their Tag on to GarmentToolbars or giGarmentType.
Imports DevExpress.XtraBars

Partial Public Class frmSwimwear
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Classic Tree Style Functions"

    ''' <summary>
    ''' Each option button carries its numeric code in Tag and its display caption in Text, and both
    ''' are kept so udtStyle and udtStyleText describe the same choice. CInt throws if a Tag is not
    ''' numeric, and this handler has no Try to catch it.
    ''' </summary>
    Private Sub optStyle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optStyle1.Click, optStyle2.Click, optStyle3.Click
        udtStyle.UStyle = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.UStyle = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("Style")
    End Sub

    ''' <summary>
    ''' One handler serves every control in the Handles list, optStyle6 included, so each of them
    ''' writes BodiceStyle and passes the "BodiceStyle" key.
    ''' </summary>
    Private Sub optBodiceStyle1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optBodiceStyle1.Click, optBodiceStyle2.Click, optBodiceStyle3.Click, optBodiceStyle4.Click, optBodiceStyle5.Click, optStyle6.Click, optBodiceStyle7.Click, optBodiceStyle8.Click, optBodiceStyle9.Click, optBodiceStyle10.Click, optBodiceStyle11.Click, optBodiceStyle12.Click, optBodiceStyle13.Click
        udtStyle.BodiceStyle = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.BodiceStyle = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("BodiceStyle")
    End Sub

    Private Sub optLeotardLegStyle1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLeotardLegStyle1.Click, optLeotardLegStyle2.Click, optLeotardLegStyle3.Click, optLeotardLegStyle4.Click, optLeotardLegStyle5.Click, optLegCut6.Click
        udtStyle.LeotardLegStyle = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.LeotardLegStyle = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("LeotardLegStyle")
    End Sub

    Private Sub PantyBtns_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optPanties1.Click, optPanties2.Click, optPanties3.Click, optPanties4.Click, optPanties5.Click, optPanties6.Click
        udtStyle.PantyStyle = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.PantyStyle = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        ' The key passed here is "SwimwearPanties", not the field name PantyStyle, so
        ' SetStyleOptions receives that exact string for panty changes.
        SetStyleOptions("SwimwearPanties")
    End Sub

    Private Sub optFDarts(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optFDarts0.Click, optFDarts1.Click
        udtStyle.FDarts = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.FDarts = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        ' Back darts are copied from front darts, so one click sets both and the two never hold
        ' different codes.
        udtStyle.BDarts = udtStyle.FDarts
        SetStyleOptions("FDarts")
    End Sub

    Private Sub optFNeck(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optFNeck1.Click, optFNeck2.Click, optFNeck3.Click, optFNeck4.Click, optFNeck5.Click, optFNeck6.Click, optFNeck7.Click, optFNeck8.Click, optFNeck9.Click, optFNeck10.Click, optFNeck11.Click, optFNeck12.Click, optFNeck13.Click, optFNeck14.Click
        udtStyle.FNeckline = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.FNeckline = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("FNeck")
    End Sub

    Private Sub optBNeck(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optBNeck1.Click, optBNeck2.Click, optBNeck3.Click, optBNeck4.Click, optBNeck5.Click, optBNeck6.Click, optBNeck7.Click
        udtStyle.BNeckline = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.BNeckline = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("BNeck")
    End Sub

    Private Sub optSkirt(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optSkirt0.Click, optSkirt1.Click, optSkirt2.Click, optSkirt3.Click, optSkirt4.Click, optSkirt5.Click, optSkirt6.Click, optSkirt7.Click
        udtStyle.LStyle = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.LStyle = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        ' An empty key goes to SetStyleOptions here, as it does for the leotard dart and waist fit
        ' handlers below.
        SetStyleOptions("")
    End Sub

    Private Sub cmbStretch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbStretch.SelectedIndexChanged
        If Not bIsLoading Then
            ' SelectedIndex is stored as the stretch type, so the order of items in cmbStretch
            ' decides which code each choice maps to.
            udtSetting.StretchType = cmbStretch.SelectedIndex
            udtStyleText.StretchFactor = cmbStretch.Text
            EnableSettingsByStyle("StretchType")
        End If
    End Sub

    Private Sub cmbHipDepth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbHipDepth.SelectedIndexChanged
        If Not bIsLoading Then
            ' The combo shows values in display units, and dividing by udtGlobal.dUnits converts
            ' them to stored units. For example, text "10" with dUnits 2 stores 5. CDbl throws if
            ' the text is not numeric.
            udtSetting.HipDepth = CDbl(cmbHipDepth.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub optBodLength_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles optBodLength0.Click, optBodLength1.Click, optBodLength2.Click
        'Change variable globals so the script will change the length of the selected garment.
        udtStyle.ULength = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.ULength = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("ULength")
    End Sub

    Private Sub optLDarts(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optLDarts0.Click, optLDarts1.Click, optLDarts2.Click
        udtStyle.LDarts = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.LDarts = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        ' The test compares the caption, not the Tag code, so the no-dart branch runs only when
        ' the button's Text is exactly "None".
        Select Case udtStyleText.LDarts
            Case "None"
                'No need for center front dart drop with no darts.
                cmbCfDrop.Enabled = False
                ' Both the visible combo text and the stored udtSetting.CfDrop are zeroed, so a
                ' drop chosen earlier does not carry over into a dartless garment.
                cmbCfDrop.Text = "0"
                udtSetting.CfDrop = 0
            Case Else 'Darted leotard may want a center front dart.
                ' The drop combo is re-enabled only for these three panty captions. With any other
                ' panty style, its Enabled state stays as it was, which after a "None" click is
                ' disabled.
                Select Case udtStyleText.PantyStyle
                    Case "Briefs", "Hip Huggers", "Bikinis"
                        cmbCfDrop.Enabled = True
                End Select
        End Select
        SetStyleOptions("")
    End Sub

    Private Sub optWaistFit(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optWaistFit1.Click, optWaistFit2.Click, optWaistFit3.Click
        udtStyle.WaistFit = CInt(CType(sender, DevExpress.XtraEditors.CheckEdit).Tag)
        udtStyleText.WaistFit = CType(sender, DevExpress.XtraEditors.CheckEdit).Text
        SetStyleOptions("")
    End Sub

    Private Sub cmbCbExtension_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCbExtension.SelectedIndexChanged
        If Not bIsLoading Then
            ' Same conversion as the hip depth combo: the typed value is divided by dUnits before
            ' it is stored.
            udtSetting.CbExtension = CDbl(cmbCbExtension.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("CbExtension")
        End If
    End Sub

    Private Sub cmbCfExtension_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCfExtension.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.CfExtension = CDbl(cmbCfExtension.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("CfExtension")
        End If
    End Sub

    Private Sub cmbPantyStretch_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPantyStretch.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.PantyStretchType = cmbPantyStretch.SelectedIndex
            udtStyleText.PantyStretch = cmbPantyStretch.Text
            EnableSettingsByStyle("PantyStretch")
        End If
    End Sub

    Private Sub chkCrotchPanel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCrotchPanel.CheckedChanged 'Leotard option
        If Not bIsLoading Then
            ' The checkbox state goes straight into udtStyle, unlike the option buttons, which
            ' store a Tag code and a caption.
            udtStyle.CrotchPanel = chkCrotchPanel.Checked
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbCfDrop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCfDrop.SelectedIndexChanged
        If Not bIsLoading Then
            ' Drop values use the same unit conversion. When the drop is set to "0" from the
            ' leotard dart handler, this stores 0 whatever dUnits is.
            udtSetting.CfDrop = CDbl(cmbCfDrop.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbCbDrop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCbDrop.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.CbDrop = CDbl(cmbCbDrop.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub cmbSsDrop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSsDrop.SelectedIndexChanged
        If Not bIsLoading Then
            udtSetting.SsDrop = CDbl(cmbSsDrop.Text) / udtGlobal.dUnits
            EnableSettingsByStyle("")
        End If
    End Sub

#End Region

#Region "Spinners"

    ''' <summary>
    ''' Zeroes both stored front armhole offsets and both spinners. The spinner handlers listen on
    ''' Click, so setting Value here writes nothing back through them.
    ''' </summary>
    Private Sub btnFArmReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFArmReset.Click
        If Not bIsLoading Then
            udtSetting.FChestLevel = 0
            udtSetting.FChestWidth = 0
            seFArmUpDown.Value = 0
            seFArmLeftRight.Value = 0
            ' gbArmholeFlag is shared by the front and back armhole controls. Either reset clears
            ' it, even if the other side still holds nonzero offsets.
            gbArmholeFlag = False
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub btnBArmReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBArmReset.Click
        If Not bIsLoading Then
            udtSetting.BChestLevel = 0
            udtSetting.BChestWidth = 0
            seBArmUpDown.Value = 0
            seBArmLeftRight.Value = 0
            gbArmholeFlag = False
            EnableSettingsByStyle("")
        End If
    End Sub

    ''' <summary>
    ''' Runs on Click. It copies the spinner's current value and marks the armhole as adjusted
    ''' before the form refreshes.
    ''' </summary>
    Private Sub seFArmUpDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seFArmUpDown.Click
        If Not bIsLoading Then
            udtSetting.FChestLevel = seFArmUpDown.Value
            gbArmholeFlag = True
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub seFArmLeftRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seFArmLeftRight.Click
        If Not bIsLoading Then
            udtSetting.FChestWidth = seFArmLeftRight.Value
            gbArmholeFlag = True
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub seBArmUpDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seBArmUpDown.Click
        If Not bIsLoading Then
            udtSetting.BChestLevel = seBArmUpDown.Value
            gbArmholeFlag = True
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub seBArmLeftRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seBArmLeftRight.Click
        If Not bIsLoading Then
            udtSetting.BChestWidth = seBArmLeftRight.Value
            gbArmholeFlag = True
            EnableSettingsByStyle("")
        End If
    End Sub

    ''' <summary>
    ''' Works like the armhole resets, but on the neckline offsets and gbNeckFlag, which the front
    ''' and back neck controls share.
    ''' </summary>
    Private Sub btnFNeckReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFNeckReset.Click
        If Not bIsLoading Then
            udtSetting.FNeckHeight = 0
            udtSetting.FNeckWidth = 0
            seFNeckUpDown.Value = 0
            seFNeckLeftRight.Value = 0
            gbNeckFlag = False
            EnableSettingsByStyle("")
        End If
    End Sub
    Private Sub btnBNeckReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBNeckReset.Click
        If Not bIsLoading Then
            udtSetting.BNeckHeight = 0
            udtSetting.BNeckWidth = 0
            seBNeckUpDown.Value = 0
            seBNeckLeftRight.Value = 0
            gbNeckFlag = False
            EnableSettingsByStyle("")
        End If
    End Sub

    ''' <summary>
    ''' Despite the btn prefix, this handles the seFNeckUpDown spinner's Click event. The other neck
    ''' spinner handlers follow the same pattern.
    ''' </summary>
    Private Sub btnFNeckUpDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seFNeckUpDown.Click
        If Not bIsLoading Then
            udtSetting.FNeckHeight = seFNeckUpDown.Value
            gbNeckFlag = True
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub btnBNeckUpDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seBNeckUpDown.Click
        If Not bIsLoading Then
            udtSetting.BNeckHeight = seBNeckUpDown.Value
            gbNeckFlag = True
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub btnFNeckLeftRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seFNeckLeftRight.Click
        If Not bIsLoading Then
            udtSetting.FNeckWidth = seFNeckLeftRight.Value
            gbNeckFlag = True
            EnableSettingsByStyle("")
        End If
    End Sub

    Private Sub btnBNeckLeftRight_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles seBNeckLeftRight.Click
        If Not bIsLoading Then
            udtSetting.BNeckWidth = seBNeckLeftRight.Value
            gbNeckFlag = True
            EnableSettingsByStyle("")
        End If
    End Sub

#End Region

#Region "DevExpress Navigation, Toolbar and Menu"


    ''' <summary>
    ''' All toolbar items share this handler. Each item's Tag selects the action inside
    ''' GarmentToolbars.
    ''' </summary>
    Private Sub ToolbarButtons(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles tbHome.ItemClick, tbCharts.ItemClick, tbDefaults.ItemClick, tbSloper.ItemClick, tbZoomAll.ItemClick, tbZoomWin.ItemClick, tbFullScreen.ItemClick, tbDecimal.ItemClick, tbEase.ItemClick, tbSave.ItemClick, tbPrint.ItemClick, tbHelp.ItemClick
        GarmentToolbars(e.Item.Tag)
    End Sub

    Private Sub mnuGarments_ItemClick(ByVal sender As System.Object, ByVal e As ItemClickEventArgs) Handles btnFitGarments.ItemClick, btnFoundation.ItemClick, btnActivewear.ItemClick, btnPants.ItemClick, btnSkirts.ItemClick, btnSwimwear.ItemClick, btnAccessories.ItemClick
        ' The Tag is assigned to the global garment type in every case. For a Tag of 12 the value
        ' is stored, but GarmentChanged is not called.
        giGarmentType = e.Item.Tag
        If giGarmentType <> 12 Then Call GarmentChanged()
    End Sub

#End Region

End Class
