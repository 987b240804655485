' Builds a complete jumpsuit pattern in the active CAD drawing by choosing which piece-drawing
' routines to run, based on the shared style records udtStyle, udtStyleText, udtSetting and
' udtGlobal. One routine works in fixed stages: it resets the fabric sides, then hides and clears
' the drawing, and then draws the upper body for the selected UStyle. After that it draws matching
' pants for most styles, then adds hem trim, gussets and optional sloper outlines. No piece
' routine receives arguments except the ruffle width passed to some hem routines, so all choices
' flow through the shared style state.
Imports System.Math
Imports Microsoft.VisualBasic
Imports Microsoft.VisualBasic.ControlChars

Partial Module modPatterns
#Region "Jumpsuits"

    ''' <summary>
    ''' Runs entirely on shared state: udtStyleText supplies the style names, and udtStyle supplies
    ''' the numeric codes for length, darts, yokes and necklines. The bodice choice comes first,
    ''' then the pants, then the hem, and the sloper comes last. Two selects never call the same
    ''' piece routine for one combination, but some combinations draw no bodice piece at all.
    ''' </summary>
    Friend Sub DrawJumpsuit()
        '------------------------------------------------------------------------------
        ' DrawJumpsuit Subprogram
        '
        ' Purpose: To call those subprograms required to draw the back and front of the
        '           jumpsuit according to its selected style.
        '------------------------------------------------------------------------------
        'Draws front and back jumpsuit according to the style name selected

        Dim bFYoke As Boolean = True

        'Set the fabric side to right for patterning sloper
        giFBodySide = 0 'Right
        ' Both sides are reset on every call, before any piece routine runs, so a side left over
        ' from an earlier pattern cannot carry into this one.
        giBBodySide = 0 'Right

        ' Hide CAD drawing while it draws
        gActiveCAD.Visible = False

        ' Clearing happens after the drawing is hidden and before any piece is drawn, so only
        ' pieces from this call appear in the finished drawing.
        Call gActiveCAD.ClearDrawing()
        ' First stage: the upper body. The text style name picks a family of piece routines, and
        ' the numeric fields in udtStyle pick the variant within that family.
        Select Case udtStyleText.UStyle
            ' These four styles share one bodice tree. ULength 0 selects the Sheath and Blouse
            ' routines, and any other ULength value selects the Dress routines.
            Case "Classic", "Tee Shirt", "Sleeveless", "Jumper"

                Select Case udtStyle.ULength
                    Case 0
                        ' A front yoke takes priority over the cowl neckline and the front dart
                        ' choices. YokeSeam 1 to 5 picks the yoke shape, and any other value draws
                        ' no yoke front.
                        If udtStyle.FYoke = bFYoke Then
                            Select Case udtStyle.YokeSeam
                                Case 5
                                    Call SheathTuxedoYoke()
                                Case 3
                                    Call SheathChestYokeFront()
                                Case 2
                                    Call SheathShoulderYokeFront()
                                Case 1
                                    Call SheathArmscyeYokeFront()
                                Case 4
                                    Call SheathNecklineYokeFront()
                            End Select
                            ' In this branch, a back yoke with YokeSeam 5, or with a value outside
                            ' 1 to 4, falls to the plain BlouseBack.
                            If udtStyle.BYoke = bFYoke Then
                                Select Case udtStyle.YokeSeam
                                    Case 3
                                        Call SheathChestYokeBack()
                                    Case 2
                                        Call SheathShoulderYokeBack()
                                    Case 1
                                        Call SheathArmscyeYokeBack()
                                    Case 4
                                        Call SheathNecklineYokeBack()
                                    Case Else
                                        Call BlouseBack()
                                End Select
                            Else
                                ' Without a back yoke, BDarts 1 gives a shoulder princess back,
                                ' BDarts 2 gives an armscye princess back, and any other value
                                ' gives the plain back.
                                Select Case udtStyle.BDarts
                                    Case 1
                                        Call BlouseShoulderPrincessBack()
                                    Case 2
                                        Call BlouseArmscyePrincessBack()
                                    Case Else
                                        Call BlouseBack()
                                End Select
                            End If

                        ElseIf udtStyle.FNeckline = 20 Then
                            ' FNeckline 20 is checked only when there is no front yoke. It
                            ' replaces every front dart option with the cowl front, and the back
                            ' still follows BDarts even if BYoke is set.
                            Call SheathCowlFront()
                            Select Case udtStyle.BDarts
                                Case 1
                                    Call BlouseShoulderPrincessBack()
                                Case 2
                                    Call BlouseArmscyePrincessBack()
                                Case Else
                                    Call BlouseBack()
                            End Select
                        Else
                            ' FDarts uses the same codes as BDarts: 1 for shoulder princess, 2 for
                            ' armscye princess, and anything else for the plain front.
                            Select Case udtStyle.FDarts
                                Case 1
                                    Call BlouseShoulderPrincessFront()
                                Case 2
                                    Call BlouseArmscyePrincessFront()
                                Case Else
                                    Call BlouseFront()
                            End Select
                            If udtStyle.BYoke = bFYoke Then
                                ' Unlike the front-yoke branch, this select has no Case Else. A
                                ' YokeSeam outside 1 to 4 draws no back piece here.
                                Select Case udtStyle.YokeSeam
                                    Case 3
                                        Call SheathChestYokeBack()
                                    Case 2
                                        Call SheathShoulderYokeBack()
                                    Case 1
                                        Call SheathArmscyeYokeBack()
                                    Case 4
                                        Call SheathNecklineYokeBack()
                                End Select
                            Else
                                Select Case udtStyle.BDarts
                                    Case 1
                                        Call BlouseShoulderPrincessBack()
                                    Case 2
                                        Call BlouseArmscyePrincessBack()
                                    Case Else
                                        Call BlouseBack()
                                End Select
                            End If
                        End If


                    ' Any ULength other than 0 reaches this branch, so lengths 1, 2 and 3 all use
                    ' the Dress routines.
                    Case Else
                        If udtStyle.FYoke = bFYoke Then
                            Select Case udtStyle.YokeSeam
                                Case 3
                                    Call DressChestYokeFront()
                                Case 2
                                    Call DressShoulderYokeFront()
                                Case 1
                                    Call DressArmscyeYokeFront()
                                Case 4
                                    Call DressNecklineYokeFront()
                                Case 5
                                    Call DressTuxedoYoke()
                            End Select
                            If udtStyle.BYoke = bFYoke Then
                                Select Case udtStyle.YokeSeam
                                    Case 3
                                        Call DressChestYokeBack()
                                    Case 2
                                        Call DressShoulderYokeBack()
                                    Case 1
                                        Call DressArmscyeYokeBack()
                                    Case 4
                                        Call DressNecklineYokeBack()
                                    ' A back yoke with YokeSeam 5 reuses the armscye yoke back,
                                    ' since the tuxedo yoke above has no separate back routine in
                                    ' this branch.
                                    Case 5
                                        Call DressArmscyeYokeBack()
                                End Select
                            Else
                                Select Case udtStyle.BDarts
                                    Case 1
                                        Call DressShoulderPrincessBack()
                                    Case 2
                                        Call DressArmscyePrincessBack()
                                    Case Else
                                        Call DressBack()
                                End Select
                            End If
                        Else
                            ' The front has no yoke here, so the front is drawn from FDarts while
                            ' the back still follows the yoke seam.
                            If udtStyle.BYoke = bFYoke Then
                                Select Case udtStyle.FDarts
                                    Case 1
                                        Call DressShoulderPrincessFront()
                                    Case 2
                                        Call DressArmscyePrincessFront()
                                    Case Else
                                        Call DressFront()
                                End Select
                                Select Case udtStyle.YokeSeam
                                    Case 3
                                        Call DressChestYokeBack()
                                    Case 2
                                        Call DressShoulderYokeBack()
                                    Case 1
                                        Call DressArmscyeYokeBack()
                                    Case 4
                                        Call DressNecklineYokeBack()
                                End Select

                            Else
                                Select Case udtStyle.FDarts
                                    Case 1
                                        Call DressShoulderPrincessFront()
                                    Case 2
                                        Call DressArmscyePrincessFront()
                                    Case Else
                                        Call DressFront()
                                End Select
                                Select Case udtStyle.BDarts
                                    Case 1
                                        Call DressShoulderPrincessBack()
                                    Case 2
                                        Call DressArmscyePrincessBack()
                                    Case Else
                                        Call DressBack()
                                End Select
                            End If
                        End If
                End Select

            ' Halter styles draw only a front piece in this stage. Only FDarts 2 selects the
            ' princess variant, so FDarts 1 gives the plain halter front.
            Case "Halter"

                Select Case udtStyle.ULength
                    Case 0
                        Select Case udtStyle.FDarts
                            Case 2
                                Call HalterSheathArmscyePrincessFront()
                            Case Else
                                Call HalterSheathFront()
                        End Select
                    Case Else
                        Select Case udtStyle.FDarts
                            Case 2
                                Call DressHalterArmscyePrincessFront()
                            Case Else
                                Call DressHalterFront()
                        End Select
                End Select

                ' The tie is skipped only for FNeckline 11 or 12. For example, FNeckline 11 draws
                ' no tie, while FNeckline 5 draws one.
                If udtStyle.FNeckline <> 11 And udtStyle.FNeckline <> 12 Then
                    Call HalterTie()
                End If

            Case "Sundress"

                Select Case udtStyle.ULength
                    Case 0
                        Call SundressSheathFront()

                    Case Else
                        Call DressSundressFront()
                End Select
                ' Writes into the shared style record, so StrapStyle stays at 2 after this routine
                ' returns and is seen by any later code that reads it.
                udtStyle.StrapStyle = 2
                ' FNeckline 22 suppresses the straps entirely. Any other neckline gets straight
                ' straps.
                If udtStyle.FNeckline <> 22 Then
                    Call StraightStraps()
                End If

            Case "Raglan"

                ' Only ULength 0 and 1 are matched here. For lengths 2 and 3, no raglan front is
                ' drawn in this stage.
                Select Case udtStyle.ULength
                    Case 0
                        Call SheathRaglanFront()
                    Case 1
                        Call DressRaglanFront()
                End Select

            Case "Dolman"

                Select Case udtStyle.ULength
                    Case 0
                        ' For Dolman styles, only code 1 is tested. FDarts or BDarts 2 falls to
                        ' the plain dolman piece.
                        If udtStyle.FDarts = 1 Then
                            Call SheathDolmanShoulderPrincessFront()
                        Else
                            Call SheathDolmanFront()
                        End If
                        If udtStyle.BDarts = 1 Then
                            Call SheathDolmanShoulderPrincessBack()
                        Else
                            Call SheathDolmanBack()
                        End If
                    Case Else
                        If udtStyle.FDarts = 1 Then
                            Call DressDolmanShoulderPrincessFront()
                        Else
                            Call DressDolmanFront()
                        End If
                        If udtStyle.BDarts = 1 Then
                            Call DressDolmanShoulderPrincessBack()
                        Else
                            Call DressDolmanBack()
                        End If
                End Select

            Case "Kimono"

                Select Case udtStyle.ULength
                    Case 0
                        ' Mirrors the Dolman logic: code 1 selects the shoulder princess piece,
                        ' and any other value selects the plain kimono piece.
                        If udtStyle.FDarts = 1 Then
                            Call SheathKimonoShoulderPrincessFront()
                        Else
                            Call SheathKimonoFront()
                        End If
                        If udtStyle.BDarts = 1 Then
                            Call SheathKimonoShoulderPrincessBack()
                        Else
                            Call SheathKimonoBack()
                        End If
                    Case Else
                        If udtStyle.FDarts = 1 Then
                            Call DressKimonoShoulderPrincessFront()
                        Else
                            Call DressKimonoFront()
                        End If
                        If udtStyle.BDarts = 1 Then
                            Call DressKimonoShoulderPrincessBack()
                        Else
                            Call DressKimonoBack()
                        End If
                End Select

            Case "Overalls"

                ' Overalls draw only this front here. They still enter the pant block below, but
                ' at ULength 0 they are not in the inner style list, so no pants are drawn for
                ' them at that length.
                Call OverallsFront()

            Case "Coveralls"

                ' Coveralls draw their own slacks here, so they are left out of the pant block
                ' below at every length.
                Call OversizedCoverallFront()
                ' The front slacks come before the back, matching the front-then-back order used
                ' throughout.
                Call CoverallSlacks()
                Call CoverallSlacksBack()

            Case "Tie Top"
                Select Case udtStyle.ULength
                    Case 0
                        Call TieTopSheathFront()
                    Case Else
                        Call DressTieTopFront()
                End Select

            Case "Bib Top"

                Call DressBibTopFront()

            Case "Leotard"

                ' For the leotard, the princess test uses code 2 only and is checked before
                ' length. This means FDarts 2 with ULength 3 gives the princess front, not the
                ' empire front.
                If udtStyle.FDarts = 2 Then
                    Call LeotardPrincessFront()
                Else
                    If udtStyle.ULength = 3 Then
                        Call LeotardEmpireFront()
                    Else
                        Call LeotardFront()
                    End If
                End If

                ' The back is decided independently of the front. For example, FDarts 2, BDarts 0
                ' and ULength 3 give a princess front with an empire back.
                If udtStyle.BDarts = 2 Then
                    Call LeotardPrincessBack()
                Else
                    If udtStyle.ULength = 3 Then
                        Call LeotardEmpireBack()
                    Else
                        Call LeotardBack()
                    End If
                End If

            Case "Bodysuit"

                Call BodysuitFront()

            Case "Skirted Leotard"
                ' Always uses the empire pieces, whatever ULength or the dart codes are.
                Call LeotardEmpireFront()
                Call LeotardEmpireBack()

        End Select

        ' Second stage: the pants. Leotard, Skirted Leotard, Bodysuit and Coveralls skip it,
        ' because those styles either need no separate pants or have already drawn their own.
        ' Every other style, Overalls included, enters the block.
        If udtStyleText.UStyle <> "Leotard" And udtStyleText.UStyle <> "Skirted Leotard" And udtStyleText.UStyle <> "Bodysuit" And udtStyleText.UStyle <> "Coveralls" Then
            ' ULength again decides the pant construction. Value 0 follows the bodice darts,
            ' values 1 and 2 use the waist-seam variants, and value 3 uses gathered or empire
            ' pants.
            Select Case udtStyle.ULength
                Case 0
                    Select Case udtStyleText.UStyle
                        Case "Classic", "Tee Shirt", "Sleeveless", "Halter", "Sundress", "Raglan", "Dolman", "Kimono", "Jumper", "Tie Top", "Bib Top"

                            Select Case udtStyleText.LStyle
                                Case "Classic"
                                    ' At length 0, the Classic and Princess lower styles behave
                                    ' identically: the pant front follows the bodice darts. For
                                    ' example, FDarts 2 with BDarts 0 gives a princess-seam pant
                                    ' front and a plain slacks back.
                                    Select Case udtStyle.FDarts
                                        Case 1, 2
                                            Call JumpsuitPrincessSeamPantFront()
                                        Case Else
                                            Call JumpsuitSlacks()
                                    End Select
                                    Select Case udtStyle.BDarts
                                        Case 1, 2
                                            Call JumpsuitPrincessSeamPantBack()
                                        Case Else
                                            Call JumpsuitSlacksBack()
                                    End Select
                                Case "Princess"
                                    Select Case udtStyle.FDarts
                                        Case 1, 2
                                            Call JumpsuitPrincessSeamPantFront()
                                        Case Else
                                            Call JumpsuitSlacks()
                                    End Select
                                    Select Case udtStyle.BDarts
                                        Case 1, 2
                                            Call JumpsuitPrincessSeamPantBack()
                                        Case Else
                                            Call JumpsuitSlacksBack()
                                    End Select
                                ' Culottes ignore the dart codes at this length.
                                Case "Culottes"
                                    Call JumpsuitCulottesFront()
                                    Call JumpsuitCulottesBack()
                            End Select
                    End Select
                ' Lengths 1 and 2 choose by LStyle alone, without looking at the bodice darts. Any
                ' LStyle other than these three draws no pants.
                Case 1, 2
                    Select Case udtStyleText.LStyle
                        Case "Classic"
                            Call JumpsuitSlacksForWaist()
                            Call JumpsuitSlacksBackForWaist()
                        Case "Princess"
                            Call JumpsuitPrincessSeamPantFrontForWaist()
                            Call JumpsuitPrincessSeamPantBackForWaist()
                        Case "Culottes"
                            Call JumpsuitCulottesFrontForWaist()
                            Call JumpsuitCulottesBackForWaist()
                    End Select
                ' Length 3 draws gathered pants only for the Gathered LStyle. Every other LStyle
                ' name, Classic included, gets the empire slacks.
                Case 3
                    Select Case udtStyleText.LStyle
                        Case "Gathered"
                            Call JumpsuitGatheredPantFront()
                            Call JumpsuitGatheredPantBack()
                        Case Else
                            Call EmpireJumpsuitSlacksFront()
                            Call EmpireJumpsuitSlacksBack()
                    End Select
            End Select
        End If

        ' Third stage: hem trim. It runs for every UStyle, including the leotards and Coveralls.
        ' An unmatched or empty PantsHemline adds nothing.
        Select Case udtStyleText.PantsHemline
            Case "Band"
                Call DrawPantHemBand()
            Case "Godets"
                ' Only GodetStyle values 1 to 3 draw a godet. Any other value leaves the Godets
                ' hem with no piece.
                Select Case udtStyle.GodetStyle
                    Case 1
                        Call TriangleGodet()
                    Case 2
                        Call SemiCircleGodet()
                    Case 3
                        Call CircularGodet()
                End Select
            Case "Flounce"
                ' The flounce, ruffle, handkerchief and pleat hems all take their size from the
                ' same shared udtSetting.RuffleWidth.
                Call CircularRuffles(udtSetting.RuffleWidth)
            Case "Ruffles"
                Call StraightRuffles(udtSetting.RuffleWidth)
            Case "Scallops"
                Call ScallopedTemplate()
            Case "Points"
                Call PointedTemplate()
            Case "Handkerchief"
                Call HandkerchiefFlounce(udtSetting.RuffleWidth)
            Case "Ribbing"
                Call RibbingHem()
            Case "Pleats"
                Call KnifePleatedHem(udtSetting.RuffleWidth)
            Case "Footies"
                Call FootiesFront()
        End Select


        ' The gussets are added independently of style, so any UStyle can gain a pant gusset or a
        ' center back gusset.
        If udtStyle.PantGusset = True Then
            Call PantGusset()
        End If
        If udtStyle.BClosure = 2 Then
            Call CenterBackGusset()
        End If
        ' The sloper is drawn last so it lies over the finished pattern pieces. For non-leotard
        ' styles, GetSloperArmDrop is always called before PantsSloperFront.
        If udtGlobal.ShowSloper Then
            Select Case udtStyleText.UStyle
                Case "Leotard", "Skirted Leotard"
                    Call SloperLeotardFront()
                Case Else
                    Call GetSloperArmDrop()
                    Call PantsSloperFront()
            End Select
        End If
        ' If neither condition holds, the drawing stays hidden after this routine returns, so
        ' making it visible is then left to the caller.
        If udtGlobal.InterfaceStyle = 1 Or gbReleaseMode = False Then
            ' Show CAD Drawing
            gActiveCAD.Visible = True
        End If

    End Sub

#End Region

End Module
