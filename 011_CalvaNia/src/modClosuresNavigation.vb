''' <summary>
''' Keeps the front (UClosure) and back (BClosure) closure option buttons consistent with the chosen
''' upper style, front and back neckline and garment type, and replaces a stored closure once it is
''' no longer allowed. EnableFrontClosuresByStyle and EnableBackClosuresByStyle are the entry
''' points. Each first runs SetFrontClosureStyles or SetBackClosureStyles, which re-evaluate
''' necklines, darts, collars, hem and pleats. Each then filters the buttons by the style text,
''' mostly by switching the whole set through EnableFrontClosures or EnableBackClosures and turning
''' single buttons back on or off. State is shared through the udtStyle codes and the udtStyleText
''' strings, which are always changed in pairs, through the UClosureBtns and BClosureBtns arrays
''' indexed by closure code, and through cmbButton.
''' </summary>
Module modClosuresNavigation

    ' 9/8/08 If the user changes the necklines but has already set certain
    ' aspects of the front closure manually, then resetting the closure
    ' in this module by neckline settings causes problems. This modification
    ' is to reset the closure only if nothing has been set manually by the
    ' user. To do this the module level variable gbSetClosure is set to true
    ' if any options have changed in any styleline and in any closure options
    ' e.g. button or lapel size. The "gbSetClosure" variable is then checked
    ' in the navigation module to determine if the code should be executed
    ' to reset the closure options by neckline settings. "gbSetClosure" is reset
    ' to false when a new style is loaded in frmGarmentParameters

    ' 9/18/08 Front neckline overrides closures. The codes are in this module only.

    '3/22/09 Fix the logic
    Friend Sub SetFrontClosureStyles()

        Try
            ' this variable is used for above

            gbSetFrontClosure = True

            ' Each of the ByStyle routines below runs only while its gbSet flag is False, so a
            ' part whose flag is True keeps its current options; none of those flags is changed
            ' here.
            If gbSetFrontNeck = False Then
                EnableFrontNecklinesByStyle()
            End If

            If gbSetBackNeck = False Then
                EnableBackNecklinesByStyle()
            End If

            If gbSetFrontDarts = False Then
                EnableFrontDartsByStyle()
            End If

            If gbSetBackDarts = False Then
                EnableBackDartsByStyle()
            End If
            If gbSetCollars = False Then
                EnableCollarStylesByNeckline()
            End If

            If gbSetHemShape = False Then
                EnableHemShapeByStyle()
            End If

            ' Garment type 3 re-evaluates both the general pleats and the dress skirt pleats,
            ' types 2, 4 and 7 only the general pleats, and every other type neither.
            Select Case giGarmentType
                Case 3
                    EnablePleatsByStyle()
                    EnableDressSkirtPleatsByStyle()
                Case 2, 4, 7
                    EnablePleatsByStyle()
            End Select

            ' Only garment type 3 has its lower style and skirt wrap shape adjusted here, and for
            ' that type the wrap shape is forced to 1, "Straight", on every call whatever the
            ' closure.
            If giGarmentType = 3 Then
                Select Case udtStyle.UClosure

                    ' Front closures 1 to 3, 7, 8 and 15 cannot keep a lower style of 7, 8 or 12
                    ' to 18, so such a style falls back to 1; for example UClosure 2 with LStyle
                    ' 14 ends with LStyle 1, "Classic".
                    Case 1 To 3, 7, 8, 15
                        Select Case udtStyle.LStyle
                            Case 7, 8, 12 To 18
                                ' 1/25/09 Make the default classic skirt
                                udtStyle.LStyle = 1
                                udtStyleText.LStyle = "Classic"
                                ' The button is checked by the new index so that the radio group
                                ' matches udtStyle.LStyle; the code, the text and the button move
                                ' together.
                                DressSkirtBtns(udtStyle.LStyle).Checked = True
                        End Select
                End Select
                'ALWAYS KEEP WRAP SHAPE AS A STRAIGHT SKIRT
                udtStyle.SkirtWrapShape = 1
                udtStyleText.SkirtWrapShape = "Straight"
                WrapShapeBtns(udtStyle.SkirtWrapShape).Checked = True
            End If
            ' 3/12/09
            Select Case udtStyle.UClosure
                ' Closures 0, 3, 5 and 15 disable the button combo and 1, 2, 7 and 8 enable it; 4,
                ' 6 and any other code leave cmbButton as it was.
                Case 0, 3, 5, 15
                    cmbButton.Enabled = False


                Case 1, 2, 7, 8
                    cmbButton.Enabled = True


                Case 4

                Case 6

            End Select
            ' 3/12/09
            Select Case udtStyle.BClosure


                ' This runs after the front check, so a back closure of 3 re-enables cmbButton
                ' even when the front closure turned it off; UClosure 0 with BClosure 3 ends with
                ' the combo enabled.
                Case 3
                    cmbButton.Enabled = True

            End Select

            ' Lowered once every step above has finished without an exception.
            gbSetFrontClosure = False

        Catch ex As Exception

            ' The exception goes to GeneralError with this method's name and is not rethrown, so
            ' the caller carries on.
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Adjusts necklines, collars, hem and pleats for the current back closure code, with
    ''' gbSetBackClosure raised while the steps run; EnableBackClosuresByStyle calls it before
    ''' filtering the back buttons.
    ''' </summary>
    Friend Sub SetBackClosureStyles()

        Try
            gbSetBackClosure = True

            ' Codes 0, 1 and 3 re-evaluate the back necklines by style unless gbSetBackNeck is
            ' True; codes 2 and 4 disable the back necklines and reset their option whatever that
            ' flag holds.
            Select Case udtStyle.BClosure
                Case 0
                    If gbSetBackNeck = False Then EnableBackNecklinesByStyle()

                Case 2

                    EnableBackNecklines(False)
                    ResetBackNecklineOption()

                ' Back closure 4 also switches off the collar, hem shape and hem treatment options
                ' and forces collar 0, "No Collar", with its button checked.
                Case 4

                    EnableBackNecklines(False)
                    EnableCollarStyles(False)
                    ResetBackNecklineOption()

                    AllFormSettings.EnableHemShape(False)           '1-13-11
                    AllFormSettings.EnableHemTreatment(False)       '1-13-11

                    udtStyle.CollarStyle = 0
                    udtStyleText.CollarStyle = "No Collar"
                    CollarBtns(udtStyle.CollarStyle).Checked = True

                Case 3 ' 3/12/09
                    If gbSetBackNeck = False Then EnableBackNecklinesByStyle()
                    ' Back closure 3 enables the button combo and code 1 below disables it; every
                    ' other code leaves cmbButton unchanged here.
                    cmbButton.Enabled = True

                Case 1

                    If gbSetBackNeck = False Then EnableBackNecklinesByStyle()
                    cmbButton.Enabled = False

            End Select

            ' Runs after the closure branch for every back closure code, unless gbSetHemShape is
            ' True.
            If gbSetHemShape = False Then EnableHemShapeByStyle()

            ' Unlike the front version, garment type 3 here re-evaluates only the dress skirt
            ' pleats and not EnablePleatsByStyle.
            Select Case giGarmentType
                Case 3
                    EnableDressSkirtPleatsByStyle()
                Case 2, 4, 7
                    EnablePleatsByStyle()
            End Select

            ' Lowered once every step above has finished without an exception; errors below are
            ' reported and not rethrown.
            gbSetBackClosure = False

        Catch ex As Exception

            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Entry point for the front closures: after the SetFrontClosureStyles cascade it chooses which
    ''' UClosureBtns stay enabled from the upper style text and moves an excluded UClosure to an
    ''' allowed code. Styles are matched by comparing udtStyleText.UStyle against the listed names,
    ''' so a style text absent from every list falls into Case Else.
    ''' </summary>
    Friend Sub EnableFrontClosuresByStyle()
        ' Set only in Case Else, when a closure from 11 to 14 lacks its matching front neckline;
        ' it is acted on after the style Select.
        Dim bMustResetLClosure As Boolean = False

        Try
            ' The cascade runs before the style filter, so the branches below can still change the
            ' closure it left.
            SetFrontClosureStyles()

            Select Case udtStyleText.UStyle

                Case "Strapped"
                    ' Strapped disables only 7 and 8 and leaves the other buttons as they were; a
                    ' held 7 or 8 falls back to 0, "No Closure".
                    UClosureBtns(8).Enabled = False
                    UClosureBtns(7).Enabled = False
                    Select Case udtStyle.UClosure
                        Case 7, 8
                            udtStyle.UClosure = 0

                            udtStyleText.UClosure = "No Closure"
                            ResetFrontClosureOption()
                    End Select

                Case "Halter", "Off Shoulder", "Swing", "Tent",
                    "Slant Seam", "Crop Top", "Cropped", "Yoked Swing", "Cape",
                    "Panel", "Warm Up", "Capelet", "Weskit", "Box", "Swing Cape",
                    "Caftan", "Poncho"
                    ' These styles get the full set from EnableFrontClosures(True), still subject
                    ' to the neckline exceptions inside it.
                    EnableFrontClosures(True)

                Case "Tie Front"
                    ' Restricted styles switch everything off and turn some buttons back on; Tie
                    ' Front keeps 1, 2 and 8, moves a held 0, 3, 5 or 7 to 1, and keeps 4 and 6
                    ' unchanged.
                    EnableFrontClosures(False)
                    ResetFrontClosureOption()
                    UClosureBtns(1).Enabled = True
                    UClosureBtns(2).Enabled = True
                    UClosureBtns(8).Enabled = True
                    Select Case udtStyle.UClosure
                        Case 0, 3, 5, 7
                            udtStyle.UClosure = 1
                            udtStyleText.UClosure = "Single Breasted"
                            ResetFrontClosureOption()
                        Case 4
                        Case 6
                    End Select

                Case "Twist"
                    ' Twist keeps only 0 and 5 on, and closures 1 to 3, 7 and 8 become 0.
                    EnableFrontClosures(False)
                    ResetFrontClosureOption()
                    UClosureBtns(0).Enabled = True
                    UClosureBtns(5).Enabled = True
                    Select Case udtStyle.UClosure

                        Case 1 To 3, 7, 8

                            udtStyle.UClosure = 0

                            udtStyleText.UClosure = "No Closure"
                            ResetFrontClosureOption()
                    End Select

                Case "Side Placket"
                    ' Starts from the full set and removes 5, so UClosure 5 ends as 1, "Single
                    ' Breasted".
                    EnableFrontClosures(True)
                    ResetFrontClosureOption()

                    UClosureBtns(5).Enabled = False
                    Select Case udtStyle.UClosure
                        Case 5
                            udtStyle.UClosure = 1
                            udtStyleText.UClosure = "Single Breasted"
                            ResetFrontClosureOption()
                    End Select

                Case "Trench Coat"
                    '1-13-09
                    EnableFrontClosures(False)
                    ' A held 0 or 5 becomes 1 before the buttons for 1, 2, 3, 8 and 15 are turned
                    ' back on.
                    Select Case udtStyle.UClosure


                        Case 0, 5
                            udtStyle.UClosure = 1
                            udtStyleText.UClosure = "Single Breasted"
                            ResetFrontClosureOption()
                    End Select
                    UClosureBtns(1).Enabled = True
                    UClosureBtns(2).Enabled = True
                    UClosureBtns(8).Enabled = True
                    UClosureBtns(3).Enabled = True
                    UClosureBtns(15).Enabled = True

                Case "Shrug"
                    ' Shrug keeps 0, 1 and 2 on; 3, 5, 7, 8 and 15 fall back to 1, while 4 and 6
                    ' are kept.
                    EnableFrontClosures(False)
                    ResetFrontClosureOption()
                    UClosureBtns(1).Enabled = True
                    UClosureBtns(2).Enabled = True
                    UClosureBtns(0).Enabled = True
                    Select Case udtStyle.UClosure
                        Case 3, 5, 7, 8, 15
                            udtStyle.UClosure = 1

                            udtStyleText.UClosure = "Single Breasted"
                            ResetFrontClosureOption()
                        Case 4
                        Case 6
                    End Select

                Case "Mock Wrap", "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 6"
                    ' These styles have every front closure button that EnableFrontClosures
                    ' handles turned off, and the closure goes through ResetFrontClosureOption.
                    EnableFrontClosures(False)
                    ResetFrontClosureOption()

                Case "Bustier", "Corset 5"

                    ' Only 0 and 3 are turned back on; 1, 2, 5, 7, 8 and 15 become 0, while 3, 4
                    ' and 6 are kept as they are.
                    EnableFrontClosures(False)

                    UClosureBtns(0).Enabled = True
                    UClosureBtns(3).Enabled = True
                    Select Case udtStyle.UClosure
                        Case 1, 2, 5, 7, 8, 15
                            udtStyle.UClosure = 0

                            udtStyleText.UClosure = "No Closure"
                            ResetFrontClosureOption()
                        Case 3
                        Case 4
                        Case 6
                    End Select


                Case "Bolero Vest", "Waistband", "Scarf Wrap", "Wrap Dress", "Belted",
                   "Bolero", "Bias Cut Slip", "Hoodie", "Asymmetrical", "Hooded Wrap",
                   "Empire Sundress", "Camisole", "Empire Peasant", "Chemise", "Kimono Robe", "Layered Cape", "Crossover Wrap", "Deco Cape", "Pleated Capelet", "Petal Capelet", "Wench Cape"
                    ' Treated like the mock wrap and corset group: every button off and the option
                    ' reset.
                    EnableFrontClosures(False)
                    ResetFrontClosureOption()

                Case "Evening Cloak"
                    ' Every closure except 0 is allowed, and a held 0 moves to 1.
                    EnableFrontClosures(True)

                    UClosureBtns(0).Enabled = False
                    If udtStyle.UClosure = 0 Then
                        udtStyle.UClosure = 1
                        udtStyleText.UClosure = "Single Breasted"
                        ResetFrontClosureOption()
                    End If

                Case "Dress Shirt"
                    ' Buttons 0 and 5 are disabled, and a held 0 or 5 is passed to
                    ' ResetFrontClosureOption without first setting a new code here.
                    EnableFrontClosures(True)
                    UClosureBtns(0).Enabled = False
                    UClosureBtns(5).Enabled = False
                    Select Case udtStyle.UClosure
                        Case 0, 5
                            ResetFrontClosureOption()
                    End Select

                Case "Classic Vest", "Pinafore Vest"
                    ' Buttons 0, 5, 7 and 8 are disabled; those codes and 11 move to 1, while 6, 9
                    ' and 10 are kept.
                    EnableFrontClosures(True)
                    UClosureBtns(0).Enabled = False
                    UClosureBtns(5).Enabled = False
                    UClosureBtns(7).Enabled = False
                    UClosureBtns(8).Enabled = False

                    Select Case udtStyle.UClosure '1-13-09
                        Case 0, 5,
                             7, 8,
                             11
                            udtStyle.UClosure = 1
                            udtStyleText.UClosure = "Single Breasted"
                            ResetFrontClosureOption()

                        Case 6


                        Case 9


                        Case 10


                    End Select

                Case "Sundress", "Strapless"
                    EnableFrontClosures(True)
                    UClosureBtns(8).Enabled = False
                    UClosureBtns(7).Enabled = False
                    ' 7 and 8 first move to 1, then a Styleline of 1 forces closure 0 with every
                    ' button off; UClosure 8 on Styleline 1 passes through 1 and ends at 0.
                    Select Case udtStyle.UClosure
                        Case 7, 8
                            udtStyle.UClosure = 1

                            udtStyleText.UClosure = "Single Breasted"
                            ResetFrontClosureOption()
                    End Select

                    ' Jan 2005 Strapless Sundress and Camisole should not have closure.
                    ' If they have a closure the skirt pleats for dresses crashes because
                    ' the button needs to be moved. So disabling other closure options.

                    If udtStyle.Styleline = 1 Then
                        EnableFrontClosures(False)
                        udtStyle.UClosure = 0
                        udtStyleText.UClosure = "No Closure"
                        ResetFrontClosureOption()
                    End If
                Case "Victorian"
                    ' Victorian always ends at closure 0, with its button checked directly instead
                    ' of through ResetFrontClosureOption.
                    EnableFrontClosures(False)
                    udtStyle.UClosure = 0
                    udtStyleText.UClosure = "No Closure"
                    UClosureBtns(udtStyle.UClosure).Checked = True


                Case "Peplum"
                    ' Peplum drops 0 and 5 from the full set, and either of them becomes 1.
                    EnableFrontClosures(True)
                    UClosureBtns(5).Enabled = False
                    UClosureBtns(0).Enabled = False
                    If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
                        udtStyle.UClosure = 1

                        udtStyleText.UClosure = "Single Breasted"
                        ResetFrontClosureOption()
                    End If

                Case "Criss Cross"
                    ' Like Twist, but without the first reset: 0 and 5 stay on, and 1 to 3, 7 and
                    ' 8 move to 0.
                    EnableFrontClosures(False)
                    UClosureBtns(0).Enabled = True
                    UClosureBtns(5).Enabled = True
                    Select Case udtStyle.UClosure
                        Case 1 To 3, 7, 8
                            '1-13-09
                            udtStyle.UClosure = 0

                            udtStyleText.UClosure = "No Closure"
                            ResetFrontClosureOption()

                    End Select


                Case "One Shoulder", "Asian"
                    EnableFrontClosures(False)
                    ResetFrontClosureOption()

                Case "Overalls", "Tie Top", "Bib Top"
                    ' These styles allow the full set except 7 and 8, which move to 1.
                    EnableFrontClosures(True)


                    UClosureBtns(7).Enabled = False
                    UClosureBtns(8).Enabled = False

                    If udtStyle.UClosure = 7 Or udtStyle.UClosure = 8 Then


                        udtStyle.UClosure = 1


                        udtStyleText.UClosure = "Single Breasted"
                        ResetFrontClosureOption()

                    End If

                Case "Pleated"
                    EnableFrontClosures(False)
                    ResetFrontClosureOption()

                Case "Jeans"
                    ' Jeans disables 0, 5, 7 and 8, and a held 0, 7 or 8 becomes 1.
                    EnableFrontClosures(True)

                    UClosureBtns(0).Enabled = False
                    UClosureBtns(5).Enabled = False
                    UClosureBtns(7).Enabled = False
                    UClosureBtns(8).Enabled = False
                    Select Case udtStyle.UClosure
                        Case 0, 7, 8
                            udtStyle.UClosure = 1

                            udtStyleText.UClosure = "Single Breasted"
                            ResetFrontClosureOption()
                    End Select

                Case "Inset Yoke"
                    ' Only closure 2 is changed, to 1; the buttons stay as
                    ' EnableFrontClosures(True) left them.
                    EnableFrontClosures(True)
                    If udtStyle.UClosure = 2 Then
                        udtStyle.UClosure = 1

                        udtStyleText.UClosure = "Single Breasted"
                        ResetFrontClosureOption()
                    End If

                Case "Peasant"
                    ' 3-7-09
                    EnableFrontClosures(False)
                    ResetFrontClosureOption()

                ' For any other style, closures 11 to 14 are tied to a front neckline: 14 to 14,
                ' 13 to 13, 11 to 29 and 12 to 30. With the match every button is disabled so the
                ' closure stays; without it the closure is marked for reset below; any other
                ' closure gets the full set.
                Case Else
                    Select Case udtStyle.UClosure
                        Case 14
                            If udtStyle.FNeckline <> 14 Then
                                ' For example UClosure 11 with FNeckline 12 sets the flag, while
                                ' UClosure 11 with FNeckline 29 only disables the buttons.
                                bMustResetLClosure = True
                            Else
                                EnableFrontClosures(False)
                            End If

                        Case 13
                            If udtStyle.FNeckline <> 13 Then
                                bMustResetLClosure = True
                            Else
                                EnableFrontClosures(False)
                            End If

                        Case 11
                            If udtStyle.FNeckline <> 29 Then
                                bMustResetLClosure = True
                            Else
                                EnableFrontClosures(False)
                            End If
                        Case 12
                            If udtStyle.FNeckline <> 30 Then
                                bMustResetLClosure = True
                            Else
                                EnableFrontClosures(False)
                            End If

                        Case Else
                            EnableFrontClosures(True)

                    End Select
            End Select

            ' For garment type 3 the upper closure goes to 0 and the lower closure copies its code
            ' and text, so both end as 0, "No Closure"; other types use ResetFrontClosureOption.
            If bMustResetLClosure Then
                Select Case giGarmentType
                    Case 3

                        udtStyle.UClosure = 0

                        udtStyleText.UClosure = "No Closure"
                        UClosureBtns(udtStyle.UClosure).Checked = True

                        udtStyle.LClosure = udtStyle.UClosure
                        udtStyleText.LClosure = udtStyleText.UClosure
                    Case Else
                        ResetFrontClosureOption()
                End Select


                ' Runs after the reset, so the neckline rules inside EnableFrontClosures see the
                ' new UClosure.
                EnableFrontClosures(True)
            End If

        Catch ex As Exception

            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Back counterpart of EnableFrontClosuresByStyle: it runs SetBackClosureStyles and then
    ''' filters BClosureBtns by the upper style text, falling back to neckline rules for styles not
    ''' listed.
    ''' </summary>
    Friend Sub EnableBackClosuresByStyle()

        Try
            SetBackClosureStyles()

            Select Case udtStyleText.UStyle
                Case "Swing", "Tent", "Slant Seam", "Twist", "Trench Coat",
                "Swing Cape", "Caftan", "Poncho", "Crop Top", "Inset Yoke", "Cropped",
                "Cape", "Panel", "Warm Up", "Capelet", "Weskit", "Box", "Classic Vest", "Peplum", "Criss Cross", "Asian", "Pleated"

                    ' These styles allow every back closure, and EnableBackClosures(True) adds no
                    ' restriction beyond its train rule.
                    EnableBackClosures(True)

                ' Yoked and Raglan remove closure 4 and reset it when held.
                Case "Yoked", "Raglan"
                    EnableBackClosures(True)

                    BClosureBtns(4).Enabled = False
                    If udtStyle.BClosure = 4 Then ResetBackClosureOption()

                Case "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 6"


                    ' Only 0 and 1 are turned back on; a held 2, 3 or 4 is reset, which may also
                    ' happen inside EnableBackClosures(False) unless a style is loading.
                    EnableBackClosures(False)

                    BClosureBtns(0).Enabled = True
                    BClosureBtns(1).Enabled = True
                    Select Case udtStyle.BClosure
                        Case 2, 3, 4
                            ResetBackClosureOption()

                    End Select

                Case "Bustier", "Corset 5"
                    ' Gives the same result as the corset group.
                    EnableBackClosures(False)
                    BClosureBtns(0).Enabled = True

                    BClosureBtns(1).Enabled = True
                    Select Case udtStyle.BClosure
                        Case 2, 3, 4
                            ResetBackClosureOption()

                    End Select


                Case "Wrap Dress", "Tie Front", "Shrug", "Bolero Vest", "Scarf Wrap",
               "Bolero", "Belted", "Bias Cut Slip", "Hoodie", "Asymmetrical", "Hooded Wrap",
                "Empire Sundress", "Camisole", "Empire Peasant", "Chemise", "Kimono Robe", "Evening Cloak", "Layered Cape", "Crossover Wrap", "Deco Cape", "Pleated Capelet", "Petal Capelet", "Wench Cape", "Dress Shirt", "Pinafore Vest", "One Shoulder", "Overalls", "Jeans", "Peasant", "Yoked Swing"
                    ' All back buttons are off and the option is reset here even while gbLoadStyle
                    ' is True, whereas the reset inside EnableBackClosures(False) is skipped
                    ' during a load.
                    EnableBackClosures(False)
                    ResetBackClosureOption()

                Case "Waistband"


                    ' Waistband keeps 1, 2 and 3; a held 0 or 4 becomes 1, "Back Zipper", with its
                    ' button checked directly instead of through ResetBackClosureOption.
                    EnableBackClosures(False)
                    BClosureBtns(1).Enabled = True

                    BClosureBtns(2).Enabled = True
                    BClosureBtns(3).Enabled = True
                    Select Case udtStyle.BClosure
                        Case 0, 4
                            udtStyle.BClosure = 1
                            udtStyleText.BClosure = "Back Zipper"
                            BClosureBtns(udtStyle.BClosure).Checked = True
                    End Select ' 3-27-09
                Case "Bib Top", "Sundress", "Off Shoulder", "Halter", "Strapless", "Strapped", "Tie Top"
                    ' These styles remove 2 and 4 from the full set and reset either one when
                    ' held.
                    EnableBackClosures(True)
                    BClosureBtns(2).Enabled = False
                    BClosureBtns(4).Enabled = False
                    Select Case udtStyle.BClosure
                        Case 2, 4
                            ResetBackClosureOption()
                    End Select

                Case "Victorian"
                    ' Victorian keeps only 1 and 3, and a held 0, 2 or 4 is reset.
                    EnableBackClosures(False)
                    BClosureBtns(3).Enabled = True
                    BClosureBtns(1).Enabled = True
                    Select Case udtStyle.BClosure
                        Case 0, 2, 4
                            ResetBackClosureOption()

                    End Select

                Case Else
                    ' Styles not listed go by the front neckline. Necklines 34 and 35 allow 0, 1
                    ' and 3 after a reset, 11 to 14, 29 and 30 disable every button, and 22 and 23
                    ' remove 2 and 4. Any other front neckline enables the full set only for back
                    ' neckline 1 and otherwise leaves the buttons as they were.
                    Select Case udtStyle.FNeckline
                        Case 34, 35
                            EnableBackClosures(False)
                            ResetBackClosureOption()
                            BClosureBtns(0).Enabled = True

                            BClosureBtns(1).Enabled = True
                            BClosureBtns(3).Enabled = True

                        Case 11 To 14, 29, 30
                            EnableBackClosures(False)

                        Case 22, 23
                            EnableBackClosures(True)

                            BClosureBtns(2).Enabled = False
                            BClosureBtns(4).Enabled = False

                            ' For example BClosure 4 with front neckline 22 ends at 0, "No
                            ' Closure", with button 0 checked.
                            If udtStyle.BClosure = 2 Or udtStyle.BClosure = 4 Then
                                udtStyle.BClosure = 0
                                udtStyleText.BClosure = "No Closure"
                                BClosureBtns(udtStyle.BClosure).Checked = True
                            End If


                        Case Else
                            Select Case udtStyle.BNeckline

                                Case 1
                                    EnableBackClosures(True)

                            End Select

                    End Select

            End Select

        Catch ex As Exception

            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)

        End Try

    End Sub

    ' I.e. Enabled all Front Closures if bEnabled = True and disable them all if False

    Friend Sub EnableFrontClosures(ByVal bEnabled As Boolean)

        Try
            ' Buttons 4, 6 and 9 to 14 are not touched here, and 15 only for garment type 4, so
            ' those keep whatever state they already had.
            UClosureBtns(0).Enabled = bEnabled
            UClosureBtns(1).Enabled = bEnabled
            UClosureBtns(2).Enabled = bEnabled
            UClosureBtns(3).Enabled = bEnabled
            UClosureBtns(5).Enabled = bEnabled
            UClosureBtns(7).Enabled = bEnabled
            UClosureBtns(8).Enabled = bEnabled

            If giGarmentType = 4 Then
                UClosureBtns(15).Enabled = bEnabled
            End If

            ' The combo follows the current closure, not bEnabled: 1, 2 and 8 enable it and every
            ' other code disables it. This overrides SetFrontClosureStyles, so closure 7 enabled
            ' there ends disabled here.
            Select Case udtStyle.UClosure
                Case 1, 2, 8
                    cmbButton.Enabled = True

                Case Else
                    cmbButton.Enabled = False
            End Select

            'neck lines all edited 8/22/08

            Select Case udtStyle.FNeckline
                ' These necklines add no restriction, so every listed button ends equal to
                ' bEnabled.
                Case 1, 2, 4, 6, 22, 23, 33, 35 ' 7/6/11

                ' Neckline 34 removes 2, 7 and 8 and resets a held one of those codes.
                Case 34

                    UClosureBtns(2).Enabled = False
                    UClosureBtns(8).Enabled = False
                    UClosureBtns(7).Enabled = False


                    Select Case udtStyle.UClosure
                        Case 2, 7, 8
                            ResetFrontClosureOption()
                    End Select

                ' Necklines 9, 10 and 18 also remove 15 whatever the garment type, and reset a
                ' held 2, 7, 8 or 15.
                Case 9, 10, 18
                    ' Jackets added 2012

                    UClosureBtns(15).Enabled = False
                    UClosureBtns(2).Enabled = False
                    UClosureBtns(8).Enabled = False
                    UClosureBtns(7).Enabled = False

                    Select Case udtStyle.UClosure
                        Case 2, 7, 8, 15
                            ResetFrontClosureOption()
                    End Select

                ' Necklines 11 and 12 remove 0, 5, 7 and 8 and reset a held one of those codes.
                Case 11, 12

                    UClosureBtns(0).Enabled = False
                    UClosureBtns(5).Enabled = False
                    UClosureBtns(7).Enabled = False
                    UClosureBtns(8).Enabled = False

                    Select Case udtStyle.UClosure
                        Case 0, 5, 7, 8
                            ResetFrontClosureOption()
                    End Select


                ' For these necklines the closure is reset, unless a knit closure 13 or 14 is held
                ' with its matching neckline. When bEnabled is True this leaves only 0 and 5
                ' enabled, and not 15 when the garment type is 4.
                Case 8, 13, 14, 20, 21 ' added jackets 7/7/2011

                    UClosureBtns(1).Enabled = False
                    UClosureBtns(2).Enabled = False
                    UClosureBtns(3).Enabled = False
                    If giGarmentType = 4 Then UClosureBtns(15).Enabled = False

                    UClosureBtns(8).Enabled = False
                    UClosureBtns(7).Enabled = False
                    ' For example FNeckline 13 with UClosure 13 keeps the closure, while FNeckline
                    ' 13 with UClosure 14, or FNeckline 8 with any closure, resets it.
                    If Not ((udtStyle.FNeckline = 13 Or udtStyle.FNeckline = 14) And udtStyle.UClosure = udtStyle.FNeckline) Then ResetFrontClosureOption()

                ' Necklines 24 and 25 drop 1, 2, 7 and 8 and always reset the closure, even when
                ' the held code is still enabled.
                Case 24, 25


                    UClosureBtns(1).Enabled = False
                    UClosureBtns(2).Enabled = False
                    UClosureBtns(7).Enabled = False
                    UClosureBtns(8).Enabled = False

                    ResetFrontClosureOption()

                ' Any other neckline removes only 7 and 8, so those two can be enabled only for
                ' necklines 1, 2, 4, 6, 22, 23, 33 and 35.
                Case Else
                    UClosureBtns(7).Enabled = False
                    UClosureBtns(8).Enabled = False
                    If udtStyle.UClosure = 7 Or udtStyle.UClosure = 8 Then ResetFrontClosureOption()

            End Select

        Catch ex As Exception

            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)

        End Try

    End Sub

    ' I.e. Enabled all Back Closures if bEnabled = True and disable them all if False

    Friend Sub EnableBackClosures(ByVal bEnabled As Boolean)

        Try
            ' All five back buttons, 0 to 4, follow bEnabled; callers turn single buttons back on
            ' afterwards.
            BClosureBtns(0).Enabled = bEnabled
            BClosureBtns(1).Enabled = bEnabled
            BClosureBtns(2).Enabled = bEnabled
            BClosureBtns(3).Enabled = bEnabled
            BClosureBtns(4).Enabled = bEnabled

            ' july 2004 to fix the Raglan pants/back closure bug with disabling back closure
            ' give ability to set values
            If bEnabled = False And gbLoadStyle = False Then '8-7-08
                ' Skipped while gbLoadStyle is True, so disabling the buttons during a style load
                ' keeps the loaded back closure.
                ResetBackClosureOption()
            End If

            ' Jan 2005 Strapless Sundress and Camisole should not have closure.
            ' If they have a closure the skirt pleats for dresses crashes because
            ' the button and zipper need to be moved. So resetting closure to 
            ' Nothing
            If udtStyle.TrainStyle = 1 Then ResetBackClosureOption()


        Catch ex As Exception

            ' The train check above resets the back closure whenever TrainStyle is 1, whether
            ' bEnabled is True or False and even during a load; errors go to GeneralError and are
            ' not rethrown.
            Dim strProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)

        End Try

    End Sub

End Module
