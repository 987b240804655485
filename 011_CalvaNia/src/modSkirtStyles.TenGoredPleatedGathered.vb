' Drafts skirt pattern pieces as CAD geometry: a ten-gored front and back, a pleated front and a
' gathered front. The routines work almost entirely through shared module-level points such as
' CfWaistPt, FSideHip, the dart points and the scratch points dpP0 and dpP1, plus globals like
' gdFWaistLength. Each of these variables is overwritten by whichever routine runs next. The
' ten-gored and pleated routines first fill those points with GetSkirtDimensions, then derive dart
' points and the hemline, and only then draw. The gathered front builds its own points from
' measurements instead. Each piece is drawn on its own layer (108–110 front, 112–114 back), given
' seams when SeamAll is positive, and the gores are then moved apart with SeparatePieces.
Option Strict Off
Option Explicit On

Partial Module modSkirtStyles
	
	
	''' <summary>
	''' Splits the front into three gores: skirt front on layer 108, center front on 109 and side
	''' front on 110. The two dart points become the vertical gore seams from waist to hem.
	''' </summary>
	Friend Sub StraightTenGoredSkirtFront()
		
		Try
			
			Call GetLayer(iLayerNum, colLayerColor, 1)
			
			' Every later step reads the points filled here, so this call must run before the dart
			' and hemline calculations.
			Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
			Call CalcTwoFrontSkirtDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
			
			'Calculate hemline panel
			Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
			
			Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
			
			gdFWaistLength = FWaist
			
			'CENTER FRONT PANEL
			CfHem.X = 0
			CfHem.Y = 0
			FCenterHem.X = DartPt1.X
			FCenterHem.Y = CfHem.Y
			
			'PRINCESS PANEL
			FPanelHem.X = DartPt2.X
			FPanelHem.Y = CfHem.Y
			
			FMidHip.X = FSideHip.X
			FMidHip.Y = FSideHip.Y + 0.25
			
			'CENTER FRONT WAISTLINE
			Select Case udtStyle.LWaist
				' For casing waists, the side waist and both legs of each dart are pulled to the
				' dart point's X, so the darts take up nothing at the waist. For example, with
				' DartPt1.X = -3, RDart1 and LDart1 both sit at X = -3.
				Case 3, 12
					
					FSideWaist.X = FSideHip.X
					LDart1.X = DartPt1.X
					RDart1.X = DartPt1.X
					LDart2.X = DartPt2.X
					RDart2.X = DartPt2.X
					
					' Garment type 3 only gets the center-front waist segment, while other garment
					' types get the full casing outline.
					If giGarmentType = 3 Then
						
						Call AddLineBP(CfWaistPt, RDart1) ' waistline front
						
					Else
						
						Call DrawSkirtTenGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, RDart2, FSideHip)
						
						
					End If
					
				Case 1, 2, 4, 6, 7, 13, 15
					Call AddLineBP(CfWaistPt, RDart1)
			End Select
			
			'CENTER FRONT SEAM
			Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
			
			Call AddLineBP(RDart1, DartPt1)
			' Marks the dart length by placing the marker LFDartLength below the center-front
			' waist, directly above the first dart point.
			dpP0.X = DartPt1.X
			dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
			Call FilledRectangleMarking(dpP0)
			
			'KICK PLEAT
			If udtStyle.FKickPleat Then Call DrawFrontKickPleat(0)
			dpP0.X = DartPt1.X + 0.5
			dpP0.Y = CfWaistPt.Y - 4
			gsPieceName = "Skirt Front"
			Call DrawStyleText(dpP0, 108)
			
			' Lines drawn after this switch go onto layer 109 in the center-front color. Switching
			' layer before drawing is what assigns each line to the right piece.
			gActiveCAD.SetLayer(-1, 109)
			gActiveCAD.SetColor(-1, colLSFront)
			
			'CENTER FRONT
			If giGarmentType = 3 Then
				If udtStyle.ULength <> 3 Then
					Call AddLineBP(LDart1, RDart2)
				End If
			Else
				' LWaist 3 and 5 draw no waist edge for this gore, and 12 is not listed, so it
				' draws none either.
				Select Case udtStyle.LWaist
					
					Case 1, 2, 4, 6, 7, 13, 15
						Call AddLineBP(LDart1, RDart2)
						
					Case 3
					' DO NOTHING.  WAISTLINE IS TREATED AS A CASING.
					Case 5
						
				End Select
			End If
			
			Call AddLineBP(LDart1, DartPt1)
			Call FilledRectangleMarking(DartPt1)
			Call AddLineBP(RDart2, DartPt2)
			Call FilledRectangleMarking(DartPt2)
			
			dpP0.X = DartPt2.X + 0.5
			dpP0.Y = CfWaistPt.Y - 4
			gsPieceName = "Center Front"
			Call DrawText(dpP0, 109)
			
			' Places the grainline 1 unit beside the second dart, running from 1 below the side
			' waist down to Y = 1.
			dpP0.X = DartPt2.X + 1
			dpP0.Y = FSideWaist.Y - 1
			dpP1.X = DartPt2.X + 1
			dpP1.Y = 1
			Call DrawGrainline(dpP0, dpP1)
			
			'SIDE FRONT
			gActiveCAD.SetLayer(-1, 110)
			gActiveCAD.SetColor(-1, colLSSFront)
			
			' WaistFit 2 gives a straight side seam from waist to hip. Any other fit gives an arc
			' bowing through FMidHip, which sits 0.25 above the hip point.
			If giGarmentType = 3 Then
				If udtStyle.ULength <> 3 Then
					Call AddLineBP(FSideWaist, LDart2)
				End If
				Select Case udtStyle.WaistFit
					Case 2
						Call AddLineBP(FSideWaist, FSideHip)
					Case Else
						Call AddArcBP(FSideWaist, FMidHip, FSideHip)
				End Select
			Else
				Select Case udtStyle.LWaist
					Case 3, 12
						Call AddLineBP(FSideWaist, FSideHip)
					Case 15
						Call AddLineBP(LDart2, FSideWaist)
						'NEW CODE!! For layers at the side seams
						FMidHip.X = FSideHip.X
						FMidHip.Y = FSideHip.Y + 0.25
						Call DrawArcMarkings(FSideWaist, FMidHip, FSideHip)
						Call FrontSidePlacketClosure(CfWaistPt, FSideWaist, FSideHip)
					Case 1, 2, 4, 6, 7, 13
						Call AddLineBP(FSideWaist, LDart2)
						Select Case udtStyle.WaistFit
							Case 2
								Select Case udtStyle.LClosure
									Case 21
										Call DrawMarkings(FSideWaist, FSideHip)
									Case Else
										Call AddLineBP(FSideWaist, FSideHip)
								End Select
							Case Else
								Call AddArcBP(FSideWaist, FMidHip, FSideHip)
						End Select
					
				End Select
			End If
			
			Call AddLineBP(LDart2, DartPt2)
			Call FilledRectangleMarking(DartPt2)
			
			' A HemlineSweep of 3 moves the side hem point 1 unit in +X from the hip point, so
			' with FSideHip.X = -9 the hem point is at -8. Otherwise the side seam below the hip
			' hangs straight.
			If udtStyle.HemlineSweep = 3 Then
				FSideHem.X = FSideHip.X + 1
			Else
				FSideHem.X = FSideHip.X
			End If
			FSideHem.Y = 0
			' A side box pleat replaces the plain side seam below the hip, and a side placket
			' draws that stretch as markings instead.
			If udtStyle.SsBoxPleat Then
				Call DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
			Else
				If udtStyleText.LStyle = "Side Placket" Then
					Call DrawMarkings(FSideHip, FSideHem)
				Else
					Call AddLineBP(FSideHip, FSideHem)
				End If
			End If
			dpP1.X = FSideHip.X + 0.25
			dpP1.Y = FSideHip.Y
			Call FilledRectangleMarking(FSideHip)
			dpP0.X = FSideHip.X + 1.5
			dpP0.Y = FSideWaist.Y - 1
			dpP1.X = FSideHip.X + 1.5
			dpP1.Y = 1
			Call DrawGrainline(dpP0, dpP1)
			
			dpP0.X = FSideHip.X + 1
			dpP0.Y = CfWaistPt.Y - 4
			gsPieceName = "Skirt Side Front"
			Call DrawText(dpP0, 110)
			
			Call SkirtFrontPrincessPanelHemShapes(CfHem, FCenterHem, FPanelHem, RDart1, LDart1, RDart2, LDart2, DartPt1, DartPt2, FSideHip, FSideHem)
			
			If udtStyle.LClosure = 21 Then
				Call FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
			End If
			
			' Seam allowances are added to all three front gores only when SeamAll is positive.
			If udtSetting.SeamAll > 0 Then
				Call AddSeams(108, colLFront, True) 'center front seam
				Call AddSeams(109, colLSFront, True) 'center front seam
				Call AddSeams(110, colLSSFront, True) 'side front seam
			End If
			
			' Lays the center front and side front out at X = -6 and X = -11 on the hemline, so
			' the gores do not sit on top of the skirt front.
			dpP0.X = -6
			dpP0.Y = 0
			Call SeparatePieces(109, dpP0)
			dpP0.X = -11
			dpP0.Y = 0
			Call SeparatePieces(110, dpP0)
			
		Catch ex As Exception
			' The method name and exception are passed to GeneralError. Any geometry drawn before
			' the failing step stays in the drawing.
			Dim strProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(strProc, ex)
		End Try
		
	End Sub
	
	''' <summary>
	''' Mirrors the ten-gored front for the back on layers 112–114. There is no Try block here, so
	''' an exception propagates to the caller.
	''' </summary>
	Friend Sub StraightTenGoredSkirtBack()
		
		Call GetLayer(iLayerNum, colLayerColor, 2)
		
		Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
		Call CalcTwoBackSkirtDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
		
		'Calculate hemline panel
		Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
		
		Call SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)
		
		gdBWaistLength = BWaist
		
		' Putting the center-back hem point directly under the waist point keeps the center-back
		' seam vertical.
		CbHem.X = CbWaistPt.X
		CbHem.Y = 0
		BCenterHem.X = DartPt1.X
		BCenterHem.Y = 0
		
		BPanelHem.X = DartPt2.X
		BPanelHem.Y = 0
		
		BMidHip.X = BSideHip.X
		BMidHip.Y = BSideHip.Y + 0.25
		
		' The back uses LDart1 and LDart2 where the front uses RDart1 and RDart2, because left and
		' right swap on the mirrored back.
		Select Case udtStyle.LWaist
			Case 3, 12
				
				BSideWaist.X = BSideHip.X
				LDart1.X = DartPt1.X
				RDart1.X = DartPt1.X
				LDart2.X = DartPt2.X
				RDart2.X = DartPt2.X
				
				If giGarmentType = 3 Then
					
					Call AddLineBP(CbWaistPt, LDart1) ' waistline back
					
				Else
					
					Call DrawSkirtTenGoredBackCasing(CbWaistPt, BSideWaist, LDart1, LDart2, BSideHip)
					
				End If
				
			Case 1, 2, 4, 6, 7, 13, 15
				Call AddLineBP(CbWaistPt, LDart1) ' waistline back
		End Select
		
		
		Call SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)
		Call AddLineBP(LDart1, DartPt1)
		Call FilledRectangleMarking(DartPt1)
		
		'KICK PLEAT
		If udtStyle.BKickPleat Then Call DrawBackKickPleat(0)
		' The label X is derived from body width, so gdBodyWidth = 10 puts it at -9.5.
		dpP0.X = -(gdBodyWidth - 0.5)
		dpP0.Y = CbWaistPt.Y - 4
		gsPieceName = "Skirt Back"
		Call DrawText(dpP0, 112)
		
		gActiveCAD.SetLayer(-1, 113)
		gActiveCAD.SetColor(-1, colLSBack)
		
		If giGarmentType = 3 Then
			If udtStyle.ULength <> 3 Then
				Call AddLineBP(LDart2, RDart1)
			End If
		Else
			Select Case udtStyle.LWaist
				
				Case 1, 2, 4, 6, 7, 13, 15
					Call AddLineBP(LDart2, RDart1)
					
				Case 3
				' DO NOTHING.  WAISTLINE IS TREATED AS A CASING.
				Case 5
					
			End Select
		End If
		Call AddLineBP(RDart1, DartPt1)
		Call AddLineBP(LDart2, DartPt2)
		Call FilledRectangleMarking(DartPt1)
		Call FilledRectangleMarking(DartPt2)
		
		dpP0.X = DartPt1.X + 1
		dpP0.Y = BSideWaist.Y - 1
		dpP1.X = DartPt1.X + 1
		dpP1.Y = 1
		Call DrawGrainline(dpP0, dpP1)
		dpP0.X = DartPt1.X + 0.5
		dpP0.Y = CbWaistPt.Y - 4
		gsPieceName = "Center Back"
		Call DrawText(dpP0, 113)
		
		gActiveCAD.SetLayer(-1, 114)
		gActiveCAD.SetColor(-1, colLSSBack)
		
		If giGarmentType = 3 Then
			If udtStyle.ULength <> 3 Then
				Call AddLineBP(BSideWaist, RDart2)
			End If
		Else
			Select Case udtStyle.LWaist
				Case 3, 12
					Call AddLineBP(BSideWaist, BSideHip)
				Case 15
					Call AddLineBP(BSideWaist, RDart2)
					'NEW CODE!! For layers at the side seams
					BMidHip.X = BSideHip.X
					BMidHip.Y = BSideHip.Y + 0.25
					Call DrawArcMarkings(BSideWaist, BMidHip, BSideHip)
					Call BackSidePlacketClosure(CbWaistPt, BSideWaist, BSideHip)
				Case 1, 2, 4, 6, 7, 13
					Call AddLineBP(BSideWaist, RDart2)
					Select Case udtStyle.WaistFit
						Case 2
							Select Case udtStyle.LClosure
								Case 21
									Call DrawMarkings(BSideWaist, BSideHip)
								Case Else
									Call AddLineBP(BSideWaist, BSideHip)
							End Select
						Case Else
							Call AddArcBP(BSideWaist, BMidHip, BSideHip)
					End Select
			End Select
		End If
		
		gActiveCAD.SetLayer(-1, 114)
		gActiveCAD.SetColor(-1, colLSSBack)
		Call AddLineBP(RDart2, DartPt2)
		Call FilledRectangleMarking(DartPt2)
		
		' The back side hem moves 1 unit in -X, the opposite direction from the front's +1, so the
		' flare mirrors the front.
		If udtStyle.HemlineSweep = 3 Then
			BSideHem.X = BSideHip.X - 1
		Else
			BSideHem.X = BSideHip.X
		End If
		BSideHem.Y = 0
		If udtStyle.SsBoxPleat Then
			Call DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
		Else
			Call AddLineBP(BSideHip, BSideHem)
		End If
		Call FilledRectangleMarking(BSideHip)
		dpP0.X = BSideHip.X - 2
		dpP0.Y = BSideWaist.Y - 1
		dpP1.X = BSideHip.X - 2
		dpP1.Y = 1
		Call DrawGrainline(dpP0, dpP1)
		dpP0.X = DartPt2.X + 0.5
		dpP0.Y = CbWaistPt.Y - 4
		gsPieceName = "Skirt Side Back"
		Call DrawText(dpP0, 114)
		
		Call SkirtBackPrincessPanelHemShapes(CbHem, BCenterHem, BPanelHem, LDart1, RDart1, RDart2, LDart2, DartPt1, DartPt2, BSideHip, BSideHem)
		
		If udtStyle.LClosure = 21 Then
			Call BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
		End If
		
		' A seated figure gets an extra hip dart drawn on the main back piece, layer 112.
		If udtMeas.SeatedFigure Then
			Call DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)
		End If
		
		'ADD SEAMS TO PATTERN
		If udtSetting.SeamAll > 0 Then
			Call AddSeams(112, colLBack, True) 'center back seam
			Call AddSeams(113, colLSBack, True) 'center back seam
			Call AddSeams(114, colLSSBack, True) 'side back seam
		End If
		
		' The back gores are positioned relative to the front side hip X. With FSideHip.X = -10,
		' layers 113, 112 and 114 go to X = -25, -32 and -19.
		dpP0.X = FSideHip.X - 15
		dpP0.Y = 0
		Call SeparatePieces(113, dpP0)
		dpP0.X = FSideHip.X - 22
		dpP0.Y = 0
		Call SeparatePieces(112, dpP0)
		dpP0.X = FSideHip.X - 9
		dpP0.Y = 0
		Call SeparatePieces(114, dpP0)
		
	End Sub
	
	''' <summary>
	''' Turns the front waist darts into pleats by rotating the side portion of the front about a
	''' pivot at hem level, once per dart. Afterwards it restores the side seam length and the hip
	''' arc length the piece had before rotation.
	''' </summary>
	Friend Sub StraightPleatedSkirtFront()
		
		Dim SideHipStart As modStructures.Point2d
		Dim PleatDartPt1 As modStructures.Point2d
		Dim PleatDartPt2 As modStructures.Point2d
		Dim PleatDartPt3 As modStructures.Point2d
		Dim HipCurvePt As modStructures.Point2d
		Dim dHipArc, dSideHemLgth As Double
		
		Try
			
			Call GetLayer(iLayerNum, colLayerColor, 1)
			
			Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
			Call CalcTwoFrontSkirtDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
			
			'CALCULATE HEMLINE PANEL
			Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
			
			'CENTER FRONT SEAM
			Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
			
			If giGarmentType = 8 Then
				FCwd = udtSetting.FDartPosition
			End If
			
			'SKIRT FRONT PANEL
			
			SideHipStart.X = FSideHip.X
			SideHipStart.Y = FSideHip.Y
			
			dpP0.X = FSideHip.X
			dpP0.Y = FSideHip.Y + 0.25
			' Measures the hip arc and the hip-to-hem length before any rotation, so both can be
			' restored once the side has been swung out.
			dHipArc = LENGTHOFARC(FSideWaist, dpP0, FSideHip)
			'CALCULATE LENGTH OF THE OUTSEAM HORZIONTAL DRIP
			
			FSideHem.X = FSideHip.X
			FSideHem.Y = 0
			dSideHemLgth = LINELENGTH(FSideHip, FSideHem)
			
			'INSIDE PANEL
			'INSERT THE MAIN PLEAT
			DartPoint.X = DartPt1.X
			DartPoint.Y = 0
			dAngle = INCHtoRAD(DartPt1, DartPoint, udtSetting.PleatWidth)
			
			LegLength = LINELENGTH(DartPoint, LDart1)
			' LDart1 is rotated in place, while the dart point's rotated copy goes to
			' PleatDartPt1. That leaves DartPt1 where it was, so the pleat opens between DartPt1
			' and PleatDartPt1.
			Call LinePt(DartPoint, LDart1, LegLength, dAngle, LDart1)
			LegLength = LINELENGTH(DartPoint, DartPt1)
			Call LinePt(DartPoint, DartPt1, LegLength, dAngle, PleatDartPt1)
			
			'ROTATE THE OUTSEAM PORTION INTO THE PLEAT
			If udtStyle.NumFWaistDarts = 2 Then
				DartPoint.X = DartPt2.X
				DartPoint.Y = 0
				LegLength = LINELENGTH(DartPoint, RDart2)
				Call LinePt(DartPoint, RDart2, LegLength, dAngle, RDart2)
				LegLength = LINELENGTH(DartPoint, DartPt2)
				Call LinePt(DartPoint, DartPt2, LegLength, dAngle, PleatDartPt2)
				LegLength = LINELENGTH(DartPoint, LDart2)
				Call LinePt(DartPoint, LDart2, LegLength, dAngle * 2, LDart2)
				LegLength = LINELENGTH(DartPoint, DartPt2)
				Call LinePt(DartPoint, DartPt2, LegLength, dAngle * 2, PleatDartPt3)
			End If
			
			'ROTATE THE OUTER WAISTLINE
			
			LegLength = LINELENGTH(DartPoint, FSideWaist)
			' The side waist and side hip turn by the angle times the dart count about the last
			' pivot used. With two darts that is 2 × dAngle about the point below DartPt2.
			Call LinePt(DartPoint, FSideWaist, LegLength, dAngle * udtStyle.NumFWaistDarts, FSideWaist)
			dpP0.X = FSideHip.X
			dpP0.Y = FSideHip.Y + 0.25
			LegLength = LINELENGTH(DartPoint, dpP0)
			Call LinePt(DartPoint, dpP0, LegLength, dAngle * udtStyle.NumFWaistDarts, HipCurvePt)
			LegLength = LINELENGTH(DartPoint, FSideHip)
			Call LinePt(DartPoint, FSideHip, LegLength, dAngle * udtStyle.NumFWaistDarts, FSideHip)
			
			'AdjUST THE LENGTH OF THE OUTSEAM WAISTLINE SO ITS THE SAME AS PRE ROTATION.
			Call Locate(FSideHem, FSideHip, dSideHemLgth, FSideHip)
			
			'LOCATE SIDE WAIST POINT IN PLACE.
			HipCurvePt.X = FSideHip.X - 0.03
			HipCurvePt.Y = FSideHip.Y + 0.25
			Call LocatePtArc(FSideHip, HipCurvePt, FSideWaist, dHipArc, FSideWaist)
			
			'DRAW SKIRT FRONT CENTER WAISTLINE
			Call AddLineBP(CfWaistPt, RDart1) 'waistline front
			' The waist length is built up from the drawn waist segments only, so the pleat
			' openings are left out. Here it is center to first pleat, later adding the segment
			' between the pleats and the segment to the side.
			gdFWaistLength = LINELENGTH(CfWaistPt, RDart1)
			
			FCwd = LINELENGTH(CfWaistPt, RDart1)
			
			' DRAW DART
			Call DrawDartLeg(RDart1, DartPt1) 'cf
			Call DrawDartLeg(LDart1, PleatDartPt1) 'close panel seam
			'LOCATE, DRAW & MARK DARTS
			P0 = LocateMid1(RDart1, LDart1)
			P0.Y = P0.Y + 0.125
			Call AddLineBP(RDart1, P0)
			Call AddLineBP(LDart1, P0)
			Call LocateMid(DartPt1, PleatDartPt1, P1)
			Call DrawDartLeg(P0, P1)
			
			If udtStyle.NumFWaistDarts = 2 Then
				Call DrawDartLeg(RDart2, PleatDartPt2) '2nd center front
				Call DrawDartLeg(LDart2, PleatDartPt3) '2nd side front
				Call LocateMid(RDart2, LDart2, P0)
				P0.Y = P0.Y + 0.125
				Call AddLineBP(RDart2, P0)
				Call AddLineBP(LDart2, P0)
				Call LocateMid(PleatDartPt2, PleatDartPt3, P1)
				Call DrawDartLeg(P0, P1)
				Call AddLineBP(LDart1, RDart2)
				gdFWaistLength = gdFWaistLength + LINELENGTH(LDart1, RDart2)
			End If
			
			If udtStyle.NumFWaistDarts = 2 Then
				Call AddLineBP(LDart2, FSideWaist)
				gdFWaistLength = gdFWaistLength + LINELENGTH(LDart2, FSideWaist)
			Else
				Call AddLineBP(LDart1, FSideWaist)
				gdFWaistLength = gdFWaistLength + LINELENGTH(LDart1, FSideWaist)
			End If
			
			Call AddArcBP(FSideWaist, HipCurvePt, FSideHip)
			
			Call FilledRectangleMarking(FSideHip)
			
			' The hem point returns to the original hip X. The side seam therefore runs from the
			' rotated hip straight down to the unrotated hem position.
			FSideHem.X = SideHipStart.X
			FSideHem.Y = 0
			Call AddLineBP(FSideHip, FSideHem)
			
			' TrainStyle 1 shapes a cut-on train at the hem, and every other style uses the
			' standard front hem shapes.
			Select Case udtStyle.TrainStyle
				Case 1
					Call CutOnTrainStraightFront(CfHem, FSideHem)
				Case Else
					Call SkirtFrontHemShapes(CfHem, FSideHem)
			End Select
			
			'ADD FRONT WAIST DART IF SEATED
			If udtMeas.SeatedFigure Then
				Call DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)
			End If
			
			If udtSetting.SeamAll > 0 Then
				Call AddSeams(108, colLFront, True) 'center front seam
			End If
			
			If udtStyle.FKickPleat Then Call DrawFrontKickPleat(0)
			dpP0.X = -4
			dpP0.Y = CfWaistPt.Y - 4
			gsPieceName = "Skirt Front"
			Call DrawStyleText(dpP0, 108)
			
		Catch ex As Exception
			Dim strProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(strProc, ex)
		End Try
		
	End Sub
	
	''' <summary>
	''' Drafts a gathered front as a straight-sided panel whose waist width is the gather ratio
	''' times a quarter of the eased waist.
	''' </summary>
	Friend Sub StraightGatheredSkirtFront()
		
		Dim dFullnessAtWaist, dButtonAllow As Double
		
		Try
			
			If udtSetting.ButtonWidth < 0.75 Then dButtonAllow = 0.25
			If udtSetting.ButtonWidth >= 0.75 Then dButtonAllow = 0.5
			Call GetLayer(iLayerNum, colLayerColor, 1)
			
			' For example, SkirtGathers 2, WaistCir 28 and WaistEase 1 give 2 × 29 / 4 = 14.5,
			' which puts the side waist at X = -14.5.
			dFullnessAtWaist = udtSetting.SkirtGathers * (udtMeas.WaistCir + udtSetting.WaistEase) / 4
			
			CfWaistPt.X = 0
			' Length style 3 raises the waist by RaiseWaist above the finished length.
			If udtStyle.ULength = 3 Then
				CfWaistPt.Y = udtSetting.FinLength + udtSetting.RaiseWaist
			Else
				CfWaistPt.Y = udtSetting.FinLength
			End If
			
			FSideWaist.X = -dFullnessAtWaist
			FSideWaist.Y = CfWaistPt.Y
			' The side points copy the waist height before the center-front style adjustment
			' below, so only the center front moves. FWaistStyle 2 raises it by CfWaistDepth and
			' FWaistStyle 3 lowers it.
			FSideHip.X = FSideWaist.X
			FSideHip.Y = udtSetting.FinLength - udtSetting.HipDepth
			
			Select Case udtStyle.FWaistStyle
				Case 2
					CfWaistPt.Y = CfWaistPt.Y + udtSetting.CfWaistDepth
				Case 3
					CfWaistPt.Y = CfWaistPt.Y - udtSetting.CfWaistDepth
			End Select
			
			'Calculate hemline panel
			Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
			
			Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
			
			' Front and back waist lengths are both set to the ungathered quarter waist, 29 / 4 =
			' 7.25 in the example above, not to the gathered panel width.
			gdFWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
			gdBWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
			Select Case udtStyle.LWaist
				Case 2, 3, 5, 12
					
					' Garment types 3 and 16 draw a plain waist line even when the waist style
					' would otherwise call for a casing.
					If giGarmentType = 3 Or giGarmentType = 16 Then
						Call AddLineBP(CfWaistPt, FSideWaist) ' waistline front
					Else
						Call DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
						
					End If
				Case Else
					Call AddLineBP(CfWaistPt, FSideWaist) ' waistline front
					
			End Select
			
			'SIDE FRONT
			
			FSideHem.X = -dFullnessAtWaist
			' A button closure or LWaist 15 draws the side seam above the hip as markings and
			' below it as a line, and adds the button closure. Otherwise the side is one straight
			' line from waist to hem.
			If udtStyle.LClosure = 21 Or udtStyle.LWaist = 15 Then
				Call DrawMarkings(FSideWaist, FSideHip)
				Call AddLineBP(FSideHip, FSideHem)
				Call FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
			Else
				Call AddLineBP(FSideWaist, FSideHem)
			End If
			
			'ADD HEMLINE SHAPES
			Select Case udtStyle.TrainStyle
				Case 1
					Call CutOnTrainStraightFront(CfHem, FSideHem)
				Case Else
					Call SkirtFrontHemShapes(CfHem, FSideHem)
			End Select
			
			If udtSetting.SeamAll > 0 Then
				Call AddSeams(108, colLFront, True) 'center front seam
			End If
			
			dpP0.X = -4
			dpP0.Y = CfWaistPt.Y - 4
			gsPieceName = "Skirt Front"
			Call DrawStyleText(dpP0, 108)
			
		Catch ex As Exception
			Dim strProc As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(strProc, ex)
		End Try
		
	End Sub
	
	
End Module
