' Drafts infant overall and coverall pattern pieces in the active CAD drawing: a front bodice, a
' back bodice with a separate strap, front and back pant legs, and a footie upper and sole, each
' on its own numbered layer and colour. All methods share the module-level point and measurement
' fields, so values left by one call are read by another. InfantOverall always ends by calling
' InfantOverallBack, which stores gdBackXOffset; InfantCoverallSlacksBack moves its leg by that
' offset, so it needs the overall drawn first. Each pant procedure draws on its own layer, moves
' the piece, then passes it to ChangeJumpsuitLayers with the matching bodice layer (108 to 100,
' 112 to 104).
Option Strict Off
Option Explicit On
Module modInfantJumpsuits
	''' <summary>
	''' Ss and Inseam receive the hem ends of the side seam and inseam from the pant-length calls;
	''' their X values are then overwritten from the hip and crotch points.
	''' </summary>
	Private CfNeckPt, CbNeckPt, Ss, Inseam As modStructures.Point2d
	Private EHandle As Long
	Private ReturnVal As Boolean
	Private lLayer As Long
	Dim FWaist As Double
	Dim FGrain As Double
	Dim BGrain As Double
	Dim FHem As Double
	Dim BHem As Double
	Dim FCrotchExt As Double
	Dim BCrotchExt As Double
	Dim FExtension As Double
	Dim BExtension As Double
	Dim FMidCrotch As modStructures.Point2d
	Dim BMidCrotch As modStructures.Point2d
	Dim FMidHip As modStructures.Point2d
	Dim BMidHip As modStructures.Point2d
	Dim CfWaistPt As modStructures.Point2d
	Dim CbWaistPt As modStructures.Point2d
	Dim BSideWaist As modStructures.Point2d
	Dim FSideHip As modStructures.Point2d
	Dim BSideHip As modStructures.Point2d
	Dim CrotchPt As modStructures.Point2d
	Dim BCrotchPt As modStructures.Point2d
	Dim CbWaist As Double
	Dim SideWaist As modStructures.Point2d
	Dim ArmShelf As Double
	Dim MidChest As modStructures.Point2d
	Dim ArmscyeTop As modStructures.Point2d
	Dim ArmscyeBottom As modStructures.Point2d
	Dim ShoulderLeft As modStructures.Point2d
	Dim ShoulderRight As modStructures.Point2d
	Dim NeckPt As modStructures.Point2d
	Dim ShoulderPt As modStructures.Point2d
	Dim LArmMid As modStructures.Point2d
	Dim UArmMid As modStructures.Point2d
	Dim BSideseamLength As Double
	''' <summary>
	''' Scratch points reused by every drawing step, so each step sets every coordinate it needs
	''' before the call.
	''' </summary>
	Dim dpP0, dpP1, dpP2 As modStructures.Point2d
	Dim Depth, BChest, Chest, FChest As Double
	Dim FinLength As Double
	Dim HemAllowance As Double
	Dim Crotch As Double
	Dim FHip As Double
	Dim BHip As Double
	Dim Bhip2 As Double
	Dim Grain As Double
	Dim BShHt As Double
	Dim FArmDepth As modStructures.Point2d
	Dim BWaist As Double
	''' <summary>
	''' Scratch construction points, shared by the footie and back-bodice drafting.
	''' </summary>
	Dim P0, P1, P2, P3, P4, P5, P6, P7 As modStructures.Point2d
	Dim bReturnVal As Boolean = False
	
	Friend Sub InfantOverall()
		Try
			modInfants.GetFrontChestHip(FChest, FHip)
			' HipDepth is halved as measured. For example, 6.4 gives -3.2 here, while the back
			' uses -(6.4 / 2) - 0.25 = -3.45.
			FinLength = -(udtSetting.HipDepth / 2)
			HemAllowance = udtSetting.HemWidth
			' Half the front width less 0.25 plus the chest setting, e.g. FWidth 10 and
			' FChestWidth 0.5 give 5 - 0.25 + 0.5 = 5.25, so the top corner sits at X = -4.75.
			Chest = ((udtMeas.FWidth / 2) - 0.25) + udtSetting.FChestWidth
			Call modNecklineCalculations.GetExtensions(FExtension, BExtension)
			
			gActiveCAD.SetLayer(-1, 100)
			gActiveCAD.SetColor(-1, colUFront)
			Dim CfTopPt As modStructures.Point2d
			CfTopPt.X = 0
			' The front top edge sits 3 below the Cf measurement, and the neckline closure is
			' drawn down from this point.
			CfTopPt.Y = udtMeas.Cf - 3
			Call modNecklineClosuresFront.DrawAlternateCenterFront(CfTopPt, FinLength, FExtension, 0, 100, colUFront)
			dpP1.X = -(Chest - 0.5)
			dpP1.Y = CfTopPt.Y
			Call AddLineBP(CfTopPt, dpP1)
			dpP0.X = -(Chest - 0.5)
			dpP0.Y = CfTopPt.Y
			dpP1.X = -(Chest - 0.5)
			dpP1.Y = udtMeas.Cf - 3.25
			dpP2.X = -FChest
			dpP2.Y = 0.5
			' Side line from the chest point at Y = 0.5 up to the top corner; a second line
			' continues it down to the hip at -HipDepth.
			Call AddLineBP(dpP2, dpP0)
			dpP0.X = -FChest
			dpP0.Y = 0.5
			dpP1.X = -FHip
			dpP1.Y = -udtSetting.HipDepth
			Call AddLineBP(dpP0, dpP1)
			If udtSetting.SeamAll > 0 Then
				Call AddSeams(100, colUFront, True)
			End If
			dpP0.X = -3
			dpP0.Y = udtMeas.Cf - 5
			gsPieceName = "Front"
			Call DrawStyleText(dpP0, 100)
			' The back and strap are drawn only from here, so they always follow the front.
			Call InfantOverallBack()
		Catch ex As Exception
			Dim strProcName As String = (System.Reflection.MethodInfo.GetCurrentMethod.Name)
			Call GeneralError(strProcName, ex)
		End Try
	End Sub
	
	Friend Sub InfantOverallBack()
		Call GetInfantPantDimensions(CfWaistPt, CbWaistPt, SideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
		FinLength = -(udtSetting.HipDepth / 2) - 0.25
		Call GetBackChestHip(BChest, BHip)
		' Depth example: Cf 20 and Cb 18 give 20 - 6 - 1 = 13, so CbWaist = 14 - 9 = 5 and
		' CbNeckPt.Y = 14 - 9 + 18 - 0.625 = 22.375.
		Depth = udtMeas.Cf - (udtMeas.Cb / 3) - 1
		CbNeckPt.Y = (Depth + 1) - (udtMeas.Cb / 2) + udtMeas.Cb - 0.625
		Dim Dpthaf As Double = CbNeckPt.Y + 1
		' NeckCir 11 gives ((12 / 2) - 1) / 2 = 2.5, which pulls the strap's chest end in from
		' gdBodyWidth by 2.25.
		Dim lScaleFactor As Double = ((udtMeas.NeckCir + 1) / 2 - 1) / 2
		Dim Bchestl As Double = ((udtMeas.BWidth / 2) + (gdDesignEase)) - (0.125) + udtSetting.BChestWidth
		CbWaist = (Depth + 1) - (udtMeas.Cb / 2)
		
		' BSlope 5 and BWidth 8 give CbWaist + Sqrt(25 - 16) = CbWaist + 3; when gdBSlope is
		' shorter than half BWidth, Math.Sqrt returns NaN and that carries into Waist2.Y.
		BShHt = CbWaist + Math.Sqrt(gdBSlope ^ 2 - (udtMeas.BWidth / 2) ^ 2)
		Dim Ldepth As Double = ((BShHt - Depth) / 2) + udtSetting.BChestLevel
		Dim BSideChest As modStructures.Point2d
		Dim BMidChest As modStructures.Point2d = Nothing
		Dim WaistPoint As modStructures.Point2d = Nothing
		Dim Waist2 As modStructures.Point2d
		Dim Waist3 As modStructures.Point2d = Nothing
		Dim StrapCorner As modStructures.Point2d = Nothing

		' The strap runs between a chest point and a shoulder-height point; both X values are
		' negated below so the strap lies on the same negative-X side as the front.
		BSideChest.X = gdBodyWidth - (lScaleFactor - 0.25)
		BSideChest.Y = Dpthaf
		Waist2.X = gdBodyWidth - ((udtMeas.BWidth / 2) + (gdDesignEase))
		Waist2.Y = BShHt
		dpP0.X = -BSideChest.X
		dpP0.Y = BSideChest.Y
		dpP1.X = -Waist2.X
		dpP1.Y = Waist2.Y
		' Locate derives WaistPoint and Waist3 from the midpoint and each end with the same 0.75
		' offset.
		Call LocateMid(dpP0, dpP1, BMidChest)
		Call Locate(BMidChest, dpP0, 0.75, WaistPoint)
		Call Locate(BMidChest, dpP1, 0.75, Waist3)
		
		gActiveCAD.SetLayer(-1, 132)
		gActiveCAD.SetColor(-1, colYBack)
		dpP0.X = -gdBodyWidth
		dpP0.Y = CbNeckPt.Y - 3
		
		' WaistPoint is both input and output here, so its earlier value is replaced before the
		' strap corner is built from it.
		Call Locate(WaistPoint, dpP0, -3, WaistPoint)
		Call AddLineBP(dpP0, WaistPoint)
		Call Locate(WaistPoint, dpP0, 0.75, StrapCorner)
		Call LinePt(WaistPoint, StrapCorner, 0.75, gdRAngle, StrapCorner)
		Call AddLineBP(Waist3, StrapCorner)
		Call AddLineBP(WaistPoint, StrapCorner)
		Call Locate(Waist3, StrapCorner, -0.25, P0)
		dpP0.X = -gdBodyWidth
		dpP0.Y = CbNeckPt.Y - 3
		dpP1.X = -FChest
		dpP1.Y = 0.5
		' dpP0 is overwritten by Locate, so the top corner is rebuilt before the closing line is
		' drawn.
		Call Locate(dpP0, dpP1, 5, dpP0)
		Call AddArcBP(Waist3, P0, dpP0)
		dpP1.X = -gdBodyWidth
		dpP1.Y = CbNeckPt.Y - 3
		Call AddLineBP(dpP0, dpP1)
		
		dpP0.X = -(gdBodyWidth - 1)
		dpP0.Y = CbNeckPt.Y - 3
		gsPieceName = "Strap"
		Call DrawText(dpP0, 132) 'add text
		If udtSetting.SeamAll > 0 Then
			Call AddSeams(132, colYBack, True)
		End If
		
		' Back bodice on layer 104: a line from the top corner to the chest, the centre-back line
		' down to FinLength, then a button extension.
		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)
		dpP0.X = -gdBodyWidth
		dpP0.Y = CbNeckPt.Y - 3
		dpP1.X = -(gdBodyWidth - BChest)
		dpP1.Y = 0.5
		Call AddLineBP(dpP0, dpP1)
		dpP0.X = -gdBodyWidth
		dpP0.Y = CbNeckPt.Y - 3
		dpP1.X = -gdBodyWidth
		dpP1.Y = FinLength
		Call AddLineBP(dpP0, dpP1)
		dpP0.X = -(gdBodyWidth - BChest)
		dpP0.Y = 0.5
		dpP1.X = -(gdBodyWidth - BHip)
		dpP1.Y = -(udtSetting.HipDepth + 1)
		Call DrawMarkings(dpP0, dpP1)
		dpP0.X = -(gdBodyWidth - BChest)
		dpP0.Y = 0.5
		' The extension's outer edge is 2 * ButtonWidth in from the hip, plus SeamAll, e.g.
		' gdBodyWidth 12, BHip 7, ButtonWidth 0.75, SeamAll 0.5 give -(12 - 7 - 1.5) + 0.5 = -3.
		dpP1.X = -(gdBodyWidth - BHip - (udtSetting.ButtonWidth * 2)) + udtSetting.SeamAll
		dpP1.Y = 0.5
		Call AddLineBP(dpP0, dpP1)
		dpP0.X = -(gdBodyWidth - BHip - (udtSetting.ButtonWidth * 2)) + udtSetting.SeamAll
		dpP0.Y = 0.5
		dpP1.X = -(gdBodyWidth - BHip - (udtSetting.ButtonWidth * 2)) + udtSetting.SeamAll
		dpP1.Y = -(udtSetting.HipDepth + 1)
		Call AddLineBP(dpP0, dpP1)
		dpP0.X = -(gdBodyWidth - BHip - (udtSetting.ButtonWidth * 2)) + udtSetting.SeamAll
		dpP0.Y = -(udtSetting.HipDepth + 1)
		dpP1.X = -(gdBodyWidth - BHip)
		dpP1.Y = -(udtSetting.HipDepth + 1)
		Call AddLineBP(dpP0, dpP1)
		If udtSetting.SeamAll > 0 Then
			Call AddSeams(104, colUBack, True)
		End If
		
		dpP0.X = -(gdBodyWidth - 1)
		dpP0.Y = Depth - 3
		gsPieceName = "Back"
		Call DrawText(dpP0, 104) 'add text
		' The strap only moves up 2; the back moves left by 5 + FHip - BWaist, e.g. FHip 6 and
		' BWaist 5 give -6, kept in gdBackXOffset for the back leg.
		dpP0.X = 0
		dpP0.Y = 2
		Call SeparatePieces(132, dpP0)
		dpP0.X = -(5 + (FHip - BWaist))
		dpP0.Y = 0
		Call SeparatePieces(104, dpP0)
		gdBackXOffset = dpP0.X
	End Sub
	
	Friend Sub InfantCoverallSlacks()
		Try
			gActiveCAD.SetLayer(-1, 108)
			gActiveCAD.SetColor(-1, colLFront)
			Call GetInfantPantDimensions(CfWaistPt, CbWaistPt, SideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
			' Only the Y values from the length call are kept; the side seam is moved onto the
			' hip's X and the inseam 1 left of the crotch point.
			Call InfantSlackFrontPantLength(Ss, Inseam)
			Ss.X = FSideHip.X
			Inseam.X = CrotchPt.X - 1
			
			
			dpP0.X = FSideHip.X + 0.25
			dpP0.Y = FSideHip.Y
			Call DrawNotch(dpP0, FSideHip)
			
			
			' The grainline sits FGrain right of the side hip and runs from hip level to 2 above
			' the side-seam hem end.
			dpP0.X = FSideHip.X + FGrain
			dpP0.Y = FSideHip.Y
			dpP1.X = FSideHip.X + FGrain
			dpP1.Y = Ss.Y + 2
			Call DrawGrainline(dpP0, dpP1)
			' The crotch settings are added to the control point so the crotch arc from FMidHip to
			' CrotchPt bows by that amount.
			FMidCrotch.X = FMidCrotch.X + udtSetting.FCrotchWidth
			FMidCrotch.Y = FMidCrotch.Y + udtSetting.FCrotchHeight
			Call AddArcBP(FMidHip, FMidCrotch, CrotchPt)
			
			' The Playsuit style has no line from the centre-front waist to the mid hip.
			If udtStyleText.UStyle <> "Playsuit" Then
				Call AddLineBP(CfWaistPt, FMidHip)
			End If
			Call DrawInfantPantsFrontSSInseam(FSideHip, SideWaist, FCrotchExt, CrotchPt, FGrain, FHem, Ss, Inseam)
			Call DrawInfantPantsFrontHemline(Ss, FSideHip, SideWaist, Inseam, FCrotchExt, CrotchPt)
			If udtSetting.SeamAll > 0 Then
				Call AddSeams(108, colLFront, True)
			End If
			' Moving by -CfWaistPt.Y brings the front waist to Y = 0, and the same Y shift is kept
			' in gdSloperYOffset.
			dpP0.X = 0
			dpP0.Y = -CfWaistPt.Y
			Call SeparatePieces(108, dpP0)
			gdSloperYOffset = CfWaistPt.Y
			Call ChangeJumpsuitLayers(108, 100) 'change to undergarment layer
		Catch ex As Exception
			Dim strProcName As String = (System.Reflection.MethodInfo.GetCurrentMethod.Name)
			Call GeneralError(strProcName, ex)
		End Try
	End Sub
	
	Friend Sub InfantCoverallSlacksBack()
		gActiveCAD.SetLayer(-1, 112)
		gActiveCAD.SetColor(-1, colLBack)
		Call GetInfantPantDimensions(CfWaistPt, CbWaistPt, SideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
		' Mirrors the front: the inseam is placed 1 right of the back crotch point instead of 1
		' left.
		Call InfantSlackBackPantLength(Ss, Inseam)
		Ss.X = BSideHip.X
		Inseam.X = BCrotchPt.X + 1
		
		' Overalls get no side-hip notch; every other style gets one 0.25 toward the body.
		Select Case udtStyleText.UStyle
			Case "Overalls"

			Case Else

				dpP1.X = BSideHip.X - 0.25
				dpP1.Y = BSideHip.Y
				Call DrawNotch(BSideHip, dpP1)
		End Select
		
		
		dpP0.X = BSideHip.X - BGrain
		dpP0.Y = BSideHip.Y
		dpP1.X = BSideHip.X - BGrain
		dpP1.Y = Ss.Y + 2
		Call DrawGrainline(dpP0, dpP1)
		BMidCrotch.X = BMidCrotch.X + udtSetting.BCrotchWidth
		BMidCrotch.Y = BMidCrotch.Y + udtSetting.BCrotchHeight
		Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
		Call AddLineBP(BMidHip, CbWaistPt)
		Call DrawInfantPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam)
		Call DrawInfantPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
		If udtSetting.SeamAll > 0 Then
			Call AddSeams(112, colLBack, True)
		End If
		' Reuses the X shift stored by InfantOverallBack so this leg lines up under the back
		' bodice, and the front waist Y so both legs shift by the same height.
		dpP0.X = gdBackXOffset
		dpP0.Y = -CfWaistPt.Y
		Call SeparatePieces(112, dpP0)
		Call ChangeJumpsuitLayers(112, 104)
	End Sub
	
	Friend Sub FootiesFront()
		Dim ArcLength, ArcLength1, c As Double
		Try
			' The sole size comes from the combined hemlines, e.g. 6 and 5 give a sum of 11, a
			' half hem of 5.5 for the upper and c = 4 for the sole.
			c = (gdFHemline + gdBHemline) / 2.75
			gActiveCAD.SetLayer(-1, 109)
			gActiveCAD.SetColor(-1, colLSFront)
			
			dpP0.X = 0
			dpP0.Y = 0
			' The upper is drawn as a half: its bottom edge ends on the centre line at half the
			' combined hem.
			dpP1.X = (gdFHemline + gdBHemline) / 2
			dpP1.Y = 0
			Call AddLineBP(dpP0, dpP1)
			
			dpP0.X = (gdFHemline + gdBHemline) / 2
			dpP0.Y = -udtSetting.SeamAll
			dpP1.X = (gdFHemline + gdBHemline) / 2
			dpP1.Y = (udtSetting.FootLength + 0.5) + udtSetting.SeamAll
			Call DrawCF(dpP0, dpP1)
			' The centre line just drawn is fetched as the last entity and tagged as the mirror
			' line, so the half upper can be mirrored across it.
			bReturnVal = gActiveCAD.Last(glEHandle0) 'set the mirror line Xdata
			Call SetMirrorLineXData(glEHandle0)
			
			dpP0.X = 0
			dpP0.Y = 0
			dpP1.X = 0
			dpP1.Y = (udtSetting.FootLength / 3)
			Call AddLineBP(dpP0, dpP1)
			dpP0.X = 0
			dpP0.Y = udtSetting.FootLength / 3
			dpP1.X = (gdFHemline + gdBHemline) / 2
			dpP1.Y = udtSetting.FootLength + 0.5
			' P0 is the shared control point of the two toe curves, halfway between the heel-side
			' top at FootLength / 3 and the centre-line top at FootLength + 0.5.
			Call LocateMid(dpP0, dpP1, P0)
			
			dpP0.X = ((gdFHemline + gdBHemline) / 2) - 0.25
			dpP0.Y = udtSetting.FootLength + 0.5
			dpP1.X = (gdFHemline + gdBHemline) / 2
			dpP1.Y = udtSetting.FootLength + 0.5
			Call AddArcBP(P0, dpP0, dpP1)
			ArcLength = LENGTHOFARC(P0, dpP0, dpP1)
			dpP0.X = 0.25
			dpP0.Y = udtSetting.FootLength / 3
			dpP1.X = 0
			dpP1.Y = udtSetting.FootLength / 3
			Call AddArcBP(P0, dpP0, dpP1)
			ArcLength1 = LENGTHOFARC(P0, dpP0, dpP1)
			
			gActiveCAD.SetLayer(-1, 113)
			gActiveCAD.SetColor(-1, colLSBack)
			' Sole on layer 113, a c / 2 wide by c + 0.5 tall outline whose top and bottom arcs
			' pass through the edge midpoints P0 and P3.
			dpP0.X = 0
			dpP0.Y = c + 0.5
			dpP1.X = c / 2
			dpP1.Y = c + 0.5
			Call LocateMid(dpP0, dpP1, P0)
			dpP0.X = 0.25
			dpP0.Y = 0
			dpP1.X = (c / 2) - 0.25
			dpP1.Y = 0
			Call LocateMid(dpP0, dpP1, P3)
			dpP0.X = 0.25
			dpP0.Y = 0
			dpP1.X = 0
			dpP1.Y = c + 0.5
			Call Locate(dpP0, dpP1, 0.25, P4)
			Call Locate(dpP1, dpP0, 0.25, P1)
			dpP0.X = (c / 2)
			dpP0.Y = c + 0.5
			dpP1.X = (c / 2) - 0.25
			dpP1.Y = 0
			Call Locate(dpP0, dpP1, 0.25, P2)
			Call Locate(dpP1, dpP0, 0.25, P5)
			Call LocateMid(P1, P4, P6)
			Call LocateMid(P2, P5, P7)
			' The side control points are pushed 0.5 outward so the side arcs bow out, e.g. c = 4
			' gives a sole 2 wide and 4.5 tall.
			P6.X = P6.X - 0.5
			P7.X = P7.X + 0.5
			Call AddArcBP(P1, P0, P2)
			Call AddArcBP(P4, P3, P5)
			
			Call AddArcBP(P1, P6, P4)
			Call AddArcBP(P2, P7, P5)
			dpP0.X = 0.5
			dpP0.Y = c / 2
			gsPieceName = "Footie Sole"
			Call DrawText(dpP0, 113)
			
			dpP0.X = 4
			dpP0.Y = 3
			gsPieceName = "Footie"
			Call DrawText(dpP0, 109)
			If udtSetting.SeamAll > 0 Then
				Call AddSeams(109, colLSFront, True)
				Call AddSeams(113, colLSBack, True)
			End If
			' Both footie pieces are shifted by -CfWaistPt.Y, using whatever value the module
			' field already holds, since this method never sets it.
			dpP0.X = 16
			dpP0.Y = -CfWaistPt.Y
			Call SeparatePieces(109, dpP0)
			dpP0.X = 7
			dpP0.Y = -CfWaistPt.Y
			Call SeparatePieces(113, dpP0)
		Catch ex As Exception
			Dim strProcName As String = (System.Reflection.MethodInfo.GetCurrentMethod.Name)
			Call GeneralError(strProcName, ex)
		End Try
	End Sub
End Module
