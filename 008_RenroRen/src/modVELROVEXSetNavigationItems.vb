' Moves a chain of garment style screens one step forward. The screen just shown is read from
' gsCurrentNav, and the next screen's name is written back into the same variable. The choice
' depends on shared style state: the style name in udtStyleText.UStyle, the options in udtCount,
' the chosen values in udtStyle, and giGarmentType. These are tested in a fixed priority order, so
' screens with nothing to offer are skipped. When a chain runs out it lands on a final screen,
' turns navNext off and navDraft on, and then the new name is recorded in gsPreviousNav and in
' giNavigation at slot giNavFlag.
Imports DevExpress.XtraBars
Imports System.Reflection

Partial Module modVELROVEXSetNavigationItems

    ''' <summary>
    ''' Set Next and Previous Styleline in toolbar frame for Tops
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub VELROVEXGetTopsCurrentNavItem()
        ' One Try covers the whole step. An exception anywhere, including at the final store into
        ' giNavigation, goes to GeneralError instead of reaching the caller. Globals and controls
        ' changed before the failure keep their new values, because nothing here restores them.
        Try
            ' gsCurrentNav is both input and output: each Case names the screen just left and
            ' assigns the next one. The labels are matched as whole strings, so a name spelled
            ' differently from every label falls to Case Else and jumps straight to "Integrated
            ' Pocket" with navNext turned off.
            Select Case gsCurrentNav
                ' From the first screen, the style name decides first. Only a style with no
                ' dedicated follow-up screen goes through the generic chain in Case Else.
                Case "Style"
                    ' Style names are compared as whole strings. "Corset 5" is not in the corset
                    ' list below, so it walks the generic chain and reaches its final screen
                    ' through the "Front Closure" branch instead.
                    Select Case udtStyleText.UStyle
                        ' For these five corset names, "Back Closure" is the last screen. navNext
                        ' goes off and navDraft on at once, so none of the torso, sleeve or hem
                        ' screens is ever offered for them.
                        Case "Corset 1", "Corset 2", "Corset 3", "Corset 4", "Corset 6"
                            'NEXT Icon MUST be turned on for this!!!!!!!!!
                            gsCurrentNav = "Back Closure"
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        ' "Yoked" goes to "Yokes". That branch then shows "Yoke Seam" only when
                        ' udtStyle.FYoke or udtStyle.BYoke has been chosen.
                        Case "Yoked"
                            gsCurrentNav = "Yokes"
                        ' Both names share one underarm screen, and its branch resumes at the dart
                        ' tests. In the generic chain, these two names also get "Sleeve Length"
                        ' without the SleeveStyle test.
                        Case "Dolman", "Kimono"
                            gsCurrentNav = "Kimono/Dolman Underarm Style"
                        ' The peplum screen can lead to "Belt Style" when a front or back belt is
                        ' chosen in udtStyle. Otherwise it continues with the darts.
                        Case "Peplum"
                            gsCurrentNav = "Peplum Style"
                        ' The strapless screen has its own shorter chain, which skips the front
                        ' and back dart screens and both necklines.
                        Case "Strapless"
                            gsCurrentNav = "Strapless Styleline"
                        ' Generic chain: each test asks whether udtCount offers options for one
                        ' screen, and the first test that holds wins, so the order of the ElseIf
                        ' tests is the screen order. Example: with FDarts false and BDarts true,
                        ' the next screen is "Back Darts" even if FNeck and every later flag are
                        ' also set.
                        Case Else
                            ' "=" binds tighter than And, so this reads (giGarmentType = 4) And
                            ' CbBackStyle. And evaluates both sides. If CbBackStyle holds a
                            ' number, the And is bitwise: True (-1) And 3 gives 3, which is
                            ' nonzero and passes, while False (0) And 3 gives 0, which fails. Any
                            ' other garment type never sees "Center Back Style".
                            If giGarmentType = 4 And udtCount.CbBackStyle Then
                                gsCurrentNav = "Center Back Style"
                            ElseIf udtCount.FDarts Then
                                ' Front darts are the first torso screen after the style-specific
                                ' ones. Every later branch copies this same order, starting just
                                ' past its own screen.
                                gsCurrentNav = "Front Darts"
                            ElseIf udtCount.BDarts Then
                                gsCurrentNav = "Back Darts"
                            ElseIf udtCount.NumFTorsoDarts Then
                                gsCurrentNav = "Number Front Torso Darts"
                            ElseIf udtCount.NumBTorsoDarts Then
                                gsCurrentNav = "Number Back Torso Darts"
                            ElseIf udtCount.FNeck Then
                                gsCurrentNav = "Front Neckline"
                            ElseIf udtCount.BNeck Then
                                gsCurrentNav = "Back Neckline"
                            ElseIf udtCount.UClosure Then
                                gsCurrentNav = "Front Closure"
                            ElseIf udtCount.BClosure Then
                                ' Normally "Back Closure" is followed by the waist, sleeve and hem
                                ' screens. A "Victorian" style stops here instead, like the corset
                                ' list above, so only that one name gets the early finish inside
                                ' this test.
                                gsCurrentNav = "Back Closure"
                                If udtStyleText.UStyle = "Victorian" Then
                                    'NEXT Icon MUST be turned on for this!!!!!!!!!
                                    navNext.Enabled = False
                                    navDraft.Enabled = True
                                End If
                            ElseIf udtCount.WaistFit Then
                                ' Waist fit comes before the sleeve tests. A style that has both
                                ' WaistFit and sleeve options sees "Waist Fit" first, and its
                                ' branch then leads on to sleeves.
                                gsCurrentNav = "Waist Fit"
                            ElseIf udtStyleText.UStyle = "Dolman" Or _
                                udtStyleText.UStyle = "Kimono" Or _
                                udtStyleText.UStyle = "Peasant" Or _
                                udtStyleText.UStyle = "Warm Up" Then
                                ' These four style names go to "Sleeve Length" without the
                                ' udtCount.SleeveStyle test, so the "Sleeve Style" screen is
                                ' skipped for them. "Dolman" and "Kimono" cannot reach this test
                                ' from the Style screen, because they were handled above, but they
                                ' can reach it from the later branches.
                                gsCurrentNav = "Sleeve Length"
                            ElseIf udtCount.SleeveStyle Then
                                ' From here on, the collar, hem, train and pleat tests come in the
                                ' same order in nearly every branch. The sleeve and collar
                                ' branches further down use a longer version of this list.
                                gsCurrentNav = "Sleeve Style"
                            ElseIf udtCount.CollarStyle Then
                                gsCurrentNav = "Collar Style"
                            ElseIf udtCount.HemlineSweep Then
                                gsCurrentNav = "Hemline Sweep"
                            ElseIf udtCount.HemShape Then
                                gsCurrentNav = "Hem Shape"
                            ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                                ' Two conditions must both hold: the treatment must have options,
                                ' and udtStyle.HemShape must equal 1. Example: with HemShape = 2
                                ' and HemlineTreatment set, this test fails and the chain moves on
                                ' to TrainStyle.
                                gsCurrentNav = "Hemline Treatment"
                            ElseIf udtCount.TrainStyle Then
                                gsCurrentNav = "Train Style"
                            ElseIf udtCount.Pleats Then
                                ' Pleats are the last optional screen before the length screens
                                ' that depend on garment type.
                                gsCurrentNav = "Pleats"
                            ElseIf giGarmentType = 4 And udtCount.SheathLenOption Then
                                ' "Jacket Length" is only for garment type 4. Type 7 gets "Sheath
                                ' Length" from the next test, and any other type with
                                ' SheathLenOption set skips both and ends at "Integrated Pocket".
                                gsCurrentNav = "Jacket Length"
                            ElseIf giGarmentType = 7 And udtCount.SheathLenOption Then
                                gsCurrentNav = "Sheath Length"
                            Else
                                ' "Integrated Pocket" is the final screen of the normal chain.
                                ' Disabling navNext and enabling navDraft is how the end of the
                                ' chain is signalled. This method only ever sets these two
                                ' properties in that direction, so nothing here turns navNext back
                                ' on.
                                gsCurrentNav = "Integrated Pocket"
                                'NEXT Icon MUST be turned on for this!!!!!!!!!
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                    End Select
                ' This screen is reached from "Style" only for garment type 4 with CbBackStyle. It
                ' checks the chosen yokes in udtStyle (not udtCount) before falling into the full
                ' generic chain. Unlike Case Else, this branch has no corset or "Victorian" check
                ' at "Back Closure".
                Case "Center Back Style"
                    If udtStyle.FYoke Or udtStyle.BYoke Then
                        ' "Yoke Seam" is shown when either a front or a back yoke has been chosen.
                        ' Its branch then continues at the darts.
                        gsCurrentNav = "Yoke Seam"
                    ElseIf udtCount.FDarts Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or _
                        udtStyleText.UStyle = "Kimono" Or _
                        udtStyleText.UStyle = "Peasant" Or _
                        udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = 4 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = 7 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        ' Same final step as the Style branch: when no test holds, the chain ends
                        ' with navDraft enabled.
                        gsCurrentNav = "Integrated Pocket"
                        'NEXT Icon MUST be turned on for this!!!!!!!!!
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' The yoke branches use a short chain that stops at "Hemline Sweep" and has no
                ' Else. When no test holds, gsCurrentNav keeps "Yokes", navNext and navDraft are
                ' left as they were, and the same name is stored again at the end.
                Case "Yokes"
                    If udtStyle.FYoke Or udtStyle.BYoke Then
                        ' Yoke seams follow the yoke screen only when a yoke was actually chosen
                        ' in udtStyle. Otherwise the next step is decided by the dart flags.
                        gsCurrentNav = "Yoke Seam"
                    ElseIf udtCount.FDarts Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    End If
                ' After the seam screen, the yoke tests are gone and the chain starts at the
                ' darts. It still stops at "Hemline Sweep" with no Else.
                Case "Yoke Seam"
                    If udtCount.FDarts Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    End If
                ' The underarm screen for "Dolman" and "Kimono" uses the same short chain as the
                ' yoke screens, from the darts through "Hemline Sweep". It has no sleeve or collar
                ' tests.
                Case "Kimono/Dolman Underarm Style"
                    If udtCount.FDarts Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    End If
                ' The peplum branch adds one test ahead of the short chain. A belt chosen in front
                ' or back leads to "Belt Style"; otherwise it behaves like "Yoke Seam".
                Case "Peplum Style"
                    If udtStyle.BeltedFront Or udtStyle.BeltedBack Then
                        ' Belted front or back leads to the belt screen. That screen shares its
                        ' branch with "Midriff Style" below and resumes at the darts.
                        gsCurrentNav = "Belt Style"
                    ElseIf udtCount.FDarts Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    End If
                ' These two screens share one branch because both come after a waist-area choice
                ' and both go on to the darts. "Midriff Style" is reached only from "Strapless
                ' Styleline".
                Case "Belt Style", "Midriff Style"
                    If udtCount.FDarts Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    End If
                ' The strapless chain checks udtStyle.ULength before any counts. Example: with
                ' ULength = 2 the next screen is "Midriff Style", which leads into the dart chain
                ' through the shared branch above. With any other value, the front and back darts
                ' and both necklines are skipped, and the next test is the number of front torso
                ' darts.
                Case "Strapless Styleline"
                    If udtStyle.ULength = 2 Then
                        ' "Midriff Style" is the only route from the strapless screen to "Front
                        ' Darts" and "Back Darts".
                        gsCurrentNav = "Midriff Style"
                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    End If
                ' From here down, each torso branch is the generic chain with its own screen and
                ' every earlier test removed. This one stops at "Train Style" with no Else, so
                ' pleats, jacket or sheath length and "Integrated Pocket" are never reached from
                ' "Front Darts". If none of the tests holds, the name stays "Front Darts".
                Case "Front Darts"
                    If udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or _
                        udtStyleText.UStyle = "Kimono" Or _
                        udtStyleText.UStyle = "Peasant" Or _
                        udtStyleText.UStyle = "Warm Up" Then
                        ' The four style names still bypass the "Sleeve Style" screen here. The
                        ' test is placed after "Waist Fit", the same position as in the generic
                        ' chain.
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    End If
                ' This branch has the same shape as "Front Darts", one test shorter. It ends at
                ' "Train Style" with no Else, so no final screen is chosen from here.
                Case "Back Darts"
                    If udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or _
                        udtStyleText.UStyle = "Kimono" Or _
                        udtStyleText.UStyle = "Peasant" Or _
                        udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    End If
                ' After the count of front torso darts, the chain resumes at the back count. It
                ' also ends at "Train Style" without a fallback.
                Case "Number Front Torso Darts"
                    If udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or _
                        udtStyleText.UStyle = "Kimono" Or _
                        udtStyleText.UStyle = "Peasant" Or _
                        udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    End If
                ' This branch and the two neckline branches after it extend the torso chain by one
                ' test, to "Pleats", but still have no Else. They never pick "Integrated Pocket"
                ' or toggle navNext and navDraft.
                Case "Number Back Torso Darts"
                    If udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or _
                        udtStyleText.UStyle = "Kimono" Or _
                        udtStyleText.UStyle = "Peasant" Or _
                        udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    End If
                ' "Front Neckline" leads to "Back Neckline" only when back neckline options exist.
                ' Otherwise it moves to the closures.
                Case "Front Neckline"
                    If udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or _
                        udtStyleText.UStyle = "Kimono" Or _
                        udtStyleText.UStyle = "Peasant" Or _
                        udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    End If
                ' The back neckline is the last torso screen before the closures. The chain ends
                ' at "Pleats".
                Case "Back Neckline"
                    If udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or _
                        udtStyleText.UStyle = "Kimono" Or _
                        udtStyleText.UStyle = "Peasant" Or _
                        udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    End If
                ' The closure branches use the full generic chain, including the Else that ends
                ' the sequence. This is the only place where "Corset 5" finishes: it walks the
                ' generic chain like any other style, and when "Back Closure" follows "Front
                ' Closure" for it, that becomes its last screen.
                Case "Front Closure"
                    If udtCount.BClosure Then
                        'NEXT Icon MUST be turned on for this!!!!!!!!!
                        gsCurrentNav = "Back Closure"
                        ' Only "Corset 5" is tested here. Other styles that come through "Front
                        ' Closure" to "Back Closure" keep navNext as it was and continue later
                        ' from the "Back Closure" branch.
                        If udtStyleText.UStyle = "Corset 5" Then
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        End If
                    ElseIf udtCount.WaistFit Then
                        ' Without a back closure, waist fit is next, followed by the same order as
                        ' in the generic chain.
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or _
                        udtStyleText.UStyle = "Kimono" Or _
                        udtStyleText.UStyle = "Peasant" Or _
                        udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        ' Pleats and the type-dependent length screens appear here, which is why
                        ' this branch can end at "Integrated Pocket" while the dart and neckline
                        ' branches cannot.
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = 4 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = 7 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        'NEXT Icon MUST be turned on for this!!!!!!!!!
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' "Back Closure" does not recheck the style name. If it is reached for a corset or
                ' "Victorian" style, it continues with the waist, sleeve and hem chain like any
                ' other style, and the Else always supplies a final name.
                Case "Back Closure"
                    If udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or _
                        udtStyleText.UStyle = "Kimono" Or _
                        udtStyleText.UStyle = "Peasant" Or _
                        udtStyleText.UStyle = "Warm Up" Then
                        ' The four style names again go to "Sleeve Length" ahead of the
                        ' SleeveStyle test.
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = 4 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = 7 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        'NEXT Icon MUST be turned on for this!!!!!!!!!
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Only the sleeve tests and later ones remain after waist fit. The chain runs down
                ' to the type-dependent lengths and the final screen.
                Case "Waist Fit"
                    If udtStyleText.UStyle = "Dolman" Or _
                        udtStyleText.UStyle = "Kimono" Or _
                        udtStyleText.UStyle = "Peasant" Or _
                        udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = 4 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = 7 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        'NEXT Icon MUST be turned on for this!!!!!!!!!
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' The sleeve branches follow a longer order: length, hem shape, cuff, placket,
                ' then collar, roll, shawl, lapel and linings, then the hem, train and pleats.
                ' This branch has no jacket or sheath length tests, so a type 4 or type 7 garment
                ' that passes through "Sleeve Style" ends at "Integrated Pocket" without a length
                ' screen.
                Case "Sleeve Style"
                    If udtCount.SleeveLenOption Then
                        ' Sleeve length is offered after sleeve style only when
                        ' udtCount.SleeveLenOption is set. The four named styles reach "Sleeve
                        ' Length" directly from the torso branches instead.
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveHemShape Then
                        gsCurrentNav = "Sleeve Hemline Shape"
                    ElseIf udtCount.SleeveCuff Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.SleevePlacket Then
                        gsCurrentNav = "Sleeve Placket"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.Linings Then
                        ' "Facings and Lining" appears only in the sleeve and collar branches. The
                        ' torso branches jump from "Collar Style" onward through the collar
                        ' branch, which includes this test.
                        gsCurrentNav = "Facings and Lining"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        'NEXT Icon MUST be turned on for this!!!!!!!!!
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Same order as "Sleeve Style" without the length test. It ends with pleats and
                ' then the final screen, and has no length screens.
                Case "Sleeve Length"
                    If udtCount.SleeveHemShape Then
                        gsCurrentNav = "Sleeve Hemline Shape"
                    ElseIf udtCount.SleeveCuff Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.SleevePlacket Then
                        gsCurrentNav = "Sleeve Placket"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.Linings Then
                        gsCurrentNav = "Facings and Lining"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        'NEXT Icon MUST be turned on for this!!!!!!!!!
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' From the sleeve hem shape onward, the sleeve branches no longer test Pleats. If
                ' TrainStyle has no options, the next screen is "Integrated Pocket", even when
                ' pleat options exist.
                Case "Sleeve Hemline Shape"
                    If udtCount.SleeveCuff Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.SleevePlacket Then
                        gsCurrentNav = "Sleeve Placket"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.Linings Then
                        gsCurrentNav = "Facings and Lining"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        'NEXT Icon MUST be turned on for this!!!!!!!!!
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' The cuff branch has the same shape as the hem shape branch, one test shorter.
                ' There is no Pleats test and no length test before the final screen.
                Case "Sleeve Cuff"
                    If udtCount.SleevePlacket Then
                        gsCurrentNav = "Sleeve Placket"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.Linings Then
                        gsCurrentNav = "Facings and Lining"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        'NEXT Icon MUST be turned on for this!!!!!!!!!
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' After the placket, the collar tests come next. The chain still has no Pleats or
                ' length tests before "Integrated Pocket".
                Case "Sleeve Placket"
                    If udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.Linings Then
                        gsCurrentNav = "Facings and Lining"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        'NEXT Icon MUST be turned on for this!!!!!!!!!
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' "Collar Style" restores the complete tail: pleats and the type-dependent jacket
                ' or sheath length, then the final screen. Torso branches that pass through here
                ' can still reach "Jacket Length" or "Sheath Length".
                Case "Collar Style"
                    If udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.Linings Then
                        gsCurrentNav = "Facings and Lining"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = 4 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = 7 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        'NEXT Icon MUST be turned on for this!!!!!!!!!
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' The roll type leads to the shawl or lapel screen when either has options, then
                ' continues with the same complete tail as "Collar Style".
                Case "Collar Roll Type"
                    If udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.Linings Then
                        gsCurrentNav = "Facings and Lining"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = 4 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = 7 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        'NEXT Icon MUST be turned on for this!!!!!!!!!
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' The shawl and lapel screens share one branch. It goes linings, hem, train, then
                ' the final screen, and does not test Pleats or the lengths.
                Case "Shawl Collar Style", "Lapel Style"
                    If udtCount.Linings Then
                        gsCurrentNav = "Facings and Lining"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        'NEXT Icon MUST be turned on for this!!!!!!!!!
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' After facings and lining, only the hem, train, pleat and length screens remain,
                ' followed by the final step.
                Case "Facings and Lining"
                    If udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = 4 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = 7 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        'NEXT Icon MUST be turned on for this!!!!!!!!!
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' The hem sub-chain: sweep, shape, treatment, train, then pleats and length. Every
                ' hem branch ends with the Else, so it always moves on.
                Case "Hemline Sweep"
                    If udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = 4 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = 7 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        'NEXT Icon MUST be turned on for this!!!!!!!!!
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' The treatment test still needs udtStyle.HemShape = 1. Example: leaving "Hem
                ' Shape" with a shape value of 3 skips "Hemline Treatment" and tests TrainStyle
                ' next.
                Case "Hem Shape"
                    If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = 4 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = 7 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        'NEXT Icon MUST be turned on for this!!!!!!!!!
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' After the treatment, only train, pleats and lengths remain.
                Case "Hemline Treatment"
                    If udtCount.TrainStyle Then
                        gsCurrentNav = "Train Style"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = 4 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = 7 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        'NEXT Icon MUST be turned on for this!!!!!!!!!
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' This branch tests the chosen train in udtStyle, not udtCount. Example:
                ' TrainStyle = 2 leads to "Train Waist", while 0 or a negative value skips it and
                ' tests Pleats.
                Case "Train Style"
                    If udtStyle.TrainStyle > 0 Then
                        gsCurrentNav = "Train Waist"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = 4 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = 7 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        'NEXT Icon MUST be turned on for this!!!!!!!!!
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' The train waist screen leads to pleats, the type-dependent length, or the final
                ' screen.
                Case "Train Waist"
                    If udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = 4 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = 7 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        'NEXT Icon MUST be turned on for this!!!!!!!!!
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' After pleats, only the type-dependent length screen can come before the end.
                ' Example: type 7 with SheathLenOption set gives "Sheath Length"; type 5 gives
                ' "Integrated Pocket".
                Case "Pleats"
                    If giGarmentType = 4 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = 7 And udtCount.SheathLenOption Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        'NEXT Icon MUST be turned on for this!!!!!!!!!
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Both length screens always lead to the final screen, with no further tests.
                Case "Jacket Length"
                    gsCurrentNav = "Integrated Pocket"
                    'NEXT Icon MUST be turned on for this!!!!!!!!!
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ' Same final step as "Jacket Length", for garment type 7.
                Case "Sheath Length"
                    gsCurrentNav = "Integrated Pocket"
                    'NEXT Icon MUST be turned on for this!!!!!!!!!
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ' Any other name, including "Integrated Pocket" itself and any name not listed
                ' above, leads to the final screen again, so calling once more at the end keeps
                ' the same name and the same button states.
                Case Else
                    gsCurrentNav = "Integrated Pocket"
                    'NEXT Icon MUST be turned on for this!!!!!!!!!
                    navNext.Enabled = False
                    navDraft.Enabled = True
            End Select

            ' gsPreviousNav receives the newly chosen screen, not the one just left, so after this
            ' line both globals hold the same name.
            gsPreviousNav = gsCurrentNav
            ' The chosen name is recorded in giNavigation at index giNavFlag. This method never
            ' changes giNavFlag, so the caller must point it at the right slot. An index outside
            ' the array throws here and goes to the Catch after gsCurrentNav and gsPreviousNav
            ' have already changed.
            giNavigation(giNavFlag) = gsPreviousNav
        Catch ex As Exception
            ' Taking the method name by reflection labels the report with this method's own name,
            ' so the call below stays correct if it is copied into another method.
            Dim stMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            ' GeneralError receives the name and the exception. This method does not rethrow, so
            ' the caller continues with whatever state was set before the failure.
            GeneralError(stMethodName, ex)
        End Try
    End Sub

End Module
