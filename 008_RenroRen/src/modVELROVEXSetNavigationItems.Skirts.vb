' Moves a skirt-drafting wizard forward by one step. It reads the current step name from
' gsCurrentNav and picks the next step whose udtCount flag is set, following a fixed order that
' ends at Skirt Length. Six named skirt styles first branch to their own step. A Closure value of
' 2 adds a Wrap Shape step, and a TrainStyle above zero adds a Train Waist step. When the wizard
' reaches Skirt Length, navNext is disabled and navDraft is enabled, and each call stores the
' chosen step in gsPreviousNav and in giNavigation.
Imports CADEngineCameo.NET
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Ribbon
Imports DevExpress.XtraEditors
Partial Module modVELROVEXSetNavigationItems
    ''' <summary>
    ''' Each call moves one step and returns nothing; its results are the new gsCurrentNav,
    ''' gsPreviousNav, the giNavigation slot and the two buttons. The common order is Waistline,
    ''' Closure, Hemline Sweep, Number Front Waist Darts, Number Back Waist Darts, Hem Shape,
    ''' Hemline Treatment, Integrated Pocket, Train Style, Pleats, then Skirt Length.
    ''' </summary>
    Friend Sub VELROVEXGetSkirtCurrentNavItem()
        Try
            ' The step names are matched as exact strings, so a name that matches none of the Case
            ' labels is handled by the Case Else chain at the bottom.
            Select Case gsCurrentNav
                Case "Style"
                    ' From Style, the style text decides the next step; any of the six listed
                    ' styles goes to its own step, whatever the udtCount flags hold.
                    Select Case udtStyleText.LStyle
                        Case "Gored"
                            gsCurrentNav = "Number of Gores"
                        Case "Yoked"
                            gsCurrentNav = "Skirt Yoke Style"
                        Case "Tiered"
                            gsCurrentNav = "Number of Tiers"
                        Case "Chevron"
                            gsCurrentNav = "Number of Chevrons"
                        Case "Flounced"
                            gsCurrentNav = "Number of Flounces"
                        Case "Inset Hem"
                            gsCurrentNav = "Inset Hem Style"
                        ' Any other style enters the common chain at its first step whose flag is
                        ' set; this chain is the same as the one under the outer Case Else.
                        Case Else
                            ' For example, with LWaist False and LClosure True, the first test
                            ' fails and the second sets the step to Closure; the later flags are
                            ' not looked at.
                            If udtCount.LWaist Then
                                gsCurrentNav = "Waistline"
                            ElseIf udtCount.LClosure Then
                                gsCurrentNav = "Closure"
                            ElseIf udtCount.HemlineSweep Then
                                gsCurrentNav = "Hemline Sweep"
                            ElseIf udtCount.NumFWaistDarts Then
                                gsCurrentNav = "Number Front Waist Darts"
                            ElseIf udtCount.NumBWaistDarts Then
                                gsCurrentNav = "Number Back Waist Darts"
                            ElseIf udtCount.HemShape Then
                                gsCurrentNav = "Hem Shape"
                            ElseIf udtCount.HemlineTreatment Then
                                gsCurrentNav = "Hemline Treatment"
                            ElseIf udtCount.LPocket Then
                                gsCurrentNav = "Integrated Pocket"
                            ElseIf udtCount.TrainStyle Then
                                gsCurrentNav = "Train Style"
                            ElseIf udtCount.Pleats Then
                                gsCurrentNav = "Pleats"
                            Else
                                ' No optional step applies, so the wizard jumps straight to its
                                ' last step.
                                gsCurrentNav = "Skirt Length"
                                ' At the last step there is nothing to advance to, so Next is
                                ' turned off and Draft is turned on; this routine never sets them
                                ' back the other way.
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                    End Select
                ' Each case from here on resumes the chain just after its own step, so flags for
                ' steps already passed are not checked again and no step can be shown twice on the
                ' way forward.
                Case "Waistline"
                    If udtCount.LClosure Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LPocket Then
                        gsCurrentNav = "Integrated Pocket"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Closure"
                    ' This test reads the chosen closure value in udtStyle, not a udtCount flag.
                    ' For example, LClosure = 2 leads to Wrap Shape, while any other value goes on
                    ' to Hemline Sweep or a later step.
                    If udtStyle.LClosure = 2 Then
                        gsCurrentNav = "Wrap Shape"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LPocket Then
                        gsCurrentNav = "Integrated Pocket"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Wrap Shape rejoins the chain at Hemline Sweep, the same point the Closure case
                ' reaches when no wrap is chosen.
                Case "Wrap Shape"
                    If udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LPocket Then
                        gsCurrentNav = "Integrated Pocket"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' The remaining cases each drop the step that matches their own name and test the
                ' rest in the same order.
                Case "Hemline Sweep"
                    If udtCount.NumFWaistDarts Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LPocket Then
                        gsCurrentNav = "Integrated Pocket"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Number Front Waist Darts"
                    If udtCount.NumBWaistDarts Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LPocket Then
                        gsCurrentNav = "Integrated Pocket"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Number Back Waist Darts"
                    If udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LPocket Then
                        gsCurrentNav = "Integrated Pocket"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Hem Shape"
                    If udtCount.HemlineTreatment Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LPocket Then
                        gsCurrentNav = "Integrated Pocket"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Hemline Treatment"
                    If udtCount.LPocket Then
                        gsCurrentNav = "Integrated Pocket"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Integrated Pocket"
                    If udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Train Style"
                    ' A chosen train style value above zero adds the Train Waist step; zero or a
                    ' negative value skips it.
                    If udtStyle.TrainStyle > 0 Then
                        gsCurrentNav = "Train Waist"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Train Waist offers only Pleats or Skirt Length, so the flags before Pleats,
                ' including Train Style, are not tested again.
                Case "Train Waist"
                    gsCurrentNav = "Skirt Length"
                    If udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Pleats is the last optional step, so it always leads to Skirt Length without
                ' testing any flag.
                Case "Pleats"
                    gsCurrentNav = "Skirt Length"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ' Skirt Length leads to itself, so more calls stay on the last step and just set
                ' the two buttons again.
                Case "Skirt Length"
                    gsCurrentNav = "Skirt Length"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                Case Else
                    ' This fallback serves the style-specific steps and any unrecognised name.
                    ' Like the chain under Style, it offers Train Style and Pleats before
                    ' Skirt Length.
                    If udtCount.LWaist Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.LClosure Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LPocket Then
                        gsCurrentNav = "Integrated Pocket"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
            End Select

            ' The step just chosen becomes the previous step that the next call's bookkeeping
            ' refers to.
            gsPreviousNav = gsCurrentNav
            ' giNavFlag is not changed here, so calls made without moving it elsewhere overwrite
            ' the same history slot.
            giNavigation(giNavFlag) = gsPreviousNav
        Catch ex As Exception
            ' Any exception skips the bookkeeping above. gsPreviousNav and the history slot keep
            ' their old values, while gsCurrentNav may already hold the new step. The error is
            ' passed to GeneralError along with this method's name, found by reflection.
            Dim ProcName As String = CStr(System.Reflection.MethodBase.GetCurrentMethod.Name)
            GeneralError(ProcName, ex)
        End Try
    End Sub
End Module
