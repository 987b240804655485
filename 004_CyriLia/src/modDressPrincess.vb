' Drafts the princess-seam dress pieces and a sports bra on the CAD drawing, with one Friend Sub
' for each front or back of each style. Every routine follows the same path: it reads measurements
' from udtMeas, udtSetting and udtStyle, gets key points from helper calls that leave results in
' gdp globals, draws the centre piece on one layer and the side piece on the next, then adds seams
' and moves pieces apart. The module-level points are shared scratch that each routine overwrites,
' so they must be set in the order shown. Front routines publish gdFSideseamLength, gdpFSideWaist
' and gdFShLth, and several back routines read gdFSideseamLength, so a front is expected to be
' drafted before its back.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module modDressPrincess
	''' <summary>
	''' Centre-front start point for the bandeau front's alternate centre front and the sports bra
	''' closure line; each of those routines sets it before use.
	''' </summary>
	Private CfNeckPt As modStructures.Point2d
	''' <summary>
	''' Centre-back start point passed to DrawAlternateCenterBack; wherever it is set, its X is
	''' -gdBodyWidth, which puts it on the centre back line.
	''' </summary>
	Private CbNeckPt As modStructures.Point2d
	''' <summary>
	''' End of the halter strap, placed 1.5 from the front neck point toward the shoulder point.
	''' </summary>
	Private NewShoulder As modStructures.Point2d
	''' <summary>
	''' Front extension filled by GetExtensions and passed to DrawAlternateCenterFront in the
	''' bandeau front.
	''' </summary>
	Private FExtension As Double
	Private FSideHem As modStructures.Point2d
	Private BSideHem As modStructures.Point2d
	Private BArmscyeTop As modStructures.Point2d
	Private BLDartPoint As modStructures.Point2d
	Private FUDartPoint As modStructures.Point2d
	Private BArmDepth As modStructures.Point2d
	Private NeckInt1 As modStructures.Point2d
	Private NeckInt2 As modStructures.Point2d
	''' <summary>
	''' Status argument filled by FindArcInt in the halter front.
	''' </summary>
	Private lReturnVal As Long
	''' <summary>
	''' Back finished length from GetDressWaistLength; back grainline ends and the sports bra back's
	''' lower edge are measured from it, and the panel back subtracts Blousing from it.
	''' </summary>
	Private BackFinLength As Double
	''' <summary>
	''' Back upper dart point from GetBackDartPoint; the back princess seams meet here, and the Side
	''' Back label is placed from it.
	''' </summary>
	Private BUDartPoint As modStructures.Point2d
	Private UarmMid As modStructures.Point2d
	Private ArmscyeTop As modStructures.Point2d
	Private FSideHip As modStructures.Point2d
	Private BNeckPt As modStructures.Point2d
	''' <summary>
	''' Angle passed to LinePt when front armhole and shoulder points are turned about FUDartPoint.
	''' It is zero in the shoulder, armscye and neckline fronts, and comes from CalcAngle in the
	''' bandeau and halter fronts.
	''' </summary>
	Private SideDartAngle As Double
	
	''' <summary>
	''' Front underarm point at the top of the side seam. Where it is computed here, its Y is Depth
	''' plus twice BustAdj less Armdrop, so Cb 16, BustAdj 0.5 and Armdrop 1 give 8 + 1 - 1 = 8.
	''' </summary>
	Private FArmDepth As modStructures.Point2d
	Private ArmscyeBottom As modStructures.Point2d
	Private ShoulderLeft As modStructures.Point2d
	Private ShoulderRight As modStructures.Point2d
	Private NeckPt As modStructures.Point2d
	Private ShoulderPt As modStructures.Point2d
	Private WaistRightDart As modStructures.Point2d
	Private WaistLeftDart As modStructures.Point2d
	Private LArmMid As modStructures.Point2d
	Private SideTop As modStructures.Point2d
	Private SideBottom As modStructures.Point2d
	Private BSideWaist As modStructures.Point2d
	Private SideDartCenter As modStructures.Point2d
	Private SideDartPt As modStructures.Point2d
	''' <summary>
	''' Front dart width from GetFrontDartWidth; only the bandeau front sets it.
	''' </summary>
	Private FWDart As Double
	Private FHip As Double
	Private BHip As Double
	''' <summary>
	''' Scratch points reused for grainline ends, label positions, arc middle points and separation
	''' offsets; each use sets them just before the call that reads them.
	''' </summary>
	Private dpP0 As modStructures.Point2d
	Private dpP1 As modStructures.Point2d
	Private dpP2 As modStructures.Point2d
	Private FChest As Double
	''' <summary>
	''' Filled by GetDressWaistLength; the shoulder, armscye, neckline and sports bra fronts then
	''' replace it with udtSetting.SeamAll before passing it on.
	''' </summary>
	Private HemAllowance As Double
	''' <summary>
	''' Half of udtMeas.Cb; the base height for arm depth and the Y of most Back labels.
	''' </summary>
	Private Depth As Double
	Private BChest As Double
	Private FWaist As Double
	Private BWaist As Double
	Private FSideWaist As modStructures.Point2d
	''' <summary>
	''' Scratch distance. It usually holds the current distance from FUDartPoint to the point about
	''' to be passed to LinePt, or half the shoulder length plus ShoulderDartPos.
	''' </summary>
	Private LegLength As Double
	''' <summary>
	''' P0 to P2 hold dart mark positions 2 and 1.75 from the dart point; the P1 left by the last
	''' marking step is what EmpirePrincessFrontWaistline receives.
	''' </summary>
	Private P0 As modStructures.Point2d
	Private P1 As modStructures.Point2d
	Private P2 As modStructures.Point2d
	Private P3 As modStructures.Point2d
	Private P4 As modStructures.Point2d
	Private P5 As modStructures.Point2d
	''' <summary>
	''' Front finished length: set by GetDressWaistLength, refreshed by GetEmpireFinLength, reduced
	''' by Blousing in the panel back, and replaced by BustRadius less UFDartLength in the sports
	''' bra.
	''' </summary>
	Private FrontFinLength As Double
	Private SideFUDartPoint As modStructures.Point2d
	Private SideBUDartPoint As modStructures.Point2d
	Private SideWaistRightDart As modStructures.Point2d
	Private SideWaistLeftDart As modStructures.Point2d
	Private Int1 As modStructures.Point2d
	''' <summary>
	''' Back waist dart amount: a quarter of GetBackDartWidth in the panel back, and the full width
	''' in the off-shoulder back.
	''' </summary>
	Private BWDart As Double
	''' <summary>
	''' Result of BustCupAdjustment; the fronts add twice this value to the arm depth height.
	''' </summary>
	Private BustAdj As Double
	
	' Draw the front of the Shoulder Princess Dress
	Friend Sub DressShoulderPrincessFront()
		
		' Any exception is passed to GeneralError with this method's name, and the routine then
		' ends without adding seams or separating pieces.
		Try
		
		'Set the layer
		gActiveCAD.SetLayer(-1, 100)
		' Everything drawn until the switch to layer 102 belongs to the centre Front piece.
		gActiveCAD.SetColor(- 1, colUFront)
		
		' The lengths are read first because CalcEmpireFrontDarts needs FrontFinLength; the
		' HemAllowance from this call is overwritten a few lines on.
		Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
		' FUDartPoint is the apex that every princess line and turned point refers to; dpP0 only
		' receives the helper's second output here and is reused later.
		Call GetFrontDartPoint(FUDartPoint, dpP0)
		Call BustCupAdjustment(BustAdj)
		
		'Get the Chest, Waist, and Hip circumference
		Call GetChest(FChest, BChest)
		Call GetWaist(FWaist, BWaist)
		Call GetHip(FHip, BHip)
		' FSideWaist from this call ends the side seam unless CalcEmpireFrontDarts or the WaistFit
		' rule below changes it.
		Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
		
		HemAllowance = udtSetting.SeamAll
		Depth = udtMeas.Cb / 2
		' The bust adjustment goes into the arm depth, as on the plain front: no side dart turns.
		SideDartAngle = 0
		
		FArmDepth.X = - FChest
		' Arm depth sits at half the back length, raised by twice the bust adjustment and lowered
		' by Armdrop: Cb 16, BustAdj 0.25 and Armdrop 0.5 give 8 + 0.5 - 0.5 = 8.
		FArmDepth.Y = Depth + (BustAdj * 2) - udtSetting.Armdrop
		
		' The waist dart legs are then read from gdpEmpireFRDart and gdpEmpireFLDart, so they are
		' copied straight after this call.
		Call CalcEmpireFrontDarts(FArmDepth, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

		
		WaistRightDart.X = gdpEmpireFRDart.X
		WaistRightDart.Y = gdpEmpireFRDart.Y
		WaistLeftDart.X = gdpEmpireFLDart.X
		WaistLeftDart.Y = gdpEmpireFLDart.Y
		
		' Re-read after the dart calculation, so the neckline and grainline use the empire
		' finished length rather than the one from GetDressWaistLength.
		Call GetEmpireFinLength(FrontFinLength, BackFinLength)
		
		' The neck and shoulder points are read from gdpFNeckPt and gdpFShldPt only after this
		' call, so they match the neckline it draws.
		Call DrawNecklineFront(0, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)
		
		NeckPt.X = gdpFNeckPt.X
		NeckPt.Y = gdpFNeckPt.Y
		ShoulderPt.X = gdpFShldPt.X
		ShoulderPt.Y = gdpFShldPt.Y
		
		' When a shoulder length is set, the shoulder end first drops 0.25, then the Locate below
		' pushes it that length further along the shoulder.
		If udtSetting.ShoulderLength > 0 Then
			ShoulderPt.Y = gdpFShldPt.Y + 0.25
		End If
		
		' The negative distance makes Locate step from ShoulderPt away from NeckPt, which
		' lengthens the shoulder by udtSetting.ShoulderLength.
		Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
		
		' The shoulder length is published through gdFShLth after the extension, for use by other
		' pieces.
		gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
		
		UarmMid.X = ShoulderPt.X + 0.125
		UarmMid.Y = ShoulderPt.Y - 0.75
		ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
		' The armhole guide sits midway between the shoulder and arm depth heights, shifted by
		' FChestLevel: shoulder Y 16 and arm depth Y 8 give 16 - 4 = 12.
		ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
		LArmMid.X = ArmscyeTop.X
		LArmMid.Y = ArmscyeTop.Y - 0.25
		
		LegLength = LINELENGTH(NeckPt, ShoulderPt)
		' The princess line meets the shoulder at its midpoint plus ShoulderDartPos: a shoulder 5
		' long with ShoulderDartPos 0.5 puts ShoulderRight 3 from the neck point.
		LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
		Call Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
		
		LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
		' Each LinePt call gets the point's own distance from FUDartPoint and SideDartAngle; the
		' result for the armhole top goes into ArmscyeBottom.
		Call LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
		LegLength = LINELENGTH(FUDartPoint, LArmMid)
		Call LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
		LegLength = LINELENGTH(FUDartPoint, FArmDepth)
		Call LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
		
		' Both armhole guide points are made the same point, so the two pieces' armhole lines
		' share one spot.
		ArmscyeTop.X = ArmscyeBottom.X
		ArmscyeTop.Y = ArmscyeBottom.Y
		
		LegLength = LINELENGTH(FUDartPoint, UarmMid)
		Call LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
		
		LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
		Call LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
		
		LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
		' ShoulderLeft is the turned copy of ShoulderRight and gives the side front its own end on
		' the shoulder.
		Call LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
		
		' Centre front piece: the shoulder from the neck point to the princess line, then the
		' princess seam down to the dart point.
		Call AddLineBP(NeckPt, ShoulderRight)
		Call AddLineBP(ShoulderRight, FUDartPoint)
		' Matching marks 2 from the dart point, one along the upper seam and one along the right
		' waist dart leg.
		Call Locate(FUDartPoint, ShoulderRight, 2, P0)
		Call Locate(FUDartPoint, WaistRightDart, 2, P1)
		Call FilledRectangleMarking(P0)
		Call FilledRectangleMarking(P1)
		
		' From here on, lines belong to the Side Front piece.
		gActiveCAD.SetLayer(-1, 102)
		gActiveCAD.SetColor(- 1, colUSFront)
		
		Call AddLineBP(ShoulderLeft, ShoulderPt)
		' The side front carries the rest of the shoulder and the armhole drawn through the turned
		' points.
		Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)
		
		Call Locate(FUDartPoint, ShoulderLeft, 2, P0)
		Call Locate(FUDartPoint, WaistLeftDart, 2, P1)
		Call Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
		Call FilledRectangleMarking(P0)
		Call FilledRectangleMarking(P1)
		Call AddLineBP(ShoulderLeft, P0)
		' The side front seam runs straight to P0, then curves through P2, 1.75 from the dart
		' point, to P1 on the left waist dart leg.
		Call AddArcBP(P0, P2, P1)
		Call FilledRectangleMarking(P0)
		Call FilledRectangleMarking(P1)
		
		' WaistFit 3 gives the side waist the arm depth X, which makes the side seam vertical; the
		' result is published in gdpFSideWaist.
		If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
        gdpFSideWaist.X = FSideWaist.X
        gdpFSideWaist.Y = FSideWaist.Y
		
		' ULength 2 ends the side seam at the empire side waist; any other value ends it at
		' FSideWaist. gdFSideseamLength is measured to FSideWaist in both cases, and back routines
		' read it.
		Select Case udtStyle.ULength
			Case 2
                Call AddLineBP(FArmDepth, gdpEmpireFSideWaist)
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            Case Else
                Call AddLineBP(FArmDepth, FSideWaist)
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
        End Select
		
		' Both grainline ends share one X, 3 from arm depth, so the grainline is vertical and runs
		' from arm depth to 3 past the finished length.
		dpP0.X = FArmDepth.X + 3
		dpP0.Y = FArmDepth.Y
		dpP1.X = FArmDepth.X + 3
		dpP1.Y = FrontFinLength + 3
		Call DrawGrainline(dpP0, dpP1)
		
		' P1 still holds the left dart mark set above.
		Call EmpirePrincessFrontWaistline(P1, FUDartPoint)
		
		dpP0.X = ShoulderRight.X + 2
		dpP0.Y = FArmDepth.Y - 1
		' gsPieceName is a global read by the text call, so it is set right before each call.
		gsPieceName = "Front"
		Call DrawStyleText(dpP0, 100)
		
		dpP0.X = FArmDepth.X + 4
		dpP0.Y = FArmDepth.Y - 1
		gsPieceName = "Side Front"
		Call DrawText(dpP0, 102)
		
		' Seam allowance is added only when SeamAll is positive, each time with the layer and
		' colour the piece was drawn with.
		If udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)
		If udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)
		
		' Only the side front is moved, by the offset the helper returns; the centre front stays
		' where it was drafted.
		Call GetSeparatePiecesFrontOffset(dpP0)
		Call SeparatePieces(102, dpP0)
		
		Catch ex As Exception
		Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
		End Try
		
	End Sub
	' Draw the back pattern for the Princess Style Dress
	Friend Sub DressShoulderPrincessBack()

        ' The back goes on layer 104 and the side back on 105; this routine has no Try block, so
        ' exceptions go to the caller.
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(- 1, colUBack)
		
		Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
		Call GetBackDartPoint(BUDartPoint, BLDartPoint)
		
		Call GetChest(FChest, BChest)
		Call GetWaist(FWaist, BWaist)
		Call GetHip(FHip, BHip)
		Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
		
		' The back has no bust adjustment: arm depth is half of Cb less Armdrop.
		Depth = udtMeas.Cb / 2
		
		' Back X is measured from centre back at -gdBodyWidth: gdBodyWidth 18 and BChest 9 give
		' BArmDepth.X -9, which is 9 out from centre back.
		BArmDepth.X = - (gdBodyWidth - BChest)
		BArmDepth.Y = Depth - udtSetting.Armdrop
		Call CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
		Call DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)
		' CalcBackShoulderDarts runs before gdpBShoulderDtPt, gdpLeftBackDt and gdpRightBackDt are
		' read below.
		Call CalcBackShoulderDarts()
		
		ShoulderPt.X = gdpBShldPt.X
		ShoulderPt.Y = gdpBShldPt.Y
		NeckPt.X = gdpBNeckPt.X
		NeckPt.Y = gdpBNeckPt.Y
		UarmMid.X = ShoulderPt.X - 0.125
		UarmMid.Y = ShoulderPt.Y - 0.75
		ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
		' Same midway rule as the front, with BChestWidth added rather than subtracted because the
		' back extends toward positive X from its centre line.
		ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
		LArmMid.X = ArmscyeTop.X
		LArmMid.Y = ArmscyeTop.Y - 0.25
		
		' Draw the neck darts
		' Left Dart
		Call AddLineBP(gdpBNeckPt, gdpLeftBackDt)
		' Back piece: the dart leg from the shoulder dart point, then the curved princess seam to
		' BUDartPoint through a point 0.25 off it in Y.
		Call AddLineBP(gdpBShoulderDtPt, gdpLeftBackDt)
		dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        Call AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)

		' Mark the dart point
		Call FilledCircleMarking(BUDartPoint)

        gActiveCAD.SetLayer(- 1, 105)
        gActiveCAD.SetColor(- 1, colUSBack)
		
        ' Side back: the other shoulder dart leg, the shoulder out to ShoulderPt, and the armhole.
        Call AddLineBP(gdpBShoulderDtPt, gdpRightBackDt)
        Call AddLineBP(ShoulderPt, gdpRightBackDt)
        Call DrawBackArmhole(gdpBNeckPt, ShoulderPt, BArmDepth)
		dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        ' The same arc is drawn again on layer 105, so both pieces carry the shared princess seam.
        Call AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
		
		Call FilledCircleMarking(BUDartPoint)
		
		Select Case udtStyle.ULength
			Case 2
                ' ULength 2 uses the empire side waist; unlike the front, no side seam length is
                ' recorded here.
                Call AddLineBP(BArmDepth, gdpEmpireBSideWaist)
            Case Else
                Call AddLineBP(BArmDepth, BSideWaist)
        End Select
		
		' The back grainline sits 3 toward centre back from arm depth.
		dpP0.X = BArmDepth.X - 3
		dpP0.Y = BArmDepth.Y
		dpP1.X = BArmDepth.X - 3
		dpP1.Y = BackFinLength + 3
		Call DrawGrainline(dpP0, dpP1)
		Call EmpirePrincessBackWaistline()
		
		' The Back label sits 1 in from centre back, at Depth.
		dpP0.X = - (gdBodyWidth - 1)
		dpP0.Y = Depth
		gsPieceName = "Back"
		Call DrawText(dpP0, 104)
		
		dpP0.X = BUDartPoint.X + 2
		dpP0.Y = BUDartPoint.Y + 1
		gsPieceName = "Side Back"
		Call DrawText(dpP0, 105)
		
		If udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)
		If udtSetting.SeamAll > 0 Then Call AddSeams(105, colUSBack, True)
		
		' The side back is moved by the helper's offset, and that X is kept in gdSideBackXOffset;
		' the back goes 3 further toward negative X, and its X is kept in gdBackXOffset.
		Call GetSeparatePiecesBackOffset(dpP0)
		Call SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        Call SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
		
	End Sub
    ' Draw the front of the Armscye Princess Dress
    Friend Sub DressArmscyePrincessFront()

        ' Same flow as the shoulder princess front, but the princess line leaves the armhole, so
        ' ArmscyeTop and ArmscyeBottom stay separate points, one for each piece.
        Try

        'Set the layer
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(- 1, colUFront)

        Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
        Call BustCupAdjustment(BustAdj)
        Call GetFrontDartPoint(FUDartPoint, dpP0)

        'Get the Chest, Waist, and Hip circumference
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

        HemAllowance = udtSetting.SeamAll
        Depth = udtMeas.Cb / 2
        ' The bust adjustment goes into the arm depth, as on the plain front: no side dart turns.
        SideDartAngle = 0

        FArmDepth.X = - FChest
        FArmDepth.Y = Depth + (BustAdj * 2) - udtSetting.Armdrop


        Call CalcEmpireFrontDarts(FArmDepth, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

        WaistRightDart.X = gdpEmpireFRDart.X
        WaistRightDart.Y = gdpEmpireFRDart.Y
        WaistLeftDart.X = gdpEmpireFLDart.X
        WaistLeftDart.Y = gdpEmpireFLDart.Y


        Call GetEmpireFinLength(FrontFinLength, BackFinLength)

        ' The neck and shoulder points are read from the globals only after this call.
        Call DrawNecklineFront(0, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)

        NeckPt.X = gdpFNeckPt.X
        NeckPt.Y = gdpFNeckPt.Y
        ShoulderPt.X = gdpFShldPt.X
        ShoulderPt.Y = gdpFShldPt.Y

        If udtSetting.ShoulderLength > 0 Then
            ShoulderPt.Y = gdpFShldPt.Y + 0.25
        End If

        ' Same shoulder extension rule as the shoulder princess front: a positive ShoulderLength
        ' first drops the end by 0.25.
        Call Locate(ShoulderPt, NeckPt, - udtSetting.ShoulderLength, ShoulderPt)
        gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

        UarmMid.X = ShoulderPt.X + 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        LegLength = LINELENGTH(NeckPt, ShoulderPt)
        LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos

        Call Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
        LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
        ' ArmscyeTop stays in place for the centre front; its turned copy, ArmscyeBottom, becomes
        ' where the side front's armhole starts.
        Call LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
        LegLength = LINELENGTH(FUDartPoint, LArmMid)
        Call LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
        LegLength = LINELENGTH(FUDartPoint, FArmDepth)
        Call LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

        ' The centre front gets the whole shoulder; no princess line leaves the shoulder in this
        ' style.
        Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

        ' The upper armhole ends at ArmscyeTop, where the centre front princess seam begins.
        Call DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)

        Call AddLineBP(ArmscyeTop, FUDartPoint)
        Call Locate(FUDartPoint, ArmscyeTop, 2, P0)
        Call Locate(FUDartPoint, WaistRightDart, 2, P1)
        Call FilledRectangleMarking(P0)
        Call FilledRectangleMarking(P1)

        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(- 1, colUSFront)

        ' Side front: the lower armhole from ArmscyeBottom to arm depth, and its princess seam
        ' starting from ArmscyeBottom.
        Call DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth)
        Call Locate(FUDartPoint, ArmscyeBottom, 2, P0)
        Call Locate(FUDartPoint, WaistLeftDart, 2, P1)
        Call Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
        Call FilledRectangleMarking(P0)
        Call FilledRectangleMarking(P1)
        Call AddLineBP(ArmscyeBottom, P0)
        Call AddArcBP(P0, P2, P1)
        Call FilledRectangleMarking(P0)
        Call FilledRectangleMarking(P1)

        ' This early value is overwritten in the Select below, after the WaistFit rule may have
        ' moved FSideWaist.
        gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

        dpP0.X = FArmDepth.X + 3
        dpP0.Y = FArmDepth.Y
        dpP1.X = FArmDepth.X + 3
        dpP1.Y = FrontFinLength + 3
        Call DrawGrainline(dpP0, dpP1)

        ' This runs after the grainline but before the side seam, so the seam and
        ' gdFSideseamLength use the adjusted point.
        If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
        gdpFSideWaist.X = FSideWaist.X
        gdpFSideWaist.Y = FSideWaist.Y

        Select Case udtStyle.ULength
            Case 2
                Call AddLineBP(FArmDepth, gdpEmpireFSideWaist)
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            Case Else
                Call AddLineBP(FArmDepth, FSideWaist)
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
        End Select

        ' P1 is the left dart mark placed 2 along WaistLeftDart above.
        Call EmpirePrincessFrontWaistline(P1, FUDartPoint)

        dpP0.X = ShoulderRight.X + 2
        dpP0.Y = FArmDepth.Y - 1
        gsPieceName = "Front"
        Call DrawStyleText(dpP0, 100)

        dpP0.X = FArmDepth.X + 4
        dpP0.Y = FArmDepth.Y - 1
        gsPieceName = "Side Front"
        Call DrawText(dpP0, 102)


        If udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)

        Call GetSeparatePiecesFrontOffset(dpP0)
        Call SeparatePieces(102, dpP0)


        Catch ex As Exception
        Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ' Draw the back pattern for the Princess Style Dress
    Friend Sub DressArmscyePrincessBack()

        ' Drafted like the shoulder princess back, but the princess seam starts at the armhole and
        ' the shoulder is drawn whole.
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(- 1, colUBack)

        Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)

        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb / 2

        BArmDepth.X = - (gdBodyWidth - BChest)
        BArmDepth.Y = Depth - udtSetting.Armdrop

        Call CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        Call DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y

        ' The whole back shoulder goes on the centre back piece.
        Call DrawBackShoulderLine(NeckPt, ShoulderPt)

        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        ' The upper armhole ends at ArmscyeTop, which both back pieces use as the upper end of the
        ' princess seam.
        Call DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)

        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        ' Curved seam from ArmscyeTop to BUDartPoint through a point 0.1 and 0.25 off the dart
        ' point; it is repeated on layer 105 so each piece has it.
        Call AddArcBP(ArmscyeTop, dpP1, BUDartPoint)

        ' Mark the dart point
        Call FilledCircleMarking(BUDartPoint)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(- 1, colUSBack)

        ' The side back keeps the lower armhole, from ArmscyeTop to arm depth.
        Call DrawLowerBackArmhole(ArmscyeTop, BArmDepth)

        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        Call AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        Call FilledCircleMarking(BUDartPoint)

        Select Case udtStyle.ULength
            Case 2
                Call AddLineBP(BArmDepth, gdpEmpireBSideWaist)
            Case Else
                Call AddLineBP(BArmDepth, BSideWaist)
        End Select

        ' The grainline here is 2 from arm depth, where the shoulder princess back uses 3.
        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = BackFinLength + 3
        Call DrawGrainline(dpP0, dpP1)
        Call EmpirePrincessBackWaistline()

        dpP0.X = - (gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        Call DrawText(dpP0, 105)

        If udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(105, colUSBack, True)

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        Call SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub
    ' Draw the front of the Princess neckline Dress
    Friend Sub DressNecklinePrincessFront()

        ' The princess line runs from the neckline; CalcUpperFrontDarts supplies the shoulder and
        ' armhole points in one call, in place of the separate LinePt steps used by the other
        ' fronts.
        Try

        'Set the layer
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(- 1, colUFront)

        Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
        Call BustCupAdjustment(BustAdj)
        Call GetFrontDartPoint(FUDartPoint, dpP0)

        'Get the Chest, Waist, and Hip circumference
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

        HemAllowance = udtSetting.SeamAll
        Depth = udtMeas.Cb / 2
        ' The bust adjustment goes into the arm depth, as on the plain front: no side dart turns.
        SideDartAngle = 0

        FArmDepth.X = - FChest
        FArmDepth.Y = Depth + (BustAdj * 2) - udtSetting.Armdrop


        Call CalcEmpireFrontDarts(FArmDepth, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)


        WaistRightDart.X = gdpEmpireFRDart.X
        WaistRightDart.Y = gdpEmpireFRDart.Y
        WaistLeftDart.X = gdpEmpireFLDart.X
        WaistLeftDart.Y = gdpEmpireFLDart.Y

        Call GetEmpireFinLength(FrontFinLength, BackFinLength)

        Call DrawNecklineFront(0, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)


        NeckPt.X = gdpFNeckPt.X
        NeckPt.Y = gdpFNeckPt.Y
        ShoulderPt.X = gdpFShldPt.X
        ShoulderPt.Y = gdpFShldPt.Y

        If udtSetting.ShoulderLength > 0 Then
            ShoulderPt.Y = gdpFShldPt.Y + 0.25
        End If

        Call Locate(ShoulderPt, NeckPt, - udtSetting.ShoulderLength, ShoulderPt)
        gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

        UarmMid.X = ShoulderPt.X + 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25

        ' ShoulderRight, ShoulderLeft and ArmscyeBottom are read after this call and get no other
        ' assignment in this routine.
        Call CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)

        ' The centre front princess seam ends at gdpNeckBottom, while the side front's starts at
        ' gdpNeckTop, so the neckline gives each piece its own start.
        Call AddLineBP(FUDartPoint, gdpNeckBottom)

        Call Locate(FUDartPoint, gdpNeckBottom, 2, P0)
        Call Locate(FUDartPoint, WaistRightDart, 2, P1)
        Call FilledRectangleMarking(P0)
        Call FilledRectangleMarking(P1)


        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(- 1, colUSFront)

        ' Unlike the shoulder version, the whole shoulder and armhole go on the side front.
        Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

        Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)

        Call Locate(FUDartPoint, gdpNeckTop, 2, P0)
        Call Locate(FUDartPoint, WaistLeftDart, 2, P1)
        Call Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
        Call FilledRectangleMarking(P0)
        Call FilledRectangleMarking(P1)
        ' The side front seam runs from gdpNeckTop to P0, then curves through P2 to P1.
        Call AddLineBP(gdpNeckTop, P0)
        Call AddArcBP(P0, P2, P1)
        Call FilledRectangleMarking(P0)
        Call FilledRectangleMarking(P1)

        If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
        gdpFSideWaist.X = FSideWaist.X
        gdpFSideWaist.Y = FSideWaist.Y

        Select Case udtStyle.ULength
            Case 2
                Call AddLineBP(FArmDepth, gdpEmpireFSideWaist)
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            Case Else
                Call AddLineBP(FArmDepth, FSideWaist)
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
        End Select

        dpP0.X = FArmDepth.X + 3
        dpP0.Y = FArmDepth.Y
        dpP1.X = FArmDepth.X + 3
        dpP1.Y = FrontFinLength + 3
        Call DrawGrainline(dpP0, dpP1)
        Call EmpirePrincessFrontWaistline(P1, FUDartPoint)
        dpP0.X = ShoulderRight.X + 2
        dpP0.Y = FArmDepth.Y - 1
        gsPieceName = "Front"
        Call DrawStyleText(dpP0, 100)

        dpP0.X = FArmDepth.X + 4
        dpP0.Y = FArmDepth.Y - 1
        gsPieceName = "Side Front"
        Call DrawText(dpP0, 102)


        If udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)

        Call GetSeparatePiecesFrontOffset(dpP0)
        Call SeparatePieces(102, dpP0)


        Catch ex As Exception
        Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ' Draw a Princess Style Jewel Neckline Dress
    Friend Sub DressNecklinePrincessBack()
		
		' The back princess seam runs straight from gdpLeftBackDt and gdpRightBackDt to
		' BUDartPoint, with one leg on each piece.
		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(- 1, colUBack)
		
		Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
		Call GetBackDartPoint(BUDartPoint, BLDartPoint)
		
		Call GetChest(FChest, BChest)
		Call GetWaist(FWaist, BWaist)
		Call GetHip(FHip, BHip)
		Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
		
		Depth = udtMeas.Cb / 2
		
		BArmDepth.X = - (gdBodyWidth - BChest)
		BArmDepth.Y = Depth - udtSetting.Armdrop
		
		Call CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
		Call DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)
		
		' Mark the left dart Point
		Call AddLineBP(BUDartPoint, gdpLeftBackDt)
		Call FilledCircleMarking(BUDartPoint)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(- 1, colUSBack)

        Call AddLineBP(BUDartPoint, gdpRightBackDt)
        ' The side back carries the whole shoulder, taken straight from the globals; ShoulderPt is
        ' copied only afterwards, for the armhole guides.
        Call DrawBackShoulderLine(gdpBNeckPt, gdpBShldPt)

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
		

		Call DrawBackArmhole(gdpBNeckPt, ShoulderPt, BArmDepth)
		
		'Mark the right dart Point
		Call FilledCircleMarking(BUDartPoint)
		
		' WaistFit 3 makes the back side seam vertical and publishes the new X in gdpBSideWaist;
		' the Y of gdpBSideWaist is not touched here.
		If udtStyle.WaistFit = 3 Then
			BSideWaist.X = BArmDepth.X
            gdpBSideWaist.X = BSideWaist.X
        End If
		
		Select Case udtStyle.ULength
			Case 2
                Call AddLineBP(BArmDepth, gdpEmpireBSideWaist)
            Case Else
                Call AddLineBP(BArmDepth, BSideWaist)
        End Select
		
		dpP0.X = BArmDepth.X - 2
		dpP0.Y = BArmDepth.Y
		dpP1.X = BArmDepth.X - 2
		dpP1.Y = BackFinLength + 3
		Call DrawGrainline(dpP0, dpP1)
		Call EmpirePrincessBackWaistline()
		
		dpP0.X = - (gdBodyWidth - 1)
		dpP0.Y = Depth
		gsPieceName = "Back"
		Call DrawText(dpP0, 104)
		
		dpP0.X = BUDartPoint.X + 2
		dpP0.Y = BUDartPoint.Y + 1
		gsPieceName = "Side Back"
		Call DrawText(dpP0, 105)
		
		If udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)
		If udtSetting.SeamAll > 0 Then Call AddSeams(105, colUSBack, True)
		
		Call GetSeparatePiecesBackOffset(dpP0)
		Call SeparatePieces(105, dpP0)
		gdSideBackXOffset = dpP0.X
		dpP0.X = dpP0.X - 3
		Call SeparatePieces(104, dpP0)
		gdBackXOffset = dpP0.X
		
	End Sub
	' Draws the back of the Princess Panel Dress
	Friend Sub DressPrincessPanelBack()
		
		' Three pieces: Back on 104, Back Center Panel on 105 and Side Back on 106; the waist
		' lengths of all three are summed into gdBStWaistLen.
		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(- 1, colUBack)
		
		Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
		' Both lengths lose udtSetting.Blousing before any point is placed from them.
		FrontFinLength = FrontFinLength - udtSetting.Blousing
		BackFinLength = BackFinLength - udtSetting.Blousing
		
		Call GetBackDartPoint(BUDartPoint, BLDartPoint)
		
		Call GetChest(FChest, BChest)
		Call GetWaist(FWaist, BWaist)
		Call GetHip(FHip, BHip)
		Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
		
		Depth = udtMeas.Cb / 2
		
		' With no torso darts the dart width is zero, so each pair of dart legs falls on one X.
		If udtStyle.NumBTorsoDarts = 0 Then
			BWDart = 0
		Else
			BWDart = GetBackDartWidth(BWaist, BHip)
			' A quarter on each side: GetBackDartWidth 2 gives BWDart 0.5, which puts the legs at
			' BUDartPoint.X ± 0.5, 1 apart.
			BWDart = BWDart / 4
		End If
		
		BArmDepth.X = - (gdBodyWidth - BChest)
		BArmDepth.Y = Depth - udtSetting.Armdrop
		
		WaistRightDart.X = BUDartPoint.X + BWDart
		WaistRightDart.Y = BackFinLength
		WaistLeftDart.X = BUDartPoint.X - BWDart
		WaistLeftDart.Y = BackFinLength
		
		' The panel's second dart copy sits 3 toward positive X from BUDartPoint: BWDart 0.5 puts
		' its legs at +2.5 and +3.5.
		SideWaistLeftDart.X = BUDartPoint.X + 3 - BWDart
		SideWaistLeftDart.Y = BackFinLength
		SideWaistRightDart.X = BUDartPoint.X + 3 + BWDart
		SideWaistRightDart.Y = BackFinLength
		
		SideBUDartPoint.X = BUDartPoint.X + 3
		SideBUDartPoint.Y = BUDartPoint.Y
		
		' Arm depth is fitted to gdFSideseamLength from the front, so a front must be drafted
		' first; it is moved again for layer 106.
		Call CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
	
		' Must run before gdpBShoulderDtPt, gdpLeftBackDt and gdpRightBackDt are read.
		Call CalcBackShoulderDarts()
		
		Call DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)
		
		ShoulderPt.X = gdpBShldPt.X
		ShoulderPt.Y = gdpBShldPt.Y
		UarmMid.X = ShoulderPt.X - 0.125
		UarmMid.Y = ShoulderPt.Y - 0.75
		ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
		ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
		LArmMid.X = ArmscyeTop.X
		LArmMid.Y = ArmscyeTop.Y - 0.25
		
		' Left Dart
		Call AddLineBP(gdpBNeckPt, gdpLeftBackDt)
		Call AddLineBP(gdpBShoulderDtPt, gdpLeftBackDt)
		' Back piece: the neck dart leg, the straight leg to the waist, and the curve to
		' BUDartPoint.
		Call AddLineBP(BUDartPoint, WaistLeftDart)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        Call AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
		
		' Mark the dart Point
		Call FilledCircleMarking(BUDartPoint)

        ' The back waistline runs from the left dart leg to centre back at -gdBodyWidth; its
        ' length is the first part of gdBStWaistLen.
        dpP0.X = - gdBodyWidth
        dpP0.Y = WaistLeftDart.Y
        Call AddLineBP(WaistLeftDart, dpP0)
        Dim BWLeftLength As Double
        BWLeftLength = LINELENGTH(WaistLeftDart, dpP0)


        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(- 1, colUSBack)

        ' Right Dart
        Call AddLineBP(gdpBShoulderDtPt, gdpRightBackDt)
        Call AddLineBP(ShoulderPt, gdpRightBackDt)
        Call DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)

        ' Back centre panel: the other shoulder dart leg, the upper armhole to ArmscyeTop, and the
        ' right waist leg.
        Call AddLineBP(BUDartPoint, WaistRightDart)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        Call AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
		
		'Mark the dart Point
		Call FilledCircleMarking(BUDartPoint)
		
		' The panel grainline sits 1 past the right dart leg and runs from the armhole top height
		' to 1 past the finished length.
		dpP0.X = WaistRightDart.X + 1
		dpP0.Y = ArmscyeTop.Y
        dpP1.X = WaistRightDart.X + 1
        dpP1.Y = BackFinLength + 1
        Call DrawGrainline(dpP0, dpP1)
		
		' Upper Right Dart
		Call AddLineBP(ArmscyeTop, SideBUDartPoint)
		' The panel's outer seam runs from ArmscyeTop to the shifted dart point, then down to its
		' left waist leg.
		Call AddLineBP(SideBUDartPoint, SideWaistLeftDart)
		
		'Mark the dart Point
		Call FilledCircleMarking(ArmscyeTop)
		
		'Connect to the waistline before the princess Line
		Call AddLineBP(WaistRightDart, SideWaistLeftDart)
		' The panel waist between its two leg ends is the second of the three summed waist
		' lengths.
		Dim BPWRLength As Double
		BPWRLength = LINELENGTH(WaistRightDart, SideWaistLeftDart)
		
        ' Layer 106 holds the Side Back.
        gActiveCAD.SetLayer(-1, 106)
        gActiveCAD.SetColor(- 1, colUSSBack)

		' Right Panel
		Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
		' BSideWaist was fetched again just above; arm depth is placed gdFSideseamLength from it,
		' along the line toward the current BArmDepth.
		Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
		Call AddLineBP(ArmscyeTop, SideBUDartPoint)
		Call AddLineBP(SideBUDartPoint, SideWaistRightDart)
		Call DrawLowerBackArmhole(ArmscyeTop, BArmDepth)
		
		Dim BPWR2Length As Double
		Select Case udtStyle.ULength
			Case 2
                Call AddLineBP(BArmDepth, gdpEmpireBSideWaist)
                Call AddLineBP(SideWaistRightDart, gdpEmpireBSideWaist)
                BPWR2Length = LINELENGTH(SideWaistRightDart, gdpEmpireBSideWaist)
                ' For example, back waist 3, panel waist 2 and side waist 4 give gdBStWaistLen 9;
                ' with ULength 2 the last part is measured to the empire side waist.
                gdBStWaistLen = BWLeftLength + BPWRLength + BPWR2Length
            Case Else
                Call AddLineBP(BArmDepth, BSideWaist)
                Call AddLineBP(SideWaistRightDart, BSideWaist)
                BPWR2Length = LINELENGTH(SideWaistRightDart, BSideWaist)
                gdBStWaistLen = BWLeftLength + BPWRLength + BPWR2Length
        End Select
		
		dpP0.X = BArmDepth.X - 2
		dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = BackFinLength + 1
        Call DrawGrainline(dpP0, dpP1)
		
		dpP0.X = - (gdBodyWidth - 1)
		dpP0.Y = Depth
		gsPieceName = "Back"
		Call DrawText(dpP0, 104)
		
		dpP0.X = BUDartPoint.X + 1
		dpP0.Y = BUDartPoint.Y + 1
		gsPieceName = "Back Center Panel"
		Call DrawText(dpP0, 105)
		
		dpP0.X = BArmDepth.X - 3
		dpP0.Y = BArmDepth.Y - 2
		gsPieceName = "Side Back"
		Call DrawText(dpP0, 106)
		
		If udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)
		If udtSetting.SeamAll > 0 Then Call AddSeams(105, colUSBack, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(106, colUSSBack, True)

        ' Pieces are spread 3 apart: the side back at the helper offset (kept in
        ' gdSideBackXOffset), the panel 3 further, and the back 3 more (kept in gdBackXOffset).
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(106, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        Call SeparatePieces(105, dpP0)
        dpP0.X = dpP0.X - 3
        Call SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
		
	End Sub
    ''' <summary>
    ''' Bandeau front: a straight top edge 1 off arm depth replaces the neckline, shoulder and
    ''' armhole, and the centre front princess seam drops straight from the top to the dart point.
    ''' </summary>
    Friend Sub DressBandeauShoulderPrincessFront()

        Try

        'Set the layer
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(- 1, colUFront)

        ' FExtension feeds DrawAlternateCenterFront; no other routine in this module reads it.
        Call GetExtensions(FExtension, 0)
        Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
        Call BustCupAdjustment(BustAdj)
        Call GetFrontDartPoint(FUDartPoint, dpP0)

        'Get the Chest, Waist, and Hip circumference
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        FWDart = GetFrontDartWidth(FWaist, FHip)

        Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
        SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
        ' Arm depth is pushed 0.5 in X, and 0.5 plus twice BustAdj in Y.
        FArmDepth.X = FArmDepth.X + 0.5
        FArmDepth.Y = FArmDepth.Y + (BustAdj * 2) + 0.5
        Depth = udtMeas.Cb / 2

        ' The dart calculation starts from SideBottom rather than arm depth; Blousing is then
        ' taken off the side waist Y.
        Call CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
        FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing

        WaistRightDart.X = gdpEmpireFRDart.X
        WaistRightDart.Y = gdpEmpireFRDart.Y
        WaistLeftDart.X = gdpEmpireFLDart.X
        WaistLeftDart.Y = gdpEmpireFLDart.Y

        ' The neck and shoulder points come straight from the globals, since this routine draws no
        ' neckline of its own.
        NeckPt.X = gdpFNeckPt.X
        NeckPt.Y = gdpFNeckPt.Y
        ShoulderPt.X = gdpFShldPt.X
        ShoulderPt.Y = gdpFShldPt.Y

        LegLength = LINELENGTH(NeckPt, ShoulderPt)
        LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
        Call Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

        LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
        Call LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
        LegLength = LINELENGTH(FUDartPoint, LArmMid)
        Call LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)

        LegLength = LINELENGTH(FUDartPoint, FArmDepth)
        Call LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

        ArmscyeTop.X = ArmscyeBottom.X
        ArmscyeTop.Y = ArmscyeBottom.Y
        LegLength = LINELENGTH(FUDartPoint, UarmMid)
        Call LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
        LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
        Call LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
        LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
        Call LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

        ' Centre front starts at X 0, 1 off arm depth in Y.
        CfNeckPt.X = 0
        CfNeckPt.Y = FArmDepth.Y + 1

        Call DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, HemAllowance, 100, colUFront)
        ' Both princess ends are put at the dart point's X on the arm depth line, so the seam from
        ' ShoulderRight to FUDartPoint is vertical and ShoulderLeft falls on the same point.
        ShoulderRight.X = FUDartPoint.X
        ShoulderRight.Y = FArmDepth.Y
        ShoulderLeft.X = ShoulderRight.X
        ShoulderLeft.Y = ShoulderRight.Y
        ' Top edge of the centre front, from centre front to the princess line at +1 from arm
        ' depth, followed by a short drop to ShoulderRight.
        dpP0.X = 0
        dpP0.Y = FArmDepth.Y + 1
        dpP1.X = ShoulderRight.X
        dpP1.Y = ShoulderRight.Y + 1

        Call AddLineBP(dpP0, dpP1)

        dpP0.X = ShoulderRight.X
        dpP0.Y = ShoulderRight.Y + 1
        Call AddLineBP(dpP0, ShoulderRight)

        dpP0.X = 0
        dpP0.Y = FArmDepth.Y

        Call DrawMarkings(ShoulderRight, dpP0)
        Call AddLineBP(ShoulderRight, FUDartPoint)
        Call AddLineBP(FUDartPoint, WaistRightDart)
        ' Notch 0.25 toward positive X at the right waist dart leg.
        dpP1.X = WaistRightDart.X + 0.25
        dpP1.Y = WaistRightDart.Y
        Call DrawNotch(WaistRightDart, dpP1)
        Call Locate(FUDartPoint, WaistRightDart, 2, P1)
        Call FilledRectangleMarking(P1)

        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(- 1, colUSFront)

        ' The side front top edge mirrors the centre front: FArmDepth to ShoulderLeft at +1, with
        ' a drop at each end.
        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y + 1
        dpP1.X = ShoulderLeft.X
        dpP1.Y = ShoulderLeft.Y + 1

        Call AddLineBP(dpP0, dpP1)
        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y + 1

        Call AddLineBP(dpP0, FArmDepth)
        dpP0.X = ShoulderLeft.X
        dpP0.Y = ShoulderLeft.Y + 1

        Call AddLineBP(dpP0, ShoulderLeft)
        Call DrawMarkings(ShoulderLeft, FArmDepth)
        Call Locate(FUDartPoint, WaistLeftDart, 2, P1)
        Call FilledRectangleMarking(P1)
        ' The side front seam runs straight from ShoulderLeft to the left dart mark, with no
        ' curve.
        Call AddLineBP(ShoulderLeft, P1)

        If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
        gdpFSideWaist.X = FSideWaist.X
        gdpFSideWaist.Y = FSideWaist.Y

        Select Case udtStyle.ULength
            Case 2
                Call AddLineBP(FArmDepth, gdpEmpireFSideWaist)
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            Case Else
                Call AddLineBP(FArmDepth, FSideWaist)
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
        End Select

        dpP0.X = FArmDepth.X + 3
        dpP0.Y = FArmDepth.Y
        dpP1.X = FArmDepth.X + 3
        dpP1.Y = FrontFinLength + 3
        Call DrawGrainline(dpP0, dpP1)
        Call EmpirePrincessFrontWaistline(P1, FUDartPoint)
        dpP0.X = ShoulderRight.X + 1
        dpP0.Y = FArmDepth.Y - 1
        gsPieceName = "Front"
        Call DrawStyleText(dpP0, 100)

        dpP0.X = FArmDepth.X + 2
        dpP0.Y = FArmDepth.Y - 1
        gsPieceName = "Side Front"
        Call DrawText(dpP0, 102)


        If udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)

        Call GetSeparatePiecesFrontOffset(dpP0)
        Call SeparatePieces(102, dpP0)


        Catch ex As Exception
        Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ' Draw the back pattern for the Princess Style Dress
    Friend Sub DressBandeauShoulderPrincessBack()

        ' Mirrors the bandeau front: a straight top 1 off arm depth, with the princess seam
        ' dropping from ShoulderRight to BUDartPoint.
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(- 1, colUBack)

        Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb / 2
        BArmDepth.X = - (gdBodyWidth - BChest)
        ' No Armdrop here: arm depth starts at Depth alone and is refitted below.
        BArmDepth.Y = Depth
        Call CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        ' Blousing comes off the side waist before the side seam length is matched.
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing

        ' Arm depth is moved to gdFSideseamLength from BSideWaist to match the front side seam, so
        ' a front must run first.
        Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        CbNeckPt.X = - gdBodyWidth
        CbNeckPt.Y = BArmDepth.Y + 1

        Call DrawAlternateCenterBack(CbNeckPt, BackFinLength, HemAllowance, 0, 104, colUBack)
        ' ShoulderRight is the top of the princess line, at the dart point's X.
        ShoulderRight.X = BUDartPoint.X
        ShoulderRight.Y = BArmDepth.Y
        dpP0.X = - gdBodyWidth
        dpP0.Y = BArmDepth.Y + 1
        dpP1.X = ShoulderRight.X
        dpP1.Y = ShoulderRight.Y + 1
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = ShoulderRight.X
        dpP0.Y = ShoulderRight.Y + 1
        Call AddLineBP(dpP0, ShoulderRight)
        dpP0.X = -gdBodyWidth
        dpP0.Y = BArmDepth.Y
        Call DrawMarkings(dpP0, ShoulderRight)
        Call AddLineBP(ShoulderRight, BUDartPoint)
        ' Mark the dart point
        Call FilledCircleMarking(BUDartPoint)
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(- 1, colUSBack)
        dpP0.X = ShoulderRight.X
        dpP0.Y = ShoulderRight.Y + 1
        dpP1.X = BArmDepth.X
        dpP1.Y = BArmDepth.Y + 1
        Call AddLineBP(dpP0, dpP1)
        dpP1.X = BArmDepth.X
        dpP1.Y = BArmDepth.Y + 1
        Call AddLineBP(BArmDepth, dpP1)
        dpP0.X = ShoulderRight.X
        dpP0.Y = ShoulderRight.Y + 1
        Call AddLineBP(dpP0, ShoulderRight)
        Call DrawMarkings(ShoulderRight, BArmDepth)
        Call AddLineBP(ShoulderRight, BUDartPoint)
        Call FilledCircleMarking(BUDartPoint)
        Select Case udtStyle.ULength
            Case 2
                Call AddLineBP(BArmDepth, gdpEmpireBSideWaist)
            Case Else
                Call AddLineBP(BArmDepth, BSideWaist)
        End Select

        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3
        dpP1.Y = BackFinLength + 3
        Call DrawGrainline(dpP0, dpP1)
        Call EmpirePrincessBackWaistline()

        dpP0.X = - (gdBodyWidth - 1)
        ' The label Y follows the dart point here, rather than Depth.
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        Call DrawText(dpP0, 105)

        If udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(105, colUSBack, True)

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        Call SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Halter front: a 1.5 strap from the neck point and an armhole curve from its end down to the
    ''' princess line, with the side front keeping a short lower armhole.
    ''' </summary>
    Friend Sub DressHalterArmscyePrincessFront()

        Try

        'Set the layer
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(- 1, colUFront)
        Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
        Call BustCupAdjustment(BustAdj)
        Call GetFrontDartPoint(FUDartPoint, dpP0)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        Depth = udtMeas.Cb / 2

        Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
        ' SideDartAngle comes from CalcAngle on FUDartPoint, SideTop and SideBottom; arm depth Y
        ' is then raised by twice BustAdj, and its X is unchanged.
        SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
        FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

        NeckPt.X = gdpFNeckPt.X
        NeckPt.Y = gdpFNeckPt.Y
        ShoulderPt.X = gdpFShldPt.X
        ShoulderPt.Y = gdpFShldPt.Y

        UarmMid.X = ShoulderPt.X + 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25

        ' The shoulder length is recorded before the strap shortens the drawn shoulder.
        gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
        LegLength = LINELENGTH(NeckPt, ShoulderPt)
        LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
        Call Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

        LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
        Call LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
        LegLength = LINELENGTH(FUDartPoint, LArmMid)
        Call LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
        LegLength = LINELENGTH(FUDartPoint, FArmDepth)
        Call LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

        ' As in the bandeau front, the darts start from SideBottom and Blousing is taken off the
        ' side waist.
        Call CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
        FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing

        WaistRightDart.X = gdpEmpireFRDart.X
        WaistRightDart.Y = gdpEmpireFRDart.Y
        WaistLeftDart.X = gdpEmpireFLDart.X
        WaistLeftDart.Y = gdpEmpireFLDart.Y

        Call GetEmpireFinLength(FrontFinLength, BackFinLength)


        Call DrawNecklineFront(0, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)

        ' Draw Halter and Front Shoulder strap
        Call Locate(NeckPt, ShoulderPt, 1.5, NewShoulder)
        ' Only the segment from the neck point to the strap end, 1.5 along the shoulder, is drawn.
        Call AddLineBP(NeckPt, NewShoulder)

        ' Arm depth moves 0.5 toward the side waist and 0.5 in X before the armhole is fitted.
        Call Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
        FArmDepth.X = FArmDepth.X + 0.5
        dpP1.X = FArmDepth.X + 0.25
        dpP1.Y = FArmDepth.Y + 0.15
        ' FindArcInt gets the princess line from FUDartPoint to ArmscyeTop, the arc from FArmDepth
        ' through dpP1, and the strap end; ArmscyeTop is also passed in a result position, so the
        ' value read afterwards comes from this call.
        Call FindArcInt(FUDartPoint, ArmscyeTop, FArmDepth, dpP1, NewShoulder, ArmscyeTop, P0, lReturnVal)
        ' The negative distance moves ArmscyeTop 1 further from FUDartPoint.
        Call Locate(ArmscyeTop, FUDartPoint, - 1, ArmscyeTop)
        LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
        ' ArmscyeBottom is placed as far from FUDartPoint as the new ArmscyeTop, so both princess
        ' legs match: a top leg 6 long gives a bottom leg 6 long.
        Call Locate(FUDartPoint, ArmscyeBottom, LegLength, ArmscyeBottom)
        Call AddLineBP(ArmscyeTop, FUDartPoint)

        dpP1.X = NewShoulder.X - 0.125
        dpP1.Y = NewShoulder.Y - 0.75
        ' Armhole curve from the strap end to ArmscyeTop, through a point 0.125 and 0.75 off the
        ' strap end.
        Call AddArcBP(NewShoulder, dpP1, ArmscyeTop)

        Call Locate(FUDartPoint, ArmscyeTop, 2, P0)
        Call Locate(FUDartPoint, WaistRightDart, 2, P1)
        Call FilledRectangleMarking(P0)
        Call FilledRectangleMarking(P1)

        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(- 1, colUSFront)

        dpP1.X = FArmDepth.X + 0.25
        dpP1.Y = FArmDepth.Y + 0.15
        ' Side front lower armhole, from the moved arm depth to ArmscyeBottom.
        Call AddArcBP(FArmDepth, dpP1, ArmscyeBottom)
        Call Locate(FUDartPoint, ArmscyeBottom, 2, P0)
        Call Locate(FUDartPoint, WaistLeftDart, 2, P1)
        Call Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
        Call FilledRectangleMarking(P0)
        Call FilledRectangleMarking(P1)
        Call AddLineBP(ArmscyeBottom, P0)
        Call AddArcBP(P0, P2, P1)
        Call FilledRectangleMarking(P0)
        Call FilledRectangleMarking(P1)

        If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
        gdpFSideWaist.X = FSideWaist.X
        gdpFSideWaist.Y = FSideWaist.Y

        Select Case udtStyle.ULength
            Case 2
                Call AddLineBP(FArmDepth, gdpEmpireFSideWaist)
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            Case Else
                Call AddLineBP(FArmDepth, FSideWaist)
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
        End Select

        dpP0.X = FArmDepth.X + 3
        dpP0.Y = FArmDepth.Y
        dpP1.X = FArmDepth.X + 3
        ' The grainline ends 1 past the side waist Y rather than the finished length.
        dpP1.Y = FSideWaist.Y + 1
        Call DrawGrainline(dpP0, dpP1)

        gdpFSideWaist.X = FSideWaist.X
        gdpFSideWaist.Y = FSideWaist.Y

        Call EmpirePrincessFrontWaistline(P1, FUDartPoint)

        dpP0.X = ShoulderRight.X + 2
        dpP0.Y = FArmDepth.Y - 1
        gsPieceName = "Front"
        Call DrawStyleText(dpP0, 100)

        dpP0.X = FArmDepth.X + 4
        dpP0.Y = FArmDepth.Y - 1
        gsPieceName = "Side Front"
        Call DrawText(dpP0, 102)

        If udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)

        Call GetSeparatePiecesFrontOffset(dpP0)
        Call SeparatePieces(102, dpP0)

        Catch ex As Exception
        Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ' Draw the back pattern for the Halter Armscye Princess Dress
    Friend Sub DressHalterArmscyePrincessBack()
		
		' The back top is a straight line at the dart point's Y from BUDartPoint to centre back;
		' the side back top curves from arm depth to BUDartPoint.
		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(- 1, colUBack)
		
		Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
		Call GetBackDartPoint(BUDartPoint, BLDartPoint)
		
		Call GetChest(FChest, BChest)
		Call GetWaist(FWaist, BWaist)
		Call GetHip(FHip, BHip)
		Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
		
		Depth = udtMeas.Cb / 2
		BArmDepth.X = - (gdBodyWidth - BChest)
		BArmDepth.Y = Depth
		CbNeckPt.X = - gdBodyWidth
		' Centre back starts level with the back dart point.
		CbNeckPt.Y = BUDartPoint.Y
		
		Call CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
		' The finished length is refreshed after the dart calculation and before the centre back
		' is drawn.
		Call GetEmpireFinLength(FrontFinLength, BackFinLength)

		Call DrawAlternateCenterBack(CbNeckPt, BackFinLength, HemAllowance, 0, 104, colUBack)
		dpP1.X = - gdBodyWidth
        dpP1.Y = BUDartPoint.Y
		Call AddLineBP(BUDartPoint, dpP1)
		
		gActiveCAD.SetLayer(-1, 105)
		gActiveCAD.SetColor(- 1, colUSBack)
		
		dpP0.X = BUDartPoint.X
		dpP0.Y = BArmDepth.Y
        dpP1.X = BUDartPoint.X + 0.25
        dpP1.Y = BUDartPoint.Y
		' Side back top curve from arm depth to BUDartPoint, through a point 0.25 past the dart
		' point in X.
		Call AddArcBP(BArmDepth, dpP1, BUDartPoint)
		
		dpP0.X = BArmDepth.X - 3
		dpP0.Y = BUDartPoint.Y - 0.25
        dpP1.X = BArmDepth.X - 3
        ' The grainline runs from 0.25 off the dart point level to 0.25 past the empire side
        ' waist.
        dpP1.Y = gdpEmpireBSideWaist.Y + 0.25
        Call DrawGrainline(dpP0, dpP1)
		
		Select Case udtStyle.ULength
			Case 2
                Call AddLineBP(BArmDepth, gdpEmpireBSideWaist)
            Case Else
                Call AddLineBP(BArmDepth, BSideWaist)
        End Select

        Call EmpirePrincessBackWaistline()
		
		dpP0.X = - (gdBodyWidth - 1)
		dpP0.Y = BUDartPoint.Y - 1
		gsPieceName = "Back"
		Call DrawText(dpP0, 104)
		
		dpP0.X = BUDartPoint.X + 2
		dpP0.Y = BUDartPoint.Y - 1
		gsPieceName = "Side Back"
		Call DrawText(dpP0, 105)
		
		If udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)
		If udtSetting.SeamAll > 0 Then Call AddSeams(105, colUSBack, True)
		
		Call GetSeparatePiecesBackOffset(dpP0)
		Call SeparatePieces(105, dpP0)
		gdSideBackXOffset = dpP0.X
		dpP0.X = dpP0.X - 3
		Call SeparatePieces(104, dpP0)
		gdBackXOffset = dpP0.X
		
	End Sub
    ''' <summary>
    ''' Off-shoulder front: CalcNeckline and CalcNeckShoulderPoints place the shoulder,
    ''' OffShoulderFrontNeckline draws the top, and both pieces' princess seams start at ArmscyeTop.
    ''' </summary>
    Friend Sub DressOffShoulderArmscyePrincessFront()

        Try

        ' No layer is set before the calculations; layer 100 is selected after the neckline call.
        Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
        Call BustCupAdjustment(BustAdj)
        Call GetFrontDartPoint(FUDartPoint, dpP0)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

        Depth = udtMeas.Cb / 2
        FArmDepth.X = - FChest
        FArmDepth.Y = Depth + (BustAdj * 2) - udtSetting.Armdrop

        Call CalcEmpireFrontDarts(FArmDepth, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
        WaistRightDart.X = gdpEmpireFRDart.X
        WaistRightDart.Y = gdpEmpireFRDart.Y
        WaistLeftDart.X = gdpEmpireFLDart.X
        WaistLeftDart.Y = gdpEmpireFLDart.Y

        ' CalcNeckline runs before CalcNeckShoulderPoints, whose gdpFShldPt is read for
        ' ArmscyeTop.
        Call CalcNeckline()
        'Draw the shoulder line and level
        Call CalcNeckShoulderPoints(BustAdj)

        'Draw the Neckline
        ArmscyeTop.X = gdpFShldPt.X + 0.375 - udtSetting.FChestWidth
        ' Midway between the shoulder and arm depth heights, plus FChestLevel and twice BustAdj:
        ' shoulder 16, arm depth 8, level 0 and BustAdj 0.25 give 12.5.
        ArmscyeTop.Y = gdpFShldPt.Y - ((gdpFShldPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel + (BustAdj * 2)
        ' dpP0 is StrapWidth toward positive X from ArmscyeTop at the same height; it goes to
        ' OffShoulderFrontNeckline and is joined to ArmscyeTop just after. The 0.375 above equals
        ' the 0.125 plus 0.25 the other fronts add through UarmMid.
        dpP0.X = ArmscyeTop.X + udtSetting.StrapWidth
        dpP0.Y = ArmscyeTop.Y
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25

        Call OffShoulderFrontNeckline(BustAdj, dpP0, FrontFinLength, 100, colUFront)
        ' Re-selects layer 100 and its colour after the neckline routine, which is handed a layer
        ' and colour of its own.
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(- 1, colUFront)
        Call AddLineBP(dpP0, ArmscyeTop)
        Call AddLineBP(ArmscyeTop, FUDartPoint)
        Call AddLineBP(WaistRightDart, FUDartPoint)
        dpP1.X = WaistRightDart.X + 0.25
        dpP1.Y = WaistRightDart.Y
        Call DrawNotch(WaistRightDart, dpP1)
        Call Locate(FUDartPoint, ArmscyeTop, 2, P0)
        Call Locate(FUDartPoint, WaistRightDart, 2, P1)
        Call FilledRectangleMarking(P0)
        Call FilledRectangleMarking(P1)

        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(- 1, colUSFront)

        ' The side waist Y is set to the finished length before the side seam is drawn.
        FSideWaist.Y = FrontFinLength

        ' The lower armhole and the side front seam both start at ArmscyeTop, so the two pieces
        ' share one armhole point.
        Call DrawLowerFrontArmhole(ArmscyeTop, FArmDepth)
        Call Locate(FUDartPoint, ArmscyeTop, 2, P0)
        Call Locate(FUDartPoint, WaistLeftDart, 2, P1)
        Call Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
        Call FilledRectangleMarking(P0)
        Call FilledRectangleMarking(P1)
        Call AddLineBP(ArmscyeTop, P0)
        ' Notch 0.25 toward negative X, the opposite side from the centre front's notch.
        dpP1.X = WaistLeftDart.X - 0.25
        dpP1.Y = WaistLeftDart.Y
        Call DrawNotch(WaistLeftDart, dpP1)
        Call AddArcBP(P0, P2, P1)
        Call FilledRectangleMarking(P0)
        Call FilledRectangleMarking(P1)

        If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
        gdpFSideWaist.X = FSideWaist.X
        gdpFSideWaist.Y = FSideWaist.Y

        dpP0.X = FArmDepth.X + 3
        dpP0.Y = FArmDepth.Y
        dpP1.X = dpP0.X
        ' The grainline ends 2 past the finished length here.
        dpP1.Y = FrontFinLength + 2
        Call DrawGrainline(dpP0, dpP1)

        Select Case udtStyle.ULength
            Case 2
                Call AddLineBP(FArmDepth, gdpEmpireFSideWaist)
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            Case Else
                Call AddLineBP(FArmDepth, FSideWaist)
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
        End Select

        Call EmpirePrincessFrontWaistline(P1, FUDartPoint)

        ' The Front label is placed from the dart point, since no princess point sits on a
        ' shoulder in this style.
        dpP0.X = FUDartPoint.X + 1
        dpP0.Y = FArmDepth.Y - 1
        gsPieceName = "Front"
        Call DrawStyleText(dpP0, 100)

        dpP0.X = FArmDepth.X + 4
        dpP0.Y = FArmDepth.Y - 1
        gsPieceName = "Side Front"
        Call DrawText(dpP0, 102)


        If udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)

        Call GetSeparatePiecesFrontOffset(dpP0)
        Call SeparatePieces(102, dpP0)


        Catch ex As Exception
        Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ' Draw the back pattern for the Princess Style Dress
    Friend Sub DressOffShoulderArmscyePrincessBack()

        ' Back with the princess seam from ArmscyeTop to BUDartPoint, and straight waist dart legs
        ' ending on the Y 0 line.
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(- 1, colUBack)

        Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb / 2

        ' The full dart width is split in halves: width 1.5 puts the legs at BUDartPoint.X ± 0.75.
        BWDart = GetBackDartWidth(BWaist, BHip)
        BArmDepth.X = - (gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0

        ' Runs before gdpBShldPt is read for ArmscyeTop.
        Call CalcBackShoulderDarts()

        ArmscyeTop.X = gdpBShldPt.X - 0.375 + udtSetting.BChestWidth
        ' Unlike the other backs, the armhole guide has no BChestLevel term.
        ArmscyeTop.Y = gdpBShldPt.Y - ((gdpBShldPt.Y - BArmDepth.Y) / 2)
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25

        Call OffShoulderBackNeckline(ArmscyeTop, BackFinLength, 104, colUBack)

        ' Back piece: the left dart leg, the seam curving from ArmscyeTop through a point 0.25 and
        ' 0.1 off it, and the waistline to centre back.
        Call AddLineBP(BUDartPoint, WaistLeftDart)
        dpP1.X = ArmscyeTop.X - 0.25
        dpP1.Y = ArmscyeTop.Y - 0.1
        Call AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        ' Mark the dart point
        Call FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistLeftDart.X - 0.25
        dpP0.Y = WaistLeftDart.Y

        Call DrawNotch(WaistLeftDart, dpP0)
        dpP0.X = - gdBodyWidth
        dpP0.Y = WaistLeftDart.Y

        Call AddLineBP(WaistLeftDart, dpP0)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(- 1, colUSBack)

        ' Arm depth is fitted to the front side seam length, then its X is reset to 0.25 beyond
        ' BChest from centre back.
        Call CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        BArmDepth.X = - (gdBodyWidth - (BChest + 0.25))

        Call DrawLowerBackArmhole(ArmscyeTop, BArmDepth)

        Call FilledCircleMarking(ArmscyeTop)
        Call AddLineBP(BUDartPoint, WaistRightDart)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        Call AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        ' Mark the dart point
        Call FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistRightDart.X + 0.25
        dpP0.Y = WaistRightDart.Y

        Call DrawNotch(WaistRightDart, dpP0)

        Select Case udtStyle.ULength
            Case 2
                Call AddLineBP(BArmDepth, gdpEmpireBSideWaist)
            Case Else
                Call AddLineBP(BArmDepth, BSideWaist)
        End Select


        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3
        dpP1.Y = BackFinLength + 3
        Call DrawGrainline(dpP0, dpP1)

        ' Dart back waist line
        Call AddLineBP(WaistRightDart, BSideWaist)

        dpP0.X = - (gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        Call DrawText(dpP0, 105)

        If udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(105, colUSBack, True)


        ' Unlike the other backs, the back's offset Y is forced to 0 before separating.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        Call SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub
    ''' <summary>
    ''' Sports bra: a front and side front split by a curve from ArmscyeTop through the bust point;
    ''' SportBraBack, the straps and a band template follow in the same call.
    ''' </summary>
    Friend Sub SportBraFront()
		
		' Centre front point 2 past the finished length; the closure line and the front's lower
		' curve end here.
		Dim Bodice2FinLenF As modStructures.Point2d
		Dim NeckWidth As Double
		Dim NeckEllisePt As modStructures.Point2d
		Dim BustCupLength As Double
		
		' Exceptions here, including any from SportBraBack, Straps and RectangleTemplate, go to
		' GeneralError with this method's name.
		Try 

            'Set the layer
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(- 1, colUFront)
			
			Call BustCupAdjustment(BustAdj)
			Call CalcNeckline()
			Call CalcNeckShoulderPoints(BustAdj)
			' CfNeckPt is read after the neckline points are computed, and it ends the neck curve
			' below.
			Call GetCfNeckPoint(CfNeckPt)
            'Get the points for the dart
			Call GetFrontDartPoint(FUDartPoint, dpP0)
			Call GetChest(FChest, BChest)
			Call GetWaist(FWaist, BWaist)
			Call GetHip(FHip, BHip)
			
			' The finished length is the bust radius less the dart length; BackFinLength copies it
			' for SportBraBack, which reads it through the module field.
			FrontFinLength = udtMeas.BustRadius - udtSetting.UFDartLength
			BackFinLength = FrontFinLength
			
			HemAllowance = udtSetting.SeamAll
			Depth = udtMeas.Cb / 2
			
			' Overrides the point from GetFrontDartPoint: BustPoint 7 gives X -3.5, and Cf 14,
			' BustDepth 9 and BustAdj 0.5 give Y 14 + 2.75 - 9 + 0.5 = 8.25.
			FUDartPoint.X = - (udtMeas.BustPoint / 2)
			FUDartPoint.Y = udtMeas.Cf + 2.75 - udtMeas.BustDepth + BustAdj
			FArmDepth.X = - FChest
			FArmDepth.Y = Depth + (BustAdj * 2) - udtSetting.Armdrop
			FSideWaist.X = - FWaist
			FSideWaist.Y = 0

			NeckWidth = CfNeckPt.X - 0.25
			NeckEllisePt.X = NeckWidth
			NeckEllisePt.Y = CfNeckPt.Y
			Bodice2FinLenF.X = 0
			Bodice2FinLenF.Y = FrontFinLength + 2
            ' Both waist dart legs are one point, at the dart X and the finished length, so the
            ' two pieces meet at a single waist point.
            WaistRightDart.X = FUDartPoint.X
            WaistRightDart.Y = FrontFinLength
            WaistLeftDart.X = FUDartPoint.X
            WaistLeftDart.Y = FrontFinLength
		
			NeckPt.X = gdpFNeckPt.X
			NeckPt.Y = gdpFNeckPt.Y
			ShoulderPt.X = gdpFShldPt.X
			ShoulderPt.Y = gdpFShldPt.Y
			
			dpP0.X = FArmDepth.X
			dpP0.Y = WaistLeftDart.Y
			' FSideWaist becomes where the side seam line meets the horizontal through
			' WaistLeftDart, since dpP0 shares that Y.
			Call FindInt(FArmDepth, FSideWaist, WaistLeftDart, dpP0, FSideWaist)
			
			' The shoulder is cut back 1 from its end, then the neck point is placed StrapWidth
			' from it, so gdFShLth below equals StrapWidth: StrapWidth 1.5 gives 1.5.
			Call Locate(ShoulderPt, NeckPt, 1, ShoulderPt)
			Call Locate(ShoulderPt, NeckPt, udtSetting.StrapWidth, NeckPt)
			
			UarmMid.X = ShoulderPt.X + 0.125
			UarmMid.Y = ShoulderPt.Y - 0.75
			ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
			ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
			
			gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
			' Points are moved onto the armhole curve from ShoulderPt through UarmMid to
			' ArmscyeTop; the 0.75 call uses ShoulderPt before the 0.5 call replaces it, then the
			' neck point is moved onto the neck curve.
			Call LocatePtArc(ShoulderPt, UarmMid, ArmscyeTop, 0.75, UarmMid)
			Call LocatePtArc(ShoulderPt, UarmMid, ArmscyeTop, 0.5, ShoulderPt)
			Call LocatePtArc(NeckPt, NeckEllisePt, CfNeckPt, 0.5, NeckPt)
			
			' Draw the Neck line
			Select Case udtStyle.FNeckline
                ' SideDartAngle is passed through as it stands; this routine does not set it.
                Case 4 'VEE_NECK
                    Call DrawVeeNeckline(BustAdj, FUDartPoint, NeckPt, SideDartAngle)
                Case 9 'SQUARE_NECK
                    Call DrawSquareNeckline(BustAdj, FUDartPoint, NeckPt, SideDartAngle)
                Case 8 ' SWEETHEART NECK
                    Call DrawSweetHeartNeckline(BustAdj, FUDartPoint, NeckPt, SideDartAngle)
                Case Else
                    Call DrawJewelNeckline(BustAdj, NeckPt, SideDartAngle)
            End Select
		
			'Draw the closure line
			Call DrawAlternateCenterFront(CfNeckPt, Bodice2FinLenF.Y, 0, HemAllowance, 100, colUFront)
			
			'Mark the bust point
			Call DrawBustPt(BustAdj)

			' Draw the shoulder line
            Call AddLineBP(NeckPt, ShoulderPt) 
			' Draw the armhole
			Call DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
			Call FilledRectangleMarking(ArmscyeTop)

            ' Draw the darts from the armhole PI to the Bust point
            dpP0.X = WaistRightDart.X
            dpP0.Y = WaistRightDart.Y + .25
            ' Princess curve from ArmscyeTop through FUDartPoint to the waist point; it is drawn
            ' again on layer 102 for the side front.
            Call AddArcBP(ArmscyeTop, FUDartPoint, WaistRightDart)
            ' Draw the bust Pt to the waist line
            dpP0.X = Bodice2FinLenF.X - 0.25
            dpP0.Y = Bodice2FinLenF.Y
            ' gdFWaistLength starts as this arc's length; the side front's straight waist is added
            ' later.
            Call AddArcBP(Bodice2FinLenF, dpP0, WaistRightDart)
            gdFWaistLength = LENGTHOFARC(Bodice2FinLenF, dpP0, WaistRightDart)
			
			gActiveCAD.SetLayer(-1, 102)
			gActiveCAD.SetColor(- 1, colUSFront)
			
			Call DrawBustPt(BustAdj)
			' Draw the armhole
			Call DrawLowerFrontArmhole(ArmscyeTop, FArmDepth)

            ' Draw the darts From the armhole
            dpP0.X = WaistLeftDart.X
            dpP0.Y = WaistLeftDart.Y + 0.25
            Call AddArcBP(ArmscyeTop, FUDartPoint, WaistLeftDart)
			dpP0.X = FArmDepth.X + 3
			dpP0.Y = FArmDepth.Y
			dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 1
            Call DrawGrainline(dpP0, dpP1)

            ' Draw the hem and side seam
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
			Call AddLineBP(FArmDepth, FSideWaist)
			gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
			' Draw the Front waistline
            Call AddLineBP(WaistLeftDart, FSideWaist)
            ' Front band length is the front arc plus the side front's straight waist.
            gdFWaistLength = gdFWaistLength + LINELENGTH(WaistLeftDart, FSideWaist)
            ' Strap length passed to Straps: Cb less BustRadius.
            BustCupLength = udtMeas.Cb - udtMeas.BustRadius

            dpP0.X = WaistRightDart.X + 1
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Side Front"
            Call DrawText(dpP0, 102)


            If udtSetting.SeamAll > 0 Then Call AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(102, colUSFront, True)


            Call GetSeparatePiecesFrontOffset(dpP0)
            Call SeparatePieces(102, dpP0)
            ' SportBraBack draws on layer 104 and sets gdBWaistLength, which the band needs, so it
            ' must run before RectangleTemplate.
            Call SportBraBack()
			
			' The straps get a position 3 past the adjusted shoulder Y.
			Call Straps(ShoulderPt.Y + 3, BustCupLength)
			
			gsPieceName = "Bra Band"
			' Band length is both waist lengths plus 3, and its width is twice StrapWidth: front
			' 10, back 8 and StrapWidth 1 give 21 by 2, on layer 174.
			Call RectangleTemplate(gdFWaistLength + gdBWaistLength + 3, (udtSetting.StrapWidth * 2), gsPieceName, 174, colTrim1)

            Exit Sub
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Back of the sports bra; it relies on BackFinLength, HemAllowance and gdFSideseamLength,
    ''' which SportBraFront sets before calling it.
    ''' </summary>
    Friend Sub SportBraBack()
        Dim ArmPt As modStructures.Point2d
        gActiveCAD.SetLayer(- 1, 104)
        gActiveCAD.SetColor(- 1, colUBack)
		
		Call GetChest(FChest, BChest)
		Call GetWaist(FWaist, BWaist)

		Depth = udtMeas.Cb / 2
		BArmDepth.X = - (gdBodyWidth - BChest)
		BArmDepth.Y = Depth - udtSetting.Armdrop
		BSideWaist.X = - (gdBodyWidth - BWaist)
		BSideWaist.Y = 0
		' BSideWaist is placed gdFSideseamLength from arm depth toward the plain side waist, so
		' the back side seam matches the front's.
		Call Locate(BArmDepth, BSideWaist, gdFSideseamLength, BSideWaist)
		
		NeckPt.X = gdpBNeckPt.X
		NeckPt.Y = gdpBNeckPt.Y
		ShoulderPt.X = gdpBShldPt.X
		ShoulderPt.Y = gdpBShldPt.Y

		UarmMid.X = ShoulderPt.X - 0.125
		UarmMid.Y = ShoulderPt.Y - 0.75
		ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
		ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
		
		CbNeckPt.X = - gdBodyWidth
		' The centre back top is level with ArmscyeTop, and the top edge is a straight line
		' between them.
		CbNeckPt.Y = ArmscyeTop.Y
		ArmPt.X = CbNeckPt.X
		' ArmPt is the bottom of centre back, 2 past the finished length.
		ArmPt.Y = BackFinLength + 2
		
		Call DrawAlternateCenterBack(CbNeckPt, ArmPt.Y, HemAllowance, 0, 104, colUBack)
		
		Call AddLineBP(CbNeckPt, ArmscyeTop)
		Call DrawLowerBackArmhole(ArmscyeTop, BArmDepth)
		Call AddLineBP(BArmDepth, BSideWaist)
		
		dpP0.X = ArmPt.X + 0.25
		dpP0.Y = ArmPt.Y
		dpP1.X = ArmPt.X + 1.5
		dpP1.Y = BSideWaist.Y
		' The lower edge curves from ArmPt through a point 0.25 in to a point 1.5 in at side waist
		' height, then runs straight to BSideWaist; only the straight part counts toward
		' gdBWaistLength.
		Call AddArcBP(ArmPt, dpP0, dpP1)
		Call AddLineBP(dpP1, BSideWaist)
		gdBWaistLength = LINELENGTH(dpP1, BSideWaist)

        dpP0.X = CbNeckPt.X + 2
        dpP0.Y = CbNeckPt.Y - 1
		gsPieceName = "Back"
		Call DrawText(dpP0, 104)
		
		If udtSetting.SeamAll > 0 Then Call AddSeams(104, colUBack, True)
		
		Call GetSeparatePiecesBackOffset(dpP0)
		Call SeparatePieces(104, dpP0)
		' Both offsets take the same X.
		gdSloperXOffset = dpP0.X
		gdBackXOffset = dpP0.X
	End Sub
	
End Module
