' Advances a dress-drafting wizard by one page. It reads the name of the page now shown from
' gsCurrentNav and overwrites it with the name of the next page. The choice depends on shared
' state filled before the call: Boolean availability flags in udtCount, numeric selections in
' udtStyle, selected style names in udtStyleText, and giGarmentType. Each page case tests a fixed,
' ordered list of later pages and takes the first one whose condition holds, so the order of each
' ElseIf chain is the page order. When no later page applies it selects "Integrated Pocket",
' disables the Next control and enables the Draft control. The chosen name is then copied into
' gsPreviousNav and into giNavigation at index giNavFlag.
Imports DevExpress.XtraBars

Partial Module modVELROVEXSetNavigationItems

    ''' <summary>
    ''' Takes no arguments and returns nothing, so all input and output goes through module-level
    ''' state. Callers must fill udtCount, udtStyle and udtStyleText for the current garment before
    ''' each call, because every call reads them afresh. Between calls it keeps nothing of its own
    ''' beyond what it writes to gsCurrentNav, gsPreviousNav, giNavigation and the two navigation
    ''' controls.
    ''' </summary>
    Friend Sub VELROVEXGetDressCurrentNavItem()
        ' Any exception raised inside is handed to GeneralError instead of propagating. The caller
        ' therefore cannot tell from the call alone whether the page change and the history write
        ' both completed.
        Try

            'Used to determine what the next dialog box will be based on what
            'the current dialog box is.

            Select Case gsCurrentNav
                ' The first step after the style page depends on the bodice style text, not on a
                ' udtCount flag. Four style names get a dedicated follow-up page. Every other
                ' value of udtStyleText.UStyle drops to Case Else and walks the full default flag
                ' chain.
                Case "Style"
                    Select Case udtStyleText.UStyle
                        ' Only the exact text "Yoked" sends the user to the yoke page. The Yokes
                        ' case further down then decides from the front and back yoke selections
                        ' whether the Yoke Seam page follows.
                        Case "Yoked"
                            gsCurrentNav = "Yokes"
                        ' Both names share one underarm page. The case that handles that page
                        ' further down continues with the bodice chain, just as the existing note
                        ' describes for Peplum.
                        Case "Dolman", "Kimono"
                            gsCurrentNav = "Kimono/Dolman Underarm Style"
                        ' Peplum has its own page here. The call made from "Peplum Style" then
                        ' follows the Kimono/Dolman Underarm Style chain below.
                        Case "Peplum"
                            gsCurrentNav = "Peplum Style"
                        ' Strapless goes to its styleline page first. The Strapless Styleline case
                        ' further down has a shorter list that offers no dart, neckline, sleeve or
                        ' collar pages.
                        Case "Strapless"
                            gsCurrentNav = "Strapless Styleline"
                        Case Else
                            ' This ElseIf chain is the default page order for every style not
                            ' named above; the first True flag wins. Each later call enters the
                            ' case for the page just chosen, and that case restarts the list just
                            ' past itself. For example, with ULength False and FDarts True this
                            ' call picks Front Darts, and the next call enters the Front Darts
                            ' case, which begins testing at BDarts.
                            If udtCount.ULength = True Then
                                gsCurrentNav = "Bodice Length"
                            ElseIf giGarmentType = 4 And udtCount.CbBackStyle = True Then
                                gsCurrentNav = "Center Back Style"
                            ElseIf udtCount.FDarts = True Then
                                gsCurrentNav = "Front Darts"
                            ElseIf udtCount.BDarts = True Then
                                gsCurrentNav = "Back Darts"
                            ElseIf udtCount.NumFTorsoDarts = True Then
                                gsCurrentNav = "Number Front Torso Darts"
                            ElseIf udtCount.NumBTorsoDarts = True Then
                                gsCurrentNav = "Number Back Torso Darts"
                            ElseIf udtCount.FNeck = True Then
                                gsCurrentNav = "Front Neckline"
                            ElseIf udtCount.BNeck = True Then
                                gsCurrentNav = "Back Neckline"
                            ElseIf udtCount.UClosure Then
                                gsCurrentNav = "Front Closure"
                            ElseIf udtCount.BClosure = True Then
                                gsCurrentNav = "Back Closure"
                            ElseIf udtCount.WaistFit = True Then
                                gsCurrentNav = "Waist Fit"
                            ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Or udtStyleText.UStyle = "Warm Up" Then
                                gsCurrentNav = "Sleeve Length"
                            ElseIf udtCount.SleeveStyle = True Then
                                gsCurrentNav = "Sleeve Style"
                            ElseIf udtCount.CollarStyle = True Then
                                gsCurrentNav = "Collar Style"
                            ElseIf udtCount.LStyle = True Then
                                gsCurrentNav = "Dress Skirt Style"
                            ElseIf udtCount.HemlineSweep = True Then
                                gsCurrentNav = "Hemline Sweep"
                            ElseIf udtCount.NumFWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                                gsCurrentNav = "Number Front Waist Darts"
                            ElseIf udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                                gsCurrentNav = "Number Back Waist Darts"
                            ElseIf udtCount.HemShape = True Then
                                gsCurrentNav = "Hem Shape"
                            ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                                gsCurrentNav = "Hemline Treatment"
                            ElseIf udtCount.TrainStyle = True Then
                                gsCurrentNav = "Train Style"
                            ElseIf udtCount.Pleats = True Then
                                gsCurrentNav = "Pleats"
                            ElseIf udtCount.SkirtLenOption = True Then
                                gsCurrentNav = "Skirt Length"
                            Else
                                ' Integrated Pocket is the terminal page, and every branch that
                                ' picks it also disables Next and enables Draft. Nothing in this
                                ' method sets Next back to enabled or Draft back to disabled.
                                ' Those control states therefore persist after the call whatever
                                ' page the user later returns to.
                                gsCurrentNav = "Integrated Pocket"
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                    End Select

                ' Yokes continues the bodice chain but stops at Dress Skirt Style. It has no
                ' style-text sleeve test, no hem or skirt pages, and no Else. When none of its
                ' conditions holds, gsCurrentNav keeps the value "Yokes", the buttons are not
                ' touched, and the history write below records "Yokes" again.
                Case "Yokes"
                    ' The seam page depends on the user's yoke selections in udtStyle rather than
                    ' on a udtCount availability flag. Either a front yoke or a back yoke is
                    ' enough to show it.
                    If udtStyle.FYoke = True Or udtStyle.BYoke = True Then
                        gsCurrentNav = "Yoke Seam"
                    ElseIf udtCount.ULength = True Then
                        gsCurrentNav = "Bodice Length"
                    ElseIf udtCount.FDarts = True Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts = True Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFTorsoDarts = True Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts = True Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FNeck = True Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure = True Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Dress Skirt Style"
                    End If

                ' Yoke Seam resumes at Bodice Length with the same list as Yokes minus the yoke
                ' test. Both yoke pages therefore lead into the same bodice sequence and share its
                ' limits, including the absence of an Else branch.
                Case "Yoke Seam"
                    If udtCount.ULength = True Then
                        gsCurrentNav = "Bodice Length"
                    ElseIf udtCount.FDarts = True Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts = True Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFTorsoDarts = True Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts = True Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FNeck = True Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure = True Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Dress Skirt Style"
                    End If

                ' After the underarm page, Dolman and Kimono follow this chain. Sleeve questions
                ' come only through the SleeveStyle flag here, with no style-text test. Peplum
                ' follows this chain after its Peplum Style page.
                Case "Kimono/Dolman Underarm Style", "Peplum Style"
                    ' As in the yoke chains, there is no Else here. With every listed flag False
                    ' the page name is left as it came in. The history entry written after the
                    ' Select then repeats the underarm or peplum page.
                    If udtCount.ULength = True Then
                        gsCurrentNav = "Bodice Length"
                    ElseIf udtCount.FDarts = True Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts = True Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFTorsoDarts = True Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts = True Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FNeck = True Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure = True Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Dress Skirt Style"
                    End If

                ' Bodice Length is where the waist style pages first enter the sequence.
                ' FWaistStyle and BWaistStyle are tested here after the torso dart counts. The
                ' Style default chain, the yoke chains and the underarm chain never offer them.
                Case "Bodice Length"
                    ' This reads the user's stored selection in udtStyle, not a udtCount flag, so
                    ' the value current at this call decides the branch. An ULength of 2 goes to
                    ' Midriff Style and skips every other test in this case. Any other value falls
                    ' through to the dart flags.
                    If udtStyle.ULength = 2 Then ' Midriff
                        gsCurrentNav = "Midriff Style"
                    ElseIf udtCount.FDarts = True Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts = True Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFTorsoDarts = True Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts = True Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FWaistStyle = True Then
                        gsCurrentNav = "Front Waist Style"
                    ElseIf udtCount.BWaistStyle = True Then
                        gsCurrentNav = "Back Waist Style"
                    ElseIf udtCount.FNeck = True Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure = True Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Dress Skirt Style"
                    End If

                ' Belt Style and Midriff Style share one list that begins at the dart pages. It is
                ' the Bodice Length list with the midriff test removed, so after either page the
                ' sequence picks up where Bodice Length would have continued. The list stops at
                ' Dress Skirt Style and has no Else.
                Case "Belt Style", "Midriff Style"

                    If udtCount.FDarts = True Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts = True Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFTorsoDarts = True Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts = True Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FWaistStyle = True Then
                        gsCurrentNav = "Front Waist Style"
                    ElseIf udtCount.BWaistStyle = True Then
                        gsCurrentNav = "Back Waist Style"
                    ElseIf udtCount.FNeck = True Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure = True Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Dress Skirt Style"
                    End If

                ' Strapless follows its own short sequence: bodice length, midriff, waist styles,
                ' closures, waist fit, then skirt style. The dart, neckline, sleeve and collar
                ' flags are not consulted. There is no Else, so with no condition met gsCurrentNav
                ' stays "Strapless Styleline".
                Case "Strapless Styleline"
                    If udtCount.ULength = True Then
                        gsCurrentNav = "Bodice Length"
                    ElseIf udtStyle.ULength = 2 Then
                        gsCurrentNav = "Midriff Style"
                    ElseIf udtCount.FWaistStyle = True Then
                        gsCurrentNav = "Front Waist Style"
                    ElseIf udtCount.BWaistStyle = True Then
                        gsCurrentNav = "Back Waist Style"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure = True Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Dress Skirt Style"
                    End If

                ' From Front Darts on, most cases carry the list to the end of the wizard and
                ' finish with an Else that selects Integrated Pocket. Every call from such a page
                ' therefore moves to a different page. The exceptions are the waist style cases
                ' and Collar Roll Type, which have no Else.
                Case "Front Darts"
                    If udtCount.BDarts = True Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFTorsoDarts = True Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts = True Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FWaistStyle = True Then
                        gsCurrentNav = "Front Waist Style"
                    ElseIf udtCount.BWaistStyle = True Then
                        gsCurrentNav = "Back Waist Style"
                    ElseIf udtCount.FNeck = True Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure = True Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Dress Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Back Darts resumes at the torso dart counts. The rest of the order is the Front
                ' Darts list with its first test removed, ending in the same skirt and hem tail.
                Case "Back Darts"
                    If udtCount.NumFTorsoDarts = True Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts = True Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FWaistStyle = True Then
                        gsCurrentNav = "Front Waist Style"
                    ElseIf udtCount.BWaistStyle = True Then
                        gsCurrentNav = "Back Waist Style"
                    ElseIf udtCount.FNeck = True Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure = True Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Dress Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Each case in this run drops the test for the page being left and keeps every
                ' later test in the same order. Adding, removing or reordering a page therefore
                ' means editing every case that lists it. Otherwise the order differs depending on
                ' which page the user is coming from.
                Case "Number Front Torso Darts"
                    If udtCount.NumBTorsoDarts = True Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FWaistStyle = True Then
                        gsCurrentNav = "Front Waist Style"
                    ElseIf udtCount.BWaistStyle = True Then
                        gsCurrentNav = "Back Waist Style"
                    ElseIf udtCount.FNeck = True Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure = True Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Dress Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' After the back torso dart count, the waist style pages come next, then
                ' necklines, closures, waist fit, sleeves, collar and skirt. The full tail and the
                ' Integrated Pocket fallback are kept.
                Case "Number Back Torso Darts"
                    If udtCount.FWaistStyle = True Then
                        gsCurrentNav = "Front Waist Style"
                    ElseIf udtCount.BWaistStyle = True Then
                        gsCurrentNav = "Back Waist Style"
                    ElseIf udtCount.FNeck = True Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure = True Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Dress Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' From Front Waist Style the list starts at FNeck, so the Back Waist Style page is
                ' not offered after it even when BWaistStyle is True. The list stops at Dress
                ' Skirt Style, has no style-text sleeve test and no Else. With none of its flags
                ' set, the page name is left unchanged.
                Case "Front Waist Style"
                    If udtCount.FNeck = True Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure = True Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Dress Skirt Style"
                    End If

                ' Back Waist Style uses the same list as Front Waist Style, starting at the
                ' necklines. The same limits apply: it has no sleeve-length style test, no hem
                ' tail and no fallback to Integrated Pocket.
                Case "Back Waist Style"
                    If udtCount.FNeck = True Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure = True Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Dress Skirt Style"
                    End If

                ' The neckline, closure and waist-fit cases form the tail of the bodice sequence.
                ' Each one keeps the style-text sleeve test and the full skirt and hem tail, and
                ' falls back to Integrated Pocket. Each case starts just after its own page.
                Case "Front Neckline"
                    If udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure = True Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Dress Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Back Neckline resumes at the closures. The four-style sleeve shortcut still
                ' comes before the SleeveStyle flag, so those styles skip the Sleeve Style page
                ' from here too.
                Case "Back Neckline"
                    If udtCount.UClosure = True Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure = True Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Dress Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Front Closure resumes at the back closure, then waist fit, sleeves, collar and
                ' skirt, in the same order as every earlier list.
                Case "Front Closure"
                    If udtCount.BClosure = True Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Dress Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Back Closure resumes at Waist Fit. If WaistFit is False and the style is one of
                ' the four named styles, the next page is Sleeve Length.
                Case "Back Closure"
                    If udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Dress Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Waist Fit is the last bodice page, and the sleeve block comes next. For the four
                ' named styles the block is entered at Sleeve Length. Otherwise it is entered
                ' through the SleeveStyle flag, and when neither applies the list moves straight
                ' to the collar and skirt pages.
                Case "Waist Fit"
                    If udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Dress Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' The sleeve pages run length, hemline shape, cuff and placket, then the collar
                ' pages, then the skirt. Each later sleeve case removes one more test from the
                ' front of this list.
                Case "Sleeve Style"
                    ' On this route Sleeve Length is gated by the SleeveLenOption flag. The
                    ' style-text route into Sleeve Length in the earlier cases does not check
                    ' SleeveLenOption at all.
                    If udtCount.SleeveLenOption = True Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveHemShape = True Then
                        gsCurrentNav = "Sleeve Hemline Shape"
                    ElseIf udtCount.SleeveCuff = True Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.SleevePlacket = True Then
                        gsCurrentNav = "Sleeve Placket"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.CollarRollType = True Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType = True Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle = True Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Dress Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Sleeve Length is reached either through Sleeve Style or directly for Dolman,
                ' Kimono, Peasant and Warm Up. Both routes continue with this one list, starting
                ' at the sleeve hemline shape.
                Case "Sleeve Length"
                    If udtCount.SleeveHemShape = True Then
                        gsCurrentNav = "Sleeve Hemline Shape"
                    ElseIf udtCount.SleeveCuff = True Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.SleevePlacket = True Then
                        gsCurrentNav = "Sleeve Placket"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.CollarRollType = True Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType = True Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle = True Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Dress Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Sleeve Hemline Shape resumes at the cuff, then placket, then the collar pages
                ' and the skirt tail.
                Case "Sleeve Hemline Shape"
                    If udtCount.SleeveCuff = True Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.SleevePlacket = True Then
                        gsCurrentNav = "Sleeve Placket"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.CollarRollType = True Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType = True Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle = True Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Dress Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Sleeve Cuff resumes at the placket. With no sleeve or collar flags left, it goes
                ' on to Dress Skirt Style or further down the skirt tail.
                Case "Sleeve Cuff"
                    If udtCount.SleevePlacket = True Then
                        gsCurrentNav = "Sleeve Placket"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.CollarRollType = True Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType = True Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle = True Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Dress Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Sleeve Placket is the last sleeve page and leads into the collar pages. If no
                ' collar flag is set, it leads straight to the skirt.
                Case "Sleeve Placket"
                    If udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.CollarRollType = True Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType = True Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle = True Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Dress Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Collar Style is followed by the collar detail pages in the order roll type,
                ' shawl, lapel. When no detail flag is set it goes to the skirt sequence.
                Case "Collar Style"
                    If udtCount.CollarRollType = True Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType = True Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle = True Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Dress Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Collar Roll Type has no Else and no skirt tests. When neither CollarShawlType
                ' nor CollarLapelStyle is True, gsCurrentNav stays "Collar Roll Type". In that
                ' state the skirt pages cannot be reached from this case.
                Case "Collar Roll Type"
                    If udtCount.CollarShawlType = True Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle = True Then
                        gsCurrentNav = "Lapel Style"
                    End If
                ' The shawl and lapel pages share one list that starts the skirt sequence.
                ' Choosing either one therefore never leads to the other.
                Case "Shawl Collar Style", "Lapel Style"
                    If udtCount.LStyle = True Then
                        gsCurrentNav = "Dress Skirt Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Dress Skirt Style branches on the selected skirt style text. Seven named styles
                ' each get one detail page. Any other value goes straight to the hem chain in Case
                ' Else, which has the Integrated Pocket fallback.
                Case "Dress Skirt Style"
                    Select Case udtStyleText.LStyle
                        Case "Gored" ' DIALOG(Gores)
                            gsCurrentNav = "Number of Gores"
                        ' This "Yoked" is the skirt style held in udtStyleText.LStyle. It is
                        ' separate from the bodice value "Yoked" in UStyle tested in the Style
                        ' case, so a garment can reach either yoke page, or both.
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
                        Case "Wrap"
                            gsCurrentNav = "Wrap Shape"
                        Case Else
                            If udtCount.HemlineSweep = True Then
                                gsCurrentNav = "Hemline Sweep"
                            ElseIf udtCount.NumFWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                                gsCurrentNav = "Number Front Waist Darts"
                            ElseIf udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                                gsCurrentNav = "Number Back Waist Darts"
                            ElseIf udtCount.HemShape = True Then
                                gsCurrentNav = "Hem Shape"
                            ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                                gsCurrentNav = "Hemline Treatment"
                            ElseIf udtCount.TrainStyle = True Then
                                gsCurrentNav = "Train Style"
                            ElseIf udtCount.Pleats = True Then
                                gsCurrentNav = "Pleats"
                            ElseIf udtCount.SkirtLenOption = True Then
                                gsCurrentNav = "Skirt Length"
                            Else
                                gsCurrentNav = "Integrated Pocket"
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                    End Select
                ' Every skirt detail page resumes at the same point, the HemlineSweep test: wrap,
                ' gores, skirt yoke, tiers, flounces, chevrons and inset hem. The list after that
                ' test is identical, so the detail pages differ only in which page precedes them.
                Case "Wrap Shape"
                    If udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Number of Gores continues with hemline sweep, waist darts, hem shape, treatment,
                ' train, pleats and skirt length, in that order.
                Case "Number of Gores"
                    If udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Skirt Yoke Style resumes at Hemline Sweep like the other detail pages. It does
                ' not return to the bodice yoke pages.
                Case "Skirt Yoke Style"
                    If udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Tiers, flounces and chevrons share one case. After any of those count pages, the
                ' next page is chosen purely by the hem flags.
                Case "Number of Tiers", "Number of Flounces", "Number of Chevrons"
                    If udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Inset Hem Style resumes at Hemline Sweep. Its waist-dart tests still read
                ' udtStyle.InsetPleats, so an InsetPleats value of 2 skips both waist dart pages.
                Case "Inset Hem Style"
                    If udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' The waist dart tests that follow read udtStyle.HemlineSweep, so the value
                ' current when leaving this page decides them. For example, a HemlineSweep of 2
                ' skips both dart pages and moves on to the HemShape test.
                Case "Hemline Sweep"
                    If udtCount.NumFWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' The back dart page uses the same HemlineSweep and InsetPleats guard as the front
                ' one. A value of 2 in either field skips it, just as it would have skipped the
                ' front page.
                Case "Number Front Waist Darts"
                    If udtCount.NumBWaistDarts = True And udtStyle.HemlineSweep <> 2 And udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Number Back Waist Darts resumes at Hem Shape. The waist dart guard values play
                ' no further part in the sequence after this point.
                Case "Number Back Waist Darts"
                    If udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Hemline Treatment follows only when its flag is set and udtStyle.HemShape equals
                ' 1. For example, a HemShape of 1 gives the treatment page, while a HemShape of 2
                ' moves on to the Train Style test.
                Case "Hem Shape"
                    If udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Hemline Treatment resumes at Train Style. Any remaining pages come only from the
                ' train, pleats and skirt length flags.
                Case "Hemline Treatment"
                    If udtCount.TrainStyle = True Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Train Waist depends on the stored train selection, not on a udtCount flag. Any
                ' udtStyle.TrainStyle above 0 gives the waist page. A value of 0 or below moves on
                ' to Pleats, Skirt Length or Integrated Pocket.
                Case "Train Style"
                    If udtStyle.TrainStyle > 0 Then
                        gsCurrentNav = "Train Waist"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Train Waist has the same tail as Train Style without the train test, so the
                ' train pages are shown at most once in a row.
                Case "Train Waist"
                    If udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Pleats leads to Skirt Length when that option is available. Otherwise it goes to
                ' the terminal page.
                Case "Pleats"
                    If udtCount.SkirtLenOption = True Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Skirt Length is the last question page and has no conditions. It leads to
                ' Integrated Pocket on every call.
                Case "Skirt Length"
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ' Any page name not listed above reaches this branch, including "Center Back
                ' Style" and "Integrated Pocket" itself. A further call made on the terminal page
                ' therefore keeps the user there and sets the button states again.
                Case Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True

            End Select

            ' gsPreviousNav receives the page just chosen, not the page being left, so after the
            ' call it equals gsCurrentNav. Every path that gets here without an exception runs
            ' this line, including the cases without an Else that left gsCurrentNav unchanged.
            gsPreviousNav = gsCurrentNav
            ' The history slot at index giNavFlag is overwritten with that same name. This method
            ' never changes giNavFlag, so the caller must move it to keep earlier entries. An
            ' index outside the bounds of giNavigation throws; the Catch reports it after
            ' gsCurrentNav and gsPreviousNav have already changed.
            giNavigation(giNavFlag) = gsPreviousNav

        Catch ex As Exception
            ' The running method's name is read through reflection, so the error report names this
            ' routine without a hard-coded string.
            Dim strFunction As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' GeneralError receives the method name and the exception, and control then returns to
            ' the caller normally. Any assignments made before the failure, such as a new
            ' gsCurrentNav or changed button states, stay in place.
            Call GeneralError(strFunction, ex)
        End Try
    End Sub

End Module
