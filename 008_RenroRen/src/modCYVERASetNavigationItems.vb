''' <summary>
''' Steps a garment-design wizard forward by one page. Each routine reads the current page name from
''' gsCurrentNav and walks a fixed priority list of later pages. It writes back the first page whose
''' udtCount member allows it, sometimes also testing udtStyle, udtStyleText or giGarmentType. There
''' is one routine each for tops, jumpsuits, pants and a fitting garment, and the routines only read
''' those option structures, so they must already describe the current design. When a routine
''' chooses its final page it sets navNext.Enabled to False and navDraft.Enabled to True. After a
''' pass that raises no exception, each routine copies the chosen page into gsPreviousNav and into
''' giNavigation at index giNavFlag.
''' </summary>
Module modCYVERASetNavigationItems
    ''' <summary>
    ''' Moves the tops wizard from the page named in gsCurrentNav to the next page that applies.
    ''' Each Case lists the later pages in one fixed order and takes the first whose condition
    ''' holds, so a page's place in these ElseIf chains is its place in the wizard. Adding a page
    ''' means adding it to the chain of every earlier Case. Chains that fall back to Integrated
    ''' Pocket also switch the two buttons; chains without an Else leave gsCurrentNav and both
    ''' buttons unchanged when nothing matches.
    ''' </summary>
    Friend Sub CYVERAGetTopsCurrentNavItem()

        ' Matching is on the full page-name text, so each label must be spelled exactly like the
        ' names assigned in the branches. Any name with no Case of its own falls to Case Else,
        ' including Train Style (which this method can assign) and Integrated Pocket itself.
        Select Case gsCurrentNav
            Case "Style"
                ' On the Style page the next step depends first on the style text. Dolman and
                ' Kimono share the underarm page, Peplum has its own page, and only other styles
                ' enter the long flag chain in Case Else.
                Select Case udtStyleText.UStyle
                    Case "Dolman", "Kimono"
                        gsCurrentNav = "Kimono/Dolman Underarm Style"
                    Case "Peplum"
                        gsCurrentNav = "Peplum Style"
                    Case Else
                        ' The center-back page is offered only when giGarmentType equals 4 and its
                        ' udtCount member is set. VB's And evaluates both sides, so both values
                        ' are read on every pass even when the comparison already fails.
                        If giGarmentType = 4 And udtCount.CbBackStyle Then
                            gsCurrentNav = "Center Back Style"
                        ElseIf udtCount.Yoke Then
                            gsCurrentNav = "Yokes"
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
                        ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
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
                        ElseIf giGarmentType = 4 And udtCount.SheathLenOption Then
                            gsCurrentNav = "Jacket Length"
                        Else
                            ' When no earlier page applies, the wizard lands on Integrated Pocket.
                            ' Next is switched off and Draft on, so this is the end of the tops
                            ' sequence from the Style page.
                            gsCurrentNav = "Integrated Pocket"
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        End If
                End Select

            ' After Center Back Style the yoke test reads udtStyle.FYoke and udtStyle.BYoke rather
            ' than udtCount.Yoke, and goes straight to Yoke Seam. The Yokes page itself is not
            ' offered from here. The rest of this chain matches the Style branch, including the
            ' Jacket Length test and the Integrated Pocket fallback.
            Case "Center Back Style"
                If udtStyle.FYoke Or udtStyle.BYoke Then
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
                ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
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
                ElseIf giGarmentType = 4 And udtCount.SheathLenOption Then
                    gsCurrentNav = "Jacket Length"
                Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                End If

            ' From Yokes the list has no sleeve, collar, hem shape or hemline treatment pages and
            ' ends at Hemline Sweep with no Else. If no listed member is set, gsCurrentNav keeps
            ' Yokes, the buttons are untouched, and the same name is stored again in gsPreviousNav
            ' and giNavigation below.
            Case "Yokes"
                ' The same udtStyle yoke values as in the Center Back Style case decide whether
                ' Yoke Seam comes next.
                If udtStyle.FYoke Or udtStyle.BYoke Then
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
            ' Yoke Seam continues with the shortened list used by Yokes, starting at the darts,
            ' and likewise has no Else fallback.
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
            ' Kimono/Dolman Underarm Style and Peplum Style below use the same shortened list:
            ' darts, necklines, closures, waist fit, then Hemline Sweep. With no Else, when none
            ' applies the page name is left as it was.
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
            ' A peplum top that has none of these members set stays on Peplum Style across calls,
            ' because no branch here reaches Integrated Pocket.
            Case "Peplum Style"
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
            ' From Front Darts the chain includes the sleeve, collar and hem pages again but stops
            ' at Hemline Treatment. Jacket Length and Pleats are not listed and there is no Else,
            ' so gsCurrentNav stays Front Darts if nothing matches.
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
                ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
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
                End If
            ' Back Darts follows the Front Darts pattern, starting one step further down the list
            ' and ending without an Else.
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
                ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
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
                End If
            ' Number Front Torso Darts moves on to the back count or further. Like the dart pages,
            ' it has no Else, so with no later member set the page name is kept.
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
                ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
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
                End If
            ' Number Back Torso Darts starts at the necklines and is the last page in this method
            ' whose chain has no fallback.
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
                ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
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
                End If
            ' From Front Neckline on, each Case in this method either ends its chain in an Else
            ' that falls back to Integrated Pocket or sets that page directly.
            Case "Front Neckline"
                If udtCount.BNeck Then
                    gsCurrentNav = "Back Neckline"
                ElseIf udtCount.UClosure Then
                    gsCurrentNav = "Front Closure"
                ElseIf udtCount.BClosure Then
                    gsCurrentNav = "Back Closure"
                ElseIf udtCount.WaistFit Then
                    gsCurrentNav = "Waist Fit"
                ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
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
                Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                End If
            ' For example, on Back Neckline with UClosure, BClosure and WaistFit false, a Peasant
            ' style goes to Sleeve Length. With another style, SleeveStyle false and CollarStyle
            ' set, the result is Collar Style.
            Case "Back Neckline"
                If udtCount.UClosure Then
                    gsCurrentNav = "Front Closure"
                ElseIf udtCount.BClosure Then
                    gsCurrentNav = "Back Closure"
                ElseIf udtCount.WaistFit Then
                    gsCurrentNav = "Waist Fit"
                ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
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
                Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                End If
            ' Front Closure goes to Back Closure when that member is set. Otherwise it continues
            ' into the same sleeve, collar and hem tail as the neckline pages.
            Case "Front Closure"
                If udtCount.BClosure Then
                    gsCurrentNav = "Back Closure"
                ElseIf udtCount.WaistFit Then
                    gsCurrentNav = "Waist Fit"
                ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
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
                Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                End If
            Case "Back Closure"
                If udtCount.WaistFit Then
                    gsCurrentNav = "Waist Fit"
                ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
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
                Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                End If
            ' Unlike the neckline and closure pages before it, Waist Fit's chain also offers
            ' Jacket Length, again only when giGarmentType is 4, before the Integrated Pocket
            ' fallback.
            Case "Waist Fit"
                If udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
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
                ElseIf giGarmentType = 4 And udtCount.SheathLenOption Then
                    gsCurrentNav = "Jacket Length"
                Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                End If
            ' Sleeve Style opens the sleeve sub-pages (length, hemline shape, cuff, placket). Next
            ' come the collar pages including roll type, shawl and lapel, then Facings and Lining;
            ' none of these sub-pages appear in the earlier chains. After that it rejoins the hem
            ' pages.
            Case "Sleeve Style"
                ' Here Sleeve Length is keyed on udtCount.SleeveLenOption, whereas the earlier
                ' chains reach Sleeve Length from the style text alone.
                If udtCount.SleeveLenOption Then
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
                    gsCurrentNav = "Facings and Lining"
                ElseIf udtCount.HemlineSweep Then
                    gsCurrentNav = "Hemline Sweep"
                ElseIf udtCount.HemShape Then
                    gsCurrentNav = "Hem Shape"
                ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                    gsCurrentNav = "Hemline Treatment"
                Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                End If
            ' Sleeve Length adds Pleats after Hemline Treatment. A design with Pleats set and no
            ' later sleeve, collar, lining or hem choice therefore stops on Pleats instead of
            ' Integrated Pocket.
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
                ElseIf udtCount.Pleats Then
                    gsCurrentNav = "Pleats"
                Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                End If
            ' Each sleeve sub-page continues from the next sleeve item down the same list. For
            ' example, with only SleevePlacket and Linings set and all collar members false, the
            ' order is Sleeve Hemline Shape, then Sleeve Placket, then Facings and Lining.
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
                Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                End If
            ' Sleeve Cuff moves to Sleeve Placket or past it into the collar, lining and hem
            ' pages.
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
                Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                End If
            ' Sleeve Placket is the last sleeve page, so its list begins with the collar pages.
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
                Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                End If
            ' Collar Style goes to the collar sub-pages first, then lining and hem pages, with
            ' Pleats and Jacket Length before the fallback.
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
                ElseIf udtCount.Pleats Then
                    gsCurrentNav = "Pleats"
                ElseIf giGarmentType = 4 And udtCount.SheathLenOption Then
                    gsCurrentNav = "Jacket Length"
                Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                End If
            ' From Collar Roll Type the list skips Hemline Sweep and adds Train Style after
            ' Hemline Treatment. Train Style has no Case of its own here, so the next call from it
            ' goes through Case Else to Integrated Pocket.
            Case "Collar Roll Type"
                If udtCount.CollarShawlType Then
                    gsCurrentNav = "Shawl Collar Style"
                ElseIf udtCount.CollarLapelStyle Then
                    gsCurrentNav = "Lapel Style"
                ElseIf udtCount.Linings Then
                    gsCurrentNav = "Facings and Lining"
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
                Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                End If
            ' Shawl Collar Style and Lapel Style share one list, so both continue to Facings and
            ' Lining or the hem pages in the same way.
            Case "Shawl Collar Style", "Lapel Style"
                If udtCount.Linings Then
                    gsCurrentNav = "Facings and Lining"
                ElseIf udtCount.HemlineSweep Then
                    gsCurrentNav = "Hemline Sweep"
                ElseIf udtCount.HemShape Then
                    gsCurrentNav = "Hem Shape"
                ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                    gsCurrentNav = "Hemline Treatment"
                Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                End If
            ' Facings and Lining moves on to the hem pages and Pleats; it has no Jacket Length
            ' test.
            Case "Facings and Lining"
                If udtCount.HemlineSweep Then
                    gsCurrentNav = "Hemline Sweep"
                ElseIf udtCount.HemShape Then
                    gsCurrentNav = "Hem Shape"
                ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                    gsCurrentNav = "Hemline Treatment"
                ElseIf udtCount.Pleats Then
                    gsCurrentNav = "Pleats"
                Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                End If
            ' From Hemline Sweep the hem shape, treatment, pleats and jacket pages remain. For
            ' example, with HemShape unset, HemlineTreatment set but udtStyle.HemShape = 2, Pleats
            ' unset, giGarmentType 4 and SheathLenOption set, the result is Jacket Length.
            Case "Hemline Sweep"
                If udtCount.HemShape Then
                    gsCurrentNav = "Hem Shape"
                ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                    gsCurrentNav = "Hemline Treatment"
                ElseIf udtCount.Pleats Then
                    gsCurrentNav = "Pleats"
                ElseIf giGarmentType = 4 And udtCount.SheathLenOption Then
                    gsCurrentNav = "Jacket Length"
                Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                End If
            ' Hem Shape is the other page, besides Collar Roll Type, whose chain can choose Train
            ' Style.
            Case "Hem Shape"
                If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                    gsCurrentNav = "Hemline Treatment"
                ElseIf udtCount.TrainStyle Then
                    gsCurrentNav = "Train Style"
                ElseIf udtCount.Pleats Then
                    gsCurrentNav = "Pleats"
                ElseIf giGarmentType = 4 And udtCount.SheathLenOption Then
                    gsCurrentNav = "Jacket Length"
                Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                End If
            ' After Hemline Treatment only Pleats and Jacket Length can still come before
            ' Integrated Pocket.
            Case "Hemline Treatment"
                If udtCount.Pleats Then
                    gsCurrentNav = "Pleats"
                ElseIf giGarmentType = 4 And udtCount.SheathLenOption Then
                    gsCurrentNav = "Jacket Length"
                Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                End If
            ' Pleats can only be followed by Jacket Length or Integrated Pocket.
            Case "Pleats"
                If giGarmentType = 4 And udtCount.SheathLenOption Then
                    gsCurrentNav = "Jacket Length"
                Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                End If
            ' Jacket Length always leads to Integrated Pocket, with no member checks.
            Case "Jacket Length"
                gsCurrentNav = "Integrated Pocket"
                navNext.Enabled = False
                navDraft.Enabled = True
            ' Any other page name is sent to Integrated Pocket with Next off and Draft on. This
            ' includes Integrated Pocket itself, Train Style and Hemline Treatment's later pages.
            ' Calling again on the last page therefore repeats the same state.
            Case Else
                gsCurrentNav = "Integrated Pocket"
                navNext.Enabled = False
                navDraft.Enabled = True
        End Select

        ' gsPreviousNav is set to the page just chosen, not the page the call started from, so
        ' after this line both globals hold the same name.
        gsPreviousNav = gsCurrentNav

        ' The chosen page is also recorded in giNavigation at index giNavFlag. This method reads
        ' giNavFlag but never changes it, so another call before giNavFlag moves writes to the
        ' same slot. There is no Try here, so an index outside the array's bounds raises an
        ' exception to the caller.
        giNavigation(giNavFlag) = gsPreviousNav

    End Sub
    ''' <summary>
    ''' Steps the jumpsuit wizard using the same scheme as the tops routine. After the bodice pages
    ''' come leg pages (Pant Leg Style, Leotard Leg Style, Hemline, Pant Length) in place of the
    ''' hem, pleat and jacket pages. There are no center-back, yoke, peplum or lining pages, so
    ''' those names fall to Case Else. Leotard Leg Style is a second final page: choosing it
    ''' switches the buttons just like Integrated Pocket.
    ''' </summary>
    Friend Sub CYVERAGetJumpsuitCurrentNavItem()

        Select Case gsCurrentNav
            Case "Style"
                ' Only Dolman and Kimono are split off on the Style page. Peplum and every other
                ' style run through the member chain in Case Else.
                Select Case udtStyleText.UStyle
                    Case "Dolman", "Kimono"
                        gsCurrentNav = "Kimono/Dolman Underarm Style"
                    Case Else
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
                        ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
                            gsCurrentNav = "Sleeve Length"
                        ElseIf udtCount.SleeveStyle Then
                            gsCurrentNav = "Sleeve Style"
                        ElseIf udtCount.CollarStyle Then
                            gsCurrentNav = "Collar Style"
                        ElseIf udtCount.PantLegStyle Then
                            gsCurrentNav = "Pant Leg Style"
                        ElseIf udtCount.LeotardLegStyle Then
                            gsCurrentNav = "Leotard Leg Style"
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        ElseIf udtCount.HemlineTreatment Then
                            gsCurrentNav = "Hemline"
                        ElseIf udtCount.PantLenOption Then
                            gsCurrentNav = "Pant Length"
                        Else
                            gsCurrentNav = "Integrated Pocket"
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        End If
                End Select


            ' For kimono and dolman jumpsuits the chain skips the Sleeve Length test and goes from
            ' Waist Fit to Sleeve Style. It has no Else, so with nothing set gsCurrentNav stays on
            ' the underarm page.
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
                ElseIf udtCount.SleeveStyle Then
                    gsCurrentNav = "Sleeve Style"
                ElseIf udtCount.CollarStyle Then
                    gsCurrentNav = "Collar Style"
                ElseIf udtCount.PantLegStyle Then
                    gsCurrentNav = "Pant Leg Style"
                ElseIf udtCount.LeotardLegStyle Then
                    gsCurrentNav = "Leotard Leg Style"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ElseIf udtCount.HemlineTreatment Then
                    gsCurrentNav = "Hemline"
                ElseIf udtCount.PantLenOption Then
                    gsCurrentNav = "Pant Length"
                End If
            ' Among the page Cases in this routine, only Front Darts, Waist Fit, Shawl/Lapel, Pant
            ' Leg Style and Hemline end their chain in an Else. The other chains leave
            ' gsCurrentNav and the buttons unchanged when nothing matches.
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
                ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
                    gsCurrentNav = "Sleeve Length"
                ElseIf udtCount.SleeveStyle Then
                    gsCurrentNav = "Sleeve Style"
                ElseIf udtCount.CollarStyle Then
                    gsCurrentNav = "Collar Style"
                ElseIf udtCount.PantLegStyle Then
                    gsCurrentNav = "Pant Leg Style"
                ElseIf udtCount.LeotardLegStyle Then
                    gsCurrentNav = "Leotard Leg Style"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ElseIf udtCount.HemlineTreatment Then
                    gsCurrentNav = "Hemline"
                ElseIf udtCount.PantLenOption Then
                    gsCurrentNav = "Pant Length"
                Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                End If
            ' For example, on Back Darts take every torso-dart, neckline, closure and waist member
            ' as false, a style other than Dolman, Kimono or Peasant, and SleeveStyle, CollarStyle
            ' and PantLegStyle false. With LeotardLegStyle set, the result is Leotard Leg Style
            ' with Next disabled.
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
                ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
                    gsCurrentNav = "Sleeve Length"
                ElseIf udtCount.SleeveStyle Then
                    gsCurrentNav = "Sleeve Style"
                ElseIf udtCount.CollarStyle Then
                    gsCurrentNav = "Collar Style"
                ElseIf udtCount.PantLegStyle Then
                    gsCurrentNav = "Pant Leg Style"
                ElseIf udtCount.LeotardLegStyle Then
                    gsCurrentNav = "Leotard Leg Style"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ElseIf udtCount.HemlineTreatment Then
                    gsCurrentNav = "Hemline"
                ElseIf udtCount.PantLenOption Then
                    gsCurrentNav = "Pant Length"
                End If
            ' Number Front Torso Darts has the same tail as Back Darts, one page shorter, and no
            ' fallback.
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
                ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
                    gsCurrentNav = "Sleeve Length"
                ElseIf udtCount.SleeveStyle Then
                    gsCurrentNav = "Sleeve Style"
                ElseIf udtCount.CollarStyle Then
                    gsCurrentNav = "Collar Style"
                ElseIf udtCount.PantLegStyle Then
                    gsCurrentNav = "Pant Leg Style"
                ElseIf udtCount.LeotardLegStyle Then
                    gsCurrentNav = "Leotard Leg Style"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ElseIf udtCount.HemlineTreatment Then
                    gsCurrentNav = "Hemline"
                ElseIf udtCount.PantLenOption Then
                    gsCurrentNav = "Pant Length"
                End If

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
                ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
                    gsCurrentNav = "Sleeve Length"
                ElseIf udtCount.SleeveStyle Then
                    gsCurrentNav = "Sleeve Style"
                ElseIf udtCount.CollarStyle Then
                    gsCurrentNav = "Collar Style"
                ElseIf udtCount.PantLegStyle Then
                    gsCurrentNav = "Pant Leg Style"
                ElseIf udtCount.LeotardLegStyle Then
                    gsCurrentNav = "Leotard Leg Style"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ElseIf udtCount.HemlineTreatment Then
                    gsCurrentNav = "Hemline"
                ElseIf udtCount.PantLenOption Then
                    gsCurrentNav = "Pant Length"
                End If
            ' The neckline and closure pages below each drop the pages already passed and keep the
            ' rest of the list unchanged.
            Case "Front Neckline"
                If udtCount.BNeck Then
                    gsCurrentNav = "Back Neckline"
                ElseIf udtCount.UClosure Then
                    gsCurrentNav = "Front Closure"
                ElseIf udtCount.BClosure Then
                    gsCurrentNav = "Back Closure"
                ElseIf udtCount.WaistFit Then
                    gsCurrentNav = "Waist Fit"
                ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
                    gsCurrentNav = "Sleeve Length"
                ElseIf udtCount.SleeveStyle Then
                    gsCurrentNav = "Sleeve Style"
                ElseIf udtCount.CollarStyle Then
                    gsCurrentNav = "Collar Style"
                ElseIf udtCount.PantLegStyle Then
                    gsCurrentNav = "Pant Leg Style"
                ElseIf udtCount.LeotardLegStyle Then
                    gsCurrentNav = "Leotard Leg Style"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ElseIf udtCount.HemlineTreatment Then
                    gsCurrentNav = "Hemline"
                ElseIf udtCount.PantLenOption Then
                    gsCurrentNav = "Pant Length"
                End If
            Case "Back Neckline"
                If udtCount.UClosure Then
                    gsCurrentNav = "Front Closure"
                ElseIf udtCount.BClosure Then
                    gsCurrentNav = "Back Closure"
                ElseIf udtCount.WaistFit Then
                    gsCurrentNav = "Waist Fit"
                ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
                    gsCurrentNav = "Sleeve Length"
                ElseIf udtCount.SleeveStyle Then
                    gsCurrentNav = "Sleeve Style"
                ElseIf udtCount.CollarStyle Then
                    gsCurrentNav = "Collar Style"
                ElseIf udtCount.PantLegStyle Then
                    gsCurrentNav = "Pant Leg Style"
                ElseIf udtCount.LeotardLegStyle Then
                    gsCurrentNav = "Leotard Leg Style"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ElseIf udtCount.HemlineTreatment Then
                    gsCurrentNav = "Hemline"
                ElseIf udtCount.PantLenOption Then
                    gsCurrentNav = "Pant Length"
                End If
            Case "Front Closure"
                If udtCount.BClosure Then
                    gsCurrentNav = "Back Closure"
                ElseIf udtCount.WaistFit Then
                    gsCurrentNav = "Waist Fit"
                ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
                    gsCurrentNav = "Sleeve Length"
                ElseIf udtCount.SleeveStyle Then
                    gsCurrentNav = "Sleeve Style"
                ElseIf udtCount.CollarStyle Then
                    gsCurrentNav = "Collar Style"
                ElseIf udtCount.PantLegStyle Then
                    gsCurrentNav = "Pant Leg Style"
                ElseIf udtCount.LeotardLegStyle Then
                    gsCurrentNav = "Leotard Leg Style"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ElseIf udtCount.HemlineTreatment Then
                    gsCurrentNav = "Hemline"
                ElseIf udtCount.PantLenOption Then
                    gsCurrentNav = "Pant Length"
                End If
            Case "Back Closure"
                If udtCount.WaistFit Then
                    gsCurrentNav = "Waist Fit"
                ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
                    gsCurrentNav = "Sleeve Length"
                ElseIf udtCount.SleeveStyle Then
                    gsCurrentNav = "Sleeve Style"
                ElseIf udtCount.CollarStyle Then
                    gsCurrentNav = "Collar Style"
                ElseIf udtCount.PantLegStyle Then
                    gsCurrentNav = "Pant Leg Style"
                ElseIf udtCount.LeotardLegStyle Then
                    gsCurrentNav = "Leotard Leg Style"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ElseIf udtCount.HemlineTreatment Then
                    gsCurrentNav = "Hemline"
                ElseIf udtCount.PantLenOption Then
                    gsCurrentNav = "Pant Length"
                End If
            ' Waist Fit runs through the sleeve test, collar and leg pages and, unlike its
            ' neighbours, falls back to Integrated Pocket.
            Case "Waist Fit"
                If udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Then
                    gsCurrentNav = "Sleeve Length"
                ElseIf udtCount.SleeveStyle Then
                    gsCurrentNav = "Sleeve Style"
                ElseIf udtCount.CollarStyle Then
                    gsCurrentNav = "Collar Style"
                ElseIf udtCount.PantLegStyle Then
                    gsCurrentNav = "Pant Leg Style"
                ElseIf udtCount.LeotardLegStyle Then
                    gsCurrentNav = "Leotard Leg Style"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ElseIf udtCount.HemlineTreatment Then
                    gsCurrentNav = "Hemline"
                ElseIf udtCount.PantLenOption Then
                    gsCurrentNav = "Pant Length"
                Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                End If
            ' Sleeve Style adds the sleeve and collar sub-pages before the leg pages. As with the
            ' other sleeve and collar pages here, nothing set means the page is kept.
            Case "Sleeve Style"
                If udtCount.SleeveLenOption Then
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
                ElseIf udtCount.PantLegStyle Then
                    gsCurrentNav = "Pant Leg Style"
                ElseIf udtCount.LeotardLegStyle Then
                    gsCurrentNav = "Leotard Leg Style"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ElseIf udtCount.HemlineTreatment Then
                    gsCurrentNav = "Hemline"
                ElseIf udtCount.PantLenOption Then
                    gsCurrentNav = "Pant Length"
                End If
            ' Sleeve Length and the later sleeve pages each start one sleeve item further on and
            ' keep the same collar and leg tail.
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
                ElseIf udtCount.PantLegStyle Then
                    gsCurrentNav = "Pant Leg Style"
                ElseIf udtCount.LeotardLegStyle Then
                    gsCurrentNav = "Leotard Leg Style"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ElseIf udtCount.HemlineTreatment Then
                    gsCurrentNav = "Hemline"
                ElseIf udtCount.PantLenOption Then
                    gsCurrentNav = "Pant Length"
                End If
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
                ElseIf udtCount.PantLegStyle Then
                    gsCurrentNav = "Pant Leg Style"
                ElseIf udtCount.LeotardLegStyle Then
                    gsCurrentNav = "Leotard Leg Style"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ElseIf udtCount.HemlineTreatment Then
                    gsCurrentNav = "Hemline"
                ElseIf udtCount.PantLenOption Then
                    gsCurrentNav = "Pant Length"
                End If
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
                ElseIf udtCount.PantLegStyle Then
                    gsCurrentNav = "Pant Leg Style"
                ElseIf udtCount.LeotardLegStyle Then
                    gsCurrentNav = "Leotard Leg Style"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ElseIf udtCount.HemlineTreatment Then
                    gsCurrentNav = "Hemline"
                ElseIf udtCount.PantLenOption Then
                    gsCurrentNav = "Pant Length"
                End If
            Case "Sleeve Placket"
                If udtCount.CollarStyle Then
                    gsCurrentNav = "Collar Style"
                ElseIf udtCount.CollarRollType Then
                    gsCurrentNav = "Collar Roll Type"
                ElseIf udtCount.CollarShawlType Then
                    gsCurrentNav = "Shawl Collar Style"
                ElseIf udtCount.CollarLapelStyle Then
                    gsCurrentNav = "Lapel Style"
                ElseIf udtCount.PantLegStyle Then
                    gsCurrentNav = "Pant Leg Style"
                ElseIf udtCount.LeotardLegStyle Then
                    gsCurrentNav = "Leotard Leg Style"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ElseIf udtCount.HemlineTreatment Then
                    gsCurrentNav = "Hemline"
                ElseIf udtCount.PantLenOption Then
                    gsCurrentNav = "Pant Length"
                End If
            ' Collar Style goes through the roll, shawl and lapel pages before the leg pages.
            Case "Collar Style"
                If udtCount.CollarRollType Then
                    gsCurrentNav = "Collar Roll Type"
                ElseIf udtCount.CollarShawlType Then
                    gsCurrentNav = "Shawl Collar Style"
                ElseIf udtCount.CollarLapelStyle Then
                    gsCurrentNav = "Lapel Style"
                ElseIf udtCount.PantLegStyle Then
                    gsCurrentNav = "Pant Leg Style"
                ElseIf udtCount.LeotardLegStyle Then
                    gsCurrentNav = "Leotard Leg Style"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ElseIf udtCount.HemlineTreatment Then
                    gsCurrentNav = "Hemline"
                ElseIf udtCount.PantLenOption Then
                    gsCurrentNav = "Pant Length"
                End If
            ' From Collar Roll Type the leotard step is not tested. With PantLegStyle false, the
            ' chain goes to Hemline or Pant Length even when LeotardLegStyle is set, and with none
            ' of them set the page is left unchanged.
            Case "Collar Roll Type"
                If udtCount.CollarShawlType Then
                    gsCurrentNav = "Shawl Collar Style"
                ElseIf udtCount.CollarLapelStyle Then
                    gsCurrentNav = "Lapel Style"
                ElseIf udtCount.PantLegStyle Then
                    gsCurrentNav = "Pant Leg Style"
                ElseIf udtCount.HemlineTreatment Then
                    gsCurrentNav = "Hemline"
                ElseIf udtCount.PantLenOption Then
                    gsCurrentNav = "Pant Length"
                End If

            ' Shawl Collar Style and Lapel Style share a list that goes straight to the leg pages
            ' and falls back to Integrated Pocket.
            Case "Shawl Collar Style", "Lapel Style"
                If udtCount.PantLegStyle Then
                    gsCurrentNav = "Pant Leg Style"
                ElseIf udtCount.LeotardLegStyle Then
                    gsCurrentNav = "Leotard Leg Style"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ElseIf udtCount.HemlineTreatment Then
                    gsCurrentNav = "Hemline"
                ElseIf udtCount.PantLenOption Then
                    gsCurrentNav = "Pant Length"
                Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                End If
            ' Pant Leg Style goes to Hemline, then Pant Length, then Integrated Pocket; the
            ' leotard page is not offered after it.
            Case "Pant Leg Style"
                If udtCount.HemlineTreatment Then
                    gsCurrentNav = "Hemline"
                ElseIf udtCount.PantLenOption Then
                    gsCurrentNav = "Pant Length"
                Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                End If
            ' Leotard Leg Style keeps its own name and re-applies the button state, so further
            ' calls from this page do not advance.
            Case "Leotard Leg Style"
                gsCurrentNav = "Leotard Leg Style"
                navNext.Enabled = False
                navDraft.Enabled = True
            ' The jumpsuit Hemline page leads only to Pant Length or the final page.
            Case "Hemline"
                If udtCount.PantLenOption Then
                    gsCurrentNav = "Pant Length"
                Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                End If
            ' Pant Length always ends the jumpsuit sequence at Integrated Pocket.
            Case "Pant Length"
                gsCurrentNav = "Integrated Pocket"
                navNext.Enabled = False
                navDraft.Enabled = True
            ' Any unlisted name, including Integrated Pocket and the tops-only pages, is set to
            ' Integrated Pocket with Next off.
            Case Else
                gsCurrentNav = "Integrated Pocket"
                navNext.Enabled = False
                navDraft.Enabled = True
        End Select

        ' This runs for every Case, including those that left gsCurrentNav unchanged, so an
        ' unchanged page is recorded again in both places.
        gsPreviousNav = gsCurrentNav

        giNavigation(giNavFlag) = gsPreviousNav

    End Sub
    ''' <summary>
    ''' Steps the pants wizard through Dart Style, Waistline, Closure, Pant Leg Style, the front and
    ''' back waist-dart counts, Hemline and Pant Length, then Integrated Pocket. Every chain here
    ''' ends in an Else, so each call assigns a page. The whole body sits in a Try, so an exception
    ''' is passed to GeneralError with this method's name.
    ''' </summary>
    Friend Sub CYVERAGetPantsCurrentNavItem()
        ' If any step throws, the assignments that follow it are skipped. gsCurrentNav may then
        ' already hold the new page while gsPreviousNav and giNavigation have not been updated.
        Try
            Select Case gsCurrentNav
                Case "Style"
                    ' The Style page starts the full pants chain; with every member false the
                    ' result is Integrated Pocket.
                    If udtCount.LDarts Then
                        gsCurrentNav = "Dart Style"
                    ElseIf udtCount.LWaist Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.LClosure Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.PantLegStyle Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyle.LWaist <> 3 And udtStyle.LWaist <> 7 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyle.LWaist <> 3 And udtStyle.LWaist <> 7 Then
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

                ' Dart Style's list has no waist-dart count pages. From here a design goes to
                ' Waistline, Closure, Pant Leg Style, Hemline or Pant Length, never to either
                ' waist-dart count page on this step.
                Case "Dart Style"
                    If udtCount.LWaist Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.LClosure Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.PantLegStyle Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline"
                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Waistline continues with closure and leg style, then the dart counts, then
                ' hemline and length.
                Case "Waistline"
                    If udtCount.LClosure Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.PantLegStyle Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyle.LWaist <> 3 And udtStyle.LWaist <> 7 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyle.LWaist <> 3 And udtStyle.LWaist <> 4 Then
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

                ' Closure uses the same front and back LWaist exclusions as Waistline.
                Case "Closure"
                    If udtCount.PantLegStyle Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyle.LWaist <> 3 And udtStyle.LWaist <> 7 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyle.LWaist <> 3 And udtStyle.LWaist <> 4 Then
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

                ' After Pant Leg Style only the dart counts, Hemline and Pant Length remain before
                ' Integrated Pocket.
                Case "Pant Leg Style"
                    If udtCount.NumFWaistDarts And udtStyle.LWaist <> 3 And udtStyle.LWaist <> 7 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyle.LWaist <> 3 And udtStyle.LWaist <> 4 Then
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

                Case "Number Front Waist Darts"
                    ' The back-count page is tested again with the 3-and-4 exclusion, so LWaist of
                    ' 3 or 4 sends the wizard on to Hemline or later.
                    If udtCount.NumBWaistDarts And udtStyle.LWaist <> 3 And udtStyle.LWaist <> 4 Then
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

                ' After the dart counts only Hemline and Pant Length can still come before the
                ' final page.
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

                ' The pants Hemline page is keyed on udtCount.PantsHemline, not the
                ' HemlineTreatment member used by the jumpsuit routine.
                Case "Hemline"
                    If udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Pant Length always leads to Integrated Pocket.
                Case "Pant Length"
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True

                ' Any other name, including Integrated Pocket itself, reruns the chain from the
                ' top. Calling again after the last page can therefore move the wizard back to the
                ' first applicable page, such as Dart Style when LDarts is set. This list uses the
                ' 3-and-4 exclusion for the back count, where the Style case uses 3 and 7.
                Case Else
                    If udtCount.LDarts Then
                        gsCurrentNav = "Dart Style"
                    ElseIf udtCount.LWaist Then
                        gsCurrentNav = "Waistline"
                    ElseIf udtCount.LClosure Then
                        gsCurrentNav = "Closure"
                    ElseIf udtCount.PantLegStyle Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyle.LWaist <> 3 And udtStyle.LWaist <> 7 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyle.LWaist <> 3 And udtStyle.LWaist <> 4 Then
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

            ' These two assignments are inside the Try, so they run only when the Select Case
            ' finished without an exception.
            gsPreviousNav = gsCurrentNav

            giNavigation(giNavFlag) = gsPreviousNav
        Catch ex As Exception
            ' GetCurrentMethod returns this Sub, so its name is what GeneralError receives along
            ' with the exception.
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(strProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Steps a short fitting-garment wizard. From Style it offers Back Darts, then Number Front
    ''' Waist Darts, then Number Back Waist Darts. The last of these is the final page and turns
    ''' navNext off and navDraft on. No Integrated Pocket page is used here, and errors go to
    ''' GeneralError as in the pants routine.
    ''' </summary>
    Friend Sub CYVERAGetFitGarmentCurrentNavItem()
        Try
            Select Case gsCurrentNav
                Case "Style"
                    ' These chains have no Else. With none of the three members set, the page
                    ' stays Style and the buttons are left as they were.
                    If udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFWaistDarts Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts Then
                        gsCurrentNav = "Number Back Waist Darts"
                        ' Next is disabled only when Number Back Waist Darts is actually chosen.
                        ' If the chain stops at Back Darts or Number Front Waist Darts, the
                        ' buttons are not changed.
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' From Back Darts only the two waist-dart count pages remain, with no LWaist tests
                ' as in the pants routine.
                Case "Back Darts"
                    If udtCount.NumFWaistDarts Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts Then
                        gsCurrentNav = "Number Back Waist Darts"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' With NumBWaistDarts false, the page stays Number Front Waist Darts and the
                ' buttons are not changed.
                Case "Number Front Waist Darts"
                    If udtCount.NumBWaistDarts Then
                        gsCurrentNav = "Number Back Waist Darts"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Any other name, including Number Back Waist Darts itself, becomes Number Back
                ' Waist Darts with Next off, whether or not NumBWaistDarts is set.
                Case Else
                    gsCurrentNav = "Number Back Waist Darts"
                    navNext.Enabled = False
                    navDraft.Enabled = True
            End Select

            ' This is recorded after each pass that completes without an exception, including
            ' passes that left the page unchanged.
            gsPreviousNav = gsCurrentNav

            giNavigation(giNavFlag) = gsPreviousNav
        Catch ex As Exception
            ' As in the pants routine, the Sub's own name is looked up by reflection and passed to
            ' GeneralError with the exception.
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(strProcName, ex)

        End Try
    End Sub

End Module
