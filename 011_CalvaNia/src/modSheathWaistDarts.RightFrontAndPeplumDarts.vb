' Computes and draws the waist darts for a sheath front and for peplum fronts and backs, their
' linings, and front waist pleats. Each routine works on shared point and width variables that its
' parameters and locals do not declare, such as FUDartPoint, FLDartPoint, WaistRightDart, FWDart
' and BWDart, so the values left by one call are the starting state for the next. The sheath
' routine gathers lengths, dart point, waist and hip from helper calls and derives the dart width
' from hip minus waist. It passes points through LinePt with dAngle before drawing them, and it
' can add a second dart and seam-allowance outlines. The peplum routines take the first dart's
' waist points from the caller and repeat that dart at fixed offsets chosen by the torso dart
' count.
Partial Module modSheathWaistDarts


    ''' <summary>
    ''' Draws the right-front sheath waist dart, an optional second dart, and the seam-allowance
    ''' outline around the first dart. dAngle is passed to every LinePt call that moves a dart
    ''' point.
    ''' </summary>
    Friend Sub SheathRightFrontDartsForWaist(ByVal dAngle As Double)
        Dim bHemLength As Boolean = False

        ' Cleared before the hem-intersection test, so a flag left over from an earlier call
        ' cannot select the intersection branch.
        gbFDartHemInt = False

        Select Case giGarmentType
            Case 2, 4, 7
                bHemLength = True
            Case 3
                If udtStyle.ULength = 4 Then
                    bHemLength = True
                End If
            Case 5
                If udtStyle.ULength = 0 Then
                    bHemLength = True
                End If
        End Select

        ' The finished lengths are fetched first because FrontFinLength and SideFrontFinLength
        ' become the Y values of the hem and waist points below.
        modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)    'get bustpoint for front dart vertex
        GetWaist(FWaist, BWaist)   'get waist measurement
        GetHip(FHip, BHip)
        BustCupAdjustment(BustAdj)

        With FSideWaist
            ' The side waist sits 0.75 inside the hip width, matching the 0.75 taken off the hip
            ' in the dart width below.
            .X = FHip - 0.75
            .Y = FrontFinLength
        End With
        With FSideHip
            .X = FHip
            .Y = -udtSetting.HipDepth
        End With
        'Calculate front dart width
        FWDart = (FHip - 0.75 - FWaist) / udtStyle.NumFTorsoDarts
        ' Worked example: FHip 10, FWaist 7 and two torso darts give (10 - 0.75 - 7) / 2 = 1.125.
        ' A waist wider than hip - 0.75 gives a negative width, which this floor raises to 0.125.
        If FWDart < 0.125 Then FWDart = 0.125

        ' The two waist points sit half a dart width on either side of the dart point's X, on the
        ' hem line. For example, X 4 with width 1.125 puts the left point at 4.5625 and the right
        ' at 3.4375.
        WaistLeftDart.X = FUDartPoint.X + FWDart / 2
        WaistLeftDart.Y = FrontFinLength
        WaistRightDart.X = FUDartPoint.X - FWDart / 2
        WaistRightDart.Y = FrontFinLength
        ' The centre-front and side hem points define the hem line that GetFrontDartPointHemInt
        ' tests the right dart leg against.
        With FSideHem
            .X = FHip
            .Y = SideFrontFinLength
        End With
        With CfHem
            .X = 0
            .Y = FrontFinLength
        End With
        GetFrontDartPointHemInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, FDartPt)
        If gbFDartHemInt Then
            ' When the leg meets the hem, the lower dart point is placed 0.5 above the
            ' intersection in Y.
            FLDartPoint.Y = FDartPt.Y + 0.5
        End If
        If gbFDartHemInt Then
            CalcFrontDartHemInt(CfHem, FSideWaist, FSideHip, FSideHem, WaistRightDart, WaistLeftDart, FLDartPoint)
            ' The right leg is drawn before anything is moved; the left waist point and its
            ' intersection point are then passed through LinePt with dAngle and drawn afterwards.
            DrawDartLeg(WaistRightDart, gdpRightDartInt1)
            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            LinePt(FUDartPoint, WaistLeftDart, LegLength, dAngle, WaistLeftDart)
            LegLength = LINELENGTH(FUDartPoint, gdpLeftDartInt1)
            LinePt(FUDartPoint, gdpLeftDartInt1, LegLength, dAngle, gdpLeftDartInt1)
            DrawWaistDartLeg(WaistLeftDart, gdpLeftDartInt1)
        Else
            ' The right side is drawn before the LinePt calls, so it keeps its original position.
            ' gdpRightDartInt1 is a point straight below the lower dart point on the hem line.
            DrawWaistDartLeg(FLDartPoint, WaistRightDart)
            gdpRightDartInt1.X = FLDartPoint.X
            gdpRightDartInt1.Y = FrontFinLength
            DrawWaistDartLeg(FLDartPoint, gdpRightDartInt1)
            ' Each LINELENGTH/LinePt pair passes the point's own distance from FUDartPoint
            ' together with dAngle and writes the result back into the point it measured.
            LegLength = LINELENGTH(FUDartPoint, FLDartPoint)
            LinePt(FUDartPoint, FLDartPoint, LegLength, dAngle, FLDartPoint)
            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            LinePt(FUDartPoint, WaistLeftDart, LegLength, dAngle, WaistLeftDart)
            DrawWaistDartLeg(FLDartPoint, WaistLeftDart)
            dpP0.X = FUDartPoint.X
            dpP0.Y = FrontFinLength
            LegLength = LINELENGTH(FUDartPoint, gdpRightDartInt1)
            ' The result goes into gdpLeftDartInt1, so the left leg is drawn to a moved copy of
            ' gdpRightDartInt1 while gdpRightDartInt1 stays unchanged.
            LinePt(FUDartPoint, gdpRightDartInt1, LegLength, dAngle, gdpLeftDartInt1)
            DrawWaistDartLeg(gdpLeftDartInt1, FLDartPoint)
        End If

        ' With two front torso darts, a second dart of the same width is laid out 2.25 further
        ' along X. Its apex is lowered by the upper dart length plus 1.
        If udtStyle.NumFTorsoDarts = 2 Then
            If giFBodySide = 0 Then
                WaistRightDart.X = FUDartPoint.X - FWDart / 2 + 2.25
                WaistRightDart.Y = FrontFinLength
                WaistLeftDart.X = FUDartPoint.X + FWDart / 2 + 2.25
                WaistLeftDart.Y = FrontFinLength
            ElseIf giFBodySide = 1 Then
                WaistRightDart.X = FUDartPoint.X - FWDart / 2 + 2.25
                WaistRightDart.Y = FrontFinLength
                WaistLeftDart.X = FUDartPoint.X + FWDart / 2 + 2.25
                WaistLeftDart.Y = FrontFinLength
            End If
            FUDartPoint.X = FUDartPoint.X + 2.25
            FUDartPoint.Y = FUDartPoint.Y - udtSetting.UFDartLength - 1
            FLDartPoint.X = FUDartPoint.X
            FLDartPoint.Y = -udtSetting.LFDartLength
            LegLength = LINELENGTH(FUDartPoint, FUDartPoint)
            LinePt(FUDartPoint, FUDartPoint, LegLength, dAngle, FUDartPoint)
            ' This holds when the hem lies above the lower dart tip. In that case the legs end at
            ' gdpRightDartInt2 and gdpLeftDartInt2 as they stand, and the centre line runs to
            ' their midpoint. Otherwise the legs run to the lower dart point.
            If FrontFinLength > -udtSetting.LFDartLength Then
                LegLength = LINELENGTH(FUDartPoint, WaistRightDart)
                LinePt(FUDartPoint, WaistRightDart, LegLength, dAngle, WaistRightDart)
                LegLength = LINELENGTH(FUDartPoint, gdpRightDartInt2)
                LinePt(FUDartPoint, gdpRightDartInt2, LegLength, dAngle, gdpRightDartInt2)
                DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
                LinePt(FUDartPoint, WaistLeftDart, LegLength, dAngle, WaistLeftDart)
                LegLength = LINELENGTH(FUDartPoint, gdpLeftDartInt2)
                LinePt(FUDartPoint, gdpLeftDartInt2, LegLength, dAngle, gdpLeftDartInt2)
                DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                WaistDartCenter = LocateMid1(gdpRightDartInt2, gdpLeftDartInt2)
                DrawDartLeg(FUDartPoint, WaistDartCenter)
            Else
                LegLength = LINELENGTH(FUDartPoint, WaistRightDart)
                LinePt(FUDartPoint, WaistRightDart, LegLength, dAngle, WaistRightDart)
                LegLength = LINELENGTH(FUDartPoint, FLDartPoint)
                LinePt(FUDartPoint, FLDartPoint, LegLength, dAngle, FLDartPoint)
                DrawDartLeg(FLDartPoint, WaistRightDart)
                LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
                LinePt(FUDartPoint, WaistLeftDart, LegLength, dAngle, WaistLeftDart)
                DrawDartLeg(FLDartPoint, WaistLeftDart)
                DrawDartLeg(FUDartPoint, FLDartPoint)
            End If
        End If

        ' These legs use whichever dart values are current: the second dart's when two darts were
        ' drawn, otherwise the first dart's, including any LinePt move already applied to
        ' WaistLeftDart.
        DrawDartLeg(FUDartPoint, WaistRightDart)
        DrawDartLeg(FUDartPoint, WaistLeftDart)

        ' The second-dart block moved the dart point and the waist points, so the first dart is
        ' rebuilt here before its seam allowance is drawn.
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        WaistLeftDart.X = FUDartPoint.X + FWDart / 2
        WaistLeftDart.Y = FrontFinLength
        WaistRightDart.X = FUDartPoint.X - FWDart / 2
        WaistRightDart.Y = FrontFinLength

        ' The seam outline is drawn only for a positive allowance. P0-P1 and P2-P3 are the right
        ' leg and the moved left leg, each offset by SeamAll with opposite signs of gdRAngle. Int2
        ' is where those two offsets cross, which gives the outline's apex.
        If udtSetting.SeamAll > 0 Then
            Locate(WaistRightDart, FUDartPoint, udtSetting.SeamAll, P0)
            Locate(FUDartPoint, WaistRightDart, udtSetting.SeamAll, P1)
            LinePt(WaistRightDart, P0, udtSetting.SeamAll, -gdRAngle, P0)
            LinePt(FUDartPoint, P1, udtSetting.SeamAll, gdRAngle, P1)

            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            LinePt(FUDartPoint, WaistLeftDart, LegLength, dAngle, dpP0)
            Locate(dpP0, FUDartPoint, udtSetting.SeamAll, P2)
            Locate(FUDartPoint, dpP0, udtSetting.SeamAll, P3)
            LinePt(dpP0, P2, udtSetting.SeamAll, gdRAngle, P2)
            LinePt(FUDartPoint, P3, udtSetting.SeamAll, -gdRAngle, P3)
            FindInt(P0, P1, P2, P3, Int2)

            ' When the hem is above the lower tip, each leg from its waist point toward the lower
            ' dart tip is cut where it crosses the horizontal hem line from X 0 to -FHip. P0 and
            ' P1 are reused to hold that hem line, which Int3 is later intersected with.
            If FrontFinLength > -udtSetting.LFDartLength Then
                dpP1.X = FUDartPoint.X
                dpP1.Y = -udtSetting.LFDartLength
                P0.X = 0
                P0.Y = FrontFinLength
                P1.X = -FHip
                P1.Y = P0.Y
                FindInt(WaistRightDart, dpP1, P0, P1, WaistDartCenter)
                Locate(WaistRightDart, WaistDartCenter, udtSetting.SeamAll, P4)
                Locate(WaistDartCenter, WaistRightDart, udtSetting.SeamAll, P5)
                LinePt(WaistRightDart, P4, udtSetting.SeamAll, gdRAngle, P4)
                LinePt(WaistDartCenter, P5, udtSetting.SeamAll, -gdRAngle, P5)
                DrawWaistDartLeg(P4, P5)

                dpP1.X = FUDartPoint.X
                dpP1.Y = -udtSetting.LFDartLength
                P0.X = 0
                P0.Y = FrontFinLength
                P1.X = -FHip
                P1.Y = P0.Y
                FindInt(WaistLeftDart, dpP1, P0, P1, WaistDartCenter)
                ' The left leg and its hem crossing are moved with dAngle only after the crossing
                ' is found, so the cut point travels with the leg.
                LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
                LinePt(FUDartPoint, WaistLeftDart, LegLength, dAngle, WaistLeftDart)
                LegLength = LINELENGTH(FUDartPoint, WaistDartCenter)
                LinePt(FUDartPoint, WaistDartCenter, LegLength, dAngle, WaistDartCenter)
                Locate(WaistLeftDart, WaistDartCenter, udtSetting.SeamAll, P6)
                Locate(WaistDartCenter, WaistLeftDart, udtSetting.SeamAll, P7)
                LinePt(WaistLeftDart, P6, udtSetting.SeamAll, -gdRAngle, P6)
                LinePt(WaistDartCenter, P7, udtSetting.SeamAll, gdRAngle, P7)
                DrawWaistDartLeg(P6, P7)

                FindInt(P0, P1, P4, P5, Int3)
                FindInt(P2, P3, P6, P7, Int4)

                DrawWaistDartLeg(P4, Int2)
                DrawWaistDartLeg(Int4, Int2)
            Else
                ' When the hem is at or below the lower tip, the offsets run along the legs to
                ' FLDartPoint. Int3 and Int4 join the new offset legs to the earlier apex offsets
                ' P0-P1 and P2-P3 before P0 is overwritten below.
                Locate(WaistRightDart, FLDartPoint, udtSetting.SeamAll, P4)
                Locate(FLDartPoint, WaistRightDart, udtSetting.SeamAll, P5)
                LinePt(WaistRightDart, P4, udtSetting.SeamAll, gdRAngle, P4)
                LinePt(FLDartPoint, P5, udtSetting.SeamAll, -gdRAngle, P5)

                LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
                LinePt(FUDartPoint, WaistLeftDart, LegLength, dAngle, WaistLeftDart)
                LegLength = LINELENGTH(FUDartPoint, FLDartPoint)
                LinePt(FUDartPoint, FLDartPoint, LegLength, dAngle, FLDartPoint)
                Locate(WaistLeftDart, FLDartPoint, udtSetting.SeamAll, P6)
                Locate(FLDartPoint, WaistLeftDart, udtSetting.SeamAll, P7)
                LinePt(WaistLeftDart, P6, udtSetting.SeamAll, -gdRAngle, P6)
                LinePt(FLDartPoint, P7, udtSetting.SeamAll, gdRAngle, P7)
                FindInt(P0, P1, P4, P5, Int3)
                FindInt(P2, P3, P6, P7, Int4)
                DrawWaistDartLeg(Int3, Int2)
                DrawWaistDartLeg(Int3, P5)
                DrawWaistDartLeg(Int4, P7)
                DrawWaistDartLeg(Int4, Int2)

                ' The point on the hem straight below the apex is moved with dAngle, and P0 is
                ' then set SeamAll from it to close the left offset. The unmoved side is closed
                ' with a point SeamAll to +X of the apex on the hem.
                dpP0.X = FUDartPoint.X
                dpP0.Y = FrontFinLength
                LegLength = LINELENGTH(FUDartPoint, dpP0)
                LinePt(FUDartPoint, dpP0, LegLength, dAngle, dpP0)
                Locate(dpP0, P0, udtSetting.SeamAll, P0)
                LinePt(dpP0, P0, udtSetting.SeamAll, gdRAngle, P0)
                DrawWaistDartLeg(P0, P7)

                dpP0.X = FUDartPoint.X + udtSetting.SeamAll
                dpP0.Y = FrontFinLength
                DrawWaistDartLeg(dpP0, P5)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Draws the first peplum front dart from the caller's waist points and then repeats it toward
    ''' -X for extra torso darts. When pleats are selected, the work is handed to
    ''' PeplumFrontWaistPleats instead.
    ''' </summary>
    Friend Sub PeplumFrontWaistDarts(FUDartPoint As Point2d, ByVal FWaist As Double, ByVal FHip As Double, ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d)
        Dim V1 As Double
        Dim V2 As Double

        V1 = 0
        V2 = 0
        'Pleated dart ?
        If udtStyle.FWaistPleats = True Then
            Call PeplumFrontWaistPleats(FUDartPoint, FWaist, FHip, WaistRightDart, WaistLeftDart)
            Exit Sub
        End If

        GetDressWaistLength(FrontFinLength, BackFinLength)
        ' The dart width is the gap between the caller's two waist points, floored at 0.125. Each
        ' repeated dart keeps that spacing.
        FWDart = Math.Abs(WaistLeftDart.X - WaistRightDart.X)
        If FWDart < 0.125 Then FWDart = 0.125
        FUDartPoint.Y = FUDartPoint.Y - udtSetting.UFDartLength
        FLDartPoint.X = FUDartPoint.X
        FLDartPoint.Y = FrontFinLength

        ' Front dart styles 8, 9, 12 and 13 skip drawing the first dart; the repeated darts below
        ' are still drawn for them.
        Select Case udtStyle.FDarts
            Case 8, 9, 12, 13
            Case Else
                Select Case udtStyle.FDartShape
                    ' Shape 1 draws each leg as a curve through a control point 0.25 above the
                    ' waist point in Y. Repeated darts always use straight legs.
                    Case 1
                        dpP2.X = WaistRightDart.X
                        dpP2.Y = WaistRightDart.Y + 0.25
                        DrawCurvedUpperDartLeg(FUDartPoint, dpP2, WaistRightDart)

                        dpP2.X = WaistLeftDart.X
                        dpP2.Y = WaistLeftDart.Y + 0.25
                        DrawCurvedUpperDartLeg(FUDartPoint, dpP2, WaistLeftDart)
                    Case Else
                        DrawDartLeg(FUDartPoint, WaistRightDart)
                        DrawDartLeg(FUDartPoint, WaistLeftDart)
                End Select
                DrawDartCenter(FUDartPoint, FLDartPoint)

        End Select

        ' V1 is the X step between darts and V2 the extra drop of each apex. Any other dart count
        ' leaves both at 0 and draws only the first dart.
        Select Case udtStyle.NumFTorsoDarts
            Case 2
                V1 = 2.25
                V2 = 1
            Case 3
                V1 = 1.75
                V2 = 0.75
            Case 4
                V1 = 1.25
                V2 = 0.5
        End Select

        ' The next three blocks are cumulative: 2 darts add one copy, 3 add two and 4 add three.
        ' For example, with 3 darts the copies sit 1.75 and 3.5 toward -X, their apexes 0.75 and
        ' 1.5 lower. The ByRef waist points are left at the last dart drawn.
        Select Case udtStyle.NumFTorsoDarts
            Case 2, 3, 4
                WaistLeftDart.X = WaistLeftDart.X - V1
                WaistRightDart.X = WaistRightDart.X - V1
                FUDartPoint.X = FUDartPoint.X - V1
                FUDartPoint.Y = FUDartPoint.Y - V2
                FLDartPoint.X = FUDartPoint.X
                DrawDartLeg(FUDartPoint, WaistRightDart)
                DrawDartLeg(FUDartPoint, WaistLeftDart)
                DrawDartCenter(FUDartPoint, FLDartPoint)
        End Select

        Select Case udtStyle.NumFTorsoDarts
            Case 3, 4
                WaistLeftDart.X = WaistLeftDart.X - V1
                WaistRightDart.X = WaistRightDart.X - V1
                FUDartPoint.X = FUDartPoint.X - V1
                FUDartPoint.Y = FUDartPoint.Y - V2
                FLDartPoint.X = FUDartPoint.X
                DrawDartLeg(FUDartPoint, WaistRightDart)
                DrawDartLeg(FUDartPoint, WaistLeftDart)
                DrawDartCenter(FUDartPoint, FLDartPoint)
        End Select

        Select Case udtStyle.NumFTorsoDarts
            Case 4
                WaistLeftDart.X = WaistLeftDart.X - V1
                WaistRightDart.X = WaistRightDart.X - V1
                FUDartPoint.X = FUDartPoint.X - V1
                FUDartPoint.Y = FUDartPoint.Y - V2
                FLDartPoint.X = FUDartPoint.X
                DrawDartLeg(FUDartPoint, WaistRightDart)
                DrawDartLeg(FUDartPoint, WaistLeftDart)
                DrawDartCenter(FUDartPoint, FLDartPoint)
        End Select
    End Sub

    ''' <summary>
    ''' Draws the first peplum back dart and repeats it toward +X for extra back torso darts. When
    ''' pleats are selected, the work is handed to PeplumBackWaistPleats.
    ''' </summary>
    Friend Sub PeplumBackWaistDarts(ByVal BWaist As Double, ByVal BHip As Double, ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d)
        Dim V1 As Double
        Dim V2 As Double

        V1 = 0
        V2 = 0
        ' The back dart point is fetched before the pleat check, so the pleat routine receives it
        ' freshly set.
        GetBackDartPoint(BUDartPoint, BLDartPoint)

        'Pleated dart ?
        If udtStyle.BWaistPleats = True Then
            Call PeplumBackWaistPleats(BUDartPoint, BWaist, BHip, WaistRightDart, WaistLeftDart)
            Exit Sub
        End If

        GetDressWaistLength(FrontFinLength, BackFinLength)
        'Calculate back dart width
        BWDart = Math.Abs(WaistLeftDart.X - WaistRightDart.X)
        ' Unlike the front, a back dart narrower than 0.125 is not widened; nothing is drawn and
        ' the waist points keep their incoming Y.
        If BWDart < 0.125 Then Exit Sub
        BUDartPoint.Y = BUDartPoint.Y - udtSetting.UBDartLength
        BLDartPoint.Y = BackFinLength
        WaistLeftDart.Y = BackFinLength
        WaistRightDart.Y = BackFinLength

        ' Back dart styles 5 to 8 skip drawing the first dart only.
        Select Case udtStyle.BDarts
            Case 5 To 8
            Case Else

                Select Case udtStyle.BDartShape
                    Case 1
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
                DrawDartCenter(BUDartPoint, BLDartPoint)

        End Select

        Select Case udtStyle.NumBTorsoDarts
            Case 2
                V1 = 2
                V2 = 1
            Case 3
                V1 = 1.5
                V2 = 0.75
            Case 4
                V1 = 1
                V2 = 0.5
        End Select

        ' The apex drops by V2 before every block, whether or not that block draws.
        BUDartPoint.Y = BUDartPoint.Y - V2
        Select Case udtStyle.NumBTorsoDarts
            Case 2, 3, 4
                ' Each copy starts V1 beyond the previous dart's right point, so V1 is the gap
                ' between darts. For example, right point 6, width 1 and two darts (V1 2) give
                ' left 8, right 9 and apex X 8.5.
                WaistLeftDart.X = WaistRightDart.X + V1
                WaistRightDart.X = WaistLeftDart.X + BWDart
                BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                DrawDartLeg(BUDartPoint, WaistLeftDart)
                DrawDartLeg(BUDartPoint, WaistRightDart)
                DrawDartCenter(BUDartPoint, BLDartPoint)
        End Select

        BUDartPoint.Y = BUDartPoint.Y - V2
        Select Case udtStyle.NumBTorsoDarts
            Case 3, 4
                WaistLeftDart.X = WaistRightDart.X + V1
                WaistRightDart.X = WaistLeftDart.X + BWDart
                BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                DrawDartLeg(BUDartPoint, WaistLeftDart)
                DrawDartLeg(BUDartPoint, WaistRightDart)
                DrawDartCenter(BUDartPoint, BLDartPoint)
        End Select

        BUDartPoint.Y = BUDartPoint.Y - V2
        Select Case udtStyle.NumBTorsoDarts
            Case 4
                WaistLeftDart.X = WaistRightDart.X + V1
                WaistRightDart.X = WaistLeftDart.X + BWDart
                BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                DrawDartLeg(BUDartPoint, WaistLeftDart)
                DrawDartLeg(BUDartPoint, WaistRightDart)
                DrawDartCenter(BUDartPoint, BLDartPoint)
        End Select
    End Sub


    ''' <summary>
    ''' Draws a single lining front dart of the caller's waist-point width, recentred on
    ''' FUDartPoint.X. The right point is placed at +half the width and the left point at -half.
    ''' </summary>
    Friend Sub PeplumLiningFrontWaistDarts(ByVal FUDartPoint As Point2d, ByVal FWaist As Double, ByVal FHip As Double, ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d)
        Dim V1 As Double
        Dim V2 As Double

        V1 = 0
        V2 = 0

        GetDressWaistLength(FrontFinLength, BackFinLength)
        FWDart = (Math.Abs(WaistLeftDart.X - WaistRightDart.X)) / 1
        If FWDart < 0.125 Then FWDart = 0.125
        FUDartPoint.Y = FUDartPoint.Y - udtSetting.UFDartLength
        FLDartPoint.X = FUDartPoint.X
        FLDartPoint.Y = FrontFinLength

        WaistRightDart.X = FUDartPoint.X + FWDart / 2
        WaistLeftDart.X = FUDartPoint.X - FWDart / 2

        ' The same front dart styles as the peplum front skip drawing.
        Select Case udtStyle.FDarts
            Case 8, 9, 12, 13
            Case Else
                DrawDartLeg(FUDartPoint, WaistRightDart)
                DrawDartLeg(FUDartPoint, WaistLeftDart)
                DrawDartCenter(FUDartPoint, FLDartPoint)
        End Select
    End Sub

    ''' <summary>
    ''' Draws a single lining back dart recentred on BUDartPoint.X, with the right point at -half
    ''' and the left point at +half. Widths under 0.125 exit without drawing or moving anything.
    ''' </summary>
    Friend Sub PeplumLiningBackWaistDarts(ByVal BWaist As Double, ByVal BHip As Double, ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d)
        Dim V1 As Double
        Dim V2 As Double

        V1 = 0
        V2 = 0
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetDressWaistLength(FrontFinLength, BackFinLength)
        BWDart = (Math.Abs(WaistLeftDart.X - WaistRightDart.X)) / 1
        If BWDart < 0.125 Then Exit Sub
        BUDartPoint.Y = BUDartPoint.Y - udtSetting.UBDartLength
        BLDartPoint.Y = BackFinLength
        WaistRightDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.X = BUDartPoint.X + BWDart / 2
        WaistLeftDart.Y = BackFinLength
        WaistRightDart.Y = BackFinLength

        Select Case udtStyle.BDarts
            Case 5 To 8
            Case Else
                DrawDartLeg(BUDartPoint, WaistRightDart)
                DrawDartLeg(BUDartPoint, WaistLeftDart)
                DrawDartCenter(BUDartPoint, BLDartPoint)
        End Select
    End Sub

    ''' <summary>
    ''' Draws the front waist pleat marks: two lines from points half a dart width either side of
    ''' the apex, at the apex height, to the waist points, plus a line straight down from the apex
    ''' to waist level. Extra copies repeat toward -X for additional torso darts.
    ''' </summary>
    Friend Sub PeplumFrontWaistPleats(ByVal FUDartPoint As Point2d, ByVal FWaist As Double, ByVal FHip As Double, ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d)
        Dim V1 As Double
        Dim V2 As Double

        V1 = 0
        V2 = 0
        Dim DPTemp As New Point2d

        GetDressWaistLength(FrontFinLength, BackFinLength)
        FUDartPoint.Y = FUDartPoint.Y - udtSetting.UFDartLength
        FLDartPoint.X = FUDartPoint.X
        FLDartPoint.Y = FrontFinLength
        FWDart = Math.Abs(WaistLeftDart.X - WaistRightDart.X)
        If FWDart < 0.125 Then FWDart = 0.125

        Select Case udtStyle.FDarts
            Case 8, 9, 12, 13
            Case Else
                DPTemp.X = FUDartPoint.X + (FWDart / 2)    'right
                DPTemp.Y = FUDartPoint.Y
                ' The first set uses the caller's waist Y. The copies use FrontFinLength, which is
                ' applied just below.
                DrawDartLeg(DPTemp, WaistRightDart)

                DPTemp.X = FUDartPoint.X - (FWDart / 2)    'left
                DrawDartLeg(DPTemp, WaistLeftDart)

                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                DrawDartLeg(FUDartPoint, dpP1)
        End Select

        Select Case udtStyle.NumFTorsoDarts
            Case 2
                V1 = 2.25
                V2 = 1
            Case 3
                V1 = 1.75
                V2 = 0.75
            Case 4
                V1 = 1.25
                V2 = 0.5
        End Select

        WaistLeftDart.Y = FrontFinLength
        WaistRightDart.Y = FrontFinLength

        ' The copy blocks are cumulative in the same way as in PeplumFrontWaistDarts. Each copy
        ' shifts X by V1 and lowers the apex by V2, keeping the marks FWDart apart.
        Select Case udtStyle.NumFTorsoDarts
            Case 2, 3, 4
                WaistLeftDart.X = WaistLeftDart.X - V1
                WaistRightDart.X = WaistRightDart.X - V1
                FUDartPoint.X = FUDartPoint.X - V1
                FLDartPoint.X = FUDartPoint.X
                FUDartPoint.Y = FUDartPoint.Y - V2

                ' Pleats over darts
                DPTemp.X = FUDartPoint.X + (FWDart / 2)    'right
                DPTemp.Y = FUDartPoint.Y
                DrawDartLeg(DPTemp, WaistRightDart)
                DPTemp.X = FUDartPoint.X - (FWDart / 2)    'left
                DrawDartLeg(DPTemp, WaistLeftDart)
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                DrawDartLeg(FUDartPoint, dpP1)
        End Select

        Select Case udtStyle.NumFTorsoDarts
            Case 3, 4
                WaistLeftDart.X = WaistLeftDart.X - V1
                WaistRightDart.X = WaistRightDart.X - V1
                FUDartPoint.X = FUDartPoint.X - V1
                FUDartPoint.Y = FUDartPoint.Y - V2
                FLDartPoint.X = FUDartPoint.X
                ' Pleats over darts
                DPTemp.X = FUDartPoint.X + (FWDart / 2)    'right
                DPTemp.Y = FUDartPoint.Y
                DrawDartLeg(DPTemp, WaistRightDart)
                DPTemp.X = FUDartPoint.X - (FWDart / 2)    'left
                DrawDartLeg(DPTemp, WaistLeftDart)
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                DrawDartLeg(FUDartPoint, dpP1)
        End Select

        Select Case udtStyle.NumFTorsoDarts
            Case 4
                WaistLeftDart.X = WaistLeftDart.X - V1
                WaistRightDart.X = WaistRightDart.X - V1
                FUDartPoint.X = FUDartPoint.X - V1
                FUDartPoint.Y = FUDartPoint.Y - V2
                FLDartPoint.X = FUDartPoint.X
                ' Pleats over darts
                DPTemp.X = FUDartPoint.X + (FWDart / 2)    'right
                DPTemp.Y = FUDartPoint.Y
                DrawDartLeg(DPTemp, WaistRightDart)
                DPTemp.X = FUDartPoint.X - (FWDart / 2)    'left
                DrawDartLeg(DPTemp, WaistLeftDart)
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                DrawDartLeg(FUDartPoint, dpP1)
        End Select
    End Sub

End Module
