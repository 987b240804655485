' Chooses the next screen of the jumpsuit drafting wizard from the screen being left, using option
' flags in udtCount, the user's choices in udtStyle and the chosen style names in udtStyleText,
' all shared globals reached through the imported modules. The caller sets gsCurrentNav and
' giNavFlag before the call. Afterwards gsCurrentNav, gsPreviousNav and the selected giNavigation
' slot all hold the new step name. Only a move to the pocket step touches the buttons, turning
' navNext off and navDraft on. The chains differ in length from case to case, so which steps can
' still be reached depends on the step being left as well as on the flags.
Imports RenroRen.modControlArrays
Imports RenroRen.modUtilties
Imports RenroRen.modErrorCodes
Imports RenroRen.modGlobals
Imports RenroRen.modRuleSpecific
Imports RenroRen.modStructures

Partial Module modVELSANIASetNavigationItems
    ''' <summary>
    ''' Advances the jumpsuit wizard by one step. gsCurrentNav holds the step being left. It is
    ''' replaced by the first later step whose flag is set, and the new step is then recorded. Each
    ''' case tests only the steps that come after it, always in the same fixed order. A new step
    ''' must therefore be added to every case that can come before it, at the same position in each
    ''' chain. Step names are compared as literal strings, and any name that matches no case ends
    ''' the wizard at the pocket step.
    ''' </summary>
    Friend Sub VELSANIAGetJumpsuitCurrentNavItem()

        ' Both the step choice and the history write run inside this Try, so any exception from
        ' either, such as a bad history index, goes to GeneralError and is not passed to the
        ' caller.
        Try
            'EDITS:
            '4/21/20 Modified to use case string to validate movements
            'vbGrid Search the modControlArrays module to confirm this variable exists
            Select Case gsCurrentNav
                ' Entry point of the wizard. The style groups are tested in this order: Dolman and
                ' Kimono, then the two leotard names, then every other style name, which takes the
                ' general chain. The names are matched as whole strings, so a style text that
                ' differs in spelling or spacing falls into the general chain.
                Case "Style"
                    ' Dolman and Kimono get their own underarm step before the bodice steps. This
                    ' test must stay ahead of the general chain below so they do not start at
                    ' Yokes.
                    If udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Then
                        ' From the underarm step, the Dolman and Kimono path rejoins the bodice
                        ' steps at Bodice Length, or at the first later bodice flag that is set.
                        gsCurrentNav = "Kimono/Dolman Underarm Style"
                    ElseIf udtStyleText.UStyle = "Leotard" Or udtStyleText.UStyle = "Skirted Leotard" Then
                        ' Leotard styles skip yokes and the general bodice chain, going straight
                        ' to the leg style step.
                        gsCurrentNav = "Leotard Leg Style"
                    Else
                        ' Yokes is the first step in the general chain. Every later step is
                        ' listed, so a style with no option flags set falls through to the pocket
                        ' step.
                        If udtCount.Yoke = True Then
                            ' Example: with Yoke False, ULength False and FDarts True, the step
                            ' becomes Front Darts and no later branch is tested on this call.
                            ' Yokes is assigned nowhere else in this routine.
                            gsCurrentNav = "Yokes"
                        ElseIf udtCount.ULength = True Then
                            gsCurrentNav = "Bodice Length"
                        ElseIf udtCount.FDarts = True Then
                            gsCurrentNav = "Front Darts"
                        ElseIf udtCount.BDarts = True Then
                            gsCurrentNav = "Back Darts"
                        ElseIf udtCount.NumFTorsoDarts = True Then
                            ' Each torso dart count has its own flag, so either count step can be
                            ' shown without the other or without the dart placement steps before
                            ' it.
                            gsCurrentNav = "Number Front Torso Darts"
                        ElseIf udtCount.NumBTorsoDarts = True Then
                            gsCurrentNav = "Number Back Torso Darts"
                        ElseIf udtCount.FNeck = True Then
                            ' The neckline steps come after all dart steps in every chain that
                            ' lists both.
                            gsCurrentNav = "Front Neckline"
                        ElseIf udtCount.BNeck = True Then
                            gsCurrentNav = "Back Neckline"
                        ElseIf udtCount.UClosure = True Then
                            gsCurrentNav = "Front Closure"
                        ElseIf udtCount.BClosure = True Then
                            gsCurrentNav = "Back Closure"
                        ElseIf udtCount.WaistFit = True Then
                            ' Waist Fit is the last flag-gated bodice step in this chain. Below it
                            ' the sleeve steps begin.
                            gsCurrentNav = "Waist Fit"
                        ElseIf "Dolman" = udtStyleText.UStyle Or "Kimono" = udtStyleText.UStyle Or "Peasant" = udtStyleText.UStyle Then
                            gsCurrentNav = "Sleeve Length"
                        ElseIf udtCount.SleeveStyle = True Then
                            ' For styles other than Peasant, Sleeve Style is the first sleeve
                            ' step. The finer sleeve steps are offered only from the Sleeve Style
                            ' case and the cases after it.
                            gsCurrentNav = "Sleeve Style"
                        ElseIf udtCount.CollarStyle = True Then
                            ' Only Collar Style is tested here. Roll type, shawl and lapel are
                            ' offered only from the sleeve and collar cases.
                            gsCurrentNav = "Collar Style"
                        ElseIf udtCount.LStyle = True Then
                            ' Once Pant Style is shown, the Pant Style case decides which leg,
                            ' waist dart, hemline and length steps follow.
                            gsCurrentNav = "Pant Style"
                        ElseIf udtCount.PantLegStyle = True And udtStyle.LDarts <> 3 And udtStyleText.LStyle <> "Culottes" Then
                            gsCurrentNav = "Pant Leg Style"
                        ElseIf udtCount.NumFWaistDarts = True And udtStyleText.LStyle <> "Culottes" Then
                            gsCurrentNav = "Number Front Waist Darts"
                        ElseIf udtCount.NumBWaistDarts = True And udtStyleText.LStyle <> "Culottes" Then
                            gsCurrentNav = "Number Back Waist Darts"
                        ElseIf udtCount.HemlineTreatment = True Then
                            ' Hemline Treatment and Pant Length have no Culottes test and are
                            ' offered whenever their flags are set.
                            gsCurrentNav = "Hemline Treatment"
                        ElseIf udtCount.PantLenOption = True Then
                            gsCurrentNav = "Pant Length"
                        Else
                            ' Integrated Pocket is the end step. The other branches leave navNext
                            ' and navDraft unchanged, so this routine never turns Next back on or
                            ' Draft off.
                            gsCurrentNav = "Integrated Pocket"
                            navNext.Enabled = False
                            navDraft.Enabled = True
                        End If
                    End If
                ' Besides the Style case, Front Darts and the shawl and lapel case lead here when
                ' the LeotardLegStyle flag is set.
                Case "Leotard Leg Style"
                    ' Only Bodice Length and Front Neckline follow the leotard leg step. If
                    ' neither flag is set, the wizard ends at the pocket step.
                    If udtCount.ULength = True Then
                        ' After Bodice Length the leotard path rejoins the full bodice chain, so
                        ' Front Darts, Back Darts and the later bodice steps can still follow from
                        ' that case.
                        gsCurrentNav = "Bodice Length"
                    ElseIf udtCount.FNeck = True Then
                        ' When ULength is False, the darts and closures that come before Front
                        ' Neckline in the general chain are passed over. Back Neckline onward can
                        ' still follow from the Front Neckline case.
                        gsCurrentNav = "Front Neckline"
                    Else
                        ' Pant Style and the sleeve and collar steps are not tested from this
                        ' case. A leotard with neither flag set ends here with Draft enabled.
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Unlike Style, this chain stops at Pant Style. Pant Leg Style and the waist dart,
                ' hemline and pant length steps can follow only by way of the Pant Style case.
                ' With LStyle False and no earlier flag set, the wizard ends at the pocket step.
                Case "Yokes"
                    ' Yoke Seam is offered only when a front or back yoke was actually chosen.
                    ' This check reads udtStyle, the user's choices, not the udtCount availability
                    ' flags.
                    If udtStyle.FYoke = True Or udtStyle.BYoke = True Then
                        ' No udtCount flag gates Yoke Seam. The Yoke Seam case then picks up the
                        ' chain at Bodice Length.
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
                    ElseIf "Dolman" = udtStyleText.UStyle Or "Kimono" = udtStyleText.UStyle Or "Peasant" = udtStyleText.UStyle Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Pant Style"
                    Else
                        ' Example: with every flag from ULength to LStyle False and no yoke
                        ' chosen, the wizard ends here, directly after Yokes.
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Yoke Seam"
                    ' This is the Yokes chain without the yoke test. It too ends at Pant Style.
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
                    ElseIf "Dolman" = udtStyleText.UStyle Or "Kimono" = udtStyleText.UStyle Or "Peasant" = udtStyleText.UStyle Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Pant Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Kimono/Dolman Underarm Style"
                    ' The underarm step does not repeat the style-name test for Sleeve Length.
                    ' From here Dolman and Kimono go to Sleeve Style if its flag is set, otherwise
                    ' to the collar or pant steps.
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
                        ' Example: a Kimono with ULength, FDarts, BDarts and both torso dart flags
                        ' False moves to Front Neckline. If the flags after that are also False,
                        ' the Front Neckline case's style test then sends the Kimono to Sleeve
                        ' Length.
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
                        gsCurrentNav = "Pant Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Unlike Front Darts and the bodice cases after it, this chain has no style-name
                ' test for Sleeve Length. Leaving Bodice Length therefore goes to Sleeve Style,
                ' whatever the style, once no later bodice flag is set. It also stops at Pant
                ' Style.
                Case "Bodice Length"
                    ' Each bodice case below drops the steps already passed and keeps the rest of
                    ' the order unchanged.
                    If udtCount.FDarts = True Then
                        ' Example: with FDarts False and BDarts True, leaving Bodice Length moves
                        ' to Back Darts.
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
                        gsCurrentNav = "Pant Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' After Style, this is the only case whose chain has both the sleeve and collar
                ' tests and the whole lower-body tail, including Leotard Leg Style. Leotard Leg
                ' Style is placed after Pant Leg Style and before the waist dart steps.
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
                    ElseIf "Dolman" = udtStyleText.UStyle Or "Kimono" = udtStyleText.UStyle Or "Peasant" = udtStyleText.UStyle Then
                        ' A Dolman or Kimono can reach this test, because the underarm step can
                        ' move to Front Darts.
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Pant Style"
                    ElseIf udtCount.PantLegStyle = True And udtStyle.LDarts <> 3 And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.LeotardLegStyle = True Then
                        gsCurrentNav = "Leotard Leg Style"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' This chain keeps the Sleeve Length style test. Like the bodice cases that follow
                ' it, it ends at Pant Style and does not carry the lower-body tail.
                Case "Back Darts"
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
                    ElseIf "Dolman" = udtStyleText.UStyle Or "Kimono" = udtStyleText.UStyle Or "Peasant" = udtStyleText.UStyle Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Pant Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Example: with NumBTorsoDarts False, FNeck False and BNeck True, the next step is
                ' Back Neckline.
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
                    ElseIf "Dolman" = udtStyleText.UStyle Or "Kimono" = udtStyleText.UStyle Or "Peasant" = udtStyleText.UStyle Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Pant Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Number Back Torso Darts"
                    ' If none of these flags is set, the wizard ends at the pocket step and Next
                    ' is disabled.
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
                    ElseIf "Dolman" = udtStyleText.UStyle Or "Kimono" = udtStyleText.UStyle Or "Peasant" = udtStyleText.UStyle Then
                        ' For Dolman, Kimono or Peasant with no neckline, closure or waist fit
                        ' flag set, this branch is taken even if SleeveStyle is True. The Sleeve
                        ' Length case does not offer Sleeve Style afterwards.
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Pant Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Leotard Leg Style can also lead here, so leotard styles go through the back
                ' neckline, closure, waist fit, sleeve and collar tests from this case.
                Case "Front Neckline"
                    If udtCount.BNeck = True Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure = True Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure = True Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf "Dolman" = udtStyleText.UStyle Or "Kimono" = udtStyleText.UStyle Or "Peasant" = udtStyleText.UStyle Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Pant Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Back Neckline"
                    ' Both necklines have been passed. Closures, waist fit, the sleeve steps,
                    ' Collar Style and Pant Style remain.
                    If udtCount.UClosure = True Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure = True Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf "Dolman" = udtStyleText.UStyle Or "Kimono" = udtStyleText.UStyle Or "Peasant" = udtStyleText.UStyle Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Pant Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Front Closure"
                    If udtCount.BClosure = True Then
                        ' Example: with BClosure False and WaistFit True, the next step is Waist
                        ' Fit. Its case then tests the full lower-body tail.
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf "Dolman" = udtStyleText.UStyle Or "Kimono" = udtStyleText.UStyle Or "Peasant" = udtStyleText.UStyle Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Pant Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Back Closure"
                    ' When no later flag is set, the step moves on from Back Closure to the
                    ' pocket step.
                    If udtCount.WaistFit = True Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf "Dolman" = udtStyleText.UStyle Or "Kimono" = udtStyleText.UStyle Or "Peasant" = udtStyleText.UStyle Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Pant Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Waist Fit"
                    ' Waist Fit is the last bodice step. From here the chain goes straight to the
                    ' sleeve, collar and pant steps, using the same lower-body conditions as the
                    ' Style case.
                    If "Dolman" = udtStyleText.UStyle Or "Kimono" = udtStyleText.UStyle Or "Peasant" = udtStyleText.UStyle Then
                        ' Dolman and Kimono can match here too. For example, the underarm step
                        ' moves to Waist Fit when every bodice flag before it is False.
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle = True Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle = True Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Pant Style"
                    ElseIf udtCount.PantLegStyle = True And udtStyle.LDarts <> 3 And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' The collar detail flags are tested even when CollarStyle is False. Example: with
                ' CollarStyle False and CollarRollType True, the next step is Collar Roll Type and
                ' the Collar Style screen is skipped. This chain ends at Pant Style.
                Case "Sleeve Style"
                    ' The sleeve detail steps come in the order length, hemline shape, cuff,
                    ' placket, followed by the collar steps. If no flag is set, the wizard ends at
                    ' the pocket step.
                    If udtCount.SleeveLenOption = True Then
                        ' Here Sleeve Length is offered by its own flag, whereas the bodice cases
                        ' choose it by style name.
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
                        gsCurrentNav = "Pant Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Sleeve Length is reached either by flag from Sleeve Style or by style name from
                ' the bodice cases. Either way the chain goes on from the hemline shape, so Sleeve
                ' Style is never offered after Sleeve Length.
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
                        gsCurrentNav = "Pant Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Sleeve Hemline Shape"
                    If udtCount.SleeveCuff = True Then
                        ' Example: with SleeveCuff False and SleevePlacket True, the next step is
                        ' Sleeve Placket.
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
                        gsCurrentNav = "Pant Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Sleeve Cuff"
                    If udtCount.SleevePlacket = True Then
                        ' Sleeve Placket is the last sleeve step. After it only the collar steps
                        ' and Pant Style are tested.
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
                        gsCurrentNav = "Pant Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Sleeve Placket"
                    If udtCount.CollarStyle = True Then
                        ' The sleeve steps are finished. The remaining tests are the collar steps
                        ' and Pant Style, and this chain stops at Pant Style.
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.CollarRollType = True Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType = True Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle = True Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Pant Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Collar Style"
                    ' The collar details follow in the order roll type, shawl, lapel, then the
                    ' pant steps.
                    If udtCount.CollarRollType = True Then
                        ' Example: with CollarRollType False and CollarShawlType True, the next
                        ' step is Shawl Collar Style. That case shares its list with Lapel Style,
                        ' so Lapel Style is not offered after it.
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType = True Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle = True Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Pant Style"
                    ElseIf udtCount.PantLegStyle = True And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Collar Roll Type"
                    If udtCount.CollarShawlType = True Then
                        ' Only shawl, lapel and Pant Style follow here. The leg, waist dart,
                        ' hemline and length steps come only through the Pant Style case.
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle = True Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.LStyle = True Then
                        gsCurrentNav = "Pant Style"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Shawl and lapel share one list of next steps, so either one leads on to the same
                ' pant and leotard steps.
                Case "Shawl Collar Style", "Lapel Style"
                    ' Example: with LStyle False, PantLegStyle False and LeotardLegStyle True, the
                    ' next step is Leotard Leg Style. That step's own case then offers only Bodice
                    ' Length and Front Neckline.
                    If udtCount.LStyle = True Then
                        gsCurrentNav = "Pant Style"
                    ElseIf udtCount.PantLegStyle = True And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.LeotardLegStyle = True Then
                        gsCurrentNav = "Leotard Leg Style"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Pant Style"
                    ' As on the collar path, only the Culottes name gates Pant Leg Style here;
                    ' LDarts plays no part once Pant Style has been shown.
                    If udtCount.PantLegStyle = True And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts = True And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Pant Leg Style"
                    ' The waist dart steps are gated on Culottes in every case. A Culottes style
                    ' moves on to Hemline Treatment or Pant Length instead.
                    If udtCount.NumFWaistDarts = True And udtStyleText.LStyle <> "Culottes" Then
                        ' Example: a Culottes style with HemlineTreatment True moves here straight
                        ' to Hemline Treatment, even when both waist dart flags are set.
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts = True And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Number Front Waist Darts"
                    ' Only the back waist dart step is gated here; the front one has already been
                    ' passed.
                    If udtCount.NumBWaistDarts = True And udtStyleText.LStyle <> "Culottes" Then
                        ' Example: with NumBWaistDarts False, HemlineTreatment False and
                        ' PantLenOption True, the next step is Pant Length.
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemlineTreatment = True Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Number Back Waist Darts"
                    ' Hemline Treatment and Pant Length apply to every lower style, Culottes
                    ' included.
                    If udtCount.HemlineTreatment = True Then
                        ' Example: with both HemlineTreatment and PantLenOption False, the wizard
                        ' ends directly after the back waist dart step.
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Hemline Treatment"
                    ' Example: with PantLenOption False, the wizard ends at the pocket step right
                    ' after the hemline step.
                    If udtCount.PantLenOption = True Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Pant Length is the last optional step, so the pocket step always follows it,
                ' whatever the flags say.
                Case "Pant Length"
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ' Any step not listed here, including "Integrated Pocket" itself, ends the wizard.
                ' Calling this again on the last step repeats the end state instead of failing.
                Case Else
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
            End Select
            ' Runs after every case, once gsCurrentNav holds the step that was just chosen. That
            ' step name is then stored as the previous step and recorded in the history.
            gsPreviousNav = gsCurrentNav
            ' This routine never changes giNavFlag, so the history slot written is whichever one
            ' the caller has selected. If giNavFlag is outside the bounds of giNavigation, the
            ' error is reported below after gsPreviousNav has already been overwritten.
            giNavigation(giNavFlag) = gsPreviousNav
        Catch ex As Exception
            ' The routine name is read at run time, so the error report always names this method
            ' without a hard-coded string.
            Dim strRoutine As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strRoutine, ex)
        End Try

    End Sub

End Module
