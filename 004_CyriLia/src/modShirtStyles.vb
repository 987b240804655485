''' <summary>
''' Drafts three garment patterns (a bike shirt, a yoga shirt and a hooded cover-up) by computing
''' points from the udtMeas and udtSetting records and sending lines, arcs, markings and labels to
''' gActiveCAD. Each front routine draws on layer 100 with center front at x = 0 and then calls its
''' back routine, which draws on layer 104 with center back at x = -gdBodyWidth and shifts the
''' finished piece aside with SeparatePieces. The cover-up also calls CoverUpHood, which draws on
''' layer 116. Module fields and globals carry values from front to back, such as FArmDepth,
''' gdFShLth, gdFNeckLength and gdBNeckLength, so each back routine expects its front to have run
''' first. Errors from the whole chain are caught in the front routine and passed to GeneralError.
''' </summary>
Module modShirtStyles
	''' <summary>
	''' Scratch values shared by every routine here; each routine reassigns the ones it needs, and
	''' whatever is left over persists into the next call.
	''' </summary>
	Private Ff As Double
	Private FSw As Double
	Private Depth As Double
	Private Chest As Double
	Private Cb As Double
	Private Fb As Double
	Private Bsw As Double
	Private Blade As Double
	Private Neck As Double
	Private RiseA As Double
	Private RiseB As Double
	Private FShRise As Double
	Private ArmscyeTop As modStructures.Point2d
	Private BShHt As Double
	Private BladeLevel As Double
	Private UArmMid As modStructures.Point2d
	Private FArmDepth As modStructures.Point2d
	Private BArmDepth As modStructures.Point2d
	Private NeckPt As modStructures.Point2d
	Private ShoulderPt As modStructures.Point2d
	''' <summary>
	''' Distance the bike-shirt back tail hangs below FinLength; BikeShirtBack sets it to 10.
	''' </summary>
	Private dBackExtension As Double
	Private FSideHem As modStructures.Point2d
	Private BSideHem As modStructures.Point2d
	Private FSideWaist As modStructures.Point2d
	Private BSideWaist As modStructures.Point2d
	''' <summary>
	''' Working points reused for nearly every line and arc, so each one is reloaded right before
	''' the draw call that uses it.
	''' </summary>
	Private dpP0 As modStructures.Point2d
	Private dpP1 As modStructures.Point2d
	Private dpP2 As modStructures.Point2d
	Private FChest As Double
	Private BChest As Double
	Private FWaist As Double
	Private BWaist As Double
	Private FHip As Double
	Private BHip As Double
	Private FShHt As Double
	Private FinLength As Double
	Private HemAllowance As Double
	Private P0 As modStructures.Point2d
	Private P1 As modStructures.Point2d
    ''' <summary>
    ''' Receives the result of gActiveCAD.Last when the handle of a center line is fetched for
    ''' mirror tagging.
    ''' </summary>
    Private bReturnVal As Boolean = False

    Friend Sub BikeShirtFront()
		Try
			gActiveCAD.SetLayer(-1, 100)
			gActiveCAD.SetColor(-1, colUFront)


			Call GetDressWaistLength(FinLength, FinLength, HemAllowance)
			Call GetChest(FChest, BChest)
			Call GetWaist(FWaist, BWaist)
			Call GetHip(FHip, BHip)
			' Half the center-back measurement sets the armhole height; for example Cb 16 with
			' Armdrop 1 puts the front underarm at y = 7.
			Depth = udtMeas.Cb / 2

			' The underarm sits FChest to the left of center front, so x grows more negative
			' toward the side seam.
			FArmDepth.X = -FChest
			FArmDepth.Y = Depth - udtSetting.Armdrop

			' HemAllowance is overwritten with the seam allowance after GetDressWaistLength, so
			' the neckline routine receives SeamAll.
			HemAllowance = udtSetting.SeamAll
			Call DrawNecklineFront(0, FinLength, 0, HemAllowance, 100, colUFront)

			' DrawNecklineFront leaves its results in gdpFNeckPt and gdpFShldPt, which are copied
			' so that the shoulder can be adjusted locally.
			NeckPt.X = gdpFNeckPt.X
			NeckPt.Y = gdpFNeckPt.Y
			ShoulderPt.X = gdpFShldPt.X
			ShoulderPt.Y = gdpFShldPt.Y

			' With a set shoulder length, the shoulder is raised 0.25 before Locate re-places it
			' from the neck point; gdFShLth keeps the resulting neck-to-shoulder distance.
			If udtSetting.ShoulderLength > 0 Then
				ShoulderPt.Y = gdpFShldPt.Y + 0.25
			End If
			Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
			gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

			Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderPt, ShoulderPt)

			Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UArmMid, ArmscyeTop, ArmscyeTop)

			' Side seam arc from the underarm to the hem, ending 0.5 outside the underarm x; with
			' FChest 10 it ends at x = -10.5.
			dpP1.X = FArmDepth.X + 0.5
			dpP1.Y = 0
			dpP2.X = FArmDepth.X - 0.5
			dpP2.Y = FinLength
			Call AddArcBP(FArmDepth, dpP1, dpP2)
			' A nonzero CfExtension drops center front by that amount and curves the hem up to the
			' side; otherwise the hem is straight. Either way gdFHemline holds the drawn hem
			' length.
			If udtSetting.CfExtension <> 0 Then
				dpP0.X = 0
				dpP0.Y = FinLength - udtSetting.CfExtension
				dpP1.X = -0.25
				dpP1.Y = FinLength - udtSetting.CfExtension
				dpP2.X = FArmDepth.X - 0.5
				dpP2.Y = FinLength
				Call AddArcBP(dpP0, dpP1, dpP2)
				gdFHemline = LENGTHOFARC(dpP0, dpP1, dpP2)
			Else
				dpP0.X = FArmDepth.X - 0.5
				dpP0.Y = FinLength
				dpP1.X = 0
				dpP1.Y = FinLength
				Call AddLineBP(dpP0, dpP1)
				gdFHemline = LINELENGTH(dpP0, dpP1)
			End If

			If udtSetting.SeamAll > 0 Then
				Call AddSeams(100, colUFront, True)
			End If

			dpP0.X = -4
			dpP0.Y = Depth
			gsPieceName = "Front"
			Call DrawStyleText(dpP0, 100)

            ' The back runs inside this Try, so its errors are reported under this routine's name.
            BikeShirtBack()

        Catch ex As Exception
			Dim CallerName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			Call GeneralError(CallerName, ex)
		End Try
	End Sub

	Friend Sub BikeShirtBack()

		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)

		Call GetDressWaistLength(FinLength, FinLength, HemAllowance)
		Call GetChest(FChest, BChest)
		Call GetWaist(FWaist, BWaist)
		Call GetHip(FHip, BHip)
		Depth = udtMeas.Cb / 2

		' The back underarm is BChest in from center back; with gdBodyWidth 30 and BChest 10 it
		' lands at x = -20.
		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth - udtSetting.Armdrop

		Call DrawNecklineBack(FinLength, HemAllowance, 104, colUBack)

		Dim BackNeckPt As New Point2d
		BackNeckPt.X = gdpBNeckPt.X
		BackNeckPt.Y = gdpBNeckPt.Y
		ShoulderPt.X = gdpBShldPt.X
		ShoulderPt.Y = gdpBShldPt.Y

		Call DrawBackShoulderLine(BackNeckPt, ShoulderPt)

		Call DrawBackArmhole(BackNeckPt, ShoulderPt, BArmDepth)

		dpP1.X = BArmDepth.X - 0.5
		dpP1.Y = 0
		dpP2.X = BArmDepth.X + 0.25
		dpP2.Y = FinLength
		Call AddArcBP(BArmDepth, dpP1, dpP2)
		' LocatePtArc finds P0 on the side arc using 4; only P0.X is used below, to end the sloped
		' edge of the tail.
		Call LocatePtArc(dpP2, dpP1, BArmDepth, 4, P0)

		' The hemline mark runs across the back 3 below FinLength, from center back to the
		' underarm x.
		dpP0.X = -gdBodyWidth
		dpP0.Y = FinLength - 3
		dpP1.X = BArmDepth.X
		dpP1.Y = FinLength - 3
		Call DrawHemline(dpP0, dpP1)

		dBackExtension = 10

		' Center back runs from FinLength down past the tail by the seam allowance; with FinLength
		' -20 and SeamAll 0.5 it ends at -30.5.
		dpP0.X = -gdBodyWidth
		dpP0.Y = FinLength
		dpP1.X = -gdBodyWidth
		dpP1.Y = FinLength - dBackExtension - udtSetting.SeamAll
		Call DrawCB(dpP0, dpP1)

		' Below the hem the side edge steps out 0.25, in to the underarm x at 3 below, out 0.25 at
		' 6 below, then slopes to P0.X at the tail bottom and runs straight to center back.
		dpP0.X = BArmDepth.X + 0.25
		dpP0.Y = FinLength
		dpP1.X = BArmDepth.X
		dpP1.Y = FinLength - 3
		Call AddLineBP(dpP0, dpP1)
		Call RectangleMarking(dpP0)

		dpP0.X = BArmDepth.X
		dpP0.Y = FinLength - 3
		dpP1.X = BArmDepth.X + 0.25
		dpP1.Y = FinLength - 6
		Call AddLineBP(dpP0, dpP1)

		dpP0.X = BArmDepth.X + 0.25
		dpP0.Y = FinLength - 6
		dpP1.X = P0.X
		dpP1.Y = FinLength - dBackExtension
		Call AddLineBP(dpP0, dpP1)

		dpP0.X = P0.X
		dpP0.Y = FinLength - dBackExtension
		dpP1.X = -gdBodyWidth
		dpP1.Y = FinLength - dBackExtension
		Call AddLineBP(dpP0, dpP1)

		If udtSetting.SeamAll > 0 Then
			Call AddSeams(104, colUBack, True)
		End If

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
		Call DrawText(dpP0, 104)

		' The offset helper fills dpP0; after the move its X is stored in gdBackXOffset for later
		' use.
		Call GetSeparatePiecesBackOffset(dpP0)
		Call SeparatePieces(104, dpP0)
		gdBackXOffset = dpP0.X

	End Sub

	Friend Sub YogaShirtFront()
		Try
			gActiveCAD.SetLayer(-1, 100)
			gActiveCAD.SetColor(-1, colUFront)

			' Neck and shoulder points come from CalcNeckline and CalcNeckShoulderPoints instead
			' of a drawing routine.
			Call GetChest(FChest, BChest)
			Call GetHip(FHip, BHip)

			Call CalcNeckline()
			Call CalcNeckShoulderPoints(0)

			' The yoga shirt hem is fixed at y = -4 whatever the length setting.
			FinLength = -4
			Chest = gdpFShldPt.X + 0.25 + udtSetting.FChestWidth
			Depth = udtMeas.Cb / 2

			ArmscyeTop.Y = -Chest
			ArmscyeTop.Y = Depth / 2 + Depth + udtSetting.FChestLevel

			' The underarm is found by Locate along the line from the chest point (-FChest, Depth)
			' toward the hip point (-FHip, -4) using Armdrop, then dropped 2.25; YogaShirtBack
			' reuses its Y.
			dpP0.X = -FChest
			dpP0.Y = Depth
			dpP1.X = -FHip
			dpP1.Y = FinLength
			Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
			FArmDepth.Y = FArmDepth.Y - 2.25

			Call DrawBustPt(0)

			' Center front runs from underarm height to 2 above the hem.
			dpP0.X = 0
			dpP0.Y = FArmDepth.Y
			dpP1.X = 0
			dpP1.Y = FinLength + 2
			Call DrawCF(dpP0, dpP1)

			dpP0.X = -0.125
			dpP0.Y = FinLength + 4
			Call DrawCFText(dpP0)

			dpP0.X = -(FShRise + 0.5)
			dpP0.Y = Ff
			dpP1.X = -FArmDepth.X - 0.25
			dpP1.Y = FArmDepth.Y
			' Points at -FArmDepth.X lie on the positive-x side of center front, mirroring the
			' underarm x.
			dpP2.X = -FArmDepth.X
			dpP2.Y = FArmDepth.Y
			Call AddArcBP(gdpFNeckPt, dpP1, dpP2)

			' P0 extends the shoulder by Locate with -5 and drops 0.75, but gdFShLth records only
			' the neck-to-shoulder segment, which YogaShirtBack uses to size its shoulder.
			Call Locate(gdpFShldPt, gdpFNeckPt, -5, P0)
			P0.Y = P0.Y - 0.75
			Call AddLineBP(gdpFNeckPt, gdpFShldPt)
			Call AddLineBP(gdpFShldPt, P0)
			gdFShLth = LINELENGTH(gdpFNeckPt, gdpFShldPt)

			' Two short arcs meet 1.5 inward and 0.5 above the underarm; with FArmDepth at (-10,
			' 5) the joint is (-11.5, 5.5).
			dpP0.X = FArmDepth.X - 1.5
			dpP0.Y = FArmDepth.Y + 0.5
			dpP1.X = FArmDepth.X - 0.1
			dpP1.Y = FArmDepth.Y + 0.1
			Call AddArcBP(dpP0, dpP1, FArmDepth)

			dpP1.X = FArmDepth.X - 1.5
			dpP1.Y = FArmDepth.Y + 0.75
			dpP2.X = FArmDepth.X - 1.5
			dpP2.Y = FArmDepth.Y + 0.5
			Call AddArcBP(P0, dpP1, dpP2)

			dpP1.X = FArmDepth.X
			dpP1.Y = 0
			Call AddLineBP(FArmDepth, dpP1)

			dpP0.X = -FArmDepth.X
			dpP0.Y = FArmDepth.Y
			dpP1.X = -FArmDepth.X
			dpP1.Y = FinLength
			Call AddLineBP(dpP0, dpP1)

			dpP0.X = FArmDepth.X
			dpP0.Y = 0
			dpP1.X = -FArmDepth.X - 0.25
			dpP1.Y = FinLength
			dpP2.X = -FArmDepth.X
			dpP2.Y = FinLength
			Call AddArcBP(dpP0, dpP1, dpP2)

			' DOGS marks are added only for StretchType above 2, along y = 3 from 1 inside center
			' front to 1 short of FChest.
			If udtSetting.StretchType > 2 Then
				dpP0.X = -1
				dpP0.Y = 3
				dpP1.X = -(FChest - 1)
				dpP1.Y = 3
				Call DrawDOGS(dpP0, dpP1)
			End If

			dpP0.X = FArmDepth.X + 2
			dpP0.Y = FArmDepth.Y
			gsPieceName = "Front"
			Call DrawStyleText(dpP0, 100)

			If udtSetting.SeamAll > 0 Then
				Call AddSeams(100, colUFront, True)
			End If


            YogaShirtBack()

        Catch ex As Exception
			Dim CallerName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			Call GeneralError(CallerName, ex)
		End Try
	End Sub

	Friend Sub YogaShirtBack()

		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)

		Call GetChest(FChest, BChest)
		Call GetHip(FHip, BHip)

		' FinLength and Depth are reset to the front's values so both pieces share the same hem
		' and label levels.
		FinLength = -4
		Depth = udtMeas.Cb / 2
		' Example with Cb 16, BNeckDepth 1 and BNeckPoint 0: Cb = 15, Fb = 16.625, BShHt = 16.125.
		Cb = udtMeas.Cb - udtSetting.BNeckDepth
		Fb = Cb + 1.625 + udtSetting.BNeckPoint
		' Half the back width is scaled by StretchReduction to give the shoulder's distance in
		' from center back.
		Bsw = udtMeas.BWidth / 2 * udtSetting.StretchReduction
		Blade = Bsw - 0.5 + udtSetting.BChestWidth
		BShHt = Fb - 0.5
		BladeLevel = BShHt - 3.5 + udtSetting.BChestLevel
		' With NeckCir 14, Neck = ((16 / 2) - 1) / 2 = 3.5 in from center back.
		Neck = ((udtMeas.NeckCir + 2) / 2 - 1) / 2

		BArmDepth.X = -(gdBodyWidth - BChest)
		' The back underarm height is copied from the front, so YogaShirtFront must already have
		' set FArmDepth.
		BArmDepth.Y = FArmDepth.Y

		gdpBNeckPt.X = -(gdBodyWidth - Neck)
		gdpBNeckPt.Y = Fb

		ShoulderPt.X = -(gdBodyWidth - Bsw)
		ShoulderPt.Y = BShHt
		' Locate re-places the back shoulder from the back neck point using the front's gdFShLth,
		' so both shoulder seams are matched.
		Call Locate(gdpBNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

		dpP0.X = -gdBodyWidth
		dpP0.Y = Cb
		dpP1.X = -gdBodyWidth
		dpP1.Y = FinLength
		Call DrawCB(dpP0, dpP1)

		' The center back line's handle is tagged as a mirror line through its XData.
		bReturnVal = gActiveCAD.Last(glEHandle0)
		Call SetMirrorLineXData(glEHandle0)

		dpP0.X = -(gdBodyWidth - 0.25)
		dpP0.Y = FinLength + 4
		Call DrawCBText(dpP0)

		dpP0.X = -(gdBodyWidth - 0.25)
		dpP0.Y = FinLength + 6
		Call DrawPlaceOnFoldText(dpP0, gdRAngle)

		' The back neck curves from center back toward a point 0.5 across at the same height, then
		' up to the neck point.
		dpP0.X = -gdBodyWidth
		dpP0.Y = Cb
		dpP1.X = -(gdBodyWidth - 0.5)
		dpP1.Y = Cb
		Call AddArcBP(dpP0, dpP1, gdpBNeckPt)

		Call Locate(ShoulderPt, gdpBNeckPt, -5, P0)
		P0.Y = P0.Y - 1.5
		Call AddLineBP(gdpBNeckPt, ShoulderPt)
		Call AddLineBP(ShoulderPt, P0)

		dpP0.X = BArmDepth.X + 1.5
		dpP0.Y = BArmDepth.Y + 0.5
		dpP1.X = BArmDepth.X + 0.1
		dpP1.Y = BArmDepth.Y + 0.1
		Call AddArcBP(dpP0, dpP1, BArmDepth)

		dpP1.X = BArmDepth.X + 1.5
		dpP1.Y = BArmDepth.Y + 0.75
		dpP2.X = BArmDepth.X + 1.5
		dpP2.Y = BArmDepth.Y + 0.5
		Call AddArcBP(P0, dpP1, dpP2)

		dpP0.X = BArmDepth.X
		dpP0.Y = FinLength
		Call AddLineBP(BArmDepth, dpP0)

		dpP0.X = -gdBodyWidth
		dpP0.Y = FinLength
		dpP1.X = BArmDepth.X
		dpP1.Y = FinLength
		Call AddLineBP(dpP0, dpP1)

		' DOGS marks mirror the front positions, measured in from center back.
		If udtSetting.StretchType > 2 Then
			dpP0.X = -(gdBodyWidth - 1)
			dpP0.Y = 3
			dpP1.X = -(gdBodyWidth - (FChest - 1))
			dpP1.Y = 3
			Call DrawDOGS(dpP0, dpP1)
		End If

		dpP0.X = -(gdBodyWidth - 3)
		dpP0.Y = BladeLevel
		gsPieceName = "Back"
		Call DrawText(dpP0, 104)

		If udtSetting.SeamAll > 0 Then
			Call AddSeams(104, colUBack, True)
		End If

		Call GetSeparatePiecesBackOffset(dpP0)
		Call SeparatePieces(104, dpP0)

	End Sub

	Friend Sub HoodedCoverupFront()
		Try
			gActiveCAD.SetLayer(-1, 100)
			gActiveCAD.SetColor(-1, colUFront)

			' Example: Cf 14 gives Ff 16.75; FWidth 14 gives FSw 7; gdFSlope 17 gives FShHt =
			' √(289 - 49) ≈ 15.49 and RiseA ≈ 1.26; ShLth 5 gives FShRise = 7 - √23.41 ≈ 2.16. If
			' RiseB is negative, Math.Sqrt returns NaN.
			Ff = udtMeas.Cf + 2.75
			FSw = udtMeas.FWidth / 2
			FShHt = Math.Sqrt((gdFSlope ^ 2) - (FSw ^ 2))
			RiseA = Ff - FShHt
			RiseB = (udtMeas.ShLth ^ 2) - (RiseA ^ 2)
			FShRise = FSw - Math.Sqrt(RiseB)

			Depth = udtMeas.Cb * 0.44
			FinLength = -udtSetting.FinLength

			' Quarter circumference plus quarter ease, plus 3.
			FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 + 3
			FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 + 3

			Dim dWide As Double
			Dim dUp As Double

			' dUp (half the front height) is the armhole opening depth, and dWide is the shoulder
			' run from neck point to side.
			dUp = Ff / 2
			dWide = FChest - 2.5 - udtSetting.NeckWidth

			' Neck and shoulder points share y = Ff, so the shoulder line is horizontal.
			gdpFNeckPt.X = -FShRise
			gdpFNeckPt.Y = Ff
			gdpFShldPt.X = gdpFNeckPt.X - dWide
			gdpFShldPt.Y = gdpFNeckPt.Y

			' Center front is lengthened by SeamAll at both ends and then tagged as the mirror
			' line.
			dpP0.X = 0
			dpP0.Y = udtMeas.Cf / 3 + udtSetting.SeamAll
			dpP1.X = 0
			dpP1.Y = FinLength - udtSetting.SeamAll
			Call DrawCF(dpP0, dpP1)

            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetMirrorLineXData(glEHandle0)

			dpP0.X = -0.125
			dpP0.Y = 1
			Call DrawPlaceOnFoldText(dpP0, gdRAngle)

			'' From CF center to Neck Point
			dpP1.X = -2
			dpP1.Y = udtMeas.Cf / 3
			' gdFNeckLength sizes the hood's front neck edge, and the triangle here matches the
			' one drawn at P1 on the hood.
			Call AddLineBP(gdpFNeckPt, dpP1)
			gdFNeckLength = LINELENGTH(gdpFNeckPt, dpP1)
			Call DrawTriangleMarking(dpP1)

			' A short horizontal from 2 left of center front closes the neckline at Cf/3.
			dpP0.X = -2
			dpP0.Y = udtMeas.Cf / 3
			dpP1.X = 0
			dpP1.Y = udtMeas.Cf / 3
			Call AddLineBP(dpP0, dpP1)

			dpP1.X = gdpFNeckPt.X - dWide
			dpP1.Y = gdpFNeckPt.Y
			Call AddLineBP(gdpFNeckPt, dpP1)
			Call CircleMarking(gdpFNeckPt)

			''  Armhole length
			dpP0.X = gdpFNeckPt.X - dWide
			dpP0.Y = gdpFNeckPt.Y
			dpP1.X = gdpFNeckPt.X - dWide
			dpP1.Y = gdpFNeckPt.Y - dUp
			Call AddLineBP(dpP0, dpP1)
			' The armhole edge is a straight drop of dUp, so gdFArmLength equals dUp, for example
			' 8.375 when Ff is 16.75.
			gdFArmLength = LINELENGTH(dpP0, dpP1)

			dpP0.X = gdpFNeckPt.X - dWide
			dpP0.Y = gdpFNeckPt.Y - dUp
			dpP1.X = gdpFNeckPt.X - dWide
			dpP1.Y = FinLength
			Call AddLineBP(dpP0, dpP1)

			''  Front Hemline
			dpP0.X = gdpFNeckPt.X - dWide
			dpP0.Y = FinLength
			dpP1.X = 0
			dpP1.Y = FinLength
			Call AddLineBP(dpP0, dpP1)
			gdFHemline = LINELENGTH(dpP0, dpP1)

			dpP1.X = gdpFNeckPt.X - dWide
			dpP1.Y = gdpFNeckPt.Y - dUp
			' The filled rectangle marks the armhole bottom, where the side seam continues
			' straight to the hem.
			Call FilledRectangleMarking(dpP1)

			dpP0.X = -8
			dpP0.Y = Depth
			gsPieceName = "Front"
			Call DrawStyleText(dpP0, 100)

			If udtSetting.SeamAll > 0 Then
				Call AddSeams(100, colUFront, True)
			End If


            HoodedCoverupBack()

            ' The hood runs last because it needs gdFNeckLength from the front and gdBNeckLength
            ' from the back.
            CoverUpHood()

        Catch ex As Exception
			Dim CallerName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			Call GeneralError(CallerName, ex)
		End Try
	End Sub

	Friend Sub HoodedCoverupBack()

		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)

		Cb = Depth + 1 - (udtMeas.Cb / 2) + udtMeas.Cb - 0.625
		Fb = Cb + 1.625

		Dim BackCenter As Double
		' This local Neck hides the module field; with NeckCir 14 it is ((15 / 2) - 1) / 2 = 3.25.
		Dim Neck As Double = ((udtMeas.NeckCir + 1) / 2 - 1) / 2

		BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 + 3
		BHip = gdpBNeckPt.X + BackCenter

		FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 + 3

		Dim dUp As Double
		' Since gdpFNeckPt.Y is Ff, the back armhole depth matches the front's dUp.
		dUp = gdpFNeckPt.Y / 2

		FinLength = -udtSetting.FinLength

		' BackCenter uses the same formula as the front's dWide, so the back shoulder is as wide
		' as the front.
		BackCenter = FChest - 2.5 - udtSetting.NeckWidth

		' The back neck point sits Neck + 0.25 in from center back at the front neck height.
		gdpBNeckPt.X = -(gdBodyWidth - Neck - 0.25)
		gdpBNeckPt.Y = gdpFNeckPt.Y

		gdpBShldPt.X = gdpBNeckPt.X + BackCenter
		gdpBShldPt.Y = gdpBNeckPt.Y

		dpP0.X = -gdBodyWidth
		' Center back starts 1 below neck height, where the back neck curve begins, plus the seam
		' allowance.
		dpP0.Y = gdpBNeckPt.Y - 1 + udtSetting.SeamAll
		dpP1.X = -gdBodyWidth
		dpP1.Y = FinLength - udtSetting.SeamAll
		Call DrawCB(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetMirrorLineXData(glEHandle0)

		dpP0.X = -(gdBodyWidth - 0.25)
		dpP0.Y = gdpBNeckPt.Y - 5
		Call DrawPlaceOnFoldText(dpP0, gdRAngle)

		''  Back Neck Length
		dpP0.X = -gdBodyWidth
		dpP0.Y = gdpBNeckPt.Y - 1
		dpP1.X = -(gdBodyWidth - 0.5)
		dpP1.Y = gdpBNeckPt.Y - 1
		Call AddArcBP(dpP0, dpP1, gdpBNeckPt)
		' gdBNeckLength is the arc length of the back neck, which CoverUpHood uses as its back
		' neck seam.
		gdBNeckLength = LENGTHOFARC(dpP0, dpP1, gdpBNeckPt)

		dpP1.X = gdpBNeckPt.X + BackCenter
		dpP1.Y = gdpBNeckPt.Y
		Call AddLineBP(gdpBNeckPt, dpP1)

		''  Back Armhole Length
		dpP0.X = gdpBNeckPt.X + BackCenter
		dpP0.Y = gdpBNeckPt.Y
		dpP1.X = gdpBNeckPt.X + BackCenter
		dpP1.Y = gdpBNeckPt.Y - dUp
		Call AddLineBP(dpP0, dpP1)
		gdBArmLength = LINELENGTH(dpP0, dpP1)

		dpP0.X = -gdBodyWidth
		dpP0.Y = FinLength
		dpP1.X = gdpBNeckPt.X + BackCenter
		dpP1.Y = FinLength
		Call AddLineBP(dpP0, dpP1)
		gdFHemline = LINELENGTH(dpP0, dpP1)

		dpP0.X = gdpBNeckPt.X + BackCenter
		dpP0.Y = gdpBNeckPt.Y - dUp
		dpP1.X = gdpBNeckPt.X + BackCenter
		dpP1.Y = FinLength
		Call AddLineBP(dpP0, dpP1)

		dpP1.X = gdpBNeckPt.X + BackCenter
		dpP1.Y = gdpBNeckPt.Y - dUp
		Call FilledCircleMarking(dpP1)

		dpP0.X = -(gdBodyWidth - 2)
		dpP0.Y = Depth
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

		If udtSetting.SeamAll > 0 Then
			Call AddSeams(104, colUBack, True)
		End If

		' The back is shifted left by 12 plus the chest-hip gap; FChest 12 and FHip 13.5 give x =
		' -13.5.
		dpP0.X = -(12 + Math.Abs(FChest - FHip))
		dpP0.Y = 0
		Call SeparatePieces(104, dpP0)

	End Sub

	Friend Sub CoverUpHood()

		gActiveCAD.SetLayer(-1, 116)
		gActiveCAD.SetColor(-1, colUCollar)

		Dim Length As Double
		Dim Width As Double

		' The hood is fixed at 12 tall and 10 wide; only its neck seams depend on the body pieces.
		Length = 12
		Width = 10

        ' Back edge from the origin up to (-0.5, 6), where the crown arc ends.
        dpP0.X = 0
        dpP0.Y = 0
		dpP1.X = -0.5
        dpP1.Y = Length / 2
		Call AddLineBP(dpP0, dpP1)

		dpP0.X = 0
        dpP0.Y = 0
		dpP1.X = gdBNeckLength
        dpP1.Y = 0
		' LinePt with gdBNeckLength and -30 degrees gives P0, the end of the back neck seam; the
		' arc to it is steered by a point 0.25 along and nudged 0.1 right, and the circle marks
		' where it meets the front neck.
		Call LinePt(dpP0, dpP1, gdBNeckLength, DEG2RAD(-30), P0)

		Call Locate(dpP0, P0, 0.25, dpP1)
		dpP1.X = dpP1.X + 0.1

		Call AddArcBP(dpP0, dpP1, P0)

		Call CircleMarking(P0)

		' P1 is gdFNeckLength from P0 toward (6, P0.Y - gdFNeckLength), matching the front
		' neckline, and takes the matching triangle mark.
		dpP1.X = Width - 4
		dpP1.Y = P0.Y - gdFNeckLength
		Call Locate(P0, dpP1, gdFNeckLength, P1)
		Call AddLineBP(P0, P1)
		Call DrawTriangleMarking(P1)

		' Hood center front runs at x = 10 from P1's height to the top at 12.
		dpP0.X = Width
		dpP0.Y = P1.Y
		dpP1.X = Width
		dpP1.Y = Length
		Call DrawCF(dpP0, dpP1)

        ' The top runs from center front to the middle, then curves down to the back edge point at
        ' (-0.5, 6).
        dpP0.X = Width
        dpP0.Y = Length
		dpP1.X = Width / 2
        dpP1.Y = Length
		Call AddLineBP(dpP0, dpP1)

        dpP0.X = Width / 2
        dpP0.Y = Length
		dpP1.X = Width / 2 - 0.25
        dpP1.Y = Length
		dpP2.X = -0.5
        dpP2.Y = Length / 2
        Call AddArcBP(dpP0, dpP1, dpP2)

		' A 1-wide band beyond the center front line runs from the top down to P1's height and
		' back to P1.
		dpP0.X = Width
		dpP0.Y = Length
		dpP1.X = Width + 1
		dpP1.Y = Length
		Call AddLineBP(dpP0, dpP1)

		dpP0.X = Width + 1
		dpP0.Y = Length
		dpP1.X = Width + 1
		dpP1.Y = P1.Y
		Call AddLineBP(dpP0, dpP1)

		dpP0.X = Width + 1
		dpP0.Y = P1.Y
		Call AddLineBP(P1, dpP0)

		dpP0.X = 4
        dpP0.Y = Length / 2
        gsPieceName = "Hood"
		Call DrawText(dpP0, 116)

		If udtSetting.SeamAll > 0 Then
			Call AddSeams(116, colUCollar, True)
		End If

		' The hood is moved 2.5 body widths left and 6 up.
		dpP0.X = -(gdBodyWidth * 2.5)
		dpP0.Y = 6
		Call SeparatePieces(116, dpP0)

	End Sub

End Module
