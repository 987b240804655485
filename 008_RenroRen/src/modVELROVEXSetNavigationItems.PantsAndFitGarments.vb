' Advances a pattern-drafting wizard from its current step to the next step that applies, for
' pants in one routine and for fit garments in the other. Each routine reads the step name in
' gsCurrentNav and tries the later steps in a fixed order. A step is taken only if its udtCount
' flag is set and, for pants, only if the udtStyle and udtStyleText values allow it. When the last
' step is reached, navNext is disabled and navDraft enabled. The step chosen is copied to
' gsPreviousNav and stored at giNavigation(giNavFlag), so callers must set giNavFlag before
' calling.
Partial Module modVELROVEXSetNavigationItems

    '============================================================
    Friend Sub VELROVEXGetPantsCurrentNavItem()

        ' An exception is passed to GeneralError and not rethrown. If it happens after
        ' gsCurrentNav has changed, the two history writes after the Select are skipped.
        Try

            ' The pants step order is Style, Dart Style, Waistline, Closure, Pant Leg Style,
            ' Number Front Waist Darts, Number Back Waist Darts, Hemline, Pant Length, Integrated
            ' Pocket. Each Case below tries only the steps after its own, and the first one that
            ' qualifies wins.
            Select Case gsCurrentNav

                ' From Style every later step is a candidate, so this chain is the longest. The
                ' Case Else at the end repeats it exactly.
                Case "Style"
                    ' The udtCount members act as on/off gates for optional steps. A step whose
                    ' gate is off is skipped, and the next ElseIf is tried.
                    If udtCount.DartStyle Then
                        gsCurrentNav = "Dart Style"
                    ElseIf udtCount.LWaist Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.LClosure Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.PantLegStyle _
                                                    And udtStyle.LDarts <> 3 _
                                                    And udtStyleText.LStyle <> "Culottes" Then
                        ' This step is taken only when PantLegStyle is set, LDarts is not 3 and
                        ' LStyle is not "Culottes". VB's And does not short-circuit, so every
                        ' operand in these conditions is evaluated.
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts _
                                                    And udtStyle.LDarts <> 3 _
                                                    And udtStyleText.LStyle <> "Culottes" _
                                                    And udtStyle.LWaist <> 3 _
                                                    And udtStyle.LWaist <> 7 _
                                                    And udtStyle.LWaist <> 8 _
                                                    And udtStyle.LWaist <> 5 _
                                                    And udtStyle.LWaist <> 9 _
                                                    And udtStyle.LWaist <> 11 Then
                        ' Front waist darts have the same LDarts and Culottes exclusions as the
                        ' leg style step. They are also skipped when LWaist is 3, 5, 7, 8, 9 or
                        ' 11.
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts _
                                                    And udtStyle.LDarts <> 3 _
                                                    And udtStyle.LDarts <> 4 _
                                                    And udtStyleText.LStyle <> "Culottes" _
                                                    And udtStyle.LWaist <> 3 _
                                                    And udtStyle.LWaist <> 7 _
                                                    And udtStyle.LWaist <> 8 _
                                                    And udtStyle.LWaist <> 5 _
                                                    And udtStyle.LWaist <> 9 _
                                                    And udtStyle.LWaist <> 11 Then
                        ' Back waist darts add one exclusion to the front-dart rule: LDarts equal
                        ' to 4. With LDarts = 4 and LWaist = 1, the front darts step can be shown
                        ' but the back darts step is skipped.
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline"
                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        ' Integrated Pocket is the last pants step and is reached whenever nothing
                        ' earlier qualifies. Disabling Next and enabling Draft leaves drafting as
                        ' the only way forward.
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Same chain as Style with Dart Style dropped. Each later Case removes one more
                ' leading step, and the rules for the steps that remain do not change.
                Case "Dart Style"
                    If udtCount.LWaist Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.LClosure Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.PantLegStyle _
                                                   And udtStyle.LDarts <> 3 _
                                                   And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts _
                                                   And udtStyle.LDarts <> 3 _
                                                   And udtStyleText.LStyle <> "Culottes" _
                                                   And udtStyle.LWaist <> 3 _
                                                   And udtStyle.LWaist <> 7 _
                                                   And udtStyle.LWaist <> 8 _
                                                   And udtStyle.LWaist <> 5 _
                                                   And udtStyle.LWaist <> 9 _
                                                   And udtStyle.LWaist <> 11 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts _
                                                   And udtStyle.LDarts <> 3 _
                                                   And udtStyle.LDarts <> 4 _
                                                   And udtStyleText.LStyle <> "Culottes" _
                                                   And udtStyle.LWaist <> 3 _
                                                   And udtStyle.LWaist <> 7 _
                                                   And udtStyle.LWaist <> 8 _
                                                   And udtStyle.LWaist <> 5 _
                                                   And udtStyle.LWaist <> 9 _
                                                   And udtStyle.LWaist <> 11 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline"
                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' From Waistline the search starts at Closure.
                Case "Waistline"
                    If udtCount.LClosure Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.PantLegStyle _
                                                    And udtStyle.LDarts <> 3 _
                                                    And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts _
                                                    And udtStyle.LDarts <> 3 _
                                                    And udtStyleText.LStyle <> "Culottes" _
                                                    And udtStyle.LWaist <> 3 _
                                                    And udtStyle.LWaist <> 7 _
                                                    And udtStyle.LWaist <> 8 _
                                                    And udtStyle.LWaist <> 5 _
                                                    And udtStyle.LWaist <> 9 _
                                                    And udtStyle.LWaist <> 11 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts _
                                                    And udtStyle.LDarts <> 3 _
                                                    And udtStyle.LDarts <> 4 _
                                                    And udtStyleText.LStyle <> "Culottes" _
                                                    And udtStyle.LWaist <> 3 _
                                                    And udtStyle.LWaist <> 7 _
                                                    And udtStyle.LWaist <> 8 _
                                                    And udtStyle.LWaist <> 5 _
                                                    And udtStyle.LWaist <> 9 _
                                                    And udtStyle.LWaist <> 11 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline"
                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Example: from Closure, with PantLegStyle set but LStyle = "Culottes", both dart
                ' flags set, LWaist = 7 and PantsHemline set. Leg style and both dart steps fail
                ' their conditions, so the result is "Hemline".
                Case "Closure"
                    If udtCount.PantLegStyle _
                                                       And udtStyle.LDarts <> 3 _
                                                       And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts _
                                                       And udtStyle.LDarts <> 3 _
                                                       And udtStyleText.LStyle <> "Culottes" _
                                                       And udtStyle.LWaist <> 3 _
                                                       And udtStyle.LWaist <> 7 _
                                                       And udtStyle.LWaist <> 8 _
                                                       And udtStyle.LWaist <> 5 _
                                                       And udtStyle.LWaist <> 9 _
                                                       And udtStyle.LWaist <> 11 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts _
                                                       And udtStyle.LDarts <> 3 _
                                                       And udtStyle.LDarts <> 4 _
                                                       And udtStyleText.LStyle <> "Culottes" _
                                                       And udtStyle.LWaist <> 3 _
                                                       And udtStyle.LWaist <> 7 _
                                                       And udtStyle.LWaist <> 8 _
                                                       And udtStyle.LWaist <> 5 _
                                                       And udtStyle.LWaist <> 9 _
                                                       And udtStyle.LWaist <> 11 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline"
                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' From Pant Leg Style only the dart, hemline and length steps remain before the
                ' pocket step.
                Case "Pant Leg Style"
                    If udtCount.NumFWaistDarts _
                                                      And udtStyle.LDarts <> 3 _
                                                      And udtStyleText.LStyle <> "Culottes" _
                                                      And udtStyle.LWaist <> 3 _
                                                      And udtStyle.LWaist <> 7 _
                                                      And udtStyle.LWaist <> 8 _
                                                      And udtStyle.LWaist <> 5 _
                                                      And udtStyle.LWaist <> 9 _
                                                      And udtStyle.LWaist <> 11 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts _
                                                      And udtStyle.LDarts <> 3 _
                                                      And udtStyle.LDarts <> 4 _
                                                      And udtStyleText.LStyle <> "Culottes" _
                                                      And udtStyle.LWaist <> 3 _
                                                      And udtStyle.LWaist <> 7 _
                                                      And udtStyle.LWaist <> 8 _
                                                      And udtStyle.LWaist <> 5 _
                                                      And udtStyle.LWaist <> 9 _
                                                      And udtStyle.LWaist <> 11 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline"
                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' From the front darts step the back darts step keeps its full exclusion list, so
                ' the same LDarts, LStyle and LWaist values that allowed front darts can still
                ' skip back darts when LDarts is 4.
                Case "Number Front Waist Darts"
                    If udtCount.NumBWaistDarts _
                                                    And udtStyle.LDarts <> 3 _
                                                    And udtStyle.LDarts <> 4 _
                                                    And udtStyleText.LStyle <> "Culottes" _
                                                    And udtStyle.LWaist <> 3 _
                                                    And udtStyle.LWaist <> 7 _
                                                    And udtStyle.LWaist <> 8 _
                                                    And udtStyle.LWaist <> 5 _
                                                    And udtStyle.LWaist <> 9 _
                                                    And udtStyle.LWaist <> 11 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline"
                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Only Hemline and Pant Length are optional past this point.
                Case "Number Back Waist Darts"
                    If udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline"
                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                Case "Hemline"
                    If udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Pant Length has no optional successor, so the pocket step always follows it.
                Case "Pant Length"
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True

                ' Any other value lands here, including an unset name or "Integrated Pocket"
                ' itself. The search restarts from Dart Style just as it does for Style.
                Case Else
                    If udtCount.DartStyle Then
                        gsCurrentNav = "Dart Style"
                    ElseIf udtCount.LWaist Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.LClosure Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.PantLegStyle _
                                                    And udtStyle.LDarts <> 3 _
                                                    And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts _
                                                    And udtStyle.LDarts <> 3 _
                                                    And udtStyleText.LStyle <> "Culottes" _
                                                    And udtStyle.LWaist <> 3 _
                                                    And udtStyle.LWaist <> 7 _
                                                    And udtStyle.LWaist <> 8 _
                                                    And udtStyle.LWaist <> 5 _
                                                    And udtStyle.LWaist <> 9 _
                                                    And udtStyle.LWaist <> 11 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts _
                                                    And udtStyle.LDarts <> 3 _
                                                    And udtStyle.LDarts <> 4 _
                                                    And udtStyleText.LStyle <> "Culottes" _
                                                    And udtStyle.LWaist <> 3 _
                                                    And udtStyle.LWaist <> 7 _
                                                    And udtStyle.LWaist <> 8 _
                                                    And udtStyle.LWaist <> 5 _
                                                    And udtStyle.LWaist <> 9 _
                                                    And udtStyle.LWaist <> 11 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline"
                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

            End Select

            ' Runs for every Case. When a Case leaves gsCurrentNav unchanged, the unchanged name
            ' is what gets recorded.
            gsPreviousNav = gsCurrentNav
            ' The step is written at index giNavFlag, but this routine never changes giNavFlag.
            ' Moving through the history is left to the caller.
            giNavigation(giNavFlag) = gsPreviousNav

        Catch ex As Exception
            ' The routine name is taken by reflection so GeneralError can report where the failure
            ' occurred.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Fit garment order: Style, Back Darts, front darts, back darts. The dart steps use torso
    ''' names when UStyle is "Fitting Dress" or "Strapless Fitting Dress", and waist names
    ''' otherwise.
    ''' </summary>
    Friend Sub VELROVEXGetFitGarmentCurrentNavItem()

        Try

            ' Only Style, Back Darts and "Number Front Waist Darts" have their own Case. Every
            ' other name, including "Number Front Torso Darts", goes to Case Else.
            Select Case gsCurrentNav

                Case "Style"
                    ' If BDarts, NumFWaistDarts and NumBWaistDarts are all unset, no branch runs.
                    ' gsCurrentNav stays "Style" and the buttons are not changed.
                    If udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFWaistDarts Then
                        ' The front dart step is the same flag under two names. The two
                        ' fitting-dress styles get the torso name, and every other UStyle gets the
                        ' waist name.
                        Select Case udtStyleText.UStyle
                            Case "Fitting Dress", "Strapless Fitting Dress"
                                gsCurrentNav = "Number Front Torso Darts"
                            Case Else
                                gsCurrentNav = "Number Front Waist Darts"
                        End Select
                    ElseIf udtCount.NumBWaistDarts Then
                        Select Case udtStyleText.UStyle
                            Case "Fitting Dress", "Strapless Fitting Dress"
                                gsCurrentNav = "Number Back Torso Darts"
                            Case Else
                                gsCurrentNav = "Number Back Waist Darts"
                        End Select
                        ' The back dart step is the last fit-garment step, so reaching it directly
                        ' from Style also switches the buttons to Draft.
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                Case "Back Darts"
                    Select Case udtStyleText.UStyle
                        Case "Fitting Dress", "Strapless Fitting Dress"
                            ' If neither dart flag is set, gsCurrentNav remains "Back Darts" and
                            ' Next stays as it was.
                            If udtCount.NumFWaistDarts Then
                                gsCurrentNav = "Number Front Torso Darts"
                            ElseIf udtCount.NumBWaistDarts Then
                                gsCurrentNav = "Number Back Torso Darts"
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                        Case Else
                            If udtCount.NumFWaistDarts Then
                                gsCurrentNav = "Number Front Waist Darts"
                            ElseIf udtCount.NumBWaistDarts Then
                                gsCurrentNav = "Number Back Waist Darts"
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                    End Select

                ' Only the waist-named front step matches here. After "Number Front Torso Darts",
                ' control goes to Case Else, which moves to the back torso step without checking
                ' NumBWaistDarts.
                Case "Number Front Waist Darts"
                    Select Case udtStyleText.UStyle
                        Case "Fitting Dress", "Strapless Fitting Dress"
                            ' Without NumBWaistDarts the step name is left unchanged and the
                            ' buttons are not switched.
                            If udtCount.NumBWaistDarts Then
                                gsCurrentNav = "Number Back Torso Darts"
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                        Case Else
                            If udtCount.NumBWaistDarts Then
                                gsCurrentNav = "Number Back Waist Darts"
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                    End Select

                ' Any unmatched name, including either back-dart name itself, goes straight to the
                ' back dart step for the current UStyle and switches the buttons to Draft.
                Case Else
                    Select Case udtStyleText.UStyle
                        Case "Fitting Dress", "Strapless Fitting Dress"
                            gsCurrentNav = "Number Back Torso Darts"
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        Case Else
                            gsCurrentNav = "Number Back Waist Darts"
                            navNext.Enabled = False
                            navDraft.Enabled = True
                    End Select
            End Select

            ' The resulting step, changed or not, is recorded in the same way as in the pants
            ' routine.
            gsPreviousNav = gsCurrentNav
            giNavigation(giNavFlag) = gsPreviousNav

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

End Module
