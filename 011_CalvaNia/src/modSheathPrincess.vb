Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module modSheathPrincess
	'Princess
	'Sheath Princess Back Variables
    Dim Cb As Double = 0 'Center Back Length
    ''' <summary>
    ''' Set only in SheathVictorianBack, half a unit past the side waist away from centre back and
    ''' one and a half units lower, as the side end of the back hem curve.
    ''' </summary>
    Dim BSideHem As modStructures.Point2d
	Dim BArmscyeTop As modStructures.Point2d
	''' <summary>
	''' GetSkirtFinLength fills all four fin lengths together; only FrontFinLength and BackFinLength
	''' are read in this module, as the hem Y of front and back (the waist is Y = 0).
	''' </summary>
	Dim SideFrontFinLength As Double = 0 'Polar Fabric
	Dim SideBackFinLength As Double = 0 'Polar Fabric
	Dim HemAllowance As Double = 0
	Dim BLDartPoint As modStructures.Point2d
	Dim FUDartPoint As modStructures.Point2d
	Dim BArmDepth As modStructures.Point2d
    ''' <summary>
    ''' NeckInt1 and NeckInt2 come back from the off-shoulder princess neckline calls; NeckInt1
    ''' starts the side piece's seam and NeckInt2 the centre piece's seam.
    ''' </summary>
    Dim NeckInt1 As modStructures.Point2d 'Next to the Shoulder
	Dim NeckInt2 As modStructures.Point2d
	Dim BackFinLength As Double = 0 'Polar Fabric
	Dim FLDartPoint As modStructures.Point2d
	Dim BUDartPoint As modStructures.Point2d
	Dim UarmMid As modStructures.Point2d
	Dim ArmscyeTop As modStructures.Point2d
	Dim FSideHip As modStructures.Point2d
	''' <summary>
	''' XOffset and YOffset are written by SheathPanelStyleFront as the side dart's width at the
	''' style line and read by SheathUnderarmPanel; the panel later overwrites XOffset with the
	''' front-to-back underarm gap, so the front value is lost after that.
	''' </summary>
	Dim XOffset As Double = 0
	Dim YOffset As Double = 0
	Dim BNeckPt As modStructures.Point2d
	''' <summary>
	''' Point where the front style line meets the side dart area, 2 units lower than the bust
	''' point; its X may be replaced by the hem crossing, and SheathUnderarmPanel reads whatever
	''' value is left.
	''' </summary>
	Dim MidFStyleline As modStructures.Point2d
	''' <summary>
	''' Back counterpart of MidFStyleline, shifted in X by SheathUnderarmPanel to join the panel to
	''' the front.
	''' </summary>
	Dim MidBStyleline As modStructures.Point2d
	''' <summary>
	''' Crossings of the vertical style line with the bust-point-to-SideTop and
	''' bust-point-to-SideBottom lines; MidSideBottom is also the pivot that SheathUnderarmPanel
	''' turns its armhole points about.
	''' </summary>
	Dim MidSideTop As modStructures.Point2d
	Dim MidSideBottom As modStructures.Point2d
	''' <summary>
	''' Angle at MidSideBottom between the shifted SideTop and SideBottom, used only by
	''' SheathUnderarmPanel to close the dart inside the panel.
	''' </summary>
	Dim dPanelAngle As Double = 0
	''' <summary>
	''' Opening angle of the side bust dart measured at the front bust point; the front routines
	''' turn armhole points by it so the dart closes into the princess seam.
	''' </summary>
	Dim SideDartAngle As Double = 0
    Dim FArmDepth As modStructures.Point2d
	Dim ArmscyeBottom As modStructures.Point2d
	Dim ShoulderLeft As modStructures.Point2d
    Dim ShoulderRight As modStructures.Point2d
	Dim NeckPt As modStructures.Point2d
	Dim ShoulderPt As modStructures.Point2d
	Dim WaistRightDart As modStructures.Point2d
	Dim WaistLeftDart As modStructures.Point2d
    Dim LArmMid As modStructures.Point2d
	''' <summary>
	''' Opening angle of the Victorian front waist dart; half of it is added to SideDartAngle.
	''' </summary>
	Dim WaistDartAngle As Double = 0
	Dim SideTop As modStructures.Point2d
	Dim SideBottom As modStructures.Point2d
	Dim BSideWaist As modStructures.Point2d
	''' <summary>
	''' SideTopLength and SideBottomLength are the two straight parts of the front side seam on
	''' either side of the side dart; their sum becomes gdFSideseamLength in the panel style.
	''' </summary>
	Dim SideTopLength As Double = 0
	Dim SideBottomLength As Double = 0
    Dim SideDartCenter As modStructures.Point2d
	Dim SideDartPt As modStructures.Point2d
	''' <summary>
	''' Total front waist dart width; each leg sits half of it either side of the dart point's X.
	''' </summary>
	Dim FWDart As Double
	Dim FHip As Double
	Dim BHip As Double
	''' <summary>
	''' dpP0, dpP1 and dpP2 are scratch points, reassigned just before each use for notches, arc
	''' middle points, grainline ends and label positions.
	''' </summary>
	Dim dpP0 As modStructures.Point2d
    Dim dpP1 As modStructures.Point2d
	Dim dpP2 As modStructures.Point2d
	Dim FChest As Double
	''' <summary>
	''' Two thirds of the centre front measurement, e.g. Cf 15 gives 10; the back routines use it as
	''' the armpit depth Y and as a label Y.
	''' </summary>
	Dim Depth As Double
	Dim BChest As Double
	Dim FWaist As Double
	Dim FSideWaist As modStructures.Point2d
    ''' <summary>
    ''' Scratch distance, usually the length from a pivot to a point, so that a turned point keeps
    ''' its distance from the pivot.
    ''' </summary>
    Dim LegLength As Double
    ''' <summary>
    ''' P0, P1 and P2 are scratch points for match marks and arc middle points; their values do not
    ''' carry from one routine to the next.
    ''' </summary>
    Dim P0 As modStructures.Point2d
	Dim P1 As modStructures.Point2d
	Dim P2 As modStructures.Point2d
	Dim FrontFinLength As Double = 0 'Polar Fabric
	Dim SideFUDartPoint As modStructures.Point2d
	Dim SideBUDartPoint As modStructures.Point2d
	Dim SideWaistRightDart As modStructures.Point2d
	Dim SideWaistLeftDart As modStructures.Point2d
	''' <summary>
	''' Crossing of a below-waist style line with the hem line, set by FindInt in the panel style
	''' routines.
	''' </summary>
	Dim Int1 As modStructures.Point2d
	Dim BWDart As Double
	''' <summary>
	''' Bust cup adjustment from BustCupAdjustment; the fronts lower the underarm point by twice
	''' this value, e.g. 0.25 adds 0.5 to FArmDepth.Y.
	''' </summary>
	Dim BustAdj As Double
	Dim BWaist As Double
    Dim dAngle As Double = 0
	''' <summary>
	''' iLayerNum and colLayerColor only receive GetLayer's outputs; nothing else in this module
	''' reads them.
	''' </summary>
	Dim iLayerNum As Integer

    ''' <summary>
    ''' Receives FindArcInt's status; this module never tests it.
    ''' </summary>
    Private lReturnVal As Long
    Private colLayerColor As Color
	''' <summary>
	''' Draws the front and side front of a princess seam that runs from the armhole over the bust
	''' point to a waist dart leg, then optionally the waist darts and skirt, labels, seam
	''' allowances and the move of the side front away from the front.
	''' </summary>
	Friend Sub SheathArmscyePrincessFront()

        Try

            ' The front piece's lines follow GetLayer index 1; index 7 is requested later before
            ' the side front's lines, so the order of drawing calls decides which piece each line
            ' joins.
            Call modMarkings.GetLayer(iLayerNum, colLayerColor, 1)

            ' These calls fill module fields through ByRef arguments; BustAdj, FUDartPoint,
            ' FChest, FWaist and FHip must be set before the dart width and the armhole math below
            ' use them.
            modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            modDartCalculations.BustCupAdjustment(BustAdj)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)

            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            ' Dart width comes from the front waist and hip; FWDart must be known before the waist
            ' dart legs are placed.
            FWDart = modSheathWaistDarts.GetFrontDartWidth(FWaist, FHip)
            Depth = udtMeas.Cf / 3 * 2

            ' Fills SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter and SideDartPt; it
            ' must run before FArmDepth is adjusted, or it would overwrite the bust adjustment.
            modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' The side dart angle is taken at the bust point between the dart legs, so turning
            ' points about FUDartPoint by it moves them as if the side dart were closed.
            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)

            ' Lowers the underarm by twice the bust adjustment before the armhole is computed from
            ' it, e.g. BustAdj 0.25 gives 0.5 more depth.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            ' Waist dart legs straddle the bust point's X on the waist line Y = 0, e.g.
            ' FUDartPoint.X -3.5 and FWDart 1 give legs at -3.0 and -4.0.
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0
            ' With a curved waist fit the side waist takes the underarm's X, so the side seam is
            ' vertical between them.
            If udtStyle.WaistFit = modWaistFitConstants.cWaistCurve Then
                FSideWaist.X = FArmDepth.X
            End If
            modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, modPatternPieces.ptUFront, modLayerConstants.colUFront)

            ' CalcFrontArmhole takes the already lowered FArmDepth; running it before the
            ' adjustment at the bust would leave the armhole too high.
            modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)
            modArmholeCalculations.CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' The shoulder split point sits half the shoulder length from NeckPt, plus the
            ' ShoulderDartPos setting, e.g. a 5 shoulder and 0.25 put ShoulderRight 2.75 from the
            ' neck.
            LegLength = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            modCalculations.Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            ' ArmscyeTop's turned copy goes into ArmscyeBottom while ArmscyeTop stays, giving one
            ' seam end for each piece; both are the same distance from the bust point, so the two
            ' seam edges match in length.
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ArmscyeTop)
            modCalculations.LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            ' LArmMid and FArmDepth are turned in place, so the lower armhole and the side seam
            ' start belong to the side front with the side dart closed.
            LegLength = modCalculations.LINELENGTH(FUDartPoint, LArmMid)
            modCalculations.LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, FArmDepth)
            modCalculations.LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            modMarkings.DrawBustPt(BustAdj)
            modArmholeCalculations.DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            ' Front piece seam: armhole point to bust point, then straight down to the right waist
            ' dart leg.
            modFunctionCalls.AddLineBP(ArmscyeTop, FUDartPoint)
            modFunctionCalls.AddLineBP(FUDartPoint, WaistRightDart)
            ' The notch is a short tick a quarter unit to the right of the dart leg's waist end.
            dpP1.X = WaistRightDart.X + 1 / 4
            dpP1.Y = WaistRightDart.Y
            modMarkings.DrawNotch(WaistRightDart, dpP1)
            ' Match marks 2 units from the bust point along both front seam lines; the side front
            ' places its marks at the same distances so the two seams can be matched.
            modCalculations.Locate(FUDartPoint, ArmscyeTop, 2, P0)
            modCalculations.Locate(FUDartPoint, WaistRightDart, 2, P1)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)
            Call modMarkings.GetLayer(iLayerNum, colLayerColor, 7)
            ' From here the lines belong to the side front: lower armhole, the seam and its notch.
            modArmholeCalculations.DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)
            modCalculations.Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            modCalculations.Locate(FUDartPoint, WaistLeftDart, 2, P1)
            ' P2 lies on the line to the left dart leg, a quarter unit nearer the bust than P1, so
            ' the arc P0-P2-P1 rounds the side front's seam over the bust instead of meeting the
            ' bust point.
            modCalculations.Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            modFunctionCalls.AddLineBP(ArmscyeBottom, P0)
            modFunctionCalls.AddLineBP(WaistLeftDart, P1)
            dpP1.X = WaistLeftDart.X - 1 / 4
            dpP1.Y = WaistLeftDart.Y
            modMarkings.DrawNotch(WaistLeftDart, dpP1)
            modFunctionCalls.AddArcBP(P0, P2, P1)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)

            ' The side seam starts from the turned FArmDepth and runs through both side dart legs
            ' to the side waist.
            modSheathSideseams.DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            ' Grainline one unit inside the side waist, from underarm height down to the lower
            ' dart point's Y.
            dpP0.X = FSideWaist.X + 1
            dpP0.Y = FArmDepth.Y
            dpP1.X = dpP0.X
            dpP1.Y = FLDartPoint.Y
            modMarkings.DrawGrainline(dpP0, dpP1)

            ' Torso waist darts are added only when the style asks for at least one.
            If udtStyle.NumFTorsoDarts > 0 Then modSheathWaistDarts.SheathFrontWaistDarts()

            ' Garment type 5 gets no skirt here; every other type continues the princess lines
            ' below the waist.
            If giGarmentType <> 5 Then modSheathSkirts.DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)

            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            ' gsPieceName is set immediately before the label call that draws it, so each label
            ' gets its own piece name.
            gsPieceName = "Front"
            modText.DrawStyleText(dpP0, modPatternPieces.ptUFront)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            modText.DrawText(dpP0, modPatternPieces.ptUSFront)

            ' Seam allowances are added only for types other than 5 and only when SeamAll is
            ' positive; each piece is added separately.
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                Call modMarkings.AddSeams(modPatternPieces.ptUFront, modLayerConstants.colUFront, True)
            End If
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                Call modMarkings.AddSeams(modPatternPieces.ptUSFront, modLayerConstants.colUSFront, True)
            End If

            ' The offset is fetched first and then applied to the side front only; the front stays
            ' in place.
            modMarkings.GetSeparatePiecesFrontOffset(dpP0)
            Call modMarkings.SeparatePieces(modPatternPieces.ptUSFront, dpP0)

        Catch ex As Exception

            ' The method name from reflection goes to GeneralError along with the exception, so
            ' the report names the routine that failed.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            modErrorCodes.GeneralError(sProcName, ex)

        End Try

	End Sub
	''' <summary>
	''' Draws the back and side back for an armscye princess seam from the back armhole over the
	''' back dart point to a waist dart leg, and records where both pieces end up after separation.
	''' </summary>
	Friend Sub SheathArmscyePrincessBack()
        ' Arc length of the lower seam curve, compared with the upper one to set both seam starts.
        Dim dLen As Double = 0

		modMarkings.GetLayer(iLayerNum, colLayerColor, 2)
		modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
		modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
		modDartCalculations.GetChest(FChest, BChest)
		modDartCalculations.GetWaist(FWaist, BWaist)
		modDartCalculations.GetHip(FHip, BHip)
		BWDart = modSheathWaistDarts.GetBackDartWidth(BWaist, BHip)
		Depth = udtMeas.Cf / 3 * 2
		' The back is drawn with centre back at X = -gdBodyWidth, so points are measured in from
		' there, e.g. gdBodyWidth 20 and BChest 9 give X = -11.
		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth
		' The side waist sits BHip less 0.75 from centre back, e.g. BHip 9.5 gives -(20 - 8.75) =
		' -11.25.
		BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
		BSideWaist.Y = 0
		WaistLeftDart.X = BUDartPoint.X - BWDart / 2
		WaistLeftDart.Y = 0
		WaistRightDart.X = BUDartPoint.X + BWDart / 2
		WaistRightDart.Y = 0
        modNecklines.DrawNecklineBack(BackFinLength, modPatternPieces.ptUBack, modLayerConstants.colUBack)
        modMarkings.GetLayer(iLayerNum, colLayerColor, 2)
		ShoulderPt.X = gdpBShldPt.X
		ShoulderPt.Y = gdpBShldPt.Y
		NeckPt.X = gdpBNeckPt.X
		NeckPt.Y = gdpBNeckPt.Y
		' CalcBackArmDepth works from the front side seam length and the side waist; the X it
		' leaves is replaced on the next line by chest plus a quarter unit.
		modDartCalculations.CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
		BArmDepth.X = -(gdBodyWidth - (BChest + 0.25))
		modDrawShoulderlines.DrawBackShoulderLine(NeckPt, ShoulderPt)
		modArmholeCalculations.CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
		modDartCalculations.CalcBackArmscyePrincessDarts(ArmscyeTop, ArmscyeBottom)
        ' And binds tighter than Or, so ease marks appear for a curved shoulder dart style or for
        ' any activewear garment.
        If udtStyle.FDartShape = modFDartShape.cDartCurve And udtStyle.FDarts = modFrontDarts.cShoulder Or giGarmentType = modGarmentConstants.cActivewear Then
            ' Ease circles half a unit in from each end of the back shoulder line.
            modCalculations.Locate(NeckPt, ShoulderPt, 0.5, P1)
            modMarkings.FilledEaseCircleMarking(P1)
            modCalculations.Locate(ShoulderPt, NeckPt, 0.5, P1)
            modMarkings.FilledEaseCircleMarking(P1)
        End If
        ' dpP1 sits 0.1 right of and a quarter unit above the back dart point; it is the middle
        ' point of both seam arcs from the armhole.
        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 1 / 4
        ' LegLength and dLen are the upper and lower seam arc lengths; both seam starts move to
        ' the distance LegLength - (LegLength - dLen) / 2, their average, e.g. 5 and 4 give 4.5,
        ' so the back and side back seams come out equal.
        LegLength = modCalculations.LENGTHOFARC(ArmscyeTop, dpP1, BUDartPoint)
        dLen = modCalculations.LENGTHOFARC(ArmscyeBottom, dpP1, BUDartPoint)
        modFunctionCalls.LocatePtArc(BUDartPoint, dpP1, ArmscyeTop, LegLength - (LegLength - dLen) / 2, ArmscyeTop)
        modFunctionCalls.LocatePtArc(BUDartPoint, dpP1, ArmscyeBottom, LegLength - (LegLength - dLen) / 2, ArmscyeBottom)
        modArmholeCalculations.DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
        ' Back piece seam: arc from the armhole to the dart point, then straight to the left waist
        ' dart leg.
        modFunctionCalls.AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        modFunctionCalls.AddLineBP(BUDartPoint, WaistLeftDart)
        modMarkings.FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistLeftDart.X - 1 / 4
        dpP0.Y = WaistLeftDart.Y
        modMarkings.DrawNotch(WaistLeftDart, dpP0)
        ' Lines after this belong to the side back.
        Call modMarkings.GetLayer(iLayerNum, colLayerColor, 8)
        ' LArmMid is reset to a quarter unit below the lower seam start as the middle point of the
        ' lower back armhole.
        LArmMid.X = ArmscyeBottom.X
        LArmMid.Y = ArmscyeBottom.Y - 1 / 4
        modArmholeCalculations.DrawLowerBackArmhole(ArmscyeBottom, BArmDepth, LArmMid)
        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 1 / 4
        modFunctionCalls.AddArcBP(ArmscyeBottom, dpP1, BUDartPoint)
        modFunctionCalls.AddLineBP(BUDartPoint, WaistRightDart)
        modMarkings.FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistRightDart.X + 1 / 4
        dpP0.Y = WaistRightDart.Y
        modMarkings.DrawNotch(WaistRightDart, dpP0)

        ' Back side seam from the underarm depth point to the side waist.
        modSheathSideseams.DrawSheathBackSideseam(BArmDepth, BSideWaist)

        ' Grainline two units inside the underarm point toward centre back, from armpit depth to
        ' the lower dart point's Y.
        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y
        dpP1.X = dpP0.X
        dpP1.Y = BLDartPoint.Y
        modMarkings.DrawGrainline(dpP0, dpP1)

        If udtStyle.NumBTorsoDarts > 0 Then modSheathWaistDarts.SheathBackWaistDarts()

        If giGarmentType <> 5 Then modSheathSkirts.DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)

		' Back label one unit in from centre back at armpit depth; side back label 2 right and 1
		' above the dart point.
		dpP0.X = -(gdBodyWidth - 1)
		dpP0.Y = Depth
        gsPieceName = "Back"
        modText.DrawText(dpP0, modPatternPieces.ptUBack)

		dpP0.X = BUDartPoint.X + 2
		dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        modText.DrawText(dpP0, modPatternPieces.ptUSBack)

		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(modPatternPieces.ptUBack, modLayerConstants.colUBack, True)
		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(modPatternPieces.ptUSBack, modLayerConstants.colUSBack, True)

        ' The side back is moved by the offset from GetSeparatePiecesBackOffset and that X is
        ' stored; the back goes 7 further left, e.g. -30 gives -37 in gdBackXOffset.
        modMarkings.GetSeparatePiecesBackOffset(dpP0)
        modMarkings.SeparatePieces(modPatternPieces.ptUSBack, dpP0)
		gdSideBackXOffset = dpP0.X

		dpP0.X = dpP0.X - 7
		dpP0.Y = 0
		modMarkings.SeparatePieces(modPatternPieces.ptUBack, dpP0)
		gdBackXOffset = dpP0.X

	End Sub
	''' <summary>
	''' Draws the front and side front for a princess seam running from the shoulder over the bust
	''' point to a waist dart leg, so the whole armhole ends up on the side front.
	''' </summary>
	Friend Sub SheathShoulderPrincessFront()

        Try

		    Call modMarkings.GetLayer(iLayerNum, colLayerColor, 1)
		    modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
		    modDartCalculations.BustCupAdjustment(BustAdj)
		    modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
		    modDartCalculations.GetHip(FHip, BHip)
		    FWDart = modSheathWaistDarts.GetFrontDartWidth(FWaist, FHip)
		    Depth = udtMeas.Cf / 3 * 2

		    modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
		    SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)
		    ' Lowers the underarm by twice the bust adjustment before the armhole and the turning
		    ' steps below read it.
		    FArmDepth.Y = FArmDepth.Y + BustAdj * 2
		    WaistRightDart.X = FUDartPoint.X + FWDart / 2
		    WaistRightDart.Y = 0
		    WaistLeftDart.X = FUDartPoint.X - FWDart / 2
		    WaistLeftDart.Y = 0
		    ' With a curved waist fit the side waist takes the underarm's X.
		    If udtStyle.WaistFit = modWaistFitConstants.cWaistCurve Then FSideWaist.X = FArmDepth.X

		    modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, modPatternPieces.ptUFront, modLayerConstants.colUFront)

		    ' GetLayer index 1 is requested again after the neckline call, before the front's own
		    ' lines.
		    modMarkings.GetLayer(iLayerNum, colLayerColor, 1)

            modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)
            modArmholeCalculations.CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
		    ' Split point on the shoulder: half the shoulder length plus the ShoulderDartPos
		    ' setting, measured from NeckPt.
		    LegLength = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
		    LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
		    modCalculations.Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
		    ' ArmscyeTop, LArmMid and FArmDepth are turned about the bust point by the side dart
		    ' angle, each keeping its measured distance.
		    LegLength = modCalculations.LINELENGTH(FUDartPoint, ArmscyeTop)
		    modCalculations.LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
		    LegLength = modCalculations.LINELENGTH(FUDartPoint, LArmMid)
		    modCalculations.LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
		    LegLength = modCalculations.LINELENGTH(FUDartPoint, FArmDepth)
		    modCalculations.LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
		    ' ArmscyeTop takes the turned copy as well, so the upper and lower armhole both sit on
		    ' the side front.
		    ArmscyeTop.X = ArmscyeBottom.X
		    ArmscyeTop.Y = ArmscyeBottom.Y
		    ' UarmMid and ShoulderPt turn in place, while ShoulderRight's turned copy goes into
		    ' ShoulderLeft, leaving the split point's original on the front and the turned one on
		    ' the side front.
		    LegLength = modCalculations.LINELENGTH(FUDartPoint, UarmMid)
		    modCalculations.LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
		    LegLength = modCalculations.LINELENGTH(FUDartPoint, ShoulderPt)
		    modCalculations.LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
		    LegLength = modCalculations.LINELENGTH(FUDartPoint, ShoulderRight)
		    modCalculations.LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
		    ' Front shoulder runs only from the neck to the split point; the rest of the shoulder
		    ' belongs to the side front.
		    modFunctionCalls.AddLineBP(NeckPt, ShoulderRight)
		    modMarkings.DrawBustPt(BustAdj)
		    ' Front seam: split point to bust point to the right waist dart leg.
		    modFunctionCalls.AddLineBP(ShoulderRight, FUDartPoint)
		    modFunctionCalls.AddLineBP(FUDartPoint, WaistRightDart)
		    dpP1.X = WaistRightDart.X + 1 / 4
		    dpP1.Y = WaistRightDart.Y
		    modMarkings.DrawNotch(WaistRightDart, dpP1)
		    ' Match marks 2 units from the bust point toward the shoulder split and the waist leg.
		    modCalculations.Locate(FUDartPoint, ShoulderRight, 2, P0)
		    modCalculations.Locate(FUDartPoint, WaistRightDart, 2, P1)
		    modMarkings.FilledRectangleMarking(P0)
		    modMarkings.FilledRectangleMarking(P1)
		
		    Call modMarkings.GetLayer(iLayerNum, colLayerColor, 7)
		    ' Side front shoulder from the turned split point to the turned shoulder point.
		    modFunctionCalls.AddLineBP(ShoulderLeft, ShoulderPt)

		    ' prnFront draws the whole armhole in one call; other armhole types draw the upper and
		    ' lower parts separately.
		    Select Case udtStyle.ArmholeType
			    Case modStructures.prnFront
                    modArmholeCalculations.DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
			    Case Else
                    modArmholeCalculations.DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                    modArmholeCalculations.DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)
		    End Select

		    ' Side front seam: straight from the turned split point to P0, an arc P0-P2-P1 round
		    ' the bust, then straight to the left waist leg.
		    modCalculations.Locate(FUDartPoint, ShoulderLeft, 2, P0)
		    modCalculations.Locate(FUDartPoint, WaistLeftDart, 2, P1)
		    modCalculations.Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
		    modFunctionCalls.AddLineBP(ShoulderLeft, P0)
		    modFunctionCalls.AddLineBP(WaistLeftDart, P1)
		    dpP1.X = WaistLeftDart.X - 1 / 4
		    dpP1.Y = WaistLeftDart.Y
		    modMarkings.DrawNotch(WaistLeftDart, dpP1)
		    modFunctionCalls.AddArcBP(P0, P2, P1)
		    modMarkings.FilledRectangleMarking(P0)
		    modMarkings.FilledRectangleMarking(P1)
		
		    modSheathSideseams.DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
			
		    ' Grainline two units inside the side waist.
		    dpP0.X = FSideWaist.X + 2
		    dpP0.Y = FArmDepth.Y
		    dpP1.X = dpP0.X
		    dpP1.Y = FLDartPoint.Y

		    modMarkings.DrawGrainline(dpP0, dpP1)
		    If udtStyle.NumFTorsoDarts > 0 Then modSheathWaistDarts.SheathFrontWaistDarts()

            If giGarmentType <> 5 Then modSheathSkirts.DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
		
		    dpP0.X = ShoulderRight.X + 2
		    dpP0.Y = FArmDepth.Y - 1
		    gsPieceName = "Front"
            modText.DrawStyleText(dpP0, modPatternPieces.ptUFront)
		
		    dpP0.X = FArmDepth.X + 4
		    dpP0.Y = FArmDepth.Y - 1
		    gsPieceName = "Side Front"
            modText.DrawText(dpP0, modPatternPieces.ptUSFront)
		
		    ' Seam allowances for both pieces only when SeamAll is positive and the garment is not
		    ' type 5.
		    If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(modPatternPieces.ptUFront, modLayerConstants.colUFront, True)
		    If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(modPatternPieces.ptUSFront, modLayerConstants.colUSFront, True)

		    ' Only the side front is moved by the front offset.
		    modMarkings.GetSeparatePiecesFrontOffset(dpP0)
		    modMarkings.SeparatePieces(modPatternPieces.ptUSFront, dpP0)

        Catch ex As Exception

            ' The method name from reflection is reported along with the exception.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            modErrorCodes.GeneralError(sProcName, ex)

        End Try

	End Sub
	''' <summary>
	''' Draws the back and side back for a shoulder princess seam: the seam runs from the shoulder
	''' dart through the back dart point to the waist dart legs.
	''' </summary>
	Friend Sub SheathShoulderPrincessBack()
		
		modMarkings.GetLayer(iLayerNum, colLayerColor, 2)
		modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
		modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
		modDartCalculations.GetChest(FChest, BChest)
		modDartCalculations.GetWaist(FWaist, BWaist)
		modDartCalculations.GetHip(FHip, BHip)
		BWDart = modSheathWaistDarts.GetBackDartWidth(BWaist, BHip)
		Depth = udtMeas.Cf / 3 * 2
		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth
		BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
		BSideWaist.Y = 0
		WaistLeftDart.X = BUDartPoint.X - BWDart / 2
		WaistLeftDart.Y = 0
		WaistRightDart.X = BUDartPoint.X + BWDart / 2
		WaistRightDart.Y = 0
		modNecklines.DrawNecklineBack(BackFinLength, modPatternPieces.ptUBack, modLayerConstants.colUBack)
        modMarkings.GetLayer(iLayerNum, colLayerColor, 2)
		' Back underarm depth is set from the front side seam length before the armhole uses it.
		modDartCalculations.CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
		' gdpLeftBackDt, gdpRightBackDt and gdpBShoulderDtPt are drawn below, after this call; the
		' drawing must stay after it.
		modDartCalculations.CalcBackShoulderDarts()
		ShoulderPt.X = gdpBShldPt.X
		ShoulderPt.Y = gdpBShldPt.Y
		BNeckPt.X = gdpBNeckPt.X
		BNeckPt.Y = gdpBNeckPt.Y
		modArmholeCalculations.CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
		' Back shoulder from the neck point to the left shoulder dart leg.
		modFunctionCalls.AddLineBP(BNeckPt, gdpLeftBackDt)
		' Ease circle half a unit from the neck along the back shoulder, for a curved shoulder
		' dart style or for activewear.
		If udtStyle.FDartShape = modFDartShape.cDartCurve And udtStyle.FDarts = modFrontDarts.cShoulder Or giGarmentType = modGarmentConstants.cActivewear Then
			modCalculations.Locate(BNeckPt, gdpLeftBackDt, 0.5, P1)
			modMarkings.FilledEaseCircleMarking(P1)
		End If
		' Back seam: from the shoulder dart point to its left leg, then an arc from the shoulder
		' dart point down to the back dart point, then straight to the left waist leg.
		modFunctionCalls.AddLineBP(gdpBShoulderDtPt, gdpLeftBackDt)
		modFunctionCalls.AddLineBP(BUDartPoint, WaistLeftDart)
        ' The arc's middle point is a quarter unit above the back dart point on the same X.
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 1 / 4
        modFunctionCalls.AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        modMarkings.FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistLeftDart.X - 1 / 4
        dpP0.Y = WaistLeftDart.Y
        modMarkings.DrawNotch(WaistLeftDart, dpP0)
		' Lines after this belong to the side back: its shoulder from the right dart leg out to
		' the shoulder point.
		Call modMarkings.GetLayer(iLayerNum, colLayerColor, 8)
		modFunctionCalls.AddLineBP(gdpBShoulderDtPt, gdpRightBackDt)
		modFunctionCalls.AddLineBP(ShoulderPt, gdpRightBackDt)
		If udtStyle.FDartShape = modFDartShape.cDartCurve And udtStyle.FDarts = modFrontDarts.cShoulder Or giGarmentType = modGarmentConstants.cActivewear Then
			modCalculations.Locate(ShoulderPt, gdpRightBackDt, 0.5, P0)
			modMarkings.FilledEaseCircleMarking(P0)
		End If
		' prnBack draws the back armhole in one call; otherwise the upper and lower parts are
		' drawn, the lower starting from ArmscyeTop.
		Select Case udtStyle.ArmholeType
			Case modStructures.prnBack
                modArmholeCalculations.DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
			Case Else
                modArmholeCalculations.DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
                modArmholeCalculations.DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)
		End Select

        ' Side back seam repeats the shoulder-dart-to-dart-point arc, then goes to the right waist
        ' leg.
        modFunctionCalls.AddLineBP(BUDartPoint, WaistRightDart)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 1 / 4
        modFunctionCalls.AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        modMarkings.FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistRightDart.X + 1 / 4
        dpP0.Y = WaistRightDart.Y
        modMarkings.DrawNotch(WaistRightDart, dpP0)

		modSheathSideseams.DrawSheathBackSideseam(BArmDepth, BSideWaist)

		' Grainline three units inside the underarm point.
		dpP0.X = BArmDepth.X - 3
		dpP0.Y = BArmDepth.Y
		dpP1.X = dpP0.X
		dpP1.Y = BLDartPoint.Y
		modMarkings.DrawGrainline(dpP0, dpP1)

		If udtStyle.NumBTorsoDarts > 0 Then modSheathWaistDarts.SheathBackWaistDarts()

		If giGarmentType <> 5 Then modSheathSkirts.DrawSheathPrincessBackSkirt(BLDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
		
		dpP0.X = -(gdBodyWidth - 1)
		dpP0.Y = Depth
		gsPieceName = "Back"
		modText.DrawText(dpP0, modPatternPieces.ptUBack)
		
		dpP0.X = BUDartPoint.X + 2
		dpP0.Y = BUDartPoint.Y + 1
		gsPieceName = "Side Back"
        modText.DrawText(dpP0, modPatternPieces.ptUSBack)
		
		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(modPatternPieces.ptUBack, modLayerConstants.colUBack, True)
		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(modPatternPieces.ptUSBack, modLayerConstants.colUSBack, True)
		
		' Side back moves by the back offset, stored in gdSideBackXOffset; the back goes 7 further
		' left, stored in gdBackXOffset.
		modMarkings.GetSeparatePiecesBackOffset(dpP0)
		modMarkings.SeparatePieces(modPatternPieces.ptUSBack, dpP0)
		gdSideBackXOffset = dpP0.X   'Side Back offset

		dpP0.X = dpP0.X - 7
		dpP0.Y = 0
		modMarkings.SeparatePieces(modPatternPieces.ptUBack, dpP0)
		gdBackXOffset = dpP0.X
		
	End Sub
	
	''' <summary>
	''' Draws the front and side front for a princess seam running from the neckline over the bust
	''' point to the waist dart legs; the seam meets the neckline at gdpNeckBottom for the front and
	''' at gdpNeckTop for the side front.
	''' </summary>
	Friend Sub SheathNecklinePrincessFront()

        Try

		    Call modMarkings.GetLayer(iLayerNum, colLayerColor, 1)
		    modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
		    modDartCalculations.BustCupAdjustment(BustAdj)
		    modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
		    modDartCalculations.GetChest(FChest, BChest)
		    modDartCalculations.GetWaist(FWaist, BWaist)
		    modDartCalculations.GetHip(FHip, BHip)
		    FWDart = modSheathWaistDarts.GetFrontDartWidth(FWaist, FHip)
		    Depth = udtMeas.Cf / 3 * 2

		    modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
		    SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)
		    ' Lowers the underarm by twice the bust adjustment before the armhole is computed.
		    FArmDepth.Y = FArmDepth.Y + BustAdj * 2
		    WaistRightDart.X = FUDartPoint.X + FWDart / 2
		    WaistRightDart.Y = 0
		    WaistLeftDart.X = FUDartPoint.X - FWDart / 2
		    WaistLeftDart.Y = 0

		    modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, modPatternPieces.ptUFront, modLayerConstants.colUFront)

		    modMarkings.GetLayer(iLayerNum, colLayerColor, 1)
            modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)
            modArmholeCalculations.CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' CalcUpperFrontDarts receives the shoulder, armhole and dart points and the side dart
            ' angle together with ShoulderRight, ShoulderLeft, ArmscyeTop and ArmscyeBottom, which
            ' are drawn below.
            modDrawBodiceDarts.CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)

		    ' With a curved waist fit the side waist takes the underarm's X; here this comes after
		    ' the armhole step, unlike the other fronts.
		    If udtStyle.WaistFit = modWaistFitConstants.cWaistCurve Then FSideWaist.X = FArmDepth.X

            ' Front seam: neckline point to bust point to the right waist leg.
            modFunctionCalls.AddLineBP(FUDartPoint, gdpNeckBottom)
		    modFunctionCalls.AddLineBP(FUDartPoint, WaistRightDart)
		    dpP1.X = WaistRightDart.X + 1 / 4
		    dpP1.Y = WaistRightDart.Y
		    modMarkings.DrawNotch(WaistRightDart, dpP1)
		    modMarkings.DrawBustPt(BustAdj)
		    ' Match marks 2 units from the bust point toward the neckline and the waist.
		    modCalculations.Locate(FUDartPoint, gdpNeckBottom, 2, P0)
		    modCalculations.Locate(FUDartPoint, WaistRightDart, 2, P1)
		    modMarkings.FilledRectangleMarking(P0)
		    modMarkings.FilledRectangleMarking(P1)

		    Call modMarkings.GetLayer(iLayerNum, colLayerColor, 7)
		    ' Shoulder and armhole are drawn on the side front, whose GetLayer index 7 was just
		    ' requested.
		    modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

		    Select Case udtStyle.ArmholeType
			
			    Case modStructures.prnFront
                    modArmholeCalculations.DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
			
			    Case Else
				
                    modArmholeCalculations.DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                    modArmholeCalculations.DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)
			
		    End Select

		    ' Side front seam: from gdpNeckTop straight to P0, an arc P0-P2-P1 round the bust,
		    ' then to the left waist leg.
		    modCalculations.Locate(FUDartPoint, gdpNeckTop, 2, P0)
		    modCalculations.Locate(FUDartPoint, WaistLeftDart, 2, P1)
		    modCalculations.Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
		    modMarkings.FilledRectangleMarking(P0)
		    modMarkings.FilledRectangleMarking(P1)

		    modFunctionCalls.AddLineBP(gdpNeckTop, P0)
		    modFunctionCalls.AddLineBP(WaistLeftDart, P1)

		    dpP1.X = WaistLeftDart.X - 1 / 4
		    dpP1.Y = WaistLeftDart.Y
		    modMarkings.DrawNotch(WaistLeftDart, dpP1)
		    modFunctionCalls.AddArcBP(P0, P2, P1)
		    modMarkings.FilledRectangleMarking(P0)
		    modMarkings.FilledRectangleMarking(P1)
		
		    modSheathSideseams.DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

		    ' Grainline one unit inside the side waist, running down to three units above the hem.
		    dpP0.X = FSideWaist.X + 1
		    dpP0.Y = FArmDepth.Y
		    dpP1.X = dpP0.X
		    dpP1.Y = FrontFinLength + 3

		    modMarkings.DrawGrainline(dpP0, dpP1)

		    If udtStyle.NumFTorsoDarts > 0 Then modSheathWaistDarts.SheathFrontWaistDarts()

            If giGarmentType <> 5 Then modSheathSkirts.DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)

		    ' The front label sits one unit right of the bust point, one unit above underarm
		    ' depth.
		    dpP0.X = FUDartPoint.X + 1
		    dpP0.Y = FArmDepth.Y - 1
		    gsPieceName = "Front"
            modText.DrawStyleText(dpP0, modPatternPieces.ptUFront)

		    dpP0.X = FArmDepth.X + 4
		    dpP0.Y = FArmDepth.Y - 1
		    gsPieceName = "Side Front"
            modText.DrawText(dpP0, modPatternPieces.ptUSFront)

		    If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(modPatternPieces.ptUFront, modLayerConstants.colUFront, True)
		    If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(modPatternPieces.ptUSFront, modLayerConstants.colUSFront, True)
		    ' Only the side front is moved by the front offset.
		    modMarkings.GetSeparatePiecesFrontOffset(dpP0)
		    modMarkings.SeparatePieces(modPatternPieces.ptUSFront, dpP0)

        Catch ex As Exception

            ' The method name from reflection is reported along with the exception.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            modErrorCodes.GeneralError(sProcName, ex)

        End Try
		
	End Sub
	''' <summary>
	''' Draws the back and side back for a neckline princess seam: straight lines from the back dart
	''' point up to the two back dart legs, then down to the waist legs.
	''' </summary>
	Friend Sub SheathNecklinePrincessBack()

		modMarkings.GetLayer(iLayerNum, colLayerColor, 2)
		modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
		modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetWaist(FWaist, BWaist)
		modDartCalculations.GetHip(FHip, BHip)
		BWDart = modSheathWaistDarts.GetBackDartWidth(BWaist, BHip)
		Depth = udtMeas.Cf / 3 * 2
		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth
		BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
		BSideWaist.Y = 0
		WaistLeftDart.X = BUDartPoint.X - BWDart / 2
		WaistLeftDart.Y = 0
		WaistRightDart.X = BUDartPoint.X + BWDart / 2
		WaistRightDart.Y = 0
		modNecklines.DrawNecklineBack(BackFinLength, modPatternPieces.ptUBack, modLayerConstants.colUBack)

		' Back seam from the dart point to the left dart leg and on to the left waist leg.
		Call modMarkings.GetLayer(iLayerNum, colLayerColor, 2)
		modFunctionCalls.AddLineBP(BUDartPoint, gdpLeftBackDt)
		modFunctionCalls.AddLineBP(BUDartPoint, WaistLeftDart)
		modMarkings.FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistLeftDart.X - 1 / 4
        dpP0.Y = WaistLeftDart.Y
        modMarkings.DrawNotch(WaistLeftDart, dpP0)

		' Side back lines: its seam to the right dart leg, the shoulder line and the optional ease
		' marks.
		Call modMarkings.GetLayer(iLayerNum, colLayerColor, 8)
		modFunctionCalls.AddLineBP(BUDartPoint, gdpRightBackDt)
		modDrawShoulderlines.DrawBackShoulderLine(gdpBNeckPt, gdpBShldPt)
        ' Ease circles half a unit in from each shoulder end, for a curved shoulder dart style or
        ' for activewear.
        If udtStyle.FDartShape = modFDartShape.cDartCurve And udtStyle.FDarts = modFrontDarts.cShoulder Or giGarmentType = modGarmentConstants.cActivewear Then
            modCalculations.Locate(gdpBNeckPt, gdpBShldPt, 0.5, P1)
            modMarkings.FilledEaseCircleMarking(P1)
            modCalculations.Locate(gdpBShldPt, gdpBNeckPt, 0.5, P1)
            modMarkings.FilledEaseCircleMarking(P1)
        End If
		
		' Back underarm depth is set from the front side seam length before the armhole is
		' computed from it.
		modDartCalculations.CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        modArmholeCalculations.CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        ' prnBack draws the back armhole in one call; otherwise the upper and lower parts are
        ' drawn.
        Select Case udtStyle.ArmholeType

            Case modStructures.prnBack
                modArmholeCalculations.DrawBackArmhole(gdpBNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
            Case Else
                modArmholeCalculations.DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
                modArmholeCalculations.DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)
        End Select

		' Side back seam from the dart point down to the right waist leg.
		modFunctionCalls.AddLineBP(BUDartPoint, WaistRightDart)
		modMarkings.FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistRightDart.X + 1 / 4
        dpP0.Y = WaistRightDart.Y
        modMarkings.DrawNotch(WaistRightDart, dpP0)
		
		modSheathSideseams.DrawSheathBackSideseam(BArmDepth, BSideWaist)

		' Grainline two units inside the underarm point, running down to three units above the
		' back hem.
		dpP0.X = BArmDepth.X - 2
		dpP0.Y = BArmDepth.Y
		dpP1.X = BArmDepth.X - 2
		dpP1.Y = BackFinLength + 3

		modMarkings.DrawGrainline(dpP0, dpP1)

		If udtStyle.NumBTorsoDarts > 0 Then modSheathWaistDarts.SheathBackWaistDarts()

        If giGarmentType <> 5 Then modSheathSkirts.DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)

		dpP0.X = -(gdBodyWidth - 1)
		dpP0.Y = Depth
		gsPieceName = "Back"
        modText.DrawText(dpP0, modPatternPieces.ptUBack)

		dpP0.X = BUDartPoint.X + 2
		dpP0.Y = BUDartPoint.Y + 1
		gsPieceName = "Side Back"
        modText.DrawText(dpP0, modPatternPieces.ptUSBack)

		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(modPatternPieces.ptUBack, modLayerConstants.colUBack, True)
		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(modPatternPieces.ptUSBack, modLayerConstants.colUSBack, True)
		' Side back moves by the back offset; the back goes 7 further left, and its Y keeps the
		' value the offset call returned.
		modMarkings.GetSeparatePiecesBackOffset(dpP0)
		modMarkings.SeparatePieces(modPatternPieces.ptUSBack, dpP0)

		gdSideBackXOffset = dpP0.X   'Side Back offset

		dpP0.X = dpP0.X - 7
		modMarkings.SeparatePieces(modPatternPieces.ptUBack, dpP0)
		gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws the front of a panel-style sheath whose style line drops from the armhole past the
    ''' side dart to the hem. It then calls the back, which calls the underarm panel; both read the
    ''' points and offsets left in the fields here.
    ''' </summary>
    Friend Sub SheathPanelStyleFront()

        Try

            Call modMarkings.GetLayer(iLayerNum, colLayerColor, 1)

            modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            modDartCalculations.BustCupAdjustment(BustAdj)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)
            FWDart = modSheathWaistDarts.GetFrontDartWidth(FWaist, FHip)
            Depth = udtMeas.Cf / 3 * 2
            ' FSideHip sits at the front hip width on the hem line; SheathUnderarmPanel uses a
            ' third of its X as the panel's move.
            FSideHip.X = -FHip
            FSideHip.Y = FrontFinLength

            modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)

            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            ' The front side seam length skips the dart: underarm to SideTop plus SideBottom to
            ' side waist, e.g. 3.5 + 6 = 9.5, stored for CalcBackArmDepth.
            SideTopLength = modCalculations.LINELENGTH(FArmDepth, SideTop)
            SideBottomLength = modCalculations.LINELENGTH(SideBottom, FSideWaist)
            gdFSideseamLength = SideTopLength + SideBottomLength
            ' Style line X from half the front width plus design ease and chest width, less a
            ' quarter, then moved half a unit, e.g. FWidth 13, ease 0.5, chest width 0 give -(6.5
            ' + 0.5 - 0.25) + 0.5 = -6.25.
            MidFStyleline.X = -(udtMeas.FWidth / 2 + gdDesignEase - 0.25 + udtSetting.FChestWidth) + 0.5
            MidFStyleline.Y = FUDartPoint.Y - 2

            ' P0 is 10 units straight above MidFStyleline, so the pair defines a vertical line for
            ' the crossings.
            P0.X = MidFStyleline.X
            P0.Y = MidFStyleline.Y + 10

            WaistRightDart.X = MidFStyleline.X + FWDart / 2
            WaistRightDart.Y = 0
            ' The vertical style line crosses both side dart legs, giving MidSideTop and
            ' MidSideBottom.
            modCalculations.FindInt(MidFStyleline, P0, FUDartPoint, SideTop, MidSideTop)
            modCalculations.FindInt(MidFStyleline, P0, FUDartPoint, SideBottom, MidSideBottom)
            ' The gap between the two crossings is the dart width at the style line;
            ' SheathUnderarmPanel shifts its armhole points by it.
            XOffset = Math.Abs(MidSideTop.X - MidSideBottom.X)
            YOffset = Math.Abs(MidSideTop.Y - MidSideBottom.Y)
            ' P0 becomes MidFStyleline turned back by the dart angle at the style line, so P0 and
            ' MidFStyleline are the two style line ends that the dart separates.
            dAngle = modCalculations.CalcAngle(FUDartPoint, MidSideTop, MidSideBottom)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, MidFStyleline)
            modCalculations.LinePt(FUDartPoint, MidFStyleline, LegLength, -dAngle, P0)
            modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, modPatternPieces.ptUFront, modLayerConstants.colUFront)

            modMarkings.GetLayer(iLayerNum, colLayerColor, 1)
            modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)
            modArmholeCalculations.CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            modMarkings.DrawBustPt(BustAdj)
            modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            modArmholeCalculations.DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            ' SideDartCenter is moved to the midpoint between the two style line ends, and the
            ' dart tip SideDartPt to half a unit from the bust point toward it.
            modCalculations.LocateMid(P0, MidFStyleline, SideDartCenter)
            modCalculations.Locate(FUDartPoint, SideDartCenter, 0.5, SideDartPt)
            ' Dart legs run from the new tip to each style line end; TrueSideDartEnd then receives
            ' both ends.
            modMarkings.DrawDartLeg(SideDartPt, P0)
            modMarkings.DrawDartLeg(SideDartPt, MidFStyleline)

            modDartCalculations.TrueSideDartEnd(SideDartCenter, SideDartPt, P0, MidFStyleline)
            ' Upper style line from the turned end straight up to the armhole.
            modFunctionCalls.AddLineBP(P0, ArmscyeTop)

            modMarkings.FilledRectangleMarking(MidFStyleline)
            ' Style line down to the waist, ending half the dart width right of MidFStyleline.
            modFunctionCalls.AddLineBP(WaistRightDart, MidFStyleline)
            modMarkings.FilledRectangleMarking(WaistRightDart)

            ' If the hem is higher than the dart end (FrontFinLength > -LFDartLength, e.g. -2 >
            ' -6), the line is cut at the hem, and MidFStyleline.X becomes the crossing's X so the
            ' hem below ends there.
            If FrontFinLength > -udtSetting.LFDartLength Then
                P0.X = 0
                P0.Y = FrontFinLength
                P1.X = -FHip
                P1.Y = FrontFinLength
                dpP1.X = MidFStyleline.X
                dpP1.Y = -udtSetting.LFDartLength
                modCalculations.FindInt(WaistRightDart, dpP1, P0, P1, Int1)
                modFunctionCalls.AddLineBP(WaistRightDart, Int1)
                MidFStyleline.X = Int1.X
            Else
                ' Otherwise the line runs to the dart end at -LFDartLength, then straight down to
                ' the hem, skipped when the two heights are equal, e.g. a hem at -20 with
                ' LFDartLength 6 adds the segment from -6 to -20.
                dpP1.X = MidFStyleline.X
                dpP1.Y = -udtSetting.LFDartLength
                modFunctionCalls.AddLineBP(WaistRightDart, dpP1)
                If -udtSetting.LFDartLength <> FrontFinLength Then
                    dpP0.X = MidFStyleline.X
                    dpP0.Y = -udtSetting.LFDartLength
                    dpP1.X = MidFStyleline.X
                    dpP1.Y = FrontFinLength
                    modFunctionCalls.AddLineBP(dpP0, dpP1)
                End If
            End If

            ' A tank dress gets a plain hem line from centre front to the style line; type 5 gets
            ' one only when cropped; other types get a hemline marking, gdHemLength and, with
            ' seams on, hem allowance lines.
            Select Case giGarmentType
                Case modGarmentConstants.cTankDress
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    dpP1.X = MidFStyleline.X
                    dpP1.Y = FrontFinLength
                    modFunctionCalls.AddLineBP(dpP0, dpP1)
                Case 5
                    If udtStyle.ULength = modGarmentLengths.cCropped Then
                        dpP0.X = 0
                        dpP0.Y = FrontFinLength
                        dpP1.X = MidFStyleline.X
                        dpP1.Y = FrontFinLength
                        modFunctionCalls.AddLineBP(dpP0, dpP1)
                    End If
                Case Else
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    dpP1.X = MidFStyleline.X
                    dpP1.Y = FrontFinLength
                    modMarkings.DrawHemline(dpP0, dpP1)
                    gdHemLength = modCalculations.LINELENGTH(dpP0, dpP1)

                    If udtSetting.SeamAll > 0 Then
                        ' Hem allowance: a vertical line SeamAll outside the style line, HemWidth
                        ' tall, and a horizontal line at HemWidth above the hem from centre front
                        ' to it.
                        dpP0.X = MidFStyleline.X - udtSetting.SeamAll
                        dpP0.Y = FrontFinLength
                        dpP1.X = MidFStyleline.X - udtSetting.SeamAll
                        dpP1.Y = FrontFinLength - udtSetting.HemWidth
                        modMarkings.DrawHemlineSeam(dpP0, dpP1)

                        dpP0.X = 0
                        dpP0.Y = FrontFinLength - udtSetting.HemWidth
                        dpP1.X = MidFStyleline.X - udtSetting.SeamAll
                        dpP1.Y = FrontFinLength - udtSetting.HemWidth
                        modMarkings.DrawHemlineSeam(dpP0, dpP1)
                    End If
            End Select

            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(modPatternPieces.ptUFront, modLayerConstants.colUFront, True)

            ' The back and underarm panel are drawn before the front label; they change shared
            ' fields such as MidFStyleline and FArmDepth but not FUDartPoint, which the label
            ' uses.
            SheathPanelStyleBack()

            dpP0.X = FUDartPoint.X
            dpP0.Y = FUDartPoint.Y - 1
            gsPieceName = "Front"
            modText.DrawStyleText(dpP0, modPatternPieces.ptUFront)

        Catch ex As Exception

            ' The method name from reflection is reported along with the exception.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            modErrorCodes.GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Draws the back of the panel-style sheath with a straight style line below the back armhole,
    ''' then hands over to SheathUnderarmPanel, which needs the back points set here.
    ''' </summary>
    Friend Sub SheathPanelStyleBack()
        Call modMarkings.GetLayer(iLayerNum, colLayerColor, 2)

        modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetWaist(FWaist, BWaist)
        modDartCalculations.GetHip(FHip, BHip)
        BWDart = modSheathWaistDarts.GetBackDartWidth(BWaist, BHip)
        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - (BChest))
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        ' The back style line X comes from half the back width less half a unit, then half a unit
        ' more, e.g. gdBodyWidth 20 and BWidth 14 give -(20 - 6.5) - 0.5 = -14.
        BUDartPoint.X = -(gdBodyWidth - ((udtMeas.BWidth / 2) - 0.5)) - 0.5
        BUDartPoint.Y = Depth
        ' MidBStyleline sits 2 lower than the back point on the same X.
        MidBStyleline.X = BUDartPoint.X
        MidBStyleline.Y = BUDartPoint.Y - 2
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        modNecklines.DrawNecklineBack(BackFinLength, modPatternPieces.ptUBack, modLayerConstants.colUBack)
        modMarkings.GetLayer(iLayerNum, colLayerColor, 2)
        modDrawShoulderlines.DrawBackShoulderLine(gdpBNeckPt, gdpBShldPt)
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' The back armhole top goes into BArmscyeTop rather than ArmscyeTop, so the front's
        ' ArmscyeTop survives for SheathUnderarmPanel; UarmMid, LArmMid and ArmscyeBottom are
        ' overwritten here.
        modArmholeCalculations.CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, BArmscyeTop, LArmMid, ArmscyeBottom)
        modArmholeCalculations.DrawUpperBackArmhole(ShoulderPt, UarmMid, BArmscyeTop)
        modMarkings.FilledCircleMarking(BArmscyeTop)
        ' Style line arc from the back armhole top to the style line point, curving through a
        ' point a quarter unit above it.
        dpP1.X = MidBStyleline.X
        dpP1.Y = BUDartPoint.Y + 1 / 4
        dpP2.X = MidBStyleline.X
        dpP2.Y = BUDartPoint.Y
        modFunctionCalls.AddArcBP(BArmscyeTop, dpP1, dpP2)
        modMarkings.FilledCircleMarking(dpP2)
        modFunctionCalls.AddLineBP(BUDartPoint, WaistLeftDart)
        modMarkings.FilledCircleMarking(WaistLeftDart)

        ' Same rule as the front: a hem above the dart end cuts the line at the hem crossing,
        ' whose X replaces MidBStyleline.X; otherwise the line reaches the dart end and then drops
        ' to the hem.
        If BackFinLength > -udtSetting.LBDartLength Then
            P0.X = -gdBodyWidth
            P0.Y = BackFinLength
            P1.X = -BHip
            P1.Y = BackFinLength
            dpP1.X = BUDartPoint.X
            dpP1.Y = -udtSetting.LBDartLength
            modCalculations.FindInt(WaistLeftDart, dpP1, P0, P1, Int1)
            modFunctionCalls.AddLineBP(WaistLeftDart, Int1)
            MidBStyleline.X = Int1.X
        Else
            dpP1.X = MidBStyleline.X
            dpP1.Y = -udtSetting.LBDartLength
            modFunctionCalls.AddLineBP(WaistLeftDart, dpP1)
            If -udtSetting.LBDartLength <> BackFinLength Then
                dpP0.X = MidBStyleline.X
                dpP0.Y = -udtSetting.LBDartLength
                dpP1.X = MidBStyleline.X
                dpP1.Y = BackFinLength
                modFunctionCalls.AddLineBP(dpP0, dpP1)
            End If
        End If

        ' Hem handling matches the front: plain line for a tank dress, line only when cropped for
        ' type 5, otherwise a hemline marking, gdBHemline and the hem allowance lines.
        Select Case giGarmentType
            Case modGarmentConstants.cTankDress
                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength
                dpP1.X = MidBStyleline.X
                dpP1.Y = BackFinLength
                modFunctionCalls.AddLineBP(dpP0, dpP1)
            Case 5
                If udtStyle.ULength = modGarmentLengths.cCropped Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = BackFinLength
                    dpP1.X = MidBStyleline.X
                    dpP1.Y = BackFinLength
                    modFunctionCalls.AddLineBP(dpP0, dpP1)
                End If
            Case Else
                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength
                dpP1.X = MidBStyleline.X
                dpP1.Y = BackFinLength

                modMarkings.DrawHemline(dpP0, dpP1)
                ' The stored back hem length adds gdBHemlineExt to this hem segment.
                gdBHemline = modCalculations.LINELENGTH(dpP0, dpP1) + gdBHemlineExt
                If udtSetting.SeamAll > 0 Then
                    ' Hem allowance sits SeamAll beyond the style line toward the side, the mirror
                    ' of the front's.
                    dpP0.X = MidBStyleline.X + udtSetting.SeamAll
                    dpP0.Y = BackFinLength
                    dpP1.X = MidBStyleline.X + udtSetting.SeamAll
                    dpP1.Y = BackFinLength - udtSetting.HemWidth

                    modMarkings.DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = -gdBodyWidth
                    dpP0.Y = BackFinLength - udtSetting.HemWidth
                    dpP1.X = MidBStyleline.X + udtSetting.SeamAll
                    dpP1.Y = BackFinLength - udtSetting.HemWidth

                    modMarkings.DrawHemlineSeam(dpP0, dpP1)
                End If
        End Select

        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(modPatternPieces.ptUBack, modLayerConstants.colUBack, True)
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        modText.DrawText(dpP0, modPatternPieces.ptUBack)

        If udtStyle.BKickPleat Then modMarkings.DrawBackKickPleat(BackFinLength)
        ' The back is moved left by the front chest plus half the chest ease, e.g. FChest 10 and
        ' ChestEase 2 give -11.
        dpP0.X = -(FChest + udtSetting.ChestEase / 2)
        dpP0.Y = 0
        modMarkings.SeparatePieces(modPatternPieces.ptUBack, dpP0)

        ' The underarm panel needs values set by both this routine and the front, so it is drawn
        ' last.
        SheathUnderarmPanel()

    End Sub
	''' <summary>
	''' Draws the underarm side panel between the front and back style lines. It shifts and turns
	''' the front armhole points to close the side dart inside the panel, and shifts the back style
	''' line points so they meet the front at the underarm.
	''' </summary>
	Friend Sub SheathUnderarmPanel()
		
		modMarkings.GetLayer(iLayerNum, colLayerColor, 7)


		' The panel's front waist leg sits half a dart width left of MidFStyleline, whose X may
		' already be the front hem crossing.
		WaistLeftDart.X = MidFStyleline.X - FWDart / 2
		WaistLeftDart.Y = 0

		' SideTop is moved by the dart offsets, and the angle at MidSideBottom between it and
		' SideBottom is the amount still to close.
		dpP0.X = SideTop.X + XOffset
		dpP0.Y = SideTop.Y - YOffset
		dPanelAngle = modCalculations.CalcAngle(MidSideBottom, dpP0, SideBottom)
		' Front armhole points move right by XOffset and down by YOffset; LArmMid is rebuilt a
		' quarter unit right of the underarm first.
		ArmscyeTop.X = ArmscyeTop.X + XOffset
		ArmscyeTop.Y = ArmscyeTop.Y - YOffset
		LArmMid.X = FArmDepth.X + 1 / 4 + XOffset
		LArmMid.Y = FArmDepth.Y - YOffset
		FArmDepth.X = FArmDepth.X + XOffset
		FArmDepth.Y = FArmDepth.Y - YOffset

		' Each moved point is turned about MidSideBottom by dPanelAngle, keeping its distance to
		' that pivot.
		LegLength = modCalculations.LINELENGTH(MidSideBottom, ArmscyeTop)
		modCalculations.LinePt(MidSideBottom, ArmscyeTop, LegLength, dPanelAngle, ArmscyeTop)
		LegLength = modCalculations.LINELENGTH(MidSideBottom, LArmMid)
		modCalculations.LinePt(MidSideBottom, LArmMid, LegLength, dPanelAngle, LArmMid)
		LegLength = modCalculations.LINELENGTH(MidSideBottom, FArmDepth)
		modCalculations.LinePt(MidSideBottom, FArmDepth, LegLength, dPanelAngle, FArmDepth)
		' gdFArmBot is the panel's lower armhole arc; added to gdFArmTop it gives the full front
		' armhole length gdFArmLength.
		modFunctionCalls.AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
		gdFArmBot = modCalculations.LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
		gdFArmLength = gdFArmTop + gdFArmBot
		modMarkings.FilledRectangleMarking(ArmscyeTop)

		' Front edge of the panel: an arc from the style line point through MidSideBottom up to
		' the armhole.
		modFunctionCalls.AddArcBP(MidFStyleline, MidSideBottom, ArmscyeTop)
		modMarkings.FilledRectangleMarking(MidFStyleline)
		modFunctionCalls.AddLineBP(WaistLeftDart, MidFStyleline)
		modMarkings.FilledRectangleMarking(WaistLeftDart)
		
		' In the first branch the line ends at the hem crossing, whose X becomes MidFStyleline's X.
		If FrontFinLength > -udtSetting.LFDartLength Then
			' Same hem rule as the front for the panel's front edge, using the panel's own waist
			' leg.
			P0.X = 0
			P0.Y = FrontFinLength
            P1.X = -FHip
			P1.Y = FrontFinLength
			dpP1.X = MidFStyleline.X
			dpP1.Y = -udtSetting.LFDartLength
			modCalculations.FindInt(WaistLeftDart, dpP1, P0, P1, Int1)
			modFunctionCalls.AddLineBP(WaistLeftDart, Int1)
			MidFStyleline.X = Int1.X
		Else
			dpP1.X = MidFStyleline.X
			dpP1.Y = -udtSetting.LFDartLength
			modFunctionCalls.AddLineBP(WaistLeftDart, dpP1)
			If -udtSetting.LFDartLength <> FrontFinLength Then
				dpP0.X = MidFStyleline.X
				dpP0.Y = -udtSetting.LFDartLength
				dpP1.X = MidFStyleline.X
				dpP1.Y = FrontFinLength
				modFunctionCalls.AddLineBP(dpP0, dpP1)
			End If
		End If
		
		' Back underarm depth is set from gdFSideseamLength, which SheathPanelStyleFront stored.
		modDartCalculations.CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

		' XOffset is reused as the gap between the front and back underarm points, e.g. -10 -
		' (-11) = 1, and the back armhole top, underarm, dart point and style line all move by it
		' so the back edge starts at the front underarm.
		XOffset = FArmDepth.X - BArmDepth.X
		BArmscyeTop.X = BArmscyeTop.X + XOffset
		BArmscyeTop.Y = BArmscyeTop.Y
		BArmDepth.X = BArmDepth.X + XOffset
		BUDartPoint.X = BUDartPoint.X + XOffset
		MidBStyleline.X = MidBStyleline.X + XOffset
		' The panel's back waist leg sits half the back dart width right of the shifted dart
		' point.
		WaistRightDart.X = BUDartPoint.X + BWDart / 2
		WaistRightDart.Y = 0
		
		dpP1.X = BArmscyeTop.X
		dpP1.Y = BArmscyeTop.Y - 1 / 4
		' Back part of the armhole: an arc from the shifted back armhole top to the front underarm
		' point, through a point a quarter unit below the top; gdBArmBot plus gdBArmTop gives
		' gdBArmLength.
		modFunctionCalls.AddArcBP(BArmscyeTop, dpP1, FArmDepth)
		gdBArmBot = modCalculations.LENGTHOFARC(BArmscyeTop, dpP1, FArmDepth)
		gdBArmLength = gdBArmTop + gdBArmBot
		modMarkings.FilledCircleMarking(BArmscyeTop)

        ' Back edge of the panel: arc from the armhole top to the style line point at dart height,
        ' then straight to the waist leg.
        dpP1.X = MidBStyleline.X
        dpP1.Y = BUDartPoint.Y + 1 / 4
        dpP2.X = MidBStyleline.X
        dpP2.Y = BUDartPoint.Y
        modFunctionCalls.AddArcBP(BArmscyeTop, dpP1, dpP2)
        modMarkings.FilledCircleMarking(dpP2)

        dpP0.X = MidBStyleline.X
        dpP0.Y = BUDartPoint.Y
        modFunctionCalls.AddLineBP(dpP0, WaistRightDart)
        dpP0.X = BUDartPoint.X + BWDart / 2
        dpP0.Y = 0
        modMarkings.FilledCircleMarking(dpP0)

        ' The back edge ends at the front hem level FrontFinLength, so the whole panel has one hem
        ' line.
        If FrontFinLength > -udtSetting.LBDartLength Then
            P0.X = -gdBodyWidth
            P0.Y = FrontFinLength
            P1.X = -BHip
            P1.Y = FrontFinLength
            dpP1.X = MidBStyleline.X
            dpP1.Y = -udtSetting.LBDartLength
            modCalculations.FindInt(WaistRightDart, dpP1, P0, P1, Int1)
            modFunctionCalls.AddLineBP(WaistRightDart, Int1)
            MidBStyleline.X = Int1.X
        Else
            dpP1.X = BUDartPoint.X
            dpP1.Y = -udtSetting.LBDartLength
            modFunctionCalls.AddLineBP(WaistRightDart, dpP1)
            If -udtSetting.LBDartLength <> FrontFinLength Then
                dpP0.X = MidBStyleline.X
                dpP0.Y = -udtSetting.LBDartLength
                dpP1.X = MidBStyleline.X
                dpP1.Y = FrontFinLength
                modFunctionCalls.AddLineBP(dpP0, dpP1)
            End If
        End If

        ' Grainline on the underarm X, from two below the underarm to two above the hem.
        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y - 2
        dpP1.X = FArmDepth.X
        dpP1.Y = FrontFinLength + 2
        modMarkings.DrawGrainline(dpP0, dpP1)
		dpP0.X = FArmDepth.X + 1
		dpP0.Y = FArmDepth.Y - 2
		gsPieceName = "Side Panel"
		modText.DrawText(dpP0, modPatternPieces.ptUSFront)
		
		' Panel hem: plain line for a tank dress, line only when cropped for type 5, otherwise a
		' hemline marking plus seam lines.
		Select Case giGarmentType

            Case modGarmentConstants.cTankDress
                dpP0.X = MidBStyleline.X
                dpP0.Y = FrontFinLength
                dpP1.X = MidFStyleline.X
                dpP1.Y = FrontFinLength
                modFunctionCalls.AddLineBP(dpP0, dpP1)

            Case 5
                If udtStyle.ULength = modGarmentLengths.cCropped Then
                    dpP0.X = MidBStyleline.X
                    dpP0.Y = FrontFinLength
                    dpP1.X = MidFStyleline.X
                    dpP1.Y = FrontFinLength
                    modFunctionCalls.AddLineBP(dpP0, dpP1)
                End If
            Case Else
                dpP0.X = MidBStyleline.X
                dpP0.Y = FrontFinLength
                dpP1.X = MidFStyleline.X
                dpP1.Y = FrontFinLength
                modMarkings.DrawHemline(dpP0, dpP1)
                ' The front hem total adds the panel's hem to the front's gdHemLength and
                ' gdFHemlineExt.
                gdFHemline = modCalculations.LINELENGTH(dpP0, dpP1) + gdHemLength + gdFHemlineExt
                If udtSetting.SeamAll > 0 Then
                    ' Hem allowance lines sit SeamAll outside both panel edges and HemWidth above
                    ' the hem.
                    dpP0.X = MidFStyleline.X + udtSetting.SeamAll
                    dpP0.Y = FrontFinLength
                    dpP1.X = MidFStyleline.X + udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - udtSetting.HemWidth

                    modMarkings.DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = MidBStyleline.X - udtSetting.SeamAll
                    dpP0.Y = FrontFinLength
                    dpP1.X = MidBStyleline.X - udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - udtSetting.HemWidth

                    modMarkings.DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = MidBStyleline.X - udtSetting.SeamAll
                    dpP0.Y = FrontFinLength - udtSetting.HemWidth
                    dpP1.X = MidFStyleline.X + udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - udtSetting.HemWidth

                    modMarkings.DrawHemlineSeam(dpP0, dpP1)
                End If
		End Select
		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(modPatternPieces.ptUSFront, modLayerConstants.colUSFront, True)
		' The panel moves a third of the front hip position, e.g. FHip 10 gives about -3.33.
		dpP0.X = FSideHip.X / 3
		dpP0.Y = 0
		modMarkings.SeparatePieces(modPatternPieces.ptUSFront, dpP0)
	End Sub

    ''' <summary>
    ''' Draws three front pieces: a front with a shoulder princess seam, a centre panel, and a side
    ''' front whose seam runs from the armhole to a second dart point 3 units toward the side.
    ''' </summary>
    Friend Sub SheathPrincessPanelFront()
        Try
            Call modMarkings.GetLayer(iLayerNum, colLayerColor, 1)

            modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            modDartCalculations.BustCupAdjustment(BustAdj)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)
            ' Dart width is half of hip less 0.75 less waist, e.g. FHip 10 and FWaist 7.5 give
            ' 0.875.
            FWDart = (FHip - 0.75 - FWaist) / 2
            Depth = udtMeas.Cf / 3 * 2

            modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' Lowers the underarm by twice the bust adjustment before the armhole is computed.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0

            ' With a curved waist fit the side waist takes the underarm's X.
            If udtStyle.WaistFit = modWaistFitConstants.cWaistCurve Then FSideWaist.X = FArmDepth.X

            ' A second set of waist legs sits 3 units further toward the side, and SideFUDartPoint
            ' 3 over and UFDartLength plus 1 lower than the bust point, e.g. (-3.5, 12) with
            ' length 1 gives (-6.5, 10).
            SideWaistLeftDart.X = FUDartPoint.X - 3 - FWDart / 2
            SideWaistLeftDart.Y = 0
            SideWaistRightDart.X = FUDartPoint.X - 3 + FWDart / 2
            SideWaistRightDart.Y = 0
            SideFUDartPoint.X = FUDartPoint.X - 3
            SideFUDartPoint.Y = FUDartPoint.Y - udtSetting.UFDartLength - 1

            modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, modPatternPieces.ptUFront, modLayerConstants.colUFront)

            modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)
            modArmholeCalculations.CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' Split point on the shoulder: half the shoulder length plus ShoulderDartPos from the
            ' neck.
            LegLength = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            modCalculations.Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            ' Armhole and shoulder points turn about the bust point by the side dart angle;
            ' ArmscyeTop then takes the turned copy, and ShoulderRight's turned copy goes into
            ' ShoulderLeft.
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ArmscyeTop)
            modCalculations.LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, LArmMid)
            modCalculations.LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, FArmDepth)
            modCalculations.LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y
            LegLength = modCalculations.LINELENGTH(FUDartPoint, UarmMid)
            modCalculations.LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ShoulderPt)
            modCalculations.LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ShoulderRight)
            modCalculations.LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
            ' Front piece: neck to split point, then down to the bust point and on to the right
            ' waist leg.
            modFunctionCalls.AddLineBP(NeckPt, ShoulderRight)
            modMarkings.DrawBustPt(BustAdj)
            modFunctionCalls.AddLineBP(ShoulderRight, FUDartPoint)

            'First Line for Central Leg
            modFunctionCalls.AddLineBP(FUDartPoint, WaistRightDart)
            ' Notch a quarter unit right of the right waist leg.
            dpP1.X = WaistRightDart.X + 1 / 4
            dpP1.Y = WaistRightDart.Y
            modMarkings.DrawNotch(WaistRightDart, dpP1)

            ' Match marks 2 units from the bust point along both front seam lines.
            modCalculations.Locate(FUDartPoint, ShoulderRight, 2, P0)
            modCalculations.Locate(FUDartPoint, WaistRightDart, 2, P1)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)

            Call modMarkings.GetLayer(iLayerNum, colLayerColor, 7)
            ' Lines after index 7 belong to the centre panel: turned shoulder, upper armhole and
            ' the curved seam round the bust.
            modFunctionCalls.AddLineBP(ShoulderLeft, ShoulderPt) 'Line for Right Leg Shoulder Line

            modArmholeCalculations.DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)

            ' Centre panel seam: from the turned split point to P0, arc P0-P2-P1 round the bust,
            ' then to the left waist leg.
            modCalculations.Locate(FUDartPoint, ShoulderLeft, 2, P0)
            modCalculations.Locate(FUDartPoint, WaistLeftDart, 2, P1)
            modCalculations.Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)
            modFunctionCalls.AddLineBP(ShoulderLeft, P0)
            modFunctionCalls.AddLineBP(WaistLeftDart, P1)

            dpP1.X = WaistLeftDart.X - 1 / 4
            dpP1.Y = WaistLeftDart.Y
            modMarkings.DrawNotch(WaistLeftDart, dpP1)
            modFunctionCalls.AddArcBP(P0, P2, P1)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)

            ' Centre panel grainline 1.5 units outside its left waist leg.
            dpP0.X = WaistLeftDart.X - 1.5
            dpP0.Y = FArmDepth.Y
            dpP1.X = dpP0.X
            dpP1.Y = FrontFinLength + 3
            modMarkings.DrawGrainline(dpP0, dpP1)

            'Line for Left Leg
            modFunctionCalls.AddLineBP(ArmscyeBottom, SideFUDartPoint)
            ' The centre panel's outer seam runs from ArmscyeBottom to the second dart point and
            ' down to SideWaistRightDart.
            modFunctionCalls.AddLineBP(SideFUDartPoint, SideWaistRightDart)
            modMarkings.FilledRectangleMarking(ArmscyeBottom)
            modMarkings.FilledRectangleMarking(SideFUDartPoint)

            ' The same upper line is drawn again after index 5, so the side front also has it,
            ' running to the other leg SideWaistLeftDart.
            Call modMarkings.GetLayer(iLayerNum, colLayerColor, 5)
            'Line for Left Leg Extend to W Dart
            modFunctionCalls.AddLineBP(ArmscyeBottom, SideFUDartPoint)
            modMarkings.FilledRectangleMarking(SideFUDartPoint)
            modFunctionCalls.AddLineBP(SideFUDartPoint, SideWaistLeftDart)

            ' Side front lower armhole and side seam.
            modArmholeCalculations.DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)
            modSheathSideseams.DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            ' Side front grainline half a unit inside the side waist.
            dpP0.X = FSideWaist.X + 1 / 2
            dpP0.Y = FArmDepth.Y
            dpP1.X = dpP0.X
            dpP1.Y = FrontFinLength + 3

            modMarkings.DrawGrainline(dpP0, dpP1)

            If giGarmentType <> 5 Then
                ' The skirt call receives both sets of dart points and legs so each piece
                ' continues below the waist.
                modSheathSkirts.DrawSheathPrincessPanelFrontSkirt(FUDartPoint, SideFUDartPoint, WaistRightDart, SideWaistRightDart, WaistLeftDart, SideWaistLeftDart, FSideWaist, FHip)
            End If

            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            modText.DrawStyleText(dpP0, modPatternPieces.ptUFront)

            ' The centre panel label sits half a unit right of its inner waist leg.
            dpP0.X = SideWaistRightDart.X + 1 / 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front Center Panel"
            modText.DrawText(dpP0, modPatternPieces.ptUSFront)

            dpP0.X = FArmDepth.X + 1
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            modText.DrawText(dpP0, modPatternPieces.ptUSSFront)

            ' Seam allowances for all three pieces only with SeamAll positive and the garment not
            ' type 5.
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then modMarkings.AddSeams(modPatternPieces.ptUFront, modLayerConstants.colUFront, True)
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then modMarkings.AddSeams(modPatternPieces.ptUSFront, modLayerConstants.colUSFront, True)
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then modMarkings.AddSeams(modPatternPieces.ptUSSFront, modLayerConstants.colUSSFront, True)

            ' Centre panel moves by the front offset, the side front 5 units further left.
            modMarkings.GetSeparatePiecesFrontOffset(dpP0)
            modMarkings.SeparatePieces(modPatternPieces.ptUSFront, dpP0)
            dpP0.X = dpP0.X - 5
            modMarkings.SeparatePieces(modPatternPieces.ptUSSFront, dpP0)

        Catch ex As Exception

            ' The method name from reflection is reported along with the exception.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            modErrorCodes.GeneralError(sProcName, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Draws three back pieces: a back with a shoulder dart seam, a centre back panel, and a side
    ''' back whose seam runs from the armhole to a second dart point 3 units toward the side.
    ''' </summary>
    Friend Sub SheathPrincessPanelBack()

        Call modMarkings.GetLayer(iLayerNum, colLayerColor, 2)

        modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetWaist(FWaist, BWaist)
        modDartCalculations.GetHip(FHip, BHip)
        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - (BChest))
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        modNecklines.DrawNecklineBack(BackFinLength, modPatternPieces.ptUBack, modLayerConstants.colUBack)
        modMarkings.GetLayer(iLayerNum, colLayerColor, 2)
        ' Dart width is half of hip less 0.75 less waist, e.g. BHip 9.5 and BWaist 7 give 0.875,
        ' computed after the neckline call.
        BWDart = (BHip - 0.75 - BWaist) / 2
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        ' The second set of waist legs and SideBUDartPoint sit 3 units toward the side at the back
        ' dart point's height.
        SideWaistLeftDart.X = BUDartPoint.X + 3 - BWDart / 2
        SideWaistLeftDart.Y = 0
        SideWaistRightDart.X = BUDartPoint.X + 3 + BWDart / 2
        SideWaistRightDart.Y = 0
        SideBUDartPoint.X = BUDartPoint.X + 3
        SideBUDartPoint.Y = BUDartPoint.Y

        ' Back underarm depth is set from the front side seam length; CalcBackShoulderDarts runs
        ' before the shoulder dart points are drawn.
        modDartCalculations.CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        modDartCalculations.CalcBackShoulderDarts()
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        modArmholeCalculations.CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        ' Back piece: neck to left shoulder dart leg, left leg to dart point, dart point to left
        ' waist leg.
        modFunctionCalls.AddLineBP(gdpBNeckPt, gdpLeftBackDt)
        modFunctionCalls.AddLineBP(gdpBShoulderDtPt, gdpLeftBackDt)
        modFunctionCalls.AddLineBP(BUDartPoint, WaistLeftDart)

        'First Line for Central Leg
        dpP1.X = BUDartPoint.X
        ' The shoulder-dart-to-back-dart arc curves through a point a quarter unit above the back
        ' dart point.
        dpP1.Y = BUDartPoint.Y + 1 / 4
        modFunctionCalls.AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint) 'Line for Left Leg Shoulder Line
        modMarkings.FilledCircleMarking(BUDartPoint)

        dpP0.X = WaistLeftDart.X - 1 / 4
        dpP0.Y = WaistLeftDart.Y
        modMarkings.DrawNotch(WaistLeftDart, dpP0)

        ' Lines after index 8 belong to the centre panel: right shoulder dart leg, shoulder, upper
        ' armhole and the seam to the right waist leg.
        Call modMarkings.GetLayer(iLayerNum, colLayerColor, 8)
        modFunctionCalls.AddLineBP(gdpBShoulderDtPt, gdpRightBackDt) 'Line for Right Leg Shoulder Line
        modFunctionCalls.AddLineBP(ShoulderPt, gdpRightBackDt)

        modArmholeCalculations.DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)

        modFunctionCalls.AddLineBP(BUDartPoint, WaistRightDart)

        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 1 / 4

        modFunctionCalls.AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        modMarkings.FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistRightDart.X + 1 / 4
        dpP0.Y = WaistRightDart.Y
        modMarkings.DrawNotch(WaistRightDart, dpP0)

        ' Centre panel grainline one unit outside its right waist leg.
        dpP0.X = WaistRightDart.X + 1
        dpP0.Y = BArmDepth.Y
        dpP1.X = WaistRightDart.X + 1
        dpP1.Y = BackFinLength + 3

        modMarkings.DrawGrainline(dpP0, dpP1)
        ' Centre panel outer seam from the armhole top to the second dart point and down to
        ' SideWaistLeftDart.
        modFunctionCalls.AddLineBP(ArmscyeTop, SideBUDartPoint)
        modMarkings.FilledCircleMarking(ArmscyeTop)
        modFunctionCalls.AddLineBP(SideBUDartPoint, SideWaistLeftDart)

        ' Lines after index 6 belong to the side back: the same upper seam, then down to
        ' SideWaistRightDart, plus lower armhole and side seam.
        Call modMarkings.GetLayer(iLayerNum, colLayerColor, 6)
        'Line for Left Leg Extend to W Dart
        modFunctionCalls.AddLineBP(ArmscyeTop, SideBUDartPoint)
        modFunctionCalls.AddLineBP(SideBUDartPoint, SideWaistRightDart)

        modArmholeCalculations.DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)

        modSheathSideseams.DrawSheathBackSideseam(BArmDepth, BSideWaist)

        ' Side back grainline two units inside the underarm point.
        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y - 2
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = BackFinLength + 3

        modMarkings.DrawGrainline(dpP0, dpP1)

        If giGarmentType <> 5 Then
            modSheathSkirts.DrawSheathPrincessPanelBackSkirt(BUDartPoint, SideBUDartPoint, WaistRightDart, SideWaistRightDart, WaistLeftDart, SideWaistLeftDart, BSideWaist, BHip)
        End If

        ' Labels: back at centre back, centre panel beside the dart point, side back beside the
        ' underarm.
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        modText.DrawText(dpP0, modPatternPieces.ptUBack)
        dpP0.X = BUDartPoint.X + 1
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Back Center Panel"
        modText.DrawText(dpP0, modPatternPieces.ptUSBack)
        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Side Back"
        modText.DrawText(dpP0, modPatternPieces.ptUSSBack)

        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then modMarkings.AddSeams(modPatternPieces.ptUBack, modLayerConstants.colUBack, True)
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then modMarkings.AddSeams(modPatternPieces.ptUSBack, modLayerConstants.colUSBack, True)
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then modMarkings.AddSeams(modPatternPieces.ptUSSBack, modLayerConstants.colUSSBack, True)

        ' Side back moves by the back offset; the centre panel goes 5 further left and the back 5
        ' more, and gdBackXOffset records the back's X.
        modMarkings.GetSeparatePiecesBackOffset(dpP0)
        modMarkings.SeparatePieces(modPatternPieces.ptUSSBack, dpP0)
        gdSideBackXOffset = dpP0.X   'Side Back offset
        dpP0.X = dpP0.X - 5
        modMarkings.SeparatePieces(modPatternPieces.ptUSBack, dpP0)
        dpP0.X = dpP0.X - 5
        modMarkings.SeparatePieces(modPatternPieces.ptUBack, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws the front and side front of an off-shoulder dress with an armscye princess seam,
    ''' building the armhole top directly rather than from the armhole calculation, then draws the
    ''' matching back chosen by udtStyle.BDarts.
    ''' </summary>
    Friend Sub SheathOffShoulderArmscyePrincessFront()

        Try

            modMarkings.GetLayer(iLayerNum, colLayerColor, 1)

            modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            modDartCalculations.BustCupAdjustment(BustAdj)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)
            FWDart = modSheathWaistDarts.GetFrontDartWidth(FWaist, FHip)
            Depth = udtMeas.Cf / 3 * 2

            modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)

            ' Lowers the underarm by twice the bust adjustment.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0

            If udtStyle.WaistFit = modWaistFitConstants.cWaistCurve Then FSideWaist.X = FArmDepth.X

            ' The neckline and neck-shoulder points are computed before the off-shoulder neckline
            ' is drawn; NeckPt and ShoulderPt are passed to that call and used afterwards as the
            ' shoulder line ends, and nothing else here sets them.
            modNecklineCalculations.CalcNeckline()
            modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)

            modNecklineShapesFront.FrontOffShoulderNeckline(BustAdj, NeckPt, ShoulderPt, FrontFinLength, modPatternPieces.ptUFront, modLayerConstants.colUFront)

            ' Armhole top X starts 3/8 beyond the front shoulder point less the chest width
            ' setting; Y is midway between Depth and Cf plus chest level and twice the bust
            ' adjustment, e.g. Cf 15, Depth 10, BustAdj 0.25 give 12.5 + 0.5 = 13.
            ArmscyeTop.X = gdpFShldPt.X + 3 / 8 - udtSetting.FChestWidth
            ArmscyeTop.Y = (udtMeas.Cf - Depth) / 2 + Depth + udtSetting.FChestLevel + BustAdj * 2
            ' UarmMid sits a quarter unit from the shoulder point toward the armhole top, lowered
            ' by 1/20, so the upper armhole bows slightly.
            modCalculations.Locate(ShoulderPt, ArmscyeTop, 1 / 4, UarmMid)
            UarmMid.Y = UarmMid.Y - 1 / 20
            LArmMid.X = FArmDepth.X + 1 / 4
            LArmMid.Y = FArmDepth.Y
            ' Front shoulder length is stored in gdFShLth from the off-shoulder points.
            gdFShLth = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
            ' The armhole top's turned copy becomes ArmscyeBottom for the side front; LArmMid and
            ' FArmDepth turn in place.
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ArmscyeTop)
            modCalculations.LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, LArmMid)
            modCalculations.LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, FArmDepth)
            modCalculations.LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            modFunctionCalls.AddLineBP(NeckPt, ShoulderPt)
            modArmholeCalculations.DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            modFunctionCalls.AddLineBP(ArmscyeTop, FUDartPoint)

            modFunctionCalls.AddLineBP(WaistRightDart, FUDartPoint)
            dpP1.X = WaistRightDart.X + 1 / 4
            dpP1.Y = WaistRightDart.Y
            modMarkings.DrawNotch(WaistRightDart, dpP1)
            ' Match marks 2 units from the bust point along both front seam lines.
            modCalculations.Locate(FUDartPoint, ArmscyeTop, 2, P0)
            modCalculations.Locate(FUDartPoint, WaistRightDart, 2, P1)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)

            ' A tank dress that is not a minidress, or a cropped type 5, closes the front at the
            ' waist from the right waist leg to centre front.
            Select Case giGarmentType
                Case modGarmentConstants.cTankDress
                    If udtStyle.ULength <> modGarmentLengths.cMinidress Then
                        dpP0.X = 0
                        dpP0.Y = WaistRightDart.Y
                        modFunctionCalls.AddLineBP(WaistRightDart, dpP0)
                    End If
                Case 5
                    If udtStyle.ULength = modGarmentLengths.cCropped Then
                        dpP0.X = 0
                        dpP0.Y = WaistRightDart.Y
                        modFunctionCalls.AddLineBP(WaistRightDart, dpP0)
                    End If
            End Select

            ' Lines after index 7 belong to the side front: lower armhole, side seam and the
            ' curved seam round the bust.
            Call modMarkings.GetLayer(iLayerNum, colLayerColor, 7)
            modArmholeCalculations.DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)

            modSheathSideseams.DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            modCalculations.Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            modCalculations.Locate(FUDartPoint, WaistLeftDart, 2, P1)
            modCalculations.Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)
            modFunctionCalls.AddLineBP(ArmscyeBottom, P0)
            modFunctionCalls.AddLineBP(WaistLeftDart, P1)

            dpP1.X = WaistLeftDart.X - 1 / 4
            dpP1.Y = WaistLeftDart.Y
            modMarkings.DrawNotch(WaistLeftDart, dpP1)
            modFunctionCalls.AddArcBP(P0, P2, P1)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)

            ' Side front grainline three units inside the underarm, down to three above the hem.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3

            modMarkings.DrawGrainline(dpP0, dpP1)

            If udtStyle.NumFTorsoDarts > 0 Then modSheathWaistDarts.SheathFrontWaistDarts()

            ' A minidress tank dress and any type other than tank dress or 5 get the princess
            ' skirt; the other tank dresses, and cropped type 5, close the side front with a waist
            ' line instead.
            Select Case giGarmentType

                Case modGarmentConstants.cTankDress
                    If udtStyle.ULength = modGarmentLengths.cMinidress Then
                        modSheathSkirts.DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
                    Else
                        modFunctionCalls.AddLineBP(WaistLeftDart, FSideWaist)
                    End If

                Case 5
                    If udtStyle.ULength = modGarmentLengths.cCropped Then
                        modFunctionCalls.AddLineBP(WaistLeftDart, FSideWaist)
                    End If

                Case Else
                    modSheathSkirts.DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
            End Select

            ' The front label sits one unit right of the bust point.
            dpP0.X = FUDartPoint.X + 1
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            modText.DrawStyleText(dpP0, modPatternPieces.ptUFront)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            modText.DrawText(dpP0, modPatternPieces.ptUSFront)

            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(modPatternPieces.ptUFront, modLayerConstants.colUFront, True)
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(modPatternPieces.ptUSFront, modLayerConstants.colUSFront, True)

            ' Only the side front is moved by the front offset.
            modMarkings.GetSeparatePiecesFrontOffset(dpP0)
            modMarkings.SeparatePieces(modPatternPieces.ptUSFront, dpP0)

            ' The back is drawn after the front, in the princess back that matches the chosen back
            ' dart style, or the plain off-shoulder back.
            Select Case udtStyle.BDarts
                Case modBFrontDartFullness.cBArmscyePrincess
                    SheathOffShoulderArmscyePrincessBack()
                Case modBFrontDartFullness.cBShoulderPrincess
                    SheathOffShoulderPrincessBack()
                Case Else
                    modSheathsFormal.SheathOffShoulderBack()
            End Select

        Catch ex As Exception

            ' The method name from reflection is reported along with the exception.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            modErrorCodes.GeneralError(sProcName, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Draws the back and side back of an off-shoulder dress with an armscye princess seam; the
    ''' armhole top and curve points are set directly from the back shoulder point.
    ''' </summary>
    Friend Sub SheathOffShoulderArmscyePrincessBack()
        
        modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetWaist(FWaist, BWaist)
        modDartCalculations.GetHip(FHip, BHip)
        BWDart = modSheathWaistDarts.GetBackDartWidth(BWaist, BHip)
        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0

        ' Back underarm depth and shoulder darts are computed before the off-shoulder neckline,
        ' which receives NeckPt and ShoulderPt and returns the points drawn below.
        modDartCalculations.CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        modDartCalculations.CalcBackShoulderDarts()
        modNecklineShapesBack.BackOffShoulderNeckline(NeckPt, ShoulderPt, BackFinLength, modPatternPieces.ptUBack, modLayerConstants.colUBack)

        Call modMarkings.GetLayer(iLayerNum, colLayerColor, 2)
        ' The first UarmMid only feeds ArmscyeTop's X, 1/100 left of it; the Y is midway between
        ' the shoulder and the underarm depth plus chest level, e.g. 16 and 10 give 13.
        UarmMid.X = gdpBShldPt.X - 1 / 2 + udtSetting.BChestWidth
        UarmMid.Y = gdpBShldPt.Y - 3 / 4 + udtSetting.BChestLevel - udtSetting.Armdrop
        ArmscyeTop.X = UarmMid.X - 1 / 100
        ArmscyeTop.Y = gdpBShldPt.Y - (gdpBShldPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel

        ' P2 sits a quarter unit from ShoulderPt toward the back shoulder point, raised by 1/20,
        ' so the neck-to-shoulder edge is a shallow arc.
        modCalculations.Locate(ShoulderPt, gdpBShldPt, 1 / 4, P2)
        P2.Y = P2.Y + 1 / 20
        modFunctionCalls.AddArcBP(NeckPt, P2, ShoulderPt)
        ' UarmMid is rebuilt a quarter unit from the shoulder toward the armhole top, lowered by
        ' 1/20, replacing the value above.
        modCalculations.Locate(ShoulderPt, ArmscyeTop, 1 / 4, UarmMid)
        UarmMid.Y = UarmMid.Y - 1 / 20
        modArmholeCalculations.DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)

        ' The seam from the armhole top to the dart point curves through a point a quarter unit
        ' left and 1/10 below the top.
        dpP1.X = ArmscyeTop.X - 1 / 4
        dpP1.Y = ArmscyeTop.Y - 1 / 10
        modFunctionCalls.AddArcBP(ArmscyeTop, dpP1, BUDartPoint)

        modMarkings.FilledCircleMarking(BUDartPoint)
        modFunctionCalls.AddLineBP(BUDartPoint, WaistLeftDart)
        dpP0.X = WaistLeftDart.X - 1 / 4
        dpP0.Y = WaistLeftDart.Y
        modMarkings.DrawNotch(WaistLeftDart, dpP0)

        ' A tank dress that is not a minidress, or a cropped type 5, closes the back at the waist
        ' from the left waist leg to centre back.
        Select Case giGarmentType
            Case modGarmentConstants.cTankDress
                If udtStyle.ULength <> modGarmentLengths.cMinidress Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = WaistLeftDart.Y
                    modFunctionCalls.AddLineBP(WaistLeftDart, dpP0)
                End If
            Case 5
                If udtStyle.ULength = modGarmentLengths.cCropped Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = WaistLeftDart.Y
                    modFunctionCalls.AddLineBP(WaistLeftDart, dpP0)
                End If
        End Select

        ' Lines after index 8 belong to the side back; LArmMid sits a quarter unit below the
        ' armhole top as the lower armhole's middle point.
        Call modMarkings.GetLayer(iLayerNum, colLayerColor, 8)
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 1 / 4

        modArmholeCalculations.DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)

        modMarkings.FilledCircleMarking(ArmscyeTop)
        dpP1.X = ArmscyeTop.X - 1 / 4
        dpP1.Y = ArmscyeTop.Y - 1 / 10
        modFunctionCalls.AddArcBP(ArmscyeTop, dpP1, BUDartPoint)

        modMarkings.FilledCircleMarking(BUDartPoint)
        modFunctionCalls.AddLineBP(BUDartPoint, WaistRightDart)
        dpP0.X = WaistRightDart.X + 1 / 4
        dpP0.Y = WaistRightDart.Y
        modMarkings.DrawNotch(WaistRightDart, dpP0)

        modSheathSideseams.DrawSheathBackSideseam(BArmDepth, BSideWaist)

        ' Side back grainline three units inside the underarm, down to three above the hem.
        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3
        dpP1.Y = BackFinLength + 3

        modMarkings.DrawGrainline(dpP0, dpP1)

        If udtStyle.NumBTorsoDarts > 0 Then modSheathWaistDarts.SheathBackWaistDarts()

        ' A minidress tank dress and any type other than tank dress or 5 get the back skirt;
        ' otherwise the waist is closed from centre back to the side waist, for type 5 only when
        ' cropped.
        Select Case giGarmentType

            Case modGarmentConstants.cTankDress
                If udtStyle.ULength = modGarmentLengths.cMinidress Then
                    modSheathSkirts.DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
                Else
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = BSideWaist.Y
                    modFunctionCalls.AddLineBP(dpP0, BSideWaist)
                End If

            Case 5
                If udtStyle.ULength = modGarmentLengths.cCropped Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = BSideWaist.Y
                    modFunctionCalls.AddLineBP(dpP0, BSideWaist)
                End If

            Case Else
                modSheathSkirts.DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)

        End Select

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        modText.DrawText(dpP0, modPatternPieces.ptUBack)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        modText.DrawText(dpP0, modPatternPieces.ptUSBack)

        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then modMarkings.AddSeams(modPatternPieces.ptUBack, modLayerConstants.colUBack, True)
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then modMarkings.AddSeams(modPatternPieces.ptUSBack, modLayerConstants.colUSBack, True)

        ' Side back moves by the back offset; the back goes 5 further left.
        modMarkings.GetSeparatePiecesBackOffset(dpP0)
        modMarkings.SeparatePieces(modPatternPieces.ptUSBack, dpP0)
        gdSideBackXOffset = dpP0.X   'Side Back offset
        dpP0.X = dpP0.X - 5
        dpP0.Y = 0
        modMarkings.SeparatePieces(modPatternPieces.ptUBack, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws the front and side front of an off-shoulder dress with a shoulder princess seam; the
    ''' neckline call supplies where the neckline crosses each seam, then the back is chosen by
    ''' udtStyle.BDarts.
    ''' </summary>
    Friend Sub SheathOffShoulderPrincessFront()

        ' Receives the turned shoulder point, so ShoulderPt itself stays unturned for the front's
        ' shoulder line.
        Dim LeftBackArmscye As modStructures.Point2d

        Try

            Call modMarkings.GetLayer(iLayerNum, colLayerColor, 1)

            modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            modDartCalculations.BustCupAdjustment(BustAdj)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)
            FWDart = modSheathWaistDarts.GetFrontDartWidth(FWaist, FHip)
            Depth = udtMeas.Cf / 3 * 2

            modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)

            ' Lowers the underarm by twice the bust adjustment.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0

            If udtStyle.WaistFit = modWaistFitConstants.cWaistCurve Then FSideWaist.X = FArmDepth.X

            ' Neckline and neck-shoulder points are computed before the shoulder point and the
            ' off-shoulder neckline use them.
            modNecklineCalculations.CalcNeckline()
            modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)

            modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)
            modArmholeCalculations.CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' Split point on the shoulder: half the shoulder length plus ShoulderDartPos from the
            ' neck.
            LegLength = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            modCalculations.Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            ' Armhole and shoulder points turn about the bust point by the side dart angle; the
            ' armhole top's copy goes into ArmscyeBottom and ArmscyeTop is then set equal to it.
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ArmscyeTop)
            modCalculations.LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, LArmMid)
            modCalculations.LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, FArmDepth)
            modCalculations.LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            LegLength = modCalculations.LINELENGTH(FUDartPoint, UarmMid)
            modCalculations.LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ShoulderPt)
            modCalculations.LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, LeftBackArmscye)
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ShoulderRight)
            modCalculations.LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y

            ' The neckline receives the turned and unturned shoulder points and returns NeckInt1
            ' and NeckInt2, where the side front and front seams start.
            modNecklineShapesFront.FrontPrincessOffShoulderNeckline(LeftBackArmscye, ShoulderLeft, ShoulderRight, BustAdj, NeckPt, ShoulderPt, FrontFinLength, NeckInt1, NeckInt2)

            modMarkings.DrawBustPt(BustAdj)
            ' Front seam from its neckline crossing to the bust point and on to the right waist
            ' leg.
            modFunctionCalls.AddLineBP(NeckInt2, FUDartPoint)

            modFunctionCalls.AddLineBP(WaistRightDart, FUDartPoint)
            dpP1.X = WaistRightDart.X + 1 / 4
            dpP1.Y = WaistRightDart.Y
            modMarkings.DrawNotch(WaistRightDart, dpP1)
            modCalculations.Locate(FUDartPoint, ShoulderRight, 2, P0)
            modCalculations.Locate(FUDartPoint, WaistRightDart, 2, P1)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)

            ' A tank dress that is not a minidress, or a cropped type 5, closes the front at the
            ' waist from the right waist leg to centre front.
            Select Case giGarmentType
                Case modGarmentConstants.cTankDress
                    If udtStyle.ULength <> modGarmentLengths.cMinidress Then
                        dpP0.X = 0
                        dpP0.Y = WaistRightDart.Y
                        modFunctionCalls.AddLineBP(WaistRightDart, dpP0)
                    End If
                Case 5
                    If udtStyle.ULength = modGarmentLengths.cCropped Then
                        dpP0.X = 0
                        dpP0.Y = WaistRightDart.Y
                        modFunctionCalls.AddLineBP(WaistRightDart, dpP0)
                    End If
            End Select

            ' Lines after index 7 belong to the side front: shoulder, armhole and the curved seam
            ' from NeckInt1.
            Call modMarkings.GetLayer(iLayerNum, colLayerColor, 7)
            modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            ' UarmMid is rebuilt a quarter unit from the shoulder toward the armhole top, lowered
            ' by 1/20, replacing its turned value.
            modCalculations.Locate(ShoulderPt, ArmscyeTop, 1 / 4, UarmMid)
            UarmMid.Y = UarmMid.Y - 1 / 20
            modArmholeCalculations.DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            modArmholeCalculations.DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)

            ' Side front seam: from its neckline crossing to P0, arc P0-P2-P1 round the bust, then
            ' to the left waist leg.
            modCalculations.Locate(FUDartPoint, ShoulderLeft, 2, P0)
            modCalculations.Locate(FUDartPoint, WaistLeftDart, 2, P1)
            modCalculations.Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)
            modFunctionCalls.AddLineBP(NeckInt1, P0)
            modFunctionCalls.AddLineBP(WaistLeftDart, P1)

            dpP1.X = WaistLeftDart.X - 1 / 4
            dpP1.Y = WaistLeftDart.Y
            modMarkings.DrawNotch(WaistLeftDart, dpP1)
            modFunctionCalls.AddArcBP(P0, P2, P1)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)

            modSheathSideseams.DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            ' Side front grainline three units inside the underarm; the lower end adds the
            ' CfWaistDepth setting to the hem Y plus three.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + udtSetting.CfWaistDepth + 3

            modMarkings.DrawGrainline(dpP0, dpP1)

            If udtStyle.NumFTorsoDarts > 0 Then modSheathWaistDarts.SheathFrontWaistDarts()

            ' A minidress tank dress and any type other than tank dress or 5 get the princess
            ' skirt; otherwise the side front is closed with a waist line, for type 5 only when
            ' cropped.
            Select Case giGarmentType

                Case modGarmentConstants.cTankDress
                    If udtStyle.ULength = modGarmentLengths.cMinidress Then
                        modSheathSkirts.DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
                    Else
                        modFunctionCalls.AddLineBP(WaistLeftDart, FSideWaist)
                    End If

                Case 5
                    If udtStyle.ULength = modGarmentLengths.cCropped Then
                        modFunctionCalls.AddLineBP(WaistLeftDart, FSideWaist)
                    End If

                Case Else
                    modSheathSkirts.DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
            End Select

            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            modText.DrawStyleText(dpP0, modPatternPieces.ptUFront)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            modText.DrawText(dpP0, modPatternPieces.ptUSFront)

            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then modMarkings.AddSeams(modPatternPieces.ptUFront, modLayerConstants.colUFront, True)
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then modMarkings.AddSeams(modPatternPieces.ptUSFront, modLayerConstants.colUSFront, True)

            ' Only the side front is moved by the front offset.
            modMarkings.GetSeparatePiecesFrontOffset(dpP0)
            modMarkings.SeparatePieces(modPatternPieces.ptUSFront, dpP0)

            ' The back is drawn after the front, in the style that matches the back dart setting.
            Select Case udtStyle.BDarts
                Case modBFrontDartFullness.cBArmscyePrincess
                    SheathOffShoulderArmscyePrincessBack()
                Case modBFrontDartFullness.cBShoulderPrincess
                    SheathOffShoulderPrincessBack()
                Case Else
                    modSheathsFormal.SheathOffShoulderBack()
            End Select

        Catch ex As Exception

            ' The method name from reflection is reported along with the exception.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            modErrorCodes.GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Draws the back and side back of an off-shoulder dress with a shoulder princess seam; the
    ''' neckline call supplies the neck and shoulder points and where each seam meets the neckline.
    ''' </summary>
    Friend Sub SheathOffShoulderPrincessBack()

        modMarkings.GetLayer(iLayerNum, colLayerColor, 2)

        modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetWaist(FWaist, BWaist)
        modDartCalculations.GetHip(FHip, BHip)
        BWDart = modSheathWaistDarts.GetBackDartWidth(BWaist, BHip)
        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0
        ' Shoulder darts are computed before the off-shoulder neckline call, which receives the
        ' back dart point and returns NeckPt, ShoulderPt, NeckInt1 and NeckInt2.
        modDartCalculations.CalcBackShoulderDarts()

        modNecklineShapesBack.BackPrincessOffShoulderNeckline(BUDartPoint, NeckPt, ShoulderPt, BackFinLength, NeckInt1, NeckInt2)
        ' Back underarm depth is set from the front side seam length before the armhole is
        ' computed.
        modDartCalculations.CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        modArmholeCalculations.CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        ' Back seam from its neckline crossing NeckInt1 through the dart point to the left waist
        ' leg.
        modFunctionCalls.AddLineBP(NeckInt1, BUDartPoint)
        modFunctionCalls.AddLineBP(BUDartPoint, WaistLeftDart)
        modMarkings.FilledCircleMarking(BUDartPoint)

        dpP0.X = WaistLeftDart.X - 1 / 4
        dpP0.Y = WaistLeftDart.Y
        modMarkings.DrawNotch(WaistLeftDart, dpP0)

        ' A tank dress that is not a minidress, or a cropped type 5, closes the back at the waist
        ' out to centre back.
        Select Case giGarmentType
            Case modGarmentConstants.cTankDress
                If udtStyle.ULength <> modGarmentLengths.cMinidress Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = WaistLeftDart.Y
                    modFunctionCalls.AddLineBP(WaistLeftDart, dpP0)
                End If
            Case 5
                If udtStyle.ULength = modGarmentLengths.cCropped Then
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = WaistLeftDart.Y
                    modFunctionCalls.AddLineBP(WaistLeftDart, dpP0)
                End If
        End Select

        ' Lines after index 8 belong to the side back, whose seam starts at NeckInt2.
        Call modMarkings.GetLayer(iLayerNum, colLayerColor, 8)

        modFunctionCalls.AddLineBP(ShoulderPt, NeckPt)
        modFunctionCalls.AddLineBP(NeckInt2, BUDartPoint)
        modMarkings.FilledCircleMarking(BUDartPoint)

        ' The upper armhole is a straight line here, and its length is stored as gdBArmTop.
        modFunctionCalls.AddLineBP(ShoulderPt, ArmscyeTop)
        gdBArmTop = modCalculations.LINELENGTH(ShoulderPt, ArmscyeTop)
        modArmholeCalculations.DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)

        modFunctionCalls.AddLineBP(BUDartPoint, WaistRightDart)
        modMarkings.FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistRightDart.X + 1 / 4
        dpP0.Y = WaistRightDart.Y
        modMarkings.DrawNotch(WaistRightDart, dpP0)

        modSheathSideseams.DrawSheathBackSideseam(BArmDepth, BSideWaist)

        ' Side back grainline three units inside the underarm; the lower end adds CbWaistDepth to
        ' the hem Y plus three.
        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3
        dpP1.Y = BackFinLength + udtSetting.CbWaistDepth + 3

        modMarkings.DrawGrainline(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        modText.DrawText(dpP0, modPatternPieces.ptUBack)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        modText.DrawText(dpP0, modPatternPieces.ptUSBack)

        If udtStyle.NumBTorsoDarts > 0 Then modSheathWaistDarts.SheathBackWaistDarts()

        ' A minidress tank dress and any type other than tank dress or 5 get the back skirt;
        ' otherwise the side back is closed from the right waist leg to the side waist, for type 5
        ' only when cropped.
        Select Case giGarmentType

            Case modGarmentConstants.cTankDress
                If udtStyle.ULength = modGarmentLengths.cMinidress Then
                    modSheathSkirts.DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
                Else
                    modFunctionCalls.AddLineBP(WaistRightDart, BSideWaist)
                End If

            Case 5
                If udtStyle.ULength = modGarmentLengths.cCropped Then
                    modFunctionCalls.AddLineBP(WaistRightDart, BSideWaist)
                End If

            Case Else
                modSheathSkirts.DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
        End Select

        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then modMarkings.AddSeams(modPatternPieces.ptUBack, modLayerConstants.colUBack, True)
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then modMarkings.AddSeams(modPatternPieces.ptUSBack, modLayerConstants.colUSBack, True)

        ' Side back moves by the back offset; the back goes 6 further left.
        modMarkings.GetSeparatePiecesBackOffset(dpP0)
        modMarkings.SeparatePieces(modPatternPieces.ptUSBack, dpP0)
        gdSideBackXOffset = dpP0.X   'Side Back offset

        dpP0.X = dpP0.X - 6
        modMarkings.SeparatePieces(modPatternPieces.ptUBack, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws four Victorian front pieces: centre front, front, mid side front and side front, each
    ''' from the bust point down to a flared hem. The seam lines are found by splitting the waist
    ''' and the lower armhole, and each seam's hem end is where it meets one shared hem curve; then
    ''' the back is drawn.
    ''' </summary>
    Friend Sub SheathVictorianFront()

        ' Flared side hem end: half a unit outside and one and a half units below the side waist.
        Dim FrontFinLeftWaist As modStructures.Point2d
		Dim dpArcCenter1 As modStructures.Point2d
		Dim dpArcCenter2 As modStructures.Point2d
		Dim FrontCenterBottom As modStructures.Point2d
		' Midpoint along the lower armhole arc, where the mid side front and side front seam
		' starts.
		Dim ArmscyeBottomCenter As modStructures.Point2d
		' Midpoint of the waist between the moved left waist leg and the side waist, where that
		' seam meets the waist.
		Dim LowerMidU As modStructures.Point2d
		Dim L As modStructures.Point2d
		Dim ArcIntFrontHemUL As modStructures.Point2d
		Dim FrontCenterIntBottom As modStructures.Point2d
		Dim ArcIntLHem As modStructures.Point2d
        Dim UpperLeftWaist As modStructures.Point2d

        Try

            modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            modDartCalculations.BustCupAdjustment(BustAdj)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)
            Depth = udtMeas.Cf / 3 * 2
            modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' The bodice side dart call fills both waist dart legs and the side dart points; the
            ' waist dart angle is then measured at the bust point between the legs.
            modDartCalculations.CalcBodiceSideBustDart(WaistLeftDart, WaistRightDart, SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt, dpArcCenter1, dpArcCenter2)
            WaistDartAngle = modCalculations.CalcAngle(FUDartPoint, WaistLeftDart, WaistRightDart)
            ' Half the waist dart angle is added to the side dart angle, e.g. 0.2 + 0.1 / 2 =
            ' 0.25, and the neckline and upper darts use the sum.
            SideDartAngle = SideDartAngle + WaistDartAngle / 2

            Call modMarkings.GetLayer(iLayerNum, colLayerColor, 1)
            modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, modPatternPieces.ptUFront, modLayerConstants.colUFront)
            modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)
            modArmholeCalculations.CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' CalcUpperFrontDarts receives the combined angle together with the shoulder and
            ' armhole points it works on.
            modDrawBodiceDarts.CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)

            ' The side waist moves along an arc from the left leg, curving through a point a
            ' quarter unit outside it, to the length FWaist less the distance from centre front to
            ' the right leg, e.g. 7.5 - 2.5 = 5.
            dpP1.X = WaistLeftDart.X - 1 / 4
            dpP1.Y = WaistLeftDart.Y
            LegLength = FWaist - System.Math.Abs(WaistRightDart.X)
            modFunctionCalls.LocatePtArc(WaistLeftDart, dpP1, FSideWaist, LegLength, FSideWaist)

            'Locate Front Side Hem Point
            FrontFinLeftWaist.X = FSideWaist.X - 1 / 2
            ' The side hem end sits one and a half units below the side waist.
            FrontFinLeftWaist.Y = FSideWaist.Y - 3 / 2

            ' Centre front piece: bust point up to the neckline and down in an arc to a waist
            ' point.
            modFunctionCalls.AddLineBP(FUDartPoint, gdpNeckBottom)

            ' The centre front piece meets the waist halfway between centre front (X = 0) and the
            ' right dart leg, e.g. -2.5 gives -1.25.
            FrontCenterBottom.X = WaistRightDart.X / 2
            FrontCenterBottom.Y = WaistRightDart.Y

            dpP1.X = FrontCenterBottom.X
            dpP1.Y = FrontCenterBottom.Y + 1 / 4
            modFunctionCalls.AddArcBP(FUDartPoint, dpP1, FrontCenterBottom)

            'Front Center Line Location
            modCalculations.Locate(FUDartPoint, gdpNeckBottom, 2, P0)
            ' P0 and P1 here are 2 units from the bust point toward the neck and the right leg.
            modCalculations.Locate(FUDartPoint, WaistRightDart, 2, P1)
            modMarkings.DrawDiamondMarking(FUDartPoint)
            dpP0.X = FUDartPoint.X + 1
            dpP0.Y = gdpNeckBottom.Y - 4
            gsPieceName = "Center Front"
            modText.DrawStyleText(dpP0, modPatternPieces.ptUFront)

            'Second Burgundy Line
            Call modMarkings.GetLayer(iLayerNum, colLayerColor, 3)
            LegLength = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            modCalculations.Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            modFunctionCalls.AddLineBP(NeckPt, ShoulderRight)
            modFunctionCalls.AddLineBP(gdpNeckTop, FUDartPoint)

            'Front Center Line Location
            dpP1.X = FrontCenterBottom.X
            ' The front piece repeats the centre front seam arc so the two edges match.
            dpP1.Y = FrontCenterBottom.Y + 1 / 4
            modFunctionCalls.AddArcBP(FUDartPoint, dpP1, FrontCenterBottom)

            LegLength = modCalculations.LINELENGTH(FSideWaist, FrontCenterBottom)
            ' The left waist leg moves a third of the way from the centre front waist point toward
            ' the side waist, e.g. 2 along a 6-unit waist.
            modCalculations.Locate(FrontCenterBottom, FSideWaist, LegLength / 3, WaistLeftDart)
            ' P0 is a quarter unit from the split point toward the neck, then turned by -gdRAngle,
            ' as the middle point of the arc from the shoulder split down to the moved waist leg.
            modCalculations.Locate(ShoulderRight, NeckPt, 1 / 4, P0)
            modCalculations.LinePt(ShoulderRight, P0, 1 / 4, -gdRAngle, P0)
            modFunctionCalls.AddArcBP(ShoulderRight, P0, WaistLeftDart)

            dpP0.X = WaistLeftDart.X + 1 / 4
            dpP0.Y = WaistLeftDart.Y
            modMarkings.DrawMarkings(WaistLeftDart, dpP0)
            modMarkings.DrawDiamondMarking(FUDartPoint)
            ' Front grainline one unit inside the neckline top, from just below the neck to one
            ' above the underarm.
            dpP0.X = gdpNeckTop.X - 1
            dpP0.Y = gdpNeckTop.Y - 1 / 2
            dpP1.X = gdpNeckTop.X - 1
            dpP1.Y = FArmDepth.Y + 1
            modMarkings.DrawGrainline(dpP0, dpP1)
            dpP0.X = gdpNeckTop.X - 1
            dpP0.Y = gdpNeckBottom.Y - 3
            gsPieceName = "Front"
            ' The front label is drawn into piece number 101; the other pieces use 102 and 103.
            modText.DrawText(dpP0, 101)

            ' Lines after index 7 belong to the mid side front: shoulder, the seam arc, the upper
            ' armhole and the curved seam down to the waist midpoint.
            Call modMarkings.GetLayer(iLayerNum, colLayerColor, 7)
            modFunctionCalls.AddLineBP(ShoulderPt, ShoulderRight)
            modFunctionCalls.AddArcBP(ShoulderRight, P0, WaistLeftDart)
            dpP0.X = WaistLeftDart.X - 1 / 4
            dpP0.Y = WaistLeftDart.Y
            modMarkings.DrawMarkings(WaistLeftDart, dpP0)
            modCalculations.LocateMidArc(ArmscyeBottom, LArmMid, FArmDepth, ArmscyeBottomCenter)
            modCalculations.LocateMid(WaistLeftDart, FSideWaist, LowerMidU)
            ' The seam to the waist midpoint curves through a point 1/10 outside and a quarter
            ' unit above it.
            dpP1.X = LowerMidU.X - 1 / 10
            dpP1.Y = LowerMidU.Y + 1 / 4
            modFunctionCalls.AddArcBP(ArmscyeBottomCenter, dpP1, LowerMidU)
            modMarkings.DrawTriangleMarking(LowerMidU)
            modArmholeCalculations.DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            ' P0 is placed half the lower armhole arc plus a quarter unit from the underarm; if
            ' that lands lower than the arc's midpoint, half minus a quarter is used, so the arc
            ' to ArmscyeBottom passes through P0.
            LegLength = modCalculations.LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)
            modFunctionCalls.LocatePtArc(FArmDepth, LArmMid, ArmscyeBottom, LegLength / 2 + 1 / 4, P0)
            If P0.Y < ArmscyeBottomCenter.Y Then modFunctionCalls.LocatePtArc(FArmDepth, LArmMid, ArmscyeBottom, LegLength / 2 - 1 / 4, P0)

            modFunctionCalls.AddArcBP(ArmscyeBottomCenter, P0, ArmscyeBottom)
            ' Mid side front grainline one unit beside the armhole midpoint.
            dpP0.X = ArmscyeBottomCenter.X + 1
            dpP0.Y = gdpNeckTop.Y - 1 / 2
            dpP1.X = ArmscyeBottomCenter.X + 1
            dpP1.Y = FArmDepth.Y
            modMarkings.DrawGrainline(dpP0, dpP1)

            dpP0.X = ArmscyeBottomCenter.X + 1
            dpP0.Y = gdpNeckBottom.Y - 3
            gsPieceName = "Mid Side Front"
            modText.DrawText(dpP0, 102)

            ' Lines after index 5 belong to the side front; LArmMid is reset a quarter unit right
            ' of the underarm before its part of the armhole is drawn.
            Call modMarkings.GetLayer(iLayerNum, colLayerColor, 5)
            LArmMid.X = FArmDepth.X + 1 / 4
            LArmMid.Y = FArmDepth.Y
            modFunctionCalls.AddArcBP(ArmscyeBottomCenter, LArmMid, FArmDepth)
            ' gdFArmBot is measured on the whole lower armhole, not only the side front's part.
            gdFArmBot = modCalculations.LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            dpP1.X = LowerMidU.X - 1 / 10
            dpP1.Y = LowerMidU.Y + 1 / 4
            modFunctionCalls.AddArcBP(ArmscyeBottomCenter, dpP1, LowerMidU)
            modMarkings.DrawTriangleMarking(LowerMidU)
            modCalculations.Locate(FUDartPoint, gdpNeckTop, 2, P0)
            modCalculations.Locate(FUDartPoint, WaistLeftDart, 2, P1)
            modCalculations.Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            dpP0.X = FSideWaist.X - 1 / 20
            dpP0.Y = FSideWaist.Y + 1 / 4
            modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)
            ' The straight underarm-to-side-waist length is stored for SheathVictorianBack, which
            ' places its back underarm at this distance from the side waist.
            gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist)
            modMarkings.FilledCircleMarking(FSideWaist)
            ' Side front grainline on the armhole midpoint's X, from two below it to three above
            ' the waist midpoint.
            dpP0.X = ArmscyeBottomCenter.X
            dpP0.Y = ArmscyeBottomCenter.Y - 2
            dpP1.X = ArmscyeBottomCenter.X
            dpP1.Y = LowerMidU.Y + 3
            modMarkings.DrawGrainline(dpP0, dpP1)
            dpP0.X = ArmscyeBottomCenter.X - 1
            dpP0.Y = ArmscyeBottomCenter.Y - 2
            gsPieceName = "Side Front"
            modText.DrawText(dpP0, 103)

            ' L is the centre front hem; each FindArcInt call pairs a vertical line dropped 20
            ' units from a seam's waist end with FrontFinLeftWaist, dpP1 and L, and the first
            ' returned point is that seam's hem end.
            dpP1.X = FrontFinLeftWaist.X + 1 / 4
            dpP1.Y = FrontFinLeftWaist.Y
            L.X = 0
            L.Y = FrontFinLength
            dpP0.X = FrontCenterBottom.X
            dpP0.Y = FrontCenterBottom.Y - 20
            modFunctionCalls.FindArcInt(FrontCenterBottom, dpP0, FrontFinLeftWaist, dpP1, L, ArcIntFrontHemUL, FrontCenterIntBottom, lReturnVal)
            dpP0.X = WaistLeftDart.X
            dpP0.Y = WaistLeftDart.Y - 20
            modFunctionCalls.FindArcInt(WaistLeftDart, dpP0, FrontFinLeftWaist, dpP1, L, UpperLeftWaist, FrontCenterIntBottom, lReturnVal)
            dpP0.X = LowerMidU.X
            dpP0.Y = LowerMidU.Y - 20
            modFunctionCalls.FindArcInt(LowerMidU, dpP0, FrontFinLeftWaist, dpP1, L, ArcIntLHem, FrontCenterIntBottom, lReturnVal)

            ' The centre front piece's lower part: from its waist point to the hem end and along
            ' the hem to centre front.
            Call modMarkings.GetLayer(iLayerNum, colLayerColor, 1)
            modFunctionCalls.AddLineBP(FrontCenterBottom, ArcIntFrontHemUL)
            dpP1.X = FrontCenterBottom.X
            dpP1.Y = FrontFinLength
            modFunctionCalls.AddLineBP(L, ArcIntFrontHemUL)

            ' The front piece's lower part uses the centre front waist point and the moved left
            ' leg, both down to their hem ends.
            Call modMarkings.GetLayer(iLayerNum, colLayerColor, 3)

            modFunctionCalls.AddLineBP(FrontCenterBottom, ArcIntFrontHemUL)
            modFunctionCalls.AddLineBP(WaistLeftDart, UpperLeftWaist)
            modFunctionCalls.AddLineBP(ArcIntFrontHemUL, UpperLeftWaist)

            ' Lines after index 7 give the mid side front its lower part, between the left leg and
            ' the waist midpoint.
            Call modMarkings.GetLayer(iLayerNum, colLayerColor, 7)
            modFunctionCalls.AddLineBP(WaistLeftDart, UpperLeftWaist)
            modFunctionCalls.AddLineBP(LowerMidU, ArcIntLHem)
            modFunctionCalls.AddLineBP(ArcIntLHem, UpperLeftWaist)

            ' The side front's lower part runs from the side waist to the flared hem end and from
            ' the waist midpoint down to its hem end.
            Call modMarkings.GetLayer(iLayerNum, colLayerColor, 5)
            dpP0.X = FrontFinLeftWaist.X
            dpP0.Y = FrontFinLeftWaist.Y + 1 / 4
            modFunctionCalls.AddLineBP(FSideWaist, FrontFinLeftWaist)
            modFunctionCalls.AddLineBP(LowerMidU, ArcIntLHem)
            modFunctionCalls.AddLineBP(ArcIntLHem, FrontFinLeftWaist)

            Call modMarkings.GetLayer(iLayerNum, colLayerColor, 1)
            ' Seam allowances for all four pieces only with SeamAll positive and the garment not
            ' type 5.
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(modPatternPieces.ptUFront, modLayerConstants.colUFront, True)
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(modPatternPieces.ptUCFront, modLayerConstants.colUCFront, True)
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(modPatternPieces.ptUSFront, modLayerConstants.colUSFront, True)
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then Call modMarkings.AddSeams(modPatternPieces.ptUSSFront, modLayerConstants.colUSSFront, True)

            ' The pieces move by fixed amounts, 4 units apart; the front piece stays in place.
            dpP0.X = -4
            dpP0.Y = 0
            modMarkings.SeparatePieces(modPatternPieces.ptUCFront, dpP0)

            dpP0.X = -8
            dpP0.Y = 0
            modMarkings.SeparatePieces(modPatternPieces.ptUSFront, dpP0)

            dpP0.X = -12
            dpP0.Y = 0
            modMarkings.SeparatePieces(modPatternPieces.ptUSSFront, dpP0)

            ' The back is drawn last and reads BHip and BackFinLength set above.
            SheathVictorianBack()

        Catch ex As Exception

            ' The method name from reflection is reported along with the exception.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            modErrorCodes.GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Draws four Victorian back pieces: back, centre back, mid side back and side back. It turns
    ''' the upper back about the back dart point to close the waist dart, splits the waist for the
    ''' seam lines and ends each seam on a shared flared hem curve.
    ''' </summary>
    Friend Sub SheathVictorianBack()

        Dim BackCenterIntTop As modStructures.Point2d
		Dim BackCenterTop As modStructures.Point2d
		Dim BackCenterBottom As modStructures.Point2d
		Dim BackSideSeamTop As modStructures.Point2d
		Dim BackSideSeamBottom As modStructures.Point2d
		Dim L As modStructures.Point2d
		Dim ArcIntBackCenter As modStructures.Point2d
		Dim ArcIntBackSideLine As modStructures.Point2d
        Dim BCCenterInt As modStructures.Point2d
        Dim BLine As modStructures.Point2d

        ' giBBodySide is reset to 0 before the back is built.
        giBBodySide = 0
        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetWaist(FWaist, BWaist)
		modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
		' BHip is not loaded in this routine, so the dart width and side waist use the value left
		' by SheathVictorianFront.
		BWDart = modSheathWaistDarts.GetBackDartWidth(BWaist, BHip)
		Depth = udtMeas.Cf / 3 * 2
		BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
		BSideWaist.Y = 0
		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth
		HemAllowance = udtSetting.SeamAll
		' The underarm point moves Armdrop units from the chest depth toward the side waist.
		modCalculations.Locate(BArmDepth, BSideWaist, udtSetting.Armdrop, BArmDepth)

        modNecklines.DrawNecklineBack(BackFinLength, modPatternPieces.ptUBack, modLayerConstants.colUBack)
        Call modMarkings.GetLayer(iLayerNum, colLayerColor, 2)
        ' BNeckPt sits 2 units from the back shoulder point toward the neck, the start of the back
        ' piece's shoulder.
        modCalculations.Locate(gdpBShldPt, gdpBNeckPt, 2, BNeckPt)
        ShoulderPt.X = gdpBShldPt.X
		ShoulderPt.Y = gdpBShldPt.Y
		modArmholeCalculations.CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
		WaistLeftDart.X = BUDartPoint.X - BWDart / 2
		WaistLeftDart.Y = 0
		WaistRightDart.X = BUDartPoint.X + BWDart / 2
		WaistRightDart.Y = 0
		' The back dart point is raised to the armhole top's height, and the upper back turns
		' about it.
		BUDartPoint.Y = ArmscyeTop.Y
		' The waist dart angle is measured at the raised dart point; every upper back point turns
		' by -dAngle, keeping its distance, which closes the waist dart.
		dAngle = modCalculations.CalcAngle(BUDartPoint, WaistLeftDart, WaistRightDart)
		LegLength = modCalculations.LINELENGTH(BUDartPoint, BNeckPt)
		modCalculations.LinePt(BUDartPoint, BNeckPt, LegLength, -dAngle, BNeckPt)
		LegLength = modCalculations.LINELENGTH(BUDartPoint, ShoulderPt)
		modCalculations.LinePt(BUDartPoint, ShoulderPt, LegLength, -dAngle, ShoulderPt)
		LegLength = modCalculations.LINELENGTH(BUDartPoint, UarmMid)
		modCalculations.LinePt(BUDartPoint, UarmMid, LegLength, -dAngle, UarmMid)
		LegLength = modCalculations.LINELENGTH(BUDartPoint, ArmscyeTop)
		modCalculations.LinePt(BUDartPoint, ArmscyeTop, LegLength, -dAngle, ArmscyeTop)
		LegLength = modCalculations.LINELENGTH(BUDartPoint, LArmMid)
		modCalculations.LinePt(BUDartPoint, LArmMid, LegLength, -dAngle, LArmMid)
		LegLength = modCalculations.LINELENGTH(BUDartPoint, BArmDepth)
		modCalculations.LinePt(BUDartPoint, BArmDepth, LegLength, -dAngle, BArmDepth)
		' ShoulderLeft is the midpoint of the turned shoulder, where the back and mid side back
		' split.
		modCalculations.LocateMid(BNeckPt, ShoulderPt, ShoulderLeft)
		' The side waist moves along an arc from the right leg, curving through a point a quarter
		' unit out and 1/20 up, to BWaist less the centre-back-to-left-leg distance, e.g. 7 - (20
		' - 17) = 4, and then turns with the upper back.
		dpP1.X = BSideWaist.X - 1 / 4
		dpP1.Y = BSideWaist.Y + 1 / 20
		LegLength = BWaist - (gdBodyWidth - System.Math.Abs(WaistLeftDart.X))
		modFunctionCalls.LocatePtArc(WaistRightDart, dpP1, BSideWaist, LegLength, BSideWaist)
		LegLength = modCalculations.LINELENGTH(BUDartPoint, BSideWaist)
		modCalculations.LinePt(BUDartPoint, BSideWaist, LegLength, -dAngle, BSideWaist)
		' The flared back hem end sits half a unit outside and one and a half units below the
		' turned side waist.
		BSideHem.X = BSideWaist.X + 1 / 2
		BSideHem.Y = BSideWaist.Y - 3 / 2

        ' The back neck depth is capped at 6 in the shared settings themselves, so the cap stays
        ' for later readers.
        If udtSetting.BNeckDepth > 6 Then udtSetting.BNeckDepth = 6

		' Centre back height below the neck, e.g. Cb 16 and neck depth 1 give 15.
		Cb = udtMeas.Cb - udtSetting.BNeckDepth
		'Center Back Line
        Call modMarkings.GetLayer(iLayerNum, colLayerColor, 2)

		' A vertical line half the torso dart position plus one unit from centre back is crossed
		' with the curve through the centre back top, a point half a unit in, and BNeckPt; the
		' first point returned, BCCenterInt, starts the centre back piece's side edge.
		dpP0.X = -gdBodyWidth
		dpP0.Y = Cb
		dpP1.X = -(gdBodyWidth - 1 / 2)
		dpP1.Y = Cb
		P0.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition / 2 - 1)
		P0.Y = 0
		P1.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition / 2 - 1)
		P1.Y = BUDartPoint.Y + 5
        modFunctionCalls.FindArcInt(P0, P1, dpP0, dpP1, BNeckPt, BCCenterInt, ArcIntBackCenter, lReturnVal)
		' ArcIntBackCenter is placed a quarter unit beyond BCCenterInt along that curve; if it
		' lands nearer centre back, it is measured again the other way with a negative length.
		LegLength = modCalculations.LENGTHOFARC(dpP0, dpP1, BCCenterInt)
		modFunctionCalls.LocatePtArc(dpP0, dpP1, BNeckPt, LegLength + 1 / 4, ArcIntBackCenter)
		If ArcIntBackCenter.X < BCCenterInt.X Then modFunctionCalls.LocatePtArc(BNeckPt, dpP1, dpP0, -(LegLength + 1 / 4), ArcIntBackCenter)

		' Centre back neck curve from centre back to the crossing.
		modFunctionCalls.AddArcBP(dpP0, dpP1, BCCenterInt)
		'Back Center Marking
		BackCenterTop.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition / 2)
		' The centre back piece meets the waist half the torso dart position from centre back.
		BackCenterTop.Y = WaistLeftDart.Y
		dpP1.X = BackCenterTop.X
		dpP1.Y = BackCenterTop.Y + 1 / 4
        modFunctionCalls.AddArcBP(BCCenterInt, dpP1, BackCenterTop)
		modMarkings.DrawDiamondMarking(BackCenterTop)
		' The centre back label goes into piece number 104; the others use 105 to 107.
		dpP0.X = -(gdBodyWidth - 1 / 2)
		dpP0.Y = BCCenterInt.Y - 2
		gsPieceName = "Center Back"
		modText.DrawText(dpP0, 104)
		' Lines after index 4 belong to the back piece: its edge shared with the centre back, the
		' turned shoulder half and the neck curve.
		Call modMarkings.GetLayer(iLayerNum, colLayerColor, 4)
		dpP1.X = BackCenterTop.X
		dpP1.Y = BackCenterTop.Y + 1 / 4
		modFunctionCalls.AddArcBP(BCCenterInt, dpP1, BackCenterTop)
		modMarkings.DrawDiamondMarking(BackCenterTop)
		modFunctionCalls.AddLineBP(BNeckPt, ShoulderLeft)
		modFunctionCalls.AddArcBP(BCCenterInt, ArcIntBackCenter, BNeckPt)
		' BLine is the midpoint of the waist between centre back and the side waist, where the
		' back and mid side back seam lands.
		dpP0.X = -gdBodyWidth
		dpP0.Y = BSideWaist.Y
        modCalculations.LocateMid(dpP0, BSideWaist, BLine)
		dpP1.X = BLine.X
		dpP1.Y = BLine.Y + 1 / 4
		modFunctionCalls.AddArcBP(ShoulderLeft, dpP1, BLine)
		modMarkings.CircleMarking(BLine)
		' Back grainline a quarter unit beside the crossing, down to three units above the
		' underarm.
		dpP0.X = BCCenterInt.X + 1 / 4
		dpP0.Y = BCCenterInt.Y - 1 / 2
		dpP1.X = BCCenterInt.X + 1 / 4
		dpP1.Y = BArmDepth.Y - 3
		modMarkings.DrawGrainline(dpP0, dpP1)
		dpP0.X = BCCenterInt.X + 1 / 2
		dpP0.Y = BCCenterInt.Y - 2
		gsPieceName = "Back"
		modText.DrawText(dpP0, 107)
        ' Lines after index 8 belong to the mid side back; gdBArmTop is the upper armhole arc from
        ' the turned shoulder to the armhole top.
        Call modMarkings.GetLayer(iLayerNum, colLayerColor, 8)
        modFunctionCalls.AddLineBP(ShoulderPt, ShoulderLeft)
		modFunctionCalls.AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
		gdBArmTop = modCalculations.LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
		dpP1.X = BLine.X
		dpP1.Y = BLine.Y + 1 / 4
		modFunctionCalls.AddArcBP(ShoulderLeft, dpP1, BLine)
		modMarkings.CircleMarking(BLine)
		' The mid side back and side back seam meets the waist halfway between BLine and the side
		' waist.
		modCalculations.LocateMid(BLine, BSideWaist, BackSideSeamBottom)
		dpP1.X = BackSideSeamBottom.X
		dpP1.Y = BackSideSeamBottom.Y + 1 / 4
        modFunctionCalls.AddArcBP(ArmscyeTop, dpP1, BackSideSeamBottom)
		modMarkings.RectangleMarking(BackSideSeamBottom)
		dpP0.X = BLine.X + 2
		dpP0.Y = BCCenterInt.Y - 1 / 2
		dpP1.X = BLine.X + 2
		dpP1.Y = BArmDepth.Y - 3
		modMarkings.DrawGrainline(dpP0, dpP1)
		dpP0.X = BLine.X + 1 / 2 + 1
		dpP0.Y = BCCenterInt.Y - 1 / 2
		gsPieceName = "Mide Side Back"
		modText.DrawText(dpP0, 105)
		' Lines after index 6 belong to the side back; its underarm is reset to gdFSideseamLength
		' from the side waist, so both side seams are the same length.
		Call modMarkings.GetLayer(iLayerNum, colLayerColor, 6)
		modCalculations.Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
		modFunctionCalls.AddArcBP(ArmscyeTop, LArmMid, BArmDepth)
		' gdBArmBot plus gdBArmTop gives the full back armhole length gdBArmLength.
		gdBArmBot = modCalculations.LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
		gdBArmLength = gdBArmTop + gdBArmBot
		dpP1.X = BackSideSeamBottom.X
		dpP1.Y = BackSideSeamBottom.Y + 1 / 4
        modFunctionCalls.AddArcBP(ArmscyeTop, dpP1, BackSideSeamBottom)
		modMarkings.RectangleMarking(BackSideSeamBottom)
		modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)
		' The final side waist is stored in gdpBSideWaist.
		gdpBSideWaist.X = BSideWaist.X
		gdpBSideWaist.Y = BSideWaist.Y
		dpP0.X = BArmDepth.X - 2
		dpP0.Y = BCCenterInt.Y - 3
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = BArmDepth.Y - 5
		modMarkings.DrawGrainline(dpP0, dpP1)
		dpP0.X = BArmDepth.X - 2 - 1 / 4
		dpP0.Y = BArmDepth.Y
		gsPieceName = "Side Back"
		modText.DrawText(dpP0, 106)
		' As on the front, each FindArcInt call pairs a vertical line dropped 20 units from a
		' seam's waist end with BSideHem, a point a quarter unit inside it, and the centre back
		' hem point.
		dpP1.X = BSideHem.X - 1 / 4
		dpP1.Y = BSideHem.Y
		BackCenterBottom.X = -gdBodyWidth
		BackCenterBottom.Y = BackFinLength
		dpP0.X = BackCenterTop.X
		dpP0.Y = BackCenterTop.Y - 20
        modFunctionCalls.FindArcInt(BackCenterTop, dpP0, BSideHem, dpP1, BackCenterBottom, ArcIntBackSideLine, BackSideSeamTop, lReturnVal)
		dpP0.X = BLine.X
		dpP0.Y = BLine.Y - 20
		modFunctionCalls.FindArcInt(BLine, dpP0, BSideHem, dpP1, BackCenterBottom, BackCenterIntTop, BackSideSeamTop, lReturnVal)
		dpP0.X = BackSideSeamBottom.X
		dpP0.Y = BackSideSeamBottom.Y - 20
		modFunctionCalls.FindArcInt(BackSideSeamBottom, dpP0, BSideHem, dpP1, BackCenterBottom, L, BackSideSeamTop, lReturnVal)

        ' The centre back piece's lower part runs from its waist point to its hem end and along
        ' the hem to centre back.
        Call modMarkings.GetLayer(iLayerNum, colLayerColor, 2)
        modFunctionCalls.AddLineBP(BackCenterTop, ArcIntBackSideLine)
		dpP1.X = BackCenterTop.X
		dpP1.Y = BackFinLength
		modFunctionCalls.AddLineBP(BackCenterBottom, ArcIntBackSideLine)

		' The back piece's lower part runs between the centre back waist point and BLine down to
		' their hem ends.
		Call modMarkings.GetLayer(iLayerNum, colLayerColor, 4)

		modFunctionCalls.AddLineBP(BackCenterTop, ArcIntBackSideLine)
		modFunctionCalls.AddLineBP(BLine, BackCenterIntTop)
		modFunctionCalls.AddLineBP(ArcIntBackSideLine, BackCenterIntTop)

		' The mid side back's lower part runs between BLine and the side seam bottom down to their
		' hem ends.
		Call modMarkings.GetLayer(iLayerNum, colLayerColor, 8)

		modFunctionCalls.AddLineBP(BLine, BackCenterIntTop)
		modFunctionCalls.AddLineBP(BackSideSeamBottom, L)
        modFunctionCalls.AddLineBP(L, BackCenterIntTop)

		' The side back's lower part runs from the side waist to the flared hem end and from the
		' seam bottom down to its hem end.
		Call modMarkings.GetLayer(iLayerNum, colLayerColor, 6)
		dpP0.X = BSideHem.X
		dpP0.Y = BSideHem.Y + 1 / 4
		modFunctionCalls.AddLineBP(BSideWaist, BSideHem)
		modMarkings.FilledCircleMarking(BSideWaist)
		modFunctionCalls.AddLineBP(BackSideSeamBottom, L)
		modFunctionCalls.AddLineBP(L, BSideHem)

        Call modMarkings.GetLayer(iLayerNum, colLayerColor, 2)
        ' Seam allowances for all four pieces only with SeamAll positive and the garment not type
        ' 5.
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then modMarkings.AddSeams(modPatternPieces.ptUBack, modLayerConstants.colUBack, True)
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then modMarkings.AddSeams(modPatternPieces.ptUCBack, modLayerConstants.colUCBack, True)
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then modMarkings.AddSeams(modPatternPieces.ptUSBack, modLayerConstants.colUSBack, True)
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then modMarkings.AddSeams(modPatternPieces.ptUSSBack, modLayerConstants.colUSSBack, True)

        ' The back pieces move by fixed amounts from -28 to -16, 4 units apart.
        dpP0.X = -28
        dpP0.Y = 0
        modMarkings.SeparatePieces(modPatternPieces.ptUBack, dpP0)
        dpP0.X = -24
        dpP0.Y = 0
        modMarkings.SeparatePieces(modPatternPieces.ptUCBack, dpP0)
        dpP0.X = -20
        dpP0.Y = 0
        modMarkings.SeparatePieces(modPatternPieces.ptUSBack, dpP0)
        dpP0.X = -16
        dpP0.Y = 0
        modMarkings.SeparatePieces(modPatternPieces.ptUSSBack, dpP0)

    End Sub

End Module
