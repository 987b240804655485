' Computes and draws the front waist dart and its pleats for the sheath draft using DrawDartLeg
' and DrawDartCenter. It first decides from the garment type and length whether the dart may run
' to the hem and how high the waist ends sit. It then loads lengths, dart points, waist and hip
' through helper calls, and places the side points and the waist dart ends. Next it settles
' gbFDartHemInt and draws a first dart for certain FDarts codes. Up to three more pleats follow
' for NumFTorsoDarts of 2 to 4, each moved sideways and shortened at both ends. FUDartPoint,
' FLDartPoint, gbFDartHemInt and the gdp...DartInt points are module-level and keep the values
' this routine leaves in them.
Partial Module modSheathWaistDarts

#Region "Dart Variables"

#End Region

    Friend Sub SheathFrontWaistPleats()
        Dim temppoint As Point2d
        ' Waist opening width, measured once and reused, so every pleat set has the same width.
        Dim sd As Double
        ' Vertical step by which each later pleat set is shortened at the top and, unless pinned
        ' at the hem, at the bottom.
        Dim d2 As Double
        ' Sideways spacing between one pleat set and the next.
        Dim TempDart As Double

        ' Y of both waist dart ends; 0 unless a shorter skirt or pants length lowers it.
        Dim ULegnth As Double
        ' Whether this garment's dart may reach the hem line; only then is the lower part of each
        ' dart drawn.
        Dim bHemInt As Boolean

        ' Both flags are cleared first, so any True value below comes only from this call.
        bHemInt = False
        gbFDartHemInt = False
        Select Case giGarmentType

            Case GarmentType.Dress, GarmentType.Chemise, GarmentType.Slip
                bHemInt = True
                ULegnth = 0

            ' Skirt-like types reach the hem only for length 0 or Floor; lengths not listed leave
            ' ULegnth at its default of 0.
            Case GarmentType.Skirt, 16, 19, 20
                Select Case udtStyle.ULength
                    Case 0, USkirtLength.Floor
                        bHemInt = True
                End Select
                Select Case udtStyle.ULength
                    Case USkirtLength.Knee
                        ' Knee length lowers the waist ends by Blousing, e.g. Blousing 1 gives Y =
                        ' -1.
                        ULegnth = -udtSetting.Blousing
                    Case USkirtLength.Calf
                        ULegnth = -udtSetting.RaiseWaist
                    Case USkirtLength.Floor
                        ULegnth = 0
                End Select

            Case GarmentType.Pants
                ' Only full-length pants can reach the hem; Capri and three-quarter lengths lower
                ' the waist ends instead.
                If udtStyle.ULength = UPantsLength.FullLength Then
                    bHemInt = True
                End If
                Select Case udtStyle.ULength
                    Case UPantsLength.ThreeQtrLength
                        ULegnth = -udtSetting.Blousing
                    Case UPantsLength.Capri
                        ULegnth = -udtSetting.RaiseWaist
                    Case Else
                        ULegnth = 0
                End Select

        End Select

        ' These calls run before any geometry because FrontFinLength, SideFrontFinLength,
        ' FUDartPoint, FLDartPoint, FWaist and FHip are all read below.
        GetSkirtFinLength(FrontFinLength, BackFinLength,
                                  SideFrontFinLength, SideBackFinLength)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        BustCupAdjustment(BustAdj)

        Select Case giFBodySide

            Case BodySide.RightSide
                ' Right side works in negative X and left side in positive X. For FHip = 10, the
                ' side waist X is -9.25 on the right and 9.25 on the left.
                FSideWaist.X = -(FHip - 0.75)
                FSideWaist.Y = FrontFinLength
                FSideHip.X = -FHip
                FSideHip.Y = -udtSetting.HipDepth

            ' Mirror of the right side: the side waist sits 0.75 inside the hip and the side hip
            ' sits HipDepth below the waist.
            Case BodySide.leftside
                FSideWaist.X = FHip - 0.75
                FSideWaist.Y = FrontFinLength
                FSideHip.X = FHip
                FSideHip.Y = -udtSetting.HipDepth

        End Select

        Select Case udtStyleText.UStyle
            Case "Dress Shirt"

                ' The Dress Shirt style uses a fixed 0.5 width and skips the width calculation.
                FWDart = 0.5

            Case Else
                FWDart = GetFrontDartWidth(FWaist, FHip)
                ' The computed width is held to a minimum of 0.125, so a result of 0.05 becomes
                ' 0.125.
                If FWDart < 0.125 Then FWDart = 0.125

        End Select

        ' FSideHem and CfHem define the hem line that FindInt and GetFrontDartPointHemInt
        ' intersect the dart with.
        FSideHem.X = -FHip
        FSideHem.Y = SideFrontFinLength

        CfHem.X = 0
        CfHem.Y = FrontFinLength

        ' Both waist ends share one height, so each dart leg drawn to them ends at the same level.
        WaistLeftDart.Y = ULegnth
        WaistRightDart.Y = ULegnth

        Select Case giFBodySide

            Case BodySide.RightSide
                ' The waist ends are centred on FUDartPoint.X, e.g. X = -4 and FWDart = 0.5 give
                ' -4.25 and -3.75; both sides use the same formula.
                WaistLeftDart.X = FUDartPoint.X - FWDart / 2
                WaistRightDart.X = FUDartPoint.X + FWDart / 2

            Case BodySide.leftside
                WaistLeftDart.X = FUDartPoint.X - FWDart / 2
                WaistRightDart.X = FUDartPoint.X + FWDart / 2

        End Select

        '' Determine  FLDartPoint.Y based on Heml             
        If giGarmentType = GarmentType.Skirt And udtStyle.ULength = USkirtLength.Floor Then
            Select Case udtStyle.FWaistStyle
                Case UWaistStyle.dart
                    ' Y grows upward, so a hem above the dart's full length clips the dart:
                    ' LFDartLength 8 and CfHem.Y -6 give -6 > -8, and FLDartPoint.Y becomes -5.5.
                    If CfHem.Y > -udtSetting.LFDartLength Then
                        FLDartPoint.Y = CfHem.Y + 0.5
                        gbFDartHemInt = True
                    End If
                Case UWaistStyle.Fold, UWaistStyle.Pleats
                    ' gbFDartHemInt was cleared at entry, so it is True here only if
                    ' GetFrontDartPointHemInt set it; the lower point then stops 0.5 above
                    ' FDartPt.
                    GetFrontDartPointHemInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, FDartPt)
                    If gbFDartHemInt Then FLDartPoint.Y = FDartPt.Y + 0.5
            End Select

        Else

            ' For other hem-reaching garments the same length test sets the flag, but FLDartPoint
            ' is left where GetFrontDartPoint put it.
            If bHemInt = True Then
                If CfHem.Y > -udtSetting.LFDartLength Then
                    gbFDartHemInt = True
                Else
                    gbFDartHemInt = False
                End If
            End If
        End If

        'draw FDart
        '*************************************************************
        sd = Math.Abs(WaistLeftDart.X - WaistRightDart.X)
        ' Only these FDarts codes draw the first dart; for other codes the pleat sets below are
        ' still drawn.
        Select Case udtStyle.FDarts
            Case 8, 9, 12, 13

                ' Each leg runs straight up from sd/2 beside the upper point to its waist end,
                ' which has the same X, so the legs are vertical: with X -4 and sd 0.5, lines sit
                ' at -3.75, -4 (centre) and -4.25.
                temppoint.X = FUDartPoint.X + sd / 2
                temppoint.Y = FUDartPoint.Y
                DrawDartLeg(temppoint, WaistRightDart)
                temppoint.X = FUDartPoint.X - sd / 2
                DrawDartLeg(temppoint, WaistLeftDart)

                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                DrawDartLeg(FUDartPoint, dpP1)

                ' The lower part of the dart is drawn only for garments that can reach the hem;
                ' otherwise only the upper part is drawn.
                If bHemInt = True Then
                    If gbFDartHemInt = True Then
                        ' the following code added for skirt floor length SKIRTS ONLY
                        If giGarmentType = GarmentType.Skirt And udtStyle.ULength = USkirtLength.Floor Then
                            ' For floor-length skirts the legs drop straight from the waist ends
                            ' to FLDartPoint.Y, which was already set 0.5 above the hem or
                            ' FDartPt.
                            temppoint.X = WaistRightDart.X
                            temppoint.Y = FLDartPoint.Y
                            DrawDartLeg(WaistRightDart, temppoint)
                            temppoint.X = WaistLeftDart.X
                            temppoint.Y = FLDartPoint.Y
                            DrawDartLeg(WaistLeftDart, temppoint)
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = temppoint.Y
                            DrawDartLeg(dpP0, dpP1)

                        Else
                            ' FindInt meets each waist-to-lower-point line with the hem line; the
                            ' results are kept in module-level points because the pleat sets below
                            ' start from them.
                            FindInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, gdpRightDartInt1)
                            FindInt(WaistLeftDart, FLDartPoint, CfHem, FSideHem, gdpLeftDartInt1)
                            ' The left leg is forced to the right leg's height, so both legs and
                            ' the centre line end level.
                            gdpLeftDartInt1.Y = gdpRightDartInt1.Y

                            ' The leg X comes from FLDartPoint, not from the intersection, so only
                            ' the intersection height is used here.
                            temppoint.X = FLDartPoint.X + sd / 2
                            temppoint.Y = gdpRightDartInt1.Y
                            DrawDartLeg(WaistRightDart, temppoint)
                            temppoint.X = FLDartPoint.X - sd / 2
                            temppoint.Y = gdpLeftDartInt1.Y
                            DrawDartLeg(WaistLeftDart, temppoint)
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = gdpRightDartInt1.Y
                            DrawDartLeg(dpP0, dpP1)

                        End If

                    Else

                        ' If the dart stops short of the hem, the legs join the waist ends to
                        ' points sd/2 either side of the lower point, and the centre line runs
                        ' from waist level to FLDartPoint.
                        temppoint.X = FLDartPoint.X + sd / 2
                        temppoint.Y = FLDartPoint.Y
                        DrawDartLeg(temppoint, WaistRightDart)
                        temppoint.X = FLDartPoint.X - sd / 2
                        temppoint.Y = FLDartPoint.Y
                        DrawDartLeg(temppoint, WaistLeftDart)

                        dpP0.X = FUDartPoint.X
                        dpP0.Y = WaistRightDart.Y
                        DrawDartCenter(dpP0, FLDartPoint)

                    End If
                End If

        End Select
        Select Case giGarmentType
            Case GarmentType.Skirt, GarmentType.Pants
                ' For non-floor skirts and pants with FDarts 8, 9 or 12, the layer and colour are
                ' changed before the pleat sets are drawn.
                If udtStyle.ULength <> USkirtLength.Floor Then
                    Select Case udtStyle.FDarts
                        Case 8, 9, 12
                            gActiveCAD.SetLayer(-1, 102)
                            gActiveCAD.SetColor(-1, colUSFront)
                    End Select
                End If
        End Select

        'draw first (top) set of pleats (on FrontFinLength)
        'draw first set of pleats
        Select Case udtStyle.NumFTorsoDarts
            ' More pleats means tighter spacing and a smaller shortening step; any other count
            ' leaves both at 0, so no pleat set is drawn and the Y shifts below do nothing.
            Case 2
                TempDart = 2.25
                d2 = 1#
            Case 3
                TempDart = 1.75
                d2 = 0.75
            Case 4
                TempDart = 1.25
                d2 = 0.5
        End Select

        ' This runs before the first pleat set, which therefore starts d2 lower at the top; a
        ' lower point pinned at the hem keeps its height.
        FUDartPoint.Y = FUDartPoint.Y - d2
        If gbFDartHemInt = False Then
            FLDartPoint.Y = FLDartPoint.Y + d2
        End If

        Select Case udtStyle.NumFTorsoDarts

            Case 2 To 4

                Select Case giFBodySide
                    Case BodySide.RightSide
                        ' The right side steps toward negative X and the left side toward positive
                        ' X, matching the side placement above.
                        WaistLeftDart.X = WaistLeftDart.X - TempDart
                        WaistRightDart.X = WaistRightDart.X - TempDart
                        ' The upper point takes its X from the lower point plus the step, and the
                        ' lower point follows. On the right with FLDartPoint.X -4 and TempDart
                        ' 1.75, both become -5.75, then -7.5 for the next set.
                        FUDartPoint.X = FLDartPoint.X - TempDart
                        FLDartPoint.X = FUDartPoint.X
                        ' The hem intersections of the first dart, shifted by one step, become the
                        ' ends of this pleat; later sets shift these copies again.
                        gdpLeftDartInt2.X = gdpLeftDartInt1.X - TempDart
                        gdpRightDartInt2.X = gdpRightDartInt1.X - TempDart
                    Case BodySide.leftside
                        WaistLeftDart.X = WaistLeftDart.X + TempDart
                        WaistRightDart.X = WaistRightDart.X + TempDart
                        FUDartPoint.X = FLDartPoint.X + TempDart
                        FLDartPoint.X = FLDartPoint.X + TempDart
                        gdpLeftDartInt2.X = gdpLeftDartInt1.X + TempDart
                        gdpRightDartInt2.X = gdpRightDartInt1.X + TempDart
                End Select
                gdpLeftDartInt2.Y = gdpLeftDartInt1.Y
                gdpRightDartInt2.Y = gdpRightDartInt1.Y

                ' The upper legs are drawn the same way as the first dart's, now at the shifted
                ' position and the shortened top.
                temppoint.X = FUDartPoint.X + sd / 2
                temppoint.Y = FUDartPoint.Y
                DrawDartLeg(temppoint, WaistRightDart)
                temppoint.X = FUDartPoint.X - sd / 2
                temppoint.Y = FUDartPoint.Y
                DrawDartLeg(temppoint, WaistLeftDart)

                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                DrawDartLeg(FUDartPoint, dpP1)

                If bHemInt = True Then
                    If gbFDartHemInt = True Then
                        'the following code added for skirt floor length SKIRTS ONLY
                        If giGarmentType = GarmentType.Skirt And udtStyle.ULength = USkirtLength.Floor Then
                            temppoint.X = WaistRightDart.X
                            temppoint.Y = FLDartPoint.Y
                            DrawDartLeg(WaistRightDart, temppoint)
                            temppoint.X = WaistLeftDart.X
                            temppoint.Y = FLDartPoint.Y
                            DrawDartLeg(WaistLeftDart, temppoint)
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = temppoint.Y
                            DrawDartLeg(dpP0, dpP1)
                        Else
                            ' Away from floor-length skirts, the legs end at the shifted hem
                            ' intersections and the centre line runs from the upper point to their
                            ' midpoint.
                            DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            WaistDartCenter = LocateMid1(gdpRightDartInt2, gdpLeftDartInt2)
                            DrawDartCenter(FUDartPoint, WaistDartCenter)
                        End If
                    Else
                        ' If the pleat stops short of the hem, the legs and centre line end at the
                        ' raised lower point.
                        temppoint.X = FLDartPoint.X + sd / 2
                        temppoint.Y = FLDartPoint.Y
                        DrawDartLeg(temppoint, WaistRightDart)
                        temppoint.X = FLDartPoint.X - sd / 2
                        temppoint.Y = FLDartPoint.Y
                        DrawDartLeg(temppoint, WaistLeftDart)
                        DrawDartCenter(FUDartPoint, FLDartPoint)

                    End If
                End If
        End Select

        ' draw second set of pleats

        FUDartPoint.Y = FUDartPoint.Y - d2
        ' The tightening repeats for the second pleat set, so the top is now 2 × d2 below the
        ' original, e.g. 1.5 lower for three pleats.
        If gbFDartHemInt = False Then
            FLDartPoint.Y = FLDartPoint.Y + d2
        End If

        Select Case udtStyle.NumFTorsoDarts

            ' The second pleat set is drawn only for 3 or 4 pleats, although the Y shifts above
            ' always run.
            Case 3 To 4

                Select Case giFBodySide
                    Case BodySide.RightSide
                        WaistLeftDart.X = WaistLeftDart.X - TempDart
                        WaistRightDart.X = WaistRightDart.X - TempDart
                        FUDartPoint.X = FLDartPoint.X - TempDart
                        FLDartPoint.X = FUDartPoint.X
                        ' The intersections shift from their own previous values, so each set sits
                        ' one more TempDart from the first dart's.
                        gdpLeftDartInt2.X = gdpLeftDartInt2.X - TempDart
                        gdpRightDartInt2.X = gdpRightDartInt2.X - TempDart
                    Case BodySide.leftside
                        WaistLeftDart.X = WaistLeftDart.X + TempDart
                        WaistRightDart.X = WaistRightDart.X + TempDart
                        FUDartPoint.X = FLDartPoint.X + TempDart
                        FLDartPoint.X = FLDartPoint.X + TempDart
                        gdpLeftDartInt2.X = gdpLeftDartInt2.X + TempDart
                        gdpRightDartInt2.X = gdpRightDartInt2.X + TempDart
                End Select

                temppoint.X = FUDartPoint.X + sd / 2
                temppoint.Y = FUDartPoint.Y
                DrawDartLeg(temppoint, WaistRightDart)
                temppoint.X = FUDartPoint.X - sd / 2
                temppoint.Y = FUDartPoint.Y
                DrawDartLeg(temppoint, WaistLeftDart)

                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                DrawDartLeg(FUDartPoint, dpP1)
                ' The lower end is chosen by the same three cases as in the first pleat set:
                ' straight to FLDartPoint.Y for floor skirts, to the shifted intersections
                ' elsewhere, or to the lower point when the hem is not reached.
                If bHemInt = True Then
                    If gbFDartHemInt = True Then
                        'the following code added for skirt floor length SKIRTS ONLY
                        If giGarmentType = GarmentType.Skirt And udtStyle.ULength = USkirtLength.Floor Then
                            temppoint.X = WaistRightDart.X
                            temppoint.Y = FLDartPoint.Y
                            DrawDartLeg(WaistRightDart, temppoint)
                            temppoint.X = WaistLeftDart.X
                            temppoint.Y = FLDartPoint.Y
                            DrawDartLeg(WaistLeftDart, temppoint)

                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = temppoint.Y
                            DrawDartLeg(dpP0, dpP1)
                        Else
                            DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            WaistDartCenter = LocateMid1(gdpRightDartInt2, gdpLeftDartInt2)
                            DrawDartCenter(FUDartPoint, WaistDartCenter)
                        End If
                    Else
                        temppoint.X = FLDartPoint.X + sd / 2
                        temppoint.Y = FLDartPoint.Y
                        DrawDartLeg(temppoint, WaistRightDart)
                        temppoint.X = FLDartPoint.X - sd / 2
                        temppoint.Y = FLDartPoint.Y
                        DrawDartLeg(temppoint, WaistLeftDart)
                        DrawDartCenter(FUDartPoint, FLDartPoint)

                    End If
                End If
        End Select

        ' draw third set of pleats

        FUDartPoint.Y = FUDartPoint.Y - d2
        ' This third shift runs whatever the count, so for 2 pleats FUDartPoint.Y ends 3 × d2 = 3
        ' below where it started and keeps that value.
        If gbFDartHemInt = False Then
            FLDartPoint.Y = FLDartPoint.Y + d2
        End If

        Select Case udtStyle.NumFTorsoDarts

            ' The third pleat set exists only when four pleats are asked for, spaced 1.25 apart
            ' and shortened by 0.5 each time.
            Case 4

                Select Case giFBodySide
                    Case BodySide.RightSide
                        WaistLeftDart.X = WaistLeftDart.X - TempDart
                        WaistRightDart.X = WaistRightDart.X - TempDart
                        FUDartPoint.X = FLDartPoint.X - TempDart
                        FLDartPoint.X = FUDartPoint.X
                        gdpLeftDartInt2.X = gdpLeftDartInt2.X - TempDart
                        gdpRightDartInt2.X = gdpRightDartInt2.X - TempDart
                    Case BodySide.leftside
                        WaistLeftDart.X = WaistLeftDart.X + TempDart
                        WaistRightDart.X = WaistRightDart.X + TempDart
                        FUDartPoint.X = FLDartPoint.X + TempDart
                        FLDartPoint.X = FLDartPoint.X + TempDart
                        gdpLeftDartInt2.X = gdpLeftDartInt2.X + TempDart
                        gdpRightDartInt2.X = gdpRightDartInt2.X + TempDart
                End Select

                ' The upper legs and centre are drawn as before, at the third shifted position.
                temppoint.X = FUDartPoint.X + sd / 2
                temppoint.Y = FUDartPoint.Y
                DrawDartLeg(temppoint, WaistRightDart)
                temppoint.X = FUDartPoint.X - sd / 2
                temppoint.Y = FUDartPoint.Y
                DrawDartLeg(temppoint, WaistLeftDart)

                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                DrawDartLeg(FUDartPoint, dpP1)
                If bHemInt = True Then
                    If gbFDartHemInt = True Then
                        'the following code added for skirt floor length SKIRTS ONLY
                        If giGarmentType = GarmentType.Skirt And udtStyle.ULength = USkirtLength.Floor Then
                            temppoint.X = WaistRightDart.X
                            temppoint.Y = FLDartPoint.Y
                            DrawDartLeg(WaistRightDart, temppoint)
                            temppoint.X = WaistLeftDart.X
                            temppoint.Y = FLDartPoint.Y
                            DrawDartLeg(WaistLeftDart, temppoint)

                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = temppoint.Y
                            DrawDartLeg(dpP0, dpP1)
                        Else
                            ' The lower legs end at the twice-shifted intersection copies, with
                            ' the centre line running to their midpoint.
                            DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            WaistDartCenter = LocateMid1(gdpRightDartInt2, gdpLeftDartInt2)
                            DrawDartCenter(FUDartPoint, WaistDartCenter)
                        End If
                    Else
                        ' If the pleat stops short of the hem, it ends at the lower point, now
                        ' raised by 3 × d2 from its starting height.
                        temppoint.X = FLDartPoint.X + sd / 2
                        temppoint.Y = FLDartPoint.Y
                        DrawDartLeg(temppoint, WaistRightDart)
                        temppoint.X = FLDartPoint.X - sd / 2
                        temppoint.Y = FLDartPoint.Y
                        DrawDartLeg(temppoint, WaistLeftDart)
                        DrawDartCenter(FUDartPoint, FLDartPoint)

                    End If
                End If
        End Select


    End Sub

End Module
