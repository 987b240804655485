' Drafts bodice and skirt pattern pieces for several seventeenth-century gown styles, a mantua and
' a stomacher, by computing 2-D points from body measurements (udtMeas) and style settings
' (udtSetting) and drawing lines, arcs, markings and labels onto numbered CAD layers. Styles are
' split into front and back routines, plus a standalone stomacher, and these share the
' module-level point fields and several globals. The front routine runs first: it records
' gdFSideseamLength and leaves FArmDepth and FSideWaist, which the back routine uses to match
' side-seam length and to align and merge pieces across layers. A typical routine fetches
' measurements through the Get helpers and builds neckline, shoulder and armhole points. It then
' rotates or shifts those points for the style, draws and labels each piece on its own layer, adds
' seam allowance when SeamAll is positive, and in many cases moves layers apart with
' SeparatePieces, keeping the offsets in globals.
Option Strict Off
Option Explicit On
Module modSeventeenStyles
    ''' <summary>
    ''' Every point and measurement below is a module-level field shared by all routines. No routine
    ''' resets them as a group, so a field a routine does not assign still holds what an earlier
    ''' routine left. This is how back routines read FArmDepth, FSideWaist and BustAdj set by a
    ''' front routine.
    ''' </summary>
    Dim CfHem As modStructures.Point2d
    Dim CbHem As modStructures.Point2d
    Dim BYokePt As modStructures.Point2d
    Dim FMidHip As modStructures.Point2d
    Dim BMidHip As modStructures.Point2d
    Dim BSideHip As modStructures.Point2d
    Dim CbWaistPt As modStructures.Point2d
    Dim CfWaistPt As modStructures.Point2d
    Dim FLDartPoint As modStructures.Point2d
    Dim FSideHem As modStructures.Point2d
    ''' <summary>
    ''' Set only in SeventeenMidGownBack, as the centre-back length less the BNeckDepth setting.
    ''' </summary>
    Dim CbAtNeck As Double
    Dim FShoulderRight As modStructures.Point2d
    Dim FShoulderLeft As modStructures.Point2d
    Dim CfNeckPt As modStructures.Point2d
    Dim CbNeckPt As modStructures.Point2d
    Dim BSideHem As modStructures.Point2d
    Dim BArmscyeTop As modStructures.Point2d
    ' --------------------------------------------------------------

    Private SideFrontFinLength As Double
    Dim BLDartPoint As modStructures.Point2d
    Dim FUDartPoint As modStructures.Point2d
    Dim FHip As Double
    Dim BArmDepth As modStructures.Point2d
    Dim dpP0 As modStructures.Point2d
    Dim NeckInt1 As modStructures.Point2d
    Dim NeckInt2 As modStructures.Point2d
    Dim OldShoulderPt As modStructures.Point2d
    Dim BackFinLength As Double
    Dim dpP1 As modStructures.Point2d
    Dim BUDartPoint As modStructures.Point2d
    Dim UarmMid As modStructures.Point2d
    Dim ArmscyeTop As modStructures.Point2d
    Dim FSideHip As modStructures.Point2d
    Dim BNeckPt As modStructures.Point2d
    Dim MidFStyleline As modStructures.Point2d
    Dim MidBStyleline As modStructures.Point2d
    Dim MidBWaist As modStructures.Point2d
    Dim MidFWaist As modStructures.Point2d
    Dim MidWaist As modStructures.Point2d
    Dim MidSideTop As modStructures.Point2d
    Dim MidSideBottom As modStructures.Point2d
    Dim DartPt As modStructures.Point2d
    Dim SideDartAngle As Double
    Dim FArmDepth As modStructures.Point2d
    Dim ArmscyeBottom As modStructures.Point2d
    Dim ShoulderLeft As modStructures.Point2d
    Dim ShoulderRight As modStructures.Point2d
    Dim NeckPt As modStructures.Point2d
    Dim ShoulderPt As modStructures.Point2d
    Dim WaistRightDart As modStructures.Point2d
    Dim WaistLeftDart As modStructures.Point2d
    Dim LArmMid As modStructures.Point2d

    Dim SideTop As modStructures.Point2d
    Dim SideBottom As modStructures.Point2d
    Dim BSideWaist As modStructures.Point2d
    Dim SideDartCenter As modStructures.Point2d
    Dim SideDartPt As modStructures.Point2d

    Dim FWDart As Double
    Dim BHip As Double

    Dim dpP2 As modStructures.Point2d
    ' ------------------

    Dim FChest As Double
    Dim HemAllowance As Double
    Dim FSw As Double
    Dim Depth As Double
    Dim Chest As Double
    Dim BChest As Double
    Dim FWaist As Double
    Dim FSideWaist As modStructures.Point2d
    Dim P0 As modStructures.Point2d
    Dim P1 As modStructures.Point2d
    Dim P2 As modStructures.Point2d
    Dim P3 As modStructures.Point2d
    Dim P4 As modStructures.Point2d
    Dim P5 As modStructures.Point2d
    Dim LegLength As Double
    Dim FrontFinLength As Double
    Dim SideFUDartPoint As modStructures.Point2d
    Dim SideBUDartPoint As modStructures.Point2d
    Dim SideWaistRightDart As modStructures.Point2d
    Dim SideWaistLeftDart As modStructures.Point2d
    Dim Int1 As modStructures.Point2d
    Dim BWDart As Double
    Dim BustAdj As Double
    Dim BWaist As Double


    ''' <summary>
    ''' Draws the early gown stomacher on layer 101 and the front on layer 100; the front's centre
    ''' edge overlaps the stomacher's side edge from the neck corner down to P0. It adds no seam
    ''' allowance itself: SeventeenEarlyGownBack adds seams to layers 100 and 101 after merging the
    ''' side back onto layer 100, so this routine runs first. Errors are caught and reported through
    ''' GeneralError with this routine's name.
    ''' </summary>
    Friend Sub SeventeenEarlyGownFront()

        Dim armR As Double : armR = 0
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)

            ' Depth starts at two thirds of the centre-front length, but subtracting armR - 0.375
            ' cancels the Cf term, leaving Cb / 2 - 0.625. Example: Cf 15 and Cb 16 give Depth 10,
            ' armR 3 and a final Depth of 7.375.
            Depth = udtMeas.Cf / 3 * 2  ' depth of front at front of armhole
            armR = Depth + 1 - udtMeas.Cb / 2 ' radius of upper armhole
            Depth = Depth - (armR - 0.375)

            ' dpP0 is the chest corner at the adjusted depth and dpP1 the hip width at the waist
            ' level. Locate writes into FArmDepth the point Armdrop from dpP0 toward dpP1, so the
            ' side seam starts on the chest-to-hip slant; that point is then raised 0.5.
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + 0.5

            ' The side waist sits the front waist width left of centre front (X = 0), at the
            ' height given by FrontFinLength.
            FSideWaist.X = -FWaist
            FSideWaist.Y = FrontFinLength

            ' Centre-front neck is 2 above the bust dart point's height; the centre-front waist
            ' point is a fixed 6 below Y = 0 here, not taken from a setting.
            CfNeckPt.X = 0
            CfNeckPt.Y = FUDartPoint.Y + 2
            CfWaistPt.X = 0
            CfWaistPt.Y = -6

            ' CalcNeckline and CalcNeckShoulderPoints are called first. CalcFrontShoulderPt then
            ' writes NeckPt and ShoulderPt, and CalcFrontArmhole fills the armhole points from
            ' FArmDepth.
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            gActiveCAD.SetLayer(-1, 101)
            gActiveCAD.SetColor(-1, colUCFront)

            ' The centre-front line and the place-on-fold label at the origin go on the stomacher
            ' layer.
            DrawCF(CfNeckPt, CfWaistPt)
            dpP0.X = 0
            dpP0.Y = 0
            DrawPlaceOnFoldText(dpP0, gdRAngle)

            ' With seam allowance on, DrawMarkings extends the centre-front marking SeamAll past
            ' the neck end and past the waist end.
            If udtSetting.SeamAll > 0 Then
                dpP0.X = CfNeckPt.X
                dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll
                DrawMarkings(CfNeckPt, dpP0)
                dpP0.X = CfWaistPt.X
                dpP0.Y = CfWaistPt.Y - udtSetting.SeamAll
                DrawMarkings(dpP0, CfWaistPt)
            End If

            ' The stomacher's top edge runs along the neck level from centre front to a corner 2
            ' left of NeckPt's X.
            dpP0.X = NeckPt.X - 2
            dpP0.Y = CfNeckPt.Y
            AddLineBP(CfNeckPt, dpP0)
            CircleMarking(dpP0)

            ' LegLength is the stomacher's top width. Its waist corner sits a third of that in
            ' from centre front at Y = -4, and the arc through (-(L/3 - 0.05), -4.25) rounds the
            ' bottom into CfWaistPt. Example: NeckPt.X -4 puts the corner at -6, LegLength 6,
            ' waist corner (-2, -4), arc control (-1.95, -4.25).
            LegLength = LINELENGTH(dpP0, CfNeckPt)
            dpP0.X = -(LegLength / 3)
            dpP0.Y = -4
            dpP1.X = -(LegLength / 3 - 0.05)
            dpP1.Y = -4.25
            AddArcBP(dpP0, dpP1, CfWaistPt)
            dpP0.X = NeckPt.X - 2
            dpP0.Y = CfNeckPt.Y
            dpP1.X = -(LegLength / 3)
            dpP1.Y = -4
            AddLineBP(dpP0, dpP1)


            ' P0 is 2 from the waist corner toward the neck corner on the stomacher's side edge;
            ' it is circled and reused as the end of the front's centre edge and of its waist arc.
            dpP0.X = NeckPt.X - 2
            dpP0.Y = CfNeckPt.Y
            dpP1.X = -(LegLength / 3)
            dpP1.Y = -4
            Locate(dpP1, dpP0, 2, P0)
            CircleMarking(P0)


            dpP0.X = -3
            dpP0.Y = CfNeckPt.Y - 2
            gsPieceName = "Stomacher"
            DrawText(dpP0, 101)

            ' Back on the front layer, the centre edge runs from NeckPt to the stomacher's neck
            ' corner and then down the same slant to P0.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            dpP0.X = NeckPt.X - 2
            dpP0.Y = CfNeckPt.Y
            AddLineBP(NeckPt, dpP0)
            CircleMarking(dpP0)
            AddLineBP(dpP0, P0)
            CircleMarking(P0)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            ' Vertical grainline at FArmDepth.X, kept 1 inside the armhole level and the waist
            ' level.
            dpP0.X = FArmDepth.X
            dpP0.Y = FArmDepth.Y - 1
            dpP1.X = FArmDepth.X
            dpP1.Y = FSideWaist.Y + 1
            DrawGrainline(dpP0, dpP1)
            ' The front waist is an arc from the side waist, through a control point 0.25 to its
            ' right, to P0 on the stomacher edge.
            dpP0.X = FSideWaist.X + 0.25
            dpP0.Y = FSideWaist.Y
            AddArcBP(FSideWaist, dpP0, P0)
            ' gdFSideseamLength is the straight FArmDepth-to-FSideWaist distance; the back
            ' routines here read it to match the back side seam. gdpFSideWaist.X is also published
            ' as a global.
            gdpFSideWaist.X = FSideWaist.X
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)


            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the early gown back (layer 104) and side back (layer 105), then aligns the side back
    ''' to the front's side seam and merges it into front layer 100. It relies on FArmDepth,
    ''' FSideWaist and gdFSideseamLength left by SeventeenEarlyGownFront, and completes that front
    ''' by adding seams to layers 100 and 101. It has no local error handler, so exceptions reach
    ''' the caller.
    ''' </summary>
    Friend Sub SeventeenEarlyGownBack()

        Dim Radius As Double : Radius = 0

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        BackFinLength = 0
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        ' Back depth is two thirds of Cf without the armhole adjustment the front applies. Back X
        ' values count from centre back at X = -gdBodyWidth: gdBodyWidth 20 and BChest 9 give
        ' BArmDepth.X -11.
        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' The side waist here uses the hip width less 0.75, not the waist width.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        DrawNecklineBack(BackFinLength, 104, colUBack)

        ' Layer and colour are set again after DrawNecklineBack, so later drawing lands on layer
        ' 104 whatever that call left active.
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)


        ' BArmDepth is placed gdFSideseamLength from BSideWaist along the side seam, so the back
        ' side seam matches the front. This happens before Blousing lowers BSideWaist, so the
        ' match does not see that drop.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ' The back shoulder is given the front shoulder length gdFShLth along the back
        ' neck-to-shoulder direction.
        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        DrawBackShoulderLine(NeckPt, ShoulderPt)

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        CalcBackArmscyePrincessDarts(ArmscyeTop, ArmscyeBottom)

        ' dpP1 is a control point just off BUDartPoint. The back's and side back's princess seams
        ' are both arcs through it ending at BUDartPoint.
        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25

        ' LegLength and Radius are the two princess arc lengths. Both ends are placed at their
        ' average, (LegLength + Radius) / 2, along the arc so the two seams come out equal; for
        ' example, 4 and 3 give 3.5.
        LegLength = LENGTHOFARC(ArmscyeTop, dpP1, BUDartPoint)
        Radius = LENGTHOFARC(ArmscyeBottom, dpP1, BUDartPoint)

        LocatePtArc(BUDartPoint, dpP1, ArmscyeTop, LegLength - (LegLength - Radius) / 2, ArmscyeTop)
        LocatePtArc(BUDartPoint, dpP1, ArmscyeBottom, LegLength - (LegLength - Radius) / 2, ArmscyeBottom)

        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)

        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)

        ' The label sits 1 inside centre back at the armhole-depth height.
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        ' The side back goes on layer 105 as the lower armhole plus its own princess arc through
        ' the same control point.
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        DrawLowerBackArmhole(ArmscyeBottom, BArmDepth, LArmMid)
        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(ArmscyeBottom, dpP1, BUDartPoint)

        'Two Part Back Lining
        EmpirePrincessBackWaistline()
        ' AlignPieces moves layer 105 using the back side-seam ends and the front's FArmDepth and
        ' FSideWaist. ChangeLayers then puts that layer on front layer 100, so the seams added to
        ' 100 below cover it.
        AlignPieces(105, BArmDepth, BSideWaist, FArmDepth, FSideWaist)
        ChangeLayers(105, 100, colUFront)


        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, True)

        ' The stomacher moves right 5 and up 3 and the back left 5; the X left in dpP0 is stored
        ' in gdBackXOffset.
        dpP0.X = 5
        dpP0.Y = 3
        SeparatePieces(101, dpP0)
        dpP0.X = -5
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Draws the mid gown side front on layer 102. It computes bodice points, rotates armhole, side
    ''' and shoulder points about the bust dart point by the side-dart angle, and draws the princess
    ''' seam and side seam. The skirt comes from SheathSidePrincessFlaredSkirtFront. Errors are
    ''' reported through GeneralError.
    ''' </summary>
    Friend Sub SeventeenMidGownFront()

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            ' FWDart is the front waist dart width derived from the waist and hip values.
            FWDart = GetFrontDartWidth(FWaist, FHip)

            ' Both fin lengths are the negated FinLength setting, so the hem lies that far below Y
            ' = 0.
            FrontFinLength = -udtSetting.FinLength
            BackFinLength = -udtSetting.FinLength
            Depth = udtMeas.Cf / 3 * 2

            Chest = udtMeas.FWidth / 2 + gdDesignEase - 0.25 + udtSetting.FChestWidth 'calculate front 1/2 chest to the design ease

            ' CalcSheathSideBustDart writes the side dart ends, FSideWaist and FArmDepth.
            ' SideDartAngle is the angle at FUDartPoint between SideTop and SideBottom, and it
            ' drives every rotation below.
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)


            ' For example, BustAdj 0.25 raises the arm depth by 0.5.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2 ' Modified to determine armhole depth based on a givin bust cup


            ' Only X is reset; FSideWaist.Y keeps the value CalcSheathSideBustDart wrote.
            FSideWaist.X = -FWaist

            ' The waist dart is FWDart wide, centred under the bust point on Y = 0: FUDartPoint.X
            ' -3.5 and FWDart 1 put the legs at -3 and -4.
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0

            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' The shoulder dart point is half the shoulder length plus ShoulderDartPos from
            ' NeckPt: a 5 shoulder with ShoulderDartPos 0.5 puts ShoulderRight 3 from NeckPt.
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            'Rotate Pieces for Princess Lines
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            ' Each LinePt call is passed the point's current distance from FUDartPoint with
            ' SideDartAngle, so the point is turned about FUDartPoint at that distance. The turned
            ' armhole point goes into ArmscyeBottom and is copied into ArmscyeTop, so both
            ' princess ends share it.
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y
            'upperarm line and shoulder line
            LegLength = LINELENGTH(FUDartPoint, UarmMid)
            LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            ' The turned shoulder dart point lands in ShoulderLeft, which Locate then puts
            ' gdFShLth from ShoulderPt. gdFShLth is re-measured from the drawn line afterward so
            ' later reads match what was drawn.
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
            Locate(ShoulderPt, ShoulderLeft, gdFShLth, ShoulderLeft)


            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            AddLineBP(ShoulderLeft, ShoulderPt)
            gdFShLth = LINELENGTH(ShoulderLeft, ShoulderPt)
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)

            ' P0 and P1 are 2 from the bust point toward ShoulderLeft and toward the left dart
            ' leg; P2, at 1.75 toward the leg, is the arc control. The princess seam therefore
            ' turns short of the bust point.
            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            AddLineBP(ShoulderLeft, P0)
            AddLineBP(WaistLeftDart, P1)
            AddArcBP(P0, P2, P1)

            ' The side-seam length is published for the back routine before the seam itself is
            ' drawn.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            AddLineBP(FArmDepth, FSideWaist)

            ' Vertical grainline 1 right of the side waist, from arm-depth level to 3 above the
            ' hem.
            dpP0.X = FSideWaist.X + 1
            dpP0.Y = FArmDepth.Y
            dpP1.X = dpP0.X
            dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            'rotate the waist line for the darts
            SheathSidePrincessFlaredSkirtFront(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)


            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)


            ' Only layer 102 gets seams here.
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Draws the mid gown back (layer 104) and side back (layer 105), splitting a waist dart
    ''' between them along the princess seam, with a skirt from DrawSheathPrincessBackSkirt. It
    ''' reads gdFSideseamLength from the front routine to set the back arm depth. There is no local
    ''' error handler.
    ''' </summary>
    Friend Sub SeventeenMidGownBack()

        Dim Radius As Double : Radius = 0

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        BWDart = GetBackDartWidth(BWaist, BHip)
        CbAtNeck = udtMeas.Cb - (udtSetting.BNeckDepth)
        BackFinLength = -udtSetting.FinLength
        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = 0
        ' Dart legs are BWDart apart, centred on BUDartPoint.X at the waist line.
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0

        DrawNecklineBack(BackFinLength, 104, colUBack)
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y

        ' CalcBackArmDepth is given the front side-seam length and BSideWaist and writes
        ' BArmDepth.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        CalcBackArmscyePrincessDarts(ArmscyeTop, ArmscyeBottom)
        AddLineBP(NeckPt, ShoulderPt)

        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25

        LegLength = LENGTHOFARC(ArmscyeTop, dpP1, BUDartPoint)
        Radius = LENGTHOFARC(ArmscyeBottom, dpP1, BUDartPoint)

        ' The same averaging as the early back places both princess ends (LegLength + Radius) / 2
        ' along their arcs.
        LocatePtArc(BUDartPoint, dpP1, ArmscyeTop, LegLength - (LegLength - Radius) / 2, ArmscyeTop)
        LocatePtArc(BUDartPoint, dpP1, ArmscyeBottom, LegLength - (LegLength - Radius) / 2, ArmscyeBottom)

        ' UarmMid is replaced by a fixed offset from ShoulderPt (0.125 left, 0.75 down) before the
        ' upper armhole is drawn.
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75

        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)

        ' The back's princess edge is the arc to BUDartPoint followed by the left dart leg to the
        ' waist, notched 0.25 outward.
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        AddLineBP(BUDartPoint, WaistLeftDart)
        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistLeftDart.X - 0.25
        dpP0.Y = WaistLeftDart.Y
        DrawNotch(WaistLeftDart, dpP0)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        DrawLowerBackArmhole(ArmscyeBottom, BArmDepth, LArmMid)

        ' The side back repeats the arc with the same control point, then the right dart leg
        ' notched 0.25 to the right, so the pieces meet along the two dart legs.
        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(ArmscyeBottom, dpP1, BUDartPoint)

        ' Add dart
        AddLineBP(BUDartPoint, WaistRightDart)
        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistRightDart.X + 0.25
        dpP0.Y = WaistRightDart.Y
        DrawNotch(WaistRightDart, dpP0)

        ' Draw Waist Line
        AddLineBP(BArmDepth, BSideWaist)
        ' Grainline 2 left of BArmDepth, running down to 3 above the hem.
        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)

        DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth

        gsPieceName = "Back"
        DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1

        gsPieceName = "Side Back"
        DrawText(dpP0, 105)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)


        ' The side back is passed X = -2 × HemFlare (HemFlare 3 gives -6). The back is passed that
        ' X less 10, and each X is kept in its offset global.
        dpP0.X = -udtSetting.HemFlare * 2
        dpP0.Y = 0
        SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 10
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Draws the mantua bodice lining front (layer 102) and a stomacher (layer 101), cut where the
    ''' line from NeckPt to the stomacher's waist corner meets the neck level. It then adds seams
    ''' and moves both layers apart. Errors are reported through GeneralError.
    ''' </summary>
    Friend Sub MantuaBodiceLiningFront()

        Try
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)

            ' Unlike the gown front, Depth stays at two thirds of Cf with no armhole-radius
            ' adjustment.
            Depth = udtMeas.Cf / 3 * 2  ' depth of front at front of armhole

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + 0.5

            FSideWaist.X = -FWaist
            FSideWaist.Y = FrontFinLength

            CfNeckPt.X = 0
            CfNeckPt.Y = FUDartPoint.Y + 2
            CfWaistPt.X = 0
            ' Centre-front waist depth comes from the CfWaistDepth setting.
            CfWaistPt.Y = -udtSetting.CfWaistDepth

            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            gActiveCAD.SetLayer(-1, 101)
            gActiveCAD.SetColor(-1, colUCFront)

            ' LegLength is the horizontal distance from centre front to NeckPt, and P0, a third of
            ' it in at Y = -4, is the stomacher's waist corner. NeckPt.X -3 gives LegLength 3 and
            ' P0 (-1, -4).
            dpP0.X = NeckPt.X
            dpP0.Y = CfNeckPt.Y

            LegLength = LINELENGTH(dpP0, CfNeckPt)
            P0.X = -(LegLength / 3)
            P0.Y = -4

            ' dpP2 and CfNeckPt form the horizontal neck-level line. FindInt is given that line
            ' and the NeckPt-to-P0 line and writes their crossing into P1, the stomacher's top
            ' corner.
            dpP2.X = NeckPt.X
            dpP2.Y = CfNeckPt.Y

            FindInt(NeckPt, P0, CfNeckPt, dpP2, P1)

            AddLineBP(CfNeckPt, P1)
            CircleMarking(P1)

            DrawCF(CfNeckPt, CfWaistPt)

            ' With seams on, DrawCF extends the centre-front line SeamAll beyond the neck and
            ' waist ends.
            If udtSetting.SeamAll > 0 Then
                dpP1.X = CfNeckPt.X
                dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                DrawCF(CfNeckPt, dpP1)
                dpP1.X = CfWaistPt.X
                dpP1.Y = CfWaistPt.Y - udtSetting.SeamAll
                DrawCF(CfWaistPt, dpP1)
            End If
            dpP0.X = 0
            dpP0.Y = 0
            DrawPlaceOnFoldText(dpP0, gdRAngle)
            dpP1.X = -(LegLength / 3 - 0.05)
            dpP1.Y = -4.25
            ' AddLineBP(P1, P0) uses P0 before Locate overwrites it with the point 3 from the
            ' original waist corner toward P1. That new P0 is where the lining's centre edge and
            ' waist arc end.
            AddArcBP(P0, dpP1, CfWaistPt)
            AddLineBP(P1, P0)
            dpP0.X = -(LegLength / 3)
            dpP0.Y = -4
            Locate(dpP0, P1, 3, P0)
            CircleMarking(P0)


            dpP0.X = -3
            dpP0.Y = CfNeckPt.Y - 2
            gsPieceName = "Stomacher"
            DrawText(dpP0, 101)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)


            ' The lining's centre edge is one straight line from NeckPt to P0, on layer 102.
            AddLineBP(NeckPt, P0)
            CircleMarking(P0)
            CircleMarking(P1)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, FShoulderRight, FShoulderLeft)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            AddLineBP(FArmDepth, FSideWaist)
            ' Grainline 3 right of FArmDepth.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y - 1
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FSideWaist.Y + 1
            DrawGrainline(dpP0, dpP1)
            ' The waist arc runs from the side waist, through a control 0.25 to the right, to P0;
            ' the side-seam length is published for the back.
            dpP0.X = FSideWaist.X + 0.25
            dpP0.Y = FSideWaist.Y
            AddArcBP(FSideWaist, dpP0, P0)
            gdpFSideWaist.X = FSideWaist.X
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Bodice Lining Front"
            DrawStyleText(dpP0, 102)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, True)


            ' The lining moves left 30 and up 3; the stomacher moves right 8.
            dpP0.X = -30
            dpP0.Y = 3

            SeparatePieces(102, dpP0)
            dpP0.X = 8
            dpP0.Y = 0
            SeparatePieces(101, dpP0)
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the late gown front (layer 100) and side front (layer 102) with an off-shoulder
    ''' neckline, a princess seam from the shoulder to the bust point, and a waist dart split
    ''' between the pieces. The side front stays on layer 102 for SeventeenLateGownBack to align and
    ''' merge, so this routine runs first. Errors are reported through GeneralError.
    ''' </summary>
    Friend Sub SeventeenLateGownFront()

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)


            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)


            FrontFinLength = 0
            BackFinLength = 0
            HemAllowance = udtSetting.SeamAll

            Depth = udtMeas.Cb / 2  'USE CB ONLY


            'CALC SIDE BUST DART SLOPE
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            'CALC SIDE BUST DART
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            ' This replaces the arm depth from CalcSheathSideBustDart with Depth - Armdrop; Cb 16
            ' gives Depth 8.
            FArmDepth.Y = Depth - udtSetting.Armdrop

            ' set up waist line
            FWDart = (FHip - FWaist) / 2
            ' FWDart is half the hip-waist difference, so the side waist lands midway between the
            ' waist and hip widths: FHip 10 and FWaist 7 give FWDart 1.5 and FSideWaist.X -8.5.
            FSideWaist.X = -(FWaist + FWDart)


            CfWaistPt.Y = 0
            CfWaistPt.Y = -4
            ' Dart legs are FWDart apart, centred on the bust point at FrontFinLength (0 here);
            ' after rotation their heights are reset to 0 and -1.
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = FrontFinLength
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = FrontFinLength

            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            ' FrontOffShoulderNeckline draws on layer 100 and is passed NeckPt, ShoulderPt and
            ' FrontFinLength - 4, which is -4 since FrontFinLength is 0.
            FrontOffShoulderNeckline(BustAdj, NeckPt, ShoulderPt, (FrontFinLength - 4), 100, colUFront)

            'CALC FRONT 1/2 HORIZONTAL CHEST
            FSw = udtMeas.FWidth / 2 + gdDesignEase
            ' Chest is half the front width plus design ease, less 0.25, plus FChestWidth, and
            ' ArmscyeTop sits that far left of centre front.
            Chest = (FSw - 0.25) + udtSetting.FChestWidth

            ArmscyeTop.X = -Chest
            ' Its height is midway between Depth and Cf, moved by FChestLevel and lowered by
            ' Armdrop: Cf 15 and Depth 8 give 11.5 before the settings.
            ArmscyeTop.Y = (udtMeas.Cf - Depth) / 2 + Depth + udtSetting.FChestLevel - udtSetting.Armdrop

            ' UarmMid is 0.25 from ShoulderPt toward ArmscyeTop, dropped 0.05; LArmMid is 0.25
            ' below ArmscyeTop.
            Locate(ShoulderPt, ArmscyeTop, 0.25, UarmMid)
            UarmMid.Y = UarmMid.Y - 0.05
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            'Rotate Pieces for Princess Lines
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            ' Only ArmscyeBottom receives the turned armhole point; ArmscyeTop stays, so the front
            ' piece ends at the unturned top and the side front starts at the turned bottom.
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)

            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)

            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            WaistRightDart.Y = 0
            WaistLeftDart.Y = -1


            ' The front's top edge is an arc from NeckPt to ShoulderPt, bowed through a point 0.25
            ' from ShoulderPt toward gdpFShldPt and raised 0.05.
            Locate(ShoulderPt, gdpFShldPt, 0.25, P2)
            P2.Y = P2.Y + 0.05
            AddArcBP(NeckPt, P2, ShoulderPt)

            ' P0, 2 from the bust point toward ArmscyeTop, is the control of the princess arc from
            ' ShoulderPt to FUDartPoint. The front then follows the right dart leg and an arc to
            ' CfWaistPt.
            Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)

            AddArcBP(ShoulderPt, P0, FUDartPoint)
            AddLineBP(WaistRightDart, FUDartPoint)
            dpP0.X = WaistRightDart.X
            dpP0.Y = WaistRightDart.Y - 0.25
            AddArcBP(WaistRightDart, dpP0, CfWaistPt)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            FSideWaist.Y = FrontFinLength

            ' The side front's lower armhole arc length is published as gdFArmBot.
            AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)

            ' The side front's princess edge runs ArmscyeBottom to P0, then arcs through P2 to P1
            ' (1.75 and 2 toward the left dart leg) and follows that leg, turning short of the
            ' bust point.
            Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)

            AddLineBP(ArmscyeBottom, P0)
            AddLineBP(WaistLeftDart, P1)
            AddArcBP(P0, P2, P1)

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' The waist arc's control sits 0.25 right of and 0.05 above the side waist.
            dpP0.X = FSideWaist.X + 0.25
            dpP0.Y = FSideWaist.Y + 0.05

            AddArcBP(WaistLeftDart, dpP0, FSideWaist)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            dpP0.X = -3
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the late gown back (layer 104) and side back (layer 105). It then aligns the side
    ''' front left on layer 102 by SeventeenLateGownFront to the back side seam and merges it into
    ''' 105, hence the Side Front/Back label. Back armhole points are offsets from gdpBShldPt rather
    ''' than output from an armhole helper. There is no local error handler.
    ''' </summary>
    Friend Sub SeventeenLateGownBack()

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        'circles back bust point
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        BackFinLength = 0
        Depth = udtMeas.Cb / 2 'USE CB ONLY
        ' This is the same midpoint rule as the front: BWDart is half the hip-waist difference,
        ' and the side waist is BWaist + BWDart in from centre back.
        BWDart = (BHip - BWaist) / 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BWaist + BWDart))
        BSideWaist.Y = 0
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0

        CalcBackShoulderDarts()

        BackOffShoulderNeckline(NeckPt, ShoulderPt, BackFinLength, 104, colUBack)

        ' UarmMid is 0.5 in from the back shoulder (plus BChestWidth) and 4 down; ArmscyeTop is
        ' 0.01 left of it and 5.5 down. Both are moved by BChestLevel and Armdrop.
        UarmMid.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
        UarmMid.Y = gdpBShldPt.Y - 4 + udtSetting.BChestLevel - udtSetting.Armdrop

        ArmscyeTop.X = UarmMid.X - 0.01
        ArmscyeTop.Y = gdpBShldPt.Y - 5.5 + udtSetting.BChestLevel - udtSetting.Armdrop
        AddLineBP(ShoulderPt, NeckPt)

        ' dpP1 starts 0.25 left of and 0.1 below ArmscyeTop. LocatePtArc then replaces it using
        ' the arc BUDartPoint-dpP1-ArmscyeTop and distance 0.25, and the back's princess edge is
        ' the arc from ShoulderPt through dpP1 to BUDartPoint.
        dpP1.X = ArmscyeTop.X - 0.25
        dpP1.Y = ArmscyeTop.Y - 0.1

        LocatePtArc(BUDartPoint, dpP1, ArmscyeTop, 0.25, dpP1)
        AddArcBP(ShoulderPt, dpP1, BUDartPoint)
        AddLineBP(BUDartPoint, WaistLeftDart)
        ' From the left dart leg, the back waist runs straight to centre back.
        dpP0.X = -gdBodyWidth
        dpP0.Y = WaistLeftDart.Y
        AddLineBP(WaistLeftDart, dpP0)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        ' BArmDepth is recomputed from the front side-seam length before the side back is drawn.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)


        ' The side back armhole starts 1 below UarmMid with a straight line to ArmscyeTop, stored
        ' as gdBArmLine, followed by the lower arc.
        dpP1.X = UarmMid.X
        dpP1.Y = UarmMid.Y - 1
        AddLineBP(dpP1, ArmscyeTop)
        gdBArmLine = LINELENGTH(dpP1, ArmscyeTop)


        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25

        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        ' gdBArmTop is not assigned in this routine; the total uses whatever value it already
        ' holds.
        gdBArmLength = gdBArmTop + gdBArmBot

        AddLineBP(BUDartPoint, WaistRightDart)


        ' The side back's princess edge arcs from 1 below UarmMid, through a point 0.25 left of
        ' and 1.1 below UarmMid, to BUDartPoint.
        dpP0.X = UarmMid.X
        dpP0.Y = UarmMid.Y - 1
        dpP1.X = UarmMid.X - 0.25
        dpP1.Y = UarmMid.Y - 1.1
        AddArcBP(dpP0, dpP1, BUDartPoint)


        AddLineBP(WaistRightDart, BSideWaist)
        dpP0.X = BArmDepth.X
        dpP0.Y = BArmDepth.Y - 0.5
        dpP1.X = BArmDepth.X
        dpP1.Y = BSideWaist.Y + 0.5

        DrawGrainline(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth

        gsPieceName = "Back"
        DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1

        gsPieceName = "Side Front/Back"
        DrawText(dpP0, 105)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)


        ' Layer 105 got its seams above before the side front joins it, and layer 102 was seamed
        ' in the front routine, so each part keeps its own allowance. AlignPieces moves 102 onto
        ' the back side seam and ChangeLayers moves it into 105.
        AlignPieces(102, FArmDepth, FSideWaist, BArmDepth, BSideWaist)
        ChangeLayers(102, 105, colUSBack)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        ' The side back moves left 6 and the back 6 further.
        dpP0.X = -6
        dpP0.Y = 0
        SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 6
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Draws the empire-waisted mid gown front (layer 100) and side front (layer 102). The waist
    ''' darts come from CalcEmpireFrontDarts, the side-dart angle turns the lower armhole and side
    ''' points, and EmpirePrincessFrontWaistline finishes the waist. The side front stays on layer
    ''' 102 for SeventeenMidGownBack1 to align and merge. Errors are reported through GeneralError.
    ''' </summary>
    Friend Sub SeventeenMidGownFront1()

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)


            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)


            FrontFinLength = 0
            BackFinLength = 0
            HemAllowance = udtSetting.SeamAll
            Depth = udtMeas.Cf / 3 * 2  ' depth of front at front of armhole

            'CALC SIDE BUST DART SLOPE
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            'CALC SIDE BUST DART
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            FArmDepth.Y = FArmDepth.Y + BustAdj * 2 ' Modified to determine armhole depth based on a givin bust cup

            ' CalcEmpireFrontDarts is given FrontFinLength 0, and the dart legs are then read from
            ' gdpEmpireFRDart and gdpEmpireFLDart. GetEmpireFinLength replaces both fin lengths
            ' only after those darts are built.
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            ' Blousing lowers the side waist by the setting.
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing

            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y


            GetEmpireFinLength(FrontFinLength, BackFinLength)

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)


            ' The shoulder dart point is half the shoulder length plus ShoulderDartPos from
            ' NeckPt.
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            'Rotate Pieces for Princess Lines
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            ' Only ArmscyeBottom, LArmMid and FArmDepth are turned about the bust point. The
            ' front's line to FUDartPoint starts at the unturned ArmscyeTop, while the side front
            ' starts at the turned ArmscyeBottom.
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)

            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)

            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            AddLineBP(ArmscyeTop, FUDartPoint)

            ' Filled rectangles mark the points 2 from the bust point toward ArmscyeTop and toward
            ' the right dart leg.
            Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)

            ' The side front's princess edge runs to P0 and then arcs through P2 to P1, 1.75 and 2
            ' toward the left dart leg.
            Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)


            AddLineBP(ArmscyeBottom, P0)
            AddArcBP(P0, P2, P1)


            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            EmpirePrincessFrontWaistline(P1, FUDartPoint)
            dpP0.X = -3
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            ' Layer 102 gets no seams here; SeventeenMidGownBack1 seams it as part of layer 105
            ' after the merge.
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the empire mid gown back (layer 104) and side back (layer 105). It then aligns the
    ''' side front from layer 102 to the back side seam and merges it into 105, so the seams added
    ''' to 105 afterwards cover it too. There is no local error handler.
    ''' </summary>
    Friend Sub SeventeenMidGownBack1()

        Dim Radius As Double : Radius = 0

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
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = 0
        CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        ' Here Blousing lowers the side waist before the side-seam match, so BArmDepth is placed
        ' from the lowered waist point.
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y

        ' ArmscyeTop and ArmscyeBottom start at the same spot: BChestWidth from UarmMid less 0.25,
        ' and midway between the shoulder and arm-depth heights plus BChestLevel. Shoulder Y 16
        ' and BArmDepth.Y 8 give 12.
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel

        ArmscyeBottom.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeBottom.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel

        CalcBackArmscyePrincessDarts(ArmscyeTop, ArmscyeBottom)

        DrawBackShoulderLine(NeckPt, ShoulderPt)

        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        LegLength = LENGTHOFARC(ArmscyeTop, dpP1, BUDartPoint)
        Radius = LENGTHOFARC(ArmscyeBottom, dpP1, BUDartPoint)
        ' Both princess ends go (LegLength + Radius) / 2 along their arcs so the two seams match.
        LocatePtArc(BUDartPoint, dpP1, ArmscyeTop, LegLength - (LegLength - Radius) / 2, ArmscyeTop)
        LocatePtArc(BUDartPoint, dpP1, ArmscyeBottom, LegLength - (LegLength - Radius) / 2, ArmscyeBottom)

        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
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

        dpP0.X = BArmDepth.X
        dpP0.Y = BArmDepth.Y - 1
        dpP1.X = BArmDepth.X
        dpP1.Y = BSideWaist.Y + 1

        DrawGrainline(dpP0, dpP1)


        ' Draw Waist Line
        EmpirePrincessBackWaistline()
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth

        gsPieceName = "Back"
        DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1

        gsPieceName = "Side Back"
        DrawText(dpP0, 105)

        AlignPieces(102, FArmDepth, FSideWaist, BArmDepth, BSideWaist)
        ChangeLayers(102, 105, colUSBack)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)
        ' The side back moves left 5 and the back 5 further.
        dpP0.X = -5
        dpP0.Y = 0
        SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 5
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub


    ''' <summary>
    ''' Draws a standalone stomacher on layer 101 with the same centre-front, fold and neck-corner
    ''' construction as the early gown, but with its waist corner at half the top width and Y = -3.
    ''' Its centre length and final shift depend on whether the style text is 17th Mantua. Errors
    ''' are reported through GeneralError.
    ''' </summary>
    Friend Sub Stomacher()

        Dim armR As Double : armR = 0
        Try

            gActiveCAD.SetLayer(-1, 101)
            gActiveCAD.SetColor(-1, colUCFront)

            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)


            ' As in the early gown front, the two adjustments leave Depth at Cb / 2 - 0.625.
            Depth = udtMeas.Cf / 3 * 2  ' depth of front at front of armhole
            armR = Depth + 1 - udtMeas.Cb / 2 ' radius of upper armhole
            Depth = Depth - (armR - 0.375)

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + 0.5

            FSideWaist.X = -FWaist
            FSideWaist.Y = FrontFinLength

            CfNeckPt.X = 0
            CfNeckPt.Y = FUDartPoint.Y + 2
            CfWaistPt.X = 0

            ' For 17th Mantua the centre-front waist point is fixed at -5; any other style uses
            ' the negated FinLength.
            Select Case udtStyleText.UStyle
                Case Is = "17th Mantua"
                    CfWaistPt.Y = -5
                Case Else
                    CfWaistPt.Y = -udtSetting.FinLength
            End Select


            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            gActiveCAD.SetLayer(-1, 101)
            gActiveCAD.SetColor(-1, colUCFront)

            DrawCF(CfNeckPt, CfWaistPt)
            dpP0.X = 0
            dpP0.Y = 0
            DrawPlaceOnFoldText(dpP0, gdRAngle)

            ' With seams on, DrawCF extends the centre line SeamAll past each end; dpP0.X stays 0
            ' for the second call.
            If udtSetting.SeamAll > 0 Then
                dpP0.X = 0
                dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll
                DrawCF(dpP0, CfNeckPt)
                dpP0.Y = CfWaistPt.Y - udtSetting.SeamAll
                DrawCF(dpP0, CfWaistPt)
            End If

            dpP0.X = NeckPt.X - 2
            dpP0.Y = CfNeckPt.Y
            AddLineBP(CfNeckPt, dpP0)

            ' For example, LegLength 6 puts the waist corner at (-3, -3) and the arc control at
            ' (-2.95, -3.25).
            LegLength = LINELENGTH(dpP0, CfNeckPt)

            dpP0.X = -(LegLength / 2)
            dpP0.Y = -3
            dpP1.X = -(LegLength / 2 - 0.05)
            dpP1.Y = -3.25
            AddArcBP(dpP0, dpP1, CfWaistPt)


            dpP0.X = NeckPt.X - 2
            dpP0.Y = CfNeckPt.Y
            dpP1.X = -(LegLength / 2)
            dpP1.Y = -3
            AddLineBP(dpP0, dpP1)

            dpP0.X = NeckPt.X - 2
            dpP0.Y = CfNeckPt.Y

            dpP1.X = -(LegLength / 2)
            dpP1.Y = -3
            ' P0 is 2 from the waist corner toward the neck corner and is circled as a match
            ' point.
            Locate(dpP1, dpP0, 2, P0)
            CircleMarking(P0)

            dpP0.X = -3
            dpP0.Y = CfNeckPt.Y - 2
            gsPieceName = "Stomacher"
            DrawText(dpP0, 101)
            If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, True)
            ' The piece shifts right 12 for the mantua and 7 otherwise.
            Select Case udtStyleText.UStyle
                Case Is = "17th Mantua"
                    dpP0.X = 12
                    dpP0.Y = 0
                Case Else
                    dpP0.X = 7
                    dpP0.Y = 0
            End Select

            SeparatePieces(101, dpP0)
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the mantua front on layer 100, widened across the shoulder for two pleats of
    ''' PleatWidth, with a hip curve and hem, plus a triangular side front panel on layer 112. It
    ''' publishes gdFShLth and gdFSideseamLength, which SeventeenMantuaBack reads. Errors are
    ''' reported through GeneralError.
    ''' </summary>
    Friend Sub SeventeenMantuaFront()

        Dim armR As Double : armR = 0
        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Depth = udtMeas.Cf / 3 * 2  ' depth of front at front of armhole
            armR = Depth + 1 - udtMeas.Cb / 2 ' radius of upper armhole
            Depth = Depth - (armR - 0.375)


            ' The centre-front waist is at the origin and the hem FinLength below it.
            CfWaistPt.X = 0
            CfWaistPt.Y = 0
            CfHem.X = 0

            CfHem.Y = -udtSetting.FinLength

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + 0.5

            FSideWaist.X = -FWaist
            FSideWaist.Y = FrontFinLength

            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            ' gdFShLth is the unshifted neck-to-shoulder length plus 1, taken before the pleat
            ' widening; SeventeenMantuaBack uses it for the back shoulder.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt) + 1

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            AddLineBP(NeckPt, CfWaistPt)

            ' Shoulder, armhole and side points all shift left by 2 × PleatWidth + 1 while NeckPt
            ' and CfWaistPt stay, which opens the shoulder for the pleats; PleatWidth 1.5 gives a
            ' shift of 4.
            ShoulderPt.X = ShoulderPt.X - (udtSetting.PleatWidth * 2 + 1)
            UarmMid.X = UarmMid.X - (udtSetting.PleatWidth * 2 + 1)
            ArmscyeTop.X = ArmscyeTop.X - (udtSetting.PleatWidth * 2 + 1)
            LArmMid.X = LArmMid.X - (udtSetting.PleatWidth * 2 + 1)
            FArmDepth.X = FArmDepth.X - (udtSetting.PleatWidth * 2 + 1)
            FSideWaist.X = FSideWaist.X - (udtSetting.PleatWidth * 2 + 1)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeTop, LArmMid)

            ' P0 and P1 sit 1 and 1 + PleatWidth from NeckPt along the shoulder, and P3 and P4 the
            ' same distances from ShoulderPt. P2 and P5 are their midpoints raised 0.25, so each
            ' pleat is drawn as a shallow peak PleatWidth wide. LegLength is the plain shoulder
            ' between P1 and P4.
            Locate(NeckPt, ShoulderPt, 1, P0)
            Locate(NeckPt, ShoulderPt, 1 + udtSetting.PleatWidth, P1)
            LocateMid(P0, P1, P2)
            P2.Y = P2.Y + 0.25
            Locate(ShoulderPt, NeckPt, 1, P3)
            Locate(ShoulderPt, NeckPt, 1 + udtSetting.PleatWidth, P4)
            LocateMid(P3, P4, P5)
            P5.Y = P5.Y + 0.25

            AddLineBP(NeckPt, P0)
            AddLineBP(P0, P2)
            AddLineBP(P1, P2)

            AddLineBP(P1, P4)

            LegLength = LINELENGTH(P1, P4)
            AddLineBP(P4, P5)
            AddLineBP(P5, P3)
            AddLineBP(P3, ShoulderPt)

            ' Pleat fold lines run from each shoulder pleat point to Y = 0, spaced on the waist by
            ' the same gaps as on the shoulder, starting 2 from centre front. PleatWidth 1 and
            ' LegLength 2 give X values of -2, -3, -5 and -6.
            dpP0.X = -2
            dpP0.Y = 0
            DrawMarkings(P0, dpP0)
            dpP0.X = -(2 + udtSetting.PleatWidth)
            dpP0.Y = 0
            DrawMarkings(P1, dpP0)
            dpP0.X = -(2 + udtSetting.PleatWidth + LegLength)
            dpP0.Y = 0
            DrawMarkings(P4, dpP0)
            dpP0.X = -(2 + udtSetting.PleatWidth * 2 + LegLength)
            dpP0.Y = 0
            DrawMarkings(P3, dpP0)

            gdpFSideWaist.X = FSideWaist.X
            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            AddLineBP(CfWaistPt, CfHem)

            ' The hip point is the front hip width plus the same pleat shift, HipDepth below the
            ' waist, with FMidHip 0.25 above it as the curve control; the side then drops straight
            ' to the hem.
            FSideHip.X = -(FHip + (udtSetting.PleatWidth * 2 + 1))
            FSideHip.Y = -udtSetting.HipDepth
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25
            FSideHem.X = FSideHip.X
            FSideHem.Y = -udtSetting.FinLength
            AddArcBP(FSideWaist, FMidHip, FSideHip)
            AddLineBP(FSideHip, FSideHem) 'basic to side hip line
            dpP1.X = 0
            dpP1.Y = -udtSetting.FinLength
            AddLineBP(CfHem, FSideHem) ' basic side line

            ' The side front panel is a right triangle: a vertical leg on FSideHip.X from waist to
            ' hem, a hem leg FinLength + HipDepth long, and a slanted edge joining their far ends.
            gActiveCAD.SetLayer(-1, 112)
            gActiveCAD.SetColor(-1, colLBack)

            dpP0.X = FSideHip.X
            dpP0.Y = FSideWaist.Y
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHem.Y

            AddLineBP(dpP0, dpP1)
            dpP0.X = FSideHip.X - (udtSetting.FinLength + udtSetting.HipDepth)
            dpP0.Y = FSideHem.Y
            dpP1.X = FSideHip.X
            dpP1.Y = FSideWaist.Y
            AddLineBP(dpP0, dpP1)

            ' CInt rounds to the nearest whole number with halves going to the even value, so 12.5
            ' gives 12.
            SideFrontFinLength = CInt(LINELENGTH(dpP0, dpP1))  ' length of side

            dpP0.X = FSideHip.X - (udtSetting.FinLength + udtSetting.HipDepth)
            dpP0.Y = FSideHem.Y
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHem.Y
            AddLineBP(dpP0, dpP1)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)

            dpP0.X = -4
            dpP0.Y = -2

            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            dpP0.X = FSideHip.X - 6
            dpP0.Y = FSideHem.Y + 4

            gsPieceName = "Side Front"
            DrawText(dpP0, 112)

            ' Only the side front panel shifts, 4 to the left.
            dpP0.X = -4
            dpP0.Y = 0
            SeparatePieces(112, dpP0)

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the mantua back as a yoke (layer 132) and a back body (layer 104) that extends 8 past
    ''' centre back, with pleat markings down to the waist, a hip curve, and a hem lowered by
    ''' TrainLength. It reads gdFSideseamLength and gdFShLth from SeventeenMantuaFront, and it
    ''' passes CalcNeckShoulderPoints the BustAdj left in the module field, since it sets none of
    ''' its own. There is no local error handler.
    ''' </summary>
    Friend Sub SeventeenMantuaBack()

        GetDressWaistLength(FrontFinLength, BackFinLength)

        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)

        HemAllowance = udtSetting.SeamAll
        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = BackFinLength
        CbNeckPt.X = -gdBodyWidth
        ' Centre back is the vertical line X = -gdBodyWidth, with the neck at Cb less BNeckDepth,
        ' the waist at 0, and the hem FinLength + TrainLength below.
        CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = 0
        CbHem.X = -gdBodyWidth
        CbHem.Y = -(udtSetting.FinLength + udtSetting.TrainLength)

        ' BArmDepth is placed the front side-seam length from the side waist so the two seams
        ' match.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        DrawNecklineBack(BackFinLength, 132, colYBack)

        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)
        ' This local BNeckPt hides the module field of the same name.
        Dim BNeckPt As modStructures.Point2d
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' The back shoulder is made gdFShLth long from the back neck point.
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        UarmMid.X = ShoulderPt.X - 0.125 'INCREASE
        UarmMid.Y = ShoulderPt.Y - 0.75 'INCREASE

        ' ArmscyeTop is midway between the shoulder and arm-depth heights plus BChestLevel.
        ' BYokePt is centre back at that height, so the yoke is everything above this line.
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel

        BYokePt.X = CbNeckPt.X
        BYokePt.Y = ArmscyeTop.Y


        AddLineBP(BNeckPt, ShoulderPt)

        AddLineBP(CbNeckPt, BYokePt)

        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        ' gdBArmTop is the yoke's armhole arc and is added to the lower arc below.
        gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
        AddLineBP(BYokePt, ArmscyeTop)
        dpP0.X = CbNeckPt.X + 0.5
        dpP0.Y = CbNeckPt.Y - 0.5
        gsPieceName = "Yoke Back"
        DrawText(dpP0, 132)

        ' BACK PIECE
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        ' The back body's centre edge and hem move 8 left of centre back. Seven fold markings run
        ' from the yoke line to Y = 0 at 2, 3, 5, 6, 8, 9 and 11 right of that edge, the last one
        ' 3 inside the original centre back.
        BYokePt.X = -(gdBodyWidth + 8)
        CbHem.X = BYokePt.X
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25

        AddLineBP(BYokePt, ArmscyeTop)
        P0.X = BYokePt.X + 2
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)
        P0.X = BYokePt.X + 3
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)
        P0.X = BYokePt.X + 5
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)
        P0.X = BYokePt.X + 6
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)
        P0.X = BYokePt.X + 8
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)
        P0.X = BYokePt.X + 9
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)
        P0.X = BYokePt.X + 11
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)

        AddLineBP(BYokePt, CbHem)
        ' gdBArmLength is the yoke arc plus the back body's lower arc.
        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot

        AddLineBP(BArmDepth, BSideWaist)
        ' The hip point is the back hip width from centre back, HipDepth below the side waist; the
        ' side then runs straight to hem level.
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = BSideWaist.Y - udtSetting.HipDepth
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25
        BSideHem.X = -(gdBodyWidth - BHip)
        BSideHem.Y = CbHem.Y
        AddArcBP(BSideWaist, BMidHip, BSideHip)
        AddLineBP(BSideHip, BSideHem)  'center Back to side hip line
        dpP1.X = CbHem.X + 1
        dpP1.Y = CbHem.Y
        AddLineBP(CbHem, BSideHem)  ' basic side line
        dpP0.X = -gdBodyWidth
        dpP0.Y = BYokePt.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(132, colYBack, True)

        ' Both layers shift left by hip circumference + 28, with the yoke 7 higher than the back;
        ' that X is kept as both gdSloperXOffset and gdBackXOffset.
        dpP0.X = -(udtMeas.HipCir + 28)
        dpP0.Y = 3
        SeparatePieces(104, dpP0)
        dpP0.X = -(udtMeas.HipCir + 28)
        dpP0.Y = 10
        SeparatePieces(132, dpP0)
        gdSloperXOffset = dpP0.X
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Draws a plain mantua bodice lining front on layer 102: shoulder line, straight centre edge
    ''' from NeckPt to the waist, armhole, side seam and straight waist. It then adds seams and
    ''' shifts the piece 30 left. It publishes gdFSideseamLength. Errors are reported through
    ''' GeneralError.
    ''' </summary>
    Friend Sub MantuaBodiceLiningFront2()

        Dim armR As Double : armR = 0
        Try


            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            ' As in the gown front, the two adjustments leave Depth at Cb / 2 - 0.625.
            Depth = udtMeas.Cf / 3 * 2
            armR = Depth + 1 - udtMeas.Cb / 2 ' radius of upper armhole
            Depth = Depth - (armR - 0.375)


            ' The centre-front waist is at FrontFinLength, the same height as FSideWaist, so the
            ' waist edge drawn below is level.
            CfWaistPt.X = 0
            CfWaistPt.Y = FrontFinLength

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + 0.5

            FSideWaist.X = -FWaist
            FSideWaist.Y = FrontFinLength

            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            AddLineBP(NeckPt, ShoulderPt)
            AddLineBP(NeckPt, CfWaistPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)


            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            AddLineBP(CfWaistPt, FSideWaist)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)

            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y + 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, 102)
            dpP0.X = -30
            dpP0.Y = 0
            SeparatePieces(102, dpP0)
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the mantua bodice lining back on layer 105 as the part of the back below the yoke
    ''' line, down to a straight waist at BackFinLength; centre back is the vertical X =
    ''' -gdBodyWidth. It uses gdFSideseamLength and gdFShLth from a front routine and the BustAdj
    ''' left in the module field. It has no local error handler and shifts the piece left by the hip
    ''' circumference.
    ''' </summary>
    Friend Sub MantuaBodiceLiningBack()

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)

        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = BackFinLength
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = BackFinLength
        CbHem.X = -gdBodyWidth
        ' CbHem shares the waist height, so the centre-back edge from the yoke line stops at the
        ' waist.
        CbHem.Y = BackFinLength

        ' BArmDepth is placed the front side-seam length from the side waist.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        ' This local BNeckPt hides the module field of the same name.
        Dim BNeckPt As modStructures.Point2d
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75

        ' ArmscyeTop is midway between the shoulder and arm-depth heights plus BChestLevel;
        ' BYokePt at centre back on that height forms the lining's top edge.
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel

        BYokePt.X = CbNeckPt.X
        BYokePt.Y = ArmscyeTop.Y

        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25

        AddLineBP(BYokePt, ArmscyeTop)
        AddLineBP(BYokePt, CbHem)
        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)
        AddLineBP(BArmDepth, BSideWaist)

        AddLineBP(CbWaistPt, BSideWaist)

        dpP0.X = CbWaistPt.X + 3
        dpP0.Y = CbWaistPt.Y + 3
        gsPieceName = "Back"
        DrawText(dpP0, 105)

        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)

        dpP0.X = -udtMeas.HipCir
        dpP0.Y = 0
        SeparatePieces(105, dpP0)

    End Sub

End Module
