' Chooses the next step of the dress style walk-through each time it is called, by rewriting the
' shared step name gsCurrentNav from the name it holds on entry. The choice reads three shared
' records: udtCount flags that say which steps apply, udtStyle numbers and yoke choices, and
' udtStyleText style names. The new name is then copied into gsPreviousNav and into giNavigation
' at index giNavFlag. When the walk runs out of steps it lands on "Integrated Pocket", disables
' navNext and enables navDraft. Some branches read an answer, such as udtStyle.ULength in "Bodice
' Length", so that answer has to be in udtStyle before the call that leaves its step.
Partial Friend Module modVELSANIASetNavigationItems
#Region "Dress Navigation"
    ''' <summary>
    ''' Moves gsCurrentNav on by one step from the step now shown. Each Case lists, in a fixed
    ''' order, the steps that may come next. The first one whose udtCount flag or style test holds
    ''' wins, and steps whose flag is off are skipped. Because each Case repeats the rest of the
    ''' order in full, adding or moving a step means editing every Case whose list passes that
    ''' point. For example, from "Style" with UStyle "Fitted", Yoke False, ULength False and FDarts
    ''' True, the next step is "Front Darts".
    ''' </summary>
    Friend Sub VELSANIAGetDressCurrentNavItem()
        ' One handler covers both the step choice and the history write below. Any exception in
        ' either part is reported through GeneralError and does not leave this Sub.
        Try
            'Which item do we want? Not very efficient this way?
            Select Case gsCurrentNav
                ' Entry step. The bodice style name decides whether the Kimono/Dolman underarm
                ' step comes before everything else.
                Case "Style"
                    ' Matched on the exact text in udtStyleText.UStyle. A name spelled differently
                    ' from "Dolman" or "Kimono" takes the Case Else path.
                    Select Case udtStyleText.UStyle
                        ' These two names are claimed here, so the Case Else below never sees
                        ' them. Its later test for "Dolman", "Kimono" or "Peasant" can therefore
                        ' only succeed for "Peasant". These two styles skip every bodice step on
                        ' this call, and the bodice order starts for them on the call that leaves
                        ' the underarm step.
                        Case "Dolman", "Kimono"
                            'These are designed in the Torso section.
                            gsCurrentNav = "Kimono/Dolman Underarm Style"
                        ' Every other style name, including an empty one, walks the full bodice,
                        ' sleeve, collar and skirt order from the top.
                        Case Else
                            ' The order of this ElseIf list is the order the user sees. Only the
                            ' first true test is taken on each call.
                            If udtCount.Yoke Then
                                ' Yokes sits first in the order. The only branch in this method
                                ' that leads to "Yoke Seam" is in the "Yokes" case, so the seam
                                ' step can follow only after the yoke step has been shown.
                                gsCurrentNav = "Yokes"
                            ElseIf udtCount.ULength Then
                                ' Midriff Style is not offered from here even when
                                ' udtStyle.ULength is 2. That test is made only in the "Bodice
                                ' Length" and "Strapless Styleline" cases, so the midriff step
                                ' comes only after one of those steps has been left.
                                gsCurrentNav = "Bodice Length"
                            ElseIf udtCount.FDarts Then
                                gsCurrentNav = "Front Darts"
                            ElseIf udtCount.BDarts Then
                                ' The front and back dart flags are tested separately. Either dart
                                ' step can be shown without the other, and with FDarts False and
                                ' BDarts True the result is "Back Darts".
                                gsCurrentNav = "Back Darts"
                            ElseIf udtCount.NumFTorsoDarts Then
                                ' The torso dart count steps depend on their flags alone, with no
                                ' udtStyle test. The waist dart counts further down are different:
                                ' they also read the sweep and inset pleat values.
                                gsCurrentNav = "Number Front Torso Darts"
                            ElseIf udtCount.NumBTorsoDarts Then
                                gsCurrentNav = "Number Back Torso Darts"
                            ElseIf udtCount.FNeck Then
                                gsCurrentNav = "Front Neckline"
                            ElseIf udtCount.BNeck Then
                                gsCurrentNav = "Back Neckline"
                            ElseIf udtCount.UClosure Then
                                ' The Front Closure step follows the UClosure flag and Back
                                ' Closure follows BClosure. The two are independent, so either,
                                ' both or neither may be shown.
                                gsCurrentNav = "Front Closure"
                            ElseIf udtCount.BClosure Then
                                gsCurrentNav = "Back Closure"
                            ElseIf udtCount.WaistFit Then
                                ' Waist Fit closes the bodice part of the order. Every step after
                                ' it in this list is a sleeve, collar or skirt step.
                                gsCurrentNav = "Waist Fit"
                            ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or
                            udtStyleText.UStyle = "Peasant" Then
                                ' For these style names the sleeve length step is taken without
                                ' any udtCount test, and before Sleeve Style. So when this branch
                                ' is reached, the Sleeve Style step is passed over.
                                gsCurrentNav = "Sleeve Length"
                            ElseIf udtCount.SleeveStyle Then
                                ' In this Case, Sleeve Style is reached only when UStyle is not
                                ' "Peasant". For example, with UStyle "Fitted", every bodice flag
                                ' False and SleeveStyle True, the result is "Sleeve Style". With
                                ' UStyle "Peasant" and the same flags it is "Sleeve Length".
                                gsCurrentNav = "Sleeve Style"
                            ElseIf udtCount.CollarStyle Then
                                ' From this list Collar Style leads straight on to the skirt
                                ' flags. CollarRollType, CollarShawlType and CollarLapelStyle are
                                ' tested only in the sleeve cases and in the "Collar Style" case,
                                ' so no collar detail step is chosen directly from here.
                                gsCurrentNav = "Collar Style"
                            ElseIf udtCount.LStyle Then
                                ' The udtCount.LStyle flag only decides whether Skirt Style is
                                ' shown. Which skirt detail step follows it is decided later from
                                ' udtStyleText.LStyle, a separate text field.
                                gsCurrentNav = "Skirt Style"
                            ElseIf udtCount.HemlineSweep Then
                                ' Two fields share the name HemlineSweep. udtCount.HemlineSweep
                                ' decides whether the sweep step is shown, while
                                ' udtStyle.HemlineSweep is the value compared with 2 in the waist
                                ' dart tests that follow.
                                gsCurrentNav = "Hemline Sweep"
                            ElseIf udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                                ' The waist dart count steps need all three tests: the count flag
                                ' must be set, and neither udtStyle.HemlineSweep nor
                                ' udtStyle.InsetPleats may be 2. Either value at 2 skips both
                                ' front and back counts even when their flags are set.
                                gsCurrentNav = "Number Front Waist Darts"
                            ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                                ' For example, take NumFWaistDarts False, NumBWaistDarts True,
                                ' udtStyle.HemlineSweep 1 and udtStyle.InsetPleats 0: the result
                                ' is "Number Back Waist Darts". Change InsetPleats to 2 and the
                                ' back count is passed over, so the list moves on to the HemShape
                                ' flag.
                                gsCurrentNav = "Number Back Waist Darts"
                            ElseIf udtCount.HemShape Then
                                gsCurrentNav = "Hem Shape"
                            ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                                ' Hemline Treatment is offered only when udtStyle.HemShape is 1.
                                ' Any other hem shape skips it whatever the flag says.
                                gsCurrentNav = "Hemline Treatment"
                            ElseIf udtCount.Pleats Then
                                ' Pleats and Skirt Length are plain flag tests. If both are False
                                ' and no earlier test held, the Else below ends the walk on this
                                ' same call.
                                gsCurrentNav = "Pleats"
                            ElseIf udtCount.SkirtLenOption Then
                                gsCurrentNav = "Skirt Length"
                            Else
                                'Exit navigation and draw pockets
                                gsCurrentNav = "Integrated Pocket"
                                ' End of the walk: Next is switched off so the user cannot step
                                ' past the pocket step, and Draft is switched on. Both happen
                                ' before the step is written to the history below.
                                navNext.Enabled = False
                                ' This method only ever disables navNext and enables navDraft. No
                                ' branch here sets either one the other way, so calling it again
                                ' after the walk has ended does not turn Next back on.
                                navDraft.Enabled = True
                            End If
                    End Select
                ' Leaving the yoke step.
                Case "Yokes"
                    ' Yoke Seam is offered only when a front or back yoke was chosen. It takes
                    ' precedence over every other flag.
                    If udtStyle.FYoke = True Or udtStyle.BYoke = True Then
                        ' udtStyle.FYoke and udtStyle.BYoke are the yoke choices themselves,
                        ' separate from the udtCount.Yoke flag that opened this step. For example,
                        ' with BYoke True and the ULength flag True, the result is "Yoke Seam".
                        ' The call that leaves the seam step then gives "Bodice Length".
                        gsCurrentNav = "Yoke Seam"
                    ElseIf udtCount.ULength Then
                        ' With neither yoke chosen, the seam step is skipped. The order resumes at
                        ' the bodice length in the same way as it does from Yoke Seam.
                        gsCurrentNav = "Bodice Length"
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
                    ElseIf udtCount.SleeveStyle Then
                        ' This list has no style-name branch. For example, take UStyle "Peasant",
                        ' no yoke chosen, every flag from ULength to WaistFit False and
                        ' SleeveStyle True. The result here is "Sleeve Style", while the same
                        ' flags leaving Front Darts give "Sleeve Length".
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        ' As in the Style list, Collar Style is followed directly by the skirt
                        ' flag. The collar detail flags are not tested here.
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        ' This list stops at Skirt Style and has no Else. When none of the flags
                        ' is set, gsCurrentNav stays "Yokes", the buttons are left as they are,
                        ' and the same name is written to the history again.
                        gsCurrentNav = "Skirt Style"
                    End If
                ' Same list as Yokes without the seam step. It also stops at Skirt Style with no
                ' Else.
                Case "Yoke Seam"
                    If udtCount.ULength Then
                        ' Leaving the seam step resumes at the bodice length. Midriff Style and
                        ' the two waist style steps are not tested in this list, so they can
                        ' appear only on a later call, from a case that does test them.
                        gsCurrentNav = "Bodice Length"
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
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Skirt Style"
                    End If
                ' Reached from "Style" only for Dolman and Kimono. The label must match the
                ' assignment there character for character, slash included.
                Case "Kimono/Dolman Underarm Style"
                    ' For Dolman and Kimono the underarm step is followed by the same bodice order
                    ' as after the yoke seam. No style-name test is made here, so this case does
                    ' not choose Sleeve Length directly. With every bodice flag False and
                    ' SleeveStyle True the result is "Sleeve Style", and Sleeve Length then
                    ' follows only through the SleeveLenOption flag.
                    If udtCount.ULength Then
                        gsCurrentNav = "Bodice Length"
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
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Skirt Style"
                    End If
                ' From this case onward, Front and Back Waist Style join the order between the
                ' torso dart counts and the necklines. The Style, Yokes, Yoke Seam and
                ' Kimono/Dolman lists never offer them directly.
                Case "Bodice Length"
                    ' A bodice length choice of 2 always goes to Midriff Style first, ahead of
                    ' every flag.
                    If udtStyle.ULength = 2 Then
                        ' For example, with udtStyle.ULength 2 and FDarts True the result is
                        ' "Midriff Style", and the call that leaves the midriff step then gives
                        ' "Front Darts". With ULength 1 and FDarts True the midriff step is
                        ' skipped and the result is "Front Darts" at once.
                        gsCurrentNav = "Midriff Style"
                    ElseIf udtCount.FDarts Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FWaistStyle Then
                        ' These two tests are what bring the waist style steps into the order. The
                        ' Front Waist Style and Back Waist Style cases themselves both continue at
                        ' Front Neckline.
                        gsCurrentNav = "Front Waist Style"
                    ElseIf udtCount.BWaistStyle Then
                        gsCurrentNav = "Back Waist Style"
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
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Skirt Style"
                    End If
                ' Belt and midriff steps share one follow-up list, which picks up again at the
                ' darts.
                Case "Belt Style", "Midriff Style"
                    ' The midriff step does not test udtStyle.ULength again, so it cannot choose
                    ' itself a second time. The list picks up at the front darts whatever the
                    ' bodice length is.
                    If udtCount.FDarts Then
                        gsCurrentNav = "Front Darts"
                    ElseIf udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FWaistStyle Then
                        gsCurrentNav = "Front Waist Style"
                    ElseIf udtCount.BWaistStyle Then
                        gsCurrentNav = "Back Waist Style"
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
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Skirt Style"
                    End If
                ' This list leaves out the dart and neckline steps and goes from the midriff or
                ' waist style straight to the closures.
                Case "Strapless Styleline"
                    ' As in Bodice Length, a bodice length value of 2 sends the walk to the
                    ' midriff step first. The midriff case then resumes at Front Darts, so the
                    ' darts and necklines left out of this list can still follow. For example,
                    ' ULength 2 and FDarts True give "Midriff Style" here and "Front Darts" on the
                    ' next call.
                    If udtStyle.ULength = 2 Then
                        gsCurrentNav = "Midriff Style"
                    ElseIf udtCount.FWaistStyle Then
                        ' With ULength not equal to 2, the walk goes straight to the waist style
                        ' flags and then to the closures.
                        gsCurrentNav = "Front Waist Style"
                    ElseIf udtCount.BWaistStyle Then
                        gsCurrentNav = "Back Waist Style"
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
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Skirt Style"
                    End If
                ' From here the lists run through to the end of the skirt steps with an Else.
                ' These cases therefore always move somewhere, with the pocket step as the
                ' fallback.
                Case "Front Darts"
                    If udtCount.BDarts Then
                        gsCurrentNav = "Back Darts"
                    ElseIf udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FWaistStyle Then
                        gsCurrentNav = "Front Waist Style"
                    ElseIf udtCount.BWaistStyle Then
                        gsCurrentNav = "Back Waist Style"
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
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or
                        udtStyleText.UStyle = "Peasant" Then
                        ' Sleeve Length is forced for Dolman, Kimono and Peasant ahead of Sleeve
                        ' Style. For example, at "Front Closure" with BClosure and WaistFit both
                        ' False and UStyle "Peasant", the next step is "Sleeve Length".
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        ' For Dolman, Kimono and Peasant this branch is never reached, because the
                        ' style-name test just above has already been taken.
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts And
                        udtStyle.HemlineSweep <> 2 And
                        udtStyle.InsetPleats <> 2 Then
                        ' VB's And does not short-circuit, so all three parts are evaluated on
                        ' every pass. Only their combined result picks the branch, and the order
                        ' of the parts does not change it.
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And
                        udtStyle.HemlineSweep <> 2 And
                        udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        ' Reaching the pocket step from Front Darts needs a style name other than
                        ' Dolman, Kimono or Peasant. For those three, once every earlier flag is
                        ' False, the Sleeve Length branch is taken before any later test.
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Back Darts"
                    ' Back Darts resumes at the torso dart counts. Past that point its list is the
                    ' same as the Front Darts list, including the Else that ends the walk.
                    If udtCount.NumFTorsoDarts Then
                        gsCurrentNav = "Number Front Torso Darts"
                    ElseIf udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FWaistStyle Then
                        gsCurrentNav = "Front Waist Style"
                    ElseIf udtCount.BWaistStyle Then
                        gsCurrentNav = "Back Waist Style"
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
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or
                        udtStyleText.UStyle = "Peasant" Then
                        ' This style-name branch needs no flag. For these three styles it is
                        ' enough that every earlier flag in the list is False to reach Sleeve
                        ' Length.
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Number Front Torso Darts"
                    ' The back torso count follows the front one only when its own flag is set.
                    ' Otherwise the walk goes on to the waist styles.
                    If udtCount.NumBTorsoDarts Then
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FWaistStyle Then
                        gsCurrentNav = "Front Waist Style"
                    ElseIf udtCount.BWaistStyle Then
                        gsCurrentNav = "Back Waist Style"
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
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or
                        udtStyleText.UStyle = "Peasant" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Number Back Torso Darts"
                    ' From here the list runs through the waist styles, necklines, closures and
                    ' Waist Fit, then the shared sleeve and skirt tail.
                    If udtCount.FWaistStyle Then
                        gsCurrentNav = "Front Waist Style"
                    ElseIf udtCount.BWaistStyle Then
                        gsCurrentNav = "Back Waist Style"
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
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or
                        udtStyleText.UStyle = "Peasant" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Front and Back Waist Style use a shorter list than the dart cases. It has no
                ' style-name Sleeve Length branch, stops at Skirt Style and has no Else, so with
                ' no flag set the step does not change.
                Case "Front Waist Style"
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
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Skirt Style"
                    End If
                Case "Back Waist Style"
                    ' Back Waist Style uses the same list as Front Waist Style, so both go next to
                    ' whichever neckline, closure or later flag comes first.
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
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Skirt Style"
                    End If
                Case "Front Neckline"
                    ' Unlike the waist style cases, the neckline cases carry the style-name Sleeve
                    ' Length branch and the full skirt tail. Leaving a neckline can therefore end
                    ' the walk on the pocket step.
                    If udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or
                        udtStyleText.UStyle = "Peasant" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Back Neckline"
                    ' Back Neckline resumes at the closures. From there on its list matches Front
                    ' Neckline's.
                    If udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or
                        udtStyleText.UStyle = "Peasant" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Front Closure"
                    If udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or
                        udtStyleText.UStyle = "Peasant" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Back Closure"
                    ' Back Closure moves to Waist Fit when that flag is set. Otherwise the style
                    ' name decides between Sleeve Length and the sleeve flags.
                    If udtCount.WaistFit Then
                        gsCurrentNav = "Waist Fit"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or
                        udtStyleText.UStyle = "Peasant" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Waist Fit"
                    ' This test comes first, so for Dolman, Kimono or Peasant, leaving Waist Fit
                    ' gives "Sleeve Length" whatever the sleeve, collar and skirt flags say.
                    If udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or
                        udtStyleText.UStyle = "Peasant" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        ' For other style names the sleeve flag is tested first. With SleeveStyle
                        ' False and CollarStyle True the result is "Collar Style".
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' After Sleeve Style come the sleeve detail steps and then the collar steps. Each
                ' collar detail is tested on its own flag, so a collar detail can follow without
                ' Collar Style.
                Case "Sleeve Style"
                    ' Here Sleeve Length is reached only through its own option flag. The
                    ' style-name route is not tested in this case.
                    If udtCount.SleeveLenOption Then
                        ' For example, with SleeveLenOption True the result is "Sleeve Length".
                        ' With it False and SleeveHemShape True the length step is passed over and
                        ' the result is "Sleeve Hemline Shape".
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
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Sleeve Length is never offered twice, because this list starts at the sleeve
                ' hemline shape.
                Case "Sleeve Length"
                    If udtCount.SleeveHemShape Then
                        ' Leaving Sleeve Length goes to the sleeve hemline shape, cuff and placket
                        ' in that order. Each is taken only when its own flag is set.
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
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Sleeve Hemline Shape"
                    If udtCount.SleeveCuff Then
                        ' Each sleeve detail case starts one step further along the same order.
                        ' Hemline shape leads to cuff, cuff to placket, and placket to the collar
                        ' steps.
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
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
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
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Sleeve Placket"
                    If udtCount.CollarStyle Then
                        ' Leaving the placket ends the sleeve steps. The list starts at Collar
                        ' Style and then tests each collar detail flag.
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Collar Style leads to the roll, shawl and lapel steps in that order, then on to
                ' the skirt steps.
                Case "Collar Style"
                    If udtCount.CollarRollType Then
                        ' Leaving Collar Style, the roll type is offered first when its flag is
                        ' set. If it is not set, shawl and then lapel are tested.
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Shawl and lapel come first. If CollarShawlType is set, Lapel Style is never
                ' reached from here. If neither flag is set, the list goes on to the skirt steps.
                Case "Collar Roll Type"
                    If udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Shawl and lapel steps share one follow-up, which leads from the collar
                ' details back into the skirt steps.
                Case "Shawl Collar Style", "Lapel Style"
                    If udtCount.LStyle Then
                        ' After the collar details, the walk goes to Skirt Style when LStyle is
                        ' set, and otherwise straight to the sweep and hem steps.
                        gsCurrentNav = "Skirt Style"
                    ElseIf udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' The skirt type chooses its own detail step with no udtCount test. These names
                ' must match udtStyleText.LStyle exactly.
                Case "Skirt Style"
                    ' udtStyleText.LStyle is read here, not the udtCount.LStyle flag that let
                    ' Skirt Style be shown. The skirt name alone therefore picks the detail step.
                    Select Case udtStyleText.LStyle
                        Case "Gored"
                            ' For example, LStyle "Gored" gives "Number of Gores" even when
                            ' HemlineSweep is set. The sweep step is offered on the next call,
                            ' from the gores case.
                            gsCurrentNav = "Number of Gores"
                        Case "Yoked"
                            ' A yoked skirt goes to the skirt yoke step. This is a different step
                            ' from the bodice "Yokes"; its own case below resumes at the sweep
                            ' flag.
                            gsCurrentNav = "Skirt Yoke Style"
                        Case "Tiered"
                            ' The tiers step has its own case below, which resumes at Hemline
                            ' Sweep.
                            gsCurrentNav = "Number of Tiers"
                        Case "Chevron"
                            gsCurrentNav = "Number of Chevrons"
                        Case "Flounced"
                            ' The flounce count also has a case below that resumes at the sweep
                            ' flag.
                            gsCurrentNav = "Number of Flounces"
                        Case "Inset Hem"
                            ' The skirt name here contains a space. The step it leads to is "Inset
                            ' Hem Style", which is the label the case below tests.
                            gsCurrentNav = "Inset Hem Style"
                        Case "Wrap"
                            ' "Wrap" leads to "Wrap Shape", which is one of the two labels on the
                            ' shared case further down.
                            gsCurrentNav = "Wrap Shape"
                        ' Skirt types without a detail step, including an empty name, go straight
                        ' on to the sweep and hem steps.
                        Case Else
                            ' For a skirt name without a detail step, the list starts at the sweep
                            ' flag. This is the same point the detail cases resume from.
                            If udtCount.HemlineSweep Then
                                gsCurrentNav = "Hemline Sweep"
                            ElseIf udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                                gsCurrentNav = "Number Front Waist Darts"
                            ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                                gsCurrentNav = "Number Back Waist Darts"
                            ElseIf udtCount.HemShape Then
                                gsCurrentNav = "Hem Shape"
                            ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                                gsCurrentNav = "Hemline Treatment"
                            ElseIf udtCount.Pleats Then
                                gsCurrentNav = "Pleats"
                            ElseIf udtCount.SkirtLenOption Then
                                gsCurrentNav = "Skirt Length"
                            Else
                                'Exit navigation and draw pockets
                                gsCurrentNav = "Integrated Pocket"
                                navNext.Enabled = False
                                navDraft.Enabled = True
                            End If
                    End Select
                ' Hemline Sweep comes before the waist dart counts because those tests read
                ' udtStyle.HemlineSweep. For example, with NumFWaistDarts True,
                ' udtStyle.HemlineSweep = 2 and HemShape True, the next step is "Hem Shape".
                Case "Hemline Sweep"
                    If udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        ' The front count needs all three parts to hold. For example, with
                        ' NumFWaistDarts True, HemlineSweep 1 and InsetPleats 0 the result is
                        ' "Number Front Waist Darts".
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' The skirt detail cases below all pick up again at Hemline Sweep and share the
                ' same remaining order.
                Case "Skirt Wrap Shape", "Wrap Shape"
                    ' Leaving the wrap shape step resumes at the sweep flag, as every skirt detail
                    ' case does.
                    If udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Number of Gores"
                    ' For example, leaving the gores count with HemlineSweep False and HemShape
                    ' True, the gated waist dart tests come first. The result is "Hem Shape" only
                    ' when neither waist dart count qualifies.
                    If udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Skirt Yoke Style"
                    ' Leaving the skirt yoke step with HemlineSweep and every later flag False
                    ' ends the walk on the pocket step.
                    If udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Number of Tiers"
                    ' The tiers count resumes at the sweep flag, like the other skirt detail
                    ' cases.
                    If udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Number of Flounces"
                    ' Leaving the flounce count follows the same sweep, dart, hem, pleats and
                    ' length order.
                    If udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Inset Hem Style"
                    ' Leaving the inset hem step follows the same order. The inset pleat value
                    ' still gates the waist dart counts here.
                    If udtCount.HemlineSweep Then
                        gsCurrentNav = "Hemline Sweep"
                    ElseIf udtCount.NumFWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' The back count repeats the sweep and inset pleat tests, so the same choices that
                ' skip the front count also skip this one.
                Case "Number Front Waist Darts"
                    If udtCount.NumBWaistDarts And
                         udtStyle.HemlineSweep <> 2 And
                         udtStyle.InsetPleats <> 2 Then
                        ' For example, with NumBWaistDarts True, HemlineSweep 1 and InsetPleats 1
                        ' the result is "Number Back Waist Darts". With NumBWaistDarts False, the
                        ' hem shape flag is tested next.
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Number Back Waist Darts"
                    ' After the back count, only the hem, pleats and length steps are left before
                    ' the pocket step.
                    If udtCount.HemShape Then
                        gsCurrentNav = "Hem Shape"
                    ElseIf udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Hem Shape is asked before Hemline Treatment because the treatment test reads
                ' udtStyle.HemShape and needs the value 1.
                Case "Hem Shape"
                    If udtCount.HemlineTreatment And udtStyle.HemShape = 1 Then
                        ' For example, with HemlineTreatment True and udtStyle.HemShape 1 the
                        ' result is "Hemline Treatment". With HemShape 2 and Pleats True the
                        ' treatment step is passed over and the result is "Pleats".
                        gsCurrentNav = "Hemline Treatment"
                    ElseIf udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Hemline Treatment"
                    ' Leaving the treatment step, only Pleats and Skirt Length remain before the
                    ' pocket step.
                    If udtCount.Pleats Then
                        gsCurrentNav = "Pleats"
                    ElseIf udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                Case "Pleats"
                    ' With SkirtLenOption False, leaving Pleats ends the walk on this call.
                    If udtCount.SkirtLenOption Then
                        gsCurrentNav = "Skirt Length"
                    Else
                        'Exit navigation and draw pockets
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If
                ' Skirt Length is always the last style step. Leaving it ends navigation whatever
                ' the flags say.
                Case "Skirt Length"
                    'Exit navigation and draw pockets
                    gsCurrentNav = "Integrated Pocket"
                    navNext.Enabled = False
                    navDraft.Enabled = True
                ' Any step name not listed above, including "Integrated Pocket" itself, ends
                ' navigation the same way. Calling again while on the pocket step leaves it there.
                Case Else
                    'Exit navigation and draw pockets
                    gsCurrentNav = "Integrated Pocket"
                    ' This branch also matches "Integrated Pocket". On such a call the button
                    ' states are set again and the pocket name is written to the history slot once
                    ' more.
                    navNext.Enabled = False
                    navDraft.Enabled = True
            End Select

            'Just check to make sure it is the same before we step further along
            gsPreviousNav = gsCurrentNav
            ' After this line gsPreviousNav holds the new step, not the one just left. The slot
            ' used is giNavFlag, which this method never changes, so repeated calls overwrite the
            ' same entry.
            giNavigation(giNavFlag) = gsPreviousNav

        Catch ex As Exception
            ' Any exception is passed to GeneralError under this method's name. If it arises
            ' inside the Select, gsCurrentNav may already have changed while the history entry is
            ' not written. If the history write itself fails, gsPreviousNav has already been
            ' updated.
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The name passed is read at run time through reflection, so GeneralError receives
            ' this Sub's name without a string literal that would have to be kept in step with it.
            GeneralError(strProcName, ex)
        End Try
    End Sub

#End Region

End Module
