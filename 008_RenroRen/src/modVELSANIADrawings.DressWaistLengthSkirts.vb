' Builds the skirt part of a dress drawing. It picks named drawing symbols from the current style
' settings and places each one at the point dpP0 through PlaceDrawingSymbolBP. The routine first
' fetches the length code into iLength, then runs a large branch on the style text. Most styles
' place a waist-fit side outline followed by hem-length pieces, and the variant is picked by the
' hemline sweep, yoke type, dart setting, gore count, tier count or flounce type. A second pass
' adds princess seam pieces for the Gored style, reusing the sweep value read in the first pass.
' Kick pleats, side pleats, the hem shape and pockets are then added from their own flags. Every
' choice is read from udtStyle and udtStyleText, and each symbol name travels through the shared
' SymbolName variable into its placement call.
Partial Module modVELSANIADrawings
    ''' <summary>
    ''' Takes no arguments and returns nothing; its whole effect is the sequence of symbol
    ''' placements and helper drawings it triggers. udtStyle and udtStyleText must already hold the
    ''' chosen style before the call, because every branch is decided from them. Most length
    ''' branches place nothing for lengths other than 2 and 3. A few branches use Case Else, which
    ''' gives every other length the knee symbol instead.
    ''' </summary>
    Friend Sub VELSANIAGetDressWaistLengthSkirtDrawing()

        ' Starts at the Integer default of 0 and is only assigned in styles that read
        ' HemlineSweep. The Gored second pass further down reads it again, relying on the value
        ' stored in the Gored branch of the first pass.
        Dim rSweep As Integer
        ' Holds the waist-fit code in almost every branch. In the Classic, A-Line and Wrap fluted
        ' case it briefly holds the LDarts value instead, then is reloaded from WaistFit.
        Dim rWaist As Integer

        ' Any exception from the symbol placements or the helper drawings jumps to the handler at
        ' the end. Placements already made before the failure are not undone here.
        Try

            ' iLength is not a local, so the value stored here is visible beyond this procedure.
            ' Every later length test reads it, with 2 handled as knee length and 3 as long length
            ' throughout.
            iLength = modVELSANIADrawingsBack.VELSANIAGetDrawingLength()
            ' Text comparison on the style name is exact and case-sensitive. A style text matching
            ' none of these cases places no outline or length symbols here, but the kick pleat,
            ' side pleat, hem and pocket steps below still run.
            Select Case udtStyleText.LStyle
                Case "Draped"
                    ' WaistFit 3 selects the unfitted side outline; every other value, including
                    ' 0, falls to the semi-fitted outline. This same two-way choice is repeated in
                    ' most branches below.
                    rWaist = udtStyle.WaistFit
                    Select Case rWaist
                        Case 3 ' Unfitted drawing
                            SymbolName = "UnfittedLowerSide"
                        Case Else
                            SymbolName = "SemiFittedLowerSide"
                    End Select
                    ' The side outline is placed before any length piece, and it is placed for
                    ' every length, including lengths with no length-specific symbol.
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Draped skirts add only one front drape symbol per length, and nothing for
                    ' lengths other than 2 and 3.
                    Select Case iLength
                        Case 2 ' Knee Length
                            SymbolName = "SideDrapeFront"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 ' Long Length
                            SymbolName = "SideDrapeFrontLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Classic", "A-Line", "Wrap"
                    ' Tests the numeric style code, not the text matched by this Case. So the wrap
                    ' shape is drawn only when that code is 18, whichever of the three texts led
                    ' here. It is drawn before the sweep-specific pieces.
                    If udtStyle.LStyle = 18 Then VELSANIAGetSkirtWrapShapeDrawing() ' If iStyle = ((Wrap)) 
                    ' A sweep code other than 1, 2 or 3 places nothing further in this branch, not
                    ' even the side outline.
                    rSweep = udtStyle.HemlineSweep
                    Select Case rSweep
                        Case 1 'Straight
                            rWaist = udtStyle.WaistFit
                            Select Case rWaist
                                Case 3 ' Unfitted drawing
                                    SymbolName = "UnfittedLowerSide"
                                Case Else
                                    SymbolName = "SemiFittedLowerSide"
                            End Select
                            ' For the straight sweep the side outline is placed first. Long length
                            ' then places StraightLong followed by StraightKnee, so a long skirt
                            ' is drawn as the long segment plus the knee segment.
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2 ' Knee Length
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' Long Length
                                    SymbolName = "StraightLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 2 ' Fluted 
                            ' The fluted sweep checks the dart setting before the waist fit, so
                            ' the dart value decides whether a side outline is drawn at all.
                            rWaist = udtStyle.LDarts
                            Select Case rWaist
                                Case 2 ' Add pleats if bias with waist darts
                                    ' With LDarts 2 only the pleated flare symbol is placed; no
                                    ' side outline and no FlaredKnee piece are added. For example,
                                    ' length 3 places just FlaredPleatedLong.
                                    Select Case iLength
                                        Case 2 ' Knee Length
                                            SymbolName = "FlaredPleatedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 ' Long Length
                                            SymbolName = "FlaredPleatedLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case Else
                                    ' Every dart value other than 2 takes this path. It reloads
                                    ' rWaist from WaistFit to pick the side outline, overwriting
                                    ' the dart value.
                                    rWaist = udtStyle.WaistFit
                                    Select Case rWaist
                                        Case 3 ' Unfitted drawing
                                            SymbolName = "UnfittedLowerSide"
                                        Case Else
                                            SymbolName = "SemiFittedLowerSide"
                                    End Select
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    ' Knee length pairs FlaredKnee with FlaredKneeHem. Long length
                                    ' pairs FlaredKnee with FlaredLong and places no separate hem
                                    ' piece here.
                                    Select Case iLength
                                        Case 2 ' Knee Length
                                            SymbolName = "FlaredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "FlaredKneeHem"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 ' Long Length
                                            SymbolName = "FlaredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "FlaredLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        Case 3 'Tapered
                            ' The tapered sweep uses the same outline choice as the straight
                            ' sweep. It differs only in the length pieces that follow.
                            rWaist = udtStyle.WaistFit
                            Select Case rWaist
                                Case 3 ' Unfitted drawing
                                    SymbolName = "UnfittedLowerSide"
                                Case Else
                                    SymbolName = "SemiFittedLowerSide"
                            End Select
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' Knee length places TaperedKnee alone. Long length places
                            ' StraightKnee first and then TaperedLong.
                            Select Case iLength
                                Case 2 ' Knee Length
                                    SymbolName = "TaperedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' Long Length
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "TaperedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                Case "Pleated"
                    ' TrouserPleats1 is placed for every Pleated skirt before the sweep is
                    ' examined, whatever the length or fit.
                    SymbolName = "TrouserPleats1"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    rSweep = udtStyle.HemlineSweep
                    Select Case rSweep
                        Case 3 'Tapered
                            rWaist = udtStyle.WaistFit
                            ' In the tapered case only WaistFit 1 adds a side outline, and it is
                            ' the semi-fitted one. Any other fit value, including 3, places no
                            ' outline here.
                            Select Case rWaist
                                Case 1 ' fitted use darts
                                    SymbolName = "SemiFittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case iLength
                                Case 2 ' Knee Length
                                    SymbolName = "TaperedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' Long Length
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "TaperedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' Every sweep value except 3 lands here, including 0 and 2. This path uses
                        ' the usual unfitted or semi-fitted outline and then the straight length
                        ' pieces.
                        Case Else ' 1 lStraight
                            rWaist = udtStyle.WaistFit
                            Select Case rWaist
                                Case 3 ' Unfitted drawing
                                    SymbolName = "UnfittedLowerSide"
                                Case Else
                                    SymbolName = "SemiFittedLowerSide"
                            End Select
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Select Case iLength
                                Case 2 ' Knee Length
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' Long Length
                                    SymbolName = "StraightLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                Case "Box Pleats"
                    ' Box pleats place a single length symbol with no side outline, and nothing
                    ' for lengths other than 2 and 3.
                    Select Case iLength
                        Case 2 ' Knee Length
                            SymbolName = "SemiFittedBoxPleatsKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 ' Long Length
                            SymbolName = "SemiFittedBoxPleatsLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Gathered"
                    ' Gathered skirts place the side outline before looking at the sweep. A sweep
                    ' of 3 or any unlisted value therefore ends with just the outline.
                    rWaist = udtStyle.WaistFit
                    Select Case rWaist
                        Case 3 ' Unfitted drawing
                            SymbolName = "UnfittedLowerSide"
                        Case Else
                            SymbolName = "SemiFittedLowerSide"
                    End Select
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    rSweep = udtStyle.HemlineSweep
                    ' Sweep 1 gives the straight gathered pieces and sweep 2 the flared gathered
                    ' pieces, one symbol per length.
                    Select Case rSweep
                        Case 1 ' Straight Gathered
                            Select Case iLength
                                Case 2 ' Knee Length                 
                                    SymbolName = "StraightGatheredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' Long Length
                                    SymbolName = "StraightGatheredLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 2 ' Fluted (Straight)
                            Select Case iLength
                                Case 2 ' Knee Length
                                    SymbolName = "FlaredGatheredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' Long Length
                                    SymbolName = "FlaredGatheredLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                Case "Gored"
                    ' This value stays in rSweep after the first Select ends. The Gored branch of
                    ' the second pass reads it there to choose the princess seam pieces.
                    rSweep = udtStyle.HemlineSweep
                    Select Case rSweep
                        Case 1 'Straight
                            rWaist = udtStyle.WaistFit
                            Select Case rWaist
                                Case 3 ' Unfitted drawing
                                    SymbolName = "UnfittedLowerSide"
                                Case Else
                                    SymbolName = "SemiFittedLowerSide"
                            End Select
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2 ' Knee Length
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' Long Length
                                    SymbolName = "StraightLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' Here knee length places only FlaredKnee, because the knee hem piece for
                        ' Gored is added in the second pass. Long length places FlaredKnee and
                        ' FlaredLong.
                        Case 2 ' Fluted 
                            rWaist = udtStyle.WaistFit
                            Select Case rWaist
                                Case 3 ' Unfitted drawing
                                    SymbolName = "UnfittedLowerSide"
                                Case Else
                                    SymbolName = "SemiFittedLowerSide"
                            End Select
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2 ' Knee Length
                                    SymbolName = "FlaredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' Long Length
                                    SymbolName = "FlaredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' Tapered gored pieces match the Classic tapered case. Long length places
                        ' StraightKnee then TaperedLong, and the princess pieces follow in the
                        ' second pass.
                        Case 3 'Tapered
                            rWaist = udtStyle.WaistFit
                            Select Case rWaist
                                Case 3 ' Unfitted drawing
                                    SymbolName = "UnfittedLowerSide"
                                Case Else
                                    SymbolName = "SemiFittedLowerSide"
                            End Select
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2 ' Knee Length
                                    SymbolName = "TaperedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' Long Length
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "TaperedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                Case "Circle" ' Circular Skirt
                    ' The side outline is chosen by the usual unfitted or semi-fitted rule before
                    ' the circle pieces.
                    rWaist = udtStyle.WaistFit
                    Select Case rWaist
                        Case 3 ' Unfitted drawing
                            SymbolName = "UnfittedLowerSide"
                        Case Else
                            SymbolName = "SemiFittedLowerSide"
                    End Select
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' WaistFit is tested a second time to pick the circle variant: 1 gives
                    ' CircleSkirt pieces and 3 gives CircleStraight pieces. Any other value, such
                    ' as 2, keeps the semi-fitted outline but places no circle symbol.
                    Select Case udtStyle.WaistFit
                        Case 1 ' Semi-Fitted
                            Select Case iLength
                                Case 2 ' Knee Length 
                                    SymbolName = "CircleSkirtKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'It is ((Long))
                                    SymbolName = "CircleSkirtLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3 ' Unfitted
                            Select Case iLength
                                Case 2 ' Knee Length 
                                    SymbolName = "CircleStraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 'It is ((Long))
                                    SymbolName = "CircleStraightLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                Case "Yoked"
                    ' Every yoked skirt gets the side outline and StraightShortHem before the yoke
                    ' type is examined.
                    rWaist = udtStyle.WaistFit
                    Select Case rWaist
                        Case 3 ' Unfitted drawing
                            SymbolName = "UnfittedLowerSide"
                        Case Else
                            SymbolName = "SemiFittedLowerSide"
                    End Select
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "StraightShortHem"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' The sweep is read once here and shared by the straight and princess yoke
                    ' cases. The drop, pleated, handkerchief, drape and circle yoke cases ignore
                    ' it.
                    rSweep = udtStyle.HemlineSweep
                    ' A yoke code outside 1 to 7 leaves only the outline and short hem placed.
                    Select Case udtStyle.LYoke
                        Case 1 'Straight Yoke
                            ' The straight yoke uses the same straight, flared and tapered length
                            ' pieces as other styles. Its tapered long case places TaperedKnee and
                            ' then TaperedLong.
                            Select Case rSweep
                                Case 1 'Straight
                                    Select Case iLength
                                        Case 2 ' Knee Length
                                            SymbolName = "StraightKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 ' Long Length
                                            SymbolName = "StraightLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "StraightKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case 2 ' Fluted 
                                    Select Case iLength
                                        Case 2 ' Knee Length
                                            SymbolName = "FlaredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 ' Long Length
                                            SymbolName = "FlaredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "FlaredLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case 3 'Tapered
                                    Select Case iLength
                                        Case 2 ' Knee Length
                                            SymbolName = "TaperedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 ' Long Length
                                            SymbolName = "TaperedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "TaperedLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        Case 2 'drop Yoke
                            ' The drop yoke places a single gathered symbol per length, regardless
                            ' of sweep.
                            Select Case iLength
                                Case 2 ' Knee Length
                                    SymbolName = "DropGatheredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' Long Length
                                    SymbolName = "DropGatheredLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 3 'princess Yoke
                            ' The princess yoke stacks several layers. It places the sweep-based
                            ' skirt pieces, then princess seam pieces, and for the straight and
                            ' tapered sweeps a panel layer as well.
                            Select Case rSweep
                                Case 1 'Straight
                                    Select Case iLength
                                        Case 2 ' Knee Length
                                            SymbolName = "StraightKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 ' Long Length
                                            SymbolName = "StraightLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "StraightKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    ' This second length check runs straight after the straight
                                    ' pieces. It adds the princess seam, so long length places
                                    ' PrincessKnee then PrincessLong on top of StraightLong and
                                    ' StraightKnee.
                                    Select Case iLength
                                        Case 2 ' Knee Length
                                            SymbolName = "PrincessKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 ' Long Length
                                            SymbolName = "PrincessKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "PrincessLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    ' Panel seam pieces are added only when NumGores is exactly 2.
                                    ' Any other gore count leaves just the princess seams.
                                    Select Case udtStyle.NumGores
                                        Case 2
                                            Select Case iLength
                                                Case 2 ' Knee Length
                                                    SymbolName = "PrincessPanelKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3 ' Long Length
                                                    SymbolName = "PrincessPanelKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    SymbolName = "PrincessPanelLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select

                                Case 2 ' Fluted 
                                    Select Case iLength
                                        Case 2 ' Knee Length
                                            SymbolName = "FlaredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 ' Long Length
                                            SymbolName = "FlaredKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "FlaredLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    ' The fluted princess yoke uses the drop-flared princess
                                    ' symbols in place of the PrincessKnee and PrincessLong seams,
                                    ' and adds no panel layer.
                                    Select Case iLength
                                        Case 2 ' Knee Length
                                            SymbolName = "DropFlaredPrincessKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 ' Long Length
                                            SymbolName = "DropFlaredPrincessLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case 3 'Tapered
                                    Select Case iLength
                                        Case 2 ' Knee Length
                                            SymbolName = "TaperedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 ' Long Length
                                            SymbolName = "TaperedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "TaperedLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    Select Case iLength
                                        Case 2 ' Knee Length
                                            SymbolName = "PrincessKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 ' Long Length
                                            SymbolName = "PrincessKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "PrincessLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    ' The tapered princess yoke repeats the straight case's
                                    ' princess and panel layers after the tapered length pieces.
                                    ' For example, length 3 with NumGores 2 ends with
                                    ' PrincessPanelKnee and PrincessPanelLong.
                                    Select Case udtStyle.NumGores
                                        Case 2
                                            Select Case iLength
                                                Case 2 ' Knee Length
                                                    SymbolName = "PrincessPanelKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                Case 3 ' Long Length
                                                    SymbolName = "PrincessPanelKnee"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    SymbolName = "PrincessPanelLong"
                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            End Select
                                    End Select

                            End Select

                            ' Coming Soon
                        Case 4 ' Pleated Yoke
                            ' The pleated yoke places one drop-pleated symbol per length and
                            ' nothing else beyond the outline and short hem.
                            Select Case iLength
                                Case 2 ' Knee Length
                                    SymbolName = "DropPleatedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' Long Length
                                    SymbolName = "DropPleatedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 5 ' Coming Soon: Handkercheif Yoke "Apron Yoke"
                            Select Case iLength
                                Case 2 ' Knee Length
                                    SymbolName = "HandkerchiefKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "HandkerchiefLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' Closure codes 0 and 5 add the zip extension. SkirtZipExtensionKnee
                            ' is placed for every length, and SkirtZipExtensionLong is added only
                            ' when the length is 3. Unlike the Handkerchief style below, the plain
                            ' SkirtZipExtension symbol is not placed here.
                            Select Case udtStyle.UClosure
                                Case 0, 5
                                    SymbolName = "SkirtZipExtensionKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    If iLength = 3 Then
                                        SymbolName = "SkirtZipExtensionLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                            End Select

                        Case 6 ' Coming Soon: Asymmetrical Drape Yoke
                            ' The asymmetrical drape yoke reuses the Draped style's front drape
                            ' symbols.
                            Select Case iLength
                                Case 2 ' Knee Length
                                    SymbolName = "SideDrapeFront"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SideDrapeFrontLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 7
                            ' Yoke 7 uses circle skirt symbols. Any length other than 3, including
                            ' 1, gets CircleSkirtKnee rather than nothing.
                            Select Case iLength
                                Case 3
                                    SymbolName = "CircleSkirtLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "CircleSkirtKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select  'udtStyle.LYoke

                Case "Knife Pleats"
                    ' Knife pleats follow the common pattern: the fit-based side outline, then one
                    ' pleat symbol for knee or long length.
                    rWaist = udtStyle.WaistFit
                    Select Case rWaist
                        Case 3 ' Unfitted drawing
                            SymbolName = "UnfittedLowerSide"
                        Case Else
                            SymbolName = "SemiFittedLowerSide"
                    End Select
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2 ' Knee Length
                            SymbolName = "KnifePleatsKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 ' Long Length
                            SymbolName = "KnifePleatsLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Handkerchief"
                    ' The outline and handkerchief hem are placed first. The zip pieces below are
                    ' added only for certain closure codes.
                    rWaist = udtStyle.WaistFit
                    Select Case rWaist
                        Case 3 ' Unfitted drawing
                            SymbolName = "UnfittedLowerSide"
                        Case Else
                            SymbolName = "SemiFittedLowerSide"
                    End Select
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2 ' Knee Length
                            SymbolName = "HandkerchiefKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "HandkerchiefLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    ' Closure 0 or 5 adds the base zip extension and its knee piece for every
                    ' length, plus the long piece when iLength is 3. For example, closure 5 at
                    ' length 3 places SkirtZipExtension, SkirtZipExtensionKnee and
                    ' SkirtZipExtensionLong.
                    If udtStyle.UClosure = 0 Or udtStyle.UClosure = 5 Then
                        SymbolName = "SkirtZipExtension"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SkirtZipExtensionKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        If iLength = 3 Then
                            SymbolName = "SkirtZipExtensionLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    End If

                Case "Tiered"
                    ' Tiered skirts place the side outline for every length and tier count, even
                    ' when no tier symbol follows.
                    rWaist = udtStyle.WaistFit
                    Select Case rWaist
                        Case 3 ' Unfitted drawing
                            SymbolName = "UnfittedLowerSide"
                        Case Else
                            SymbolName = "SemiFittedLowerSide"
                    End Select
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2 ' Knee Length
                            ' NumTiers 1, 2 and 3 select the Three, Four and Five tier symbols
                            ' respectively. Any other tier count places no tier symbol.
                            Select Case udtStyle.NumTiers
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
                        Case 3 ' Long Length
                            Select Case udtStyle.NumTiers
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

                Case "Chevron"
                    ' Chevron skirts place no separate side outline. The fit variant is built into
                    ' the chevron symbol, with WaistFit 1 choosing the SemiFitted set and 3 the
                    ' UnFitted set. Any other fit value places nothing.
                    rWaist = udtStyle.WaistFit
                    Select Case rWaist
                        Case 1 ' Fitted
                            Select Case iLength
                                Case 2 ' Knee Length
                                    ' The tier count maps to the chevron number in the name:
                                    ' NumTiers 1 gives Chevron3, 2 gives Chevron4 and 3 gives
                                    ' Chevron5. The long-length block below uses the same mapping.
                                    Select Case udtStyle.NumTiers
                                        Case 1
                                            SymbolName = "Chevron3SemiFittedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "Chevron4SemiFittedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "Chevron5SemiFittedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case 3 ' Long Length
                                    Select Case udtStyle.NumTiers
                                        Case 1
                                            SymbolName = "Chevron3SemiFittedLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "Chevron4SemiFittedLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "Chevron5SemiFittedLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        Case 3 ' Un-fitted
                            Select Case iLength
                                Case 2 ' Knee Length
                                    Select Case udtStyle.NumTiers
                                        Case 1
                                            SymbolName = "Chevron3UnFittedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "Chevron4UnFittedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "Chevron5UnFittedKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select

                                Case 3 ' Long Length
                                    Select Case udtStyle.NumTiers
                                        Case 1
                                            SymbolName = "Chevron3UnFittedLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "Chevron4UnFittedLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "Chevron5UnFittedLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                    End Select

                Case "Asymmetrical"
                    ' Asymmetrical skirts place one semi-fitted symbol per length and no side
                    ' outline, whatever the waist fit.
                    Select Case iLength
                        Case 2 ' Knee Length
                            SymbolName = "SemiFittedAsymmetricalKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3  ' Long Length
                            SymbolName = "SemiFittedAsymmetricalLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Flounced" ' attached to a "Classic" Hem {Default}
                    ' The flounce branch places the usual side outline first. Flounce text that
                    ' matches none of the five types below leaves only that outline.
                    rWaist = udtStyle.WaistFit
                    Select Case rWaist
                        Case 3 ' Unfitted drawing
                            SymbolName = "UnfittedLowerSide"
                        Case Else
                            SymbolName = "SemiFittedLowerSide"
                    End Select
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' The flounce family comes from the text field SkirtFlounce, while the tier
                    ' count and length pick the exact symbol. For example, Gathered with NumTiers
                    ' 2 at length 2 places FourTierGatheredKnee.
                    Select Case udtStyleText.SkirtFlounce
                        Case "Circular"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    ' Within the flounce branches, length 3 gives the Long symbol
                                    ' and every other length, including 1, gives the Knee symbol.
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
                            Select Case udtStyle.NumTiers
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
                            Select Case udtStyle.NumTiers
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
                            Select Case udtStyle.NumTiers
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
                            Select Case udtStyle.NumTiers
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
                    End Select  'Type of flounce

                Case "Eight Panel"
                    ' The eight-panel branch places its side outline inside each fit case.
                    ' Unfitted pairs with the straight panel pieces, and every other fit value
                    ' pairs with the semi-fitted panel pieces.
                    rWaist = udtStyle.WaistFit
                    Select Case rWaist
                        Case 3 ' Unfitted drawing
                            SymbolName = "UnfittedLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2
                                    SymbolName = "PanelStraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PanelStraightLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            SymbolName = "SemiFittedLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2 ' Knee Length
                                    SymbolName = "PanelSemiFittedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PanelSemiFittedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                Case "Scarf Hem"
                    ' Scarf hem skirts place no separate outline. WaistFit 1 chooses the
                    ' semi-fitted scarf symbols and 3 the unfitted ones, with length 3 giving Long
                    ' and any other length giving Knee. Other fit values place nothing.
                    rWaist = udtStyle.WaistFit
                    Select Case rWaist
                        Case 1
                            Select Case iLength
                                Case 3
                                    SymbolName = "ScarfHemSemiFittedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ScarfHemSemiFittedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3
                            Select Case iLength
                                Case 3
                                    SymbolName = "ScarfHemUnfittedLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ScarfHemUnfittedKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select

            ' Second pass over the style text, run after the first Select has finished. At present
            ' only Gored matches, so its princess seam pieces are drawn after its sweep and length
            ' pieces.
            Select Case udtStyleText.LStyle
                Case "Gored"
                    ' Reads the sweep stored in the first pass. Sweeps 1 and 3 share the plain
                    ' princess seams, sweep 2 uses the flared princess set, and any other value
                    ' adds nothing.
                    Select Case rSweep
                        Case 1, 3
                            ' PrincessShort is placed for every length, and the knee and long seam
                            ' pieces are stacked on it. Length 3 therefore places PrincessShort,
                            ' PrincessKnee and PrincessLong.
                            SymbolName = "PrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2 ' Knee Length
                                    SymbolName = "PrincessKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' Long Length
                                    SymbolName = "PrincessKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "PrincessLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' Panel seams are added only for NumGores 2, again starting with the
                            ' short piece. For example, length 2 places PrincessPanelShort then
                            ' PrincessPanelKnee.
                            Select Case udtStyle.NumGores
                                Case 2
                                    SymbolName = "PrincessPanelShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Select Case iLength
                                        Case 2 ' Knee Length
                                            SymbolName = "PrincessPanelKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3 ' Long Length
                                            SymbolName = "PrincessPanelKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "PrincessPanelLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select


                        Case 2 ' Fluted 
                            ' FlaredKnee is placed here only for lengths other than knee and long,
                            ' including 1. The first pass already placed it, and FlaredLong, for
                            ' knee and long.
                            If iLength <> 2 And iLength <> 3 Then
                                SymbolName = "FlaredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                            ' Adds the hem piece for the fluted gored skirt. This completes the
                            ' first pass, which placed FlaredKnee without a hem piece. Length 1
                            ' gets no hem piece.
                            Select Case iLength
                                Case 2 ' Knee Length
                                    SymbolName = "FlaredKneeHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' Long Length
                                    SymbolName = "FlaredLongHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            ' Length 1 uses the plain PrincessShort seam. Knee length uses
                            ' FlaredPrincessKnee, and long length stacks FlaredPrincessLong on the
                            ' knee piece.
                            Select Case iLength
                                Case 1
                                    SymbolName = "PrincessShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2 ' Knee Length
                                    SymbolName = "FlaredPrincessKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' Long Length
                                    SymbolName = "FlaredPrincessKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredPrincessLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            Select Case udtStyle.NumGores
                                Case 2
                                    ' With NumGores 2, FlaredPrincessPanelKnee is placed for every
                                    ' length, including 1, and the long panel piece is added only
                                    ' at length 3.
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

            ' The kick pleat flag applies to every style. One symbol is placed per length code 1,
            ' 2 or 3, and any other length adds nothing.
            If udtStyle.FKickPleat = True Then
                Select Case iLength
                    Case 3
                        SymbolName = "KickPleatLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "KickPleatKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "KickPleatShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            End If

            ' The side pleat flag places one side pleat symbol for length 3, 2 or 1, whatever the
            ' style.
            If udtStyle.SsBoxPleat = True Then
                Select Case iLength
                    Case 3
                        SymbolName = "SidePleatLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' The extra princess and panel side-pleat pieces are added only when the
                        ' style text is exactly "Straight Gored". The panel piece also requires
                        ' NumGores 2.
                        Select Case udtStyleText.LStyle
                            Case "Straight Gored"
                                SymbolName = "SidePleatPrincessLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Select Case udtStyle.NumGores
                                    Case 2
                                        SymbolName = "SidePleatPanelLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    Case 2
                        SymbolName = "SidePleatKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyleText.LStyle
                            Case "Straight Gored"
                                SymbolName = "SidePleatPrincessKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Select Case udtStyle.NumGores
                                    Case 2
                                        SymbolName = "SidePleatPanelKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    Case 1
                        SymbolName = "SidePleatShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyleText.LStyle
                            Case "Straight Gored"
                                SymbolName = "SidePleatPrincessShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Select Case udtStyle.NumGores
                                    Case 2
                                        SymbolName = "SidePleatPanelShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                End Select
            End If

            ' The hem shape drawing is delegated to VELSANIAGetHemShapeDrawing and runs last among
            ' the skirt body steps. It is called only for these style texts and the conditional
            ' cases below.
            Select Case udtStyleText.LStyle
                Case "A-Line", "Classic", "Wrap", "Gored", "Inset Hem"
                    VELSANIAGetHemShapeDrawing()

                Case "Pleated"
                    ' Pleated skirts get the hem shape for every sweep except 2.
                    If udtStyle.HemlineSweep <> 2 Then VELSANIAGetHemShapeDrawing()

                Case "Yoked"
                    ' Yoked skirts get the hem shape only for the straight (1) and princess (3)
                    ' yoke codes.
                    Select Case udtStyle.LYoke
                        Case 1, 3
                            VELSANIAGetHemShapeDrawing()
                    End Select

            End Select

            'Pocket Drawing

            If (udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 _
            Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 _
            Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 _
            Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0) _
            Or udtStyle.LPocket > 0 Then
                ' Runs once if any of the eight numbered pocket fields or LPocket is above zero.
                ' When all are zero or negative, no pocket drawing is made.
                VELSANIAGetLowerPocketDrawing()
            End If

        Catch ex As Exception
            ' The handler records the failing procedure's name, taken by reflection, together with
            ' the exception, and passes both to GeneralErrorNoDialog. The sub then returns
            ' normally instead of passing the exception on to the caller.
            Dim StrProcName As String
            StrProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralErrorNoDialog(StrProcName, ex)
        End Try

    End Sub

End Module
