' Builds the front view of a skirt or pant drawing by picking named CAD symbols from the current
' style records and placing each one at one shared base point, then builds the back view.
' GetSkirtDrawing reads the length code once into the shared iLength and then runs fixed passes in
' order: lower-body outline by style, waist darts or princess seams, closure and waist finish,
' faced gathers, hem shape, box pleats, hemline treatment and pockets. Every placement goes
' through the module-level SymbolName field and PlaceDrawingSymbolBP at dpP0, so the picture is an
' overlay of whole symbols rather than computed geometry. The front CAD control is hidden while
' symbols are added and is shown and zoomed only after the pocket pass, just before
' GetSkirtBackDrawing runs.
Imports System.Math
Partial Module modDrawings
        #Region "Skirt and Pant Drawing Codes"

    ''' <summary>
    ''' Draws the complete front view for the style held in modStructures.udtStyle and udtStyleText,
    ''' then triggers the back view. It takes no arguments and returns nothing: all input comes from
    ''' the shared style records and all output goes into gsDrawFrontCAD. The style text picks the
    ''' outline family, and numeric codes such as HemlineSweep, LDarts, LWaist, LClosure, LYoke,
    ''' NumTiers and NumGores pick the variant within it. Most Select blocks have no Case Else, so
    ''' an unlisted code silently places nothing for that pass and the drawing is simply left
    ''' without those symbols instead of raising an error.
    ''' </summary>
    Friend Sub GetSkirtDrawing()
        ' The Try covers every pass, including the closing call that builds the back view, so an
        ' exception from any helper called here lands in the single handler at the end.
        Try

            ' iLength is read once and reused by every pass below. The blocks treat 2 as the Knee
            ' symbol set and 3 as the Long set. Most blocks have no branch for any other value, so
            ' with, for example, 1 only the length-independent symbols such as FittedLowerSide are
            ' placed. Blocks that use Case Else or If/Else on iLength, such as Flounced, Sarong,
            ' Scarf Hem, Puzzle, Crinoline, Hoop Skirt, Dirndl and Yoke code 7, fall back to their
            ' Knee symbol for any value other than 3.
            iLength = GetDrawingLength()

            'create front drawing
            gsDrawFrontCAD.Visible = False

            ' Runs before the first placement, while the control is hidden, so that each call of
            ' this routine rebuilds the front view from the style records rather than adding to
            ' the symbols of an earlier style.
            Call gsDrawFrontCAD.ClearDrawing()


            ' First pass: the lower-body outline, chosen by the LStyle text. An LStyle with no
            ' Case here gets no outline at all, but every later pass still runs for it, so such a
            ' style can still get darts, closure, waistband and pockets.
            Select Case modStructures.udtStyleText.LStyle
                ' Five styles share one set of outlines. Jeans and Hip Hugger differ only in using
                ' HipHuggerHipCurve where the others use FittedLowerSide. The Jeans/Hip Hugger
                ' test is repeated in each sweep branch rather than done once.
                Case "Classic", "Jeans", "Pull On", "Hip Hugger", "A-Line"
                    ' HemlineSweep 1, 2 and 3 select the Straight, Flared and Tapered symbol
                    ' families. Any other sweep value skips this group's outline completely,
                    ' including the side curve, because the side curve is placed inside each sweep
                    ' branch.
                    Select Case modStructures.udtStyle.HemlineSweep
                        Case 1
                            If modStructures.udtStyleText.LStyle = "Jeans" Or modStructures.udtStyleText.LStyle = "Hip Hugger" Then
                                SymbolName = "HipHuggerHipCurve"
                                ' Every placement in this routine follows the same two steps:
                                ' assign the shared SymbolName, then pass it with dpP0. All
                                ' symbols are therefore anchored at one base point, and this
                                ' routine supplies no offsets of its own.
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "FittedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            ' Sweep 1: a knee length adds StraightKnee only, while a long length
                            ' adds StraightLong and also StraightKnee. The long view is therefore
                            ' the knee symbol with the long symbol layered with it, not a single
                            ' replacement symbol.
                            Select Case iLength
                                Case 2
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            ' Sweep 2 branches on LDarts. With 0 or 1 the side curve is kept and
                            ' the flared pieces are added. With 2 the side curve is not placed and
                            ' a single pleated-flare symbol per length stands alone. Any other
                            ' LDarts value places nothing at all for this sweep.
                            Select Case modStructures.udtStyle.LDarts
                                Case 0, 1
                                    If modStructures.udtStyleText.LStyle = "Jeans" Or modStructures.udtStyleText.LStyle = "Hip Hugger" Then
                                        SymbolName = "HipHuggerHipCurve"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Else
                                        SymbolName = "FittedLowerSide"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                    ' Example: Pull On, sweep 2, LDarts 1, iLength 2 places
                                    ' FittedLowerSide, FlaredKnee and FlaredKneeHem. With iLength
                                    ' 3 it places FittedLowerSide, FlaredKnee and FlaredLong, so
                                    ' the knee hem symbol appears only in the knee view.
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "FlaredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "FlaredKneeHem"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FlaredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "FlaredLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    ' With LDarts 2 only one symbol is placed per length. A long
                                    ' drawing here gets FlaredPleatedLong without any Knee
                                    ' companion, unlike the straight and flared branches that
                                    ' layer both.
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "FlaredPleatedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FlaredPleatedLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' Sweep 3: a knee length uses TaperedKnee, but a long length places
                        ' StraightKnee with TaperedLong, not TaperedKnee. The Yoked branch for
                        ' LYoke 1 pairs TaperedKnee with TaperedLong instead, so the two styles
                        ' build the long tapered view from different pieces.
                        Case 3
                            If modStructures.udtStyleText.LStyle = "Jeans" Or modStructures.udtStyleText.LStyle = "Hip Hugger" Then
                                SymbolName = "HipHuggerHipCurve"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "FittedLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            Select Case iLength
                                Case 2
                                    SymbolName = "TaperedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "TaperedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Trouser Pleats handles only sweeps 1 and 3, and always with FittedLowerSide,
                ' including for Jeans-like fits. A sweep of 2 places no outline here, and the
                ' hem-shape pass near the end also skips sweep 2 for this style.
                Case "Trouser Pleats"
                    Select Case modStructures.udtStyle.HemlineSweep
                        Case 1
                            SymbolName = "FittedLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3
                            SymbolName = "FittedLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2
                                    SymbolName = "TaperedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "TaperedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                    ' The pleat symbols depend only on NumFWaistDarts and are placed whatever the
                    ' sweep was. A value of 2 layers TrouserPleats1 and TrouserPleats2, while 0, 3
                    ' or any other value places no pleats.
                    Select Case modStructures.udtStyle.NumFWaistDarts
                        Case 1
                            SymbolName = "TrouserPleats1"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "TrouserPleats1"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "TrouserPleats2"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Box Pleats places only its length symbol: no side curve, and nothing at all when
                ' iLength is neither 2 nor 3. Front box-pleat details are handled separately by
                ' the flag test near the end.
                Case "Box Pleats"
                    Select Case iLength
                        Case 2
                            SymbolName = "BoxPleatsKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "BoxPleatsLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' The side curve comes before the sweep test, so a Gathered style with sweep 3, or
                ' any other unlisted sweep, still gets FittedLowerSide but no gathered body.
                Case "Gathered"
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case modStructures.udtStyle.HemlineSweep
                        Case 1
                            Select Case iLength
                                Case 2
                                    SymbolName = "StraightGatheredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightGatheredLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            Select Case iLength
                                Case 2
                                    SymbolName = "FlaredGatheredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredGatheredLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Gored uses the same three sweep families as the Classic group but no hip-curve
                ' variant. Its princess and panel seams are added in the second pass, not here.
                Case "Gored"
                    Select Case modStructures.udtStyle.HemlineSweep
                        Case 1
                            SymbolName = "FittedLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            ' For sweep 2 the side curve is placed only when LDarts is 1. LDarts 0
                            ' or 2 still get the flared pieces below but no FittedLowerSide, which
                            ' differs from the Classic group, where LDarts 0 keeps the side curve.
                            Select Case modStructures.udtStyle.LDarts
                                Case 1
                                    SymbolName = "FittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case iLength
                                Case 2
                                    SymbolName = "FlaredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3
                            SymbolName = "FittedLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2
                                    SymbolName = "TaperedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "TaperedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Circle places the side curve at every length, but the circle body only for
                ' lengths 2 and 3.
                Case "Circle"
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Select Case iLength
                        Case 2
                            SymbolName = "CircleSkirtKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "CircleSkirtLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Yoked places these two symbols first, at every LYoke value and every length. The
                ' yoke-specific pieces below are layered on top of them.
                Case "Yoked"
                    'common lower side lines
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "StraightShortHem"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    'Yoke Style
                    Select Case modStructures.udtStyle.LYoke
                        ' LYoke 1 mirrors the Classic sweep families. The one difference is that
                        ' the long tapered view uses TaperedKnee with TaperedLong.
                        Case 1
                            Select Case modStructures.udtStyle.HemlineSweep
                                Case 1
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "StraightKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "StraightLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "StraightKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "FlaredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FlaredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "FlaredLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "TaperedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "TaperedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "TaperedLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' LYoke 2 draws a single drop-gathered symbol per length and ignores the
                        ' sweep.
                        Case 2
                            Select Case iLength
                                Case 2
                                    SymbolName = "DropGatheredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "DropGatheredLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' LYoke 3 layers a sweep outline with princess seam lines. Example: sweep
                        ' 1, NumGores 2, iLength 3 places StraightLong, StraightKnee,
                        ' PrincessKnee, PrincessLong, PrincessPanelKnee and PrincessPanelLong.
                        ' Together with the two common symbols placed above, that is eight
                        ' symbols.
                        Case 3
                            Select Case modStructures.udtStyle.HemlineSweep
                                Case 1
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "StraightKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "StraightLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "StraightKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    ' This second Select on iLength is independent of the outline
                                    ' Select above it. Both run in turn, so the princess seams are
                                    ' always added on top of the straight outline, not instead of
                                    ' it.
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "PrincessKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "PrincessKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "PrincessLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    ' Panel lines are added only when NumGores is exactly 2. Any
                                    ' other gore count leaves just the princess seams.
                                    Select Case modStructures.udtStyle.NumGores
                                        Case 2
                                            Select Case iLength
                                                Case 2
                                                    SymbolName = "PrincessPanelKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "PrincessPanelKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    SymbolName = "PrincessPanelLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select
                                ' For LYoke 3 with sweep 2, the princess seams come as a single
                                ' DropFlaredPrincess symbol per length, and there is no NumGores
                                ' test, so no panel lines are drawn for this sweep.
                                Case 2
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "FlaredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FlaredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "FlaredLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "DropFlaredPrincessKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "DropFlaredPrincessLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Sweep 3 repeats the sweep 1 structure with tapered pieces.
                                ' Princess seams and optional panel lines are added the same way.
                                Case 3
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "TaperedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "TaperedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "TaperedLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "PrincessKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "PrincessKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "PrincessLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    Select Case modStructures.udtStyle.NumGores
                                        Case 2
                                            Select Case iLength
                                                Case 2
                                                    SymbolName = "PrincessPanelKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3
                                                    SymbolName = "PrincessPanelKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    SymbolName = "PrincessPanelLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select
                            End Select
                        ' LYoke 4 draws one drop-pleated symbol per length and ignores the sweep.
                        Case 4
                            Select Case iLength
                                Case 2
                                    SymbolName = "DropPleatedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "DropPleatedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5
                            'skirts only - comet skirt, comet zip style and tieback
                            Select Case iLength
                                Case 2
                                    SymbolName = "HandkerchiefKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "HandkerchiefLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            ' SkirtZipExtensionKnee is placed for every length here, including
                            ' lengths other than 2 and 3. SkirtZipExtensionLong is added only for
                            ' 3.
                            SymbolName = "SkirtZipExtensionKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If iLength = 3 Then
                                SymbolName = "SkirtZipExtensionLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 6
                            'skirts only - twist front with side fabric drape detail
                            Select Case iLength
                                Case 2
                                    SymbolName = "SideDrapeFront"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SideDrapeFrontLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 7
                            ' If/Else rather than Select, so every length other than 3 draws the
                            ' knee circle, including length 1.
                            If iLength = 3 Then
                                SymbolName = "CircleSkirtLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "CircleSkirtKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                    End Select
                ' Knife Pleats places the side curve at every length and the pleat body for
                ' lengths 2 and 3 only. Its waist finish is handled by the narrower Knife
                ' Pleats/Slinky branch of the third pass.
                Case "Knife Pleats"
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Select Case iLength
                        Case 2
                            SymbolName = "KnifePleatsKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "KnifePleatsLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Slinky follows the same pattern as Knife Pleats: the side curve always, and the
                ' body only for lengths 2 and 3.
                Case "Slinky"
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Select Case iLength
                        Case 2
                            SymbolName = "SlinkyKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SlinkyLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Inset Hem always starts from the straight outline, then adds either inset pleats
                ' or princess seams according to InsetPleats.
                Case "Inset Hem"
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Select Case iLength
                        Case 2
                            SymbolName = "StraightKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "StraightLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    ' InsetPleats 1 adds pleat symbols for lengths 2 and 3. InsetPleats 2 adds
                    ' PrincessShort at every length, then layers the Knee and Long seam symbols.
                    ' Any other value adds neither.
                    Select Case modStructures.udtStyle.InsetPleats
                        Case 1
                            Select Case iLength
                                Case 2
                                    SymbolName = "InsetPleatsKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "InsetPleatsLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            SymbolName = "PrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2
                                    SymbolName = "PrincessKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PrincessKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "PrincessLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                Case "Handkerchief"
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Select Case iLength
                        Case 2
                            SymbolName = "HandkerchiefKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "HandkerchiefLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    ' Closure codes 4 and 5 add the zip extension with its knee piece, and the
                    ' long piece when iLength is 3. Handkerchief also falls into the Case Else of
                    ' the closure pass, so closure 5 additionally places SideZipper there.
                    If (modStructures.udtStyle.LClosure = 4) Or (modStructures.udtStyle.LClosure = 5) Then
                        SymbolName = "SkirtZipExtension"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SkirtZipExtensionKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If iLength = 3 Then
                            SymbolName = "SkirtZipExtensionLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    End If
                ' Tiered maps NumTiers 1, 2 and 3 to the Three, Four and Five tier symbols.
                ' Example: NumTiers 2 with iLength 3 places FourTieredLong. NumTiers 0 or 4, or a
                ' length other than 2 or 3, leaves only FittedLowerSide.
                Case "Tiered"
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Select Case iLength
                        Case 2
                            Select Case modStructures.udtStyle.NumTiers
                                Case 1
                                    SymbolName = "ThreeTieredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FourTieredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FiveTieredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3
                            Select Case modStructures.udtStyle.NumTiers
                                Case 1
                                    SymbolName = "ThreeTieredLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FourTieredLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FiveTieredLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Chevron uses the same NumTiers mapping as Tiered, but it places no side curve,
                ' so an unlisted tier count or length draws nothing for this pass.
                Case "Chevron"
                    Select Case iLength
                        Case 2
                            Select Case modStructures.udtStyle.NumTiers
                                Case 1
                                    SymbolName = "Chevron3FittedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "Chevron4FittedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "Chevron5FittedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3
                            Select Case modStructures.udtStyle.NumTiers
                                Case 1
                                    SymbolName = "Chevron3FittedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "Chevron4FittedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "Chevron5FittedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Paper Bag, Asymmetrical, Eight Panel and Swirl each place a single body symbol
                ' only for lengths 2 and 3. Paper Bag also gets no closure or waistband in the
                ' third pass.
                Case "Paper Bag"
                    Select Case iLength
                        Case 2
                            SymbolName = "PaperBagKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PaperBagLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Asymmetrical"
                    Select Case iLength
                        Case 2
                            SymbolName = "AsymmetricalKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "AsymmetricalLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Eight Panel"
                    Select Case iLength
                        Case 2
                            SymbolName = "PanelKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PanelLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Swirl"
                    Select Case iLength
                        Case 2
                            SymbolName = "SwirlSkirtKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SwirlSkirtLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Flounced picks a symbol from three inputs: the SkirtFlounce text, NumTiers (1 to
                ' 3 for Three to Five tiers) and length, with any length other than 3 treated as
                ' knee. An unlisted flounce text or tier count leaves only the side curve.
                Case "Flounced"
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case modStructures.udtStyleText.SkirtFlounce
                        Case "Circular"
                            ' Example: a Circular flounce with NumTiers 3 and iLength 1 takes the
                            ' Case Else branch and places FiveTierFlounceKnee.
                            Select Case modStructures.udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "ThreeTierFlounceLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ThreeTierFlounceKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FourTierFlounceLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FourTierFlounceKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FiveTierFlounceLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FiveTierFlounceKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case "Gathered"
                            Select Case modStructures.udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "ThreeTierGatheredLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ThreeTierGatheredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FourTierGatheredLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FourTierGatheredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FiveTierGatheredLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FiveTierGatheredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case "Pleated"
                            Select Case modStructures.udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "ThreeTierPleatedLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ThreeTierPleatedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FourTierPleatedLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FourTierPleatedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FiveTierPleatedLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FiveTierPleatedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case "Handkerchief"
                            Select Case modStructures.udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "ThreeTierHandkerchiefLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ThreeTierHandkerchiefKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FourTierHandkerchiefLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FourTierHandkerchiefKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FiveTierHandkerchiefLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FiveTierHandkerchiefKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Case "Petal"
                            Select Case modStructures.udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "ThreeTierPetalLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "ThreeTierPetalKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FourTierPetalLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FourTierPetalKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 3
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FiveTierPetalLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FiveTierPetalKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
                ' Side Panel draws the straight outline, then panel seams, with PrincessPanelShort
                ' placed at every length before the Knee and Long pieces.
                Case "Side Panel"
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Select Case iLength
                        Case 2
                            SymbolName = "StraightKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "StraightLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    SymbolName = "PrincessPanelShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2
                            SymbolName = "PrincessPanelKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PrincessPanelKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "PrincessPanelLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                ' Sarong has one symbol per length, with every length other than 3 drawn as knee.
                ' Sarong also gets no closure or waistband in the third pass.
                Case "Sarong"
                    Select Case iLength
                        Case 3
                            SymbolName = "SarongLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "SarongKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Scarf Hem and Puzzle follow the same Long-or-Knee choice as Sarong. Scarf Hem
                ' also gets waist darts in the second pass.
                Case "Scarf Hem"
                    Select Case iLength
                        Case 3
                            SymbolName = "ScarfHemLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ScarfHemKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Puzzle"
                    Select Case iLength
                        Case 3
                            SymbolName = "PuzzleSkirtFittedLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "PuzzleSkirtFittedKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Slash Waist is one of the styles with no fallback: a length other than 2 or 3
                ' places nothing.
                Case "Slash Waist"
                    Select Case iLength
                        Case 2
                            SymbolName = "SlashWaistKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SlashWaistLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Crinoline and Hoop Skirt use the Long-or-Knee choice, and both are among the
                ' styles that skip the closure and waistband pass.
                Case "Crinoline"
                    Select Case iLength
                        Case 3
                            SymbolName = "CrinolineLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "CrinolineKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Petticoat"
                    ' Petticoat places its waistband here rather than in the waist pass. Petticoat
                    ' also falls into the Case Else of the third pass, so a button-type LWaist (1,
                    ' 4, 6 or 8) places Waistband a second time there.
                    SymbolName = "Waistband"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Petticoat is the only style in this pass with a complete short set: any
                    ' length other than 2 or 3 gets FlaredLowerSide, StraightShortHem and
                    ' FlaredRuffleShort. The long set layers FlaredLong with FlaredKnee, plus its
                    ' own hem and ruffle.
                    Select Case iLength
                        Case 3
                            SymbolName = "FittedLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredLongHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredRuffleLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "FittedLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKneeHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredRuffleKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "FlaredLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightShortHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredRuffleShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    ' The princess seams are chosen separately from the outline. Length 1 gives
                    ' PrincessShort, 2 gives FlaredPrincessKnee, and 3 gives FlaredPrincessLong
                    ' alone. A length outside 1 to 3 gets the short ruffle outline above but no
                    ' princess line.
                    Select Case iLength
                        Case 1
                            SymbolName = "PrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "FlaredPrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "FlaredPrincessLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Hoop Skirt"
                    'top of waistband
                    Select Case iLength
                        Case 3
                            SymbolName = "HoopSkirtLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "HoopSkirtKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Dirndl"
                    ' Dirndl uses the Long-or-Knee choice and then falls into the general closure
                    ' and waist pass like most styles.
                    Select Case iLength
                        Case 3
                            SymbolName = "DirndlLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "DirndlKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

            ' Second pass: waist darts or seam lines. Styles not named here get none from this
            ' pass; Trouser Pleats, for example, got its pleat symbols in the first pass.
            Select Case modStructures.udtStyleText.LStyle
                Case "Classic", "Yoked", "Inset Hem", "Flounced", "Scarf Hem"
                    ' Darts are drawn for these five styles except when LWaist is 9. That code
                    ' makes the general waist pass place the yoked waist finish instead.
                    If modStructures.udtStyle.LWaist <> 9 Then
                        GetFrontTorsoDartsDrawing(False, True)
                    End If
                Case "A-Line"
                    'always place darts
                    SymbolName = "WaistDart1R"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "WaistDart1L"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Gored"
                    Select Case modStructures.udtStyle.HemlineSweep
                        ' Gored sweeps 1 and 3 get straight princess seams, PrincessShort at every
                        ' length, plus panel seams when NumGores is 2. Example: NumGores 2 and
                        ' iLength 2 place PrincessShort, PrincessKnee, PrincessPanelShort and
                        ' PrincessPanelKnee.
                        Case 1, 3
                            SymbolName = "PrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2
                                    SymbolName = "PrincessKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PrincessKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "PrincessLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            Select Case modStructures.udtStyle.NumGores
                                Case 2
                                    SymbolName = "PrincessPanelShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "PrincessPanelKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "PrincessPanelKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "PrincessPanelLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' Sweep 2 uses the flared seam set and is the only Gored branch here that
                        ' handles length 1, with PrincessShort. A sweep value outside 1 to 3
                        ' places no seams.
                        Case 2
                            Select Case iLength
                                Case 1
                                    SymbolName = "PrincessShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FlaredPrincessKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredPrincessKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredPrincessLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            ' With two gores, FlaredPrincessPanelKnee is placed at every length,
                            ' including 1, and FlaredPrincessPanelLong is added only for length 3.
                            Select Case modStructures.udtStyle.NumGores
                                Case 2
                                    SymbolName = "FlaredPrincessPanelKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FlaredPrincessPanelLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select
            End Select

            ' Third pass: closure and waist finish. It has three outcomes: skip entirely, a
            ' reduced set for Knife Pleats and Slinky, or the general closure-then-waist logic for
            ' every other style, including styles that drew no outline in the first pass.
            Select Case modStructures.udtStyleText.LStyle
                ' This empty branch skips closure and waistband for these four styles. The
                ' faced-gathers, hem, pleat, hemline, pocket and back-view steps below still run
                ' for them.
                Case "Sarong", "Crinoline", "Hoop Skirt", "Paper Bag"
                    'these styles have no waistbands return to calling sub
                Case "Knife Pleats", "Slinky"

                    ' Knife Pleats and Slinky consider only LWaist 1, 6 and 8 for a waistband, and
                    ' 2 and 9 for a facing. LWaist 3, 4, 5, 7, 10 and 11 place nothing here,
                    ' though 11 still receives FacedGathers in the next pass.
                    Select Case modStructures.udtStyle.LWaist
                        Case 1, 6, 8
                            ' In this reduced set, LClosure 3 is the only closure that draws a
                            ' symbol, and only on a waistband waist.
                            Select Case modStructures.udtStyle.LClosure
                                Case 3
                                    SymbolName = "ZipperButton"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            'place waistband
                            SymbolName = "Waistband"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            'belt loops
                            If modStructures.udtStyle.BeltLoops Then
                                SymbolName = "BeltLoops"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 2, 9
                            'face up top of waistband
                            SymbolName = "FacingWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case Else
                    ' The closure comes first and the waist finish second, as two independent
                    ' Selects. LClosure codes 1, 2, 3, 5, 9 and 10 are drawn; 4 and any other code
                    ' draw no closure symbol here.
                    Select Case modStructures.udtStyle.LClosure
                        Case 1
                            ' Closure 1 on Jeans or Hip Hugger uses hip-level pieces. A button
                            ' appears only for LWaist 1, 4, 6 or 8, and the length lines are
                            ' SngHipKnee or SngHipLong.
                            If modStructures.udtStyleText.LStyle = "Jeans" Or modStructures.udtStyleText.LStyle = "Hip Hugger" Then
                                'short version
                                Select Case modStructures.udtStyle.LWaist
                                    Case 1, 4, 6, 8
                                        SymbolName = "HipZipperButton"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        'skip for now
                                    Case 7
                                        'skip for now
                                End Select

                                Select Case iLength
                                    Case 2
                                        SymbolName = "SngHipKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        'zipper stop hipline
                                    Case 3
                                        SymbolName = "SngHipLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Else
                                'short version
                                SymbolName = "SngShort"
                                ' SngShort is placed at every length, including 1, before the
                                ' waist button and the length pieces.
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                ' LWaist 5 places HighWaistButton here. The LWaist 5 waist branch
                                ' below places HighWaistButton again when LClosure is 1, so this
                                ' path draws that symbol twice.
                                Select Case modStructures.udtStyle.LWaist
                                    Case 1, 4, 6, 8
                                        SymbolName = "SngButton"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "HighWaistButton"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' The long view places SngLong alone, without SngKnee.
                                Select Case iLength
                                    Case 2
                                        SymbolName = "SngKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "SngLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                        ' The wrap closure is delegated whole to GetSkirtWrapShapeDrawing, and
                        ' this routine places no wrap symbols of its own.
                        Case 2
                            'skirt wrap closure
                            GetSkirtWrapShapeDrawing()

                        ' Codes 9 and 10 draw the same fly pieces. Jeans and Hip Hugger use the
                        ' hip extension and fly, the others the standard ones. A high waist
                        ' (LWaist 5) swaps the button for a high-waist zipper or fly.
                        Case 9, 10
                            'french fly and zipper
                            If modStructures.udtStyleText.LStyle = "Jeans" Or modStructures.udtStyleText.LStyle = "Hip Hugger" Then
                                'short version
                                SymbolName = "HipSkirtZipExtension"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "HipHuggerFlyFront"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Select Case modStructures.udtStyle.LWaist
                                    Case 1, 4, 6, 8
                                        SymbolName = "HipZipperButton"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 5
                                        SymbolName = "HighWaistZipper"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)


                                End Select
                            Else
                                SymbolName = "SkirtZipExtension"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                'short version
                                SymbolName = "FlyFront"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Select Case modStructures.udtStyle.LWaist
                                    Case 1, 4, 6, 8
                                        SymbolName = "ZipperButton"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "HighWaistFlyFront"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                            ' The extension length pieces are shared by both fly variants. The
                            ' knee piece is placed for lengths 2 and 3, and the long piece is
                            ' added only for 3.
                            Select Case iLength
                                Case 2
                                    SymbolName = "SkirtZipExtensionKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SkirtZipExtensionKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "SkirtZipExtensionLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' The side zipper places no length pieces. Jeans and Hip Hugger ignore
                        ' LWaist here, while the others choose the high-waist variant only when
                        ' LWaist is 5.
                        Case 5
                            'side zipper
                            If modStructures.udtStyleText.LStyle = "Jeans" Or modStructures.udtStyleText.LStyle = "Hip Hugger" Then
                                'short version first
                                SymbolName = "HipHuggerSideZipper"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                'zipper will autostop at hipline
                            Else
                                If modStructures.udtStyle.LWaist = 5 Then
                                    SymbolName = "HighWaistSideZipper"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Else
                                    SymbolName = "SideZipper"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            End If
                        ' The invisible closure mirrors closure 1: a button or high-waist zipper
                        ' by LWaist, then length lines. Jeans and Hip Hugger use the ZipHip
                        ' pieces. In both variants the long view places only the Long symbol.
                        Case 3
                            'invisible closure
                            If modStructures.udtStyleText.LStyle = "Jeans" Or modStructures.udtStyleText.LStyle = "Hip Hugger" Then
                                Select Case modStructures.udtStyle.LWaist
                                    Case 1, 4, 6, 8
                                        SymbolName = "HipZipperButton"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "HighWaistZipper"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                Select Case iLength
                                    Case 2
                                        SymbolName = "ZipHipKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "ZipHipLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Else
                                Select Case modStructures.udtStyle.LWaist
                                    Case 1, 4, 6, 8
                                        SymbolName = "SngButton"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "HighWaistZipper"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                                Select Case iLength
                                    Case 2
                                        SymbolName = "ZipKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "ZipLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                    End Select

                    ' Waist finish by LWaist: 1, 4, 6 and 8 give a waistband, 2 and 11 a facing, 3
                    ' and 7 elastic, 5 a high waist, and 9 a yoked waist. LWaist 10 or any
                    ' unlisted code places no waist finish.
                    Select Case modStructures.udtStyle.LWaist
                        Case 1, 4, 6, 8
                            If modStructures.udtStyleText.LStyle = "Jeans" Or modStructures.udtStyleText.LStyle = "Hip Hugger" Then
                                SymbolName = "HipHuggerWaistband"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' As in the reduced branch above, belt loops are drawn only
                                ' together with a waistband, and Jeans and Hip Hugger get the
                                ' hip-level loops.
                                If modStructures.udtStyle.BeltLoops Then
                                    SymbolName = "HipHuggerBeltLoops"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Else
                                'short version
                                SymbolName = "Waistband"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If modStructures.udtStyle.BeltLoops Then
                                    SymbolName = "BeltLoops"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            End If
                        Case 2
                            If modStructures.udtStyleText.LStyle = "Jeans" Or modStructures.udtStyleText.LStyle = "Hip Hugger" Then
                                'short version
                                SymbolName = "HipHuggerFacingWaist"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                'short version
                                SymbolName = "FacingWaist"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        ' Elastic waists: Jeans and Hip Hugger get only their elastic symbol.
                        ' Other styles get ElasticWaist plus UnfittedGathers, except Gathered.
                        Case 3, 7
                            If modStructures.udtStyleText.LStyle = "Jeans" Or modStructures.udtStyleText.LStyle = "Hip Hugger" Then
                                SymbolName = "HipHuggerElasticWaist"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "ElasticWaist"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If modStructures.udtStyleText.LStyle <> "Gathered" Then
                                    'gathers unfaced top
                                    SymbolName = "UnfittedGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            End If
                        ' A high waist always gets a facing plus the HighWaist shape. The extra
                        ' button for LClosure 1 repeats the one already placed by the closure pass
                        ' for non-hip styles.
                        Case 5
                            SymbolName = "FacingWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "HighWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Select Case modStructures.udtStyle.LClosure
                                Case 1
                                    'place a button
                                    SymbolName = "HighWaistButton"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' The yoked waist uses the fly variant for exactly the closure codes 9 and
                        ' 10, the same codes that drew FlyFront or HipHuggerFlyFront above.
                        Case 9
                            Select Case modStructures.udtStyle.LClosure
                                Case 9, 10
                                    SymbolName = "FacingWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "YokedWaistFlyFront"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "FacingWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "YokedWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' LWaist 11 draws the same facing choice as LWaist 2. It also receives
                        ' FacedGathers from the next Select.
                        Case 11

                            If modStructures.udtStyleText.LStyle = "Jeans" Or modStructures.udtStyleText.LStyle = "Hip Hugger" Then
                                SymbolName = "HipHuggerFacingWaist"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                'short version
                                SymbolName = "FacingWaist"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                    End Select
            End Select

            ' This Select sits outside the style Select, so LWaist 8 or 11 adds FacedGathers for
            ' every style, including the four styles that skipped the waist pass. For LWaist 8
            ' with a waistband style, the result is Waistband plus FacedGathers.
            Select Case modStructures.udtStyle.LWaist
                Case 8, 11
                    'if gathered
                    SymbolName = "FacedGathers"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    'do nothing
            End Select

            'place lower side shapes
            Select Case modStructures.udtStyleText.LStyle
                ' These eight styles always get the separate hem shape drawing, whatever their
                ' sweep or length.
                Case "Classic", "Gored", "Jeans", "Pull On", "Hip Hugger", "A-Line", "Inset Hem", "Side Panel"
                    GetHemShapeDrawing()
                Case "Trouser Pleats"
                    ' Sweep 2 is excluded here, matching the first pass, where Trouser Pleats
                    ' placed no outline for sweep 2.
                    If modStructures.udtStyle.HemlineSweep <> 2 Then
                        'this can draw a hemline shape that is more than 2 inches long
                        'it is a bug.....
                        GetHemShapeDrawing()
                    End If
                Case "Yoked"
                    ' The hem shape for Yoked depends on the text value of LYoke, not the numeric
                    ' LYoke code used in the first pass. Any yoke text other than these two gets
                    ' no hem shape.
                    If modStructures.udtStyleText.LYoke = "Straight" Or modStructures.udtStyleText.LYoke = "Gored" Then
                        'this can draw a hemline shape that is more than 2 inches long
                        'it is a bug.....
                        GetHemShapeDrawing()
                    End If

            End Select

            ' A single call covers all three front pleat options. It runs when any one of the
            ' flags is set, and is skipped only when all three are False.
            If modStructures.udtStyle.CFBoxPleat Or modStructures.udtStyle.FKickPleat Or modStructures.udtStyle.SsBoxPleat Then
                GetFrontBoxPleatDrawing()
            End If

            ' HemlineTreatment 0, or any value not greater than 0, skips the treatment drawing.
            If modStructures.udtStyle.HemlineTreatment > 0 Then
                GetHemlineTreatment()
            End If

            'complete pocket to opposite side
            'bug in program
            'lower pocket notch needs to be placed on opposite side

            GetPantsPocketDrawing()

            'deselect
            ReturnVal = gsDrawFrontCAD.DeSelectAll()

            'turn CAD screen on
            gsDrawFrontCAD.Visible = True
            ' The view is zoomed only after the control is visible again and all front symbols
            ' have been placed, so the fit includes the pocket symbols. The back view is built
            ' after this and does not affect the front zoom.
            Call gsDrawFrontCAD.ZoomAllTool()

            'create back drawing
            GetSkirtBackDrawing()
            ' This ends the normal path from inside the Try, after the back view has been built.
            ' Nothing follows End Try, so it has no further effect on the result.
            Exit Sub
        Catch ex As Exception
            ' Any exception ends up here and is logged with no dialog. The front drawing, hidden by
            ' the Visible = False step above, is shown again, but the back drawing is
            ' never built, because GetSkirtBackDrawing comes after the last statement that can
            ' throw in the front sequence.
            GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
            ' The control is made visible however many symbols had been placed, so a failure
            ' part-way leaves a partial front drawing on screen with no zoom applied.
            gsDrawFrontCAD.Visible = True
        End Try
    End Sub

        #End Region 'End of Skirt and Pant Drawing Codes

End Module
