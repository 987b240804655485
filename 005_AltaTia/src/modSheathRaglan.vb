''' <summary>
''' Drafts raglan-style sheath pattern pieces into CAD layers: the body front and back, and a sleeve
''' for the warm-up and peasant variants. It works from the shared measurement, setting and style
''' records. Each front entry sub (SheathRaglanFront, WarmUpFront, SheathPeasantFront) draws its
''' front and then calls its matching back sub. The back sub draws the back and, where there is a
''' sleeve, merges back-sleeve layer 119 into sleeve layer 120, then shifts pieces apart with
''' SeparatePieces. Module fields and globals carry values from front to back, such as
''' gdFSideseamLength, FTopWrist, BExtension and gdFinWrist, so each back sub relies on its front
''' having run first. Center front lies on x = 0, center back on x = -gdBodyWidth, and side-waist
''' points on y = 0.
''' </summary>
Module modSheathRaglan
	Private MidFNeck, MidBNeck, MidFNeck2, MidBNeck2, CfNeckPt, CbNeckPt As Point2d
	Private CbWaist As Double
	Private FLDartPoint, BUDartPoint As Point2d
	Private BArmDepth As Point2d
	Private FSideseamLength As Double
	Private SideHem, BSideHem As Point2d
	Private FExtension, BExtension As Double
	Private FMidNeck, FMidChest, FMidArm, FLowerArm, FArmDepth As Point2d
	Private BMidNeck, BMidChest, BMidArm, BLowerArm As Point2d
	Private SideTopLength, SideBottomLength As Double
	Private dFAngle, dBAngle As Double
	Private BWaistDart, FWaistLen As Double
	Private DartPt As Point2d
	''' <summary>
	''' ArmscyeTop, UarmMid, LArmMid and ShoulderPt are overwritten by whichever sub runs last;
	''' CalcRaglanSleeve*Armhole reassigns all four, so no caller can expect them to survive a later
	''' call.
	''' </summary>
	Private ArmscyeTop, ArmscyeBottom, ShoulderLeft, ShoulderRight, NeckPt, ShoulderPt, LArmMid, UarmMid As Point2d
	Private TopLength, BottomLength As Double
	Private BSideLength As Double
	Private BSideWaist As Point2d, BXDiff, BYDiff, dTestAngle, dTestAngle1 As Double
	Private SideDartCenter, SideDartPt As Point2d, WaistDartPt As Point2d, WaistDartAngle As Double, WaistDartCenter As Point2d
	Private SideTop As Point2d, SideBottom As Point2d, WaistLeftDart As Point2d, WaistRightDart As Point2d
	Private TopWristPt, BottomWristPt, BTopWristPt, BBottomWristPt As Point2d
	Private MidSideseam As Point2d, BHip, BWDart, BChest As Double
	Private MidChest, ShldNeck, BShldArm As Point2d, DartAngle As Double
	Private FNeckSeam, BNeckSeam, FNeckSeam2, BNeckSeam2 As Point2d
	Private ArcLen1, ArcLen2, ArcLen, HemAllowance As Double
	Private FrontFinLength, BackFinLength, SideFrontFinLength As Double
	Private SideBackFinLength As Double
	Private dpP0, dpP1, dpP2 As Point2d, dAngle As Double
	Private dpFirst, dpSecond As Point2d
		Private MidUnderarm, MidShlth As Point2d
    Private FChest, FWDart, Depth, FHip, Chest As Double
	Private FWaist, BWaist As Double
	Private FSideWaist As Point2d
    ''' <summary>
    ''' Scratch points reused by every drafting sub; each sub assigns them afresh before reading
    ''' them, so nothing is meant to carry over between calls.
    ''' </summary>
    Private P0, P1, P2, P3, P4, P5, P6, Int1 As Point2d
	Private LegLength As Double
	Private FUDartPoint As Point2d
		Private FWDart2, BWDart2 As Double
	''' <summary>
	''' Top-of-wrist point of the front sleeve, set by SheathPeasantFront and read by
	''' SheathPeasantBack so both sleeve halves are aligned to the same height.
	''' </summary>
	Private FTopWrist As Point2d
		''' <summary>
		''' Receives the return of gActiveCAD.Last just before the last drawn line is tagged as a
		''' mirror line.
		''' </summary>
		Dim bReturnVal As Boolean = False

    ' Sheath Design Algorithms

    Friend Sub SheathRaglanFront()
        Try
            ' All four skirt lengths and HemAllowance come back through ByRef arguments into
            ' module fields that later steps read.
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            ' Front arm depth sits below center-front height by 0.44 of the back length plus the
            ' arm drop; e.g. Cb 16, Cf 15, Armdrop 0.5 gives Depth 7.04 and FArmDepth.Y 7.46.
            Depth = udtMeas.Cb * 0.44				' default position for start of front armhole curve
            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            RaglanNecklines(FrontFinLength, BackFinLength, HemAllowance, 100, colUFront)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' Same offset from the shoulder point (0.125 across, 0.75 down) that
            ' CalcRaglanSleeveFrontArmhole uses for UarmMid, so the points found below lie on a
            ' curve shaped like the reference armhole top.
            dpP1.X = gdpFShldPt.X + 0.125
            dpP1.Y = gdpFShldPt.Y - 0.75

            ' Splits the armhole near its halfway length: mid-arm sits 1 short of half
            ' gdFArmLength measured along the arc from FArmDepth, lower-arm 1.25 short.
            ' gdFArmLength is read as it stands here; CalcRaglanSleeveFrontArmhole recomputes it
            ' only at the end of this sub.
            LocatePtArc(FArmDepth, dpP1, gdpFShldPt, (gdFArmLength / 2) - 1, gdpFMidArm)
            LocatePtArc(FArmDepth, dpP1, gdpFShldPt, (gdFArmLength / 2) - 1.25, gdpFLowerArm)
            ' gdpFMidNeck is not assigned in this module; the chest point starts as the midpoint
            ' between it and the mid-arm point.
            LocateMid(gdpFMidArm, gdpFMidNeck, gdpFMidChest)
            Locate(gdpFMidChest, gdpFMidArm, 0.375, P0)
            ' Pushes the chest point 0.375 off the neck-to-arm chord, which gives the raglan seam
            ' its curve; the back uses +gdRAngle, so the two seams bow in mirrored directions.
            LinePt(gdpFMidChest, P0, 0.375, -gdRAngle, gdpFMidChest)
            AddArcBP(gdpFMidNeck, gdpFMidChest, gdpFMidArm)

            ' The upper and lower raglan seam lengths are kept in globals so the sleeve can be
            ' matched to them.
            gdFUpperArmLength = LENGTHOFARC(gdpFMidNeck, gdpFMidChest, gdpFMidArm)

            AddArcBP(gdpFMidArm, gdpFLowerArm, FArmDepth)
            gdFLowerArmLength = LENGTHOFARC(gdpFMidArm, gdpFLowerArm, FArmDepth)
            FilledRectangleMarking(gdpFMidArm)

            AddLineBP(FArmDepth, FSideWaist)
            ' Stored globally so SheathRaglanBack can make the back side seam the same length.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If

            ' Sheath Skirt
            If giGarmentType <> 5 Then
                DrawSheathFrontSkirt(FSideWaist, FHip)
            End If

            If udtStyle.Casing Then
                DrawFrontWaistCasing(FChest)
            End If

            ' Garment type 5 is drawn without skirt and without seam allowance on this piece.
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            ' Must follow the side seam step above, because the back reads gdFSideseamLength.
            SheathRaglanBack()

            dpP0.X = gdpFShldPt.X
            dpP0.Y = FArmDepth.Y

            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            ' Runs after both pieces are drawn, so it refreshes gdFArmTop, gdFArmBot and
            ' gdFArmLength for later use, not for this draft.
            CalcRaglanSleeveFrontArmhole(FArmDepth)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex)
        End Try
    End Sub

	Friend Sub SheathRaglanBack()
		gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

		GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

		GetChest(FChest, BChest)
		GetWaist(FWaist, BWaist)
		GetHip(FHip, BHip)
		' BSideWaist from this call is replaced a few lines down by a position measured from
		' center back.
		GetBackSideWaist(FChest, BWaist, BHip, BSideWaist)
		Depth = udtMeas.Cb * 0.44				' default position for start of front armhole curve

		' Locate BShldPt and UarmMid
		UarmMid.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
		' Back underarm control point is offset from the back shoulder point, shifted by the back
		' chest width and level settings and lowered by the arm drop.
		UarmMid.Y = gdpBShldPt.Y - 2.5 + udtSetting.BChestLevel - udtSetting.Armdrop

		ArmscyeTop.X = UarmMid.X
		ArmscyeTop.Y = gdpBShldPt.Y - (gdpBShldPt.Y - Depth) * 0.6 _
			+ udtSetting.BChestLevel - udtSetting.Armdrop
		' Back pieces are measured inward from center back at -gdBodyWidth, so the back side lands
		' near the front side until SeparatePieces moves it.
		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth
		BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
		BSideWaist.Y = 0

	' Slides BArmDepth along the line from the side waist so the back side seam equals the front
	' one; only its Y is kept, since X is reset next. If BHip - 0.75 equals BChest the line is
	' vertical and Y becomes exactly gdFSideseamLength, e.g. 8.
	Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
	BArmDepth.X = -(gdBodyWidth - BChest)

	LocatePtArc(BArmDepth, UarmMid, gdpBShldPt, (gdBArmLength / 2) - 1, gdpBMidArm)
		LocatePtArc(BArmDepth, UarmMid, gdpBShldPt, (gdBArmLength / 2) - 1.25, gdpBLowerArm)
		LocateMid(gdpBMidArm, gdpBMidNeck, gdpBMidChest)
		Locate(gdpBMidChest, gdpBMidArm, 0.375, P0)
		LinePt(gdpBMidChest, P0, 0.375, gdRAngle, gdpBMidChest)
		AddArcBP(gdpBMidNeck, gdpBMidChest, gdpBMidArm)
		gdBUpperArmLength = LENGTHOFARC(gdpBMidNeck, gdpBMidChest, gdpBMidArm)
		AddArcBP(gdpBMidArm, gdpBLowerArm, BArmDepth)
		gdBLowerArmLength = LENGTHOFARC(gdpBMidArm, gdpBLowerArm, BArmDepth)
		FilledCircleMarking(gdpBMidArm)

		' Waist fit 3 makes the side seam vertical by putting the side waist straight under the
		' arm depth.
		If udtStyle.WaistFit = 3 Then
			BSideWaist.X = BArmDepth.X
			BSideWaist.Y = 0
		End If

		AddLineBP(BArmDepth, BSideWaist)

		If udtStyle.NumBTorsoDarts > 0 Then SheathBackWaistDarts()

		Select Case giGarmentType
			Case 5
				' Blouse
				If udtStyle.ULength = 1 Then
					dpP0.X = -gdBodyWidth
					dpP0.Y = BSideWaist.Y
					AddLineBP(dpP0, BSideWaist)
				End If
			Case Else
				' Sheath Skirt
                DrawSheathBackSkirt(BSideWaist, BHip)
		End Select

		' Draw Subtitle
		dpP0.X = -(gdBodyWidth - 3)
		dpP0.Y = Depth + 2
		gsPieceName = "Back"
		DrawText(dpP0, 104)

		' Draw Seams
		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

		' The offset used to move the back is also kept in gdBackXOffset for other pieces to
		' reference.
		GetSeparatePiecesBackOffset(dpP0)
		SeparatePieces(104, dpP0)

		gdBackXOffset = dpP0.X

		CalcRaglanSleeveBackArmhole(BArmDepth)

	End Sub

	Friend Sub WarmUpFront()
		Try
			gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
			' Casing style 1 sets a casing width of the waistband width plus 2; any other style
			' clears it to 0.
			If udtStyle.CasingStyle = 1 Then udtSetting.CasingWidth = 2.0 + udtSetting.WaistbandWidth Else udtSetting.CasingWidth = 0

			GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
			GetFrontDartPoint(FUDartPoint, FLDartPoint)

			' Quarter of chest circumference plus ease; e.g. 36 + 4 gives 10, the front half-width
			' at arm depth.
			FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
			GetWaist(FWaist, BWaist)
			GetHip(FHip, BHip)

			 ' Warm-up and peasant drafts use two thirds of the front length here instead of 0.44
			 ' of the back length.
			 Depth = (udtMeas.Cf / 3) * 2
			FArmDepth.X = -FChest
			FArmDepth.Y = Depth - 2 - udtSetting.Armdrop
			FSideWaist.X = -(FHip - 0.75)
			FSideWaist.Y = 0

			CfNeckPt.X = 0
            CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth
			' gdpFNeckPt and gdpFShldPt are read right after these two calls, so they must run
			' first.
			CalcNeckline()
			CalcNeckShoulderPoints()

			NeckPt.X = gdpFNeckPt.X
			NeckPt.Y = gdpFNeckPt.Y
			ShoulderPt.X = gdpFShldPt.X
			ShoulderPt.Y = gdpFShldPt.Y
			gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
			' Also fills BExtension, which WarmUpBack passes to DrawCenterBack without setting it
			' itself.
			GetExtensions(FExtension, BExtension)
			DrawCenterFront(FrontFinLength - udtSetting.CfExtension, FExtension, HemAllowance, 100, colUFront)

			' Neckline point where the front neck splits between the body (layer 100) and the
			' sleeve (layer 120).
			FMidNeck.X = gdpFNeckPt.X + 0.6875 + udtSetting.FNeckWidth
			FMidNeck.Y = CfNeckPt.Y + 0.8125 + udtSetting.FNeckHeight
			gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)

			dpP1.X = gdpFNeckPt.X + 0.25
			dpP1.Y = CfNeckPt.Y + 1.75
			' The neck piece from the neck point to FMidNeck belongs to the sleeve, so it is drawn
			' on layer 120.
			AddArcBP(gdpFNeckPt, dpP1, FMidNeck)

			' Extends the shoulder line past the shoulder to the wrist: sleeve length plus 6 plus
			' shoulder length from the neck point, e.g. 23 + 6 + 5 = 34.
			Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
			FTopWrist.X = TopWristPt.X
			FTopWrist.Y = TopWristPt.Y
			Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
			' The wrist line is turned off the sleeve line and is half the sleeve hem
			' circumference long, e.g. 6 for a 12 hem.
			LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

			AddLineBP(TopWristPt, BottomWristPt)

			LegLength = LINELENGTH(FArmDepth, FSideWaist)
			' P0 is the middle of the side seam and P1 the same distance from the arm depth toward
			' the wrist. Their midpoint, moved halfway back to the arm depth, gives the first
			' guess for the underarm point P2.
			Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
			Locate(FArmDepth, BottomWristPt, LegLength / 2, P1)
			P2 = LocateMid1(P0, P1)
			LegLength = LINELENGTH(FArmDepth, P2)
			Locate(P2, FArmDepth, LegLength / 2, P2)

			Dim G As Point2d
			LocateMid(gdpFNeckPt, TopWristPt, G)
			' Re-places P2 at half the bicep plus 1 from the middle of the neck-to-wrist line;
			' e.g. bicep 11 puts it 6 away.
			Locate(G, P2, (udtMeas.Bicep + 1) / 2, P2)

			LocatePtArc(P1, P2, P0, 0.25, P3)
			' P1 is raised to 0.25 above P2 and the arc control point 0.06 above that, shaping the
			' sleeve underarm curve.
			P1.Y = P2.Y + 0.25
			P3.Y = P1.Y + 0.06
			AddArcBP(P1, P3, P2)
			AddLineBP(FMidNeck, P2)
			FilledRectangleMarking(P2)
			AddLineBP(BottomWristPt, P1)
			FilledCircleMarking(P1)

			gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

			dpP0.X = 0
			dpP0.Y = CfNeckPt.Y
			dpP1.X = -0.25
			dpP1.Y = CfNeckPt.Y
			' The 0.25 step along the same Y keeps the front neckline nearly level where it meets
			' center front.
			AddArcBP(dpP0, dpP1, FMidNeck)

			' Body underarm curve from mid side seam to P2, using the arc through P0, P2 and the
			' original P1 for its control point.
			LocatePtArc(P0, P2, P1, 0.25, P4)
			AddArcBP(P0, P4, P2)

			AddLineBP(FMidNeck, P2)
			FilledRectangleMarking(P2)

			If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
			AddLineBP(FSideWaist, P0)
			FilledCircleMarking(P0)

			If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()
			' Sheath Skirt
			If giGarmentType <> 5 Then DrawSheathFrontSkirt(FSideWaist, FHip)

			dpP0.X = gdpFShldPt.X + 2
            dpP0.Y = Depth + 2

			' Draw Subtitle
			gsPieceName = "Front"
			DrawStyleText(dpP0, 100)

			' Unlike SheathRaglanFront, seams here do not depend on garment type.
			If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

			dpP0.X = 0
			dpP0.Y = FTopWrist.Y
			dpP1.X = 0
			dpP1.Y = 0
			' Moves the sleeve layer using the neck point and top wrist against target points on x
			' = 0, so the front sleeve sits on a vertical line ready to be joined by the back
			' half.
			AlignPieces(120, gdpFNeckPt, FTopWrist, dpP0, dpP1)
			dpP0.X = 0
			dpP0.Y = FTopWrist.Y - 3
			dpP1.X = 0
			dpP1.Y = -5
			DrawGrainline(dpP0, dpP1)
			' FTopWrist is handed over so the back sleeve is aligned to the same height as the
			' front.
			WarmUpBack(FTopWrist)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex)
		End Try
	End Sub

	Friend Sub WarmUpBack(ByVal FTopWrist As Point2d)
		If udtStyle.CasingStyle = 1 Then udtSetting.CasingWidth = 2.0 + udtSetting.WaistbandWidth Else udtSetting.CasingWidth = 0
		GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
		BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
		GetWaist(FWaist, BWaist)
		GetHip(FHip, BHip)
		 ' Recomputed here to the same two-thirds-of-Cf rule as WarmUpFront, since Depth is
		 ' shared.
		 Depth = (udtMeas.Cf / 3) * 2

		CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth
		BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
		BSideWaist.Y = 0
		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth - 2 - udtSetting.Armdrop
		NeckPt.X = gdpBNeckPt.X
		NeckPt.Y = gdpBNeckPt.Y
		ShoulderPt.X = gdpBShldPt.X
		ShoulderPt.Y = gdpBShldPt.Y
		DrawCenterBack(BackFinLength, HemAllowance, BExtension, 104, colUBack)
		gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
		'neck curve
		Dim G0, G1 As Point2d
		G1.X = -(gdBodyWidth - 0.5)
		G1.Y = CbNeckPt.Y
		' Back neckline is split at the midpoint of its arc: center back to BMidNeck on the back
		' layer, the rest on the back sleeve layer 119.
		LocateMidArc(CbNeckPt, G1, NeckPt, BMidNeck)
		LocatePtArc(CbNeckPt, G1, NeckPt, 0.25, P0)
		AddArcBP(CbNeckPt, P0, BMidNeck)

		' back neck
		gActiveCAD.SetLayer(-1, 119)
        gActiveCAD.SetColor(-1, colSleeve)
		G0.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
		G0.Y = CbNeckPt.Y
		G1.X = -(gdBodyWidth - 0.75) + udtSetting.BNeckWidth
		G1.Y = CbNeckPt.Y
		LocatePtArc(NeckPt, G1, G0, 0.25, G0)
		AddArcBP(BMidNeck, G0, NeckPt)
		' draw sleeve back
		Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
		Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
		Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
		' +gdRAngle mirrors the front, turning the back wrist line the opposite way.
		LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

		AddLineBP(TopWristPt, BottomWristPt)
		LegLength = LINELENGTH(BArmDepth, BSideWaist)
		Locate(BArmDepth, BSideWaist, LegLength / 2, P0)
		Locate(BArmDepth, BottomWristPt, LegLength / 2, P1)
		P2 = LocateMid1(P0, P1)
		LegLength = LINELENGTH(BArmDepth, P2)
		Locate(P2, BArmDepth, LegLength / 2, P2)

		Dim G As Point2d
		LocateMid(NeckPt, TopWristPt, G)
		Locate(G, P2, (udtMeas.Bicep + 1) / 2, P2)

		LocatePtArc(P1, P2, P0, 0.25, P3)
		P1.Y = P2.Y + 0.25
		P3.Y = P1.Y + 0.06
		AddArcBP(P1, P3, P2)
		AddLineBP(BottomWristPt, P1)
		FilledCircleMarking(P1)
		AddLineBP(BMidNeck, P2)
		FilledCircleMarking(P2)

		Dim H As Double, G4, G3, G5 As Point2d
		H = LINELENGTH(TopWristPt, BottomWristPt)
		' Placket marks sit a quarter of the wrist width up from the bottom wrist point, e.g. 1.5
		' for a 6 wide wrist.
		Locate(BottomWristPt, TopWristPt, H / 4, G3)
		Locate(BottomWristPt, TopWristPt, H / 4 - 0.5, G4)
		Locate(G3, TopWristPt, 1, G5)
		Locate(G3, TopWristPt, 1.5, G)

		Select Case udtStyleText.SleevePlacket
			Case "Tailored"
				Dim H1 As Double = 4.5
				Locate(G3, TopWristPt, H1, G5)
				' Tailored placket: a 4.5 slit drawn from G3 square to the wrist line.
				LinePt(G3, G5, H1, gdRAngle, G5)
				DrawDartLeg(G3, G5)
			Case "Bias Bound"
				' Bias bound placket: a 3 slit whose end is joined to points 0.125 either side of
				' G3, giving a narrow wedge, with an ease mark on one side.
				Locate(G3, TopWristPt, 3, G5)
				LinePt(G3, G5, 3, gdRAngle, G5)

				Locate(G3, BottomWristPt, 0.125, G4)
				DrawDartLeg(G5, G4)
				FilledEaseCircleMarking(G4)
				Locate(G3, BottomWristPt, -0.125, G4)
				DrawDartLeg(G5, G4)

				DrawDartLeg(G3, G5)
			' Without a named placket, only cuff style 2 draws a slit, the same as the bias bound
			' one.
			Case Else
				If udtStyle.SleeveCuff > 0 Then
					Select Case udtStyle.SleeveCuff
						Case 2
							Locate(G3, TopWristPt, 3, G5)
							LinePt(G3, G5, 3, gdRAngle, G5)

							Locate(G3, BottomWristPt, 0.125, G4)
							DrawDartLeg(G5, G4)
							FilledEaseCircleMarking(G4)
							Locate(G3, BottomWristPt, -0.125, G4)
							DrawDartLeg(G5, G4)

							DrawDartLeg(G3, G5)
					End Select
				End If
		End Select

		gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
		LocatePtArc(P0, P2, P1, 0.25, P4)
		AddArcBP(P0, P4, P2)
		AddLineBP(BMidNeck, P2)
		FilledCircleMarking(P2)
		If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
		AddLineBP(BSideWaist, P0)
		FilledCircleMarking(P0)

		If udtStyle.NumBTorsoDarts > 0 Then SheathBackWaistDarts()

		' Sheath Skirt
		If giGarmentType <> 5 Then DrawSheathBackSkirt(BSideWaist, BHip)

		dpP0.X = 0
		dpP0.Y = FTopWrist.Y
		dpP1.X = 0
		dpP1.Y = 0

		' Aligns against the front's top-wrist height so the two halves meet on x = 0.
		AlignPieces(119, gdpBNeckPt, TopWristPt, dpP0, dpP1)

		dpP0.X = 0
		dpP0.Y = CbNeckPt.Y / 6

		'draw subtitle
		gsPieceName = "Sleeve"
		DrawText(dpP0, 119)

		' Moves the aligned back sleeve onto the front sleeve layer so both halves form one sleeve
		' piece before seams are added.
		ChangeLayers(119, 120, colUSleeve)

		' Draw the front and back subtitles
		dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbNeckPt.Y / 2

		gsPieceName = "Back"
		DrawText(dpP0, 104)

		If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
		' Seam allowance on layer 120 is added after the merge, so it covers the combined sleeve.
		If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)

		GetSeparatePiecesBackOffset(dpP0)
		SeparatePieces(104, dpP0)
		gdBackXOffset = dpP0.X
		' Sleeve is shifted right by one and a half front hip widths and up 10 to clear the body
		' pieces.
		dpP0.X = FHip * 1.5
		dpP0.Y = 10
		SeparatePieces(120, dpP0)
	End Sub

	Friend Sub SheathPeasantFront()
		Dim FinWrist As Double = 0.0
		Dim NeckLength As Double
		Try
			CalcNeckline()
			CalcNeckShoulderPoints()
			GetExtensions(FExtension, BExtension)

			GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
			GetFrontDartPoint(FUDartPoint, FLDartPoint)
			GetWaist(FWaist, BWaist)
			GetHip(FHip, BHip)

			' Peasant front uses the plain quarter-chest width, not GetChest.
			FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
			Depth = udtMeas.Cb * 0.44				' default position for start of front armhole curve
			FArmDepth.X = -FChest
			FArmDepth.Y = Depth - 2 - udtSetting.Armdrop
			FSideWaist.X = -(FHip - 0.75)
			FSideWaist.Y = 0

			' Adds a 2-wide strip beyond center front; the fold line is drawn at x = 2.
			FinWrist = 2
			' Replaces the hem allowance from GetSkirtFinLength with the hem width, or 0 when no
			' seams are added.
			If udtSetting.SeamAll > 0 Then HemAllowance = udtSetting.HemWidth Else HemAllowance = 0

			gActiveCAD.SetLayer(-1, 100)
			gActiveCAD.SetColor(-1, colUFront)

			NeckPt.X = gdpFNeckPt.X
				NeckPt.Y = gdpFNeckPt.Y
				ShoulderPt.X = gdpFShldPt.X
				ShoulderPt.Y = gdpFShldPt.Y
				gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

				' Local CfNeckPt hides the module field, so the module's CfNeckPt is left
				' unchanged by this sub.
				Dim CfNeckPt, CfHemPt, FMidSleeve As Point2d
				CfNeckPt.X = 0
				CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth
				CfHemPt.X = 0
				CfHemPt.Y = FrontFinLength
				FMidSleeve.X = gdpFNeckPt.X + 0.6875 + udtSetting.FNeckWidth
				FMidSleeve.Y = CfNeckPt.Y + 0.8125 + udtSetting.FNeckHeight
				gActiveCAD.SetLayer(-1, 120)
				gActiveCAD.SetColor(-1, colUSleeve)
				dpP1.X = gdpFNeckPt.X + 0.25
				dpP1.Y = CfNeckPt.Y + 1.75
				AddArcBP(gdpFNeckPt, dpP1, FMidSleeve)

				Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
				FTopWrist.X = TopWristPt.X
				FTopWrist.Y = TopWristPt.Y
				Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
				LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)
				NeckLength = LINELENGTH(NeckPt, TopWristPt)

				AddLineBP(TopWristPt, BottomWristPt)
				' Front wrist width is stored globally; SheathPeasantBack adds the back width and
				' its own 2 extension.
				gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt)
				' Distance from the bottom wrist is the wrist width plus 2, so P0 lands 2 past the
				' top wrist and the drawn line extends the wrist by the strip width; e.g. hem 12
				' gives P0 at 8.
				Locate(BottomWristPt, TopWristPt, udtSetting.SleeveHemCir / 2 + FinWrist, P0)
				AddLineBP(P0, TopWristPt)

				LegLength = LINELENGTH(FArmDepth, FSideWaist)
				' P0 is reassigned here as the mid side seam, as in WarmUpFront.
				Locate(FArmDepth, FSideWaist, LegLength / 2, P0)

				Locate(FArmDepth, BottomWristPt, LegLength / 2, P1)
				LocateMid(P0, P1, P2)
				LegLength = LINELENGTH(FArmDepth, P2)
				Locate(P2, FArmDepth, LegLength / 2, P2)
				LocatePtArc(P1, P2, P0, 0.25, P3)
				AddArcBP(P1, P3, P2)
				AddLineBP(FMidSleeve, P2)

				AddLineBP(BottomWristPt, P1)
				FilledCircleMarking(P1)

				gActiveCAD.SetLayer(-1, 100)
				gActiveCAD.SetColor(-1, colUFront)

				DrawCF(CfNeckPt, CfHemPt)
				dpP0.X = CfNeckPt.X + FinWrist
				dpP0.Y = CfNeckPt.Y
				AddLineBP(CfNeckPt, dpP0)
				dpP0.X = CfNeckPt.X + FinWrist
				dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll
				dpP1.X = dpP0.X
				dpP1.Y = CfHemPt.Y - HemAllowance
				DrawCF(dpP0, dpP1)
				If Not udtStyle.CFBoxPleat Then
					' Unless a box pleat is chosen, the fold line just drawn is tagged as the
					' mirror line.
					bReturnVal = gActiveCAD.Last(glEHandle0)
					SetMirrorLineXData(glEHandle0)
				End If
				dpP0.X = CfNeckPt.X + FinWrist
				dpP0.Y = CfNeckPt.Y / 2
				DrawPlaceOnFoldText(dpP0, gdRAngle)
				dpP1.X = CfHemPt.X + FinWrist
				dpP1.Y = CfHemPt.Y
				DrawHemline(CfHemPt, dpP1)
				If udtSetting.SeamAll > 0 Then
					dpP0.X = CfNeckPt.X
					dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll
					dpP1.X = CfNeckPt.X + FinWrist
					dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
					DrawHemlineSeam(dpP0, dpP1)
					dpP0.X = CfHemPt.X
					dpP0.Y = CfHemPt.Y - HemAllowance
					dpP1.X = CfNeckPt.X + FinWrist
					dpP1.Y = CfHemPt.Y - HemAllowance
					DrawHemlineSeam(dpP0, dpP1)
				End If
				dpP1.X = -0.25
				dpP1.Y = CfNeckPt.Y
				AddArcBP(CfNeckPt, dpP1, FMidSleeve)
				LocatePtArc(P0, P2, P1, 0.25, P4)
				AddArcBP(P0, P4, P2)
				AddLineBP(FMidSleeve, P2)
				If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
				AddLineBP(FSideWaist, P0)
				FilledCircleMarking(P0)

				' Sheath Skirt
				If giGarmentType <> 5 Then DrawSheathFrontSkirt(FSideWaist, FHip)
				If udtStyle.Casing Then DrawFrontWaistCasing(FChest)

				dpP0.X = gdpFShldPt.X + 2
				dpP0.Y = Depth + 2

				gsPieceName = "Front"
				DrawStyleText(dpP0, 100)
				If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
				dpP0.X = FinWrist
				dpP0.Y = FTopWrist.Y
				dpP1.X = FinWrist
				dpP1.Y = 0
				' Aligns the sleeve to x = FinWrist, the fold line, rather than x = 0.
				AlignPieces(120, gdpFNeckPt, FTopWrist, dpP0, dpP1)
				dpP0.X = 0
				dpP0.Y = FTopWrist.Y
				dpP1.X = FinWrist
				dpP1.Y = FTopWrist.Y
				' Wrist-level line across the 2 strip, with a seam-offset marking when seams are
				' added.
				AddLineBP(dpP0, dpP1)
				If udtSetting.SeamAll > 0 Then
					dpP0.X = 0
					dpP0.Y = FTopWrist.Y + udtSetting.SeamAll
					dpP1.X = FinWrist
					dpP1.Y = FTopWrist.Y + udtSetting.SeamAll
					DrawMarkings(dpP0, dpP1)
				End If
				dpP0.X = 0
				dpP0.Y = FTopWrist.Y - 3
				dpP1.X = 0
				dpP1.Y = -5
				DrawGrainline(dpP0, dpP1)
				' Called last, since it reads FTopWrist and gdFinWrist set above.
				SheathPeasantBack()

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod().Name, ex)
		End Try
	End Sub

	Friend Sub SheathPeasantBack()
		GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

		BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
		GetWaist(FWaist, BWaist)
		GetHip(FHip, BHip)

		Depth = udtMeas.Cb * 0.44				' default position for start of front armhole curve

		Dim BNeckBase, CbHemPt As Point2d
		BNeckBase.X = -gdBodyWidth
		BNeckBase.Y = udtMeas.Cb - udtSetting.BNeckDepth
		CbHemPt.X = -gdBodyWidth
		CbHemPt.Y = BackFinLength
		BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
		BSideWaist.Y = 0
		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth - 2 - udtSetting.Armdrop

		NeckPt.X = gdpBNeckPt.X
		NeckPt.Y = gdpBNeckPt.Y
		ShoulderPt.X = gdpBShldPt.X
		ShoulderPt.Y = gdpBShldPt.Y
		' The back gets its own 2-wide strip past center back, mirroring the front's FinWrist.
		Dim FinWaist = 2.0
		If udtSetting.SeamAll > 0 Then HemAllowance = udtSetting.HemWidth Else HemAllowance = 0

		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)

		DrawCB(BNeckBase, CbHemPt)
		dpP0.X = BNeckBase.X
		dpP0.Y = BNeckBase.Y
		dpP1.X = BNeckBase.X - FinWaist
		dpP1.Y = BNeckBase.Y
		DrawMarkings(BNeckBase, dpP1)
		dpP0.X = BNeckBase.X - FinWaist
		dpP0.Y = BNeckBase.Y + udtSetting.SeamAll
		dpP1.X = dpP0.X
		dpP1.Y = CbHemPt.Y - HemAllowance
		DrawCB(dpP0, dpP1)
		' Unless a center-back box pleat is chosen, the outer center-back line is tagged as the
		' mirror line.
		If Not udtStyle.CbBoxPleat Then
			bReturnVal = gActiveCAD.Last(glEHandle0)
			SetMirrorLineXData(glEHandle0)
		End If
		dpP0.X = BNeckBase.X - (FinWaist - 0.125)
		dpP0.Y = BNeckBase.Y / 2
		DrawPlaceOnFoldText(dpP0, gdRAngle)
		dpP1.X = dpP0.X
		dpP1.Y = CbHemPt.Y
		DrawHemline(dpP1, CbHemPt)
		If udtSetting.SeamAll > 0 Then
			dpP0.X = BNeckBase.X
			dpP0.Y = BNeckBase.Y + udtSetting.SeamAll
			dpP1.X = BNeckBase.X - FinWaist
			dpP1.Y = BNeckBase.Y + udtSetting.SeamAll
			DrawHemlineSeam(dpP0, dpP1)
			dpP0.X = CbHemPt.X
			dpP0.Y = CbHemPt.Y - HemAllowance
			dpP1.X = BNeckBase.X - FinWaist
			dpP1.Y = CbHemPt.Y - HemAllowance
			DrawHemlineSeam(dpP0, dpP1)
		End If
		dpP1.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
		dpP1.Y = BNeckBase.Y
		AddLineBP(BNeckBase, dpP1)
		' Neck length is the straight step from center back plus the curved part to the neck
		' point.
		LegLength = LINELENGTH(BNeckBase, dpP1)
		dpP0.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
		dpP0.Y = BNeckBase.Y + udtSetting.BNeckHeight
		dpP1.X = -(gdBodyWidth - 0.75) + udtSetting.BNeckWidth
		dpP1.Y = BNeckBase.Y + udtSetting.BNeckHeight
		gdBNeckLength = LENGTHOFARC(dpP0, dpP1, NeckPt) + LegLength
		LocateMidArc(dpP0, dpP1, NeckPt, BMidNeck)

		LocatePtArc(dpP0, dpP1, NeckPt, 0.25, P0)
		AddArcBP(dpP0, P0, BMidNeck)

		gActiveCAD.SetLayer(-1, 119)
		gActiveCAD.SetColor(-1, colSleeve)
		dpP0.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
		dpP0.Y = BNeckBase.Y + udtSetting.BNeckHeight
		dpP1.X = -(gdBodyWidth - 0.75) + udtSetting.BNeckWidth
		dpP1.Y = BNeckBase.Y + udtSetting.BNeckHeight
		' Control point for the sleeve's share of the neckline is taken 0.25 along the arc from
		' the neck point.
		LocatePtArc(NeckPt, dpP1, dpP0, 0.25, dpP0)
		AddArcBP(BMidNeck, dpP0, NeckPt)
		Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
		Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
		Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
		LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

		AddLineBP(TopWristPt, BottomWristPt)
		' Accumulates onto the front wrist width left by SheathPeasantFront, so it must run after
		' that sub.
		gdFinWrist = gdFinWrist + LINELENGTH(TopWristPt, BottomWristPt) + FinWaist

		LegLength = LINELENGTH(BArmDepth, BSideWaist)
		Locate(BArmDepth, BSideWaist, LegLength / 2, P0)
		Locate(BArmDepth, BottomWristPt, LegLength / 2, P1)
		LocateMid(P0, P1, P2)
		LegLength = LINELENGTH(BArmDepth, P2)
		Locate(P2, BArmDepth, LegLength / 2, P2)
		LocatePtArc(P1, P2, P0, 0.25, P3)
		AddArcBP(P1, P3, P2)
		AddLineBP(BottomWristPt, P1)
		FilledCircleMarking(P1)
		AddLineBP(BMidNeck, P2)
		Dim H As Double, G5, G3, G7, G6 As Point2d
		H = LINELENGTH(TopWristPt, BottomWristPt)
		Locate(BottomWristPt, TopWristPt, H / 4, G3)
		Locate(BottomWristPt, TopWristPt, H / 4 - 0.5, G7)
		Locate(G3, TopWristPt, 1, G5)
		Locate(G3, TopWristPt, 1.5, G6)

		Select Case udtStyleText.SleevePlacket
			Case "Tailored"
				Dim H2 As Double
				' Program flag 3 lengthens the tailored slit from 4.5 to 6.5.
				Select Case giProgramFlag
					Case 3
						H2 = 6.5
					Case Else
						H2 = 4.5
				End Select
				Locate(G3, TopWristPt, H2, G5)
				LinePt(G3, G5, H2, gdRAngle, G5)
				DrawDartLeg(G3, G5)
			Case "Bias Bound"
				Locate(G3, TopWristPt, 3, G5)
				LinePt(G3, G5, 3, gdRAngle, G5)

				Locate(G3, BottomWristPt, 0.125, G7)
				DrawDartLeg(G5, G7)
				FilledEaseCircleMarking(G7)
				Locate(G3, BottomWristPt, -0.125, G7)
				DrawDartLeg(G5, G7)

				DrawDartLeg(G3, G5)
			Case Else
				If udtStyle.SleeveCuff > 0 Then
					Select Case udtStyle.SleeveCuff
						' These cuff styles draw no placket marks; case 2 draws the bias slit, and
						' every other cuff number gets four ease marks.
						Case 3, 5, 6, 7, 8, 10, 11, 15, 16, 18
						Case 2
							Locate(G3, TopWristPt, 3, G5)
							LinePt(G3, G5, 3, gdRAngle, G5)

							Locate(G3, BottomWristPt, 0.125, G7)
							DrawDartLeg(G5, G7)
							FilledEaseCircleMarking(G7)
							Locate(G3, BottomWristPt, -0.125, G7)
							DrawDartLeg(G5, G7)

							DrawDartLeg(G3, G5)
						Case Else
							FilledEaseCircleMarking(G3)
							EaseCircleMarking(G5)
							EaseRectangleMarking(G7)
							EaseRectangleMarking(G6)
					End Select
				End If
		End Select

		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)

		LocatePtArc(P0, P2, P1, 0.25, P4)
		AddArcBP(P0, P4, P2)
		AddLineBP(BMidNeck, P2)
		If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
		AddLineBP(BSideWaist, P0)
		FilledCircleMarking(P0)

		' Sheath Skirt
		If giGarmentType <> 5 Then DrawSheathBackSkirt(BSideWaist, BHip)
		If udtStyle.Casing Then DrawBackWaistCasing(BChest)

		dpP0.X = 0
		dpP0.Y = FTopWrist.Y
		dpP1.X = 0
		dpP1.Y = 0
		' FTopWrist here is the module field set by SheathPeasantFront.
		AlignPieces(119, gdpBNeckPt, TopWristPt, dpP0, dpP1)
		dpP0.X = -1
		dpP0.Y = 0

		gsPieceName = "Sleeve"
		DrawText(dpP0, 119)
		ChangeLayers(119, 120, colUSleeve)

		dpP0.X = -(gdBodyWidth - 2)
		dpP0.Y = BNeckBase.Y / 2
		gsPieceName = "Back"
		DrawText(dpP0, 104)

		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
		If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)
		dpP0.X = -FHip
		dpP0.Y = 0
		SeparatePieces(104, dpP0)
		gdBackXOffset = dpP0.X
		' The sleeve offset is kept in gdSleeveSloperXOffset, as the back offset is in
		' gdBackXOffset.
		dpP0.X = FHip * 2
		dpP0.Y = 10
		SeparatePieces(120, dpP0)
		gdSleeveSloperXOffset = dpP0.X
	End Sub

	''' <summary>
	''' Rebuilds the front reference armhole as two arcs and stores their lengths. ArmscyeTop lies
	''' halfway down from the shoulder to the arm depth before settings, e.g. shoulder Y 16 and arm
	''' depth Y 8 give 12, then moved by chest level minus arm drop. Its X is moved in by 0.25 less
	''' the chest width setting.
	''' </summary>
	Friend Sub CalcRaglanSleeveFrontArmhole(ByVal FArmDepth As Point2d)
		ShoulderPt.X = gdpFShldPt.X
		ShoulderPt.Y = gdpFShldPt.Y
		UarmMid.X = ShoulderPt.X + 0.125
		UarmMid.Y = ShoulderPt.Y - 0.75

		ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
		ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 _
			+ udtSetting.FChestLevel - udtSetting.Armdrop
		LArmMid.X = ArmscyeTop.X
		LArmMid.Y = ArmscyeTop.Y - 0.25
		gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
		gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
		gdFArmLength = gdFArmTop + gdFArmBot
	End Sub

	''' <summary>
	''' Back counterpart of the front armhole: the same steps with the horizontal offsets mirrored
	''' and the back chest settings, summed into gdBArmLength.
	''' </summary>
	Friend Sub CalcRaglanSleeveBackArmhole(ByVal BArmDepth As Point2d)
		ShoulderPt.X = gdpBShldPt.X
		ShoulderPt.Y = gdpBShldPt.Y
		UarmMid.X = ShoulderPt.X - 0.125
		UarmMid.Y = ShoulderPt.Y - 0.75

		ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
		ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 _
			+ udtSetting.BChestLevel - udtSetting.Armdrop
		LArmMid.X = ArmscyeTop.X
		LArmMid.Y = ArmscyeTop.Y - 0.25

		gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
		gdBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
		gdBArmLength = gdBArmTop + gdBArmBot
	End Sub

End Module
