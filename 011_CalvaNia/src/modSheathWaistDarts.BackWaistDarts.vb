' Drafts the back waist darts of a sheath pattern on the active CAD drawing, or hands the job to
' SheathBackWaistPleats when the style asks for pleats. It first uses the garment type and length
' to decide whether the lower half of each dart is drawn and where the waist line sits. It then
' reads back lengths, dart points, waist and hip through the Get* helpers and sizes one dart. That
' dart is drawn as upper legs, lower legs and a center line. The same drawing repeats for up to
' three more torso darts, each stepped sideways and shortened at both ends. All points are shared
' module-level or global variables, so each Get* call must run before the values it supplies are
' read.
Option Explicit On

Imports CadEngine_NET.CadEngine

Partial Module modSheathWaistDarts
    ' Module level variables

    Friend Sub SheathBackWaistDarts()
        ' U is the sideways gap placed between successive torso darts and L is how far each dart
        ' end moves in Y from one dart to the next; both stay 0 unless NumBTorsoDarts is 2, 3 or
        ' 4.
        Dim U As Double = 0.0#
        Dim L As Double = 0.0#
        ' When this stays False, only the upper legs and center of each dart are drawn; the
        ' garment and length cases below are the only places that set it True.
        Dim CbHemOK As Boolean = False
        ' Y of the waist line where all dart legs meet; Tunic sets it to minus Blousing, Mini to
        ' minus RaiseWaist, and every other case leaves 0.
        Dim BHemBase As Double = 0.0#

        ' Pleats replace the darts entirely; none of the dart drafting below runs on this path.
        If udtStyle.BWaistPleats = True Then
            ' Do waist pleats
            SheathBackWaistPleats()
        Else
            ' Reset the shared hem-intersection flag so a value left from an earlier call cannot
            ' steer the drawing; only the hem checks below set it again.
            gbBDartHemInt = False

            Select Case giGarmentType
                Case 1, 2, 4, 7    ' Skirt, Slacks, Top, Unitard
                    CbHemOK = True
                    BHemBase = 0.0#
                ' CbHemOK and BHemBase are decided by two separate selects, so a Bodysuit gets
                ' CbHemOK with BHemBase 0, while Tunic and Mini get an offset waist but no lower
                ' dart halves.
                Case 3, 16, 19, 20    ' Dress, Rock, Scrub top, Dress Shirt
                    Select Case udtStyle.ULength
                        Case 0, 4 ' Bodysuit, Midi
                            CbHemOK = True
                    End Select

                    Select Case udtStyle.ULength
                        Case 1    ' Tunic
                            BHemBase = -udtSetting.Blousing
                        Case 2    ' Mini
                            BHemBase = -udtSetting.RaiseWaist
                        Case 4    ' Midi
                            BHemBase = 0.0#
                    End Select

                Case 5    ' Blouse
                    If udtStyle.ULength = 0 Then
                        CbHemOK = True
                    End If

                    Select Case udtStyle.ULength
                        Case 1    ' Tunic
                            BHemBase = -udtSetting.Blousing
                        Case 2    ' Mini
                            BHemBase = -udtSetting.RaiseWaist
                        Case Else
                            BHemBase = 0.0#
                    End Select
                ' Jacket, Rugby and any unlisted type keep CbHemOK False and BHemBase 0, so only
                ' upper dart halves are drawn at the standard waist line.
                Case 6    ' Jacket
                Case 21   ' Rugby
            End Select
            '------------Calculate back lengths-------------
            GetSkirtFinLength(BackFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            '------------Calculate Back Point-------------
            GetBackDartPoint(BUDartPoint, BLDartPoint)
            '------------Calculate Waist--------------
            GetWaist(FWaist, BWaist)

            '------------Calculate Hip--------------
            GetHip(FHip, BHip)

            ' The Get calls above supply the lengths, dart points, BWaist and BHip. A shaped back
            ' adds 1 to BWaist before GetBackDartWidth reads it, so moving this step below the
            ' width calculation would change the dart.
            If udtStyleText.CbBackStyle = "Shaped" Then
                BWaist = BWaist + 1
            End If

            ' Halter and Sundress place the upper dart point 0.5 below the back armhole depth Y
            ' and ignore the Y that GetBackDartPoint gave.
            Select Case udtStyleText.UStyle
                Case "Halter", "Sundress"
                    BUDartPoint.Y = gdpBArmDepth.Y - 0.5
                Case Else
            End Select

            ' Dress Shirt always gets a fixed 0.5 dart; every other style derives the width from
            ' back waist and hip.
            Select Case udtStyleText.UStyle
                Case "Dress Shirt"
                    BWDart = 0.5
                Case Else
                    BWDart = GetBackDartWidth(BWaist, BHip)
            End Select

            ' Darts narrower than 0.125 are not drawn at all; this return also skips the final
            ' layer and color call.
            If BWDart < 0.125 Then Exit Sub

            ' The side hem sits BHip to the right of the center back X, since -(gdBodyWidth -
            ' BHip) = -gdBodyWidth + BHip; with gdBodyWidth 10 and BHip 9 the side hem X is -1 and
            ' CbHem.X is -10. CbHem to BSideHem is the hem line the intersection helpers use.
            BSideHem.X = -(gdBodyWidth - BHip)
            BSideHem.Y = SideBackFinLength
            ' This is the center back hem line 
            CbHem.X = -gdBodyWidth
            CbHem.Y = BackFinLength

            ' giBBodySide picks the mirror orientation: side 0 puts the left leg at the smaller X
            ' and side 1 swaps them. Any other value assigns no leg points here. Example for side
            ' 0 with BUDartPoint.X 3 and BWDart 1: left 2.5, right 3.5, center 3, hem points 2.75
            ' and 3.25.
            If giBBodySide = 0 Then
                WaistLeftDart.X = BUDartPoint.X - BWDart / 2
                WaistLeftDart.Y = BHemBase
                WaistRightDart.X = BUDartPoint.X + BWDart / 2
                WaistRightDart.Y = BHemBase
                ' Only the X of WaistDartCenter is used for the hem points; its Y is moved onto
                ' the hem afterwards.
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)

                ' Default lower ends sit 0.25 either side of the dart center at hem Y, so lower
                ' legs close to 0.5 wide at the hem unless FindInt replaces these points later.
                gdpRightDartInt1.X = WaistDartCenter.X + 0.25
                gdpRightDartInt1.Y = CbHem.Y
                gdpLeftDartInt1.X = WaistDartCenter.X - 0.25
                gdpLeftDartInt1.Y = CbHem.Y

                ' The Y is changed only after the X has been used for both hem points.
                WaistDartCenter.Y = CbHem.Y
            ElseIf giBBodySide = 1 Then
                ' Mirrored layout with the same numbers (X 3, width 1): left leg 3.5, right leg
                ' 2.5, right hem point 2.75, left hem point 3.25.
                WaistLeftDart.X = BUDartPoint.X + BWDart / 2
                WaistLeftDart.Y = BHemBase
                WaistRightDart.X = BUDartPoint.X - BWDart / 2
                WaistRightDart.Y = BHemBase
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)

                gdpRightDartInt1.X = WaistDartCenter.X - 0.25
                gdpRightDartInt1.Y = CbHem.Y
                gdpLeftDartInt1.X = WaistDartCenter.X + 0.25
                gdpLeftDartInt1.Y = CbHem.Y

                WaistDartCenter.Y = CbHem.Y
            End If

            ' For a midi dress the lower dart point is moved instead of the legs being clipped.
            ' With Raised CB, LBDartLength 7 and CbHem.Y -5, the test -5 > -7 holds, so
            ' BLDartPoint.Y becomes -4.5 and the flag is set.
            If giGarmentType = 3 And udtStyle.ULength = 4 Then
                Select Case udtStyle.BWaistStyle
                    Case 1    ' Raised CB
                        If CbHem.Y > -udtSetting.LBDartLength Then
                            BLDartPoint.Y = CbHem.Y + 0.5
                            gbBDartHemInt = True
                        End If
                    ' For Lowered SB and Lowered CB, GetBackDartPointHemInt works from the left
                    ' leg, the lower point and the hem line, returning BDartPt. This routine does
                    ' not set the flag on this path, so the check that follows sees that call's
                    ' result or the False from the reset.
                    Case 2, 3    ' Lowered SB, Lowered CB
                        GetBackDartPointHemInt(WaistLeftDart, BLDartPoint, CbHem, BSideHem, BDartPt)

                        If gbBDartHemInt = True Then
                            BLDartPoint.Y = BDartPt.Y + 0.5
                        End If
                End Select
            ElseIf CbHemOK Then
                ' Other garments allowed to reach the hem only set the flag; BLDartPoint is left
                ' alone and the legs are clipped at the hem later with FindInt. A blouse never
                ' intersects here.
                If giGarmentType <> 5 Then ' not including blouse
                    If CbHem.Y > -udtSetting.LBDartLength Then
                        gbBDartHemInt = True
                    Else
                        gbBDartHemInt = False
                    End If
                Else
                    gbBDartHemInt = False
                End If
            End If


            ' BDarts values 5 to 8 skip drawing the first dart, but the extra torso darts further
            ' down are still drawn for those values.
            Select Case udtStyle.BDarts
                Case 5, 6, 7, 8
                Case Else

                    ' Curved upper legs use a control point offset +0.25 in Y from each waist leg
                    ' point, passed together with the dart point and the waist point.
                    Select Case udtStyle.BDartShape
                        Case 1    ' Curved
                            dpP2.X = WaistRightDart.X
                            dpP2.Y = WaistRightDart.Y + 0.25
                            DrawCurvedUpperDartLeg(BUDartPoint, dpP2, WaistRightDart)

                            dpP2.X = WaistLeftDart.X
                            dpP2.Y = WaistLeftDart.Y + 0.25
                            DrawCurvedUpperDartLeg(BUDartPoint, dpP2, WaistLeftDart)
                        Case Else
                            DrawDartLeg(BUDartPoint, WaistRightDart)
                            DrawDartLeg(BUDartPoint, WaistLeftDart)
                    End Select

                    ' The center line runs from the upper dart point straight to the waist line at
                    ' the same X.
                    dpP0.X = BUDartPoint.X
                    dpP0.Y = WaistLeftDart.Y
                    DrawDartCenter(BUDartPoint, dpP0)

                    If CbHemOK Then
                        ' There are three lower-half variants. A midi dress runs its legs to the
                        ' moved BLDartPoint. Other garments that reach the hem have their legs
                        ' clipped at the hem. All remaining cases draw full legs to BLDartPoint.
                        If gbBDartHemInt = True Then
                            ' Both lower legs meet at BLDartPoint, which now sits 0.5 from the
                            ' hem. Curved legs use -0.25 Y offsets, and the center is drawn with
                            ' DrawDartLeg from the waist down to BLDartPoint.Y at the dart's X.
                            If giGarmentType = 3 And udtStyle.ULength = 4 Then
                                Select Case udtStyle.BDartShape
                                    Case 1    ' Curved
                                        dpP2.X = WaistRightDart.X
                                        dpP2.Y = WaistRightDart.Y - 0.25
                                        DrawCurvedUpperDartLeg(BLDartPoint, dpP2, WaistRightDart)

                                        dpP2.X = WaistLeftDart.X
                                        dpP2.Y = WaistLeftDart.Y - 0.25
                                        DrawCurvedUpperDartLeg(BLDartPoint, dpP2, WaistLeftDart)
                                    Case Else
                                        DrawDartLeg(WaistRightDart, BLDartPoint)
                                        DrawDartLeg(WaistLeftDart, BLDartPoint)
                                End Select

                                dpP0.X = BUDartPoint.X
                                dpP0.Y = WaistRightDart.Y
                                dpP1.X = BUDartPoint.X
                                dpP1.Y = BLDartPoint.Y
                                DrawDartLeg(dpP0, dpP1)
                            Else
                                ' FindInt replaces the default ±0.25 hem points with the places
                                ' where each leg line, from waist point toward BLDartPoint, meets
                                ' CbHem–BSideHem. The left Y is then copied from the right so both
                                ' ends share one Y even where the hem is not level.
                                FindInt(WaistRightDart, BLDartPoint, CbHem, BSideHem, gdpRightDartInt1)
                                FindInt(WaistLeftDart, BLDartPoint, CbHem, BSideHem, gdpLeftDartInt1)
                                gdpLeftDartInt1.Y = gdpRightDartInt1.Y

                                Select Case udtStyle.BDartShape
                                    Case 1    ' Curved
                                        dpP2.X = WaistRightDart.X
                                        dpP2.Y = WaistRightDart.Y - 0.25
                                        DrawCurvedUpperDartLeg(gdpRightDartInt1, dpP2, WaistRightDart)

                                        dpP2.X = WaistLeftDart.X
                                        dpP2.Y = WaistLeftDart.Y - 0.25
                                        DrawCurvedUpperDartLeg(gdpLeftDartInt1, dpP2, WaistLeftDart)
                                    Case Else
                                        DrawDartLeg(WaistRightDart, gdpRightDartInt1)
                                        DrawDartLeg(WaistLeftDart, gdpLeftDartInt1)
                                End Select

                                ' The center line stops at the right leg's hem intersection Y,
                                ' matching the clipped legs.
                                dpP0.X = BUDartPoint.X
                                dpP0.Y = WaistRightDart.Y
                                dpP1.X = BUDartPoint.X
                                dpP1.Y = gdpRightDartInt1.Y
                                DrawDartLeg(dpP0, dpP1)
                            End If
                        Else
                            ' The hem is not reached, so both lower legs and the center run the
                            ' full length to BLDartPoint.
                            Select Case udtStyle.BDartShape
                                Case 1    ' Curved
                                    dpP2.X = WaistRightDart.X
                                    dpP2.Y = WaistRightDart.Y - 0.25
                                    DrawCurvedUpperDartLeg(BLDartPoint, dpP2, WaistRightDart)

                                    dpP2.X = WaistLeftDart.X
                                    dpP2.Y = WaistLeftDart.Y - 0.25
                                    DrawCurvedUpperDartLeg(BLDartPoint, dpP2, WaistLeftDart)
                                Case Else
                                    DrawDartLeg(WaistRightDart, BLDartPoint)
                                    DrawDartLeg(WaistLeftDart, BLDartPoint)
                            End Select

                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistLeftDart.Y
                            DrawDartCenter(dpP0, BLDartPoint)
                        End If
                    End If
            End Select

            ' Dresses and blouses that are not midi length, with BDarts 5, 6 or 7, switch to layer
            ' 105 and colUSBack. The torso darts drawn below then go there until the final call
            ' sets 104 and colUBack.
            Select Case giGarmentType
                Case 3, 5
                    If udtStyle.ULength <> 4 Then
                        Select Case udtStyle.BDarts
                            Case 5, 6, 7
                                gActiveCAD.SetLayer(-1, 105)
                                gActiveCAD.SetColor(-1, colUSBack)
                        End Select
                    End If
            End Select

            ' Fewer darts get a wider gap and larger shortening. Any other count leaves U and L at
            ' 0, so the shifts below change nothing and none of the extra dart blocks run.
            Select Case udtStyle.NumBTorsoDarts
                Case 2
                    U = 2
                    L = 1
                Case 3
                    U = 1.5
                    L = 0.75
                Case 4
                    U = 1
                    L = 0.5
            End Select

            ' Before each extra dart, the upper point's Y drops by L and the lower point's Y rises
            ' by L, unless the dart meets the hem. With two darts (L 1), an upper Y of 6 becomes 5
            ' and a lower Y of -7 becomes -6.
            BUDartPoint.Y = BUDartPoint.Y - L
            If gbBDartHemInt = False Then BLDartPoint.Y = BLDartPoint.Y + L
            ' Second dart, drawn for counts 2 to 4, starts from the first dart's leg positions
            ' still held in WaistLeftDart and WaistRightDart.
            Select Case udtStyle.NumBTorsoDarts
                Case 2, 3, 4
                    ' Side 0 steps in +X. With the first dart's right leg at 3.5, U 2 and BWDart
                    ' 1, the new left leg is 5.5 and the right leg 6.5. The dart X becomes 6 and
                    ' the hem points 5.75 and 6.25. Later blocks repeat from these values, so each
                    ' gap is U.
                    If giBBodySide = 0 Then
                        WaistLeftDart.X = WaistRightDart.X + U
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                        WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)

                        gdpRightDartInt2.X = WaistDartCenter.X + 0.25
                        gdpRightDartInt2.Y = CbHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt2.Y = CbHem.Y

                        WaistDartCenter.Y = CbHem.Y
                    ElseIf giBBodySide = 1 Then
                        ' On side 1, the new left leg is the previous right minus BWDart minus U,
                        ' and the right leg is left plus BWDart. From a previous right of 2.5,
                        ' with BWDart 1 and U 2, that gives left -0.5, right 0.5 and X 0. Here,
                        ' unlike the first dart, the left leg has the smaller X.
                        WaistLeftDart.X = WaistRightDart.X - BWDart - U
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = BUDartPoint.X

                        WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)

                        gdpRightDartInt2.X = WaistDartCenter.X - 0.25
                        gdpRightDartInt2.Y = CbHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X + 0.25
                        gdpLeftDartInt2.Y = CbHem.Y
                        WaistDartCenter.Y = CbHem.Y
                    End If

                    ' The upper half is drawn exactly as for the first dart, using the shifted
                    ' upper point.
                    Select Case udtStyle.BDartShape
                        Case 1    ' Curved
                            dpP2.X = WaistRightDart.X
                            dpP2.Y = WaistRightDart.Y + 0.25
                            DrawCurvedUpperDartLeg(BUDartPoint, dpP2, WaistRightDart)

                            dpP2.X = WaistLeftDart.X
                            dpP2.Y = WaistLeftDart.Y + 0.25
                            DrawCurvedUpperDartLeg(BUDartPoint, dpP2, WaistLeftDart)
                        Case Else
                            DrawDartLeg(BUDartPoint, WaistRightDart)
                            DrawDartLeg(BUDartPoint, WaistLeftDart)
                    End Select

                    dpP0.X = BUDartPoint.X
                    dpP0.Y = WaistLeftDart.Y
                    DrawDartCenter(BUDartPoint, dpP0)

                    ' The lower half follows the same three variants as the first dart, but uses
                    ' the fixed hem points instead of FindInt.
                    If CbHemOK Then
                        If gbBDartHemInt = True Then
                            ' In the midi dress case BLDartPoint takes the new X but keeps its Y,
                            ' since the shift is skipped once the flag is set.
                            If giGarmentType = 3 And udtStyle.ULength = 4 Then
                                Select Case udtStyle.BDartShape
                                    Case 1    ' Curved
                                        dpP2.X = WaistRightDart.X
                                        dpP2.Y = WaistRightDart.Y - 0.25
                                        DrawCurvedUpperDartLeg(BLDartPoint, dpP2, WaistRightDart)

                                        dpP2.X = WaistLeftDart.X
                                        dpP2.Y = WaistLeftDart.Y - 0.25
                                        DrawCurvedUpperDartLeg(BLDartPoint, dpP2, WaistLeftDart)
                                    Case Else
                                        DrawDartLeg(WaistRightDart, BLDartPoint)
                                        DrawDartLeg(WaistLeftDart, BLDartPoint)
                                End Select

                                dpP0.X = BUDartPoint.X
                                dpP0.Y = WaistRightDart.Y
                                dpP1.X = BUDartPoint.X
                                dpP1.Y = BLDartPoint.Y
                                DrawDartLeg(dpP0, dpP1)
                            Else
                                ' Extra darts are not clipped with FindInt; their legs end at the
                                ' fixed hem points 0.25 either side of the dart center.
                                Select Case udtStyle.BDartShape
                                    Case 1    ' Curved
                                        dpP2.X = WaistRightDart.X
                                        dpP2.Y = WaistRightDart.Y - 0.25
                                        DrawCurvedUpperDartLeg(gdpRightDartInt2, dpP2, WaistRightDart)

                                        dpP2.X = WaistLeftDart.X
                                        dpP2.Y = WaistLeftDart.Y - 0.25
                                        DrawCurvedUpperDartLeg(gdpLeftDartInt2, dpP2, WaistLeftDart)
                                    Case Else
                                        DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                                        DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                                End Select

                                ' The center is rebuilt as the midpoint of the two hem points, and
                                ' the center line runs from the waist to it.
                                WaistDartCenter = LocateMid1(gdpRightDartInt2, gdpLeftDartInt2)

                                dpP0.X = BUDartPoint.X
                                dpP0.Y = WaistLeftDart.Y
                                DrawDartCenter(dpP0, WaistDartCenter)
                            End If
                        Else
                            ' Without hem intersection, extra darts always get straight lower legs
                            ' whatever BDartShape is, with the center running to BLDartPoint.
                            DrawDartLeg(BLDartPoint, WaistLeftDart)
                            DrawDartLeg(BLDartPoint, WaistRightDart)

                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistLeftDart.Y
                            DrawDartCenter(dpP0, BLDartPoint)
                        End If
                    End If
            End Select

            ' The third dart is shortened again, so its ends have moved 2L from the first dart;
            ' with three darts (L 0.75), an upper Y of 6 becomes 5.25 and then 4.5.
            BUDartPoint.Y = BUDartPoint.Y - L
            If gbBDartHemInt = False Then BLDartPoint.Y = BLDartPoint.Y + L
            ' The third dart, drawn for counts 3 and 4, uses the same placement rules, stepping
            ' from the second dart's legs.
            Select Case udtStyle.NumBTorsoDarts
                Case 3, 4
                    If giBBodySide = 0 Then
                        WaistLeftDart.X = WaistRightDart.X + U
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                        WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)

                        gdpRightDartInt2.X = WaistDartCenter.X + 0.25
                        gdpRightDartInt2.Y = CbHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt2.Y = CbHem.Y

                        WaistDartCenter.Y = CbHem.Y
                    ElseIf giBBodySide = 1 Then
                        WaistLeftDart.X = WaistRightDart.X - BWDart - U
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = BUDartPoint.X

                        WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)

                        gdpRightDartInt2.X = WaistDartCenter.X - 0.25
                        gdpRightDartInt2.Y = CbHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X + 0.25
                        gdpLeftDartInt2.Y = CbHem.Y

                        WaistDartCenter.Y = CbHem.Y
                    End If

                    Select Case udtStyle.BDartShape
                        Case 1    ' Curved
                            dpP2.X = WaistRightDart.X
                            dpP2.Y = WaistRightDart.Y + 0.25
                            DrawCurvedUpperDartLeg(BUDartPoint, dpP2, WaistRightDart)

                            dpP2.X = WaistLeftDart.X
                            dpP2.Y = WaistLeftDart.Y + 0.25
                            DrawCurvedUpperDartLeg(BUDartPoint, dpP2, WaistLeftDart)
                        Case Else
                            DrawDartLeg(BUDartPoint, WaistRightDart)
                            DrawDartLeg(BUDartPoint, WaistLeftDart)
                    End Select

                    dpP0.X = BUDartPoint.X
                    dpP0.Y = WaistLeftDart.Y
                    DrawDartCenter(BUDartPoint, dpP0)

                    If CbHemOK Then
                        If gbBDartHemInt = True Then
                            If giGarmentType = 3 And udtStyle.ULength = 4 Then
                                Select Case udtStyle.BDartShape
                                    Case 1    ' Curved
                                        dpP2.X = WaistRightDart.X
                                        dpP2.Y = WaistRightDart.Y - 0.25
                                        DrawCurvedUpperDartLeg(BLDartPoint, dpP2, WaistRightDart)

                                        dpP2.X = WaistLeftDart.X
                                        dpP2.Y = WaistLeftDart.Y - 0.25
                                        DrawCurvedUpperDartLeg(BLDartPoint, dpP2, WaistLeftDart)
                                    Case Else
                                        DrawDartLeg(WaistRightDart, BLDartPoint)
                                        DrawDartLeg(WaistLeftDart, BLDartPoint)
                                End Select

                                dpP0.X = BUDartPoint.X
                                dpP0.Y = WaistRightDart.Y
                                dpP1.X = BUDartPoint.X
                                dpP1.Y = BLDartPoint.Y
                                DrawDartLeg(dpP0, dpP1)
                            Else
                                Select Case udtStyle.BDartShape
                                    Case 1    ' Curved
                                        dpP2.X = WaistRightDart.X
                                        dpP2.Y = WaistRightDart.Y - 0.25
                                        DrawCurvedUpperDartLeg(gdpRightDartInt2, dpP2, WaistRightDart)

                                        dpP2.X = WaistLeftDart.X
                                        dpP2.Y = WaistLeftDart.Y - 0.25
                                        DrawCurvedUpperDartLeg(gdpLeftDartInt2, dpP2, WaistLeftDart)
                                    Case Else
                                        DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                                        DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                                End Select

                                ' WaistDartCenter already holds the dart center X with Y at
                                ' CbHem.Y from the side block, so it is not recomputed before
                                ' drawing the center.
                                dpP0.X = BUDartPoint.X
                                dpP0.Y = WaistLeftDart.Y
                                DrawDartCenter(dpP0, WaistDartCenter)
                            End If
                        Else
                            DrawDartLeg(BLDartPoint, WaistLeftDart)
                            DrawDartLeg(BLDartPoint, WaistRightDart)

                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistLeftDart.Y
                            DrawDartCenter(dpP0, BLDartPoint)
                        End If
                    End If
            End Select


            ' The fourth dart, drawn only for a count of 4, is shortened a third time, a total of
            ' 3L (1.5) from the first dart.
            BUDartPoint.Y = BUDartPoint.Y - L

            If gbBDartHemInt = False Then BLDartPoint.Y = BLDartPoint.Y + L

            Select Case udtStyle.NumBTorsoDarts
                Case 4
                    If giBBodySide = 0 Then
                        WaistLeftDart.X = WaistRightDart.X + U

                        WaistRightDart.X = WaistLeftDart.X + BWDart

                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                        WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                        gdpRightDartInt2.X = WaistDartCenter.X + 0.25
                        gdpRightDartInt2.Y = CbHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt2.Y = CbHem.Y

                        WaistDartCenter.Y = CbHem.Y
                    ElseIf giBBodySide = 1 Then
                        WaistLeftDart.X = WaistRightDart.X - BWDart - U

                        WaistRightDart.X = WaistLeftDart.X + BWDart

                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = BUDartPoint.X

                        WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                        gdpRightDartInt2.X = WaistDartCenter.X - 0.25
                        gdpRightDartInt2.Y = CbHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X + 0.25
                        gdpLeftDartInt2.Y = CbHem.Y

                        WaistDartCenter.Y = CbHem.Y
                    End If

                    Select Case udtStyle.BDartShape
                        Case 1    ' Curved
                            dpP2.X = WaistRightDart.X
                            dpP2.Y = WaistRightDart.Y + 0.25
                            DrawCurvedUpperDartLeg(BUDartPoint, dpP2, WaistRightDart)

                            dpP2.X = WaistLeftDart.X
                            dpP2.Y = WaistLeftDart.Y + 0.25
                            DrawCurvedUpperDartLeg(BUDartPoint, dpP2, WaistLeftDart)
                        Case Else
                            DrawDartLeg(BUDartPoint, WaistRightDart)
                            DrawDartLeg(BUDartPoint, WaistLeftDart)
                    End Select

                    dpP0.X = BUDartPoint.X
                    dpP0.Y = WaistLeftDart.Y
                    DrawDartCenter(BUDartPoint, dpP0)

                    If CbHemOK Then
                        If gbBDartHemInt = True Then
                            If giGarmentType = 3 And udtStyle.ULength = 4 Then
                                Select Case udtStyle.BDartShape
                                    Case 1    ' Curved
                                        dpP2.X = WaistRightDart.X
                                        dpP2.Y = WaistRightDart.Y - 0.25
                                        DrawCurvedUpperDartLeg(BLDartPoint, dpP2, WaistRightDart)

                                        dpP2.X = WaistLeftDart.X
                                        dpP2.Y = WaistLeftDart.Y - 0.25
                                        DrawCurvedUpperDartLeg(BLDartPoint, dpP2, WaistLeftDart)
                                    Case Else
                                        DrawDartLeg(WaistRightDart, BLDartPoint)
                                        DrawDartLeg(WaistLeftDart, BLDartPoint)
                                End Select

                                dpP0.X = BUDartPoint.X
                                dpP0.Y = WaistRightDart.Y
                                dpP1.X = BUDartPoint.X
                                dpP1.Y = BLDartPoint.Y
                                DrawDartLeg(dpP0, dpP1)
                            Else
                                Select Case udtStyle.BDartShape
                                    Case 1    ' Curved
                                        dpP2.X = WaistRightDart.X
                                        dpP2.Y = WaistRightDart.Y - 0.25
                                        DrawCurvedUpperDartLeg(gdpRightDartInt2, dpP2, WaistRightDart)

                                        dpP2.X = WaistLeftDart.X
                                        dpP2.Y = WaistLeftDart.Y - 0.25
                                        DrawCurvedUpperDartLeg(gdpLeftDartInt2, dpP2, WaistLeftDart)
                                    Case Else
                                        DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                                        DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                                End Select

                                dpP0.X = BUDartPoint.X
                                dpP0.Y = WaistLeftDart.Y
                                DrawDartCenter(dpP0, WaistDartCenter)
                            End If
                        Else

                            DrawDartLeg(BLDartPoint, WaistLeftDart)
                            DrawDartLeg(BLDartPoint, WaistRightDart)

                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistLeftDart.Y
                            DrawDartCenter(dpP0, BLDartPoint)
                        End If
                    End If
            End Select

            ' Sets the back layer and color once every dart has been drawn. This runs only when
            ' the dart width passed the 0.125 check.
            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)
        End If
    End Sub

End Module
