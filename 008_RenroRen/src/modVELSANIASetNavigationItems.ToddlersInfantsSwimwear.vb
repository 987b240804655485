' Picks the next page of a multi-page option sequence for three garment groups: it reads the
' current page name in gsCurrentNav and overwrites it with the name of the following page. Each
' routine walks a fixed page order and skips any page whose udtCount flag is not True, so the
' first later page with a set flag wins. When no later page applies, most branches land on a final
' page, disable navNext and enable navDraft. Each routine then copies the new name into
' gsPreviousNav and into giNavigation at index giNavFlag. Callers must therefore set gsCurrentNav,
' the udtCount flags and giNavFlag before calling.
Partial Module modVELSANIASetNavigationItems

    ''' <summary>
    ''' Advances the VELSANIAGetToddlerCurrentNavItem sequence one page. The full order is Front
    ''' Neckline, Closure, Sleeve Style, Sleeve Cuff, Collar Style, Waistline, Hem Sweep, Pant Leg
    ''' Style, Pant Length, Hemline Treatment, Leotard Leg Style, then Integrated Pocket. A skirt
    ''' branch (Skirt Style, then possibly Yoke Skirt) is entered from Style for skirt and dress
    ''' styles. Most cases restart the flag chain just after their own page, so adding a page means
    ''' inserting its test in every case that precedes it.
    ''' </summary>
    Friend Sub VELSANIAGetToddlerCurrentNavItem()
        Try
            ' The case is chosen by the page just shown, and each branch tests only the pages that
            ' may follow it. A name not listed here falls to Case Else and ends the sequence.
            Select Case gsCurrentNav
                Case "Style"
                    'Skirt Style
                    Select Case udtStyleText.UStyle
                        ' These five skirt and dress styles always go to Skirt Style first,
                        ' whatever the udtCount flags say. For example, UStyle "Yoked Dress" gives
                        ' Skirt Style even when FNeck is True.
                        Case "Skirt", "Yoked Dress", "Two Piece Dress", "Empire Waist Dress", "Drop Waist Dress"
                            gsCurrentNav = "Skirt Style"
                        Case Else
                            ' Every other style takes the first page whose flag is True, in the
                            ' fixed order below. For example, FNeck False and UClosure True gives
                            ' Closure.
                            If udtCount.FNeck = True Then
                                gsCurrentNav = "Front Neckline"
                            ElseIf udtCount.UClosure = True Then
                                gsCurrentNav = "Closure"
                            ElseIf udtCount.SleeveStyle = True Then
                                gsCurrentNav = "Sleeve Style"
                            ElseIf udtCount.SleeveCuff = True Then
                                gsCurrentNav = "Sleeve Cuff"
                            ElseIf udtCount.CollarStyle = True And udtStyle.FNeckline <> 11 Then
                                gsCurrentNav = "Collar Style"
                            ElseIf udtCount.LWaist = True Then
                                gsCurrentNav = "Waistline"
                            ElseIf udtCount.HemlineSweep = True Then
                                gsCurrentNav = "Hem Sweep"
                            ElseIf udtCount.PantLegStyle = True Then
                                gsCurrentNav = "Pant Leg Style"
                            ElseIf udtCount.PantLenOption = True Then
                                gsCurrentNav = "Pant Length"
                            ElseIf udtCount.HemlineTreatment = True Then
                                gsCurrentNav = "Hemline Treatment"
                            ElseIf udtCount.LeotardLegStyle = True Then
                                gsCurrentNav = "Leotard Leg Style"
                            Else
                                ' No optional page applies, so Integrated Pocket is the last page:
                                ' Next is turned off and Draft turned on, leaving only the finish
                                ' step.
                                gsCurrentNav = "Integrated Pocket"
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                    End Select

                ' From Front Neckline the chain resumes at Closure. The skirt branch is reachable
                ' only from Style, never from here.
                Case "Front Neckline"
                    If udtCount.UClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.SleeveCuff = True Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.CollarStyle = True And udtStyle.FNeckline <> 11 Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LWaist = True Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hem Sweep"
                    ElseIf udtCount.PantLegStyle = True Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LeotardLegStyle = True Then
                        gsCurrentNav = "Leotard Leg Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' From Closure the chain resumes at Sleeve Style. Closure is also reached from
                ' Skirt Style and Yoke Skirt, so a skirt style with UClosure set continues into
                ' the sleeve and collar pages from this case.
                Case "Closure"
                    If udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.SleeveCuff = True Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.CollarStyle = True And udtStyle.FNeckline <> 11 Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LWaist = True Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hem Sweep"
                    ElseIf udtCount.PantLegStyle = True Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LeotardLegStyle = True Then
                        gsCurrentNav = "Leotard Leg Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' From Sleeve Style the chain resumes at Sleeve Cuff, then follows the same order
                ' as above.
                Case "Sleeve Style"
                    If udtCount.SleeveCuff = True Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.CollarStyle = True And udtStyle.FNeckline <> 11 Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LWaist = True Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hem Sweep"
                    ElseIf udtCount.PantLegStyle = True Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LeotardLegStyle = True Then
                        gsCurrentNav = "Leotard Leg Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Sleeve Cuff"
                    ' LWaist is tested after Collar Style, so Waistline is offered on this path
                    ' when the flag is set.
                    If udtCount.CollarStyle = True And udtStyle.FNeckline <> 11 Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LWaist = True Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hem Sweep"
                    ElseIf udtCount.PantLegStyle = True Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LeotardLegStyle = True Then
                        gsCurrentNav = "Leotard Leg Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' From Collar Style the chain goes straight to Hem Sweep because the LWaist flag
                ' is not tested here. On this path a style with both CollarStyle and LWaist set
                ' shows Collar Style but not Waistline.
                Case "Collar Style"
                    If udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hem Sweep"
                    ElseIf udtCount.PantLegStyle = True Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LeotardLegStyle = True Then
                        gsCurrentNav = "Leotard Leg Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Skirt Style tests the text value udtStyleText.LStyle rather than a flag: "Yoked"
                ' leads to Yoke Skirt. Otherwise the neckline, sleeve and collar tests are skipped
                ' and the chain resumes at Closure.
                Case "Skirt Style"
                    If udtStyleText.LStyle = "Yoked" Then
                        gsCurrentNav = "Yoke Skirt"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.LWaist = True Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hem Sweep"
                    ElseIf udtCount.PantLegStyle = True Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LeotardLegStyle = True Then
                        gsCurrentNav = "Leotard Leg Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' After Yoke Skirt only Closure, Waistline, Hem Sweep and Hemline Treatment are
                ' tested, so the pant pages and Leotard Leg Style are not chosen directly here.
                ' Example: UClosure False and LWaist True gives Waistline, and the Waistline case
                ' then continues at Hem Sweep.
                Case "Yoke Skirt"
                    If udtCount.UClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.LWaist = True Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hem Sweep"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' From Waistline the chain resumes at Hem Sweep.
                Case "Waistline"
                    If udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hem Sweep"
                    ElseIf udtCount.PantLegStyle = True Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LeotardLegStyle = True Then
                        gsCurrentNav = "Leotard Leg Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Hem Sweep"
                    ' Here the pant pages are tested before HemlineTreatment, as in the other
                    ' branches. Hemline Treatment leads only to Leotard Leg Style or the end. So
                    ' the pant leg and pant length pages are shown before Hemline Treatment when
                    ' their flags are set.
                    If udtCount.PantLegStyle = True Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LeotardLegStyle = True Then
                        gsCurrentNav = "Leotard Leg Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Each tail page tests only the pages after it, so Pant Length, Hemline Treatment
                ' and Leotard Leg Style keep their relative order on every path that reaches them.
                Case "Pant Leg Style"
                    If udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LeotardLegStyle = True Then
                        gsCurrentNav = "Leotard Leg Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' From Pant Length only Hemline Treatment and Leotard Leg Style remain before the
                ' final page.
                Case "Pant Length"
                    If udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LeotardLegStyle = True Then
                        gsCurrentNav = "Leotard Leg Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Hemline Treatment can lead only to Leotard Leg Style or the final page.
                Case "Hemline Treatment"
                    If udtCount.LeotardLegStyle = True Then
                        gsCurrentNav = "Leotard Leg Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Leotard Leg Style, Integrated Pocket itself and any unknown name all land here.
                ' A repeat call on the last page therefore keeps Integrated Pocket with Next
                ' disabled.
                Case Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
            End Select
            ' The history update stores the name just chosen, both in gsPreviousNav and in the
            ' giNavigation slot at giNavFlag. This routine reads giNavFlag but never changes it.
            gsPreviousNav = gsCurrentNav
            giNavigation(giNavFlag) = gsPreviousNav
        Catch ex As Exception
            ' On any exception the error goes to GeneralError with this method's name. If the
            ' failure came before the history writes, those writes are skipped and gsCurrentNav
            ' keeps whatever value it held at that point.
            Dim sFile As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sFile, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Advances the VELSANIAGetInfantCurrentNavItem sequence along a shorter order: Front Neckline,
    ''' Closure, Sleeve Style, Sleeve Cuff, Collar Style, Skirt Style, Hemline Treatment, then
    ''' Integrated Pocket. Unlike the toddler routine, the skirt page here is driven by the
    ''' udtCount.LStyle flag, has no yoke branch, and Collar Style has no neckline check.
    ''' </summary>
    Friend Sub VELSANIAGetInfantCurrentNavItem()
        Try
            Select Case gsCurrentNav
                Case "Style"
                    ' From Style the first page with a True flag wins. Sleeve Cuff is not in this
                    ' list, so it is reached only through Sleeve Style.
                    If udtCount.FNeck = True Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Front Neckline"
                    If udtCount.UClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Closure also skips Sleeve Cuff. For example, SleeveStyle False, SleeveCuff True
                ' and CollarStyle True gives Collar Style.
                Case "Closure"
                    If udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Sleeve Style is the only case that tests SleeveCuff in this routine.
                Case "Sleeve Style"
                    If udtCount.SleeveCuff = True Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Sleeve Cuff"
                    If udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Collar Style"
                    If udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Skirt Style is a plain flag-driven page that leads only to Hemline Treatment or
                ' the end.
                Case "Skirt Style"
                    If udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Hemline Treatment is always the last page before Integrated Pocket, so no flag
                ' is tested.
                Case "Hemline Treatment"
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                Case Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
            End Select
            gsPreviousNav = gsCurrentNav
            giNavigation(giNavFlag) = gsPreviousNav
        Catch ex As Exception
            Dim sFile As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sFile, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Advances the VELSANIAGetSwimwearCurrentNavItem sequence through Bodice Style, an optional
    ''' Styleline, and one of two end pages, Leg Style or Panty Style. Panty Style is chosen over
    ''' Leg Style whenever its flag is True, and both end pages disable Next and enable Draft.
    ''' </summary>
    Friend Sub VELSANIAGetSwimwearCurrentNavItem()
        Try
            Select Case gsCurrentNav
                Case "Style"
                    ' Style always goes to Bodice Style. No flag is tested and the buttons are
                    ' left as they are.
                    gsCurrentNav = "Bodice Style"
                Case "Bodice Style"
                    ' FDarts True leads to Styleline. If both FDarts and LeotardLegStyle are
                    ' False, no branch runs: gsCurrentNav stays Bodice Style and the buttons are
                    ' unchanged.
                    If udtCount.FDarts = True Then
                        gsCurrentNav = "Styleline"
                    ElseIf udtCount.LeotardLegStyle = True Then
                        ' The end page is picked by PantyStyle: False gives Leg Style, True gives
                        ' Panty Style. Example: LeotardLegStyle True and PantyStyle True gives
                        ' Panty Style.
                        If udtCount.PantyStyle <> True Then
                            gsCurrentNav = "Leg Style"
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        Else
                            'End the program has been reached
                            If udtCount.PantyStyle = True Then
                                gsCurrentNav = "Panty Style"
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                        End If
                    End If
                ' Styleline applies the same end-page choice as Bodice Style. With LeotardLegStyle
                ' False nothing is assigned and the page stays Styleline.
                Case "Styleline"
                    If udtCount.LeotardLegStyle = True Then
                        If udtCount.PantyStyle <> True Then
                            gsCurrentNav = "Leg Style"
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        Else
                            'End the program has been reached
                            If udtCount.PantyStyle = True Then
                                gsCurrentNav = "Panty Style"
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                        End If
                    End If
                Case "Leg Style"
                    ' On Leg Style the routine picks an end page again rather than moving on, so a
                    ' repeat call keeps Next disabled. PantyStyle True moves from Leg Style to
                    ' Panty Style.
                    If udtCount.PantyStyle <> True Then
                        gsCurrentNav = "Leg Style"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    Else
                        'End the program has been reached
                        If udtCount.PantyStyle = True Then
                            gsCurrentNav = "Panty Style"
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        End If
                    End If
                Case "Panty Style"
                    ' Panty Style stays put when its flag is True. Otherwise nothing is assigned
                    ' and the name is unchanged.
                    If udtCount.PantyStyle = True Then
                        gsCurrentNav = "Panty Style"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case Else
                    ' Any other name, including one from another sequence, goes straight to Leg
                    ' Style as the final page, whatever the flags.
                    gsCurrentNav = "Leg Style"
                    navNext.Enabled = False
                    navDraft.Enabled = True
            End Select
            ' The history update runs even when no branch changed the page, so the same name can
            ' be stored again at giNavFlag.
            gsPreviousNav = gsCurrentNav
            giNavigation(giNavFlag) = gsPreviousNav
        Catch ex As Exception
            ' Errors are reported to GeneralError with this method's name, as in the other two
            ' routines.
            Dim sFile As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sFile, ex)
        End Try
    End Sub

End Module
