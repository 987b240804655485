' Moves a skirt step sequence forward by one. It reads the step name held in gsCurrentNav, picks
' the next step that applies, and writes that name back into gsCurrentNav. The steps run in a
' fixed order: Waistline, Closure, Wrap Shape, Hemline Sweep, front darts, back darts, Hem Shape,
' Hemline Treatment, Integrated Pocket, Pleats, and finally Skirt Length. Each optional step is
' skipped unless its udtCount member tests true. Reaching Skirt Length turns navNext off and
' navDraft on. The chosen name is then also copied to gsPreviousNav and into giNavigation at index
' giNavFlag.
Imports DevExpress.XtraBars

Partial Module modVELSANIASetNavigationItems
    ''' <summary>
    ''' Reads gsCurrentNav, udtStyleText.LStyle, udtStyle.LClosure and the udtCount members. It
    ''' changes only gsCurrentNav, gsPreviousNav, one giNavigation slot and the two Enabled flags,
    ''' and each call advances at most one step.
    ''' </summary>
    Friend Sub VELSANIAGetSkirtCurrentNavItem()
        Try
            ' Each branch tests only the steps that come after the current one, so the search
            ' resumes from the current position instead of from the start. Any step name with no
            ' Case of its own falls to Case Else, which searches from Waistline.
            Select Case gsCurrentNav
                Case "Style"

                    ' Styles with a sub-step of their own go to it first. Those sub-step names
                    ' have no Case below, so the following call lands in Case Else and the chain
                    ' resumes there. For example, Gored goes Style, then Number of Gores, then
                    ' Waistline when udtCount.LWaist is set.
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
                        Case Else

                            ' Any other style value, empty included, goes straight into the common
                            ' chain, exactly as Case Else below does.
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
                            ElseIf udtCount.Pleats Then
                                gsCurrentNav = "Pleats"
                            Else
                                ' No optional step is set, so the last step is reached directly.
                                ' Next is turned off and Draft on because nothing follows it;
                                ' every branch that falls back to Skirt Length does the same pair.
                                gsCurrentNav = "Skirt Length"
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                    End Select

                ' Waistline has just been shown, so the search starts one step later at Closure.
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
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                Case "Closure"

                    ' Wrap Shape is not gated by a udtCount member; it is offered only when
                    ' udtStyle.LClosure is 2 and the style is not Yoked. For example, LClosure 2
                    ' with Gored leads to Wrap Shape, while the same closure with Yoked continues
                    ' to Hemline Sweep if that is set.
                    If udtStyle.LClosure = 2 And udtStyleText.LStyle <> "Yoked" Then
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
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Wrap Shape can only be reached from the Closure branch, so its successors are
                ' Closure's list without the wrap test.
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
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' From here each branch drops one more candidate from the front of the list.
                ' Keeping the same order in every branch is what stops a step from being offered
                ' twice.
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
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' With front darts done, back darts is the first candidate; if none are set, the
                ' later steps are tried in order.
                Case "Number Front Waist Darts"

                    If udtCount.NumBWaistDarts Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LPocket Then
                        gsCurrentNav = "Integrated Pocket"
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
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Only the hemline treatment, pocket and pleat steps remain before the final step.
                Case "Hem Shape"

                    If udtCount.HemlineTreatment Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LPocket Then
                        gsCurrentNav = "Integrated Pocket"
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
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Pleats is the only optional step left after the pocket.
                Case "Integrated Pocket"

                    If udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Pleats is the last optional step, so Skirt Length follows without any test.
                Case "Pleats"

                    gsCurrentNav = "Skirt Length"
                    navNext.Enabled = False
                    navDraft.Enabled = True

                ' Calling again at Skirt Length leaves the name and both Enabled flags as they
                ' already were, so the final step is stable under repeated calls.
                Case "Skirt Length"

                    gsCurrentNav = "Skirt Length"
                    navNext.Enabled = False
                    navDraft.Enabled = True

                ' Handles an empty or unrecognised step name, including the style sub-steps set
                ' above, by searching the full chain from Waistline. Wrap Shape is not tested
                ' here; it can only follow a visit to Closure.
                Case Else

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
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

            End Select

            ' Runs after every branch, so both stored copies hold the step just chosen. Both
            ' assignments are skipped if anything above throws.
            gsPreviousNav = gsCurrentNav
            ' giNavFlag is not changed in this method, so repeated calls overwrite the same slot
            ' unless something else moves it. An index outside giNavigation's bounds throws and is
            ' caught below.
            giNavigation(giNavFlag) = gsPreviousNav

        Catch ex As Exception

            ' The method name is taken by reflection, so the report names this routine without a
            ' hard-coded string. The exception is not rethrown, so execution continues with
            ' whatever gsCurrentNav held when the failure happened.
            Dim s As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(s, ex)

        End Try


    End Sub
End Module
