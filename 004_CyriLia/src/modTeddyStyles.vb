' Draws a teddy pattern from the measurement and setting records. Each of the three front routines
' works out bodice points, then draws the front body and an upper panel on separate CAD layers. It
' then adds the leg opening through TeddyPantsFront, followed by labels, seams, piece separation
' and optional straps. Last it calls TeddyBack, which draws the back body and calls
' TeddyPantsBack. State passes through module-level points and scratch points. The back side seam
' is sized from gdFSideseamLength, which only the front routines set, so a front routine must run
' before TeddyBack.
Option Explicit On
Module modTeddyStyles
    '=========================================================================================================================
    Private ShoulderPt As modStructures.Point2d = New modStructures.Point2d
    ''' <summary>
    ''' These module-level points and measures are shared by every routine here, and their values
    ''' persist from one call to the next.
    ''' </summary>
    Private NeckPt As modStructures.Point2d = New modStructures.Point2d
    Private FCrotchPt As modStructures.Point2d
    Private BCrotchPt As modStructures.Point2d
    Private BArmDepth As New modStructures.Point2d
    Private CasingAllowance As Double = 0.0

    Private FUDartPoint As modStructures.Point2d = New modStructures.Point2d
    Private FLDartPoint As modStructures.Point2d = New modStructures.Point2d
    ''' <summary>
    ''' FCrotchExt and BCrotchExt are how far the crotch points reach past center front and center
    ''' back; both pants routines set them to 3.5 before use.
    ''' </summary>
    Private FCrotchExt As Double = 0.0
    Private BCrotchExt As Double = 0.0

    Private SideDartCenter As New modStructures.Point2d
    Private SideBustAngle As Double = 0.0

    Private ShoulderLeft As modStructures.Point2d = New modStructures.Point2d
    Private ShoulderRight As modStructures.Point2d = New modStructures.Point2d
    Private ShoulderDartAngle As Double = 0.0

    Private CfWaistPt As New modStructures.Point2d
    Private CbWaistPt As New modStructures.Point2d
    Private WaistLeftDart As New modStructures.Point2d
    Private WaistRightDart As New modStructures.Point2d
    Private FArmDepth As New modStructures.Point2d
    Private ReturnVal As Boolean = False

    Private BChest As Double = 0.0
    Private BSideWaist As New modStructures.Point2d
    Private FSideHip As New modStructures.Point2d
    Private BSideHip As New modStructures.Point2d
    ''' <summary>
    ''' dpP0, dpP1 and dpP2 are scratch points for line endpoints and intersection inputs; several
    ''' steps reuse the value the step before left in them, so changing one assignment can move a
    ''' later line.
    ''' </summary>
    Private dpP0 As New modStructures.Point2d
    Private dpP1 As New modStructures.Point2d
    Private dpP2 As New modStructures.Point2d
    Private FShHt As Double = 0.0
    Private FChest As Double = 0.0
    Private Ff As Double = 0.0
    Private FSw As Double = 0.0
    Private Depth As Double = 0.0
    Private Chest As Double = 0.0
    Private FWaist As Double = 0.0
    Private FSideWaist As New modStructures.Point2d
    Private BustPt As New modStructures.Point2d
    Private WaistDartAngle As Double = 0.0
    Private DartPoint As New modStructures.Point2d
    Private LegLength As Double
    Private P0 As New modStructures.Point2d
    Private P1 As New modStructures.Point2d
    Private P2 As New modStructures.Point2d
    Private P3 As New modStructures.Point2d
    Private P4 As New modStructures.Point2d
    Private P5 As New modStructures.Point2d
    Private P6 As New modStructures.Point2d
    Private P7 As New modStructures.Point2d
    ''' <summary>
    ''' FinLength is the Y of the lower body edge: 0 at the waist line, or with a casing, 2 plus the
    ''' waistband width below it (width 1.0 gives -3.0).
    ''' </summary>
    Private FinLength As Double = 0.0
    Private FHip As Double = 0.0
    Private BHip As Double = 0.0
    Private dAngle As Double = 0.0
    Private ArmscyeTop As New modStructures.Point2d
    Private RiseA As Double = 0.0
    Private RiseB As Double = 0.0
    Private FShRise As Double
    Private SideTop As New modStructures.Point2d
    Private SideBottom As New modStructures.Point2d
    Private SideDartPt As New modStructures.Point2d
    Private BustAdj As Double = 0.0
    Private BWaist As Double = 0.0
    Private MidShlth As New modStructures.Point2d
    Private SideDartAngle As Double = 0.0
    Private Cb As Double = 0.0
    '==================================================================================================================================
    Friend Sub TeddyStraightFront()
        ' Straight front: a Lace Panel on layer 102 sits above a seam that runs from the bust
        ' point to center front 9 below ArmscyeTop, and the Front body on layer 100 runs from that
        ' seam down. dPtLaceSide and dPtLaceCurve are rotated copies of the side points for the
        ' panel.
        Dim dPtArm As New modStructures.Point2d
        Dim dPtSide As New modStructures.Point2d
        Dim dPtLaceSide As New modStructures.Point2d
        Dim dPtCurve As New modStructures.Point2d
        Dim dPtLaceCurve As New modStructures.Point2d
        Try
            '====================================================================
            BustCupAdjustment(BustAdj)
            ' The chest, waist and hip splits, the neck and shoulder points and FUDartPoint
            ' computed here feed every later step, and FUDartPoint is the pivot for all rotations
            ' below.
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            '===================================================================
            'Sheath Style
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' SideBustAngle is the angle at FUDartPoint between the side dart ends; this style
            ' doubles it (0.2 becomes 0.4), while the V and bra styles scale it by 1.25.
            SideBustAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            SideBustAngle *= 2.0
            '===================================================================

            FinLength = 0.0
            ' With a casing the body extends below the waist; a waistband width of 1.0 puts the
            ' lower edge at -3.0.
            If udtStyle.Casing Then
                FinLength = -(2.0 + udtSetting.WaistbandWidth)
            End If
            ' Arm depth is half of udtMeas.Cb (16 gives Y 8) and starts FChest to the left of
            ' center front; the side waist sits 0.25 inside the front hip width.
            Depth = udtMeas.Cb / 2.0
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth

            FSideWaist.X = -(FHip - 0.25)
            FSideWaist.Y = 0.0
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' MidShlth, the shoulder midpoint, and FUDartPoint define the line that locates
            ' ShoulderRight.
            LocateMid(NeckPt, ShoulderPt, MidShlth)

            ' ArmscyeTop.Y is halfway between shoulder and arm depth, shifted by FChestLevel:
            ' shoulder Y 16, arm depth 8 and level 0 give 12.
            ArmscyeTop.X = ShoulderPt.X + 0.375 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2.0 + udtSetting.FChestLevel
            dpP0.X = 0
            dpP0.Y = ArmscyeTop.Y
            dpP1.X = -1
            dpP1.Y = ArmscyeTop.Y
            ' ShoulderRight is where the horizontal line at ArmscyeTop.Y, through (0,y) and
            ' (-1,y), crosses the line from MidShlth to FUDartPoint.
            FindInt(dpP0, dpP1, MidShlth, FUDartPoint, ShoulderRight)

            ' ShoulderLeft gets ShoulderRight's distance from FUDartPoint and is set by LinePt at
            ' SideBustAngle; ShoulderDartAngle then measures the real opening between the two,
            ' which the panel points are turned back by later.
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideBustAngle, ShoulderLeft)
            ShoulderDartAngle = CalcAngle(FUDartPoint, ShoulderRight, ShoulderLeft)

            'Lengthen the Side Seam
            FArmDepth.Y += BustAdj * 2.0

            ' After being raised by twice BustAdj, FArmDepth is swung by the same SideBustAngle as
            ' the shoulder, keeping it at its own distance from the bust point.
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideBustAngle, FArmDepth)

            ' Each Locate moves FArmDepth 0.5, first toward ShoulderLeft and then toward the side
            ' waist, which takes the corner in from both edges.
            Locate(FArmDepth, ShoulderLeft, 0.5, FArmDepth)
            Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)

            ' dPtArm sits 0.25 from FArmDepth toward ShoulderLeft, dropped 0.1, and is the middle
            ' point of the armhole arc.
            Locate(FArmDepth, ShoulderLeft, 0.25, dPtArm)
            dPtArm.Y -= 0.1

            ' This value is provisional; it is recomputed once the panel's side edge is drawn.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' dPtSide lies a third of the way from the hip-width point on the waist line up to
            ' FArmDepth, and is where the panel seam meets the side. dPtCurve, pulled 0.25 toward
            ' the bust point and down 0.05, bends that seam.
            dpP1.X = -FHip
            dpP1.Y = 0.0
            LegLength = LINELENGTH(FArmDepth, dpP1)
            Locate(dpP1, FArmDepth, LegLength / 3.0, dPtSide)
            Locate(dPtSide, FUDartPoint, 0.25, dPtCurve)
            dPtCurve.Y -= 0.05
            '================================================================================
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)
            dpP0.X = 0
            dpP0.Y = ArmscyeTop.Y
            dpP1.X = 0
            dpP1.Y = ArmscyeTop.Y - 9.0
            AddLineBP(dpP0, dpP1)
            dpP0.X = 0
            dpP0.Y = ArmscyeTop.Y
            AddLineBP(dpP0, ShoulderRight)
            dpP0.X = 0
            dpP0.Y = ArmscyeTop.Y - 9.0
            AddLineBP(FUDartPoint, dpP0)

            ' FArmDepth, dPtArm, dPtSide and dPtCurve are turned by -ShoulderDartAngle about
            ' FUDartPoint, so the panel armhole ends at ShoulderRight rather than ShoulderLeft.
            ' FArmDepth and dPtArm are overwritten, but the side points go to separate variables
            ' because the front layer still needs the unturned dPtSide and dPtCurve.
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, -ShoulderDartAngle, FArmDepth)
            LegLength = LINELENGTH(FUDartPoint, dPtArm)
            LinePt(FUDartPoint, dPtArm, LegLength, -ShoulderDartAngle, dPtArm)
            LegLength = LINELENGTH(FUDartPoint, dPtSide)
            LinePt(FUDartPoint, dPtSide, LegLength, -ShoulderDartAngle, dPtLaceSide)
            LegLength = LINELENGTH(FUDartPoint, dPtCurve)
            LinePt(FUDartPoint, dPtCurve, LegLength, -ShoulderDartAngle, dPtLaceCurve)

            AddArcBP(FArmDepth, dPtArm, ShoulderRight)
            AddLineBP(FArmDepth, dPtLaceSide)
            ' gdFSideseamLength restarts as the panel's side edge; the front's lower side is added
            ' once it is drawn, so the sum is the full seam the back must match.
            gdFSideseamLength = LINELENGTH(FArmDepth, dPtLaceSide)
            AddArcBP(FUDartPoint, dPtLaceCurve, dPtLaceSide)
            ' Notches sit 2 from the bust point on both panel seams; the front layer repeats them
            ' at the same distances so the two pieces line up.
            Locate(FUDartPoint, dpP0, 2.0, P1)
            CircleMarking(P1)
            LocatePtArc(dPtLaceSide, dPtLaceCurve, FUDartPoint, 2.0, P1)
            CircleMarking(P1)
            dpP0.X = -3.0
            dpP0.Y = FArmDepth.Y + 1.0
            gsPieceName = "Lace Panel"
            DrawText(dpP0, 102)

            ' Layer 100 is the front body: center front from the panel seam down to FinLength, the
            ' same seam curve through dPtCurve, and the side from dPtSide to the hip-width point
            ' at FinLength.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            dpP0.X = 0
            dpP0.Y = ArmscyeTop.Y - 9.0
            dpP1.X = 0
            dpP1.Y = FinLength
            AddLineBP(dpP0, dpP1)
            dpP0.X = 0
            dpP0.Y = ArmscyeTop.Y - 9.0
            AddLineBP(FUDartPoint, dpP0)
            AddArcBP(dPtSide, dPtCurve, FUDartPoint)
            Locate(FUDartPoint, dpP0, 2.0, P1)
            CircleMarking(P1)
            LocatePtArc(dPtSide, dPtCurve, FUDartPoint, 2.0, P1)
            CircleMarking(P1)
            dpP0.X = -(FHip - 0.25)
            dpP0.Y = FinLength
            AddLineBP(dPtSide, dpP0)
            gdFSideseamLength += LINELENGTH(dpP0, dPtSide)
            ' Casing markings are two lines across the piece at -2 plus or minus half of
            ' (waistband width + 0.25); width 1.0 gives -2.625 and -1.375.
            If udtStyle.Casing = True Then
                dpP0.X = 0
                dpP0.Y = -2.0 - (udtSetting.WaistbandWidth + 0.25) / 2.0
                dpP1.X = -FHip
                dpP1.Y = -2.0 - (udtSetting.WaistbandWidth + 0.25) / 2.0
                DrawMarkings(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = -2.0 + (udtSetting.WaistbandWidth + 0.25) / 2.0
                dpP1.X = -FHip
                dpP1.Y = -2.0 + (udtSetting.WaistbandWidth + 0.25) / 2.0
                DrawMarkings(dpP0, dpP1)
            End If
            dpP0.X = -2.0
            dpP0.Y = 3.0
            dpP1.X = -2.0
            dpP1.Y = -4.0
            DrawGrainline(dpP0, dpP1)
            ' TeddyPantsFront adds the leg and crotch to layer 100 before seams are added, so the
            ' seam allowance covers them. It also reassigns FinLength and FSideWaist.
            TeddyPantsFront()

            dpP0.X = -6.0
            dpP0.Y = FUDartPoint.Y - 4.0
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            ' Seams are added only when SeamAll is positive; the panel layer is then shifted by
            ' (0, 5) by SeparatePieces.
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
            dpP0.X = 0
            dpP0.Y = 5.0
            SeparatePieces(102, dpP0)
            ' StrapStyle 1 draws Straps and 2 draws ShapedStraps, each given 20.0 and a Y ten
            ' above ShoulderLeft; any other value draws no strap.
            Select Case udtStyle.StrapStyle
                Case 1
                    Straps(20.0, ShoulderLeft.Y + 10.0)
                Case 2
                    ShapedStraps(20.0, ShoulderLeft.Y + 10.0)
            End Select
            ' TeddyBack runs last because it reads the gdFSideseamLength built above; its
            ' exceptions land in the handler below.
            TeddyBack()
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Any failure, including one inside TeddyBack or TeddyPantsFront, is reported under
            ' this method's name and ends the routine.
            GeneralError(ProcName, ex)
            Exit Sub
        End Try
    End Sub
    '==================================================================================================================================
    Friend Sub TeddyBack()
        ' The back is drawn on layer 104 with center back at X = -gdBodyWidth and widths measured
        ' inward from it. There is no handler here, so an exception propagates to the caller.
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        '============================================================================
        FinLength = 0.0
        If udtStyle.Casing = True Then
            FinLength = -(2.0 + udtSetting.WaistbandWidth)
        End If
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        Depth = udtMeas.Cb / 2.0

        ' BArmDepth starts BChest in from center back and is then moved 0.5 toward center back.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth


        BSideWaist.X = -(gdBodyWidth - (BHip - 0.25))
        BSideWaist.Y = 0.0
        BArmDepth.X -= 0.5
        ' BArmDepth is re-placed exactly gdFSideseamLength from BSideWaist along the same
        ' direction, so the back side seam matches the front; a front seam of 12 puts the back
        ' underarm 12 from the side waist.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        ' Center back runs from underarm height down to FinLength, and the top edge goes straight
        ' across from center back to BArmDepth.
        dpP0.X = -gdBodyWidth
        dpP0.Y = BArmDepth.Y
        dpP1.X = -gdBodyWidth
        dpP1.Y = FinLength
        AddLineBP(dpP0, dpP1)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BArmDepth.Y
        AddLineBP(dpP0, BArmDepth)

        ' The side seam ends 0.25 inside the back hip width at FinLength, matching the front's
        ' 0.25 side-waist offset.
        dpP0.X = -(gdBodyWidth - BHip + 0.25)
        dpP0.Y = FinLength
        AddLineBP(BArmDepth, dpP0)

        If udtStyle.Casing = True Then
            dpP0.X = -gdBodyWidth
            dpP0.Y = -2.0 - (udtSetting.WaistbandWidth + 0.25) / 2.0
            dpP1.X = -(gdBodyWidth - BHip)
            dpP1.Y = -2.0 - (udtSetting.WaistbandWidth + 0.25) / 2.0
            DrawMarkings(dpP0, dpP1)
            dpP0.X = -gdBodyWidth
            dpP0.Y = -2.0 + (udtSetting.WaistbandWidth + 0.25) / 2.0
            dpP1.X = -(gdBodyWidth - BHip)
            dpP1.Y = -2.0 + (udtSetting.WaistbandWidth + 0.25) / 2.0
            DrawMarkings(dpP0, dpP1)
        End If
        dpP0.X = -(gdBodyWidth - 2.0)
        dpP0.Y = -1.0
        dpP1.X = -(gdBodyWidth - 2.0)
        dpP1.Y = -4.0
        DrawGrainline(dpP0, dpP1)
        dpP0.X = -(gdBodyWidth - 3.0)
        dpP0.Y = BArmDepth.Y - 2.0
        gsPieceName = "Back"
        DrawText(dpP0, 104)


        ' Fold text sits 0.25 inside center back, 4 below the underarm height.
        dpP0.X = -(gdBodyWidth - 0.25)
        dpP0.Y = BArmDepth.Y - 4.0
        DrawFoldlineText(dpP0)

        ' TeddyPantsBack adds the back leg and crotch before seams are added; it reassigns
        ' BSideWaist and FinLength.
        TeddyPantsBack()

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        ' The shift for the back layer comes from GetSeparatePiecesBackOffset rather than a fixed
        ' offset.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
    End Sub
    '==================================================================================================================================
    Friend Sub TeddyVFront()
        Try
            ' V front: the lace panel on layer 102 is bounded by center front from bust height
            ' down 5, a neckline to ShoulderRight, and edges from ShoulderRight and from the
            ' center point 5 below to the bust point. The front on layer 100 keeps the opened
            ' angle through ShoulderLeft.
            FinLength = 0.0
            If udtStyle.Casing Then
                FinLength = -(2.0 + udtSetting.WaistbandWidth)
            End If
            ' BustAdj, the chest, waist and hip splits, the neck and shoulder points and
            ' FUDartPoint come from these calls, and everything below depends on them.
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            '----------------------------
            Depth = udtMeas.Cb / 2.0
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth
            FSideWaist.X = -(FHip - 0.25)
            FSideWaist.Y = 0.0
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideBustAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' Here the side dart angle is scaled by 1.25, so 0.2 becomes 0.25 of shoulder spread.
            SideBustAngle *= 1.25

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            LocateMid(NeckPt, ShoulderPt, MidShlth)

            ' ArmscyeTop uses the same construction as the straight front and serves only as the
            ' height for finding ShoulderRight.
            ArmscyeTop.X = ShoulderPt.X + 0.375 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2.0 + udtSetting.FChestLevel

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)
            'Center Front of the lace panel, 5 long
            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y
            dpP1.X = 0
            dpP1.Y = FUDartPoint.Y - 5.0
            AddLineBP(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = ArmscyeTop.Y
            dpP1.X = -1
            dpP1.Y = ArmscyeTop.Y
            ' ShoulderRight is where the ArmscyeTop.Y horizontal crosses the line from the
            ' shoulder midpoint to the bust point.
            FindInt(dpP0, dpP1, MidShlth, FUDartPoint, ShoulderRight)
            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y
            AddLineBP(dpP0, ShoulderRight)
            AddLineBP(ShoulderRight, FUDartPoint)
            ' Notches at 2 from the bust point on each panel edge pair with the front-layer
            ' notches below.
            Locate(FUDartPoint, ShoulderRight, 2.0, P0)
            CircleMarking(P0)
            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y - 5.0
            AddLineBP(FUDartPoint, dpP0)

            Locate(FUDartPoint, dpP0, 2.0, P1)
            CircleMarking(P1)
            dpP0.X = -3.0
            dpP0.Y = FUDartPoint.Y
            gsPieceName = "Lace Panel"
            ' The label is placed with AddText at height 0.125, where the other styles use
            ' DrawText.
            AddText(dpP0, gsPieceName, 0.0, 0.125)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            ' The front body's center front runs from the panel's lower point, 5 below bust
            ' height, down to FinLength.
            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y - 5.0
            dpP1.X = 0
            dpP1.Y = FinLength
            AddLineBP(dpP0, dpP1)
            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y - 5.0
            AddLineBP(FUDartPoint, dpP0)

            Locate(FUDartPoint, dpP0, 2.0, P1)
            CircleMarking(P1)
            ' ShoulderLeft is ShoulderRight swung about the bust point by SideBustAngle at the
            ' same distance; the edge from ShoulderLeft to the bust point is the front's seam
            ' against the panel edge ShoulderRight to FUDartPoint.
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideBustAngle, ShoulderLeft)
            Locate(FUDartPoint, ShoulderLeft, 2.0, P0)
            CircleMarking(P0)

            AddLineBP(ShoulderLeft, FUDartPoint)

            'Lengthen the Side Seam
            FArmDepth.Y += BustAdj * 2.0
            ' After the side is lengthened by twice BustAdj, FArmDepth is swung by the same angle
            ' as ShoulderLeft, and no back rotation follows in this style.
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideBustAngle, FArmDepth)

            Locate(FArmDepth, ShoulderLeft, 0.5, FArmDepth)
            ' The two 0.5 moves pull FArmDepth in toward the shoulder and the side waist.
            Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)

            ' The armhole arc passes through a point 0.25 from FArmDepth toward ShoulderLeft,
            ' dropped 0.1.
            Locate(FArmDepth, ShoulderLeft, 0.25, dpP1)
            dpP1.Y -= 0.1
            AddArcBP(FArmDepth, dpP1, ShoulderLeft)
            ' The recorded side seam length is taken to the side waist at Y 0, while the drawn
            ' line below ends at FinLength.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = -(FHip - 0.25)
            dpP0.Y = FinLength
            AddLineBP(FArmDepth, dpP0)

            ' The casing markings are the same pair as in the other fronts, at -2 plus or minus
            ' half of (waistband width + 0.25).
            If udtStyle.Casing = True Then
                dpP0.X = 0
                dpP0.Y = -2.0 - (udtSetting.WaistbandWidth + 0.25) / 2.0
                dpP1.X = -FHip
                dpP1.Y = -2.0 - (udtSetting.WaistbandWidth + 0.25) / 2.0
                DrawMarkings(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = -2.0 + (udtSetting.WaistbandWidth + 0.25) / 2.0
                dpP1.X = -FHip
                dpP1.Y = -2.0 + (udtSetting.WaistbandWidth + 0.25) / 2.0
                DrawMarkings(dpP0, dpP1)
            End If
            dpP0.X = -2.0
            dpP0.Y = 3.0
            dpP1.X = -2.0
            dpP1.Y = -4.0
            DrawGrainline(dpP0, dpP1)
            ' The leg and crotch are added to layer 100 before seams are added.
            TeddyPantsFront()

            dpP0.X = -6.0
            dpP0.Y = FUDartPoint.Y - 2.0
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            ' The panel layer is shifted by (0, 7) here, further than the straight front's 5.
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
            dpP0.X = 0
            dpP0.Y = 7.0
            SeparatePieces(102, dpP0)
            ' StrapStyle 1 or 2 selects the strap routine; other values give no straps.
            Select Case udtStyle.StrapStyle
                Case 1
                    Straps(20.0, ShoulderLeft.Y + 10.0)
                Case 2
                    ShapedStraps(20.0, ShoulderLeft.Y + 10.0)
            End Select
            ' TeddyBack depends on gdFSideseamLength set above.
            TeddyBack()
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
            Exit Sub
        End Try
    End Sub
    '==================================================================================================================================
    Friend Sub TeddyBraTopFront()
        '--------------------------------------
        Dim dP0 As New modStructures.Point2d
        ' Bra top style: three pieces, with the Bra Top on layer 102, the Bra Bottom on layer 131
        ' and the Front body on layer 100. The bra seam runs from a center front point dPth toward
        ' dPtp on the line from ShoulderRight to the bust point.
        Dim dLength As Double
        Dim dPtc As New modStructures.Point2d
        Dim dPtg As New modStructures.Point2d
        Dim dPth As New modStructures.Point2d
        Dim dPtp As New modStructures.Point2d
        Dim dPtq As New modStructures.Point2d
        Dim dPts As New modStructures.Point2d
        Dim dPtT As New modStructures.Point2d
        ' dDartWidth is 0, so both waist dart base points are aimed straight down from the bust
        ' point: the left at half the bust height, the right at BustRadius.
        Dim dDartWidth As Double = 0.0
        '-----------------------------
        Try
            'Draw TEDDY BRA/STRAIGHT SKIRT
            FinLength = 0.0
            ' A casing moves the lower edge below the waist by 2 plus the waistband width.
            If udtStyle.Casing Then
                FinLength = -(2.0 + udtSetting.WaistbandWidth)
            End If

            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            ' Arm depth is half of udtMeas.Cb.
            Depth = udtMeas.Cb / 2.0

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth

            FSideWaist.X = -(FHip - 0.25)
            FSideWaist.Y = 0.0

            ' CalcSheathSideBustDart returns the side dart ends, and their angle at the bust point
            ' is scaled by 1.25.
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideBustAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            SideBustAngle *= 1.25


            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            LocateMid(NeckPt, ShoulderPt, MidShlth)

            ArmscyeTop.X = ShoulderPt.X + 0.375 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2.0 + udtSetting.FChestLevel

            ' dP0 is placed FUDartPoint.Y + 1 from the origin along center front toward
            ' ArmscyeTop.Y. dLength is that distance, and dPth sits a third of it back down: a
            ' bust Y of 10 gives dP0 at 11 and dPth at about 7.33.
            dpP0.X = 0
            dpP0.Y = ArmscyeTop.Y
            dpP1.X = 0
            dpP1.Y = 0
            Locate(dpP1, dpP0, FUDartPoint.Y + 1.0, dP0)
            dpP1.X = 0
            dpP1.Y = 0
            dLength = LINELENGTH(dP0, dpP1)
            Locate(dP0, dpP1, dLength / 3.0, dPth)

            ' MidShlth is recomputed from the same neck and shoulder points before ShoulderRight
            ' is found.
            dpP0.X = NeckPt.X
            dpP0.Y = NeckPt.Y
            dpP1.X = ShoulderPt.X
            dpP1.Y = ShoulderPt.Y
            LocateMid(dpP0, dpP1, MidShlth)
            dpP0.X = 0
            dpP0.Y = ArmscyeTop.Y
            dpP1.X = -1
            dpP1.Y = ArmscyeTop.Y
            FindInt(dpP0, dpP1, MidShlth, FUDartPoint, ShoulderRight)

            ' dPtp lies dLength/3 from ShoulderRight toward the bust point, and dPtg lies 1 from
            ' dPth toward dPtp, where the bra bottom and front meet and a notch is placed.
            Locate(ShoulderRight, FUDartPoint, dLength / 3.0, dPtp)
            Locate(dPth, dPtp, 1.0, dPtg)

            ' ShoulderLeft is ShoulderRight swung by SideBustAngle, and ShoulderDartAngle is the
            ' opening actually produced.
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideBustAngle, ShoulderLeft)
            ShoulderDartAngle = CalcAngle(FUDartPoint, ShoulderRight, ShoulderLeft)
            dpP0.X = FUDartPoint.X - dDartWidth / 2.0
            dpP0.Y = 0
            Locate(FUDartPoint, dpP0, FUDartPoint.Y / 2.0, WaistLeftDart)
            dpP0.X = FUDartPoint.X + dDartWidth / 2.0
            dpP0.Y = 0
            Locate(FUDartPoint, dpP0, udtMeas.BustRadius, WaistRightDart)
            ' WaistDartAngle is measured at the hip-level point below the bust, between the two
            ' dart base points. WaistLeftDart is then turned by -ShoulderDartAngle about the bust
            ' point.
            dpP1.X = FUDartPoint.X
            dpP1.Y = -udtSetting.HipDepth

            WaistDartAngle = CalcAngle(dpP1, WaistRightDart, WaistLeftDart)
            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            LinePt(FUDartPoint, WaistLeftDart, LegLength, -ShoulderDartAngle, WaistLeftDart)
            'Lengthen the Side Seam
            FArmDepth.Y += BustAdj * 2.0

            ' The raised FArmDepth is swung out by SideBustAngle, like ShoulderLeft.
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideBustAngle, FArmDepth)

            ' Two 0.5 moves pull the underarm corner in, and dPts, 0.25 toward ShoulderLeft and
            ' down 0.1, becomes the armhole arc's middle point.
            Locate(FArmDepth, ShoulderLeft, 0.5, FArmDepth)
            Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
            Locate(FArmDepth, ShoulderLeft, 0.25, dPts)
            dPts.Y -= 0.1

            ' dPtc sits a quarter of the side seam below FArmDepth (a seam of 12 puts it 3 down).
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            LegLength = LINELENGTH(FArmDepth, FSideWaist)
            Locate(FArmDepth, FSideWaist, LegLength / 4.0, dPtc)
            ' FArmDepth and dPts are turned back by -ShoulderDartAngle, and a turned copy of dPtc
            ' goes to dPtT; dPtc itself is kept unturned for the front layer.
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, -ShoulderDartAngle, FArmDepth)

            LegLength = LINELENGTH(dPts, FUDartPoint)
            LinePt(FUDartPoint, dPts, LegLength, -ShoulderDartAngle, dPts)
            LegLength = LINELENGTH(dPtc, FUDartPoint)
            LinePt(FUDartPoint, dPtc, LegLength, -ShoulderDartAngle, dPtT)
            ' P0 comes from LocatePtArc on the armhole arc with distance dLength/4. dPtq is where
            ' the line from ShoulderRight through P0 meets the seam line dPth to dPtp, and it is
            ' the corner shared by the bra top and bra bottom.
            LocatePtArc(ShoulderRight, dPts, FArmDepth, dLength / 4.0, P0)
            FindInt(ShoulderRight, P0, dPth, dPtp, dPtq)

            ' The bra top is closed by center front dP0 to dPth, the neckline to ShoulderRight,
            ' the armhole edge to dPtq and the seam dPth to dPtq.
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)
            AddLineBP(dP0, dPth)
            AddLineBP(dP0, ShoulderRight)
            AddLineBP(ShoulderRight, dPtq)
            AddLineBP(dPth, dPtq)
            CircleMarking(dPtg)
            Locate(dPtq, dPth, 1.0, P0)
            CircleMarking(P0)

            ' The bra bottom runs along the seam from dPtg to dPtq, around the armhole, down the
            ' side to dPtT, and back through WaistRightDart. Its lower curve passes 0.25 right of
            ' and 0.05 above WaistRightDart.
            gActiveCAD.SetLayer(-1, 131)
            gActiveCAD.SetColor(-1, colYFront)
            AddLineBP(dPtg, dPtq)
            Locate(dPtq, dPth, 1.0, P0)
            CircleMarking(P0)
            AddArcBP(FArmDepth, dPts, dPtq)
            AddLineBP(FArmDepth, dPtT)

            dpP1.X = WaistRightDart.X + 0.25
            dpP1.Y = WaistRightDart.Y + 0.05
            AddArcBP(dPtg, dpP1, WaistRightDart)
            LocatePtArc(dPtg, dpP1, WaistRightDart, 2.0, P0)

            CircleMarking(P0)
            AddLineBP(dPtT, WaistRightDart)
            Locate(dPtT, WaistLeftDart, 3.0, P0)
            CircleMarking(P0)
            dpP0.X = WaistRightDart.X
            dpP0.Y = dPtg.Y + 2.0
            dpP1.X = WaistRightDart.X
            dpP1.Y = dPtg.Y - 2.0
            ' The grainline is vertical through WaistRightDart's X, spanning 2 above and below
            ' dPtg.
            DrawGrainline(dpP0, dpP1)
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            ' The front body runs up center front from FinLength to dPth, across to dPtg, then
            ' along the same lower curve as the bra bottom, so the two edges match.
            dpP1.X = dPth.X
            dpP1.Y = FinLength
            AddLineBP(dpP1, dPth)
            AddLineBP(dPth, dPtg)
            dpP1.X = WaistRightDart.X + 0.25
            dpP1.Y = WaistRightDart.Y + 0.05
            AddArcBP(dPtg, dpP1, WaistRightDart)
            LocatePtArc(dPtg, dpP1, WaistRightDart, 2.0, P0)
            CircleMarking(P0)
            ' dPtc is swung about the hip-level point by -WaistDartAngle, then re-placed 0.75 of
            ' the side seam length from FSideWaist toward that turned point (a seam of 12 gives
            ' 9).
            dpP1.X = FUDartPoint.X
            dpP1.Y = -udtSetting.HipDepth
            LegLength = LINELENGTH(dPtc, dpP1)
            LinePt(dpP1, dPtc, LegLength, -WaistDartAngle, dPtc)
            Locate(FSideWaist, dPtc, gdFSideseamLength * 0.75, dPtc)
            AddLineBP(WaistRightDart, dPtc)
            Locate(dPtc, WaistRightDart, 3.0, P0)
            CircleMarking(P0)

            ' The side seam finishes at the point 0.25 inside the hip width at FinLength.
            dpP0.X = -(FHip - 0.25)
            dpP0.Y = FinLength
            AddLineBP(dPtc, dpP0)
            If udtStyle.Casing = True Then
                dpP0.X = 0
                dpP0.Y = -2.0 - (udtSetting.WaistbandWidth + 0.25) / 2.0
                dpP1.X = -FHip
                dpP1.Y = -2.0 - (udtSetting.WaistbandWidth + 0.25) / 2.0
                DrawMarkings(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = -2.0 + (udtSetting.WaistbandWidth + 0.25) / 2.0
                dpP1.X = -FHip
                dpP1.Y = -2.0 + (udtSetting.WaistbandWidth + 0.25) / 2.0
                DrawMarkings(dpP0, dpP1)
            End If

            dpP0.X = -2.0
            dpP0.Y = 3.0
            dpP1.X = -2.0
            dpP1.Y = -4.0
            DrawGrainline(dpP0, dpP1)
            ' The leg and crotch are added to layer 100 before seams are added.
            TeddyPantsFront()
            dpP0.X = -6.0
            dpP0.Y = FUDartPoint.Y - 6.0
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            ' The bra labels sit 1 above and 1 below the bra's top center front point dP0.
            dpP0.X = -3.0
            dpP0.Y = dP0.Y + 1.0
            gsPieceName = "Bra Top"
            DrawText(dpP0, 102)

            dpP0.X = -6.0
            dpP0.Y = dP0.Y - 1.0
            gsPieceName = "Bra Bottom"
            DrawText(dpP0, 131)

            ' Each of the three layers gets seams when SeamAll is positive. SeparatePieces then
            ' shifts the bra top by (0, 6) and the bra bottom by (-3, 5).
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)
            dpP0.X = 0
            dpP0.Y = 6.0
            SeparatePieces(102, dpP0)
            dpP0.X = -3.0
            dpP0.Y = 5.0
            SeparatePieces(131, dpP0)
            ' StrapStyle 1 or 2 picks the strap routine; any other value draws none.
            Select Case udtStyle.StrapStyle
                Case 1
                    Straps(20.0, ShoulderLeft.Y + 10.0)
                Case 2
                    ShapedStraps(20.0, ShoulderLeft.Y + 10.0)
            End Select
            ' The back is drawn last so that it can use this front's gdFSideseamLength.
            TeddyBack()
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
            Exit Sub
        End Try
    End Sub
    '==================================================================================================================================
    Friend Sub TeddyPantsFront()
        ' The front leg and crotch are added to layer 100. FinLength and the hip split are
        ' recomputed here, and FSideWaist is reassigned, so callers must have finished with them.
        FinLength = 0.0
        If udtStyle.Casing Then FinLength -= (2.0 + udtSetting.WaistbandWidth)
        GetHip(FHip, BHip)
        CfWaistPt.X = 0.0
        CfWaistPt.Y = FinLength
        ' The crotch point is 3.5 right of center front and 0.75 below gdCrotchDepth; a depth of 8
        ' gives Y -8.75.
        FCrotchExt = 3.5
        FSideWaist.X = -(FHip - 0.25)
        FSideWaist.Y = FinLength
        FSideHip.X = -FHip
        FSideHip.Y = -udtSetting.HipDepth
        FCrotchPt.X = FCrotchExt
        FCrotchPt.Y = -(gdCrotchDepth + 0.75)

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        ' The side curve runs from the waist to the side hip through a point 0.25 above the hip.
        dpP1.X = FSideHip.X
        dpP1.Y = FSideHip.Y + 0.25
        AddArcBP(FSideWaist, dpP1, FSideHip)
        ' The center front curve runs to the crotch point through a point 0.25 below the waist.
        dpP1.X = CfWaistPt.X
        dpP1.Y = CfWaistPt.Y - 0.25
        AddArcBP(CfWaistPt, dpP1, FCrotchPt)
        ' A short crotch end drops 2 from the crotch point and moves 0.25 back toward center.
        dpP0.X = FCrotchPt.X - 0.25
        dpP0.Y = FCrotchPt.Y - 2.0
        AddLineBP(FCrotchPt, dpP0)
        ' The leg opening arcs from the side hip, through a point 0.25 toward center, to the lower
        ' end of the crotch line.
        dpP1.X = FSideHip.X + 0.25
        dpP1.Y = FSideHip.Y
        dpP0.X = FCrotchPt.X - 0.25
        dpP0.Y = FCrotchPt.Y - 2.0
        AddArcBP(FSideHip, dpP1, dpP0)
    End Sub
    '==================================================================================================================================
    Friend Sub TeddyPantsBack()
        ' The back leg and crotch go on layer 104, with X measured from center back at
        ' -gdBodyWidth; more negative X lies past center back.
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        FinLength = 0.0
        If udtStyle.Casing = True Then
            FinLength -= (2.0 + udtSetting.WaistbandWidth)
        End If
        GetHip(FHip, BHip)

        ' The back crotch point is 3.5 past center back and 2.0 below gdCrotchDepth, 1.25 lower
        ' than the front; a depth of 8 gives Y -10.
        BCrotchExt = 3.5
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = FinLength
        BSideWaist.X = -(gdBodyWidth - BHip + 0.25)
        BSideWaist.Y = FinLength
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -udtSetting.HipDepth
        BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
        BCrotchPt.Y = -(gdCrotchDepth + 2.0)
        dpP1.X = -gdBodyWidth
        dpP1.Y = CbWaistPt.Y
        AddLineBP(CbWaistPt, dpP1)
        ' The side curve runs from the waist to the side hip through a point 0.25 above the hip.
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        AddArcBP(BSideWaist, dpP1, BSideHip)
        ' The center back curve runs to the crotch point through a point 0.25 below the waist.
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - 0.25
        AddArcBP(CbWaistPt, dpP0, BCrotchPt)
        ' dpP1 repeats the crotch point. P0 starts 2 from it toward the center back waist and is
        ' reset by LinePt at -gdRAngle; markings join the crotch point to P0.
        dpP1.X = -(gdBodyWidth + BCrotchExt)
        dpP1.Y = -(gdCrotchDepth + 2.0)
        Locate(BCrotchPt, CbWaistPt, 2.0, P0)
        LinePt(BCrotchPt, P0, 2.0, -gdRAngle, P0)
        DrawMarkings(dpP1, P0)

        ' P1 and P2 are each set 1.5 out at -gdRAngle, and three lines join the crotch point, P1,
        ' P2 and P0 to close the crotch end.
        LinePt(dpP1, P0, 1.5, -gdRAngle, P1)
        LinePt(P1, dpP1, 1.5, -gdRAngle, P2)

        AddLineBP(P1, dpP1)
        AddLineBP(P1, P2)
        AddLineBP(P2, P0)

        ' The leg opening arcs from the side hip, through a point 0.25 toward center back, to P0.
        dpP1.X = BSideHip.X - 0.25
        dpP1.Y = BSideHip.Y
        AddArcBP(BSideHip, dpP1, P0)
    End Sub
    '==================================================================================================================================
End Module
