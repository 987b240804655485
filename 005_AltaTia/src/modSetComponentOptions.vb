''' <summary>
''' Keeps the garment style model (udtStyle, udtStyleText, udtSetting) and the option buttons and
''' combo boxes consistent after one component option changes, such as box pleats, hem shape, hem
''' treatment, hem sweep, waist casing, belts, shoulder length or bodice length. Each Set routine
''' enables or disables the controls for options that conflict with the new choice. When the current
''' selection becomes invalid, it writes a fallback value into udtStyle and udtStyleText and checks
''' the matching button, so the numeric code, its display text and the checked button stay in step.
''' Several routines defer to Enable...ByStyle helpers to restore choices. Those calls are gated by
''' the shared flags gbSetHemShape, gbSetHemTreatment, gbSetFrontClosure and gbSetBackClosure.
''' SetHemShapeStyles and SetHemTreatmentOptions hold their flag True while they run, and callers
''' that check a flag skip the matching helper while it is set.
''' </summary>
Module modSetComponentOptions
    ''' <summary>
    ''' Side box pleats rule out hem shape 5. Turning them on disables that button, and if shape 5
    ''' is selected it falls back to shape 1 (Straight) in the model, the text and the buttons. The
    ''' pleat width combo is enabled whenever side pleats are on.
    ''' </summary>
    Friend Sub SetSideBoxPleats()

        Try

            If udtStyle.SsBoxPleat = True Then

                HemShapeBtns(5).Enabled = False

                'reset hem shape
                If udtStyle.HemShape = 5 Then
                    udtStyle.HemShape = 1
                    udtStyleText.HemShape = CStr("Straight")
                    HemShapeBtns(udtStyle.HemShape).Checked = True
                End If

                cmbPleatWidth.Enabled = True

            Else

                HemShapeBtns(5).Enabled = True

                ' The pleat width combo also serves the center front and center back box pleats,
                ' so it is disabled only when all three pleat flags are off. For example, with
                ' CbBoxPleat still True it stays enabled after side pleats are removed.
                If udtStyle.CFBoxPleat = False And udtStyle.CbBoxPleat = False Then

                    cmbPleatWidth.Enabled = False

                End If

            End If

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Only shorts and pants are affected; other garment types return unchanged. All waistlines are
    ''' disabled first. A Straight wrap then re-enables waist buttons 1, 2 and 6, and any other wrap
    ''' shape re-enables only 1 and 6. There is no Try block, so exceptions reach the caller.
    ''' </summary>
    Friend Sub SetWrapShape()

        Select Case giGarmentType

            Case ENM_Garment.gbShorts, ENM_Garment.gnPants
                Select Case udtStyleText.SkirtWrapShape

                    Case "Straight"

                        EnableWaistlines(False)

                        WaistBtns(1).Enabled = True
                        WaistBtns(2).Enabled = True
                        WaistBtns(6).Enabled = True

                    Case Else

                        EnableWaistlines(False)

                        WaistBtns(1).Enabled = True
                        WaistBtns(6).Enabled = True

                End Select

                ' Only waistlines 1 and 6 survive this step, so any other LWaist, including 2
                ' under a Straight wrap, is reset to 1 (Waistband). For example, LWaist 2 becomes
                ' 1 and waist button 1 is checked.
                Dim iStyle As Integer = udtStyle.LWaist
                Select Case iStyle

                    Case 1, 6

                    Case Else
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                End Select


        End Select

    End Sub

    ''' <summary>
    ''' Re-applies the style-driven skirt options after the dress skirt or waist style changes. The
    ''' dart rules in SetDressWaistSkirtDarts run after all the other enabling calls in this method.
    ''' Wrap shape is enabled only for skirt style 18.
    ''' </summary>
    Friend Sub SetDressWaistSkirtStyles()

        Try

            EnableSkirtStyleSettings()
            EnableHemSweepByStyle()

            ' Hem shape is left alone while SetHemShapeStyles is running (gbSetHemShape True), and
            ' it is never re-applied for dresses.
            If gbSetHemShape = False And giGarmentType <> ENM_Garment.gnDress Then

                EnableHemShapeByStyle()

            End If

            ' This is skipped while SetHemTreatmentOptions is running, because that routine sets
            ' gbSetHemTreatment for its whole duration.
            If gbSetHemTreatment = False Then

                EnableHemlineTreatmentByStyle()

            End If

            EnableCenterExtensionByStyle()
            EnableDressSkirtPleatsByStyle()
            EnableInitialSkirtStyleSettings()
            SetDressWaistSkirtDarts()

            If udtStyle.LStyle = 18 Then

                EnableSkirtWrapShape(True)

            End If

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Decides how many front and back waist darts are allowed, from WaistFit, skirt style LStyle,
    ''' the torso dart counts, HemlineSweep and ULength. Both upper waist dart groups are disabled
    ''' first and are re-enabled only by a matching case, so an unmatched combination leaves them
    ''' disabled. It is called from SetDressWaistSkirtStyles, and for skirts with ULength 1 or 2
    ''' from SetDressHemSweepOptions.
    ''' </summary>
    Friend Sub SetDressWaistSkirtDarts()

        Try

            EnableUpperFrontWaistDarts(False)
            EnableUpperBackWaistDarts(False)

            Dim iStyle As Integer
            iStyle = udtStyle.WaistFit
            Select Case iStyle

                ' WaistFit 3 with skirt style 1 or 2 makes each side mirror its torso darts. A
                ' side with no torso darts gets zero waist darts. A side with torso darts has its
                ' zero option disabled and a count of 0 raised to 1. For example, NumFTorsoDarts 2
                ' and NumFWaistDarts 0 gives NumFWaistDarts 1 with button 1 checked. Hem sweep 2
                ' keeps the dart group disabled but still forces the count. Other skirt styles
                ' under WaistFit 3 leave both groups disabled.
                Case 3

                    Dim iStyle1 As Integer
                    iStyle1 = udtStyle.LStyle
                    Select Case iStyle1

                        Case 1, 2

                            If udtStyle.NumFTorsoDarts = 0 Then

                                udtStyle.NumFWaistDarts = 0

                                FWaistDartBtns(0).Checked = True

                            Else

                                If udtStyle.HemlineSweep <> 2 Then

                                    EnableUpperFrontWaistDarts(True)

                                End If


                                FWaistDartBtns(0).Enabled = False

                                If udtStyle.NumFWaistDarts = 0 Then

                                    udtStyle.NumFWaistDarts = 1

                                    FWaistDartBtns(1).Checked = True

                                End If

                            End If

                            If udtStyle.NumBTorsoDarts = 0 Then

                                udtStyle.NumBWaistDarts = 0

                                BWaistDartBtns(0).Checked = True

                            Else

                                If udtStyle.HemlineSweep <> 2 Then

                                    EnableUpperBackWaistDarts(True)

                                End If

                                BWaistDartBtns(0).Enabled = False

                                If udtStyle.NumBWaistDarts = 0 Then

                                    udtStyle.NumBWaistDarts = 1

                                    BWaistDartBtns(1).Checked = True

                                End If

                            End If

                    End Select


                ' For any other WaistFit, style 1 enables both sides unless hem sweep is 2, and
                ' styles 6, 10 and 16 enable both sides whatever the sweep. For styles 1, 6, 10
                ' and 16, a side with no torso darts has its waist darts zeroed. Style 2 enables
                ' only the back and fixes the front at one waist dart.
                Case Else
                    Select Case udtStyle.LStyle

                        Case 1

                            If udtStyle.HemlineSweep <> 2 Then

                                EnableUpperFrontWaistDarts(True)
                                EnableUpperBackWaistDarts(True)

                            End If

                            If udtStyle.NumFTorsoDarts = 0 Then

                                udtStyle.NumFWaistDarts = 0

                                FWaistDartBtns(0).Checked = True

                            End If

                            If udtStyle.NumBTorsoDarts = 0 Then

                                udtStyle.NumBWaistDarts = 0

                                BWaistDartBtns(0).Checked = True

                            End If

                        Case 2

                            EnableUpperBackWaistDarts(True)

                            udtStyle.NumFWaistDarts = 1

                            FWaistDartBtns(1).Checked = True

                        Case 6, 10, 16

                            EnableUpperFrontWaistDarts(True)
                            EnableUpperBackWaistDarts(True)

                            If udtStyle.NumFTorsoDarts = 0 Then

                                udtStyle.NumFWaistDarts = 0

                                FWaistDartBtns(0).Checked = True

                            End If

                            If udtStyle.NumBTorsoDarts = 0 Then

                                udtStyle.NumBWaistDarts = 0

                                BWaistDartBtns(0).Checked = True

                            End If

                    End Select

            End Select

            'going or not going to waist casing the darts should be the same depth - and the darts should be pleated waist dart
            If udtStyle.ULength = 2 Then
                ' ULength 2 overrides every case above. Both sides are fixed at exactly one waist
                ' dart with the zero option disabled, even where a side has no torso darts.
                FWaistDartBtns(0).Enabled = False
                FWaistDartBtns(1).Checked = True
                udtStyle.NumFWaistDarts = 1

                BWaistDartBtns(0).Enabled = False
                BWaistDartBtns(1).Checked = True
                udtStyle.NumBWaistDarts = 1
            End If

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Applies the consequences of the selected HemShape for the current garment type.
    ''' gbSetHemShape is True during the run, so routines that check it skip re-enabling the hem
    ''' shape buttons; it is set back to False at the end. For garment codes 2, 4, 7 and 14, and for
    ''' skirts and shorts, shape 1 restores the style defaults. The other shapes switch off sweep
    ''' and/or treatment, choose which center extension is allowed and decide whether the front hem
    ''' depth combo is usable. Dresses and pants change nothing in the shape step, and every garment
    ''' then refreshes its pleat options.
    ''' </summary>
    Friend Sub SetHemShapeStyles()

        Try

            gbSetHemShape = True

            Select Case giGarmentType

                Case 2, 4, 7, 14

                    'need to get the front and back closures re-enabled by the style and the current settings

                    If gbSetFrontClosure = False Then

                        EnableFrontClosuresByStyle()

                    End If
                    If gbSetBackClosure = False Then

                        EnableBackClosuresByStyle()

                    End If

                    Select Case udtStyle.HemShape

                        ' Straight (1) re-applies the style defaults for waist fit, sweep,
                        ' treatment and extensions, and the front hem depth stays disabled.
                        Case 1
                            EnableWaistFitByStyle()
                            EnableHemSweepByStyle()

                            If gbSetHemTreatment = False Then

                                EnableHemlineTreatmentByStyle()

                            End If

                            EnableCenterExtensionByStyle()

                            EnableLengthOptions(True)

                            cmbFHemDepth.Enabled = False

                        ' Shape 2 switches off sweep, treatment and both center extensions,
                        ' leaving only waist fit and length options from the style.
                        Case 2
                            EnableHemlineSweep(False)
                            EnableHemTreatment(False)

                            EnableWaistFitByStyle()

                            EnableCfExtension(False)
                            EnableCbExtension(False)

                            EnableLengthOptions(True)
                            cmbFHemDepth.Enabled = False

                        ' Shapes 3, 4, 5 and 8 allow only the center back extension and are among
                        ' the shapes that enable the front hem depth combo.
                        Case 3, 4, 5, 8
                            EnableWaistFitByStyle()

                            EnableHemlineSweep(False)
                            EnableHemTreatment(False)

                            EnableCfExtension(False)
                            EnableCbExtension(True)

                            EnableLengthOptions(True)

                            ' Negating both sides makes this test FinLength <= LFDartLength. When
                            ' the finished length does not exceed the front dart length, front
                            ' torso dart option 1 is disabled and any nonzero count drops to 0.
                            ' For example, FinLength 12 and LFDartLength 14 give -12 >= -14, which
                            ' is True, so the darts are removed. A FinLength of 16 re-enables the
                            ' button instead.
                            If -udtSetting.FinLength >= -udtSetting.LFDartLength Then

                                FTorsoDartBtns(1).Enabled = False

                                If udtStyle.NumFTorsoDarts <> 0 Then

                                    udtStyle.NumFTorsoDarts = 0

                                    FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True

                                End If


                            Else

                                FTorsoDartBtns(1).Enabled = True

                            End If

                            cmbFHemDepth.Enabled = True

                        ' Shape 6 disables the front closure group but reopens closures 1 to 3. A
                        ' closure outside that range falls back to 1 (Single Breasted); for
                        ' example, UClosure 4 becomes 1 and its button is checked. Only the center
                        ' back extension is allowed.
                        Case 6
                            EnableWaistFitByStyle()

                            EnableHemlineSweep(False)
                            EnableHemTreatment(False)

                            EnableCfExtension(False)
                            EnableCbExtension(True)

                            EnableFrontClosures(False)
                            EnableLengthOptions(True)


                            UClosureBtns(1).Enabled = True
                            UClosureBtns(2).Enabled = True
                            UClosureBtns(3).Enabled = True

                            Select Case udtStyle.UClosure
                                Case 1, 2, 3  ' 1 is the single breasted

                                Case Else

                                    udtStyle.UClosure = 1
                                    udtStyleText.UClosure = CStr("Single Breasted")
                                    UClosureBtns(udtStyle.UClosure).Checked = True

                            End Select

                            cmbFHemDepth.Enabled = False

                        ' Shape 7 mirrors shape 6 on the back. Back closures are limited to 0 to
                        ' 2, with 3 or 4 reset through ResetBackClosureOption, and only the center
                        ' front extension is allowed. Back torso darts follow the same length
                        ' test, using LBDartLength.
                        Case 7

                            EnableWaistFitByStyle()

                            EnableHemlineSweep(False)
                            EnableHemTreatment(False)

                            EnableCfExtension(True)
                            EnableCbExtension(False)
                            EnableBackClosures(False)

                            EnableLengthOptions(True)
                            BClosureBtns(0).Enabled = True
                            BClosureBtns(1).Enabled = True
                            BClosureBtns(2).Enabled = True

                            Select Case udtStyle.BClosure
                                Case 3, 4
                                    ResetBackClosureOption()
                            End Select

                            If -udtSetting.FinLength >= -udtSetting.LBDartLength Then

                                BTorsoDartBtns(1).Enabled = False

                                If udtStyle.NumBTorsoDarts <> 0 Then

                                    udtStyle.NumBTorsoDarts = 0

                                    BTorsoDartBtns(udtStyle.NumBTorsoDarts).Checked = True

                                End If

                            Else

                                BTorsoDartBtns(1).Enabled = True

                            End If

                            cmbFHemDepth.Enabled = False

                        ' Shape 9 keeps the hem sweep group but forbids sweep 2, resetting it to 1
                        ' (Straight). It allows no extensions and enables the front hem depth
                        ' combo.
                        Case 9

                            EnableWaistFitByStyle()

                            EnableHemlineSweep(True)
                            EnableHemTreatment(False)

                            EnableCfExtension(False)
                            EnableCbExtension(False)

                            EnableLengthOptions(True)


                            HemSweepBtns(2).Enabled = False

                            If udtStyle.HemlineSweep = 2 Then

                                udtStyle.HemlineSweep = 1

                                udtStyleText.HemlineSweep = CStr("Straight")

                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True

                            End If

                            cmbFHemDepth.Enabled = True

                    End Select

                ' Skirts follow the same pattern without waist fit changes. Shapes 2 and 6 have no
                ' case here, so those shapes only re-apply the closures. For shapes 3, 4, 5, 7, 8
                ' and 9 the hem sweep group stays enabled, with sweep 2 excluded and reset to 1.
                Case ENM_Garment.gnSkirt

                    If gbSetFrontClosure = False Then

                        EnableFrontClosuresByStyle()

                    End If
                    If gbSetBackClosure = False Then

                        EnableBackClosuresByStyle()

                    End If

                    Select Case udtStyle.HemShape

                        Case 1

                            EnableHemSweepByStyle()

                            If gbSetHemTreatment = False Then

                                EnableHemlineTreatmentByStyle()

                            End If

                            EnableCenterExtensionByStyle()

                            EnableLengthOptions(True)
                            ' Straight reopens front torso dart option 1, which the length test in
                            ' the other skirt shapes can disable. It also reopens waist fit 3 when
                            ' ULength is 4.
                            FTorsoDartBtns(1).Enabled = True

                            If udtStyle.ULength = 4 Then

                                WaistFitBtns(3).Enabled = True

                            End If

                            cmbFHemDepth.Enabled = False

                        Case 3, 4, 5, 8

                            EnableHemlineSweep(True)
                            EnableHemTreatment(False)

                            EnableCfExtension(False)
                            EnableCbExtension(True)

                            EnableLengthOptions(True)


                            ' Flare applies to sweep 2 (see SetDressHemSweepOptions), which is
                            ' forbidden just below, so both flare combos are disabled.
                            cmbFlare.Enabled = False
                            cmbFlareDepth.Enabled = False

                            HemSweepBtns(2).Enabled = False

                            If udtStyle.HemlineSweep = 2 Then
                                udtStyle.HemlineSweep = 1
                                udtStyleText.HemlineSweep = "Straight"
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                            End If

                            ' This is the same length test as above: when FinLength <=
                            ' LFDartLength, the front torso darts are removed and their option is
                            ' disabled.
                            If -udtSetting.FinLength >= -udtSetting.LFDartLength Then

                                FTorsoDartBtns(1).Enabled = False

                                If udtStyle.NumFTorsoDarts <> 0 Then

                                    udtStyle.NumFTorsoDarts = 0

                                    FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True

                                End If

                            Else

                                FTorsoDartBtns(1).Enabled = True

                            End If

                            cmbFHemDepth.Enabled = True

                        Case 7
                            EnableHemlineSweep(True)
                            EnableHemTreatment(False)

                            EnableCfExtension(True)
                            EnableCbExtension(False)

                            EnableLengthOptions(True)
                            HemSweepBtns(2).Enabled = False

                            If udtStyle.HemlineSweep = 2 Then

                                udtStyle.HemlineSweep = 1
                                udtStyleText.HemlineSweep = CStr("Straight")
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True

                            End If

                            ' The center front shape 7 still tests the front dart length, and it
                            ' resets any front torso darts the same way.
                            If -udtSetting.FinLength >= -udtSetting.LFDartLength Then

                                FTorsoDartBtns(1).Enabled = False

                                If udtStyle.NumFTorsoDarts <> 0 Then

                                    udtStyle.NumFTorsoDarts = 0

                                    FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True

                                End If

                            Else

                                FTorsoDartBtns(1).Enabled = True
                            End If

                            cmbFHemDepth.Enabled = False

                        Case 9
                            EnableHemlineSweep(True)
                            EnableHemTreatment(False)

                            EnableCfExtension(False)
                            EnableCbExtension(False)

                            EnableLengthOptions(True)

                            HemSweepBtns(2).Enabled = False

                            If udtStyle.HemlineSweep = 2 Then

                                udtStyle.HemlineSweep = 1
                                udtStyleText.HemlineSweep = CStr("Straight")
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True

                            End If

                            cmbFHemDepth.Enabled = True

                    End Select

                ' Shorts re-enable the lower closures for every shape they handle; shapes 2, 4 and
                ' 6 have no case. Sweep 2 is excluded for shapes 3, 5, 7, 8 and 9, including the
                ' shapes where the sweep group itself is disabled.
                Case ENM_Garment.gbShorts

                    Select Case udtStyle.HemShape

                        Case 1

                            EnableLowerClosures(True)
                            EnableHemSweepByStyle()

                            If gbSetHemTreatment = False Then

                                EnableHemlineTreatmentByStyle()

                            End If

                            EnableCenterExtensionByStyle()

                            EnableLengthOptions(True)

                            cmbFHemDepth.Enabled = False

                        Case 3, 5, 8

                            EnableLowerClosures(True)
                            EnableHemlineSweep(False)
                            EnableHemTreatment(False)

                            EnableCfExtension(False)
                            EnableCbExtension(True)

                            EnableLengthOptions(True)


                            HemSweepBtns(2).Enabled = False

                            If udtStyle.HemlineSweep = 2 Then

                                udtStyle.HemlineSweep = 1
                                udtStyleText.HemlineSweep = CStr("Straight")
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True

                            End If
                            cmbFHemDepth.Enabled = True
                        Case 7

                            EnableLowerClosures(True)
                            EnableHemlineSweep(False)
                            EnableHemTreatment(False)

                            EnableCfExtension(True)
                            EnableCbExtension(False)

                            EnableLengthOptions(True)
                            HemSweepBtns(2).Enabled = False

                            If udtStyle.HemlineSweep = 2 Then

                                udtStyle.HemlineSweep = 1
                                udtStyleText.HemlineSweep = CStr("Straight")
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True

                            End If

                            cmbFHemDepth.Enabled = False

                        Case 9

                            EnableHemlineSweep(True)
                            EnableHemTreatment(False)

                            EnableCfExtension(False)
                            EnableCbExtension(False)

                            EnableLowerClosures(True)

                            EnableLengthOptions(True)
                            HemSweepBtns(2).Enabled = False

                            If udtStyle.HemlineSweep = 2 Then

                                udtStyle.HemlineSweep = 1
                                udtStyleText.HemlineSweep = CStr("Straight")
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True

                            End If

                            cmbFHemDepth.Enabled = True

                    End Select

                Case ENM_Garment.gnDress

                Case ENM_Garment.gnPants

            End Select

            ' Pleat options are refreshed for every garment after the shape rules, using the
            ' helper that matches the garment type. SetDressHemSweepOptions makes the same
            ' three-way choice.
            Select Case giGarmentType

                Case ENM_Garment.gnSkirt
                    EnableDressSkirtPleatsByStyle()
                Case ENM_Garment.gbShorts
                    EnableSkirtPleatsByStyle()
                Case Else
                    EnablePleatsByStyle()

            End Select

            ' Clearing the flag lets SetDressWaistSkirtStyles, SetWaistlineCasingOptions and
            ' SetDressHemSweepOptions call EnableHemShapeByStyle again.
            gbSetHemShape = False

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)

        End Try


    End Sub
    ''' <summary>
    ''' With a waist casing, this calls EnableWaistFit(False, 3) and rules out hem shape 2, falling
    ''' back to shape 1 (Straight) when 2 was selected. Without a casing, it restores hem shape from
    ''' the style (unless SetHemShapeStyles is running or the garment is a dress) and then waist
    ''' fit. There is no Try block, so errors reach the caller.
    ''' </summary>
    Friend Sub SetWaistlineCasingOptions()

        'this function will be called when casing is checked.
        If udtStyle.Casing = True Then
            EnableWaistFit(False, 3)
            HemShapeBtns(2).Enabled = False
            If udtStyle.HemShape = 2 Then
                udtStyle.HemShape = 1
                udtStyleText.HemShape = CStr("Straight")
                HemShapeBtns(udtStyle.HemShape).Checked = True
            End If
        Else

            'see if the hem shape was set by function and if not enable it
            If gbSetHemShape = False And giGarmentType <> ENM_Garment.gnDress Then

                EnableHemShapeByStyle()

            End If

            EnableWaistFitByStyle()

        End If


    End Sub

    ''' <summary>
    ''' Chooses ArmholeType from udtSetting.ShoulderLength, and drops the sleeve when the sleeve
    ''' style does not fit. Slips always get armhole 1. Above 0.375, the armhole is 2 and only the
    ''' listed sleeve styles are kept. At or below -0.25, sleeve styles 8, 14, 18, 34 and 44 keep
    ''' armhole 1, and any other sleeve becomes 0 (No Sleeve) with armhole 4. Only the model
    ''' changes; no buttons are touched. Errors go to GeneralErrorNoDialog.
    ''' </summary>
    Friend Sub SetShoulderLength()

        Try


            Dim iGarment As Integer = giGarmentType

            Select Case iGarment

                Case ENM_Garment.gbSlip


                    'change the style

                    udtStyle.ArmholeType = 1

                Case Else

                    ' Worked cases: 0.5 gives armhole 2. A value of -0.3 with sleeve 14 gives
                    ' armhole 1, while -0.3 with sleeve 3 gives sleeve 0 and armhole 4. A value of
                    ' 0 or exactly 0.375 gives armhole 1, because the first test is strictly
                    ' greater than.
                    If udtSetting.ShoulderLength > 0.375 Then

                        udtStyle.ArmholeType = 2

                        Select Case udtStyle.SleeveStyle

                            Case 1, 2, 5, 6, 7, 9, 11, 12, 13, 17, 21, 22, 24, 25, 26, 27, 28, 42, 43, 45

                            Case Else

                                udtStyle.SleeveStyle = 0

                                udtStyleText.SleeveStyle = CStr("No Sleeve")

                        End Select

                    ElseIf udtSetting.ShoulderLength <= -0.25 Then

                        Select Case udtStyle.SleeveStyle

                            Case 8, 14, 18, 34, 44

                                udtStyle.ArmholeType = 1


                            Case Else

                                udtStyle.SleeveStyle = 0
                                udtStyleText.SleeveStyle = CStr("No Sleeve")
                                udtStyle.ArmholeType = 4


                        End Select

                    Else

                        udtStyle.ArmholeType = 1

                    End If

            End Select

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralErrorNoDialog(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Adjusts closures, ruffle gathers, hem treatment and belts for the peplum style, keyed on the
    ''' display text in udtStyleText.PeplumStyle. Back closures are re-applied from the style unless
    ''' gbSetBackClosure is set. Front closure options 0 and 5 are always disabled, and a current
    ''' choice of 0 or 5 is reset through ResetFrontClosureOption.
    ''' </summary>
    Friend Sub SetPeplumStyles()

        If gbSetBackClosure = False Then
            EnableBackClosuresByStyle()
        End If

        UClosureBtns(0).Enabled = False
        UClosureBtns(5).Enabled = False

        Select Case udtStyle.UClosure
            Case 0, 5
                ResetFrontClosureOption()
        End Select

        ' The gathers combo is disabled unless the midriff is Gathered or the hem treatment is
        ' Ruffle; in those two cases it is left as it was. The Gathered peplum case below enables
        ' it regardless.
        If udtStyleText.MidriffStyle <> CStr("Gathered") And udtStyleText.HemlineTreatment <> CStr("Ruffle") Then

            cmbRuffleGathers.Enabled = False

        End If

        Select Case udtStyleText.PeplumStyle

            ' A waistband peplum disables both belts and clears them in the checkboxes and in
            ' udtStyle, so the model matches the controls.
            Case CStr("Waistband")
                EnableHemTreatment(False)

                chkBeltBack.Enabled = False
                chkBeltFront.Enabled = False

                chkBeltBack.Checked = False
                chkBeltFront.Checked = False

                udtStyle.BeltedBack = False
                udtStyle.BeltedFront = False


            ' Graduated and Handkerchief also disable the whole back closure group, after the
            ' style-based back closures were applied above.
            Case CStr("Graduated"), CStr("Handkerchief")

                EnableBackClosures(False)
                EnableHemTreatment(False)

                chkBeltBack.Enabled = True
                chkBeltFront.Enabled = True


            Case CStr("Pleated"), CStr("Flounce"), CStr("Petal"), CStr("Split"), CStr("Shirred"), CStr("Scarf Hem")

                EnableHemTreatment(False)
                chkBeltBack.Enabled = True
                chkBeltFront.Enabled = True

            ' Straight is the only peplum that lets the hem treatment follow the style defaults,
            ' and only when SetHemTreatmentOptions is not running.
            Case CStr("Straight")

                If gbSetHemTreatment = False Then

                    EnableHemlineTreatmentByStyle()

                End If

                chkBeltBack.Enabled = True
                chkBeltFront.Enabled = True


            ' Gathered allows only hem treatments 0 and 1. A higher value falls back to 0 (None);
            ' for example, treatment 4 becomes 0 and button 0 is checked.
            Case CStr("Gathered")

                EnableHemTreatment(False)

                HemBtns(0).Enabled = True
                HemBtns(1).Enabled = True

                If udtStyle.HemlineTreatment > 1 Then
                    udtStyle.HemlineTreatment = 0
                    udtStyleText.HemlineTreatment = CStr("None")
                    HemBtns(udtStyle.HemlineTreatment).Checked = True

                End If 'set hem treatment to none 

                chkBeltBack.Enabled = True
                chkBeltFront.Enabled = True

                cmbRuffleGathers.Enabled = True

        End Select

    End Sub

    ''' <summary>
    ''' Reconfigures a dress for the bodice length in udtStyle.ULength. When gbLoadStyle is False,
    ''' the skirt style, hem sweep, hem treatment, hem shape and blousing are reset to their first
    ''' values in the model, the text and the controls. When it is True, those values are kept.
    ''' Waist fit is then chosen from the upper style, the controls are set per length, and the
    ''' Classic, Sleeveless and Tee Shirt styles re-enable darts at the end.
    ''' </summary>
    Friend Sub SetDressBodiceLengthOptions()

        cmbRaiseWaistline.Enabled = False

        chkFWaistPleats.Enabled = True
        chkBWaistPleats.Enabled = True

        If gbLoadStyle = False Then

            'reset the skirt style
            udtStyle.LStyle = 1
            udtStyleText.LStyle = CStr("Classic")
            DressSkirtBtns(udtStyle.LStyle).Checked = True

            udtStyle.HemlineSweep = 1
            udtStyleText.HemlineSweep = CStr("Straight")
            HemSweepBtns(udtStyle.HemlineSweep).Checked = True

            'set hem treatment to none 
            udtStyle.HemlineTreatment = 0
            udtStyleText.HemlineTreatment = CStr("None")
            HemBtns(udtStyle.HemlineTreatment).Checked = True

            udtStyle.HemShape = 1
            udtStyleText.HemShape = CStr("Straight")
            HemShapeBtns(udtStyle.HemShape).Checked = True

            ' Blousing is zeroed in the model and shown as giZero in the combo text, so both
            ' agree.
            udtSetting.Blousing = giZero
            cmbBlousing.Text = CStr(giZero)


        End If

        ' Peasant and Pinafore call EnableWaistFit(False, 3); every other upper style calls
        ' EnableWaistFit(True, 1).
        Select Case udtStyleText.UStyle

            Case CStr("Peasant"), CStr("Pinafore")

                EnableWaistFit(False, 3)

            Case Else

                EnableWaistFit(True, 1)

        End Select

        ' Length 0 enables the overall length combo and no waist styles. Length 1 switches to the
        ' skirt length combo and allows blousing. Lengths 4 and 3 enable the waist styles and the
        ' raise-waistline combo and call ChangeRaiseWaistline. Any other ULength, such as 2,
        ' leaves these controls as they were, except that the raise-waistline combo stays disabled
        ' from the top of the method.
        Select Case udtStyle.ULength

            Case 0

                EnableFrontDressWaistStyles(False)
                EnableBackDressWaistStyles(False)

                EnableFrontTorsoDarts(True)
                EnableBackTorsoDarts(True)

                chkFYoke.Enabled = True
                chkBYoke.Enabled = True

                cmbRaiseWaistline.Enabled = False
                cmbBlousing.Enabled = False

                cmbLength.Enabled = True
                cmbSkirtLength.Enabled = False

            Case 1

                EnableFrontDressWaistStyles(False)
                EnableBackDressWaistStyles(False)

                EnableFrontTorsoDarts(True)
                EnableBackTorsoDarts(True)

                chkFYoke.Enabled = True
                chkBYoke.Enabled = True

                cmbRaiseWaistline.Enabled = False
                cmbBlousing.Enabled = True

                cmbLength.Enabled = False
                cmbSkirtLength.Enabled = True

            Case 4   'Under Bust

                EnableFrontDressWaistStyles(True)
                EnableBackDressWaistStyles(True)

                EnableFrontTorsoDarts(True)
                EnableBackTorsoDarts(True)

                ChangeRaiseWaistline()

                chkFYoke.Enabled = True
                chkBYoke.Enabled = True

                cmbRaiseWaistline.Enabled = True
                cmbBlousing.Enabled = False

                cmbLength.Enabled = False
                cmbSkirtLength.Enabled = True

                ' Under bust, the waist dart counts copy the torso dart counts; for example, 2
                ' front torso darts give 2 front waist darts.
                udtStyle.NumFWaistDarts = udtStyle.NumFTorsoDarts
                udtStyle.NumBWaistDarts = udtStyle.NumBTorsoDarts

            Case 3   'Empire

                ' Empire removes yokes and waist darts. It also clears both waist pleats in the
                ' checkboxes and the model, undoing the enable at the top of the method.
                EnableYokes(False)
                EnableFrontWaistDarts(False)
                EnableBackWaistDarts(False)

                EnableFrontDressWaistStyles(True)
                EnableBackDressWaistStyles(True)

                ChangeRaiseWaistline()

                EnableFrontTorsoDarts(True)
                EnableBackTorsoDarts(True)

                chkFWaistPleats.Enabled = False
                chkFWaistPleats.Checked = False
                udtStyle.FWaistPleats = False


                chkBWaistPleats.Enabled = False
                chkBWaistPleats.Checked = False
                udtStyle.BWaistPleats = False


                cmbRaiseWaistline.Enabled = True
                cmbBlousing.Enabled = False

                cmbLength.Enabled = False
                cmbSkirtLength.Enabled = True

        End Select

        ' These styles re-enable front and back darts after the length cases have run. With
        ' ULength 4 they also call EnableWaistFit(True, 1) again.
        Select Case udtStyleText.UStyle

            Case CStr("Classic"), CStr("Sleeveless"), CStr("Tee Shirt")

                EnableFrontDarts(True)
                EnableBackDarts(True)

                If udtStyle.ULength = 4 Then

                    EnableWaistFit(True, 1)

                End If

        End Select

    End Sub

    ''' <summary>
    ''' Sets the dart and yoke options for a jumpsuit bodice from ULength, after first re-applying
    ''' the front and back darts from the style. Lengths 0 and 3 disable the upper waist darts, and
    ''' length 1 enables them. For lengths 1 and 3, a Contour waist fit (1) forces at least one
    ''' torso dart per side and copies those counts into the waist dart counts. Other ULength values
    ''' change only the style darts and the Halter/Sundress rule at the end.
    ''' </summary>
    Friend Sub SetJumpsuitBodiceLengthOptions()

        EnableFrontDartsByStyle()
        EnableBackDartsByStyle()

        Select Case udtStyle.ULength

            Case 0  'Short

                EnableUpperFrontWaistDarts(False)
                EnableUpperBackWaistDarts(False)

                EnableFrontTorsoDartsByStyle()
                EnableBackTorsoDartsByStyle()

            Case 1  'Standard

                EnableUpperFrontWaistDarts(True)
                EnableUpperBackWaistDarts(True)

                EnableFrontTorsoDartsByStyle()
                EnableBackTorsoDartsByStyle()

                Select Case udtStyle.WaistFit

                    Case 1  'Contour


                        ' A zero count is raised to 1 before the copy. For example, 0 front and 2
                        ' back torso darts give waist dart counts of 1 and 2.
                        If udtStyle.NumFTorsoDarts = 0 Then

                            udtStyle.NumFTorsoDarts = 1

                        End If

                        If udtStyle.NumBTorsoDarts = 0 Then

                            udtStyle.NumBTorsoDarts = 1

                        End If


                        udtStyle.NumFWaistDarts = udtStyle.NumFTorsoDarts
                        udtStyle.NumBWaistDarts = udtStyle.NumBTorsoDarts

                End Select


            Case 3

                EnableUpperFrontWaistDarts(False)
                EnableUpperBackWaistDarts(False)

                EnableFrontTorsoDartsByStyle()
                EnableBackTorsoDartsByStyle()


                Select Case udtStyle.WaistFit

                    Case 1  'Contour


                        If udtStyle.NumFTorsoDarts = 0 Then

                            udtStyle.NumFTorsoDarts = 1

                        End If

                        If udtStyle.NumBTorsoDarts = 0 Then

                            udtStyle.NumBTorsoDarts = 1

                        End If


                        udtStyle.NumFWaistDarts = udtStyle.NumFTorsoDarts
                        udtStyle.NumBWaistDarts = udtStyle.NumBTorsoDarts

                End Select

                ' With a front yoke at length 3, a Dart yoke seam is switched to Armscye in the
                ' model, the text and the buttons. Other seams are kept.
                If udtStyle.FYoke = True Then

                    If udtStyle.YokeSeam = ENM_Seam.gnDart Then

                        udtStyle.YokeSeam = ENM_Seam.gnArmscye
                        udtStyleText.YokeSeam = CStr("Armscye")
                        YokeSeamBtns(udtStyle.YokeSeam).Checked = True

                    End If


                End If

        End Select

        Select Case udtStyleText.UStyle

            ' Halter and Sundress at length 3 disable back dart option 1 and call
            ' ResetBackDartOption. At any other length that option is re-enabled.
            Case CStr("Halter"), CStr("Sundress")

                Select Case udtStyle.ULength

                    Case 3

                        UBDartBtns(1).Enabled = False

                        ResetBackDartOption()

                    Case Else

                        UBDartBtns(1).Enabled = True

                End Select

        End Select

    End Sub

    Friend Sub SetSkirtFlounceStyles()


    End Sub

    ''' <summary>
    ''' Applies the chosen HemlineTreatment. Hem shape is allowed only with treatment 0, and the
    ''' godet style buttons and size combos only with 6. The ruffle width combo opens for ruffles
    ''' and for treatments 2, 3, 7, 8 and 9, and ruffle gathers open for ruffles. All four size
    ''' combos are disabled first, so only the combos of the current treatment end up enabled. It
    ''' then recomputes udtSetting.FinLength. gbSetHemTreatment is True during the run and is
    ''' cleared on both the normal path and the error path.
    ''' </summary>
    Friend Sub SetHemTreatmentOptions()

        Try

            gbSetHemTreatment = True

            cmbGodetHeight.Enabled = False
            cmbGodetWidth.Enabled = False
            cmbRuffleWidth.Enabled = False
            cmbRuffleGathers.Enabled = False

            Select Case udtStyle.HemlineTreatment

                Case 0
                    EnableHemShape(True)
                Case Else
                    EnableHemShape(False)
            End Select

            Select Case udtStyle.HemlineTreatment

                Case 6
                    GodetStyleBtns(1).Enabled = True
                    GodetStyleBtns(2).Enabled = True
                    GodetStyleBtns(3).Enabled = True

                Case Else
                    GodetStyleBtns(1).Enabled = False
                    GodetStyleBtns(2).Enabled = False
                    GodetStyleBtns(3).Enabled = False

            End Select

            Select Case udtStyle.HemlineTreatment

                Case ENM_Hemline.gnRuffle  'ruffle

                    cmbRuffleGathers.Enabled = True
                    cmbRuffleWidth.Enabled = True


                Case 2, 3, 7, 8, 9  'flounce

                    cmbRuffleWidth.Enabled = True


                Case 6   'single godet

                    cmbGodetHeight.Enabled = True
                    cmbGodetWidth.Enabled = True

            End Select

            ' The displayed length is divided by udtGlobal.dUnits and rounded with CInt, which
            ' rounds halves to even. Skirts and shorts use the skirt length combo directly, while
            ' other garments subtract udtMeas.Cb before rounding. For example, skirt text 30 with
            ' dUnits 2 gives 15, and length text 40 with dUnits 1 and Cb 16.4 gives 23.6, which
            ' rounds to 24. Non-numeric text makes CInt throw, and the Catch below handles it.
            Select Case giGarmentType

                Case ENM_Garment.gnSkirt, ENM_Garment.gbShorts
                    udtSetting.FinLength = CInt(CInt(cmbSkirtLength.Text) / udtGlobal.dUnits)
                Case Else
                    udtSetting.FinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits - udtMeas.Cb)

            End Select
            gbSetHemTreatment = False

        Catch ex As Exception

            ' The flag is reset here as well, so callers that check gbSetHemTreatment do not keep
            ' skipping EnableHemlineTreatmentByStyle after an error.
            gbSetHemTreatment = False

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Applies the chosen HemlineSweep. For skirts, the wrap shape options follow front closure 2,
    ''' and the pleat options are refreshed as in SetHemShapeStyles. Skirts with ULength 1 or 2 then
    ''' re-run SetDressWaistSkirtDarts, whose dart rules depend on HemlineSweep being 2. There is no
    ''' Try block.
    ''' </summary>
    Friend Sub SetDressHemSweepOptions()

        If giGarmentType = ENM_Garment.gnSkirt Then

            If udtStyle.UClosure = 2 Then

                EnableSkirtWrapShape(True)

            Else

                EnableSkirtWrapShape(False)

            End If

        End If

        Select Case giGarmentType

            Case ENM_Garment.gnSkirt
                EnableDressSkirtPleatsByStyle()
            Case ENM_Garment.gbShorts
                EnableSkirtPleatsByStyle()
            Case Else
                EnablePleatsByStyle()

        End Select

        Select Case udtStyle.HemlineSweep

            ' Straight or sweep 3 hands hem shape back to the style, unless SetHemShapeStyles is
            ' running or the garment is a dress, and disables both flare combos.
            Case ENM_Sweep.gnStraight, 3

                If gbSetHemShape = False And giGarmentType <> ENM_Garment.gnDress Then

                    EnableHemShapeByStyle()

                End If

                cmbFlare.Enabled = False
                cmbFlareDepth.Enabled = False

            Case 2  'flared

                ' A flared sweep (2) disables hem shape, re-applies hem treatment unless it is
                ' being set, and always enables the flare amount combo.
                EnableHemShape(False)


                If gbSetHemTreatment = False Then

                    EnableHemlineTreatmentByStyle()

                End If

                cmbFlare.Enabled = True

                ' Flare depth is offered only when the finished length exceeds HipDepth + 1. For
                ' example, FinLength 10 with HipDepth 9 fails, because 10 is not greater than 10.
                ' The depth is capped at FinLength - giThree, and a capped value is written back
                ' to the combo multiplied by udtGlobal.dUnits, the reverse of the division in
                ' SetHemTreatmentOptions.
                If udtSetting.FinLength > udtSetting.HipDepth + 1 Then  '12/6/02   was + 4

                    cmbFlareDepth.Enabled = True

                    If udtSetting.FlareDepth > udtSetting.FinLength - giThree Then

                        udtSetting.FlareDepth = udtSetting.FinLength - giThree

                        cmbFlareDepth.Text = CInt(udtSetting.FlareDepth * udtGlobal.dUnits).ToString


                    End If

                Else

                    cmbFlareDepth.Enabled = False

                End If


                ' A zero flare is replaced by giFive, so a flared sweep does not start with no
                ' flare. The combo shows the new value in display units.
                If udtSetting.HemFlare = giZero Then

                    udtSetting.HemFlare = giFive

                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString

                End If

                '12/9/02
                Select Case giGarmentType

                    Case ENM_Garment.gnSkirt

                        ' A flared skirt with front closure 2 disables wrap shape 6 and always
                        ' sets wrap shape 1 (Straight), even when the current shape was not 6.
                        If udtStyle.UClosure = 2 Then

                            WrapShapeBtns(6).Enabled = False

                            udtStyle.SkirtWrapShape = 1
                            udtStyleText.SkirtWrapShape = CStr("Straight")
                            WrapShapeBtns(udtStyle.SkirtWrapShape).Checked = True

                        End If

                End Select

        End Select


        If giGarmentType = ENM_Garment.gnSkirt Then

            Select Case udtStyle.ULength

                Case 1, 2

                    SetDressWaistSkirtDarts()


            End Select

        End If


    End Sub

    ''' <summary>
    ''' Only skirts with ULength 1 or 2 lead to EnableDressSkirtStyles; for every other garment or
    ''' length, nothing changes.
    ''' </summary>
    Friend Sub SetDressWaistFitOptions()

        Select Case udtStyle.WaistFit

            Case 1, 2

            Case 3
                ' unknown at this time

        End Select

        Select Case udtStyle.ULength

            Case 1, 2

                If giGarmentType = ENM_Garment.gnSkirt Then

                    EnableDressSkirtStyles()

                End If


        End Select

    End Sub


    ''' <summary>
    ''' Enables the back torso darts, then applies the belt rules shared with SetBeltFrontStyles.
    ''' The midriff styles and belt width depend on either belt being on, so both routines give the
    ''' same result for the same belt state. Any belt disables the raise-waistline combo and sets
    ''' RaiseWaist to giZero in the model and str0 in the combo text.
    ''' </summary>
    Friend Sub SetBeltBackStyles()

        EnableBackTorsoDarts(True)

        If udtStyle.BeltedBack = True Or udtStyle.BeltedFront = True Then

            EnableMidriffStyles(True)

            cmbBeltWidth.Enabled = True

            cmbRaiseWaistline.Enabled = False
            udtSetting.RaiseWaist = giZero
            cmbRaiseWaistline.Text = str0

        Else

            EnableMidriffStyles(False)
            cmbBeltWidth.Enabled = False

        End If

        ' Only a Peplum gets the raise-waistline combo back when neither belt is on. Other styles
        ' keep the combo in whatever state earlier code left it.
        If udtStyle.BeltedFront = False And udtStyle.BeltedBack = False Then

            If udtStyleText.UStyle = CStr("Peplum") Then

                cmbRaiseWaistline.Enabled = True

            End If

        End If

    End Sub

    ''' <summary>
    ''' Mirrors SetBeltBackStyles, but enables the front torso darts instead of the back; the belt,
    ''' midriff and raise-waistline handling is identical.
    ''' </summary>
    Friend Sub SetBeltFrontStyles()

        EnableFrontTorsoDarts(True)

        If udtStyle.BeltedBack = True Or udtStyle.BeltedFront = True Then

            EnableMidriffStyles(True)

            cmbBeltWidth.Enabled = True

            cmbRaiseWaistline.Enabled = False
            udtSetting.RaiseWaist = giZero
            cmbRaiseWaistline.Text = str0

        Else

            EnableMidriffStyles(False)
            cmbBeltWidth.Enabled = False

        End If

        ' As in SetBeltBackStyles, the combo returns only for a Peplum with no belt on either
        ' side.
        If udtStyle.BeltedFront = False And udtStyle.BeltedBack = False Then

            If udtStyleText.UStyle = CStr("Peplum") Then

                cmbRaiseWaistline.Enabled = True

            End If

        End If

    End Sub

End Module
