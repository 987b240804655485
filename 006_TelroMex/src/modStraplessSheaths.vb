' Drafts the pieces of a strapless sheath pattern. StraplessSheathStraightFront works out the
' front bodice geometry from the body measurements and the style settings. It draws a center front
' piece on CAD layer 0 and a side front piece on layer 2, adds seams and moves the side front
' aside. It then passes its side seam length to StraplessSheathBack, which draws center back and
' side back on layers 1 and 3 so that both side seams have the same length. GetContourDist gives
' the bust contour width used by the front. All points and lengths are module fields shared by
' both routines, and several scratch points are reused from one step to the next.
Option Compare Binary
Option Explicit On
Option Strict On

Imports DevExpress.XtraEditors
Imports System.Math

Module modStraplessSheaths
	''' <summary>
	''' dpP0, dpP1, P0, P1 and LegLength are scratch values that are overwritten many times, so each
	''' holds meaning only until the next assignment or the next call that reads it.
	''' </summary>
	Private dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d
	Private FChest As Double, Cwd As Double, Dart As Double, Depth As Double
	Private FSideWaist As Point2d, FUDartPoint As Point2d, FLDartPoint As Point2d, BUDartPoint As Point2d, BLDartPoint As Point2d
	Private FSw As Double, Ff As Double, Cb As Double, Fb As Double, Bsw As Double, Blade As Double, Neck As Double, BladeLevel As Double, BShHt As Double
    Private MidShlth As Point2d, SideWaist As Point2d, BSideWaist As Point2d, BArmDepth As Point2d, P0 As Point2d, P1 As Point2d, P2 As Point2d
    Private dAngle As Double, LegLength As Double, Int1 As Point2d, Int2 As Point2d, XOffset As Double
	Private BDartPoint As Point2d, FHip As Double, BHip As Double, FWaist As Double
	Private FrontFinLength As Double, FArmDepth As Point2d, BShldDiff As Double, BladeLevel2 As Double, BWDart As Double
	Private BodSideseam As Double, BExtension As Double
	Private MidWaistTop As Point2d, MidWaistBot As Point2d
	Private TopLDart As Point2d, TopRDart As Point2d, BotLDart As Point2d, BotRDart As Point2d, SideDartCenter As Point2d, SideDartPt As Point2d
	Private BChest As Double
	Private FCSidePt As Point2d, FSSidePt As Point2d, FISidePt As Point2d, BCSidePt As Point2d, BSSidePt As Point2d, BISidePt As Point2d
	Private BWDart2 As Double, ArmShelf As Double, FShHt As Double, Chest As Double
	Private BustPt As Point2d, DartAngle As Double, FSideAtHem As Point2d, BSideAtHem As Point2d
    Private FWDart As Double, FWDart2 As Double
    Private SideTop As Point2d, SideBottom As Point2d, BustAdj As Double, BWaist As Double
    Private TopBod As Point2d, RContour As Point2d, LContour As Point2d, BLContour As Point2d, BRContour As Point2d, CTContour As Point2d, CBContour As Point2d
    Private SideDartAngle As Double, CenterContourAngle As Double, ContourDist As Double, RDartPt As Point2d, LDartPt As Point2d, TopNt As Point2d, BotNt As Point2d
    Private Extension As Double, FSideLength As Double, FShRise As Double, DartPoint1 As Point2d, WaistRightDart As Point2d, WaistLeftDart As Point2d
    Private TopSideLen As Double, BotSideLen As Double, CBraTop As Point2d, CBraBot As Point2d, BraBotPt As Point2d, TopAngle As Double, BotAngle As Double
    Private HemAllowance As Double, BackFinLength As Double
    Private SideFrontFinLength As Double, SideBackFinLength As Double

    ''' <summary>
    ''' Coordinates put center front at X = 0 with X going negative toward the side seam, and Y = 0
    ''' at the waist with Y going up. If any step throws, drawing stops at that point and the back
    ''' is never drawn.
    ''' </summary>
    Friend Sub StraplessSheathStraightFront()
        Try
            GetSkirtFinLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            ContourDist = GetContourDist()
            HemAllowance = udtSetting.SeamAll
            Ff = udtMeas.Cf + 2.75
            FSw = udtMeas.FWidth / 2
            Chest = FSw - 0.25
            Depth = udtMeas.Cf / 3 * 2
            ' The shoulder slope is the hypotenuse and half the front width is the horizontal leg,
            ' so this gives the vertical height. For example, slope 10 and FSw 6 give FShHt 8.
            FShHt = Sqrt(Pow(gdFSlope, 2) - Pow(FSw, 2))
            ' This finds how far the neck end of the shoulder sits from center front. It fits
            ' ShLth between heights Ff and FShHt. For example, ShLth 5 and Ff − FShHt = 3 give a
            ' horizontal run of 4, so FShRise = 6 − 4 = 2.
            FShRise = FSw - Sqrt(Pow(udtMeas.ShLth, 2) - Pow((Ff - FShHt), 2))
            FUDartPoint.X = -udtSetting.DartPtHorz
            FUDartPoint.Y = Ff - udtSetting.DartPtVert
            ' The right and left dart points sit 0.25 on either side of the bust dart point. Like
            ' DartPoint1, they are raised by twice BustAdj.
            RDartPt.X = FUDartPoint.X - 0.25
            RDartPt.Y = FUDartPoint.Y + (BustAdj * 2)
            LDartPt.X = FUDartPoint.X + 0.25
            LDartPt.Y = FUDartPoint.Y + (BustAdj * 2)
            DartPoint1.X = FUDartPoint.X
            DartPoint1.Y = FUDartPoint.Y + (BustAdj * 2)
            CalcSheathSideBustDart(FUDartPoint, SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -(gdBodyWidth - (BHip - 0.75))
            dpP1.Y = 0
            ' This is stored globally. It is the straight distance from the chest point at armhole
            ' depth down to the side hip at the waist line.
            gdFSideseamLength = LINELENGTH(dpP0, dpP1)
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth + (BustAdj * 2)
            ' FArmDepth is pulled 0.5 toward the side waist and then nudged 0.5 toward center
            ' front. It is lifted by the bust adjustment and dropped by the armhole drop setting.
            Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
            FArmDepth.X = FArmDepth.X + 0.5
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2) - udtSetting.Armdrop
            ' Any dart count other than 1 or 2 leaves FWDart at whatever value it last held.
            Select Case udtStyle.NumFTorsoDarts
                Case 1
                    ' The waist suppression is hip minus ease minus waist, with a floor of 0.25.
                    ' For example, FHip 10 and FWaist 7 give 2.25, or 1.125 when there are two
                    ' darts.
                    FWDart = FHip - 0.75 - FWaist
                    If (FWDart < 0.25) Then
                        FWDart = 0.25
                    End If
                Case 2
                    FWDart = (FHip - 0.75 - FWaist) / 2
                    If (FWDart < 0.25) Then
                        FWDart = 0.25
                    End If
            End Select
            ' The waist dart legs straddle the dart point's X, each half the dart width away, on
            ' the waist line.
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0
            gdSloperYOffset = 0
            ' These are the neck and shoulder ends of the shoulder line. Its midpoint anchors the
            ' princess line.
            dpP0.X = -FShRise
            dpP0.Y = Ff
            dpP1.X = -FSw
            dpP1.Y = FShHt
            LocateMid(dpP0, dpP1, MidShlth)
            dpP0.X = FArmDepth.X + 1
            dpP0.Y = FArmDepth.Y
            ' The top of the bodice is where the line from mid-shoulder to the raised dart point
            ' crosses a horizontal through FArmDepth. It is then moved 1 along that line toward
            ' the shoulder.
            FindInt(MidShlth, DartPoint1, FArmDepth, dpP0, TopBod)
            Locate(TopBod, MidShlth, 1, TopBod)
            Locate(TopBod, DartPoint1, ContourDist / 2, P0)
            ' The left and right contour points are offset ContourDist/2 to each side of a point
            ' ContourDist/2 below TopBod, at −gdRAngle and gdRAngle.
            LinePt(TopBod, P0, ContourDist / 2, -gdRAngle, LContour)

            Locate(TopBod, DartPoint1, ContourDist / 2, P0)
            LinePt(TopBod, P0, ContourDist / 2, gdRAngle, RContour)

            CTContour.X = 0
            ' The center front contour marks are ContourDist − 0.125 apart, centered on the raised
            ' dart height.
            CTContour.Y = FUDartPoint.Y + (ContourDist - 0.125) / 2 + (BustAdj * 2)

            CBContour.X = 0
            CBContour.Y = FUDartPoint.Y - (ContourDist - 0.125) / 2 + (BustAdj * 2)

            CenterContourAngle = CalcAngle(DartPoint1, CTContour, CBContour)

            LegLength = LINELENGTH(RContour, DartPoint1)
            ' RContour is swung about DartPoint1 by the center contour angle at the same leg
            ' length. The result, P1, sets the top of the center front.
            LinePt(DartPoint1, RContour, LegLength, CenterContourAngle, P1)

			BRContour.X = DartPoint1.X + (ContourDist / 2)
			BRContour.Y = DartPoint1.Y - udtMeas.BustRadius

			BLContour.X = DartPoint1.X - (ContourDist / 2)
			BLContour.Y = DartPoint1.Y - udtMeas.BustRadius

			' Layer 0 holds the center front piece.
			gActiveCAD.SetLayer(-1, 0)
			gActiveCAD.SetColor(-1, colUFront)
			dpP0.X = 0
			dpP0.Y = FrontFinLength
			dpP1.X = 0
			dpP1.Y = P1.Y
			' The center front runs from the finished length up to P1.Y, with a further SeamAll
			' extension above it.
			DrawCF(dpP0, dpP1)

			dpP0.X = 0
			dpP0.Y = P1.Y
			dpP1.X = 0
			dpP1.Y = P1.Y + udtSetting.SeamAll
			DrawCF(dpP0, dpP1)

            ' The CMG type gets no hem allowance segment at center front.
            If giGarmentType <> ePatternType.ePTStraplessCMG Then
                dpP0.X = 0
                dpP0.Y = FrontFinLength
                dpP1.X = 0
                dpP1.Y = FrontFinLength - HemAllowance
                DrawCF(dpP0, dpP1)
            End If

            dpP0.X = 0
            dpP0.Y = P1.Y
            AddLineBP(dpP0, P1)

            dpP0.X = RDartPt.X
            dpP0.Y = RDartPt.Y + 0.25
            ' TopNt lies 2 along an arc from RDartPt toward P1. It is the upper notch of the
            ' princess seam.
            LocatePtArc(RDartPt, dpP0, P1, 2, TopNt)
            FilledRectangleMarking(TopNt)
            AddLineBP(P1, TopNt)

            ' BotNt sits 2 below the dart point toward the right waist dart leg and marks the
            ' lower notch.
            Locate(FUDartPoint, WaistRightDart, 2, BotNt)
            Locate(FUDartPoint, WaistRightDart, 3, P0)
            P0.X += 0.188
            FilledRectangleMarking(BotNt)

            dpP0.X = RDartPt.X
            dpP0.Y = RDartPt.Y - 0.25
            AddArcBP(TopNt, dpP0, BotNt)

            AddLineBP(BRContour, BotNt)
            AddLineBP(WaistRightDart, BRContour)
            FilledRectangleMarking(WaistRightDart)

            If giGarmentType = ePatternType.ePTStraplessCMG Then
                dpP0.X = 0
                dpP0.Y = 0
                DrawMarkings(dpP0, WaistRightDart)
            End If

            ' Layer 2 holds the side front piece.
            gActiveCAD.SetLayer(-1, 2)
            gActiveCAD.SetColor(-1, colUSFront)

            LegLength = LINELENGTH(LContour, DartPoint1)

            ' LContour and FArmDepth are rotated about DartPoint1 by SideDartAngle at their own
            ' leg lengths. This swings the side bust dart shut on the side front.
            LinePt(DartPoint1, LContour, LegLength, SideDartAngle, LContour)

            LegLength = LINELENGTH(FArmDepth, DartPoint1)

            LinePt(DartPoint1, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            ' The side waist is reset to the hip width less 0.75 ease, replacing the value
            ' CalcSheathSideBustDart produced. FSideLength is measured to this point.
            FSideWaist.X = -(FHip - 0.75)
            FSideWaist.Y = 0
            AddLineBP(FArmDepth, FSideWaist)
            FSideLength = LINELENGTH(FArmDepth, FSideWaist)
            AddLineBP(WaistLeftDart, BLContour)

            FilledRectangleMarking(WaistLeftDart)

            Locate(LContour, FArmDepth, 0.25, P0)
            P0.Y = P0.Y + 0.05
            AddArcBP(FArmDepth, P0, LContour)

            dpP0.X = LDartPt.X
            dpP0.Y = LDartPt.Y + 0.25

            LocatePtArc(LDartPt, dpP0, LContour, 2, TopNt)

            ' If the positive arc step lands below LDartPt, it is redone in the other direction so
            ' that the notch stays above the dart point.
            If TopNt.Y < LDartPt.Y Then
                LocatePtArc(LDartPt, dpP0, LContour, -2, TopNt)
            End If

            FilledRectangleMarking(TopNt)
            AddLineBP(LContour, TopNt)

            Locate(FUDartPoint, WaistLeftDart, 2, BotNt)
            Locate(FUDartPoint, WaistLeftDart, 3, P0)

            P0.X -= 0.188
            Locate(BotNt, WaistLeftDart, 0.25, P0)
            LinePt(BotNt, P0, 0.25, -gdRAngle, P0)
            FilledRectangleMarking(BotNt)
            Locate(LDartPt, BotNt, 0.25, P0)

            dpP0.X = P0.X + 0.01
            dpP0.Y = P0.Y
            AddArcBP(TopNt, dpP0, BotNt)

            AddLineBP(BotNt, BLContour)

            If giGarmentType = ePatternType.ePTStraplessCMG Then
                DrawMarkings(WaistLeftDart, FSideWaist)
            End If

            dpP0.X = FSideWaist.X + 2
            dpP0.Y = FArmDepth.Y - 2
            dpP1.X = FSideWaist.X + 2
            dpP1.Y = FrontFinLength + 1
            DrawGrainline(dpP0, dpP1)

            If udtStyle.NumFTorsoDarts > 1 Then
                SheathFrontWaistDarts()
            End If

            ' No front skirt is drawn for garment type 5.
            If giGarmentType <> 5 Then
                DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
            End If

            gsPieceName = "Front"
            dpP0.X = FUDartPoint.X + 1
            dpP0.Y = FSideWaist.Y + 2
            DrawStyleText(dpP0, 0)

            gsPieceName = "Side Front"
                dpP0.X = FSideWaist.X + 2
                dpP0.Y = FSideWaist.Y + 2
            DrawText(dpP0, 2)

            If (udtSetting.SeamAll > 0) Then
                AddSeams(0, colUFront, True)
            End If

            If (udtSetting.SeamAll > 0) Then
                AddSeams(2, colUSFront, True)
            End If

            ' The side front is moved left by 1.5 times the hem flare when HemlineSweep is 2,
            ' otherwise by 4. For example, a flare of 4 moves it 6.
            If udtStyle.HemlineSweep = 2 Then
                XOffset = -udtSetting.HemFlare * 1.5
            Else
                XOffset = -4
            End If

            dpP0.X = XOffset
            dpP0.Y = 0

            SeparatePieces(2, dpP0)

            ' The front side length is passed on so the back side seam can be set to the same
            ' length.
            StraplessSheathBack(FSideLength)

        Catch Ex As Exception
            Dim CurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
        End Try
    End Sub
    ''' <summary>
    ''' Draws center back and side back. Finish lengths, chest, hip, waist and the back dart points
    ''' are fetched again here rather than taken from the front.
    ''' </summary>
    Friend Sub StraplessSheathBack(ByVal FSideLength As Double)
        Dim BCWidth As Double

        If udtSetting.ButtonWidth < 0.75 Then
            BCWidth = 0.25
        End If

        If udtSetting.ButtonWidth >= 0.75 Then
            BCWidth = 0.5
        End If

        GetSkirtFinLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        GetWaist(FWaist, BWaist)

        ' Garment type SH uses the hem width as its hem allowance. Other types use the seam
        ' allowance, and when ULength is 3 all four finish lengths become the raised waist.
        Select Case giGarmentType
            Case ePatternType.ePTStraplessSH
                HemAllowance = udtSetting.HemWidth

            Case Else
                If udtStyle.ULength = 3 Then
                    FrontFinLength = udtSetting.RaiseWaist
                    BackFinLength = udtSetting.RaiseWaist
                    SideFrontFinLength = udtSetting.RaiseWaist
                    SideBackFinLength = udtSetting.RaiseWaist
                End If
                HemAllowance = udtSetting.SeamAll
        End Select
        Cwd = udtSetting.FTorsoDartPosition
        BWDart = GetBackDartWidth(BWaist, BHip)
        Depth = udtMeas.Cf / 3 * 2

        BArmDepth.X = -(gdBodyWidth - (BChest - 0.5))
        BArmDepth.Y = Depth

        dpP1.X = -(gdBodyWidth - BWDart - BWaist + 0.375)
        dpP1.Y = 0
        Locate(dpP1, BArmDepth, FSideLength, BArmDepth)

        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        ' This replaces the width from GetBackDartWidth. Two darts split the suppression, and any
        ' other count takes all of it, with a floor of 0.25. For example, BHip 9 and BWaist 6.5
        ' give 1.75.
        Select Case udtStyle.NumBTorsoDarts
            Case 2
                BWDart = (BHip - 0.75 - BWaist) / 2
                If (BWDart < 0.25) Then
                    BWDart = 0.25
                End If
            Case Else
                BWDart = BHip - 0.75 - BWaist
                If (BWDart < 0.25) Then
                    BWDart = 0.25
                End If
        End Select

        WaistRightDart.X = BLDartPoint.X + (BWDart / 2)
        WaistRightDart.Y = 0
        WaistLeftDart.X = BLDartPoint.X - (BWDart / 2)
        WaistLeftDart.Y = 0

        dpP0.X = BLDartPoint.X
        dpP0.Y = Depth - 1
        dpP1.X = BLDartPoint.X
        dpP1.Y = -udtSetting.LBDartLength

        P0.X = -gdBodyWidth
        P0.Y = BArmDepth.Y - 1
        P1.X = BArmDepth.X
        P1.Y = BArmDepth.Y

        ' Int1 is where the back dart line through BLDartPoint.X crosses the top edge. That edge
        ' runs from center back, 1 below armhole depth, to BArmDepth.
        FindInt(dpP0, dpP1, P0, P1, Int1)

        ' TopLDart and TopRDart sit 0.375 on either side of Int1 along the top edge.
        Locate(Int1, P0, 0.375, TopLDart)
        Locate(Int1, P0, -0.375, TopRDart)

        LegLength = LINELENGTH(TopRDart, WaistRightDart)
        ' The left top dart point is moved along its own leg so that both dart legs have the
        ' length of the right leg.
        Locate(WaistLeftDart, TopLDart, LegLength, TopLDart)

        ' Layer 1 holds the center back piece.
        gActiveCAD.SetLayer(-1, 1)
        gActiveCAD.SetColor(-1, colUBack)

        dpP0.X = -gdBodyWidth
        dpP0.Y = TopLDart.Y
        dpP1.X = -gdBodyWidth
        dpP1.Y = BackFinLength
        AddLineBP(dpP0, dpP1)

        ' With a seam allowance, the hem allowance is drawn outside the center back as a vertical
        ' edge and a horizontal closing line.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = -gdBodyWidth - udtSetting.SeamAll
            dpP0.Y = BackFinLength
            dpP1.X = -gdBodyWidth - udtSetting.SeamAll
            dpP1.Y = BackFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = -gdBodyWidth
            dpP0.Y = BackFinLength - HemAllowance
            dpP1.X = -gdBodyWidth - udtSetting.SeamAll
            dpP1.Y = BackFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If

            dpP0.X = -gdBodyWidth
            dpP0.Y = TopLDart.Y
            AddLineBP(dpP0, TopLDart)

            AddLineBP(WaistLeftDart, TopLDart)

            FilledCircleMarking(WaistLeftDart)

            dpP0.X = -gdBodyWidth
            dpP0.Y = 0

            DrawMarkings(dpP0, WaistLeftDart)

            gActiveCAD.SetLayer(-1, 3)
            gActiveCAD.SetColor(-1, colUSBack)

            dpP0.X = BArmDepth.X
            dpP0.Y = BArmDepth.Y
            ' The back armhole point is put at exactly FSideLength from the back side waist, so
            ' the back and front side seams match.
            Locate(BSideWaist, dpP0, FSideLength, BArmDepth)

            dpP0.X = TopRDart.X + 0.25
            dpP0.Y = TopRDart.Y
            AddArcBP(TopRDart, dpP0, BArmDepth)
            AddLineBP(BArmDepth, BSideWaist)

            AddLineBP(WaistRightDart, TopRDart)

            FilledCircleMarking(WaistRightDart)

            If giGarmentType = ePatternType.ePTStraplessCMG Then
                DrawMarkings(WaistRightDart, BSideWaist)
            End If

            dpP0.X = BArmDepth.X - 2
            dpP0.Y = BArmDepth.Y - 1
            dpP1.X = BArmDepth.X - 2
            dpP1.Y = BackFinLength + 1
            DrawGrainline(dpP0, dpP1)

            If udtStyle.NumBTorsoDarts > 1 Then
                SheathBackWaistDarts()
            End If

            ' Unlike the front, the back skirt is drawn for every garment type.
            DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)

        dpP0.X = -gdBodyWidth + 1
        dpP0.Y = BSideWaist.Y + 2
        gsPieceName = "Center Back"
            DrawText(dpP0, 1)
            dpP0.X = BSideWaist.X - 3
            dpP0.Y = BSideWaist.Y + 2
        gsPieceName = "Side Back"
        DrawText(dpP0, 3)

        If udtSetting.SeamAll > 0 Then
            AddSeams(1, colUBack, True)
        End If

        If udtSetting.SeamAll > 0 Then
            AddSeams(3, colUSBack, True)
        End If

        ' The side back moves by 3 times the flare, or 10, and the center back by 4 times, or 13.
        ' For example, a flare of 4 gives 12 and 16.
        If udtStyle.HemlineSweep = 2 Then
            XOffset = 0 - (udtSetting.HemFlare * 3)
        Else
            XOffset = -10
        End If

        dpP0.X = XOffset
        dpP0.Y = 0

        SeparatePieces(3, dpP0)

        If udtStyle.HemlineSweep = 2 Then
            XOffset = 0 - (udtSetting.HemFlare * 4)
        Else
            XOffset = -13
        End If

        dpP0.X = XOffset
        dpP0.Y = 0

        SeparatePieces(1, dpP0)

    End Sub
#Region "Obtaining Cup Contour Distance"
    ''' <summary>
    ''' Returns the cup contour width in steps of 0.125, from 0.625 up to 1.5, chosen by how far
    ''' chest circumference exceeds an under-bust-based threshold.
    ''' </summary>
    Friend Function GetContourDist() As Double
        Dim N As Integer
        Const CD625 As Double = 0.625
        Const CD75 As Double = 0.75
        Const CD875 As Double = 0.875
        Const CD100 As Double = 1
        Const CD1125 As Double = 1.125
        Const CD125 As Double = 1.25
        Const CD1375 As Double = 1.375
        Const CD150 As Double = 1.5
        ' This takes the second digit of the rounded under-bust measurement. An odd digit sets the
        ' threshold at under bust plus 5, an even one at plus 4.
        Dim sValue As String = Mid$(CType(udtMeas.UnderBust, Int32).ToString(), 2, 1)
        Dim dValue As Double
        Select Case CType(sValue, Integer)
            Case 1, 3, 5, 7, 9
                dValue = (udtMeas.UnderBust + 5)
            Case Else
                dValue = (udtMeas.UnderBust + 4)
        End Select
        ' The difference is converted to an integer and clamped to at least 1. For example, under
        ' bust 34 has digit 4, giving threshold 38, so chest 41 gives N = 3 and 0.875. Any N of 8
        ' or more returns 1.5.
        N = CType((udtMeas.ChestCir - dValue), Integer)
        If N < 1 Then N = 1
        Select Case N
            Case 1
                Return CD625
            Case 2
                Return CD75
            Case 3
                Return CD875
            Case 4
                Return CD100
            Case 5
                Return CD1125
            Case 6
                Return CD125
            Case 7
                Return CD1375
            Case 8
                Return CD150
            Case Else
                Return CD150
        End Select
    End Function
#End Region

End Module
