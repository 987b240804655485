Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Partial Module modSlackStyles
	'Variables for drawing all of the slack pant styles (Cameo Begin)
	'Variables for drawing all of the slack pant styles: (Cameo End)
	
	Friend Sub PrincessSeamPantElasticBack()
		' Every later step reads the points and sizes passed here and the hem and knee points from
		' the next two calls, so these calls must come first.
		GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		
		SlackBackPantLength(Ss, Inseam)
		
		Call GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
		
		Dim BDirectionH As Double
		If giGarmentType = 5 Then
			If udtStyle.ULength = 0 Then 'Jumpsuit
				
				Call GetBackDartPoint(DartPt1, dpP0)
				' The width is split evenly either side of DartPt1.X. A width of 1 puts LDart1 0.5
				' left and RDart1 0.5 right.
				BDirectionH = GetBackDartWidth(BWaist, gdBodyWidth - System.Math.Abs(BSideHip.X))
				
				If BDirectionH <> 0 Then
					BDirectionH = BDirectionH / 2
				End If
				
				LDart1.X = DartPt1.X - BDirectionH
				'back surface dart left
				LDart1.Y = CbWaistPt.Y
				'back surface dart left
				RDart1.X = DartPt1.X + BDirectionH
				'back surface dart right
				RDart1.Y = LDart1.Y
				'back surface dart right y the same as the left
				DartPt1.Y = LDart1.Y - udtSetting.LBDartLength
			Else
				' Only the X of the empire dart legs is used. Their Y comes from the back waist.
				If udtStyle.ULength = 3 Then 'Empire Torso
					
					Call GetBackDartPoint(DartPt1, dpP0)
					
					RDart1.X = gdpEmpireBRDart.X
					RDart1.Y = CbWaistPt.Y
					
					LDart1.X = gdpEmpireBLDart.X
					LDart1.Y = RDart1.Y
					
					' Legs and point share one X here and below, so the dart has no width. It
					' marks only the panel seam.
					DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength
				Else
					'Dart on the center line
					Call Locate(CbWaistPt, BSideWaist, udtSetting.BDartPosition, LDart1)
					'to find x for now
					LDart1.Y = CbWaistPt.Y
					'for use in calculation above
					
					'back surface dart left
					RDart1.X = LDart1.X
					'back surface dart left
					RDart1.Y = LDart1.Y
					'back surface dart right
					DartPt1.X = RDart1.X
					DartPt1.Y = LDart1.Y - udtSetting.LBDartLength
				End If
			End If
		Else
			'Dart on the center line
			Call Locate(CbWaistPt, BSideWaist, udtSetting.BDartPosition, LDart1)
			'to find x for now
			LDart1.Y = CbWaistPt.Y
			'for use in calculation above
			
			'back surface dart left
			RDart1.X = LDart1.X
			'back surface dart left
			RDart1.Y = LDart1.Y
			'back surface dart right
			DartPt1.X = RDart1.X
			DartPt1.Y = LDart1.Y - udtSetting.LBDartLength
		End If
		
		' Must stay after the dart is placed, because the center-line branches locate the dart
		' between CbWaistPt and BSideWaist and need the old BSideWaist. From here on the back side
		' seam runs straight up from the hip.
		BSideWaist.X = BSideHip.X
		BMidSideHip.X = BSideHip.X
		BMidSideHip.Y = BSideHip.Y + 0.25
		BCenterHem.X = LDart1.X
		BCenterHem.Y = Ss.Y
		
		'Back
		'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.SetLayer(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gActiveCAD.SetLayer((- 1), 112)
		'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.SetColor(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gActiveCAD.SetColor((- 1), colLBack)
		'UPGRADE_WARNING: Couldn't resolve default property of object udtStyle.LWaist. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		Select Case udtStyle.LWaist
			' The casing routine draws the waist for these styles. The side back waist line is
			' drawn only for styles 1, 9 and 13.
			Case 2, 3, 5, 12 'Jean, Soft, Contour, Casual Pant Back Waistline Wb
				
				Call DrawPantsGoredBackCasing(CbWaistPt, BSideWaist, LDart1, RDart1, BSideHip)
				
			Case 1, 9, 13 'Straight, Fitted, Tight Back Waistline Wb
				
				Call AddLineBP(CbWaistPt, RDart1)
				
				' This measures from center back to the side, not just to RDart1. Other waist
				' styles leave gdBWaistLength unset here.
				gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
				
		End Select
		
		'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.SetLayer(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gActiveCAD.SetLayer((- 1), 112)
		'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.SetColor(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gActiveCAD.SetColor((- 1), colLBack)
		
		'Draw the dart
		Call AddLineBP(LDart1, DartPt1)
		
		' The dart line continues straight down to hem level and becomes the seam between Back and
		' Side Back.
		dpP1.X = DartPt1.X
		dpP1.Y = Ss.Y
		Call AddLineBP(DartPt1, dpP1)
		
		' The knee line is drawn only when the finished length reaches past the knee. Knee height
		' is waist Y − KneeDepth + SsDrop; with waist Y 0, KneeDepth 22 and SsDrop 1 it is −21.
		If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
			dpP1.X = DartPt1.X
			dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
			Call DrawBackKneeline(InseamAtKnee, dpP1)
			' The back piece starts gdBKneeWidth and the side back adds its part. When the length
			' is short, the earlier value stays.
			gdBKneeWidth = LINELENGTH(InseamAtKnee, dpP1)
		End If
		
		Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
		LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
		
		Call AddLineBP(BMidHip, CbWaistPt)
		gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
		
		' The back grainline sits 2 further from the side than BGrain, and the side back's 2
		' nearer, so they are 4 apart.
		dpP0.X = BSideHip.X - (BGrain + 2)
		dpP0.Y = BSideHip.Y
		dpP1.X = BSideHip.X - (BGrain + 2)
		dpP1.Y = Ss.Y + 2
		
		Call DrawGrainline(dpP0, dpP1)
		
		'Side back
		'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.SetLayer(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gActiveCAD.SetLayer((- 1), 113)
		'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.SetColor(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gActiveCAD.SetColor((- 1), colLSBack)
		
		'UPGRADE_WARNING: Couldn't resolve default property of object udtStyle.LWaist. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		Select Case udtStyle.LWaist
			Case 1, 9, 13 'Straight, Fitted, Tight Back Waistline Wb
				
				Call AddLineBP(BSideWaist, RDart1)
		End Select
		
		'UPGRADE_WARNING: Couldn't resolve default property of object udtStyle.LClosure. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		Select Case udtStyle.LClosure
			' With this closure the waist-to-hip side seam is drawn as markings, and the button
			' closure is added further down.
			Case 21 'Exposed Zipper
				
				Call DrawMarkings(BSideWaist, BSideHip)
				
			Case Else
				Call AddLineBP(BSideWaist, BSideHip)
				
		End Select
		
		Call FilledRectangleMarking(BSideHip)
		
		' The right dart leg and its drop to the hem are drawn again on layer 113. That way each
		' piece has its own copy of the shared seam.
		Call AddLineBP(RDart1, DartPt1)
		
		Call FilledRectangleMarking(DartPt1)
		' This line runs 1 + HipShape below the hip; a HipShape of 0.5 gives 1.5.
		dpP1.X = BSideHip.X
		dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
		Call AddLineBP(BSideHip, dpP1)
		' dpP1 is reset because the hip line above changed it.
		dpP1.X = DartPt1.X
		dpP1.Y = Ss.Y
		Call AddLineBP(DartPt1, dpP1)
		
		If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
			dpP0.X = DartPt1.X
			dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
			Call DrawBackKneeline(SsAtKnee, dpP0)
			gdBKneeWidth = gdBKneeWidth + LINELENGTH(dpP0, SsAtKnee)
		End If
		
		'Grain line
		dpP0.X = (BSideHip.X - (BGrain - 2))
		dpP0.Y = BSideHip.Y
		dpP1.X = (BSideHip.X - (BGrain - 2))
		dpP1.Y = Ss.Y + 2
		Call DrawGrainline(dpP0, dpP1)
		
		'UPGRADE_WARNING: Couldn't resolve default property of object udtStyle.LClosure. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If udtStyle.LClosure = 21 Then
			Call BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
		End If
		
		Call DrawPrincessPantsBackSSInseam(DartPt1, BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)
		
		'UPGRADE_WARNING: Couldn't resolve default property of object udtStyle.PantLegStyle. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		Select Case udtStyle.PantLegStyle
			' A hemline is drawn only for these leg styles, and only when there is a seam
			' allowance.
			Case 1, 2, 5
				
				'UPGRADE_WARNING: Couldn't resolve default property of object udtSetting.SeamAll. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				If udtSetting.SeamAll > 0 Then
					Call DrawPrincessPantsBackHemline(BCenterHem, Ss, Inseam, BSideHip)
				End If
				
		End Select
		
		'UPGRADE_WARNING: Couldn't resolve default property of object udtMeas.SeatedFigure. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If udtMeas.SeatedFigure Then
			Call DrawBackHipDart(BSideWaist, BSideHip, 113, colLSBack)
		End If
		
		'UPGRADE_WARNING: Couldn't resolve default property of object udtSetting.SeamAll. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If udtSetting.SeamAll > 0 Then
			Call AddSeams(112, colLBack, True)
		End If
		
		'UPGRADE_WARNING: Couldn't resolve default property of object udtSetting.SeamAll. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If udtSetting.SeamAll > 0 Then
			Call AddSeams(113, colLSBack, True)
		End If
		
		' The labels sit 3 apart across the body width, 4 below the center back waist.
		dpP0.X = -(gdBodyWidth - 1)
		dpP0.Y = CbWaistPt.Y - 4
		gsPieceName = "Back"
		Call DrawText(dpP0, 112)
		
		dpP0.X = -(gdBodyWidth - 4)
		dpP0.Y = CbWaistPt.Y - 4
		gsPieceName = "Side Back"
		Call DrawText(dpP0, 113)
		
		Select Case giGarmentType
			Case 5 'Onepiece
				'UPGRADE_WARNING: Couldn't resolve default property of object udtStyle.ULength. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
				Select Case udtStyle.ULength
					Case 1, 3
						dpP0.X = gdBackXOffset - 3
						dpP0.Y = -(CfWaistPt.Y + 3)
						
						gdSideBackXOffset = gdBackXOffset
						
					Case 2
						dpP0.X = gdBackXOffset - 3
						dpP0.Y = -(CfWaistPt.Y + 7)
						'UPGRADE_WARNING: Couldn't resolve default property of object gdBackXOffset. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
						gdSideBackXOffset = gdBackXOffset
						
					' gdSideBackXOffset is not set in this case, so the side back keeps its
					' earlier offset. It also reuses dpP0.Y from the case above.
					Case Else 'Just below waistline, at the waist, and below the hip
						dpP0.X = gdBackXOffset 'Offset the pattern pieces
						dpP0.Y = -CfWaistPt.Y 'Line at bottom of waistline (CbWaistPt)
				End Select
				
				Call SeparatePieces(112, dpP0)
				
				dpP0.X = gdSideBackXOffset
				Call SeparatePieces(113, dpP0)

				' Layers are renamed only after both pieces have been moved.
				If udtStyle.ULength = 0 Then Call ChangeJumpsuitLayers(112, 104)
				If udtStyle.ULength = 0 Then Call ChangeJumpsuitLayers(113, 105)

			' Separate garments move the back 3 left of the front side hip.
			Case Else
				dpP0.X = FSideHip.X - 3
				dpP0.Y = 0
				Call SeparatePieces(112, dpP0)
				
				dpP0.X = FSideHip.X
				dpP0.Y = 0
				Call SeparatePieces(113, dpP0)
		End Select

	End Sub
	
	''' <summary>
	''' Any exception is reported with this method's name. Lines already added to layer 108 stay
	''' drawn.
	''' </summary>
	Friend Sub ContourPantFront()

		Try
			'Front
			'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.SetLayer(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			gActiveCAD.SetLayer((- 1), 108)
			'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.SetColor(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			gActiveCAD.SetColor((- 1), colLFront)
			
			Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
			
			Call SlackFrontPantLength(Ss, Inseam)
			
			Call GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
			
			'UPGRADE_WARNING: Couldn't resolve default property of object udtStyle.NumFWaistDarts. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Select Case udtStyle.NumFWaistDarts
				' Dart counts other than 0 to 3 draw no front waist. gdFWaistLength is set
				' directly only when there are no darts.
				Case 0
					'Draw the line for the fullness
					Call AddLineBP(CfWaistPt, FSideWaist)
					gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
					
				Case 1
					'Draw one dart
					Call DrawOneFrontPantDart(FSideWaist, RDart1, LDart1, DartPt1)
					
				Case 2
					'Draw two darts
					Call DrawTwoFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
					
				Case 3
					'Draw Three darts
					Call DrawThreeFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2, RDart3, LDart3, DartPt3)
					
			End Select
			
			' The side curve bows through a point 0.25 above the hip.
			dpP1.X = FSideHip.X
			dpP1.Y = FSideHip.Y + 0.25
			Call AddArcBP(FSideWaist, dpP1, FSideHip)
			
			Call FilledRectangleMarking(FSideHip)
			'UPGRADE_WARNING: Couldn't resolve default property of object udtSetting.HipShape. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			dpP1.X = FSideHip.X
			dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
			Call AddLineBP(FSideHip, dpP1)
			
			If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
				Call DrawKneeline(InseamAtKnee, SsAtKnee)
				gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
			End If
			
			'Grain line
			dpP0.X = FSideHip.X + FGrain
			dpP0.Y = FSideHip.Y
			dpP1.X = FSideHip.X + FGrain
			dpP1.Y = Ss.Y + 2
			Call DrawGrainline(dpP0, dpP1)
			
			
			Call AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
			LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
			
			'UPGRADE_WARNING: Couldn't resolve default property of object udtStyle.LClosure. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Select Case udtStyle.LClosure
				Case 9 '1 Finished Fly for Pants
					
					Call DrawMarkings(CfWaistPt, FMidHip)
					
				Case Else
					Call AddLineBP(CfWaistPt, FMidHip)
					
			End Select
			
			' Crotch length is the straight center front plus the curve, held in LegLength.
			gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength
			
			'UPGRADE_WARNING: Couldn't resolve default property of object udtSetting.HipShape. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			dpP0.X = FSideHip.X
			dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
			' The knee corners sit FHem / 2 + KneeCir either side of the grain line. With
			' FSideHip.X 10, FGrain 3, FHem 9 and KneeCir 0.5, the side is at X 8 and the inseam
			' at X 18, so the knee is 10 wide.
			dpP1.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
			dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
			Call AddLineBP(dpP0, dpP1)
			
			dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
			dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
			
			' Half of PantFlare, turned into an angle at the knee point, swings the hem end about
			' dpP0. LegLength keeps the knee-to-hem distance unchanged.
			dAngle = INCHtoRAD(Ss, dpP0, CDbl(udtSetting.PantFlare / 2))
			
			LegLength = LINELENGTH(Ss, dpP0)
			
			' Ss is overwritten with the flared point, and the hem arc below starts from it. The
			' inseam further down turns by +dAngle, the opposite sign.
			Call LinePt(dpP0, Ss, LegLength, -dAngle, Ss)
			Call AddLineBP(dpP0, Ss)
			
			
			' FCrotchExt supplies only the X. The arc to the knee bows 0.25 above knee height.
			dpP0.X = FCrotchExt
			dpP0.Y = FCrotchPt.Y
			dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
			dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop + 0.25
			dpP2.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
			dpP2.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
			Call AddArcBP(dpP0, dpP1, dpP2)
			
			dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
			dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
			dAngle = INCHtoRAD(Inseam, dpP1, CDbl(udtSetting.PantFlare / 2))
			
			LegLength = LINELENGTH(Inseam, dpP1)
			Call LinePt(dpP1, Inseam, LegLength, dAngle, Inseam)
			Call AddLineBP(Inseam, dpP1)
			
			' The hem curves through a point 1 in from the inseam and 0.5 up.
			dpP1.X = Inseam.X - 1
			dpP1.Y = Inseam.Y + 0.5
			Call AddArcBP(Ss, dpP1, Inseam)
			
			'UPGRADE_WARNING: Couldn't resolve default property of object udtMeas.SeatedFigure. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If udtMeas.SeatedFigure Then
				Call DrawPantsCrotchTuck(FMidHip, FSideHip)
			End If
			
			'UPGRADE_WARNING: Couldn't resolve default property of object udtMeas.SeatedFigure. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If udtMeas.SeatedFigure Then
				Call DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)
			End If
			
			'UPGRADE_WARNING: Couldn't resolve default property of object udtStyle.LClosure. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If udtStyle.LClosure = 9 Then
				Call CutOnFlyFront(CfWaistPt, FMidHip)
			End If
			
			'UPGRADE_WARNING: Couldn't resolve default property of object udtSetting.SeamAll. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			If udtSetting.SeamAll > 0 Then
				Call AddSeams(108, colLFront, True)
			End If
			
			' The label sits halfway to the side hip, 1 below the front dart length.
			dpP0.X = FSideHip.X / 2
			dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
			gsPieceName = "Front"
			Call DrawStyleText(dpP0, 108)
		Catch excep As Exception
			Dim fname As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(fname, excep)
		End Try
	End Sub
	
	''' <summary>
	''' There is no error handler here, so exceptions reach the caller with the layers partly drawn.
	''' </summary>
	Friend Sub ContourPantBack()

		Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		
		Call SlackBackPantLength(Ss, Inseam)
		
		Call GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
		
		' This replaces the BDart value set by GetPantDimensions.
		BDart = 0.5
		Dim P11 As modStructures.Point2d
		P11.X = BSideHip.X - BGrain
		P11.Y = BCrotchPt.Y
		
		'Back
		'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.SetLayer(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gActiveCAD.SetLayer((- 1), 112)
		'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.SetColor(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gActiveCAD.SetColor((- 1), colLBack)
		dpP1.X = BSideHip.X
		dpP1.Y = BSideWaist.Y
		
		LegLength = LINELENGTH(CbWaistPt, dpP1)
		' BSideWaist is replaced here. The extra 0.5 over BWaist matches the gap left between P2
		' and P1.
		Call Locate(CbWaistPt, dpP1, BWaist + 0.5, BSideWaist)
		
		P0.X = BSideHip.X - BGrain
		P0.Y = BSideHip.Y + 1
		P1.X = BSideHip.X - BGrain
		P1.Y = Ss.Y
		
		' Int1 is where the waist meets the vertical at the grain X. It is the top of the seam
		' between Back and Side Back.
		Call FindInt(CbWaistPt, dpP1, P0, P1, Int1)
		
		' P1 belongs to the side back and P2 to the back, each 0.25 from Int1 along the waist, so
		' the back waist leaves a 0.5 gap between the pieces.
		Call Locate(Int1, CbWaistPt, -0.25, P1)
		Call Locate(Int1, CbWaistPt, 0.25, P2)
		
		' Both panel edges run from their waist points to Int1.X, 1 above hip level.
		dpP0.X = Int1.X
		dpP0.Y = BSideHip.Y + 1
		
		Call AddLineBP(P2, dpP0)
		
		Call AddLineBP(CbWaistPt, P2)
		' The back piece's waist length comes first, and the side back adds its own below. The 0.5
		' gap is not counted.
		gdBWaistLength = LINELENGTH(CbWaistPt, P2)
		
		Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
		LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
		
		Call AddLineBP(BMidHip, CbWaistPt)
		gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
		
		' Below the hip the back piece edge bows 0.5 toward the crotch at crotch level. The side
		' back mirrors this with +0.5.
		dpP0.X = BSideHip.X - BGrain
		dpP0.Y = BSideHip.Y + 1
		dpP1.X = P11.X - 0.5
		dpP1.Y = P11.Y
		dpP2.X = BSideHip.X - BGrain
		dpP2.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
		Call AddArcBP(dpP0, dpP1, dpP2)
		
		' The inseam rises from the crotch to the knee corner, bowing 0.25 above knee height.
		dpP1.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
		dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop + 0.25
		dpP2.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
		dpP2.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
		Call AddArcBP(BCrotchPt, dpP1, dpP2)
		
		'Called angle procedure
		dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
		dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
		
		dAngle = INCHtoRAD(dpP0, Inseam, CDbl(udtSetting.PantFlare / 2))
		
		LegLength = LINELENGTH(dpP0, Inseam)
		' Inseam is overwritten with the flared point. The hem arc below ends there.
		Call LinePt(dpP0, Inseam, LegLength, -dAngle, Inseam)
		Call AddLineBP(dpP0, Inseam)
		
		' Unlike the princess style, this knee line is drawn whatever the finished length. Back
		' and side back widths are summed into gdBKneeWidth.
		dpP1.X = Int1.X
		dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
		Call DrawKneeline(InseamAtKnee, dpP1)
		gdBKneeWidth = LINELENGTH(InseamAtKnee, dpP1)
		
		dpP0.X = BSideHip.X - BGrain
		dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
		dpP1.X = BSideHip.X - BGrain
		dpP1.Y = Ss.Y - 1.5
		LegLength = LINELENGTH(dpP0, dpP1)
		' This reuses dAngle from the inseam step, so it must stay after that step. The side back
		' below reuses the side-seam angle instead.
		Call LinePt(dpP0, dpP1, LegLength, dAngle, P0)
		Call AddLineBP(dpP0, P0)
		dpP1.X = BSideHip.X - BGrain - 1
		dpP1.Y = P0.Y
		
		Call AddArcBP(P0, dpP1, Inseam)
		
		dpP0.X = BSideHip.X - BGrain - 1.5
		dpP0.Y = BSideHip.Y + 1
		dpP1.X = BSideHip.X - BGrain - 1.5
		dpP1.Y = Ss.Y + 2
		Call DrawGrainline(dpP0, dpP1)
		
		'Side Back
		'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.SetLayer(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gActiveCAD.SetLayer((- 1), 113)
		'UPGRADE_WARNING: Couldn't resolve default property of object gActiveCAD.SetColor(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		gActiveCAD.SetColor((- 1), colLSBack)
		
		Call AddLineBP(P1, BSideWaist)
		
		gdBWaistLength = gdBWaistLength + LINELENGTH(P1, BSideWaist)
		
		dpP0.X = Int1.X
		dpP0.Y = BSideHip.Y + 1
		Call AddLineBP(P1, dpP0)
		
		dpP1.X = BSideHip.X
		dpP1.Y = BSideHip.Y + 0.25
		Call AddArcBP(BSideHip, dpP1, BSideWaist)
		
		Call FilledRectangleMarking(BSideHip)
		'UPGRADE_WARNING: Couldn't resolve default property of object udtSetting.HipShape. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		dpP1.X = BSideHip.X
		dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
		Call AddLineBP(BSideHip, dpP1)
		
		dpP0.X = BSideHip.X - BGrain
		dpP0.Y = BSideHip.Y + 1
		dpP1.X = P11.X + 0.5
		dpP1.Y = P11.Y
		dpP2.X = BSideHip.X - BGrain
		dpP2.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
		Call AddArcBP(dpP0, dpP1, dpP2)
		
		dpP0.X = Int1.X
		dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
		Call DrawKneeline(dpP0, SsAtKnee)
		gdBKneeWidth = gdBKneeWidth + LINELENGTH(dpP0, SsAtKnee)
		
		dpP0.X = BSideHip.X
		dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
		dpP1.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
		dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
		Call AddLineBP(dpP0, dpP1)
		
		dpP0.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
		dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
		
		' This overwrites the inseam angle. The side back panel seam below depends on this value.
		dAngle = INCHtoRAD(dpP0, Ss, CDbl(udtSetting.PantFlare / 2))
		
		LegLength = LINELENGTH(dpP0, Ss)
		Call LinePt(dpP0, Ss, LegLength, dAngle, Ss)
		Call AddLineBP(dpP0, Ss)
		
		dpP0.X = BSideHip.X - BGrain
		dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
		dpP1.X = BSideHip.X - BGrain
		dpP1.Y = Ss.Y - 1.5
		LegLength = LINELENGTH(dpP0, dpP1)
		Call LinePt(dpP0, dpP1, LegLength, -dAngle, P0)
		
		Call AddLineBP(dpP0, P0)
		dpP1.X = BSideHip.X - BGrain + 1
		dpP1.Y = P0.Y
		Call AddArcBP(Ss, dpP1, P0)
		
		dpP0.X = BSideHip.X - BGrain + 2
		dpP0.Y = BSideHip.Y + 1
		dpP1.X = BSideHip.X - BGrain + 2
		dpP1.Y = Ss.Y + 2
		Call DrawGrainline(dpP0, dpP1)
		
		'UPGRADE_WARNING: Couldn't resolve default property of object udtMeas.SeatedFigure. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If udtMeas.SeatedFigure Then
			Call DrawBackHipDart(BSideWaist, BSideHip, 113, colLSBack)
		End If
		
		'UPGRADE_WARNING: Couldn't resolve default property of object udtSetting.SeamAll. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If udtSetting.SeamAll > 0 Then
			Call AddSeams(112, colLBack, True)
		End If
		
		'UPGRADE_WARNING: Couldn't resolve default property of object udtSetting.SeamAll. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		If udtSetting.SeamAll > 0 Then
			Call AddSeams(113, colLSBack, True)
		End If
		
		' The labels here are 4 apart and 2 below the waist.
		dpP0.X = -(gdBodyWidth - 1)
		dpP0.Y = CbWaistPt.Y - 2
		gsPieceName = "Back"
		Call DrawText(dpP0, 112)
		
		dpP0.X = -(gdBodyWidth - 5)
		dpP0.Y = CbWaistPt.Y - 2
		gsPieceName = "Side Back"
		Call DrawText(dpP0, 113)
		
		' Separate garments move the back 6 left of the front side hip here, compared with 3 for
		' the princess style.
		dpP0.X = FSideHip.X - 6
		dpP0.Y = 0
		Call SeparatePieces(112, dpP0)
		
		dpP0.X = FSideHip.X
		dpP0.Y = 0
		Call SeparatePieces(113, dpP0)
		
	End Sub
	
End Module
