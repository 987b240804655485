' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modJacketDolmanLinings

    Dim dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d, dAngle As Double
    Dim LegLength As Double
    Dim FSideWaist As Point2d, P0 As Point2d, P1 As Point2d, P2 As Point2d
    Dim FrontFinLength As Double, BackFinLength As Double, SideFrontFinLength As Double, SideBackFinLength As Double
    Dim FChest As Double, Depth As Double, FHip As Double, FWaist As Double, BWaist As Double
    Dim FArmDepth As Point2d, BChest As Double, HemAllowance As Double
    Dim BArmDepth As Point2d, BUDartPoint As Point2d, FLDartPoint As Point2d
    Dim ArmscyeTop As Point2d, ArmscyeBottom As Point2d, ShoulderLeft As Point2d, ShoulderRight As Point2d
    Dim NeckPt As Point2d, ShoulderPt As Point2d
    Dim LArmMid As Point2d, UarmMid As Point2d, BSideWaist As Point2d
    Dim BustAdj As Double, SideDartAngle As Double
    Dim SideDartCenter As Point2d, SideDartPt As Point2d, SideTop As Point2d, SideBottom As Point2d
    Dim WaistLeftDart As Point2d, WaistRightDart As Point2d
    Dim FUDartPoint As Point2d
    Dim FWDart As Double, BHip As Double
    Dim dFacingWidth As Double
    Dim FacingTopPt As Point2d
    Dim FacingMidPt As Point2d
    Dim FacingBotPt As Point2d
    Dim TopWristPt As Point2d, BottomWristPt As Point2d, BTopWristPt As Point2d, BBottomWristPt As Point2d
    Dim MidSideseam As Point2d

    ''' <summary>
    ''' Draws the front facing and side-front lining for a dolman sleeve, adds seams and moves the
    ''' side front aside, then draws the back. It must run before LiningDolmanBack because it sets
    ''' gdFShLth.
    ''' </summary>
    Friend Sub LiningDolmanShoulderPrincessFront()
        Try

            gActiveCAD.SetLayer(-1, idFacingFront)
            gActiveCAD.SetColor(-1, colFacingFront)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            ' A quarter of chest plus ease, e.g. (36 + 4) / 4 = 10.
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            ' Two thirds of Cf, e.g. Cf 15 gives 10. The armhole point sits 2 plus Armdrop less
            ' than this.
            Depth = udtMeas.Cf / 3 * 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' Both coordinates are set here, whatever CalcSheathSideBustDart left in FArmDepth.
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

            FSideWaist.X = -(FHip - 3 / 4)
            FSideWaist.Y = 0
            ' The dart is half of what the hip, less 3/4, exceeds the waist. For example, FHip 10
            ' and FWaist 7.25 give (10 - 0.75 - 7.25) / 2 = 1, so the legs sit 0.5 each side of
            ' FUDartPoint.
            FWDart = (FHip - 3 / 4 - FWaist) / 2
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0

            ' Blousing lowers both dart legs below the waist line at Y = 0.
            WaistLeftDart.Y -= udtSetting.Blousing
            WaistRightDart.Y -= udtSetting.Blousing

            LiningNecklines(FrontFinLength, BackFinLength, HemAllowance)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            ' The sleeve top runs the shoulder length plus sleeve length plus 6, e.g. shoulder 5
            ' and sleeve 24 give 35.
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            ' Turns the wrist edge by -gdRAngle. The back uses the opposite sign.
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            ' The princess seam meets the shoulder at half its length plus ShoulderDartPos, e.g.
            ' shoulder 5 and offset 0.5 give 3.
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            ' The side front starts from the same shoulder point, so no intake is taken at the
            ' shoulder.
            ShoulderLeft.X = ShoulderRight.X
            ShoulderLeft.Y = ShoulderRight.Y
            ' These lines go on the facing-front layer, because the layer is not switched until
            ' after the waist extension below.
            AddLineBP(NeckPt, ShoulderRight)
            AddLineBP(ShoulderRight, FUDartPoint)
            AddLineBP(FUDartPoint, WaistRightDart)
            Locate(FUDartPoint, ShoulderRight, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            'Extend lines to next piece:
            Select Case giGarmentType
                ' This must stay in step with the waist Select Case further down. Type 3 with
                ' ULength other than 4, and type 5 with ULength 1, close the waist with straight
                ' lines, while other types draw the lining skirt.
                Case Is = 3
                    If udtStyle.ULength <> 4 Then
                        dpP0.X = 0
                        dpP0.Y = WaistRightDart.Y
                        AddLineBP(WaistRightDart, dpP0)
                    End If
                Case Is = 5
                    If udtStyle.ULength = 1 Then
                        dpP0.X = 0
                        dpP0.Y = WaistRightDart.Y
                        AddLineBP(WaistRightDart, dpP0)
                    End If
            End Select
            gActiveCAD.SetLayer(-1, idFacingSideFront)
            gActiveCAD.SetColor(-1, colFacingSideFront)
            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            ' Placed 1.75 out, short of the 2 used for P0 and P1, to give the arc its bend between
            ' the two markings.
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            AddLineBP(ShoulderLeft, P0)
            AddLineBP(WaistLeftDart, P1)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(ShoulderLeft, ShoulderPt)
            AddLineBP(ShoulderPt, TopWristPt)
            FilledRectangleMarking(ShoulderPt)
            AddLineBP(TopWristPt, BottomWristPt)

            Select Case udtStyle.KimonoStyle
                Case Is = 1
                    ' Curved underarm. P0 and P1 lie half the side-seam length from the armhole
                    ' corner, one on the side seam and one toward the wrist. P2 is their midpoint
                    ' pulled halfway back toward the corner and shapes the arc.
                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
                    Locate(FArmDepth, BottomWristPt, LegLength / 2, P1)
                    P2 = LocateMid1(P0, P1)
                    LegLength = LINELENGTH(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength / 2, P2)
                    AddArcBP(P0, P2, P1)
                    AddLineBP(BottomWristPt, P1)
                    ' WaistFit 3 straightens the side seam by moving the waist to the armhole X.
                    ' P0 has already been placed from the earlier waist point.
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    AddLineBP(FSideWaist, P0)
                    FilledCircleMarking(P0)
                    FilledCircleMarking(P1)
                Case Is = 2
                    ' Square underarm corner. The marking is placed on the line from the midpoint
                    ' of the two 3-long offsets through the corner, 3 beyond the corner.
                    AddLineBP(BottomWristPt, FArmDepth)
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    AddLineBP(FSideWaist, FArmDepth)
                    Locate(FArmDepth, FSideWaist, 3, P0)
                    Locate(FArmDepth, BottomWristPt, 3, P1)
                    P2 = LocateMid1(P0, P1)
                    LegLength = LINELENGTH(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength + 3, P0)
                    DrawMarkings(FArmDepth, P0)
                    CircleMarking(P0)

            End Select
            ' The grainline runs 3 in from the armhole X, from armhole height to FrontFinLength
            ' plus 2.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 2
            DrawGrainline(dpP0, dpP1)
            ' Measured after any WaistFit change, so it records the side seam as drawn.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            SheathFrontLiningWaistDarts()
            ' Type 5 with any ULength other than 1 draws no waist line here and no skirt. Every
            ' type other than 3 and 5 draws the lining skirt.
            Select Case giGarmentType
                Case Is = 3
                    Select Case udtStyle.ULength
                        Case Is = 4
                            DrawLiningPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
                        Case Else
                            AddLineBP(WaistLeftDart, FSideWaist)
                    End Select
                Case Is = 5
                    If udtStyle.ULength = 1 Then
                        AddLineBP(WaistLeftDart, FSideWaist)
                    End If
                Case Else
                    DrawLiningPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
            End Select
            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = Depth + 2
            ' Each label call follows its own gsPieceName assignment. Keep each pair together.
            gsPieceName = "Facing Front"
            DrawStyleText(dpP0, idFacingFront)
            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Lining Front"
            DrawText(dpP0, idFacingSideFront)

            ' Seams are added only when SeamAll is positive, after both outlines are drawn and
            ' before the side front is moved.
            If udtSetting.SeamAll > 0 Then
                AddSeams(idFacingFront, colFacingFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(idFacingSideFront, colFacingSideFront, True)
            End If
            GetSeparatePiecesFrontOffset(dpP0)
            ' Only the side-front layer is moved. The facing front stays where it was drawn.
            SeparatePieces(idFacingSideFront, dpP0)
            ' The back runs inside this Try, so its errors are reported under this routine's name.
            LiningDolmanBack()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same steps as the dolman front, except the sleeve line is turned before the wrist edge is
    ''' placed. It must run before LiningKimonoBack because it sets gdFShLth.
    ''' </summary>
    Friend Sub LiningKimonoShoulderPrincessFront()
        Try

            gActiveCAD.SetLayer(-1, idFacingFront)
            gActiveCAD.SetColor(-1, colFacingFront)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            Depth = udtMeas.Cf / 3 * 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

            FSideWaist.X = -(FHip - 3 / 4)
            FSideWaist.Y = 0
            FWDart = (FHip - 3 / 4 - FWaist) / 2
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0

            WaistLeftDart.Y -= udtSetting.Blousing
            WaistRightDart.Y -= udtSetting.Blousing

            LiningNecklines(FrontFinLength, BackFinLength, HemAllowance)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)

            dAngle = modCalculations.DEG2RAD(4)
            ' Replaces the straight TopWristPt with the turned point at the same distance from
            ' NeckPt.
            LinePt(NeckPt, TopWristPt, (udtSetting.SleeveLength + 6 + gdFShLth), -dAngle, TopWristPt)

            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            ShoulderLeft.X = ShoulderRight.X
            ShoulderLeft.Y = ShoulderRight.Y
            AddLineBP(NeckPt, ShoulderRight)
            AddLineBP(ShoulderRight, FUDartPoint)
            AddLineBP(FUDartPoint, WaistRightDart)
            Locate(FUDartPoint, ShoulderRight, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            'Extend lines to next piece:
            Select Case giGarmentType
                Case Is = 3
                    If udtStyle.ULength <> 4 Then
                        dpP0.X = 0
                        dpP0.Y = WaistRightDart.Y
                        AddLineBP(WaistRightDart, dpP0)
                    End If
                Case Is = 5
                    If udtStyle.ULength = 1 Then
                        dpP0.X = 0
                        dpP0.Y = WaistRightDart.Y
                        AddLineBP(WaistRightDart, dpP0)
                    End If
            End Select
            gActiveCAD.SetLayer(-1, idFacingSideFront)
            gActiveCAD.SetColor(-1, colFacingSideFront)
            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            AddLineBP(ShoulderLeft, P0)
            AddLineBP(WaistLeftDart, P1)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(ShoulderLeft, ShoulderPt)
            AddLineBP(ShoulderPt, TopWristPt)
            FilledRectangleMarking(ShoulderPt)
            AddLineBP(TopWristPt, BottomWristPt)

            Select Case udtStyle.KimonoStyle
                Case Is = 1
                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
                    Locate(FArmDepth, BottomWristPt, LegLength / 2, P1)
                    P2 = LocateMid1(P0, P1)
                    LegLength = LINELENGTH(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength / 2, P2)
                    AddArcBP(P0, P2, P1)
                    AddLineBP(BottomWristPt, P1)
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    AddLineBP(FSideWaist, P0)
                    FilledCircleMarking(P0)
                    FilledCircleMarking(P1)
                Case Is = 2
                    AddLineBP(BottomWristPt, FArmDepth)
                    If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                    AddLineBP(FSideWaist, FArmDepth)
                    Locate(FArmDepth, FSideWaist, 3, P0)
                    Locate(FArmDepth, BottomWristPt, 3, P1)
                    P2 = LocateMid1(P0, P1)
                    LegLength = LINELENGTH(FArmDepth, P2)
                    Locate(P2, FArmDepth, LegLength + 3, P0)
                    DrawMarkings(FArmDepth, P0)
                    CircleMarking(P0)

            End Select
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 2
            DrawGrainline(dpP0, dpP1)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            SheathFrontLiningWaistDarts()
            Select Case giGarmentType
                Case Is = 3
                    Select Case udtStyle.ULength
                        Case Is = 4
                            DrawLiningPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
                        Case Else
                            AddLineBP(WaistLeftDart, FSideWaist)
                    End Select
                Case Is = 5
                    If udtStyle.ULength = 1 Then
                        AddLineBP(WaistLeftDart, FSideWaist)
                    End If
                Case Else
                    DrawLiningPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
            End Select
            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Facing Front"
            DrawStyleText(dpP0, idFacingFront)
            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Lining Front"
            DrawText(dpP0, idFacingSideFront)

            If udtSetting.SeamAll > 0 Then
                AddSeams(idFacingFront, colFacingFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(idFacingSideFront, colFacingSideFront, True)
            End If
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(idFacingSideFront, dpP0)
            LiningKimonoBack()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the back facing and back lining for a dolman sleeve. It depends on gdFShLth set by the
    ''' front routine and has no error handler of its own.
    ''' </summary>
    Friend Sub LiningDolmanBack()
        ' These locals share names with module fields and hide them inside this routine.
        Dim ArmscyeTop As Point2d, ArmscyeBottom As Point2d, TempPt As Point2d, PlacketPt As Point2d

        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        Depth = udtMeas.Cf / 3 * 2

        BSideWaist.X = -(gdBodyWidth - (BHip - 3 / 4))
        BSideWaist.Y = 0
        BArmDepth.X = -(gdBodyWidth - (BChest))
        BArmDepth.Y = Depth - 2 - udtSetting.Armdrop
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        WaistLeftDart.Y -= udtSetting.Blousing
        WaistRightDart.Y -= udtSetting.Blousing

        ' Uses the front shoulder length, not the back one, so the back sleeve runs the same total
        ' distance as the front.
        Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
        ' Resets the back shoulder point to the front shoulder length measured from the back neck,
        ' so front and back shoulder seams match in length.
        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        ' The facing reaches half the front shoulder length along the back shoulder, e.g. shoulder
        ' 5 gives 2.5.
        dFacingWidth = gdFShLth / 2

        gActiveCAD.SetLayer(-1, idFacingSideBack)
        gActiveCAD.SetColor(-1, colFacingSideBack)


        Locate(NeckPt, ShoulderPt, dFacingWidth, FacingTopPt)
        AddLineBP(NeckPt, FacingTopPt)

        FacingBotPt.X = -(gdBodyWidth)
        ' The facing bottom sits FacingWidth below the back neck depth, measured from Cb.
        FacingBotPt.Y = (udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.FacingWidth)

        ' Moving the middle point 1/4 in from the body-width X gives the facing edge a slight bend
        ' instead of a straight line.
        FacingMidPt.X = FacingBotPt.X + 1 / 4
        FacingMidPt.Y = FacingBotPt.Y

        ' This neck-facing curve is drawn once on the side-back layer and again on the back layer
        ' below, so both pieces carry the shared edge.
        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)

        gActiveCAD.SetLayer(-1, idFacingBack)
        gActiveCAD.SetColor(-1, colFacingBack)
        ' Second copy of the facing curve, this time on the back layer.
        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)
        AddLineBP(FacingTopPt, TopWristPt)

        ' Moves ShoulderPt onto the neck-to-wrist line at the front shoulder length, so the
        ' shoulder marking lands on the drawn sleeve line.
        Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
        FilledRectangleMarking(ShoulderPt)

        Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
        ' Turns by +gdRAngle. The front uses -gdRAngle, which mirrors the wrist edge on the back.
        LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)
        AddLineBP(TopWristPt, BottomWristPt)
        Select Case udtStyle.KimonoStyle
            Case Is = 1
                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                Locate(BArmDepth, BSideWaist, LegLength / 2, P0)
                Locate(BArmDepth, BottomWristPt, LegLength / 2, P1)
                P2 = LocateMid1(P0, P1)
                LegLength = LINELENGTH(BArmDepth, P2)
                Locate(P2, BArmDepth, LegLength / 2, P2)
                AddArcBP(P0, P2, P1)
                AddLineBP(BottomWristPt, P1)
                If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
                AddLineBP(BSideWaist, P0)
                FilledCircleMarking(P0)
                FilledCircleMarking(P1)
            Case Is = 2
                AddLineBP(BottomWristPt, BArmDepth)
                If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
                AddLineBP(BSideWaist, BArmDepth)
                Locate(BArmDepth, BSideWaist, 3, P0)
                Locate(BArmDepth, BottomWristPt, 3, P1)
                P2 = LocateMid1(P0, P1)
                LegLength = LINELENGTH(BArmDepth, P2)
                Locate(P2, BArmDepth, LegLength + 3, P0)
                DrawMarkings(BArmDepth, P0)
                CircleMarking(P0)
        End Select
        ' Placket markings are measured from the wrist. With a wrist edge of 6, ArmscyeBottom is
        ' 1.5 up the edge and TempPt is 1.0.
        Dim ArmLength As Double = LINELENGTH(TopWristPt, BottomWristPt)
        Locate(BottomWristPt, TopWristPt, ArmLength / 4, ArmscyeBottom)
        Locate(BottomWristPt, TopWristPt, ArmLength / 4 - 1 / 2, TempPt)
        Locate(ArmscyeBottom, TopWristPt, 1, ArmscyeTop)
        Locate(ArmscyeBottom, TopWristPt, 1.5, PlacketPt)

        Select Case udtStyleText.SleevePlacket
            Case Is = "Tailored"
                ' The tailored placket is a single 4.5-long line turned by gdRAngle off the wrist
                ' edge.
                Dim Tail As Double = 4.5
                Locate(ArmscyeBottom, TopWristPt, Tail, ArmscyeTop)
                LinePt(ArmscyeBottom, ArmscyeTop, Tail, gdRAngle, ArmscyeTop)
                DrawDartLeg(ArmscyeBottom, ArmscyeTop)
            Case Is = "Bias Bound"
                ' The bias-bound slit is a 3-long line with two legs to points 1/8 either side of
                ' ArmscyeBottom, a 1/4 spread in all.
                Locate(ArmscyeBottom, TopWristPt, 3, ArmscyeTop)
                LinePt(ArmscyeBottom, ArmscyeTop, 3, gdRAngle, ArmscyeTop)
                Locate(ArmscyeBottom, BottomWristPt, 1 / 8, TempPt)
                DrawDartLeg(ArmscyeTop, TempPt)
                FilledEaseCircleMarking(TempPt)
                Locate(ArmscyeBottom, BottomWristPt, -1 / 8, TempPt)
                DrawDartLeg(ArmscyeTop, TempPt)
                DrawDartLeg(ArmscyeBottom, ArmscyeTop)
            Case Else
                If udtStyle.SleeveCuff > 0 Then
                    Select Case udtStyle.SleeveCuff
                        ' These cuff styles get no placket markings.
                        Case Is = 3, 5, 6, 7, 8, 10, 11, 15, 16, 18
                        ' Cuff style 2 gets the same slit as the bias-bound placket.
                        Case Is = 2
                            Locate(ArmscyeBottom, TopWristPt, 3, ArmscyeTop)
                            LinePt(ArmscyeBottom, ArmscyeTop, 3, gdRAngle, ArmscyeTop)
                            Locate(ArmscyeBottom, BottomWristPt, 1 / 8, TempPt)
                            DrawDartLeg(ArmscyeTop, TempPt)
                            FilledEaseCircleMarking(TempPt)
                            Locate(ArmscyeBottom, BottomWristPt, -1 / 8, TempPt)
                            DrawDartLeg(ArmscyeTop, TempPt)
                            DrawDartLeg(ArmscyeBottom, ArmscyeTop)
                        Case Else
                            FilledEaseCircleMarking(ArmscyeBottom)
                            EaseCircleMarking(ArmscyeTop)
                            EaseRectangleMarking(TempPt)
                            EaseRectangleMarking(PlacketPt)
                    End Select
                End If
        End Select

        ' Back waist darts are drawn only when the style has back torso darts. The front always
        ' calls its dart routine.
        If udtStyle.NumBTorsoDarts > 0 Then SheathBackLiningWaistDarts()

        Select Case giGarmentType
            Case Is = 3
                Select Case udtStyle.ULength
                    Case Is = 4
                        DrawLiningBackSkirt(BSideWaist, BHip)
                    Case Else
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = BSideWaist.Y
                        AddLineBP(dpP0, BSideWaist)
                End Select
            Case Is = 5
                If udtStyle.ULength = 1 Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = BSideWaist.Y
                    AddLineBP(dpP0, BSideWaist)
                End If
            Case Else
                DrawLiningBackSkirt(BSideWaist, BHip)
        End Select
        If udtSetting.SeamAll > 0 Then
            AddSeams(idFacingBack, colFacingBack, True)
        End If
        If udtSetting.SeamAll > 0 Then
            AddSeams(idFacingSideBack, colFacingSideBack, True)
        End If
        dpP0.X = -(gdBodyWidth - 1)
        ' "Facing Back" goes on idFacingSideBack and "Lining Back" on idFacingBack, matching the
        ' layers the facing curve and the sleeve outline were drawn on.
        dpP0.Y = FacingBotPt.Y + 2
        gsPieceName = "Facing Back"
        DrawText(dpP0, idFacingSideBack)
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Lining Back"
        DrawText(dpP0, idFacingBack)
        ' Both back pieces shift left by twice the sleeve length plus 6, e.g. sleeve 24 gives -60.
        ' The facing also shifts up 5.
        dpP0.X = -((udtSetting.SleeveLength + 6) * 2)
        dpP0.Y = 0
        SeparatePieces(idFacingBack, dpP0)
        dpP0.X = -((udtSetting.SleeveLength + 6) * 2)
        dpP0.Y = 5

        SeparatePieces(idFacingSideBack, dpP0)

    End Sub

    ''' <summary>
    ''' Same steps as the dolman back, except the sleeve line is turned 3 degrees. It depends on
    ''' gdFShLth from the kimono front.
    ''' </summary>
    Friend Sub LiningKimonoBack()
        Dim ArmscyeTop As Point2d, ArmscyeBottom As Point2d, TempPt As Point2d, PlacketPt As Point2d

        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        Depth = udtMeas.Cf / 3 * 2

        BSideWaist.X = -(gdBodyWidth - (BHip - 3 / 4))
        BSideWaist.Y = 0
        BArmDepth.X = -(gdBodyWidth - (BChest))
        BArmDepth.Y = Depth - 2 - udtSetting.Armdrop
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        WaistLeftDart.Y -= udtSetting.Blousing
        WaistRightDart.Y -= udtSetting.Blousing

        Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)

        dAngle = modCalculations.DEG2RAD(3)
        ' The back turns positive 3 degrees, against negative 4 on the front.
        LinePt(NeckPt, TopWristPt, (udtSetting.SleeveLength + 6 + gdFShLth), dAngle, TopWristPt)
        ' Resets the back shoulder point to the front shoulder length, so the shoulder seams
        ' match.
        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        dFacingWidth = gdFShLth / 2

        gActiveCAD.SetLayer(-1, idFacingSideBack)
        gActiveCAD.SetColor(-1, colFacingSideBack)


        Locate(NeckPt, ShoulderPt, dFacingWidth, FacingTopPt)
        AddLineBP(NeckPt, FacingTopPt)

        FacingBotPt.X = -(gdBodyWidth)
        FacingBotPt.Y = (udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.FacingWidth)

        FacingMidPt.X = FacingBotPt.X + 1 / 4
        FacingMidPt.Y = FacingBotPt.Y

        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)

        gActiveCAD.SetLayer(-1, idFacingBack)
        gActiveCAD.SetColor(-1, colFacingBack)
        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)
        AddLineBP(FacingTopPt, TopWristPt)

        Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
        FilledRectangleMarking(ShoulderPt)

        Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
        LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)
        AddLineBP(TopWristPt, BottomWristPt)
        Select Case udtStyle.KimonoStyle
            Case Is = 1
                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                Locate(BArmDepth, BSideWaist, LegLength / 2, P0)
                Locate(BArmDepth, BottomWristPt, LegLength / 2, P1)
                P2 = LocateMid1(P0, P1)
                LegLength = LINELENGTH(BArmDepth, P2)
                Locate(P2, BArmDepth, LegLength / 2, P2)
                AddArcBP(P0, P2, P1)
                AddLineBP(BottomWristPt, P1)
                If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
                AddLineBP(BSideWaist, P0)
                FilledCircleMarking(P0)
                FilledCircleMarking(P1)
            Case Is = 2
                AddLineBP(BottomWristPt, BArmDepth)
                If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
                AddLineBP(BSideWaist, BArmDepth)
                Locate(BArmDepth, BSideWaist, 3, P0)
                Locate(BArmDepth, BottomWristPt, 3, P1)
                P2 = LocateMid1(P0, P1)
                LegLength = LINELENGTH(BArmDepth, P2)
                Locate(P2, BArmDepth, LegLength + 3, P0)
                DrawMarkings(BArmDepth, P0)
                CircleMarking(P0)
        End Select
        Dim ArmLength As Double = LINELENGTH(TopWristPt, BottomWristPt)
        Locate(BottomWristPt, TopWristPt, ArmLength / 4, ArmscyeBottom)
        Locate(BottomWristPt, TopWristPt, ArmLength / 4 - 1 / 2, TempPt)
        Locate(ArmscyeBottom, TopWristPt, 1, ArmscyeTop)
        Locate(ArmscyeBottom, TopWristPt, 1.5, PlacketPt)

        Select Case udtStyleText.SleevePlacket
            Case Is = "Tailored"
                Dim Tail As Double = 4.5
                Locate(ArmscyeBottom, TopWristPt, Tail, ArmscyeTop)
                LinePt(ArmscyeBottom, ArmscyeTop, Tail, gdRAngle, ArmscyeTop)
                DrawDartLeg(ArmscyeBottom, ArmscyeTop)
            Case Is = "Bias Bound"
                Locate(ArmscyeBottom, TopWristPt, 3, ArmscyeTop)
                LinePt(ArmscyeBottom, ArmscyeTop, 3, gdRAngle, ArmscyeTop)
                Locate(ArmscyeBottom, BottomWristPt, 1 / 8, TempPt)
                DrawDartLeg(ArmscyeTop, TempPt)
                FilledEaseCircleMarking(TempPt)
                Locate(ArmscyeBottom, BottomWristPt, -1 / 8, TempPt)
                DrawDartLeg(ArmscyeTop, TempPt)
                DrawDartLeg(ArmscyeBottom, ArmscyeTop)
            Case Else
                If udtStyle.SleeveCuff > 0 Then
                    Select Case udtStyle.SleeveCuff
                        Case Is = 3, 5, 6, 7, 8, 10, 11, 15, 16, 18
                        Case Is = 2
                            Locate(ArmscyeBottom, TopWristPt, 3, ArmscyeTop)
                            LinePt(ArmscyeBottom, ArmscyeTop, 3, gdRAngle, ArmscyeTop)
                            Locate(ArmscyeBottom, BottomWristPt, 1 / 8, TempPt)
                            DrawDartLeg(ArmscyeTop, TempPt)
                            FilledEaseCircleMarking(TempPt)
                            Locate(ArmscyeBottom, BottomWristPt, -1 / 8, TempPt)
                            DrawDartLeg(ArmscyeTop, TempPt)
                            DrawDartLeg(ArmscyeBottom, ArmscyeTop)
                        Case Else
                            FilledEaseCircleMarking(ArmscyeBottom)
                            EaseCircleMarking(ArmscyeTop)
                            EaseRectangleMarking(TempPt)
                            EaseRectangleMarking(PlacketPt)
                    End Select
                End If
        End Select

        If udtStyle.NumBTorsoDarts > 0 Then SheathBackLiningWaistDarts()

        Select Case giGarmentType
            Case Is = 3
                Select Case udtStyle.ULength
                    Case Is = 4
                        DrawLiningBackSkirt(BSideWaist, BHip)
                    Case Else
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = BSideWaist.Y
                        AddLineBP(dpP0, BSideWaist)
                End Select
            Case Is = 5
                If udtStyle.ULength = 1 Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = BSideWaist.Y
                    AddLineBP(dpP0, BSideWaist)
                End If
            Case Else
                DrawLiningBackSkirt(BSideWaist, BHip)
        End Select
        If udtSetting.SeamAll > 0 Then
            AddSeams(idFacingBack, colFacingBack, True)
        End If
        If udtSetting.SeamAll > 0 Then
            AddSeams(idFacingSideBack, colFacingSideBack, True)
        End If
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = FacingBotPt.Y + 2
        gsPieceName = "Facing Back"
        DrawText(dpP0, idFacingSideBack)
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Lining Back"
        DrawText(dpP0, idFacingBack)
        dpP0.X = -((udtSetting.SleeveLength + 6) * 2)
        dpP0.Y = 0
        SeparatePieces(idFacingBack, dpP0)
        dpP0.X = -((udtSetting.SleeveLength + 6) * 2)
        dpP0.Y = 5

        SeparatePieces(idFacingSideBack, dpP0)

    End Sub

End Module
