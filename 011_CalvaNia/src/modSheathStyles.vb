' Drafts sheath-dress pattern pieces in the active CAD drawing. Each Friend routine reads body
' measurements and style settings and turns them into points, with center front at x = 0, the
' waist line at y = 0 and the back measured from center back at x = -gdBodyWidth. It then draws
' lines, arcs, markings, labels and seam allowances on numbered layers. The points are
' module-level fields, so anything a routine does not assign keeps the value left by the previous
' draft; SheathCowlBack, for example, reads Depth and BackFinLength without setting them. Every
' back routine reads gdFSideseamLength, which the front routines here assign, so a front draft is
' expected to run first. The front routines catch exceptions and report them through GeneralError
' under their own name, while the back routines and ChemiseReine let exceptions reach the caller.
Option Strict Off
Option Explicit On

Module modSheathStyles
    Dim SideFrontFinLength, SideBackFinLength As Double
    Dim bReturnVal As Boolean = False

    ''' <summary>
    ''' Draft points shared by every routine in the module. Each routine overwrites the ones it
    ''' needs, and any point it skips still holds the last draft's value.
    ''' </summary>
    Dim BArmDepth As POINT2D
    Dim BNeckPt As POINT2D
    Dim FSideHem, BSideHem As POINT2D
    Dim FSideHip, BSideHip As POINT2D
    Dim BUDartPoint As POINT2D
    Dim colLayerColor As Color
    Dim FArmDepth As POINT2D
    Dim ArmscyeTop As POINT2D
    Dim ArmscyeBottom As POINT2D
    Dim ShoulderLeft As POINT2D
    Dim ShoulderRight As POINT2D
    Dim NeckPt, ShoulderPt As POINT2D
    Dim LArmMid, UarmMid As POINT2D
    ''' <summary>
    ''' Angle of the side bust dart, opened at the bust point FUDartPoint; several routines later
    ''' swing waist and hem points about FUDartPoint by this angle.
    ''' </summary>
    Dim SideDartAngle As Double
    Dim SideDartCenter As POINT2D
    Dim SideDartPt As POINT2D
    Dim WaistDartPt As POINT2D
    Dim WaistDartCenter As POINT2D
    Dim CfWaistPt As POINT2D
    Dim WaistDartAngle, FWDart As Double
    Dim SideTop, SideBottom As POINT2D
    Dim WaistLeftDart, WaistRightDart As POINT2D
    Dim BChest As Double
    Dim BSideWaist As POINT2D
    Dim dpP0, dpP1, dpP2 As POINT2D

    Dim FChest As Double
    Dim Depth As Double
    Dim FWaist As Double
    Dim FSideWaist As POINT2D
    Dim FUDartPoint As POINT2D
    Dim LegLength As Double
    Dim P0, P1 As POINT2D
    Dim CbWaist As Double
    Dim FrontFinLength, BackFinLength As Double
    Dim FHip As Double
    Dim BHip As Double
    Dim dAngle As Double
    Dim BustAdj As Double
    Dim BWaist As Double
    Dim HemAllowance As Double
    Dim FLDartPoint As POINT2D
    ''' <summary>
    ''' Filled by GetLayer together with colLayerColor and handed on to the skirt and seam helpers;
    ''' it holds -1 until the first GetLayer call.
    ''' </summary>
    Dim iLayerNum As Integer = -1

    ''' <summary>
    ''' Drafts the darted sheath front. Measurements come first, then the side bust dart, whose
    ''' angle DrawNecklineFront needs, so the dart must be computed before the neckline. Upper darts
    ''' are drawn only for FDarts 4 to 7 and waist darts only when NumFTorsoDarts is positive;
    ''' garment type 5 gets neither skirt nor seam allowances.
    ''' </summary>
    Friend Sub SheathFront()
        Try

            ' Reset to 0 for the first half of the body; SheathCowlFront switches it to 1 before
            ' drawing its mirrored half.
            giFBodySide = 0

            GetLayer(iLayerNum, colLayerColor, 1)

            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)

            GetWaist(FWaist, BWaist)

            GetHip(FHip, BHip)

            ' The side waist is built from chest, waist and hip together, so GetChest, GetWaist
            ' and GetHip must all run before this call.
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            ' Besides the dart ends, this call fills FArmDepth, SideDartCenter and SideDartPt,
            ' which the armhole, side seam and dart drawing below reuse.
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            ' Raises the arm depth by twice the cup adjustment, e.g. a BustAdj of 0.25 lifts it by
            ' 0.5. The dart angle was taken before this, so it uses the unraised point.
            FArmDepth.y += (BustAdj * 2)

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            ' GetLayer runs again after the neckline is drawn, so the rest of the outline uses
            ' whatever layer and colour this second call returns.
            GetLayer(iLayerNum, colLayerColor, 1)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' Only FDarts 4 through 7 compute upper darts here; for any other value ShoulderLeft
            ' and ShoulderRight keep the values they already held when passed to the shoulder and
            ' dart drawing.
            Select Case udtStyle.FDarts
                Case 4 To 7 : CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            End Select

            DrawBustPt(BustAdj)
            ' Garment type 1 adds a chest line from center front to the arm depth and stores its
            ' length in gdFrontChest.
            If giGarmentType = 1 Then
                dpP0.x = 0 : dpP0.y = FArmDepth.y
                gsPieceName = "Chest Line"
                DrawSloperMarkings(dpP0, FArmDepth, dpP0.x - 2)
                gdFrontChest = LINELENGTH(dpP0, FArmDepth)
            End If

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)

            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()

            ' Garment type 5 stops at the bodice: no skirt, and below no seam allowances either;
            ' seams also need a positive SeamAll.
            If Not giGarmentType = 5 Then DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)

            If Not giGarmentType = 5 And udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            ' The label sits 4 units to the side of the arm depth point, at its height.
            dpP0.x = FArmDepth.x + 4 : dpP0.y = FArmDepth.y : gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception

            ' GetCurrentMethod returns the running routine, so the error report carries this
            ' routine's own name.
            Dim strMod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strMod, ex)

        End Try
    End Sub
    ''' <summary>
    ''' Drafts a front whose bust shaping is carried to the side waist. The side dart angle is
    ''' halved, and the side waist point is swung about the bust point by that half angle before the
    ''' side seam is drawn. Waist darts and a straight or flared skirt then use the same half angle.
    ''' No upper darts are computed here.
    ''' </summary>
    Friend Sub SheathSideWaistFront()
        Try

            giFBodySide = 0

            GetLayer(iLayerNum, colLayerColor, 1)

            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            BustCupAdjustment(BustAdj)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            GetChest(FChest, BChest)

            GetWaist(FWaist, BWaist)

            GetHip(FHip, BHip)

            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' Halving happens before the neckline is drawn, so a 12-degree dart gives 6 degrees to
            ' both DrawNecklineFront and the waist rotation below.
            SideDartAngle = SideDartAngle / 2

            FArmDepth.y += (BustAdj * 2)

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            GetLayer(iLayerNum, colLayerColor, 1)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            DrawBustPt(BustAdj)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            ' WaistFit 1 or 3 starts from the computed side waist; 2 starts straight below the arm
            ' depth on the waist line. Any other value leaves dpP1 as an earlier step set it.
            Select Case udtStyle.WaistFit
                Case 1, 3 : dpP1.x = FSideWaist.x : dpP1.y = FSideWaist.y
                Case 2 : dpP1.x = FArmDepth.x : dpP1.y = 0
            End Select
            ' LegLength is the leg's own distance from the bust point, and that length is passed
            ' to LinePt, so the new FSideWaist stays on a leg of the same length from FUDartPoint,
            ' turned by -SideDartAngle.
            LegLength = LINELENGTH(dpP1, FUDartPoint)
            LinePt(FUDartPoint, dpP1, LegLength, -SideDartAngle, FSideWaist)

            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)
            SheathFrontDartsForWaist(SideDartAngle)

            ' HemlineSweep 2 draws the flared skirt even for garment type 5; every other value
            ' draws a straight skirt unless the type is 5.
            Select Case udtStyle.HemlineSweep
                Case 2 : SheathFlaredSkirtForWaist(FUDartPoint, SideDartAngle, FSideWaist, BSideWaist, FHip)
                Case Else : If Not giGarmentType = 5 Then SheathStraightSkirtForWaist(FUDartPoint, SideDartAngle, FSideWaist)
            End Select

            If Not giGarmentType = 5 And udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            dpP0.x = FArmDepth.x + 4 : dpP0.y = FArmDepth.y : gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception

            Dim strMod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strMod, ex)

        End Try
    End Sub
    ''' <summary>
    ''' Drafts the plain sheath back. The arm depth is placed at two thirds of Cf, and the side
    ''' points are measured in from center back at x = -gdBodyWidth. CalcBackArmDepth then receives
    ''' gdFSideseamLength, which a front draft must already have stored. At the end, layer 104 is
    ''' separated using the offset from GetSeparatePiecesBackOffset.
    ''' </summary>
    Friend Sub SheathBack()

        giBBodySide = 0

        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        GetChest(FChest, BChest)

        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)

        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        ' Worked example: Cf 15 gives 15 / 3 * 2 = 10 for the arm-depth height above the waist
        ' line.
        Depth = (udtMeas.Cf / 3 * 2)

        ' With gdBodyWidth 12 and BChest 9.5 the arm depth lies at x = -(12 - 9.5) = -2.5, that
        ' is, 9.5 out from center back.
        BArmDepth.x = -(gdBodyWidth - BChest)

        BArmDepth.y = Depth

        ' The side waist uses the hip width less 0.75: BHip 10 gives -(12 - 9.25) = -2.75.
        BSideWaist.x = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.y = 0

        DrawNecklineBack(BackFinLength, 104, colUBack)

        GetLayer(iLayerNum, colLayerColor, 2)

        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        ' Neck and shoulder come from the shared globals gdpBNeckPt and gdpBShldPt, and are read
        ' only after DrawNecklineBack and CalcBackArmDepth have run.
        NeckPt.x = gdpBNeckPt.x : NeckPt.y = gdpBNeckPt.y

        ShoulderPt.x = gdpBShldPt.x : ShoulderPt.y = gdpBShldPt.y

        DrawBackShoulderLine(NeckPt, ShoulderPt)

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        DrawBackArmhole(NeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        DrawSheathBackSideseam(BArmDepth, BSideWaist)

        If udtStyle.NumBTorsoDarts > 0 Then SheathBackWaistDarts()

        If Not giGarmentType = 5 Then DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)

        If Not giGarmentType = 5 And udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        ' Garment type 1 adds a chest line from center back at arm-depth height, with its marking
        ' set 2 units toward the piece.
        If giGarmentType = 1 Then
            dpP0.x = 0 - gdBodyWidth : dpP0.y = BArmDepth.y : gsPieceName = "Chest Line"
            DrawSloperMarkings(dpP0, BArmDepth, dpP0.x + 2)
        End If

        ' Label 3 in from center back. The same point is then overwritten with the offset from
        ' GetSeparatePiecesBackOffset and used to move layer 104.
        dpP0.x = 0 - (gdBodyWidth - 3) : dpP0.y = BArmDepth.y : gsPieceName = "Back"
        DrawText(dpP0, 104)

        GetSeparatePiecesBackOffset(dpP0)

        SeparatePieces(104, dpP0)

    End Sub
    ''' <summary>
    ''' Drafts a front without a bust dart. SideDartAngle is forced to 0, and the arm depth is found
    ''' with Locate on the straight line from chest width at a reduced depth to hip width at the
    ''' finished length. The side seam length is stored for the back routines. DrawBustPt gets 0,
    ''' while BustAdj still reaches the neckline and armhole.
    ''' </summary>
    Friend Sub SheathNoDartsFront()
        Try

            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)

            GetHip(FHip, BHip)

            GetWaist(FWaist, BWaist)

            Depth = (udtMeas.Cf / 3 * 2)

            ' Worked numbers: Cf 15 gives Depth 10, Cb 16 gives CbWaist = 10 + 1 - 8 = 3, and
            ' Depth then becomes 10 - (3 - 0.375) = 7.375.
            CbWaist = Depth + 1 - (udtMeas.Cb / 2)

            Depth = Depth - (CbWaist - 0.375)

            SideDartAngle = 0

            ' The line from (-FChest, Depth) to (-FHip, FrontFinLength) is the unshaped side;
            ' Locate takes the point Armdrop along it from the chest end as the arm depth.
            dpP0.x = -FChest : dpP0.y = Depth
            dpP1.x = -FHip : dpP1.y = FrontFinLength

            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)

            ' WaistFit 2 keeps the side straight under the arm depth; every other value brings the
            ' side waist to the hip width less 0.75.
            If udtStyle.WaistFit = 2 Then
                FSideWaist.x = FArmDepth.x
            Else
                FSideWaist.x = -(FHip - 0.75)
            End If

            ' The 0.5 raise comes after the side waist x was copied, so in the straight case both
            ' points still share one x.
            FArmDepth.y = FArmDepth.y + 0.5

            FSideWaist.y = 0

            ' Stored so the back routines, which read gdFSideseamLength, can work from the front
            ' side seam.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            GetLayer(iLayerNum, colLayerColor, 1)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            DrawBustPt(0)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()

            If Not giGarmentType = 5 Then DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)

            If Not giGarmentType = 5 And udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If

            ' Label 2 to the side of the shoulder point and 4 above Depth.
            dpP0.x = ShoulderPt.x + 2 : dpP0.y = Depth + 4 : gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception

            Dim strMod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strMod, ex)

        End Try
    End Sub
    ''' <summary>
    ''' Drafts a front whose side bust dart is moved into the waist. The full dart angle swings the
    ''' side waist about the bust point, and then front waist darts and a straight or flared skirt
    ''' are drawn. Unlike SheathFront, the arm depth is not raised by the cup adjustment. The side
    ''' seam length is stored only at the end, after the seams.
    ''' </summary>
    Friend Sub SheathWaistFront()
        Try

            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            BustCupAdjustment(BustAdj)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            GetChest(FChest, BChest)

            GetWaist(FWaist, BWaist)

            GetHip(FHip, BHip)

            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)


            ' Depth is used here only to place the label at the end.
            Depth = (udtMeas.Cf / 3 * 2)

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            GetLayer(iLayerNum, colLayerColor, 1)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            DrawBustPt(BustAdj)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            Select Case udtStyle.WaistFit
                ' WaistFit 1 or 3 starts from the hip width less 0.75 on the waist line, not from
                ' the GetFrontSideWaist point; 2 starts straight below the arm depth.
                Case 1, 3 : dpP1.x = -(FHip - 0.75) : dpP1.y = 0
                Case 2 : dpP1.x = FArmDepth.x : dpP1.y = 0
            End Select

            LegLength = LINELENGTH(dpP1, FUDartPoint)
            LinePt(FUDartPoint, dpP1, LegLength, -SideDartAngle, FSideWaist)

            ' The side seam joins the arm depth to the rotated side waist.
            AddLineBP(FArmDepth, FSideWaist)

            ' Garment type 3 with ULength 4 takes the straight skirt. Otherwise HemlineSweep 2
            ' flares and any other value stays straight unless the type is 5. Every branch draws
            ' the waist darts first.
            If giGarmentType = 3 And udtStyle.ULength = 4 Then
                SheathFrontDartsForWaist(SideDartAngle)
                If Not giGarmentType = 5 Then
                    SheathStraightSkirtForWaist(FUDartPoint, SideDartAngle, FSideWaist)
                End If
            Else
                Select Case udtStyle.HemlineSweep
                    Case 2
                        SheathFrontDartsForWaist(SideDartAngle)
                        SheathFlaredSkirtForWaist(FUDartPoint, SideDartAngle, FSideWaist, BSideWaist, FHip)
                    Case Else
                        SheathFrontDartsForWaist(SideDartAngle)
                        If Not giGarmentType = 5 Then SheathStraightSkirtForWaist(FUDartPoint, SideDartAngle, FSideWaist)
                End Select

            End If

            If Not giGarmentType = 5 And udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            dpP0.x = ShoulderPt.x + 2 : dpP0.y = Depth + 2 : gsPieceName = "Front"
            DrawStyleText(dpP0, 100)


        Catch ex As Exception

            Dim strMod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strMod, ex)

        End Try
    End Sub
    ''' <summary>
    ''' Drafts a front with gathers instead of waist darts. The side seam runs straight from the arm
    ''' depth to a hem point whose direction is swung about the bust point by a flare angle, and the
    ''' hem is a curve from center front to that point. gdFSideseamLength is written twice, ending
    ''' as the arm-to-hem length, and the hem length goes to gdFHemline.
    ''' </summary>
    Friend Sub SheathGathersFront()
        Try

            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            BustCupAdjustment(BustAdj)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            GetChest(FChest, BChest)

            GetWaist(FWaist, BWaist)

            GetHip(FHip, BHip)

            Depth = (udtMeas.Cf / 3 * 2)

            CbWaist = Depth + 1 - (udtMeas.Cb / 2)

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            Depth = (udtMeas.Cf / 3 * 2)

            FArmDepth.y = FArmDepth.y + (BustAdj * 2)
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            GetLayer(iLayerNum, colLayerColor, 1)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            DrawBustPt(BustAdj)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            ' Garment type 3 reuses the dart angle. Other types convert HemFlare * 1.3 (2.6 for a
            ' HemFlare of 2) with INCHtoRAD over a vertical line of height Cf from the waist.
            Select Case giGarmentType
                Case 3 : dAngle = SideDartAngle
                Case Else
                    dpP0.x = 0 : dpP0.y = 0
                    dpP1.x = 0 : dpP1.y = udtMeas.Cf
                    dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.HemFlare * 1.3)
            End Select

            ' P0 is the point below the arm depth swung by the dart angle, and its distance from
            ' the arm depth is stored. FSideWaist is then swung by dAngle instead to give the seam
            ' direction.
            dpP1.x = FArmDepth.x : dpP1.y = 0
            LegLength = LINELENGTH(dpP1, FUDartPoint)
            LinePt(FUDartPoint, dpP1, LegLength, -SideDartAngle, P0)

            gdFSideseamLength = LINELENGTH(FArmDepth, P0)

            LinePt(FUDartPoint, dpP1, LegLength, -dAngle, FSideWaist)

            ' The hem point lies along the arm-depth-to-FSideWaist direction at the stored length
            ' less FrontFinLength; e.g. 7 less -22 puts it 29 from the arm depth.
            Locate(FArmDepth, FSideWaist, (gdFSideseamLength - FrontFinLength), FSideHem)

            AddLineBP(FArmDepth, FSideHem)

            ' Overwrites the earlier value, so a following back draft sees the arm-to-hem length.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideHem)

            ' The hem curve starts at center front, shifted by CfExtension, with its second point
            ' 0.25 to the side at the same height.
            dpP0.x = 0 : dpP0.y = FrontFinLength - udtSetting.CfExtension
            dpP1.x = -0.25 : dpP1.y = FrontFinLength - udtSetting.CfExtension

            DrawHemlineCurve(dpP0, dpP1, FSideHem)

            ' The stored hemline length is the curve's arc length plus gdFHemlineExt.
            gdFHemline = LENGTHOFARC(dpP0, dpP1, FSideHem) + gdFHemlineExt

            ' The flared front hem line is drawn only when seam allowances are on.
            If udtSetting.SeamAll > 0 Then DrawSheathFlaredFrontHemline(FArmDepth, FSideHem, FrontFinLength)

            If Not giGarmentType = 5 And udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If

            dpP0.x = ShoulderPt.x + 2 : dpP0.y = Depth + 2 : gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception

            Dim strMod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strMod, ex)

        End Try
    End Sub
    ''' <summary>
    ''' Drafts the back to go with the gathered front. The arm depth drops by Armdrop, and a
    ''' vertical side line down to the back finished length is swung by the HemFlare * 1.3 flare.
    ''' The hem point is then set at gdFSideseamLength from the arm depth, so it takes the length
    ''' the last front draft stored. The hem curve runs from center back, its length goes to
    ''' gdBHemline, and the separation offset is kept in gdBackXOffset.
    ''' </summary>
    Friend Sub SheathGathersBack()
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        GetChest(FChest, BChest)

        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)

        Depth = (udtMeas.Cf / 3 * 2)

        BArmDepth.x = -(gdBodyWidth - BChest)

        BArmDepth.y = Depth - udtSetting.Armdrop
        BSideWaist.x = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.y = 0

        BSideHem.x = BArmDepth.x
        BSideHem.y = BackFinLength

        ' Unlike the front, INCHtoRAD here works over the back side line itself, from arm depth
        ' down to the finished length, rather than over Cf.
        dAngle = INCHtoRAD(BArmDepth, BSideHem, udtSetting.HemFlare * 1.3)

        LegLength = LINELENGTH(BArmDepth, BSideHem)

        ' LinePt writes into BSideHem, the same point it reads as its direction, so the swung hem
        ' replaces the vertical one.
        LinePt(BArmDepth, BSideHem, LegLength, dAngle, BSideHem)

        ' The arm depth moves 1.5 along the flared line toward the hem first; the hem is then
        ' measured gdFSideseamLength from that moved point, so the two steps must stay in this
        ' order.
        Locate(BArmDepth, BSideHem, 1.5, BArmDepth)

        Locate(BArmDepth, BSideHem, gdFSideseamLength, BSideHem)

        BNeckPt.x = gdpBNeckPt.x : BNeckPt.y = gdpBNeckPt.y
        ShoulderPt.x = gdpBShldPt.x : ShoulderPt.y = gdpBShldPt.y

        DrawNecklineBack(BackFinLength, 104, colUBack)

        GetLayer(iLayerNum, colLayerColor, 2)

        BNeckPt.x = gdpBNeckPt.x : BNeckPt.y = gdpBNeckPt.y

        DrawBackShoulderLine(BNeckPt, ShoulderPt)
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        AddLineBP(BArmDepth, BSideHem)
        'Draw Back Hemline
        'Make sure to offset the backslope so that the curve connects
        dpP0.x = 0 - gdBodyWidth : dpP0.y = FrontFinLength - udtSetting.CbExtension
        dpP1.x = 0 - gdBodyWidth + 0.25 : dpP1.y = FrontFinLength - udtSetting.CbExtension
        DrawHemlineCurve(dpP0, dpP1, BSideHem)
        gdBHemline = LENGTHOFARC(dpP0, dpP1, BSideHem) + gdBHemlineExt

        ' Label 3 in from center back and 2 above Depth.
        dpP0.x = -(gdBodyWidth - 3) : dpP0.y = Depth + 2 : gsPieceName = "Back"
        DrawText(dpP0, 104)

        ' The flared back hem line is drawn only when seam allowances are on.
        If udtSetting.SeamAll > 0 Then
            DrawSheathFlaredBackHemline(BArmDepth, BSideHem, BackFinLength)
        End If

        If Not giGarmentType = 5 And udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If

        GetSeparatePiecesBackOffset(dpP0)

        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.x
    End Sub
    ''' <summary>
    ''' Drafts a full-width cowl front cut on the bias. The half at negative x is drafted with a
    ''' plain side seam; then each point is reflected across center front by negating x, and the
    ''' outline is drawn again with giFBodySide set to 1. DrawMarkings joins the two neck points
    ''' across center front, facing extensions run from each neck point, and a bias grainline spans
    ''' both halves.
    ''' </summary>
    Friend Sub SheathCowlFront()

        Dim dpNeck As POINT2D
        Dim dpShld As POINT2D

        Try

            giFBodySide = 0

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            BustCupAdjustment(BustAdj)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            GetChest(FChest, BChest)

            GetWaist(FWaist, BWaist)

            GetHip(FHip, BHip)

            Depth = (udtMeas.Cf / 3 * 2)

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            ' WaistFit 2 puts the side waist directly below SideBottom, the lower end of the side
            ' dart.
            If udtStyle.WaistFit = 2 Then FSideWaist.x = SideBottom.x

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, colUFront)

            GetLayer(iLayerNum, colLayerColor, 1)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            CalcCowlUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ArmscyeTop, ArmscyeBottom)

            DrawBustPt(BustAdj)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            ' The armhole is drawn in two parts that meet at ArmscyeBottom.
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeBottom)

            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)

            AddLineBP(FArmDepth, FSideWaist)
            ' The handle filled by gActiveCAD.Last is passed to SetDoNotCopyXData, right after the
            ' side seam line is added; SheathCowlBack does the same after its side seam.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetDoNotCopyXData(glEHandle0)

            ' Stored for the back routines that read gdFSideseamLength.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.x = FArmDepth.x + 6 : dpP0.y = ArmscyeTop.y : gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()

            ' Garment type 3 draws the skirt only with ULength 4, and otherwise only a waist line
            ' from center front. Type 5 draws that waist line only for ULength 1. Every other type
            ' draws the skirt.
            Select Case giGarmentType
                Case 3
                    Select Case udtStyle.ULength
                        Case 4
                            DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
                        Case Else
                            dpP0.x = 0 : dpP0.y = FSideWaist.y : AddLineBP(dpP0, FSideWaist)
                    End Select
                Case 5
                    If udtStyle.ULength = 1 Then
                        dpP0.x = 0 : dpP0.y = FSideWaist.y
                        AddLineBP(dpP0, FSideWaist)
                    End If
                Case Else : DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            End Select
            ' From here the outline is the mirrored half, and giFBodySide 1 goes with it.
            giFBodySide = 1


            ' FNeckline 21 drops the mirrored neck point 3 below the drafted one; 20 keeps it
            ' level.
            Select Case udtStyle.FNeckline
                Case 20
                    dpNeck.x = -NeckPt.x : dpNeck.y = NeckPt.y
                Case 21
                    dpNeck.x = -NeckPt.x : dpNeck.y = NeckPt.y - 3
            End Select
            ' Reflecting across center front only negates x: a point at x = -6 moves to x = 6 at
            ' the same height.
            dpShld.x = -ShoulderPt.x : dpShld.y = ShoulderPt.y
            ArmscyeBottom.x = -ArmscyeBottom.x
            FArmDepth.x = -FArmDepth.x
            FSideWaist.x = -FSideWaist.x
            WaistRightDart.x = -WaistRightDart.x
            WaistLeftDart.x = -WaistLeftDart.x
            WaistDartPt.x = -WaistDartPt.x
            WaistDartCenter.x = -WaistDartCenter.x
            FUDartPoint.x = -FUDartPoint.x
            UarmMid.x = -UarmMid.x
            LArmMid.x = -LArmMid.x

            DrawBustPt(BustAdj)

            DrawFrontShoulderLine(dpNeck, dpShld, ShoulderRight, ShoulderLeft)

            AddArcBP(dpShld, UarmMid, ArmscyeBottom)

            AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)

            ' The filled rectangle marks the join of the two armhole arcs on the mirrored half.
            FilledRectangleMarking(ArmscyeBottom)

            AddLineBP(FArmDepth, FSideWaist)

            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            Select Case giGarmentType
                Case 3
                    Select Case udtStyle.ULength
                        Case 4
                            DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
                        Case Else
                            dpP0.x = 0 : dpP0.y = FSideWaist.y : AddLineBP(dpP0, FSideWaist)
                    End Select
                Case 5
                    If udtStyle.ULength = 1 Then
                        dpP0.x = 0 : dpP0.y = FSideWaist.y
                        AddLineBP(dpP0, FSideWaist)
                    End If
                Case Else : DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            End Select


            ' Joins the drafted neck point to its mirror across center front.
            DrawMarkings(NeckPt, dpNeck)

            ' Facing on the drafted side: a line gdFShLth long from the neck point, turned from a
            ' horizontal reference by the angle CalcAngle finds at the neck toward the shoulder,
            ' then an arc to center front at twice FacingWidth above the neck.
            LegLength = gdFShLth
            dpP1.x = NeckPt.x - LegLength : dpP1.y = NeckPt.y

            dAngle = CalcAngle(NeckPt, dpP1, ShoulderPt)

            LinePt(NeckPt, dpP1, LegLength, -dAngle, P0)

            AddLineBP(P0, NeckPt)

            dpP0.x = -0.25 : dpP0.y = NeckPt.y + (udtSetting.FacingWidth * 2)
            dpP1.x = 0 : dpP1.y = NeckPt.y + (udtSetting.FacingWidth * 2)

            AddArcBP(P0, dpP0, dpP1)

            ' Same construction on the mirrored side, with the horizontal reference pointing the
            ' other way and the arc's middle point 0.25 on the positive side.
            dpP1.x = dpNeck.x + LegLength : dpP1.y = dpNeck.y

            dAngle = CalcAngle(dpNeck, dpP1, dpShld)

            LinePt(dpNeck, dpP1, LegLength, -dAngle, P0)

            AddLineBP(P0, dpNeck)

            dpP0.x = 0.25 : dpP0.y = dpNeck.y + (udtSetting.FacingWidth * 2)
            dpP1.x = 0 : dpP1.y = dpNeck.y + (udtSetting.FacingWidth * 2)

            AddArcBP(P0, dpP0, dpP1)

            ' The grainline spans -FChest to FChest at height 1 and is drawn at gd45Angle.
            dpP0.x = -FChest : dpP0.y = 1 : dpP1.x = FChest : dpP1.y = 1

            DrawBiasGrainline(dpP0, dpP1, gd45Angle)

            If Not giGarmentType = 5 And udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If

        Catch ex As Exception

            Dim strMod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strMod, ex)

        End Try


    End Sub
    ''' <summary>
    ''' Drafts a full-width cowl back. The half toward x = 0 is drafted, with its armhole top and
    ''' arm depth swung about the side waist by half the angle between center back and the neck
    ''' point. The outline is then reflected across center back at x = -gdBodyWidth and drawn again
    ''' with giBBodySide 1. Depth and BackFinLength are not set here, so the values left by the
    ''' preceding drafts are used.
    ''' </summary>
    Friend Sub SheathCowlBack()


        Dim dpNeck As POINT2D
        Dim dpShld As POINT2D

        giBBodySide = 0

        GetChest(FChest, BChest)

        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)

        ' Placed from the hip width here so CalcBackArmDepth has a side waist to work from, then
        ' placed again below once WaistFit is checked.
        BSideWaist.x = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.y = 0

        BArmDepth.x = -(gdBodyWidth - BChest)

        BArmDepth.y = Depth

        NeckPt.x = gdpBNeckPt.x : NeckPt.y = gdpBNeckPt.y

        ShoulderPt.x = gdpBShldPt.x : ShoulderPt.y = gdpBShldPt.y

        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        DrawNecklineBack(BackFinLength, 104, colUBack)

        GetLayer(iLayerNum, colLayerColor, 2)

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        If udtStyle.WaistFit = 2 Then
            BSideWaist.x = BArmDepth.x : BSideWaist.y = 0
        Else
            BSideWaist.x = -(gdBodyWidth - (BHip - 0.75))
            BSideWaist.y = 0
        End If

        ' The angle is opened at center back, half-way up Cb, between the line down to the waist
        ' and the line to the neck point, and is then halved.
        dpP0.x = -gdBodyWidth : dpP0.y = (udtMeas.Cb / 2) : dpP1.x = -gdBodyWidth : dpP1.y = 0

        dAngle = CalcAngle(dpP0, dpP1, NeckPt)
        dAngle = dAngle / 2

        DrawBackShoulderLine(NeckPt, ShoulderPt)

        UarmMid.x = ShoulderPt.x - 0.25 : UarmMid.y = ShoulderPt.y - 0.75
        LegLength = LINELENGTH(BSideWaist, ArmscyeTop)

        ' ArmscyeTop and BArmDepth are each passed their own distance from BSideWaist and turned
        ' by the half angle, so both keep their length from the side waist.
        LinePt(BSideWaist, ArmscyeTop, LegLength, dAngle, ArmscyeTop)

        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)

        LegLength = LINELENGTH(BSideWaist, BArmDepth)
        LinePt(BSideWaist, BArmDepth, LegLength, dAngle, BArmDepth)

        DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)

        DrawSheathBackSideseam(BArmDepth, BSideWaist)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        If udtStyle.NumBTorsoDarts > 0 Then SheathBackWaistDarts()

        Select Case giGarmentType
            Case 3
                Select Case udtStyle.ULength
                    Case 4
                        DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
                    Case Else
                        dpP0.x = -gdBodyWidth : dpP0.y = BSideWaist.y : AddLineBP(dpP0, BSideWaist)
                End Select
            Case 5
                If udtStyle.ULength = 1 Then
                    dpP0.x = 0 - gdBodyWidth : dpP0.y = BSideWaist.y
                    AddLineBP(dpP0, BSideWaist)
                End If
            Case Else : DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
        End Select

        giBBodySide = 1

        Select Case udtStyle.BNeckline
            ' -(2 * gdBodyWidth - |x|) mirrors a point about center back when x <= 0: width 12 and
            ' x = -2.5 give -21.5, 9.5 beyond center back.
            Case 8 : dpNeck.x = -(gdBodyWidth - Math.Abs(NeckPt.x) + gdBodyWidth) : dpNeck.y = NeckPt.y
            Case 9 : dpNeck.x = -(gdBodyWidth - Math.Abs(NeckPt.x) + gdBodyWidth) : dpNeck.y = NeckPt.y - 3
        End Select
        dpShld.x = -(gdBodyWidth - Math.Abs(ShoulderPt.x) + gdBodyWidth) : dpShld.y = ShoulderPt.y
        BSideWaist.x = -(gdBodyWidth - Math.Abs(BSideWaist.x) + gdBodyWidth)
        BArmDepth.x = -(gdBodyWidth - Math.Abs(BArmDepth.x) + gdBodyWidth)
        UarmMid.x = -(gdBodyWidth - Math.Abs(UarmMid.x) + gdBodyWidth)
        ArmscyeTop.x = -(gdBodyWidth - Math.Abs(ArmscyeTop.x) + gdBodyWidth)

        DrawBackShoulderLine(dpNeck, dpShld)
        DrawUpperBackArmhole(dpShld, UarmMid, ArmscyeTop)
        DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)


        DrawSheathBackSideseam(BArmDepth, BSideWaist)

        If udtStyle.NumBTorsoDarts > 0 Then SheathBackWaistDarts()

        Select Case giGarmentType
            Case 3
                Select Case udtStyle.ULength
                    Case 4
                        DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
                    Case Else
                        dpP0.x = -gdBodyWidth : dpP0.y = BSideWaist.y : AddLineBP(dpP0, BSideWaist)
                End Select
            Case 5
                If udtStyle.ULength = 1 Then
                    dpP0.x = -gdBodyWidth : dpP0.y = BSideWaist.y
                    AddLineBP(dpP0, BSideWaist)
                End If
            Case Else : DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
        End Select

        ' DrawHemline joins the drafted neck point to its mirror across center back.
        DrawHemline(NeckPt, dpNeck)

        ' The facing uses the front's construction with the horizontal reference turned toward
        ' positive x, then a marking from the neck point to center back at neck height.
        LegLength = gdFShLth
        dpP1.x = NeckPt.x + LegLength : dpP1.y = NeckPt.y

        dAngle = CalcAngle(NeckPt, dpP1, ShoulderPt)

        LinePt(NeckPt, dpP1, LegLength, -dAngle, P0)

        AddLineBP(P0, NeckPt)
        dpP0.x = -gdBodyWidth : dpP0.y = NeckPt.y
        DrawMarkings(NeckPt, dpP0)


        ' The facing arc ends at center back, twice FacingWidth above the neck, with its middle
        ' point 0.25 toward the drafted half.
        dpP0.x = -(gdBodyWidth - 0.25) : dpP0.y = NeckPt.y + (udtSetting.FacingWidth * 2)
        dpP1.x = -gdBodyWidth : dpP1.y = NeckPt.y + (udtSetting.FacingWidth * 2)
        AddArcBP(P0, dpP0, dpP1)

        dpP1.x = dpNeck.x - LegLength : dpP1.y = dpNeck.y

        dAngle = CalcAngle(dpNeck, dpP1, dpShld)

        LinePt(dpNeck, dpP1, LegLength, -dAngle, P0)

        AddLineBP(P0, dpNeck)

        dpP0.x = -gdBodyWidth : dpP0.y = dpNeck.y
        DrawMarkings(dpNeck, dpP0)

        ' On the mirrored half the arc's middle point sits 0.25 beyond center back.
        dpP0.x = -(gdBodyWidth + 0.25) : dpP0.y = dpNeck.y + (udtSetting.FacingWidth * 2)
        dpP1.x = -gdBodyWidth : dpP1.y = dpNeck.y + (udtSetting.FacingWidth * 2)
        AddArcBP(P0, dpP0, dpP1)

        ' The grainline runs between the two neck x positions at height 3 and is drawn at
        ' -gd45Angle, the opposite sign to the front.
        dpP0.x = NeckPt.x : dpP0.y = 3 : dpP1.x = dpNeck.x : dpP1.y = 3

        DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

        dpP0.x = -(gdBodyWidth - 3) : dpP0.y = Depth + 2 : gsPieceName = "Back"
        DrawText(dpP0, 104)

        If Not giGarmentType = 5 And udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If

        GetSeparatePiecesBackOffset(dpP0)

        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.x
    End Sub
    ''' <summary>
    ''' Drafts a one-piece chemise with a train. Center front and center back are vertical lines on
    ''' either side of the arm depth, and center back is tagged as a mirror line. The hem drops by
    ''' TrainLength at center back, and marks cross the piece at the waist and at RaiseWaist. A
    ''' curved shoulder strap goes on layer 101, sized from the front and back armhole tops; a back
    ''' binding comes from GeneralFacing and a sleeve from ChemiseSleeve. Layers 101, 129 and 119
    ''' are then separated.
    ''' </summary>
    Friend Sub ChemiseReine()

        Dim dpCFNeck As POINT2D
        Dim dpCFWaist As POINT2D
        Dim dpCBNeck As POINT2D
        Dim dpCBWaist As POINT2D

        Dim dBackWidth As Double = udtMeas.Cb
        Dim HalfBack As Double = 6



        GetLayer(iLayerNum, colLayerColor, 1)

        GetChest(FChest, BChest)
        Depth = (udtMeas.Cf / 3 * 2)

        ' The finished length is taken as the negative of FinLength, so a positive FinLength puts
        ' the hem that far below the waist line.
        FrontFinLength = 0 - udtSetting.FinLength

        FArmDepth.x = -FChest : FArmDepth.y = Depth - udtSetting.Armdrop
        ' Both centers sit gdBodyWidth * 0.25 * HalfBack from their reference; width 12 and
        ' HalfBack 6 give 18, so center front is at x = 18 and center back 18 beyond the arm
        ' depth.
        dpCFNeck.x = (gdBodyWidth * 0.25 * HalfBack) : dpCFNeck.y = udtMeas.Cf - udtSetting.FNeckDepth
        dpCFWaist.x = dpCFNeck.x : dpCFWaist.y = FrontFinLength

        dpCBNeck.x = FArmDepth.x - (gdBodyWidth * 0.25 * HalfBack) : dpCBNeck.y = udtMeas.Cb - udtSetting.BNeckDepth
        ' The back hem lies TrainLength lower than the front hem.
        dpCBWaist.x = dpCBNeck.x : dpCBWaist.y = FrontFinLength - udtSetting.TrainLength

        FSideHem.x = FArmDepth.x : FSideHem.y = dpCFWaist.y
        ' Neck and shoulder points are prepared before either armhole is computed, and the back
        ' armhole reads gdpBShldPt.
        CalcNeckline()

        CalcNeckShoulderPoints(BustAdj)

        CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        CalcBackArmhole(gdpBShldPt, FArmDepth, UarmMid, BUDartPoint, LArmMid, BUDartPoint)

        ' The back armhole top is levelled with the front one, center back neck rises to that
        ' height, and center front neck sits 3 below it.
        BUDartPoint.y = ArmscyeTop.y : dpCBNeck.y = BUDartPoint.y
        dpCFNeck.y = ArmscyeTop.y - 3

        AddLineBP(dpCFNeck, dpCFWaist) 'Center Front
        DrawCB(dpCBNeck, dpCBWaist) 'Center Back
        ' The handle filled by gActiveCAD.Last, right after the center back is drawn, is tagged as
        ' a mirror line.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)


        ' SeamAll-long marks extend from the center back ends, upward at the neck and downward at
        ' the hem.
        If Not giGarmentType = 5 And udtSetting.SeamAll > 0 Then
            dpP0.x = dpCBNeck.x : dpP0.y = dpCBNeck.y + udtSetting.SeamAll
            DrawMarkings(dpCBNeck, dpP0)
            dpP0.x = dpCBWaist.x : dpP0.y = dpCBWaist.y - udtSetting.SeamAll
            DrawMarkings(dpCBWaist, dpP0)
        End If

        ' The front strap edge is an arc from center front neck to ArmscyeTop with its middle
        ' point 0.25 in. The strap width is measured along that arc from ArmscyeTop and marked
        ' with a filled rectangle.
        dpP0.x = dpCFNeck.x - 0.25 : dpP0.y = dpCFNeck.y
        AddArcBP(dpCFNeck, dpP0, ArmscyeTop)
        LocatePtArc(ArmscyeTop, dpP0, dpCFNeck, udtSetting.StrapWidth, dpP0)

        FilledRectangleMarking(dpP0)

        ' The back neck is straight from center back to BUDartPoint, and a filled circle marks
        ' StrapWidth in from BUDartPoint.
        AddLineBP(dpCBNeck, BUDartPoint)
        dpP0.x = BUDartPoint.x - udtSetting.StrapWidth : dpP0.y = BUDartPoint.y
        FilledCircleMarking(dpP0)

        ' Each armhole is an arc from its top down to FArmDepth through a point 0.25 below that
        ' top.
        LArmMid.x = ArmscyeTop.x : LArmMid.y = ArmscyeTop.y - 0.25
        AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
        RectangleMarking(ArmscyeTop)

        LArmMid.x = BUDartPoint.x : LArmMid.y = BUDartPoint.y - 0.25
        AddArcBP(BUDartPoint, LArmMid, FArmDepth)
        CircleMarking(BUDartPoint)

        ' The hem is straight across the front and then two arcs that meet at the midpoint between
        ' the side hem and the center back hem, each arc with a point 0.25 off its outer end.
        AddLineBP(dpCFWaist, FSideHem)

        LocateMid(FSideHem, dpCBWaist, P0)

        dpP0.x = dpCBWaist.x + 0.25 : dpP0.y = dpCBWaist.y
        AddArcBP(dpCBWaist, dpP0, P0)
        dpP0.x = FSideHem.x - 0.25 : dpP0.y = FSideHem.y
        AddArcBP(FSideHem, dpP0, P0)

        'RAISE WAISTLINE MARK
        dpP0.x = dpCFNeck.x : dpP0.y = 0 : dpP1.x = dpCBNeck.x : dpP1.y = 0
        ' A mark runs from center front to center back at the waist line, and a second one at
        ' RaiseWaist.
        DrawMarkings(dpP0, dpP1)

        dpP0.x = dpCFNeck.x : dpP0.y = udtSetting.RaiseWaist : dpP1.x = dpCBNeck.x : dpP1.y = udtSetting.RaiseWaist
        DrawMarkings(dpP0, dpP1)

        dpP0.x = dpP0.x : dpP0.y = -2
        RectangleMarking(dpP0)

        dpP0.x = FArmDepth.x + 2 : dpP0.y = FArmDepth.y : gsPieceName = "Front/Back"
        DrawStyleText(dpP0, 100)

        ' The shoulder strap is drawn on its own layer and colour.
        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFront)

        dpP0.x = 0 : dpP0.y = 0
        ' The strap length is the front and back armhole tops plus 3; e.g. 4.5 and 5 give 12.5.
        ' Its lower edge is straight, and its upper edge arcs 0.375 below StrapWidth at the
        ' middle.
        dpP1.x = gdFArmTop + gdBArmTop + 3 : dpP1.y = 0
        AddLineBP(dpP0, dpP1)
        FilledCircleMarking(dpP0)
        FilledRectangleMarking(dpP1)

        dpP0.x = 0 : dpP0.y = 0
        dpP1.x = 0 : dpP1.y = udtSetting.StrapWidth
        AddLineBP(dpP0, dpP1)

        dpP0.x = gdFArmTop + gdBArmTop + 3
        dpP0.y = 0
        dpP1.x = gdFArmTop + gdBArmTop + 3
        dpP1.y = udtSetting.StrapWidth
        AddLineBP(dpP0, dpP1)


        dpP0.x = 0 : dpP0.y = udtSetting.StrapWidth
        dpP1.x = (gdFArmTop + gdBArmTop + 3) / 2 : dpP1.y = udtSetting.StrapWidth - 0.375
        dpP2.x = gdFArmTop + gdBArmTop + 3 : dpP2.y = udtSetting.StrapWidth
        AddArcBP(dpP0, dpP1, dpP2)

        FilledRectangleMarking(dpP1)
        CircleMarking(dpP0)
        RectangleMarking(dpP2)

        dpP0.x = dpP1.x : dpP0.y = udtSetting.StrapWidth / 2 : gsPieceName = "Shoulder Strap"
        DrawText(dpP0, 101)

        ' Seam allowances are added to the body layer and the strap layer separately.
        If Not giGarmentType = 5 And udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

        If Not giGarmentType = 5 And udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, True)

        ' The back binding is BChest * 2 wide and 1 long, built by GeneralFacing under the piece
        ' name set just before.
        gdFacingWidth = BChest * 2
        gdFacingLength = 1
        gsPieceName = "Back Binding"
        GeneralFacing(True, False)

        ChemiseSleeve()

        dpP0.x = 0 : dpP0.y = 20
        SeparatePieces(101, dpP0)

        ' The offset is BChest * 2.5 to the negative side and 20 up; with BChest 9.5 that is x =
        ' -23.75.
        dpP0.x = -(BChest * 2.5) : dpP0.y = 20

        SeparatePieces(129, dpP0)
        dpP0.x = dpCFNeck.x + 10 : dpP0.y = 0
        SeparatePieces(119, dpP0)

    End Sub
    ''' <summary>
    ''' Drafts a back split into four pieces on separate layers: back (104), upper side (106), lower
    ''' side (105) and pleat facing (107). A curved style line runs from a quarter of the shoulder
    ''' length in from the shoulder end down to a point one third of the back waist in from the
    ''' side. A second curve from the middle of the lower armhole meets it. The back waist length is
    ''' summed into gdBWaistLength and gdBStWaistLen, and each layer gets its own x offset.
    ''' </summary>
    Friend Sub SheathActionPleatBack()
        Dim dpAP0, dpAP1, dpAP2 As POINT2D
        Dim dpBNeck, dpArmUpper, dpArmLower, dpHem As POINT2D


        giBBodySide = 0

        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        GetChest(FChest, BChest)

        GetWaist(FWaist, BWaist)

        GetHip(FHip, BHip)

        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = (udtMeas.Cf / 3 * 2)

        BArmDepth.x = -(gdBodyWidth - BChest)

        BArmDepth.y = Depth

        BSideWaist.x = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.y = 0

        DrawNecklineBack(BackFinLength, 104, colUBack)

        GetLayer(iLayerNum, colLayerColor, 2)

        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        ' With WaistFit 2 the side waist is moved under the arm depth before the pleat point is
        ' placed from it.
        If udtStyle.WaistFit = 2 Then
            BSideWaist.x = BArmDepth.x : BSideWaist.y = 0
        End If

        dpBNeck.x = gdpBNeckPt.x : dpBNeck.y = gdpBNeckPt.y

        ShoulderPt.x = gdpBShldPt.x : ShoulderPt.y = gdpBShldPt.y

        ' The shoulder point is reset gdFShLth from the back neck along the shoulder line, and it
        ' is written back to gdpBShldPt once the armhole has been computed.
        Call Locate(dpBNeck, ShoulderPt, gdFShLth, ShoulderPt)

        ' ShoulderLeft lies a quarter of gdFShLth in from the shoulder point, and ShoulderRight
        ' lies half-way from there to the neck.
        Locate(ShoulderPt, dpBNeck, gdFShLth / 4, ShoulderLeft)

        LocateMid(ShoulderLeft, dpBNeck, ShoulderRight)

        ' Example: with center back at -12 and the side waist at -2.75 the waist is 9.25, so dpAP2
        ' sits 3.08 in from the side, at about x = -5.83.
        dpP0.x = -gdBodyWidth : dpP0.y = BSideWaist.y
        LegLength = LINELENGTH(dpP0, BSideWaist)
        Locate(BSideWaist, dpP0, LegLength / 3, dpAP2)


        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        gdpBShldPt.x = ShoulderPt.x : gdpBShldPt.y = ShoulderPt.y
        GetBackLowerArmholePoint(ArmscyeTop, BArmDepth, LArmMid)
        ' The lower armhole arc length is added to the stored upper length to give the full back
        ' armhole.
        gdBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot


        ' dpAP1 is the middle of the lower armhole. The points 0.25 above and below it along the
        ' arc serve as the middle points of the two arcs that split the armhole at dpAP1.
        LocateMidArc(BArmDepth, LArmMid, ArmscyeTop, dpAP1)
        LocatePtArc(BArmDepth, LArmMid, ArmscyeTop, (gdBArmBot / 2) + 0.25, dpArmUpper)
        LocatePtArc(BArmDepth, LArmMid, ArmscyeTop, (gdBArmBot / 2) - 0.25, dpArmLower)

        AddLineBP(dpBNeck, ShoulderLeft)
        CircleMarking(ShoulderLeft)

        ' The lower style curve runs from dpAP2 through a point 0.25 above it to dpAP1, and dpAP0
        ' lies one third along it. The upper curve goes from ShoulderLeft through a point set 0.25
        ' off the shoulder line to dpAP0.
        dpP0.x = dpAP2.x : dpP0.y = dpAP2.y + 0.25
        LegLength = LENGTHOFARC(dpAP2, dpP0, dpAP1)
        LocatePtArc(dpAP2, dpP0, dpAP1, LegLength / 3, dpAP0)
        Locate(ShoulderLeft, dpBNeck, 0.25, P0)
        LinePt(ShoulderLeft, P0, 0.25, gdRAngle, P0)
        AddArcBP(ShoulderLeft, P0, dpAP0)
        AddArcBP(dpAP2, dpP0, dpAP0)

        dpHem.x = dpAP2.x : dpHem.y = BackFinLength
        RectangleMarking(dpAP2)
        dpP0.x = -gdBodyWidth : dpP0.y = BSideWaist.y
        ' ULength 1 draws the waist line from center back to dpAP2; either way gdBWaistLength
        ' starts as that span.
        If udtStyle.ULength = 1 Then AddLineBP(dpAP2, dpP0)
        gdBWaistLength = LINELENGTH(dpP0, dpAP2)

        dpP0.x = -(gdBodyWidth - 1) : dpP0.y = BArmDepth.y : gsPieceName = "Back"
        DrawText(dpP0, 104)


        ' Upper side piece: the shoulder from ShoulderPt to ShoulderRight, the armhole down to
        ' dpAP1, the style curve to dpAP2, and a curve back up to ShoulderRight.
        gActiveCAD.SetLayer(-1, 106)
        gActiveCAD.SetColor(-1, colUSSBack)

        AddLineBP(ShoulderPt, ShoulderRight)
        CircleMarking(ShoulderLeft)
        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
        AddArcBP(ArmscyeTop, dpArmUpper, dpAP1)
        FilledCircleMarking(ArmscyeTop)

        dpP0.x = dpAP2.x : dpP0.y = dpAP2.y + 0.25
        AddArcBP(dpAP2, dpP0, dpAP1)
        Locate(ShoulderRight, dpBNeck, 0.25, P1)
        LinePt(ShoulderRight, P1, 0.25, gdRAngle, P1)
        AddArcBP(ShoulderRight, P1, dpAP2)
        RectangleMarking(dpAP2)

        dpP0.x = ShoulderRight.x - 0.5 : dpP0.y = BArmDepth.y : gsPieceName = "Upper Side"
        DrawText(dpP0, 106)

        dpP0.x = ShoulderRight.x + 1 : dpP0.y = ShoulderRight.y - 1
        dpP1.x = dpP0.x : dpP1.y = dpAP2.y + 3
        DrawGrainline(dpP0, dpP1)

        ' Lower side piece: the armhole from dpAP1 to the arm depth, the side seam, and the style
        ' curve from dpAP2 to dpAP1.
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        AddArcBP(dpAP1, dpArmLower, BArmDepth)

        dpP0.x = dpAP2.x : dpP0.y = dpAP2.y + 0.25
        AddArcBP(dpAP2, dpP0, dpAP1)
        RectangleMarking(dpAP2)
        DrawSheathBackSideseam(BArmDepth, BSideWaist)

        If udtStyle.ULength = 1 Then
            AddLineBP(dpAP2, BSideWaist)
        End If
        ' Adds the side span of the waist; in the example above 6.17 + 3.08 = 9.25, the whole back
        ' waist.
        gdBWaistLength = gdBWaistLength + LINELENGTH(dpAP2, BSideWaist)
        gdBStWaistLen = gdBWaistLength
        dpP0.x = dpAP0.x + 1 : dpP0.y = BArmDepth.y - 2 : gsPieceName = "Lower Side"
        DrawText(dpP0, 105)
        dpP0.x = dpAP0.x + 2 : dpP0.y = BArmDepth.y - 3
        dpP1.x = dpP0.x : dpP1.y = BackFinLength + 1
        DrawGrainline(dpP0, dpP1)

        ' The pleat facing lies between ShoulderLeft and ShoulderRight, bounded by both shoulder
        ' curves, which reuse P0 and P1 from the back and upper side.
        gActiveCAD.SetLayer(-1, 107)
        gActiveCAD.SetColor(-1, colUCBack)

        AddLineBP(ShoulderLeft, ShoulderRight)
        AddArcBP(ShoulderRight, P1, dpAP2)
        AddArcBP(ShoulderLeft, P0, dpAP0)
        dpP0.x = dpAP2.x : dpP0.y = dpAP2.y + 0.25
        AddArcBP(dpAP2, dpP0, dpAP0)

        dpP0.x = ShoulderRight.x - 0.5 : dpP0.y = BArmDepth.y : gsPieceName = "Pleat Facing"
        DrawText(dpP0, 107)
        dpP0.x = ShoulderRight.x : dpP0.y = ShoulderRight.y - 2
        dpP1.x = dpP0.x : dpP1.y = dpAP2.y + 5
        DrawGrainline(dpP0, dpP1)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        ' With WaistFit 2 the side waist sits straight below the arm depth point on the waist line
        ' before the waist darts are drawn.
        If udtStyle.WaistFit = 2 Then BSideWaist.x = BArmDepth.x : BSideWaist.y = 0

        If udtStyle.NumBTorsoDarts > 0 Then SheathBackWaistDarts()

        ' The action-pleat skirt is drawn from dpAP2 unless ULength is 1.
        If Not udtStyle.ULength = 1 Then DrawSheathActionPleatBackSkirt(dpAP2, BSideWaist, BHip)

        If Not giGarmentType = 5 And udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        If Not giGarmentType = 5 And udtSetting.SeamAll > 0 Then AddSeams(107, colUCBack, True)

        If Not giGarmentType = 5 And udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)

        If Not giGarmentType = 5 And udtSetting.SeamAll > 0 Then AddSeams(106, colUSSBack, True)

        ' Layer offsets step in from the hip width: FHip 10 gives -24 for the back, -18 for the
        ' facing and -13 for the upper side.
        dpP0.x = -(FHip + 14) : dpP0.y = 0
        SeparatePieces(104, dpP0)

        dpP0.x = -(FHip + 8) : dpP0.y = 0
        SeparatePieces(107, dpP0)

        dpP0.x = -(FHip + 3) : dpP0.y = 0
        SeparatePieces(106, dpP0)

        'Separate lower side piece
        Select Case udtStyle.HemlineSweep
            ' The lower side goes to -FHip, or for HemlineSweep 2 to five times HemFlare on the
            ' negative side; this last offset is kept in gdBackXOffset.
            Case 1, 3 : dpP0.x = -FHip : dpP0.y = 0
            Case 2 : dpP0.x = 0 - (udtSetting.HemFlare * 5) : dpP0.y = 0
            Case Else : dpP0.x = -FHip : dpP0.y = 0
        End Select

        SeparatePieces(105, dpP0)
        gdBackXOffset = dpP0.x

    End Sub
    ''' <summary>
    ''' Drafts a front in which both the side dart and a waist dart close into the bust point. The
    ''' lower dart leg, the side waist and the center front waist are swung about FUDartPoint,
    ''' center front by the sum of both angles, and the side waist is then placed FWaist along the
    ''' new waist curve. The finished length is read twice: from GetDressWaistLength for
    ''' CalcEmpireFrontDarts, then from GetEmpireFinLength for the neckline. The layer from GetLayer
    ''' is used for the outline and the seams.
    ''' </summary>
    Friend Sub SheathXDartFront()

        Try

            GetLayer(iLayerNum, colLayerColor, 1)

            GetDressWaistLength(FrontFinLength, BackFinLength)

            BustCupAdjustment(BustAdj)

            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            GetChest(FChest, BChest)

            GetWaist(FWaist, BWaist)

            GetHip(FHip, BHip)

            HemAllowance = udtSetting.SeamAll

            Depth = (udtMeas.Cf / 3 * 2)

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            ' CalcEmpireFrontDarts gets the finished length from GetDressWaistLength; that length
            ' is replaced before the neckline is drawn.
            CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            FArmDepth.y = FArmDepth.y + (BustAdj * 2)

            GetEmpireFinLength(FrontFinLength, BackFinLength)

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, iLayerNum, colLayerColor)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            'Sheath Side Bust Dart provided Front Side Waist calcs

            DrawBustPt(BustAdj)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            ' The side waist is copied to gdpFSideWaist before it is rotated, so that global keeps
            ' the unrotated point.
            gdpFSideWaist.x = FSideWaist.x : gdpFSideWaist.y = FSideWaist.y

            ' Waist dart width is the hip less 0.75, minus the waist: 10 - 0.75 - 7 = 2.25, set
            ' 1.125 each side of the bust point on the waist line.
            FWDart = (FHip - 0.75) - FWaist

            WaistLeftDart.x = FUDartPoint.x - FWDart / 2 : WaistLeftDart.y = 0
            WaistRightDart.x = FUDartPoint.x + FWDart / 2 : WaistRightDart.y = 0

            ' The waist dart angle is opened at the bust point between the two legs just placed.
            WaistDartAngle = CalcAngle(FUDartPoint, WaistLeftDart, WaistRightDart)

            LegLength = LINELENGTH(gdpEmpireFLDart, FUDartPoint)
            ' The left leg is replaced by the lower dart point gdpEmpireFLDart swung by the side
            ' dart angle, at its own distance from the bust point.
            LinePt(FUDartPoint, gdpEmpireFLDart, LegLength, -SideDartAngle, WaistLeftDart)

            LegLength = LINELENGTH(FSideWaist, FUDartPoint)
            LinePt(FUDartPoint, FSideWaist, LegLength, -SideDartAngle, FSideWaist)

            ' Center front waist starts Blousing below the waist line and turns by both angles
            ' together, so it swings farther than the side waist.
            CfWaistPt.x = 0 : CfWaistPt.y = -udtSetting.Blousing
            LegLength = LINELENGTH(CfWaistPt, FUDartPoint)

            LinePt(FUDartPoint, CfWaistPt, LegLength, -(SideDartAngle + WaistDartAngle), CfWaistPt)

            ' FSideWaist is placed FWaist along the arc from center front through the left leg, so
            ' the waist curve measures the front waist.
            LocatePtArc(CfWaistPt, WaistLeftDart, FSideWaist, FWaist, FSideWaist)

            AddLineBP(FArmDepth, FSideWaist)

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.x = 0 : dpP0.y = 0
            ' The two dart legs, from the rotated center front waist and from the origin, meet at
            ' the bust point.
            AddLineBP(CfWaistPt, FUDartPoint)
            AddLineBP(dpP0, FUDartPoint)

            SheathXDartSkirtFront(FSideWaist, CfWaistPt, FHip)

            dpP0.x = ShoulderPt.x + 2 : dpP0.y = Depth + 2

            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            ' Seams go on the layer returned by GetLayer, not on a fixed layer as in the other
            ' fronts.
            If Not giGarmentType = 5 And udtSetting.SeamAll > 0 Then AddSeams(iLayerNum, colLayerColor, True)

        Catch ex As Exception

            Dim strMod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strMod, ex)

        End Try
    End Sub

End Module
