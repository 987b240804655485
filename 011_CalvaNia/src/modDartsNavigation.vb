' Brings the garment-style form into line with the front dart style held in udtStyle.FDarts, by
' enabling or disabling the related controls and correcting any dependent choices that become
' invalid. SetFrontDartStyles first raises gbSetFrontDarts and reruns the closure, neckline,
' back-dart, hem, waist, extension and train enablers. Inside a Try block it then applies shared
' rules for shoulder darts and torso darts, followed by a Select on FDarts that narrows those
' results further. It works on shared state: udtStyle, udtStyleText and udtSetting, the global
' flags, and button arrays indexed by enum values. Any current selection that falls into a
' disabled set is reset, so the model, its display text and the checked button stay in step.
Partial Module modDartsNavigation

    ''' <summary>
    ''' Expects udtStyle.FDarts and the other udtStyle fields to already hold the new choice. Its
    ''' result lives only in control states and in udtStyle, udtStyleText and udtSetting. The
    ''' general enablers run first and the per-style cases run afterward, so a case's disabling
    ''' overrides whatever those enablers turned on.
    ''' </summary>
    Friend Sub SetFrontDartStyles()
        ' Raised before any of the enabler calls below, so the flag is already set while they run.
        ' It is lowered again only at the end of the Try block.
        gbSetFrontDarts = True

        ' Each of these three enablers is skipped when its own flag is set, so that part of the
        ' form is left as it stands rather than recomputed from here.
        If Not gbSetFrontClosure Then EnableFrontClosuresByStyle()
        If Not gbSetFrontNeck Then EnableFrontNecklinesByStyle()
        If Not gbSetBackDarts Then EnableBackDartsByStyle()

        ' Every front dart shape starts out disabled. Only the cases that call
        ' EnableFrontDartShapes(True) turn them back on, so NONE, Pleats, Tucks_France and the
        ' others that don't call it leave the shapes off.
        EnableFrontDartShapes(False)
        If Not gbSetHemShape Then EnableHemShapeByStyle()
        ' Cloaks skip the hem-sweep enabler entirely; the other garment types get it.
        If giGarmentType <> enumGarmentType.GARMENT_CLOAK Then EnableHemSweepByStyle()
        EnableWaistFitByStyle()
        EnableCenterExtensionByStyle()
        ' Only dresses and skirts have their train options recomputed here.
        If giGarmentType = enumGarmentType.GARMENT_DRESS Or giGarmentType = enumGarmentType.GARMENT_SKIRT Then
            EnableTrainsByStyle()
        End If

        Try

            ' With neither front nor back darts, the shoulder dart position is locked and zeroed
            ' in both the setting and the combo text, so the two agree. The block at the end of
            ' the routine sets Enabled again from FDarts alone, but this block still decides when
            ' the stored position is zeroed.
            If udtStyle.FDarts = enumHiddenFDarts.NONE And udtStyle.BDarts = enumBackDarts.NONE Then
                cmbShoulderDartPos.Enabled = False
                udtSetting.ShoulderDartPos = 0
                cmbShoulderDartPos.Text = "0"
            Else
                ' Only these three front styles and three back styles use a shoulder dart
                ' position. Any other dart combination falls to the Else branch and has the
                ' position zeroed.
                If udtStyle.FDarts = enumHiddenFDarts.Tucks_Darts Or udtStyle.FDarts = enumHiddenFDarts.Tucks_France Or udtStyle.FDarts = enumHiddenFDarts.Gathers_Tucks_Darts Or udtStyle.BDarts = enumBackDarts.Shoulder_Dart Or udtStyle.BDarts = enumBackDarts.Empire Or udtStyle.BDarts = enumBackDarts.Gatherer_Waist Then
                    cmbShoulderDartPos.Enabled = True
                Else
                    cmbShoulderDartPos.Enabled = False
                    udtSetting.ShoulderDartPos = 0
                    cmbShoulderDartPos.Text = "0"
                End If
            End If

            ' Both combos are turned back on unconditionally. This gives a default that the
            ' Gathers_Tucks_Darts case (CF extension) and the Empire_Dart case (hip ease) then
            ' switch off again.
            cmbCfExtension.Enabled = True
            cmbHipEase.Enabled = True

            ' Front torso darts are offered only for an unbelted front that is not Cropped or Semi
            ' length and does not use a gathered or empire front. For example, an unbelted Midriff
            ' with Clock_Dart passes, while a Cropped length or a belted front fails. Several
            ' cases below force the darts off again regardless of this result.
            If Not udtStyle.BeltedFront And udtStyle.ULength <> enumLength.Cropped And udtStyle.ULength <> enumLength.Semi And udtStyle.FDarts <> enumHiddenFDarts.Gathers_Tucks_Darts And udtStyle.FDarts <> enumHiddenFDarts.Gathers And udtStyle.FDarts <> enumHiddenFDarts.Empire_Dart Then
                EnableFrontTorsoDarts(True, udtStyle.NumFTorsoDarts)
            Else
                EnableFrontTorsoDarts(False, udtStyle.NumFTorsoDarts)
            End If

            ' Applies only to Cropped or Midriff dress bodices. Waist-shaped front dart styles
            ' turn the dress waist styles off, and every other front style turns them on. Other
            ' lengths and other garments leave them untouched.
            If giGarmentType = enumGarmentType.GARMENT_DRESS Then
                Select Case udtStyle.ULength
                    Case enumLength.Cropped, enumLength.Midriff
                        Select Case udtStyle.FDarts
                            Case enumHiddenFDarts.Waist_Dart, enumHiddenFDarts.Empire_Dart, enumHiddenFDarts.Gathers, enumHiddenFDarts.Gathers_Tucks_Darts, enumHiddenFDarts.Waist_France, enumHiddenFDarts.Raglan_Dart : Call AllFormSettings.EnableFrontDressWaistStyles(False)
                            Case Else : Call AllFormSettings.EnableFrontDressWaistStyles(True)
                        End Select
                End Select
            End If

            ' Each case disables the buttons that conflict with the chosen front dart style. It
            ' then resets the current selection only when that selection is one of the options
            ' just disabled. Front dart styles not listed here get no extra restrictions.
            Select Case udtStyle.FDarts
                ' With no front darts, only the torso darts are recomputed, and only when the
                ' front isn't belted. The shapes stay disabled from the earlier call.
                Case enumHiddenFDarts.NONE : If Not udtStyle.BeltedFront Then EnableFrontTorsoDartsByStyle()
                ' Both release-tuck styles allow dart shapes. When a front yoke is present they
                ' also force its style to Straight.
                Case enumHiddenFDarts.Center_Release_Tucks, enumHiddenFDarts.Side_Release_Tucks
                    EnableFrontDartShapes(True)
                    ' The same change is written to udtStyle, to udtStyleText and to the checked
                    ' button, so that all three stay consistent. YokeStyleBtns is indexed by the
                    ' enum value.
                    If udtStyle.FYoke Then
                        udtStyle.YokeStyle = enumYokeStyle.Straight
                        udtStyleText.YokeStyle = "Straight"
                        YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                    End If

                    If Not udtStyle.BeltedFront Then EnableFrontTorsoDartsByStyle()

                    ' Side release tucks cannot also take the Side_Release_Tucks dart shape. That
                    ' button is disabled and a current selection of it falls back to Straight. The
                    ' button is disabled through an enumFrontDartStyle index but checked through
                    ' an enumFDartShape value.
                    If udtStyle.FDarts = enumHiddenFDarts.Side_Release_Tucks Then
                        FDartStyleBtns(enumFrontDartStyle.Side_Release_Tucks).Enabled = False
                        If udtStyle.FDartShape = enumFDartShape.Side_Release_Tucks Then
                            udtStyle.FDartShape = enumFDartShape.Straight
                            udtStyleText.FDartShape = "Straight"
                            FDartStyleBtns(udtStyle.FDartShape).Checked = True
                        End If
                    End If

                ' Pleats block six necklines. A current neckline among those six is reset.
                Case enumHiddenFDarts.Pleats
                    FNeckBtns(enumFNecklineStyle.Sweetheart_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Celas_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Plunge_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Caress_Shape3).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Jewel_Shape3).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Slit_Neck_Dress).Enabled = False

                    Select Case udtStyle.FNeckline
                        Case enumFNecklineStyle.Sweetheart_Shape2, enumFNecklineStyle.Celas_Shape2, enumFNecklineStyle.Plunge_Shape2, enumFNecklineStyle.Keyhole_Caress_Shape3, enumFNecklineStyle.Keyhole_Jewel_Shape3, enumFNecklineStyle.Slit_Neck_Dress : Call ResetFrontNecklineOption()
                    End Select

                    ' The slit neckline is also tied to the closure choice, so the closure is
                    ' reset along with it.
                    If udtStyle.FNeckline = enumFNecklineStyle.Slit_Neck_Dress Then Call ResetFrontClosureOption()

                    ' Front torso darts are turned off with a fixed count of 1 rather than
                    ' NumFTorsoDarts. Waist pleats are then cleared in both the checkbox and the
                    ' model, so a hidden true value cannot survive.
                    EnableFrontTorsoDarts(False, 1)
                    chkFWaistPleats.Enabled = False
                    chkFWaistPleats.Checked = False
                    udtStyle.FWaistPleats = False

                    ' As in the release-tuck case, a front yoke is forced to Straight.
                    If udtStyle.FYoke Then
                        udtStyle.YokeStyle = enumYokeStyle.Straight
                        udtStyleText.YokeStyle = "Straight"
                        YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                    End If

                ' Waist_Dart blocks the same six necklines as Pleats and resets them the same way.
                Case enumHiddenFDarts.Waist_Dart
                    FNeckBtns(enumFNecklineStyle.Sweetheart_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Celas_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Plunge_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Caress_Shape3).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Jewel_Shape3).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Slit_Neck_Dress).Enabled = False

                    Select Case udtStyle.FNeckline
                        Case enumFNecklineStyle.Sweetheart_Shape2, enumFNecklineStyle.Celas_Shape2, enumFNecklineStyle.Plunge_Shape2, enumFNecklineStyle.Keyhole_Caress_Shape3, enumFNecklineStyle.Keyhole_Jewel_Shape3, enumFNecklineStyle.Slit_Neck_Dress : Call ResetFrontNecklineOption()
                    End Select

                    If udtStyle.FNeckline = enumFNecklineStyle.Slit_Neck_Dress Then Call ResetFrontClosureOption()

                    ' Only dresses and cloaks get dart shapes here. Cropped and Midriff lengths
                    ' keep the shapes as they stand except for Side_Release_Tucks, which is
                    ' disabled and reverted to Straight when selected. Other lengths enable all
                    ' shapes. Any other garment type keeps every shape disabled from the earlier
                    ' call.
                    Select Case giGarmentType
                        Case enumGarmentType.GARMENT_DRESS, enumGarmentType.GARMENT_CLOAK
                            Select Case udtStyle.ULength
                                Case enumLength.Cropped, enumLength.Midriff
                                    FDartStyleBtns(enumFrontDartStyle.Side_Release_Tucks).Enabled = False
                                    If udtStyle.FDartShape = enumFDartShape.Side_Release_Tucks Then
                                        udtStyle.FDartShape = enumFDartShape.Straight
                                        udtStyleText.FDartShape = "Straight"
                                        FDartStyleBtns(udtStyle.FDartShape).Checked = True
                                    End If
                                Case Else
                                    EnableFrontDartShapes(True)
                            End Select
                    End Select

                    ' Same torso-dart and waist-pleat shutdown as the Pleats case.
                    EnableFrontTorsoDarts(False, 1)
                    chkFWaistPleats.Enabled = False
                    chkFWaistPleats.Checked = False
                    udtStyle.FWaistPleats = False
                ' Tucks_Darts blocks a wider set of necklines, which adds Scoop, Celas shape 1,
                ' sloped turtleneck, Sweetheart shape 1 and both Derby styles. It does not block
                ' the slit neckline, so no closure reset is needed here.
                Case enumHiddenFDarts.Tucks_Darts
                    FNeckBtns(enumFNecklineStyle.Scoop_Neck).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Celas_Shape1).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Sloped_Turtleneck).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Sweetheart_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Sweetheart_Shape1).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Celas_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Plunge_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Caress_Shape3).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Jewel_Shape3).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Derby_Straight_High).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Derby_Slope_Uneven).Enabled = False

                    Select Case udtStyle.FNeckline
                        Case enumFNecklineStyle.Scoop_Neck, enumFNecklineStyle.Sloped_Turtleneck, enumFNecklineStyle.Celas_Shape1, enumFNecklineStyle.Derby_Straight_High, enumFNecklineStyle.Derby_Slope_Uneven, enumFNecklineStyle.Sweetheart_Shape2, enumFNecklineStyle.Sweetheart_Shape1, enumFNecklineStyle.Celas_Shape2, enumFNecklineStyle.Plunge_Shape2, enumFNecklineStyle.Keyhole_Caress_Shape3, enumFNecklineStyle.Keyhole_Jewel_Shape3
                            Call ResetFrontNecklineOption()
                    End Select

                    ' Dart shapes are allowed, and torso darts are recomputed when the front is
                    ' unbelted.
                    EnableFrontDartShapes(True)
                    If Not udtStyle.BeltedFront Then EnableFrontTorsoDartsByStyle()
                ' Clock_Dart blocks both Sweetheart shapes plus the Celas, Plunge and keyhole
                ' shape variants, resetting the neckline if it is one of them. It allows every
                ' dart shape except Side_Release_Tucks.
                Case enumHiddenFDarts.Clock_Dart
                    FNeckBtns(enumFNecklineStyle.Sweetheart_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Sweetheart_Shape1).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Celas_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Plunge_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Caress_Shape3).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Jewel_Shape3).Enabled = False

                    Select Case udtStyle.FNeckline
                        Case enumFNecklineStyle.Sweetheart_Shape2, enumFNecklineStyle.Sweetheart_Shape1, enumFNecklineStyle.Celas_Shape2, enumFNecklineStyle.Plunge_Shape2, enumFNecklineStyle.Keyhole_Caress_Shape3, enumFNecklineStyle.Keyhole_Jewel_Shape3 : Call ResetFrontNecklineOption()
                    End Select

                    EnableFrontDartShapes(True)
                    FDartStyleBtns(enumFrontDartStyle.Side_Release_Tucks).Enabled = False
                    If udtStyle.FDartShape = enumFDartShape.Side_Release_Tucks Then
                        udtStyle.FDartShape = enumFDartShape.Straight
                        udtStyleText.FDartShape = "Straight"
                        FDartStyleBtns(udtStyle.FDartShape).Checked = True
                    End If

                    If Not udtStyle.BeltedFront Then EnableFrontTorsoDartsByStyle()
                ' Twist_Clock_Dart moves closure to the back. Front closures are disabled, and
                ' back closures are recomputed unless their flag is set. Only closure buttons 0, 3
                ' and 5 are then re-enabled.
                Case enumHiddenFDarts.Twist_Clock_Dart
                    EnableFrontClosures(False)
                    If Not gbSetBackClosure Then EnableBackClosuresByStyle()
                    EnableFrontDartShapes(True)
                    If Not udtStyle.BeltedFront Then EnableFrontTorsoDartsByStyle()
                    UClosureBtns(0).Enabled = True
                    UClosureBtns(3).Enabled = True
                    UClosureBtns(5).Enabled = True

                    ' A current closure of 1, 2, 7 or 13 reverts to 0, which is labelled "No
                    ' Closure". Any other index keeps its value.
                    Select Case udtStyle.UClosure
                        Case 1, 2, 7, 13
                            udtStyle.UClosure = 0
                            udtStyleText.UClosure = "No Closure"
                            UClosureBtns(udtStyle.UClosure).Checked = True
                    End Select

                    ' Several buttons appear more than once in this list. Setting Enabled to False
                    ' again has no further effect.
                    FNeckBtns(enumFNecklineStyle.Round_Neck_Gathered).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Asymmetric_Neck).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Turtleneck).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Scoop_Neck).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Celas_Shape1).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Caress_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Jewel_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Mandarin_Neck).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Sloped_Turtleneck).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Funnel_Neck).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Wrap_Neck).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Sweetheart_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Cowl_Neck).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Halter_Neck).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Off_Shoulder).Enabled = False
                    FNeckBtns(enumFNecklineStyle.One_Shoulder).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Celas_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Plunge_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Caress_Shape3).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Jewel_Shape3).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Off_Shoulder).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Slit_Neck_Dress).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Jewel_Shape3).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Caress_Shape3).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Caress_Shape4).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Jewel_Shape4).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Oval_Neck_Gathered).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Crew_Neck).Enabled = False

                    ' This works as an allow-list. Jewel, Bateau, Round, V, Square and the two
                    ' Derby necklines are kept, and every other neckline is reset, including ones
                    ' whose buttons were not disabled above.
                    Select Case udtStyle.FNeckline
                        Case enumFNecklineStyle.Jewel, enumFNecklineStyle.Bateau, enumFNecklineStyle.Round_Neck, enumFNecklineStyle.V_Neck, enumFNecklineStyle.Square_Neck, enumFNecklineStyle.Derby_Straight_High, enumFNecklineStyle.Derby_Slope_Uneven
                        Case Else : Call ResetFrontNecklineOption()
                    End Select

                ' Tucks_France recomputes torso darts first, keeps dart shapes off and disables
                ' the waist pleats checkbox. Unlike Pleats, it does not clear the checkbox's
                ' value.
                Case enumHiddenFDarts.Tucks_France
                    If Not udtStyle.BeltedFront Then EnableFrontTorsoDartsByStyle()
                    EnableFrontDartShapes(False)
                    chkFWaistPleats.Enabled = False
                    FNeckBtns(enumFNecklineStyle.Scoop_Neck).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Celas_Shape1).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Sloped_Turtleneck).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Sweetheart_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Sweetheart_Shape1).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Celas_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Plunge_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Caress_Shape3).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Jewel_Shape3).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Slit_Neck_Dress).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Derby_Straight_High).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Derby_Slope_Uneven).Enabled = False

                    ' The reset set matches the buttons disabled above, including the slit
                    ' neckline, which also resets the closure.
                    Select Case udtStyle.FNeckline
                        Case enumFNecklineStyle.Scoop_Neck, enumFNecklineStyle.Sloped_Turtleneck, enumFNecklineStyle.Sweetheart_Shape2, enumFNecklineStyle.Celas_Shape1, enumFNecklineStyle.Sweetheart_Shape1, enumFNecklineStyle.Celas_Shape2, enumFNecklineStyle.Plunge_Shape2, enumFNecklineStyle.Derby_Straight_High, enumFNecklineStyle.Derby_Slope_Uneven, enumFNecklineStyle.Keyhole_Caress_Shape3, enumFNecklineStyle.Keyhole_Jewel_Shape3, enumFNecklineStyle.Slit_Neck_Dress : Call ResetFrontNecklineOption()
                    End Select

                    If udtStyle.FNeckline = enumFNecklineStyle.Slit_Neck_Dress Then Call ResetFrontClosureOption()

                    ' The back shoulder dart length is made editable for this front style.
                    cmbBShoulderDartLen.Enabled = True

                    ' A front yoke is forced to Straight here as well.
                    If udtStyle.FYoke Then
                        udtStyle.YokeStyle = enumYokeStyle.Straight
                        udtStyleText.YokeStyle = "Straight"
                        YokeStyleBtns(udtStyle.YokeStyle).Checked = True
                    End If
                ' Velvet_Waist_Dart keeps dart shapes and waist pleats off. It blocks the
                ' Sweetheart, Celas shape 2, Plunge shape 2, keyhole shape 3, slit and Derby slope
                ' necklines, resetting the current one when it falls among them.
                Case enumHiddenFDarts.Velvet_Waist_Dart
                    EnableFrontDartShapes(False)
                    chkFWaistPleats.Enabled = False
                    FNeckBtns(enumFNecklineStyle.Sweetheart_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Sweetheart_Shape1).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Celas_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Plunge_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Caress_Shape3).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Jewel_Shape3).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Slit_Neck_Dress).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Derby_Slope_Uneven).Enabled = False

                    Select Case udtStyle.FNeckline
                        Case enumFNecklineStyle.Sweetheart_Shape2, enumFNecklineStyle.Sweetheart_Shape1, enumFNecklineStyle.Celas_Shape2, enumFNecklineStyle.Plunge_Shape2, enumFNecklineStyle.Keyhole_Caress_Shape3, enumFNecklineStyle.Keyhole_Jewel_Shape3, enumFNecklineStyle.Derby_Slope_Uneven, enumFNecklineStyle.Slit_Neck_Dress : Call ResetFrontNecklineOption()
                    End Select

                    If Not udtStyle.BeltedFront Then EnableFrontTorsoDartsByStyle()

                ' Gathers_Tucks_Darts also turns off hem shape and turns off torso darts with a
                ' count of 2. Its neckline restrictions match Tucks_France.
                Case enumHiddenFDarts.Gathers_Tucks_Darts
                    AllFormSettings.EnableHemShape(False)
                    EnableFrontTorsoDarts(False, 2)
                    EnableFrontDartShapes(False)
                    chkFWaistPleats.Enabled = False
                    FNeckBtns(enumFNecklineStyle.Scoop_Neck).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Celas_Shape1).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Sloped_Turtleneck).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Sweetheart_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Sweetheart_Shape1).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Celas_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Plunge_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Caress_Shape3).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Jewel_Shape3).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Slit_Neck_Dress).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Derby_Straight_High).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Derby_Slope_Uneven).Enabled = False

                    Select Case udtStyle.FNeckline
                        Case enumFNecklineStyle.Scoop_Neck, enumFNecklineStyle.Celas_Shape1, enumFNecklineStyle.Sloped_Turtleneck, enumFNecklineStyle.Sweetheart_Shape2, enumFNecklineStyle.Sweetheart_Shape1, enumFNecklineStyle.Celas_Shape2, enumFNecklineStyle.Plunge_Shape2, enumFNecklineStyle.Keyhole_Caress_Shape3, enumFNecklineStyle.Keyhole_Jewel_Shape3, enumFNecklineStyle.Slit_Neck_Dress, enumFNecklineStyle.Derby_Straight_High, enumFNecklineStyle.Derby_Slope_Uneven : Call ResetFrontNecklineOption()
                    End Select

                    If udtStyle.FNeckline = enumFNecklineStyle.Slit_Neck_Dress Then Call ResetFrontClosureOption()

                    ' The back shoulder dart length is enabled. The CF extension, which was
                    ' enabled earlier, is locked and zeroed in both the setting and the combo
                    ' text.
                    cmbBShoulderDartLen.Enabled = True
                    cmbCfExtension.Enabled = False
                    udtSetting.CfExtension = 0
                    cmbCfExtension.Text = 0.ToString()

                ' Cluster_Dart disables every neckline and forces Jewel with no collar (index 0,
                ' "No Collar"). Each change is mirrored in the model, the text and the checked
                ' button.
                Case enumHiddenFDarts.Cluster_Dart
                    EnableFrontNecklines(False)
                    EnableFrontDartShapes(False)
                    udtStyle.FNeckline = enumFNecklineStyle.Jewel
                    udtStyleText.FNeckline = "Jewel"
                    FNeckBtns(udtStyle.FNeckline).Checked = True
                    udtStyle.CollarStyle = 0
                    udtStyleText.CollarStyle = "No Collar"
                    CollarBtns(udtStyle.CollarStyle).Checked = True
                    chkFWaistPleats.Enabled = False

                    ' Because FNeckline was just set to Jewel, the slit-neck test that follows
                    ' does not match within this case.
                    If Not udtStyle.BeltedFront Then EnableFrontTorsoDartsByStyle()
                    If udtStyle.FNeckline = enumFNecklineStyle.Slit_Neck_Dress Then Call ResetFrontClosureOption()

                ' Modified_Darts disables the necklines through the no-reset variant and then
                ' re-enables only Jewel and Bateau. Dart shapes are allowed, with
                ' Side_Release_Tucks excluded and reverted to Straight.
                Case enumHiddenFDarts.Modified_Darts
                    EnableFrontNecklinesNoReset(False)
                    EnableFrontDartShapes(True)
                    FNeckBtns(enumFNecklineStyle.Jewel).Enabled = True
                    FNeckBtns(enumFNecklineStyle.Bateau).Enabled = True
                    FDartStyleBtns(enumFrontDartStyle.Side_Release_Tucks).Enabled = False
                    If udtStyle.FDartShape = enumFDartShape.Side_Release_Tucks Then
                        udtStyle.FDartShape = enumFDartShape.Straight
                        udtStyleText.FDartShape = "Straight"
                        FDartStyleBtns(udtStyle.FDartShape).Checked = True
                    End If

                ' Empire_Dart turns off front and back torso darts, hem sweep, hem shape, both CF
                ' and CB extensions and trains. Its neckline restrictions match
                ' Gathers_Tucks_Darts.
                Case enumHiddenFDarts.Empire_Dart
                    EnableFrontTorsoDarts(False, 1)
                    EnableBackTorsoDarts(False, 1)
                    AllFormSettings.EnableHemlineSweep(False)
                    AllFormSettings.EnableHemShape(False)
                    EnableCfExtension(False)
                    EnableCbExtension(False)
                    AllFormSettings.EnableTrainStyles(False)

                    FNeckBtns(enumFNecklineStyle.Sweetheart_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Sweetheart_Shape1).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Celas_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Plunge_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Caress_Shape3).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Jewel_Shape3).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Slit_Neck_Dress).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Derby_Straight_High).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Derby_Slope_Uneven).Enabled = False

                    Select Case udtStyle.FNeckline
                        Case enumFNecklineStyle.Sweetheart_Shape2, enumFNecklineStyle.Sweetheart_Shape1, enumFNecklineStyle.Celas_Shape2, enumFNecklineStyle.Plunge_Shape2, enumFNecklineStyle.Derby_Straight_High, enumFNecklineStyle.Derby_Slope_Uneven, enumFNecklineStyle.Keyhole_Caress_Shape3, enumFNecklineStyle.Keyhole_Jewel_Shape3, enumFNecklineStyle.Slit_Neck_Dress : Call ResetFrontNecklineOption()
                    End Select

                    If udtStyle.FNeckline = enumFNecklineStyle.Slit_Neck_Dress Then Call ResetFrontClosureOption()

                    ' Hip ease is locked to the chest ease, copying both the combo text and the
                    ' stored value, so for a chest ease of 4 the hip ease also becomes 4.
                    cmbHipEase.Enabled = False
                    cmbHipEase.Text = cmbChestEase.Text
                    udtSetting.HipEase = udtSetting.ChestEase

                    cmbFlare.Enabled = False
                    UBDartBtns(enumBackDarts.Empire).Enabled = False     'this style is required flare option and as well as default the setting value is 38*.
                    UBDartBtns(enumBackDarts.Pleats_Empire).Enabled = False
                    UBDartBtns(enumBackDarts.Waist_Pleats).Enabled = False
                    UBDartBtns(enumBackDarts.Gatherer_Waist).Enabled = False

                    ' Any back dart whose enum value is above Waist_Dart reverts to Shoulder_Dart.
                    ' This depends on the declaration order of enumBackDarts. The four back dart
                    ' buttons disabled above must stay in the range this comparison catches.
                    If udtStyle.BDarts > enumBackDarts.Waist_Dart Then
                        udtStyle.BDarts = enumBackDarts.Shoulder_Dart
                        udtStyleText.BDarts = "Shoulder"
                        UBDartBtns(enumBackDarts.Shoulder_Dart).Checked = True
                    End If
                ' Gathers turns off the same torso darts, hem sweep, hem shape and trains as
                ' Empire_Dart, plus hem treatment. Unlike Empire_Dart, it keeps flare editable.
                Case enumHiddenFDarts.Gathers
                    EnableFrontTorsoDarts(False, 1)
                    EnableBackTorsoDarts(False, 1)
                    AllFormSettings.EnableHemlineSweep(False)
                    AllFormSettings.EnableHemShape(False)
                    AllFormSettings.EnableHemTreatment(False)
                    AllFormSettings.EnableTrainStyles(False)

                    cmbFlare.Enabled = True
                    ' A zero flare defaults to 2, and the display is scaled by dUnits. With a
                    ' dUnits of 2.54 the display is CInt(5.08) = 5, and with 1 it is "2". A
                    ' nonzero flare is left unchanged.
                    If udtSetting.HemFlare = 0 Then
                        udtSetting.HemFlare = 2
                        cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString()
                    End If

                    UBDartBtns(enumBackDarts.Empire).Enabled = False
                    UBDartBtns(enumBackDarts.Pleats_Empire).Enabled = False
                    UBDartBtns(enumBackDarts.Waist_Pleats).Enabled = False
                    UBDartBtns(enumBackDarts.Gatherer_Waist).Enabled = False

                    ' The same four back dart buttons are disabled, but here a selection among
                    ' them goes through ResetBackDartOption instead of being forced to
                    ' Shoulder_Dart.
                    Select Case udtStyle.BDarts
                        Case enumBackDarts.Empire, enumBackDarts.Pleats_Empire, enumBackDarts.Waist_Pleats, enumBackDarts.Gatherer_Waist : Call ResetBackDartOption()
                    End Select
                ' Waist_France turns off front torso darts with a count of 0, moves closure
                ' options to the back and re-enables closure button 5.
                Case enumHiddenFDarts.Waist_France
                    EnableFrontTorsoDarts(False, 0)
                    EnableFrontClosures(False)
                    EnableBackClosures(True)
                    UClosureBtns(5).Enabled = True

                    ' While a saved style is loading (gbLoadStyle), its closure is left alone.
                    ' Otherwise any closure other than 0 reverts to "No Closure".
                    If Not gbLoadStyle Then
                        If udtStyle.UClosure <> 0 Then
                            udtStyle.UClosure = 0
                            udtStyleText.UClosure = "No Closure"
                            UClosureBtns(udtStyle.UClosure).Checked = True
                        End If
                    End If

                    FNeckBtns(enumFNecklineStyle.Mandarin_Neck).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Caress_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Jewel_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Sweetheart_Shape1).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Funnel_Neck).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Celas_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Plunge_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Off_Shoulder).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Cowl_Neck).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Halter_Neck).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Derby_Straight_High).Enabled = False

                    ' Any neckline other than Jewel is reset, including ones whose buttons remain
                    ' enabled.
                    If udtStyle.FNeckline <> enumFNecklineStyle.Jewel Then Call ResetFrontNecklineOption()

                ' Raglan_Dart applies exactly the same closure and neckline rules as Waist_France.
                Case enumHiddenFDarts.Raglan_Dart
                    EnableFrontTorsoDarts(False, 0)
                    EnableFrontClosures(False)
                    EnableBackClosures(True)
                    UClosureBtns(5).Enabled = True

                    If Not gbLoadStyle Then
                        If udtStyle.UClosure <> 0 Then
                            udtStyle.UClosure = 0
                            udtStyleText.UClosure = "No Closure"
                            UClosureBtns(udtStyle.UClosure).Checked = True
                        End If
                    End If

                    FNeckBtns(enumFNecklineStyle.Mandarin_Neck).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Caress_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Keyhole_Jewel_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Sweetheart_Shape1).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Funnel_Neck).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Celas_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Plunge_Shape2).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Off_Shoulder).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Cowl_Neck).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Halter_Neck).Enabled = False
                    FNeckBtns(enumFNecklineStyle.Derby_Straight_High).Enabled = False

                    If udtStyle.FNeckline <> enumFNecklineStyle.Jewel Then Call ResetFrontNecklineOption()
            End Select

            ' Any front dart style enables the dart-point, bra-size, override and
            ' shoulder-position combos. This replaces the shoulder-position Enabled state chosen
            ' at the top of the routine. With no front darts they are all locked, and the override
            ' is zeroed in both the setting and the text.
            If udtStyle.FDarts <> enumHiddenFDarts.NONE Then
                cmbDartOverride.Enabled = True
                cmbBraSize.Enabled = True
                cmbDartPtHorz.Enabled = True
                cmbDartPtVert.Enabled = True
                cmbShoulderDartPos.Enabled = True
            Else
                cmbDartOverride.Enabled = False
                cmbBraSize.Enabled = False
                cmbDartPtHorz.Enabled = False
                cmbDartPtVert.Enabled = False
                cmbShoulderDartPos.Enabled = False
                udtSetting.DartOverride = 0
                cmbDartOverride.Text = "0"
            End If

            ' Reached only when nothing above threw. If an exception occurs, the Catch runs
            ' without lowering this flag.
            gbSetFrontDarts = False

        Catch ex As Exception
            ' The method name is looked up at run time and passed, together with the exception, to
            ' GeneralError.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
