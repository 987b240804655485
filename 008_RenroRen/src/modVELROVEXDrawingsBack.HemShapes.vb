' Picks and places the symbols that make up the back-view hem of a garment drawing, all from the
' single routine VELROVEXGetHemShapeBackDrawing. It reads the current style settings (udtStyle,
' udtStyleText, giGarmentType) and a length class from VELROVEXGetDrawingLength. For each feature
' that applies (base hem, closure extension, dart extension, box pleat) it builds a symbol name
' and passes it to PlaceBackDrawingSymbolBP at the shared point dpP0. The length class must come
' from VELROVEXGetDrawingLength first, because almost every name depends on it.
Partial Module modVELROVEXDrawingsBack


    ''' <summary>
    ''' Places zero or more hem symbols for the back view, one PlaceBackDrawingSymbolBP call per
    ''' symbol, in the order the branches run. The outer choice is udtStyle.HemShape. Inside it,
    ''' separate Select/If blocks run one after another, so several symbols can stack. For example,
    ''' HemShape 2 with a length class of 2, BClosure 3 and CbBoxPleat True places
    ''' ShirtTailBackKnee, then SngShirtTailExtKnee, then ShirtTailPleatExtKnee. Every symbol goes
    ''' to the same point, dpP0.
    ''' </summary>
    Friend Sub VELROVEXGetHemShapeBackDrawing()

        ' The length class is read once and reused by every inner Select. Throughout, 3 picks the
        ' "Long" name and 2 picks the "Knee" name. Any other value, including 0 or a negative
        ' number, falls to Case Else and picks the short name, so an unexpected length still draws
        ' something.
        iLength = VELROVEXGetDrawingLength()

        ' A HemShape value not matched by 2, 5, 7/10, 8 or 9 is handled by the HemlineSweep branch
        ' at the end, not skipped.
        Select Case udtStyle.HemShape

                'ShirtTail

            Case 2 '7707

                ' The base shirt-tail hem is always placed for HemShape 2, before any extension,
                ' so every extension below is added on top of it.
                Select Case iLength

                    Case 3

                        SymbolName = "ShirtTailBackLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2

                        SymbolName = "ShirtTailBackKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case Else

                        SymbolName = "ShirtTailBackShort"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

                ' Closure extensions for the shirt-tail hem. Values 1 and 2 share the Zip names, 3
                ' uses the Sng names and 4 uses the BOverlap names. Any other BClosure value adds
                ' no closure symbol.
                Select Case udtStyle.BClosure

                        'Zipper

                    Case 1, 2

                        Select Case iLength

                            Case 3

                                SymbolName = "ZipShirtTailExtLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                SymbolName = "ZipShirtTailExtKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else

                                SymbolName = "ZipShirtTailExtShort"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                        'Snap

                    Case 3

                        Select Case iLength

                            Case 3

                                SymbolName = "SngShirtTailExtLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                SymbolName = "SngShirtTailExtKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else

                                SymbolName = "SngShirtTailExtShort"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select


                    Case 4

                        Select Case iLength

                            Case 3

                                SymbolName = "BOverlapShirtTailExtLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                SymbolName = "BOverlapShirtTailExtKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else

                                SymbolName = "BOverlapShirtTailExtShort"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select
                End Select

                ' The pleat extension is separate from the closure choice. A style with both a
                ' closure and CbBoxPleat set gets both symbols, with the pleat placed last.
                If udtStyle.CbBoxPleat Then

                    Select Case iLength

                        Case 3

                            SymbolName = "ShirtTailPleatExtLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 2

                            SymbolName = "ShirtTailPleatExtKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else

                            SymbolName = "ShirtTailPleatExtShort"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                End If

                '8008

                '8007
            Case 7, 10

                ' HemShapes 7 and 10 share every branch below, so they draw identically. Here the
                ' short case keeps the plain name VFrontHem, with no "Short" suffix.
                Select Case iLength

                    Case 3

                        SymbolName = "VFrontHemLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2

                        SymbolName = "VFrontHemKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case Else

                        SymbolName = "VFrontHem"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select


                ' For BDarts 5 to 8 this is the only symbol in the routine that ignores the length
                ' class. VFrontPrincessExtShort is placed at every length, after the base hem and
                ' before any closure extension.
                Select Case udtStyle.BDarts

                    Case 5, 6, 7, 8

                        SymbolName = "VFrontPrincessExtShort"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

                ' Same closure values as the shirt-tail branch (3 Sng, 1/2 Zip, 4 BOverlap),
                ' checked in a different order. Because Case values do not overlap, the order does
                ' not change which block runs.
                Select Case udtStyle.BClosure

                        'snap

                    Case 3

                        Select Case iLength

                            Case 3

                                SymbolName = "SngVFrontHemExtLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                SymbolName = "SngVFrontHemExtKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else

                                SymbolName = "SngVFrontHemExtShort"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                        'zipper

                    Case 1, 2

                        Select Case iLength

                            Case 3

                                SymbolName = "ZipVFrontHemExtLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                SymbolName = "ZipVFrontHemExtKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else

                                SymbolName = "ZipVFrontHemExtShort"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case 4

                        Select Case iLength

                            Case 3

                                SymbolName = "BOverlapVFrontHemExtLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                SymbolName = "BOverlapVFrontHemExtKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else

                                SymbolName = "BOverlapVFrontHemExtShort"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

                ' The V-hem pleat short name is VHemPleatExt, again without a "Short" suffix,
                ' unlike the pleat names in the other branches.
                If udtStyle.CbBoxPleat Then

                    Select Case iLength

                        Case 3

                            SymbolName = "VHemPleatExtLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 2

                            SymbolName = "VHemPleatExtKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else

                            SymbolName = "VHemPleatExt"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                End If

            ' HemShape 5 first chooses one base hem from three inputs (BDarts, UStyle, then
            ' LStyle/LYoke). It then adds a pleat extension and, only for BClosure 4, an overlap
            ' extension.
            Case 5

                ' BDarts 5, 6 and 7 go straight to the princess side-V hem. BDarts 8 is not in
                ' this list, so it falls to Case Else and is judged by the style text instead.
                Select Case udtStyle.BDarts

                    Case 5, 6, 7

                        '4013

                        Select Case iLength

                            Case 3

                                SymbolName = "SideVHemPrincessLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                SymbolName = "SideVHemPrincessKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else

                                SymbolName = "SideVHemPrincess"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' With no matching dart value, the upper style text decides the hem. Only the
                    ' exact string "Side Placket" matches that Case. Any other text, including an
                    ' empty string, goes to the gored/yoke test below.
                    Case Else

                        Select Case udtStyleText.UStyle

                            Case "Side Placket"

                                Select Case iLength

                                    Case 3

                                        SymbolName = "SidePlacketSideVHemLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2

                                        SymbolName = "SidePlacketSideVHemKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        SymbolName = "SidePlacketSideVHemShort"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                                '8005

                            Case Else

                                ' Or evaluates both sides. A match on either LStyle "Gored" or
                                ' LYoke 3 gives the same princess names as the dart branch above.
                                ' For example, BDarts 1 with LYoke 3 and length class 3 places
                                ' SideVHemPrincessLong.
                                If udtStyleText.LStyle = "Gored" Or udtStyle.LYoke = 3 Then

                                    Select Case iLength

                                        Case 3

                                            SymbolName = "SideVHemPrincessLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2

                                            SymbolName = "SideVHemPrincessKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case Else

                                            SymbolName = "SideVHemPrincess"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                    '7009

                                Else

                                    ' Neither darts, placket, gore nor yoke 3 applies, so the
                                    ' plain side-V hem is used. Its short case has the name
                                    ' SideVHem, with no suffix.
                                    Select Case iLength

                                        Case 3

                                            SymbolName = "SideVHemLong"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case 2

                                            SymbolName = "SideVHemKnee"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case Else

                                            SymbolName = "SideVHem"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                End If

                        End Select

                End Select

                ' For HemShape 5 the pleat is placed after the base hem and before any closure
                ' extension. This order is the reverse of HemShape 9, where the pleat comes before
                ' the base hem.
                If udtStyle.CbBoxPleat Then

                    Select Case iLength

                        Case 3

                            SymbolName = "SideVHemPleatExtLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 2

                            SymbolName = "SideVHemPleatExtKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else

                            SymbolName = "SideVHemPleatExtShort"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                End If

                ' Only BClosure 4 adds a closure symbol for HemShape 5. Zipper and snap values (1,
                ' 2, 3) add nothing in this branch.
                Select Case udtStyle.BClosure

                    Case 4

                        Select Case iLength

                            Case 3

                                SymbolName = "BOverlapSideVHemExtLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                SymbolName = "BOverlapSideVHemExtKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else

                                SymbolName = "BOverlapSideVHemExtShort"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

            ' The fishtail hem is a single fixed symbol. Length, closure, darts and pleat are all
            ' ignored, so it is the same at every length class.
            Case 8 '3507

                SymbolName = "FishtailBack"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' HemShape 9 places up to three symbols in this order: the pleat extension (if
            ' CbBoxPleat is set), the base high-low hem, then a zip or snap extension.
            Case 9

                '3910

                If udtStyle.CbBoxPleat Then

                    ' The pleat extension is placed here before the base hem. Any code that relies
                    ' on the base hem being placed first for this shape would need to move this
                    ' block.
                    Select Case iLength

                        Case 3

                            SymbolName = "HighLowPleatExtLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 2

                            SymbolName = "HighLowPleatExtKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else

                            SymbolName = "HighLowPleatExtShort"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                End If

                '3706

                Select Case udtStyleText.UStyle

                    ' The side-placket variant replaces the plain high-low back. Only one of the
                    ' two base hems is ever placed.
                    Case "Side Placket"

                        Select Case iLength

                            Case 3

                                SymbolName = "SidePlacketHighLowLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                SymbolName = "SidePlacketHighLowKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else

                                SymbolName = "SidePlacketHighLowShort"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case Else

                        Select Case iLength

                            Case 3

                                SymbolName = "HighLowBackLong"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                SymbolName = "HighLowBackKnee"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else

                                SymbolName = "HighLowBackShort"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select

                ' Garment type 8 decides the closure extension from LClosure instead of BClosure.
                ' For that type, BClosure is never looked at, even if it is set.
                Select Case giGarmentType

                    Case 8 'Garment type

                        ' Only LClosure 4 adds a symbol for garment type 8. It reuses the same
                        ' HighLowZipExt names as BClosure 1 below, so both paths draw the same zip
                        ' extension.
                        Select Case udtStyle.LClosure

                            Case 4

                                Select Case iLength

                                    Case 3

                                        SymbolName = "HighLowZipExtLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2

                                        SymbolName = "HighLowZipExtKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        SymbolName = "HighLowZipExtShort"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                    Case Else

                        ' For every garment type other than 8, BClosure 3 adds the snap extension
                        ' and BClosure 1 adds the zip extension. BClosure 2 and 4 add nothing for
                        ' this hem, unlike HemShapes 2 and 7/10, where 2 also picks the zip names.
                        Select Case udtStyle.BClosure

                            Case 3

                                Select Case iLength

                                    Case 3

                                        SymbolName = "HighLowSngExtLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2

                                        SymbolName = "HighLowSngExtKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        SymbolName = "HighLowSngExtShort"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            'Zipper

                            Case 1

                                ' Same names as the LClosure 4 path above. For example,
                                ' giGarmentType 5, BClosure 1 and length class 2 place
                                ' HighLowZipExtKnee.
                                Select Case iLength

                                    Case 3

                                        SymbolName = "HighLowZipExtLong"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2

                                        SymbolName = "HighLowZipExtKnee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        SymbolName = "HighLowZipExtShort"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                        End Select

                End Select

            ' All remaining hem shapes are drawn from the hemline sweep alone. No closure, dart or
            ' pleat extension is added in this branch.
            Case Else

                ' Sweep 1 gives the straight names, 2 the flared names and 3 the tapered names.
                ' Any other HemlineSweep value, including 0, matches no Case and places no hem
                ' symbol at all.
                Select Case udtStyle.HemlineSweep

                    Case 1

                        'Straight
                        Select Case iLength

                            Case 3

                                SymbolName = "StraightLongHem"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                SymbolName = "StraightKneeHem"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else

                                SymbolName = "StraightShortHem"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case 2

                        'Flared

                        Select Case iLength

                            Case 3

                                SymbolName = "FlaredLongHem"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                SymbolName = "FlaredKneeHem"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else

                                SymbolName = "FlaredShortHem"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Tapered follows the same pattern as the two sweeps above. For example, a
                    ' length class of 1 falls to Case Else and places TaperedShortHem.
                    Case 3

                        Select Case iLength

                            Case 3

                                SymbolName = "TaperedLongHem"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2

                                SymbolName = "TaperedKneeHem"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else

                                SymbolName = "TaperedShortHem"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select
                End Select

        End Select

    End Sub

End Module
