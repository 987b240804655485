' Draws the pattern pieces for two decorative skirt styles: a skirt with a side panel insert and a
' straight skirt with pointed godet inserts. Each front routine builds skirt front piece 108 on
' layer 1. It then calls a private routine that drafts the insert as its own piece from points the
' front left in module-level variables such as P0R, CenterPt0, CenterPt1, SidePt0–2 and the hem
' points. The insert therefore has to be drawn right after its front, before those variables are
' overwritten. Back routines repeat the front's waist and side-seam steps mirrored toward negative
' X on layer 2, and inserts flare by turning a leg through an angle derived from HemFlare. Inserts
' and backs end with SeparatePieces using the same piece number they passed to AddSeams.
Partial Module modDecoSkirts

	''' <summary>
	''' Sets giComponentFlag to 5 before drafting. Any exception, including one raised while the
	''' side panel is drawn at the end, is passed to GeneralError with this method's name.
	''' </summary>
	Friend Sub DecoSideInsertSkirtFront()
		giComponentFlag = 5
		Try

			GetLayer(iLayerNum, colLayerColor, 1)
			GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

			CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

			SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
			' FHip sizes the panel below. DecoSideInsertSkirtBack reads BHip without calling
			' GetHip, so it relies on the value this call stores.
			GetHip(FHip, BHip)
			' Offsetting FMidHip 0.25 in Y from the side hip gives AddArcBP a middle point, so the
			' waist-to-hip side seam becomes a shallow curve instead of a straight line.
			FMidHip.X = FSideHip.X ' defined as points on the side seam
			FMidHip.Y = FSideHip.Y + 0.25

			' LWaist 2, 3, 5 and 12 get a casing and 8 gets elastic darts. Any other value uses
			' one to three darts, and any other dart count gives a plain line from centre waist to
			' side waist.
			Select Case udtStyle.LWaist
				Case 2, 3, 5, 12
					DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)

				Case 8
					DrawElasticFrontSkirtDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)

				Case Else
					If udtStyle.NumFWaistDarts = 1 Then
						DrawOneFrontSkirtDart()
					ElseIf udtStyle.NumFWaistDarts = 2 Then
						DrawTwoFrontSkirtDarts()
					ElseIf udtStyle.NumFWaistDarts = 3 Then
						DrawThreeFrontSkirtDarts()
					Else
						AddLineBP(CfWaistPt, FSideWaist)
					End If
			End Select

			AddArcBP(FSideWaist, FMidHip, FSideHip)
			Call FilledRectangleMarking(FSideHip)
			' The panel's inner corner P0R sits a third of the front hip in from the side, so FHip
			' 9 puts it 3 units from FSideHip.X. Style 3 keeps it level with the hip. Style 2
			' drops it 3 units and curves the top edge through a point 0.25 off the side hip, and
			' other styles drop it 3 units with a straight edge. In every case CenterPt0 drops P0R
			' straight to the hem.
			Select Case udtStyle.PanelStyle
				Case 3
					P0R.X = FSideHip.X + FHip / 3
					P0R.Y = FSideHip.Y
					CenterPt0.X = P0R.X
					CenterPt0.Y = FSideHem.Y
					AddLineBP(FSideHip, P0R)
					AddLineBP(P0R, CenterPt0)
				Case 2
					P0R.X = FSideHip.X + FHip / 3
					P0R.Y = FSideHip.Y - 3
					CenterPt0.X = P0R.X
					CenterPt0.Y = FSideHem.Y
					dpP0.X = FSideHip.X + 0.25
					dpP0.Y = FSideHip.Y
					AddArcBP(FSideHip, dpP0, P0R)
					AddLineBP(P0R, CenterPt0)
				Case Else
					P0R.X = FSideHip.X + FHip / 3
					P0R.Y = FSideHip.Y - 3
					CenterPt0.X = P0R.X
					CenterPt0.Y = FSideHem.Y
					AddLineBP(FSideHip, P0R)
					AddLineBP(P0R, CenterPt0)
			End Select
			' P0R and CenterPt0 stay in module variables that SidePanelInsert reads, so the call
			' at the end must remain after this block.
			CircleMarking(P0R)
			SkirtFrontHemShapes(CfHem, CenterPt0)

			If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
			dpP0.X = -6
			dpP0.Y = CfWaistPt.Y - 4 ' label
			gsPieceName = "Skirt Front"
			DrawStyleText(dpP0, 108)
			SidePanelInsert(FSideHip, FSideHem)
		Catch ex As System.Exception
			Dim sCurrentProcedureName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			GeneralError(sCurrentProcedureName, ex)
		End Try
	End Sub
	''' <summary>
	''' Mirrors the front side-insert logic for back piece 112, with P0L and the arc's middle point
	''' offset toward negative X.
	''' </summary>
	Friend Sub DecoSideInsertSkirtBack()
		GetLayer(iLayerNum, colLayerColor, 2)
		GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

		CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

		SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)
		Select Case udtStyle.LWaist
			Case 2, 3, 5, 12
				DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
			Case 8
				DrawElasticBackSkirtDarts(BSideWaist)
			Case Else
				Select Case udtStyle.NumBWaistDarts
					Case 1
						DrawOneBackSkirtDart()
					Case 2
						DrawTwoBackSkirtDarts()
					Case 3
						DrawThreeBackSkirtDarts()
					Case Else
						AddLineBP(CbWaistPt, BSideWaist)
				End Select
		End Select

		BMidHip.X = BSideHip.X
		BMidHip.Y = BSideHip.Y + 0.25
		AddArcBP(BSideWaist, BMidHip, BSideHip)
		Call FilledRectangleMarking(BSideHip)
		' BHip is not refreshed here, so P0L uses whatever the last GetHip call left, for example
		' from DecoSideInsertSkirtFront. With BHip 9, P0L sits 3 units left of BSideHip.X.
		Select Case udtStyle.PanelStyle
			Case 3
				P0L.X = BSideHip.X - BHip / 3
				P0L.Y = BSideHip.Y
				CenterPt1.X = P0L.X
				CenterPt1.Y = BSideHem.Y
				AddLineBP(BSideHip, P0L)
				AddLineBP(P0L, CenterPt1)
			Case 2
				P0L.X = BSideHip.X - BHip / 3
				P0L.Y = BSideHip.Y - 3
				CenterPt1.X = P0L.X
				CenterPt1.Y = BSideHem.Y
				dpP0.X = BSideHip.X - 0.25
				dpP0.Y = BSideHip.Y
				AddArcBP(BSideHip, dpP0, P0L)
				AddLineBP(P0L, CenterPt1)
			Case Else
				P0L.X = BSideHip.X - BHip / 3
				P0L.Y = BSideHip.Y - 3
				CenterPt1.X = P0L.X
				CenterPt1.Y = BSideHem.Y
				AddLineBP(BSideHip, P0L)
				AddLineBP(P0L, CenterPt1)
		End Select

		CircleMarking(P0L)
		SkirtBackHemShapes(CbHem, CenterPt1)
		If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)
		dpP0.X = -(gdBodyWidth - 2)
		dpP0.Y = CbWaistPt.Y - 4
		gsPieceName = "Skirt Back"
		DrawText(dpP0, 112)
		' The separation offset for piece 112 takes its X from the front side hip.
		dpP0.X = FSideHip.X
		dpP0.Y = 0 ' just for the first piece in the pattern
		SeparatePieces(112, dpP0)
	End Sub
	''' <summary>
	''' Builds side panel piece 111 on layer 3 from the P0R and CenterPt0 left by
	''' DecoSideInsertSkirtFront, with the front's side hip and hem passed in. The top edge is an
	''' arc for style 2 and a straight line otherwise. Style 3 also gets the straight line here
	''' because P0R already carries its level height.
	''' </summary>
	Private Sub SidePanelInsert(FSideHip As Point2d, FSideHem As Point2d)
		GetLayer(iLayerNum, colLayerColor, 3)
		Call DrawMarkings(FSideHip, FSideHem)
		Select Case udtStyle.PanelStyle
			Case 2
				dpP0.X = FSideHip.X + 0.25
				dpP0.Y = FSideHip.Y
				AddArcBP(FSideHip, dpP0, P0R)
			Case Else
				AddLineBP(FSideHip, P0R)
		End Select

		' The inner leg P0R→CenterPt0 is turned by the angle INCHtoRAD derives from HemFlare,
		' using that leg's own length, to give FCenterHem. The hem then curves from FSideHem
		' through a point 0.25 toward the panel to that flared corner.
		dAngle = INCHtoRAD(P0R, CenterPt0, udtSetting.HemFlare)
		LegLength = LINELENGTH(P0R, CenterPt0)
		LinePt(P0R, CenterPt0, LegLength, dAngle, FCenterHem)
		AddLineBP(P0R, FCenterHem)
		dpP0.X = FSideHem.X + 0.25
		dpP0.Y = FSideHem.Y
		AddArcBP(FSideHem, dpP0, FCenterHem)
		CircleMarking(P0R)
		If udtSetting.SeamAll > 0 Then AddSeams(111, colLCFront, True)
		' With seams on, vertical seam marks are added at the top (True) and bottom (False) of the
		' side edge.
		If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(FSideHip, udtSetting.SeamAll, True, 1)
		If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(FSideHem, udtSetting.SeamAll, False, 1)
		gsPieceName = "Side Panel"
		dpP0.X = FSideHip.X + 1
		dpP0.Y = P0R.Y - 3 ' Label
		DrawText(dpP0, 111)
		' The fold note sits 0.125 inside the side-hip line and is turned by gdRAngle so it runs
		' along that edge.
		dpP0.X = FSideHip.X + 0.125 ' fold
		dpP0.Y = P0R.Y - 3
		DrawPlaceOnFoldText(dpP0, gdRAngle)
		dpP0.X = 16
		dpP0.Y = 0 ' just for the first piece in the pattern
		SeparatePieces(111, dpP0)
	End Sub
	''' <summary>
	''' Drafts skirt front piece 108 for the godet style, sets the godet points, then draws both
	''' godets. Errors go to GeneralError.
	''' </summary>
	Friend Sub DecoGodetInsertStraightSkirtFront()
		Try

			GetLayer(iLayerNum, colLayerColor, 1)
			GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

			CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

			SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

			Select Case udtStyle.LWaist
				Case 2, 3, 5, 12
					DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
				Case 8
					DrawElasticFrontSkirtDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
				Case Else
					If udtStyle.NumFWaistDarts = 1 Then
						DrawOneFrontSkirtDart()
					ElseIf udtStyle.NumFWaistDarts = 2 Then
						DrawTwoFrontSkirtDarts()
					ElseIf udtStyle.NumFWaistDarts = 3 Then
						DrawThreeFrontSkirtDarts()
					Else
						AddLineBP(CfWaistPt, FSideWaist)
					End If
			End Select

			' Worked example with LYokeDepth 6, PleatWidth 4 and FSideHip.X 10. CenterPt1 lands at
			' (CfWaistPt.X − 2, waist − 3) and CenterPt0 on centre front at waist − 4. The side
			' godet's top corners fall at X 7 and X 3, with apex SidePt2 at (5, waist − 7). The
			' centre godet starts at half the yoke depth and the side godet at the full depth.
			dYokeDepth = udtSetting.LYokeDepth

			CenterPt0.X = CfWaistPt.X
			CenterPt0.Y = CfWaistPt.Y - (dYokeDepth / 2 + 1)
			CenterPt1.X = CfWaistPt.X - udtSetting.PleatWidth / 2
			CenterPt1.Y = CfWaistPt.Y - (dYokeDepth / 2)
			CenterHemPt0.X = CfWaistPt.X - udtSetting.PleatWidth / 2
			CenterHemPt0.Y = CfHem.Y

			' The side godet is centred at half of FSideHip.X and is PleatWidth wide.
			SidePt0.X = FSideHip.X / 2 + udtSetting.PleatWidth / 2
			SidePt0.Y = CfWaistPt.Y - dYokeDepth
			SidePt1.X = FSideHip.X / 2 - udtSetting.PleatWidth / 2
			SidePt1.Y = CfWaistPt.Y - dYokeDepth
			SidePt2.X = FSideHip.X / 2
			SidePt2.Y = CfWaistPt.Y - (dYokeDepth + 1)
			SideHemPt0.X = FSideHip.X / 2 + udtSetting.PleatWidth / 2
			SideHemPt0.Y = CfHem.Y
			SideHemPt1.X = FSideHip.X / 2 - udtSetting.PleatWidth / 2
			SideHemPt1.Y = CfHem.Y
			' Style 2 rounds the tops. CenterPt0 moves to 1 unit on the other side of CenterPt1's
			' Y, and the arc's third point mirrors CenterPt1 across centre front. The point a
			' quarter along that arc becomes the middle point for DrawArcMarkings between
			' CenterPt1 and CenterPt0. The side godet's arc passes 1 unit beyond its corners
			' rather than through SidePt2. In both styles the centre godet appears only as
			' markings on the front, while the side godet edges are drawn as cut lines.
			Select Case udtStyle.PanelStyle
				Case 2
					CenterPt0.X = CfWaistPt.X
					CenterPt0.Y = CenterPt1.Y + 1
					dpP0.X = CfWaistPt.X + udtSetting.PleatWidth / 2
					dpP0.Y = CenterPt1.Y
					LegLength = LENGTHOFARC(CenterPt1, CenterPt0, dpP0)
					LocatePtArc(CenterPt1, CenterPt0, dpP0, LegLength / 4, dpP0)
					DrawArcMarkings(CenterPt1, dpP0, CenterPt0)
					DrawMarkings(CenterPt1, CenterHemPt0)
					DrawDiamondMarking(CenterPt0)
					RectangleMarking(CenterPt1)
					RectangleMarking(CenterHemPt0)

					dpP0.X = SidePt2.X
					dpP0.Y = SidePt1.Y + 1
					AddArcBP(SidePt0, dpP0, SidePt1)
					AddLineBP(SidePt0, SideHemPt0)
					AddLineBP(SidePt1, SideHemPt1)
					FilledCircleMarking(SidePt0)
					FilledCircleMarking(SidePt1)
					FilledCircleMarking(SideHemPt0)
					FilledCircleMarking(SideHemPt1)
				Case Else
					DrawMarkings(CenterPt0, CenterPt1)
					DrawMarkings(CenterPt1, CenterHemPt0)
					DrawDiamondMarking(CenterPt0)
					RectangleMarking(CenterPt1)
					RectangleMarking(CenterHemPt0)
					AddLineBP(SidePt0, SidePt2)
					AddLineBP(SidePt1, SidePt2)
					AddLineBP(SidePt0, SideHemPt0)
					AddLineBP(SidePt1, SideHemPt1)
					FilledCircleMarking(SidePt0)
					FilledCircleMarking(SidePt1)
					FilledCircleMarking(SideHemPt0)
					FilledCircleMarking(SideHemPt1)
			End Select

			FMidHip.X = FSideHip.X 'defined as points on the side seam
			FMidHip.Y = FSideHip.Y + 0.25
			AddArcBP(FSideWaist, FMidHip, FSideHip)
			FilledRectangleMarking(FSideHip)
			AddLineBP(FSideHip, FSideHem)

			' The hem is drawn as two lines ending at the side godet's hem points rather than as
			' one line.
			AddLineBP(CfHem, SideHemPt0)
			AddLineBP(SideHemPt1, FSideHem)

			If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
			dpP0.X = -6
			dpP0.Y = CfWaistPt.Y - 4 ' Label
			gsPieceName = "Skirt Front"
			DrawStyleText(dpP0, 108)
			' Both godet routines read CenterPt0, CenterPt1, CenterHemPt0, SidePt0–2, SideHemPt0,
			' SideHemPt1, CfHem and CfWaistPt from module variables, so they must run after the
			' point setup above.
			CenterPointedGodet()
			SidePointedGodet()
		Catch ex As System.Exception
			Dim sCurrentProcedureName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			GeneralError(sCurrentProcedureName, ex)
		End Try
	End Sub
	''' <summary>
	''' Back godet skirt piece 112 on layer 2. This routine calls GetHip itself before using BHip.
	''' </summary>
	Friend Sub DecoGodetInsertStraightSkirtBack()
		GetLayer(iLayerNum, colLayerColor, 2)

		GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

		GetHip(FHip, BHip)
		CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

		SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

		Select Case udtStyle.LWaist
			Case 2, 3, 5, 12
				DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
			Case 8
				DrawElasticBackSkirtDarts(BSideWaist)
			Case Else
				Select Case udtStyle.NumBWaistDarts
					Case 1
						DrawOneBackSkirtDart()
					Case 2
						DrawTwoBackSkirtDarts()
					Case 3
						DrawThreeBackSkirtDarts()
					Case Else
						AddLineBP(CbWaistPt, BSideWaist)
				End Select
		End Select

		dYokeDepth = udtSetting.LYokeDepth

		CenterPt0.X = CbWaistPt.X
		CenterPt0.Y = CbWaistPt.Y - (dYokeDepth / 2) - 1
		CenterPt1.X = CbWaistPt.X + udtSetting.PleatWidth / 2
		CenterPt1.Y = CbWaistPt.Y - (dYokeDepth / 2)
		CenterHemPt0.X = CbWaistPt.X + udtSetting.PleatWidth / 2
		CenterHemPt0.Y = CbHem.Y

		' The side godet is centred half the back hip in from the back side seam, and SidePt0 is
		' the corner with the smaller X. For example, BSideHip.X 10, BHip 8 and PleatWidth 4 put
		' SidePt2 at X 6, with corners at X 4 and X 8.
		SidePt0.X = BSideHip.X - BHip / 2 - udtSetting.PleatWidth / 2
		SidePt0.Y = CbWaistPt.Y - dYokeDepth
		SidePt1.X = BSideHip.X - BHip / 2 + udtSetting.PleatWidth / 2
		SidePt1.Y = CbWaistPt.Y - dYokeDepth
		SidePt2.X = BSideHip.X - BHip / 2
		SidePt2.Y = CbWaistPt.Y - (dYokeDepth + 1)
		SideHemPt0.X = BSideHip.X - BHip / 2 - udtSetting.PleatWidth / 2
		SideHemPt0.Y = CbHem.Y
		SideHemPt1.X = BSideHip.X - BHip / 2 + udtSetting.PleatWidth / 2
		SideHemPt1.Y = CbHem.Y
		Select Case udtStyle.PanelStyle
			Case 2
				CenterPt0.X = CbWaistPt.X
				CenterPt0.Y = CenterPt1.Y + 1
				dpP0.X = CbWaistPt.X - udtSetting.PleatWidth / 2
				dpP0.Y = CenterPt1.Y
				LegLength = LENGTHOFARC(CenterPt1, CenterPt0, dpP0)
				LocatePtArc(CenterPt1, CenterPt0, dpP0, LegLength / 4, dpP0)
				DrawArcMarkings(CenterPt1, dpP0, CenterPt0)
				DrawMarkings(CenterPt1, CenterHemPt0)
				DrawDiamondMarking(CenterPt0)
				RectangleMarking(CenterPt1)
				RectangleMarking(CenterHemPt0)
				dpP0.X = SidePt2.X
				dpP0.Y = SidePt1.Y + 1
				AddArcBP(SidePt0, dpP0, SidePt1)
				AddLineBP(SidePt0, SideHemPt0)
				AddLineBP(SidePt1, SideHemPt1)
				FilledCircleMarking(SidePt0)
				FilledCircleMarking(SidePt1)
				FilledCircleMarking(SideHemPt0)
				FilledCircleMarking(SideHemPt1)
			Case Else
				DrawMarkings(CenterPt0, CenterPt1)
				DrawMarkings(CenterPt1, CenterHemPt0)
				DrawDiamondMarking(CenterPt0)
				RectangleMarking(CenterPt1)
				RectangleMarking(CenterHemPt0)
				AddLineBP(SidePt0, SidePt2)
				AddLineBP(SidePt1, SidePt2)
				AddLineBP(SidePt0, SideHemPt0)
				AddLineBP(SidePt1, SideHemPt1)
				FilledCircleMarking(SidePt0)
				FilledCircleMarking(SidePt1)
				FilledCircleMarking(SideHemPt0)
				FilledCircleMarking(SideHemPt1)
		End Select

		BMidHip.X = BSideHip.X
		BMidHip.Y = BSideHip.Y + 0.25
		AddArcBP(BSideWaist, BMidHip, BSideHip)
		AddLineBP(BSideHip, BSideHem)
		Call FilledRectangleMarking(BSideHip)

		AddLineBP(CbHem, SideHemPt0)
		AddLineBP(SideHemPt1, BSideHem)

		If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)
		dpP0.X = -(gdBodyWidth - 2)
		dpP0.Y = CbWaistPt.Y - 4 ' label
		gsPieceName = "Skirt Back"
		DrawText(dpP0, 112)
		' The offset for the back piece comes from GetSeparatePiecesBackOffset instead of a fixed
		' value.
		GetSeparatePiecesBackOffset(dpP0)
		SeparatePieces(112, dpP0)
	End Sub

	''' <summary>
	''' Centre godet piece 111 on layer 3, drawn on one side of the centre front line from CenterPt0
	''' down to CfHem and marked to be placed on the fold.
	''' </summary>
	Private Sub CenterPointedGodet()
		GetLayer(iLayerNum, colLayerColor, 3)
		DrawCF(CenterPt0, CfHem)
		' Style 2 recomputes CenterPt0 and the quarter-arc point the same way the front did,
		' because dpP0 has been reused since then. This time the arc is added as the cut edge
		' instead of a marking.
		Select Case udtStyle.PanelStyle
			Case 2
				CenterPt0.X = CfWaistPt.X
				CenterPt0.Y = CenterPt1.Y + 1
				dpP0.X = CfWaistPt.X + udtSetting.PleatWidth / 2
				dpP0.Y = CenterPt1.Y
				LegLength = LENGTHOFARC(CenterPt1, CenterPt0, dpP0)
				LocatePtArc(CenterPt1, CenterPt0, dpP0, LegLength / 4, dpP0)
				AddArcBP(CenterPt1, dpP0, CenterPt0)
			Case Else
				AddLineBP(CenterPt0, CenterPt1)
		End Select

		' The leg CenterPt1→CenterHemPt0 is turned by −dAngle, the opposite sign to the side
		' panel, keeping its own length, to give P0. The hem then arcs from CfHem through a point
		' 0.25 toward negative X.
		dAngle = INCHtoRAD(CenterPt1, CenterHemPt0, udtSetting.HemFlare)
		LegLength = LINELENGTH(CenterPt1, CenterHemPt0)
		LinePt(CenterPt1, CenterHemPt0, LegLength, -dAngle, P0)

		AddLineBP(CenterPt1, P0)
		dpP0.X = CfHem.X - 0.25
		dpP0.Y = CfHem.Y
		AddArcBP(CfHem, dpP0, P0)
		DrawDiamondMarking(CenterPt0)
		RectangleMarking(CenterPt1)
		RectangleMarking(P0)
		If udtSetting.SeamAll > 0 Then AddSeams(111, colLCFront, True)
		If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(CenterPt0, udtSetting.SeamAll, True, 1)
		If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(CfHem, udtSetting.SeamAll, False, 1)
		gsPieceName = "Center Godet"
		dpP0.X = CenterPt0.X - 2
		dpP0.Y = CenterHemPt0.Y + 2 ' Label
		DrawText(dpP0, 111)
		dpP0.X = CenterPt0.X ' fold
		dpP0.Y = CenterHemPt0.Y + 4
		DrawPlaceOnFoldText(dpP0, modGlobals.gdRAngle)
		dpP0.X = 8
		dpP0.Y = 0 ' just for the first piece in the pattern
		SeparatePieces(111, dpP0)
	End Sub
	''' <summary>
	''' Side godet piece 109 on layer 7. Its top is an arc for style 2 and otherwise a point at
	''' SidePt2.
	''' </summary>
	Private Sub SidePointedGodet()
		GetLayer(iLayerNum, colLayerColor, 7)
		Select Case udtStyle.PanelStyle
			Case 2
				dpP0.X = SidePt2.X
				dpP0.Y = SidePt1.Y + 1
				AddArcBP(SidePt0, dpP0, SidePt1)
			Case Else
				AddLineBP(SidePt0, SidePt2)
				AddLineBP(SidePt1, SidePt2)
		End Select

		' The two legs are turned by +dAngle and −dAngle, so they spread in opposite directions.
		' The hem arc runs from P0 through a point under SidePt2, 0.25 off the hem line, to P1.
		dAngle = INCHtoRAD(SidePt0, SideHemPt0, udtSetting.HemFlare)
		LegLength = LINELENGTH(SidePt0, SideHemPt0)
		LinePt(SidePt0, SideHemPt0, LegLength, dAngle, P0)
		dAngle = INCHtoRAD(SidePt1, SideHemPt1, udtSetting.HemFlare)
		LegLength = LINELENGTH(SidePt1, SideHemPt1)
		LinePt(SidePt1, SideHemPt1, LegLength, -dAngle, P1)

		AddLineBP(SidePt0, P0)
		AddLineBP(SidePt1, P1)
		FilledCircleMarking(SidePt0)
		FilledCircleMarking(SidePt1)
		FilledCircleMarking(P0)
		FilledCircleMarking(P1)
		dpP0.X = SidePt2.X
		dpP0.Y = SideHemPt0.Y - 0.25
		AddArcBP(P0, dpP0, P1)

		' The marking runs from the apex to the hem arc's middle point.
		DrawMarkings(SidePt2, dpP0)

		If udtSetting.SeamAll > 0 Then AddSeams(109, colLSFront, True)
		gsPieceName = "Side Godet"
		dpP0.X = SidePt2.X - 2
		dpP0.Y = SideHemPt0.Y + 2 ' Label
		DrawText(dpP0, 109)
		dpP0.X = 20
		dpP0.Y = 0 ' just for the first piece in the pattern
		SeparatePieces(109, dpP0)
	End Sub
	''' <summary>
	''' Drafts the same godet shape as SidePointedGodet, but the apex comes in as CenterPt0. The
	''' parameters hide the module variables of the same names, while SidePt2 and the P0/P1 outputs
	''' are still module-level. The piece is separated with offset (0, −4).
	''' </summary>
	Private Sub DecoGodet(SidePt0 As Point2d, SidePt1 As Point2d, CenterPt0 As Point2d, SideHemPt0 As Point2d, SideHemPt1 As Point2d)
		GetLayer(iLayerNum, colLayerColor, 7)

		' In style 2 the top arc runs through CenterPt0 itself. Other styles draw two straight
		' lines meeting at CenterPt0.
		Select Case udtStyle.PanelStyle
			Case 2
				dpP0.X = SidePt2.X
				dpP0.Y = SidePt1.Y + 1
				AddArcBP(SidePt0, CenterPt0, SidePt1)
			Case Else
				AddLineBP(SidePt0, CenterPt0)
				AddLineBP(SidePt1, CenterPt0)
		End Select

		dAngle = INCHtoRAD(SidePt0, SideHemPt0, udtSetting.HemFlare)
		LegLength = LINELENGTH(SidePt0, SideHemPt0)
		LinePt(SidePt0, SideHemPt0, LegLength, dAngle, P0)
		dAngle = INCHtoRAD(SidePt1, SideHemPt1, udtSetting.HemFlare)
		LegLength = LINELENGTH(SidePt1, SideHemPt1)
		LinePt(SidePt1, SideHemPt1, LegLength, -dAngle, P1)

		AddLineBP(SidePt0, P0)
		AddLineBP(SidePt1, P1)
		FilledCircleMarking(SidePt0)
		FilledCircleMarking(SidePt1)
		FilledCircleMarking(P0)
		FilledCircleMarking(P1)
		dpP0.X = CenterPt0.X
		dpP0.Y = SideHemPt0.Y - 0.25
		AddArcBP(P0, dpP0, P1)
		DrawMarkings(CenterPt0, dpP0)

		If udtSetting.SeamAll > 0 Then AddSeams(109, colLSFront, True)
		gsPieceName = "Godet"
		dpP0.X = CenterPt0.X - 0.25
		dpP0.Y = SideHemPt0.Y + 2 ' Label
		DrawText(dpP0, 109)
		dpP0.X = 0
		dpP0.Y = -4 ' just for the first piece in the pattern
		SeparatePieces(109, dpP0)
	End Sub
End Module
