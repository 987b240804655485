''' <summary>
''' Resets garment style and fit settings held in the shared udtStyle, udtStyleText and udtSetting
''' structures, and keeps the form's spin editors and status bar in step with them. ResetStructures
''' loads fixed starting codes with their display text. The Enable routines switch the arm and
''' crotch editors on or off; when switching off outside a style load, they call the matching Reset
''' routine, which copies udtDefault values into both udtSetting and the editors. The two SetCombo
''' routines split one signed offset into front and back values of opposite sign.
''' </summary>
Module modEnableSettings
    ''' <summary>
    ''' Assignments run top to bottom, so a field set more than once keeps its last value: UClosure
    ''' ends at 4, not 0. Each numeric code is paired with the text shown for it, so changing one
    ''' without the other leaves the display out of step.
    ''' </summary>
    Friend Sub ResetStructures()
        udtStyle.UStyle = 1
        udtStyle.LStyle = 1
        udtStyle.UClosure = 0
        udtStyle.LWaist = 1
        udtStyle.LeotardLegStyle = 1
        udtStyle.HemShape = 1
        udtStyle.HemlineSweep = 1
        udtStyle.WaistFit = 1
        udtStyle.LeotardLegStyle = 1
        udtStyleText.LeotardLegStyle = "Hip Cut"

        udtStyle.LowerBraBand = 1
        udtStyle.BraClosure = 1
        udtStyle.BraCupCut = 1
        udtStyle.StrapStyle = 1
        udtStyle.NumCupSeams = 1
        udtStyle.UCupStyle = 1
        udtStyle.BraBackStyle = 1
        udtStyleText.UStyle = "Sheath"

        udtSetting.BraStretchReduction0 = 0
        udtSetting.BraStretchReduction1 = 0
        udtSetting.BraStretchReduction2 = 0
        udtSetting.BraStretchReduction3 = 0
        udtSetting.BraStretchReduction4 = 0

        udtStyleText.BraStretch0 = "No Stretch"
        udtStyleText.BraStretch1 = "No Stretch"
        udtStyleText.BraStretch2 = "No Stretch"
        udtStyleText.BraStretch3 = "No Stretch"
        udtStyleText.BraStretch4 = "No Stretch"

        udtStyle.CrotchPanel = True
        udtStyle.UClosure = 4
        udtStyle.LClosure = 4

        udtStyle.FNeckline = 1
        udtStyle.BNeckline = 1
        udtStyleText.FNeckline = "Jewel"
        udtStyleText.BNeckline = "Jewel"

        udtStyle.HemShape = 1
        udtStyleText.HemShape = "Straight"
        udtStyle.SleeveSeam = 1
        udtStyleText.SleeveSeam = "Tapered"

        udtStyle.SleeveHemShape = 1
        udtStyleText.SleeveHemShape = "Straight"

        giArmPieceType = 1
        giPantPieceType = 1
        giNeckPieceType = 1

        udtStyle.SleeveStyle = 2
        udtStyle.SleeveSeam = 1
        udtStyle.SleeveHemShape = 1
        udtStyle.ArmholeType = 1
        udtStyle.HemlineTreatment = 0
        udtStyleText.HemlineTreatment = "None"
    End Sub

    ''' <summary>
    ''' True starts a fresh, unnamed style: the name and description are blanked and the status bar
    ''' item is hidden. False keeps the current name and shows it with a "Style Name: " prefix.
    ''' </summary>
    Friend Sub ResetStyleName(ByVal bEnabled As Boolean)
        If bEnabled Then
            udtStyle.StyleName = ""
            udtStyle.Description = ""
            frmMain.sbStyleName.Caption = udtStyle.StyleName
            frmMain.sbStyleName.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Else
            frmMain.sbStyleName.Caption = "Style Name: " & udtStyle.StyleName
            frmMain.sbStyleName.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        End If
    End Sub

    Friend Sub EnableArmShape(ByVal bEnabled As Boolean)
        btnFArmReset.Enabled = bEnabled
        btnBArmReset.Enabled = bEnabled

        seFArmLeftRight.Enabled = bEnabled
        seBArmLeftRight.Enabled = bEnabled
        seFArmUpDown.Enabled = bEnabled
        seBArmUpDown.Enabled = bEnabled

        ' Values go back to defaults only when the editors are turned off outside a style load, so
        ' settings read from a loaded style survive the disable.
        If (bEnabled = False) And (gbLoadStyle = False) Then Call ResetArmShape()
    End Sub

    Friend Sub EnableCrotchShape(ByVal bEnabled As Boolean)
        btnFPantReset.Enabled = bEnabled
        btnBPantReset.Enabled = bEnabled

        seFPantLeftRight.Enabled = bEnabled
        seBPantLeftRight.Enabled = bEnabled
        seFPantUpDown.Enabled = bEnabled
        seBPantUpDown.Enabled = bEnabled
        If (bEnabled = False) And (gbLoadStyle = False) Then Call ResetCrotchShape()
    End Sub

    Friend Sub ResetArmShape()
        ' The load guard is repeated here so that a direct call during a style load also leaves
        ' the loaded values alone. The setting and the editor text are written together so the two
        ' stay equal.
        If (gbLoadStyle = False) Then
            udtSetting.FChestLevel = udtDefault.FChestLevel
            udtSetting.FChestWidth = udtDefault.FChestWidth
            seFArmUpDown.Text = udtDefault.FChestLevel.ToString
            seFArmLeftRight.Text = udtDefault.FChestWidth.ToString

            udtSetting.BChestLevel = udtDefault.BChestLevel
            udtSetting.BChestWidth = udtDefault.BChestWidth
            seBArmUpDown.Text = udtDefault.BChestLevel.ToString
            seBArmLeftRight.Text = udtDefault.BChestWidth.ToString

            gbArmholeFlag = False
        End If
    End Sub

    Friend Sub ResetCrotchShape()
        If (gbLoadStyle = False) Then
            udtSetting.FCrotchHeight = udtDefault.FCrotchHeight
            udtSetting.FCrotchWidth = udtDefault.FCrotchWidth
            seFPantUpDown.Text = udtDefault.FCrotchHeight.ToString
            seFPantLeftRight.Text = udtDefault.FCrotchWidth.ToString

            udtSetting.BCrotchHeight = udtDefault.BCrotchHeight
            udtSetting.BCrotchWidth = udtDefault.BCrotchWidth
            seBPantUpDown.Text = udtDefault.BCrotchHeight.ToString
            seBPantLeftRight.Text = udtDefault.BCrotchWidth.ToString

            gbCrotchToolFlag = False
        End If
    End Sub

    Friend Sub SetComboShoulderPoint()
        ' The front value takes the opposite sign of the shared value and the back value keeps its
        ' sign: ShoulderPoint 2 gives front -2 and back 2, ShoulderPoint -2 gives front 2 and back
        ' -2, and 0 gives both 0.
        If udtSetting.ShoulderPoint = 0 Then
            udtSetting.FShoulderPoint = 0
            udtSetting.BShoulderPoint = 0
        ElseIf udtSetting.ShoulderPoint > 0 Then
            udtSetting.FShoulderPoint = -udtSetting.ShoulderPoint
            udtSetting.BShoulderPoint = udtSetting.ShoulderPoint
        ElseIf udtSetting.ShoulderPoint < 0 Then
            udtSetting.FShoulderPoint = Math.Abs(udtSetting.ShoulderPoint)
            udtSetting.BShoulderPoint = udtSetting.ShoulderPoint
        End If
    End Sub

    Friend Sub SetComboNeckPoint()
        ' The branch is picked from the combo text, converted to a number for the comparison,
        ' while the magnitudes come from udtSetting.NeckPoint. With NeckPoint 3 and text "3",
        ' front is -3 and back is 3; with text "-3", front is 3 and back is -3.
        If (cmbNeckPoint.Text = 0) Then
            udtSetting.FNeckPoint = 0
            udtSetting.BNeckPoint = 0
        ElseIf (cmbNeckPoint.Text > 0) Then
            udtSetting.FNeckPoint = -udtSetting.NeckPoint
            udtSetting.BNeckPoint = udtSetting.NeckPoint
        ElseIf (cmbNeckPoint.Text < 0) Then
            udtSetting.FNeckPoint = Math.Abs(udtSetting.NeckPoint)
            udtSetting.BNeckPoint = -Math.Abs(udtSetting.NeckPoint)
        End If
    End Sub
End Module
