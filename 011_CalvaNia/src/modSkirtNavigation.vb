' Keeps the skirt option controls consistent with the chosen style, lower waistline, lower
' closure, yoke, gore count, inset pleats and hem sweep. It does this by enabling or disabling
' buttons and combos, and by correcting the shared udtStyle, udtStyleText and udtSetting values
' when a selection is no longer allowed. ResetSkirtStyles is the full pass:
' EnableSkirtStyleSettings sets a mostly-disabled baseline, the By-Style routines reopen what a
' style allows, and EnableInitialSkirtStyleSettings runs last so its per-style choices win. The
' Set routines each react to one changed option and call back into the others, so one control can
' be switched several times in a pass and only the last write counts. A numeric code is mirrored
' by a text field and by checking the button at the same index, and corrections keep all three in
' step; when gbLoadStyle is True many resets to defaults are skipped.
Imports DevExpress.XtraEditors
Imports System.Math

''' <summary>
''' State is shared through module-level globals, such as udtStyle, udtStyleText, udtSetting, the
''' combos, and control arrays like LClosureBtns and WaistBtns indexed by option code, so most
''' routines here take no parameters.
''' </summary>
Module modSkirtNavigation
    ''' <summary>
    ''' Full re-evaluation of every skirt option after a style change. EnableSkirtStyleSettings
    ''' first puts controls into a baseline, the By-Style routines then open what the style permits,
    ''' and SetSkirtWaistlineOptions adjusts closures and darts for the waistline.
    ''' EnableInitialSkirtStyleSettings comes last, so its settings, such as A-Line's two darts and
    ''' flared sweep, are the ones left standing. An exception stops the remaining steps and is
    ''' reported through GeneralError with this method's name.
    ''' </summary>
    Friend Sub ResetSkirtStyles()
        Try

            EnableSkirtStyleSettings()
            EnableSkirtWaistlinesByStyle()
            EnableSkirtClosuresByStyle()
            EnableHemSweepByStyle()
            EnableSkirtDartsByStyle()                                           'disable darts based on style
            SetSkirtWaistlineOptions()                                          'set waist options, drops, etc
            ' Hem shape and hem treatment are re-derived only while their gb flags are False; once
            ' a flag is set, the current hem choice is kept through the reset.
            If gbSetHemShape = False Then EnableHemShapeByStyle()
            If gbSetHemTreatment = False Then EnableHemlineTreatmentByStyle()   'disable hemline treatments based on style
            EnableCenterExtensionByStyle()
            EnableTrainsByStyle()
            ' Reads udtStyle.HemShape and udtStyle.LClosure, which the waistline pass above may
            ' already have changed. It leaves every pleat box disabled unless the hem shape is 1.
            EnableSkirtPleatsByStyle()
            EnableInitialSkirtStyleSettings()

        Catch ex As Exception
            ' The method name comes from reflection, so the error report names the routine that
            ' failed.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Applies per-style exceptions on top of the baseline from EnableSkirtStyleSettings. It mostly
    ''' reopens controls the baseline switched off (pleat width, gathers, gores, insets, tiers,
    ''' flounces) or turns off ones it left on (hip depth, flare), and for a few styles it also
    ''' forces model values. Styles with no Case keep what earlier routines produced. Because
    ''' ResetSkirtStyles calls it last, anything written here overrides the waistline and closure
    ''' passes that ran before it.
    ''' </summary>
    Friend Sub EnableInitialSkirtStyleSettings()
        Select Case udtStyleText.LStyle
            Case "Trouser Pleats", "Box Pleats"
                cmbPleatWidth.Enabled = True

            Case "Pleated"
                ' Pleated opens pleat width only when the length code is 1 and the garment type is
                ' 3; both tests are evaluated, and neither has side effects.
                If udtStyle.ULength = 1 And giGarmentType = 3 Then cmbPleatWidth.Enabled = True

            Case "Gathered"
                cmbSkirtGathers.Enabled = True
                cmbHipDepth.Enabled = False

            Case "Gored"
                ' Length code 3 locks the gore count to 1 and checks GoreBtns(1) without enabling
                ' the gore buttons, so 2 cannot be picked. Any other length reopens both gore
                ' buttons that EnableSkirtStyleSettings disabled.
                Select Case udtStyle.ULength
                    Case 3
                        udtStyle.NumGores = 1
                        GoreBtns(udtStyle.NumGores).Checked = True
                    Case Else
                        GoreBtns(1).Enabled = True
                        GoreBtns(2).Enabled = True
                End Select

            ' Circle, Handkerchief and Eight Panel turn off hip depth, flare, hip ease, flare
            ' depth and gathers together.
            Case "Circle", "Handkerchief", "Eight Panel"
                cmbHipDepth.Enabled = False
                cmbFlare.Enabled = False
                cmbHipEase.Enabled = False
                cmbFlareDepth.Enabled = False
                cmbSkirtGathers.Enabled = False
                cmbHipDepth.Enabled = False

            Case "Jeans"
                ' Caps udtSetting.PktDepth at 5.0, so 6.25 becomes 5.0 and 4.5 is left alone. Only
                ' the stored value changes; no combo is refreshed here.
                If udtSetting.PktDepth > 5.0# Then udtSetting.PktDepth = 5.0#

            Case "Yoked"
                ' Reopens the yoke controls that EnableSkirtStyleSettings hid with
                ' EnableSkirtYokeStyles(False), and pins the gore count to 1 with its button
                ' checked.
                EnableSkirtYokeStyles(True)
                cmbHipDepth.Enabled = False
                udtStyle.NumGores = 1
                GoreBtns(udtStyle.NumGores).Checked = True

            Case "Knife Pleats"                                                 'initialize knife pleat settings for width, pleats, and extension
                cmbHipDepth.Enabled = False
                cmbNumPleats.Enabled = True
                cmbPleatWidth.Enabled = True

            Case "A-Line"
                cmbFlare.Enabled = False
                ' A-Line always leaves a ResetSkirtStyles pass with sweep code 2 (text "Flared")
                ' and two front and two back waist darts. This overrides any dart counts that
                ' EnableSkirtFrontWaistDarts or SetSkirtWaistlineOptions set earlier in the pass.
                udtStyle.HemlineSweep = 2
                udtStyleText.HemlineSweep = "Flared"
                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                udtStyle.NumFWaistDarts = 2
                udtStyle.NumBWaistDarts = 2
                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True

            Case "Inset Hem"
                ' Inset Hem reopens both inset buttons that the baseline disabled.
                InsetBtns(1).Enabled = True
                InsetBtns(2).Enabled = True

            Case "Tiered"
                TierBtns(1).Enabled = True
                TierBtns(2).Enabled = True
                TierBtns(3).Enabled = True
                cmbHipDepth.Enabled = False
                cmbSkirtGathers.Enabled = True

            Case "Paper Bag", "Asymmetrical", "Sarong"
                ' For garment type 8 these styles lose belt loops; for other types chkBeltLoops
                ' keeps the state earlier code gave it.
                If giGarmentType = 8 Then
                    chkBeltLoops.Enabled = False
                End If

            Case "Flounced"
                ' Flounced reopens all three tier buttons and all five flounce buttons, turns hip
                ' depth off and, on garment type 8, disables belt loops.
                TierBtns(1).Enabled = True
                TierBtns(2).Enabled = True
                TierBtns(3).Enabled = True
                SkirtFlounceBtns(1).Enabled = True
                SkirtFlounceBtns(2).Enabled = True
                SkirtFlounceBtns(3).Enabled = True
                SkirtFlounceBtns(4).Enabled = True
                SkirtFlounceBtns(5).Enabled = True
                cmbHipDepth.Enabled = False
                If giGarmentType = 8 Then
                    chkBeltLoops.Enabled = False
                End If

            Case "Chevron"
                ' Chevron reopens the tiers but keeps hip depth and gathers as the baseline left
                ' them.
                TierBtns(1).Enabled = True
                TierBtns(2).Enabled = True
                TierBtns(3).Enabled = True

            Case "Scarf Hem"
                ' Scarf Hem offers flare depth without flare. On garment type 8 it also disables
                ' the side-seam movement combo that EnableSkirtStyleSettings enabled for that
                ' type.
                cmbHipDepth.Enabled = False
                cmbFlareDepth.Enabled = True
                cmbFlare.Enabled = False

                If giGarmentType = 8 Then
                    cmbSsMove.Enabled = False
                End If
        End Select

        ' Lower yoke depth is decided in a second Select so that it applies to every style,
        ' including those with no Case above. In ResetSkirtStyles this also overrides the
        ' cmbLYokeDepth enable that SetSkirtWaistlineOptions gives waistline 9.
        Select Case udtStyleText.LStyle
            Case "Yoked", "Tiered", "Chevron", "Stretch Yoke", "Princess with Inset Panel", "Inset Panel"
                cmbLYokeDepth.Enabled = True
            Case Else
                cmbLYokeDepth.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Baseline pass. It hides the yoke controls, resets the pocket to code 0 ("No Pocket"), and
    ''' disables the gore, inset, tier, flounce, pleat, gather, kick-pleat and lower-yoke controls,
    ''' so the later By-Style routines only need to enable what a style allows. Garment type 8 also
    ''' gets its drop and movement combos and waist options opened, and garment type 3 has its own
    ''' wrap-shape test.
    ''' </summary>
    Friend Sub EnableSkirtStyleSettings()
        EnableSkirtYokeStyles(False)                                        'show yoke settings only for wb yoked styles

        Select Case giGarmentType
            Case 8
                ' For garment type 8 the wrap-shape controls are turned off unless lower closure
                ' code 2 is selected; closure 2 is the code the other routines tie to
                ' EnableSkirtWrapShape(True).
                If udtStyle.LClosure <> 2 Then EnableSkirtWrapShape(False)
                cmbCfDrop.Enabled = True
                cmbCbDrop.Enabled = True
                cmbSsDrop.Enabled = True

                ' Drops revert to the udtDefault values only when gbLoadStyle is False, so a
                ' loaded style keeps its own drops. The call passes the front, back and side
                ' values in that order, as every other call here does.
                If gbLoadStyle = False Then ResetWaistDropCombos(udtDefault.CfDrop, udtDefault.CbDrop, udtDefault.SsDrop)
                cmbSsMove.Enabled = True
                If gbLoadStyle = False Then udtSetting.SSMove = udtDefault.SSMove
                ' Shows the movement in display units: SSMove times udtGlobal.dUnits, rounded to
                ' udtGlobal.RoundUnits decimals. For example, 0.75 with dUnits 2 and RoundUnits 1
                ' shows "1.5". Math.Round rounds exact midpoints to the even digit.
                cmbSsMove.Text = Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString       'show waist movement settings

            Case 3
                ' For garment type 3 the wrap shape stays available only when the numeric style
                ' code udtStyle.LStyle is 18; every other code disables it.
                If udtStyle.LStyle <> 18 Then EnableSkirtWrapShape(False)

        End Select

        ' Every style change puts the pocket back to code 0 and checks LPockets(0), whatever
        ' gbLoadStyle is.
        udtStyle.LPocket = 0
        udtStyleText.LPocket = "No Pocket"
        LPockets(udtStyle.LPocket).Checked = True

        ' Train style buttons 0 and 2 stay enabled while 1 is disabled. Train style 1 is reopened
        ' later by SetSkirtGores (one gore) and by SetSkirtWaistlineOptions (waistlines other than
        ' 5 and 9). The train hem and train waist buttons all start disabled.
        TrainStyleBtns(0).Enabled = True
        TrainStyleBtns(1).Enabled = False
        TrainStyleBtns(2).Enabled = True

        TrainHemBtns(1).Enabled = False
        TrainHemBtns(2).Enabled = False
        TrainHemBtns(3).Enabled = False

        TrainWaistBtns(1).Enabled = False
        TrainWaistBtns(2).Enabled = False
        TrainWaistBtns(3).Enabled = False

        ' A selected train style 1 cannot stay selected once its button is disabled, so the code,
        ' text and check all move to 0 "No Train".
        If udtStyle.TrainStyle = 1 Then
            udtStyle.TrainStyle = 0
            udtStyleText.TrainStyle = "No Train"
            TrainStyleBtns(0).Checked = True
        End If

        InsetBtns(1).Enabled = False                        'disable inset settings for non inset hems
        InsetBtns(2).Enabled = False

        GoreBtns(1).Enabled = False                         'disable gore settings for non gored styles
        GoreBtns(2).Enabled = False

        TierBtns(1).Enabled = False
        TierBtns(2).Enabled = False
        TierBtns(3).Enabled = False

        SkirtFlounceBtns(1).Enabled = False
        SkirtFlounceBtns(2).Enabled = False
        SkirtFlounceBtns(3).Enabled = False
        SkirtFlounceBtns(4).Enabled = False
        SkirtFlounceBtns(5).Enabled = False

        cmbLYokeDepth.Enabled = False                       'disable lower yoke depth for skirts
        ' Hip depth is switched on here so that EnableInitialSkirtStyleSettings can turn it off
        ' per style. The pleat and gather combos start off for the opposite reason.
        cmbHipDepth.Enabled = True
        cmbNumPleats.Enabled = False                        'disable knife pleat settings
        cmbPleatWidth.Enabled = False
        cmbSkirtGathers.Enabled = False

        cmbKickPleat.Enabled = False                        'disable kick pleat option

        ' Garment type 8 starts with the button combo disabled, and SetSkirtClosureOptions reopens
        ' it for closures 1 and 2. Low waist, waistband and belt loops start enabled.
        If giGarmentType = 8 Then
            cmbButton.Enabled = False
            cmbLowWaist.Enabled = True
            cmbWaistband.Enabled = True
            chkBeltLoops.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Chooses which lower-closure buttons a style allows, using EnableLowerClosures(True/False) as
    ''' a base and then switching single LClosureBtns indexes. When the selected closure becomes
    ''' unavailable it is moved to 4 with text "Back Zipper". Styles not named in any Case leave the
    ''' closure buttons unchanged. SetSkirtWaistlineOptions calls this again for most waistlines, so
    ''' it can reopen buttons that the waistline cases closed.
    ''' </summary>
    Friend Sub EnableSkirtClosuresByStyle()
        'enable closures after styles
        Select Case udtStyleText.LStyle
            Case "Classic", "Gored", "Scarf Hem",
                 "Trouser Pleats", "Box Pleats", "Jeans", "Yoked", "Hip Hugger", "A-Line", "Inset Hem"
                EnableLowerClosures(True)

            Case "Gathered"
                EnableLowerClosures(True)
                LClosureBtns(21).Enabled = False
                LClosureBtns(22).Enabled = False

                ' Only a selected 21 or 22 is moved to 4. This happens even when gbLoadStyle is
                ' True, unlike the Circle and pleat cases below.
                Select Case udtStyle.LClosure
                    Case 21, 22
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select

            Case "Circle", "Handkerchief"
                EnableLowerClosures(False)                                          'disable closures for seamless circle/ handkerchief skirts
                ' Circle and Handkerchief offer only closures 1, 3, 4 and 5.
                LClosureBtns(1).Enabled = True
                LClosureBtns(3).Enabled = True
                LClosureBtns(4).Enabled = True
                LClosureBtns(5).Enabled = True
                ' The default of closure 4 applies only when gbLoadStyle is False; a style being
                ' loaded keeps its stored closure.
                If gbLoadStyle = False Then
                    udtStyle.LClosure = 4
                    udtStyleText.LClosure = "Back Zipper"
                    LClosureBtns(udtStyle.LClosure).Checked = True
                End If

            Case "Tiered"
                ' Tiered reopens no individual closure button after EnableLowerClosures(False),
                ' and sets code 4 whether or not a style is loading.
                EnableLowerClosures(False)
                udtStyle.LClosure = 4
                udtStyleText.LClosure = "Back Zipper"
                LClosureBtns(udtStyle.LClosure).Checked = True

            Case "Knife Pleats", "Slinky", "Chevron", "Flounced", "Eight Panel"
                EnableLowerClosures(False)
                ' This group offers only closures 4 and 5.
                LClosureBtns(4).Enabled = True                           'enable side/back zipper for knife/ kick/ slinky pleats
                LClosureBtns(5).Enabled = True
                If gbLoadStyle = False Then
                    udtStyle.LClosure = 4
                    udtStyleText.LClosure = "Back Zipper"
                    LClosureBtns(udtStyle.LClosure).Checked = True
                End If

            Case "Princess with Inset Panel", "Inset Panel"
                EnableLowerClosures(False)
                ' The inset-panel styles offer closures 0, 4 and 5.
                LClosureBtns(0).Enabled = True
                LClosureBtns(4).Enabled = True
                LClosureBtns(5).Enabled = True

                If gbLoadStyle = False Then
                    udtStyle.LClosure = 4
                    udtStyleText.LClosure = "Back Zipper"
                    LClosureBtns(udtStyle.LClosure).Checked = True
                End If

            Case "Pull On"
                ' Pull On keeps the full closure set except codes 1 and 2; a selected 1 or 2
                ' becomes 4.
                EnableLowerClosures(True)
                LClosureBtns(1).Enabled = False
                LClosureBtns(2).Enabled = False
                Select Case udtStyle.LClosure
                    Case 1, 2
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select

            Case "Paper Bag", "Asymmetrical", "Sarong"
                ' These styles reopen no closure button, and default to 4 only when gbLoadStyle is
                ' False.
                EnableLowerClosures(False)
                If gbLoadStyle = False Then
                    udtStyle.LClosure = 4
                    udtStyleText.LClosure = "Back Zipper"
                    LClosureBtns(udtStyle.LClosure).Checked = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Restricts lower closures by the waistline code udtStyle.LWaist, and for waistline 3 also by
    ''' style text and udtStyle.WaistFit. It first enables closures 0 to 5, 9, 10 and 22 and
    ''' disables 21. Each waistline case then disables what it forbids and moves an unavailable
    ''' selection to a fallback, taking the text from that button's caption. WaistFit is derived
    ''' from LWaist in SetSkirtWaistlineOptions, so that value needs to be current when this runs.
    ''' Waistline codes with no Case keep the starting set.
    ''' </summary>
    Friend Sub EnableLowerClosuresByWaistline()
        LClosureBtns(0).Enabled = True

        LClosureBtns(1).Enabled = True
        LClosureBtns(2).Enabled = True
        LClosureBtns(3).Enabled = True
        LClosureBtns(4).Enabled = True
        LClosureBtns(5).Enabled = True
        LClosureBtns(9).Enabled = True
        LClosureBtns(10).Enabled = True

        LClosureBtns(21).Enabled = False

        LClosureBtns(22).Enabled = True
        ' Outside waistline 3, closure 21 is never enabled in this routine. A selected 21 falls
        ' back to 0, and the text is copied from LClosureBtns(0).Text.
        If udtStyle.LWaist <> 3 Then
            LClosureBtns(21).Enabled = False
            Select Case udtStyle.LClosure
                Case 21
                    udtStyle.LClosure = 0
                    udtStyleText.LClosure = LClosureBtns(udtStyle.LClosure).Text
                    LClosureBtns(0).Checked = True
            End Select
        End If

        Select Case udtStyle.LWaist
            ' These waistlines disable closure 0 (except for Pull On), and a selected 0 moves to
            ' 4. The two statements after "Case 0 :" belong to that case, so the text and check
            ' change only when that move happens.
            Case 1, 2, 6, 8, 9
                If udtStyleText.LStyle <> "Pull On" Then LClosureBtns(0).Enabled = False
                Select Case udtStyle.LClosure
                    Case 0 : udtStyle.LClosure = 4
                        udtStyleText.LClosure = LClosureBtns(udtStyle.LClosure).Text
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select

            Case 4
                ' Waistline 4 forbids closure 4 and substitutes 3.
                LClosureBtns(4).Enabled = False
                Select Case udtStyle.LClosure
                    Case 4
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = LClosureBtns(udtStyle.LClosure).Text
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select

            Case 7, 12, 13
                ' Waistlines 7, 12 and 13 disable closures 1, 2, 3, 9 and 10; a selected one
                ' becomes 4.
                LClosureBtns(1).Enabled = False
                LClosureBtns(2).Enabled = False
                LClosureBtns(3).Enabled = False
                LClosureBtns(9).Enabled = False
                LClosureBtns(10).Enabled = False
                Select Case udtStyle.LClosure
                    Case 1, 2, 3, 9, 10
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = LClosureBtns(udtStyle.LClosure).Text
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select

            Case 3                                                              'disable closure for pant/ skirt with no sideseam
                LClosureBtns(0).Enabled = True
                LClosureBtns(21).Enabled = True

                ' For the listed styles, closure 22 is removed on waistline 3, and a selected 22
                ' becomes 4.
                Select Case udtStyleText.LStyle
                    Case "Side Placket", "Stretch Yoke", "Pegged", "Side Panel", "Leggings", "No Sideseam", "Dojo Pants", "Sweat Pants",
                        "Wrap Shorts", "Hip Huggers", "Classic Jeans", "Contoured", "Tiered", "Puzzle"
                        LClosureBtns(22).Enabled = False
                        Select Case udtStyle.LClosure
                            Case 22
                                udtStyle.LClosure = 4
                                udtStyleText.LClosure = LClosureBtns(udtStyle.LClosure).Text
                                LClosureBtns(udtStyle.LClosure).Checked = True
                        End Select
                End Select

                ' On waistline 3, closure 21 depends on fit. With WaistFit 2 it stays enabled
                ' except for the listed styles, which lose it and fall back to 0. With any other
                ' WaistFit it is disabled.
                If udtStyle.WaistFit = 2 Then
                    Select Case udtStyleText.LStyle
                        Case "Culottes", "Puzzle", "Tiered", "No Sideseam", "Running Shorts", "Boxers", "Bloomers", "Tights"
                            LClosureBtns(21).Enabled = False
                            Select Case udtStyle.LClosure
                                Case 21
                                    udtStyle.LClosure = 0
                                    udtStyleText.LClosure = LClosureBtns(udtStyle.LClosure).Text
                                    LClosureBtns(udtStyle.LClosure).Checked = True
                            End Select
                        Case Else
                            If udtStyle.LWaist = 3 Then LClosureBtns(21).Enabled = True
                    End Select
                Else
                    LClosureBtns(21).Enabled = False
                End If

            Case 5, 11
                ' Waistlines 5 and 11 remove closures 9 and 10, falling back to 4.
                LClosureBtns(9).Enabled = False
                LClosureBtns(10).Enabled = False

                Select Case udtStyle.LClosure
                    Case 9, 10
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = LClosureBtns(udtStyle.LClosure).Text
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select

        End Select
    End Sub

    ''' <summary>
    ''' Reacts to a change of lower closure. It starts with the button combo and wrap shape off,
    ''' refreshes pleats, and refreshes the hem treatment when the hem shape is 1. It then reopens
    ''' the button combo for closures 1 and 2, and the wrap shape for closure 2 on styles other than
    ''' Yoked. Closures 1, 2, 9 and 10 also force the hem shape to 1 ("Straight") and disable hem
    ''' shape 8.
    ''' </summary>
    Friend Sub SetSkirtClosureOptions()
        Try

            cmbButton.Enabled = False                                   'disable closure stepper for non button styles
            EnableSkirtWrapShape(False)
            ' Pleat availability depends on udtStyle.LClosure, so it is refreshed on every closure
            ' change. When gbLoadStyle is False, this also clears all pleat checkboxes and their
            ' udtStyle flags.
            EnableSkirtPleatsByStyle()

            If udtStyle.HemShape = 1 Then
                If gbSetHemTreatment = False Then EnableHemlineTreatmentByStyle()
            End If

            Select Case udtStyle.LClosure
                ' With these closures, hem shape 8 is unavailable and any hem shape is reset to 1.
                ' For other closures, button 8 is reopened but the hem shape is left alone.
                Case 1, 2, 9, 10
                    HemShapeBtns(8).Enabled = False
                    udtStyle.HemShape = 1
                    udtStyleText.HemShape = "Straight"
                    HemShapeBtns(udtStyle.HemShape).Checked = True
                Case Else
                    HemShapeBtns(8).Enabled = True
            End Select

            Select Case udtStyle.LClosure
                Case 1, 2
                    cmbButton.Enabled = True                            'show button menu
            End Select

            ' The empty Yoked case keeps the wrap shape disabled for yoked styles; every other
            ' style with closure 2 gets it back.
            If udtStyle.LClosure = 2 Then
                Select Case udtStyleText.LStyle
                    Case "Yoked"
                    Case Else
                        EnableSkirtWrapShape(True)
                End Select
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets which waist-dart controls each style allows through EnableSkirtFrontWaistDarts and
    ''' EnableSkirtBackWaistDarts, then reopens individual combos. The order inside a case matters:
    ''' when disabling outside gbLoadStyle, the front helper resets both dart counts to 1, and both
    ''' helpers disable the length and position combos. Explicit counts or combo enables therefore
    ''' have to come after the helper calls. Styles not listed keep the dart controls as they were.
    ''' </summary>
    Friend Sub EnableSkirtDartsByStyle()
        Select Case udtStyleText.LStyle
            Case "Classic", "Yoked", "Inset Hem", "Flounced", "Scarf Hem"
                EnableSkirtFrontWaistDarts(True)
                EnableSkirtBackWaistDarts(True)

            Case "Trouser Pleats"
                EnableSkirtFrontWaistDarts(True)
                EnableSkirtBackWaistDarts(True)
                ' Trouser Pleats allows only one or two front darts, so button 3 is turned off
                ' after the helper enabled it.
                FWaistDartBtns(3).Enabled = False

            Case "Box Pleats"
                EnableSkirtFrontWaistDarts(False)
                EnableSkirtBackWaistDarts(False)
                ' Box Pleats has no dart buttons, but the dart-length combos come back on after
                ' the helpers disabled them.
                cmbFLDartLength.Enabled = True
                cmbBLDartLength.Enabled = True

            Case "Gathered", "Circle", "Handkerchief", "Jeans", "Knife Pleats", "Pull On",
                "Hip Hugger", "Slinky", "Handkerchief", "Tiered", "Paper Bag", "Sarong", "Asymmetrical",
                "Eight Panel", "Chevron", "Crinoline", "Petticoat", "Hoop Skirt", "Dirndl"
                EnableSkirtFrontWaistDarts(False)
                EnableSkirtBackWaistDarts(False)

            Case "Gored"
                EnableSkirtFrontWaistDarts(False)
                EnableSkirtBackWaistDarts(False)
                ' Gored reopens only the dart-position combos. With two gores, the front helper
                ' has already set both counts to 2 even though it was disabling.
                cmbFDartPosition.Enabled = True
                cmbBDartPosition.Enabled = True

            Case "A-Line"
                EnableSkirtFrontWaistDarts(False)
                EnableSkirtBackWaistDarts(False)
                ' The counts are set to 2 after EnableSkirtFrontWaistDarts(False), which would
                ' otherwise leave them at 1 on a fresh style change.
                udtStyle.NumFWaistDarts = 2
                FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                udtStyle.NumBWaistDarts = 2
                BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                cmbFLDartLength.Enabled = True                              'enable side darts for flair
                cmbBLDartLength.Enabled = True

            Case "Princess with Inset Panel", "Inset Panel"
                ' Front darts are off and back darts on. When gbLoadStyle is False the front
                ' helper still resets the back count to 1.
                EnableSkirtFrontWaistDarts(False)
                EnableSkirtBackWaistDarts(True)
        End Select
    End Sub

    ''' <summary>
    ''' Works in two passes on the style text. The first sets the waist-drop and side-seam movement
    ''' combos: fixed drops for Jeans and Hip Hugger, zero and locked drops for the elastic-waist
    ''' list, and enabled combos for everything else. The second sets which waistline buttons are
    ''' available, using EnableWaistlines(True/False) as a base with single WaistBtns overrides
    ''' after it. Drops are written to udtSetting without checking gbLoadStyle.
    ''' </summary>
    Friend Sub EnableSkirtWaistlinesByStyle()
        Select Case udtStyleText.LStyle
            Case "Jeans"
                ' Jeans sets all three drops to 1.5 and Hip Hugger sets them to 3.0.
                ' ResetWaistDropCombos then refreshes the combos from those values.
                udtSetting.SsDrop = 1.5
                udtSetting.CfDrop = 1.5
                udtSetting.CbDrop = 1.5
                ResetWaistDropCombos(udtSetting.CfDrop, udtSetting.CbDrop, udtSetting.SsDrop)                      'reset drops
            Case "Hip Hugger"
                udtSetting.SsDrop = 3.0#
                udtSetting.CfDrop = 3.0#
                udtSetting.CbDrop = 3.0#
                ResetWaistDropCombos(udtSetting.CfDrop, udtSetting.CbDrop, udtSetting.SsDrop)
            Case "Gathered", "Circle", "Handkerchief", "Knife Pleats", "Paper Bag", "Asymmetrical",
                "Eight Panel", "Sarong", "Crinoline", "Petticoat", "Hoop Skirt", "Dirndl"
                'disable drop/ sweep menus for elastic waist
                cmbSsMove.Enabled = False
                cmbCfDrop.Enabled = False
                cmbCbDrop.Enabled = False
                cmbSsDrop.Enabled = False

                ' The elastic-waist styles get all three drops set to 0.0 through the combo reset.
                ResetWaistDropCombos(0.0#, 0.0#, 0.0#)

            Case Else
                ' The combos are reopened here so that leaving an elastic-waist style restores
                ' them. Jeans and Hip Hugger take neither this branch nor the disable branch, so
                ' their combos keep their previous enabled state.
                cmbSsMove.Enabled = True
                cmbCfDrop.Enabled = True
                cmbCbDrop.Enabled = True
                cmbSsDrop.Enabled = True
        End Select

        'enable waistlines after styles
        Select Case udtStyleText.LStyle
            Case "Classic"
                EnableWaistlines(True)

            Case "Inset Hem"
                EnableWaistlines(True)
                ' Inset Hem gets every waistline except 9.
                WaistBtns(9).Enabled = False

            ' These styles get no waistline buttons at all.
            Case "Paper Bag", "Sarong", "Asymmetrical", "Eight Panel",
                "Crinoline", "Petticoat", "Hoop Skirt", "Dirndl"
                EnableWaistlines(False)

            Case "Trouser Pleats"                                                           'disable casing for pleat styles
                EnableWaistlines(False)
                WaistBtns(1).Enabled = True
                WaistBtns(2).Enabled = True
                WaistBtns(4).Enabled = True
                WaistBtns(6).Enabled = True
            ' Box Pleats, Hip Hugger, Slinky and Chevron offer only waistlines 1, 2 and 6.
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

            Case "Gored"
                EnableWaistlines(True)
                ' Gored removes waistlines 5, 8, 9 and 11 from the full set.
                WaistBtns(8).Enabled = False
                WaistBtns(5).Enabled = False
                WaistBtns(9).Enabled = False
                WaistBtns(11).Enabled = False

            Case "A-Line"
                ' A-Line removes waistlines 3, 4, 5, 7, 8, 9 and 11 from the full set.
                EnableWaistlines(True)
                WaistBtns(3).Enabled = False
                WaistBtns(4).Enabled = False
                WaistBtns(7).Enabled = False
                WaistBtns(8).Enabled = False
                WaistBtns(5).Enabled = False
                WaistBtns(9).Enabled = False
                WaistBtns(11).Enabled = False

            ' These styles offer only waistlines 1 and 6.
            Case "Circle", "Handkerchief", "Jeans", "Knife Pleats"
                EnableWaistlines(False)
                WaistBtns(1).Enabled = True
                WaistBtns(6).Enabled = True

            Case "Princess with Inset Panel", "Inset Panel"
                EnableWaistlines(False)
                WaistBtns(1).Enabled = True
                WaistBtns(3).Enabled = True
                WaistBtns(6).Enabled = True

            Case "Yoked"                                                                    'disable casing, elastic for yoke styles
                EnableWaistlines(True)
                WaistBtns(5).Enabled = False
                WaistBtns(9).Enabled = False

            Case "Pull On"
                ' Pull On offers no waistline choice and forces code 3 with text "Full Elastic",
                ' whatever gbLoadStyle is.
                EnableWaistlines(False)
                udtStyle.LWaist = 3
                udtStyleText.LWaistline = "Full Elastic"
                WaistBtns(udtStyle.LWaist).Checked = True

            ' Tiered and Flounced offer waistlines 1, 2, 3 and 6.
            Case "Tiered", "Flounced"
                EnableWaistlines(False)
                WaistBtns(1).Enabled = True
                WaistBtns(2).Enabled = True
                WaistBtns(3).Enabled = True
                WaistBtns(6).Enabled = True

            Case "Scarf Hem"
                EnableWaistlines(True)
                WaistBtns(9).Enabled = False

        End Select
    End Sub

    ''' <summary>
    ''' Reacts to the yoke type udtStyle.LYoke for garment types 3 and 8. The gather and pleat
    ''' combos start disabled. Yokes 1 and 3 then open hem sweep and shape, 2 opens gathers, 4 opens
    ''' pleat count and width, and 5 to 7 only disable the hem options. Type 8 also decides the
    ''' closures and centre extensions. Other garment types are untouched; unlisted yoke codes only
    ''' get the three combos disabled.
    ''' </summary>
    Friend Sub SetSkirtYokeOptions()
        Select Case giGarmentType
            Case 3
                cmbSkirtGathers.Enabled = False
                cmbNumPleats.Enabled = False
                cmbPleatWidth.Enabled = False

                Select Case udtStyle.LYoke
                    Case 1                                                              'enable hemshapes/ sweeps for yoked styles
                        EnableHemlineSweep(True)
                        EnableHemShape(True)
                    Case 3
                        EnableHemlineSweep(True)
                        EnableHemShape(True)
                        HemShapeBtns(8).Enabled = False
                        HemShapeBtns(9).Enabled = False
                        ' Hem shapes 8 and 9 are unavailable with yoke 3, so a selected 8 or 9
                        ' becomes 1 ("Straight"). For example, HemShape 9 becomes 1 and
                        ' HemShapeBtns(1) is checked.
                        If udtStyle.HemShape = 8 Or udtStyle.HemShape = 9 Then
                            udtStyle.HemShape = 1
                            udtStyleText.HemShape = "Straight"
                            HemShapeBtns(udtStyle.HemShape).Checked = True
                        End If
                    Case 2                                                              'disable hemshapes/ sweeps for gathered styles
                        EnableHemlineSweep(False)
                        EnableHemShape(False)
                        cmbSkirtGathers.Enabled = True                                  'enable gather style for gathered skirt yoke
                    Case 4
                        EnableHemlineSweep(False)
                        EnableHemShape(False)                                           'disable hemshapes/ sweeps for pleated styles
                        cmbNumPleats.Enabled = True
                        cmbPleatWidth.Enabled = True
                    Case 5, 6, 7
                        EnableHemlineSweep(False)
                        EnableHemShape(False)
                End Select

            Case 8
                cmbSkirtGathers.Enabled = False
                cmbNumPleats.Enabled = False
                cmbPleatWidth.Enabled = False

                Select Case udtStyle.LYoke
                    Case 1                                                              'enable hemshapes/ sweeps for yoked styles
                        EnableHemlineSweep(True)
                        EnableHemShape(True)
                        EnableLowerClosures(True)                                       'enable closure options
                        ' On garment type 8, yoke 1 removes only hem shape 8, so a selected 9 is
                        ' kept.
                        HemShapeBtns(8).Enabled = False
                        If udtStyle.HemShape = 8 Then
                            udtStyle.HemShape = 1
                            udtStyleText.HemShape = "Straight"
                            HemShapeBtns(udtStyle.HemShape).Checked = True
                        End If
                        cmbCfExtension.Enabled = True                                   'enable extension for hip yokes
                        cmbCbExtension.Enabled = True
                    Case 2                                                              'disable hemshapes/ sweeps for gathered styles
                        EnableHemlineSweep(False)
                        EnableHemShape(False)
                        EnableLowerClosures(True)
                        cmbSkirtGathers.Enabled = True                                  'enable gather style for gathered pant yoke
                        cmbCfExtension.Enabled = True                                   'enable extension for hip yokes
                        cmbCbExtension.Enabled = True
                    Case 3
                        EnableHemlineSweep(True)
                        ' Only yoke 3 on garment type 8 also reopens the hem treatment.
                        EnableHemTreatment(True)
                        EnableHemShape(True)
                        EnableLowerClosures(True)
                        HemShapeBtns(8).Enabled = False
                        HemShapeBtns(9).Enabled = False
                        If udtStyle.HemShape = 8 Or udtStyle.HemShape = 9 Then
                            udtStyle.HemShape = 1
                            udtStyleText.HemShape = "Straight"
                            HemShapeBtns(udtStyle.HemShape).Checked = True
                        End If
                        cmbCfExtension.Enabled = True
                        cmbCbExtension.Enabled = True
                    Case 4
                        EnableHemlineSweep(False)
                        EnableHemShape(False)
                        EnableLowerClosures(False)
                        ' Yokes 4 to 7 on garment type 8 disable closures and force 4 "Back
                        ' Zipper" whether or not a style is loading. They also switch off both
                        ' centre extensions.
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                        cmbCfExtension.Enabled = False
                        cmbCbExtension.Enabled = False
                        cmbNumPleats.Enabled = True
                        cmbPleatWidth.Enabled = True

                    Case 5, 6, 7
                        EnableHemlineSweep(False)
                        EnableHemShape(False)
                        EnableLowerClosures(False)
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                        cmbCfExtension.Enabled = False
                        cmbCbExtension.Enabled = False
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Applies the gore count udtStyle.NumGores. Train style 1 is allowed with one gore and removed
    ''' with two; a selected 1 falls back to 0 "No Train". On garment type 8 the front and back
    ''' waist-dart counts are set to the gore count and closures 1 and 2 are reopened. Gore counts
    ''' other than 1 and 2, and other garment types, change nothing.
    ''' </summary>
    Friend Sub SetSkirtGores()
        Select Case giGarmentType
            Case 3
                Select Case udtStyle.NumGores
                    Case 1
                        TrainStyleBtns(1).Enabled = True
                    Case 2
                        TrainStyleBtns(1).Enabled = False
                        If udtStyle.TrainStyle = 1 Then
                            udtStyle.TrainStyle = 0
                            udtStyleText.TrainStyle = "No Train"
                            TrainStyleBtns(udtStyle.TrainStyle).Checked = True
                        End If
                End Select

            Case 8
                Select Case udtStyle.NumGores
                    Case 1
                        LClosureBtns(1).Enabled = True
                        LClosureBtns(2).Enabled = True
                        udtStyle.NumFWaistDarts = 1
                        FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                        udtStyle.NumBWaistDarts = 1
                        BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                        TrainStyleBtns(1).Enabled = True
                    Case 2
                        LClosureBtns(1).Enabled = True
                        LClosureBtns(2).Enabled = True
                        udtStyle.NumFWaistDarts = 2
                        FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                        udtStyle.NumBWaistDarts = 2
                        BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                        TrainStyleBtns(1).Enabled = False
                        If udtStyle.TrainStyle = 1 Then
                            udtStyle.TrainStyle = 0
                            udtStyleText.TrainStyle = "No Train"
                            TrainStyleBtns(udtStyle.TrainStyle).Checked = True
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Applies the inset pleat choice udtStyle.InsetPleats: 1 enables the waist darts, and 2
    ''' disables them and sets both dart counts to 1. On garment type 8 it also restricts
    ''' waistlines: 9 is off for choice 1, and 5, 9 and 11 are off for choice 2. An unavailable
    ''' waistline moves to 1 "Waistband", and ResetWaistFit is then called. Other InsetPleats values
    ''' change nothing.
    ''' </summary>
    Friend Sub SetSkirtInsetPleatsOptions()
        Try

            Select Case giGarmentType
                Case 8
                    Select Case udtStyle.InsetPleats
                        Case 1                                                          'enable darts, center closure for pleat optile
                            EnableSkirtFrontWaistDarts(True)
                            EnableSkirtBackWaistDarts(True)
                            WaistBtns(9).Enabled = False
                            WaistBtns(5).Enabled = True
                            WaistBtns(11).Enabled = True

                            ' Only waistline 9 has to move for choice 1, because 5 and 11 were
                            ' just reopened.
                            Select Case udtStyle.LWaist
                                Case 9
                                    udtStyle.LWaist = 1
                                    udtStyleText.LWaistline = "Waistband"
                                    WaistBtns(udtStyle.LWaist).Checked = True
                                    ResetWaistFit()
                            End Select

                        Case 2                                                          'disable darts, center zipper, confirm narrow straight waistline for narrow hems
                            EnableSkirtFrontWaistDarts(False)
                            EnableSkirtBackWaistDarts(False)
                            WaistBtns(5).Enabled = False
                            WaistBtns(9).Enabled = False
                            WaistBtns(11).Enabled = False

                            Select Case udtStyle.LWaist
                                Case 5, 9, 11                                           'default for yoke styles
                                    udtStyle.LWaist = 1
                                    udtStyleText.LWaistline = "Waistband"
                                    WaistBtns(udtStyle.LWaist).Checked = True
                                    ResetWaistFit()
                            End Select
                            ' The counts are written explicitly because
                            ' EnableSkirtFrontWaistDarts(False) skips its own reset to 1 while
                            ' gbLoadStyle is True. For two-gore Gored that helper sets 2 instead.
                            udtStyle.NumFWaistDarts = 1
                            FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                            udtStyle.NumBWaistDarts = 1
                            BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                    End Select

                Case Else
                    Select Case udtStyle.InsetPleats
                        Case 1                                                          'enable darts, center closure for pleat optile
                            EnableSkirtFrontWaistDarts(True)
                            EnableSkirtBackWaistDarts(True)

                        Case 2                                                          'disable darts, center zipper, confirm narrow straight waistline for narrow hems
                            EnableSkirtFrontWaistDarts(False)
                            EnableSkirtBackWaistDarts(False)
                            udtStyle.NumFWaistDarts = 1
                            FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                            udtStyle.NumBWaistDarts = 1
                            BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                    End Select
            End Select
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reacts to the hemline sweep udtStyle.HemlineSweep. The wrap shape follows closure 2 on
    ''' either the upper or the lower closure, and pleats are refreshed first. Sweeps 1 and 3 reopen
    ''' hem shapes, trains and, for some styles, waist darts, and turn flare off. Sweep 2 turns off
    ''' hem shape and most darts, limits wrap shape and waistlines, turns flare on and removes train
    ''' style 1. Other sweep codes get only the wrap-shape and pleat steps.
    ''' </summary>
    Friend Sub SetSkirtHemSweepOptions()
        Try
            If udtStyle.UClosure = 2 Or udtStyle.LClosure = 2 Then
                EnableSkirtWrapShape(True)
            Else
                EnableSkirtWrapShape(False)                                                         'disable wrap shape for non wrap closures
            End If
            EnableSkirtPleatsByStyle()                                                      'disable kick pleat for vent hems

            Select Case udtStyle.HemlineSweep
                Case 1, 3                                                           'enable hemshapes, extension for straight/ angled hemlines
                    If gbSetHemShape = False Then EnableHemShapeByStyle()
                    EnableTrainsByStyle()                                       'enable for pleat styles with back vent
                    Select Case udtStyleText.LStyle
                        Case "Classic", "Trouser Pleats", "Inset Hem"
                            ' Trouser Pleats loses waistlines 3 and 5 on straight or angled
                            ' sweeps. Classic and Inset Hem get both back, including 5 if a flared
                            ' sweep had disabled it.
                            If udtStyleText.LStyle = "Trouser Pleats" Then
                                WaistBtns(3).Enabled = False
                                WaistBtns(5).Enabled = False
                            Else
                                WaistBtns(3).Enabled = True
                                WaistBtns(5).Enabled = True
                            End If

                            ' Front darts return for waistlines 1, 2, 4, 5, 6, 8 and 11, and back
                            ' darts for 1, 2, 5, 6, 7, 8 and 11. The front set omits 7 and the
                            ' back set omits 4, which matches SetSkirtWaistlineOptions turning
                            ' front darts off for waistline 7 and back darts off for waistline 4.
                            Select Case udtStyle.LWaist
                                Case 1, 2, 4, 5, 6, 8, 11
                                    EnableSkirtFrontWaistDarts(True)
                            End Select

                            Select Case udtStyle.LWaist
                                Case 1, 2, 5, 6, 7, 8, 11
                                    EnableSkirtBackWaistDarts(True)
                            End Select
                        Case Else
                    End Select
                    cmbFlare.Enabled = False                                    'disable flair for straight/ angled hemlines
                    cmbFlareDepth.Enabled = False
                Case 2
                    EnableHemShape(False)                                               'disable hemshapes, extension for flared hemlines
                    ' On a flared sweep every style except Yoked loses its dart buttons. Outside
                    ' gbLoadStyle, the counts also drop to 1, or to 2 for two-gore Gored.
                    If udtStyleText.LStyle <> "Yoked" Then                      'NOTE: disable darts for gathered/ gored toptiles with flair
                        EnableSkirtFrontWaistDarts(False)
                        EnableSkirtBackWaistDarts(False)
                    End If
                    ' Wrap shape 6 is unavailable when flared, and the wrap shape is set to 1
                    ' "Straight" whether or not 6 was selected.
                    WrapShapeBtns(6).Enabled = False
                    udtStyle.SkirtWrapShape = 1
                    udtStyleText.SkirtWrapShape = "Straight"
                    WrapShapeBtns(1).Checked = True

                    WaistBtns(5).Enabled = False                                    'disable elastic for flared styles
                    WaistBtns(9).Enabled = False
                    WaistBtns(8).Enabled = False
                    WaistBtns(11).Enabled = False

                    ' Waistlines 5, 8, 9 and 11, whose buttons were just disabled, fall back to 1
                    ' "Waistband".
                    Select Case udtStyle.LWaist                                  'reset default waistline for flared styles
                        Case 5, 8, 9, 11
                            udtStyle.LWaist = 1
                            udtStyleText.LWaistline = "Waistband"
                            WaistBtns(udtStyle.LWaist).Checked = True
                    End Select
                    ' Box Pleats keeps its dart-length combos for the flare. Every other style
                    ' loses both the length and position combos, and the Gored case below reopens
                    ' the positions.
                    If udtStyleText.LStyle = "Box Pleats" Then                      'disable stepper, enable side darts for flair
                        cmbFLDartLength.Enabled = True
                        cmbBLDartLength.Enabled = True
                    Else
                        cmbFLDartLength.Enabled = False
                        cmbBLDartLength.Enabled = False
                        cmbFDartPosition.Enabled = False
                        cmbBDartPosition.Enabled = False
                    End If
                    Select Case udtStyleText.LStyle
                        Case "Gored"
                            cmbFlareDepth.Enabled = True
                            ' Flare depth may not exceed the finished length minus 3. For example,
                            ' FinLength 22 and FlareDepth 21 give 19, shown as CInt(19 * dUnits).
                            ' CInt rounds halves to even, and this display is a whole number,
                            ' unlike the decimal rounding used for cmbSsMove.
                            If udtSetting.FlareDepth > udtSetting.FinLength - 3 Then
                                udtSetting.FlareDepth = udtSetting.FinLength - 3
                                cmbFlareDepth.Text = CInt(udtSetting.FlareDepth * udtGlobal.dUnits).ToString
                            End If
                            ' Gored dart counts follow the gore count: one gore gives 1 front and
                            ' 1 back dart, and two gores give 2 and 2.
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
                            ' A flared yoked skirt is pinned to one gore, and flare depth is
                            ' offered only when the yoke text is "Gored".
                            udtStyle.NumGores = 1
                            GoreBtns(udtStyle.NumGores).Checked = True
                            If udtStyleText.LYoke = "Gored" Then
                                cmbFlareDepth.Enabled = True
                            Else
                                cmbFlareDepth.Enabled = False
                            End If

                        Case Else
                            cmbFlareDepth.Enabled = True
                    End Select

                    cmbFlare.Enabled = True

                    TrainStyleBtns(1).Enabled = False       'disable back opening for flared styles
                    If udtStyle.TrainStyle = 1 Then
                        udtStyle.TrainStyle = 0
                        udtStyleText.TrainStyle = "No Train"
                        TrainStyleBtns(udtStyle.TrainStyle).Checked = True
                    End If
            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reconciles closures, darts, drops, waistband and train with the lower waistline
    ''' udtStyle.LWaist. It enables the drop and waistband combos first so each waistline case can
    ''' switch them off, then applies style-level and per-waistline closure rules and derives
    ''' WaistFit from the waistline. For most waistlines it then re-runs EnableSkirtClosuresByStyle,
    ''' moves closure 0 to 4, and syncs the closure text from the checked button's caption.
    ''' Exceptions go to GeneralError.
    ''' </summary>
    Friend Sub SetSkirtWaistlineOptions()
        Try

            cmbCfDrop.Enabled = True                                'enable drops after waistlines for flared
            cmbCbDrop.Enabled = True
            cmbSsDrop.Enabled = True
            cmbWaistband.Enabled = True                             'enable waistband thickness for all waistlines

            ' The first Case has no statements, so the listed styles keep the closure buttons as
            ' EnableSkirtClosuresByStyle set them. Circle and Handkerchief allow closure 0 only
            ' with waistline 3; otherwise a selected 0 becomes 4. All remaining styles start from
            ' EnableLowerClosures(True).
            Select Case udtStyleText.LStyle
                Case "Tiered", "Knife Pleats", "Slinky", "Flounced", "Sarong", "Paper Bag", "Asymmetrical",
                    "Eight Panel", "Swirl", "Chevron", "Side Button", "Princess with Inset Panel", "Inset Panel",
                    "Crinoline", "Hoop Skirt", "Dirndl", "Petticoat"
                Case "Circle", "Handkerchief"
                    Select Case udtStyle.LWaist
                        Case 3 : LClosureBtns(0).Enabled = True
                        Case Else
                            LClosureBtns(0).Enabled = False
                            Select Case udtStyle.LClosure
                                Case 0
                                    udtStyle.LClosure = 4
                                    udtStyleText.LClosure = "Back Zipper"
                                    LClosureBtns(udtStyle.LClosure).Checked = True
                            End Select
                    End Select
                Case Else
                    EnableLowerClosures(True)
            End Select

            Select Case udtStyle.LWaist
                Case 5, 9 : TrainStyleBtns(1).Enabled = False           'disable back opening for elastic unfitted waistlines
                    If udtStyle.TrainStyle = 1 Then
                        udtStyle.TrainStyle = 0
                        udtStyleText.TrainStyle = "No Train"
                        TrainStyleBtns(udtStyle.TrainStyle).Checked = True
                    End If
                ' Every other waistline reopens train style 1, undoing the disable from
                ' EnableSkirtStyleSettings.
                Case Else : TrainStyleBtns(1).Enabled = True
            End Select

            Select Case udtStyle.LWaist
                ' Waistlines 1, 6 and 10 allow closure 22 but not 21. A selected 21 is first set
                ' to 0 and then, by the check at the end of this case, to 4. For example, closure
                ' 21 on waistline 6 ends as 4 "Back Zipper".
                Case 1, 6, 10
                    LClosureBtns(22).Enabled = True
                    LClosureBtns(21).Enabled = False
                    Select Case udtStyle.LClosure
                        Case 21 : udtStyle.LClosure = 0
                            udtStyleText.LClosure = "No Closure"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                    End Select
                    Select Case udtStyleText.LStyle
                        ' For these styles the darts come back unless the sweep is 2.
                        Case "Classic", "Pleated", "A-Line", "Inset Hem"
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
                Case 2
                    ' Waistline 2 removes the waistband and closures 9, 10 and 21. A selected one
                    ' goes to 0 and then, a few lines on, to 4, just as in the case above.
                    cmbWaistband.Enabled = False                                                    'disable waistband for unfitted styles
                    LClosureBtns(9).Enabled = False
                    LClosureBtns(10).Enabled = False
                    LClosureBtns(21).Enabled = False
                    Select Case udtStyle.LClosure
                        Case 9, 10, 21 : udtStyle.LClosure = 0
                            udtStyleText.LClosure = "No Closure"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                    End Select
                    Select Case udtStyleText.LStyle
                        Case "Classic", "A-Line", "Inset Hem"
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
                Case 3 'disable non elastic side and center closures for yoked elastic
                    ' On waistline 3, except for Pull On or sweep 2, the front and back drops are
                    ' locked to the side drop. For example, SsDrop 2.0 makes CfDrop and CbDrop 2.0
                    ' and disables their combos.
                    If udtStyleText.LStyle <> "Pull On" And udtStyle.HemlineSweep <> 2 Then
                        cmbCfDrop.Enabled = False
                        cmbCbDrop.Enabled = False
                        udtSetting.CfDrop = udtSetting.SsDrop
                        udtSetting.CbDrop = udtSetting.SsDrop
                        ResetWaistDropCombos(udtSetting.CfDrop, udtSetting.CbDrop, udtSetting.SsDrop)
                    End If
                    EnableSkirtFrontWaistDarts(False)
                    EnableSkirtBackWaistDarts(False)
                    EnableLowerClosures(False)
                    ' Waistline 3 ends with no closure: closures are disabled and the code is 0
                    ' "No Closure". The final Select keeps 0 because waistline 3 is excluded from
                    ' the step that turns 0 into 4.
                    udtStyle.LClosure = 0
                    udtStyleText.LClosure = "No Closure"
                    LClosureBtns(udtStyle.LClosure).Checked = True

                Case 7
                    ' Waistline 7 removes closure 2, which falls to 0 and becomes 4 in the final
                    ' step. It also removes front darts; back darts return only for styles that
                    ' are neither flared nor Gored.
                    LClosureBtns(2).Enabled = False
                    Select Case udtStyle.LClosure
                        Case 2
                            udtStyle.LClosure = 0
                            udtStyleText.LClosure = "No Closure"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                    End Select
                    EnableSkirtFrontWaistDarts(False)
                    If udtStyle.HemlineSweep <> 2 And udtStyleText.LStyle <> "Gored" Then
                        EnableSkirtBackWaistDarts(True)
                    End If

                Case 4
                    ' Waistline 4 swaps closure 4 for 3 "Front Zipper". It keeps front darts for
                    ' non-flared, non-Gored styles and always turns back darts off.
                    If udtStyle.LClosure = 4 Then
                        udtStyle.LClosure = 3
                        udtStyleText.LClosure = "Front Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                    End If
                    If udtStyle.HemlineSweep <> 2 And udtStyleText.LStyle <> "Gored" Then
                        EnableSkirtFrontWaistDarts(True)
                    End If
                    EnableSkirtBackWaistDarts(False)

                Case 5
                    ' Waistline 5 disables darts and waistband and replaces closure 2 with 4. It
                    ' resets both dart counts to 1, then reopens the dart-length combos that the
                    ' helpers just disabled.
                    EnableSkirtFrontWaistDarts(False)
                    EnableSkirtBackWaistDarts(False)
                    cmbWaistband.Enabled = False                                                    'disable waistband for unfitted styles
                    LClosureBtns(2).Enabled = False
                    Select Case udtStyle.LClosure
                        Case 2 : udtStyle.LClosure = 4
                            udtStyleText.LClosure = "Back Zipper"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                    End Select
                    udtStyle.NumFWaistDarts = 1                                                                 'reset darts for contoured elastic
                    FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True                                      'NOTE: convert wb side darts to front dart only until jeans darts are ready
                    udtStyle.NumBWaistDarts = 1
                    BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                    cmbFLDartLength.Enabled = True
                    cmbBLDartLength.Enabled = True

                    HemSweepBtns(2).Enabled = False                                                        'disable flared hemline for back darts
                    ' A flared sweep cannot stay selected on waistline 5, so code 2 reverts to 1
                    ' "Straight".
                    If udtStyle.HemlineSweep = 2 Then
                        udtStyle.HemlineSweep = 1
                        udtStyleText.HemlineSweep = "Straight"
                        HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                    End If

                Case 8
                    LClosureBtns(0).Enabled = False
                    LClosureBtns(2).Enabled = False
                    Select Case udtStyle.LClosure
                        ' "Case 0 To 2" covers closures 0, 1 and 2, and on waistline 8 all of them
                        ' become 4.
                        Case 0 To 2
                            udtStyle.LClosure = 4
                            udtStyleText.LClosure = "Back Zipper"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                    End Select
                    udtStyle.NumFWaistDarts = 1
                    FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                    udtStyle.NumBWaistDarts = 1
                    BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                    ' For unflared Classic and Inset Hem the dart buttons are disabled but the
                    ' length combos reopened. The counts were already fixed at 1 just above.
                    Select Case udtStyleText.LStyle
                        Case "Classic", "Inset Hem"
                            If udtStyle.HemlineSweep <> 2 Then
                                EnableSkirtFrontWaistDarts(False)
                                EnableSkirtBackWaistDarts(False)
                                cmbFLDartLength.Enabled = True
                                cmbBLDartLength.Enabled = True
                            End If
                    End Select
                    If udtStyle.LClosure = 0 Then
                        udtStyle.LClosure = 4
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                    End If

                Case 9
                    ' Waistline 9 opens the lower yoke depth, although
                    ' EnableInitialSkirtStyleSettings can turn it off again later in
                    ' ResetSkirtStyles. It also disables the waistband and replaces closures 1 and
                    ' 2 with 4.
                    cmbLYokeDepth.Enabled = True
                    cmbWaistband.Enabled = False
                    LClosureBtns(1).Enabled = False
                    LClosureBtns(2).Enabled = False
                    Select Case udtStyle.LClosure
                        Case 1, 2 : udtStyle.LClosure = 4
                            udtStyleText.LClosure = "Back Zipper"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                    End Select
                    udtStyle.NumFWaistDarts = 1                                                                 'reset darts for contoured elastic and waistbands
                    FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True                                      'NOTE: convert wb side darts to front dart only until jeans darts are ready
                    udtStyle.NumBWaistDarts = 1
                    BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                    Select Case udtStyleText.LStyle
                        Case "Classic", "Inset Hem"
                            If udtStyle.HemlineSweep <> 2 Then
                                EnableSkirtFrontWaistDarts(False)
                                EnableSkirtBackWaistDarts(False)
                                cmbFLDartLength.Enabled = True
                                cmbBLDartLength.Enabled = True
                            End If
                    End Select

                Case 11                                                                 'set back closure and darts
                    LClosureBtns(0).Enabled = False
                    LClosureBtns(1).Enabled = False
                    LClosureBtns(2).Enabled = False
                    Select Case udtStyle.LClosure
                        Case 0, 1, 2
                            udtStyle.LClosure = 4
                            udtStyleText.LClosure = "Back Zipper"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                    End Select
                    ' A-Line keeps its dart buttons as they were on waistline 11, but the length
                    ' combos are reopened for every style.
                    If udtStyleText.LStyle <> "A-Line" Then
                        EnableSkirtFrontWaistDarts(True)
                        EnableSkirtBackWaistDarts(True)
                    End If
                    cmbFLDartLength.Enabled = True                                              'enable darts for other styles
                    cmbBLDartLength.Enabled = True
                    ' Waistline 11 keeps only the front drop editable, and the back and side drops
                    ' copy it. For example, CfDrop 1.25 sets CbDrop and SsDrop to 1.25 before the
                    ' combos are refreshed.
                    cmbCfDrop.Enabled = True
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    udtSetting.CbDrop = udtSetting.CfDrop
                    udtSetting.SsDrop = udtSetting.CfDrop
                    ResetWaistDropCombos(udtSetting.CfDrop, udtSetting.CbDrop, udtSetting.SsDrop)

                Case 13
                    ' Waistline 13 removes closures 21 and 22, and a selected one becomes 0. The
                    ' final Select leaves 0 in place because 13 is excluded from the step that
                    ' turns 0 into 4.
                    Select Case udtStyle.LClosure
                        Case 21, 22
                            udtStyle.LClosure = 0
                            udtStyleText.LClosure = "No Closure"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                    End Select
                    LClosureBtns(21).Enabled = False
                    LClosureBtns(22).Enabled = False
            End Select

            ' WaistFit is derived here. Waistline 3 gives 2 "Unfitted" and also clears and
            ' disables both centre box pleats, in the controls and the model; every other
            ' waistline gives 1 "Fitted". SetSkirtNumFWaistDarts, SetSkirtNumBWaistDarts and
            ' EnableLowerClosuresByWaistline all read this value.
            Select Case udtStyle.LWaist
                Case 3
                    udtStyle.WaistFit = 2
                    udtStyleText.WaistFit = "Unfitted"
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
                Case Else
                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"
            End Select

            ' Waistlines 3, 12 and 13 end with closures disabled. All others re-run
            ' EnableSkirtClosuresByStyle, which can reopen buttons the waistline cases closed, and
            ' then forbid closure 0 by moving it to 4 without touching the text.
            Select Case udtStyle.LWaist
                Case 3, 12, 13
                    EnableLowerClosures(False)
                Case Else
                    EnableSkirtClosuresByStyle()
                    LClosureBtns(0).Enabled = False
                    Select Case udtStyle.LClosure
                        Case 0 : udtStyle.LClosure = 4
                    End Select
            End Select
            ' Final sync: the code left by the steps above is checked, and udtStyleText.LClosure
            ' is read from that button's caption rather than set from a literal.
            LClosureBtns(udtStyle.LClosure).Checked = True
            udtStyleText.LClosure = LClosureBtns(udtStyle.LClosure).Text
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only on unfitted waists (WaistFit 2). With no front torso darts the front waist darts
    ''' drop to 0; otherwise the current count is kept. The matching button is checked either way,
    ''' so FWaistDartBtns needs an entry at index 0.
    ''' </summary>
    Friend Sub SetSkirtNumFWaistDarts()
        If udtStyle.WaistFit = 2 Then
            If udtStyle.NumFTorsoDarts = 0 Then udtStyle.NumFWaistDarts = 0
            FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
        End If
    End Sub

    ''' <summary>
    ''' The back counterpart: with WaistFit 2 and no back torso darts the back waist darts drop to
    ''' 0, and the button for the resulting count is checked.
    ''' </summary>
    Friend Sub SetSkirtNumBWaistDarts()
        If udtStyle.WaistFit = 2 Then
            If udtStyle.NumBTorsoDarts = 0 Then udtStyle.NumBWaistDarts = 0
            BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
        End If
    End Sub

    ''' <summary>
    ''' Turns the three front dart buttons and the front dart length and position combos on or off,
    ''' skipping any that are Nothing. It also changes dart counts on both sides. For Gored with two
    ''' gores it sets 2 and 2 whatever bEnabled is; for other styles a disable while gbLoadStyle is
    ''' False sets 1 and 1. Exceptions go to GeneralErrorNoDialog rather than GeneralError.
    ''' </summary>
    Friend Sub EnableSkirtFrontWaistDarts(ByVal bEnabled As Boolean)
        Try
            If Not FWaistDartBtns(1) Is Nothing Then
                FWaistDartBtns(1).Enabled = bEnabled
            End If
            If Not FWaistDartBtns(2) Is Nothing Then
                FWaistDartBtns(2).Enabled = bEnabled
            End If
            If Not FWaistDartBtns(3) Is Nothing Then
                FWaistDartBtns(3).Enabled = bEnabled
            End If
            If Not cmbFLDartLength Is Nothing Then
                cmbFLDartLength.Enabled = bEnabled
            End If
            If Not cmbFDartPosition Is Nothing Then
                cmbFDartPosition.Enabled = bEnabled
            End If

            Select Case udtStyleText.LStyle
                Case "Gored"
                    If udtStyle.NumGores = 2 Then
                        udtStyle.NumFWaistDarts = 2
                        FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                        udtStyle.NumBWaistDarts = 2
                        BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                    End If
                Case Else
                    ' Enabling never changes the counts; only a disable outside gbLoadStyle does.
                    ' For example, 3 front darts and 2 back darts both become 1.
                    If bEnabled = False And gbLoadStyle = False Then
                        udtStyle.NumFWaistDarts = 1
                        FWaistDartBtns(udtStyle.NumFWaistDarts).Checked = True
                        udtStyle.NumBWaistDarts = 1
                        BWaistDartBtns(udtStyle.NumBWaistDarts).Checked = True
                    End If
            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The back counterpart for the three back dart buttons and the back length and position
    ''' combos, with the same Nothing checks. Unlike the front helper it never changes dart counts,
    ''' so the back count is reset only through EnableSkirtFrontWaistDarts or explicit assignments.
    ''' </summary>
    Friend Sub EnableSkirtBackWaistDarts(ByVal bEnabled As Boolean)
        Try
            If Not BWaistDartBtns(1) Is Nothing Then
                BWaistDartBtns(1).Enabled = bEnabled
            End If
            If Not BWaistDartBtns(2) Is Nothing Then
                BWaistDartBtns(2).Enabled = bEnabled
            End If
            If Not BWaistDartBtns(3) Is Nothing Then
                BWaistDartBtns(3).Enabled = bEnabled
            End If
            If Not cmbBLDartLength Is Nothing Then
                cmbBLDartLength.Enabled = bEnabled
            End If
            If Not cmbBDartPosition Is Nothing Then
                cmbBDartPosition.Enabled = bEnabled
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Decides which of the five pleat checkboxes (centre front and back box pleats, front and back
    ''' kick pleats, side box pleat) may be used. The decision depends on hem shape, lower closure,
    ''' style text, yoke text, sweep, waistline and train. When gbLoadStyle is False it first clears
    ''' and disables all five, in the controls and in udtStyle; while loading nothing is cleared and
    ''' the later steps only enable. Exceptions go to GeneralError.
    ''' </summary>
    Friend Sub EnableSkirtPleatsByStyle()
        Try

            If gbLoadStyle = False Then
                chkCfBoxPleat.Enabled = False                                           'disable box pleats/ kick pleats/ center pleats for nonpleated styles
                chkCfBoxPleat.Checked = False
                udtStyle.CFBoxPleat = False
                chkCbBoxPleat.Enabled = False
                chkCbBoxPleat.Checked = False
                udtStyle.CbBoxPleat = False
                chkFKickPleat.Enabled = False
                chkFKickPleat.Checked = False
                udtStyle.FKickPleat = False
                chkBKickPleat.Enabled = False
                chkBKickPleat.Checked = False
                udtStyle.BKickPleat = False
                chkSfBoxPleat.Enabled = False
                chkSfBoxPleat.Checked = False
                udtStyle.SsBoxPleat = False
            End If

            ' Any hem shape other than 1 exits here. The pleat boxes stay as the block above left
            ' them: all off on a fresh change, untouched while loading.
            If udtStyle.HemShape <> 1 Then Exit Sub

            Select Case udtStyle.LClosure
                Case 1, 2, 8, 14                                                    'show pleats for standard style
                    ' In each closure group the side box pleat also needs sweep 1, and yoked
                    ' styles qualify only with yoke text "Straight" or "Gored".
                    Select Case udtStyleText.LStyle
                        Case "Yoked"
                            Select Case udtStyleText.LYoke
                                Case "Straight", "Gored"
                                    chkCbBoxPleat.Enabled = True
                                    If udtStyle.HemlineSweep = 1 Then
                                        chkSfBoxPleat.Enabled = True
                                    End If
                            End Select
                        Case "Classic", "Gored", "Jeans", "Pull On", "Hip Hugger"
                            ' With closures 1, 2, 8 or 14, the Classic-type styles lose the centre
                            ' back box pleat when train style 1 is selected.
                            If udtStyle.TrainStyle <> 1 Then chkCbBoxPleat.Enabled = True
                            If udtStyle.HemlineSweep = 1 Then
                                chkSfBoxPleat.Enabled = True
                            End If
                        Case "Gathered", "A-Line", "Trouser Pleats"
                            chkCbBoxPleat.Enabled = True
                    End Select

                Case 3, 9, 10                                                   'enable center/ kick pleats for flat front pant
                    ' Closures 3, 9 and 10 pair the centre back box pleat with the front kick
                    ' pleat.
                    Select Case udtStyleText.LStyle
                        Case "Yoked"
                            Select Case udtStyleText.LYoke
                                Case "Straight", "Gored"
                                    chkCbBoxPleat.Enabled = True
                                    chkFKickPleat.Enabled = True
                                    If udtStyle.HemlineSweep = 1 Then
                                        chkSfBoxPleat.Enabled = True
                                    End If
                            End Select
                        Case "Classic", "Gored", "Jeans", "Pull On", "Hip Hugger"
                            chkCbBoxPleat.Enabled = True
                            chkFKickPleat.Enabled = True
                            If udtStyle.HemlineSweep = 1 Then
                                chkSfBoxPleat.Enabled = True
                            End If

                        Case "Gathered", "A-Line", "Trouser Pleats"
                            chkCbBoxPleat.Enabled = True
                            chkFKickPleat.Enabled = True
                    End Select

                Case 4                  'enable back kick pleat for wrap
                    Select Case udtStyleText.LStyle
                        Case "Yoked"
                            Select Case udtStyleText.LYoke
                                Case "Straight", "Gored"
                                    chkCfBoxPleat.Enabled = True
                                    chkBKickPleat.Enabled = True
                                    If udtStyle.HemlineSweep = 1 Then
                                        chkSfBoxPleat.Enabled = True
                                    End If
                            End Select
                        Case "Classic", "Gored", "Jeans", "Pull On", "Hip Hugger"
                            chkCfBoxPleat.Enabled = True
                            chkBKickPleat.Enabled = True
                            If udtStyle.HemlineSweep = 1 Then
                                chkSfBoxPleat.Enabled = True
                            End If
                        Case "Gathered", "A-Line", "Trouser Pleats"
                            chkCfBoxPleat.Enabled = True
                            chkBKickPleat.Enabled = True
                        ' With closure 4, Asymmetrical and the inset-panel styles get only the
                        ' back kick pleat.
                        Case "Asymmetrical", "Princess with Inset Panel", "Inset Panel"
                            chkBKickPleat.Enabled = True
                    End Select

                Case 0, 5           'enable side pleat/ side kick pleats for slip
                    Select Case udtStyleText.LStyle
                        ' Closures 0 and 5 have no yoke-text test, so Yoked is handled like
                        ' Classic here and gets both centre box pleats.
                        Case "Classic", "Gored", "Jeans", "Pull On", "Hip Hugger", "Yoked"
                            chkCfBoxPleat.Enabled = True
                            chkCbBoxPleat.Enabled = True
                            If udtStyle.HemlineSweep = 1 Then
                                chkSfBoxPleat.Enabled = True
                            End If
                        Case "Gathered", "A-Line", "Trouser Pleats"
                            chkCfBoxPleat.Enabled = True
                            chkCbBoxPleat.Enabled = True
                    End Select
            End Select

            ' Only the Enabled state of the centre box pleats changes for waistline 3; their check
            ' state and model flags are left as they are.
            If udtStyle.LWaist = 3 Then             'disable box pleats for gathered/ showgirl
                chkCfBoxPleat.Enabled = False
                chkCbBoxPleat.Enabled = False
            End If

            ' Train style 1 removes the side box pleat in every case, including while loading, and
            ' clears its check and model flag.
            If udtStyle.TrainStyle = 1 Then
                chkSfBoxPleat.Enabled = False
                chkSfBoxPleat.Checked = False
                udtStyle.SsBoxPleat = False
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
End Module
