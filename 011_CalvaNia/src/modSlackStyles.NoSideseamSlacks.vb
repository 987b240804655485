' Draws slack pattern pieces for a pant with no side seam. Each routine refreshes the shared
' pattern points with GetPantDimensions and draws with the global gActiveCAD object: the front on
' layer 108 and the back on layer 112. NoSideseamElasticSlacksFront draws the front, stores its
' hem-side and inseam points in gdpFSsAtHem and gdpFInseam, and then calls
' NoSideseamElasticSlacksBack. The back routines read gdpFSsAtHem, so it must already hold the
' front's value before they run. Each back routine then aligns and rotates the back (curved hem),
' or shifts it sideways (straight leg), against the front and moves its entities onto layer 108 so
' the two form one piece.
Option Strict Off
Option Explicit On
Imports System.Math

Partial Module modSlackStyles
	
	'-------------------------------------------------------------------------------------
	'-------------------------------------------------------------------------------------
	' LOCAL BOOLEAN
	'
	' LOCAL LONGS
	'
	' LOCAL POINT2D
	' LOCAL DOUBLES
	'
	' GLOBAL POINT2D
	' GLOBAL DOUBLES

	Friend Sub NoSideseamDartedSlacksBack()
		Dim NewSsAtKnee As Double
		NewSsAtKnee = 0
		' Layer 112 holds the back piece; the loop at the end of this routine moves it onto 108,
		' the front's layer.
		gActiveCAD.SetLayer(-1, 112)
		gActiveCAD.SetColor(-1, colLBack)
        ' Refreshes the shared points; this routine later overwrites some of them, such as Inseam
        ' and BSideWaist, so they are read fresh on each call.
        Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        Call SlackBackPantLength(Ss, Inseam)
		Call GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
		' A positive hemline style other than 3 finishes the hem with only the seam allowance; 0,
		' a negative value or 3 uses the full hem width. For example, style 1 gives SeamAll and
		' style 3 gives HemWidth.
		If (udtStyle.PantsHemline > 0) And (udtStyle.PantsHemline <> 3) Then
			HemAllowance = udtSetting.SeamAll
		Else
			HemAllowance = udtSetting.HemWidth
		End If
		NewSsAtKnee = Convert.ToInt16(BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop)
		' Elastic waist (8) draws elastic darts; raw cut (4) draws a plain waist and records
		' gdBWaistLength; any other waist draws one to three darts per NumBWaistDarts, and another
		' dart count draws none. WildCut picks variants that take the side waist and centre back
		' points.
		Select Case udtStyle.LWaist
			Case 8 'ELASTIC
				If udtStyle.WildCut = True Then
					DrawWildCutElasticPantBackDarts(BSideWaist, CbWaistPt)
				Else
					Call DrawElasticPantBackDarts(BSideWaist)
				End If
			Case 4 'DRAW RAW CUT WAIST
				Call AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            Case Else 'DRAW BACK DARTS
				Select Case udtStyle.NumBWaistDarts
					Case 1 'DRAW ONE BACK DART
						If udtStyle.WildCut = True Then
							DrawWildCutOneBackPantDart(BSideWaist, CbWaistPt)
						Else
							Call DrawOneBackPantDart()
						End If
					Case 2 'DRAW TWO BACK DARTS
						If udtStyle.WildCut = True Then
							DrawWildCutTwoBackPantDarts(BSideWaist, CbWaistPt)
						Else
							Call DrawTwoBackPantDarts()
						End If
					Case 3 'DRAW THREE BACK DARTS
						If udtStyle.WildCut = True Then
							DrawWildCutThreeBackPantDarts(BSideWaist, CbWaistPt)
						Else
							Call DrawThreeBackPantDarts(BSideWaist)
						End If
				End Select
		End Select
		' Wild cut draws a straight 2-unit segment from the side waist toward the hip and only
		' marks the rest of the side.
		If udtStyle.WildCut = True Then
			Call Locate(BSideHip, BSideWaist, 2, P0)
			Call AddLineBP(BSideWaist, P0)
			Call DrawMarkings(BSideHip, P0)
		Else
			' CALC BACK SIDE POINTS AND ARCS
			dpP1.X = BSideHip.X
			' dpP1, 0.25 above the side hip in Y, sets the curve's direction at the hip; P0 and P1
			' are found at 2 and 2.25 along it toward the side waist.
			dpP1.Y = BSideHip.Y + 0.25
			Call LocatePtArc(BSideHip, dpP1, BSideWaist, 2, P0)
			Call LocatePtArc(BSideHip, dpP1, BSideWaist, 2.25, P1)
			' DRAW BACK PIECE
			Select Case udtStyle.PantLegStyle
				' Straight leg only marks the side curve and draws a line across from the side
				' waist to the hip's X.
				Case 4 'STRAIGHT
					Call DrawArcMarkings(BSideWaist, dpP1, BSideHip)
					dpP0.X = BSideHip.X
					dpP0.Y = BSideWaist.Y
					Call AddLineBP(BSideWaist, dpP0)
				Case Else
					Call AddArcBP(BSideWaist, P1, P0)
					Call DrawMarkings(P0, BSideHip)
			End Select
		End If
		' Crotch curve length plus the straight centre back segment gives gdBCrotchLength;
		' LegLength is only scratch here.
		Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
		LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
		Call AddLineBP(BMidHip, CbWaistPt)
		gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
		' Straight leg puts the inseam's lower end at the crotch point's X, so the inseam line is
		' vertical.
		If (udtStyle.PantLegStyle = 4) Then
			Inseam.X = BCrotchPt.X
		End If
		Call AddLineBP(Inseam, BCrotchPt)
		' Curved hem runs from Ss through a point 1 unit in and 0.05 up in Y to the inseam. The
		' seam-allowance copy offsets both inseam ends by SeamAll at a right angle, then finds
		' InseamAtHem HemAllowance from P0, turned 8 degrees.
		If (udtStyle.PantLegStyle = 2) Then
			dpP0.X = Ss.X - 1
			dpP0.Y = Ss.Y + 0.05
			Call DrawHemlineCurve(Ss, dpP0, Inseam)
			If (udtSetting.SeamAll > 0.0#) Then
				Call Locate(Inseam, BCrotchPt, udtSetting.SeamAll, P0)
				Call Locate(BCrotchPt, Inseam, udtSetting.SeamAll, P1)
				Call LinePt(BCrotchPt, P1, udtSetting.SeamAll, -gdRAngle, P1)
				Call LinePt(Inseam, P0, udtSetting.SeamAll, +gdRAngle, P0)
				'CALCULATE INSEAM AT HEM
				Call Locate(P0, P1, -HemAllowance, P1)
				Call LinePt(P0, P1, HemAllowance, DEG2RAD(-8), InseamAtHem)
				Call DrawHemlineSeam(P0, InseamAtHem)
				dpP0.X = Ss.X - 1
				dpP0.Y = Ss.Y + 0.05 - HemAllowance
				dpP1.X = Ss.X
				dpP1.Y = Ss.Y - HemAllowance
				Call DrawHemlineSeamCurve(dpP1, dpP0, InseamAtHem)
			End If
		End If
		Dim TotalDelta As Double
		' Difference in hip width between front and back. For example, FSideHip.X = 10 and
		' BSideHip.X = -9.5 give 0.5. The back side hip and hem points are shifted by it, and
		' DartAngle is measured from them and the front's stored hem point.
		TotalDelta = System.Math.Abs((System.Math.Abs(FSideHip.X) - System.Math.Abs(BSideHip.X)))
		dpP0.X = BSideHip.X - TotalDelta
		dpP0.Y = BSideHip.Y
		dpP1.X = Ss.X - TotalDelta
		dpP1.Y = Ss.Y
		DartAngle = CalcAngle(dpP0, gdpFSsAtHem, dpP1)
		Select Case udtStyle.PantLegStyle
			Case 4 'STRAIGHT
				' Straight leg draws the seam-allowance box at the hem: SeamAll out from the
				' inseam in negative X, and HemAllowance down in Y.
				Call DrawHemline(Ss, Inseam)
				If udtSetting.SeamAll > 0 Then
					dpP0.X = Inseam.X - udtSetting.SeamAll
					dpP0.Y = Inseam.Y
					InseamAtHem.X = Inseam.X - udtSetting.SeamAll
					InseamAtHem.Y = Inseam.Y - HemAllowance
					Call DrawHemlineSeam(dpP0, InseamAtHem)
					dpP1.X = Ss.X
					dpP1.Y = Ss.Y - HemAllowance
					Call DrawHemlineSeam(dpP1, InseamAtHem)
				End If
		End Select
		Select Case udtStyle.PantLegStyle
			Case 2 'BACK CURVED HEMLINE
				' Here LegLength is the side waist-to-hip distance, so BSideWaist is turned about
				' the hip by minus half DartAngle and its distance is kept. AlignPieces then
				' matches the back hip and hem points on layer 112 to the front's.
				LegLength = LINELENGTH(BSideWaist, BSideHip)
				If udtStyle.PantLegStyle = 2 Then
					Call LinePt(BSideHip, BSideWaist, LegLength, DEG2RAD(-(DartAngle / 2.0#)), BSideWaist)
				End If
				Call AlignPieces(112, BSideHip, Ss, FSideHip, gdpFSsAtHem)
		End Select
		Select Case udtStyle.PantLegStyle
			Case 2 'BACK CURVED HEMLINE
				' Curved hem: every entity is rotated about BSideHip by half DartAngle and then
				' deselected. Straight leg: layer 112 is shifted by TotalDelta in X only.
				bReturnVal = gActiveCAD.SelectAll()
				Call RotateSelectedBP(BSideHip, (DartAngle / 2.0#))
				bReturnVal = gActiveCAD.DeSelectAll()
			Case 4 'STRAIGHT
				dpP0.X = TotalDelta
				dpP0.Y = 0
				Call SeparatePieces(112, dpP0)
		End Select
		' The grainline runs at the front side hip's X from FSideHip.Y - 5 to Ss.Y + 2, across the
		' joined side.
		dpP0.X = FSideHip.X
		dpP0.Y = FSideHip.Y - 5
		dpP1.X = FSideHip.X
		dpP1.Y = Ss.Y + 2
		LegLength = LINELENGTH(dpP0, dpP1)
		Call DrawGrainline(dpP0, dpP1)
		If udtSetting.SeamAll > 0.0# Then
			' Seam allowance is added only to the back layer and only when SeamAll is positive.
			Call AddSeams(112, colLBack, True)
		End If
		dpP0.X = -4
		dpP0.Y = CfWaistPt.Y - 7
		' The label names both pieces because they are drawn as one.
		gsPieceName = "Front and Back"
		Call DrawStyleText(dpP0, ENUMLayers.lsdStyleText)

		bReturnVal = gActiveCAD.First(EHandle)
		Do Until bReturnVal = False
			lLayer = gActiveCAD.GetLayer(EHandle)
			If lLayer = 108 Then
				gActiveCAD.SetLayer(EHandle, 108)
			End If
			bReturnVal = gActiveCAD.Next(EHandle)
		Loop

		' Walks every entity with First/Next until Next returns False, moving the back's layer-112
		' entities onto the front's layer 108.
		bReturnVal = gActiveCAD.First(EHandle)
		Do Until bReturnVal = False
			lLayer = gActiveCAD.GetLayer(EHandle)
			If lLayer = 112 Then
				gActiveCAD.SetLayer(EHandle, 108)
			End If
			bReturnVal = gActiveCAD.Next(EHandle)
		Loop
	End Sub
	Friend Sub NoSideseamElasticSlacksFront()
		Try
			' Layer 108 and the front colour apply to everything the front draws.
			gActiveCAD.SetLayer(-1, 108)
			gActiveCAD.SetColor(-1, colLFront)
            Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
            Call SlackFrontPantLength(Ss, Inseam)
			' Same hem-allowance rule as the back.
			If (udtStyle.PantsHemline > 0) And (udtStyle.PantsHemline <> 3) Then
				HemAllowance = udtSetting.SeamAll
			Else
				HemAllowance = udtSetting.HemWidth
			End If
			Call AddLineBP(CfWaistPt, FSideWaist)
			gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
			dpP1.X = FSideHip.X
			dpP1.Y = FSideHip.Y + 0.25
			' Same side-curve construction as the back: a 0.25 offset at the hip, then points at 2
			' and 2.25.
			Call LocatePtArc(FSideHip, dpP1, FSideWaist, 2, P0)
			Call LocatePtArc(FSideHip, dpP1, FSideWaist, 2.25, P1)
			' DRAW FRONT PIECE
			Select Case udtStyle.PantLegStyle
				Case 4 'STRAIGHT
					Call DrawArcMarkings(FSideWaist, dpP1, FSideHip)
					dpP0.X = FSideHip.X
					dpP0.Y = FSideWaist.Y
					Call AddLineBP(FSideWaist, dpP0)
				Case Else
					Call AddArcBP(FSideWaist, P1, P0)
			End Select
			Call AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
			LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
			' A cut-on lap only marks the centre front, because CutOnFlyFront adds the lap after
			' the outline.
			Select Case udtStyle.LClosure
				Case 9 'CUT ON LAP
					Call DrawMarkings(CfWaistPt, FMidHip)
				Case Else
					Call AddLineBP(CfWaistPt, FMidHip)
			End Select
			gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength
			' Crotch extension curve: from FCrotchPt through (ext - 0.5, crotchY - ext/2) to (ext
			' - 0.75, crotchY - ext). With ext 2 and crotch Y 30 this gives (1.5, 29) and (1.25,
			' 28). The inseam then starts at the curve's end.
			dpP1.X = FCrotchExt - 0.5
			dpP1.Y = FCrotchPt.Y - FCrotchExt / 2
			dpP2.X = FCrotchExt - 0.75
			dpP2.Y = FCrotchPt.Y - FCrotchExt
			Call AddArcBP(FCrotchPt, dpP1, dpP2)
			ArcLength = LENGTHOFARC(FCrotchPt, dpP1, dpP2)

			dpP0.X = FCrotchExt - 0.75
			dpP0.Y = FCrotchPt.Y - FCrotchExt
			Call AddLineBP(dpP0, Inseam)
			LegLength = LINELENGTH(dpP0, Inseam)
			Select Case udtStyle.PantLegStyle
				Case 2 'BACK CURVED HEMLINE
					' Front curved hem bends the other way: the middle point is 1 unit further in
					' +X.
					dpP0.X = Ss.X + 1
					dpP0.Y = Ss.Y + 0.05
					Call DrawHemlineCurve(Ss, dpP0, Inseam)
					' The seam copy of the inseam is offset +SeamAll in X. P0 lies HemAllowance up
					' it, and DartAngle is measured against a point at hem level. Doubling that
					' angle mirrors the line to give InseamAtHem, which is computed even when
					' SeamAll is zero.
					dpP0.X = Inseam.X + udtSetting.SeamAll
					dpP0.Y = Inseam.Y
					dpP1.X = FCrotchExt - 0.75 + udtSetting.SeamAll
					dpP1.Y = FCrotchPt.Y - FCrotchExt

					'CALCULATE INSEAM AT HEM
					Call Locate(dpP0, dpP1, HemAllowance, P0)
					dpP1.X = dpP0.X - HemAllowance
					dpP1.Y = Ss.Y
					DartAngle = CalcAngle(dpP0, P0, dpP1)
					Call LinePt(dpP0, P0, HemAllowance, DartAngle * 2.0#, InseamAtHem)
					If udtSetting.SeamAll > 0.0# Then
						dpP0.X = Ss.X + 1
						dpP0.Y = Ss.Y + 0.05 - HemAllowance
						dpP1.X = Ss.X
						dpP1.Y = Ss.Y - HemAllowance
						Call DrawHemlineSeamCurve(dpP1, dpP0, InseamAtHem)
						dpP0.X = Inseam.X + udtSetting.SeamAll
						dpP0.Y = Inseam.Y
						Call DrawHemlineSeam(dpP0, InseamAtHem)
					End If
				Case 4 'STRAIGHT
					' CALCULATE INSEAM AT HEM
					InseamAtHem.X = Inseam.X + udtSetting.SeamAll
					InseamAtHem.Y = Inseam.Y - HemAllowance
					Call DrawHemline(Inseam, Ss)
					If udtSetting.SeamAll > 0 Then
						dpP0.X = Inseam.X + udtSetting.SeamAll
						dpP0.Y = Inseam.Y
						Call DrawHemlineSeam(dpP0, InseamAtHem)
						dpP0.X = Ss.X
						dpP0.Y = Ss.Y - HemAllowance
						Call DrawHemlineSeam(dpP0, InseamAtHem)
					End If
			End Select
			' The back routines read gdpFSsAtHem for DartAngle and AlignPieces, so it is set
			' before the back is drawn.
			gdpFSsAtHem.X = Ss.X
			gdpFSsAtHem.Y = Ss.Y
			gdpFInseam.X = Inseam.X
			gdpFInseam.Y = Inseam.Y
			' A waist line from the front side waist to 0.5 short of the back side waist's X spans
			' the join where no side seam exists.
			dpP0.X = BSideWaist.X - 0.5
			dpP0.Y = BSideWaist.Y
			Call AddLineBP(FSideWaist, dpP0)
			Select Case udtStyle.LClosure
				Case 9 'CUT ON LAP
					Call CutOnFlyFront(CfWaistPt, FMidHip)
			End Select
			If udtSetting.SeamAll > 0.0# Then
				Call AddSeams(108, colLFront, True)
			End If

			' draw back
			Call NoSideseamElasticSlacksBack()
		Catch ex As Exception
			Dim ErrorString As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(ErrorString, ex)
		End Try
	End Sub
	''' <summary>
	''' Same steps as the darted back, except that the waist is always one plain line and the front
	''' and back side waists are joined before alignment.
	''' </summary>
	Friend Sub NoSideseamElasticSlacksBack()
		Dim NewSsAtKnee As Double
		NewSsAtKnee = 0
		gActiveCAD.SetLayer(-1, 112)
		gActiveCAD.SetColor(-1, colLBack)
        Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        ' SLACK BACK PANT
        Call SlackBackPantLength(Ss, Inseam)
		' Same hem-allowance rule as the other routines.
		If (udtStyle.PantsHemline > 0) And (udtStyle.PantsHemline <> 3) Then
			HemAllowance = udtSetting.SeamAll
		Else
			HemAllowance = udtSetting.HemWidth
		End If
		NewSsAtKnee = Convert.ToInt16(BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop)
		Call AddLineBP(CbWaistPt, BSideWaist)
		gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
		' Wild cut or arc side, as in the darted back, without markings below the arc.
		If udtStyle.WildCut = True Then
			Call Locate(BSideHip, BSideWaist, 2, P0)
			Call AddLineBP(BSideWaist, P0)
			Call DrawMarkings(BSideHip, P0)
		Else
			dpP1.X = BSideHip.X
			dpP1.Y = BSideHip.Y + 0.25
			Call LocatePtArc(BSideHip, dpP1, BSideWaist, 2, P0)
			Call LocatePtArc(BSideHip, dpP1, BSideWaist, 2.25, P1)
			Select Case udtStyle.PantLegStyle
				Case 4 'STRAIGHT
					Call DrawArcMarkings(BSideWaist, dpP1, BSideHip)
					dpP0.X = BSideHip.X
					dpP0.Y = BSideWaist.Y
					Call AddLineBP(BSideWaist, dpP0)
				Case Else
					Call AddArcBP(BSideWaist, P1, P0)
			End Select
		End If
		Call AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
		LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
		Call AddLineBP(BMidHip, CbWaistPt)
		gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength
		If (udtStyle.PantLegStyle = 4) Then
			Inseam.X = BCrotchPt.X
		End If
		Call AddLineBP(Inseam, BCrotchPt)
		' Same curved-hem and seam-allowance construction as the darted back.
		If (udtStyle.PantLegStyle = 2) Then
			dpP0.X = Ss.X - 1
			dpP0.Y = Ss.Y + 0.05
			Call DrawHemlineCurve(Ss, dpP0, Inseam)
			If (udtSetting.SeamAll > 0.0#) Then
				Call Locate(Inseam, BCrotchPt, udtSetting.SeamAll, P0)
				Call Locate(BCrotchPt, Inseam, udtSetting.SeamAll, P1)
				Call LinePt(BCrotchPt, P1, udtSetting.SeamAll, -gdRAngle, P1)
				Call LinePt(Inseam, P0, udtSetting.SeamAll, +gdRAngle, P0)
				'CALCULATE INSEAM AT HEM
				Call Locate(P0, P1, -HemAllowance, P1)
				Call LinePt(P0, P1, HemAllowance, DEG2RAD(-8), InseamAtHem)
				Call DrawHemlineSeam(P0, InseamAtHem)
				dpP0.X = Ss.X - 1
				dpP0.Y = Ss.Y + 0.05 - HemAllowance
				dpP1.X = Ss.X
				dpP1.Y = Ss.Y - HemAllowance
				Call DrawHemlineSeamCurve(dpP1, dpP0, InseamAtHem)
			End If
		End If
		Dim TotalDelta As Double
		' Hip-width difference used for DartAngle and for the straight-leg shift.
		TotalDelta = System.Math.Abs((System.Math.Abs(FSideHip.X) - System.Math.Abs(BSideHip.X)))
		dpP0.X = BSideHip.X - TotalDelta
		dpP0.Y = BSideHip.Y
		dpP1.X = Ss.X - TotalDelta
		dpP1.Y = Ss.Y
		DartAngle = CalcAngle(dpP0, gdpFSsAtHem, dpP1)
		Select Case udtStyle.PantLegStyle
			Case 4 'STRAIGHT
				Call DrawHemline(Ss, Inseam)
				If udtSetting.SeamAll > 0 Then
					dpP0.X = Inseam.X - udtSetting.SeamAll
					dpP0.Y = Inseam.Y
					InseamAtHem.X = Inseam.X - udtSetting.SeamAll
					InseamAtHem.Y = Inseam.Y - HemAllowance
					Call DrawHemlineSeam(dpP0, InseamAtHem)
					dpP1.X = Ss.X
					dpP1.Y = Ss.Y - HemAllowance
					Call DrawHemlineSeam(dpP1, InseamAtHem)
				End If
		End Select
		' NOTCH BACK WAIST
		Call AddLineBP(FSideWaist, BSideWaist)

		Select Case udtStyle.PantLegStyle
			Case 2 'BACK CURVED HEMLINE
				LegLength = LINELENGTH(BSideWaist, BSideHip)
				If udtStyle.PantLegStyle = 2 Then
					Call LinePt(BSideHip, BSideWaist, LegLength, DEG2RAD(-(DartAngle / 2.0#)), BSideWaist)
				End If
				' The back's hip and hem points are aligned onto the front's stored points before
				' the half-angle rotation.
				Call AlignPieces(112, BSideHip, Ss, FSideHip, gdpFSsAtHem)
		End Select
		Select Case udtStyle.PantLegStyle
			Case 2 'BACK CURVED HEMLINE
				bReturnVal = gActiveCAD.SelectAll()
				Call RotateSelectedBP(BSideHip, (DartAngle / 2.0#))
				bReturnVal = gActiveCAD.DeSelectAll()
			Case 4 'STRAIGHT
				dpP0.X = TotalDelta
				dpP0.Y = 0
				Call SeparatePieces(112, dpP0)
		End Select

		' Same grainline placement across the joined side as in the darted back.
		dpP0.X = FSideHip.X
		dpP0.Y = FSideHip.Y - 5
		dpP1.X = FSideHip.X
		dpP1.Y = Ss.Y + 2
		LegLength = LINELENGTH(dpP0, dpP1)
		Call DrawGrainline(dpP0, dpP1)

		If udtSetting.SeamAll > 0.0# Then
			Call AddSeams(112, colLBack, True)
		End If
		dpP0.X = -4
		dpP0.Y = CfWaistPt.Y - 7
		gsPieceName = "Front and Back"
		Call DrawStyleText(dpP0, ENUMLayers.lsdStyleText)

		bReturnVal = gActiveCAD.First(EHandle)
		Do Until bReturnVal = False
			lLayer = gActiveCAD.GetLayer(EHandle)
			If lLayer = 108 Then
				gActiveCAD.SetLayer(EHandle, 108)
			End If
			bReturnVal = gActiveCAD.Next(EHandle)
		Loop

		' Moves the back's layer-112 entities onto 108, so the output is one combined piece.
		bReturnVal = gActiveCAD.First(EHandle)
		Do Until bReturnVal = False
			lLayer = gActiveCAD.GetLayer(EHandle)
			If lLayer = 112 Then
				gActiveCAD.SetLayer(EHandle, 108)
			End If
			bReturnVal = gActiveCAD.Next(EHandle)
		Loop
	End Sub
End Module
