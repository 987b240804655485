' Places hem drawing symbols into the drawing file according to the current style settings.
' GetHemShapeDrawing first stores the result of GetDrawingLength in the shared iLength. It then
' picks symbol names from udtStyle.HemShape, and for some shapes makes a second choice on
' UClosure, FDarts or HemlineSweep; iLength decides the variant of every symbol. Each chosen name
' is written to the shared SymbolName and passed with dpP0 to PlaceDrawingSymbolBP, so every
' symbol lands at the same point. Depending on the branch taken, a call places zero, one or two
' symbols.
Partial Module modDrawings

    ''' <summary>
    ''' Callers must fill udtStyle first. After return, iLength keeps the length code and SymbolName
    ''' keeps the last name placed, or its earlier value if no branch placed anything.
    ''' </summary>
    Friend Sub GetHemShapeDrawing()
        'This sub places the appropriate drawing into the drawing file.

        iLength = GetDrawingLength()
        ' HemShape values not listed below, including 1 and 7, fall to the last Case Else and are
        ' handled by HemlineSweep. A new shape code needs its own Case here, or it will be drawn
        ' as a straight, flared or tapered hem.
        Select Case udtStyle.HemShape
            Case 2 'Curved
                ' Every length switch in this sub works the same way: 3 picks the Long symbol, 2
                ' the Knee symbol, and any other value, including 0 or 1, picks the short form. In
                ' some families the short form's name has no length suffix at all, e.g.
                ' "VFrontHem".
                Select Case iLength
                    Case 3 'Long
                        ' Curved and High/Low are the only shapes that place two symbols, a front
                        ' then a back, both at dpP0.
                        SymbolName = "ShirtTailFrontLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirtTailBackLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'Knee
                        SymbolName = "ShirtTailFrontKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirtTailBackKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else 'Short
                        SymbolName = "ShirtTailFrontShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "ShirtTailBackShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Codes 3 and 8 share the same front symbols and are treated identically everywhere in
            ' this sub.
            Case 3, 8 'Straight and Square
                Select Case iLength
                    Case 3 'Long
                        SymbolName = "VFrontHemLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'Knee
                        SymbolName = "VFrontHemKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else 'Short
                        SymbolName = "VFrontHem"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' The pleat extension is drawn after the front hem, in addition to it, and is
                ' again keyed on iLength. For example, iLength 1 with CFBoxPleat True places
                ' "VFrontHem" and then "VHemPleatExt".
                If udtStyle.CFBoxPleat = True Then
                    Select Case iLength
                        Case 3 'Long
                            SymbolName = "VHemPleatExtLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 'Knee
                            SymbolName = "VHemPleatExtKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else 'Short
                            SymbolName = "VHemPleatExt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

            Case 6 'Round
                ' Only UClosure 1, 2 and 3 place anything; any other closure code leaves the
                ' drawing without a round hem symbol and raises no error. Example: UClosure 2 with
                ' iLength 2 places only "DblRoundFrontKnee".
                Select Case udtStyle.UClosure
                    Case 1 'Single Breasted
                        Select Case iLength
                            Case 3 'Long
                                SymbolName = "SngRoundFrontLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Knee
                                SymbolName = "SngRoundFrontKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'Short
                                SymbolName = "SngRoundFront"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2 'Double
                        Select Case iLength
                            Case 3 'Long
                                SymbolName = "DblRoundFrontLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Knee
                                SymbolName = "DblRoundFrontKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'Short
                                SymbolName = "DblRoundFront"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3 'Zip
                        Select Case iLength
                            Case 3 'Long
                                SymbolName = "ZipRoundFrontLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Knee
                                SymbolName = "ZipRoundFrontKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'Short
                                SymbolName = "ZipRoundFront"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            ' Unlike the Round case, this switch has a Case Else, so every Side hem places exactly
            ' one symbol whatever FDarts holds.
            Case 4 'Side
                Select Case udtStyle.FDarts
                    ' FDarts 1 and 2 both choose the Princess variant; every other FDarts value,
                    ' including 0, uses the plain side hem symbols below.
                    Case 1, 2 'Princess
                        Select Case iLength
                            Case 3 'Long
                                SymbolName = "VSideHemPrincessLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Knee
                                SymbolName = "VSideHemPrincessKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'Short
                                SymbolName = "VSideHemPrincess"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        Select Case iLength
                            Case 3 'Long
                                SymbolName = "VSideHemLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Knee
                                SymbolName = "VSideHemKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'Short
                                SymbolName = "VSideHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            Case 5 'Side/Center
                ' Uses the same FDarts split as the Side case, but with the "SideV" family of
                ' names. Keep the two blocks in step when adding a dart code.
                Select Case udtStyle.FDarts
                    Case 1, 2 'Princess
                        Select Case iLength
                            Case 3 'Long
                                SymbolName = "SideVHemPrincessLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Knee
                                SymbolName = "SideVHemPrincessKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'Short
                                SymbolName = "SideVHemPrincess"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        Select Case iLength
                            Case 3 'Long
                                SymbolName = "SideVHemLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Knee
                                SymbolName = "SideVHemKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'Short
                                SymbolName = "SideVHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            ' High/Low places a front symbol and then a back symbol with the same length suffix,
            ' so iLength 3 places "HighLowLong" followed by "HighLowBackLong".
            Case 9 'High/Low
                Select Case iLength
                    Case 3 'Long
                        SymbolName = "HighLowLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'Knee
                        SymbolName = "HighLowKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else 'Short
                        SymbolName = "HighLowShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                'Wants longer back than front
                Select Case iLength
                    Case 3 'Long
                        SymbolName = "HighLowBackLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'Knee
                        SymbolName = "HighLowBackKnee"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case Else 'Short
                        SymbolName = "HighLowBackShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Only HemlineSweep 1, 2 and 3 are handled; any other sweep value places no hem symbol
            ' for these shapes.
            Case Else 'Straight/Flared/Tapered.
                Select Case udtStyle.HemlineSweep
                    Case 1 'Straight
                        Select Case iLength
                            Case 3 'Long
                                SymbolName = "StraightLongHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Knee
                                SymbolName = "StraightKneeHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'Short
                                SymbolName = "StraightShortHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2 'Flared
                        Select Case iLength
                            Case 3 'Long
                                SymbolName = "FlaredLongHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Knee
                                SymbolName = "FlaredKneeHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'Short
                                SymbolName = "FlaredShortHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3 'Tapered
                        Select Case iLength
                            Case 3 'Long
                                SymbolName = "TaperedLongHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Knee
                                SymbolName = "TaperedKneeHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' Short is the fallback here too, so a tapered hem with iLength 0
                            ' draws "TaperedShortHem".
                            Case Else 'Short
                                SymbolName = "TaperedShortHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                'End straight/flared/tapered.
        End Select
    End Sub

End Module
