' Moves a sequence of style pages forward by one step. It takes the name of the current page from
' gsCurrentNav, picks the name of the next page and writes it back to the same variable. The
' choice reads shared flags in udtCount that mark which pages apply, along with selections held in
' udtStyle, udtStyleText and giGarmentType, and takes the first applicable page in a fixed order.
' When no later page applies, it lands on "Integrated Pocket" and swaps the enabled state of
' navNext and navDraft. The chosen page is then copied to gsPreviousNav and recorded in
' giNavigation at the index giNavFlag.
Imports DevExpress.XtraBars
Imports RenroRen.modStructures
Imports DevExpress.XtraEditors
Imports Microsoft.VisualBasic.CompilerServices

Partial Module modVELSANIASetNavigationItems

#Region "Navigation"
    ''' <summary>
    ''' Each call moves exactly one step. All selection flags must already be set before the call,
    ''' because every branch reads them and none of them is changed here. Outside the error path,
    ''' this routine writes only gsCurrentNav, gsPreviousNav, one giNavigation entry and, on
    ''' reaching the final page, the Enabled state of navNext and navDraft.
    ''' </summary>
    Friend Sub VELSANIAGetTopsCurrentNavItem()

        ' Every step, including the bookkeeping after the Select, sits inside one Try. A failure
        ' anywhere is therefore reported through GeneralError and does not reach the caller.
        Try

            ' Case labels are matched against the exact text of the page name. The strings
            ' assigned in each branch must match a label here character for character. A name that
            ' matches no label falls to Case Else and jumps straight to "Integrated Pocket".
            Select Case gsCurrentNav
                ' From the opening "Style" page, the next page depends first on the style name in
                ' udtStyleText and only then on the first page flag that is set.
                Case "Style"
                    ' Dolman and Kimono share one underarm page and Peplum has its own. Every
                    ' other style walks the general flag chain in Case Else.
                    Select Case udtStyleText.UStyle
                        ' Both Dolman and Kimono lead to the same underarm page. From there the
                        ' chain skips ahead to the dart pages, so these styles never reach the
                        ' center back or yoke pages.
                        Case "Dolman", "Kimono"
                            gsCurrentNav = "Kimono/Dolman Underarm Style"
                        ' Peplum goes to its own page, which can then offer Belt Style before the
                        ' dart pages.
                        Case "Peplum"
                            gsCurrentNav = "Peplum Style"
                        Case Else
                            ' The center back page is offered only when giGarmentType is 4 and its
                            ' flag is set. Each ElseIf below is reached only when every earlier
                            ' test failed, so the order of these tests is the order of the pages.
                            ' To insert a page, add its test at the matching position in every
                            ' case that can come before it.
                            If giGarmentType = 4 And udtCount.CbBackStyle = True Then
                                gsCurrentNav = "Center Back Style"
                            ElseIf udtCount.Yoke = True Then
                                gsCurrentNav = "Yokes"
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
                            ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
                                gsCurrentNav = "Sleeve Length"
                            ElseIf udtCount.SleeveStyle = True Then
                                gsCurrentNav = "Sleeve Style"
                            ElseIf udtCount.CollarStyle = True Then
                                gsCurrentNav = "Collar Style"
                            ElseIf udtCount.HemlineSweep = True Then
                                gsCurrentNav = "Hemline Sweep"
                            ElseIf udtCount.HemShape = True Then
                                gsCurrentNav = "Hem Shape"
                            ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                                gsCurrentNav = "Hemline Treatment"
                            ElseIf udtCount.Pleats = True Then
                                gsCurrentNav = "Pleats"
                            ElseIf giGarmentType = 4 And udtCount.SheathLenOption = True Then
                                gsCurrentNav = "Jacket Length"
                            Else
                                gsCurrentNav = "Integrated Pocket"
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                    End Select
                ' Center Back Style goes to Yoke Seam when a front or back yoke was chosen in
                ' udtStyle, not through the Yokes page flag. Otherwise it follows the same chain
                ' as the Style page, minus the center back and yoke checks.
                Case "Center Back Style"
                    If udtStyle.FYoke = True Or udtStyle.BYoke = True Then
                        gsCurrentNav = "Yoke Seam"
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
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = 4 And udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Jacket Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' After the Yokes page, the yoke seam page follows only if a front or back yoke is
                ' set in udtStyle. This chain stops at Hemline Sweep and has no Else. When none of
                ' its tests pass, gsCurrentNav keeps the value "Yokes" and navNext and navDraft
                ' are left untouched.
                Case "Yokes"
                    If udtStyle.FYoke = True Or udtStyle.BYoke = True Then
                        gsCurrentNav = "Yoke Seam"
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
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    End If
                ' Yoke Seam resumes the chain at the dart pages. Like Yokes, it ends at Hemline
                ' Sweep without a fallback, so with no flag set the page name stays "Yoke Seam".
                Case "Yoke Seam"
                    If udtCount.FDarts = True Then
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
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    End If
                ' The Dolman and Kimono underarm page continues with the same short chain, ending
                ' at Hemline Sweep. It has no sleeve or collar test and no fallback, so the name
                ' is left unchanged if nothing applies.
                Case "Kimono/Dolman Underarm Style"
                    If udtCount.FDarts = True Then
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
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    End If
                ' Peplum styles get a Belt Style page when udtStyle has a belted front or back.
                ' Otherwise the same chain from the dart pages to Hemline Sweep applies, again
                ' with no fallback.
                Case "Peplum Style"
                    If udtStyle.BeltedFront = True Or udtStyle.BeltedBack = True Then
                        gsCurrentNav = "Belt Style"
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
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    End If
                ' Belt Style and Midriff Style share one branch, so both continue to the dart
                ' pages. Changing this chain changes the order after both pages.
                Case "Belt Style", "Midriff Style"
                    If udtCount.FDarts = True Then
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
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    End If
                ' A strapless styleline goes to Midriff Style when udtStyle.ULength equals 2.
                ' Otherwise it skips all dart and neckline pages and starts at the closure pages.
                ' For example, with ULength 2 the next call, from Midriff Style, reaches the dart
                ' pages through the shared Belt/Midriff branch.
                Case "Strapless Styleline"
                    If udtStyle.ULength = 2 Then
                        gsCurrentNav = "Midriff Style"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure = True Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    End If
                ' From Front Darts the chain resumes at Back Darts. This chain has no Pleats or
                ' Jacket Length test, so when Hemline Treatment does not apply it falls straight
                ' to Integrated Pocket, even if the Pleats flag is set.
                Case "Front Darts"
                    If udtCount.BDarts = True Then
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
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                    'END OF Case "Front Darts"
                Case "Back Darts"
                    ' Back Darts follows the same chain as Front Darts from the torso dart pages
                    ' on, and likewise has no Pleats or Jacket Length test. For example, with
                    ' NumFTorsoDarts and NumBTorsoDarts false and FNeck true, the next page is
                    ' Front Neckline.
                    If udtCount.NumFTorsoDarts = True Then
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
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' This chain also has no Pleats test, while the Number Back Torso Darts chain just
                ' below has one. With only the Pleats flag set, this page goes to Integrated
                ' Pocket, but the back torso darts page goes to Pleats.
                Case "Number Front Torso Darts"
                    If udtCount.NumBTorsoDarts = True Then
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
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                    ' END OF Case "Number Front Torso Darts"
                Case "Number Back Torso Darts"
                    ' From Number Back Torso Darts through Back Closure, the chains include Pleats
                    ' after Hemline Treatment but no Jacket Length test. For example, with only
                    ' SheathLenOption set on garment type 4, the next page from any of them is
                    ' Integrated Pocket.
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
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                    ' END OF Case "Number Back Torso Darts"
                Case "Front Neckline"
                    ' Front Neckline resumes at Back Neckline. The rest of its chain matches the
                    ' one from Number Back Torso Darts.
                    If udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure = True Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                    ' END OF Case "Front Neckline"
                Case "Back Neckline"
                    ' Back Neckline moves on to the closure pages, front before back, each gated
                    ' by its own flag.
                    If udtCount.UClosure = True Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure = True Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                    ' END OF Case "Back Neckline"
                Case "Front Closure"
                    ' Front Closure goes to Back Closure when that page applies. Otherwise it
                    ' joins the waist, sleeve, collar and hem part of the chain.
                    If udtCount.BClosure = True Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                    ' END OF Case "Front Closure"
                Case "Back Closure"
                    ' Back Closure starts the chain at Waist Fit. Pleats is the last optional page
                    ' before Integrated Pocket.
                    If udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                    ' END OF Case "Back Closure"
                Case "Waist Fit"
                    ' Unlike the closure pages, Waist Fit's chain checks Jacket Length after
                    ' Pleats. With giGarmentType 4, SheathLenOption set and no sleeve, collar, hem
                    ' or pleat page applying, the next page is Jacket Length.
                    If udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = 4 And udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Jacket Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                    ' END OF Case "Waist Fit"
                Case "Sleeve Style"
                    ' From Sleeve Style, the sleeve pages come in the order length, hemline shape,
                    ' cuff, placket, each chosen by its own flag. Here Sleeve Length depends on
                    ' SleeveLenOption, not on the style name.
                    If udtCount.SleeveLenOption = True Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveHemShape = True Then
                        gsCurrentNav = "Sleeve Hemline Shape"
                    ElseIf udtCount.SleeveCuff = True Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.SleevePlacket = True Then
                        gsCurrentNav = "Sleeve Placket"
                    ElseIf udtCount.CollarStyle = True Then
                        ' After the sleeve pages come the collar pages, then Facings and Lining,
                        ' then the hem pages.
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.CollarRollType = True Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType = True Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle = True Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.Linings = True Then
                        gsCurrentNav = "Facings and Lining"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                    ' END OF Case "Sleeve Style"
                Case "Sleeve Length"
                    ' Sleeve Length continues with the same sleeve, collar, lining and hem chain,
                    ' starting at Sleeve Hemline Shape. Dolman, Kimono and Peasant also land on
                    ' Sleeve Length by the style-name route, so they too go on to any later sleeve
                    ' pages whose flags are set.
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
                    ElseIf udtCount.Linings = True Then
                        gsCurrentNav = "Facings and Lining"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                    ' END OF Case "Sleeve Length"
                Case "Sleeve Hemline Shape"
                    ' Sleeve Hemline Shape stops at Hemline Treatment and has no fallback. With no
                    ' later flag set, or with the treatment flag set but HemShape not 1, the name
                    ' stays "Sleeve Hemline Shape".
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
                    ElseIf udtCount.Linings = True Then
                        gsCurrentNav = "Facings and Lining"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    End If
                    ' END OF Case "Sleeve Hemline Shape"
                Case "Sleeve Cuff"
                    ' Sleeve Cuff goes to the placket page next. Its chain has no Pleats test and
                    ' ends with Jacket Length before the final page.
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
                    ElseIf udtCount.Linings = True Then
                        gsCurrentNav = "Facings and Lining"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf giGarmentType = 4 And udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Jacket Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                    ' END OF Case "Sleeve Cuff"
                Case "Sleeve Placket"
                    ' Sleeve Placket leads into the collar pages. Like Sleeve Cuff, it has no
                    ' Pleats test.
                    If udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.CollarRollType = True Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType = True Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle = True Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.Linings = True Then
                        gsCurrentNav = "Facings and Lining"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf giGarmentType = 4 And udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Jacket Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                    ' END OF Case "Sleeve Placket"
                Case "Collar Style"
                    ' From Collar Style, the chain moves through the collar sub-pages and linings,
                    ' then goes to Hem Shape without a Hemline Sweep test. It is also the only
                    ' case that offers Sheath Length, for giGarmentType 7 with SheathLenOption
                    ' set. Garment type 4 with the same flag gets Jacket Length instead.
                    If udtCount.CollarRollType = True Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType = True Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle = True Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.Linings = True Then
                        gsCurrentNav = "Facings and Lining"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = 4 And udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf giGarmentType = 7 And udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Sheath Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                    ' END OF Case "Collar Style"
                Case "Collar Roll Type"
                    ' Collar Roll Type follows the same order from the shawl page on. It has no
                    ' Hemline Sweep test and no Sheath Length option.
                    If udtCount.CollarShawlType = True Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle = True Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.Linings = True Then
                        gsCurrentNav = "Facings and Lining"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = 4 And udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Jacket Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                    ' END OF Case "Collar Roll Type"
                Case "Shawl Collar Style", "Lapel Style"
                    ' Shawl Collar Style and Lapel Style share this branch, and both go to Facings
                    ' and Lining when linings apply. Unlike the two collar cases above, this chain
                    ' does test Hemline Sweep.
                    If udtCount.Linings = True Then
                        gsCurrentNav = "Facings and Lining"
                    ElseIf udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = 4 And udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Jacket Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                    ' END OF Case "Shawl Collar Style", "Lapel Style"
                Case "Facings and Lining"
                    ' From Facings and Lining, the Jacket Length test comes before Pleats, the
                    ' reverse of the other chains. With garment type 4, SheathLenOption and Pleats
                    ' all set, this page goes to Jacket Length. Because Jacket Length always leads
                    ' to Integrated Pocket, Pleats is not reached after that.
                    If udtCount.HemlineSweep = True Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf giGarmentType = 4 And udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Jacket Length"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                    ' END OF Case "Facings and Lining"
                Case "Hemline Sweep"
                    ' Hemline Sweep leads to the hem shape and treatment pages, then to the
                    ' optional Pleats and Jacket Length pages.
                    If udtCount.HemShape = True Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = 4 And udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Jacket Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                    ' END OF Case "Hemline Sweep"
                Case "Hem Shape"
                    ' Hemline Treatment is offered only when udtStyle.HemShape is 1 as well as its
                    ' flag being set. For example, with the flag set, HemShape at 3 and Pleats
                    ' set, the next page is Pleats.
                    If udtCount.HemlineTreatment = True And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = 4 And udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Jacket Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                    ' END OF Case "Hem Shape"
                Case "Hemline Treatment"
                    ' From Hemline Treatment, only Pleats and Jacket Length remain as possible
                    ' pages before the final one.
                    If udtCount.Pleats = True Then
                        gsCurrentNav = "Pleats"
                    ElseIf giGarmentType = 4 And udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Jacket Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                    ' END OF Case "Hemline Treatment"
                Case "Pleats"
                    ' After Pleats, only Jacket Length can remain, and only for garment type 4
                    ' with SheathLenOption set.
                    If giGarmentType = 4 And udtCount.SheathLenOption = True Then
                        gsCurrentNav = "Jacket Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                    ' END OF Case "Pleats"
                Case "Jacket Length"
                    ' Jacket Length always leads to the final page, whatever flags are set.
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                    ' END OF Case "Jacket Length"
                Case Else
                    ' Any page name not listed above falls here and resolves to the final page.
                    ' That includes "Integrated Pocket" itself, so calling again on the last page
                    ' leaves it there with navNext off. "Sheath Length" has no label of its own
                    ' either, so it ends here too.
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                    ' END OF Select Case gsCurrentNav
            End Select
            ' gsPreviousNav receives the page just chosen, not the page the call started from, so
            ' after the call both variables hold the same name.
            gsPreviousNav = gsCurrentNav
            ' The new page name is stored in giNavigation at the index giNavFlag, which this
            ' routine reads but never changes. If giNavFlag is the same on two calls, the second
            ' call overwrites the first entry. Because this store runs after gsCurrentNav was
            ' updated, a failure here leaves the page already moved.
            giNavigation(giNavFlag) = gsPreviousNav

        Catch ex As Exception

            ' The exception is not rethrown, so the caller continues with whatever page
            ' gsCurrentNav held when the failure occurred.
            Dim strProcName As String
            ' The routine's name is read through reflection, so the name passed to GeneralError
            ' follows any rename of this method.
            strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(strProcName, ex)

        End Try

    End Sub

#End Region

End Module
