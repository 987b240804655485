' Draws front and back pattern pieces for the early gown, kirtle princess bodice, mid bodice and
' empire bodice styles as paired front and back routines. Each routine loads measurements and
' settings through shared helpers into this module's fields, derives construction points, and
' draws lines, arcs and markings by piece number. It then adds seam allowance when SeamAll is
' positive and labels the piece. The kirtle, mid and empire fronts store their side seam length in
' gdFSideseamLength, and the kirtle front also stores gdFShLth, for the matching back to read. The
' kirtle and mid backs also align against FArmDepth and FSideWaist left in module fields, so each
' of these fronts must run before its back. The backs then shift their pieces with SeparatePieces
' and record the offset in gdBackXOffset.
Option Explicit On

Module modSixteenStyles
    ''' <summary>
    ''' Colour paired with iLayerNum. Both are passed to GetLayer at the start of each routine and
    ''' again when a routine switches to another outline, and the early gown skirt routines receive
    ''' the same pair.
    ''' </summary>
    Private colLayerColor As Color

    ''' <summary>
    ''' Every point and length below is module-level and keeps its value between calls, so whatever
    ''' one routine leaves behind is visible to the next. The kirtle and mid back routines read
    ''' FArmDepth and FSideWaist without assigning them.
    ''' </summary>
    Dim SideWaistLeftDart As New Point2d
    Dim SideWaistRightDart As New Point2d
    Dim SideBUDartPoint As New Point2d
    Dim BWaistDartPt As New Point2d
    Dim SideFrontFinLength As Double = 0
    Dim SideBackFinLength As Double = 0
    Dim BArmDepth As New Point2d
    Dim BNeckPt As New Point2d
    Dim FSideHem As New Point2d
    Dim BSideHem As New Point2d
    Dim FSideHip As New Point2d
    Dim BSideHip As New Point2d
    Dim BUDartPoint As New Point2d
    Dim DartPt As New Point2d
    ''' <summary>
    ''' Front underarm point at the side seam. The kirtle and mid fronts turn it by SideDartAngle,
    ''' and the kirtle and mid backs hand it to AlignPieces as the front reference.
    ''' </summary>
    Dim FArmDepth As New Point2d
    Dim ArmscyeTop As New Point2d
    Dim ArmscyeBottom As New Point2d
    Dim CfHem As New Point2d
    Dim CbHem As New Point2d
    Dim ShoulderLeft As New Point2d
    Dim ShoulderRight As New Point2d
    Dim NeckPt As New Point2d
    Dim ShoulderPt As New Point2d
    Dim LArmMid As New Point2d
    Dim UarmMid As New Point2d

    Dim SideDartAngle As Double = 0
    Dim SideDartCenter As New Point2d
    Dim SideDartPt As New Point2d
    Dim WaistDartPt As New Point2d
    Dim WaistDartCenter As New Point2d
    Dim SideTop As New Point2d
    Dim SideBottom As New Point2d
    Private WaistLeftDart As New Point2d
    Private WaistRightDart As New Point2d
    Dim SideAtArm As New Point2d
    Dim BChest As Double = 0
    Dim BSideWaist As New Point2d
    ''' <summary>
    ''' Scratch points reused for text anchors, grainline ends, arc middle points and the
    ''' SeparatePieces offset.
    ''' </summary>
    Dim dpP0 As New Point2d
    Dim dpP1 As New Point2d
    Dim dpP2 As New Point2d
    Dim FChest As Double = 0
    Dim Depth As Double = 0
    Dim FWaist As Double = 0
    ''' <summary>
    ''' Front side waist point. Blousing is subtracted from its Y after the empire dart calculation,
    ''' and the kirtle and mid backs read it through AlignPieces.
    ''' </summary>
    Dim FSideWaist As New Point2d
    Dim FUDartPoint As New Point2d
    Dim LegLength As Double = 0
    Dim Int1 As New Point2d
    Dim Int2 As New Point2d
    Dim P0 As New Point2d
    Dim P1 As New Point2d
    Dim P2 As New Point2d
    Dim P3 As New Point2d
    Dim P4 As New Point2d
    Dim P5 As New Point2d
    Dim P6 As New Point2d
    Dim P7 As New Point2d

    Dim FrontFinLength As Double = 0
    Dim BackFinLength As Double = 0
    Dim FWDart As Double = 0
    Dim FHip As Double = 0
    Dim BHip As Double = 0
    Dim MidChest As New Point2d
    Dim BustAdj As Double = 0
    Dim BWaist As Double = 0
    Dim HemAllowance As Double = 0
    Dim ShldNeck As New Point2d
    Dim BShldArm As New Point2d
    Dim MidShlth As New Point2d
    Dim FExtension As Double = 0
    Dim BExtension As Double = 0
    Dim FLDartPoint As New Point2d
    Dim CfNeckPt As New Point2d
    Dim CfWaistPt As New Point2d
    Dim BLDartPoint As New Point2d
    Dim BYokePt As New Point2d
    Dim CbNeckPt As New Point2d
    Dim CbWaistPt As New Point2d
    ''' <summary>
    ''' Layer selection passed to GetLayer. The fronts pass selector 1 and later 7, and the backs
    ''' pass 2 and later 8, so that the two outlines of a princess style are drawn under different
    ''' selections.
    ''' </summary>
    Dim iLayerNum As Integer = 0

    '=========================================================================
    '   The bodice has a pronounced V over the bust line
    '   The fronts are sloped up toward the center front to the B.U.P
    '   The waistline ends at the hip on side seams
    '=========================================================================
    Friend Sub SixteenEarlyGownFront()
        Try
            giFBodySide = 0
            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)           ' Get front side waist
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' The angle is taken at FUDartPoint between SideTop and SideBottom, so
            ' GetFrontDartPoint and CalcSheathSideBustDart must run first. The same angle is then
            ' handed to DrawNecklineFront.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront) ' Draw neckline
            CalcFrontShoulderPt(NeckPt, ShoulderPt)                    ' Locate front shoulder point
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom) ' Calculate armhole location

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft) ' Draw front shoulder line
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid) ' Draw front armhole
            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist) ' Draw front upper darts
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)     ' Draw front sideseams
            ' The skirt starts from FSideWaist, where the side seam drawn just before ends, and
            ' uses the layer pair fetched at the top of the routine.
            DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)        ' Draw the front skirt

            ' Add seam allowance
            If udtSetting.SeamAll > 0 Then
                ' Seam allowance is added only for a positive SeamAll; a zero setting leaves the
                ' piece as drawn.
                AddSeams(100, colUFront, True)
            End If

            'Draw style
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"

            'Draw text for pattern name
            DrawStyleText(dpP0, 100)                                          ' Draw pattern informational text
        Catch ex As Exception
            ' The handler receives this routine's name through reflection, so a failure in any
            ' helper is reported against this routine and the remaining drawing steps are skipped.
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(currentMethod, ex)
        End Try
    End Sub
    '=========================================================================
    '   Draws style on the back pattern viewport
    '=========================================================================
    Friend Sub SixteenEarlyGownBack()
        '=========================================================================
        '   The fronts are sloped down toward the side seam.
        '=========================================================================
        giBBodySide = 0
        ' Unlike the front routines, this routine has no Try block, so an exception from any
        ' helper reaches the caller.
        GetLayer(iLayerNum, colLayerColor, 2)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        DrawNecklineBack(BackFinLength, 104, colUBack)

        ' Half of Cb gives the underarm height, e.g. Cb 16 gives 8, and the label below is placed
        ' 2 units beyond it at 10.
        Depth = udtMeas.Cb / 2

        ' === Back side seam
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' The preliminary underarm built above is passed with gdFSideseamLength and the side waist
        ' from GetBackSideWaist.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        ' === Armhole
        ShoulderPt.X = gdpBShldPt.X  ' Draw back shoulder line 
        ShoulderPt.Y = gdpBShldPt.Y

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        DrawBackShoulderLine(BNeckPt, ShoulderPt)
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        ' Add sideseam
        AddLineBP(BArmDepth, BSideWaist) ' Sideseam
        DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor) ' Draw the back skirt

        ' seam allowance
        If udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If

        ' Draw style
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        ' The sideways shift depends on the sweep. Sweep 2 uses twice the hem flare, e.g. HemFlare
        ' 3 gives X = -6. Any other sweep uses the negated front hip, e.g. FHip 10 gives -10. In
        ' both cases Y stays 0.
        Select Case udtStyle.HemlineSweep
            Case 2
                dpP0.X = -udtSetting.HemFlare * 2
                dpP0.Y = 0
            Case Else
                dpP0.X = -FHip
                dpP0.Y = 0
        End Select

        SeparatePieces(104, dpP0)
        ' The offset given to SeparatePieces is kept in gdBackXOffset so other code can read how
        ' far the back was shifted.
        gdBackXOffset = dpP0.X

    End Sub
    '=======================================================================
    ' Sixteen KirtlePrincessBodice front
    '=======================================================================
    Friend Sub SixteenKirtlePrincessBodiceFront()
        ' Draw front half of pattern
        Try

            ' Both fin lengths are zeroed so that CalcEmpireFrontDarts does not start from a
            ' length left by an earlier style. GetEmpireFinLength sets them again further down.
            FrontFinLength = 0
            BackFinLength = 0
            GetLayer(iLayerNum, colLayerColor, 1)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            'Get the necessary extensions to complete style
            GetExtensions(FExtension, BExtension)

            'Get the location of dart points in the front
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            FWDart = GetFrontDartWidth(FWaist, FHip)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt) ' Calculate side dart
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom) ' Angle from U dart

            Depth = udtMeas.Cb / 2

            ' The underarm height is half of Cb plus twice the bust adjustment, e.g. Cb 16 and
            ' BustAdj 0.5 give 9.
            FArmDepth.Y = Depth + (BustAdj * 2)


            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            ' Blousing is taken off the side waist only after CalcEmpireFrontDarts has used it,
            ' e.g. a Y of 0 with Blousing 1 becomes -1.
            FSideWaist.Y -= udtSetting.Blousing

            ' The waist dart ends come from gdpEmpireFRDart and gdpEmpireFLDart. The princess
            ' seams, notches and balance marks below end at these points.
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y

            CfNeckPt.X = 0.0#
            CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
            ' The neck depth is kept at least 2 units past the bust point, e.g. Cf 14, FNeckDepth
            ' 6 and BustAdj 0.5 give 9. If FUDartPoint.Y is 10, that is replaced by 12.
            If CfNeckPt.Y < FUDartPoint.Y Then
                CfNeckPt.Y = FUDartPoint.Y + 2
            End If
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj) ' Get MidShldr pt before drawing yoke side seams - possible yoke front side touches backside
            GetEmpireFinLength(FrontFinLength, BackFinLength) ' Calculate length to upper dart point using dart height


            DrawCenterFront(SideDartAngle, BustAdj, FrontFinLength, FExtension, 100, colUFront)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)


            ' DEVELOP THE UPPER FRONT PIECE OF THE YOKE
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            ' The shoulder is split at half its length plus ShoulderDartPos, e.g. a 5 unit
            ' shoulder and a 0.5 setting put ShoulderRight 3 along from NeckPt.
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            ' Rotate shoulder line to keep straight 
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            ' Each point is placed again at its own LINELENGTH distance from FUDartPoint with
            ' SideDartAngle. The turned armscye top lands in ArmscyeBottom and is copied back into
            ' ArmscyeTop below, so both names end on one point.
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y

            LegLength = LINELENGTH(FUDartPoint, UarmMid)
            LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            ' The turned copy of ShoulderRight goes into ShoulderLeft, while ShoulderRight stays
            ' unturned for the front piece. The two become the shoulder ends of the front and side
            ' front.
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
            ' Locate is given a distance of 2 from the bust point. The next line then overwrites
            ' the Y to one unit from the centre front neck height, so only the X from Locate
            ' survives.
            Locate(FUDartPoint, ShoulderRight, 2, ShoulderRight)

            ShoulderRight.Y = CfNeckPt.Y - 1
            dpP1.X = CfNeckPt.X - 0.25
            dpP1.Y = CfNeckPt.Y
            ' The neckline arc runs from the centre front neck, through a point 0.25 along X, to
            ' the moved ShoulderRight. A straight line then joins it to the bust point to close
            ' the front piece.
            AddArcBP(CfNeckPt, dpP1, ShoulderRight)
            AddLineBP(ShoulderRight, FUDartPoint)

            dpP1.X = WaistRightDart.X + 0.25
            dpP1.Y = WaistRightDart.Y
            DrawNotch(WaistRightDart, dpP1)
            ' Balance marks sit 2 units from the bust point along each seam. The side front
            ' repeats them from ShoulderLeft and WaistLeftDart so the two pieces can be matched.
            Locate(FUDartPoint, ShoulderRight, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            GetLayer(iLayerNum, colLayerColor, 7) ' Change to sideseam layer
            ' Everything from here on, including the armhole and the curve toward WaistLeftDart,
            ' forms the outline later labelled Side Front.
            AddLineBP(ShoulderLeft, ShoulderPt)
            ' gdFShLth keeps this side front shoulder length. SixteenKirtlePrincessBodiceBack
            ' shortens its shoulder to it, so this routine must run first.
            gdFShLth = LINELENGTH(ShoulderLeft, ShoulderPt)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            ' P2 lies on the same line as P1, only 1.75 from the bust point. The arc drawn below
            ' passes through P0, P2 and P1.
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(ShoulderLeft, P0)
            dpP1.X = WaistLeftDart.X - 0.25
            dpP1.Y = WaistLeftDart.Y
            DrawNotch(WaistLeftDart, dpP1)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            ' The front side seam length is stored for the kirtle back, which passes it to Locate
            ' when placing its underarm.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' Draw Grainline 
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 4
            DrawGrainline(dpP0, dpP1)

            EmpirePrincessFrontWaistline(P1, FUDartPoint) ' Draw the waistline

            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            ' The side front text uses piece 102, which the kirtle back later passes to
            ' ChangeLayers, AddSeams and SeparatePieces.
            DrawText(dpP0, 102)

            ' add seam allowance
            If udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(currentMethod, ex)
        End Try
    End Sub
    '============================================================================
    'Draws the back half of Sixteen Princess Bodice
    '============================================================================
    Friend Sub SixteenKirtlePrincessBodiceBack()
        ' Holds the arc length from ArmscyeBottom to BUDartPoint, computed below alongside the one
        ' from ArmscyeTop.
        Dim dElbowRad As Double = 0
        '==========================================================================================
        '   Princess Bodice
        '==========================================================================================
        BackFinLength = 0

        ' Draw back half of pattern
        GetLayer(iLayerNum, colLayerColor, 2)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        'Get the necessary extensions to complete style
        GetExtensions(FExtension, BExtension)
        ' This depth uses two thirds of Cf rather than half of Cb, e.g. Cf 15 gives 10.
        Depth = (udtMeas.Cf / 3) * 2
        ' === Back side seam
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' The side waist starts from the back hip less 0.75, e.g. gdBodyWidth 20 and BHip 10 give
        ' X = -10.75.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        DrawNecklineBack(BackFinLength, 104, colUBack)

        ' Back next to front
        DrawCenterBack(BackFinLength, BExtension, 104, colUBack)
        GetLayer(iLayerNum, colLayerColor, 2)
        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

        ' Blousing is applied before the underarm is placed again, so the Locate below measures
        ' from the lowered waist.
        BSideWaist.Y -= udtSetting.Blousing
        ' The distance comes from the kirtle front's gdFSideseamLength, measured from BSideWaist
        ' toward the current underarm.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        'Armhole and shoulder lines
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        'Shorten shoulder for backs
        'Move shoulderpoint toward center back neckpoint
        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        DrawBackShoulderLine(NeckPt, ShoulderPt)
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        CalcBackArmscyePrincessDarts(ArmscyeTop, ArmscyeBottom)     ' create armhole darts
        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25

        ' Both armscye points are moved along their arcs by the mean of the two arc lengths, e.g.
        ' 5 and 4 give 5 - (5 - 4) / 2 = 4.5.
        LegLength = LENGTHOFARC(ArmscyeTop, dpP1, BUDartPoint)
        dElbowRad = LENGTHOFARC(ArmscyeBottom, dpP1, BUDartPoint)
        LocatePtArc(BUDartPoint, dpP1, ArmscyeTop, LegLength - ((LegLength - dElbowRad) / 2), ArmscyeTop)
        LocatePtArc(BUDartPoint, dpP1, ArmscyeBottom, LegLength - ((LegLength - dElbowRad) / 2), ArmscyeBottom)
        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop) '  draw armhole
        ' dpP1 sits 0.1 and 0.25 off the dart point and serves as the middle point of both
        ' armhole-to-dart arcs.
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint) ' Draw upper half of armhole to the elbow

        FilledCircleMarking(BUDartPoint)

        ' Selector 8 takes the lower armhole and its arc. The back and the back side piece
        ' therefore meet at the same dart point under different selections.
        GetLayer(iLayerNum, colLayerColor, 8)
        DrawLowerBackArmhole(ArmscyeBottom, BArmDepth, LArmMid)

        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25

        AddArcBP(ArmscyeBottom, dpP1, BUDartPoint)

        FilledCircleMarking(BUDartPoint)
        EmpirePrincessBackWaistline()

        'Draw style
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        ' The back underarm and side waist are aligned with FArmDepth and FSideWaist kept from the
        ' kirtle front. ChangeLayers then receives pieces 105 and 102 with the side front colour.
        AlignPieces(105, BArmDepth, BSideWaist, FArmDepth, FSideWaist)
        ChangeLayers(105, 102, colUSFront)

        If udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If
        If udtSetting.SeamAll > 0 Then
            AddSeams(102, colUSFront, True)
        End If

        ' The side front is shifted by -5 and the back by 5 more, e.g. -10 when the first call
        ' leaves dpP0.X at -5. That last value is stored in gdBackXOffset.
        dpP0.X = -5
        dpP0.Y = 0
        SeparatePieces(102, dpP0)
        dpP0.X = dpP0.X - 5
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub
    '======================================================================================================
    ' This is the mid princess front half of the pattern.
    '======================================================================================================
    Friend Sub SixteenMidBodiceFront()

        Try
            FrontFinLength = 0
            BackFinLength = 0
            GetLayer(iLayerNum, colLayerColor, 1)

            'Get initial measurements
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            GetFrontDartPoint(FUDartPoint, FLDartPoint) 'Find dart points
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt) 'Get initial armhole placment

            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)  ' Angle from U dart

            ' The dart calculation runs with FrontFinLength still at zero, and GetEmpireFinLength
            ' sets it afterwards, before the neckline is drawn from it.
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            FSideWaist.Y -= udtSetting.Blousing
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y

            GetEmpireFinLength(FrontFinLength, BackFinLength) ' Calculate length to upper dart point using dart height
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront) ' Draw neckline
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            'Locate shoulder Dart
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            ' Unlike the kirtle front, ArmscyeTop and ShoulderPt are not replaced by turned
            ' points. The upper armhole and the seam to the bust point use the unturned
            ' ArmscyeTop, and the lower armhole uses the turned ArmscyeBottom.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop) ' Rotate shoulder line to keep straight 
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft) ' Draw front shoulder line
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            ' The line from ArmscyeTop to the bust point is the princess seam of the front piece.
            ' It is marked 2 units from the bust point on it and toward the right waist dart.
            AddLineBP(ArmscyeTop, FUDartPoint) ' Draw shoulder to Dart
            Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            GetLayer(iLayerNum, colLayerColor, 7)
            ' The side piece's armhole starts at the turned ArmscyeBottom, followed by a line to
            ' its 2 unit mark and an arc through P2 to the left waist dart mark.
            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)
            Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            AddLineBP(ArmscyeBottom, P0)
            AddArcBP(P0, P2, P1)

            ' The side seam length is stored for SixteenMidBodiceBack, which passes it to
            ' CalcBackArmDepth.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            EmpirePrincessFrontWaistline(P1, FUDartPoint)

            'Draw style
            dpP0.X = FUDartPoint.X + 0.5
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            If udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(currentMethod, ex)
        End Try
    End Sub
    '==============================================================================================
    ' This is the BACK half of the mid princess dress pattern
    '==============================================================================================
    Friend Sub SixteenMidBodiceBack()
        ' There is no Try block here, so exceptions from the helpers reach the caller.
        BackFinLength = 0
        GetLayer(iLayerNum, colLayerColor, 2)

        ' Draw basic measurements 
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)

        DrawNecklineBack(BackFinLength, 104, colUBack)

        Depth = (udtMeas.Cb / 2) * 1
        ' === Back side seam
        BArmDepth.X = -(gdBodyWidth - BChest)
        ' The underarm is raised by Armdrop from half of Cb, e.g. Cb 16 and Armdrop 0.5 give 7.5.
        BArmDepth.Y = Depth - udtSetting.Armdrop
        BSideWaist.X = -(gdBodyWidth - BWaist)
        ' The side waist and centre back waist both start at BackFinLength as read after
        ' DrawNecklineBack, so the waistline drawn between them starts level.
        BSideWaist.Y = BackFinLength
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = 3

        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = BackFinLength

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' Only the X of the side waist is published to gdpBSideWaist; its Y is not written here.
        gdpBSideWaist.X = BSideWaist.X
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        DrawBackShoulderLine(BNeckPt, ShoulderPt)
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        DrawMarkings(BArmDepth, BSideWaist)

        AddLineBP(CbWaistPt, BSideWaist) 'Add line for waistline on back
        ' Here the front is aligned onto the back, the reverse argument order of the kirtle back,
        ' using FArmDepth and FSideWaist kept from SixteenMidBodiceFront. Piece 102 is then passed
        ' to ChangeLayers with the back colour.
        AlignPieces(102, FArmDepth, FSideWaist, BArmDepth, BSideWaist)
        ChangeLayers(102, 104, colUBack)

        'Draw style
        dpP0.X = -(gdBodyWidth - 4)
        dpP0.Y = 4
        gsPieceName = "Bodice Back"
        DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If

        dpP0.X = -3
        dpP0.Y = 0
        dpP0.X = -8
        dpP0.Y = 0
        ' The final offset of -8 is stored as both the sloper and back offsets.
        SeparatePieces(104, dpP0)
        gdSloperXOffset = dpP0.X
        gdBackXOffset = dpP0.X
    End Sub

    '=========================================================================================================
    '   This is the front of the empire bodice pattern
    '=========================================================================================================
    Friend Sub SixteenEmpireBodiceFront()
        Try

            ' CInt rounds halves to even, so a RaiseWaist of 2.5 gives 2 and 3.5 gives 4. CfNeckPt
            ' below uses the unrounded setting.
            FrontFinLength = CInt(udtSetting.RaiseWaist)
            BackFinLength = CInt(udtSetting.RaiseWaist)
            HemAllowance = udtSetting.SeamAll
            GetLayer(iLayerNum, colLayerColor, 1)

            GetChest(FChest, BChest)

            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj) ' Locate the shoulder end and neck points for the front and back pattern
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Depth = (udtMeas.Cf / 3) * 2
            Depth = (udtMeas.Cb / 2) * 1
            ' The underarm X is the negated front chest, e.g. FChest 9 gives -9. The side waist
            ' sits 0.5 nearer the centre front at -8.5 on the FrontFinLength line.
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop
            FSideWaist.X = FArmDepth.X + 0.5
            FSideWaist.Y = FrontFinLength

            CfNeckPt.X = 0.0#
            CfNeckPt.Y = udtSetting.RaiseWaist + 2

            CfWaistPt.X = 0.0#
            CfWaistPt.Y = FrontFinLength

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' The centre front line is inset by SeamAll at both ends, e.g. RaiseWaist 3 and
            ' SeamAll 0.5 run it from Y 5.5 to Y 2.5.
            dpP0.X = 0.0#
            dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll
            dpP1.X = 0.0#
            dpP1.Y = CfWaistPt.Y - udtSetting.SeamAll
            DrawCF(dpP0, dpP1)

            ' Draw the neckline
            dpP0.X = -0.25
            dpP0.Y = CfNeckPt.Y
            ' The neckline arc's middle point shares NeckPt's X and sits 0.25 off its Y. The arc
            ' length is saved in gdFNeckLength.
            dpP0.X = NeckPt.X
            dpP0.Y = NeckPt.Y - 0.25
            AddArcBP(CfNeckPt, dpP0, NeckPt)
            gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP0, NeckPt)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft) ' Draw front shoulder line
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            AddLineBP(FArmDepth, FSideWaist)
            AddLineBP(CfWaistPt, FSideWaist)

            ' The side waist and side seam length are published for SixteenEmpireBodiceBack, which
            ' sizes its side seam from gdFSideseamLength.
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y + 3
            gsPieceName = "Bodice Front"
            DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(currentMethod, ex)
        End Try
    End Sub
    '==========================================================================================================
    '   This is the back of the empire bodice pattern.
    '==========================================================================================================
    Friend Sub SixteenEmpireBodiceBack()
        BackFinLength = CInt(udtSetting.RaiseWaist)
        GetLayer(iLayerNum, colLayerColor, 2)

        ' Draw basic measurements 
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        ' The neck and shoulder points are recalculated with no bust adjustment before gdpBNeckPt
        ' and gdpBShldPt are copied below.
        CalcNeckShoulderPoints(0.0#)

        ' Calculate back pattern
        Depth = (udtMeas.Cb / 2) * 1
        ' === Back side seam
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - udtSetting.Armdrop
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = 0
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = BackFinLength

        ' === Back armhole
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' The side waist is placed at the front side seam length from BArmDepth. Its Y is then
        ' forced to the centre back waist height so the waistline drawn to it is level.
        Locate(BArmDepth, BSideWaist, gdFSideseamLength, BSideWaist)
        BSideWaist.Y = CbWaistPt.Y
        gdpBSideWaist.X = BSideWaist.X

        ' The centre back runs straight from the waist to the back neck point, and that length is
        ' kept in gdBNeckLength.
        AddLineBP(CbWaistPt, BNeckPt)
        gdBNeckLength = LINELENGTH(CbWaistPt, BNeckPt)
        DrawBackShoulderLine(BNeckPt, ShoulderPt)
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
        AddLineBP(BArmDepth, BSideWaist)
        AddLineBP(CbWaistPt, BSideWaist)
        ' Both empire waist lengths take the back waist length, so the front and back waistlines
        ' are reported as equal.
        gdEmpireBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        gdEmpireFWaistLength = gdEmpireBWaistLength


        'Draw style
        dpP0.X = -(gdBodyWidth - 4)
        dpP0.Y = CbWaistPt.Y + 4
        gsPieceName = "Bodice Back"
        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If

        dpP0.X = -5
        dpP0.Y = 0
        ' The back is shifted by -5, and that offset is stored as both the sloper and back
        ' offsets.
        SeparatePieces(104, dpP0)
        gdSloperXOffset = dpP0.X
        gdBackXOffset = dpP0.X
    End Sub
End Module
