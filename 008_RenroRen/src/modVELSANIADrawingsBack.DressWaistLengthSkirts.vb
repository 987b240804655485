' Picks named back-view symbols for a waist-length dress skirt and places each one at the single
' point dpP0. It reads the shared udtStyle and udtStyleText records, and it takes a length code
' from VELSANIAGetDrawingLength. Every placement first writes the shared SymbolName and then
' passes it to modFunctionCalls.PlaceBackDrawingSymbolBP, so within this sub only the names and
' their order differ from one placement to the next. It writes iLength and SymbolName but declares
' neither. Near the end it calls VELSANIAGetHemShapeBackDrawing and VELSANIAGetLowerPocketDrawing
' with no arguments, and it reports any exception through GeneralErrorNoDialog.
Imports CADEngineCameo.NET
Imports CADEngineCameo.NET.SystemCommand

Partial Module modVELSANIADrawingsBack

    ''' <summary>
    ''' Builds the back view of a dress skirt from udtStyle and udtStyleText. The steps run in a
    ''' fixed order: style body, side box pleat, kick pleat, gored princess seams, hem shape, then
    ''' pockets. An exception stops the remaining steps, but symbols already placed stay in the
    ''' drawing.
    ''' </summary>
    Friend Sub VELSANIAGetDressWaistLengthSkirtBackDrawing()

        ' iLength is set before any symbol is placed, and no later line of this sub assigns it
        ' again, so every step below reads the same length code. An exception from that call, from
        ' any placement or from either helper call ends up in the Catch at the bottom.
        Try
            ' iLength drives every length choice below. The pleat blocks read 1 as short, 2 as
            ' knee and 3 as long. Most style branches test only 2 and 3, so a short length there
            ' places the lower side and no length lines.
            iLength = VELSANIAGetDrawingLength() ' Get the length of the dress
            ' A style name with no case here, such as "Straight Gored" or "Inset Hem", places no
            ' body symbol. It still goes through the pleat, hem shape and pocket steps below.
            Select Case udtStyleText.LStyle
                ' Draped places two symbols at most: the lower side for the fit, then one drape
                ' line for the length. For example, fit 1 at iLength 3 places SemiFittedLowerSide
                ' and then SideDrapeBackLong. Unlike the straight branches, the long case here
                ' does not also place the knee drape.
                Case "Draped"
                    Select Case udtStyle.WaistFit
                        ' Only fit 3 counts as unfitted. Every other value draws the semi-fitted
                        ' side, and most branches below repeat this rule. Tiered keys on fit 1
                        ' instead.
                        Case 3   'Unfitted
                            ' SymbolName is overwritten just before each call, so a call only sees
                            ' the name assigned on the line above it. When the sub returns
                            ' normally, SymbolName holds the last name assigned here, or its
                            ' earlier value if no branch placed anything.
                            SymbolName = "UnfittedLowerSide"
                            ' Every placement in this sub passes the same point dpP0, and nothing
                            ' here offsets one symbol from another.
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "SemiFittedLowerSide"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' For Draped, a short length places only the lower side.
                    Select Case iLength
                        ' The lower side above is placed before this length test, so it appears
                        ' even when no drape line follows it.
                        Case 2
                            SymbolName = "SideDrapeBack"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SideDrapeBackLong"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Eight Panel places one lower side and at most one panel symbol. Fit 3 at iLength
                ' 3 gives UnfittedLowerSide, then PanelStraightLong. Fit 2 at iLength 2 gives
                ' SemiFittedLowerSide, then PanelSemiFittedKnee. Unlike the straight and flared
                ' branches, the long case here does not place a knee symbol beside the long one.
                Case "Eight Panel"
                    Select Case udtStyle.WaistFit
                        Case 3   'Unfitted
                            SymbolName = "UnfittedLowerSide"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ' Eight Panel picks its panel lines by fit as well as length. Unfitted
                            ' uses the straight panel symbols; any other fit uses the semi-fitted
                            ' ones.
                            Select Case iLength
                                Case 2
                                    SymbolName = "PanelStraightKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PanelStraightLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case Else
                            SymbolName = "SemiFittedLowerSide"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2
                                    SymbolName = "PanelSemiFittedKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PanelSemiFittedLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Classic, A-Line and Wrap share the same back symbols and also share the hem
                ' shape step below.
                Case "Classic", "A-Line", "Wrap"
                    ' Sweeps 1, 2 and 3 are straight, flared and tapered. Any other sweep places
                    ' nothing for these styles, not even the lower side, because the side symbol
                    ' sits inside each sweep case.
                    Select Case udtStyle.HemlineSweep
                        ' The straight sweep places the lower side first and then the length
                        ' lines. For example, fit 3 at iLength 3 places UnfittedLowerSide,
                        ' StraightLong and StraightKnee. Because these three styles are listed in
                        ' the hem shape step, that helper runs later as well.
                        Case 1 'Straight
                            Select Case udtStyle.WaistFit
                                Case 3   'Unfitted
                                    SymbolName = "UnfittedLowerSide"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SemiFittedLowerSide"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case iLength
                                Case 2
                                    SymbolName = "StraightKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' At long length both the long and the knee symbols are placed.
                                ' The other long cases in this sub follow the same pairing, in
                                ' either order.
                                Case 3
                                    SymbolName = "StraightLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' The flared sweep tests LDarts before it looks at the fit, so WaistFit is
                        ' read only when LDarts is not 2.
                        Case 2 'Flared
                            ' With LDarts = 2, the flared skirt uses the pleated symbols and
                            ' places no lower side symbol. The choice rests on iLength alone.
                            If udtStyle.LDarts = 2 Then
                                ' The pleated flared lines place one symbol per length. iLength 2
                                ' gives only FlaredPleatedKnee, and iLength 3 gives only
                                ' FlaredPleatedLong, with no knee line added at long length. A
                                ' short length places nothing from this branch.
                                Select Case iLength
                                    Case 2
                                        SymbolName = "FlaredPleatedKnee"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredPleatedLong"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Else
                                ' Any LDarts value other than 2, including 0 and 1, takes this
                                ' plain flared path, which draws the lower side before the length
                                ' lines.
                                Select Case udtStyle.WaistFit
                                    Case 3   'Unfitted
                                        SymbolName = "UnfittedLowerSide"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SemiFittedLowerSide"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                Select Case iLength
                                    Case 2
                                        SymbolName = "FlaredKnee"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    ' With fit 1, LDarts 1 and iLength 3, this branch places
                                    ' SemiFittedLowerSide, FlaredKnee and FlaredLong, in that
                                    ' order.
                                    Case 3
                                        SymbolName = "FlaredKnee"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLong"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                        ' The tapered sweep pairs its long line with StraightKnee, not
                        ' TaperedKnee. So iLength 3 places the lower side, StraightKnee and
                        ' TaperedLong, while iLength 2 places the lower side and TaperedKnee. The
                        ' Yoked tapered branches further down use TaperedKnee at long length
                        ' instead, so a change here does not carry over to them.
                        Case 3 'Tapered
                            Select Case udtStyle.WaistFit
                                Case 3   'Unfitted
                                    SymbolName = "UnfittedLowerSide"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SemiFittedLowerSide"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case iLength
                                Case 2
                                    SymbolName = "TaperedKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "TaperedLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Pleated is the only style in this sub that reads NumBWaistDarts. In both of its
                ' sweep branches it places the darts last, after the lower side and the length
                ' lines.
                Case "Pleated"
                    Select Case udtStyle.HemlineSweep
                        ' Pleated treats sweep 3 as tapered and every other value as straight. So
                        ' it always places a lower side and length lines, unlike Classic, which
                        ' draws nothing for an unknown sweep.
                        Case 3  ' Tapered
                            Select Case udtStyle.WaistFit
                                Case 3   'Unfitted
                                    SymbolName = "UnfittedLowerSide"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SemiFittedLowerSide"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case iLength
                                Case 2
                                    SymbolName = "TaperedKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "TaperedLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' Dart counts 1 to 4 each select one dart symbol. Zero, or more than
                            ' 4, draws no back waist darts.
                            Select Case udtStyle.NumBWaistDarts
                                ' Sweep 3, fit 3, iLength 2 and NumBWaistDarts 2 place
                                ' UnfittedLowerSide, TaperedKnee and WaistDart2. Each count places
                                ' a single symbol, so a count of 2 places only WaistDart2, not
                                ' WaistDart1 as well.
                                Case 1
                                    SymbolName = "WaistDart1"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "WaistDart2"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "WaistDart3"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "WaistDart4"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Sweeps 1 and 2, and any value other than 3, come here. So a flared
                        ' Pleated skirt is drawn with the straight knee and long lines.
                        Case Else
                            Select Case udtStyle.WaistFit
                                Case 3   ' Unfitted
                                    SymbolName = "UnfittedLowerSide"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SemiFittedLowerSide"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case iLength
                                Case 2
                                    SymbolName = "StraightKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' This dart selection repeats the one in the tapered branch. A change
                            ' to the dart symbols has to be made in both places, or the two sweeps
                            ' will place different darts.
                            Select Case udtStyle.NumBWaistDarts
                                Case 1
                                    SymbolName = "WaistDart1"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "WaistDart2"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "WaistDart3"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "WaistDart4"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Box Pleats does not read the fit, so every fit gets the same SemiFitted pleat
                ' symbol. iLength 3 places only SemiFittedBoxPleatsLong. The side box pleat step
                ' below still runs when SsBoxPleat is set, so a Box Pleats skirt can carry both.
                Case "Box Pleats"
                    ' Box Pleats places no lower side symbol. The pleat symbol depends only on
                    ' length, and short places nothing.
                    Select Case iLength
                        Case 2
                            SymbolName = "SemiFittedBoxPleatsKnee"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SemiFittedBoxPleatsLong"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Circle"

                    ' Circle always places a lower side, then adds skirt lines only for fit 1 or
                    ' 3. Any other fit, such as 2, leaves just the semi-fitted side.
                    Select Case udtStyle.WaistFit
                        Case 3   'Unfitted
                            SymbolName = "UnfittedLowerSide"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "SemiFittedLowerSide"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' WaistFit is read a second time here to choose the skirt lines, separately
                    ' from the side choice above. Fit 3 at iLength 3 places UnfittedLowerSide,
                    ' then CircleStaightLong. Fit 1 at iLength 2 places SemiFittedLowerSide, then
                    ' CircleSkirtKnee.
                    Select Case udtStyle.WaistFit
                        Case 1
                            Select Case iLength
                                Case 2
                                    SymbolName = "CircleSkirtKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "CircleSkirtLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3
                            Select Case iLength
                                Case 2
                                    SymbolName = "CircleStraightKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "CircleStaightLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Gathered draws the lower side before it tests the sweep, so the side symbol
                ' appears for every sweep value.
                Case "Gathered"
                    Select Case udtStyle.WaistFit
                        Case 3   'Unfitted
                            SymbolName = "UnfittedLowerSide"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "SemiFittedLowerSide"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' Only sweeps 1 and 2 have gathered symbols. A tapered or other sweep leaves
                    ' just the lower side.
                    Select Case udtStyle.HemlineSweep
                        ' The straight sweep places one gathered line per length. iLength 2 places
                        ' only StraightGatheredKnee, iLength 3 places only StraightGatheredLong,
                        ' and a short length adds nothing.
                        Case 1
                            Select Case iLength
                                Case 2
                                    SymbolName = "StraightGatheredKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightGatheredLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' The flared sweep has the same shape: FlaredGatheredKnee at iLength 2 or
                        ' FlaredGatheredLong at iLength 3, one symbol each.
                        Case 2
                            Select Case iLength
                                Case 2
                                    SymbolName = "FlaredGatheredKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredGatheredLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' A full trace for fit 2, sweep 1, iLength 3 and NumGores 2, with both pleats off:
                ' SemiFittedLowerSide, StraightLong, StraightKnee. The later step then adds
                ' PrincessShort, PrincessKnee, PrincessLong, PrincessPanelShort, PrincessPanelKnee
                ' and PrincessPanelLong, and after that the hem shape helper runs.
                Case "Gored"
                    ' A sweep outside 1 to 3 draws no lower side or length lines for Gored. The
                    ' princess step further down also skips it.
                    Select Case udtStyle.HemlineSweep
                        Case 1 'Straight
                            Select Case udtStyle.WaistFit
                                Case 3  ' Unfitted
                                    SymbolName = "UnfittedLowerSide"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SemiFittedLowerSide"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' This Gored straight branch places the same symbols, in the same
                            ' order, as the Classic straight branch: StraightLong and then
                            ' StraightKnee at iLength 3.
                            Select Case iLength
                                Case 2
                                    SymbolName = "StraightKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2 'Flared
                            Select Case udtStyle.WaistFit
                                Case 3   'Unfitted
                                    SymbolName = "UnfittedLowerSide"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SemiFittedLowerSide"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case iLength
                                Case 2
                                    SymbolName = "FlaredKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Gored tapered matches the Classic and Pleated tapered branches:
                        ' StraightKnee with TaperedLong at long length, and TaperedKnee alone at
                        ' knee length.
                        Case 3 'Tapered
                            Select Case udtStyle.WaistFit
                                Case 3   'Unfitted
                                    SymbolName = "UnfittedLowerSide"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SemiFittedLowerSide"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            Select Case iLength
                                Case 2
                                    SymbolName = "TaperedKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "TaperedLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' Yoked always starts with the lower side and the short hem, whatever the yoke,
                ' and then adds whatever the yoke case selects. An unknown yoke value stops after
                ' those first two symbols.
                Case "Yoked"
                    Select Case udtStyle.WaistFit
                        Case 3   'Unfitted
                            SymbolName = "UnfittedLowerSide"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "SemiFittedLowerSide"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' Yoked always places the short hem line, whatever the yoke and length.
                    ' Asymmetrical does the same.
                    SymbolName = "StraightShortHem"
                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Yoke values 1 to 7 select the yoke skirt. Any other value leaves only the
                    ' lower side and the short hem.
                    Select Case udtStyle.LYoke
                        ' The straight yoke reads the sweep but not the fit for its lines. A sweep
                        ' outside 1 to 3 adds nothing after the short hem.
                        Case 1 ' Straight
                            Select Case udtStyle.HemlineSweep
                                Case 1  ' Straight
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "StraightKnee"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "StraightLong"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "StraightKnee"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' At iLength 3 the flared straight-yoke lines place FlaredKnee
                                ' before FlaredLong, as the Classic and Gored flared branches do.
                                Case 2 ' Flared
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "FlaredKnee"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FlaredKnee"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "FlaredLong"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Here the tapered long case uses TaperedKnee together with
                                ' TaperedLong, so iLength 3 places both, knee first.
                                Case 3 ' Tapered
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "TaperedKnee"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "TaperedKnee"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "TaperedLong"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        ' The gathered yoke ignores HemlineSweep. Any sweep gives DropGatheredKnee
                        ' at iLength 2 or DropGatheredLong at iLength 3, one symbol each.
                        Case 2 ' Gathered
                            Select Case iLength
                                Case 2
                                    SymbolName = "DropGatheredKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "DropGatheredLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' The princess yoke draws the sweep's own lines first, then the princess
                        ' seams. Straight and tapered also add panel seams when NumGores = 2.
                        ' Flared uses its own drop princess symbols and has no panel step.
                        Case 3 ' Princess
                            ' A sweep outside 1 to 3 places neither sweep lines nor princess seams
                            ' for this yoke. This branch has no short princess or short panel
                            ' symbol, unlike the Gored princess step, so a short length adds
                            ' nothing here beyond the lower side and short hem already placed.
                            Select Case udtStyle.HemlineSweep
                                Case 1  ' Straight
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "StraightKnee"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "StraightLong"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "StraightKnee"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    ' The princess seams follow the same knee-then-long pattern as
                                    ' the sweep lines above. So iLength 3 places StraightLong,
                                    ' StraightKnee, PrincessKnee and PrincessLong, in that order.
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "PrincessKnee"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "PrincessKnee"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "PrincessLong"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    ' Panel seams need exactly two gores. Any other count leaves
                                    ' just the princess seams.
                                    If udtStyle.NumGores = 2 Then
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "PrincessPanelKnee"
                                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "PrincessPanelKnee"
                                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "PrincessPanelLong"
                                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    End If
                                Case 2 ' Flared
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "FlaredKnee"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "FlaredKnee"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "FlaredLong"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    ' At iLength 3 the flared princess yoke places FlaredKnee,
                                    ' FlaredLong and then only DropFlaredPrincessLong.
                                    ' DropFlaredPrincessKnee is not placed alongside it.
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "DropFlaredPrincessKnee"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "DropFlaredPrincessLong"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' For the tapered princess yoke at iLength 3 with NumGores 2, the
                                ' placements after the short hem are TaperedKnee, TaperedLong,
                                ' PrincessKnee, PrincessLong, PrincessPanelKnee and
                                ' PrincessPanelLong.
                                Case 3 ' Tapered
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "TaperedKnee"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "TaperedKnee"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "TaperedLong"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    Select Case iLength
                                        Case 2
                                            SymbolName = "PrincessKnee"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 3
                                            SymbolName = "PrincessKnee"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "PrincessLong"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                    ' At iLength 2 with NumGores 2, this tapered branch places
                                    ' TaperedKnee, PrincessKnee and PrincessPanelKnee, after the
                                    ' lower side and short hem placed earlier.
                                    If udtStyle.NumGores = 2 Then
                                        Select Case iLength
                                            Case 2
                                                SymbolName = "PrincessPanelKnee"
                                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "PrincessPanelKnee"
                                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "PrincessPanelLong"
                                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    End If
                            End Select
                        ' Like the gathered yoke, the pleated yoke ignores the sweep and places
                        ' one Drop symbol per length.
                        Case 4 ' Pleated
                            Select Case iLength
                                Case 2
                                    SymbolName = "DropPleatedKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "DropPleatedLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5  ' Handkerchief
                            Select Case iLength
                                Case 2
                                    SymbolName = "HandkerchiefKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "HandkerchiefLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' This branch adds the zip extension for closure 0, while Tiered,
                            ' Chevron and Flounced add their zipper for closure 1. The knee
                            ' extension is placed at every length, and long adds the long
                            ' extension as well.
                            If udtStyle.BClosure = 0 Then
                                ' With BClosure 0 at iLength 2, this yoke places HandkerchiefKnee
                                ' and then SkirtZipExtensionKnee. At iLength 1 the knee extension
                                ' is still placed even though no handkerchief line is.
                                SymbolName = "SkirtZipExtensionKnee"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                If iLength = 3 Then
                                    SymbolName = "SkirtZipExtensionLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            End If
                        ' The side drape yoke places the same two symbols the Draped style uses,
                        ' chosen by length in the same way.
                        Case 6 ' Side Drape
                            Select Case iLength
                                Case 2
                                    SymbolName = "SideDrapeBack"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SideDrapeBackLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Circular is the only yoke case that places no symbol of its own beyond
                        ' the circle skirt.
                        Case 7 ' Circular
                            ' Any length other than 3, short included, draws the knee circle.
                            Select Case iLength
                                Case 3 ' LONG
                                    SymbolName = "CircleSkirtLong"
                                Case Else
                                    SymbolName = "CircleSkirtKnee"
                            End Select
                            ' Each case only sets SymbolName, so this one placement serves both.
                            ' That is why the circular yoke never leaves its length step empty,
                            ' unlike the other yokes.
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Knife Pleats draws the lower side by fit and then one pleat symbol per length.
                ' iLength 3 gives KnifePleatsLong alone, with no knee symbol added.
                Case "Knife Pleats"
                    Select Case udtStyle.WaistFit
                        Case 3   'Unfitted
                            SymbolName = "UnfittedLowerSide"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "SemiFittedLowerSide"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    Select Case iLength
                        Case 2
                            SymbolName = "KnifePleatsKnee"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "KnifePleatsLong"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Standalone Handkerchief draws the lower side and the handkerchief lines, like
                ' the handkerchief yoke, but it does not place the short hem.
                Case "Handkerchief"
                    Select Case udtStyle.WaistFit
                        Case 3   'Unfitted
                            SymbolName = "UnfittedLowerSide"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "SemiFittedLowerSide"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    Select Case iLength
                        Case 2
                            SymbolName = "HandkerchiefKnee"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "HandkerchiefLong"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' Standalone Handkerchief places SkirtZipExtension in addition to the knee and
                    ' long extensions that the handkerchief yoke uses.
                    If udtStyle.BClosure = 0 Then
                        ' With BClosure 0 at iLength 3, the placements after the lower side and
                        ' HandkerchiefLong are SkirtZipExtension, SkirtZipExtensionKnee and
                        ' SkirtZipExtensionLong. Any BClosure other than 0 adds none of them.
                        SymbolName = "SkirtZipExtension"
                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SkirtZipExtensionKnee"
                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        If iLength = 3 Then
                            SymbolName = "SkirtZipExtensionLong"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    End If
                ' Fit 2, iLength 3, NumTiers 2 and BClosure 1 place UnfittedLowerSide,
                ' FourTieredLong and ZipperExtension, in that order.
                Case "Tiered"
                    ' Tiered reverses the usual fit test: only fit 1 gets the semi-fitted side. So
                    ' fit 2 draws unfitted here but semi-fitted in the other branches.
                    If udtStyle.WaistFit = 1 Then
                        SymbolName = "SemiFittedLowerSide"
                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "UnfittedLowerSide"
                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If

                    Select Case iLength
                        Case 2
                            ' NumTiers counts from three tiers, so 1 draws three, 2 draws four and
                            ' 3 draws five. Any other count, or a short length, places no tier
                            ' symbol.
                            Select Case udtStyle.NumTiers
                                Case 1
                                    SymbolName = "ThreeTieredKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FourTieredKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FiveTieredKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3
                            Select Case udtStyle.NumTiers
                                Case 1
                                    SymbolName = "ThreeTieredLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FourTieredLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FiveTieredLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                    ' Tiered adds the zipper extension only for closure 1, after the tiers.
                    Select Case udtStyle.BClosure
                        ' Only BClosure 1 places the zipper. A value of 0, 2 or any other number
                        ' adds nothing here.
                        Case 1
                            SymbolName = "ZipperExtension"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Fit 1, iLength 2, NumTiers 3 and BClosure 1 place Chevron5SemiFittedKnee,
                ' ZipperExtension and DressChevronBackZipKnee. With fit 3 and the same other
                ' values, only the last two are placed.
                Case "Chevron"
                    ' Chevron places no lower side symbol, and only fit 1 gets a chevron body.
                    ' With other fits only the closure pieces below can appear.
                    If udtStyle.WaistFit = 1 Then
                        ' The chevron body tests length first and tier count second. NumTiers 1, 2
                        ' and 3 map to the 3, 4 and 5 chevron names, as in Tiered.
                        Select Case iLength
                            Case 2
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        SymbolName = "Chevron3SemiFittedKnee"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "Chevron4SemiFittedKnee"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "Chevron5SemiFittedKnee"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case udtStyle.NumTiers
                                    Case 1
                                        SymbolName = "Chevron3SemiFittedLong"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "Chevron4SemiFittedLong"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "Chevron5SemiFittedLong"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    End If

                    ' The closure step runs for every fit, so the zipper pieces can be drawn
                    ' without a chevron body. At short length only ZipperExtension is placed.
                    Select Case udtStyle.BClosure
                        ' The zipper extension is placed first and the length-specific back zip
                        ' after it. So the long case places ZipperExtension and then
                        ' DressChevronBackZipLong.
                        Case 1 ' Center Back
                            SymbolName = "ZipperExtension"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Select Case iLength
                                Case 2
                                    SymbolName = "DressChevronBackZipKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3 ' LONG
                                    SymbolName = "DressChevronBackZipLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                ' Flounced places its zipper right after the lower side and before the flounce
                ' tiers, the reverse of Tiered, where the zipper comes last.
                Case "Flounced"
                    Select Case udtStyle.WaistFit
                        Case 3   'Unfitted
                            SymbolName = "UnfittedLowerSide"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "SemiFittedLowerSide"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' Only BClosure 1 adds ZipperExtension here. Flounced never adds a
                    ' length-specific back zip the way Chevron does.
                    Select Case udtStyle.BClosure
                        Case 1 ' Center Back
                            SymbolName = "ZipperExtension"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' SkirtFlounce is matched as text, and each flounce type maps NumTiers 1, 2
                    ' and 3 to three, four and five tiers. Unlike Tiered, any length other than 3
                    ' draws the knee tiers, so a short skirt still gets them. A flounce name or
                    ' tier count with no case adds nothing beyond the side and zipper.
                    Select Case udtStyleText.SkirtFlounce
                        ' For the Circular flounce with NumTiers 2 and iLength 1, SymbolName
                        ' becomes FourTierFlounceKnee, because only iLength 3 selects the long
                        ' name.
                        Case "Circular"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3 ' LONG
                                            SymbolName = "ThreeTierFlounceLong"
                                        Case Else
                                            SymbolName = "ThreeTierFlounceKnee"
                                    End Select
                                    ' The one call after the inner Select places whichever name
                                    ' the length chose, so each tier count places exactly one
                                    ' symbol.
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    Select Case iLength
                                        Case 3 ' LONG
                                            SymbolName = "FourTierFlounceLong"
                                        Case Else
                                            SymbolName = "FourTierFlounceKnee"
                                    End Select
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case iLength
                                        Case 3 ' LONG
                                            SymbolName = "FiveTierFlounceLong"
                                        Case Else
                                            SymbolName = "FiveTierFlounceKnee"
                                    End Select
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' The Gathered, Pleated, Handkerchief and Petal flounces repeat the
                        ' Circular pattern with their own names, one placement per tier count.
                        Case "Gathered"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3 ' LONG
                                            SymbolName = "ThreeTierGatheredLong"
                                        Case Else
                                            SymbolName = "ThreeTierGatheredKnee"
                                    End Select
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    Select Case iLength
                                        Case 3 ' LONG
                                            SymbolName = "FourTierGatheredLong"
                                        Case Else
                                            SymbolName = "FourTierGatheredKnee"
                                    End Select
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case iLength
                                        Case 3 ' LONG
                                            SymbolName = "FiveTierLong"
                                        Case Else
                                            SymbolName = "FiveTierKnee"
                                    End Select
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case "Pleated"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3 ' LONG
                                            SymbolName = "ThreeTierPleatedLong"
                                        Case Else
                                            SymbolName = "ThreeTierPleatedKnee"
                                    End Select
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    Select Case iLength
                                        Case 3 ' LONG
                                            SymbolName = "FourTierPleatedLong"
                                        Case Else
                                            SymbolName = "FourTierPleatedKnee"
                                    End Select
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case iLength
                                        Case 3 ' LONG
                                            SymbolName = "FiveTierPleatedLong"
                                        Case Else
                                            SymbolName = "FiveTierPleatedKnee"
                                    End Select
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case "Handkerchief"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3 ' LONG
                                            SymbolName = "ThreeTierHandkerchiefLong"
                                        Case Else
                                            SymbolName = "ThreeTierHandkerchiefKnee"
                                    End Select
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    Select Case iLength
                                        Case 3 ' LONG
                                            SymbolName = "FourTierHandkerchiefLong"
                                        Case Else
                                            SymbolName = "FourTierHandkerchiefKnee"
                                    End Select
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case iLength
                                        Case 3 ' LONG
                                            SymbolName = "FiveTierHandkerchiefLong"
                                        Case Else
                                            SymbolName = "FiveTierHandkerchiefKnee"
                                    End Select
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case "Petal"
                            Select Case udtStyle.NumTiers
                                Case 1
                                    Select Case iLength
                                        Case 3 ' LONG
                                            SymbolName = "ThreeTierPetalLong"
                                        Case Else
                                            SymbolName = "ThreeTierPetalKnee"
                                    End Select
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    Select Case iLength
                                        Case 3 ' LONG
                                            SymbolName = "FourTierPetalLong"
                                        Case Else
                                            SymbolName = "FourTierPetalKnee"
                                    End Select
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    Select Case iLength
                                        Case 3 ' LONG
                                            SymbolName = "FiveTierPetalLong"
                                        Case Else
                                            SymbolName = "FiveTierPetalKnee"
                                    End Select
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                ' Asymmetrical reads neither the sweep nor the yoke. It places the lower side, the
                ' short hem and the straight length lines, and it gets a hem shape because it is
                ' listed in that step. Fit 3 at iLength 2 places UnfittedLowerSide,
                ' StraightShortHem and StraightKnee.
                Case "Asymmetrical"
                    Select Case udtStyle.WaistFit
                        Case 3   'Unfitted
                            SymbolName = "UnfittedLowerSide"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "SemiFittedLowerSide"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "StraightShortHem"
                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 2
                            SymbolName = "StraightKnee"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "StraightLong"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKnee"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Scarf Hem"
                    ' Scarf Hem places no separate lower side symbol. Only fit 1 or 3 draws
                    ' anything, and any length other than 3 draws the knee version.
                    Select Case udtStyle.WaistFit
                        ' Fit 1 at iLength 1 places ScarfHemSemiFittedBackKnee, and fit 3 at
                        ' iLength 3 places ScarfHemUnfittedBackLong. Each of these is the only
                        ' body symbol the style places.
                        Case 1
                            Select Case iLength
                                Case 3
                                    SymbolName = "ScarfHemSemiFittedBackLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ScarfHemSemiFittedBackKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3
                            Select Case iLength
                                Case 3
                                    SymbolName = "ScarfHemUnfittedBackLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ScarfHemUnfittedBackKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select

            ' The side box pleat runs for every style, after the style body. Unlike most body
            ' branches it handles short length 1, and a length outside 1 to 3 places nothing. Only
            ' the style text "Straight Gored" adds the princess and panel pleat lines.
            If udtStyle.SsBoxPleat Then
                ' SsBoxPleat is used directly as the If condition, so any value that Visual Basic
                ' treats as True runs this block. For iLength 2, LStyle "Straight Gored" and
                ' NumGores 2, it places SidePleatKnee, SidePleatPrincessKnee and
                ' SidePleatPanelKnee.
                Select Case iLength
                    Case 3    ' Draw long box pleat
                        SymbolName = "SidePleatLong"
                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' "Straight Gored" has no case in the main style select and none in the
                        ' hem shape step. With SsBoxPleat set, these pleat lines plus any kick
                        ' pleat and pockets are all this sub draws for that style.
                        Select Case udtStyleText.LStyle
                            Case "Straight Gored"
                                SymbolName = "SidePleatPrincessLong"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' Panel pleat lines need exactly two gores, as with the panel
                                ' seams.
                                If udtStyle.NumGores = 2 Then
                                    SymbolName = "SidePleatPanelLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select

                    ' The knee case places one side pleat and, for "Straight Gored", the knee
                    ' versions of the princess and panel lines. It does not also place the short
                    ' versions.
                    Case 2    ' Draw knee length box pleat

                        SymbolName = "SidePleatKnee"
                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyleText.LStyle
                            Case "Straight Gored"
                                SymbolName = "SidePleatPrincessKnee"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                If udtStyle.NumGores = 2 Then
                                    SymbolName = "SidePleatPanelKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                    ' For a short "Straight Gored" skirt with two gores, this case places
                    ' SidePleatShort, SidePleatPrincessShort and SidePleatPanelShort.
                    Case 1    ' Draw short box pleat

                        SymbolName = "SidePleatShort"
                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case udtStyleText.LStyle
                            Case "Straight Gored"
                                SymbolName = "SidePleatPrincessShort"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                If udtStyle.NumGores = 2 Then
                                    SymbolName = "SidePleatPanelShort"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                End Select
            End If 'udtStyle.SsBoxPleat

            ' The kick pleat does not depend on the style or on the side box pleat, so both can be
            ' drawn on the same skirt.
            If udtStyle.BKickPleat Then
                ' iLength 1, 2 or 3 places exactly one kick pleat symbol, with no knee line added
                ' at long length, and any other length places none. With both pleats set on a
                ' Classic skirt at iLength 3, SidePleatLong is placed first and KickPleatLong
                ' after it.
                Select Case iLength
                    Case 3    ' Draw long kick pleat
                        SymbolName = "KickPleatLong"
                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2    ' Draw knee lenth kick pleat
                        SymbolName = "KickPleatKnee"
                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1    ' Draw short kick pleat
                        SymbolName = "KickPleatShort"
                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            End If  ' udtStyle.BKickPleat

            ' Gored skirts get their princess seams here, after the pleats, rather than in the
            ' main style selection. Every other style adds nothing in this step.
            Select Case udtStyleText.LStyle
                Case "Gored"
                    Select Case udtStyle.HemlineSweep
                        ' Straight and tapered always draw the short princess seam first. Knee
                        ' length adds the knee seam, and long adds both the knee and long seams.
                        ' For example, iLength 3 places PrincessShort, PrincessKnee and
                        ' PrincessLong.
                        Case 1, 3  ' Straight or tapered
                            SymbolName = "PrincessShort"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 2
                                    SymbolName = "PrincessKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PrincessKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "PrincessLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' The short panel seam is placed before the length test. So iLength 1
                            ' with two gores gives PrincessShort and then PrincessPanelShort. Any
                            ' gore count other than 2 places no panel seam.
                            If udtStyle.NumGores = 2 Then
                                SymbolName = "PrincessPanelShort"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Select Case iLength
                                    Case 2
                                        SymbolName = "PrincessPanelKnee"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "PrincessPanelKnee"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "PrincessPanelLong"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If

                        Case 2  '  Flared

                            ' Flared draws the short princess seam only when iLength is 1. At knee
                            ' and long the flared princess symbols take its place.
                            Select Case iLength
                                ' At iLength 3 without two gores, this places FlaredPrincessKnee
                                ' and then FlaredPrincessLong, with no PrincessShort.
                                Case 1
                                    SymbolName = "PrincessShort"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FlaredPrincessKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlaredPrincessKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredPrincessLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                            ' With two gores, the flared panel knee seam is placed before any
                            ' length test, and long adds the panel long seam.
                            If udtStyle.NumGores = 2 Then
                                ' At iLength 1 with two gores, this gives PrincessShort from above
                                ' and then FlaredPrincessPanelKnee, so a short flared Gored skirt
                                ' still gets the knee panel seam.
                                SymbolName = "FlaredPrincessPanelKnee"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FlaredPrincessPanelLong"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                    End Select

            End Select

            ' Hem shape applies only to the listed styles. Other styles, such as Circle,
            ' Handkerchief or Tiered, skip this step.
            Select Case udtStyleText.LStyle
                ' VELSANIAGetHemShapeBackDrawing is called with no arguments. It runs after the
                ' princess seams and both pleat steps, so whatever it places comes later in the
                ' placement order. "Inset Hem" is listed here but has no case in the main style
                ' select, so for that style the hem shape, any pleats and any pockets are all this
                ' sub draws.
                Case "Classic", "Gored", "A-Line", "Inset Hem", "Asymmetrical", "Wrap", "Pleated"
                    VELSANIAGetHemShapeBackDrawing()
                Case "Yoked"
                    ' Only straight and princess yokes take a hem shape. Gathered, pleated,
                    ' handkerchief, side drape and circular yokes do not.
                    Select Case udtStyle.LYoke
                        ' Yokes 1 and 3 are the only yoke cases above that read HemlineSweep and
                        ' draw straight, flared or tapered lines. For example, LYoke 3 gets the
                        ' hem shape at any sweep, while LYoke 7 does not.
                        Case 1, 3   'Straight & Princess
                            VELSANIAGetHemShapeBackDrawing()
                    End Select
            End Select

            ' The pocket fields are joined with Or, not OrElse, so all nine are read.
            ' VELSANIAGetLowerPocketDrawing is called once however many pockets are set, and a zero or
            ' negative value does not count as a pocket.
            If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Or udtStyle.LPocket > 0 Then
                ' Pocket3 = 2 with the other eight fields at 0 passes the test, and all nine at 0
                ' or below skip the call. The call comes after the hem shape step, so pocket
                ' symbols are the last ones this sub places.
                VELSANIAGetLowerPocketDrawing()
            End If


        Catch exErr As Exception

            ' The current method's name goes into the log so the failure can be traced here. The
            ' error is not rethrown, so the caller sees a normal return even when the drawing
            ' stopped part way.
            Dim ModName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(ModName, exErr)

        End Try

    End Sub

End Module
