' Advances the jumpsuit garment wizard by one step. The single procedure takes the name of the
' step now shown, works out the name of the next step from the global selection records, and
' writes that name back into the shared navigation strings and the history array. Each Case holds
' the tail of one fixed step order, running from bodice options through darts, necklines,
' closures, sleeves and collars to pant options, and picks the first later step whose count is
' nonzero. Extra tests look at the bodice style name, the yoke values, the stored bodice length
' value and the Culottes pant style. Every path that runs out of steps ends on Integrated Pocket,
' with Next turned off and Draft on. The selection records must be filled before each call, and
' the caller owns giNavFlag, so the caller decides which history slot gets the result.
Partial Module modVELROVEXSetNavigationItems

    ''' <summary>
    ''' Reads the step now shown from gsCurrentNav and overwrites it with the next step for the
    ''' jumpsuit family. It relies on udtStyleText, udtStyle and udtCount already holding the user's
    ''' selections, and a zero value in udtCount means that step is skipped. The result is also
    ''' copied to gsPreviousNav and into giNavigation at giNavFlag.
    ''' </summary>
    Friend Sub VELROVEXGetJumpsuitCurrentNavItem()
        ' No exception leaves this procedure. GeneralError receives it with this procedure's name,
        ' and the caller carries on with whatever gsCurrentNav held when the error occurred.
        Try

            '************************************************************
            ' This procedure will get the current navigation item for
            ' the Jumpsuit Garment Family on VELROVEX Form Load
            ' If the styleline is unknown display the integrated pocket
            ' button used to called modVELROVEXPocket.
            '
            ' This procedure is called by:
            '   > modVELROVEXGarmentLayout.VELROVEXSetGarmentFamily
            '
            ' Created 07/13/15
            '************************************************************

            Select Case gsCurrentNav

                ' Case labels must be spelled the same as the step names assigned in this
                ' procedure and elsewhere. A step name that matches no label goes to Case Else and
                ' ends the wizard at Integrated Pocket.
                Case "Style"
                    ' The bodice style name decides the first step after Style. Dolman and Kimono
                    ' share one underarm step. Names that match no label here drop to the count
                    ' chain in Case Else.
                    Select Case udtStyleText.UStyle
                        Case "Yoked"
                            ' A yoked bodice always goes to the Yokes step first. Whether Yoke
                            ' Seam follows is decided on the next call from the yoke values in
                            ' udtStyle, not from counts.
                            gsCurrentNav = "Yokes"

                        Case "Dolman", "Kimono"
                            ' Example: a Kimono with a nonzero bodice length count goes Style,
                            ' then the underarm step, then Bodice Length. Neither the underarm
                            ' list nor the Bodice Length list has the style name test, so Sleeve
                            ' Length is offered by name only if a dart, neckline or closure step
                            ' comes in between. Otherwise the next sleeve step is Sleeve Style,
                            ' and only when its count is nonzero.
                            gsCurrentNav = "Kimono/Dolman Underarm Style"

                        Case "Peplum"
                            gsCurrentNav = "Peplum Style"

                        Case "Strapless"
                            ' The strapless step follows Style directly, before any count is read.
                            ' Its own Case then limits which bodice steps can come straight after
                            ' it.
                            gsCurrentNav = "Strapless Styleline"

                        Case Else
                            ' Each branch walks the same fixed order and takes the first option
                            ' whose udtCount value is nonzero: bodice length, front and back
                            ' darts, torso dart numbers, necklines, closures, sleeve length,
                            ' sleeve style, collar, pant style, pant leg, waist darts, hemline,
                            ' pant length. Each later Case starts this list just after its own
                            ' step. A new step must go into every branch that comes before it in
                            ' the order, and needs a Case of its own.
                            If udtCount.ULength Then
                                ' The conditions read the udtCount values directly, and VB turns
                                ' any nonzero number into True. A count of 1 and a count of 7 both
                                ' show Bodice Length; only 0 skips it.
                                gsCurrentNav = "Bodice Length"
                            ElseIf udtCount.FDarts Then
                                gsCurrentNav = "Front Darts"
                            ElseIf udtCount.BDarts Then
                                gsCurrentNav = "Back Darts"
                            ElseIf udtCount.NumFTorsoDarts Then
                                ' Each torso dart number step depends only on its own count, so it
                                ' can appear even when Front Darts and Back Darts were both
                                ' skipped.
                                gsCurrentNav = "Number Front Torso Darts"
                            ElseIf udtCount.NumBTorsoDarts Then
                                gsCurrentNav = "Number Back Torso Darts"
                            ElseIf udtCount.FNeck Then
                                ' In every list that holds them, the necklines come after all dart
                                ' steps and before the closures. The strapless list holds no
                                ' neckline at all.
                                gsCurrentNav = "Front Neckline"
                            ElseIf udtCount.BNeck Then
                                gsCurrentNav = "Back Neckline"
                            ElseIf udtCount.UClosure Then
                                ' The closures run front then back, and each is shown only when
                                ' its own count is nonzero.
                                gsCurrentNav = "Front Closure"
                            ElseIf udtCount.BClosure Then
                                gsCurrentNav = "Back Closure"
                            ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Or udtStyleText.UStyle = "Warm Up" Then
                                ' The name test sits ahead of the Sleeve Style count, so for these
                                ' four names Sleeve Length is chosen even when
                                ' udtCount.SleeveLenOption is zero. Example: a Warm Up with every
                                ' dart, neckline and closure count zero and SleeveStyle 1 goes
                                ' from Style straight to Sleeve Length. The Sleeve Length list has
                                ' no Sleeve Style entry, and neither does any list after it, so
                                ' Sleeve Style is then never shown.
                                gsCurrentNav = "Sleeve Length"
                            ElseIf udtCount.SleeveStyle Then
                                ' The sleeve sub-steps (length count, hemline shape, cuff,
                                ' placket) are not in this list. They become reachable only once
                                ' Sleeve Style or Sleeve Length is the current step.
                                gsCurrentNav = "Sleeve Style"
                            ElseIf udtCount.CollarStyle Then
                                ' Collar Style is tried before the pant steps, but its sub-steps
                                ' are not in this list. With a zero Collar Style count the chain
                                ' goes straight to the pant style, passing over roll type, shawl
                                ' and lapel even when their counts are nonzero.
                                gsCurrentNav = "Collar Style"
                            ElseIf udtCount.LStyle Then
                                gsCurrentNav = "Jumpsuit Pant Style"
                            ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Culottes" Then
                                ' VB gives comparisons higher precedence than And, so the
                                ' condition is the count And the Culottes test. With a numeric
                                ' count, And works bit by bit and True counts as -1. A count of 2
                                ' with a non-culottes style gives 2 And -1 = 2, which is nonzero,
                                ' so the step shows. With Culottes it gives 2 And 0 = 0, and the
                                ' step is skipped.
                                gsCurrentNav = "Jumpsuit Pant Leg Style"
                            ElseIf udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                                ' For Culottes all three guarded steps fail whatever their counts
                                ' hold. The chain then falls through to Hemline, Pant Length or
                                ' Integrated Pocket.
                                gsCurrentNav = "Number Front Waist Darts"
                            ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                                gsCurrentNav = "Number Back Waist Darts"
                            ElseIf udtCount.PantsHemline Then
                                ' Hemline and Pant Length have no Culottes guard, so culottes
                                ' still get these steps when their counts are nonzero.
                                gsCurrentNav = "Hemline"
                            ElseIf udtCount.PantLenOption Then
                                ' Pant Length is the last count tested. If it is zero as well,
                                ' every step in the order has been passed over and the wizard
                                ' ends.
                                gsCurrentNav = "Pant Length"
                            Else
                                ' Integrated Pocket is the last stop in every branch, and each
                                ' time it is chosen Next is turned off and Draft on. Any new final
                                ' branch must set all three together. This procedure never turns
                                ' Next back on, so that has to happen wherever the user goes back.
                                gsCurrentNav = "Integrated Pocket"
                                navNext.Enabled = False
                                ' This procedure only ever switches Draft on and never off, so
                                ' once any call reaches the end, Draft stays on until other code
                                ' changes it.
                                navDraft.Enabled = True
                            End If

                    End Select

                Case "Yokes"
                    ' This uses the yoke selections in udtStyle, not counts. Either a front or a
                    ' back yoke sends the user to Yoke Seam; with neither, the chain goes on from
                    ' bodice length.
                    If udtStyle.FYoke Or udtStyle.BYoke Then
                        ' If the yoke values are Booleans, Or is a logical Or; if they are
                        ' numbers, it is a bitwise Or. Either way a single chosen yoke, for
                        ' example the front only, is enough to reach Yoke Seam.
                        gsCurrentNav = "Yoke Seam"
                    ElseIf udtCount.ULength Then
                        ' From here the list matches the Case Else list, except that it has no
                        ' style name test for Sleeve Length. In this procedure Yokes is set only
                        ' when the style name is Yoked, and that test would not match Yoked
                        ' anyway.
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
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Jumpsuit Pant Style"
                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Jumpsuit Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline"
                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        ' With neither yoke chosen and every count zero, a yoked bodice ends right
                        ' after the Yokes step.
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' In this procedure Yoke Seam is set only from Yokes; after it the chain resumes
                ' at Bodice Length.
                Case "Yoke Seam"
                    If udtCount.ULength Then
                        ' This list is the Yokes list without its Yoke Seam test, so leaving Yoke
                        ' Seam can never return to it. With all counts zero the wizard ends right
                        ' after Yoke Seam.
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
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Jumpsuit Pant Style"
                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Jumpsuit Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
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

                ' After the underarm step the chain resumes at Bodice Length.
                Case "Kimono/Dolman Underarm Style"
                    If udtCount.ULength Then
                        ' This list has no style name test. Every style that reaches this step
                        ' through the Style case is Dolman or Kimono, and for those styles Sleeve
                        ' Length comes back only through a later dart, neckline or closure step.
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
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Jumpsuit Pant Style"
                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Jumpsuit Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline"
                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        ' With every count zero, a Dolman or Kimono bodice ends right after its
                        ' underarm step, and no sleeve step is shown.
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                Case "Bodice Length"
                    ' Only the stored choice 2 leads to Midriff Style. This tests the selected
                    ' value in udtStyle, not a count, so every other value moves on to the dart
                    ' steps.
                    If udtStyle.ULength = 2 Then
                        ' Example: udtStyle.ULength = 2 with nonzero dart counts gives Midriff
                        ' Style now. The Midriff Style list starts at Front Darts, so the dart
                        ' steps come on the following calls instead of being lost.
                        gsCurrentNav = "Midriff Style"
                    ElseIf udtCount.FDarts Then
                        ' Any other stored length, including 0, skips Midriff Style. The bodice
                        ' length count is not read here because this is that step. This list also
                        ' has no style name test, so Sleeve Length is reached by name only through
                        ' a later dart, neckline or closure step.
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
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Jumpsuit Pant Style"
                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Jumpsuit Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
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

                ' Midriff Style and Belt Style share one successor list, which starts at Front
                ' Darts because bodice length has already been passed. No branch in this procedure
                ' sets Belt Style; it only arrives here as the current step.
                Case "Midriff Style", "Belt Style"
                    If udtCount.FDarts Then
                        ' Like the Bodice Length list, this list has no style name test ahead of
                        ' Sleeve Style, and it never leads back to Bodice Length or Midriff Style.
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
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Jumpsuit Pant Style"
                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Jumpsuit Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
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

                Case "Strapless Styleline"

                    ' The strapless path leaves out all dart and neckline steps and the style name
                    ' test for Sleeve Length. The count is tested before the value 2. With a
                    ' nonzero count, Bodice Length comes first and reaches Midriff Style from
                    ' there. With a zero count and the value 2, Midriff Style follows directly.
                    If udtCount.ULength Then
                        ' With a nonzero count the next call runs the Bodice Length case, and that
                        ' list does read the dart and neckline counts, so those steps can still
                        ' follow on this path. Only the step right after Strapless Styleline is
                        ' limited to this list.
                        gsCurrentNav = "Bodice Length"
                    ElseIf udtStyle.ULength = 2 Then
                        ' Example: a count of 0 and a stored length of 2 give Midriff Style. The
                        ' Midriff Style case then starts at Front Darts, so dart and neckline
                        ' counts are read on that call too.
                        gsCurrentNav = "Midriff Style"
                    ElseIf udtCount.UClosure Then
                        ' With a zero count and any stored length other than 2, the list goes from
                        ' here to the closures and then straight to Sleeve Style, with no style
                        ' name test.
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Jumpsuit Pant Style"
                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Jumpsuit Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline"
                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        ' With every count zero and a stored length other than 2, a strapless
                        ' bodice ends right after its styleline step.
                        navDraft.Enabled = True
                    End If

                ' From each dart, neckline and closure step the chain continues with the next
                ' option in the fixed order, and the style name test for Sleeve Length is still
                ' part of these lists.
                Case "Front Darts"
                    If udtCount.BDarts Then
                        ' Example: leaving Front Darts with BDarts 0, NumFTorsoDarts 0 and
                        ' NumBTorsoDarts 2 gives Number Back Torso Darts, passing over two steps
                        ' in one call.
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
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Jumpsuit Pant Style"
                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Jumpsuit Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Back Waist Darts"
                    ElseIf udtCount.PantsHemline Then
                        gsCurrentNav = "Hemline"
                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        ' A bodice that leaves Front Darts with every later count zero ends here
                        ' only if its style name is not one of the four sleeve-length names. Those
                        ' four names always stop at Sleeve Length first.
                        navDraft.Enabled = True
                    End If

                Case "Back Darts"
                    If udtCount.NumFTorsoDarts Then
                        ' Back Darts leads to the torso dart numbers, not back to Front Darts, so
                        ' moving forward never revisits an earlier dart step.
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
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Jumpsuit Pant Style"
                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Jumpsuit Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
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

                Case "Number Front Torso Darts"
                    If udtCount.NumBTorsoDarts Then
                        ' The two torso dart number steps do not depend on each other. A zero back
                        ' count here moves straight on to the necklines.
                        gsCurrentNav = "Number Back Torso Darts"
                    ElseIf udtCount.FNeck Then
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Jumpsuit Pant Style"
                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Jumpsuit Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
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

                Case "Number Back Torso Darts"
                    If udtCount.FNeck Then
                        ' From the back torso dart step the list starts at the necklines, so no
                        ' dart step can follow it.
                        gsCurrentNav = "Front Neckline"
                    ElseIf udtCount.BNeck Then
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Jumpsuit Pant Style"
                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Jumpsuit Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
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

                Case "Front Neckline"
                    If udtCount.BNeck Then
                        ' After Front Neckline, only the back neckline, the closures and the
                        ' groups after them remain.
                        gsCurrentNav = "Back Neckline"
                    ElseIf udtCount.UClosure Then
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Jumpsuit Pant Style"
                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Jumpsuit Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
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

                Case "Back Neckline"
                    If udtCount.UClosure Then
                        ' Back Neckline passes straight to the closure pair. If both closure
                        ' counts are zero, the chain moves on to the sleeve group.
                        gsCurrentNav = "Front Closure"
                    ElseIf udtCount.BClosure Then
                        gsCurrentNav = "Back Closure"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Jumpsuit Pant Style"
                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Jumpsuit Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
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

                Case "Front Closure"
                    If udtCount.BClosure Then
                        ' From Front Closure, Back Closure is the last bodice step tested before
                        ' the sleeve group.
                        gsCurrentNav = "Back Closure"
                    ElseIf udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Jumpsuit Pant Style"
                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Jumpsuit Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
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

                Case "Back Closure"
                    ' Leaving Back Closure, the name test is the first check. For Dolman, Kimono,
                    ' Peasant and Warm Up the next step is therefore always Sleeve Length,
                    ' whatever the counts hold.
                    If udtStyleText.UStyle = "Dolman" Or udtStyleText.UStyle = "Kimono" Or udtStyleText.UStyle = "Peasant" Or udtStyleText.UStyle = "Warm Up" Then
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveStyle Then
                        gsCurrentNav = "Sleeve Style"
                    ElseIf udtCount.CollarStyle Then
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Jumpsuit Pant Style"
                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Jumpsuit Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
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

                Case "Sleeve Style"
                    ' Coming from Sleeve Style, Sleeve Length is shown only when its own count is
                    ' nonzero; the style name test used before Sleeve Style is not repeated here.
                    If udtCount.SleeveLenOption Then
                        ' Example: SleeveLenOption 0, SleeveHemShape 0 and SleeveCuff 1 give
                        ' Sleeve Cuff. Each sleeve sub-step appears only when its own count is
                        ' nonzero.
                        gsCurrentNav = "Sleeve Length"
                    ElseIf udtCount.SleeveHemShape Then
                        gsCurrentNav = "Sleeve Hemline Shape"
                    ElseIf udtCount.SleeveCuff Then
                        gsCurrentNav = "Sleeve Cuff"
                    ElseIf udtCount.SleevePlacket Then
                        gsCurrentNav = "Sleeve Placket"
                    ElseIf udtCount.CollarStyle Then
                        ' Unlike the lists before the sleeve group, this list holds the collar
                        ' sub-steps. So even with a zero Collar Style count, a nonzero roll type,
                        ' shawl or lapel count is still shown from here.
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Jumpsuit Pant Style"
                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Jumpsuit Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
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

                ' Sleeve Style is not in this list, so once Sleeve Length has been reached through
                ' the style name test, Sleeve Style is never offered after it.
                Case "Sleeve Length"

                    If udtCount.SleeveHemShape Then
                        ' This list equals the Sleeve Style list without its first two entries.
                        ' Sleeve Length therefore continues the same way whether it was reached by
                        ' its count or by the style name.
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
                        gsCurrentNav = "Jumpsuit Pant Style"
                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Jumpsuit Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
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

                Case "Sleeve Hemline Shape"
                    If udtCount.SleeveCuff Then
                        ' The sleeve sub-steps run in the order hemline shape, cuff, placket. Each
                        ' is skipped when its count is zero, and the collar group follows.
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
                        gsCurrentNav = "Jumpsuit Pant Style"
                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Jumpsuit Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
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

                Case "Sleeve Cuff"
                    If udtCount.SleevePlacket Then
                        ' Only the placket is left in the sleeve group here. A zero placket count
                        ' goes on to the collar group with its sub-steps.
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
                        gsCurrentNav = "Jumpsuit Pant Style"
                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Jumpsuit Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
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

                Case "Sleeve Placket"
                    If udtCount.CollarStyle Then
                        ' Sleeve Placket ends the sleeve group, so its list starts with the collar
                        ' group and still holds the collar sub-steps.
                        gsCurrentNav = "Collar Style"
                    ElseIf udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Jumpsuit Pant Style"
                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Jumpsuit Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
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

                Case "Collar Style"
                    ' The collar sub-steps are tried only in the order roll type, shawl, lapel,
                    ' and each is shown only when its count is nonzero.
                    If udtCount.CollarRollType Then
                        gsCurrentNav = "Collar Roll Type"
                    ElseIf udtCount.CollarShawlType Then
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.LStyle Then
                        ' With all three collar sub-step counts zero, the chain moves to the pant
                        ' steps.
                        gsCurrentNav = "Jumpsuit Pant Style"
                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Jumpsuit Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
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

                Case "Collar Roll Type"
                    If udtCount.CollarShawlType Then
                        ' Example: roll type 1, shawl 1 and lapel 1, starting from Collar Style,
                        ' give Collar Roll Type, then Shawl Collar Style, then the pant steps.
                        ' Lapel Style is shown only when the shawl count is zero.
                        gsCurrentNav = "Shawl Collar Style"
                    ElseIf udtCount.CollarLapelStyle Then
                        gsCurrentNav = "Lapel Style"
                    ElseIf udtCount.LStyle Then
                        gsCurrentNav = "Jumpsuit Pant Style"
                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Jumpsuit Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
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

                ' Shawl Collar Style and Lapel Style share one successor, so leaving either goes
                ' straight to the pant steps and neither leads to the other.
                Case "Shawl Collar Style", "Lapel Style"
                    If udtCount.LStyle Then
                        ' Both collar end steps pass to the pant group, starting with the pant
                        ' style count.
                        gsCurrentNav = "Jumpsuit Pant Style"
                    ElseIf udtCount.PantLegStyle And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Jumpsuit Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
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

                Case "Jumpsuit Pant Style"
                    ' Coming from the pant style step, the Culottes test still decides whether the
                    ' leg and waist dart steps appear at all.
                    If udtCount.PantLegStyle And udtStyleText.LStyle <> "Culottes" Then
                        ' The test reads udtStyleText.LStyle as it stands when this call is made.
                        ' A Culottes choice made on the pant style step affects this list only if
                        ' it has been stored there before the call.
                        gsCurrentNav = "Jumpsuit Pant Leg Style"
                    ElseIf udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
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

                Case "Jumpsuit Pant Leg Style"
                    If udtCount.NumFWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        ' After the leg style, the two waist dart steps remain, and both are still
                        ' under the Culottes guard.
                        gsCurrentNav = "Number Front Waist Darts"
                    ElseIf udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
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
                    If udtCount.NumBWaistDarts And udtStyleText.LStyle <> "Culottes" Then
                        ' Only the back waist dart step keeps the Culottes guard here; the two
                        ' steps after it have none.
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

                Case "Number Back Waist Darts"
                    If udtCount.PantsHemline Then
                        ' From the back waist dart step, only Hemline and Pant Length remain.
                        gsCurrentNav = "Hemline"
                    ElseIf udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Hemline is followed only by Pant Length; with a zero pant length count the
                ' wizard ends here.
                Case "Hemline"
                    If udtCount.PantLenOption Then
                        gsCurrentNav = "Pant Length"
                    Else
                        gsCurrentNav = "Integrated Pocket"
                        navNext.Enabled = False
                        navDraft.Enabled = True
                    End If

                ' Pant Length is always the last choice before Integrated Pocket, so no counts are
                ' tested here.
                Case "Pant Length"
                    gsCurrentNav = "Integrated Pocket"
                    ' Pant Length ends with Next off, like every other end branch, and nothing in
                    ' this Case reads the selection records.
                    navNext.Enabled = False
                    navDraft.Enabled = True

                ' Any step name not listed above lands here. That includes Integrated Pocket
                ' itself and a name spelled differently from these labels, so a repeat call from
                ' the last step leaves it on Integrated Pocket with Draft on.
                Case Else
                    gsCurrentNav = "Integrated Pocket"
                    ' On a repeat call from Integrated Pocket, setting both controls again leaves
                    ' them as they were: Next off and Draft on.
                    navNext.Enabled = False
                    navDraft.Enabled = True

            End Select

            ' gsPreviousNav receives the step just chosen, not the one being left, so after every
            ' successful call both variables hold the same name.
            gsPreviousNav = gsCurrentNav
            ' giNavFlag is not changed here, so the caller decides which history slot is written,
            ' and two calls without moving it leave only the later step in that slot. If the index
            ' is out of range, the exception goes to the Catch after gsCurrentNav and
            ' gsPreviousNav have already moved. The step then changes but no history entry is
            ' written.
            giNavigation(giNavFlag) = gsPreviousNav

        Catch ex As Exception
            ' GetCurrentMethod is read inside the Catch, so the reported name is this procedure's
            ' own name.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Nothing is rethrown, so assignments made before a failure stay in place. For
            ' example, a branch that set gsCurrentNav to Integrated Pocket and then failed on
            ' navNext keeps the new step name, while gsPreviousNav and the history slot keep their
            ' old values.
            GeneralError(sProcName, ex)
        End Try

    End Sub


End Module
