' Drafts the front and back bodice of a raglan dress into the CAD drawing, with the front on layer
' 100 and the back on layer 104. DressRaglanFront draws the necklines, builds the raglan armhole
' seam from two three-point arcs, and adds the side seam, straight waistline, optional darts and
' seams. It then calls DressRaglanBack and labels the front last. The back repeats the arc
' construction mirrored and reuses the front side seam length so both side seams match. Both subs
' share state through module fields such as Depth and dpP0 and through the global gd* points and
' lengths.
Imports DevExpress.XtraEditors.Filtering.Templates
Imports CADEngineCameo
Imports DevExpress.Office.Utils
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraNavBar.ViewInfo
Imports AltaTia.modStructures
Imports AltaTia.modDartCalculations
Imports AltaTia.modFunctionCalls
Imports AltaTia.modMathFunctions
Imports AltaTia.modCalculations
Imports AltaTia.modGlobals
Imports AltaTia.modLayerConstants
Imports AltaTia.modSheathHemlineShapes
Imports AltaTia.modNecklines
Imports AltaTia.modGeneral

Module modDressRaglan
	Dim BUDartPoint As Point2d
	Dim BArmDepth As Point2d
	Dim FSideseamLength As Double
	Dim SideHem As Point2d
	Dim BSideHem As Point2d
	Dim FExtension As Double, BExtension As Double
	Dim CfAtNeck As Double
	Dim FMidNeck As Point2d, FMidChest As Point2d
	Dim FMidArm As Point2d, FLowerArm As Point2d, FArmDepth As Point2d
	Dim BMidNeck As Point2d, BMidChest As Point2d
	Dim BMidArm As Point2d, BLowerArm As Point2d
	Dim SideTopLength As Double, SideBottomLength As Double
	Dim dFAngle As Double, dBAngle As Double
	Dim BWaistDart As Double, ArmShelf As Double, FWaistLen As Double
	Dim BustAdj As Double
	Dim DartPt As Point2d
	Dim SideDartAngle As Double
	Dim ArmscyeTop As Point2d, ArmscyeBottom As Point2d, ShoulderLeft As Point2d, ShoulderRight As Point2d
	Dim NeckPt As Point2d, ShoulderPt As Point2d
	Dim LArmMid As Point2d, UarmMid As Point2d
	Dim TopLength As Double, BottomLength As Double
	Dim BSideLength As Double
	Dim BSideWaist As Point2d
	Dim BXDiff As Double
	Dim BYDiff As Double
	Dim dTestAngle As Double, dTestAngle1 As Double
	Dim SideDartCenter As Point2d
	Dim SideDartPt As Point2d
	Dim WaistDartPt As Point2d, WaistDartAngle As Double
	Dim WaistDartCenter As Point2d
	Dim SideTop As Point2d, SideBottom As Point2d
	Dim WaistLeftDart As Point2d, WaistRightDart As Point2d
	Dim TopWristPt As Point2d, BottomWristPt As Point2d
	Dim BTopWristPt As Point2d, BBottomWristPt As Point2d
	Dim MidSideseam As Point2d
	Dim BHip As Double, BWDart As Double, BChest As Double
	Dim MidChest As Point2d
	Dim ShldNeck As Point2d
	Dim BShldArm As Point2d, DartAngle As Double
	Dim FNeckSeam As Point2d, BNeckSeam As Point2d, FNeckSeam2 As Point2d, BNeckSeam2 As Point2d
	Dim ArcLen1 As Double, ArcLen2 As Double, ArcLen As Double
	Dim HemAllowance As Double
	Private FrontFinLength As Double
	Private BackFinLength As Double
	Private SideFrontFinLength As Double
	Private SideBackFinLength As Double
	Private dpP0 As Point2d
	Private dpP1 As Point2d
	Private dpP2 As Point2d
	Private dAngle As Double
	Private dpFirst As Point2d, dpSecond As Point2d
	Private MidUnderarm As Point2d
	Private MidShlth As Point2d
	Private FChest As Double
	Private Cwd As Double
	Private FWDart As Double, FSw As Double, Depth As Double, FHip As Double, Chest As Double, Cb As Double
	Private Fb As Double, Bsw As Double
	Private FWaist As Double
	Private BWaist As Double
	Private FSideWaist As Point2d
	Private P0 As Point2d
	Private P1 As Point2d
	Private P2 As Point2d
	Private P4 As Point2d
	Private Int1 As Point2d
	Private LegLength As Double
	Private FUDartPoint As Point2d
	Private FWDart2 As Double
	Private BShHt As Double
	Private BWDart2 As Double
	''' <summary>
	''' Draws the whole front and then the back, because the back needs gdFSideseamLength from the
	''' front; all the measurement halves are fetched again here so the values are current.
	''' </summary>
	Friend Sub DressRaglanFront()

		Try

			'Declarations
			GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
			'====================================================================================================
			' Get all necessary dimensions and compute all design related parameters. 
			'====================================================================================================

			GetChest(FChest, BChest)
			GetWaist(FWaist, BWaist)
			GetHip(FHip, BHip)

			' start with the very basics -- a front bodice, some side seams, 1" front dart, one large back dart	

			'piece all from this. Generate accurate reduced slopers already sized. Begin at the shoulder tip

			'dressmaking starts with the front
			GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist) 'move into the gloabl system for all subs and functions
			' Depth is 0.44 of udtMeas.Cb, so Cb 16 gives 7.04; arm depth height is Cf minus Depth
			' minus the arm drop.
			Depth = udtMeas.Cb * 0.44  'for design
			FArmDepth.X = -FChest
			FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

			gActiveCAD.SetLayer(-1, 100)
			gActiveCAD.SetColor(-1, colUFront)

			RaglanNecklines(FrontFinLength, BackFinLength, HemAllowance, 100, colUFront)
			' Layer and colour are set again so the raglan seam, side seam and waistline that
			' follow go on layer 100 in the front colour.
			gActiveCAD.SetLayer(-1, 100)
			gActiveCAD.SetColor(-1, colUFront)

			'find the length of the slash line fshldpt --> larmdepth
			dpP1.X = gdpFShldPt.X + (1 / 8)
			' dpP1 sits 1/8 to the right of and 0.75 below the front shoulder point, and acts as
			' the middle point of the arc down to the arm depth.
			dpP1.Y = gdpFShldPt.Y - 0.75
			gdFArmLength = LENGTHOFARC(gdpFShldPt, dpP1, gdpFArmDepth)

			' Both points lie on that arc at half its length less 1 and less 1.25. An arc of 10
			' gives 4 and 3.75, so the two points are always 0.25 apart.
			LocatePtArc(gdpFArmDepth, dpP1, gdpFShldPt, gdFArmLength / 2 - 1, gdpFMidArm)
			LocatePtArc(gdpFArmDepth, dpP1, gdpFShldPt, gdFArmLength / 2 - 1.25, gdpFLowerArm)

			LocateMid(gdpFMidArm, gdpFMidNeck, gdpFMidChest)
			Locate(gdpFMidChest, gdpFMidArm, 0.375, P0)
			' The chest point starts at the midpoint between neck and arm points. It is pushed
			' 0.375 sideways off that line, turned by -gdRAngle, so the upper arc bows outward
			' instead of being straight.
			LinePt(gdpFMidChest, P0, 0.375, -gdRAngle, gdpFMidChest)

			AddArcBP(gdpfMidNeck, gdpfMidChest, gdpfMidArm)
			gdFUpperArmLength = LENGTHOFARC(gdpFMidNeck, gdpFMidChest, gdpFMidArm)

			AddArcBP(gdpfMidArm, gdpfLowerArm, gdpfArmDepth)
			gdFLowerArmLength = LENGTHOFARC(gdpFMidArm, gdpFLowerArm, gdpFArmDepth)

			' The front notch is a filled rectangle and the back notch a filled circle, so the two
			' pieces carry different notch shapes at the mid arm.
			FilledRectangleMarking(gdpFMidArm)

			'sideseam
			AddLineBP(gdpFArmDepth, FSideWaist)
			' This length is later copied by DressRaglanBack to place the back arm depth, so the
			' side seams on both pieces come out equal.
			gdFSideseamLength = LINELENGTH(gdpFArmDepth, FSideWaist)

			'front straight waistline
			dpP0.X = 0
			' The straight waistline runs from centre front at X = 0 out to the side waist point.
			dpP0.Y = FSideWaist.Y
			AddLineBP(dpP0, FSideWaist)
			gdFStWaistLen = LINELENGTH(dpP0, FSideWaist)

			If udtStyle.NumFTorsoDarts > 0 Then
				SheathFrontWaistDarts()
			End If
			If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

			' The back is drawn only after the front side seam length is stored. Seams for the
			' front are added before this call, while layer 100 is still active.
			DressRaglanBack()

			dpP0.X = gdpFShldPt.X
			dpP0.Y = gdpFArmDepth.Y
			' The piece name is set after DressRaglanBack, because that sub sets gsPieceName to
			' "Back".
			gsPieceName = "Front"

			DrawStyleText(dpP0, 100)

		Catch ex As Exception
			' DressRaglanBack has no handler of its own, so its exceptions also arrive here and
			' are reported under this method's name.
			Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			GeneralError(sProcName, ex)
		End Try


	End Sub

	'=================================================================================================

	'=================================================================================================
	Friend Sub DressRaglanBack()
		' Draws the back on layer 104, with centre back at X = -gdBodyWidth, so back X values lie
		' between that line and the front.
		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)
		GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

		GetChest(FChest, BChest)
		GetWaist(FWaist, BWaist)
		GetHip(FHip, BHip)

		GetBackSideWaist(FChest, BWaist, BHip, BSideWaist)



		Depth = udtMeas.Cb * 0.44  'for design

		' The back arm depth X is measured BChest in from centre back. Its Y matches the front
		' formula, so both arm depths start level.
		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop 'back

		Bsw = udtMeas.BWidth / 2 + gdDesignEase
		' BShHt is the vertical rise of a slope of length gdBSlope over a run of half the back
		' width, plus half the ease. For example, slope 10 and width 12 give the square root of
		' 64, which is 8.
		BShHt = Math.Sqrt(gdBSlope ^ 2 - (udtMeas.BWidth / 2) ^ 2) + gdDesignEase / 2

		' UarmMid lies 0.5 inside the back width and 2.5 below the shoulder height, and serves as
		' the middle point of the back armhole arc.
		UarmMid.X = -(gdBodyWidth - (Bsw - 0.5)) + udtSetting.BChestWidth
		UarmMid.Y = BShHt - 2.5 + udtSetting.BChestLevel - udtSetting.Armdrop

		ArmscyeTop.X = -(gdBodyWidth - (Bsw - 0.5)) + udtSetting.BChestWidth
		ArmscyeTop.Y = BShHt - (BShHt - Depth) * 0.6 + udtSetting.BChestLevel - udtSetting.Armdrop

		'sideseam
		locate(BSideWaist, gdpBArmDepth, gdFSideseamLength, gdpBArmDepth)
		' gdpBArmDepth has just been slid to sit gdFSideseamLength from the back side waist. The
		' arc to it therefore ends where the matched side seam begins.
		gdBArmLength = LENGTHOFARC(gdpBShldPt, UarmMid, gdpBArmDepth)
		LocatePtArc(gdpBArmDepth, UarmMid, gdpBShldPt, gdBArmLength / 2 - 1, gdpBMidArm)
		LocatePtArc(gdpBArmDepth, UarmMid, gdpBShldPt, gdBArmLength / 2 - 1.25, gdpBLowerArm)
		locateMid(gdpBMidArm, gdpBMidNeck, gdpBMidChest)
		Locate(gdpBMidChest, gdpBMidArm, 0.375, P0)
		' The offset is turned by +gdRAngle, the opposite sign to the front, so the upper back arc
		' bows the mirrored way.
		LinePt(gdpBMidChest, P0, 0.375, gdRAngle, gdpBMidChest)

		AddArcBP(gdpBMidNeck, gdpBMidChest, gdpBMidArm)
		gdBUpperArmLength = LENGTHOFARC(gdpBMidNeck, gdpBMidChest, gdpBMidArm)
		AddArcBP(gdpBMidArm, gdpBLowerArm, gdpBArmDepth)
		gdBLowerArmLength = LENGTHOFARC(gdpBMidArm, gdpBLowerArm, gdpBArmDepth)
		FilledCircleMarking(gdpBMidArm)

		AddLineBP(gdpBArmDepth, BSideWaist)
		'back straight waistline
		dpP0.X = -gdBodyWidth
		' The back straight waistline starts at centre back, X = -gdBodyWidth.
		dpP0.Y = BSideWaist.Y
		AddLineBP(dpP0, BSideWaist)

		gdBStWaistLen = LINELENGTH(dpP0, BSideWaist)

		'darts
		If udtStyle.NumBTorsoDarts > 0 Then
			SheathBackWaistDarts()
		End If

		dpP0.X = -(gdBodyWidth - 3)
		dpP0.Y = Depth + 2
		gsPieceName = "Back"

		DrawText(dpP0, 104)

		If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

		' The offset is filled in first, SeparatePieces moves layer 104 by it, and its X is kept
		' in gdBackXOffset.
		GetSeparatePiecesBackOffset(dpP0)
		SeparatePieces(104, dpP0)
		gdBackXOffset = dpP0.X
	End Sub


End Module
