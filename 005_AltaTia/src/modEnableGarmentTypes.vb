' Keeps the drafting form in line with the current garment type and style. It reads shared state
' (giGarmentType, gbLoadStyle, udtStyle, udtStyleText, udtSetting, udtAccess) and either enables
' or disables controls and option buttons, or writes default values back into that state. Each
' style choice is held as a numeric code in udtStyle and a label in udtStyleText, and every forced
' change here writes both and checks the matching button, so all three stay in step. The reset
' procedures fill the state and the enable procedures narrow the choices from it. While
' gbLoadStyle is True, name resets and factory values are skipped so a loaded style keeps its
' stored values.
Option Explicit On

Imports DevExpress.XtraBars
Imports CADEngineCameo.NET
Imports DevExpress.XtraEditors

Module modEnableGarmentTypes
    ''' <summary>
    ''' Runs the per-area enable steps in a fixed order for the current garment type. Each step
    ''' reads the style state left by the ones before it. Any exception is caught once at the end,
    ''' so a failure in one step skips every step after it.
    ''' </summary>
    Friend Sub ResetStyles()

        ' The steps run top to bottom: upper settings, length change, initial settings, shoulder
        ' length, then darts, necklines, closures, placket, arm shape, yokes, waist casing and
        ' fit, then the hemline steps, and last the type-specific extras. The dart, neckline,
        ' closure, hem-shape and hem-treatment steps run only while their gbSet flag is False, so
        ' an area whose flag is set keeps its current buttons. Type 5 skips all four hemline
        ' steps: sweep, shape, treatment and centre extension.
        Try
            'Enable all the style settings
            Call AllFormSettings.EnableUpperStyleSettings()
            'Change the underlying length measurements
            If gbLoadStyle = False And gbLengthChanged = True Then
                ' Only types 2 and 4 change length here, and both pass 1. Any other type falls
                ' through with no change even when gbLengthChanged is True.
                Select Case giGarmentType
                    Case 2
                        ChangeFinishedLength(1)
                    Case 4
                        ChangeFinishedLength(1)
                End Select
            End If
            'Set the waist-knee or finished length
            Call AllFormSettings.EnableInitialStyleSettings()
            'Set the shorter shoulder length
            Call SetComboShoulderLength()
            'Enable the darts available on the front skirt
            If gbSetFrontDarts = False Then EnableFrontDartsByStyle()
            'Enable the darts available on the back skirt
            If gbSetBackDarts = False Then EnableBackDartsByStyle()
            'Enable the options available on the front neckline
            If gbSetFrontNeck = False Then EnableFrontNecklinesByStyle()
            'Enable the options available on the back neckline
            If gbSetBackNeck = False Then EnableBackNecklinesByStyle()
            'Enable the closures available on the front
            If gbSetFrontClosure = False Then EnableFrontClosuresByStyle()
            'Enable the closures available on the back
            If gbSetBackClosure = False Then EnableBackClosuresByStyle()
            'Enable a shoulder placket
            Call AllFormSettings.EnableShoulderPlacket(True)
            'Enable sleeve and armhole options
            Call EnableArmShapeByStyle()
            'Set the number of yokes to be cut
            Call AllFormSettings.EnableYokes(False)
            'Enable yoke options available
            Call EnableYokesByStyle()
            'Enable the casing widths
            Call EnableWaistCasingByStyle()
            'enable waist fit options
            Call EnableWaistFitByStyle()
            'enable hemline sweeps
            If giGarmentType <> 5 Then EnableHemSweepByStyle()
            'enable hemline treatments
            If giGarmentType <> 5 And gbSetHemShape = False Then EnableHemShapeByStyle()
            'enable the hemline treament
            If giGarmentType <> 5 And gbSetHemTreatment = False Then EnableHemlineTreatmentByStyle()
            'enable the center extension
            If giGarmentType <> 5 Then EnableCenterExtensionByStyle()
            ' Pleat amounts are enabled only for types 2 and 4, the same two types whose length
            ' may be changed above.
            Select Case giGarmentType
                Case 2, 4
                    'enable pleat amounts available
                    Call EnablePleatsByStyle()
            End Select
            ' For type 4 the centre-back shape step runs only for a new style. Loading a type 4
            ' style skips this call.
            If gbLoadStyle = False And giGarmentType = 4 Then
                'enable the boxpleat option for separates
                Call EnableCenterBackShapeByStyle()
            End If
            ' Types 3 and 5 share the dress waist-length step. No other type calls it from here.
            Select Case giGarmentType
                Case 3, 5
                    'enable dress, skirt and rompers waist options
                    Call EnableDressWaistLengthsByStyle()
            End Select
            ' For type 3 the wrap-shape options follow the lower closure. LClosure 2 enables them,
            ' and any other value, including 0, disables them, so this branch always sets them one
            ' way or the other.
            If giGarmentType = 3 Then
                If udtStyle.LClosure = 2 Then
                    Call AllFormSettings.EnableSkirtWrapShape(True)
                Else
                    Call AllFormSettings.EnableSkirtWrapShape(False)
                End If
            End If
            Select Case giGarmentType
                Case 4
                    ' VB evaluates the comparisons left to right, so this reads as (UStyle =
                    ' "Peplum") = False. For type 4 the peplum styles are disabled under every
                    ' label except "Peplum". With "Peplum" nothing is changed here, and whatever
                    ' earlier steps set stays in place.
                    If udtStyleText.UStyle = "Peplum" = False Then Call AllFormSettings.EnablePeplumStyles(False)
            End Select
            ' For type 5 the style label sets CbBackStyle and the leg-style buttons. "Leotard" and
            ' "Skirted Leotard" give CbBackStyle 2 with leg styles enabled. "Bodysuit" gives 2
            ' with them disabled. Any other label gives 1 with them disabled. Only the numeric
            ' code is written here; the CbBackStyle label is left as it was.
            If giGarmentType = 5 Then
                Select Case udtStyleText.UStyle
                    Case "Leotard", "Skirted Leotard"
                        udtStyle.CbBackStyle = 2
                        Call AllFormSettings.EnableLeotardLegStyle(True)
                    Case "Bodysuit"
                        udtStyle.CbBackStyle = 2
                        Call AllFormSettings.EnableLeotardLegStyle(False)
                    Case Else
                        udtStyle.CbBackStyle = 1
                        Call AllFormSettings.EnableLeotardLegStyle(False)
                End Select
            End If

        Catch ex As Exception
            ' GetCurrentMethod().Name yields "ResetStyles", which is passed to GeneralError
            ' together with the exception. Nothing is rethrown, so the caller carries on with
            ' whatever part of the reset had finished.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Narrows the twenty skirt-style buttons (DressSkirtBtns 1 to 20) for a dress from the upper
    ''' length ULength, the waist fit and the closure. Whenever LStyle sits on a button that has
    ''' just been disabled, it moves LStyle back to 1 "Classic". After the uniform start below, the
    ''' length cases only disable buttons; only the wrap-dress block at the end enables any. There
    ''' is no error handler, so any exception reaches the caller.
    ''' </summary>
    Friend Sub EnableDressSkirtStyles()

        ' bEnable is True unless ULength is 0. With ULength 0, all twenty buttons are disabled,
        ' and since no Case below handles 0 they stay off. The only exception is the "Wrap Dress"
        ' label, which turns buttons 1 and 5 back on.
        Dim bEnable As Boolean = True

        If udtStyle.ULength = 0 Then
            bEnable = False
        End If

        'Enable or disable the required buttons
        DressSkirtBtns(1).Enabled = bEnable
        ' The twenty assignments cover each index from 1 to 20 exactly once, so every call starts
        ' from a uniform state before a length case disables a subset. Any ULength other than 0 to
        ' 4 matches no Case and keeps all twenty enabled.
        DressSkirtBtns(2).Enabled = bEnable
        DressSkirtBtns(19).Enabled = bEnable
        DressSkirtBtns(7).Enabled = bEnable
        DressSkirtBtns(4).Enabled = bEnable
        DressSkirtBtns(5).Enabled = bEnable
        DressSkirtBtns(3).Enabled = bEnable
        DressSkirtBtns(6).Enabled = bEnable
        DressSkirtBtns(8).Enabled = bEnable
        DressSkirtBtns(9).Enabled = bEnable
        DressSkirtBtns(10).Enabled = bEnable
        DressSkirtBtns(20).Enabled = bEnable
        DressSkirtBtns(11).Enabled = bEnable
        DressSkirtBtns(12).Enabled = bEnable
        DressSkirtBtns(16).Enabled = bEnable
        DressSkirtBtns(13).Enabled = bEnable
        DressSkirtBtns(14).Enabled = bEnable
        DressSkirtBtns(15).Enabled = bEnable
        DressSkirtBtns(17).Enabled = bEnable
        DressSkirtBtns(18).Enabled = bEnable

        ' Lengths 1 and 2 share one path, and lengths 3 and 4 each have their own. Length 0 has no
        ' Case, so the all-disabled state set above stands.
        Select Case udtStyle.ULength
            Case 1, 2
                'enable the wrap as a closure option
                If udtStyle.UClosure = 2 Then
                    'enable the wrap shape options
                    Call AllFormSettings.EnableSkirtWrapShape(True)
                End If
                ' Within lengths 1 and 2, the wrap-shape options have just been enabled if
                ' UClosure is 2. WaistFit 3 then takes the branch that disables the most buttons,
                ' and every other fit value, including 0, follows the closure-based rules in Case
                ' Else. Both paths call SetDressWaistSkirtDarts first.
                Select Case udtStyle.WaistFit
                    Case 3
                        Call SetDressWaistSkirtDarts()
                        'set the front waist
                        If udtStyle.LStyle = 2 Then
                            ' LStyle 2 cannot be combined with hemline sweep 2. The sweep button
                            ' is disabled, and a current sweep of 2 is moved to 1 "Straight".
                            ' HemlineSweep is assigned before it is used as the index, so the
                            ' button checked is HemSweepBtns(1).
                            HemSweepBtns(2).Enabled = False
                            If udtStyle.HemlineSweep = 2 Then
                                udtStyle.HemlineSweep = 1
                                udtStyleText.HemlineSweep = "Straight"
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                            End If
                        End If
                        ' With no front torso darts, button 2 is also disabled for this fit. With
                        ' one or more darts it keeps the state set above.
                        If udtStyle.NumFTorsoDarts = 0 Then
                            DressSkirtBtns(2).Enabled = False
                        End If
                        ' For WaistFit 3, buttons 19, 8, 9, 13, 16, 14 and 20 are disabled
                        ' whatever the closure. Unlike the Case Else path, this branch does not
                        ' look at UClosure at all.
                        DressSkirtBtns(19).Enabled = False
                        DressSkirtBtns(8).Enabled = False
                        DressSkirtBtns(9).Enabled = False
                        DressSkirtBtns(13).Enabled = False
                        DressSkirtBtns(16).Enabled = False
                        DressSkirtBtns(14).Enabled = False
                        DressSkirtBtns(20).Enabled = False
                        ' Example: LStyle 13 is on the list, so button 1 is checked and LStyle
                        ' becomes 1 "Classic". LStyle 5 is not on the list, so it is kept as it
                        ' is.
                        Select Case udtStyle.LStyle
                            Case 6, 8, 9, 10, 12, 13, 14, 16, 19, 20
                                DressSkirtBtns(1).Checked = True
                                udtStyle.LStyle = 1
                                udtStyleText.LStyle = "Classic"
                        End Select
                    Case Else
                        Call SetDressWaistSkirtDarts()

                        'set only the front
                        If udtStyle.LStyle = 2 Then
                            HemSweepBtns(2).Enabled = False
                            If udtStyle.HemlineSweep = 2 Then
                                udtStyle.HemlineSweep = 1
                                udtStyleText.HemlineSweep = "Straight"
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                            End If
                        End If
                        'set the back waist style
                        Select Case udtStyle.UClosure
                            ' UClosure 0 and 5 add no further limits, so the buttons keep the
                            ' state set above.
                            Case 0, 5

                            ' UClosure 3 disables only buttons 16, 14, 17 and 18 and resets styles
                            ' 14, 16, 17 and 18. Buttons 7, 8, 12, 13 and 15 stay as they were.
                            Case 3
                                'enable abdart possibilities
                                DressSkirtBtns(16).Enabled = False
                                DressSkirtBtns(14).Enabled = False
                                DressSkirtBtns(17).Enabled = False
                                DressSkirtBtns(18).Enabled = False
                                Select Case udtStyle.LStyle
                                    Case 14, 16, 17, 18
                                        DressSkirtBtns(1).Checked = True
                                        udtStyle.LStyle = 1
                                        udtStyleText.LStyle = "Classic"
                                End Select

                            ' Any other closure, such as 1 or 2, disables buttons 7, 8 and 12 to
                            ' 18. Example: UClosure 1 with LStyle 15 moves LStyle to 1 "Classic"
                            ' and checks button 1.
                            Case Else
                                'disable abdart possibilities
                                DressSkirtBtns(7).Enabled = False
                                DressSkirtBtns(8).Enabled = False
                                DressSkirtBtns(12).Enabled = False
                                DressSkirtBtns(13).Enabled = False
                                DressSkirtBtns(16).Enabled = False
                                DressSkirtBtns(14).Enabled = False
                                DressSkirtBtns(15).Enabled = False
                                DressSkirtBtns(17).Enabled = False
                                DressSkirtBtns(18).Enabled = False
                                'if an ab dart style selected change to classic
                                Select Case udtStyle.LStyle
                                    Case 7, 8, 12, 13, 14, 15, 16, 17, 18
                                        udtStyle.LStyle = 1
                                        udtStyleText.LStyle = "Classic"
                                        DressSkirtBtns(udtStyle.LStyle).Checked = True
                                End Select
                        End Select


                End Select


            ' Length 3 always disables buttons 19, 8, 9, 10, 12, 13 and 14 and resets any LStyle
            ' on those same values. It then disables more buttons depending on the waist styles
            ' and the closure, and finally calls both upper waist-dart procedures with False.
            Case 3
                'disable the shorten length hemline options
                DressSkirtBtns(19).Enabled = False
                'Disable the waist styles
                DressSkirtBtns(8).Enabled = False
                DressSkirtBtns(9).Enabled = False
                DressSkirtBtns(10).Enabled = False
                DressSkirtBtns(12).Enabled = False
                DressSkirtBtns(13).Enabled = False
                DressSkirtBtns(14).Enabled = False
                Select Case udtStyle.LStyle
                    Case 8, 9, 10, 12, 13, 14, 19
                        udtStyle.LStyle = 1
                        udtStyleText.LStyle = "Classic"
                        DressSkirtBtns(udtStyle.LStyle).Checked = True

                End Select
                'disable the waistbands
                If udtStyle.FWaistStyle > 1 Or udtStyle.BWaistStyle > 1 Then
                    ' A front or back waist style above 1 also rules out buttons 3, 7, 11, 15, 16
                    ' and 17. Example: FWaistStyle 1 with BWaistStyle 2 passes the Or test, so an
                    ' LStyle of 11 is moved to 1 "Classic" and button 1 is checked.
                    DressSkirtBtns(3).Enabled = False
                    DressSkirtBtns(7).Enabled = False
                    DressSkirtBtns(11).Enabled = False
                    DressSkirtBtns(15).Enabled = False
                    DressSkirtBtns(16).Enabled = False
                    DressSkirtBtns(17).Enabled = False
                    Select Case udtStyle.LStyle
                        Case 3, 7, 11, 15, 16, 17
                            udtStyle.LStyle = 1
                            udtStyleText.LStyle = "Classic"
                            DressSkirtBtns(udtStyle.LStyle).Checked = True
                    End Select
                End If
                'Check the clsoure not straight to ensure no ab dart style chosen
                Select Case udtStyle.UClosure
                    ' The closure rules here are the same as those for lengths 1 and 2. Closures 0
                    ' and 5 add nothing. Closure 3 removes 14, 16, 17 and 18. Any other value
                    ' removes 7, 8 and 12 to 18. Some of these buttons may already be off from the
                    ' steps above.
                    Case 0, 5

                    Case 3
                        'disable the peplum style dart options
                        DressSkirtBtns(16).Enabled = False
                        DressSkirtBtns(14).Enabled = False
                        DressSkirtBtns(17).Enabled = False
                        DressSkirtBtns(18).Enabled = False
                        Select Case udtStyle.LStyle
                            Case 14, 16, 17, 18
                                DressSkirtBtns(1).Checked = True
                                udtStyle.LStyle = 1
                                udtStyleText.LStyle = "Classic"
                        End Select

                    Case Else
                        'set the back waist style
                        'disable abdart possibilities
                        DressSkirtBtns(7).Enabled = False
                        DressSkirtBtns(8).Enabled = False
                        DressSkirtBtns(12).Enabled = False
                        DressSkirtBtns(13).Enabled = False
                        DressSkirtBtns(16).Enabled = False
                        DressSkirtBtns(14).Enabled = False
                        DressSkirtBtns(15).Enabled = False
                        DressSkirtBtns(17).Enabled = False
                        DressSkirtBtns(18).Enabled = False
                        Select Case udtStyle.LStyle
                            Case 7, 8, 12, 13, 14, 15, 16, 17, 18
                                DressSkirtBtns(1).Checked = True
                                udtStyle.LStyle = 1
                                udtStyleText.LStyle = "Classic"
                        End Select

                End Select

                ' Length 3 passes False to both upper waist-dart procedures after all its button
                ' work. Lengths 1 and 2 do not call them.
                Call EnableUpperFrontWaistDarts(False)
                Call EnableUpperBackWaistDarts(False)

            ' Length 4 disables the tulip, peplum, knee and train buttons named in the trailing
            ' comments. It resets any LStyle of 2, 6, 8, 9, 10, 12 to 16, or 20 to 1 "Classic" and
            ' checks button 1.
            Case 4
                DressSkirtBtns(2).Enabled = False 'Disable the tulip waist
                DressSkirtBtns(6).Enabled = False 'Disable the tulip waist
                DressSkirtBtns(8).Enabled = False 'Disable the peplum styles
                DressSkirtBtns(9).Enabled = False 'Disable the peplum styles
                DressSkirtBtns(10).Enabled = False 'Disable the peplum styles
                DressSkirtBtns(12).Enabled = False 'Disable the peplum styles
                DressSkirtBtns(13).Enabled = False 'Disable the peplum styles
                DressSkirtBtns(16).Enabled = False 'Disable the peplum styles
                DressSkirtBtns(14).Enabled = False 'Disable the peplum styles
                DressSkirtBtns(15).Enabled = False 'Disable the peplum styles
                DressSkirtBtns(19).Enabled = False 'Disable the knee treatments
                DressSkirtBtns(20).Enabled = False 'Disable the train treatments
                Select Case udtStyle.LStyle
                    Case 2, 6, 8, 9, 10, 12, 13, 14, 15, 16, 20
                        udtStyle.LStyle = 1
                        udtStyleText.LStyle = "Classic"
                        DressSkirtBtns(udtStyle.LStyle).Checked = True
                End Select
                Call EnableUpperFrontWaistDarts(False)
                Call EnableUpperBackWaistDarts(False)
                'disable the appropriate waist options
                udtStyle.NumFWaistDarts = udtStyle.NumFTorsoDarts
                ' For length 4, the torso dart counts are copied into the waist dart counts for
                ' front and back. Example: NumFTorsoDarts 2 and NumBTorsoDarts 0 give
                ' NumFWaistDarts 2 and NumBWaistDarts 0. This replaces whatever waist counts were
                ' set before.
                udtStyle.NumBWaistDarts = udtStyle.NumBTorsoDarts
                ' Shaped waist styles (either value above 1) also disable buttons 17, 7, 11, 18
                ' and 3 and reset those styles. Buttons 15 and 16 are already off from the peplum
                ' list above.
                If udtStyle.FWaistStyle > 1 Or udtStyle.BWaistStyle > 1 Then
                    DressSkirtBtns(17).Enabled = False
                    DressSkirtBtns(7).Enabled = False
                    DressSkirtBtns(11).Enabled = False
                    DressSkirtBtns(18).Enabled = False 'Disable the partial pleats
                    DressSkirtBtns(3).Enabled = False
                    Select Case udtStyle.LStyle
                        Case 3, 7, 11, 17, 18
                            udtStyle.LStyle = 1
                            udtStyleText.LStyle = "Classic"
                            DressSkirtBtns(udtStyle.LStyle).Checked = True
                    End Select
                End If

        End Select

        ' This block runs after every length case, including 0. A "Wrap Dress" therefore always
        ' gets buttons 1 and 5 enabled and loses hemline sweep 3. After EnableHemShape(False),
        ' only hem-shape buttons 1 and 6 are re-enabled. Example: HemShape 4 is neither 1 nor 6,
        ' so it becomes 1 "Straight" and hem-shape button 1 is checked; HemShape 6 is kept.
        If udtStyleText.UStyle = "Wrap Dress" Then
            DressSkirtBtns(1).Enabled = True
            DressSkirtBtns(5).Enabled = True
            HemSweepBtns(3).Enabled = False
            If udtStyle.HemlineSweep = 3 Then
                udtStyle.HemlineSweep = 1
                udtStyleText.HemlineSweep = "Straight"
                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
            End If
            AllFormSettings.EnableHemShape(False)
            HemShapeBtns(1).Enabled = True
            HemShapeBtns(6).Enabled = True
            If udtStyle.HemShape <> 1 And udtStyle.HemShape <> 6 Then
                udtStyle.HemShape = 1
                udtStyleText.HemShape = ("Straight")
                HemShapeBtns(udtStyle.HemShape).Checked = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Applies length-based limits to the same twenty skirt-style buttons and also switches
    ''' cmbSkirtLength and cmbLength. Length 0 enables cmbLength and calls both upper waist-dart
    ''' procedures with False. Lengths 1 to 4 enable cmbSkirtLength. This procedure has no
    ''' wrap-dress block and no error handler.
    ''' </summary>
    Friend Sub EnableDressSkirtStylesOLD()

        Dim bEnable As Boolean = True

        If udtStyle.ULength = 0 Then
            bEnable = False
        End If

        'Enable or disable the required buttons
        DressSkirtBtns(1).Enabled = bEnable
        DressSkirtBtns(2).Enabled = bEnable
        DressSkirtBtns(19).Enabled = bEnable
        DressSkirtBtns(7).Enabled = bEnable
        DressSkirtBtns(4).Enabled = bEnable
        DressSkirtBtns(5).Enabled = bEnable
        DressSkirtBtns(3).Enabled = bEnable
        DressSkirtBtns(6).Enabled = bEnable
        DressSkirtBtns(8).Enabled = bEnable
        DressSkirtBtns(9).Enabled = bEnable
        DressSkirtBtns(10).Enabled = bEnable
        DressSkirtBtns(20).Enabled = bEnable
        DressSkirtBtns(11).Enabled = bEnable
        DressSkirtBtns(12).Enabled = bEnable
        DressSkirtBtns(16).Enabled = bEnable
        DressSkirtBtns(13).Enabled = bEnable
        DressSkirtBtns(14).Enabled = bEnable
        DressSkirtBtns(15).Enabled = bEnable
        DressSkirtBtns(17).Enabled = bEnable
        DressSkirtBtns(18).Enabled = bEnable
        ' The skirt-length box starts disabled on every call, and only lengths 1 to 4 turn it back
        ' on. Length 0, or any unhandled value, leaves it off.
        cmbSkirtLength.Enabled = False 'Can't use short waist length

        Select Case udtStyle.ULength
            ' Length 0 has its own Case here. All twenty buttons are already off because bEnable
            ' is False, and cmbLength is enabled instead.
            Case 0
                'Disable possible length treatments
                Call EnableUpperFrontWaistDarts(False)
                Call EnableUpperBackWaistDarts(False)
                cmbSkirtLength.Enabled = False
                cmbLength.Enabled = True 'Normal skirt end
            Case 1, 2
                cmbSkirtLength.Enabled = True 'Can use short waist length
                'enable the wrap as a closure option
                If udtStyle.UClosure = 2 Then
                    'enable the wrap shape options
                    Call AllFormSettings.EnableSkirtWrapShape(True)
                End If
                Select Case udtStyle.WaistFit
                    ' For WaistFit 3, buttons 19, 6, 8, 9, 10, 12, 13, 16, 14 and 20 are disabled.
                    ' These are exactly the styles reset to Classic just below.
                    Case 3
                        Call SetDressWaistSkirtDarts()
                        'set the front waist
                        If udtStyle.LStyle = 2 Then
                            HemSweepBtns(2).Enabled = False
                            If udtStyle.HemlineSweep = 2 Then
                                udtStyle.HemlineSweep = 1
                                udtStyleText.HemlineSweep = "Straight"
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                            End If
                        End If
                        If udtStyle.NumFTorsoDarts = 0 Then
                            DressSkirtBtns(2).Enabled = False
                        End If
                        DressSkirtBtns(19).Enabled = False
                        DressSkirtBtns(6).Enabled = False
                        DressSkirtBtns(8).Enabled = False
                        DressSkirtBtns(9).Enabled = False
                        DressSkirtBtns(10).Enabled = False
                        DressSkirtBtns(12).Enabled = False
                        DressSkirtBtns(13).Enabled = False
                        DressSkirtBtns(16).Enabled = False
                        DressSkirtBtns(14).Enabled = False
                        DressSkirtBtns(20).Enabled = False
                        Select Case udtStyle.LStyle
                            Case 6, 8, 9, 10, 12, 13, 14, 16, 19, 20
                                DressSkirtBtns(1).Checked = True
                                udtStyle.LStyle = 1
                                udtStyleText.LStyle = "Classic"
                        End Select
                    Case Else
                        Call SetDressWaistSkirtDarts()

                        'set only the front
                        If udtStyle.LStyle = 2 Then
                            HemSweepBtns(2).Enabled = False
                            If udtStyle.HemlineSweep = 2 Then
                                udtStyle.HemlineSweep = 1
                                udtStyleText.HemlineSweep = "Straight"
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                            End If
                        End If
                        'set the back waist style
                        Select Case udtStyle.UClosure
                            ' The closure rules match the lengths 1 and 2 path of
                            ' EnableDressSkirtStyles. Closures 0 and 5 add nothing. Closure 3
                            ' removes 14, 16, 17 and 18. Any other value removes 7, 8 and 12 to
                            ' 18, and a style on one of those buttons falls back to 1 "Classic".
                            Case 0, 5

                            Case 3
                                'enable abdart possibilities
                                DressSkirtBtns(16).Enabled = False
                                DressSkirtBtns(14).Enabled = False
                                DressSkirtBtns(17).Enabled = False
                                DressSkirtBtns(18).Enabled = False
                                Select Case udtStyle.LStyle
                                    Case 14, 16, 17, 18
                                        DressSkirtBtns(1).Checked = True
                                        udtStyle.LStyle = 1
                                        udtStyleText.LStyle = "Classic"
                                End Select

                            Case Else
                                'disable abdart possibilities
                                DressSkirtBtns(7).Enabled = False
                                DressSkirtBtns(8).Enabled = False
                                DressSkirtBtns(12).Enabled = False
                                DressSkirtBtns(13).Enabled = False
                                DressSkirtBtns(16).Enabled = False
                                DressSkirtBtns(14).Enabled = False
                                DressSkirtBtns(15).Enabled = False
                                DressSkirtBtns(17).Enabled = False
                                DressSkirtBtns(18).Enabled = False
                                'if an ab dart style selected change to classic
                                Select Case udtStyle.LStyle
                                    Case 7, 8, 12, 13, 14, 15, 16, 17, 18
                                        DressSkirtBtns(1).Checked = True
                                        udtStyle.LStyle = 1
                                        udtStyleText.LStyle = "Classic"
                                End Select
                        End Select


                End Select


            ' Length 3 disables buttons 19, 6, 9, 10, 12, 13 and 14 and resets those styles.
            ' LStyle values 7, 8 and 11 match empty Case branches and are left unchanged at this
            ' point.
            Case 3
                cmbSkirtLength.Enabled = True 'Can use short waist length
                DressSkirtBtns(19).Enabled = False 'Disable the knee treatments
                'disable the tulip and peplum buttons
                DressSkirtBtns(6).Enabled = False
                DressSkirtBtns(9).Enabled = False
                DressSkirtBtns(10).Enabled = False
                DressSkirtBtns(12).Enabled = False
                DressSkirtBtns(13).Enabled = False
                DressSkirtBtns(14).Enabled = False
                Select Case udtStyle.LStyle
                    Case 6, 9, 10, 12, 13, 14, 19
                        DressSkirtBtns(1).Checked = True
                        udtStyle.LStyle = 1
                        udtStyleText.LStyle = "Classic"
                    Case 7

                    Case 8

                    Case 11

                End Select
                'disable the waistbands
                If udtStyle.FWaistStyle > 1 Or udtStyle.BWaistStyle > 1 Then
                    ' With a front or back waist style above 1, buttons 3, 7, 11, 15 and 16 are
                    ' disabled and those styles are reset. This length has no closure check.
                    DressSkirtBtns(3).Enabled = False
                    DressSkirtBtns(7).Enabled = False
                    DressSkirtBtns(11).Enabled = False
                    DressSkirtBtns(15).Enabled = False
                    DressSkirtBtns(16).Enabled = False
                    Select Case udtStyle.LStyle
                        Case 3, 7, 11, 15, 16
                            DressSkirtBtns(1).Checked = True
                            udtStyle.LStyle = 1
                            udtStyleText.LStyle = "Classic"
                    End Select
                End If
                Call EnableUpperFrontWaistDarts(False)
                Call EnableUpperBackWaistDarts(False)

            ' For length 4, the same buttons are disabled and the dart counts are copied as in
            ' EnableDressSkirtStyles. The waistband check below, however, tests the style label
            ' rather than the code.
            Case 4
                cmbSkirtLength.Enabled = True 'Can use short waist length
                DressSkirtBtns(2).Enabled = False 'Disable the tulip waist
                DressSkirtBtns(6).Enabled = False 'Disable the tulip waist
                DressSkirtBtns(8).Enabled = False 'Disable the peplum styles
                DressSkirtBtns(9).Enabled = False 'Disable the peplum styles
                DressSkirtBtns(10).Enabled = False 'Disable the peplum styles
                DressSkirtBtns(12).Enabled = False 'Disable the peplum styles
                DressSkirtBtns(13).Enabled = False 'Disable the peplum styles
                DressSkirtBtns(16).Enabled = False 'Disable the peplum styles
                DressSkirtBtns(14).Enabled = False 'Disable the peplum styles
                DressSkirtBtns(15).Enabled = False 'Disable the peplum styles
                DressSkirtBtns(19).Enabled = False 'Disable the knee treatments
                DressSkirtBtns(20).Enabled = False 'Disable the train treatments
                Select Case udtStyle.LStyle
                    Case 2, 6, 8, 9, 10, 12, 13, 14, 15, 16, 20
                        DressSkirtBtns(1).Checked = True
                        udtStyle.LStyle = 1
                        udtStyleText.LStyle = "Classic"
                End Select
                Call EnableUpperFrontWaistDarts(False)
                Call EnableUpperBackWaistDarts(False)
                'disable the appropriate waist options
                udtStyle.NumFWaistDarts = udtStyle.NumFTorsoDarts
                udtStyle.NumBWaistDarts = udtStyle.NumBTorsoDarts
                If udtStyle.FWaistStyle > 1 Or udtStyle.BWaistStyle > 1 Then
                    DressSkirtBtns(7).Enabled = False
                    DressSkirtBtns(11).Enabled = False
                    DressSkirtBtns(18).Enabled = False 'Disable the partial pleats
                    ' Only the exact labels "Knife Pleats", "Handkerchief" and "Draped" are reset
                    ' to Classic here. The numeric code of the style is not consulted.
                    Select Case udtStyleText.LStyle
                        Case "Knife Pleats", "Handkerchief", "Draped"
                            DressSkirtBtns(1).Checked = True
                            udtStyle.LStyle = 1
                            udtStyleText.LStyle = "Classic"
                    End Select
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Prepares the swimwear controls for the style label. A new style gets its name reset, a
    ''' non-default upper style clears the style line, waist ease is zeroed, and the neck, strap and
    ''' crotch boxes are enabled. Then "Maillot", "Tankini" and "Bikini" each set bodice style 1
    ''' "Tank" and enable or disable bodice, leg-cut and style-line buttons. Any other label gets
    ''' only the common setup.
    ''' </summary>
    Friend Sub EnableSwimwearStyles()

        Try

            If gbLoadStyle = False Then Call ResetStyleName(True)
            'Set up crotch width
            If udtStyle.UStyle <> 1 Then
                ' Any UStyle code other than 1 sets Styleline to 1 "None" and checks
                ' UFDartBtns(1). Code 1 leaves the style line as it was.
                udtStyle.Styleline = 1
                udtStyleText.Styleline = "None"
                UFDartBtns(udtStyle.Styleline).Checked = True
            End If
            ' Waist ease is zeroed on every call, before any label-specific work.
            udtSetting.WaistEase = 0
            'Set up bodice length options
            cmbFNeckDepth.Enabled = True
            cmbBNeckDepth.Enabled = True
            cmbStrapWidth.Enabled = True
            cmbCrotchWidth.Enabled = True
            Call AllFormSettings.EnableNeckShape()
            Call AllFormSettings.ResetNeckShape()
            ' The label match is exact. The three cases differ mainly in which bodice, leg-cut and
            ' style-line buttons stay enabled.
            Select Case udtStyleText.UStyle
                Case "Maillot"
                    ' Maillot is the only case that passes False to EnablePantyStyles. It is also
                    ' the only one that enables UFDartBtns 1 to 3, bodice styles 3 and 4, and leg
                    ' cut 5.
                    Call AllFormSettings.EnablePantyStyles(False)
                    'disable the tankini bodice styles
                    BodiceStyleBtns(3).Enabled = True
                    BodiceStyleBtns(4).Enabled = True
                    LeotardLegCutBtns(5).Enabled = True
                    udtStyle.BodiceStyle = 1
                    udtStyleText.BodiceStyle = "Tank"
                    BodiceStyleBtns(udtStyle.BodiceStyle).Checked = True
                    UFDartBtns(1).Enabled = True
                    UFDartBtns(2).Enabled = True
                    UFDartBtns(3).Enabled = True

                Case "Tankini"
                    ' Tankini and Bikini both disable leg cut 5 and force the leg style to 1 "Hip
                    ' Cut", so a stored leg cut of 5 cannot remain selected. Bikini also disables
                    ' bodice style 3, which Tankini leaves unchanged.
                    Call AllFormSettings.EnablePantyStyles(True)
                    udtStyle.BodiceStyle = 1
                    udtStyleText.BodiceStyle = "Tank"
                    BodiceStyleBtns(udtStyle.BodiceStyle).Checked = True
                    UFDartBtns(1).Enabled = False
                    UFDartBtns(2).Enabled = False
                    UFDartBtns(3).Enabled = False
                    BodiceStyleBtns(4).Enabled = False
                    LeotardLegCutBtns(5).Enabled = False 'can't select high cut leg
                    udtStyle.LeotardLegStyle = 1 'therefore defaults to hip cut
                    udtStyleText.LeotardLegStyle = "Hip Cut"
                    LeotardLegCutBtns(udtStyle.LeotardLegStyle).Checked = True 'changes the button

                Case "Bikini"
                    Call AllFormSettings.EnablePantyStyles(True)
                    udtStyle.BodiceStyle = 1
                    udtStyleText.BodiceStyle = "Tank"
                    BodiceStyleBtns(udtStyle.BodiceStyle).Checked = True
                    UFDartBtns(1).Enabled = False
                    UFDartBtns(2).Enabled = False
                    UFDartBtns(3).Enabled = False
                    BodiceStyleBtns(3).Enabled = False
                    BodiceStyleBtns(4).Enabled = False
                    LeotardLegCutBtns(5).Enabled = False 'can't select high cut leg
                    udtStyle.LeotardLegStyle = 1 'therefore defaults to hip cut
                    udtStyleText.LeotardLegStyle = "Hip Cut"
                    LeotardLegCutBtns(udtStyle.LeotardLegStyle).Checked = True 'changes the button

            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The reflection lookup gives "EnableSwimwearStyles". The exception goes to
            ' GeneralErrorNoDialog rather than GeneralError, which the reset procedures use.
            Call GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Shows the dimension boxes an accessory needs. All eight boxes are disabled first; the style
    ''' label then enables its subset and fills each box with the stored dimension times
    ''' udtGlobal.dUnits. Finally the udtAccess b-flags copy the boxes' Enabled state. A label with
    ''' no Case, such as "Thumbed Mitts", ends with every box disabled and every flag False.
    ''' </summary>
    Friend Sub EnableAccessories()

        Dim sText As String

        ' A new style resets its name and loads factory dimensions before they are displayed. A
        ' loaded style skips both and shows the udtAccess values it already holds.
        If gbLoadStyle = False Then
            Call ResetStyleName(True)
            Call AccessoriesFactorySettings()
        End If

        'Set up the correct measurements for the selected item
        cmbALength.Enabled = False
        ' cmbOpenHeight and cmbOpenWidth are disabled here, and no Case re-enables them. As a
        ' result, bOpenHeight and bOpenWidth always end False in this procedure.
        cmbAWidth.Enabled = False
        cmbADepth.Enabled = False
        cmbAHeight.Enabled = False
        cmbADiameter.Enabled = False
        cmbACircum.Enabled = False
        cmbOpenHeight.Enabled = False
        cmbOpenWidth.Enabled = False

        ' Only the text of each box is set from the product, and udtAccess itself is not changed.
        ' Example: "Sun Hat" with factory values Circum 22, Depth 2 and Height 6, and dUnits 1,
        ' shows 22, 2 and 6 in those three boxes, with the other five disabled.
        sText = udtStyleText.UStyle
        Select Case sText
            Case "Sun Hat"
                cmbACircum.Enabled = True
                cmbADepth.Enabled = True
                cmbAHeight.Enabled = True
                cmbACircum.Text = (udtAccess.Circum * udtGlobal.dUnits).ToString
                cmbADepth.Text = (udtAccess.Depth * udtGlobal.dUnits).ToString
                cmbAHeight.Text = (udtAccess.Height * udtGlobal.dUnits).ToString

            Case "Bonnet"
                'Height,Width,Depth,PocketHeight,PocketFlapHeight
                'Enable the required fields
                cmbADepth.Enabled = True
                cmbAHeight.Enabled = True
                cmbAWidth.Enabled = True
                'Display values
                cmbADepth.Text = (udtAccess.Depth * udtGlobal.dUnits).ToString
                cmbAHeight.Text = (udtAccess.Height * udtGlobal.dUnits).ToString
                cmbAWidth.Text = (udtAccess.Width * udtGlobal.dUnits).ToString

            Case "Winter Hat"
                cmbACircum.Enabled = True
                cmbADepth.Enabled = True
                cmbACircum.Text = (udtAccess.Circum * udtGlobal.dUnits).ToString
                cmbADepth.Text = (udtAccess.Depth * udtGlobal.dUnits).ToString

            Case "Bow Tie"
                cmbAWidth.Enabled = True
                cmbAWidth.Text = (udtAccess.Width * udtGlobal.dUnits).ToString

            Case "Tied Bow Tie"
                cmbAWidth.Enabled = True
                cmbAWidth.Text = (udtAccess.Width * udtGlobal.dUnits).ToString

            Case "Cummerbund"
                cmbALength.Enabled = True
                cmbAWidth.Enabled = True
                cmbAWidth.Text = (udtAccess.Width * udtGlobal.dUnits).ToString
                cmbALength.Text = (udtAccess.Length * udtGlobal.dUnits).ToString

            Case "Booties"
                cmbALength.Enabled = True
                cmbALength.Text = (udtAccess.Length * udtGlobal.dUnits).ToString

            ' Scalloped Purse, Bow Top Bag, Ruffle Tie and Hand Warmer round through CInt, while
            ' the other cases show the full product. CInt rounds a half to the nearest even
            ' number. With a dUnits of 2.5 and Height 9, the product 22.5 shows as 22 here,
            ' whereas an unrounded case would show 22.5.
            Case "Scalloped Purse"
                cmbAHeight.Enabled = True
                cmbAWidth.Enabled = True
                cmbAHeight.Text = CInt(udtAccess.Height * udtGlobal.dUnits).ToString
                cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString

            Case "Bow Top Bag"
                cmbAHeight.Enabled = True
                cmbAWidth.Enabled = True
                cmbAHeight.Text = CInt(udtAccess.Height * udtGlobal.dUnits).ToString
                cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString

            Case "Ruffle Tie"
                cmbAWidth.Enabled = True
                cmbACircum.Enabled = True
                cmbACircum.Text = CInt(udtAccess.Circum * udtGlobal.dUnits).ToString
                cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString

            Case "Hand Warmer"
                cmbAHeight.Enabled = True
                cmbAWidth.Enabled = True
                cmbAHeight.Text = CInt(udtAccess.Height * udtGlobal.dUnits).ToString
                cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString

            Case "Gadget Case"
                cmbAHeight.Enabled = True
                cmbAWidth.Enabled = True
                cmbADepth.Enabled = True
                cmbAHeight.Text = (udtAccess.Height * udtGlobal.dUnits).ToString
                cmbAWidth.Text = (udtAccess.Width * udtGlobal.dUnits).ToString
                cmbADepth.Text = (udtAccess.Depth * udtGlobal.dUnits).ToString

            Case "Bottle Carrier"
                cmbACircum.Enabled = True
                cmbAHeight.Enabled = True
                cmbACircum.Text = (udtAccess.Circum * udtGlobal.dUnits).ToString
                cmbAHeight.Text = (udtAccess.Height * udtGlobal.dUnits).ToString

            Case "Locker Caddy"
                cmbAHeight.Enabled = True
                cmbAWidth.Enabled = True
                cmbAHeight.Text = (udtAccess.Height * udtGlobal.dUnits).ToString
                cmbAWidth.Text = (udtAccess.Width * udtGlobal.dUnits).ToString

            Case "Bib"
                cmbALength.Enabled = True
                cmbAWidth.Enabled = True
                cmbACircum.Enabled = True
                cmbACircum.Text = (udtAccess.Circum * udtGlobal.dUnits).ToString
                cmbALength.Text = (udtAccess.Length * udtGlobal.dUnits).ToString
                cmbAWidth.Text = (udtAccess.Width * udtGlobal.dUnits).ToString

            Case "Diaper Stacker"
                cmbAHeight.Enabled = True
                cmbADepth.Enabled = True
                cmbAWidth.Enabled = True
                cmbAHeight.Text = (udtAccess.Height * udtGlobal.dUnits).ToString
                cmbADepth.Text = (udtAccess.Depth * udtGlobal.dUnits).ToString
                cmbAWidth.Text = (udtAccess.Width * udtGlobal.dUnits).ToString

            Case "Disposal Cover"
                cmbAHeight.Enabled = True
                cmbADiameter.Enabled = True
                cmbAHeight.Text = (udtAccess.Height * udtGlobal.dUnits).ToString
                cmbADiameter.Text = (udtAccess.Diameter * udtGlobal.dUnits).ToString

            Case "Changing Pad"
                cmbALength.Enabled = True
                cmbAWidth.Enabled = True
                cmbALength.Text = (udtAccess.Length * udtGlobal.dUnits).ToString
                cmbAWidth.Text = (udtAccess.Width * udtGlobal.dUnits).ToString

            Case "Car Seat Cover"
                cmbADepth.Enabled = True
                cmbALength.Enabled = True
                cmbAWidth.Enabled = True
                cmbADiameter.Enabled = True
                cmbADepth.Text = (udtAccess.Depth * udtGlobal.dUnits).ToString
                cmbALength.Text = (udtAccess.Length * udtGlobal.dUnits).ToString
                cmbAWidth.Text = (udtAccess.Width * udtGlobal.dUnits).ToString
                cmbADiameter.Text = (udtAccess.Diameter * udtGlobal.dUnits).ToString

            Case "Portable High Chair"
                cmbALength.Enabled = True
                cmbAWidth.Enabled = True
                cmbALength.Text = (udtAccess.Length * udtGlobal.dUnits).ToString
                cmbAWidth.Text = (udtAccess.Width * udtGlobal.dUnits).ToString

            Case "Diaper/Diaper Cover"
                cmbALength.Enabled = True
                cmbAWidth.Enabled = True
                cmbALength.Text = (udtAccess.Length * udtGlobal.dUnits).ToString
                cmbAWidth.Text = (udtAccess.Width * udtGlobal.dUnits).ToString

            Case "Diaper Bag"
                cmbAHeight.Enabled = True
                cmbADepth.Enabled = True
                cmbAWidth.Enabled = True
                cmbAHeight.Text = (udtAccess.Height * udtGlobal.dUnits).ToString
                cmbADepth.Text = (udtAccess.Depth * udtGlobal.dUnits).ToString
                cmbAWidth.Text = (udtAccess.Width * udtGlobal.dUnits).ToString

        End Select

        ' The flags are read from the controls after the Select, so they reflect the enabling done
        ' by this call. EnableAccessoriesForSummary sets the same flags for each label without
        ' touching any control.
        udtAccess.bCircum = cmbACircum.Enabled
        udtAccess.bDepth = cmbADepth.Enabled
        udtAccess.bDiameter = cmbADiameter.Enabled
        udtAccess.bHeight = cmbAHeight.Enabled
        udtAccess.bLength = cmbALength.Enabled
        udtAccess.bOpenHeight = cmbOpenHeight.Enabled
        udtAccess.bOpenWidth = cmbOpenWidth.Enabled
        udtAccess.bWidth = cmbAWidth.Enabled

    End Sub


    ''' <summary>
    ''' Resets the pocket and flap choices and sizes, then writes default dimensions for the
    ''' accessory named in udtStyleText.UStyle, so that label must be set before the call. Only the
    ''' dimensions listed for a style are written; the rest keep whatever the previous accessory
    ''' left. Example: switching to "Bow Tie" sets Width 3 and leaves Length, Depth and the others
    ''' unchanged. A label that matches no Case changes only the pocket settings.
    ''' </summary>
    Friend Sub AccessoriesFactorySettings()

        Dim sText As String

        ' Codes and labels are reset together: Pocket1 becomes 0 "No Pocket" and Pocket5 becomes 0
        ' "No Flap". A pocket size of 4 by 3 and a flap of 2 by 3 are set for every accessory,
        ' before the label is consulted.
        udtStyle.Pocket1 = 0
        udtStyle.Pocket5 = 0
        udtStyleText.Pocket1 = "No Pocket"
        udtStyleText.Pocket5 = "No Flap"
        udtSetting.UPocketHeight = 4
        udtSetting.UPocketWidth = 3
        udtSetting.UFLapHeight = 2
        udtSetting.UFlapWidth = 3
        sText = udtStyleText.UStyle
        Select Case sText
            ' Some labels here, such as "Thumbed Mitts", "Rain Hat", "Gathered Clutch",
            ' "Reticule", "Clam Shell Purse", "Garment Bag" and "Armband Case", get factory values
            ' but have no Case in EnableAccessories. Their boxes are therefore all disabled there.
            Case "Thumbed Mitts"
                udtAccess.Length = 12
                udtAccess.Circum = 8


            Case "Winter Hat"
                udtAccess.Circum = 10
                udtAccess.Depth = 4

            Case "Sun Hat"
                udtAccess.Height = 6
                udtAccess.Circum = 22
                udtAccess.Depth = 2

            Case "Bonnet"
                udtAccess.Height = 6
                udtAccess.Width = 4
                udtAccess.Depth = 4

            Case "Rain Hat"
                udtAccess.Length = 25
                udtAccess.Depth = 12
                udtAccess.Width = 2

            Case "Bow Tie"
                udtAccess.Width = 3

            Case "Tied Bow Tie"
                udtAccess.Width = 3

            Case "Cummerbund"
                udtAccess.Width = 5
                udtAccess.Length = 30

            Case "Booties"
                udtAccess.Length = 6

            Case "Scalloped Purse"
                udtAccess.Height = 10
                udtAccess.Width = 12

            Case "Bow Top Bag"
                udtAccess.Height = 9
                udtAccess.Width = 16

            Case "Gathered Clutch"
                udtAccess.Height = 6
                udtAccess.Width = 10
                udtAccess.Depth = 2

            Case "Reticule"
                udtAccess.Height = 8
                udtAccess.Circum = 15

            Case "Clam Shell Purse"
                udtAccess.Height = 7
                udtAccess.Width = 3

            Case "Ruffle Tie"
                udtAccess.Width = 3
                udtAccess.Circum = 15

            Case "Garment Bag"
                udtAccess.Height = 30
                udtAccess.Width = 18
                udtAccess.Depth = 4

            Case "Bottle Carrier"
                udtAccess.Circum = 9
                udtAccess.Height = 8

            Case "Gadget Case"
                udtAccess.Height = 5
                udtAccess.Width = 4
                udtAccess.Depth = 2

            ' Armband Case is the only style that sets OpenWidth and OpenHeight. It also has the
            ' only fractional value, a depth of 0.5.
            Case "Armband Case"
                udtAccess.Height = 5
                udtAccess.Width = 4
                udtAccess.Depth = 0.5
                udtAccess.Circum = 12
                udtAccess.OpenWidth = 3
                udtAccess.OpenHeight = 4


            Case "Hand Warmer"
                udtAccess.Height = 7
                udtAccess.Width = 12

            Case "Locker Caddy"
                udtAccess.Height = 36
                udtAccess.Width = 18

            Case "Bib"
                udtAccess.Circum = 6
                udtAccess.Length = 6
                udtAccess.Width = 5

            Case "Diaper Stacker"
                udtAccess.Height = 30
                udtAccess.Depth = 12
                udtAccess.Width = 15

            Case "Disposal Cover"
                udtAccess.Height = 25
                udtAccess.Diameter = 15

            Case "Changing Pad"
                udtAccess.Length = 25
                udtAccess.Width = 15

            Case "Car Seat Cover"
                udtAccess.Length = 25
                udtAccess.Width = 15
                udtAccess.Depth = 4
                udtAccess.Diameter = 6

            Case "Portable High Chair"
                udtAccess.Length = 38
                udtAccess.Width = 16

            Case "Diaper/Diaper Cover"
                udtAccess.Length = 20
                udtAccess.Width = 18

            Case "Diaper Bag"
                udtAccess.Height = 8
                udtAccess.Depth = 4
                udtAccess.Width = 12

        End Select

    End Sub

    ''' <summary>
    ''' Sets the eight udtAccess b-flags for the current label without reading or changing any
    ''' control. Every label gets the same flags EnableAccessories would leave for it. All flags are
    ''' cleared first, so an unmatched label ends with every flag False, and OpenHeight and
    ''' OpenWidth are never set True. A label added to EnableAccessories needs a matching Case here
    ''' to keep the two in step.
    ''' </summary>
    Friend Sub EnableAccessoriesForSummary()

        Dim sText As String

        udtAccess.bLength = False
        udtAccess.bWidth = False
        udtAccess.bDepth = False
        udtAccess.bHeight = False
        udtAccess.bDiameter = False
        udtAccess.bCircum = False
        udtAccess.bOpenHeight = False
        udtAccess.bOpenWidth = False

        sText = udtStyleText.UStyle
        ' Example: "Car Seat Cover" sets depth, length, width and diameter, the same four boxes
        ' EnableAccessories enables for it. "Booties" sets only length.
        Select Case sText
            Case "Sun Hat"
                udtAccess.bCircum = True
                udtAccess.bDepth = True
                udtAccess.bHeight = True
            Case "Bonnet"
                udtAccess.bDepth = True
                udtAccess.bHeight = True
                udtAccess.bWidth = True
            Case "Winter Hat"
                udtAccess.bCircum = True
                udtAccess.bDepth = True
            Case "Bow Tie"
                udtAccess.bWidth = True
            Case "Tied Bow Tie"
                udtAccess.bWidth = True
            Case "Cummerbund"
                udtAccess.bLength = True
                udtAccess.bWidth = True
            Case "Booties"
                udtAccess.bLength = True
            Case "Scalloped Purse"
                udtAccess.bHeight = True
                udtAccess.bWidth = True
            Case "Bow Top Bag"
                udtAccess.bHeight = True
                udtAccess.bWidth = True
            Case "Ruffle Tie"
                udtAccess.bWidth = True
                udtAccess.bCircum = True
            Case "Hand Warmer"
                udtAccess.bHeight = True
                udtAccess.bWidth = True
            Case "Gadget Case"
                udtAccess.bHeight = True
                udtAccess.bWidth = True
                udtAccess.bDepth = True
            Case "Bottle Carrier"
                udtAccess.bCircum = True
                udtAccess.bHeight = True
            Case "Locker Caddy"
                udtAccess.bHeight = True
                udtAccess.bWidth = True
            Case "Bib"
                udtAccess.bLength = True
                udtAccess.bWidth = True
                udtAccess.bCircum = True
            Case "Diaper Stacker"
                udtAccess.bHeight = True
                udtAccess.bDepth = True
                udtAccess.bWidth = True
            Case "Disposal Cover"
                udtAccess.bHeight = True
                udtAccess.bDiameter = True
            Case "Changing Pad"
                udtAccess.bLength = True
                udtAccess.bWidth = True
            Case "Car Seat Cover"
                udtAccess.bDepth = True
                udtAccess.bLength = True
                udtAccess.bWidth = True
                udtAccess.bDiameter = True
            Case "Portable High Chair"
                udtAccess.bLength = True
                udtAccess.bWidth = True
            Case "Diaper/Diaper Cover"
                udtAccess.bLength = True
                udtAccess.bWidth = True
            Case "Diaper Bag"
                udtAccess.bHeight = True
                udtAccess.bDepth = True
                udtAccess.bWidth = True
        End Select

    End Sub

    ''' <summary>
    ''' Enables the fitting-garment controls for the sloper label. Every call disables
    ''' cmbCrotchWidth and zeroes both centre extensions. "Fitting Top" and "Fitting Leotard" open
    ''' the neck, shoulder, armhole and chest boxes and close the dart and crotch ones; "Fitting
    ''' Skirt" and "Fitting Pants" do the reverse. Only pants enable crotch shape, ease, wild cut,
    ''' hip shape and the crotch extensions. Any other label leaves every other control as it was.
    ''' </summary>
    Friend Sub EnableSloperControls()
        'disable options not selected
        cmbCrotchWidth.Enabled = False
        'Create measurements
        udtSetting.CfExtension = 0
        udtSetting.CbExtension = 0
        Select Case udtStyleText.UStyle
            ' Top and leotard differ in arm shape (True only for the top), the side arm point box,
            ' and crotch width, which only the leotard enables.
            Case "Fitting Top"
                'disable the repositioning of darts
                Call EnableFrontWaistDarts(False)
                Call EnableBackWaistDarts(False)
                Call AllFormSettings.EnableArmShape(True)
                Call AllFormSettings.EnableCrotchShape(False)
                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = True
                cmbFDartPosition.Enabled = False
                cmbBDartPosition.Enabled = False
                cmbFLDartLength.Enabled = False
                cmbBLDartLength.Enabled = False
                cmbShoulderLength.Enabled = True
                cmbShoulderHeight.Enabled = True
                cmbSideArmPoint.Enabled = True
                cmbArmhole.Enabled = True
                cmbChestEase.Enabled = True
                'disable the crotch options
                cmbCrotchEase.Enabled = False
                chkWildCut.Enabled = False
                cmbSsMove.Enabled = False
                cmbCfDrop.Enabled = False
                cmbCbDrop.Enabled = False
                cmbSsDrop.Enabled = False
                cmbFCrotchExt.Enabled = False
                cmbBCrotchExt.Enabled = False
                cmbHipShape.Enabled = False
                cmbHipDepth.Enabled = False
                cmbLowWaist.Enabled = False

            ' The leotard is the only case that re-enables cmbCrotchWidth. It fixes the side arm
            ' point at 0 in both the box and udtSetting, so a value entered earlier is replaced.
            Case "Fitting Leotard"
                'disable the repositioning of darts
                Call EnableFrontWaistDarts(False)
                Call EnableBackWaistDarts(False)
                Call AllFormSettings.EnableArmShape(False)
                Call AllFormSettings.EnableCrotchShape(False)
                cmbCrotchWidth.Enabled = True
                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = True
                cmbFDartPosition.Enabled = False
                cmbBDartPosition.Enabled = False
                cmbFLDartLength.Enabled = False
                cmbBLDartLength.Enabled = False
                cmbShoulderHeight.Enabled = True
                cmbShoulderLength.Enabled = True
                cmbSideArmPoint.Enabled = False
                cmbArmhole.Enabled = True
                cmbSideArmPoint.Text = "0"
                udtSetting.SideArmPoint = 0
                cmbChestEase.Enabled = True
                'disable the crotch options
                cmbCrotchEase.Enabled = False
                chkWildCut.Enabled = False
                cmbSsMove.Enabled = False
                cmbCfDrop.Enabled = False
                cmbCbDrop.Enabled = False
                cmbSsDrop.Enabled = False
                cmbFCrotchExt.Enabled = False
                cmbBCrotchExt.Enabled = False
                cmbHipShape.Enabled = False
                cmbLowWaist.Enabled = False
                cmbHipDepth.Enabled = False

            ' Skirt and pants both pass True to the front and back waist-dart calls and enable
            ' dart position and length. The skirt keeps the crotch, wild-cut and hip-shape
            ' controls disabled but enables the side-seam move, the drops, low waist and hip
            ' depth.
            Case "Fitting Skirt"
                Call EnableFrontWaistDarts(True)
                Call EnableBackWaistDarts(True)
                Call AllFormSettings.EnableArmShape(False)
                Call AllFormSettings.EnableCrotchShape(False)
                cmbCrotchEase.Enabled = False
                chkWildCut.Enabled = False
                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
                cmbFDartPosition.Enabled = True
                cmbBDartPosition.Enabled = True
                cmbFLDartLength.Enabled = True
                cmbBLDartLength.Enabled = True
                cmbShoulderHeight.Enabled = False
                cmbShoulderLength.Enabled = False
                cmbSideArmPoint.Enabled = False
                cmbArmhole.Enabled = False
                cmbChestEase.Enabled = False
                cmbSsMove.Enabled = True
                cmbCfDrop.Enabled = True
                cmbCbDrop.Enabled = True
                cmbSsDrop.Enabled = True
                cmbFCrotchExt.Enabled = False
                cmbBCrotchExt.Enabled = False
                cmbHipShape.Enabled = False
                cmbLowWaist.Enabled = True
                cmbHipDepth.Enabled = True

            Case "Fitting Pants"
                Call EnableFrontWaistDarts(True)
                Call EnableBackWaistDarts(True)
                Call AllFormSettings.EnableArmShape(False)
                Call AllFormSettings.EnableCrotchShape(True)
                cmbCrotchEase.Enabled = True
                chkWildCut.Enabled = True
                cmbSsMove.Enabled = True
                cmbCfDrop.Enabled = True
                cmbCbDrop.Enabled = True
                cmbSsDrop.Enabled = True
                cmbFCrotchExt.Enabled = True
                cmbBCrotchExt.Enabled = True
                cmbHipShape.Enabled = True
                cmbLowWaist.Enabled = True
                cmbHipDepth.Enabled = True
                'disable the bodice controls
                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
                cmbFDartPosition.Enabled = True
                cmbBDartPosition.Enabled = True
                cmbFLDartLength.Enabled = True
                cmbBLDartLength.Enabled = True
                cmbShoulderHeight.Enabled = False
                cmbShoulderLength.Enabled = False
                cmbSideArmPoint.Enabled = False
                cmbArmhole.Enabled = False
                cmbChestEase.Enabled = False
        End Select

    End Sub


    ''' <summary>
    ''' Returns the style and setting state to defaults for a new garment. Tool flags and sleeve-cap
    ''' amounts are cleared, each udtStyle code and udtStyleText label is set to its starting pair,
    ''' and then giGarmentType chooses the length, fit and closure values. The type-specific Select
    ''' runs last, so its values replace the shared defaults. An exception is reported through
    ''' GeneralError and skips the rest of the reset.
    ''' </summary>
    Friend Sub ResetStructures()

        Try
            ' Tool flags, cap differences, cap ease and the bicep drop are cleared first, so
            ' nothing from the previous garment's sleeve or crotch tools carries over.
            gbFlareCf = False
            gbArmholeFlag = False
            gbNeckFlag = False
            gbCrotchToolFlag = False
            gdCapDiff = 0
            gdBCapDiff = 0
            udtSetting.SleeveCapEase = 0
            gdBicepArmDrop = 0
            gdCapIncrement = 0
            udtSetting.SSMove = 0
            udtSetting.CfDrop = 0
            udtSetting.CbDrop = 0
            udtSetting.SsDrop = 0
            udtSetting.FCrotchHeight = 0
            udtSetting.BCrotchHeight = 0
            udtSetting.FCrotchWidth = 0
            udtSetting.BCrotchWidth = 0
            udtSetting.FCrotchExt = 0
            udtSetting.BCrotchExt = 0
            ' The three piece-type globals restart at 1, and the crotch and drop settings above
            ' restart at 0.
            giArmPieceType = 1
            giNeckPieceType = 1
            giPantPieceType = 1
            ' UClosure, BClosure, LClosure, ULength and WaistFit are not set in this list; only
            ' the type Select below assigns them, and a type that skips one keeps its previous
            ' code. Most choice codes restart at 1, while counts, pockets, collar and sleeve style
            ' restart at 0 and the toggles at False.
            udtStyle.UStyle = 1
            udtStyle.LStyle = 1
            udtStyle.LWaist = 1
            udtStyle.FNeckline = 1
            udtStyle.BNeckline = 1
            udtStyle.FDarts = 0
            udtStyle.BDarts = 0
            udtStyle.LDarts = 1
            udtStyle.FWaistStyle = 1
            udtStyle.BWaistStyle = 1
            udtStyle.NumFTorsoDarts = 0
            udtStyle.NumBTorsoDarts = 0
            ' Waist dart counts start at 1, while torso dart counts start at 0.
            udtStyle.NumFWaistDarts = 1
            udtStyle.NumBWaistDarts = 1
            udtStyle.UYoke = 0
            udtStyle.LYoke = 0
            udtStyle.YokeSeam = 1
            udtStyle.YokeStyle = 1
            udtStyle.FYoke = False
            udtStyle.BYoke = False
            udtStyle.CollarStyleLine = 1
            udtStyle.CollarStyle = 0
            udtStyle.CollarRollType = 3
            udtStyle.ShawlType = 1
            udtStyle.NotchShape = 1
            udtStyle.LapelStyle = 1
            udtStyle.LapelShape = 1
            udtStyle.Lining = 1
            udtStyle.CollarBand = False
            udtStyle.SleeveStyle = 0
            udtStyle.SleeveCuff = 0
            udtStyle.SleevePlacket = 0
            udtStyle.SleeveHemShape = 1
            udtStyle.SleeveGodetStyle = 1
            udtStyle.SleevePleat = 1
            udtStyle.SleeveSeam = 1
            udtStyle.RaglanStyle = 1
            udtStyle.ArmholeType = 1
            udtStyle.PeplumStyle = 1
            udtStyle.KimonoStyle = 1
            udtStyle.DartStyle = 1
            udtStyle.SkirtWrapShape = 1
            udtStyle.MidriffStyle = 1
            udtStyle.CbBackStyle = 1
            udtStyle.Styleline = 1
            udtStyle.InsetPleats = 1
            udtStyle.NumGores = 1
            udtStyle.NumTiers = 1
            udtStyle.SkirtFlounce = 1
            udtStyle.StrapStyle = 1
            udtStyle.HemlineSweep = 1
            udtStyle.HemlineTreatment = 0
            udtStyle.HemShape = 1
            udtStyle.GodetStyle = 1
            udtStyle.FWaistPleats = False
            udtStyle.BWaistPleats = False
            udtStyle.BeltedFront = False
            udtStyle.BeltedBack = False
            udtStyle.CFBoxPleat = False
            udtStyle.CbBoxPleat = False
            udtStyle.SsBoxPleat = False
            udtStyle.FKickPleat = False
            udtStyle.BKickPleat = False
            udtStyle.BeltLoops = False
            udtStyle.SkortPanel = False
            udtStyle.LPocket = 0
            udtStyle.Pocket1 = 0
            udtStyle.Pocket2 = 0
            udtStyle.Pocket3 = 0
            udtStyle.Pocket4 = 0
            udtStyle.Pocket5 = 0
            udtStyle.Pocket6 = 0
            udtStyle.Pocket7 = 0
            udtStyle.Pocket8 = 0
            udtStyle.TrainStyle = 0
            udtStyle.TrainHemline = 1
            udtStyle.TrainWaist = 1
            udtStyle.LeotardLegStyle = 1
            udtStyle.PantLegStyle = 1
            udtStyle.PantsHemline = 0
            udtStyle.CrotchCut = 1
            udtStyle.WildCut = False
            udtStyle.SleeveDetachable = False
            udtStyle.SleeveGusset = False
            udtStyle.PantGusset = False
            udtStyle.KneePleat = False
            udtStyle.ShoulderPlacket = False
            udtSetting.StretchType = 0

            ' A new style clears its name, views, notes, swatch and fabric description. When
            ' loading, these are left as they are so the loaded values remain.
            If gbLoadStyle = False Then
                Call ResetStyleName(True)
                udtStyle.FrontView = ""
                udtStyle.SideView = ""
                udtStyle.BackView = ""
                udtStyle.Notes = ""
                udtLayout.Swatch = ""
                udtLayout.FabricDesc = ""
            End If
            ' Labels are assigned unconditionally, even when loading, and pair with the codes
            ' above. For example, LStyle 1 pairs with "Classic" and Pocket5 0 with "No Flap".
            udtStyleText.UStyle = "Classic"
            udtStyleText.LStyle = "Classic"
            udtStyleText.UClosure = "Single Breasted"
            udtStyleText.FNeckline = "Jewel"
            udtStyleText.BNeckline = "Jewel"
            udtStyleText.FDarts = "No Darts"
            udtStyleText.BDarts = "No Darts"
            udtStyleText.LDarts = "Darts"
            udtStyleText.LWaistline = "Waistband"
            udtStyleText.CollarStyle = "No Collar"
            udtStyleText.CollarRollType = "Roll"
            udtStyleText.CollarStyleLine = "Straight"
            udtStyleText.ShawlType = "Standard"
            udtStyleText.NotchShape = "Straight"
            udtStyleText.LapelStyle = "Traditional"
            udtStyleText.LapelShape = "Straight"
            udtStyleText.Lining = "Facings Only"
            udtStyleText.SleeveStyle = "No Sleeve"
            udtStyleText.SleeveLenOption = "Wrist"
            udtStyleText.SleeveCuff = "No Cuff"
            udtStyleText.SleeveGodetStyle = "Triangle"
            udtStyleText.SleevePlacket = "No Placket"
            udtStyleText.SleeveHemShape = "Straight"
            udtStyleText.SleeveSeam = "Tapered"
            udtStyleText.SleevePleat = "Vertical"
            udtStyleText.RaglanStyle = "One Piece"
            udtStyleText.LPocket = "No Pocket"
            udtStyleText.Pocket1 = "No Pocket"
            udtStyleText.Pocket2 = "No Pocket"
            udtStyleText.Pocket3 = "No Pocket"
            udtStyleText.Pocket4 = "No Pocket"
            udtStyleText.Pocket5 = "No Flap"
            udtStyleText.Pocket6 = "No Flap"
            udtStyleText.Pocket7 = "No Flap"
            udtStyleText.Pocket8 = "No Flap"
            udtStyleText.MidriffStyle = "Straight"
            udtStyleText.GodetStyle = "Triangle"
            udtStyleText.HemShape = "Straight"
            udtStyleText.FWaistStyle = "Straight"
            udtStyleText.BWaistStyle = "Straight"
            udtStyleText.HemlineSweep = "Straight"
            udtStyleText.HemlineTreatment = "None"
            udtStyleText.PeplumStyle = "Straight"
            udtStyleText.KimonoStyle = "Rounded"
            udtStyleText.CbBackStyle = "Straight"
            udtStyleText.UYoke = "No Yoke"
            udtStyleText.LYoke = "Straight"
            udtStyleText.YokeSeam = "Armhole"
            udtStyleText.YokeStyle = "Straight"
            udtStyleText.TrainStyle = "No Train"
            udtStyleText.TrainWaist = "Fitted"
            udtStyleText.TrainHemline = "Straight"
            udtStyleText.SkirtWrapShape = "Straight"
            udtStyleText.InsetPleats = "Side Panel"
            udtStyleText.NumGores = "6 Gore"
            udtStyleText.NumTiers = "3 Tiers"
            udtStyleText.SkirtFlounce = "Circular"
            udtStyleText.PantLegStyle = "Slim Cut"
            udtStyleText.PantsHemline = "None"
            udtStyleText.CrotchCut = "Slack Cut"
            udtStyleText.LeotardLegStyle = "Hip Cut"
            udtStyleText.StretchFactor = "No Stretch"

            ' Any type not listed, such as 2 or 4, takes Case Else: single-breasted upper and
            ' lower closures, no back closure, no waistline and an unfitted waist.
            Select Case giGarmentType
                Case 1
                    ' Type 1 starts as a "Fitting Top" at udtDefault.SheathShortLen. It has waist
                    ' length, an unfitted waist, a back zipper on both the back and lower
                    ' closures, and sleeve style 2.
                    udtSetting.FinLength = udtDefault.SheathShortLen
                    udtStyle.WaistFit = 3
                    udtStyleText.WaistFit = "Unfitted"
                    udtStyleText.UStyle = "Fitting Top"
                    udtStyleText.BDarts = "None"
                    udtStyle.ULength = 1
                    udtStyleText.ULength = "Waist Length"
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "No Closure"
                    udtStyle.BClosure = 1
                    udtStyleText.BClosure = "Back Zipper"
                    udtStyle.LClosure = 4
                    udtStyleText.LClosure = "Back Zipper"
                    udtStyle.SleeveStyle = 2
                    udtStyle.ArmholeType = 1

                Case 3
                    ' Type 3 sets waist length, a back zipper and no upper or lower closure.
                    ' ULength 1 then selects the lengths 1 and 2 path in EnableDressSkirtStyles.
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "No Closure"
                    udtStyle.BClosure = 1
                    udtStyleText.BClosure = "Back Zipper"
                    udtStyle.LClosure = 0
                    udtStyleText.LClosure = "No Closure"
                    udtStyle.ULength = 1
                    udtStyleText.ULength = "Waist Length"
                    udtStyle.WaistFit = 3
                    udtStyleText.WaistFit = "Unfitted"

                Case 6, 8
                    ' Types 6 and 8 get a back-zipper lower closure, no waistline and a fitted
                    ' waist. UClosure and BClosure are not assigned for them.
                    udtStyle.LClosure = 4
                    udtStyleText.LClosure = "Back Zipper"
                    udtStyle.ULength = 0
                    udtStyleText.ULength = "No Waistline"
                    udtStyle.WaistFit = 1
                    udtStyleText.WaistFit = "Fitted"

                Case 5
                    ' Type 5 also sets pant length option 5 "Pant" and leg style 1 "Slim Cut",
                    ' alongside its closures.
                    udtStyle.UClosure = 1
                    udtStyleText.UClosure = "Single Breasted"
                    udtStyle.BClosure = 0
                    udtStyleText.BClosure = "No Closure"
                    udtStyle.LClosure = 1
                    udtStyleText.LClosure = "Single Breasted"
                    udtStyle.ULength = 0
                    udtStyleText.ULength = "No Waistline"
                    udtStyle.WaistFit = 3
                    udtStyleText.WaistFit = "Unfitted"
                    udtStyle.PantLenOption = 5
                    udtStyleText.PantLenOption = "Pant"
                    udtStyle.PantLegStyle = 1
                    udtStyleText.PantLegStyle = "Slim Cut"

                Case 13, 14
                    ' Types 13 and 14 start as an unfitted "Shirt" with no closures or waistline,
                    ' collar point and spread of 2, a pant panel width of 2 and no lapped
                    ' shoulder. Their lower style label is "Gathered".
                    udtStyle.UClosure = 0
                    udtStyle.LClosure = 0
                    udtStyle.ULength = 0
                    udtStyle.WaistFit = 3
                    udtStyle.ArmholeType = 1
                    udtSetting.CollarPoint = 2
                    udtSetting.CollarSpread = 2
                    ' FinLength takes HipDepth here, before the clamp further down, so it gets the
                    ' unclamped value. SkirtFinLength takes KneeDepth.
                    udtSetting.FinLength = udtSetting.HipDepth
                    udtSetting.SkirtFinLength = udtSetting.KneeDepth
                    udtStyle.LappedShoulder = False
                    udtSetting.PantPanelWidth = 2
                    udtStyleText.UStyle = "Shirt"
                    udtStyleText.UClosure = "No Closure"
                    udtStyleText.LClosure = "No Closure"
                    udtStyleText.FDarts = "No Style Line"
                    udtStyleText.WaistFit = "Unfitted"
                    udtStyleText.ULength = "Waist Length"
                    udtStyleText.LStyle = "Gathered"
                    udtStyleText.InsetPleats = "Sideseam"
                    ' The clamps keep hip depth at least 2 below the crotch depth and keep pant
                    ' length within sideseam minus crotch depth. Example: gdCrotchDepth 10 with
                    ' HipDepth 9 gives HipDepth 8, and gdSideseam 40 with PantsFinLength 32 gives
                    ' 30.
                    If udtSetting.HipDepth > gdCrotchDepth - 2 Then udtSetting.HipDepth = gdCrotchDepth - 2
                    If udtSetting.PantsFinLength > gdSideseam - gdCrotchDepth Then udtSetting.PantsFinLength = gdSideseam - gdCrotchDepth
                    ' The pant-length box is updated only when the control exists, and its value
                    ' is rounded through CInt after scaling by dUnits.
                    If cmbPantLength IsNot Nothing Then cmbPantLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString

                Case 12
                    ' Type 12 starts as "Maillot" with "Briefs", a tank bodice and no closures.
                    ' Both necklines are code 2 "Scoop", with a strap width of 1 and a neck width
                    ' of 2.
                    udtStyle.UStyle = 1
                    udtStyle.LStyle = 1
                    udtStyle.BodiceStyle = 1
                    udtStyle.Styleline = 1
                    udtStyle.UClosure = 0
                    udtStyle.BClosure = 0
                    udtStyle.LClosure = 0
                    udtStyle.FNeckline = 2
                    udtStyle.BNeckline = 2
                    udtSetting.StrapWidth = 1
                    udtSetting.NeckWidth = 2
                    udtStyleText.UStyle = "Maillot"
                    udtStyleText.LStyle = "Briefs"
                    udtStyleText.Styleline = "None"
                    udtStyleText.BodiceStyle = "Tank"
                    udtStyleText.UClosure = "No Closure"
                    udtStyleText.BClosure = "No Closure"
                    udtStyleText.LClosure = "No Closure"
                    udtStyleText.FNeckline = "Scoop"
                    udtStyleText.BNeckline = "Scoop"

                Case 9
                    ' "Sun Hat" is set before AccessoriesFactorySettings, which reads that label.
                    ' Reversing the two lines would pass "Classic", which has no Case there, so
                    ' only the pocket settings would be reset.
                    udtStyle.UStyle = 1
                    udtStyleText.UStyle = "Sun Hat"
                    Call AccessoriesFactorySettings()

                Case Else
                    udtStyle.UClosure = 1
                    udtStyleText.UClosure = "Single Breasted"
                    udtStyle.BClosure = 0
                    udtStyleText.BClosure = "No Closure"
                    udtStyle.LClosure = 1
                    udtStyleText.LClosure = "Single Breasted"
                    udtStyle.ULength = 0
                    udtStyleText.ULength = "No Waistline"
                    udtStyle.WaistFit = 3
                    udtStyleText.WaistFit = "Unfitted"

            End Select


        Catch ex As Exception
            ' The error is reported under "ResetStructures". Nothing is rethrown, so the state may
            ' be only partly reset after an exception.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Sets the codes and labels for the four fitting garments by style label, and a new style also
    ''' gets its name reset. Top and leotard differ in lower closure (0 versus 4 "Back Zipper"),
    ''' armhole type (1 versus 3) and the leotard's leg style. Skirt and pants set only waist fit,
    ''' closure, lower style and waistband width, and only the skirt sets a finished length. Any
    ''' other label changes nothing but the name.
    ''' </summary>
    Friend Sub ResetSloperStyles()

        If gbLoadStyle = False Then Call ResetStyleName(True)
        Select Case udtStyleText.UStyle
            Case "Fitting Top"
                udtStyle.ULength = 1
                udtStyleText.ULength = "Waist Length"
                udtStyle.WaistFit = 3
                udtStyleText.WaistFit = "Unfitted"
                udtStyle.UClosure = 0
                udtStyleText.UClosure = "No Closure"
                udtStyle.BClosure = 1
                udtStyleText.BClosure = "Back Zipper"
                udtStyle.LClosure = 0
                udtStyleText.LClosure = "No Closure"
                udtStyle.FDarts = 0
                udtStyle.BDarts = 0
                udtStyleText.FDarts = "No Darts"
                udtStyle.FNeckline = 1
                udtStyleText.FNeckline = "Jewel"
                udtStyle.BNeckline = 1
                udtStyleText.BNeckline = "Jewel"
                udtStyle.HemShape = 1
                udtStyleText.HemShape = "Straight"
                udtStyle.LStyle = 1
                ' The label paired with LStyle 1 depends on the garment: "Darted" for the top and
                ' leotard, "Skirt" for the skirt, and "Classic" for pants.
                udtStyleText.LStyle = "Darted"
                udtStyle.HemlineSweep = 1
                udtStyleText.HemlineSweep = "Straight"
                udtSetting.FinLength = udtDefault.SheathShortLen
                udtStyle.ArmholeType = 1
                udtStyle.SleeveStyle = 2
                udtStyleText.SleeveStyle = "Set In"
                udtStyle.SleeveSeam = 1
                udtStyleText.SleeveSeam = "Tapered"
                udtStyle.SleeveHemShape = 1
                udtStyleText.SleeveHemShape = "Straight"

            Case "Fitting Leotard"
                udtStyle.ULength = 1
                udtStyleText.ULength = "Waist Length"
                udtStyle.WaistFit = 3
                udtStyleText.WaistFit = "Unfitted"
                udtStyle.UClosure = 0
                udtStyleText.UClosure = "No Closure"
                udtStyle.BClosure = 1
                udtStyleText.BClosure = "Back Zipper"
                udtStyle.LClosure = 4
                udtStyleText.LClosure = "Back Zipper"
                udtStyle.FDarts = 0
                udtStyle.BDarts = 0
                udtStyleText.FDarts = "No Darts"
                udtStyle.FNeckline = 1
                udtStyleText.FNeckline = "Jewel"
                udtStyle.BNeckline = 1
                udtStyleText.BNeckline = "Jewel"
                udtStyle.HemShape = 1
                udtStyleText.HemShape = "Straight"
                udtStyle.LStyle = 1
                udtStyleText.LStyle = "Darted"
                udtStyle.HemlineSweep = 1
                udtStyleText.HemlineSweep = "Straight"
                udtStyle.LeotardLegStyle = 1
                udtStyleText.LeotardLegStyle = "Hip Cut"
                udtSetting.FinLength = udtDefault.SheathShortLen
                udtStyle.ArmholeType = 3
                udtStyle.SleeveStyle = 2
                udtStyleText.SleeveStyle = "Set In"
                udtStyle.SleeveSeam = 1
                udtStyleText.SleeveSeam = "Tapered"
                udtStyle.SleeveHemShape = 1
                udtStyleText.SleeveHemShape = "Straight"


            Case "Fitting Skirt"
                udtStyle.WaistFit = 1
                udtStyleText.WaistFit = "Fitted"
                udtStyle.LClosure = 4
                udtStyleText.LClosure = "Back Zipper"
                udtStyle.LStyle = 1
                udtStyleText.LStyle = "Skirt"
                udtStyle.HemlineSweep = 1
                udtStyleText.HemlineSweep = "Straight"
                ' Skirt and pants both set a waistband width of 1.5. The skirt takes its finished
                ' length from udtDefault.SkirtKneeLen.
                udtSetting.WaistbandWidth = 1.5
                udtSetting.FinLength = udtDefault.SkirtKneeLen

            Case "Fitting Pants"
                udtStyle.WaistFit = 1
                udtStyleText.WaistFit = "Fitted"
                udtStyle.LClosure = 4
                udtStyleText.LClosure = "Back Zipper"
                udtStyle.LStyle = 1
                udtStyleText.LStyle = "Classic"
                ' Pants reset the leg style to 1 "Slim Cut" but, unlike the skirt, leave FinLength
                ' as it was.
                udtStyle.PantLegStyle = 1
                udtStyleText.PantLegStyle = "Slim Cut"
                udtSetting.WaistbandWidth = 1.5

        End Select

    End Sub


End Module
