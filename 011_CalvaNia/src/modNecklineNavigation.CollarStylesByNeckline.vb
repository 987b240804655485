' Decides which collar controls can be used, based on the neckline and closure choices held in the
' shared udtStyle and udtStyleText values. EnableCollarStylesByNeckline first calls
' EnableCollarStyles(False). It leaves early for back necklines and closures that take no collar.
' Otherwise it enables a set of CollarBtns entries chosen by the front neckline and calls
' ResetCollarOption when the current CollarStyle does not fit that neckline. A CollarBtns index
' matches a CollarStyle number, as the shawl branch shows by checking
' CollarBtns(udtStyle.CollarStyle). EnableCollarSettings turns the detailed collar, lapel and
' notch controls on or off together and clears the collar band each time.
Partial Module modNecklineNavigation

    ''' <summary>
    ''' FNeckline, BNeckline, BClosure, UClosure and CollarStyle in udtStyle must hold the current
    ''' selections before this is called. Each front-neckline branch enables buttons, then tests
    ''' CollarStyle against a list. Some lists name the styles to keep, using Case Else to reset.
    ''' Others name the styles to reset, so a style in neither list stays selected.
    ''' </summary>
    Friend Sub EnableCollarStylesByNeckline()

        'disables all collar styles
        'enables collar styles depending on front and back neckline selected

        Dim bMatch As Boolean

        Try

            ' The branches below only enable buttons, so anything they don't name stays as this
            ' call left it.
            EnableCollarStyles(False)

            ' Back necklines 2, 3, 5 and 6 take no collar, so no buttons are enabled. The front
            ' neckline is never looked at, and the garment-type check at the end is skipped by the
            ' Exit Sub.
            Select Case udtStyle.BNeckline

                Case 2, 3, 5, 6

                    ' The If converts CollarStyle to Boolean, so style 0 counts as False and never
                    ' triggers a reset; any nonzero style is reset before leaving.
                    If udtStyle.CollarStyle Then bMatch = ResetCollarOption()
                    Exit Sub

            End Select 'back neckline

            ' This is reached only after the back neckline passed, and closures 2 and 4 are
            ' handled the same way: no collar buttons, and a nonzero style is reset.
            Select Case udtStyle.BClosure

                Case 2, 4

                    If udtStyle.CollarStyle Then bMatch = ResetCollarOption()
                    Exit Sub

            End Select 'closure

            'enables collar options for neckline, reseting the collar if not a match

            Select Case udtStyle.FNeckline

                ' Front neckline 1 enables the widest set of styles, which is then narrowed by
                ' UClosure.
                Case 1

                    CollarBtns(0).Enabled = True
                    CollarBtns(38).Enabled = True
                    CollarBtns(1).Enabled = True
                    CollarBtns(2).Enabled = True
                    CollarBtns(3).Enabled = True
                    CollarBtns(4).Enabled = True
                    CollarBtns(5).Enabled = True
                    CollarBtns(6).Enabled = True
                    CollarBtns(7).Enabled = True
                    CollarBtns(8).Enabled = True
                    CollarBtns(10).Enabled = True
                    CollarBtns(12).Enabled = True
                    CollarBtns(13).Enabled = True
                    CollarBtns(14).Enabled = True
                    CollarBtns(15).Enabled = True
                    CollarBtns(16).Enabled = True
                    CollarBtns(17).Enabled = True
                    CollarBtns(41).Enabled = True
                    CollarBtns(29).Enabled = True
                    CollarBtns(30).Enabled = True
                    CollarBtns(39).Enabled = True
                    CollarBtns(32).Enabled = True
                    CollarBtns(35).Enabled = True
                    CollarBtns(36).Enabled = True
                    CollarBtns(22).Enabled = True
                    CollarBtns(37).Enabled = True
                    CollarBtns(43).Enabled = True

                    ' Not applies first, then And, then Or, so this reads (garment type not 5 And
                    ' UClosure 0) Or UClosure 5. For example, garment type 5 with UClosure 5
                    ' enables the three buttons here. The garment-type check after the neckline
                    ' Select then turns them off again whenever UClosure is not 0.
                    If Not giGarmentType = 5 And udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
                        CollarBtns(9).Enabled = True
                        CollarBtns(42).Enabled = True
                        CollarBtns(11).Enabled = True
                    Else
                        CollarBtns(9).Enabled = False
                        CollarBtns(42).Enabled = False
                        CollarBtns(11).Enabled = False
                    End If

                    Select Case udtStyle.UClosure

                        ' For UClosure 7 or 8, the enabled set is cut down to 0, 1, 2, 3, 5, 7,
                        ' 12, 22, 36, 37 and 38. Button 42 is already off, because the If above
                        ' was False for these closures.
                        Case 7, 8
                            CollarBtns(4).Enabled = False
                            CollarBtns(6).Enabled = False
                            CollarBtns(30).Enabled = False
                            CollarBtns(39).Enabled = False
                            CollarBtns(35).Enabled = False
                            CollarBtns(9).Enabled = False
                            CollarBtns(43).Enabled = False
                            CollarBtns(11).Enabled = False
                            CollarBtns(32).Enabled = False
                            CollarBtns(29).Enabled = False
                            CollarBtns(8).Enabled = False
                            CollarBtns(16).Enabled = False
                            CollarBtns(17).Enabled = False
                            CollarBtns(41).Enabled = False
                            CollarBtns(13).Enabled = False
                            CollarBtns(14).Enabled = False
                            CollarBtns(15).Enabled = False
                            CollarBtns(10).Enabled = False

                            ' Styles outside this list are reset. That includes style 0, which
                            ' falls to Case Else.
                            Select Case udtStyle.CollarStyle
                                Case 1, 2, 3, 4, 5, 6, 7, 12, 22, 30, 35, 36, 37, 38, 39

                                Case Else
                                    'turn off collar options that don't match neckline, closure
                                    bMatch = ResetCollarOption()

                            End Select 'collar

                    End Select 'closure

                    ' This check runs for every UClosure value and names styles to reset. Styles
                    ' 22 to 24 and 29 to 32 are listed only to show they are kept.
                    Select Case udtStyle.CollarStyle
                        Case 18, 19, 20, 21, 25, 26, 27, 28, 33, 34, 40
                            'turn off collar options that don't match neckline, closure
                            bMatch = ResetCollarOption()
                        Case 22, 23, 24, 29, 30, 31, 32
                            'allow these
                    End Select 'collar

                ' Front neckline 28 enables a shorter set. Its check also names styles to reset,
                ' so a selected style in neither list, such as 9, keeps its value.
                Case 28

                    CollarBtns(0).Enabled = True
                    CollarBtns(1).Enabled = True
                    CollarBtns(2).Enabled = True
                    CollarBtns(4).Enabled = True
                    CollarBtns(6).Enabled = True
                    CollarBtns(7).Enabled = True
                    CollarBtns(8).Enabled = True
                    CollarBtns(12).Enabled = True
                    CollarBtns(30).Enabled = True
                    CollarBtns(39).Enabled = True
                    CollarBtns(35).Enabled = True
                    CollarBtns(36).Enabled = True
                    CollarBtns(22).Enabled = True
                    CollarBtns(37).Enabled = True
                    CollarBtns(10).Enabled = True
                    CollarBtns(32).Enabled = True

                    Select Case udtStyle.CollarStyle
                        Case 3, 5, 18, 19, 20, 21, 22, 25, 26, 27, 28, 33, 34, 38, 40
                            'turn off collar options that don't match neckline, closure
                            bMatch = ResetCollarOption()
                        Case 23, 24, 29, 30, 31, 32, 35, 36, 37, 39
                            'allow these
                    End Select 'collar

                ' Front necklines 3 and 16 add the styles 18 to 21 and 33. Buttons 31, 42 and 23
                ' join only for UClosure 0 or 5. The final garment-type check removes 42 again
                ' when UClosure is 5.
                Case 3, 16

                    CollarBtns(0).Enabled = True
                    CollarBtns(38).Enabled = True
                    CollarBtns(18).Enabled = True
                    CollarBtns(19).Enabled = True
                    CollarBtns(20).Enabled = True
                    CollarBtns(21).Enabled = True
                    CollarBtns(33).Enabled = True
                    CollarBtns(22).Enabled = True
                    CollarBtns(29).Enabled = True
                    CollarBtns(1).Enabled = True
                    CollarBtns(2).Enabled = True
                    CollarBtns(4).Enabled = True
                    CollarBtns(6).Enabled = True
                    CollarBtns(7).Enabled = True
                    CollarBtns(36).Enabled = True

                    Select Case udtStyle.UClosure
                        Case 0, 5
                            CollarBtns(31).Enabled = True
                            CollarBtns(42).Enabled = True
                            CollarBtns(23).Enabled = True
                    End Select 'closure

                    ' Styles 0, 1, 2, 4, 6, 18 to 23, 29, 33, 36 and 38 are kept. Any other style
                    ' is reset.
                    Select Case udtStyle.CollarStyle
                        Case 0, 1, 2, 4, 6, 18, 19, 20, 21, 22, 23, 29, 33, 36, 38

                        Case Else
                            'turn off collar options that don't match neckline, closure
                            bMatch = ResetCollarOption()

                    End Select 'collar

                ' Front neckline 2 allows only 0, 24, 29, 38 and 40, plus 42 when UClosure allows
                ' it.
                Case 2

                    CollarBtns(0).Enabled = True
                    CollarBtns(40).Enabled = True
                    CollarBtns(24).Enabled = True
                    CollarBtns(29).Enabled = True
                    CollarBtns(38).Enabled = True

                    ' Button 42 is set explicitly in both branches here. A UClosure of 5 passes
                    ' this test, but the check after the Select disables 42 again.
                    If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
                        CollarBtns(42).Enabled = True
                    Else
                        CollarBtns(42).Enabled = False
                    End If

                    Select Case udtStyle.CollarStyle
                        Case 0, 24, 29, 38, 40, 42

                        Case Else
                            'turn off collar options that don't match neckline, closure
                            bMatch = ResetCollarOption()

                    End Select 'collar

                ' Front neckline 4 allows only styles 0, 34 and 38, and anything else is reset.
                Case 4

                    CollarBtns(0).Enabled = True
                    CollarBtns(34).Enabled = True
                    CollarBtns(38).Enabled = True

                    Select Case udtStyle.CollarStyle
                        Case 0, 34, 38

                        Case Else
                            'turn off collar options that don't match neckline, closure
                            bMatch = ResetCollarOption()

                    End Select 'collar

                Case 6

                    CollarBtns(0).Enabled = True
                    CollarBtns(25).Enabled = True
                    'reset collar depending on current selection
                    If udtStyle.CollarStyle <> 0 And Not udtStyle.CollarStyle = 25 Then bMatch = ResetCollarOption()

                ' Front neckline 33 also rewrites BNeckline to 17. The back-neckline exit has
                ' already been tested in this call, so the new value only affects later readers of
                ' udtStyle.
                Case 33

                    ' The new back neckline is stored before the buttons are set. Nothing later in
                    ' this method reads BNeckline again.
                    udtStyle.BNeckline = 17

                    CollarBtns(0).Enabled = True
                    CollarBtns(38).Enabled = True
                    CollarBtns(29).Enabled = True
                    CollarBtns(40).Enabled = True
                    CollarBtns(43).Enabled = True

                    ' This enables 9, 42 and 11 for UClosure 0 or 5, but the final check keeps
                    ' them only for UClosure 0 on a garment type other than 5.
                    If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
                        CollarBtns(9).Enabled = True
                        CollarBtns(42).Enabled = True
                        CollarBtns(11).Enabled = True
                    Else
                        CollarBtns(9).Enabled = False
                        CollarBtns(42).Enabled = False
                        CollarBtns(11).Enabled = False
                    End If

                    Select Case udtStyle.CollarStyle
                        Case 0, 9, 11, 29, 38, 40, 42, 43

                        Case Else
                            'turn off collar options that don't match neckline, closure
                            bMatch = ResetCollarOption()

                    End Select 'collar

                ' These front necklines enable nothing beyond what EnableCollarStyles(False) left,
                ' and they do not reset the collar.
                Case 5, 7, 8, 13, 14, 20, 21, 26, 27, 29

                ' Front neckline 30 is close to neckline 1, but it has no UClosure narrowing. Its
                ' keep list ends the style choice here.
                Case 30

                    CollarBtns(0).Enabled = True
                    CollarBtns(1).Enabled = True
                    CollarBtns(2).Enabled = True
                    CollarBtns(3).Enabled = True
                    CollarBtns(4).Enabled = True
                    CollarBtns(5).Enabled = True
                    CollarBtns(6).Enabled = True
                    CollarBtns(37).Enabled = True
                    CollarBtns(7).Enabled = True
                    CollarBtns(39).Enabled = True
                    CollarBtns(43).Enabled = True
                    CollarBtns(16).Enabled = True
                    CollarBtns(41).Enabled = True
                    CollarBtns(17).Enabled = True
                    CollarBtns(36).Enabled = True
                    CollarBtns(13).Enabled = True
                    CollarBtns(15).Enabled = True
                    CollarBtns(14).Enabled = True
                    CollarBtns(30).Enabled = True
                    CollarBtns(35).Enabled = True
                    CollarBtns(8).Enabled = True
                    CollarBtns(12).Enabled = True
                    CollarBtns(22).Enabled = True

                    Select Case udtStyle.CollarStyle
                        Case 0, 1, 2, 4, 5, 6, 8, 13, 14, 16, 17, 30, 35, 36, 37, 41

                        Case Else
                            'turn off collar options that don't match neckline, closure
                            bMatch = ResetCollarOption()

                    End Select 'collar

                ' Front necklines 34 and 35 enable only the cmbCollar dropdown. No style buttons
                ' are enabled and no reset is made.
                Case 34, 35

                    cmbCollar.Enabled = True

                ' Front necklines 24 and 25 allow styles 0 and 38, and they also turn on
                ' cmbCollar.
                Case 24, 25

                    CollarBtns(0).Enabled = True
                    CollarBtns(38).Enabled = True
                    'reset collar depending on current selection
                    If udtStyle.CollarStyle <> 0 And Not udtStyle.CollarStyle = 38 Then bMatch = ResetCollarOption()
                    cmbCollar.Enabled = True

                ' Front necklines 9, 10 and 18 share one button set. Their Select lists only the
                ' styles to reset, so any style not listed, even one whose button stays off, is
                ' kept.
                Case 9, 10, 18

                    CollarBtns(0).Enabled = True
                    CollarBtns(1).Enabled = True
                    CollarBtns(2).Enabled = True
                    CollarBtns(3).Enabled = True
                    CollarBtns(4).Enabled = True
                    CollarBtns(5).Enabled = True
                    CollarBtns(6).Enabled = True
                    CollarBtns(7).Enabled = True
                    CollarBtns(8).Enabled = True
                    CollarBtns(16).Enabled = True
                    CollarBtns(17).Enabled = True
                    CollarBtns(41).Enabled = True
                    CollarBtns(30).Enabled = True
                    CollarBtns(39).Enabled = True
                    CollarBtns(35).Enabled = True
                    CollarBtns(36).Enabled = True
                    CollarBtns(37).Enabled = True
                    CollarBtns(38).Enabled = True
                    CollarBtns(43).Enabled = True

                    Select Case udtStyle.CollarStyle
                        Case 9, 10, 11, 13, 14, 15, 18, 19, 20, 21, 22, 25, 26, 27, 28, 29, 32, 33, 34, 40
                            'turn off collar options that don't match neckline, closure
                            bMatch = ResetCollarOption()
                    End Select 'collar

                ' Front neckline 11 allows only styles 26 and 28. Style 0 gets no exception here,
                ' so having no collar also leads to a reset.
                Case 11

                    CollarBtns(26).Enabled = True
                    ' This compares the text style name exactly, so any spelling other than
                    ' "Raglan" still enables style 28.
                    If udtStyleText.UStyle <> "Raglan" Then CollarBtns(28).Enabled = True
                    'reset collar depending on current selection
                    If Not udtStyle.CollarStyle = 26 And Not udtStyle.CollarStyle = 28 Then _
                    bMatch = ResetCollarOption()

                ' Front neckline 12 forces the shawl collar instead of checking the current one.
                ' It sets both the numeric style and its text, checks the matching button and
                ' enables roll buttons 1 to 4. ResetCollarOption is not called.
                Case 12

                    udtStyle.CollarStyle = 27
                    udtStyleText.CollarStyle = "Shawl"
                    ' Because the index is taken from CollarStyle, the button checked is
                    ' CollarBtns(27), which agrees with the value just set.
                    CollarBtns(udtStyle.CollarStyle).Checked = True

                    CollarRollBtns(1).Enabled = True
                    CollarRollBtns(2).Enabled = True
                    CollarRollBtns(3).Enabled = True
                    CollarRollBtns(4).Enabled = True

            End Select 'neckline

            ' This runs after every front-neckline branch, but not after the early exits above. It
            ' takes 11, 42 and 9 away for garment type 5 or any nonzero UClosure, whatever the
            ' branch enabled.
            If giGarmentType = 5 Or udtStyle.UClosure <> 0 Then

                CollarBtns(11).Enabled = False
                CollarBtns(42).Enabled = False
                CollarBtns(9).Enabled = False

            End If

        Catch ex As Exception

            ' The exception is handed to GeneralError along with this method's name. Buttons
            ' already changed before the failure keep their new state.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Sets every collar detail control to bEnabled at once. These control arrays are used from
    ''' index 1 upward, up to 4 for roll and shawl and up to 3 or 2 for the others.
    ''' </summary>
    Friend Sub EnableCollarSettings(ByVal bEnabled As Boolean)

        chkCollarBand.Enabled = bEnabled
        ' The band is unchecked and udtStyle.CollarBand is cleared whatever bEnabled is. So
        ' enabling these settings also drops any earlier collar-band choice, and the on-screen
        ' state and the stored state match afterwards.
        chkCollarBand.Checked = False
        udtStyle.CollarBand = False
        cmbCollarBandHeight.Enabled = bEnabled
        cmbCollarBandWidth.Enabled = bEnabled

        CollarRollBtns(1).Enabled = bEnabled
        CollarRollBtns(2).Enabled = bEnabled
        CollarRollBtns(3).Enabled = bEnabled
        CollarRollBtns(4).Enabled = bEnabled

        ' Unlike the style buttons, cmbCollar is set here for the whole group.
        ' EnableCollarStylesByNeckline turns it on again separately for front necklines 24, 25, 34
        ' and 35.
        cmbCollar.Enabled = bEnabled
        cmbCollarPoints.Enabled = bEnabled
        cmbCollarSpread.Enabled = bEnabled
        CollarStyleBtns(1).Enabled = bEnabled
        CollarStyleBtns(2).Enabled = bEnabled
        CollarStyleBtns(3).Enabled = bEnabled

        CollarShawlBtns(1).Enabled = bEnabled
        CollarShawlBtns(2).Enabled = bEnabled
        CollarShawlBtns(3).Enabled = bEnabled
        CollarShawlBtns(4).Enabled = bEnabled

        CollarShawlNotchBtns(1).Enabled = bEnabled
        CollarShawlNotchBtns(2).Enabled = bEnabled
        CollarShawlNotchBtns(3).Enabled = bEnabled

        LapelBtns(1).Enabled = bEnabled
        LapelBtns(2).Enabled = bEnabled
        LapelBtns(3).Enabled = bEnabled

        LapelShapeBtns(1).Enabled = bEnabled
        LapelShapeBtns(2).Enabled = bEnabled

        CollarNotchBtns(1).Enabled = bEnabled
        CollarNotchBtns(2).Enabled = bEnabled

        ' The notch, peak and lapel dropdowns follow the same flag. They have no separate rule for
        ' lapel-free styles.
        cmbNotchWidth.Enabled = bEnabled
        cmbNotchDepth.Enabled = bEnabled
        cmbNotchAngle.Enabled = bEnabled
        cmbPeakDepth.Enabled = bEnabled
        cmbLapelWidth.Enabled = bEnabled
        cmbLapelAngle.Enabled = bEnabled
        cmbNotchPoint.Enabled = bEnabled

    End Sub

End Module
