' Keeps the skirt-style controls and the shared style records (udtStyle, udtStyleText, udtSetting)
' consistent with each other. Each routine reads global state such as giGarmentType, the current
' lower style text and the load flags, then enables or disables buttons and combos. Where a
' current choice is no longer allowed, it replaces that choice by writing the numeric code and its
' display text and checking the button whose index equals the code. ResetSkirtStyles runs the
' by-style routines in a fixed order, starting from a baseline pass and ending with style-specific
' re-enables, while the Set... routines each respond to one selection. When gbLoadStyle is set,
' several defaults are skipped so that saved choices survive.
Option Strict Off
Option Explicit On
Imports DevExpress.XtraEditors
Module modSkirtNavigation
    ''***************************************************************************************
    '' Description:  Insures that style buttons and check boxes get set to acceptable 
    ''              settings.
    '' Dependencies:modSkirtFunctions.bas, modEnableByStyle.bas 
    ''***************************************************************************************
    Friend Sub ResetSkirtStyles()
        Try
            ' Order matters here. EnableSkirtStyleSettings first turns off the style-specific
            ' controls and resets pockets. The following routines then open what each style
            ' allows. EnableInitialSkirtStyleSettings runs last, so its enables and disables are
            ' the ones left standing.
            EnableSkirtStyleSettings()
            EnableSkirtWaistlinesByStyle()
            EnableSkirtClosuresByStyle()
            EnableHemSweepByStyle()
            EnableSkirtDartsByStyle()
            ' Hem shape is re-derived only when gbSetHemShape is False and the garment type is not
            ' 5. Hem treatment is re-derived only when gbSetHemTreatment is False. When a flag is
            ' set, the existing hem choice is kept.
            If gbSetHemShape = False And giGarmentType <> 5 Then EnableHemShapeByStyle()
            If gbSetHemTreatment = False Then EnableHemlineTreatmentByStyle()
            EnableCenterExtensionByStyle()
            ' Pleat availability depends on udtStyle.HemShape and udtStyle.LClosure, so this call
            ' comes after the closure and hem-shape steps have settled those values. When not
            ' loading a style, it also clears every pleat check box.
            EnableSkirtPleatsByStyle()
            EnableInitialSkirtStyleSettings()
            Exit Sub
        Catch ex As Exception
            ' The failing method's name is read through reflection and handed to GeneralError
            ' together with the exception. The routines that follow in the sequence are skipped
            ' for this pass.
            Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs as the last step of ResetSkirtStyles and reopens the controls that
    ''' EnableSkirtStyleSettings closed, chosen by the lower style text. For example, "Gored"
    ''' re-enables GoreBtns 1 and 2, and "Tiered" re-enables TierBtns 1 to 3 and the gathers combo.
    ''' Styles not matched keep the baseline state.
    ''' </summary>
    Friend Sub EnableInitialSkirtStyleSettings()
        ' For garment type 8 the waist fit is forced to code 1 with the text "Fitted", so the code
        ' and its text stay paired.
        If giGarmentType = 8 Then
            udtStyle.WaistFit = 1
            udtStyleText.WaistFit = "Fitted"
        End If
        ' The match uses the display text, so it must equal one of these strings exactly, case
        ' included. Any other text leaves the controls as the baseline pass set them.
        Select Case udtStyleText.LStyle
            Case "Trouser Pleats", "Box Pleats"
                cmbPleatWidth.Enabled = True
            Case "Gathered"
                cmbSkirtGathers.Enabled = True
                cmbHipDepth.Enabled = False
            Case "Gored"
                GoreBtns(1).Enabled = True
                GoreBtns(2).Enabled = True
            Case "Circle", "Handkerchief", "Eight Panel"
                cmbHipDepth.Enabled = False
                cmbFlare.Enabled = False
                cmbHipEase.Enabled = False
                cmbFlareDepth.Enabled = False
                cmbSkirtGathers.Enabled = False
            Case "Jeans"
                ' For "Jeans", the front waist dart count is set to zero and pocket depth is
                ' capped at 5. For example, a stored 6.25 becomes 5, while 4 stays as it is.
                udtStyle.NumFWaistDarts = 0
                If udtSetting.PktDepth > 5 Then udtSetting.PktDepth = 5
            Case "Yoked"
                ' Re-opens the yoke style buttons that EnableSkirtStyleSettings turned off at its
                ' start.
                AllFormSettings.EnableSkirtYokeStyles(True)
            Case "Knife Pleats"
                cmbHipDepth.Enabled = False
                cmbNumPleats.Enabled = True
                cmbPleatWidth.Enabled = True
            Case "A-Line"
                cmbFlare.Enabled = False
            Case "Tiered"
                TierBtns(1).Enabled = True
                TierBtns(2).Enabled = True
                TierBtns(3).Enabled = True
                cmbHipDepth.Enabled = False
                cmbSkirtGathers.Enabled = True
            Case "Paper Bag", "Asymmetrical", "Sarong"
                ' Belt loops are turned off only for garment type 8. EnableSkirtStyleSettings
                ' turns them on for that type, so this overrides it for these styles.
                If giGarmentType = 8 Then chkBeltLoops.Enabled = False
            Case "Flounced"
                TierBtns(1).Enabled = True
                TierBtns(2).Enabled = True
                TierBtns(3).Enabled = True
                SkirtFlounceBtns(1).Enabled = True
                SkirtFlounceBtns(2).Enabled = True
                SkirtFlounceBtns(3).Enabled = True
                SkirtFlounceBtns(4).Enabled = True
                SkirtFlounceBtns(5).Enabled = True
                cmbHipDepth.Enabled = False
                If giGarmentType = 8 Then chkBeltLoops.Enabled = False
            Case "Chevron"
                TierBtns(1).Enabled = True
                TierBtns(2).Enabled = True
                TierBtns(3).Enabled = True
            Case "Crinoline", "Petticoat", "Hoop Skirt"
                If giGarmentType = 8 Then chkBeltLoops.Enabled = False
                ' Low waist is disabled here only for garment type 8, undoing the enable from the
                ' baseline pass.
                If giGarmentType = 8 Then cmbLowWaist.Enabled = False
                cmbHipDepth.Enabled = False
            Case "Dirndl"
                cmbSkirtGathers.Enabled = True
                If giGarmentType = 8 Then cmbLowWaist.Enabled = False
                cmbHipDepth.Enabled = False
            Case "Scarf Hem"
                cmbHipDepth.Enabled = False
                cmbFlareDepth.Enabled = False
                cmbFlare.Enabled = False
                If giGarmentType = 8 Then cmbSsMove.Enabled = False
        End Select
        ' This second match is independent of the first. The yoke depth combo is enabled only for
        ' these four styles and disabled for every other style, whatever earlier steps did.
        ' "Stretch Yoke" appears only in this list.
        Select Case udtStyleText.LStyle
            Case "Yoked", "Tiered", "Chevron", "Stretch Yoke"
                cmbLYokeDepth.Enabled = True
            Case Else
                cmbLYokeDepth.Enabled = False
        End Select
    End Sub
    ''**************************************************************************************
    '' Description:  Insures that skirt style controls get set to acceptable settings.
    '' Dependencies:gsbHipOffLimits(),chkBKickPleat,chkFKickPleat,
    ''               LClosureBtns(), cmbWaist, cmbHip, cmbHipDepth
    ''***************************************************************************************
    Friend Sub EnableSkirtStyleSettings()
        ' The baseline pass. It closes yoke styles, and for garment type 8 it restores the waist
        ' drops and the side-seam move from udtDefault. It then disables every style-specific
        ' control except the hip depth combo, which it enables.
        AllFormSettings.EnableSkirtYokeStyles(False)
        Select Case giGarmentType
            Case 8
                ' The wrap shape stays available only under a specific condition. For type 8 that
                ' is lower closure code 2; for type 3 it is lower style code 18. Otherwise it is
                ' switched off.
                If udtStyle.LClosure <> 2 Then AllFormSettings.EnableSkirtWrapShape(False)
                cmbCfDrop.Enabled = True
                cmbCbDrop.Enabled = True
                cmbSsDrop.Enabled = True
                ' Arguments go in front, back, side-seam order, which differs from the order used
                ' in some of the assignments elsewhere in this module.
                ResetWaistDropCombos(udtDefault.CfDrop, udtDefault.CbDrop, udtDefault.SsDrop)
                cmbSsMove.Enabled = True
                udtSetting.SSMove = udtDefault.SSMove
                ' The side-seam move is shown in display units. The stored value is multiplied by
                ' udtGlobal.dUnits and rounded to udtGlobal.RoundUnits decimals. For example, 0.75
                ' with dUnits 2 and RoundUnits 1 displays as "1.5".
                cmbSsMove.Text = Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
            Case 3
                If udtStyle.LStyle <> 18 Then AllFormSettings.EnableSkirtWrapShape(False)
        End Select
        ' Every reset returns the pocket to code 0, "No Pocket". LPockets is indexed by the code,
        ' so button 0 becomes checked.
        udtStyle.LPocket = 0
        udtStyleText.LPocket = "No Pocket"
        LPockets(udtStyle.LPocket).Checked = True
        GoreBtns(1).Enabled = False
        GoreBtns(2).Enabled = False
        TierBtns(1).Enabled = False
        TierBtns(2).Enabled = False
        TierBtns(3).Enabled = False
        SkirtFlounceBtns(1).Enabled = False
        SkirtFlounceBtns(2).Enabled = False
        SkirtFlounceBtns(3).Enabled = False
        SkirtFlounceBtns(4).Enabled = False
        SkirtFlounceBtns(5).Enabled = False
        cmbLYokeDepth.Enabled = False
        cmbHipDepth.Enabled = True
        cmbNumPleats.Enabled = False
        cmbPleatWidth.Enabled = False
        cmbSkirtGathers.Enabled = False
        cmbKickPleat.Enabled = False
        cmbFlare.Enabled = False
        cmbFlareDepth.Enabled = False
        ' For type 3, the skirt length combo follows udtStyle.ULength. With Option Strict Off, any
        ' nonzero value enables it and zero disables it.
        If giGarmentType = 3 Then
            If udtStyle.ULength Then
                cmbSkirtLength.Enabled = True
            Else
                cmbSkirtLength.Enabled = False
            End If
        End If
        ' Type 8 gets the low waist, waistband and belt-loop controls on, and the button combo
        ' off. SetSkirtClosureOptions later re-enables the button combo for closures 1 and 2.
        If giGarmentType = 8 Then
            cmbButton.Enabled = False
            cmbLowWaist.Enabled = True
            cmbWaistband.Enabled = True
            chkBeltLoops.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Chooses which lower closure buttons each style allows. When the current closure is one the
    ''' style forbids, this replaces it, usually with code 4 and the text "Back Zipper". The code is
    ''' also the index into LClosureBtns, so the matching button gets checked.
    ''' </summary>
    Friend Sub EnableSkirtClosuresByStyle()
        Select Case udtStyleText.LStyle
            Case "Classic", "Trouser Pleats", "Yoked", "Jeans", "Hip Hugger", "A-Line", "Inset Hem"
                EnableLowerClosures(True)
            Case "Box Pleats"
                EnableLowerClosures(True)
                ' "Box Pleats" allows everything except closure 2. For example, a current closure
                ' 2 becomes 4, while 5 is left alone.
                LClosureBtns(2).Enabled = False
                Select Case udtStyle.LClosure
                    Case 2
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select
            Case "Gathered"
                EnableLowerClosures(True)
                ' "Gathered" forbids closures 15 and 16. Either one falls back to 4, "Back
                ' Zipper".
                LClosureBtns(15).Enabled = False
                LClosureBtns(16).Enabled = False
                Select Case udtStyle.LClosure
                    Case 15, 16
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select
            Case "Circle", "Knife Pleats", "Handkerchief", "Chevron"
                ' These styles keep only closures 4 and 5. Outside a style load, the closure is
                ' forced to 4 even if 5 was chosen, while a saved closure survives a load.
                EnableLowerClosures(False)
                LClosureBtns(4).Enabled = True
                LClosureBtns(5).Enabled = True
                If gbLoadStyle = False Then
                    udtStyle.LClosure = 4
                    udtStyleText.LClosure = "Back Zipper"
                    LClosureBtns(udtStyle.LClosure).Checked = True
                End If
            Case "Puzzle"
                EnableLowerClosures(False)
                ' Closures 0 and 5 are opened only when the lower waistline code is 3. The check
                ' that follows runs whatever the waistline is, turning any closure other than 0 or
                ' 5 into 5, "Side Zipper".
                If udtStyle.LWaist = 3 Then LClosureBtns(0).Enabled = True
                If udtStyle.LWaist = 3 Then LClosureBtns(5).Enabled = True

                If udtStyle.LClosure <> 0 And udtStyle.LClosure <> 5 Then
                    udtStyle.LClosure = 5
                    udtStyleText.LClosure = "Side Zipper"
                    LClosureBtns(udtStyle.LClosure).Checked = True
                End If
            Case "Pull On"
                EnableLowerClosures(True)
                LClosureBtns(2).Enabled = False
                Select Case udtStyle.LClosure
                    Case 2
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select
            Case "Tiered", "Paper Bag", "Asymmetrical", "Eight Panel", "Flounced", "Sarong", "Petticoat"
                ' Unlike the "Circle" group, no closure button is re-enabled here. Outside a load,
                ' the selection is set to 4 anyway.
                EnableLowerClosures(False)
                If gbLoadStyle = False Then
                    udtStyle.LClosure = 4
                    udtStyleText.LClosure = "Back Zipper"
                    LClosureBtns(udtStyle.LClosure).Checked = True
                End If
            Case "Scarf Hem"
                EnableLowerClosures(True)
                ' "Scarf Hem" allows every closure except 5. A current 5 becomes 4.
                LClosureBtns(5).Enabled = False
                Select Case udtStyle.LClosure
                    Case 5
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select
            Case "Crinoline", "Hoop Skirt", "Dirndl"
                ' Outside a load, these styles default to closure 0, "No Closure", rather than a
                ' zipper.
                EnableLowerClosures(False)
                If gbLoadStyle = False Then
                    udtStyle.LClosure = 0
                    udtStyleText.LClosure = "No Closure"
                    LClosureBtns(udtStyle.LClosure).Checked = True
                End If
        End Select
    End Sub
    ''***************************************************************************************
    '' Description:  Enables the settings for the closures and closure options.
    '' Comments:     Assumes that a closure is selected and a closure check box is pressed.
    '' Dependencies:modEnableByStyle.bas
    ''***************************************************************************************
    Friend Sub SetSkirtClosureOptions()
        Try
            ' The button combo and the wrap shape are switched off first, then turned back on only
            ' for the closures that allow them. This way, a change away from closure 1 or 2
            ' removes them.
            cmbButton.Enabled = False
            AllFormSettings.EnableSkirtWrapShape(False)
            ' Pleats are recomputed because the allowed pleats depend on the closure code just
            ' chosen.
            EnableSkirtPleatsByStyle()
            ' Hem treatment is re-derived only when the hem shape code is 1 and gbSetHemTreatment
            ' is False.
            If udtStyle.HemShape = 1 Then
                If gbSetHemTreatment = False Then EnableHemlineTreatmentByStyle()
            End If
            Select Case udtStyle.LClosure
                Case 1, 2
                    cmbButton.Enabled = True
            End Select
            ' The wrap shape reopens only for closure 2, and not when the lower style text is
            ' "Yoked".
            If udtStyle.LClosure = 2 Then
                If udtStyleText.LStyle <> "Yoked" Then
                    AllFormSettings.EnableSkirtWrapShape(True)
                End If
            End If
            Exit Sub
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    Friend Sub EnableSkirtDartsByStyle()
        ' EnableSkirtFrontWaistDarts(False), outside a load, also resets the front and back dart
        ' counts to 1. Every style that disables darts here therefore resets both counts.
        Select Case udtStyleText.LStyle
            Case "Classic", "Yoked", "Inset Hem", "Flounced", "Scarf Hem"
                EnableSkirtFrontWaistDarts(True)
                EnableSkirtBackWaistDarts(True)
            Case "Trouser Pleats"
                EnableSkirtFrontWaistDarts(True)
                EnableSkirtBackWaistDarts(True)
                ' "Trouser Pleats" keeps darts but removes the three-dart option.
                FWaistDartBtns(3).Enabled = False
            Case "Box Pleats"
                EnableSkirtFrontWaistDarts(False)
                EnableSkirtBackWaistDarts(False)
                ' The dart length combos are enabled after the disable calls, which had turned
                ' them off, so only the dart count buttons stay closed.
                cmbFLDartLength.Enabled = True
                cmbBLDartLength.Enabled = True
            Case "Jeans", "Slinky", "Knife Pleats", "Pull On", "Hip Hugger", "Handkerchief", "Tiered", "Paper Bag", "Sarong", "Asymmetrical", "Eight Panel", "Chevron", "Crinoline", "Petticoat", "Hoop Skirt", "Dirndl", "Puzzle", "Gathered", "Circle"
                EnableSkirtFrontWaistDarts(False)
                EnableSkirtBackWaistDarts(False)
            Case "Gored"
                EnableSkirtFrontWaistDarts(False)
                EnableSkirtBackWaistDarts(False)
                cmbFDartPosition.Enabled = True
                cmbBDartPosition.Enabled = True
            Case "A-Line"
                EnableSkirtFrontWaistDarts(False)
                EnableSkirtBackWaistDarts(False)
                ' The count of 2 is set after the disable calls, which would otherwise leave it at
                ' 1. The matching buttons are then checked so the screen agrees with udtStyle.
                udtStyle.NumFWaistDarts = 2
                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                udtStyle.NumBWaistDarts = 2
                BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                cmbFLDartLength.Enabled = True
                cmbBLDartLength.Enabled = True
        End Select
    End Sub
    Friend Sub EnableSkirtWaistlinesByStyle()
        ' This routine works in two passes: the first sets waist drop values and their combos, the
        ' second sets which waistline buttons are allowed.
        Select Case udtStyleText.LStyle
            Case "Jeans"
                ' "Jeans" fixes all three drops at 1.5 and "Hip Hugger" fixes them at 3. Those two
                ' styles do not reach the Case Else, so the enabled state of the drop combos is
                ' left unchanged for them.
                udtSetting.SsDrop = 1.5
                udtSetting.CfDrop = 1.5
                udtSetting.CbDrop = 1.5
                ResetWaistDropCombos(udtSetting.CfDrop, udtSetting.CbDrop, udtSetting.SsDrop)
            Case "Hip Hugger"
                udtSetting.SsDrop = 3
                udtSetting.CfDrop = 3
                udtSetting.CbDrop = 3
                ResetWaistDropCombos(udtSetting.CfDrop, udtSetting.CbDrop, udtSetting.SsDrop)
            Case "Puzzle", "Gathered", "Circle", "Handkerchief", "Knife Pleats", "Paper Bag", "Asymmetrical", "Eight Panel", "Sarong", "Crinoline", "Petticoat", "Hoop Skirt", "Dirndl"
                ' These styles lock the side-seam move and all three drops, and set every drop to
                ' zero.
                cmbSsMove.Enabled = False
                cmbCfDrop.Enabled = False
                cmbCbDrop.Enabled = False
                cmbSsDrop.Enabled = False
                ResetWaistDropCombos(0, 0, 0)
            Case Else
                cmbSsMove.Enabled = True
                cmbCfDrop.Enabled = True
                cmbCbDrop.Enabled = True
                cmbSsDrop.Enabled = True
        End Select
        Select Case udtStyleText.LStyle
            ' Styles not named in this second match, such as "Ruched", leave the waistline buttons
            ' unchanged.
            Case "Classic", "Inset Hem"
                EnableWaistlines(True)
            Case "Paper Bag", "Sarong", "Asymmetrical", "Eight Panel", "Crinoline", "Petticoat", "Hoop Skirt", "Dirndl"
                EnableWaistlines(False)
            Case "Trouser Pleats"
                EnableWaistlines(False)
                ' The pattern is to close all waistline buttons and then reopen only the listed
                ' indexes. For example, "Trouser Pleats" allows waistlines 1, 2, 4 and 6.
                WaistBtns(1).Enabled = True
                WaistBtns(2).Enabled = True
                WaistBtns(4).Enabled = True
                WaistBtns(6).Enabled = True
            Case "Box Pleats", "Hip Hugger", "Slinky", "Chevron"
                EnableWaistlines(False)
                WaistBtns(1).Enabled = True
                WaistBtns(2).Enabled = True
                WaistBtns(6).Enabled = True
            Case "Gathered"
                EnableWaistlines(False)
                WaistBtns(1).Enabled = True
                WaistBtns(3).Enabled = True
                WaistBtns(6).Enabled = True
            Case "A-Line"
                EnableWaistlines(True)
                ' "A-Line" starts from all waistlines and removes 5, 8, 9 and 11. The current
                ' waistline code is not changed even if it is one of these.
                WaistBtns(8).Enabled = False
                WaistBtns(5).Enabled = False
                WaistBtns(9).Enabled = False
                WaistBtns(11).Enabled = False
            Case "Gored"
                EnableWaistlines(True)
                WaistBtns(5).Enabled = False
                WaistBtns(9).Enabled = False
                WaistBtns(11).Enabled = False
            Case "Circle", "Knife Pleats", "Handkerchief", "Jeans"
                EnableWaistlines(False)
                WaistBtns(1).Enabled = True
                WaistBtns(6).Enabled = True
            Case "Yoked"
                EnableWaistlines(True)
                WaistBtns(5).Enabled = False
                WaistBtns(9).Enabled = False
            Case "Pull On"
                EnableWaistlines(False)
                ' "Pull On" forces waistline code 3 with the text "Full Elastic", while every
                ' waistline button stays disabled.
                udtStyle.LWaist = 3
                udtStyleText.LWaistline = "Full Elastic"
                WaistBtns(udtStyle.LWaist).Checked = True
            Case "Inset Panel"
                EnableWaistlines(False)
                WaistBtns(1).Enabled = True
                WaistBtns(3).Enabled = True
                WaistBtns(4).Enabled = True
                WaistBtns(7).Enabled = True
                WaistBtns(6).Enabled = True
            Case "Tiered", "Flounced"
                EnableWaistlines(False)
                WaistBtns(1).Enabled = True
                WaistBtns(2).Enabled = True
                WaistBtns(3).Enabled = True
                WaistBtns(6).Enabled = True
            Case "Puzzle"
                EnableWaistlines(False)
                WaistBtns(1).Enabled = True
                WaistBtns(6).Enabled = True
                WaistBtns(3).Enabled = True
                WaistBtns(10).Enabled = True
            Case "Scarf Hem"
                EnableWaistlines(True)
                WaistBtns(9).Enabled = False
        End Select
    End Sub
    Friend Sub SetSkirtYokeOptions()
        ' Acts by garment type and yoke code. Types other than 3 and 8 skip straight to the hem
        ' treatment call at the end.
        Select Case giGarmentType
            Case 3
                ' Gathers and pleats are closed first. Yoke 2 then reopens gathers, and yoke 4
                ' reopens pleat count and width.
                cmbSkirtGathers.Enabled = False
                cmbNumPleats.Enabled = False
                cmbPleatWidth.Enabled = False
                Select Case udtStyle.LYoke
                    Case 1
                        AllFormSettings.EnableHemlineSweep(True)
                        AllFormSettings.EnableHemShape(True)
                    Case 3
                        AllFormSettings.EnableHemlineSweep(True)
                        AllFormSettings.EnableHemShape(True)
                        ' With yoke 3, hem shape 9 is not allowed. A current 9 becomes 1 with the
                        ' text "Straight".
                        HemShapeBtns(9).Enabled = False
                        If udtStyle.HemShape = 9 Then
                            udtStyle.HemShape = 1
                            udtStyleText.HemShape = "Straight"
                            HemShapeBtns(udtStyle.HemShape).Checked = True
                        End If
                    Case 2
                        AllFormSettings.EnableHemlineSweep(False)
                        AllFormSettings.EnableHemShape(False)
                        cmbSkirtGathers.Enabled = True
                    Case 4
                        AllFormSettings.EnableHemlineSweep(False)
                        AllFormSettings.EnableHemShape(False)
                        cmbNumPleats.Enabled = True
                        cmbPleatWidth.Enabled = True
                    Case 5, 6, 7
                        AllFormSettings.EnableHemlineSweep(False)
                        AllFormSettings.EnableHemShape(False)
                End Select
            Case 8
                cmbSkirtGathers.Enabled = False
                cmbNumPleats.Enabled = False
                cmbPleatWidth.Enabled = False
                ' For type 8 the yoke also drives closures and the front and back extensions.
                ' Yokes 4 to 7 force closure 4, "Back Zipper", even during a style load.
                Select Case udtStyle.LYoke
                    Case 1
                        AllFormSettings.EnableHemlineSweep(True)
                        AllFormSettings.EnableHemShape(True)
                        EnableLowerClosures(True)
                        cmbCfExtension.Enabled = True
                        cmbCbExtension.Enabled = True
                    Case 2
                        AllFormSettings.EnableHemlineSweep(False)
                        AllFormSettings.EnableHemShape(False)
                        EnableLowerClosures(True)
                        cmbSkirtGathers.Enabled = True
                        cmbCfExtension.Enabled = True
                        cmbCbExtension.Enabled = True
                    Case 3
                        AllFormSettings.EnableHemlineSweep(True)
                        ' Only yoke 3 under type 8 enables hem treatment directly. The other yokes
                        ' leave it to the call at the end.
                        AllFormSettings.EnableHemTreatment(True)
                        AllFormSettings.EnableHemShape(True)
                        EnableLowerClosures(True)
                        HemShapeBtns(9).Enabled = False
                        If udtStyle.HemShape = 9 Then
                            udtStyle.HemShape = 1
                            udtStyleText.HemShape = "Straight"
                            HemShapeBtns(udtStyle.HemShape).Checked = True
                        End If
                    Case 4
                        AllFormSettings.EnableHemlineSweep(False)
                        AllFormSettings.EnableHemShape(False)
                        EnableLowerClosures(False)
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                        cmbCfExtension.Enabled = False
                        cmbCbExtension.Enabled = False
                        cmbNumPleats.Enabled = True
                        cmbPleatWidth.Enabled = True
                    Case 5, 6, 7
                        AllFormSettings.EnableHemlineSweep(False)
                        AllFormSettings.EnableHemShape(False)
                        EnableLowerClosures(False)
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                        cmbCfExtension.Enabled = False
                        cmbCbExtension.Enabled = False
                End Select
        End Select
        ' Runs for every garment type after the yoke changes, so the hem treatment reflects the
        ' new yoke. Unlike ResetSkirtStyles, it does not check gbSetHemTreatment.
        EnableHemlineTreatmentByStyle()
    End Sub
    Friend Sub SetSkirtGores()
        ' Only garment type 8 does anything. The gore count then sets equal front and back dart
        ' counts: one gore gives one dart each and two gores give two. Any other count leaves
        ' everything as it is.
        Select Case giGarmentType
            Case 3
            Case 8
                Select Case udtStyle.NumGores
                    Case 1
                        LClosureBtns(1).Enabled = True
                        LClosureBtns(2).Enabled = True
                        udtStyle.NumFWaistDarts = 1
                        FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                        udtStyle.NumBWaistDarts = 1
                        BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                    Case 2
                        LClosureBtns(1).Enabled = True
                        LClosureBtns(2).Enabled = True
                        udtStyle.NumFWaistDarts = 2
                        FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                        udtStyle.NumBWaistDarts = 2
                        BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                End Select
        End Select
    End Sub
    Friend Sub SetSkirtInsetPleatsOptions()
        Try
            ' Inset pleats code 1 opens the waist darts and code 2 closes them. Type 8
            ' additionally adjusts which waistline buttons are allowed.
            Select Case giGarmentType
                Case 8
                    Select Case udtStyle.InsetPleats
                        Case 1
                            EnableSkirtFrontWaistDarts(True)
                            EnableSkirtBackWaistDarts(True)
                            ' With inset pleats 1, waistline 9 is closed while 5 and 11 are
                            ' reopened. A current 9 falls back to 1, "Waistband".
                            WaistBtns(9).Enabled = False
                            WaistBtns(5).Enabled = True
                            WaistBtns(11).Enabled = True
                            Select Case udtStyle.LWaist
                                Case 9
                                    udtStyle.LWaist = 1
                                    udtStyleText.LWaistline = "Waistband"
                                    WaistBtns(udtStyle.LWaist).Checked = True
                            End Select
                        Case 2
                            EnableSkirtFrontWaistDarts(False)
                            EnableSkirtBackWaistDarts(False)
                            WaistBtns(5).Enabled = False
                            WaistBtns(9).Enabled = False
                            WaistBtns(11).Enabled = False
                            Select Case udtStyle.LWaist
                                ' With inset pleats 2, a current waistline 5, 9 or 11 falls back
                                ' to 1, "Waistband".
                                Case 5, 9, 11
                                    udtStyle.LWaist = 1
                                    udtStyleText.LWaistline = "Waistband"
                                    WaistBtns(udtStyle.LWaist).Checked = True
                            End Select
                            ' The disable calls already set both counts to 1 outside a load. These
                            ' lines make the counts 1 during a load as well.
                            udtStyle.NumFWaistDarts = 1
                            FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                            udtStyle.NumBWaistDarts = 1
                            BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                    End Select
                Case Else
                    Select Case udtStyle.InsetPleats
                        Case 1
                            EnableSkirtFrontWaistDarts(True)
                            EnableSkirtBackWaistDarts(True)
                        Case 2
                            EnableSkirtFrontWaistDarts(False)
                            EnableSkirtBackWaistDarts(False)
                            udtStyle.NumFWaistDarts = 1
                            FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                            udtStyle.NumBWaistDarts = 1
                            BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                    End Select
            End Select
            Exit Sub
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    ''***************************************************************************************
    '' Description:  Assigns skirt style and enables appropriate controls for hem sweep.
    '' Comments:     Assumes that hem sweep is selected.
    ''***************************************************************************************
    Friend Sub SetSkirtHemSweepOptions()
        Try
            ' The wrap shape here follows udtStyle.UClosure being 2, whereas
            ' SetSkirtClosureOptions keys it on udtStyle.LClosure.
            If udtStyle.UClosure = 2 Then AllFormSettings.EnableSkirtWrapShape(True) Else AllFormSettings.EnableSkirtWrapShape(False)
            EnableSkirtPleatsByStyle()
            ' Hem sweep codes 1 and 3 close the flare controls, while code 2 opens them and closes
            ' the hem shape.
            Select Case udtStyle.HemlineSweep
                Case 1, 3
                    If gbSetHemShape = False And giGarmentType <> 5 Then EnableHemShapeByStyle()
                    Select Case udtStyleText.LStyle
                        Case "Classic", "Trouser Pleats", "Inset Panel"
                            ' For "Trouser Pleats", waistlines 3 and 5 are closed. For "Classic"
                            ' and "Inset Panel" they are opened.
                            If udtStyleText.LStyle = "Trouser Pleats" Then
                                WaistBtns(3).Enabled = False
                                WaistBtns(5).Enabled = False
                            Else
                                WaistBtns(3).Enabled = True
                                WaistBtns(5).Enabled = True
                            End If
                            ' Front darts reopen for waistlines 1, 2, 4, 5, 6, 8 and 11; back
                            ' darts reopen for 1, 2, 5, 6, 7, 8 and 11. So waistline 4 gets front
                            ' darts only and 7 gets back darts only, matching
                            ' SetSkirtWaistlineOptions.
                            Select Case udtStyle.LWaist
                                Case 1, 2, 4, 5, 6, 8, 11
                                    EnableSkirtFrontWaistDarts(True)
                            End Select
                            Select Case udtStyle.LWaist
                                Case 1, 2, 5, 6, 7, 8, 11
                                    EnableSkirtBackWaistDarts(True)
                            End Select
                    End Select
                    cmbFlare.Enabled = False
                    cmbFlareDepth.Enabled = False
                Case 2
                    AllFormSettings.EnableHemShape(False)
                    If udtStyleText.LStyle <> "Yoked" Then
                        EnableSkirtFrontWaistDarts(False)
                        EnableSkirtBackWaistDarts(False)
                    End If
                    ' Sweep 2 forces wrap shape 1, "Straight", and closes option 6 and waistline
                    ' 5. The current waistline code itself is left as it is.
                    WrapShapeBtns(6).Enabled = False
                    udtStyle.SkirtWrapShape = 1
                    udtStyleText.SkirtWrapShape = "Straight"
                    WrapShapeBtns(1).Checked = True
                    WaistBtns(5).Enabled = False
                    '/*********Darts*******************************************
                    If udtStyleText.LStyle = "Box Pleats" Then
                        cmbFLDartLength.Enabled = True
                        cmbBLDartLength.Enabled = True
                    Else
                        cmbFLDartLength.Enabled = False
                        cmbBLDartLength.Enabled = False
                        cmbFDartPosition.Enabled = False
                        cmbBDartPosition.Enabled = False
                    End If
                    '///***********************************************************
                    Select Case udtStyleText.LStyle
                        Case "Gored"
                            cmbFlareDepth.Enabled = True
                            ' Flare depth is capped at the finished skirt length minus 3. For
                            ' example, a length of 24 and a depth of 22 gives 21. The display uses
                            ' CInt, which rounds a .5 product to the nearest even integer.
                            If udtSetting.FlareDepth > udtSetting.SkirtFinLength - 3 Then
                                udtSetting.FlareDepth = udtSetting.SkirtFinLength - 3
                                cmbFlareDepth.Text = CInt(udtSetting.FlareDepth * udtGlobal.dUnits).ToString
                            End If
                            ' Gore count 1 or 2 sets matching dart counts, as in SetSkirtGores.
                            ' The dart position combos are then enabled.
                            Select Case udtStyle.NumGores
                                Case 1
                                    udtStyle.NumFWaistDarts = 1
                                    FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                                    udtStyle.NumBWaistDarts = 1
                                    BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                                Case 2
                                    udtStyle.NumFWaistDarts = 2
                                    FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                                    udtStyle.NumBWaistDarts = 2
                                    BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                            End Select
                            cmbFDartPosition.Enabled = True
                            cmbBDartPosition.Enabled = True
                        Case "Yoked"
                            ' For "Yoked", flare depth opens only when the yoke text is "Gored".
                            If udtStyleText.LYoke = "Gored" Then
                                cmbFlareDepth.Enabled = True
                            Else
                                cmbFlareDepth.Enabled = False
                            End If
                        Case Else
                            cmbFlareDepth.Enabled = True
                    End Select

                    cmbFlare.Enabled = True
            End Select
            Exit Sub
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    Friend Sub SetSkirtWaistFitOptions()
        '''*************************************************************
        '''* Set LClosure settings based on LWaist and WaistFit.
        '''**************************************************************
        Select Case udtStyle.WaistFit
            Case 1, 2
                LClosureBtns(15).Enabled = False
                LClosureBtns(0).Enabled = False
                Select Case udtStyle.LClosure
                    ' A current 0 or 15 ends as code 0 with the text "No Closure", and the button
                    ' for 0 is checked.
                    Case 0, 15 : udtStyle.LClosure = 0
                        udtStyleText.LClosure = "No Closure"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select
            Case Else
                Select Case udtStyle.LWaist
                    ' Waistline 3 reopens closure 15 for "Gathered", "Classic", "Gored" and
                    ' "Ruched", and reopens closure 0 for every style. The current closure is not
                    ' changed.
                    Case 3
                        Select Case udtStyleText.LStyle
                            Case "Gathered"
                                LClosureBtns(15).Enabled = True
                            Case "Classic", "Gored", "Ruched"
                                LClosureBtns(15).Enabled = True
                            Case Else
                                LClosureBtns(15).Enabled = False
                        End Select
                        LClosureBtns(0).Enabled = True
                    Case Else
                        LClosureBtns(15).Enabled = False
                        LClosureBtns(0).Enabled = False
                        Select Case udtStyle.LClosure
                            Case 0, 15
                                udtStyle.LClosure = 0
                                udtStyleText.LClosure = "No Closure"
                                LClosureBtns(udtStyle.LClosure).Checked = True
                        End Select
                End Select
        End Select
    End Sub
    Friend Sub SetSkirtWaistlineOptions()
        Try
            ' Reacts to a new lower waistline. It opens the drop combos, sets whether hem sweep 2
            ' and the closures are allowed, derives the waist fit, then applies the per-waistline
            ' rules.
            cmbCfDrop.Enabled = True
            cmbCbDrop.Enabled = True
            cmbSsDrop.Enabled = True
            Select Case udtStyleText.LStyle
                Case "Circle", "Jeans", "Yoked", "Knife Pleats", "Hip Hugger", "Slinky", "Inset Panel", "Tiered", "Chevron", "Puzzle", "Trouser Pleats"
                    ' This only controls the hem sweep button. The current sweep is changed to 1
                    ' only in the waistline 5, 9 and 11 cases below.
                    HemSweepBtns(2).Enabled = False
                Case Else
                    HemSweepBtns(2).Enabled = True
            End Select
            Select Case udtStyleText.LStyle
                ' The empty case leaves the closure buttons for these styles as other routines set
                ' them.
                Case "Tiered", "Handkerchief", "Knife Pleats", "Slinky", "Flounced", "Sarong", "Paper Bag", "Asymmetrical", "Eight Panel", "Swirl", "Chevron", "Side Button", "Circle"
                Case "Puzzle"
                    If udtStyle.LWaist = 3 Then
                        LClosureBtns(0).Enabled = True
                        LClosureBtns(5).Enabled = True
                    Else
                        LClosureBtns(0).Enabled = False
                        LClosureBtns(5).Enabled = False
                    End If
                Case Else
                    EnableLowerClosures(True)
            End Select
            ' Waist fit is derived from the waistline. Codes 3 and 10 give 3; every other code,
            ' for example 6, gives 1.
            Select Case udtStyle.LWaist
                Case 3, 10
                    udtStyle.WaistFit = 3
                Case Else
                    udtStyle.WaistFit = 1
            End Select
            Select Case udtStyle.LWaist
                Case 1, 6
                    ' Waistlines 1 and 6 reopen closure 16 and close 0 and 15. A current 15
                    ' becomes 0, and then any 0 becomes 4, "Back Zipper", so 15 ends at 4.
                    ' "Puzzle" is set to 5, "Side Zipper", instead.
                    LClosureBtns(16).Enabled = True
                    LClosureBtns(0).Enabled = False
                    LClosureBtns(15).Enabled = False
                    Select Case udtStyle.LClosure
                        Case 0, 15
                            udtStyle.LClosure = 0
                            udtStyleText.LClosure = "No Closure"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                    End Select
                    ' Darts reopen for these styles only when the hem sweep is not 2.
                    Select Case udtStyleText.LStyle
                        Case "Classic", "Trouser Pleats", "A-Line", "Inset Panel"
                            If udtStyle.HemlineSweep <> 2 Then
                                EnableSkirtFrontWaistDarts(True)
                                EnableSkirtBackWaistDarts(True)
                            End If
                    End Select
                    Select Case udtStyleText.LStyle
                        Case "Puzzle"
                            udtStyle.LClosure = 5
                            udtStyleText.LClosure = "Side Zipper"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                        Case Else
                            If udtStyle.LClosure = 0 Then
                                udtStyle.LClosure = 4
                                udtStyleText.LClosure = "Back Zipper"
                                LClosureBtns(udtStyle.LClosure).Checked = True
                            End If
                    End Select
                Case 2
                    ' Waistline 2 also closes closures 9 and 10. Any of 0, 9, 10 or 15 passes
                    ' through 0 and ends at 4.
                    LClosureBtns(9).Enabled = False
                    LClosureBtns(10).Enabled = False
                    LClosureBtns(15).Enabled = False
                    LClosureBtns(0).Enabled = False
                    Select Case udtStyle.LClosure
                        Case 0, 9, 10, 15
                            udtStyle.LClosure = 0
                            udtStyleText.LClosure = "No Closure"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                    End Select
                    Select Case udtStyleText.LStyle
                        Case "Classic", "A-Line", "Inset Panel"
                            If udtStyle.HemlineSweep <> 2 Then
                                EnableSkirtFrontWaistDarts(True)
                                EnableSkirtBackWaistDarts(True)
                            End If
                    End Select
                    If udtStyle.LClosure = 0 Then
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                    End If
                Case 3, 10
                    ' Unless the sweep is 2, the front and back drops are locked to the side-seam
                    ' drop. For example, a side-seam drop of 2 sets both others to 2.
                    If udtStyle.HemlineSweep <> 2 Then
                        cmbCfDrop.Enabled = False
                        cmbCbDrop.Enabled = False
                        udtSetting.CfDrop = udtSetting.SsDrop
                        udtSetting.CbDrop = udtSetting.SsDrop
                        ResetWaistDropCombos(udtSetting.CfDrop, udtSetting.CbDrop, udtSetting.SsDrop)
                    End If
                    EnableSkirtFrontWaistDarts(False)
                    EnableSkirtBackWaistDarts(False)
                    Select Case udtStyleText.LStyle
                        Case "Puzzle"
                            LClosureBtns(0).Enabled = True
                            LClosureBtns(5).Enabled = True
                        Case "Tiered", "Handkerchief", "Knife Pleats", "Slinky", "Flounced", "Sarong", "Paper Bag", "Asymmetrical", "Eight Panel", "Swirl", "Chevron", "Side Button", "Circle"
                        Case Else
                            EnableLowerClosures(True)
                    End Select
                    ' Under waistlines 3 and 10, closure 2 becomes 0, "No Closure", rather than a
                    ' zipper.
                    LClosureBtns(2).Enabled = False
                    Select Case udtStyle.LClosure
                        Case 2
                            udtStyle.LClosure = 0
                            udtStyleText.LClosure = "No Closure"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                    End Select
                    ' Both centre box pleats are cleared in the control and in udtStyle, so the
                    ' screen and the record agree.
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
                Case 7
                    ' Waistline 7 closes 0 and 2, and a current 0 or 2 ends at 0. Back darts
                    ' reopen unless the sweep is 2 or the style is "Gored".
                    LClosureBtns(2).Enabled = False
                    LClosureBtns(0).Enabled = False
                    Select Case udtStyle.LClosure
                        Case 0, 2
                            udtStyle.LClosure = 0
                            udtStyleText.LClosure = "No Closure"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                    End Select
                    EnableSkirtFrontWaistDarts(False)
                    If udtStyle.HemlineSweep <> 2 And udtStyleText.LStyle <> "Gored" Then EnableSkirtBackWaistDarts(True)
                Case 4
                    ' Waistline 4 moves a back zipper, code 4, to a front zipper, code 3. Front
                    ' darts open under the same sweep and style test as for waistline 7.
                    If udtStyle.LClosure = 4 Then
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Front Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                    End If
                    If udtStyle.HemlineSweep <> 2 And udtStyleText.LStyle <> "Gored" Then EnableSkirtFrontWaistDarts(True)
                    EnableSkirtBackWaistDarts(False)
                Case 5
                    ' Waistline 5 turns a current 0 or 2 into 4. The dart buttons close but the
                    ' counts become 1 and the length combos stay open, and sweep 2 is replaced by
                    ' 1, "Straight".
                    LClosureBtns(2).Enabled = False
                    LClosureBtns(0).Enabled = False
                    Select Case udtStyle.LClosure
                        Case 0, 2
                            udtStyle.LClosure = 4
                            udtStyleText.LClosure = "Back Zipper"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                    End Select
                    EnableSkirtFrontWaistDarts(False)
                    EnableSkirtBackWaistDarts(False)
                    udtStyle.NumFWaistDarts = 1
                    FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                    udtStyle.NumBWaistDarts = 1
                    BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                    cmbFLDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                    HemSweepBtns(2).Enabled = False
                    If udtStyle.HemlineSweep = 2 Then
                        udtStyle.HemlineSweep = 1
                        udtStyleText.HemlineSweep = "Straight"
                        HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                    End If
                Case 9
                    LClosureBtns(2).Enabled = False
                    LClosureBtns(0).Enabled = False
                    Select Case udtStyle.LClosure
                        Case 0, 2
                            udtStyle.LClosure = 4
                            udtStyleText.LClosure = "Back Zipper"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                    End Select
                    udtStyle.NumFWaistDarts = 1
                    FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                    udtStyle.NumBWaistDarts = 1
                    BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                    ' This style test runs before the sweep reset below, so a current sweep of 2
                    ' skips it even though the sweep then becomes 1.
                    Select Case udtStyleText.LStyle
                        Case "Classic", "Inset Panel"
                            If udtStyle.HemlineSweep <> 2 Then
                                EnableSkirtFrontWaistDarts(False)
                                EnableSkirtBackWaistDarts(False)
                                cmbFLDartLength.Enabled = True
                                cmbBLDartLength.Enabled = True
                            End If
                    End Select
                    HemSweepBtns(2).Enabled = False
                    If udtStyle.HemlineSweep = 2 Then
                        udtStyle.HemlineSweep = 1
                        udtStyleText.HemlineSweep = "Straight"
                        HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                    End If
                Case 11
                    ' Waistline 11 turns a current 0, 1 or 2 into 4. "A-Line" keeps its darts
                    ' closed while every other style reopens them.
                    LClosureBtns(0).Enabled = False
                    LClosureBtns(1).Enabled = False
                    LClosureBtns(2).Enabled = False
                    Select Case udtStyle.LClosure
                        Case 0, 1, 2
                            udtStyle.LClosure = 4
                            udtStyleText.LClosure = "Back Zipper"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                    End Select
                    If udtStyleText.LStyle <> "A-Line" Then
                        EnableSkirtFrontWaistDarts(True)
                        EnableSkirtBackWaistDarts(True)
                    End If
                    cmbFLDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True
                    ' The front drop drives the others. For example, a front drop of 1.25 sets
                    ' both the back and side-seam drops to 1.25, and only the front combo stays
                    ' editable.
                    cmbCfDrop.Enabled = True
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    udtSetting.CbDrop = udtSetting.CfDrop
                    udtSetting.SsDrop = udtSetting.CfDrop
                    ResetWaistDropCombos(udtSetting.CfDrop, udtSetting.CbDrop, udtSetting.SsDrop)
                    HemSweepBtns(2).Enabled = False
                    If udtStyle.HemlineSweep = 2 Then
                        udtStyle.HemlineSweep = 1
                        udtStyleText.HemlineSweep = "Straight"
                        HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                    End If
                Case 12
                    ' Waistline 12 clears both centre box pleats. A current 15 or 16 becomes 0
                    ' before those two buttons are closed. Waistline codes not listed, such as 8,
                    ' receive only the common steps above.
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
                    Select Case udtStyle.LClosure
                        Case 15, 16
                            udtStyle.LClosure = 0
                            udtStyleText.LClosure = "No Closure"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                    End Select
                    LClosureBtns(15).Enabled = False
                    LClosureBtns(16).Enabled = False
            End Select
            Exit Sub
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    Friend Sub SetSkirtNumFWaistDarts()
        ' Applies only when the waist fit is 3. The front waist dart count is zeroed only when
        ' there are no front torso darts, and the button at that count is checked, so index 0 is
        ' used when the count is zero.
        If udtStyle.WaistFit = 3 Then
            If udtStyle.NumFTorsoDarts = 0 Then udtStyle.NumFWaistDarts = 0
            FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
        End If
    End Sub
    Friend Sub SetSkirtNumBWaistDarts()
        ' Mirrors the front version for the back. It zeroes the back waist dart count only when
        ' there are no back torso darts, and only under waist fit 3.
        If udtStyle.WaistFit = 3 Then
            If udtStyle.NumBTorsoDarts = 0 Then udtStyle.NumBWaistDarts = 0
            BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
        End If
    End Sub
    ''***************************************************************************************
    '' Description:  Enables the front waist darts and it's option.
    ''***************************************************************************************
    Friend Sub EnableSkirtFrontWaistDarts(ByVal bEnabled As Boolean)
        Try
            ' Each control is tested for Nothing before use, so a missing button or combo is
            ' skipped rather than raising an error.
            If Not FWaistDartBtns(1) Is Nothing Then FWaistDartBtns(1).Enabled = bEnabled
            If Not FWaistDartBtns(2) Is Nothing Then FWaistDartBtns(2).Enabled = bEnabled
            If Not FWaistDartBtns(3) Is Nothing Then FWaistDartBtns(3).Enabled = bEnabled
            If Not cmbFLDartLength Is Nothing Then cmbFLDartLength.Enabled = bEnabled
            If Not cmbFDartPosition Is Nothing Then cmbFDartPosition.Enabled = bEnabled
            ' A count of 0 is raised to 1 whatever bEnabled is, but no button is checked for that
            ' change here.
            If udtStyle.NumFWaistDarts = 0 Then udtStyle.NumFWaistDarts = 1
            ' Disabling outside a load resets both the front and the back counts to 1. The back
            ' routine never touches counts, so callers rely on this call for both.
            If bEnabled = False And gbLoadStyle = False Then
                udtStyle.NumFWaistDarts = 1
                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                udtStyle.NumBWaistDarts = 1
                BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
            End If
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            ' Errors here are reported through GeneralErrorNoDialog, unlike the dialog-based
            ' GeneralError used by the other routines.
            GeneralErrorNoDialog(ProcName, ex)
        End Try
    End Sub
    Friend Sub EnableSkirtBackWaistDarts(ByVal bEnabled As Boolean)
        ' Changes only the enabled state of the back dart buttons and combos. Dart counts are left
        ' to EnableSkirtFrontWaistDarts.
        Try
            If Not BWaistDartBtns(1) Is Nothing Then BWaistDartBtns(1).Enabled = bEnabled
            If Not BWaistDartBtns(2) Is Nothing Then BWaistDartBtns(2).Enabled = bEnabled
            If Not BWaistDartBtns(3) Is Nothing Then BWaistDartBtns(3).Enabled = bEnabled
            If Not cmbBLDartLength Is Nothing Then cmbBLDartLength.Enabled = bEnabled
            If Not cmbBDartPosition Is Nothing Then cmbBDartPosition.Enabled = bEnabled
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralErrorNoDialog(ProcName, ex)
        End Try
    End Sub
    Friend Sub EnableSkirtPleatsByStyle()
        Try
            ' Outside a load, all five pleat check boxes are cleared and disabled, and their
            ' udtStyle flags are set to False. During a load this is skipped, so saved values and
            ' any already enabled boxes remain.
            If gbLoadStyle = False Then
                chkCfBoxPleat.Enabled = False
                chkFKickPleat.Enabled = False
                chkCbBoxPleat.Enabled = False
                chkBKickPleat.Enabled = False
                chkSfBoxPleat.Enabled = False

                chkCfBoxPleat.Checked = False
                chkFKickPleat.Checked = False
                chkCbBoxPleat.Checked = False
                chkBKickPleat.Checked = False
                chkSfBoxPleat.Checked = False

                udtStyle.CFBoxPleat = False
                udtStyle.CbBoxPleat = False
                udtStyle.FKickPleat = False
                udtStyle.BKickPleat = False
                udtStyle.SsBoxPleat = False
            End If
            ' Any hem shape other than 1 stops here, so no pleat box is opened.
            If udtStyle.HemShape <> 1 Then Exit Sub
            ' Closures 1, 2, 8 and 14 allow a back box pleat; 3, 9 and 10 add a front kick pleat;
            ' 4 allows a front box pleat and a back kick pleat; 0 and 5 allow both box pleats. For
            ' example, closure 4 with "Classic" and sweep 1 opens the front box, back kick and
            ' side box pleats.
            Select Case udtStyle.LClosure
                Case 1, 2, 8, 14
                    Select Case udtStyleText.LStyle
                        Case "Yoked"
                            ' For "Yoked", pleats open only when the yoke text is "Straight" or
                            ' "Gored".
                            Select Case udtStyleText.LYoke
                                Case "Straight", "Gored"
                                    chkCbBoxPleat.Enabled = True
                                    If udtStyle.HemlineSweep = 1 Then chkSfBoxPleat.Enabled = True
                            End Select
                        Case "Classic", "Gored", "Jeans", "Pull On", "Hip Hugger"
                            chkCbBoxPleat.Enabled = True
                            If udtStyle.HemlineSweep = 1 Then chkSfBoxPleat.Enabled = True
                        Case "Gathered", "A-Line", "Trouser Pleats"
                            chkCbBoxPleat.Enabled = True
                    End Select
                Case 3, 9, 10
                    Select Case udtStyleText.LStyle
                        Case "Yoked"
                            Select Case udtStyleText.LYoke
                                Case "Straight", "Gored"
                                    chkCbBoxPleat.Enabled = True
                                    chkFKickPleat.Enabled = True
                                    If udtStyle.HemlineSweep = 1 Then chkSfBoxPleat.Enabled = True
                            End Select
                        Case "Classic", "Gored", "Jeans", "Pull On", "Hip Hugger"
                            chkCbBoxPleat.Enabled = True
                            chkFKickPleat.Enabled = True
                            If udtStyle.HemlineSweep = 1 Then chkSfBoxPleat.Enabled = True
                        Case "Gathered", "A-Line", "Trouser Pleats"
                            chkCbBoxPleat.Enabled = True
                            chkFKickPleat.Enabled = True
                    End Select
                Case 4
                    Select Case udtStyleText.LStyle
                        Case "Yoked"
                            Select Case udtStyleText.LYoke
                                Case "Straight", "Gored"
                                    chkCfBoxPleat.Enabled = True
                                    chkBKickPleat.Enabled = True
                                    If udtStyle.HemlineSweep = 1 Then chkSfBoxPleat.Enabled = True
                            End Select
                        Case "Classic", "Gored", "Jeans", "Pull On", "Hip Hugger"
                            chkCfBoxPleat.Enabled = True
                            chkBKickPleat.Enabled = True
                            If udtStyle.HemlineSweep = 1 Then chkSfBoxPleat.Enabled = True
                        Case "Gathered", "A-Line", "Trouser Pleats"
                            chkCfBoxPleat.Enabled = True
                            chkBKickPleat.Enabled = True
                        Case "Asymmetrical", "Inset Panel"
                            chkBKickPleat.Enabled = True
                    End Select
                Case 0, 5
                    Select Case udtStyleText.LStyle
                        Case "Classic", "Gored", "Jeans", "Pull On", "Hip Hugger"
                            chkCfBoxPleat.Enabled = True
                            chkCbBoxPleat.Enabled = True
                            If udtStyle.HemlineSweep = 1 Then chkSfBoxPleat.Enabled = True
                        Case "Gathered", "A-Line", "Trouser Pleats"
                            chkCfBoxPleat.Enabled = True
                            chkCbBoxPleat.Enabled = True
                    End Select
            End Select

            ' This runs after the closure rules. It removes the back kick pleat that closure 4
            ' would otherwise open for "Gathered".
            Select Case udtStyleText.LStyle
                Case "Gathered"
                    chkBKickPleat.Enabled = False
            End Select
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            ' As in the other routines, the method name and the exception go to GeneralError. Any
            ' pleat boxes not yet processed keep their current state.
            GeneralError(ProcName, ex)
        End Try
    End Sub
End Module
