' Draws decorative skirt pattern pieces: three front yoke styles plus a straight darted front and
' back. Each procedure first fills shared module-level points through GetSkirtDimensions and a
' hemline calculation, then draws lines, arcs and markings. Before each piece it calls GetLayer
' with a layer number, and later AddSeams, labels and SeparatePieces refer to the same numbers
' (108, 111, 109, 112). Scratch points such as dpP0, dpP1, P0, P1 and LegLength are reused and
' overwritten within a procedure, so the order of steps matters. Front procedures report
' exceptions through GeneralError; the back procedure has no handler, so its errors reach the
' caller.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports DevExpress.Utils
Partial Module modDecoSkirts
	
	''' <summary>
	''' Builds three front pieces: a yoke on layer 1, a side skirt on layer 7 and a center front
	''' piece on layer 3. The center front piece reuses the yoke's lower edge points.
	''' </summary>
	Friend Sub DecoXYokeSkirtFront()
		'This procedure draws a yoke closure skirt
		
		Try
			
			'Get the size of the pattern
			modMarkings.GetLayer(iLayerNum, colLayerColor, 1)
			
			' Every later step reads the points this fills, so it must run first.
			modCalcSkirtDarts.GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
			
			modCalcSkirtDarts.CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)
			
			'draw the front hemline
			modCalcSkirtLengths.CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
			
			' Yoke points are placed below the waist by subtracting from Y, so the +0.25 puts
			' FMidHip a quarter inch above FSideHip on the same X. It is the middle point for the
			' three-point side arcs.
			FMidHip.X = FSideHip.X
			FMidHip.Y = FSideHip.Y + 0.25
			
			' This overrides the FSideHem returned just above, dropping the side hem straight
			' below the hip at center hem level before the flare angle and sideseam are derived
			' from it.
			FSideHem.X = FSideHip.X
			FSideHem.Y = CfHem.Y
			
			' dAngle is the HemFlare inch amount turned into an angle along the hip-to-hem side;
			' it is used doubled when the center front hem corner is swung out further down.
			dAngle = modCalculations.INCHtoRAD((FSideHip), FSideHem, modStructures.udtSetting.HemFlare)
			
			modSkirtsFlared.CalcFrontFlaredSideseam(CfWaistPt, FSideWaist, FSideHip, FMidHip, FSideHem, FWaist, DartPt1, RDart1, LDart1)
			
			'locate pt along side of yoke
			modFunctionCalls.LocatePtArc(FSideWaist, FMidHip, FSideHip, modStructures.udtSetting.LYokeDepth, SsYokePt)
			
			'locate pt along center front
			CfYokePt.X = CfWaistPt.X
			' Example: with the waist at Y 0 and LYokeDepth 4, CfYokePt lands at Y -7 while dpP0
			' below sits at Y -4. The center front point therefore dips 3 below the side yoke
			' level.
			CfYokePt.Y = CfWaistPt.Y - (modStructures.udtSetting.LYokeDepth + 3)
			
			'locate pts along side of and center front
			dpP0.X = CfWaistPt.X
			dpP0.Y = CfWaistPt.Y - modStructures.udtSetting.LYokeDepth
			' P0 is the midpoint between the center front at yoke depth and SsYokePt on the side
			' arc.
			modCalculations.LocateMid(dpP0, SsYokePt, P0)
			
			'locate pts along center front
			LegLength = modCalculations.LINELENGTH(P0, CfYokePt)
			' Locate is given the negative of the P0 to CfYokePt distance; the X sign of the
			' result is then flipped to place P1.
			modCalculations.Locate(CfYokePt, P0, -LegLength, P1)
			
			P1.X = -P1.X
			P1.Y = P1.Y
			
			' dpP1 sits a quarter inch left of CfHem and guides the arc; FCenterHem becomes the
			' midpoint of the hem arc from CfHem to FSideHem.
			dpP1.X = CfHem.X - 0.25
			dpP1.Y = CfHem.Y
			modCalculations.LocateMidArc(CfHem, dpP1, FSideHem, FCenterHem)
			
			' CenterHemPt0 lies 0.25 along the hem arc from FSideHem; it is the middle point for
			' the side piece's hem arc drawn below.
			modFunctionCalls.LocatePtArc(FSideHem, dpP1, CfHem, 0.25, CenterHemPt0)
			
			'Draw the front yoke seams
			modSkirtClosures.SkirtYokeFrontSeams(CfWaistPt, CfYokePt, iLayerNum, colLayerColor)
			
			' The same three points draw the waist arc and give gdFWaistLength, so the stored
			' length matches the drawn curve.
			dpP1.X = -0.25
			dpP1.Y = CfWaistPt.Y
			modFunctionCalls.AddArcBP(CfWaistPt, dpP1, FSideWaist)
			modGlobals.gdFWaistLength = modCalculations.LENGTHOFARC((CfWaistPt), dpP1, FSideWaist)
			
			modFunctionCalls.AddLineBP(CfYokePt, P0)
			modFunctionCalls.AddLineBP(P0, SsYokePt)
			
			modFunctionCalls.AddLineBP(FSideWaist, SsYokePt)
			
			modMarkings.CircleMarking(CfYokePt)
			modMarkings.RectangleMarking(P0)
			
			'draw the front main skirt
			modMarkings.GetLayer(iLayerNum, colLayerColor, 7)
			
			' The side skirt's top edge repeats the yoke's lower edge, so the two pieces share
			' that seam.
			modFunctionCalls.AddLineBP(CfYokePt, P0)
			modFunctionCalls.AddLineBP(P0, SsYokePt)
			
			modFunctionCalls.AddLineBP(CfYokePt, P1)
			modFunctionCalls.AddLineBP(P1, FCenterHem)
			
			modFunctionCalls.AddArcBP(SsYokePt, FMidHip, FSideHip)
			modFunctionCalls.AddLineBP(FSideHip, FSideHem)
			modMarkings.FilledRectangleMarking(FSideHip)
			
			modFunctionCalls.AddArcBP(FSideHem, CenterHemPt0, FCenterHem)
			
			modMarkings.CircleMarking(CfYokePt)
			modMarkings.FilledCircleMarking(P1)
			modMarkings.RectangleMarking(P0)
			
			'draw grainline
			dpP0.X = FSideHip.X + 1
			dpP0.Y = FSideHip.Y - 2
			dpP1.X = dpP0.X
			dpP1.Y = 2
			
			modMarkings.DrawGrainline(dpP0, dpP1)
			
			' Layer 3 holds the center front piece, running from the yoke point down to the center
			' hem.
			modMarkings.GetLayer(iLayerNum, colLayerColor, 3)
			modSkirtClosures.SkirtYokeFrontSeams(CfYokePt, CfHem, iLayerNum, colLayerColor)
			
			modFunctionCalls.AddLineBP(CfYokePt, P1)
			' LegLength is recomputed here because it still held the P0 to CfYokePt distance.
			' LinePt keeps this length and rotates FCenterHem about P1 by twice the flare angle,
			' overwriting FCenterHem in place. The side piece above was drawn with the unrotated
			' point.
			LegLength = modCalculations.LINELENGTH(P1, FCenterHem)
			
			modCalculations.LinePt(P1, FCenterHem, LegLength, -(dAngle * 2), FCenterHem)
			modFunctionCalls.AddLineBP(P1, FCenterHem)
			
			dpP1.X = CfHem.X - 0.25
			dpP1.Y = CfHem.Y
			modFunctionCalls.AddArcBP(FCenterHem, dpP1, CfHem)
			' The stored hem length measures the arc through CfHem and dpP1 to FSideHem, then adds
			' gdFHemlineExt.
			modGlobals.gdFHemline = modCalculations.LENGTHOFARC(CfHem, dpP1, FSideHem) + modGlobals.gdFHemlineExt
			
			'Draw markings
			modMarkings.CircleMarking(CfYokePt)
			modMarkings.FilledCircleMarking(P1)
			
			'add seamline
			If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(108, modLayerConstants.colLFront, True)
			' Seam allowances are added per piece layer only when SeamAll is above zero.
			If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(111, modLayerConstants.colLCFront, True)
			If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(109, modLayerConstants.colLSFront, True)
			
			'label the front
			dpP0.X = -3
			dpP0.Y = CfWaistPt.Y - 1
			' gsPieceName must be set before each text call, because the call is given only a
			' position and a layer number.
			gsPieceName = "Skirt Yoke Front"
			modText.DrawStyleText(dpP0, 108)
			
			dpP0.X = -3
			dpP0.Y = P1.Y - 1
			gsPieceName = "Skirt Center Front"
			modText.DrawText(dpP0, 111)
			
			dpP0.X = FSideHip.X + 2
			dpP0.Y = FSideHip.Y
			gsPieceName = "Skirt Side Front"
			modText.DrawText(dpP0, 109)
			
			dpP0.X = 7
			dpP0.Y = -4
			' Each piece layer is given its own offset to separate it from the others.
			modMarkings.SeparatePieces(111, dpP0)
			dpP0.X = 0
			dpP0.Y = -4
			modMarkings.SeparatePieces(109, dpP0)
			
			Exit Sub
			
		Catch ex As Exception
			' The current method name is passed with the exception to GeneralError, so errors are
			' reported rather than rethrown.
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			modErrorCodes.GeneralError(sProcName, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Draws a yoke whose lower edge is straight or curved, depending on PanelStyle, with a side
	''' skirt on layer 7. A center front piece on layer 3 starts at P1R, two units below the yoke.
	''' </summary>
	Friend Sub DecoDoubleUYokeSkirtFront()
		'This procedure draws a gored closure skirt
		
		Try
			
			'Get the size of the pattern
			modMarkings.GetLayer(iLayerNum, colLayerColor, 1)
			
			modCalcSkirtDarts.GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
			
			'Locate the dart points
			modCalcSkirtDarts.CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)
			
			'draw the front hemline
			modCalcSkirtLengths.CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
			FMidHip.X = FSideHip.X
			FMidHip.Y = FSideHip.Y + 0.25
			
			FSideHem.X = FSideHip.X
			FSideHem.Y = CfHem.Y
			
			dAngle = modCalculations.INCHtoRAD((FSideHip), FSideHem, modStructures.udtSetting.HemFlare)
			
			'locate pt along side of yoke
			modSkirtsFlared.CalcFrontFlaredSideseam(CfWaistPt, FSideWaist, FSideHip, FMidHip, FSideHem, FWaist, DartPt1, RDart1, LDart1)
			
			' Example: with LYokeDepth 4, SsYokePt lies 2 along the side arc, CfYokePt sits 4
			' below the waist, dpP0 sits 2 below the waist and P1R sits 6 below.
			modFunctionCalls.LocatePtArc(FSideWaist, FMidHip, FSideHip, modStructures.udtSetting.LYokeDepth / 2, SsYokePt)
			
			'locate pt along center front
			CfYokePt.X = CfWaistPt.X
			CfYokePt.Y = CfWaistPt.Y - (modStructures.udtSetting.LYokeDepth)
			
			'locate pts along side of and center front
			dpP0.X = CfWaistPt.X
			dpP0.Y = CfWaistPt.Y - (modStructures.udtSetting.LYokeDepth) / 2
			modCalculations.LocateMid(dpP0, SsYokePt, P0)
			
			LegLength = modCalculations.LINELENGTH(P0, CfYokePt)
			modCalculations.Locate(CfYokePt, P0, -LegLength, P1)
			' P1 is shifted by 0.5 before its X sign is flipped.
			P1.X = -(P1.X - 0.5)
			P1.Y = P1.Y
			
			dpP1.X = CfHem.X - 0.25
			dpP1.Y = CfHem.Y
			modCalculations.LocateMidArc(CfHem, dpP1, FSideHem, FCenterHem)
			
			modFunctionCalls.LocatePtArc(FSideHem, dpP1, CfHem, 0.25, CenterHemPt0)
			
			P1R.X = CfWaistPt.X
			P1R.Y = CfYokePt.Y - 2
			
			'Draw the front yoke seams
			modMarkings.GetLayer(iLayerNum, colLayerColor, 1)
			modSkirtClosures.SkirtYokeFrontSeams(CfWaistPt, CfYokePt, iLayerNum, colLayerColor)
			
			dpP1.X = -0.25
			dpP1.Y = CfWaistPt.Y
			modFunctionCalls.AddArcBP(CfWaistPt, dpP1, FSideWaist)
			modGlobals.gdFWaistLength = modCalculations.LENGTHOFARC((CfWaistPt), dpP1, FSideWaist)
			
			' PanelStyle 3 gives a square step: P0 goes to a point 1 further right at yoke level,
			' then back to CfYokePt. Any other style gives an arc through P0Center. P0Center is
			' set only in this Else branch, and the later branches reuse it under the same
			' PanelStyle.
			Select Case modStructures.udtStyle.PanelStyle
				Case 3 'flat
					dpP0.X = P0.X + 1
					dpP0.Y = CfYokePt.Y
					modFunctionCalls.AddLineBP(P0, dpP0)
					modFunctionCalls.AddLineBP(CfYokePt, dpP0)
					
				Case Else 'decorative
					P0Center.X = CfYokePt.X - 0.25
					P0Center.Y = CfYokePt.Y
					modFunctionCalls.AddArcBP(CfYokePt, P0Center, P0)
					
			End Select
			modFunctionCalls.AddLineBP(P0, SsYokePt)
			modFunctionCalls.AddLineBP(FSideWaist, SsYokePt)
			
			modMarkings.CircleMarking(CfYokePt)
			modMarkings.RectangleMarking(P0)
			
			'draw the front main skirt
			modMarkings.GetLayer(iLayerNum, colLayerColor, 7)
			' The side skirt's center front edge runs from the yoke point down to P1R.
			modSkirtClosures.SkirtYokeFrontSeams(CfYokePt, P1R, iLayerNum, colLayerColor)
			
			Select Case modStructures.udtStyle.PanelStyle
				Case 3 'flat
					dpP0.X = P0.X + 1
					dpP0.Y = CfYokePt.Y
					modFunctionCalls.AddLineBP(P0, dpP0)
					modFunctionCalls.AddLineBP(CfYokePt, dpP0)
				Case Else
					modFunctionCalls.AddArcBP(CfYokePt, P0Center, P0)
			End Select
			modFunctionCalls.AddLineBP(P0, SsYokePt)
			
			' In the flat style P1 is replaced by a point 1 right of P0 at P1R's level, so the hem
			' line, rotation and label below all use that new P1. Other styles keep P1 and set
			' P1Center a quarter inch left of P1R for the arc.
			Select Case modStructures.udtStyle.PanelStyle
				Case 3
					P1.X = P0.X + 1
					P1.Y = P1R.Y
					modFunctionCalls.AddLineBP(P1R, P1)
				Case Else
					P1Center.X = P1R.X - 0.25
					P1Center.Y = P1R.Y
					modFunctionCalls.AddArcBP(P1, P1Center, P1R)
			End Select
			modFunctionCalls.AddLineBP(P1, FCenterHem)
			
			modFunctionCalls.AddArcBP(SsYokePt, FMidHip, FSideHip)
			modFunctionCalls.AddLineBP(FSideHip, FSideHem)
			modMarkings.FilledRectangleMarking(FSideHip)
			modFunctionCalls.AddArcBP(FSideHem, CenterHemPt0, FCenterHem)
			
			modMarkings.CircleMarking(CfYokePt)
			modMarkings.FilledCircleMarking(P1)
			modMarkings.RectangleMarking(P0)
			
			modMarkings.DrawDiamondMarking(P1R)
			
			'draw grainline
			dpP0.X = FSideHip.X + 1
			dpP0.Y = FSideHip.Y - 2
			dpP1.X = dpP0.X
			dpP1.Y = 2
			
			modMarkings.DrawGrainline(dpP0, dpP1)
			
			modMarkings.GetLayer(iLayerNum, colLayerColor, 3)
			' The center front piece starts at P1R, not at the yoke. Its top edge reuses the
			' P1/P1R line or arc chosen above.
			modSkirtClosures.SkirtYokeFrontSeams(P1R, CfHem, iLayerNum, colLayerColor)
			
			Select Case modStructures.udtStyle.PanelStyle
				Case 3
					modFunctionCalls.AddLineBP(P1R, P1)
				Case Else
					modFunctionCalls.AddArcBP(P1, P1Center, P1R)
			End Select
			LegLength = modCalculations.LINELENGTH(P1, FCenterHem)
			
			' As in the X yoke, FCenterHem is rotated about P1 by twice the flare angle, keeping
			' its distance from P1.
			modCalculations.LinePt(P1, FCenterHem, LegLength, -(dAngle * 2), FCenterHem)
			modFunctionCalls.AddLineBP(P1, FCenterHem)
			
			dpP1.X = CfHem.X - 0.25
			dpP1.Y = CfHem.Y
			modFunctionCalls.AddArcBP(FCenterHem, dpP1, CfHem)
			modGlobals.gdFHemline = modCalculations.LENGTHOFARC(CfHem, dpP1, FSideHem) + modGlobals.gdFHemlineExt
			
			'Draw markings
			modMarkings.DrawDiamondMarking(P1R)
			
			modMarkings.FilledCircleMarking(P1)
			
			'add seamline
			If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(108, modLayerConstants.colLFront, True)
			If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(111, modLayerConstants.colLCFront, True)
			If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(109, modLayerConstants.colLSFront, True)
			
			'label the front
			dpP0.X = -3
			dpP0.Y = CfWaistPt.Y - 1
			gsPieceName = "Skirt Yoke Front"
			modText.DrawStyleText(dpP0, 108)
			
			dpP0.X = -3
			dpP0.Y = P1.Y - 1
			gsPieceName = "Skirt Center Front"
			modText.DrawText(dpP0, 111)
			
			dpP0.X = FSideHip.X + 2
			dpP0.Y = FSideHip.Y
			gsPieceName = "Skirt Side Front"
			modText.DrawText(dpP0, 109)
			
			dpP0.X = 7
			dpP0.Y = -4
			modMarkings.SeparatePieces(111, dpP0)
			
			dpP0.X = -1
			dpP0.Y = -4
			modMarkings.SeparatePieces(109, dpP0)
			
			Exit Sub
			
		Catch ex As Exception
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			modErrorCodes.GeneralError(sProcName, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Draws a yoke with a curved lower edge over a front skirt that has a pleat extension at
	''' center front. The waist is finished with a casing, elastic darts, one to three darts or a
	''' plain line, depending on the style settings.
	''' </summary>
	Friend Sub DecoUYokeSkirtFront()
		Try
			modMarkings.GetLayer(iLayerNum, colLayerColor, 1)
			
			modCalcSkirtDarts.GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
			
			modCalcSkirtLengths.CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
			modDartCalculations.GetHip(FHip, BHip)
			
			FMidHip.X = FSideHip.X
			FMidHip.Y = FSideHip.Y + 0.25
			
			' LWaist values 2, 3, 5 and 12 draw a casing and 8 draws elastic darts. Any other
			' value falls back to the front dart count, and a count outside 1 to 3 draws a
			' straight waist line.
			Select Case modStructures.udtStyle.LWaist
				Case 2, 3, 5, 12
					modWaistCasings.DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
				Case 8
					modCalcSkirtDarts.DrawElasticFrontSkirtDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
				Case Else
					Select Case modStructures.udtStyle.NumFWaistDarts
						Case 1
							modCalcSkirtDarts.DrawOneFrontSkirtDart()
						Case 2
							modCalcSkirtDarts.DrawTwoFrontSkirtDarts()
						Case 3
							modCalcSkirtDarts.DrawThreeFrontSkirtDarts()
						Case Else
							modFunctionCalls.AddLineBP(CfWaistPt, FSideWaist)
					End Select
			End Select
			
			' Example: with LYokeDepth 6, SsYokePt lies 2 along the side arc, dpP0 sits 2 below
			' the waist and CfYokePt sits 6 below. P0 is placed a third of the way from SsYokePt
			' toward dpP0.
			modFunctionCalls.LocatePtArc(FSideWaist, FMidHip, FSideHip, modStructures.udtSetting.LYokeDepth / 3, SsYokePt)
			
			CfYokePt.X = CfWaistPt.X
			CfYokePt.Y = CfWaistPt.Y - (modStructures.udtSetting.LYokeDepth)
			P0Center.X = CfYokePt.X - 0.25
			P0Center.Y = CfYokePt.Y
			
			dpP0.X = CfWaistPt.X
			dpP0.Y = CfWaistPt.Y - modStructures.udtSetting.LYokeDepth / 3
			LegLength = modCalculations.LINELENGTH(dpP0, SsYokePt)
			modCalculations.Locate(SsYokePt, dpP0, LegLength / 3, P0)
			
			modSkirtClosures.SkirtYokeFrontSeams(CfWaistPt, CfYokePt, iLayerNum, colLayerColor)
			
			modFunctionCalls.AddArcBP(CfYokePt, P0Center, P0)
			modFunctionCalls.AddLineBP(P0, SsYokePt)
			modFunctionCalls.AddLineBP(FSideWaist, SsYokePt)
			
			modMarkings.CircleMarking(CfYokePt)
			modMarkings.RectangleMarking(P0)
			
			modMarkings.GetLayer(iLayerNum, colLayerColor, 7)
			modMarkings.DrawCF(CfYokePt, CfHem)
			modMarkings.CircleMarking(CfYokePt)
			
			modFunctionCalls.AddArcBP(CfYokePt, P0Center, P0)
			modFunctionCalls.AddLineBP(P0, SsYokePt)
			
			modFunctionCalls.AddArcBP(SsYokePt, FMidHip, FSideHip)
			modMarkings.FilledRectangleMarking(FSideHip)
			modMarkings.RectangleMarking(P0)
			modFunctionCalls.AddLineBP(FSideHip, FSideHem)
			
			'draw pleats
			P0.X = CfYokePt.X + modStructures.udtSetting.PleatWidth
			P0.Y = CfYokePt.Y
			P1.X = P0.X
			P1.Y = CfHem.Y
			
			modFunctionCalls.AddLineBP(CfYokePt, P0)
			modMarkings.DrawMarkings(P0, P1)
			modMarkings.DrawHemline(CfHem, P1)
			
			modDrawHemShapes.SkirtFrontHemShapes(CfHem, FSideHem)
			
			'draw seam allowances
			If modStructures.udtSetting.SeamAll > 0 Then
				modMarkings.DrawVerticalCenterSeams(P0, modStructures.udtSetting.SeamAll, True, 1)
				dpP0.X = CfHem.X
				dpP0.Y = CfHem.Y - modStructures.udtSetting.HemWidth
				dpP1.X = P1.X
				dpP1.Y = dpP0.Y
				modMarkings.DrawHemline(dpP0, dpP1)
				modMarkings.DrawVerticalCenterSeams(P1, modStructures.udtSetting.HemWidth, False, 1)
			End If
			
			'add seamline
			If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(108, modLayerConstants.colLFront, True)
			' This style has no separate center front piece, so only layers 108 and 109 get seams.
			If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(109, modLayerConstants.colLSFront, True)
			
			dpP0.X = -3
			dpP0.Y = CfWaistPt.Y - 2
			gsPieceName = "Skirt Yoke Front"
			modText.DrawStyleText(dpP0, 108)
			
			dpP0.X = -3
			dpP0.Y = CfYokePt.Y - 2
			gsPieceName = "Skirt Front"
			modText.DrawText(dpP0, 109)
			
			dpP0.X = 0
			dpP0.Y = -5
			modMarkings.SeparatePieces(109, dpP0)
			
			Exit Sub
			
		Catch ex As Exception
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			modErrorCodes.GeneralError(sProcName, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Draws a one-piece darted front from waist to hem, with a side hip curve, the chosen waist
	''' finish and hem shape, and an optional hip dart and kick pleat.
	''' </summary>
	Friend Sub DecoStraightDartedSkirtFront()
		Try
			
			modMarkings.GetLayer(iLayerNum, colLayerColor, 1)
			modCalcSkirtDarts.GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
			modCalcSkirtLengths.CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
			
			' The center front seams run the full length from waist to hem.
			modSkirtClosures.SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
			
			Select Case modStructures.udtStyle.LWaist
				Case 2, 3, 5, 12
					modWaistCasings.DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
				Case 8
					modCalcSkirtDarts.DrawElasticFrontSkirtDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
				Case Else
					Select Case modStructures.udtStyle.NumFWaistDarts
						Case 1
							modCalcSkirtDarts.DrawOneFrontSkirtDart()
						Case 2
							modCalcSkirtDarts.DrawTwoFrontSkirtDarts()
						Case 3
							modCalcSkirtDarts.DrawThreeFrontSkirtDarts()
						Case Else
							modFunctionCalls.AddLineBP(CfWaistPt, FSideWaist)
					End Select
			End Select
			
			FMidHip.X = FSideHip.X
			FMidHip.Y = FSideHip.Y + 0.25
			modFunctionCalls.AddArcBP(FSideWaist, FMidHip, FSideHip)
			modMarkings.FilledRectangleMarking(FSideHip)
			modFunctionCalls.AddLineBP(FSideHip, FSideHem)
			
			'draw front hemline
			modDrawHemShapes.SkirtFrontHemShapes(CfHem, FSideHem)
			' For a seated figure, a hip dart is drawn between side waist and side hip on the
			' front layer.
			If modStructures.udtMeas.SeatedFigure Then modSlackStyles.DrawFrontHipDart(FSideWaist, FSideHip, 108, modLayerConstants.colLFront)
			
			'add seamline
			If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(108, modLayerConstants.colLFront, True)
			
			'label the front
			dpP0.X = -6
			dpP0.Y = CfWaistPt.Y - 4
			gsPieceName = "Skirt Front"
			modText.DrawStyleText(dpP0, 108)
			
			' The kick pleat is drawn after the seams and label when FKickPleat is set.
			If modStructures.udtStyle.FKickPleat Then
				modMarkings.DrawFrontKickPleat(0)
			End If
			
		Catch ex As Exception
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			modErrorCodes.GeneralError(sProcName, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Back counterpart of the straight darted front, drawn on layer 2 with labels and seams on
	''' 112. It has no Try block, so any exception goes to the caller.
	''' </summary>
	Friend Sub DecoStraightDartedSkirtBack()
		
		modMarkings.GetLayer(iLayerNum, colLayerColor, 2)
		
		modCalcSkirtDarts.GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
		modCalcSkirtLengths.CalcBackSkirtHemline(CbHem, BSideHip, BSideHem) 'Calculate the backskirthemline
		
		modSkirtClosures.SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)
		Select Case modStructures.udtStyle.LWaist
			
			Case 2, 3, 5, 12
				modWaistCasings.DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
			Case 8
				modCalcSkirtDarts.DrawElasticBackSkirtDarts(BSideWaist)
			Case Else
				Select Case modStructures.udtStyle.NumBWaistDarts
					Case 1
						modCalcSkirtDarts.DrawOneBackSkirtDart()
					Case 2
						modCalcSkirtDarts.DrawTwoBackSkirtDarts()
					Case 3
						modCalcSkirtDarts.DrawThreeBackSkirtDarts()
					Case Else
						modFunctionCalls.AddLineBP(CbWaistPt, BSideWaist)
				End Select
		End Select
		
		BMidHip.X = BSideHip.X
		BMidHip.Y = BSideHip.Y + 0.25
		
		modFunctionCalls.AddArcBP(BSideWaist, BMidHip, BSideHip)
		modFunctionCalls.AddLineBP(BSideHip, BSideHem)
		modMarkings.FilledRectangleMarking(BSideHip)
		modDrawHemShapes.SkirtBackHemShapes(CbHem, BSideHem)
		If modStructures.udtMeas.SeatedFigure Then modSlackStyles.DrawBackHipDart(BSideWaist, BSideHip, 112, modLayerConstants.colLBack)
		
		'add seamline
		If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(112, modLayerConstants.colLBack, True)
		
		'draw kickpleats
		Select Case modGlobals.giGarmentType
			' For garment types 3 and 16 the kick pleat needs BClosure 1; other types need
			' LClosure 4. Both paths also need HemlineTreatment 0 and BKickPleat set.
			Case 3, 16
				If modStructures.udtStyle.BClosure = 1 And modStructures.udtStyle.HemlineTreatment = 0 Then
					If modStructures.udtStyle.BKickPleat Then modMarkings.DrawBackKickPleat(0)
				End If
			Case Else
				If modStructures.udtStyle.LClosure = 4 And modStructures.udtStyle.HemlineTreatment = 0 Then
					If modStructures.udtStyle.BKickPleat Then modMarkings.DrawBackKickPleat(0)
				End If
		End Select
		
		'label the back
		dpP0.X = -modGlobals.gdBodyWidth + 2
		dpP0.Y = CbWaistPt.Y - 4
		gsPieceName = "Skirt Back"
		modText.DrawText(dpP0, 112)
		
		'separate pieces
		dpP0.X = FSideHip.X
		dpP0.Y = 0
		
		modMarkings.SeparatePieces(112, dpP0)
		
	End Sub
End Module
