' Draws garment pattern pieces on layered drawings: a raised-waist bodice, a kirtle split into
' front, side front, back and side back panels, a flared houppelande, and a late gown with a
' sheath skirt, each as a front routine and a back routine. Every routine picks a layer, reads
' measurements and settings from modStructures through helper modules, places points with center
' front at X = 0 and center back at X = -gdBodyWidth, then draws lines, arcs, notches, text,
' optional seam allowances and a piece separation. The module-level points and lengths are scratch
' state that every routine overwrites, so nothing here carries over between calls except through
' these fields and the gd globals. Several back routines read gdFSideseamLength, which the bodice,
' kirtle and houppelande front routines set here, so the matching front is expected to run first.
' Piece numbers 100 and 102 (front, side front) and 104 and 105 (back, side back) tie each piece's
' text, seams and separation calls together.
Option Strict Off
Option Explicit On

Imports System
Imports System.Drawing

Module modFifteenStyles
	'2D Designer for AutoCAD 2000
	'Module modFifteenStyles
	'Version 7.0
	'* Description:  This module contains functions for drawing
	'*               1580 sillcolour Gown style pieces.

	'15Bodice and TwoPart Kirtle

    Private colLayerColor As System.Drawing.Color
    Private SideFUDartPoint As Point2d
    Private SideFUDartPoint1 As Point2d
    Private SideBUDartPoint As Point2d
    Private SideWaistRightDart As Point2d
    Private SideWaistLeftDart As Point2d
    Private BArmscyeTop As Point2d
    Private MidBStyleline As Point2d
    Private MidFStyleline As Point2d
    Private MidSideBottom As Point2d
    Private MidSideTop As Point2d
    Private CfHem As Point2d
    Private CbHem As Point2d
    Private CfWaistPt As Point2d
    Private CfNeckPt As Point2d
    Private BWaistDartPt As Point2d
    Private CfAtNeck As Double
    Private SideFrontFinLength As Double
    Private SideBackFinLength As Double
    Private BLDartPoint As Point2d
    Private BYokePt As Point2d
    Private BArmDepth As Point2d
    Private BNeckPt As Point2d
    Private FSideHem As Point2d
    Private BSideHem As Point2d
    Private FSideHip As Point2d
    Private BSideHip As Point2d
    Private BUDartPoint As Point2d
    Private DartPt As Point2d
    Private FArmDepth As Point2d
    Private ArmscyeTop As Point2d
    Private ArmscyeBottom As Point2d
    Private ShoulderLeft As Point2d
    Private ShoulderRight As Point2d
    Private NeckPt As Point2d
    Private ShoulderPt As Point2d
    Private LArmMid As Point2d
    Private UarmMid As Point2d
    Private SideDartAngle As Double
    Private SideDartCenter As Point2d
    Private SideDartPt As Point2d
    Private WaistDartPt As Point2d

    Private WaistDartCenter As Point2d

    Private SideTop As Point2d
    Private SideBottom As Point2d
    Private WaistLeftDart As Point2d
    Private WaistRightDart As Point2d
    Private CbWaistPt As Point2d
    Private SideAtArm As Point2d
    Private BChest As Double
    Private BSideWaist As Point2d

    ''' <summary>
    ''' Scratch points reused for text anchors, grainline ends, notch and arc direction points, and
    ''' the offset handed to SeparatePieces; each use assigns both X and Y before the call that
    ''' reads them.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d

    Private FChest As Double

    Private Depth As Double
    Private FWaist As Double
    Private FSideWaist As Point2d
    Private FUDartPoint As Point2d
    Private LegLength As Double
    Private Int1 As Point2d
    Private Int2 As Point2d
    Private CbNeckPt As Point2d

    ''' <summary>
    ''' Scratch points; the kirtle front uses P0 to P2 for dart-leg markers and the end points of
    ''' the arc that joins them.
    ''' </summary>
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private P4 As Point2d
    Private P5 As Point2d
    Private P6 As Point2d
    Private P7 As Point2d

    Private FrontFinLength As Double
    Private BackFinLength As Double
    Private FWDart As Double
    Private FHip As Double
    Private BHip As Double
    Private dAngle As Double
    Private MidChest As Point2d
    Private BustAdj As Double
    Private BWaist As Double
    Private ShldNeck As Point2d
    Private BShldArm As Point2d
    Private MidShlth As Point2d
    Private FExtension As Double
    Private BExtension As Double
    Private BWDart As Double
    Private FLDartPoint As Point2d
    ''' <summary>
    ''' Filled by GetLayer with the current layer number and colour, then passed to the sheath skirt
    ''' routines so the skirt lands on the layer chosen just before.
    ''' </summary>
    Private iLayerNum As Integer

    ''' <summary>
    ''' Draws the front of the raised-waist bodice: neck line from the waist up to the neck point,
    ''' shoulder, armhole, side seam and waist line, then records neck, side-seam and waist lengths
    ''' in globals for later pieces.
    ''' </summary>
    Friend Sub FifteenMidBodiceFront()
        Try
            'Purpose:  To draw 1580 Bodice pieces and Extension both
            'front and back. One style fits all people.

            modMarkings.GetLayer(iLayerNum, colLayerColor, 1)
            modDartCalculations.GetChest(FChest, BChest)

            modNecklineCalculations.CalcNeckline()
            modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)

            ' The waist line sits at Y = RaiseWaist rounded by CInt, which uses banker's rounding:
            ' 2.6 gives 3 and 2.5 gives 2; with RaiseWaist 0 the waist lies on Y = 0.
            FrontFinLength = CInt(modStructures.udtSetting.RaiseWaist)
            BackFinLength = CInt(modStructures.udtSetting.RaiseWaist)

            ' Center-front height at the neck: Cf less the neck depth plus twice the bust
            ' adjustment, e.g. Cf 15, FNeckDepth 4, BustAdj 0.5 gives 12.
            CfAtNeck = modStructures.udtMeas.Cf - modStructures.udtSetting.FNeckDepth + (BustAdj * 2)

            Depth = (modStructures.udtMeas.Cf / 3) * 2
            ' This second assignment replaces the Cf-based value, so the front armhole depth
            ' follows half the back length; with Cb 16 and Armdrop 1, FArmDepth.Y becomes 8 - 1 =
            ' 7.
            Depth = (modStructures.udtMeas.Cb / 2) * 1

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - modStructures.udtSetting.Armdrop

            ' The side seam steps in by one unit from armhole to waist: FChest 10 puts the armpit
            ' at X = -10 and the side waist at X = -9.
            FSideWaist.X = FArmDepth.X + 1
            FSideWaist.Y = FrontFinLength

            CfWaistPt.X = 0
            CfWaistPt.Y = FrontFinLength

            ' The shoulder and armhole points must be calculated here because the neck line,
            ' shoulder line and armhole drawn below all consume these outputs.
            modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)
            modArmholeCalculations.CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            'draw front neck line from cf waist
            modFunctionCalls.AddLineBP(CfWaistPt, NeckPt)
            gdFNeckLength = modCalculations.LINELENGTH(CfWaistPt, NeckPt)

            modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            modArmholeCalculations.DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)

            modFunctionCalls.AddLineBP(CfWaistPt, FSideWaist)
            ' The empire waist length is recorded only when the waist is raised; with RaiseWaist 0
            ' or less the global keeps whatever value it already held.
            If modStructures.udtSetting.RaiseWaist > 0 Then gdEmpireFWaistLength = modCalculations.LINELENGTH(CfWaistPt, FSideWaist)
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y

            ' Stored globally so a later back routine can match its side seam to this length.
            gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist)

            ' The label sits 4 units to the left of center front and 3 units past the waist line
            ' in +Y.
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y + 3
            gsPieceName = "Bodice Front"
            Call modText.DrawStyleText(dpP0, 100)

            ' Seam allowance for piece 100 is added only when SeamAll is positive; zero or
            ' negative leaves the piece without seams.
            If modStructures.udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(100, modLayerConstants.colUFront, True)

        Catch exc As Exception
            ' Errors are reported with this method's name and are not rethrown, so any lines drawn
            ' before the failure stay in the drawing.
            modErrorCodes.GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, exc)
        End Try
    End Sub


    ''' <summary>
    ''' Draws the back of the raised-waist bodice from a fixed center-back neck height down to the
    ''' raised waist. No Try block wraps this routine, so its exceptions reach the caller.
    ''' </summary>
    Friend Sub FifteenMidBodiceBack()

        modMarkings.GetLayer(iLayerNum, colLayerColor, 2)

        BackFinLength = CInt(modStructures.udtSetting.RaiseWaist)

        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetWaist(FWaist, BWaist)
        modNecklineCalculations.CalcNeckShoulderPoints(0)
        Depth = (modStructures.udtMeas.Cb / 2) * 1

        ' Back points are measured in from center back at X = -gdBodyWidth: gdBodyWidth 30 with
        ' BChest 9 gives an armpit at X = -21.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - modStructures.udtSetting.Armdrop

        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = BackFinLength

        CbNeckPt.X = -gdBodyWidth
        ' The center-back neck is set 3 units in +Y from the origin rather than derived from a
        ' measurement.
        CbNeckPt.Y = 3

        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = BackFinLength

        ' Back neck and shoulder positions come from the globals gdpBNeckPt and gdpBShldPt and are
        ' not computed in this routine.
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' Only the X of gdpBSideWaist is updated; its Y keeps its earlier value.
        gdpBSideWaist.X = BSideWaist.X

        modFunctionCalls.AddLineBP(CbNeckPt, CbWaistPt)
        modMarkings.RectangleMarking(CbNeckPt)

        gdCBLength = modCalculations.LINELENGTH(CbNeckPt, CbWaistPt)

        modFunctionCalls.AddLineBP(CbNeckPt, BNeckPt)
        gdBNeckLength = modCalculations.LINELENGTH(CbNeckPt, BNeckPt)

        modDrawShoulderlines.DrawBackShoulderLine(BNeckPt, ShoulderPt)

        modArmholeCalculations.CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        modArmholeCalculations.DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)
        modFunctionCalls.AddLineBP(CbWaistPt, BSideWaist)
        If modStructures.udtSetting.RaiseWaist > 0 Then gdEmpireBWaistLength = modCalculations.LINELENGTH(CbWaistPt, BSideWaist)

        dpP0.X = -(gdBodyWidth - 4)
        ' The label height reads CfWaistPt.Y, a module field that only FifteenMidBodiceFront
        ' assigns, so the value depends on which routine ran before.
        dpP0.Y = CfWaistPt.Y + 3
        gsPieceName = "Bodice Back"
        Call modText.DrawText(dpP0, 104)

        If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(104, modLayerConstants.colUBack, True)

        ' The back is shifted 5 units left as piece 104, and the X that dpP0 holds after the call
        ' is saved as both the sloper and back offsets.
        dpP0.X = -5
        dpP0.Y = 0
        modMarkings.SeparatePieces(104, dpP0)
        gdSloperXOffset = dpP0.X
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws the kirtle front as two panels: a center-front panel on layer 1 and a side-front panel
    ''' on layer 7. The side bust dart is closed by turning the armhole and shoulder points about
    ''' FUDartPoint by the dart angle, so the dart width moves into the seam between the panels, and
    ''' the skirt below is drawn by the historic sheath skirt routine.
    ''' </summary>
    Friend Sub FifteenKirtlePrincessFront()
        Try
            modMarkings.GetLayer(iLayerNum, colLayerColor, 1)
            modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            modDartCalculations.BustCupAdjustment(BustAdj)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)
            modNecklineCalculations.GetExtensions(FExtension, BExtension)

            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)

            ' The waist dart width depends on both waist and hip, because the panel seam continues
            ' into the skirt.
            FWDart = modSheathWaistDarts.GetFrontDartWidth(FWaist, FHip)

            Depth = (modStructures.udtMeas.Cf / 3) * 2
            modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' The side-dart angle is measured at FUDartPoint between the two side-dart ends; it is
            ' the amount each armhole and shoulder point is turned below.
            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' Lowers the armpit by twice the bust adjustment; BustAdj 0.5 moves it 1 unit in +Y.
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            ' The waist dart straddles FUDartPoint.X on the waist line Y = 0: FUDartPoint.X -4
            ' with FWDart 1.5 gives a right leg at -3.25 and a left leg at -4.75.
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0
            CfNeckPt.X = 0
            CfNeckPt.Y = modStructures.udtMeas.Cf - modStructures.udtSetting.FNeckDepth + (BustAdj * 2)

            'Center Front
            If CfNeckPt.Y < FUDartPoint.Y Then CfNeckPt.Y = FUDartPoint.Y + 2

            modNecklineCalculations.CalcNeckline()
            modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)
            modNecklineClosuresFront.DrawCenterFront(SideDartAngle, BustAdj, FrontFinLength, FExtension, 100, modLayerConstants.colUFront)

            modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)
            modArmholeCalculations.CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            'Front Right
            LegLength = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
            LegLength = (LegLength / 2) + modStructures.udtSetting.ShoulderDartPos
            modCalculations.Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            ' Each length-then-LinePt pair keeps a point at its current distance from FUDartPoint
            ' and turns it by SideDartAngle, closing the side dart. This first call reads
            ' ArmscyeTop but writes the turned point into ArmscyeBottom.
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ArmscyeTop)
            modCalculations.LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)

            LegLength = modCalculations.LINELENGTH(FUDartPoint, LArmMid)
            modCalculations.LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)

            LegLength = modCalculations.LINELENGTH(FUDartPoint, FArmDepth)
            modCalculations.LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            ' ArmscyeTop takes the turned point held in ArmscyeBottom, so the upper and lower
            ' armhole curves drawn on the side front meet at the same point.
            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y

            LegLength = modCalculations.LINELENGTH(FUDartPoint, UarmMid)
            modCalculations.LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)

            LegLength = modCalculations.LINELENGTH(FUDartPoint, ShoulderPt)
            modCalculations.LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)

            LegLength = modCalculations.LINELENGTH(FUDartPoint, ShoulderRight)
            ' ShoulderRight is turned into ShoulderLeft, so both shoulder-dart legs start from one
            ' point: ShoulderRight stays on the center-front panel and ShoulderLeft moves to the
            ' side front.
            modCalculations.LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            ' ShoulderRight is then pulled to 2 units from FUDartPoint along its own line and its
            ' Y is set 1 less than the center-front neck height, which places the top of the
            ' center-front panel seam.
            modCalculations.Locate(FUDartPoint, ShoulderRight, 2, ShoulderRight)

            ShoulderRight.Y = CfNeckPt.Y - 1

            'draw shoulder dart from neckline******************************************
            dpP1.X = (CfNeckPt.X - 0.25)
            dpP1.Y = (CfNeckPt.Y)
            ' dpP1 lies a quarter unit to the left of the center-front neck at the same height and
            ' is passed with the two end points to shape the neck arc toward ShoulderRight.
            modFunctionCalls.AddArcBP(CfNeckPt, dpP1, ShoulderRight)

            ' The center-front panel seam runs from ShoulderRight to FUDartPoint and on to the
            ' right leg of the waist dart.
            modFunctionCalls.AddLineBP(ShoulderRight, FUDartPoint)
            modFunctionCalls.AddLineBP(FUDartPoint, WaistRightDart)

            dpP1.X = (WaistRightDart.X + 0.25)
            dpP1.Y = (WaistRightDart.Y)
            modMarkings.DrawNotch(WaistRightDart, dpP1)

            ' Filled markers 2 units from FUDartPoint along each leg give the matching points for
            ' joining the two panels.
            modCalculations.Locate(FUDartPoint, ShoulderRight, 2, P0)
            modCalculations.Locate(FUDartPoint, WaistRightDart, 2, P1)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)

            ' Everything drawn from here to the seam calls goes on layer 7, the side-front panel.
            modMarkings.GetLayer(iLayerNum, colLayerColor, 7)

            'Side front: shoulder and armhole
            modFunctionCalls.AddLineBP(ShoulderLeft, ShoulderPt)
            modArmholeCalculations.DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            modArmholeCalculations.DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)

            'now draw shoulder dart
            modCalculations.Locate(FUDartPoint, ShoulderLeft, 2, P0)
            modCalculations.Locate(FUDartPoint, WaistLeftDart, 2, P1)
            ' P2 lies 1.75 units along the left waist leg and is the middle point of the arc
            ' below, so the side-front seam curves between P0 and P1 instead of running to
            ' FUDartPoint.
            modCalculations.Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)

            modFunctionCalls.AddLineBP(ShoulderLeft, P0)
            modFunctionCalls.AddLineBP(WaistLeftDart, P1)

            dpP1.X = (WaistLeftDart.X - 0.25)
            dpP1.Y = (WaistLeftDart.Y)
            modMarkings.DrawNotch(WaistLeftDart, dpP1)

            'now draw arc from one edge to another
            modFunctionCalls.AddArcBP(P0, P2, P1)

            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)
            'Armscye

            gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist)
            modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)

            ' The grainline runs 3 units inside the armpit, from armpit height to 3 units past the
            ' front finished length.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = (FrontFinLength + 3)
            modMarkings.DrawGrainline(dpP0, dpP1)

            modHistoricSheathSkirts.HistoricDrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)

            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            Call modText.DrawText(dpP0, 102)

            If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(100, modLayerConstants.colUFront, True)
            If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(102, modLayerConstants.colUSFront, True)

            ' Only the side front (piece 102) is separated, shifted left by HemFlare; HemFlare 6
            ' gives an offset of -6.
            dpP0.X = -modStructures.udtSetting.HemFlare
            dpP0.Y = 0
            modMarkings.SeparatePieces(102, dpP0)

        Catch exc As Exception
            modErrorCodes.GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, exc)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the kirtle back as a center-back panel on layer 2 and a side-back panel on layer 8,
    ''' with the back shoulder dart running into the back waist dart through BUDartPoint. No Try
    ''' block wraps this routine.
    ''' </summary>
    Friend Sub FifteenKirtlePrincessBack()
        modMarkings.GetLayer(iLayerNum, colLayerColor, 2)

        modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetWaist(FWaist, BWaist)

        modDartCalculations.GetHip(FHip, BHip)

        BWDart = modSheathWaistDarts.GetBackDartWidth(BWaist, BHip)

        Depth = (modStructures.udtMeas.Cf / 3) * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        ' This armpit position is only a starting value; CalcBackArmDepth below takes it together
        ' with the front side-seam length.
        BArmDepth.Y = Depth

        ' The side waist sits at the back hip less 0.75 in from center back: gdBodyWidth 30 and
        ' BHip 10 give X = -20.75.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        ' The back waist dart straddles BUDartPoint.X on Y = 0, half of BWDart on each side.
        WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
        WaistRightDart.Y = 0

        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = (modStructures.udtMeas.Cb - modStructures.udtSetting.BNeckDepth)

        modNecklineCalculations.CalcNeckline()
        ' BustAdj is not set in this routine; it carries whatever a front routine last left in the
        ' field.
        modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)
        modNecklineClosuresBack.DrawCenterBack(BackFinLength, BExtension, 104, modLayerConstants.colUBack)

        'Center Back
        If CbNeckPt.Y < BUDartPoint.Y Then CbNeckPt.Y = BUDartPoint.Y + 2

        modDartCalculations.CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        ' Must run before gdpBShoulderDtPt and gdpRightBackDt are read below, because the dart
        ' legs and shoulder line are drawn from those globals.
        modDartCalculations.CalcBackShoulderDarts()

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y

        modArmholeCalculations.CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25

        ' ShoulderLeft is located at distance 2 using the curve through the shoulder-dart point,
        ' dpP1 (a quarter unit past BUDartPoint in +Y) and BUDartPoint, then its Y is forced to 1
        ' past the center-back neck height.
        modFunctionCalls.LocatePtArc(gdpBShoulderDtPt, dpP1, BUDartPoint, 2, ShoulderLeft)
        ShoulderLeft.Y = CbNeckPt.Y + 1
        dpP1.X = CbNeckPt.X + 0.25
        dpP1.Y = CbNeckPt.Y
        modFunctionCalls.AddArcBP(CbNeckPt, dpP1, ShoulderLeft)
        ' The center-back panel seam runs from ShoulderLeft to BUDartPoint and down to the left
        ' leg of the waist dart.
        modFunctionCalls.AddLineBP(BUDartPoint, ShoulderLeft)
        modFunctionCalls.AddLineBP(BUDartPoint, WaistLeftDart)

        modMarkings.FilledCircleMarking(BUDartPoint)

        dpP0.X = WaistLeftDart.X - 0.25
        dpP0.Y = WaistLeftDart.Y
        modMarkings.DrawNotch(WaistLeftDart, dpP0)

        ' Everything from here to the seam calls goes on layer 8, the side-back panel.
        modMarkings.GetLayer(iLayerNum, colLayerColor, 8)

        'Right Side Dart
        modFunctionCalls.AddLineBP(gdpBShoulderDtPt, gdpRightBackDt)
        modFunctionCalls.AddLineBP(ShoulderPt, gdpRightBackDt)
        modArmholeCalculations.DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        modFunctionCalls.AddLineBP(BUDartPoint, WaistRightDart)

        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        ' The side-back seam is an arc from the shoulder-dart point to BUDartPoint, shaped by dpP1
        ' a quarter unit past BUDartPoint in +Y.
        modFunctionCalls.AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        modMarkings.FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistRightDart.X + 0.25
        dpP0.Y = WaistRightDart.Y
        modMarkings.DrawNotch(WaistRightDart, dpP0)

        'Armscye
        modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y

        dpP1.X = BArmDepth.X - 3
        ' The grainline reaches the back finished length plus the train, so it spans the full back
        ' skirt.
        dpP1.Y = BackFinLength + modStructures.udtSetting.TrainLength

        modMarkings.DrawGrainline(dpP0, dpP1)

        modHistoricSheathSkirts.HistoricDrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        Call modText.DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        Call modText.DrawText(dpP0, 105)

        If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(104, modLayerConstants.colUBack, True)
        If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(105, modLayerConstants.colUSBack, True)

        ' The side back (105) is shifted left by twice HemFlare and the center back (104) 20 units
        ' beyond that; with HemFlare 6 and dpP0 unchanged by the first call, the offsets are -12
        ' and -32.
        dpP0.X = (-modStructures.udtSetting.HemFlare * 2)
        dpP0.Y = 0

        modMarkings.SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X

        dpP0.X = dpP0.X - 20

        modMarkings.SeparatePieces(104, dpP0)

        gdBackXOffset = dpP0.X

    End Sub




    ''' <summary>
    ''' Draws a one-piece houppelande front from neckline to hem, swinging the side seam outward at
    ''' the hem by HemFlare and closing the hem with an arc from center front.
    ''' </summary>
    Friend Sub HouppelandeFront()

        Try

            giFBodySide = 0
            modMarkings.GetLayer(iLayerNum, colLayerColor, 1)
            modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)

            Depth = (modStructures.udtMeas.Cf / 3) * 2

            BackFinLength = BackFinLength - modStructures.udtSetting.TrainLength


            'Front Right
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - modStructures.udtSetting.Armdrop

            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength

            CfHem.X = 0
            CfHem.Y = FrontFinLength

            modNecklines.DrawNecklineFront(0, FrontFinLength, BustAdj, 100, modLayerConstants.colUFront)

            modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)
            modArmholeCalculations.CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            'Front Right
            modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            modArmholeCalculations.DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            'Flare the side front out at the hem
            LegLength = modCalculations.LINELENGTH(FArmDepth, FSideHem)
            ' HemFlare is converted to an angle for the leg from armpit to side hem; LinePt keeps
            ' the leg length and turns it by the negated angle, so the hem point moves outward
            ' while the seam length stays the same.
            dAngle = modCalculations.INCHtoRAD(FArmDepth, FSideHem, modStructures.udtSetting.HemFlare)

            modCalculations.LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)


            '****DRAW SIDE FRONT FORWARD ARC
            modFunctionCalls.AddLineBP(FArmDepth, FSideHem)
            ' Recorded after the flare, so HouppelandeBack can size its side seam to this length.
            gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideHem)

            'Hem arc from center front to side
            dpP1.X = (CfHem.X - 0.25)
            dpP1.Y = (CfHem.Y)
            ' dpP1, a quarter unit left of the center-front hem, shapes the hem arc running to the
            ' flared side hem point.
            modFunctionCalls.AddArcBP(CfHem, dpP1, FSideHem)
            If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(100, modLayerConstants.colUFront, True)


            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, 100)

        Catch exc As Exception
            modErrorCodes.GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, exc)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the houppelande back with the same flared side seam as the front, then sizes that seam
    ''' to the length the front stored. No Try block wraps this routine.
    ''' </summary>
    Friend Sub HouppelandeBack()

        modGlobals.giBBodySide = 0
        modMarkings.GetLayer(iLayerNum, colLayerColor, 2)

        modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        modDartCalculations.GetChest(FChest, BChest)

        ' Replaces the value from GetSkirtFinLength with FinLength plus TrainLength, negated;
        ' FinLength 40 and TrainLength 10 give -50, which both hem points take as their Y.
        BackFinLength = -(modStructures.udtSetting.FinLength + modStructures.udtSetting.TrainLength)
        modNecklines.DrawNecklineBack(BackFinLength, 104, modLayerConstants.colUBack)

        Depth = (modStructures.udtMeas.Cf / 3) * 2

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - modStructures.udtSetting.Armdrop

        BSideHem.X = BArmDepth.X
        BSideHem.Y = BackFinLength

        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y

        modDrawShoulderlines.DrawBackShoulderLine(BNeckPt, ShoulderPt)

        modArmholeCalculations.CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        modArmholeCalculations.DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        LegLength = modCalculations.LINELENGTH(BArmDepth, BSideHem)
        ' The back flare uses the positive angle because the back is drawn on the opposite side of
        ' its center line from the front.
        dAngle = modCalculations.INCHtoRAD(BArmDepth, BSideHem, modStructures.udtSetting.HemFlare)

        modCalculations.LinePt(BArmDepth, BSideHem, LegLength, dAngle, BSideHem)
        ' The flared side seam is then cut or extended to the front side-seam length, so both
        ' seams sew to equal length; a front seam of 30 makes this one 30 too.
        modCalculations.Locate(BArmDepth, BSideHem, gdFSideseamLength, BSideHem)

        '****DRAW SIDE FORWARD ARC
        modFunctionCalls.AddLineBP(BArmDepth, BSideHem)

        'Hem arc from center back to side
        dpP1.X = CbHem.X + 0.25
        dpP1.Y = CbHem.Y
        modFunctionCalls.AddArcBP(CbHem, dpP1, BSideHem)
        If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(104, modLayerConstants.colUBack, True)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        Call modText.DrawText(dpP0, 104)

        ' The back is shifted left by twice HemFlare; HemFlare 6 gives -12, saved as the back
        ' offset.
        dpP0.X = (-modStructures.udtSetting.HemFlare * 2)
        dpP0.Y = 0
        modMarkings.SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub


    ''' <summary>
    ''' Draws a solid late-gown front: the side waist comes from chest, waist and hip, the side bust
    ''' dart and upper darts are drawn by helper modules, and the sheath side seam and skirt
    ''' complete the piece.
    ''' </summary>
    Friend Sub FifteenLateGownFront()

        Try

            modGlobals.giFBodySide = 0
            modMarkings.GetLayer(iLayerNum, colLayerColor, 1)
            modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            modDartCalculations.BustCupAdjustment(BustAdj)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)


            '*** CalcFrontSheath
            modDartCalculations.GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' The dart angle is passed to the neckline routine so the center front accounts for
            ' the side bust dart.
            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)
            'NEED THIS FOR A SOLID FRONT!
            modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, modLayerConstants.colUFront)

            modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)
            modArmholeCalculations.CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            modArmholeCalculations.DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            modDrawBodiceDarts.DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)

            modSheathSideseams.DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            ' The skirt receives the current layer and colour from GetLayer, so it is drawn with
            ' the front piece.
            modSheathSkirts.DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)

            If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(100, modLayerConstants.colUFront, True)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call modText.DrawStyleText(dpP0, 100)

        Catch exc As Exception
            modErrorCodes.GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, exc)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the late-gown back with a straight side seam from armpit to side waist and a sheath
    ''' skirt below. No Try block wraps this routine.
    ''' </summary>
    Friend Sub FifteenLateGownBack()

        modGlobals.giBBodySide = 0
        modMarkings.GetLayer(iLayerNum, colLayerColor, 2)

        modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)


        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetWaist(FWaist, BWaist)
        modDartCalculations.GetHip(FHip, BHip)
        modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        modNecklines.DrawNecklineBack(BackFinLength, 104, modLayerConstants.colUBack)

        Depth = (modStructures.udtMeas.Cb / 2)

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        ' The armpit starts at half the back length and is then adjusted with the front side-seam
        ' length and the back side waist.
        modDartCalculations.CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y

        modDrawShoulderlines.DrawBackShoulderLine(BNeckPt, ShoulderPt)

        modArmholeCalculations.CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        modArmholeCalculations.DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        '****SKETCH LINE FOR SIMPLE SHEATH
        modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)

        modSheathSkirts.DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)

        If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(104, modLayerConstants.colUBack, True)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        Call modText.DrawText(dpP0, 104)

        ' The separation offset depends on the hemline sweep: a sweep of 2 shifts by twice
        ' HemFlare (6 gives -12), any other value shifts by FHip (10 gives -10).
        Dim lngtmpSweep As Integer
        lngtmpSweep = modStructures.udtStyle.HemlineSweep

        Select Case lngtmpSweep
            Case 2
                dpP0.X = -modStructures.udtSetting.HemFlare * 2
                dpP0.Y = 0
            Case Else
                dpP0.X = -FHip
                dpP0.Y = 0
        End Select

        modMarkings.SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

End Module
