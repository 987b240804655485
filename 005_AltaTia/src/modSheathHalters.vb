' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports AltaTia.modStructures
Imports CADEngineCameo.NET.CADEngineCameo

Partial Module modSheathHalters

    Private dpP0, dpP1, dpP2 As Point2d
    Private LegLength As Double
    Private P0, P1, P2 As Point2d
    Private FrontFinLength As Double
    Private BackFinLength As Double
    Private SideFrontFinLength, SideBackFinLength As Double
    Private FChest, BChest, BWDart, Depth As Double
    Private CbNeckPt As Point2d
    Private FExtension, BExtension As Double
	Private bReturnVal As Boolean = False
	Private lReturnVal As Long
	Private colLayerColor As System.Drawing.Color
    Private FLDartPoint As Point2d = Nothing
    Private BArmDepth As Point2d
    Private BUDartPoint As Point2d
    Private FSideHem As Point2d
    Private BSideHem As Point2d
    Private ArmscyeTop As Point2d
    Private DartPt As Point2d
    Private ArmscyeBottom As Point2d
    Private ShoulderLeft As Point2d
    Private ShoulderRight As Point2d
    Private NeckPt As Point2d
    Private ShoulderPt As Point2d
    Private LArmMid As Point2d
    Private UarmMid As Point2d
    Private CbWaistPt As Point2d
    Private SideDartAngle As Double
    Private SideDartCenter As Point2d
    Private SideDartPt As Point2d
    Private SideTop As Point2d
    Private SideBottom As Point2d
    Private WaistLeftDart As Point2d
    Private WaistRightDart As Point2d
    Private FWaist As Double
    Private FSideWaist As Point2d
    Private BSideWaist As Point2d
    Private FUDartPoint As Point2d
    Private BLDartPoint As Point2d
    Private Int1 As Point2d
    Private FWDart As Double
    Private FHip, BHip As Double
    Private iLayerNum As Integer
    Private BustAdj As Double
    Private dAngle As Double
    Private FArmDepth As Point2d
    Private BWaist As Double
    Private HemAllowance As Double

    ''' <summary>
    ''' The tie is a narrow triangle, 1.5 wide at the base and 20 long, with its point centered at X
    ''' 0.75.
    ''' </summary>
    Friend Sub HalterTie()

        gActiveCAD.SetLayer(-1, CONST_LAYER_STRAPS)
        gActiveCAD.SetColor(-1, colStraps2)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 1.5
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        ' Takes the entity just drawn, the base line, so the cut count of 3 is attached to the tie
        ' piece through it.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetNumCopiesXData(glEHandle0, 3)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0.75
        dpP1.Y = 20
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = 0.75
        dpP0.Y = 20
        dpP1.X = 1.5
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(CONST_STRAPS, colStraps2, True)

        dpP0.X = 0.25
        dpP0.Y = 7

        gsPieceName = "Tie"
        Call DrawText(dpP0, CONST_STRAPS)

        ' Places the tie 7 to the right of its drawn position.
        dpP0.X = 7
        dpP0.Y = 0
        Call SeparatePieces(CONST_STRAPS, dpP0)

    End Sub

    Friend Sub HalterSheathArmscyePrincessFront()

        Try

            Call GetLayer(iLayerNum, colLayerColor, CONST_LAYER_PIECE)

            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, 0)
            Call BustCupAdjustment(BustAdj)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)

            Depth = (udtMeas.Cf / 3) * 2

            ' The front hip, less 0.75 ease, minus the front waist is split evenly among the torso
            ' darts. For example, FHip 10, FWaist 7 and 2 darts give (9.25 - 7) / 2 = 1.125.
            ' With no torso darts the waist takes no intake, as GetFrontDartWidth gives.
            FWDart = If(udtStyle.NumFTorsoDarts > 0, ((FHip - 0.75) - FWaist) / udtStyle.NumFTorsoDarts, 0)

            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            ' This front adds the bust adjustment but does not subtract the arm drop, unlike the
            ' other fronts.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2

            Depth = (udtMeas.Cf / 3) * 2

            Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            Call LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)

            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            Call LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)

            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            Call LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            ' The waist dart straddles the dart point at the waist line, half its width on each
            ' side.
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            WaistRightDart.Y = 0

            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0

            If udtStyle.WaistFit = CONST_STRAIGHT_WAIST Then FSideWaist.X = FArmDepth.X

            Call DrawNecklineFront(FrontFinLength, 0, CONST_FRONT_PIECE, colUFront)

            Call Locate(NeckPt, ShoulderPt, 1.5, ShoulderPt)
            Call AddLineBP(NeckPt, ShoulderPt)

            Call Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
            FArmDepth.X = FArmDepth.X + 0.5

            dpP1.X = FArmDepth.X + 0.25
            dpP1.Y = FArmDepth.Y + 0.15

            Call FindArcInt(FUDartPoint, ArmscyeTop, FArmDepth, dpP1, ShoulderPt, ArmscyeTop,
            P0, lReturnVal)

            ' find DartEnd point on CF line
            Call Locate(ArmscyeTop, FUDartPoint, -1, ArmscyeTop)

            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            Call Locate(FUDartPoint, ArmscyeBottom, LegLength, ArmscyeBottom)

            ' From here the lines form the front piece's princess seam, running from the armhole
            ' through the dart point to the waist.
            Call AddLineBP(ArmscyeTop, FUDartPoint)

            dpP1.X = ShoulderPt.X - 0.125
            dpP1.Y = ShoulderPt.Y - 0.75
            Call AddArcBP(ShoulderPt, dpP1, ArmscyeTop)

            Call AddLineBP(WaistRightDart, FUDartPoint)

            dpP1.X = WaistRightDart.X + 0.25
            dpP1.Y = WaistRightDart.Y

            Call DrawNotch(WaistRightDart, dpP1)

            ' The rectangles sit 2 from the dart point on both seam lines, so the front and side
            ' front can be matched there.
            Call Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Call Locate(FUDartPoint, WaistRightDart, 2, P1)

            Call FilledRectangleMarking(P0)
            Call FilledRectangleMarking(P1)

            ' A waist line across the front is drawn only for dresses that are not short and for
            ' floor-length gowns.
            Select Case giGarmentType
                Case CONST_DRESS
                    If udtStyle.ULength <> CONST_SHORT Then
                        dpP0.X = 0
                        dpP0.Y = WaistRightDart.Y
                        Call AddLineBP(WaistRightDart, dpP0)
                    End If
                Case CONST_GOWN
                    If udtStyle.ULength = CONST_TO_FLOOR Then
                        dpP0.X = 0
                        dpP0.Y = WaistRightDart.Y
                        Call AddLineBP(WaistRightDart, dpP0)
                    End If
            End Select

            ' The lines that follow are drawn on a different layer from the front seam, so the
            ' side front can be separated on its own.
            Call GetLayer(iLayerNum, colLayerColor, 7)

            dpP1.X = FArmDepth.X + 0.25
            dpP1.Y = FArmDepth.Y + 0.15
            Call AddArcBP(FArmDepth, dpP1, ArmscyeBottom)

            Call Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            Call Locate(FUDartPoint, WaistLeftDart, 2, P1)
            ' P2 sits 0.25 short of P1 on the same line and serves as the control point that
            ' rounds the side front seam past the dart point.
            Call Locate(FUDartPoint, WaistLeftDart, 1.75, P2)

            Call FilledRectangleMarking(P0)
            Call FilledRectangleMarking(P1)

            Call AddLineBP(ArmscyeBottom, P0)
            Call AddLineBP(WaistLeftDart, P1)

            dpP1.X = WaistLeftDart.X - 0.25
            dpP1.Y = WaistLeftDart.Y
            Call DrawNotch(WaistLeftDart, dpP1)

            Call AddArcBP(P0, P2, P1)

            Call FilledRectangleMarking(P0)
            Call FilledRectangleMarking(P1)

            Call DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y

            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3

            Call DrawGrainline(dpP0, dpP1)

            If udtStyle.NumFTorsoDarts > 0 Then Call SheathFrontWaistDarts()

            If giGarmentType <> CONST_GOWN Then Call DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)

            dpP0.X = -3
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, CONST_FRONT_PIECE)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            Call DrawText(dpP0, CONST_SIDE_FRONT_PIECE)

            If giGarmentType <> CONST_GOWN And udtSetting.SeamAll > 0 Then Call AddSeams(CONST_FRONT_PIECE, colUFront, True)
            If giGarmentType <> CONST_GOWN And udtSetting.SeamAll > 0 Then Call AddSeams(CONST_SIDE_FRONT_PIECE, colUSFront, True)

            ' Only the side front is moved apart. The front stays where it was drawn.
            Call GetSeparatePiecesFrontOffset(dpP0)
            Call SeparatePieces(CONST_SIDE_FRONT_PIECE, dpP0)

            Select Case udtStyle.BDarts
                Case CONST_SHOULDER_PRINCESS_DART
                    Call HalterSheathShoulderPrincessBack()
                Case Else
                    Select Case udtStyle.BNeckline
                        Case CONST_Scoop
                            Call HalterSheathScoopBack()
                        Case Else
                            Call HalterSheathBack()
                    End Select
            End Select

        Catch ex As Exception

            Dim sMethodName As String
            sMethodName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(sMethodName, ex)

        End Try

    End Sub

    Friend Sub HalterSheathFront()

        Try

            Call GetLayer(iLayerNum, colLayerColor, CONST_LAYER_PIECE)
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            Call BustCupAdjustment(BustAdj)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            ' Raises the underarm by twice the bust adjustment and lowers it by the arm drop. For
            ' example, BustAdj 0.25 and Armdrop 1 give 0.5 - 1, so the point moves 0.5 lower.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2 - udtSetting.Armdrop

            ' Two thirds of the Cf measurement. For example, Cf 15 gives Depth 10. Label and back
            ' positions are measured from it.
            Depth = (udtMeas.Cf / 3) * 2

            If udtStyle.WaistFit = CONST_STRAIGHT_WAIST Then FSideWaist.X = SideBottom.X
            If giGarmentType = CONST_GOWN Then Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            Call DrawNeckLineFront(FrontFinLength, HemAllowance, CONST_FRONT_PIECE, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            Call DrawBustPt(BustAdj)

            ' The result is written back into ShoulderPt, so the shoulder line and armhole arc end
            ' here, not at gdpFShldPt.
            Call Locate(NeckPt, ShoulderPt, 1.5, ShoulderPt)
            Call AddLineBP(NeckPt, ShoulderPt)

            ' Moves the underarm point toward the side waist and then 0.5 outward. The armhole arc
            ' and side seam both start from this adjusted point.
            Call Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
            FArmDepth.X = FArmDepth.X + 0.5

            ' Only FDarts values 0, 1, 2 and 3 draw an armhole arc here. Values 0 (no styleline, the
            ' only choice the screens give a halter), 1 and 2 start it at the underarm and value 3 at
            ' the top of the side dart. Any other value draws none.
            Select Case udtStyle.FDarts
                Case 0, 1, 2
                    dpP1.X = FArmDepth.X + 0.25
                    dpP1.Y = FArmDepth.Y + 0.1
                    Call AddArcBP(FArmDepth, dpP1, ShoulderPt)
                Case 3
                    dpP1.X = SideTop.X + 0.25
                    dpP1.Y = SideTop.Y + 0.1
                    Call AddArcBP(SideTop, dpP1, ShoulderPt)
            End Select

            Call DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            Call DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)

            If udtStyle.NumFTorsoDarts > 0 Then Call SheathFrontWaistDarts()

            If giGarmentType <> CONST_GOWN Then Call DrawSheathFrontSkirt(FSideWaist, FHip)

            If giGarmentType <> CONST_GOWN And udtSetting.SeamAll > 0 Then Call AddSeams(CONST_FRONT_PIECE, colUFront, True)

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = FArmDepth.Y + 2

            gsPieceName = "Front"
            Call DrawStyleText(dpP0, CONST_FRONT_PIECE)

            ' A shoulder princess back takes priority over the back neckline choice. Otherwise a
            ' scoop neckline picks the scoop back and every other neckline picks the plain back.
            Select Case udtStyle.BDarts
                Case CONST_SHOULDER_PRINCESS_DART
                    Call HalterSheathShoulderPrincessBack()
                Case Else
                    Select Case udtStyle.BNeckline
                        Case CONST_Scoop
                            Call HalterSheathScoopBack()
                        Case Else
                            Call HalterSheathBack()
                    End Select
            End Select

        Catch ex As Exception

            ' Takes the name of this routine for the error report.
            Dim sMethodName As String
            sMethodName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(sMethodName, ex)

        End Try

    End Sub

    Friend Sub HalterSheathShoulderPrincessBack()

        Call GetLayer(iLayerNum, colLayerColor, CONST_LAYER_LINING)

        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, 0)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        Call GetBackDartPoint(BUDartPoint, BLDartPoint)

        BWDart = GetBackDartWidth(BWaist, BHip)

        Depth = (udtMeas.Cf / 3) * 2

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        If giGarmentType = CONST_GOWN Then Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        ' The dart width is taken about the dart point's X before its Y is moved to the underarm
        ' height below.
        WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
        WaistLeftDart.Y = 0

        WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
        WaistRightDart.Y = 0

        BUDartPoint.Y = BArmDepth.Y

        ' The centre back runs up to the top line drawn from (-gdBodyWidth, BArmDepth.Y) below.
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = BArmDepth.Y

        Call GetExtensions(FExtension, BExtension)
        ' The fold drops to the back skirt's own hem allowance: a dress's straight or tapered skirt
        ' (DrawSheathPrincessBackSkirt below) draws it at the seam allowance, not the front's hem width.
        Call DrawAlternateCenterBack(CbNeckPt, BackFinLength, If(giGarmentType = 3 And udtStyle.HemlineSweep <> 2, udtSetting.SeamAll, HemAllowance), BExtension, CONST_BACK_PIECE, colUBack)

        dpP1.X = -gdBodyWidth
        dpP1.Y = BArmDepth.Y
        Call AddLineBP(dpP1, BUDartPoint)

        Call AddLineBP(BUDartPoint, WaistLeftDart)

        dpP0.X = WaistLeftDart.X - 0.25
        dpP0.Y = WaistLeftDart.Y

        Call DrawNotch(WaistLeftDart, dpP0)

        ' Center back waist lines follow the same length rules as the front.
        Select Case giGarmentType
            Case CONST_DRESS
                If udtStyle.ULength <> CONST_SHORT Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = WaistRightDart.Y
                    Call AddLineBP(WaistLeftDart, dpP0)
                End If
            Case CONST_GOWN
                If udtStyle.ULength = CONST_TO_FLOOR Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = WaistLeftDart.Y
                    Call AddLineBP(WaistLeftDart, dpP0)
                End If
        End Select

        Call GetLayer(iLayerNum, colLayerColor, 8)

        Call AddLineBP(BArmDepth, BUDartPoint)
        Call AddLineBP(BUDartPoint, WaistRightDart)

        dpP0.X = WaistRightDart.X + 0.25
        dpP0.Y = WaistRightDart.Y

        Call DrawNotch(WaistRightDart, dpP0)


        ' A straight waist puts the side waist directly below the underarm, giving a vertical side
        ' seam; a jumpsuit's stays at GetBackSideWaist's, where its pant meets it.
        If udtStyle.WaistFit = CONST_STRAIGHT_WAIST And giGarmentType <> CONST_GOWN Then BSideWaist.X = BArmDepth.X

        Call AddLineBP(BArmDepth, BSideWaist)
        gdpBArmDepth.Y = BArmDepth.Y

        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y - 2

        dpP1.X = BArmDepth.X - 3
        dpP1.Y = FrontFinLength + 3

        Call DrawGrainline(dpP0, dpP1)

        If udtStyle.NumBTorsoDarts > 0 Then Call SheathBackWaistDarts()

        If giGarmentType <> CONST_GOWN Then Call DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)

        dpP0.X = -(gdBodyWidth - CONST_TEXT_HEIGHT)
        dpP0.Y = BArmDepth.Y - 2

        gsPieceName = "Back"
        Call DrawText(dpP0, CONST_BACK_PIECE)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y - 2

        gsPieceName = "Side Back"
        Call DrawText(dpP0, CONST_SIDE_BACK_PIECE)

        If giGarmentType <> CONST_GOWN And udtSetting.SeamAll > 0 Then Call AddSeams(CONST_BACK_PIECE, colUBack, True)
        If giGarmentType <> CONST_GOWN And udtSetting.SeamAll > 0 Then Call AddSeams(CONST_SIDE_BACK_PIECE, colUSBack, True)

        ' The side back is laid out first and its offset recorded. The back then goes 5 further
        ' left of it.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(CONST_SIDE_BACK_PIECE, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 5
        Call SeparatePieces(CONST_BACK_PIECE, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    Friend Sub HalterSheathScoopBack()
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, 0)
        Call GetExtensions(FExtension, BExtension)

        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        Depth = (udtMeas.Cf / 3) * 2

        BArmDepth.X = -(gdBodyWidth - (BChest - 0.5))
        BArmDepth.Y = Depth + 1 - udtSetting.Armdrop

        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        CbNeckPt.X = -gdBodyWidth
        ' The scoop reaches down to 2 above the waist line at Y = 0.
        CbNeckPt.Y = 2

        Call GetLayer(iLayerNum, colLayerColor, CONST_LAYER_LINING)

        Call DrawAlternateCenterBack(CbNeckPt, BackFinLength, HemAllowance, BExtension, CONST_BACK_PIECE, colUBack)

        ' A control point level with the center back point makes the scoop leave center back
        ' horizontally.
        dpP1.X = CbNeckPt.X + 0.25
        dpP1.Y = CbNeckPt.Y
        Call AddArcBP(CbNeckPt, dpP1, BArmDepth)

        Call DrawSheathBackSideseam(BArmDepth, BSideWaist)

        If udtStyle.NumBTorsoDarts > 0 Then Call SheathBackWaistDarts()

        If giGarmentType <> CONST_GOWN Then Call DrawSheathBackSkirt(BSideWaist, BHip)

        dpP0.X = -(gdBodyWidth - CONST_TEXT_HEIGHT)
        dpP0.Y = CbNeckPt.Y - CONST_TEXT_HEIGHT

        gsPieceName = "Back"
        Call DrawText(dpP0, CONST_BACK_PIECE)

        If giGarmentType <> CONST_GOWN And udtSetting.SeamAll > 0 Then Call AddSeams(CONST_BACK_PIECE, colUBack, True)

        Call GetSeparatePiecesBackOffset(dpP0)

        Call SeparatePieces(CONST_BACK_PIECE, dpP0)

        gdBackXOffset = dpP0.X

    End Sub

    Friend Sub HalterSheathBack()

        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, 0)
        Call GetExtensions(FExtension, BExtension)

        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        Depth = (udtMeas.Cf / 3) * 2

        ' The back lies at negative X with center back at -gdBodyWidth, and 0.5 is taken off the
        ' back chest. For example, gdBodyWidth 20 and BChest 9 give -(20 - 8.5) = -11.5.
        BArmDepth.X = -(gdBodyWidth - (BChest - 0.5))
        BArmDepth.Y = Depth + 1 - udtSetting.Armdrop

        ' 0.75 is taken off the back hip. For example, gdBodyWidth 20 and BHip 10 give -(20 -
        ' 9.25) = -10.75.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        If giGarmentType = CONST_GOWN Then Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        ' The back underarm point is moved along the line from the side waist, at the front side
        ' seam length. This keeps the back side seam equal to the front one, so the front routine
        ' has to run first.
        Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        CbNeckPt.X = -gdBodyWidth
        ' The halter back top runs straight across at underarm height, from center back to the
        ' side seam.
        CbNeckPt.Y = BArmDepth.Y

        Call GetLayer(iLayerNum, colLayerColor, CONST_LAYER_LINING)

        Call DrawAlternateCenterBack(CbNeckPt, BackFinLength, HemAllowance, BExtension, CONST_BACK_PIECE, colUBack)

        dpP1.X = -gdBodyWidth
        dpP1.Y = BArmDepth.Y
        Call AddLineBP(BArmDepth, dpP1)

        ' Stores the back underarm point for other routines.
        gdpBArmDepth.X = BArmDepth.X
        gdpBArmDepth.Y = BArmDepth.Y

        Call DrawSheathBackSideseam(BArmDepth, BSideWaist)

        If udtStyle.NumBTorsoDarts > 0 Then Call SheathBackWaistDarts()

        If giGarmentType <> CONST_GOWN Then Call DrawSheathBackSkirt(BSideWaist, BHip)

        dpP0.X = -(gdBodyWidth - CONST_TEXT_HEIGHT)
        dpP0.Y = BArmDepth.Y - CONST_TEXT_HEIGHT

        gsPieceName = "Back"
        Call DrawText(dpP0, CONST_BACK_PIECE)

        If giGarmentType <> CONST_GOWN And udtSetting.SeamAll > 0 Then Call AddSeams(CONST_BACK_PIECE, colUBack, True)

        ' gdBackXOffset keeps the shift used to lay out the back, so later layout steps can refer
        ' to it.
        Call GetSeparatePiecesBackOffset(dpP0)

        Call SeparatePieces(CONST_BACK_PIECE, dpP0)

        gdBackXOffset = dpP0.X

    End Sub

End Module
