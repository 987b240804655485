''' <summary>
''' Drafts the front bodice of a wrap dress and of a wrap sheath, each in three cuts: with a side
''' bust dart, with no darts, and with an armscye princess seam split into a front and a side front.
''' Each routine reads measurements and allowances through the Get helpers and computes neck,
''' shoulder, armhole, dart and side-waist points. It then draws them and adds the wrap edge, an arc
''' from the neck point across center front to a mirrored side-waist point, followed by the hemline.
''' Points are held in module-level fields shared by all six routines, and the scratch points dpP0,
''' dpP1 and P0–P2 are overwritten throughout. Any exception is reported through GeneralError with
''' the routine's name.
''' </summary>
Module modDressesWrap

    ''' <summary>
    ''' Layer number and colour from GetLayer; the plain Sheath routines pass them on to
    ''' DrawSheathFrontSkirt.
    ''' </summary>
    Dim colLayerColor As Color
    Dim iLayerNum As Integer
    ''' <summary>
    ''' The Dress routines fill this from GetDressWaistLength and then GetEmpireFinLength, the
    ''' Sheath routines from GetSkirtFinLength; the front value becomes the hemline's y.
    ''' </summary>
    Dim FrontFinLength As Double
    Dim BackFinLength As Double
    Dim FWDart As Double = 0
    Dim FHip As Double = 0
    Dim BHip As Double = 0
    Dim SideFrontFinLength As Double = 0
    Dim SideBackFinLength As Double = 0
    Dim SideBottomLength As Double
    Dim SideTopLength As Double
    Dim BustAdj As Double = 0
    Dim BWaist As Double = 0
    Dim BArmDepth As Point2d
    Dim BNeckPt As Point2d
    Dim FSideHem As Point2d
    ''' <summary>
    ''' Scratch points reused for temporary lines, arc control points and label positions, so no
    ''' value should be assumed to survive between steps.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim HemAllowance As Double = 0
    Dim BSideHem As Point2d
    Dim FSideHip As Point2d
    Dim CfHem As Point2d
    Dim BSideHip As Point2d
    Dim BUDartPoint As Point2d
    Dim FChest As Double = 0
    Dim BChest As Double = 0
    Dim BSideWaist As Point2d
    Dim FArmDepth As Point2d
    Dim ArmscyeTop As Point2d
    Dim ArmscyeBottom As Point2d
    Dim ShoulderLeft As Point2d
    Dim ShoulderRight As Point2d
    Dim NeckPt As Point2d
    Dim ShoulderPt As Point2d
    Dim LArmMid As Point2d
    Dim UarmMid As Point2d
    Dim SideDartAngle As Double = 0
    Dim SideDartCenter As Point2d
    Dim SideDartPt As Point2d
    Dim SideTop As Point2d
    Dim SideBottom As Point2d
    ''' <summary>
    ''' Vertical depth of the chest line; two thirds of Cf in most routines, rederived in the
    ''' no-dart routines.
    ''' </summary>
    Dim Depth As Double
    Dim FWaist As Double = 0
    Dim FSideWaist As Point2d
    Dim FUDartPoint As Point2d
    Dim FLDartPoint As Point2d
    Dim BLDartPoint As Point2d
    Dim LegLength As Double = 0
    Dim WaistLeftDart As Point2d
    Dim WaistRightDart As Point2d
    ''' <summary>
    ''' Side waist point mirrored across center front, where the wrap neckline arc ends.
    ''' </summary>
    Dim RFSideWaist As Point2d

    ''' <summary>
    ''' Scratch points for princess match marks, the princess curve and the curved hem.
    ''' </summary>
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d

    ''' <summary>
    ''' Dress front with a side bust dart: the side dart sets the dart legs and arm depth, Empire
    ''' darts shape the waist, and the wrap edge and hem finish the piece.
    ''' </summary>
    Friend Sub DressWrapSideDartFront()
        ' These locals hide the module fields of the same names inside this routine only.
        Dim RFSideWaist As Point2d
        Dim CfHem As Point2d
        Try

            giFBodySide = 0
            GetLayer(iLayerNum, colLayerColor, 1)
            ' FrontFinLength here is the dress waist length; CalcEmpireFrontDarts uses it before
            ' GetEmpireFinLength replaces it.
            GetDressWaistLength(FrontFinLength, BackFinLength)
            GetHemAllowance(HemAllowance)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            ' Two thirds of center front, e.g. Cf 15 gives Depth 10.
            Depth = udtMeas.Cf / 3 * 2

            ' Fills the side dart legs, the side waist, the arm depth point and the dart center
            ' and point in one call, so it must precede everything that uses them.
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, _
                                    FArmDepth, SideDartCenter, SideDartPt)
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, _
                                FWaist, FHip, FSideWaist)
            ' The angle at the bust point between the two side dart legs, later passed to the
            ' upper-dart calculation.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' Raises arm depth by twice the bust adjustment (BustAdj 0.25 gives 0.5), after the
            ' dart legs were already placed from the unadjusted value.
            FArmDepth.y = FArmDepth.y + BustAdj * 2

            GetEmpireFinLength(FrontFinLength, BackFinLength)      'Get Empire Front fin length.
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' Only FDarts 4 to 7 compute upper front darts; other values keep the shoulder and
            ' armhole points from CalcFrontArmhole.
            Select Case udtStyle.FDarts
                Case 4 To 7
                    CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, _
                                LArmMid, FArmDepth, SideDartAngle, _
                                ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            End Select
            DrawBustPt(BustAdj)
            ' Center front runs from the waist at y 0 up to half of Cf.
            dpP0.x = 0
            dpP0.y = 0
            dpP1.x = 0
            dpP1.y = udtMeas.Cf / 2
            DrawCF(dpP0, dpP1)
            ' Moves NeckPt NeckWidth along the neck-to-shoulder line before the shoulder is drawn,
            ' so the shoulder line starts at the widened neck.
            Locate(NeckPt, ShoulderPt, udtSetting.NeckWidth, NeckPt)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            'Front Upper Armhole.
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, _
                            FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            'Front Sideseam.
            DrawDressFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, _
                ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, _
                SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
            ' Waistline is drawn after the side seam and darts, which supply the side waist and
            ' dart points it joins.
            EmpireFrontWaistline()

            ' Mirrors the side waist across center front and one unit further, e.g. FSideWaist.x
            ' −9 gives 8, so the wrap crosses the body.
            RFSideWaist.x = -FSideWaist.x - 1
            RFSideWaist.y = FSideWaist.y

            ' Arc control point 1 + FNeckWidth right of center front and FNeckHeight beyond Cf/2;
            ' FNeckWidth 2, Cf 15, FNeckHeight 1 gives (3, 8.5).
            dpP0.x = 1 + udtSetting.FNeckWidth
            dpP0.y = (udtMeas.Cf / 2) + udtSetting.FNeckHeight
            AddArcBP(NeckPt, dpP0, RFSideWaist)
            ' Neckline length is stored as a fixed 4, not measured from the arc.
            gdFNeckLength = 4
            ' The wrap edge ends at the finished front length; the hemline runs from center front
            ' at x 0 to this point.
            CfHem.x = RFSideWaist.x    'Sheath Front Hemline.
            CfHem.y = FrontFinLength
            dpP0.x = 0
            dpP0.y = CfHem.y
            AddLineBP(dpP0, CfHem)
            ' Seams are added only when SeamAll is positive and the garment type is not 5.
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            'to label pieces
            dpP0.x = FArmDepth.x + 4
            dpP0.y = FArmDepth.y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            ' The routine's own name is passed so the report identifies which draft failed.
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Dress front without darts: arm depth and side waist come straight from chest, hip and waist
    ''' widths instead of a bust dart.
    ''' </summary>
    Friend Sub DressWrapNoDartsFront()
        Dim shift As Double = 0
        Dim SFDart As Double = 0
        Try
            GetLayer(iLayerNum, colLayerColor, 1)
            GetDressWaistLength(FrontFinLength, BackFinLength)
            GetHemAllowance(HemAllowance)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)  'Get chest & front waist
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            ' Depth collapses to Cb/2 − 0.625 because the Cf terms cancel, e.g. Cf 15 and Cb 16
            ' give shift 3 and Depth 7.375.
            Depth = udtMeas.Cf / 3 * 2
            shift = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (shift - 6 / 16)
            SideDartAngle = 0
            ' Arm depth is found Armdrop along the line from the chest at Depth toward the hip at
            ' the finished length, then lowered by 0.5.
            dpP0.x = -FChest
            dpP0.y = Depth
            dpP1.x = -FHip
            dpP1.y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.y = FArmDepth.y + 0.5  'adgusted for princess.

            ' Dart width is needed only when torso darts exist; the side waist is then widened by
            ' all of them, e.g. FWaist 7, SFDart 1 and two darts give x −9.
            If udtStyle.NumFTorsoDarts > 0 Then SFDart = GetFrontDartWidth(FWaist, FHip)
            If udtStyle.NumFTorsoDarts = 0 Then
                FSideWaist.x = -(FWaist)
            Else
                FSideWaist.x = -(FWaist + SFDart * udtStyle.NumFTorsoDarts)
            End If
            ' Side waist sits above the waistline by the blousing amount.
            FSideWaist.y = -udtSetting.Blousing

            gdpFSideWaist.x = FSideWaist.x

            ' Empire length replaces FrontFinLength after it was used to locate arm depth, so the
            ' hem uses the new value.
            GetEmpireFinLength(FrontFinLength, BackFinLength)      'Get Empire Front fin length.
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' The bust point is drawn with no bust adjustment here.
            DrawBustPt(0)
            dpP0.x = 0
            dpP0.y = 0
            dpP1.x = 0
            dpP1.y = udtMeas.Cf / 2
            DrawCF(dpP0, dpP1)
            Locate(NeckPt, ShoulderPt, udtSetting.NeckWidth, NeckPt)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            'Front Upper Armhole.
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, _
                            FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            ' WaistFit 2 makes the side seam vertical from arm depth; the shared copy is updated
            ' after this override.
            If udtStyle.WaistFit = 2 Then FSideWaist.x = FArmDepth.x
            gdpFSideWaist.x = FSideWaist.x
            gdpFSideWaist.y = FSideWaist.y
            AddLineBP(FArmDepth, FSideWaist)     'add side seam
            ' Side seam length is recorded for later use outside this routine.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            EmpireFrontWaistline()
            RFSideWaist.x = -FSideWaist.x - 1
            RFSideWaist.y = FSideWaist.y

            dpP0.x = 1 + udtSetting.FNeckWidth
            dpP0.y = (udtMeas.Cf / 2) + udtSetting.FNeckHeight
            AddArcBP(NeckPt, dpP0, RFSideWaist)
            gdFNeckLength = 4
            CfHem.x = RFSideWaist.x    'Sheath Front Hemline.
            CfHem.y = FrontFinLength
            dpP0.x = 0
            dpP0.y = CfHem.y
            AddLineBP(dpP0, CfHem)
            'Add seams if seams desired.
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            'to label pieces
            dpP0.x = ShoulderPt.x + 2
            ' Label placed 2 right of the shoulder point and 4 below Depth.
            dpP0.y = Depth + 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Dress front with an armscye princess seam: the side dart is rotated out into a seam from
    ''' armhole to bust point to waist, giving a front piece and a side front piece.
    ''' </summary>
    Friend Sub DressWrapArmscyePrincessFront()
        Try
            GetLayer(iLayerNum, colLayerColor, 1)
            GetDressWaistLength(FrontFinLength, BackFinLength)
            GetHemAllowance(HemAllowance)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)  'Get chest & front waist
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, _
                                    FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.y = FArmDepth.y + BustAdj * 2
            Depth = udtMeas.Cf / 3 * 2

            ' Empire darts are computed first, and their waist dart ends are read back from the
            ' shared gdpEmpireFRDart and gdpEmpireFLDart.
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, _
                                FWaist, FHip, FSideWaist)
            gdpFSideWaist.x = FSideWaist.x
            WaistRightDart.x = gdpEmpireFRDart.x
            WaistRightDart.y = gdpEmpireFRDart.y
            WaistLeftDart.x = gdpEmpireFLDart.x
            WaistLeftDart.y = gdpEmpireFLDart.y

            GetEmpireFinLength(FrontFinLength, BackFinLength)      'Get Empire Front fin length.

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' Each pair keeps the point's distance from the bust point and turns it by
            ' SideDartAngle; ArmscyeTop stays and its turned copy becomes ArmscyeBottom, while
            ' LArmMid and FArmDepth overwrite themselves.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            dpP0.x = 0
            dpP0.y = 0
            dpP1.x = 0
            dpP1.y = udtMeas.Cf / 2
            DrawCF(dpP0, dpP1)
            Locate(NeckPt, ShoulderPt, udtSetting.NeckWidth, NeckPt)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            ' Only the upper armhole is drawn on the front, ending at ArmscyeTop where the
            ' princess seam starts.
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            AddLineBP(ArmscyeTop, FUDartPoint)
            ' Match marks sit 2 units from the bust point on the armhole leg and the waist dart
            ' leg.
            Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            DrawBustPt(BustAdj)
            'Sheath Front Hemline.

            RFSideWaist.x = -FSideWaist.x - 1
            RFSideWaist.y = FSideWaist.y

            dpP0.x = 1 + udtSetting.FNeckWidth
            dpP0.y = (udtMeas.Cf / 2) + udtSetting.FNeckHeight
            AddArcBP(NeckPt, dpP0, RFSideWaist)
            gdFNeckLength = 4
            CfHem.x = RFSideWaist.x    'Sheath Front Hemline.
            CfHem.y = FrontFinLength
            dpP0.x = 0
            dpP0.y = CfHem.y
            AddLineBP(dpP0, CfHem)
            ' Lines after this are drawn after GetLayer is called with 7 instead of 1; they form
            ' the side front.
            GetLayer(iLayerNum, colLayerColor, 7)
            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)

            ' The side front seam curves from 2 units toward ArmscyeBottom, through 1.75 units, to
            ' 2 units toward the left waist dart.
            Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(ArmscyeBottom, P0)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            ' Grainline 3 right of arm depth, running to 3 past the finished length.
            dpP0.x = FArmDepth.x + 3
            dpP0.y = FArmDepth.y
            dpP1.x = FArmDepth.x + 3
            dpP1.y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)
            ' WaistFit 2 straightens the side seam and updates the shared side waist before the
            ' seam is drawn.
            If udtStyle.WaistFit = 2 Then
                FSideWaist.x = FArmDepth.x
                gdpFSideWaist.x = FSideWaist.x
            End If
            AddLineBP(FArmDepth, FSideWaist)     'add side seam
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            ' The waistline is drawn with the lower match point and the bust point.
            EmpirePrincessFrontWaistline(P1, FUDartPoint)
            'to label pieces
            dpP0.x = ShoulderRight.x + 2
            dpP0.y = FArmDepth.y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            ' The side front label goes with piece 102.
            dpP0.x = FArmDepth.x + 4
            dpP0.y = FArmDepth.y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            'Add seams if seams desired.
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
            'Mark pieces
            ' Update mark (set side front offset.)
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(102, dpP0)

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Sheath front with a side bust dart, ending in a wrap edge whose hem shape is chosen by
    ''' HemShape, plus waist darts and a skirt.
    ''' </summary>
    Friend Sub SheathWrapSideDartFront()
        Dim RFSideWaist As Point2d
        Dim CfHem As Point2d
        Try
            giFBodySide = 0
            GetLayer(iLayerNum, colLayerColor, 1)
            ' GetSkirtFinLength also fills the side front and side back lengths.
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            GetHemAllowance(HemAllowance)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)  'Get chest & front waist
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            ' The side waist must exist before CalcSheathSideBustDart, which receives it.
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            Depth = udtMeas.Cf / 3 * 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, _
                                    FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.y = FArmDepth.y + BustAdj * 2
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' Without upper darts, ArmscyeBottom is collapsed onto ArmscyeTop so the armhole has
            ' no gap.
            Select Case udtStyle.FDarts
                Case 4 To 7
                    CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, _
                                LArmMid, FArmDepth, SideDartAngle, _
                                ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
                Case Else
                    ArmscyeBottom.x = ArmscyeTop.x
                    ArmscyeBottom.y = ArmscyeTop.y

            End Select
            DrawBustPt(BustAdj)
            ' Center front here starts at half the finished length, not at the waist.
            dpP0.x = 0
            dpP0.y = FrontFinLength / 2
            dpP1.x = 0
            dpP1.y = udtMeas.Cf / 2
            DrawCF(dpP0, dpP1)
            Locate(NeckPt, ShoulderPt, udtSetting.NeckWidth, NeckPt)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, _
                            FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, _
                ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, _
                SideDartCenter, SideDartPt, FArmDepth, FSideWaist)

            'Sheath Front Hemline.

            RFSideWaist.x = -FSideWaist.x - 1
            RFSideWaist.y = FSideWaist.y

            dpP0.x = 1 + udtSetting.FNeckWidth
            dpP0.y = (udtMeas.Cf / 2) + udtSetting.FNeckHeight
            AddArcBP(NeckPt, dpP0, RFSideWaist)
            gdFNeckLength = 4
            CfHem.x = RFSideWaist.x    'Sheath Front Hemline.
            CfHem.y = FrontFinLength
            ' HemShape 6 curves the wrap edge to (−3, FrontFinLength); for lengths under half the
            ' knee depth, e.g. 10 with knee depth 22, the arc passes through (−2.75,
            ' FrontFinLength), otherwise just below RFSideWaist.
            Select Case udtStyle.HemShape
                Case 6
                    If Math.Abs(FrontFinLength) < udtSetting.KneeDepth / 2 Then
                        P0.x = -2.75
                        P0.y = FrontFinLength
                    Else
                        P0.x = RFSideWaist.x
                        P0.y = RFSideWaist.y - 0.25
                    End If
                    P1.x = -3
                    P1.y = FrontFinLength
                    AddArcBP(RFSideWaist, P0, P1)
                Case Else
                    ' Other hem shapes use a straight wrap edge and a hemline from center front.
                    AddLineBP(RFSideWaist, CfHem)
                    dpP0.x = 0
                    dpP0.y = CfHem.y
                    DrawHemline(dpP0, CfHem)
                    ' The hem seam lines run SeamAll inside the wrap edge down to the hem
                    ' allowance, then across to center front.
                    If udtSetting.SeamAll > 0 Then
                        dpP0.x = RFSideWaist.x + udtSetting.SeamAll
                        dpP0.y = RFSideWaist.y
                        dpP1.x = RFSideWaist.x + udtSetting.SeamAll
                        dpP1.y = CfHem.y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.x = 0
                        dpP0.y = CfHem.y - HemAllowance
                        dpP1.x = RFSideWaist.x + udtSetting.SeamAll
                        dpP1.y = CfHem.y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If

            End Select
            ' Waist darts are added only when torso darts are requested.
            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()

            ' Garment type 5 skips the skirt.
            If giGarmentType <> 5 Then DrawSheathFrontSkirt _
            (FSideWaist, FHip, iLayerNum, colLayerColor)

            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            'to label pieces

            dpP0.x = FArmDepth.x + 4
            dpP0.y = FArmDepth.y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Sheath front without darts: a straight side seam from arm depth to a hip-based side waist,
    ''' then the same wrap edge and hem choices as the dart version.
    ''' </summary>
    Friend Sub SheathWrapNoDartsFront()
        Dim shift As Double = 0
        Try

            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            GetHemAllowance(HemAllowance)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)  'Get chest & front waist
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            Depth = udtMeas.Cf / 3 * 2
            ' Same reduction as the dress no-dart draft: Depth ends at Cb/2 − 0.625.
            shift = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (shift - 6 / 16)
            SideDartAngle = 0
            dpP0.x = -FChest
            dpP0.y = Depth
            dpP1.x = -FHip
            dpP1.y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.y = FArmDepth.y + 0.5  'adgusted for princess.

            ' The side waist is 0.75 in from the hip, e.g. FHip 10 gives x −9.25, at y 0.
            FSideWaist.x = -(FHip - 0.75)
            FSideWaist.y = 0
            ' Side seam length is recorded before the armhole points are computed, from the arm
            ' depth just located.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            DrawBustPt(0)
            dpP0.x = 0
            dpP0.y = FrontFinLength / 2
            dpP1.x = 0
            dpP1.y = udtMeas.Cf / 2
            DrawCF(dpP0, dpP1)
            Locate(NeckPt, ShoulderPt, udtSetting.NeckWidth, NeckPt)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            'Front Upper Armhole.
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, _
                            FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            AddLineBP(FArmDepth, FSideWaist)
            'Sheath Front Hemline.

            RFSideWaist.x = -FSideWaist.x - 1
            RFSideWaist.y = FSideWaist.y

            dpP0.x = 1 + udtSetting.FNeckWidth
            dpP0.y = (udtMeas.Cf / 2) + udtSetting.FNeckHeight
            AddArcBP(NeckPt, dpP0, RFSideWaist)
            gdFNeckLength = 4
            CfHem.x = RFSideWaist.x    'Sheath Front Hemline.
            CfHem.y = FrontFinLength
            ' The hem logic matches the side dart sheath: an arc for HemShape 6, otherwise a line
            ' with optional hem seam lines.
            Select Case udtStyle.HemShape
                Case 6
                    If Math.Abs(FrontFinLength) < udtSetting.KneeDepth / 2 Then
                        P0.x = -2.75
                        P0.y = FrontFinLength
                    Else
                        P0.x = RFSideWaist.x
                        P0.y = RFSideWaist.y - 0.25
                    End If
                    P1.x = -3
                    P1.y = FrontFinLength
                    AddArcBP(RFSideWaist, P0, P1)
                Case Else
                    AddLineBP(RFSideWaist, CfHem)
                    dpP0.x = 0
                    dpP0.y = CfHem.y
                    DrawHemline(dpP0, CfHem)
                    If udtSetting.SeamAll > 0 Then
                        dpP0.x = RFSideWaist.x + udtSetting.SeamAll
                        dpP0.y = RFSideWaist.y
                        dpP1.x = RFSideWaist.x + udtSetting.SeamAll
                        dpP1.y = CfHem.y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.x = 0
                        dpP0.y = CfHem.y - HemAllowance
                        dpP1.x = RFSideWaist.x + udtSetting.SeamAll
                        dpP1.y = CfHem.y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If

            End Select
            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()
            If giGarmentType <> 5 Then DrawSheathFrontSkirt _
            (FSideWaist, FHip, iLayerNum, colLayerColor)
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            'to label pieces
            dpP0.x = ShoulderPt.x + 2
            dpP0.y = Depth + 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Sheath front with an armscye princess seam: the rotated side dart becomes a seam through the
    ''' bust point to a waist dart, whose width is split evenly on each side of the bust point.
    ''' </summary>
    Friend Sub SheathWrapArmscyePrincessFront()
        Try
            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            GetHemAllowance(HemAllowance)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)  'Get chest & front waist
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            ' Front dart width is taken from waist and hip before any waist dart point is placed.
            FWDart = GetFrontDartWidth(FWaist, FHip)
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            Depth = udtMeas.Cf / 3 * 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, _
            FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.y = FArmDepth.y + BustAdj * 2
            ' Waist dart ends straddle the bust point, e.g. FUDartPoint.x −3.5 and FWDart 1 give
            ' −3.0 and −4.0.
            WaistRightDart.x = FUDartPoint.x + FWDart / 2
            WaistRightDart.y = 0
            WaistLeftDart.x = FUDartPoint.x - FWDart / 2
            WaistLeftDart.y = 0
            ' This WaistFit 2 override uses arm depth before LinePt turns it.
            If udtStyle.WaistFit = 2 Then FSideWaist.x = FArmDepth.x

            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' Same rotation as the dress princess: ArmscyeBottom becomes the turned copy of
            ' ArmscyeTop, and LArmMid and FArmDepth are turned in place.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            dpP0.x = 0
            dpP0.y = FrontFinLength / 2
            dpP1.x = 0
            dpP1.y = udtMeas.Cf / 2
            DrawCF(dpP0, dpP1)
            Locate(NeckPt, ShoulderPt, udtSetting.NeckWidth, NeckPt)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawBustPt(BustAdj)

            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            AddLineBP(ArmscyeTop, FUDartPoint)
            ' The front princess seam reaches the right waist dart end, marked with a notch 0.25
            ' to its right.
            AddLineBP(FUDartPoint, WaistRightDart)
            dpP1.x = WaistRightDart.x + 0.25
            dpP1.y = WaistRightDart.y
            DrawNotch(WaistRightDart, dpP1)
            Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            RFSideWaist.x = -FSideWaist.x - 1
            RFSideWaist.y = FSideWaist.y

            dpP0.x = 1 + udtSetting.FNeckWidth
            dpP0.y = (udtMeas.Cf / 2) + udtSetting.FNeckHeight
            AddArcBP(NeckPt, dpP0, RFSideWaist)
            gdFNeckLength = 4
            CfHem.x = RFSideWaist.x    'Sheath Front Hemline.
            CfHem.y = FrontFinLength
            Select Case udtStyle.HemShape
                Case 6
                    If Math.Abs(FrontFinLength) < udtSetting.KneeDepth / 2 Then
                        P0.x = -2.75
                        P0.y = FrontFinLength
                    Else
                        P0.x = RFSideWaist.x
                        P0.y = RFSideWaist.y - 0.25
                    End If
                    P1.x = -3
                    P1.y = FrontFinLength
                    AddArcBP(RFSideWaist, P0, P1)
                Case Else
                    AddLineBP(RFSideWaist, CfHem)

                    dpP0.x = 0
                    dpP0.y = CfHem.y
                    DrawHemline(dpP0, CfHem)

                    If udtSetting.SeamAll > 0 Then
                        dpP0.x = RFSideWaist.x + udtSetting.SeamAll
                        dpP0.y = RFSideWaist.y
                        dpP1.x = RFSideWaist.x + udtSetting.SeamAll
                        dpP1.y = CfHem.y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.x = 0
                        dpP0.y = CfHem.y - HemAllowance
                        dpP1.x = RFSideWaist.x + udtSetting.SeamAll
                        dpP1.y = CfHem.y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If

            End Select
            ' The side front is drawn after GetLayer is called with 7.
            GetLayer(iLayerNum, colLayerColor, 7)
            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)

            Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            ' The side front seam is a line from ArmscyeBottom, a curve through P2, and a line up
            ' from the left waist dart, notched 0.25 to its left.
            AddLineBP(ArmscyeBottom, P0)
            AddLineBP(WaistLeftDart, P1)
            dpP1.x = WaistLeftDart.x - 0.25
            dpP1.y = WaistLeftDart.y
            DrawNotch(WaistLeftDart, dpP1)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            ' Side seam length is taken before WaistFit 2 moves the side waist onto arm depth.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            ' Grainline 1 right of the side waist, running to 3 past the finished length.
            dpP0.x = FSideWaist.x + 1
            dpP0.y = FArmDepth.y
            dpP1.x = dpP0.x
            dpP1.y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)
            ' WaistFit 1 or 3 draws the side seam; WaistFit 2 instead moves the side waist onto
            ' arm depth without drawing it.
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
                AddLineBP(FArmDepth, FSideWaist)
            ElseIf udtStyle.WaistFit = 2 Then
                FSideWaist.x = FArmDepth.x
                FSideWaist.y = FArmDepth.y
            End If
            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()
            ' The princess skirt continues from the bust point and both waist dart ends.
            If giGarmentType <> 5 Then DrawSheathPrincessFrontSkirt _
            (FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)

            'to label pieces
            dpP0.x = ShoulderRight.x + 2
            dpP0.y = FArmDepth.y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.x = FArmDepth.x + 4
            dpP0.y = FArmDepth.y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)
            ' Both pieces get seams only when the garment type is not 5.
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
            'Mark pieces
            ' Update mark (set side front offset.)
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(102, dpP0)

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

End Module
