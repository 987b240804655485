' Drafts infant cape and shrug pattern pieces from body measurements (udtMeas) and style settings
' (udtSetting), drawing lines and arcs into the active CAD drawing. Each draft builds the front on
' layer 100 and the back on layer 104. The back's X positions are measured from centre back at
' -gdBodyWidth, so the two pieces mirror each other. Values pass from front to back through module
' fields and globals such as gdFShLth, FChest, gdpFNeckPt and udtSetting.SleeveLength, so the
' front must be drafted first. Each draft ends with SeparatePieces on layer 104, which moves the
' back clear of the front.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Module modInfantJackets
	Private TopWristPt As modStructures.Point2d
	Private BotWristPt As modStructures.Point2d
	Private RPanelPt As modStructures.Point2d
	Private LPanelPt As modStructures.Point2d
	Private YokeDepth As Double
	Private BNeckPt As modStructures.Point2d
	Private BSideHem As modStructures.Point2d
	Private ArmscyeTop As modStructures.Point2d
	Private ArmscyeBottom As modStructures.Point2d
	Private ShoulderLeft As modStructures.Point2d
	Private ShoulderRight As modStructures.Point2d
	Private NeckPt As modStructures.Point2d
	Private ShoulderPt As modStructures.Point2d
	Private BArmDepth As modStructures.Point2d
	Private LArmMid As modStructures.Point2d
	Private UArmMid As modStructures.Point2d
	Private DartPt As modStructures.Point2d
	Private SideHem As modStructures.Point2d
	Private SideDartAngle As Double
	Private SideDartCenter As modStructures.Point2d
	Private SideDartPt As modStructures.Point2d
	Private WaistDartPt As modStructures.Point2d
	Private WaistDartAngle As Double
	Private WaistDartCenter As modStructures.Point2d
	Private SideTop As modStructures.Point2d
	Private SideBottom As modStructures.Point2d
	Private WaistLeftDart As modStructures.Point2d
	Private WaistRightDart As modStructures.Point2d
	Private BCenterHem As modStructures.Point2d
	Private BSideWaist As modStructures.Point2d
	Private BWaistDart As Double
	Private FSideseamLength As Double
	Private BSideseamLength As Double
	Private FExtension As Double
	Private BExtension As Double
	Private YokeCfLength As Double
	
	Private nFWaistLen1 As Double
	Private nFWaistLen2 As Double
	Private nFWaistLen3 As Double
	Private nBWaistLen1 As Double
	Private nBWaistLen2 As Double
	''' <summary>
	''' Scratch points that every draft reuses for arc controls, line ends and label positions; they
	''' are overwritten freely and hold nothing between steps.
	''' </summary>
	Private dpP0, dpP1, dpP2 As modStructures.Point2d
	Private FShHt As Double
	Private FChest As Double
	Private BChest As Double
	Private ArmShelf As Double
	Private Cwd As Double
	Private Ff As Double
	Private FSw As Double
	Private RiseA As Double
	Private RiseB As Double
	Private FShRise As Double
	Private Depth As Double
	Private HemAllowance As Double
	Private Bsw As Double
	Private Blade As Double
	Private BladeLevel As Double
	Private BShHt As Double
	Private MidShlth As modStructures.Point2d
	Private BladeLevel2 As Double
	Private BWaist As Double
	Private Chest As Double
	Private FWaist As Double
	Private RiseC As Double
	Private RiseD As Double
	Private DartLength As Double
	Private SideWaist As modStructures.Point2d
	Private DartAngle As Double
	Private DartPoint As modStructures.Point2d
	Private LegLength As Double
	Private Int1 As modStructures.Point2d
	Private Int2 As modStructures.Point2d
	Private Cb As Double
	''' <summary>
	''' More scratch points, used mainly for the seam-allowance offsets of the side seam and hem.
	''' </summary>
	Private P0 As modStructures.Point2d
	Private P1 As modStructures.Point2d
	Private P2 As modStructures.Point2d
	Private P3 As modStructures.Point2d
	Private P4 As modStructures.Point2d
	Private FinLength As Integer
	Private FWDart, FWDart2 As Double
	Private FHip As Double
	Private dAngle As Double
	Private FArmDepth As modStructures.Point2d
	Private Neck As Double
	Private Fb As Double
	Private BHip As Double
	Private DartWidth As Double
	
	''' <summary>
	''' Drafts a cape front and back. FinLength is negated so the hem lies below Y = 0, and the
	''' armhole corner sits 0.44 of Cb above it.
	''' </summary>
	Friend Sub InfantCape()
		Try

			GetFrontChestHip(FChest, FHip)
			FinLength = -udtSetting.FinLength
			HemAllowance = udtSetting.HemWidth
			Ff = udtMeas.Cf + 1.5
			FSw = udtMeas.FWidth / 2 + gdDesignEase
			Depth = udtMeas.Cb * 0.44
			' BChest is 1.25 times FChest (FChest 10 gives 12.5), so the armhole corner FArmDepth
			' lands at X = -12.5, well beyond the quarter chest.
			BChest = FChest + FChest / 4
			Fb = udtMeas.Cb + 1
			Bsw = udtMeas.BWidth / 2 + gdDesignEase
			Blade = Bsw - 0.125 + udtSetting.BChestWidth
			Neck = ((udtMeas.NeckCir + 1) / 2 - 1) / 2
			' Shoulder height by Pythagoras: the slope is the hypotenuse and half the shoulder
			' width is the horizontal leg, plus a third of the design ease. For example, slope 5
			' and width 8 give sqrt(25 - 16) = 3.
			FShHt = Sqrt(gdFSlope ^ 2 - (udtMeas.FWidth / 2) ^ 2) + gdDesignEase / 3
			BShHt = Sqrt(gdBSlope ^ 2 - (udtMeas.BWidth / 2) ^ 2) + gdDesignEase / 3
			FArmDepth.X = -BChest
			FArmDepth.Y = Depth
			'Draw Neckline
			DrawNecklineFront(FinLength, HemAllowance, 100, colUFront)
			

			gActiveCAD.SetLayer(-1, 100)
			gActiveCAD.SetColor(-1, colUFront)
			AddLineBP(gdpFNeckPt, gdpFShldPt)
			' The back shoulder below is cut to this same length so the shoulder seams match; this
			' is why the front is drawn before the back.
			gdFShLth = LINELENGTH(gdpFNeckPt, gdpFShldPt)
			
			' The armhole arc passes through a control point 0.25 inside and 1 above the corner,
			' so it bends down into the side line.
			dpP1.X = -(BChest - 0.25)
			dpP1.Y = (Depth + 1)
			AddArcBP(gdpFShldPt, dpP1, FArmDepth)
			' The side seam flares toward a point 1 beyond BChest at hem level; SideHem is placed
			' from that point with Locate at 0.5 relative to the armhole corner.
			dpP1.X = -(BChest + 1)
			dpP1.Y = FinLength
			Locate(dpP1, FArmDepth, 0.5, SideHem)
			AddLineBP(FArmDepth, SideHem)
			dpP2.X = 0
			' The front hem curve ends at centre front, lowered by CfExtension, with its control
			' point 0.25 in from centre.
			dpP2.Y = FinLength - udtSetting.CfExtension
			dpP1.X = -0.25
			dpP1.Y = FinLength - udtSetting.CfExtension
			DrawHemlineCurve(SideHem, dpP1, dpP2)
			dpP0.X = -(BChest - 4)
			dpP0.Y = 2
			dpP1.X = -(BChest - 4)
			dpP1.Y = -1
			DrawMarkings(dpP0, dpP1)

			' The seam allowance offsets both ends of the side seam by SeamAll. The front uses
			' -gdRAngle and the back +gdRAngle because the back is mirrored. The hem width is then
			' applied through Locate with negative distances before the hem seam lines are drawn.
			If udtSetting.SeamAll > 0 Then
				Locate(FArmDepth, SideHem, udtSetting.SeamAll, P0)
				LinePt(FArmDepth, P0, udtSetting.SeamAll, -gdRAngle, P0)
				Locate(SideHem, FArmDepth, udtSetting.SeamAll, P1)
				LinePt(SideHem, P1, udtSetting.SeamAll, gdRAngle, P1)
				Locate(P1, P0, -udtSetting.HemWidth, P0)
				Locate(SideHem, FArmDepth, -udtSetting.HemWidth, P2)
				DrawHemlineSeam(P0, P1)
				
				dpP2.X = 0
				' The seam hem curve runs one HemWidth below the finished hem, out to centre
				' front, with its control point 3 in.
				dpP2.Y = FinLength - udtSetting.CfExtension - udtSetting.HemWidth
				dpP1.X = -3
				dpP1.Y = FinLength - udtSetting.CfExtension - udtSetting.HemWidth
				DrawHemlineSeamCurve(P2, dpP1, dpP2)
				DrawHemlineSeam(P2, P0)
				AddSeams(100, colUFront, True)
			End If
			dpP0.X = -(BChest - 2)
			dpP0.Y = Depth
			gsPieceName = "Cape Front"
			DrawStyleText(dpP0, 100)
			'back
			DrawNecklineBack(FinLength, HemAllowance, 104, colUBack)
			gActiveCAD.SetLayer(-1, 104)
			gActiveCAD.SetColor(-1, colUBack)
			' Mirrored X: the back armhole corner is BChest in from centre back, at X =
			' -(gdBodyWidth - BChest).
			BArmDepth.X = -(gdBodyWidth - BChest)
			BArmDepth.Y = Depth

			dpP1.X = -(gdBodyWidth - Bsw)
			dpP1.Y = BShHt
			' The back shoulder point lies on the line from the back neck toward the back
			' shoulder-slope point (half back width, BShHt), taken at the front shoulder length.
			Locate(gdpBNeckPt, dpP1, gdFShLth, gdpBShldPt)
			AddLineBP(gdpBNeckPt, gdpBShldPt)
			
			dpP1.X = -(gdBodyWidth - (BChest - 0.25))
			dpP1.Y = (Depth + 1)
			AddArcBP(gdpBShldPt, dpP1, BArmDepth)

			dpP1.X = -(gdBodyWidth - (BChest + 1))
			dpP1.Y = FinLength
			Locate(dpP1, BArmDepth, 0.5, SideHem)
			AddLineBP(BArmDepth, SideHem)
			' The back hem meets centre back at FinLength itself; CfExtension applies only to the
			' front.
			dpP2.X = -gdBodyWidth
			dpP2.Y = FinLength
			dpP1.X = -(gdBodyWidth - 3)
			dpP1.Y = FinLength
			DrawHemlineCurve(SideHem, dpP1, dpP2)

			If udtSetting.SeamAll > 0 Then
				Locate(BArmDepth, SideHem, udtSetting.SeamAll, P0)
				LinePt(BArmDepth, P0, udtSetting.SeamAll, gdRAngle, P0)
				Locate(SideHem, BArmDepth, udtSetting.SeamAll, P1)
				LinePt(SideHem, P1, udtSetting.SeamAll, -gdRAngle, P1)
				Locate(P1, P0, -udtSetting.HemWidth, P0)
				Locate(SideHem, BArmDepth, -udtSetting.HemWidth, P2)
				DrawHemlineSeam(P0, P1)

				dpP2.X = -gdBodyWidth
				dpP2.Y = FinLength - udtSetting.HemWidth
				dpP1.X = -(gdBodyWidth - 3)
				dpP1.Y = FinLength - udtSetting.HemWidth
				DrawHemlineSeamCurve(P2, dpP1, dpP2)
				DrawHemlineSeam(P2, P0)
				AddSeams(104, colUBack, True)
			End If

			dpP0.X = -(gdBodyWidth - 2)
			dpP0.Y = Depth
			gsPieceName = "Cape Back"
			DrawText(dpP0, 104)
			'separate
			dpP0.X = -8
			dpP0.Y = 0
			SeparatePieces(104, dpP0)
			Exit Sub
		Catch ex As Exception
			Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			GeneralError(st, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Drafts a shrug front whose shoulder and sleeve top form one straight horizontal line from
	''' the neck point, then draws the back.
	''' </summary>
	Friend Sub InfantShrugFront()
		Dim sleevecir As Double = 0
		Dim SleeveLth As Double = 0
		Try

			gActiveCAD.SetLayer(-1, 100)
			gActiveCAD.SetColor(-1, colUFront)

			CalcNeckline()
			CalcNeckShoulderPoints()
			FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
			Depth = udtMeas.Cb * 0.44
			' Front and back each carry half of the sleeve hem, so this half is the drop from the
			' top wrist corner to the bottom one.
			sleevecir = udtSetting.SleeveHemCir / 2
			' A zero sleeve length is replaced by gdShWrist and written back into udtSetting,
			' which InfantShrugBack reads without a default of its own.
			If udtSetting.SleeveLength = 0 Then
				udtSetting.SleeveLength = gdShWrist
			End If
			SleeveLth = udtSetting.SleeveLength
			'draw wrist line
			dpP1.X = gdpFNeckPt.X
			dpP1.Y = gdpFNeckPt.Y - 0.25
			dpP2.X = -FChest
			dpP2.Y = gdpFNeckPt.Y / 3
			AddArcBP(gdpFNeckPt, dpP1, dpP2)
			
			' The wrist sits ShLth + SleeveLth left of the neck point; for example, 3 + 6 puts it
			' 9 away.
			TopWristPt.X = gdpFNeckPt.X - (udtMeas.ShLth + SleeveLth)
			TopWristPt.Y = gdpFNeckPt.Y
			AddLineBP(gdpFNeckPt, TopWristPt)
			BotWristPt.X = gdpFNeckPt.X - (udtMeas.ShLth + SleeveLth)
			BotWristPt.Y = gdpFNeckPt.Y - sleevecir
			AddLineBP(TopWristPt, BotWristPt)
			' The underarm arc runs from the side point to the bottom wrist corner, with its
			' control point 0.25 inside the wrist.
			dpP1.X = (BotWristPt.X + 0.25)
			dpP1.Y = BotWristPt.Y
			dpP2.X = -FChest
			dpP2.Y = gdpFNeckPt.Y / 3
			AddArcBP(dpP2, dpP1, BotWristPt)
			
			If udtSetting.SeamAll > 0 Then
				AddSeams(100, colUFront, True)
			End If
			dpP0.X = -4
			dpP0.Y = gdpBNeckPt.Y - 1
			gsPieceName = "Front"
			DrawStyleText(dpP0, 100)
			' The back reads FChest, gdpFNeckPt and SleeveLength as set above.
			InfantShrugBack()
			Return
			
		Catch ex As Exception
			Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			GeneralError(st, ex)
		End Try
		
	End Sub
	
	''' <summary>
	''' Draws the shrug back mirrored from centre back, with the sleeve running in +X. It has no
	''' exception handler of its own and depends on state left by the calling front.
	''' </summary>
	Friend Sub InfantShrugBack()
		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)
		Dim sleevecir As Double = udtSetting.SleeveHemCir / 2
		Dim SleeveLth As Double = udtSetting.SleeveLength
		Dim neckdepth As Double = udtMeas.Cb
		' Aligns the back neck height with the front so both top lines sit at the same Y.
		gdpBNeckPt.Y = gdpFNeckPt.Y
		dpP0.X = -gdBodyWidth
		dpP0.Y = gdpFNeckPt.Y / 3
		' Centre back rises from side level to Cb minus BNeckDepth, then arcs to the back neck
		' point through a control point 0.5 in.
		dpP1.X = -gdBodyWidth
		dpP1.Y = neckdepth - udtSetting.BNeckDepth
		AddLineBP(dpP0, dpP1)
		dpP0.X = -gdBodyWidth
		dpP0.Y = neckdepth - udtSetting.BNeckDepth
		dpP1.X = -(gdBodyWidth - 0.5)
		dpP1.Y = neckdepth - udtSetting.BNeckDepth
		AddArcBP(dpP0, dpP1, gdpBNeckPt)

		TopWristPt.X = gdpBNeckPt.X + (udtMeas.ShLth + SleeveLth)
		TopWristPt.Y = gdpBNeckPt.Y
		AddLineBP(gdpBNeckPt, TopWristPt)
		BotWristPt.X = gdpBNeckPt.X + (udtMeas.ShLth + SleeveLth)
		BotWristPt.Y = gdpBNeckPt.Y - sleevecir
		AddLineBP(TopWristPt, BotWristPt)
		dpP1.X = (BotWristPt.X - 0.25)
		dpP1.Y = BotWristPt.Y
		' Uses the front's FChest so the back side point mirrors the front one.
		dpP2.X = -(gdBodyWidth - FChest)
		dpP2.Y = gdpFNeckPt.Y / 3
		AddArcBP(BotWristPt, dpP1, dpP2)
		dpP0.X = -(gdBodyWidth - FChest)
		dpP0.Y = gdpFNeckPt.Y / 3
		dpP1.X = -gdBodyWidth
		dpP1.Y = gdpFNeckPt.Y / 3
		AddLineBP(dpP0, dpP1)
		If udtSetting.SeamAll > 0 Then
			AddSeams(104, colUBack, True)
		End If
		dpP0.X = -(gdBodyWidth - 2)
		dpP0.Y = gdpBNeckPt.Y - 1
		gsPieceName = "Back"
		DrawText(dpP0, 104)

		'separate
		dpP0.X = -(gdBodyWidth + (udtMeas.ShLth + SleeveLth))
		dpP0.Y = 0
		SeparatePieces(104, dpP0)
		
	End Sub


	''' <summary>
	''' Drafts a shrug front whose neckline crosses past centre front into positive X to form an
	''' overlap, then draws the back.
	''' </summary>
	Friend Sub InfantOverlapShrugFront()
		Try

			gActiveCAD.SetLayer(-1, 100)
			gActiveCAD.SetColor(-1, colUFront)

			FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
			FSw = udtMeas.FWidth / 2
			' Example: FWidth 8 gives FSw 4; slope 5 gives FShHt 3; Cf 8 gives Ff 6.5; ShLth 7
			' gives Fa 6.75 and Fe about 1.40. If ShLth is less than Ff, Fa is negative and Sqrt
			' returns NaN.
			Dim FShHt As Double = Sqrt(gdFSlope ^ 2 - FSw ^ 2)
			Dim Ff As Double = udtMeas.Cf + 1.5 - FShHt
			Dim Fa As Double = udtMeas.ShLth ^ 2 - Ff ^ 2
			Dim Fe As Double = FSw - Math.Sqrt(Fa)
			Depth = udtMeas.Cb * 0.44
			dpP0.X = -Fe
			dpP0.Y = udtMeas.Cf + 1.5
			dpP1.X = -FSw
			dpP1.Y = FShHt
			' The neck point is taken NeckWidth along the shoulder line, from the top point (-Fe,
			' Cf + 1.5) toward the shoulder point (-FSw, FShHt).
			Locate(dpP0, dpP1, udtSetting.NeckWidth, gdpFNeckPt)
			Dim sleevecir As Double = udtSetting.SleeveHemCir / 2
			If udtSetting.SleeveLength = 0 Then
				udtSetting.SleeveLength = gdShWrist
			End If
			Dim SleeveLth As Double = udtSetting.SleeveLength
			' The neckline sits FNeckDepth below Cf, and a marking runs 5 down from it at centre
			' front.
			Dim neckdepth As Double = udtMeas.Cf - udtSetting.FNeckDepth
			dpP0.X = 0
			dpP0.Y = neckdepth
			dpP1.X = 0
			dpP1.Y = neckdepth - 5
			DrawMarkings(dpP0, dpP1)
			dpP0.X = 0
			dpP0.Y = neckdepth
			' A straight neck leg runs from centre front to FNeckWidth - 0.25; its length plus the
			' arc's length gives gdFNeckLength.
			dpP1.X = -0.25 + udtSetting.FNeckWidth
			dpP1.Y = neckdepth
			AddLineBP(dpP0, dpP1)
			LegLength = LINELENGTH(dpP0, dpP1)
			dpP0.X = -0.25 + udtSetting.FNeckWidth
			dpP0.Y = neckdepth
			dpP1.X = -0.5 + udtSetting.FNeckWidth
			dpP1.Y = neckdepth + udtSetting.FNeckHeight
			AddArcBP(dpP0, dpP1, gdpFNeckPt)
			gdFNeckLength = LENGTHOFARC(dpP0, dpP1, gdpFNeckPt) + LegLength
			dpP0.X = 0
			dpP0.Y = neckdepth
			' The overlap edge drops 0.75 while running 4 out past centre front, then sweeps back
			' in an arc to the side point.
			dpP1.X = 4
			dpP1.Y = neckdepth - 0.75
			AddLineBP(dpP0, dpP1)
			dpP0.X = 4
			dpP0.Y = neckdepth - 0.75
			dpP1.X = -(FChest - 0.25)
			dpP1.Y = gdpFNeckPt.Y / 3
			dpP2.X = -FChest
			dpP2.Y = gdpFNeckPt.Y / 3
			AddArcBP(dpP0, dpP1, dpP2)

			dpP1.X = gdpFNeckPt.X - (udtMeas.ShLth + SleeveLth)
			dpP1.Y = gdpFNeckPt.Y
			AddLineBP(gdpFNeckPt, dpP1)
			dpP0.X = gdpFNeckPt.X - (udtMeas.ShLth + SleeveLth)
			dpP0.Y = gdpFNeckPt.Y
			dpP1.X = gdpFNeckPt.X - (udtMeas.ShLth + SleeveLth)
			dpP1.Y = gdpFNeckPt.Y - sleevecir
			AddLineBP(dpP0, dpP1)
			dpP0.X = gdpFNeckPt.X - (udtMeas.ShLth + SleeveLth)
			dpP0.Y = gdpFNeckPt.Y - sleevecir
			' The lower sleeve edge runs straight in from the wrist to FChest + 4 + sleevecir,
			' then arcs up to the side point; the arc's control point is 0.25 short of that line's
			' end.
			dpP1.X = -(FChest + 4 + sleevecir)
			dpP1.Y = gdpFNeckPt.Y - sleevecir
			AddLineBP(dpP0, dpP1)
			dpP0.X = -(FChest + 4 + sleevecir)
			dpP0.Y = gdpFNeckPt.Y - sleevecir
			dpP1.X = -FChest
			dpP1.Y = gdpFNeckPt.Y / 3 + 0.25
			dpP1.X = -(FChest + 4 + sleevecir - 0.25)
			dpP1.Y = gdpFNeckPt.Y - sleevecir
			dpP2.X = -FChest
			dpP2.Y = gdpFNeckPt.Y / 3
			AddArcBP(dpP2, dpP1, dpP0)
			If udtSetting.SeamAll > 0 Then
				AddSeams(100, colUFront, True)
			End If
			dpP0.X = -8
			dpP0.Y = gdpBNeckPt.Y - 4
			gsPieceName = "Front"
			DrawStyleText(dpP0, 100)
			' The back reuses FChest, gdpFNeckPt and the defaulted SleeveLength from this front.
			InfantShrugBack()
			Return
			
		Catch ex As Exception
			Dim st As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
			GeneralError(st, ex)
		End Try
	End Sub
	
End Module
