' Steps a page name held in gsCurrentNav forward by one page per call, with one Friend routine per
' garment family and two Private routines that only the activewear routine calls, for Leotard and
' Bodysuit. Each routine reads the page being left, the style names in udtStyleText, the per-page
' flags in udtCount and a few chosen values in udtStyle, then writes the new page back to
' gsCurrentNav, copies it into gsPreviousNav and stores it at giNavigation(giNavFlag). giNavFlag
' is only read here, so the caller decides which slot each step fills, and gsCurrentNav must
' already hold the current page before the call. The only button changes made anywhere in this
' module are navNext.Enabled = False and navDraft.Enabled = True, so these routines can move the
' form into its end state but never out of it. Every routine catches its own exceptions and hands
' them to GeneralError without rethrowing.
Imports DevExpress.XtraBars
''' <summary>
''' Each routine here moves gsCurrentNav one page forward for a garment family, and enables Draft
''' once no option page is left. Pages are plain strings matched by Select Case, so renaming a page
''' means renaming it in every case and chain that mentions it.
''' </summary>
Module modBLBSetNavigationItems
    ''' <summary>
    ''' This routine advances gsCurrentNav from the current activewear page to the next page that
    ''' applies and records that step. When no later page applies, it lands on Integrated Pocket and
    ''' switches the form from Next to Draft.
    ''' </summary>
    Friend Sub BLBGetActivewearCurrentNavItem()
        ' Leotard and Bodysuit have their own page lists and are sent to them before anything else
        ' runs.
        Select Case udtStyleText.UStyle
            Case "Leotard"
                ' Leotard and Bodysuit leave through Exit Sub before the Try, so the recording at
                ' the end of this routine never runs for them. Each of their routines writes
                ' gsPreviousNav and giNavigation itself and has to keep doing so.
                GetLeotardCurrentNavigationItems()
                Exit Sub
            Case "Bodysuit"
                ' Bodysuit is matched on udtStyleText.UStyle before gsCurrentNav is looked at. For
                ' a Bodysuit, every page, including names that also have cases in the activewear
                ' chain such as Closure or Hemline Treatment, is therefore routed by the Bodysuit
                ' sequence, which leads to different next pages for those names.
                GetBodysuitCurrentNavigationItems()
                Exit Sub
        End Select

        ' The Try covers only the activewear chain and its recording. The Leotard and Bodysuit
        ' routines have their own Try and Catch, so a failure inside them is reported there under
        ' their own names and never reaches the Catch below.
        Try

            ' Each case lists only the pages that come after the current one, in one fixed order,
            ' and picks the first whose udtCount flag is True. To add or move a page, change that
            ' order in every earlier case and add a case for the page itself. A page left out of a
            ' chain is skipped from that point on with no error.
            Select Case gsCurrentNav
                Case "Style"
                    ' Style is the only page where the style name chooses between two different
                    ' chains. Past Style, the cases below read the style name only for the Dolman
                    ' and Warm Up sleeve test and are otherwise picked by gsCurrentNav and the
                    ' udtCount flags alone.
                    Select Case udtStyleText.UStyle
                        ' Classic always goes to Bodice Style without any flag check. Every other
                        ' style skips Bodice Style and starts at its first flagged page.
                        Case "Classic", "Bodysuit", "Leotard"
                            gsCurrentNav = "Bodice Style"
                        Case Else
                            ' The first True test wins and the rest of the chain is not looked at
                            ' on this call. Worked example: for a Warm Up with ULength and
                            ' CbBackStyle False and FDarts True, this lands on Front Darts, and
                            ' any later True flag is found again on the next call from the Front
                            ' Darts case.
                            If udtCount.ULength = True Then
                                gsCurrentNav = "Bodice Length"
                            ElseIf udtCount.CbBackStyle = True Then
                                gsCurrentNav = "Center Back Style"
                            ElseIf udtCount.FDarts = True Then
                                gsCurrentNav = "Front Darts"
                            ElseIf udtCount.BDarts = True Then
                                gsCurrentNav = "Back Darts"
                            ElseIf udtCount.FNeck = True Then
                                gsCurrentNav = "Front Neckline"
                            ElseIf udtCount.BNeck = True Then
                                gsCurrentNav = "Back Neckline"
                            ElseIf udtCount.UClosure = True Then
                                gsCurrentNav = "Closure"
                            ElseIf udtCount.WaistFit = True Then
                                gsCurrentNav = "Waist Fit"
                            ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Warm Up" Then
                                gsCurrentNav = "Sleeve Length"
                            ElseIf udtCount.SleeveStyle = True Then
                                gsCurrentNav = "Sleeve Style"
                            ElseIf udtCount.CollarStyle = True Then
                                gsCurrentNav = "Collar Style"
                            ElseIf udtCount.LStyle = True Then
                                gsCurrentNav = "Skirt Style"
                            ElseIf udtCount.HemlineSweep = True Then
                                gsCurrentNav = "Hemline Sweep"
                            ElseIf udtCount.HemShape = True Then
                                gsCurrentNav = "Hem Shape"
                            ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                                gsCurrentNav = "Hemline Treatment"
                            ElseIf udtCount.SheathLenOption = True Then
                                gsCurrentNav = "Length"
                            Else
                                ' Integrated Pocket has no flag of its own and closes every branch
                                ' of the activewear chain, including the Case Else at the end.
                                gsCurrentNav = "Integrated Pocket"
                                ' Next is turned off in the same call that lands on Integrated
                                ' Pocket, so the user drafts from that page directly instead of
                                ' needing one more step to reach the end state.
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                    End Select

                ' This chain is the same list in the same order as the one Style uses for
                ' non-Classic styles. A Classic reaches it as Style, then Bodice Style, then here.
                ' The two copies must be changed together, or the two routes into the bodice pages
                ' will order them differently.
                Case "Bodice Style"
                    If udtCount.ULength = True Then
                        gsCurrentNav = "Bodice Length"
                    ElseIf udtCount.CbBackStyle = True Then
                        gsCurrentNav = "Center Back Style"
                    ElseIf udtCount.FDarts = True Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts = True Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.FNeck = True Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' The Dolman and Warm Up test is absent from Bodice Length and Center Back Style.
                ' From these two pages those styles reach the sleeve pages only through
                ' udtCount.SleeveStyle.
                Case "Bodice Length"
                    ' From Bodice Length the search starts at CbBackStyle; ULength is not tested
                    ' again because its page has just been shown. Worked example: with
                    ' CbBackStyle, FDarts and BDarts False and FNeck True, the next page is Front
                    ' Neckline, passing over Center Back Style and both darts pages.
                    If udtCount.CbBackStyle = True Then
                        gsCurrentNav = "Center Back Style"
                    ElseIf udtCount.FDarts = True Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts = True Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.FNeck = True Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Center Back Style continues the same chain with its own entry removed. Worked
                ' example: with every flag from FDarts through SheathLenOption False, this case
                ' reaches Integrated Pocket and switches Next to Draft in a single call.
                Case "Center Back Style"
                    If udtCount.FDarts = True Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts = True Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.FNeck = True Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' From Front Darts onward each case tests SkirtLenOption as its last step before
                ' falling back to Integrated Pocket. Skirt Length therefore becomes reachable only
                ' after one of these later pages has been shown.
                Case "Front Darts"
                    If udtCount.BDarts = True Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.FNeck = True Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Then
                        ' From Front Darts onward only Dolman is named here. A Warm Up at this
                        ' point goes to Sleeve Style when udtCount.SleeveStyle is True, and
                        ' otherwise on to Collar Style and the lower pages without any sleeve
                        ' page.
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Length"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Worked example: a Dolman on Back Darts with FNeck, BNeck, UClosure and WaistFit
                ' all False goes to Sleeve Length, because the style test comes directly after
                ' WaistFit in this chain.
                Case "Back Darts"
                    If udtCount.FNeck = True Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Length"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Each case looks only forward, so the flag of the page being left, here FNeck, is
                ' not tested again. A True FNeck cannot bring the user back to Front Neckline once
                ' this step has run.
                Case "Front Neckline"
                    If udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Length"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' From Back Neckline the chain resumes at UClosure. Worked example: with UClosure
                ' False and WaistFit True, the next page is Waist Fit; with both False, a Dolman
                ' goes to Sleeve Length.
                Case "Back Neckline"
                    If udtCount.UClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Length"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' From Closure, a Dolman with WaistFit False reaches Sleeve Length in one call.
                ' For other styles the next test is the SleeveStyle flag.
                Case "Closure"
                    If udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Length"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Waist Fit is the last bodice page before the sleeve pages, so the Dolman test is
                ' the first thing checked here and a Dolman always goes on to Sleeve Length.
                Case "Waist Fit"
                    If udtStyleText.UStyle = "Dolman" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Length"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' On the sleeve pages the order is Sleeve Length, Sleeve Hemline Shape, Sleeve
                ' Cuff, each by its own flag, then on to Collar Style.
                Case "Sleeve Style"
                    ' From Sleeve Style, Sleeve Length is shown only when udtCount.SleeveLenOption
                    ' is True. The Dolman route in the earlier cases reaches Sleeve Length without
                    ' reading that flag at all.
                    If udtCount.SleeveLenOption = True Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveHemShape = True Then
                        gsCurrentNav = "Sleeve Hemline Shape"
                    ElseIf udtCount.SleeveCuff = True Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Length"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Sleeve Length can be entered from Sleeve Style or through the Dolman and Warm Up
                ' test. Both routes continue from here in the same way, by SleeveHemShape and then
                ' SleeveCuff.
                Case "Sleeve Length"
                    If udtCount.SleeveHemShape = True Then
                        gsCurrentNav = "Sleeve Hemline Shape"
                    ElseIf udtCount.SleeveCuff = True Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Length"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Worked example: with SleeveCuff False and CollarStyle True the next page is
                ' Collar Style; with both False and LStyle True it is Skirt Style.
                Case "Sleeve Hemline Shape"
                    If udtCount.SleeveCuff = True Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Length"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Sleeve Cuff is the last sleeve page. From here the chain leaves the sleeve pages
                ' for Collar Style or, failing that, the lower pages.
                Case "Sleeve Cuff"
                    If udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Length"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Collar Style is the last upper page, so what remains is Skirt Style gated by
                ' LStyle, the hem pages, the two length pages and then Integrated Pocket.
                Case "Collar Style"
                    If udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Length"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' From Skirt Style the hem pages follow in the order Hemline Sweep, Hem Shape,
                ' Hemline Treatment, each by its own test, before the length pages.
                Case "Skirt Style"
                    If udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Length"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Even when the Hem Shape page is skipped because its flag is False,
                ' udtStyle.HemShape is still read in the next test. Hemline Treatment is offered
                ' only if that value is 1.
                Case "Hemline Sweep"
                    If udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Length"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Hemline Treatment is the only page in this chain whose test reads a udtStyle
                ' value as well as a udtCount flag.
                Case "Hem Shape"
                    If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Length"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' After Hemline Treatment only Length and Skirt Length remain before Integrated
                ' Pocket.
                Case "Hemline Treatment"
                    If udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Length"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True

                    End If
                ' Any page not named above, including Integrated Pocket, Length and Skirt Length,
                ' also ends on Integrated Pocket with drafting enabled. A further call after the
                ' end therefore stays on that page.
                Case Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
            End Select
            gsPreviousNav = gsCurrentNav
            ' The step is recorded only after the Select has settled. gsPreviousNav and the
            ' giNavigation slot at giNavFlag both receive the page just chosen, not the one being
            ' left. If giNavFlag lies outside the bounds of giNavigation, this write throws and
            ' the Catch reports it, but by then gsCurrentNav and gsPreviousNav have already moved
            ' on.
            giNavigation(giNavFlag) = gsPreviousNav
        Catch ex As Exception
            ' GetCurrentMethod gives this routine's own name, so GeneralError reports which
            ' navigation routine failed. This routine does not rethrow, so navigation continues
            ' with whatever page was set before the failure.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Leotard sequence. Style and Bodice Style advance without checking flags, so Bodice Style and
    ''' Bodice Length are always shown. The flagged upper pages run from Front Darts to Collar
    ''' Style, then Leg Style. Leg Style ends the sequence unless udtCount.LStyle is True.
    ''' </summary>
    Private Sub GetLeotardCurrentNavigationItems()
        ' In the Leotard sequence every unmatched fall-through lands on Leg Style instead of
        ' Integrated Pocket, and the upper part has no Center Back Style, Bodice Length flag or
        ' Waist Fit step.
        Try

            Select Case gsCurrentNav
                Case "Style"
                    gsCurrentNav = "Bodice Style"
                Case "Bodice Style"
                    gsCurrentNav = "Bodice Length"
                ' From Bodice Length the flags run FDarts, BDarts, FNeck, BNeck and UClosure, then
                ' the sleeve pages and Collar Style. Worked example: with only CollarStyle True,
                ' the next page is Collar Style, and the call after that lands on Leg Style.
                Case "Bodice Length"
                    If udtCount.FDarts = True Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts = True Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.FNeck = True Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtStyleText.UStyle = "Raglan" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    Else
                        ' Reaching Leg Style from here, and from the Front Darts through Back
                        ' Neckline cases, does not test udtCount.LStyle, so Next stays on. The end
                        ' state is then applied by the Leg Style case on the following call.
                        gsCurrentNav = "Leg Style"
                    End If
                Case "Front Darts"
                    If udtCount.BDarts = True Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.FNeck = True Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtStyleText.UStyle = "Raglan" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    Else
                        gsCurrentNav = "Leg Style"
                    End If
                Case "Back Darts"
                    If udtCount.FNeck = True Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtStyleText.UStyle = "Raglan" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    Else
                        gsCurrentNav = "Leg Style"
                    End If
                Case "Front Neckline"
                    If udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtStyleText.UStyle = "Raglan" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    Else
                        gsCurrentNav = "Leg Style"
                    End If
                Case "Back Neckline"
                    If udtCount.UClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtStyleText.UStyle = "Raglan" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    Else
                        gsCurrentNav = "Leg Style"
                    End If
                Case "Closure"
                    If udtStyleText.UStyle = "Raglan" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    Else
                        gsCurrentNav = "Leg Style"

                        ' Leg Style is the last page when no skirt page is offered. Drafting is
                        ' therefore enabled on arrival at Leg Style rather than one step later.
                        If udtCount.LStyle = False Then
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        End If
                    End If
                ' From Sleeve Style on, each fall-through to Leg Style also applies the end state
                ' when LStyle is False, as the Closure case does.
                Case "Sleeve Style"
                    If udtCount.SleeveLenOption = True Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveHemShape = True Then
                        gsCurrentNav = "Sleeve Hemline Shape"
                    ElseIf udtCount.SleeveCuff = True Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    Else
                        gsCurrentNav = "Leg Style"

                        If udtCount.LStyle = False Then
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        End If
                    End If
                Case "Sleeve Length"
                    If udtCount.SleeveHemShape = True Then
                        gsCurrentNav = "Sleeve Hemline Shape"
                    ElseIf udtCount.SleeveCuff = True Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    Else
                        gsCurrentNav = "Leg Style"

                        If udtCount.LStyle = False Then
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        End If
                    End If
                Case "Sleeve Hemline Shape"
                    If udtCount.SleeveCuff = True Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    Else
                        gsCurrentNav = "Leg Style"
                        If udtCount.LStyle = False Then
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        End If
                    End If
                Case "Sleeve Cuff"
                    If udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    Else
                        gsCurrentNav = "Leg Style"
                        If udtCount.LStyle = False Then
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        End If
                    End If
                ' Collar Style is the last flagged upper page, so Leg Style follows it with no
                ' flag test.
                Case "Collar Style"
                    gsCurrentNav = "Leg Style"
                    If udtCount.LStyle = False Then
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' On Leg Style with no skirt page offered, the page is kept and only the end state
                ' is applied again. With a skirt page it moves to Skirt Style, which is itself the
                ' last page unless udtCount.LDarts is True.
                Case "Leg Style"
                    If udtCount.LStyle = False Then
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    Else
                        gsCurrentNav = "Skirt Style"

                        ' With LDarts False, Skirt Style is marked as the last page on arrival.
                        ' The Skirt Style case below still moves on one more page if it is called
                        ' again.
                        If udtCount.LDarts = False Then
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        End If
                    End If
                Case "Skirt Style"
                    ' Here the chosen value decides, not a udtCount flag. Any non-zero
                    ' udtStyle.LStyle leads to Skirt Length, and zero leads to Panty Styleline.
                    ' Both are last pages, so drafting is enabled either way.
                    If udtStyle.LStyle > 0 Then
                        ' Worked example: a udtStyle.LStyle of 2 leads to Skirt Length, while 0 or
                        ' any negative value leads to Panty Styleline.
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    Else
                        gsCurrentNav = "Panty Styleline"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Already at the end. The page stays put and the end state is applied again, so
                ' repeated calls change nothing.
                Case "Panty Styleline"
                    gsCurrentNav = "Panty Styleline"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ' An unrecognised page is treated as the end of the Leotard sequence and lands on
                ' Leg Style.
                Case Else
                    gsCurrentNav = "Leg Style"
                    navNext.Enabled = False
                    navDraft.Enabled = True
            End Select
            'end of leotard and Bodystocking
            gsPreviousNav = gsCurrentNav
            giNavigation(giNavFlag) = gsPreviousNav
        Catch ex As Exception
            ' This reports the Private routine's own name, not the activewear routine's. The
            ' exception is handled here, so the activewear routine still reaches its Exit Sub
            ' normally afterwards.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Bodysuit sequence. It has the same upper pages and Raglan rule as Leotard. The lower part is
    ''' Pant Style, then Pant Leg Style, Hemline Treatment and Pant Length, each only when flagged,
    ''' ending on Integrated Pocket.
    ''' </summary>
    Private Sub GetBodysuitCurrentNavigationItems()
        ' The upper part matches the Leotard sequence case for case. Each fall-through lands on
        ' Pant Style instead, and only the Closure case can mark Pant Style as the last page.
        Try

            Select Case gsCurrentNav
                Case "Style"
                    gsCurrentNav = "Bodice Style"
                Case "Bodice Style"
                    gsCurrentNav = "Bodice Length"
                ' Worked example: with all upper flags False, Bodice Length goes straight to Pant
                ' Style with Next still on.
                Case "Bodice Length"
                    If udtCount.FDarts = True Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts = True Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.FNeck = True Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtStyleText.UStyle = "Raglan" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    Else
                        gsCurrentNav = "Pant Style"
                    End If

                Case "Front Darts"
                    If udtCount.BDarts = True Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.FNeck = True Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtStyleText.UStyle = "Raglan" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    Else
                        gsCurrentNav = "Pant Style"
                    End If
                Case "Back Darts"
                    If udtCount.FNeck = True Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtStyleText.UStyle = "Raglan" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    Else
                        gsCurrentNav = "Pant Style"
                    End If
                Case "Front Neckline"
                    If udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtStyleText.UStyle = "Raglan" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    Else
                        gsCurrentNav = "Pant Style"
                    End If
                Case "Back Neckline"
                    If udtCount.UClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtStyleText.UStyle = "Raglan" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    Else
                        gsCurrentNav = "Pant Style"
                    End If
                Case "Closure"
                    If udtStyleText.UStyle = "Raglan" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle And udtCount.PantLegStyle = False And udtCount.PantsHemline = False And udtCount.PantLenOption = False Then
                        ' This is the only path that ends on Pant Style itself. It needs LStyle
                        ' True and PantLegStyle, PantsHemline and PantLenOption all False. The
                        ' other paths to Pant Style leave Next on, and with those three flags
                        ' False the Pant Style case then moves to Integrated Pocket.
                        gsCurrentNav = "Pant Style"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    Else
                        ' Both branches land on Pant Style; they differ only in whether Draft is
                        ' turned on in this call.
                        gsCurrentNav = "Pant Style"
                    End If
                Case "Sleeve Style"
                    If udtCount.SleeveLenOption = True Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveHemShape = True Then
                        gsCurrentNav = "Sleeve Hemline Shape"
                    ElseIf udtCount.SleeveCuff = True Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    Else
                        gsCurrentNav = "Pant Style"
                    End If
                Case "Sleeve Length"
                    If udtCount.SleeveHemShape = True Then
                        gsCurrentNav = "Sleeve Hemline Shape"
                    ElseIf udtCount.SleeveCuff = True Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    Else
                        gsCurrentNav = "Pant Style"
                    End If
                Case "Sleeve Hemline Shape"
                    If udtCount.SleeveCuff = True Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    Else
                        gsCurrentNav = "Pant Style"
                    End If
                Case "Sleeve Cuff"
                    If udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    Else
                        gsCurrentNav = "Pant Style"
                    End If
                Case "Collar Style"
                    gsCurrentNav = "Pant Style"
                ' Pant Style is always shown for Bodysuit. From here on the lower pages depend on
                ' their flags.
                Case "Pant Style"
                    If udtCount.PantLegStyle = True Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.PantsHemline = True Then
                        ' For Bodysuit, Hemline Treatment is gated by udtCount.PantsHemline, not
                        ' by udtCount.HemlineTreatment as in the activewear chain above.
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    Else
                        ' With none of the three lower flags set, Pant Style is followed directly
                        ' by Integrated Pocket, and drafting starts there.
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Pant Leg Style"
                    If udtCount.PantsHemline = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' This Hemline Treatment case belongs to the Bodysuit routine only. The activewear
                ' chain has its own case for the same page name that goes on to Length or Skirt
                ' Length, so what follows Hemline Treatment depends on which routine the style is
                ' sent to.
                Case "Hemline Treatment"
                    If udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Pant Length leads to Integrated Pocket with no test, so it is the last flagged
                ' page of this sequence.
                Case "Pant Length"
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ' Pages not listed above, including Integrated Pocket, end the Bodysuit sequence
                ' on Integrated Pocket.
                Case Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
            End Select
            'end of leotard and Bodystocking
            gsPreviousNav = gsCurrentNav
            giNavigation(giNavFlag) = gsPreviousNav
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Each foundation style has its own fixed page list with no flag checks. A page not listed in
    ''' a style's inner Select leaves gsCurrentNav unchanged, and that unchanged page is still
    ''' recorded below.
    ''' </summary>
    Friend Sub BLBGetFoundationCurrentNavItem()

        ' No udtCount flags and no udtStyle values are read here. The page order depends only on
        ' udtStyleText.UStyle and gsCurrentNav.
        Try

            Select Case udtStyleText.UStyle
                Case "Underwire Bra", "Unwired Bra"
                    Select Case gsCurrentNav
                        ' Worked example: an Underwire Bra needs eight calls from Style to reach
                        ' Panty Style, through Upper Cup Style, Number of Cup Seams, Bra Cup
                        ' Seamline, Bra Back Style, Lower Bra Band, Bra Cup Shape, Bra Closure and
                        ' Panty Style. An Unwired Bra needs seven.
                        Case "Style"
                            gsCurrentNav = "Upper Cup Style"
                        Case "Upper Cup Style"
                            gsCurrentNav = "Number of Cup Seams"
                        Case "Number of Cup Seams"
                            gsCurrentNav = "Bra Cup Seamline"
                        Case "Bra Cup Seamline"
                            gsCurrentNav = "Bra Back Style"
                        ' The outer Case matched both bra names, so UStyle is read again here to
                        ' split them at this one step.
                        Case "Bra Back Style"
                            ' Lower Bra Band is shown only for Underwire Bra. Unwired Bra goes
                            ' straight from Bra Back Style to Bra Cup Shape.
                            If udtStyleText.UStyle = "Unwired Bra" Then
                                gsCurrentNav = "Bra Cup Shape"
                            Else
                                gsCurrentNav = "Lower Bra Band"
                            End If
                        Case "Lower Bra Band"
                            gsCurrentNav = "Bra Cup Shape"
                        Case "Bra Cup Shape"
                            gsCurrentNav = "Bra Closure"
                        Case "Bra Closure"
                            ' For the bra styles, Bra Closure is the last option page. The step
                            ' onward to Panty Style is where Next is turned off.
                            gsCurrentNav = "Panty Style"
                            ' Panty Style has no case of its own in this list, so a further call
                            ' keeps the page and records it again.
                            navNext.Enabled = False
                            navDraft.Enabled = True
                    End Select

                Case "Full Coverage Bra"
                    Select Case gsCurrentNav
                        Case "Style"
                            ' Full Coverage Bra has a single option page, so drafting is enabled
                            ' as soon as Bra Closure is reached. A further call moves to Panty
                            ' Style and applies the end state again.
                            gsCurrentNav = "Bra Closure"
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        Case "Bra Closure"
                            gsCurrentNav = "Panty Style"
                            navNext.Enabled = False
                            navDraft.Enabled = True
                    End Select

                Case "Teddy"
                    Select Case gsCurrentNav
                        ' Teddy has one page, and Styleline is the last. From any other page the
                        ' inner Select matches nothing and the page is kept.
                        Case "Style"
                            gsCurrentNav = "Styleline"
                            navNext.Enabled = False
                            navDraft.Enabled = True
                    End Select

                ' Body Shaper runs Styleline then Leg Style, and Leg Style is its last page. From
                ' Leg Style a further call keeps the page, since this inner Select has no case for
                ' it.
                Case "Body Shaper"
                    Select Case gsCurrentNav
                        Case "Style"
                            gsCurrentNav = "Styleline"
                        Case "Styleline"
                            gsCurrentNav = "Leg Style"
                            navNext.Enabled = False
                            navDraft.Enabled = True
                    End Select

                ' Paneled Corset is the only style in this routine that starts with Styleline and
                ' later reaches Bra Closure.
                Case "Paneled Corset"
                    Select Case gsCurrentNav
                        Case "Style"
                            gsCurrentNav = "Styleline"
                        Case "Styleline"
                            ' Paneled Corset runs Styleline, then Bra Closure, and ends on Panty
                            ' Style.
                            gsCurrentNav = "Bra Closure"
                        Case "Bra Closure"
                            gsCurrentNav = "Panty Style"
                            navNext.Enabled = False
                            navDraft.Enabled = True
                    End Select

                ' These styles share the same short list: Bra Closure, then Panty Style as the
                ' last page.
                Case "Waist Cincher", "Corset Stay 1", "Corset Stay 2", "17th Corset 2"
                    ' Style names are matched as exact strings, so a style must appear in this
                    ' Case list exactly as it is stored in udtStyleText.UStyle to get these two
                    ' pages.
                    Select Case gsCurrentNav
                        Case "Style"
                            gsCurrentNav = "Bra Closure"
                        Case "Bra Closure"
                            gsCurrentNav = "Panty Style"
                            navNext.Enabled = False
                            navDraft.Enabled = True
                    End Select

                ' A style not listed here resets the page to Style and enables drafting at once,
                ' so no option pages are offered for it.
                Case Else
                    gsCurrentNav = "Style"
                    navNext.Enabled = False
                    navDraft.Enabled = True
            End Select

            gsPreviousNav = gsCurrentNav
            giNavigation(giNavFlag) = gsPreviousNav

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            ' GeneralError is called here without the Call keyword. In Visual Basic this is the
            ' same call as the Call form used in the routines above.
            GeneralError(sProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Swimwear sequence: Front Neckline, Back Style, Styleline, Waistline, Waist Fit, Leg Style,
    ''' Panty Style, Panty Styleline, Skirt Style, each shown only when its flag is True. Several
    ''' pages use a flag under another name: BNeck gates Back Style, FDarts gates Styleline, ULength
    ''' gates Waistline, LeotardLegStyle gates Leg Style and LDarts gates Panty Styleline.
    ''' </summary>
    Friend Sub BLBGetSwimwearCurrentNavItem()
        ' Swimwear reuses page names that other families also use, such as Styleline, Waist Fit
        ' and Leg Style, but with this routine's own order and its own flags.
        Try
            ' Bodice Style always follows Style for swimwear. The flags are checked only from the
            ' next step onward.
            Select Case gsCurrentNav
                Case "Style"
                    gsCurrentNav = "Bodice Style"
                ' This If has no Else. With every flag False the page stays on Bodice Style with
                ' Next still on, and each further call does the same. Front Neckline, Back Style,
                ' Styleline, Waistline and Waist Fit below behave the same way.
                Case "Bodice Style"
                    If udtCount.FNeck = True Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck = True Then
                        gsCurrentNav = "Back Style"
                    ElseIf udtCount.FDarts = True Then
                        gsCurrentNav = "Styleline"
                    ElseIf udtCount.ULength = True Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.LeotardLegStyle = True Then
                        gsCurrentNav = "Leg Style"
                        ' Leg Style is the last page only when none of the three later pages
                        ' (Panty Style, Panty Styleline, Skirt Style) is offered. Otherwise Next
                        ' stays on.
                        If udtCount.PantyStyle = False And udtCount.LDarts = False And udtCount.LStyle = False Then
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        End If
                    ElseIf udtCount.PantyStyle = True Then
                        ' Panty Style reached from here does not apply the end state, even when
                        ' LDarts and LStyle are False. The Panty Style case applies it on the next
                        ' call and keeps the page.
                        gsCurrentNav = "Panty Style"
                    ElseIf udtCount.LDarts = True Then
                        ' Panty Styleline reached from here leaves Next on. It has no case of its
                        ' own below, so the next call goes through Case Else to Leg Style.
                        gsCurrentNav = "Panty Styleline"
                    ElseIf udtCount.LStyle = True Then
                        ' Skirt Style is always reached with drafting enabled, since nothing
                        ' follows it in this sequence.
                        gsCurrentNav = "Skirt Style"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' This is the Bodice Style chain without its FNeck entry. With every remaining
                ' flag False, the page stays on Front Neckline.
                Case "Front Neckline"
                    If udtCount.BNeck = True Then
                        gsCurrentNav = "Back Style"
                    ElseIf udtCount.FDarts = True Then
                        gsCurrentNav = "Styleline"
                    ElseIf udtCount.ULength = True Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.LeotardLegStyle = True Then
                        gsCurrentNav = "Leg Style"
                        If udtCount.PantyStyle = False And udtCount.LDarts = False And udtCount.LStyle = False Then
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        End If
                    ElseIf udtCount.PantyStyle = True Then
                        gsCurrentNav = "Panty Style"
                    ElseIf udtCount.LDarts = True Then
                        gsCurrentNav = "Panty Styleline"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Worked example: with FDarts False and ULength True, Back Style is followed by
                ' Waistline; with both False and WaistFit True, by Waist Fit.
                Case "Back Style"
                    If udtCount.FDarts = True Then
                        gsCurrentNav = "Styleline"
                    ElseIf udtCount.ULength = True Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.LeotardLegStyle = True Then
                        gsCurrentNav = "Leg Style"
                        If udtCount.PantyStyle = False And udtCount.LDarts = False And udtCount.LStyle = False Then
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        End If
                    ElseIf udtCount.PantyStyle = True Then
                        gsCurrentNav = "Panty Style"
                    ElseIf udtCount.LDarts = True Then
                        gsCurrentNav = "Panty Styleline"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' From Styleline the chain resumes at ULength, which gates Waistline, then
                ' WaistFit.
                Case "Styleline"
                    If udtCount.ULength = True Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.LeotardLegStyle = True Then
                        gsCurrentNav = "Leg Style"
                        If udtCount.PantyStyle = False And udtCount.LDarts = False And udtCount.LStyle = False Then
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        End If
                    ElseIf udtCount.PantyStyle = True Then
                        gsCurrentNav = "Panty Style"
                    ElseIf udtCount.LDarts = True Then
                        gsCurrentNav = "Panty Styleline"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' From Waistline only Waist Fit, Leg Style and the three panty and skirt pages
                ' remain.
                Case "Waistline"
                    If udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.LeotardLegStyle = True Then
                        gsCurrentNav = "Leg Style"
                        If udtCount.PantyStyle = False And udtCount.LDarts = False And udtCount.LStyle = False Then
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        End If
                    ElseIf udtCount.PantyStyle = True Then
                        gsCurrentNav = "Panty Style"
                    ElseIf udtCount.LDarts = True Then
                        gsCurrentNav = "Panty Styleline"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Waist Fit"
                    ' This case never reads LDarts, so Panty Styleline cannot be reached from
                    ' Waist Fit. With LeotardLegStyle, PantyStyle and LStyle all False the page
                    ' stays on Waist Fit.
                    If udtCount.LeotardLegStyle = True Then
                        gsCurrentNav = "Leg Style"
                        ' Panty Styleline is not tested from Waist Fit. Here only Panty Style and
                        ' Skirt Style count as pages after Leg Style when deciding whether Leg
                        ' Style is the last page.
                        If udtCount.PantyStyle = False And udtCount.LStyle = False Then
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        End If
                    ElseIf udtCount.PantyStyle = True Then
                        ' Here Panty Style is treated as the last page when LStyle is False,
                        ' without checking LDarts.
                        gsCurrentNav = "Panty Style"
                        If udtCount.LStyle = False Then
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        End If
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Leg Style"
                    ' This is the same three-flag test used on arrival. With nothing after Leg
                    ' Style, the page stays and only the end state is applied again.
                    If udtCount.PantyStyle = False And udtCount.LDarts = False And udtCount.LStyle = False Then
                        gsCurrentNav = "Leg Style"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    Else
                        ' From Leg Style, Panty Styleline is tested before Panty Style. This is
                        ' the reverse of the order the earlier cases use for these two pages.
                        If udtCount.LDarts = True Then
                            gsCurrentNav = "Panty Styleline"
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        ElseIf udtCount.PantyStyle = True Then
                            gsCurrentNav = "Panty Style"
                            If udtCount.LStyle = False Then
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                        ElseIf udtCount.LStyle = True Then
                            gsCurrentNav = "Skirt Style"
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        End If
                    End If
                ' Panty Styleline is tested first and is treated as the last page. With LDarts and
                ' LStyle both True, the user drafts from Panty Styleline, and Skirt Style is not
                ' offered after it because the next call goes through Case Else to Leg Style.
                Case "Panty Style"
                    If udtCount.LDarts = True Then
                        gsCurrentNav = "Panty Styleline"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Skirt Style"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    Else
                        ' With neither later flag, Panty Style is kept and the end state applied
                        ' again.
                        gsCurrentNav = "Panty Style"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Skirt Style is the final swimwear page, so a further call keeps it.
                Case "Skirt Style"
                    gsCurrentNav = "Skirt Style"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ' Every page without a case lands here, which includes Panty Styleline and any
                ' page name from another family. Worked example: a call made while on Panty
                ' Styleline moves the page back to Leg Style with Draft enabled.
                Case Else
                    gsCurrentNav = "Leg Style"
                    navNext.Enabled = False
                    navDraft.Enabled = True
            End Select

            gsPreviousNav = gsCurrentNav
            giNavigation(giNavFlag) = gsPreviousNav

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(sProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Skirt sequence: Waist Fit, Waistline, Closure, Hemline Treatment, Integrated Pocket, Pleats,
    ''' then Skirt Length as the last page. LWaist gates Waistline, LClosure gates Closure and
    ''' LPocket gates Integrated Pocket.
    ''' </summary>
    Friend Sub BLBGetSkirtCurrentNavItem()
        ' Wrap Shape and Pleats are offered only from particular pages. Wrap Shape is chosen from
        ' Closure by the chosen closure value, and Pleats only from Hemline Treatment or
        ' Integrated Pocket by udtCount.Pleats.
        Try

            Select Case gsCurrentNav
                ' Pleats is not tested in this chain. Worked example: with only udtCount.Pleats
                ' True, Style goes straight to Skirt Length and Pleats is not shown.
                Case "Style"
                    ' With no flag set, Style leads straight to Skirt Length and drafting is
                    ' enabled on the first step.
                    If udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.LWaist = True Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.LClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LPocket = True Then
                        gsCurrentNav = "Integrated Pocket"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' From Waist Fit the chain resumes at LWaist, which gates Waistline.
                Case "Waist Fit"
                    If udtCount.LWaist = True Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.LClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LPocket = True Then
                        gsCurrentNav = "Integrated Pocket"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' From Waistline the chain resumes at LClosure, which gates Closure.
                Case "Waistline"
                    If udtCount.LClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LPocket = True Then
                        gsCurrentNav = "Integrated Pocket"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Closure"
                    ' The chosen closure value, not a flag, decides here. A udtStyle.LClosure of 2
                    ' adds the Wrap Shape page; any other value continues to Hemline Treatment.
                    If udtStyle.LClosure = 2 Then
                        gsCurrentNav = "Wrap Shape"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LPocket = True Then
                        gsCurrentNav = "Integrated Pocket"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' LPocket is tested before Pleats. With both True, the order from here is
                ' Integrated Pocket, then Pleats, then Skirt Length.
                Case "Hemline Treatment"
                    If udtCount.LPocket = True Then
                        gsCurrentNav = "Integrated Pocket"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Reaching Integrated Pocket by LPocket does not end the skirt sequence; Pleats or
                ' Skirt Length still follow.
                Case "Integrated Pocket"
                    If udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Wrap Shape resumes the Closure chain where the udtStyle.LClosure test left it.
                ' Like Style and Closure, it does not test Pleats.
                Case "Wrap Shape"
                    If udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LPocket = True Then
                        gsCurrentNav = "Integrated Pocket"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Pleats is followed only by Skirt Length.
                Case "Pleats"
                    gsCurrentNav = "Skirt Length"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ' Skirt Length is the end page of the skirt sequence; a further call keeps it.
                Case "Skirt Length"
                    gsCurrentNav = "Skirt Length"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ' Any page without its own case is routed exactly as Style, restarting from the
                ' first flag in the chain.
                Case Else
                    If udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.LWaist = True Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.LClosure = True Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.LPocket = True Then
                        gsCurrentNav = "Integrated Pocket"
                    Else
                        gsCurrentNav = "Skirt Length"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

            End Select


            gsPreviousNav = gsCurrentNav
            giNavigation(giNavFlag) = gsPreviousNav

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(sProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' For pants the branch is chosen by the lower style, udtStyleText.LStyle, not by UStyle. The
    ''' panty styles get two fixed pages; all others follow the flag chain.
    ''' </summary>
    Friend Sub BLBGetPantsCurrentNavItem()
        ' Unlike the other routines, the page chain here reads udtStyle.HemlineTreatment,
        ' udtStyle.SkortPanel and udtStyle.LWaist as well as udtCount flags.
        Try
            Select Case udtStyleText.LStyle
                ' A style added to this list gets only the two panty pages. A style not listed
                ' falls into the flag chain below.
                Case "Tap Pants", "Briefs", "Bikinis", "Hip Huggers", "Thong", "String Bikini", "Waist Brief", "Bloomers"
                    ' Worked example: for Briefs, Style goes to Panty Leg Style, and the next call
                    ' goes to Panty Styleline with Draft enabled.
                    Select Case gsCurrentNav
                        Case "Style"
                            gsCurrentNav = "Panty Leg Style"
                        Case "Panty Leg Style"
                            ' Panty Styleline is the last page for the panty styles. From any
                            ' other page the inner Select matches nothing and the page is kept.
                            gsCurrentNav = "Panty Styleline"
                            navNext.Enabled = False
                            navDraft.Enabled = True
                    End Select

                Case Else
                    Select Case gsCurrentNav
                        Case "Style"
                            ' Worked example: with WaistFit, LWaist, LClosure and PantLegStyle
                            ' False and PantsHemline True, the next page is Hemline Treatment.
                            If udtCount.WaistFit = True Then
                                gsCurrentNav = "Waist Fit"
                            ElseIf udtCount.LWaist = True Then
                                gsCurrentNav = "Waistline"
                            ElseIf udtCount.LClosure = True Then
                                gsCurrentNav = "Closure"
                            ElseIf udtCount.PantLegStyle = True Then
                                gsCurrentNav = "Pant Leg Style"
                            ElseIf udtCount.PantsHemline = True Then
                                gsCurrentNav = "Hemline Treatment"
                            ElseIf udtStyle.HemlineTreatment = 3 Then
                                'could be swimwear with hemline
                                ' Hemline 3 with no hemline step goes on as from the hemline step.
                                If udtCount.SkortPanel = True And udtStyle.LWaist <> 3 Then
                                    ' Worked example: with udtStyle.HemlineTreatment 3,
                                    ' udtCount.SkortPanel True and udtStyle.LWaist 3, Skort Panel
                                    ' is skipped and the next page is Pant Length if PantLenOption
                                    ' is True, otherwise Integrated Pocket.
                                    gsCurrentNav = "Skort Panel"
                                ElseIf udtCount.PantLenOption = True Then
                                    gsCurrentNav = "Pant Length"
                                Else
                                    gsCurrentNav = "Integrated Pocket"
                                    navNext.Enabled = False
                                    navDraft.Enabled = True
                                End If
                            ElseIf udtStyle.SkortPanel = True And udtStyle.LWaist <> 3 Then
                                ' Style and Waist Fit test the chosen value udtStyle.SkortPanel,
                                ' while the later cases test the flag udtCount.SkortPanel. In
                                ' every case Skort Panel is skipped when udtStyle.LWaist is 3.
                                gsCurrentNav = "Skort Panel"
                            ElseIf udtCount.PantLenOption = True Then
                                gsCurrentNav = "Pant Length"
                            Else
                                gsCurrentNav = "Integrated Pocket"
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                        Case "Waist Fit"
                            If udtCount.LWaist = True Then
                                gsCurrentNav = "Waistline"
                            ElseIf udtCount.LClosure = True Then
                                gsCurrentNav = "Closure"
                            ElseIf udtCount.PantLegStyle = True Then
                                gsCurrentNav = "Pant Leg Style"
                            ElseIf udtCount.PantsHemline = True Then
                                gsCurrentNav = "Hemline Treatment"
                            ElseIf udtStyle.HemlineTreatment = 3 Then
                                ' Hemline 3 with no hemline step goes on as from the hemline step.
                                If udtCount.SkortPanel = True And udtStyle.LWaist <> 3 Then
                                    gsCurrentNav = "Skort Panel"
                                ElseIf udtCount.PantLenOption = True Then
                                    gsCurrentNav = "Pant Length"
                                Else
                                    gsCurrentNav = "Integrated Pocket"
                                    navNext.Enabled = False
                                    navDraft.Enabled = True
                                End If
                            ElseIf udtStyle.SkortPanel = True And udtStyle.LWaist <> 3 Then
                                gsCurrentNav = "Skort Panel"
                            ElseIf udtCount.PantLenOption = True Then
                                gsCurrentNav = "Pant Length"
                            Else
                                gsCurrentNav = "Integrated Pocket"
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                        ' From Waistline on, the cases have no branch for a
                        ' udtStyle.HemlineTreatment of 3; that branch exists only in the Style and
                        ' Waist Fit cases.
                        Case "Waistline"
                            If udtCount.LClosure = True Then
                                gsCurrentNav = "Closure"
                            ElseIf udtCount.PantLegStyle = True Then
                                gsCurrentNav = "Pant Leg Style"
                            ElseIf udtCount.PantsHemline = True Then
                                gsCurrentNav = "Hemline Treatment"
                            ElseIf udtCount.SkortPanel = True And udtStyle.LWaist <> 3 Then
                                gsCurrentNav = "Skort Panel"
                            ElseIf udtCount.PantLenOption = True Then
                                gsCurrentNav = "Pant Length"
                            Else
                                gsCurrentNav = "Integrated Pocket"
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                        Case "Closure"
                            If udtCount.PantLegStyle = True Then
                                gsCurrentNav = "Pant Leg Style"
                            ElseIf udtCount.PantsHemline = True Then
                                gsCurrentNav = "Hemline Treatment"
                            ElseIf udtCount.SkortPanel = True And udtStyle.LWaist <> 3 Then
                                gsCurrentNav = "Skort Panel"
                            ElseIf udtCount.PantLenOption = True Then
                                gsCurrentNav = "Pant Length"
                            Else
                                gsCurrentNav = "Integrated Pocket"
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                        ' Pant Leg Style is followed by Hemline Treatment only when PantsHemline
                        ' is True; otherwise the Skort Panel test comes next.
                        Case "Pant Leg Style"
                            If udtCount.PantsHemline = True Then
                                gsCurrentNav = "Hemline Treatment"
                            ElseIf udtCount.SkortPanel = True And udtStyle.LWaist <> 3 Then
                                gsCurrentNav = "Skort Panel"
                            ElseIf udtCount.PantLenOption = True Then
                                gsCurrentNav = "Pant Length"
                            Else
                                gsCurrentNav = "Integrated Pocket"
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                        Case "Hemline Treatment"
                            If udtCount.SkortPanel = True And udtStyle.LWaist <> 3 Then
                                gsCurrentNav = "Skort Panel"
                            ElseIf udtCount.PantLenOption = True Then
                                gsCurrentNav = "Pant Length"
                            Else
                                gsCurrentNav = "Integrated Pocket"
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                        ' Skort Panel is followed by Pant Length if flagged, then Integrated
                        ' Pocket.
                        Case "Skort Panel"
                            If udtCount.PantLenOption = True Then
                                gsCurrentNav = "Pant Length"
                            Else
                                gsCurrentNav = "Integrated Pocket"
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                        ' Integrated Pocket always follows Pant Length and ends the sequence.
                        Case "Pant Length"
                            gsCurrentNav = "Integrated Pocket"
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        ' Any other page follows the Style chain, except that it tests the
                        ' udtCount.SkortPanel flag and has no branch for udtStyle.HemlineTreatment
                        ' of 3.
                        Case Else
                            If udtCount.WaistFit = True Then
                                gsCurrentNav = "Waist Fit"
                            ElseIf udtCount.LWaist = True Then
                                gsCurrentNav = "Waistline"
                            ElseIf udtCount.LClosure = True Then
                                gsCurrentNav = "Closure"
                            ElseIf udtCount.PantLegStyle = True Then
                                gsCurrentNav = "Pant Leg Style"
                            ElseIf udtCount.PantsHemline = True Then
                                gsCurrentNav = "Hemline Treatment"
                            ElseIf udtCount.SkortPanel = True And udtStyle.LWaist <> 3 Then
                                gsCurrentNav = "Skort Panel"
                            ElseIf udtCount.PantLenOption = True Then
                                gsCurrentNav = "Pant Length"
                            Else
                                gsCurrentNav = "Integrated Pocket"
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                    End Select
            End Select
            gsPreviousNav = gsCurrentNav
            giNavigation(giNavFlag) = gsPreviousNav
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fitting garment: at most two pages, Bra Cup Shape then Waist Fit. Waist Fit is the last page
    ''' whenever it is flagged.
    ''' </summary>
    Friend Sub BLBGetFitGarmentCurrentNavItem()
        Try
            Select Case gsCurrentNav
                Case "Style"
                    ' If neither BraCupShape nor WaistFit is flagged, no branch runs and the page
                    ' stays on Style.
                    If udtCount.BraCupShape = True Then
                        gsCurrentNav = "Bra Cup Shape"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' With WaistFit False, Bra Cup Shape is kept and becomes the last page.
                Case "Bra Cup Shape"
                    If udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    Else
                        gsCurrentNav = "Bra Cup Shape"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Any other page, including Waist Fit itself, resets to Waist Fit with drafting
                ' enabled.
                Case Else
                    gsCurrentNav = "Waist Fit"
                    navNext.Enabled = False
                    navDraft.Enabled = True
            End Select
            ' When either flag is set, at most two calls from Style reach the end state.
            gsPreviousNav = gsCurrentNav
            giNavigation(giNavFlag) = gsPreviousNav
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
End Module
