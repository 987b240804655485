''' <summary>
''' Drafts the front and back pieces for two styles onto layers 100 (front) and 104 (back) of the
''' active CAD drawing. Each routine turns measurements and settings into points held in the shared
''' module fields, draws lines and arcs through them, labels the piece and adds seam allowances when
''' SeamAll is positive. The side points sit on Y = 0 and hems lie below at negative Y. Fronts run
''' left from centre front at X = 0, and backs run right from centre back at X = -gdBodyWidth before
''' being moved aside. ThirteenLateGownBack reads gdFShLth and gdFSideseamLength set by
''' ThirteenLateGownFront, so the front must be drafted first.
''' </summary>
Module modThirteenStyles
	''' <summary>
	''' Working points shared by all four routines, which fill them in as they draft.
	''' </summary>
	Dim BLDartPoint, FLDartPoint, BUDartPoint, BArmDepth, CfNeckPt, CfHem, CbHem, FSideHem As modStructures.Point2d
	Dim BSideHem, FMidNeck, FMidChest, FMidArm, FLowerArm, FArmDepth, BMidNeck As modStructures.Point2d
	Dim BMidChest, BMidArm, BLowerArm, DartPt As modStructures.Point2d
	Dim ArmscyeTop, ArmscyeBottom, ShoulderLeft, ShoulderRight, NeckPt, ShoulderPt, LArmMid, UarmMid, BSideWaist, SideDartCenter, SideDartPt, WaistDartPt, WaistDartCenter, SideTop, SideBottom As modStructures.Point2d
	Dim WaistLeftDart, WaistRightDart, TopWristPt, BottomWristPt, BTopWristPt, BBottomWristPt As modStructures.Point2d
	Dim MidSideseam As modStructures.Point2d
	Dim BHip, BChest As Double
	Dim MidChest, ShldNeck, BShldArm, FNeckSeam, BNeckSeam, FNeckSeam2, BNeckSeam2 As modStructures.Point2d
	Dim FrontFinLength, BackFinLength As Double
	Private dpP0, dpP1, dpP2 As modStructures.Point2d
	Private dAngle As Double, dpFirst As modStructures.Point2d, dpSecond As modStructures.Point2d
	Private MidUnderarm, MidShlth As modStructures.Point2d, FChest As Double
	Private Depth As Double
	Private FHip, FWaist, BWaist As Double
	Private FSideWaist, P0, P1, P2, P3, P4, P5, P6, P7, P8, Int1 As modStructures.Point2d
	Private LegLength As Double, FUDartPoint As modStructures.Point2d
	''' <summary>
	''' Straight front with a flared side from armhole to hem, a curved centre-front hem and a
	''' shoulder line joined to the armhole by an arc.
	''' </summary>
	Friend Sub CyclasFront()

		Try
			'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
			''      FRONT BODICE      '''''''''''''''''''''''''''''''''''''''
			'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
			gActiveCAD.SetLayer(-1, 100)
			gActiveCAD.SetColor(-1, modLayerConstants.colUFront)

			' Negated so the hem lies below the Y = 0 line.
			FrontFinLength = -udtSetting.FinLength
            '   chest/hip
            modDartCalculations.GetFrontChestHipStraight(FChest, FHip)

            ''   Draw Necklines 
            modNecklines.DrawNecklineFront(0, FrontFinLength, 0, 100, modLayerConstants.colUFront)

            '   get neckline & shoulder points
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' Armhole depth is half of (bicep + 2) below the shoulder; bicep 12 and shoulder Y 17
            ' give Depth 10, and Armdrop 1 puts FArmDepth at Y 9.
            Depth = ShoulderPt.Y - ((udtMeas.Bicep + 2) / 2)

			'   sidehem
			FArmDepth.X = -FChest
			FArmDepth.Y = Depth - udtSetting.Armdrop

			FSideWaist.X = FArmDepth.X
			FSideWaist.Y = 0

			FSideHem.X = FArmDepth.X
			FSideHem.Y = FrontFinLength

			CfHem.X = 0
			CfHem.Y = FrontFinLength

			' Kept in a global because the late-gown back reads the front shoulder length.
			gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
			AddLineBP(NeckPt, ShoulderPt)
			'  draw ARM SCYE
			dpP0.X = ShoulderPt.X
			' Control point 0.25 directly below the shoulder, passed between the two ends of the
			' armhole arc.
			dpP0.Y = ShoulderPt.Y - 0.25
			AddArcBP(FArmDepth, dpP0, ShoulderPt)
			RectangleMarking(FArmDepth)

			'   draw side hem
			LegLength = LINELENGTH(FArmDepth, FSideHem)
			' HemFlare is turned into an angle and the hem end is swung about the armhole point at
			' the same length; the back routines use the opposite sign because their side lies to
			' the right of their centre line.
			dAngle = INCHtoRAD(FArmDepth, FSideHem, udtSetting.HemFlare)
			LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)
			AddLineBP(FArmDepth, FSideHem)

			'   Draw CF Hem Curve
			dpP1.X = CfHem.X - 0.25
			dpP1.Y = CfHem.Y
			AddArcBP(CfHem, dpP1, FSideHem)

            '  add name
            dpP0.X = FArmDepth.X + 4
			dpP0.Y = FArmDepth.Y
			gsPieceName = "Front"
			DrawStyleText(dpP0, 100)

			If udtSetting.SeamAll > 0 Then AddSeams(100, modLayerConstants.colUFront, True)


		Catch ex As Exception
			' Reports the failure under this method's name; whatever was drawn before the error
			' stays on the layer.
			Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
		End Try

	End Sub
	''' <summary>
	''' Back counterpart of CyclasFront, with a train: the centre-back hem drops TrainLength below
	''' the side hem. There is no Try, so errors reach the caller.
	''' </summary>
	Friend Sub CyclasBack()

		'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		''      BACK BODICE      '''''''''''''''''''''''''''''''''''''''
		'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, modLayerConstants.colUBack)
		BackFinLength = -udtSetting.FinLength
        '   chest/hip
        modDartCalculations.GetBackChestHipStraight(BChest, BHip)
        '  Draw Necklines 
        modNecklines.DrawNecklineBack(-(udtSetting.FinLength + udtSetting.TrainLength), 104, modLayerConstants.colUBack)


		'   get neckline & shoulder points
		NeckPt.X = gdpBNeckPt.X
		NeckPt.Y = gdpBNeckPt.Y
		ShoulderPt.X = gdpBShldPt.X
		ShoulderPt.Y = gdpBShldPt.Y

		Depth = ShoulderPt.Y - ((udtMeas.Bicep + 2) / 2)

		' Side position measured from centre back; gdBodyWidth 20 and BChest 9 give X = -11.
		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth - udtSetting.Armdrop

		BSideWaist.X = BArmDepth.X
		BSideWaist.Y = 0

		BSideHem.X = BArmDepth.X
		BSideHem.Y = BackFinLength

		CbHem.X = -gdBodyWidth
		' Lowering only the centre-back end makes the hem arc sweep down into the train.
		CbHem.Y = BackFinLength - udtSetting.TrainLength

		AddLineBP(NeckPt, ShoulderPt)

		'  draw ARM SCYE
		dpP0.X = ShoulderPt.X
		dpP0.Y = ShoulderPt.Y - 0.25
		AddArcBP(BArmDepth, dpP0, ShoulderPt)
		RectangleMarking(BArmDepth)

		'   draw side hem
		LegLength = LINELENGTH(BArmDepth, BSideHem)
		dAngle = INCHtoRAD(BArmDepth, BSideHem, udtSetting.HemFlare)
		LinePt(BArmDepth, BSideHem, LegLength, dAngle, BSideHem)
		AddLineBP(BArmDepth, BSideHem)

		'   Draw CB Hem Curve
		dpP1.X = CbHem.X + 0.25
		dpP1.Y = CbHem.Y
		AddArcBP(CbHem, dpP1, BSideHem)

		dpP0.X = -(gdBodyWidth - 3)
		dpP0.Y = Depth + 2
		gsPieceName = "Back"
		DrawText(dpP0, 104)

		If udtSetting.SeamAll > 0 Then AddSeams(104, modLayerConstants.colUBack, True)
        ' Shift by twice the back's span; gdBodyWidth 20 and BSideHem.X -10.5 give -19. The offset
        ' is kept in gdBackXOffset for later code.
        dpP0.X = -((gdBodyWidth + BSideHem.X) * 2)
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub
	''' <summary>
	''' Front with the sleeve cut in one: the shoulder line is extended to the wrist, and the
	''' underarm curves down to a side seam that starts halfway to hip depth.
	''' </summary>
	Friend Sub ThirteenLateGownFront()

		Try
			'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
			''      FRONT BODICE      '''''''''''''''''''''''''''''''''''''''
			'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
			gActiveCAD.SetLayer(-1, 100)
			gActiveCAD.SetColor(-1, modLayerConstants.colUFront)

			FrontFinLength = -udtSetting.FinLength
			'   chest/hip
			FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4

            GetWaist(FWaist, BWaist)
			GetHip(FHip, BHip)

			''   Draw Necklines 
            modNecklines.DrawNecklineFront(0, FrontFinLength, 0, 100, modLayerConstants.colUFront)

			'   get neckline & shoulder points
			NeckPt.X = gdpFNeckPt.X
			NeckPt.Y = gdpFNeckPt.Y
			ShoulderPt.X = gdpFShldPt.X
			ShoulderPt.Y = gdpFShldPt.Y

			' Armhole depth is two thirds of the Cf measurement, e.g. 15 gives 10.
			Depth = (udtMeas.Cf / 3) * 2
			FArmDepth.X = -FChest
			FArmDepth.Y = Depth - udtSetting.Armdrop

			FSideWaist.X = -FWaist
			FSideWaist.Y = 0

			FSideHem.X = FArmDepth.X
			FSideHem.Y = FrontFinLength

			CfHem.X = 0
			CfHem.Y = FrontFinLength

			gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
			' The wrist top lies SleeveLength + 6 + shoulder length from the neck along the
			' shoulder line.
			Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
			' Placed half the hem circumference back toward the neck, then swung by -gdRAngle
			' about TopWristPt with that length kept.
			Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
			LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

			AddLineBP(NeckPt, TopWristPt)
			' Re-places the shoulder on the drawn neck-to-wrist line and marks it.
			Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
			FilledRectangleMarking(ShoulderPt)
			AddLineBP(TopWristPt, BottomWristPt)
			' Doubled because the piece carries half the wrist.
			gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

			'   draw side hem
			LegLength = LINELENGTH(FSideWaist, FSideHem)
			dAngle = INCHtoRAD(FSideWaist, FSideHem, udtSetting.HemFlare)
			LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)

			' P1 is midway between armhole and side waist; P2 is half HipDepth down the side, and
			' only P2 to hem is drawn as a straight seam.
			LocateMid(FArmDepth, FSideWaist, P1)
			Locate(FSideWaist, FSideHem, udtSetting.HipDepth / 2, P2)
			AddLineBP(P2, FSideHem)
			' Read by the back so both side seams match.
			gdFSideseamLength = LINELENGTH(P2, FSideHem)

			' P3 lies 3 left of the armhole point; the sleeve underside runs from the wrist to P3,
			' and a second arc joins P2 through P1 to P3.
			P3.X = FArmDepth.X - 3
			P3.Y = FArmDepth.Y

			'  draw ARM SCYE
			dpP0.X = BottomWristPt.X + 0.25
			dpP0.Y = BottomWristPt.Y
			AddArcBP(BottomWristPt, dpP0, P3)
			AddArcBP(P2, P1, P3)

			'   Draw CF Hem Curve
			dpP1.X = CfHem.X - 0.25
			dpP1.Y = CfHem.Y
			AddArcBP(CfHem, dpP1, FSideHem)

            '  add name
            dpP0.X = FArmDepth.X + 3
			dpP0.Y = FArmDepth.Y
			gsPieceName = "Front"
			DrawStyleText(dpP0, 100)

			If udtSetting.SeamAll > 0 Then AddSeams(100, modLayerConstants.colUFront, True)

		Catch ex As Exception
			Call GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
		End Try

	End Sub
	''' <summary>
	''' Mirror of the late-gown front. It reads gdFShLth and gdFSideseamLength from that routine and
	''' has no Try.
	''' </summary>
	Friend Sub ThirteenLateGownBack()

		'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		''      BACK BODICE      '''''''''''''''''''''''''''''''''''''''
		'''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, modLayerConstants.colUBack)

		BackFinLength = -udtSetting.FinLength
		'   chest/hip
		BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
		GetWaist(FWaist, BWaist)
		GetHip(FHip, BHip)

		' Train length is included only for the neckline call, then removed again for the side
		' hem.
		BackFinLength = -(udtSetting.FinLength + udtSetting.TrainLength)
        modNecklines.DrawNecklineBack(BackFinLength, 104, modLayerConstants.colUBack)

        BackFinLength = -udtSetting.FinLength

		Depth = (udtMeas.Cf / 3) * 2
		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth - udtSetting.Armdrop

		BSideWaist.X = -(gdBodyWidth - BWaist)
		BSideWaist.Y = 0

		BSideHem.X = BArmDepth.X
		BSideHem.Y = BackFinLength

		CbHem.X = -gdBodyWidth
		CbHem.Y = BackFinLength - udtSetting.TrainLength


		'   get neckline & shoulder points
		NeckPt.X = gdpBNeckPt.X
		NeckPt.Y = gdpBNeckPt.Y
		ShoulderPt.X = gdpBShldPt.X
		ShoulderPt.Y = gdpBShldPt.Y

		' Uses the front shoulder length so the back sleeve reaches the same length.
		Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)

		Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
		AddLineBP(NeckPt, TopWristPt)
		Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
		FilledRectangleMarking(ShoulderPt)
		' Mirrors the front wrist, turning by +gdRAngle.
		Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
		LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)
		AddLineBP(TopWristPt, BottomWristPt)

		'   draw side hem
		LegLength = LINELENGTH(BArmDepth, BSideHem)
		dAngle = INCHtoRAD(BArmDepth, BSideHem, udtSetting.HemFlare)
		LinePt(BArmDepth, BSideHem, LegLength, dAngle, BSideHem)

		LocateMid(BArmDepth, BSideWaist, P1)
		Locate(BSideWaist, BSideHem, udtSetting.HipDepth / 2, P2)
		' The flared hem end is pulled back to the front's side-seam length measured from P2.
		Locate(P2, BSideHem, gdFSideseamLength, BSideHem)
		AddLineBP(P2, BSideHem)

        ' 3 to the right of the armhole, mirroring the front P3.
        P3.X = BArmDepth.X + 3
		P3.Y = BArmDepth.Y

		'  draw ARM SCYE
		dpP0.X = BottomWristPt.X - 0.25
		dpP0.Y = BottomWristPt.Y
		AddArcBP(BottomWristPt, dpP0, P3)
		AddArcBP(P2, P1, P3)

        '   Draw CB Hem Curve
        dpP1.X = CbHem.X + 0.25
		dpP1.Y = CbHem.Y
		AddArcBP(CbHem, dpP1, BSideHem)

        dpP0.X = -(gdBodyWidth - 3)
		dpP0.Y = Depth + 2
		gsPieceName = "Back"
		DrawText(dpP0, 104)

		If udtSetting.SeamAll > 0 Then AddSeams(104, modLayerConstants.colUBack, True)

		' The offset comes from sleeve length, since the sleeve sets the piece's width;
		' SleeveLength 22 gives -68.
		dpP0.X = -((udtSetting.SleeveLength + 12) * 2)
		dpP0.Y = 0
		SeparatePieces(104, dpP0)
		gdBackXOffset = dpP0.X

	End Sub


End Module
