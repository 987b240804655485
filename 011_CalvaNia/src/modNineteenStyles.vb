' Drafts nineteenth-century bodice patterns into the active CAD drawing as five front/back routine
' pairs: two mid-gown versions, an early gown, an early lining and a late gown with skirt panels.
' The fronts draw on layers 100 and 102, and the backs draw on layers 104 to 107. Centre front
' sits at X=0 and the back is measured from -gdBodyWidth. Y grows upward from the waist or the
' finished-length line. All routines share the module's private point fields and globals, so a
' front routine must run before its back partner. The front stores gdFSideseamLength and leaves
' FArmDepth, FSideWaist and, for the late gown, udtSetting.FinLength, and the back reads these to
' size, align or close its pieces. Seams are added per layer only when SeamAll is positive, and
' most routines then move layers apart with SeparatePieces.
Option Strict Off
Option Explicit On
Module modNineteenStyles
    ''' <summary>
    ''' Module-level scratch points and measurements shared by every routine in this module. Values
    ''' persist between calls, so a back routine can read what its front routine left, for example
    ''' FArmDepth, FSideWaist and SideDartAngle.
    ''' </summary>
    Private SideFUDartPoint As modStructures.Point2d
    Private SideFUDartPoint1 As modStructures.Point2d
    Private SideBUDartPoint As modStructures.Point2d
    Private SideWaistRightDart As modStructures.Point2d
    Private SideWaistLeftDart As modStructures.Point2d
    Private BArmscyeTop As modStructures.Point2d
    Private MidBStyleline As modStructures.Point2d
    Private MidFStyleline As modStructures.Point2d
    Private MidSideBottom As modStructures.Point2d
    Private MidSideTop As modStructures.Point2d
    Private CfHem As modStructures.Point2d
    Private CbHem As modStructures.Point2d
    Private CfWaistPt As modStructures.Point2d
    Private CfNeckPt As modStructures.Point2d
    Private BWaistDartPt As modStructures.Point2d
    Private BLDartPoint As modStructures.Point2d
    Private BYokePt As modStructures.Point2d
    Private BArmDepth As modStructures.Point2d
    Private BNeckPt As modStructures.Point2d
    Private FSideHem As modStructures.Point2d
    Private BSideHem As modStructures.Point2d
    Private FSideHip As modStructures.Point2d
    Private BSideHip As modStructures.Point2d
    Private BUDartPoint As modStructures.Point2d
    Private DartPt As modStructures.Point2d
    Private FArmDepth As modStructures.Point2d
    Private ArmscyeTop As modStructures.Point2d
    Private ArmscyeBottom As modStructures.Point2d
    Private ShoulderLeft As modStructures.Point2d
    Private ShoulderRight As modStructures.Point2d
    Private NeckPt As modStructures.Point2d
    Private ShoulderPt As modStructures.Point2d
    Private LArmMid As modStructures.Point2d
    Private UarmMid As modStructures.Point2d
    ''' <summary>
    ''' Set only by routines that call CalcAngle. The early front and lining routines pass it to
    ''' DrawNecklineFront without computing it, so they receive whatever value an earlier call left
    ''' here.
    ''' </summary>
    Private SideDartAngle As Double
    Private SideDartCenter As modStructures.Point2d
    Private SideDartPt As modStructures.Point2d
    Private WaistDartPt As modStructures.Point2d
    Private WaistDartCenter As modStructures.Point2d
    Private SideTop As modStructures.Point2d
    Private SideBottom As modStructures.Point2d
    Private WaistLeftDart As modStructures.Point2d
    Private WaistRightDart As modStructures.Point2d
    Private CbWaistPt As modStructures.Point2d
    Private SideAtArm As modStructures.Point2d
    Private BChest As Double
    Private BSideWaist As modStructures.Point2d
    ''' <summary>
    ''' Reusable scratch points for arc middles, grainline ends, label positions and separation
    ''' offsets. Each value holds only until the next assignment in the same routine.
    ''' </summary>
    Private dpP0 As modStructures.Point2d
    Private dpP1 As modStructures.Point2d
    Private dpP2 As modStructures.Point2d
    Private FChest As Double
    ''' <summary>
    ''' Chest depth above the waist, taken as two thirds of udtMeas.Cf, so Cf 15 gives 10. The early
    ''' front routines lower it further.
    ''' </summary>
    Private Depth As Double
    Private FWaist As Double
    Private FSideWaist As modStructures.Point2d
    Private FUDartPoint As modStructures.Point2d
    Private LegLength As Double
    Private Int1 As modStructures.Point2d
    Private Int2 As modStructures.Point2d
    Private CbNeckPt As modStructures.Point2d
    Private P0 As modStructures.Point2d
    Private P1 As modStructures.Point2d
    Private P2 As modStructures.Point2d
    Private P3 As modStructures.Point2d
    Private P4 As modStructures.Point2d
    Private P5 As modStructures.Point2d
    Private P6 As modStructures.Point2d
    Private P7 As modStructures.Point2d
    ''' <summary>
    ''' Y of the finished waist or hem line for the current piece. It is 0 in the mid-gown-1 and
    ''' lining fronts, CInt(RaiseWaist) in the early gown and a negative CInt value below the waist
    ''' in the late gown.
    ''' </summary>
    Private FrontFinLength As Double
    Private BackFinLength As Double
    Private FWDart As Double
    Private FWDart2 As Double
    Private FHip As Double
    Private BHip As Double
    Private MidChest As modStructures.Point2d
    Private BustAdj As Double
    Private BWaist As Double
    Private HemAllowance As Double
    Private ShldNeck As modStructures.Point2d
    Private BShldArm As modStructures.Point2d
    Private MidShlth As modStructures.Point2d
    Private BWDart As Double
    Private FLDartPoint As modStructures.Point2d
    ''' <summary>
    ''' Mid-gown front, version 2: a front panel on layer 100 and a side front on layer 102, split
    ''' at the bust point FUDartPoint. The armhole side is swung by the side bust dart angle, and
    ''' the side seam length is stored for NineteenMidGownBodiceBack2.
    ''' </summary>
    Friend Sub NineteenMidGownBodiceFront2()
        'Christian Dior era bodice used for day
        '33, 36XX garment - 34 is with pannier
        Try
            ' Layer 100 receives the centre front panel. Later the routine switches to 102 for the
            ' side front, and the final AddSeams here covers only 100.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' The measurement fetches come first because every later point is built from FChest,
            ' FWaist, FHip, the dart points and the finished lengths they supply.
            GetDressWaistLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            HemAllowance = udtSetting.SeamAll
            ' Two thirds of the centre front measurement, for example Cf 15 gives a chest depth of
            ' 10 above the waist.
            Depth = udtMeas.Cf / 3 * 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            ' The underarm point is lifted by twice the cup adjustment, so a BustAdj of 0.5 raises
            ' it by 1.
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            ' The empire dart calculation runs after the side bust dart so it can use SideBottom
            ' and the side waist. Its dart ends are then read from the gdpEmpireFRDart and
            ' gdpEmpireFLDart globals into this module's own points.
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)  'get the side
            ' Blousing lowers the side waist point after the dart calculation, so the darts are
            ' placed before the drop.
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y

            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y

            ' Finished lengths are fetched again after the darts. This replaces the values from
            ' GetDressWaistLength for the neckline, grainline and labels below.
            GetEmpireFinLength(FrontFinLength, BackFinLength)

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ShoulderRight.X = ShoulderPt.X
            ShoulderRight.Y = ShoulderPt.Y
            ShoulderLeft.X = ShoulderPt.X
            ShoulderLeft.Y = ShoulderPt.Y
            ' Same step for several points: the distance from FUDartPoint to the point and
            ' SideDartAngle go to LinePt, and the result overwrites that point. For ArmscyeTop the
            ' result is written into ArmscyeBottom and copied back into ArmscyeTop below.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)

            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)

            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            ' ArmscyeTop now equals the swung point, so the upper and lower armhole curves share
            ' the same meeting point.
            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y

            LegLength = LINELENGTH(FUDartPoint, UarmMid)
            LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            ' ShoulderLeft is swung but ShoulderRight keeps the original shoulder point. Layer 100
            ' therefore gets the unswung shoulder line and its edge down to the bust point.
            LegLength = LINELENGTH(FUDartPoint, ShoulderLeft)

            LinePt(FUDartPoint, ShoulderLeft, LegLength, SideDartAngle, ShoulderLeft)
            AddLineBP(NeckPt, ShoulderRight)
            AddLineBP(ShoulderRight, FUDartPoint)

            ' Balance markings are placed 2 units from FUDartPoint along each seam edge of the
            ' front panel: one toward the shoulder and one toward the right waist dart end.
            Locate(FUDartPoint, ShoulderRight, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)

            FilledRectangleMarking(P0)

            FilledRectangleMarking(P1)
            ' Everything from here to the labels belongs to the side front on layer 102.
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            DrawUpperFrontArmhole(NeckPt, ShoulderLeft, UarmMid, ArmscyeTop)

            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)
            ' P0 lies 2 units toward the swung shoulder, and P1 and P2 lie 2 and 1.75 units toward
            ' the left dart end. The arc from P0 through P2 to P1 rounds the side front edge near
            ' the bust point.
            Locate(FUDartPoint, ShoulderLeft, 2, P0)

            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)

            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(ShoulderLeft, P0)
            AddArcBP(P0, P2, P1)

            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)


            ' The front side seam length is stored in a global. NineteenMidGownBodiceBack2 passes
            ' it to Locate to set its own side seam length.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            DrawMarkings(FArmDepth, FSideWaist)

            ' The grainline runs 3 units in from the underarm, from underarm height to 3 beyond
            ' the finished length.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y

            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3

            DrawGrainline(dpP0, dpP1)

            ' The waistline is drawn from P1, the point 2 units toward the left dart end, not from
            ' the dart end itself.
            EmpirePrincessFrontWaistline(P1, FUDartPoint)

            dpP0.X = -3
            dpP0.Y = FArmDepth.Y - 1
            ' The piece name global is set immediately before each text call that follows it.
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            ' Only layer 100 gets seams here. Layer 102 seams are added by
            ' NineteenMidGownBodiceBack2 after it moves the side back onto that layer.
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)


            Exit Sub
        Catch ex As Exception
            ' The routine's name and the exception go to GeneralError, so an error in any drawing
            ' call skips all remaining steps of the draft.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Mid-gown back, version 2. It builds a back on layer 104 and a side back on layer 105,
    ''' matches the side seam to the stored front length, and aligns and merges the side back onto
    ''' the side-front layer 102.
    ''' </summary>
    Friend Sub NineteenMidGownBodiceBack2()

        '33 back dress with pannier and swag
        'Christian Dior era bodice used for day
        '33, 36XX garment - 34 is with pannier
        Dim LArmLength As Double = 0
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetDressWaistLength(FrontFinLength, BackFinLength)

        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        Depth = udtMeas.Cf / 3 * 2
        ' Back points are measured from centre back at -gdBodyWidth. With a body width of 9 and
        ' BChest of 8, the underarm X is -1.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = 0

        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

        ' The underarm point is moved along the side seam to the front side seam length, which
        ' NineteenMidGownBodiceFront2 must have stored first.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        ' The neckline is drawn for the back finished length less the centre back waist depth.
        DrawNecklineBack(BackFinLength - udtSetting.CbWaistDepth, 104, colUBack)

        ' The shoulder and neck points are copied from globals after DrawNecklineBack, which comes
        ' before this in the same routine.
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        CalcBackArmscyePrincessDarts(ArmscyeTop, ArmscyeBottom)
        DrawBackShoulderLine(NeckPt, ShoulderPt)

        ' The upper armhole middle point replaces the one from CalcBackArmhole, set 0.125 across
        ' and 0.75 below the shoulder point.
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75

        ' dpP1 sits 0.1 across and 0.25 above the dart point. It is the middle point of both arcs
        ' that end at BUDartPoint.
        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        LegLength = LENGTHOFARC(ArmscyeTop, dpP1, BUDartPoint)
        LArmLength = LENGTHOFARC(ArmscyeBottom, dpP1, BUDartPoint)
        ' Both armhole points are placed along their arcs at the average of the two arc lengths.
        ' Lengths of 4 and 3 give 3 + 1 = 3.5 for each, so the two edges meeting at BUDartPoint
        ' get equal lengths.
        LocatePtArc(BUDartPoint, dpP1, ArmscyeTop, LegLength - ((LegLength - LArmLength) / 2), ArmscyeTop)
        LocatePtArc(BUDartPoint, dpP1, ArmscyeBottom, LegLength - ((LegLength - LArmLength) / 2), ArmscyeBottom)

        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)

        ' group lower armhole and side back waist line together
        'group side back upper armhole together
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        DrawLowerBackArmhole(ArmscyeBottom, BArmDepth, LArmMid)

        ' dpP1 is set to the same offsets again so the side back arc curves through the same
        ' middle point as the back arc.
        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(ArmscyeBottom, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)

        EmpirePrincessBackWaistline()

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"

        DrawText(dpP0, 104)

        ' The side back is aligned using the back and front underarm and side waist points, so
        ' FArmDepth and FSideWaist must still hold the front values. ChangeLayers is then called
        ' with 105, 102 and the side-front colour.
        AlignPieces(105, BArmDepth, BSideWaist, FArmDepth, FSideWaist)
        ChangeLayers(105, 102, colUSFront)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        ' The layer 102 seams are added here, which NineteenMidGownBodiceFront2 left out.
        If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)

        ' The side back layer is separated from X -3, and the back from 5 further left. Each
        ' offset global stores dpP0.X as it reads after the SeparatePieces call.
        dpP0.X = -3
        dpP0.Y = 0
        SeparatePieces(102, dpP0)
        gdSideBackXOffset = dpP0.X

        dpP0.X = dpP0.X - 5
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Mid-gown front, version 1: a single front on layer 100 with its waist at Y=0. The waist side
    ''' and the left dart leg are swung back by the side bust dart angle, and a trued waist dart is
    ''' drawn.
    ''' </summary>
    Friend Sub NineteenMidGownBodiceFront1()
        'Christian Dior era bodice used for day
        '33, 36XX garment - 34 is with pannier
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            ' Both finished lengths are zero, so the waist line of this piece lies on Y=0.
            FrontFinLength = 0
            BackFinLength = 0
            HemAllowance = udtSetting.SeamAll
            Depth = udtMeas.Cf / 3 * 2
            CfWaistPt.X = 0
            CfWaistPt.Y = FrontFinLength
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' The side waist X is set from FWaist after CalcSheathSideBustDart, replacing the X
            ' that call left.
            FSideWaist.X = -FWaist
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            FWDart = GetFrontDartWidth(FWaist, FHip)

            ' The waist dart is centred under the bust point. A width of 1.5 with FUDartPoint.X at
            ' -4 gives ends at -4.75 and -3.25.
            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            WaistRightDart.Y = 0
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            ' The side waist and the left dart end are swung about the dart point by the negative
            ' side dart angle. Each uses its own distance from FUDartPoint.
            dpP1.X = FSideWaist.X
            dpP1.Y = 0
            LegLength = LINELENGTH(dpP1, FUDartPoint)
            LinePt(FUDartPoint, dpP1, LegLength, -SideDartAngle, FSideWaist)

            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            LinePt(FUDartPoint, WaistLeftDart, LegLength, -SideDartAngle, WaistLeftDart)

            ' The dart centre is the midpoint of the two waist ends after the left one has moved.
            ' It is passed with both ends to TrueWaistDartEnd.
            LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
            AddLineBP(FArmDepth, FSideWaist)
            DrawMarkings(FUDartPoint, WaistRightDart)
            DrawMarkings(FUDartPoint, WaistLeftDart)
            TrueWaistDartEnd(FUDartPoint, WaistDartCenter, WaistRightDart, WaistLeftDart)
            AddLineBP(CfWaistPt, WaistRightDart)
            AddLineBP(WaistLeftDart, FSideWaist)
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)


            ' The stored side seam length is read by NineteenMidGownBodiceBack1.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            dpP0.X = -4
            dpP0.Y = FArmDepth.Y - 2
            DrawStyleText(dpP0, 100)
            Exit Sub
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Mid-gown back, version 1. It builds a back on layer 104 and a side back on layer 105 that
    ''' share the back dart point, each with its own grainline, label and seams, and places both to
    ''' the left of the front.
    ''' </summary>
    Friend Sub NineteenMidGownBodiceBack1()
        'Christian Dior era bodice used for day
        '33, 36XX garment - 34 is with pannier
        Dim LArmLength As Double = 0
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' The side waist sits at the back hip less 0.75. With BHip 10 the point is 9.25 in from
        ' centre back.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        ' Blousing is subtracted after the side seam is set to the front length, so that length is
        ' measured from the undropped waist point.
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing

        DrawNecklineBack(BackFinLength, 104, colUBack)

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        CalcBackArmscyePrincessDarts(ArmscyeTop, ArmscyeBottom)
        DrawBackShoulderLine(NeckPt, ShoulderPt)

        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        LegLength = LENGTHOFARC(ArmscyeTop, dpP1, BUDartPoint)
        LArmLength = LENGTHOFARC(ArmscyeBottom, dpP1, BUDartPoint)
        LocatePtArc(BUDartPoint, dpP1, ArmscyeTop, LegLength - ((LegLength - LArmLength) / 2), ArmscyeTop)
        LocatePtArc(BUDartPoint, dpP1, ArmscyeBottom, LegLength - ((LegLength - LArmLength) / 2), ArmscyeBottom)

        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)

        gActiveCAD.SetLayer(-1, 105)

        gActiveCAD.SetColor(-1, colUSBack)
        DrawLowerBackArmhole(ArmscyeBottom, BArmDepth, LArmMid)

        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(ArmscyeBottom, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)

        ' The straight side seam belongs to the side back layer, 105.
        AddLineBP(BArmDepth, BSideWaist)

        ' The grainline runs 2 units outside the underarm, up to 3 beyond the back finished
        ' length.
        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)


        EmpirePrincessBackWaistline()

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        ' The side back label sits 2 across and 1 above the back dart point.
        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        DrawText(dpP0, 105)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)
        ' The side back moves to X -5 and the back 5 further left. The offset globals take dpP0.X
        ' as it reads after each call.
        dpP0.X = -5
        dpP0.Y = 0
        SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X

        dpP0.X = dpP0.X - 5
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Early gown front on layer 100. It has a straight vertical side seam, a raised waist from
    ''' RaiseWaist and a centre front moved out by BodiceGathers. That moved edge is marked as a
    ''' fold, with extra markings when seams are on.
    ''' </summary>
    Friend Sub NineteenEarlyGownFront()
        'Christian Dior era bodice used for day
        '33, 36XX garment - 34 is with pannier
        Dim TArmDepth As Double = 0

        Try
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            ' CInt rounds to the nearest whole number, with halves going to the even one. A
            ' RaiseWaist of 2.5 gives 2, and 3.5 gives 4.
            FrontFinLength = CInt(udtSetting.RaiseWaist)
            BackFinLength = CInt(udtSetting.RaiseWaist)
            Depth = udtMeas.Cf / 3 * 2
            ' The chest depth is lowered by the difference between two thirds of Cf and half of
            ' Cb, plus 0.625. With Cf 15 and Cb 16: Depth 10, TArmDepth 10 + 1 - 8 = 3, new Depth
            ' 10 - 2.625 = 7.375.
            TArmDepth = Depth + 1 - (udtMeas.Cb / 2)
            Depth = Depth - (TArmDepth - 0.375)
            CfNeckPt.X = 0
            ' The neck is raised by twice the cup adjustment, matching the lift used for the
            ' underarm in the mid-gown front.
            CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
            CfWaistPt.X = 0
            CfWaistPt.Y = FrontFinLength


            ' The underarm is found Armdrop along the line from the chest point to the hip point
            ' at the finished length, then lifted 0.5.
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength

            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)

            FArmDepth.Y = FArmDepth.Y + 0.5
            ' The side waist takes the underarm X, so the side seam is vertical.
            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = FrontFinLength

            ' DrawNecklineFront receives layer 100 and colour itself. SetLayer is called only
            ' afterwards for this routine's own lines.
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' The centre front edge is drawn BodiceGathers to the right of X=0. Short lines join
            ' it to the neck and waist points, adding that width for gathering.
            dpP0.X = udtSetting.BodiceGathers
            dpP0.Y = CfNeckPt.Y
            dpP1.X = udtSetting.BodiceGathers
            dpP1.Y = FrontFinLength

            AddLineBP(CfNeckPt, dpP0)
            DrawCF(dpP0, dpP1)
            AddLineBP(CfWaistPt, dpP1)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            DrawMarkings(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            AddLineBP(CfWaistPt, FSideWaist)

            ' The place-on-fold text sits 0.125 inside the moved edge and 2 above the finished
            ' length.
            dpP0.X = udtSetting.BodiceGathers - 0.125
            dpP0.Y = FrontFinLength + 2
            DrawPlaceOnFoldText(dpP0, gdRAngle)

            ' With seams on, the fold edge gets SeamAll-long markings beyond the neck and waist,
            ' marking where the seam allowance lies at the fold.
            If udtSetting.SeamAll > 0 Then
                dpP0.X = udtSetting.BodiceGathers
                dpP0.Y = CfNeckPt.Y
                dpP1.X = udtSetting.BodiceGathers
                dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                DrawMarkings(dpP0, dpP1)
                dpP0.X = udtSetting.BodiceGathers
                dpP0.Y = FrontFinLength
                dpP1.X = udtSetting.BodiceGathers
                dpP1.Y = FrontFinLength - udtSetting.SeamAll
                DrawMarkings(dpP0, dpP1)
            End If

            dpP0.X = -4
            dpP0.Y = FrontFinLength + 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            Exit Sub
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Early gown back. It draws a back on layer 104 with a vertical side seam, a shoulder matched
    ''' to the front shoulder length, a centre back moved out by BodiceGathers and a vertical dart
    ''' line. The side back lines go to layer 105, which is then handed to ChangeLayers with layer
    ''' 100 and the front colour.
    ''' </summary>
    Friend Sub NineteenEarlyGownBack()
        'Christian Dior era bodice used for day
        '33, 36XX garment - 34 is with pannier
        Dim LArmLength As Double = 0
        GetBackDartPoint(BUDartPoint, BLDartPoint)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        ' Only the back finished length is set here. The side seam length comes from
        ' NineteenEarlyGownFront.
        BackFinLength = CInt(udtSetting.RaiseWaist)
        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = BackFinLength

        BSideWaist.X = BArmDepth.X
        BSideWaist.Y = BackFinLength

        ' The underarm is moved along the vertical side seam to the stored front side seam length.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        DrawNecklineBack(BackFinLength, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y

        ' The back shoulder is set to the front shoulder length gdFShLth along the
        ' neck-to-shoulder line.
        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        DrawBackShoulderLine(NeckPt, ShoulderPt)

        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth

        ' Centre back moves BodiceGathers further left than -gdBodyWidth, from the neck line down
        ' to the waist.
        dpP0.X = -(gdBodyWidth + udtSetting.BodiceGathers)
        dpP0.Y = CbNeckPt.Y
        AddLineBP(CbNeckPt, dpP0)
        dpP0.X = -(gdBodyWidth + udtSetting.BodiceGathers)
        dpP0.Y = CbNeckPt.Y
        dpP1.X = -(gdBodyWidth + udtSetting.BodiceGathers)
        dpP1.Y = CbWaistPt.Y

        ' For closure settings 3 or 20 the moved centre back edge is drawn as markings, otherwise
        ' as a solid line.
        If udtStyle.UClosure = 3 Or udtStyle.UClosure = 20 Then
            DrawMarkings(dpP0, dpP1)
        Else
            AddLineBP(dpP0, dpP1)
        End If

        dpP1.X = -(gdBodyWidth + udtSetting.BodiceGathers)
        dpP1.Y = BackFinLength
        AddLineBP(dpP1, CbWaistPt)

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        CalcBackArmscyePrincessDarts(ArmscyeTop, ArmscyeBottom)

        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        LegLength = LENGTHOFARC(ArmscyeTop, dpP1, BUDartPoint)
        LArmLength = LENGTHOFARC(ArmscyeBottom, dpP1, BUDartPoint)
        LocatePtArc(BUDartPoint, dpP1, ArmscyeTop, LegLength - ((LegLength - LArmLength) / 2), ArmscyeTop)
        LocatePtArc(BUDartPoint, dpP1, ArmscyeBottom, LegLength - ((LegLength - LArmLength) / 2), ArmscyeBottom)

        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)

        ' The back dart runs straight down from the dart point to the finished length.
        WaistLeftDart.X = BUDartPoint.X
        WaistLeftDart.Y = BackFinLength
        AddLineBP(BUDartPoint, WaistLeftDart)
        AddLineBP(WaistLeftDart, CbWaistPt)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        ' The lower armhole and the side seam line use FArmDepth and FSideWaist as
        ' NineteenEarlyGownFront left them.
        DrawLowerBackArmhole(ArmscyeBottom, FArmDepth, LArmMid)

        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(ArmscyeBottom, dpP1, BUDartPoint)

        AddLineBP(BUDartPoint, WaistLeftDart)
        AddLineBP(FSideWaist, WaistLeftDart)
        ' The layer 105 pieces are passed with layer 100 and the front colour before any seams are
        ' added, so the layer 100 seam pass runs after this call.
        ChangeLayers(105, 100, colUFront)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        ' Only the back layer is separated, to X -5. Its offset is stored for later routines.
        dpP0.X = -5
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Early lining front on layer 102. It uses the same geometry as NineteenEarlyGownFront but
    ''' with a zero finished length and a plain centre front line with no gathers or fold markings.
    ''' Its seams are added by NineteenEarlyLiningBack.
    ''' </summary>
    Friend Sub NineteenEarlyLiningFront()
        'Christian Dior era bodice used for day
        '33, 36XX garment - 34 is with pannier
        Dim TArmDepth As Double = 0
        Try
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            ' Both finished lengths are zero, unlike the early gown, which uses RaiseWaist.
            FrontFinLength = 0
            BackFinLength = 0
            Depth = udtMeas.Cf / 3 * 2
            TArmDepth = Depth + 1 - (udtMeas.Cb / 2)
            Depth = Depth - (TArmDepth - 0.375)
            CfNeckPt.X = 0
            CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
            CfWaistPt.X = 0
            CfWaistPt.Y = FrontFinLength
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + 0.5
            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = FrontFinLength
            ' SideDartAngle is not computed in this routine and holds the last value any routine
            ' stored.
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 102, colUSFront)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            AddLineBP(CfNeckPt, CfWaistPt)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            DrawMarkings(FArmDepth, FSideWaist)

            ' The stored side seam length is read by NineteenEarlyLiningBack.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            AddLineBP(CfWaistPt, FSideWaist)

            dpP0.X = -4
            dpP0.Y = FrontFinLength + 4
            gsPieceName = "Lining Front"
            DrawText(dpP0, 102)

            Exit Sub
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Early lining back on layer 106, with side back lines on layer 107. Those lines use the
    ''' lining front's FArmDepth and FSideWaist and are then passed to ChangeLayers with layer 102,
    ''' after which both lining layers get seams and are moved above the gown pieces.
    ''' </summary>
    Friend Sub NineteenEarlyLiningBack()
        'Christian Dior era bodice used for day
        '33, 36XX garment - 34 is with pannier
        Dim LArmLength As Double = 0

        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        ' The back finished length is zero, matching the lining front's waist at Y=0.
        BackFinLength = 0
        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = BackFinLength

        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        BSideWaist.X = BArmDepth.X
        BSideWaist.Y = BackFinLength
        ' The back lining uses layer 106 and its colour, leaving 104 and 105 to the gown pieces.
        DrawNecklineBack(BackFinLength, 106, colUSSBack)

        gActiveCAD.SetLayer(-1, 106)
        gActiveCAD.SetColor(-1, colUSSBack)

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y

        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        DrawBackShoulderLine(NeckPt, ShoulderPt)

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        CalcBackArmscyePrincessDarts(ArmscyeTop, ArmscyeBottom)

        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        LegLength = LENGTHOFARC(ArmscyeTop, dpP1, BUDartPoint)
        LArmLength = LENGTHOFARC(ArmscyeBottom, dpP1, BUDartPoint)
        LocatePtArc(BUDartPoint, dpP1, ArmscyeTop, LegLength - ((LegLength - LArmLength) / 2), ArmscyeTop)
        LocatePtArc(BUDartPoint, dpP1, ArmscyeBottom, LegLength - ((LegLength - LArmLength) / 2), ArmscyeBottom)

        AddLineBP(CbNeckPt, CbWaistPt)

        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)

        WaistLeftDart.X = BUDartPoint.X
        WaistLeftDart.Y = BackFinLength
        AddLineBP(BUDartPoint, WaistLeftDart)
        AddLineBP(WaistLeftDart, CbWaistPt)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 106)

        ' The lower armhole and side lines go on layer 107 before being moved to 102.
        gActiveCAD.SetLayer(-1, 107)
        gActiveCAD.SetColor(-1, colUCBack)
        DrawLowerBackArmhole(ArmscyeBottom, FArmDepth, LArmMid)

        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(ArmscyeBottom, dpP1, BUDartPoint)

        AddLineBP(BUDartPoint, WaistLeftDart)
        AddLineBP(FSideWaist, WaistLeftDart)
        ChangeLayers(107, 102, colUSFront)
        If udtSetting.SeamAll > 0 Then AddSeams(106, colUSSBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
        ' Both lining layers move up to Y = Cf + 5. The front stays at X 0 and the back goes to X
        ' -5.
        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + 5
        SeparatePieces(102, dpP0)

        dpP0.X = -5
        dpP0.Y = udtMeas.Cf + 5
        SeparatePieces(106, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Late gown front: a front panel on layer 100 and a side front on layer 102 that share the
    ''' shoulder-to-bust-point curve. The waist reaches down to a finished length below the waist,
    ''' and the sheath dart and skirt routines finish the waist and skirt.
    ''' </summary>
    Friend Sub NineteenLateGownBodiceFront()
        'Christian Dior era bodice used for day
        '33, 36XX garment - 34 is with pannier
        Try

            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            ' The shared setting FinLength is overwritten with the rounded hip depth.
            ' NineteenLateGownBodiceBack reads it, so it must run after this routine.
            udtSetting.FinLength = CInt(udtSetting.HipDepth)
            ' The finished lengths are negative, below the waist. HipDepth 8.4 gives FinLength 8,
            ' and with CfWaistDepth 0.5, CInt(-8.5) is -8.
            FrontFinLength = CInt(-(udtSetting.FinLength + udtSetting.CfWaistDepth))
            BackFinLength = CInt(-(udtSetting.FinLength + udtSetting.CbWaistDepth))
            HemAllowance = udtSetting.SeamAll
            Depth = udtMeas.Cf / 3 * 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            FWDart = FHip - 0.75 - FWaist
            FWDart2 = 0

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            ' The same arc from the shoulder through a point 0.25 above the bust point is drawn on
            ' layers 100 and 102. Both pieces therefore get an identical edge.
            dpP0.X = FUDartPoint.X
            dpP0.Y = FUDartPoint.Y + 0.25

            AddArcBP(ShoulderPt, dpP0, FUDartPoint)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            dpP0.X = FUDartPoint.X
            dpP0.Y = FUDartPoint.Y + 0.25

            AddArcBP(ShoulderPt, dpP0, FUDartPoint)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            ' The side waist starts at the front hip less 0.75 (FHip 10 gives -9.25) and is swung
            ' by the negative side dart angle.
            dpP1.X = -(FHip - 0.75)
            dpP1.Y = 0
            LegLength = LINELENGTH(dpP1, FUDartPoint)
            LinePt(FUDartPoint, dpP1, LegLength, -SideDartAngle, FSideWaist)
            AddLineBP(FArmDepth, FSideWaist)
            ' The side front grainline starts 1 in from and 2 below the underarm and ends halfway
            ' down the finished length.
            dpP0.X = FArmDepth.X + 1
            dpP0.Y = FArmDepth.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = -(udtSetting.FinLength / 2)
            DrawGrainline(dpP0, dpP1)

            ' The routine returns to layer 100 so the dart and skirt lines join the front panel.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            HistoricSheathFrontDartsForWaist(SideDartAngle)
            HistoricSheathStraightSkirtForWaist(FUDartPoint, SideDartAngle, FSideWaist)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = -3
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            dpP0.X = FArmDepth.X + 1
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)
            ' Both layers are separated to a Y of 1.75 times the default finished length, rounded.
            ' 10 gives 17.5, which CInt turns into 18.
            dpP0.X = 0
            dpP0.Y = CInt(udtDefault.FinLength * 1.75)
            SeparatePieces(100, dpP0)
            dpP0.X = -5
            dpP0.Y = CInt(udtDefault.FinLength * 1.75)
            SeparatePieces(102, dpP0)
            Exit Sub
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Late gown back in three pieces: the back on layer 104, a centre panel on layer 105 and a
    ''' side back on layer 106. Two waist darts are spaced 3 apart, and the shoulder dart comes from
    ''' CalcBackShoulderDarts. HistoricNineteenLateGownSkirtBack continues the skirt below the
    ''' waist.
    ''' </summary>
    Friend Sub NineteenLateGownBodiceBack()
        'Christian Dior era bodice used for day
        '33, 36XX garment - 34 is with pannier

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        ' Uses udtSetting.FinLength as NineteenLateGownBodiceFront rounded and stored it.
        BackFinLength = -udtSetting.FinLength
        GetBackDartPoint(BUDartPoint, BLDartPoint)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        DrawNecklineBack(CInt(BackFinLength - udtSetting.CbWaistDepth), 104, colUBack)
        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        ' Half the hip-less-0.75 excess over the waist goes to each dart. BHip 10 and BWaist 7
        ' give (10 - 0.75 - 7) / 2 = 1.125, so each end is 0.5625 from its dart centre.
        BWDart = (BHip - 0.75 - BWaist) / 2

        WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
        WaistRightDart.Y = 0
        WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
        WaistLeftDart.Y = 0

        ' The second dart is centred 3 units right of the back dart point at the same width. Its
        ' apex is SideBUDartPoint, at the dart point's height.
        SideWaistLeftDart.X = BUDartPoint.X + 3 - (BWDart / 2)
        SideWaistLeftDart.Y = 0
        SideWaistRightDart.X = BUDartPoint.X + 3 + (BWDart / 2)
        SideWaistRightDart.Y = 0

        SideBUDartPoint.X = BUDartPoint.X + 3
        SideBUDartPoint.Y = BUDartPoint.Y
        ' After CalcBackArmDepth, the underarm X is set back to the chest width. Any X that call
        ' leaves is discarded.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        BArmDepth.X = -(gdBodyWidth - BChest)
        CalcBackShoulderDarts()
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        ' The back piece is bounded by the neck, the shoulder dart leg, the arc to the dart point
        ' and the left leg of the first waist dart.
        AddLineBP(gdpBNeckPt, gdpLeftBackDt)
        AddLineBP(gdpBShoulderDtPt, gdpLeftBackDt)
        AddLineBP(BUDartPoint, WaistLeftDart)

        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25

        AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)

        FilledCircleMarking(BUDartPoint)

        ' Notches point away from the dart: 0.25 left of the left end here, and 0.25 right of the
        ' right end on the centre panel.
        dpP0.X = WaistLeftDart.X - 0.25
        dpP0.Y = WaistLeftDart.Y

        DrawNotch(WaistLeftDart, dpP0)

        ' The centre panel uses the other shoulder dart leg, the upper armhole, the right leg of
        ' the first dart and the same arc to the dart point.
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        AddLineBP(gdpBShoulderDtPt, gdpRightBackDt)
        AddLineBP(ShoulderPt, gdpRightBackDt)
        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
        AddLineBP(BUDartPoint, WaistRightDart)

        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25

        AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)

        dpP0.X = WaistRightDart.X + 0.25
        dpP0.Y = WaistRightDart.Y
        DrawNotch(WaistRightDart, dpP0)

        dpP0.X = WaistRightDart.X + 1
        dpP0.Y = BArmDepth.Y
        dpP1.X = WaistRightDart.X + 1
        dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)
        ' The lines from ArmscyeTop to the second dart's legs are drawn on both 105 and 106, so
        ' the centre panel and the side back share that seam.
        AddLineBP(ArmscyeTop, SideBUDartPoint)
        AddLineBP(SideBUDartPoint, SideWaistLeftDart)
        FilledCircleMarking(ArmscyeTop)
        '106 SIDE BACK
        gActiveCAD.SetLayer(-1, 106)
        gActiveCAD.SetColor(-1, colUSSBack)
        AddLineBP(ArmscyeTop, SideBUDartPoint)
        AddLineBP(SideBUDartPoint, SideWaistRightDart)
        DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)

        AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = BArmDepth.X - 1
        dpP0.Y = BArmDepth.Y - 2
        dpP1.X = dpP0.X
        dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)

        ' The skirt below the waist is handed all dart ends, the side waist and the back hip.
        HistoricNineteenLateGownSkirtBack(BUDartPoint, SideBUDartPoint, WaistRightDart, WaistLeftDart, _
            SideWaistRightDart, SideWaistLeftDart, BSideWaist, BHip)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        dpP0.X = BUDartPoint.X + 1
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Back Center Panel"
        DrawText(dpP0, 105)
        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Side Back"
        DrawText(dpP0, 106)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(106, colUSSBack, True)

        ' The side back moves to X = -(FHip + 5), and the centre panel and back each go 5 further
        ' left. FHip 10 gives -15, -20 and -25 if dpP0.X is unchanged by the calls.
        dpP0.X = -(FHip + 5)
        dpP0.Y = CInt(udtDefault.FinLength * 1.75)
        SeparatePieces(106, dpP0)
        gdSideBackXOffset = dpP0.X

        dpP0.X = dpP0.X - 5
        SeparatePieces(105, dpP0)

        dpP0.X = dpP0.X - 5
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
        Exit Sub

    End Sub
End Module
