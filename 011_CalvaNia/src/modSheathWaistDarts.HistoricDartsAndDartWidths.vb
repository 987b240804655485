' Computes waist dart widths from the hip and waist measurements and draws back waist pleats for a
' jumpsuit and front waist darts for historic sheath styles into the active CAD drawing. Each
' width function spreads the hip-minus-ease-minus-waist amount evenly over the chosen dart count
' and also stores it in the module field FWDart or BWDart, which the drawing routines reuse. Both
' drawing routines first fetch dart points and the waist and hip values through module helpers.
' They then work on shared module-level Point2d fields, with dpP0 as a scratch point. Each step
' overwrites these fields, so the order of statements decides which positions later lines see.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module modSheathWaistDarts

    ' *******************************************************
    ' *  NAME:                Waist Dart Module (Cameo)    *
    ' *  CREATED:             November 2003                *
    ' *                                                    *
    ' *  PURPOSE OF APPLICATION: Patterning Dress Program  *
    ' *  for Window95/98 and NT/XP.  Version 2.0           *
    ' *******************************************************

    Private FrontFinLength As Double
    ''' <summary>
    ''' The four fin lengths are filled together by GetSkirtFinLength in the front routine;
    ''' FrontFinLength and SideFrontFinLength give the Y of the center front and side hem points.
    ''' </summary>
    Private BackFinLength As Double
    Private SideFrontFinLength As Double
    Private SideBackFinLength As Double
    ''' <summary>
    ''' Hem and side points handed to the front hem-intersection routines; FSideHem always takes a
    ''' negative X, whichever body side is chosen.
    ''' </summary>
    Private FSideHem As Point2d
    Private CfHem As Point2d
    Private FSideWaist As Point2d
    Private FSideHip As Point2d
    ''' <summary>
    ''' Scratch start point, reset before every pleat line so each drawn segment gets fresh
    ''' coordinates.
    ''' </summary>
    Private dpP0 As Point2d

    ''' <summary>
    ''' Half-body waist and hip values filled by GetWaist and GetHip; the width functions take
    ''' parameters of the same names, so inside them the arguments are read, not these fields.
    ''' </summary>
    Private FWaist As Double
    Private BWaist As Double
    Private FHip As Double
    Private BHip As Double

    Private BustAdj As Double

    Private LegLength As Double

    ''' <summary>
    ''' Set as a side effect by the width functions, so after a call they hold the last width
    ''' computed.
    ''' </summary>
    Private FWDart As Double
    Private BWDart As Double

    ''' <summary>
    ''' Waist ends and center of the dart or pleat being drawn, reused for every pleat and dart in
    ''' turn.
    ''' </summary>
    Private WaistLeftDart As Point2d
    Private WaistRightDart As Point2d
    Private WaistDartCenter As Point2d

    Private FDartPt As Point2d
    Private FLDartPoint As Point2d
    Private FUDartPoint As Point2d

    Private BLDartPoint As Point2d
    Private BUDartPoint As Point2d

    Friend Sub JumpsuitBackWaistPleats(ByVal CbWaistPt As Point2d)

        Dim PleatSpace As Double = 0.0#

        GetBackDartPoint(BUDartPoint, BLDartPoint)

        'Get Waist and Hip Measurments
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        ' For one to four pleats, BWDart is the per-pleat width. When the hip is too small against
        ' the waist, the value is tiny or negative, and nothing is drawn.
        BWDart = GetBackWaistDartWidth(BWaist, BHip)
        If BWDart < 1 / 8 Then Exit Sub
        ' The first pleat is centered on the back dart point. For example, with the dart point at
        ' X = 3 and BWDart = 1, the pleat spans X 2.5 to 3.5 at the center-back waist height.
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = CbWaistPt.Y
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = CbWaistPt.Y
        WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
        ' The lower end sits LBDartLength below the waist, so each leg and the center line is a
        ' straight segment at constant X.
        WaistDartCenter.Y = CbWaistPt.Y - udtSetting.LBDartLength
        dpP0.X = WaistRightDart.X
        dpP0.Y = WaistDartCenter.Y
        DrawDartLeg(dpP0, WaistRightDart)
        dpP0.X = WaistLeftDart.X
        dpP0.Y = WaistDartCenter.Y
        DrawDartLeg(dpP0, WaistLeftDart)
        dpP0.X = WaistDartCenter.X
        dpP0.Y = WaistRightDart.Y
        DrawDartCenter(dpP0, WaistDartCenter)
        ' The gap between pleats shrinks as the count grows, so more pleats still fit. Counts
        ' outside 2 to 4 leave PleatSpace at zero, but those counts draw no further pleats.
        Select Case udtStyle.NumBWaistDarts
            Case 2
                PleatSpace = 2
            Case 3
                PleatSpace = 1.5
            Case 4
                PleatSpace = 1.0#
        End Select
        Select Case udtStyle.NumBWaistDarts
            Case 2, 3, 4
                ' Each further pleat starts PleatSpace past the previous right edge. With three
                ' pleats, width 1, and the first at 2.5 to 3.5, the second spans 5 to 6 and the
                ' third spans 7.5 to 8.5.
                WaistLeftDart.X = WaistRightDart.X + PleatSpace
                WaistRightDart.X = WaistLeftDart.X + BWDart
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                ' Each later pleat ends 1/4 higher than the one before, so the pleats shorten step
                ' by step: +1/4, +1/2, then +3/4.
                WaistDartCenter.Y = CbWaistPt.Y - udtSetting.LBDartLength + 1 / 4
                dpP0.X = WaistRightDart.X
                dpP0.Y = WaistDartCenter.Y
                DrawDartLeg(dpP0, WaistRightDart)
                dpP0.X = WaistLeftDart.X
                dpP0.Y = WaistDartCenter.Y
                DrawDartLeg(dpP0, WaistLeftDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistRightDart.Y
                DrawDartCenter(dpP0, WaistDartCenter)
        End Select
        Select Case udtStyle.NumBWaistDarts
            Case 3, 4
                WaistLeftDart.X = WaistRightDart.X + PleatSpace
                WaistRightDart.X = WaistLeftDart.X + BWDart
                WaistDartCenter.X = WaistLeftDart.X + BWDart / 2
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                WaistDartCenter.Y = CbWaistPt.Y - udtSetting.LBDartLength + 1 / 2

                dpP0.X = WaistRightDart.X
                dpP0.Y = WaistDartCenter.Y
                DrawDartLeg(dpP0, WaistRightDart)
                dpP0.X = WaistLeftDart.X
                dpP0.Y = WaistDartCenter.Y
                DrawDartLeg(dpP0, WaistLeftDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistRightDart.Y
                DrawDartCenter(dpP0, WaistDartCenter)
        End Select
        Select Case udtStyle.NumBWaistDarts
            Case 4
                WaistLeftDart.X = WaistRightDart.X + PleatSpace
                WaistRightDart.X = WaistLeftDart.X + BWDart
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                WaistDartCenter.Y = CbWaistPt.Y - udtSetting.LBDartLength + 3 / 4

                dpP0.X = WaistRightDart.X
                dpP0.Y = WaistDartCenter.Y
                DrawDartLeg(dpP0, WaistRightDart)
                dpP0.X = WaistLeftDart.X
                dpP0.Y = WaistDartCenter.Y
                DrawDartLeg(dpP0, WaistLeftDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistRightDart.Y
                DrawDartCenter(dpP0, WaistDartCenter)
        End Select

    End Sub

    Friend Sub HistoricSheathFrontDartsForWaist(ByVal dAngle As Double)

        Dim FlyWaistDart As Boolean = False

        ' The flag is cleared here, so it can only be True further down if one of the helper calls
        ' between here and the check sets it.
        gbFDartHemInt = False
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        'hip and waist - 3/4

        'Get Waist and Hip Measurments
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        BustCupAdjustment(BustAdj)

        ' Body side 0 mirrors the pattern to negative X. The side waist lies 3/4 inside the hip
        ' width at the waist line (Y = 0), and the side hip lies HipDepth below it.
        Select Case giFBodySide
            Case 0
                FSideWaist.X = -(FHip - 3 / 4)
                FSideWaist.Y = 0
                FSideHip.X = -(FHip)
                FSideHip.Y = -udtSetting.HipDepth
            Case 1
                FSideWaist.X = FHip - 3 / 4
                FSideWaist.Y = 0
                FSideHip.X = FHip
                FSideHip.Y = -udtSetting.HipDepth
        End Select

        ' For example, with FHip 10, FWaist 7 and two torso darts, each dart is (10 - 0.75 - 7) /
        ' 2 = 1.125 wide. Returning early also skips the restore of the base positions at the end
        ' of the routine.
        FWDart = (FHip - 3 / 4 - FWaist) / udtStyle.NumFTorsoDarts
        If FWDart < 1 / 8 Then Exit Sub
        WaistLeftDart.X = FUDartPoint.X - FWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = FUDartPoint.X + FWDart / 2
        WaistRightDart.Y = 0
        FSideHem.X = -FHip
        FSideHem.Y = SideFrontFinLength
        CfHem.X = 0
        CfHem.Y = FrontFinLength
        GetFrontDartPointHemInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, FDartPt)
        If gbFDartHemInt = True Then
            ' When the dart reaches the hem line, its lower point is placed 1/2 along Y from the
            ' intersection point that was found.
            FLDartPoint.Y = FDartPt.Y + 1 / 2
        End If
        If gbFDartHemInt = True Then
            CalcFrontDartHemInt(CfHem, FSideWaist, FSideHip, FSideHem, WaistRightDart, WaistLeftDart, FLDartPoint)

            ' The left waist point and the left hem intersection are passed to LinePt at their
            ' current distance from the upper dart point and with the negated angle, so the left
            ' side of the dart is turned by dAngle while the right side stays put.
            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            LinePt(FUDartPoint, WaistLeftDart, LegLength, -dAngle, WaistLeftDart)
            LegLength = LINELENGTH(FUDartPoint, gdpLeftDartInt1)
            LinePt(FUDartPoint, gdpLeftDartInt1, LegLength, -dAngle, gdpLeftDartInt1)
            DrawDartLeg(WaistRightDart, gdpRightDartInt1)
            DrawWaistDartLeg(WaistLeftDart, gdpLeftDartInt1)
        Else
            ' The right-side lines are drawn before FLDartPoint is turned below; swapping the
            ' order would draw the right side at the turned position.
            AddLineBP(FLDartPoint, WaistRightDart)
            gdpRightDartInt1.X = FLDartPoint.X
            gdpRightDartInt1.Y = FrontFinLength
            ' Only this style name moves the hem end of the right leg, using Locate with half the
            ' center-front waist depth.
            If udtStyle.StyleName = "19th Late Gown" Then
                Locate(gdpRightDartInt1, FLDartPoint, udtSetting.CfWaistDepth / 2, gdpRightDartInt1)
            End If
            AddLineBP(FLDartPoint, gdpRightDartInt1)
            LegLength = LINELENGTH(FUDartPoint, FLDartPoint)
            LinePt(FUDartPoint, FLDartPoint, LegLength, -dAngle, FLDartPoint)
            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            LinePt(FUDartPoint, WaistLeftDart, LegLength, -dAngle, WaistLeftDart)
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)
            AddLineBP(FLDartPoint, WaistLeftDart)
            dpP0.X = FUDartPoint.X
            dpP0.Y = FrontFinLength
            LegLength = LINELENGTH(FUDartPoint, gdpRightDartInt1)
            ' The left hem end is the right hem end turned by -dAngle about the upper dart point,
            ' which keeps the two hem ends the same distance from that point.
            LinePt(FUDartPoint, gdpRightDartInt1, LegLength, -dAngle, gdpLeftDartInt1)
            AddLineBP(gdpLeftDartInt1, FLDartPoint)
        End If
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        ' Upper legs: the unturned right leg goes on layer 100 and the turned left leg on layer
        ' 102.
        AddLineBP(FUDartPoint, WaistRightDart)
        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)
        AddLineBP(FUDartPoint, WaistLeftDart)
        ' Any count from 2 to 4 draws exactly one extra dart here, offset 9/4 toward negative X
        ' from the first.
        Select Case udtStyle.NumFTorsoDarts
            Case 2, 3, 4
                Dim lpFrontDartPoint As Point2d
                lpFrontDartPoint = New Point2d

                WaistLeftDart.X = FUDartPoint.X - FWDart / 2 - 9 / 4
                WaistLeftDart.Y = 0
                WaistRightDart.X = FUDartPoint.X + FWDart / 2 - 9 / 4
                WaistRightDart.Y = 0

                lpFrontDartPoint.X = -udtMeas.BustPoint
                ' The pivot for the second dart is derived from the bust point, center-front
                ' length, bust depth, cup adjustment and upper dart length. The upper dart point
                ' sits 9/4 further out and 1 lower in Y, and is turned about this pivot.
                lpFrontDartPoint.Y = udtMeas.Cf + 11 / 4 - udtMeas.BustDepth + BustAdj - udtSetting.UFDartLength
                FUDartPoint.X = lpFrontDartPoint.X - 9 / 4
                FUDartPoint.Y = lpFrontDartPoint.Y - 1
                ' Only X is reset, so the lower point keeps the Y left on it by the first dart.
                FLDartPoint.X = FUDartPoint.X
                LegLength = LINELENGTH(FUDartPoint, lpFrontDartPoint)
                LinePt(lpFrontDartPoint, FUDartPoint, LegLength, -dAngle, FUDartPoint)

                If gbFDartHemInt = True Then
                    ' In this branch both legs and both hem intersections of the second dart are
                    ' turned about the pivot, so the whole dart moves as one piece, unlike the
                    ' first dart.
                    LegLength = LINELENGTH(lpFrontDartPoint, WaistRightDart)
                    LinePt(lpFrontDartPoint, WaistRightDart, LegLength, -dAngle, WaistRightDart)
                    LegLength = LINELENGTH(lpFrontDartPoint, gdpRightDartInt2)
                    LinePt(lpFrontDartPoint, gdpRightDartInt2, LegLength, -dAngle, gdpRightDartInt2)
                    DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                    LegLength = LINELENGTH(lpFrontDartPoint, WaistLeftDart)
                    LinePt(lpFrontDartPoint, WaistLeftDart, LegLength, -dAngle, WaistLeftDart)
                    LegLength = LINELENGTH(lpFrontDartPoint, gdpLeftDartInt2)
                    LinePt(lpFrontDartPoint, gdpLeftDartInt2, LegLength, -dAngle, gdpLeftDartInt2)
                    DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                    ' The center line runs from the upper point to the middle of the two hem
                    ' intersections.
                    LocateMid(gdpRightDartInt2, gdpLeftDartInt2, WaistDartCenter)
                    DrawDartCenter(FUDartPoint, WaistDartCenter)
                Else
                    LegLength = LINELENGTH(lpFrontDartPoint, WaistRightDart)
                    LinePt(lpFrontDartPoint, WaistRightDart, LegLength, -dAngle, WaistRightDart)
                    LegLength = LINELENGTH(lpFrontDartPoint, FLDartPoint)
                    LinePt(lpFrontDartPoint, FLDartPoint, LegLength, -dAngle, FLDartPoint)
                    DrawDartLeg(FLDartPoint, WaistRightDart)
                    LegLength = LINELENGTH(lpFrontDartPoint, WaistLeftDart)
                    LinePt(lpFrontDartPoint, WaistLeftDart, LegLength, -dAngle, WaistLeftDart)
                    DrawDartLeg(FLDartPoint, WaistLeftDart)
                    DrawDartCenter(FUDartPoint, FLDartPoint)
                End If
                DrawDartLeg(FUDartPoint, WaistRightDart)
                DrawDartLeg(FUDartPoint, WaistLeftDart)

        End Select

        ' The shared fields now hold turned and shifted positions, so they are reset to the
        ' unturned first-dart placement for later use in the module.
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        WaistLeftDart.X = FUDartPoint.X - FWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = FUDartPoint.X + FWDart / 2
        WaistRightDart.Y = 0


    End Sub

    ''' <summary>
    ''' WaistFit 3 removes 1 from the hip instead of 3/4. For example, FHip 10, FWaist 7 and two
    ''' darts give 1.0 instead of 1.125. Counts outside 0 to 4 leave FWDart unchanged and return its
    ''' previous value.
    ''' </summary>
    Friend Function GetFrontDartWidth(ByVal FWaist As Double, FHip As Double) As Double


        If udtStyle.WaistFit = 3 Then
            Select Case udtStyle.NumFTorsoDarts
                Case 0
                    FWDart = 0
                Case 1
                    FWDart = FHip - 1 - FWaist
                Case 2
                    FWDart = (FHip - 1 - FWaist) / 2
                Case 3
                    FWDart = (FHip - 1 - FWaist) / 3
                Case 4
                    FWDart = (FHip - 1 - FWaist) / 4
            End Select
        Else
            Select Case udtStyle.NumFTorsoDarts
                Case 0
                    FWDart = 0
                Case 1
                    FWDart = FHip - 3 / 4 - FWaist
                Case 2
                    FWDart = (FHip - 3 / 4 - FWaist) / 2
                Case 3
                    FWDart = (FHip - 3 / 4 - FWaist) / 3
                Case 4
                    FWDart = (FHip - 3 / 4 - FWaist) / 4
            End Select
        End If
        Return FWDart

    End Function

    ''' <summary>
    ''' Same split as the torso version but driven by NumFWaistDarts, and it always uses the 3/4
    ''' ease.
    ''' </summary>
    Friend Function GetFrontWaistDartWidth(ByVal FWaist As Double, FHip As Double) As Double

        Select Case udtStyle.NumFWaistDarts
            Case 0
                FWDart = 0
            Case 1
                FWDart = FHip - 3 / 4 - FWaist
            Case 2
                FWDart = (FHip - 3 / 4 - FWaist) / 2
            Case 3
                FWDart = (FHip - 3 / 4 - FWaist) / 3
            Case 4
                FWDart = (FHip - 3 / 4 - FWaist) / 4
        End Select

        Return FWDart

    End Function

    ''' <summary>
    ''' Back analogue of GetFrontDartWidth, driven by NumBTorsoDarts, with the same ease choice and
    ''' the same carry-over of BWDart for counts outside 0 to 4.
    ''' </summary>
    Friend Function GetBackDartWidth(ByVal BWaist As Double, BHip As Double) As Double


        If udtStyle.WaistFit = 3 Then
            Select Case udtStyle.NumBTorsoDarts
                Case 0
                    BWDart = 0
                Case 1
                    BWDart = BHip - 1 - BWaist
                Case 2
                    BWDart = (BHip - 1 - BWaist) / 2
                Case 3
                    BWDart = (BHip - 1 - BWaist) / 3
                Case 4
                    BWDart = (BHip - 1 - BWaist) / 4
            End Select
        Else
            Select Case udtStyle.NumBTorsoDarts
                Case 0
                    BWDart = 0
                Case 1
                    BWDart = BHip - 3 / 4 - BWaist
                Case 2
                    BWDart = (BHip - 3 / 4 - BWaist) / 2
                Case 3
                    BWDart = (BHip - 3 / 4 - BWaist) / 3
                Case 4
                    BWDart = (BHip - 3 / 4 - BWaist) / 4
            End Select
        End If
        Return BWDart

    End Function

    ''' <summary>
    ''' Feeds the jumpsuit pleats; it always uses 3/4 ease and splits by NumBWaistDarts.
    ''' </summary>
    Friend Function GetBackWaistDartWidth(ByVal BWaist As Double, BHip As Double) As Double
        Select Case udtStyle.NumBWaistDarts
            Case 0
                BWDart = 0
            Case 1
                BWDart = BHip - 3 / 4 - BWaist
            Case 2
                BWDart = (BHip - 3 / 4 - BWaist) / 2
            Case 3
                BWDart = (BHip - 3 / 4 - BWaist) / 3
            Case 4
                BWDart = (BHip - 3 / 4 - BWaist) / 4
        End Select

        Return BWDart

    End Function

End Module
