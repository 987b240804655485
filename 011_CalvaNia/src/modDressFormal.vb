''' <summary>
''' Drafts formal-dress bodice pieces on CAD layers: cowl front and back, off-shoulder front and
''' back, and two Asian-neckline fronts that each add an upper front panel. Each routine reads
''' measurements and settings into the shared module fields, works out dart, armhole and neck
''' points, draws lines and arcs, and then draws a second half. The fronts reflect X about the
''' center-front line x = 0, and the cowl back reflects about the center-back line x = -gdBodyWidth.
''' The fields carry values from one routine to the next: DressCowlBack reads BackFinLength, which
''' it never sets itself, and DressOffShoulderFront calls one of three back routines chosen by
''' udtStyle.BDarts. Globals such as gdFSideseamLength and gdFShLth pass seam lengths between the
''' front and back drafts.
''' </summary>
Module modDressFormal
    ''' <summary>
    ''' Starts at -1; DressOffShoulderBack passes it to GetLayer together with colLayerColor.
    ''' </summary>
    Dim iLayerNum As Integer = -1
    Dim NeckInt1 As Point2d
    Dim NeckInt2 As Point2d
    Dim CfWaistPt As Point2d
    Dim CfAtNeck As Double
    Dim SideFrontFinLength As Double
    Dim SideBackFinLength As Double
    Dim colLayerColor As System.Drawing.Color
    Dim BLDartPoint As Point2d
    Dim FLDartPoint As Point2d
    Dim BArmDepth As Point2d
    Dim BNeckPt As Point2d
    Dim FSideHem As Point2d
    Dim BSideHem As Point2d
    Dim FSideHip As Point2d
    Dim BSideHip As Point2d
    Dim BUDartPoint As Point2d
    Dim FArmDepth As Point2d
    Dim ArmscyeTop As Point2d
    Dim ArmscyeBottom As Point2d
    Dim ShoulderLeft As Point2d
    Dim ShoulderRight As Point2d
    Dim NeckPt As Point2d
    Dim ShoulderPt As Point2d
    Dim LArmMid As Point2d
    Dim UarmMid As Point2d
    Dim SideDartAngle As Double
    Dim SideDartCenter As Point2d
    Dim SideDartPt As Point2d
    Dim WaistDartPt As Point2d
    Dim WaistDartCenter As Point2d
    Dim SideTop As Point2d
    Dim SideBottom As Point2d
    Dim WaistLeftDart As Point2d
    Dim WaistRightDart As Point2d
    Dim BChest As Double
    Dim BSideWaist As Point2d
    ''' <summary>
    ''' Scratch points that the routines set field by field just before each use, for labels, arc
    ''' middle points and grainline ends.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim FChest As Double
    ''' <summary>
    ''' Most routines set this to two-thirds of udtMeas.Cf; for example, Cf = 15 gives 10.
    ''' </summary>
    Dim Depth As Double
    Dim FWaist As Double
    Dim FSideWaist As Point2d
    Dim FUDartPoint As Point2d
    Dim LegLength As Double
    Dim Int1 As Point2d
    Dim Int2 As Point2d
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim P5 As Point2d
    Dim P6 As Point2d
    Dim P7 As Point2d
    Dim FrontFinLength As Double
    Dim BackFinLength As Double
    Dim FHip As Double
    Dim BHip As Double
    Dim dAngle As Double
    Dim BustAdj As Double
    Dim BWaist As Double
    Dim HemAllowance As Double
    Dim BWDart As Double
    '----------------------------------------------------------------------
    '   DARTED OFF SHOULDER COWL
    '----------------------------------------------------------------------
    Friend Sub DressCowlFront()
        ' Any exception from the drafting calls goes to GeneralError with this routine's name, and
        ' none of the later drawing steps run.
        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            giFBodySide = 0

            ' GetEmpireFinLength is passed these same two fields again after the darts are
            ' calculated, and DrawNecklineFront uses FrontFinLength only after that second call.
            GetDressWaistLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)  'Adjustment for large cups
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth,
            SideDartCenter, SideDartPt)
            ' The angle is measured at the upper dart point, between the top and bottom side-dart
            ' points, and is then passed to the neckline drawing.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength,
                                FWaist, FHip, FSideWaist)
            GetEmpireFinLength(FrontFinLength, BackFinLength)
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            CalcCowlUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth,
                SideDartAngle, ArmscyeTop, ArmscyeBottom)
            DrawBustPt(BustAdj)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeBottom)
            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)
            AddLineBP(FArmDepth, FSideWaist)
            ' Kept globally so that DressCowlBack can pass this front side-seam length to
            ' CalcBackArmDepth.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            EmpireFrontWaistline()

            ' The label sits 6 units to the right of the front arm-depth point, at the height of
            ' the armhole top.
            dpP0.X = FArmDepth.X + 6
            dpP0.Y = ArmscyeTop.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            'DRAW THE FACING OF PANEL AS ADDITIONAL COMPONENT
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' The bust point and EmpireFrontWaistline run again after this flag changes, so each
            ' of them is drawn once per side.
            giFBodySide = 1

            DrawBustPt(BustAdj)

            Dim NeckPt2 As Point2d

            ' Neckline 21 lowers the mirrored neck point by 3. For any other value NeckPt2 keeps
            ' its default of (0, 0), because it is a fresh local.
            Select Case udtStyle.FNeckline
                Case 20
                    NeckPt2.X = -NeckPt.X
                    NeckPt2.Y = NeckPt.Y
                Case 21
                    NeckPt2.X = -NeckPt.X
                    NeckPt2.Y = NeckPt.Y - 3
            End Select
            Dim ShoulderPt2 As Point2d

            ShoulderPt2.X = -ShoulderPt.X
            ShoulderPt2.Y = ShoulderPt.Y

            ' Negates X to reflect the points across center front (x = 0). The points that are not
            ' negated here, such as ArmscyeTop, keep their first-half positions.
            ArmscyeBottom.X = -ArmscyeBottom.X
            FArmDepth.X = -FArmDepth.X
            FSideWaist.X = -FSideWaist.X
            WaistRightDart.X = -WaistRightDart.X
            WaistLeftDart.X = -WaistLeftDart.X
            WaistDartPt.X = -WaistDartPt.X
            WaistDartCenter.X = -WaistDartCenter.X
            FUDartPoint.X = -FUDartPoint.X
            UarmMid.X = -UarmMid.X
            LArmMid.X = -LArmMid.X

            DrawFrontShoulderLine(NeckPt2, ShoulderPt2,
                ShoulderRight, ShoulderLeft)

            ' The mirrored armhole is drawn with plain three-point arcs, not the armhole helpers,
            ' so it goes straight through the reflected points.
            AddArcBP(ShoulderPt2, UarmMid, ArmscyeBottom)
            AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
            FilledRectangleMarking(ArmscyeBottom)

            AddLineBP(FArmDepth, FSideWaist)

            EmpireFrontWaistline()
            ' The markings run between the original neck point and its mirror, so together they
            ' cover both halves of the front.
            DrawMarkings(NeckPt, NeckPt2)

            'DRAW THE GRAINLINE
            LegLength = gdFShLth
            ' P0 is found from NeckPt, a horizontal point one shoulder length away, and the angle
            ' at NeckPt to the shoulder. The shoulder length is gdFShLth, which
            ' DressOffShoulderFront sets.
            dpP1.X = NeckPt.X - LegLength
            dpP1.Y = NeckPt.Y
            dAngle = CalcAngle(NeckPt, dpP1, ShoulderPt)
            LinePt(NeckPt, dpP1, LegLength, -dAngle, P0)
            AddLineBP(P0, NeckPt)
            dpP0.X = -0.25
            ' The arc ends on center front at twice the facing width above the neck point. For
            ' example, a facing width of 1.5 puts the end 3 units higher.
            dpP0.Y = NeckPt.Y + udtSetting.FacingWidth * 2
            dpP1.X = 0
            dpP1.Y = NeckPt.Y + udtSetting.FacingWidth * 2
            AddArcBP(P0, dpP0, dpP1)

            ' On the mirrored side the horizontal reference and the arc's middle offset have their
            ' signs reversed (+LegLength and +0.25), so the curve bends the other way.
            dpP1.X = NeckPt2.X + LegLength
            dpP1.Y = NeckPt2.Y
            dAngle = CalcAngle(NeckPt2, dpP1, ShoulderPt2)
            LinePt(NeckPt2, dpP1, LegLength, -dAngle, P0)
            AddLineBP(P0, NeckPt2)
            dpP0.X = .25
            dpP0.Y = NeckPt2.Y + udtSetting.FacingWidth * 2
            dpP1.X = 0
            dpP1.Y = NeckPt2.Y + udtSetting.FacingWidth * 2
            AddArcBP(P0, dpP0, dpP1)

            ' The bias grainline spans the full front chest width, from +FChest/2 to -FChest/2, 6
            ' units above the side waist.
            dpP0.X = FChest / 2
            dpP0.Y = FSideWaist.Y + 6
            dpP1.X = -(FChest / 2)
            dpP1.Y = FSideWaist.Y + 6
            DrawBiasGrainline(dpP0, dpP1, gd45Angle)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            ' Reflects both global empire dart points across x = 0, the same axis used for the
            ' mirrored half above.
            gdpEmpireFRDart.X = -gdpEmpireFRDart.X
            gdpEmpireFLDart.X = -gdpEmpireFLDart.X

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Has no Try block, so an error here reaches the caller. BackFinLength is read at the side
    ''' waist but never set in this routine, so it holds whatever an earlier front routine left in
    ''' it.
    ''' </summary>
    Friend Sub DressCowlBack()

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        giBBodySide = 0

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        BWDart = GetBackDartWidth(BWaist, BHip)

        Depth = udtMeas.Cf / 3 * 2

        ' The side waist sits BHip - 0.75 in from the center-back line at x = -gdBodyWidth. For
        ' example, with gdBodyWidth = 10 and BHip = 7 it lands at -3.75.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        ' The back arm-depth point is one back chest width in from center back, at height Depth.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        Depth = udtMeas.Cf / 3 * 2

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' The front side-seam length stored by the front draft goes in here, so the back arm depth
        ' depends on the front having been drafted first.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75

        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ' Halfway between the shoulder and arm-depth heights, then moved by BChestLevel. For
        ' example, a shoulder at 16 and an arm depth at 10 give 13.
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel

        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        dpP0.X = -gdBodyWidth
        dpP0.Y = udtMeas.Cb / 2
        dpP1.X = -gdBodyWidth
        dpP1.Y = 0
        ' The angle is taken at the center-back waist point, between the center-back line (up to
        ' half of udtMeas.Cb) and the neck point. Only half of it is used to turn the armhole
        ' points.
        dAngle = CalcAngle(dpP0, dpP1, NeckPt)
        dAngle = dAngle / 2

        DrawBackShoulderLine(NeckPt, ShoulderPt)

        UarmMid.X = ShoulderPt.X - 0.25
        UarmMid.Y = ShoulderPt.Y - 0.75

        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = BackFinLength
        LegLength = LINELENGTH(BSideWaist, ArmscyeTop)
        ' ArmscyeTop is recomputed at the same distance from the side waist, turned by the half
        ' angle. BArmDepth gets the same treatment below.
        LinePt(BSideWaist, ArmscyeTop, LegLength, dAngle, ArmscyeTop)

        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)

        LegLength = LINELENGTH(BSideWaist, BArmDepth)
        LinePt(BSideWaist, BArmDepth, LegLength, dAngle, BArmDepth)

        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)

        AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BSideWaist.Y
        AddLineBP(dpP0, BSideWaist)
        ' This is the length of the back waistline from center back to the side waist, kept
        ' globally.
        gdBStWaistLen = LINELENGTH(dpP0, BSideWaist)

        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If
        giBBodySide = 1

        Dim NeckPt2 As Point2d

        Select Case udtStyle.BNeckline
            Case 8
                ' Reflects across x = -gdBodyWidth when X is not positive. For example, with
                ' gdBodyWidth = 10, X = -7 becomes -(10 - 7 + 10) = -13. For neckline values other
                ' than 8 or 9, NeckPt2 stays at (0, 0).
                NeckPt2.X = -(gdBodyWidth - Math.Abs(NeckPt.X) + gdBodyWidth)
                NeckPt2.Y = NeckPt.Y
            Case 9
                NeckPt2.X = -(gdBodyWidth - Math.Abs(NeckPt.X) + gdBodyWidth)
                NeckPt2.Y = NeckPt.Y - 3
        End Select
        Dim ShoulderPt2 As Point2d

        ShoulderPt2.X = -(gdBodyWidth - Math.Abs(ShoulderPt.X) + gdBodyWidth)
        ShoulderPt2.Y = ShoulderPt.Y

        BSideWaist.X = -(gdBodyWidth - Math.Abs(BSideWaist.X) + gdBodyWidth)
        BArmDepth.X = -(gdBodyWidth - Math.Abs(BArmDepth.X) + gdBodyWidth)

        ' Both waist-dart X values on the mirrored half are placed BTorsoDartPosition beyond
        ' center back, before SheathBackWaistDarts runs a second time.
        WaistLeftDart.X = -(gdBodyWidth + udtSetting.BTorsoDartPosition)
        WaistRightDart.X = -(gdBodyWidth + udtSetting.BTorsoDartPosition)

        UarmMid.X = -(gdBodyWidth - Math.Abs(UarmMid.X) + gdBodyWidth)
        ArmscyeTop.X = -(gdBodyWidth - Math.Abs(ArmscyeTop.X) + gdBodyWidth)

        DrawBackShoulderLine(NeckPt2, ShoulderPt2)
        DrawUpperBackArmhole(ShoulderPt2, UarmMid, ArmscyeTop)
        DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)

        AddLineBP(BArmDepth, BSideWaist)
        dpP0.X = -gdBodyWidth
        dpP0.Y = BSideWaist.Y
        AddLineBP(dpP0, BSideWaist)

        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If

        ' The hemline helper is given the two neck points, one from each half of the back.
        DrawHemline(NeckPt, NeckPt2)

        'DRAW THE GRAINLINE
        LegLength = gdFShLth
        ' The same grainline construction as the front, but here the horizontal reference starts
        ' at +LegLength for the first half and -LegLength for the mirrored one.
        dpP1.X = NeckPt.X + LegLength
        dpP1.Y = NeckPt.Y
        dAngle = CalcAngle(NeckPt, dpP1, ShoulderPt)
        LinePt(NeckPt, dpP1, LegLength, -dAngle, P0)
        AddLineBP(P0, NeckPt)

        dpP0.X = -gdBodyWidth
        dpP0.Y = NeckPt.Y
        DrawMarkings(NeckPt, dpP0)

        dpP0.X = -(gdBodyWidth - 0.25)
        dpP0.Y = NeckPt.Y + udtSetting.FacingWidth * 2
        dpP1.X = -gdBodyWidth
        dpP1.Y = NeckPt.Y + udtSetting.FacingWidth * 2
        AddArcBP(P0, dpP0, dpP1)

        dpP1.X = NeckPt2.X - LegLength
        dpP1.Y = NeckPt2.Y
        dAngle = CalcAngle(NeckPt2, dpP1, ShoulderPt2)

        LinePt(NeckPt2, dpP1, LegLength, -dAngle, P0)
        AddLineBP(P0, NeckPt2)

        dpP0.X = -gdBodyWidth
        dpP0.Y = NeckPt2.Y
        DrawMarkings(NeckPt2, dpP0)

        dpP0.X = -(gdBodyWidth + 0.25)
        dpP0.Y = NeckPt2.Y + udtSetting.FacingWidth * 2
        dpP1.X = -gdBodyWidth
        dpP1.Y = NeckPt2.Y + udtSetting.FacingWidth * 2

        AddArcBP(P0, dpP0, dpP1)

        dpP0.X = NeckPt.X
        dpP0.Y = 3
        dpP1.X = NeckPt2.X
        dpP1.Y = 3
        ' The back bias grainline runs at height 3 between the two neck X values, using the
        ' negative 45-degree angle.
        DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If

        ' The offset comes from GetSeparatePiecesBackOffset and is used for layer 104. Its X is
        ' kept in gdBackXOffset.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)

        gdBackXOffset = dpP0.X


    End Sub

    '''''' OFF SHOULDER CLASS
    Friend Sub DressOffShoulderFront()

        'UPPER FRONT SILHOUETTE
        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            giFBodySide = 0

            ' The skirt finished lengths are read first, and GetEmpireFinLength replaces them
            ' after the darts are calculated.
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
            SideBackFinLength)

            BustCupAdjustment(BustAdj)  'Adjustment for large cups
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            ' HemAllowance copies the all-round seam setting.
            HemAllowance = udtSetting.SeamAll
            Depth = udtMeas.Cf / 3 * 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth,
                SideDartCenter, SideDartPt)

            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength,
                FWaist, FHip, FSideWaist)

            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' Both empire-dart passes use the same arguments. The second one runs after the arm
            ' depth has been lowered by twice the bust adjustment.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2

            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength,
                FWaist, FHip, FSideWaist)

            GetEmpireFinLength(FrontFinLength, BackFinLength)

            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            FrontOffShoulderNeckline(BustAdj, NeckPt, ShoulderPt, FrontFinLength,
                100, colUFront)

            ArmscyeTop.X = gdpFShldPt.X + 0.375 - udtSetting.FChestWidth
            ' With udtMeas.Cf = 15, Depth is 10, so the base height is (15 - 10) / 2 + 10 = 12.5.
            ' The chest level and twice the bust adjustment are then added.
            ArmscyeTop.Y = (udtMeas.Cf - (Depth)) / 2 + Depth + udtSetting.FChestLevel +
                BustAdj * 2

            ' The middle point of the upper armhole comes from the shoulder and the armhole top
            ' with a 0.25 parameter. It is then lowered by 0.05 before the arc is drawn through
            ' it.
            Locate(ShoulderPt, ArmscyeTop, 0.25, UarmMid)
            UarmMid.Y = UarmMid.Y - 0.05

            LArmMid.X = FArmDepth.X + 0.25
            LArmMid.Y = FArmDepth.Y
            ' The shoulder length is stored globally, and the cowl routines use it as the leg
            ' length of their grainline.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            DrawBustPt(BustAdj)

            ' The middle point of the curved off-shoulder line comes from ShoulderPt and the
            ' global shoulder point, raised by 0.05. The arc then runs from NeckPt through it to
            ' ShoulderPt.
            Locate(ShoulderPt, gdpFShldPt, 0.25, P2)
            P2.Y = P2.Y + 0.05
            AddArcBP(NeckPt, P2, ShoulderPt)
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            DrawLowerFrontArmhole(ArmscyeTop, FArmDepth, LArmMid)
            ' The side waist is moved to the finished front length before the side seam is drawn.
            FSideWaist.Y = FrontFinLength
            DrawDressFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft,
                ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt,
                FArmDepth, FSideWaist)

            EmpireFrontWaistline()
            ' Stores the front waist measurement globally.
            gdFWaistLength = FWaist

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            If udtStyle.ULength = 2 Then
                BeltFront()
            End If

            ' The back draft runs inside this Try, chosen by the back-dart style, so any error in
            ' it is also reported under this routine's name.
            Select Case udtStyle.BDarts

                Case 6
                    DressOffShoulderArmscyePrincessBack()
                Case 5
                    DressOffShoulderPrincessBack()

                Case Else
                    DressOffShoulderBack()

            End Select

            ' The front label is drawn after the whole back draft, 3 units to the right of the
            ' front arm-depth point.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Reads its own waist lengths, then changes them through GetEmpireFinLength. It sets no layer
    ''' itself, but BackOffShoulderNeckline is given layer 104 and colUBack.
    ''' </summary>
    Friend Sub DressOffShoulderBack()

        giBBodySide = 0
        GetDressWaistLength(FrontFinLength, BackFinLength)

        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        HemAllowance = udtSetting.SeamAll
        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist,
            BHip, BSideWaist)

        GetEmpireFinLength(FrontFinLength, BackFinLength)

        If udtStyle.NumBTorsoDarts = 0 Then
            ' With no torso darts, the side waist sits one full back waist width in from center
            ' back. For example, gdBodyWidth = 10 and BWaist = 7 give -3.
            BSideWaist.X = -(gdBodyWidth - BWaist)
        End If

        ' The back arm depth is built from the front side-seam length that the front draft stored.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        BackOffShoulderNeckline(NeckPt, ShoulderPt, BackFinLength,
            104, colUBack)

        GetLayer(iLayerNum, colLayerColor, 2)

        UarmMid.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
        UarmMid.Y = gdpBShldPt.Y - 0.75 + udtSetting.BChestLevel - udtSetting.Armdrop

        ArmscyeTop.X = UarmMid.X - 0.01
        ' The armhole top is halfway between the global back shoulder height and the arm depth,
        ' plus BChestLevel.
        ArmscyeTop.Y = gdpBShldPt.Y - (gdpBShldPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel

        ' The off-shoulder curve is built the same way as the front: a middle point found from
        ' ShoulderPt and the global shoulder point, raised by 0.05.
        Locate(ShoulderPt, gdpBShldPt, 0.25, P2)
        P2.Y = P2.Y + 0.05

        AddArcBP(NeckPt, P2, ShoulderPt)

        Locate(ShoulderPt, ArmscyeTop, 0.25, UarmMid)
        UarmMid.Y = UarmMid.Y - 0.05

        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)

        ' The lower armhole's middle point is 0.25 below the armhole top.
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)
        AddLineBP(BArmDepth, BSideWaist)

        EmpireBackWaistline()

        gdBWaistLength = BWaist

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        If udtStyle.ULength = 2 Then
            BeltBack()
        End If

        ' The back label is placed 2 units in from center back, at height Depth, before the piece
        ' is separated.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)

        gdBackXOffset = dpP0.X

    End Sub

    '******************************************************************
    '************************'ASIAN NECKLINE CLASS*********************
    '******************************************************************
    Friend Sub DressAsianFront()

        Try
            ' The first half is drawn with side flag 0. After GetFrontLowerArmholePoint, the
            ' points are reflected for side 1.
            giFBodySide = 0
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
            SideBackFinLength)
            BustCupAdjustment(BustAdj)   'Adjustment for large cups
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            HemAllowance = udtSetting.SeamAll
            Depth = udtMeas.Cf / 3 * 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth,
                SideDartCenter, SideDartPt)
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength,
                FWaist, FHip, FSideWaist)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2

            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength,
                FWaist, FHip, FSideWaist)

            GetEmpireFinLength(FrontFinLength, BackFinLength)
            ' The neckline routine receives the side-dart angle and both empire lengths before the
            ' front outline is drawn.
            AsianSheathNecklines(SideDartAngle, FrontFinLength, BackFinLength, BustAdj)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            DrawBustPt(BustAdj)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            DrawLowerFrontArmhole(ArmscyeTop, FArmDepth, LArmMid)

            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft,
                ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt,
                FArmDepth, FSideWaist)

            DrawDressFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            EmpireFrontWaistline()

            dpP0.X = -3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            'DRAW MIRRORED FACING
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            giFBodySide = 1

            DrawBustPt(BustAdj)

            ' The lower armhole points are refreshed just before they are negated for the mirrored
            ' facing.
            GetFrontLowerArmholePoint(ArmscyeTop, FArmDepth, LArmMid)

            ArmscyeTop.X = -ArmscyeTop.X
            FArmDepth.X = -FArmDepth.X
            SideTop.X = -SideTop.X
            SideBottom.X = -SideBottom.X
            SideDartPt.X = -SideDartPt.X
            SideDartCenter.X = -SideDartCenter.X
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X
            UarmMid.X = -UarmMid.X
            LArmMid.X = -LArmMid.X

            ' The center-front neck height is udtMeas.Cf less the neck depth setting plus twice
            ' the bust adjustment. For example, 15 - 3 + 0.25 gives 12.25.
            CfAtNeck = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2
            dpP0.X = 0
            dpP0.Y = CfAtNeck
            ' A straight line from center front at neck height to the mirrored armhole top forms
            ' the top edge of this facing. A filled rectangle then marks the armhole top.
            AddLineBP(dpP0, ArmscyeTop)
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            FilledRectangleMarking(ArmscyeTop)
            DrawDressFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            ' The mirrored dart call is given the global front neck point, not NeckPt.
            DrawFrontUpperDarts(gdpFNeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft,
                ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt,
                FArmDepth, FSideWaist)

            EmpireFrontWaistline()
            gdFWaistLength = FWaist

            'DRAW UPPER FRONT PANEL
            gActiveCAD.SetLayer(-1, 131)
            ' The upper panel goes on its own layer, 131, with its own color.
            gActiveCAD.SetColor(-1, colYFront)

            NeckPt.X = -gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = -gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' The two neck arcs meet 0.6875 plus FNeckWidth inside the mirrored neck point, and
            ' 0.8125 plus FNeckHeight above the center-front neck height. For example, neck X 3
            ' with width 0.5 puts the join at X 1.8125.
            dpP0.X = NeckPt.X - 0.6875 - udtSetting.FNeckWidth
            dpP0.Y = CfAtNeck + 0.8125 + udtSetting.FNeckHeight
            dpP1.X = NeckPt.X - 0.25
            dpP1.Y = CfAtNeck + 1.75
            AddArcBP(dpP0, dpP1, NeckPt)
            LegLength = LENGTHOFARC(dpP0, dpP1, NeckPt)

            dpP0.X = 0
            dpP0.Y = CfAtNeck
            dpP1.X = 0.25
            dpP1.Y = CfAtNeck
            dpP2.X = NeckPt.X - 0.6875 - udtSetting.FNeckWidth
            dpP2.Y = CfAtNeck + 0.8125 + udtSetting.FNeckHeight
            AddArcBP(dpP0, dpP1, dpP2)
            ' The stored front neck length is the sum of both arc lengths: the one from center
            ' front to the join, and the one from the join to the neck point.
            gdFNeckLength = LENGTHOFARC(dpP0, dpP1, dpP2) + LegLength

            CfAtNeck = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2
            dpP0.X = 0
            dpP0.Y = CfAtNeck
            AddLineBP(dpP0, ArmscyeTop)
            NeckPt.X = -gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = -gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' The panel is closed by a shoulder line and an arc through UarmMid to the mirrored
            ' armhole top, which meets the center-front line drawn just above.
            AddLineBP(NeckPt, ShoulderPt)
            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)

            dpP0.X = 3
            dpP0.Y = CfAtNeck + 2
            gsPieceName = "Upper Front"
            DrawText(dpP0, 131)

            ' Layers 100 and 131 each get their own seam pass, but only when a seam allowance is
            ' set.
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)

            If udtStyle.ULength = 2 Then
                BeltFront()
            End If
            ' The upper panel is separated with a fixed offset of (0, 4), not one computed the way
            ' the back offset is.
            dpP0.X = 0
            dpP0.Y = 4
            SeparatePieces(131, dpP0)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    '******************************************************************
    '************************'ASIAN WAIST NECKLINE CLASS***************
    '******************************************************************
    'This routine take the neckline from asian sheath neck routines
    'and includes the dart as style of asian commoner dress
    Friend Sub DressAsianWaistFront()

        ' This is the Asian front again, except that the side waist is found by turning a waist
        ' reference point about the upper dart point instead of drawing the dress side seam.
        Try
            giFBodySide = 0
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
            SideBackFinLength)
            BustCupAdjustment(BustAdj)   'Adjustment for large cups
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            HemAllowance = udtSetting.SeamAll
            Depth = udtMeas.Cf / 3 * 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth,
                SideDartCenter, SideDartPt)
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength,
                FWaist, FHip, FSideWaist)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2

            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength,
                FWaist, FHip, FSideWaist)

            GetEmpireFinLength(FrontFinLength, BackFinLength)
            AsianSheathNecklines(SideDartAngle, FrontFinLength, BackFinLength, BustAdj)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' Depth is set again here, with the same formula used at the top of the routine.
            Depth = udtMeas.Cf / 3 * 2
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            DrawBustPt(BustAdj)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            DrawLowerFrontArmhole(ArmscyeTop, FArmDepth, LArmMid)

            ' WaistFit 1 or 3 puts the reference 0.75 inside the front hip width. For example,
            ' FHip = 9 gives -8.25. WaistFit 2 puts it straight below the arm depth. Any other
            ' value leaves dpP1 as the module field last held it.
            Select Case udtStyle.WaistFit
                Case 1, 3
                    dpP1.X = -(FHip - 0.75)
                    dpP1.Y = 0
                Case 2
                    dpP1.X = FArmDepth.X
                    dpP1.Y = 0

            End Select

            LegLength = LINELENGTH(dpP1, FUDartPoint)
            ' The side waist is placed at the reference point's distance from the upper dart
            ' point, turned by the negated side-dart angle.
            LinePt(FUDartPoint, dpP1, LegLength, -SideDartAngle, FSideWaist)
            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            EmpireFrontWaistline()

            dpP0.X = -3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            giFBodySide = 1
            DrawBustPt(BustAdj)

            ArmscyeTop.X = -ArmscyeTop.X
            FArmDepth.X = -FArmDepth.X
            SideTop.X = -SideTop.X
            SideBottom.X = -SideBottom.X
            SideDartPt.X = -SideDartPt.X
            SideDartCenter.X = -SideDartCenter.X
            FSideWaist.X = -FSideWaist.X
            FUDartPoint.X = -FUDartPoint.X
            UarmMid.X = -UarmMid.X
            LArmMid.X = -LArmMid.X

            CfAtNeck = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2
            dpP0.X = 0
            dpP0.Y = CfAtNeck
            AddLineBP(dpP0, ArmscyeTop)
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            FilledRectangleMarking(ArmscyeTop)

            Select Case udtStyle.WaistFit
                Case 1, 3
                    ' On the mirrored half the hip reference is positive and the turn uses the
                    ' positive dart angle, matching the reflected points.
                    dpP1.X = FHip - 0.75
                    dpP1.Y = 0
                Case 2
                    dpP1.X = FArmDepth.X
                    dpP1.Y = 0
            End Select
            LegLength = LINELENGTH(dpP1, FUDartPoint)
            LinePt(FUDartPoint, dpP1, LegLength, SideDartAngle, FSideWaist)
            AddLineBP(FArmDepth, FSideWaist)
            EmpireFrontWaistline()

            'DRAW UPPER FRONT PANEL
            gActiveCAD.SetLayer(-1, 131)
            gActiveCAD.SetColor(-1, colYFront)

            NeckPt.X = -gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = -gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            dpP0.X = NeckPt.X - 0.6875 - udtSetting.FNeckWidth
            dpP0.Y = CfAtNeck + 0.8125 + udtSetting.FNeckHeight
            dpP1.X = NeckPt.X - 0.25
            dpP1.Y = CfAtNeck + 1.75
            AddArcBP(dpP0, dpP1, NeckPt)
            LegLength = LENGTHOFARC(dpP0, dpP1, NeckPt)

            dpP0.X = 0
            dpP0.Y = CfAtNeck
            dpP1.X = 0.25
            dpP1.Y = CfAtNeck
            dpP2.X = NeckPt.X - 0.6875 - udtSetting.FNeckWidth
            dpP2.Y = CfAtNeck + 0.8125 + udtSetting.FNeckHeight
            AddArcBP(dpP0, dpP1, dpP2)
            gdFNeckLength = LENGTHOFARC(dpP0, dpP1, dpP2) + LegLength

            CfAtNeck = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2
            dpP0.X = 0
            dpP0.Y = CfAtNeck
            AddLineBP(dpP0, ArmscyeTop)
            NeckPt.X = -gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = -gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            AddLineBP(NeckPt, ShoulderPt)
            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)

            dpP0.X = 3
            dpP0.Y = CfAtNeck + 2
            gsPieceName = "Upper Front"
            DrawText(dpP0, 131)

            ' As in DressAsianFront, the front and the upper panel get separate seam passes, but
            ' this routine draws no belt.
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)
            dpP0.X = 0
            dpP0.Y = 4
            SeparatePieces(131, dpP0)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
End Module
