' Draws the sleeve pattern's underarm seams, wrist or hem line, hem allowance and placket or cuff
' markings into the active CAD drawing. DrawSleeveUnderarmPlacket fills the wrist points through
' GetWristPts, then picks seam, hem and placket geometry from the hem shape, the placket style and
' whether the sleeve is detachable. It calls AddSleeveHem for the turned-up hem allowance and
' DrawShirtSleeveHem for slit, ease and pleat marks. Both helpers read the module-level underarm
' and wrist points, so they depend on those points being set first. Scratch points P0–P5 and
' dpP0–dpP2 are overwritten freely between steps, and each routine hands exceptions to
' GeneralError instead of rethrowing.
Option Strict Off
Option Explicit On

Imports System.Math

Partial Module modSleeves
	
	''' <summary>
	''' Builds the underarm seams and wrist finish for a sleeve of length SlvLength shifted by
	''' XOffset. As side effects it also sets gdFinWrist, gdBicepWidth and gdSleeveOverarmLength for
	''' later use.
	''' </summary>
	Friend Sub DrawSleeveUnderarmPlacket(ByVal SlvLength As Double, ByVal XOffset As Double)
		Dim EndPt As Point2d = New Point2d, TopPt As Point2d = New Point2d
		Dim dCuffWidth As Double
		Dim dOverlap As Double
		Dim dSide1 As Double
		
		dOverlap = 1.5
		' Placket strip widths: the front strip is two button widths plus 0.375 plus seam
		' allowance, the back strip one button width plus the same, e.g. ButtonWidth 0.5 and
		' SeamAll 0.625 give 2.0 and 1.5.
		dCuffWidth = udtSetting.ButtonWidth * 2 + 0.375 + udtSetting.SeamAll
		dSide1 = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll
		
		Try 
			' A zero pleat width is replaced in the shared settings, so pleat marks in
			' DrawShirtSleeveHem always sit at least one unit apart.
			If udtSetting.SleevePleatWidth = 0 Then udtSetting.SleevePleatWidth = 1
			
			Call GetWristPts(SlvLength, XOffset, BWristPt, FWristPt, dHalfWrist)
			
			' TopPt and EndPt lie SleeveShortLen down each underarm seam, and EndPt takes TopPt's
			' Y so the short-sleeve split line is horizontal even when the two seams slope
			' differently.
			Call Locate(BUArmPt, BWristPt, udtDefault.SleeveShortLen, TopPt)
			Call Locate(FUarmPt, FWristPt, udtDefault.SleeveShortLen, EndPt)
			EndPt.Y = TopPt.Y
			
			Select Case udtStyleText.SleeveHemShape
				Case "Straight", "Curved", "Pleated"
					' A detachable sleeve is drawn as an upper part and a lower part; the lower
					' part goes on layer 126 in the short-sleeve colour, and the layer and colour
					' are restored to 119 and colSleeve before leaving this branch.
					If udtStyle.SleeveDetachable Then
						' With a side placket the seams become marking lines rather than cut
						' lines, because the placket strips drawn below carry the cut edge.
						If udtStyleText.UStyle = "Side Placket" Then
							Call DrawMarkings(BUArmPt, TopPt)
							Call DrawMarkings(FUArmPt, EndPt)
							Call AddLineBP(EndPt, TopPt)
						Else
							Call AddLineBP(BUArmPt, TopPt)
							Call AddLineBP(FUarmPt, EndPt)
							Call DrawHemline(EndPt, TopPt)
						End If
						
						If udtStyleText.UStyle <> "Side Placket" Then Call AddSleeveHem(EndPt, TopPt, dOverlap)
						If udtStyleText.UStyle = "Side Placket" Then
							' Each seam end is swung through gdRAngle by the strip width to give
							' P0 and P1; the outer edge and both ends are drawn. The back strip
							' uses the opposite angle sign, so the two strips turn in mirrored
							' directions.
							Locate(FUArmPt, EndPt, dCuffWidth, P0)
							Locate(EndPt, FUArmPt, dCuffWidth, P1)
							LinePt(FUArmPt, P0, dCuffWidth, gdRAngle, P0)
							LinePt(EndPt, P1, dCuffWidth, -gdRAngle, P1)
							' Parentheses pass copies of P0 and P1, so the drawing call cannot
							' write back into the scratch points.
							AddLineBP((P0), (P1))
							
							AddLineBP(FUArmPt, P0)
							AddLineBP(EndPt, P1)
							
							' P0 and P1 are reused as the midpoints of the strip ends, giving a
							' marking line down the middle of the strip.
							LocateMid(FUArmPt, P0, P0)
							LocateMid(EndPt, P1, P1)
							DrawMarkings(P0, P1)
							
							
							Locate(BUArmPt, TopPt, dSide1, P0)
							Locate(TopPt, BUArmPt, dSide1, P1)
							LinePt(BUArmPt, P0, dSide1, -gdRAngle, P0)
							LinePt(TopPt, P1, dSide1, gdRAngle, P1)
							AddLineBP((P0), (P1))
							
							AddLineBP(BUArmPt, P0)
							AddLineBP(TopPt, P1)
							
							LocateMid(BUArmPt, P0, P0)
							LocateMid(TopPt, P1, P1)
							DrawMarkings(P0, P1)
						End If
						
						Call gActiveCAD.SetLayer(-1, 126)
						Call gActiveCAD.SetColor(-1, colSleeveShort)
						If udtStyleText.UStyle = "Side Placket" Then
							Call DrawMarkings(BWristPt, TopPt)
							Call DrawMarkings(FWristPt, EndPt)
							Call AddLineBP(EndPt, TopPt)
						Else
							Call AddLineBP(BWristPt, TopPt)
							Call AddLineBP(FWristPt, EndPt)
						End If
						
						AddLineBP((EndPt), (TopPt))
						
						Select Case udtStyleText.SleeveHemShape
							Case "Curved", "Pleated"
								Call DrawShirtSleeveHem()
						End Select
						
						' SleeveCuff 0 means no cuff. A straight hem without a placket gets a
						' hemline and slit marks; with a side placket only a plain wrist line is
						' drawn.
						If udtStyle.SleeveCuff = 0 Then
							If udtStyleText.SleeveHemShape = "Straight" And udtStyleText.UStyle <> "Side Placket" Then
								Call DrawHemline(BWristPt, FWristPt)
								Call DrawShirtSleeveHem()
							Else
								If udtStyleText.UStyle = "Side Placket" Then
									Call AddLineBP(BWristPt, FWristPt)
								End If
							End If
						Else
							If udtStyleText.SleeveHemShape = "Straight" Or udtStyleText.UStyle = "Side Placket" Then
								Call AddLineBP(BWristPt, FWristPt)
							End If
							If udtStyleText.SleeveHemShape = "Straight" Then Call DrawShirtSleeveHem()
						End If
						
						If udtStyleText.SleeveHemShape = "Straight" And udtStyleText.UStyle <> "Side Placket" Then Call AddSleeveHem(FWristPt, BWristPt, udtSetting.SleeveHemWidth)
						' Finished wrist width is the straight distance between the wrist points;
						' the gathered branch uses an arc length instead.
						gdFinWrist = LINELENGTH(BWristPt, FWristPt)
						
						' The grainline runs along X = 0, inset one unit inside the short-sleeve
						' line and the wrist, so it stays within the lower piece.
						dpP0.X = 0
						dpP0.Y = TopPt.Y - 1
						dpP1.X = 0
						dpP1.Y = BWristPt.Y + 1
						DrawGrainline(dpP0, dpP1)
						
						If udtStyleText.UStyle = "Side Placket" Then
							Locate(EndPt, FWristPt, dCuffWidth, P0)
							Locate(FWristPt, EndPt, dCuffWidth, P1)
							LinePt(EndPt, P0, dCuffWidth, gdRAngle, P0)
							LinePt(FWristPt, P1, dCuffWidth, -gdRAngle, P1)
							AddLineBP((P0), (P1))
							AddLineBP(EndPt, P0)
							AddLineBP(FWristPt, P1)
							LocateMid(EndPt, P0, P0)
							LocateMid(FWristPt, P1, P1)
							DrawMarkings(P0, P1)
							
							Locate(TopPt, BWristPt, dSide1, P0)
							Locate(BWristPt, TopPt, dSide1, P1)
							LinePt(TopPt, P0, dSide1, -gdRAngle, P0)
							LinePt(BWristPt, P1, dSide1, gdRAngle, P1)
							AddLineBP((P0), (P1))
							AddLineBP(TopPt, P0)
							AddLineBP(BWristPt, P1)
							LocateMid(TopPt, P0, P0)
							LocateMid(BWristPt, P1, P1)
							DrawMarkings(P0, P1)
						End If
						
						gActiveCAD.SetLayer(-1, 119)
						gActiveCAD.SetColor(-1, colSleeve)
					Else
						' A non-detachable sleeve runs its seams straight from underarm to wrist,
						' with no split line.
						If udtStyleText.UStyle = "Side Placket" Then
							Call DrawMarkings(BUArmPt, BWristPt)
							Call DrawMarkings(FUarmPt, FWristPt)
						Else
							Call AddLineBP(BUArmPt, BWristPt)
							Call AddLineBP(FUarmPt, FWristPt)
						End If
						gdFinWrist = LINELENGTH(BWristPt, FWristPt)
						If udtStyle.SleeveCuff = 0 Then
							If udtStyleText.SleeveHemShape = "Straight" And udtStyleText.UStyle <> "Side Placket" Then
								Call DrawHemline(BWristPt, FWristPt)
								Call DrawShirtSleeveHem()
							ElseIf udtStyleText.UStyle = "Side Placket" Then 
								Select Case udtStyleText.SleeveHemShape
									Case "Curved", "Pleated"
										Call DrawShirtSleeveHem()
									Case Else
										Call AddLineBP(BWristPt, FWristPt)
								End Select
							End If
							' Hem allowance here is skipped for garment type 1 and when there is
							' no seam allowance.
							If giGarmentType <> 1 Then
								If udtStyleText.SleeveHemShape = "Straight" And udtStyleText.UStyle <> "Side Placket" Then
									If udtSetting.SeamAll > 0 Then Call AddSleeveHem(FWristPt, BWristPt, udtSetting.SleeveHemWidth)
								End If
							End If
						Else
							If udtStyleText.SleeveHemShape = "Straight" Or udtStyleText.UStyle = "Side Placket" Then
								Select Case udtStyleText.SleeveHemShape
									Case "Curved", "Pleated"
										Call DrawShirtSleeveHem()
									Case Else
										Call AddLineBP(BWristPt, FWristPt)
								End Select
							End If
						End If
					End If
				Case "Gathered"
					If udtStyleText.UStyle = "Side Placket" Then
						Call DrawMarkings(BUArmPt, BWristPt)
						Call DrawMarkings(FUArmPt, FWristPt)
					Else
						Call AddLineBP(BUArmPt, BWristPt)
						Call AddLineBP(FUArmPt, FWristPt)
					End If
					' The gathered wrist is a three-point arc dipping 0.5 below the wrist
					' midpoint; DrawShirtSleeveHem rebuilds the same arc to place its marks.
					LocateMid(BWristPt, FWristPt, P0)
					P0.Y = P0.Y - 0.5
					Call AddArcBP((BWristPt), (P0), (FWristPt))
					gdFinWrist = LENGTHOFARC(BWristPt, P0, FWristPt)
					Call DrawShirtSleeveHem()
			End Select
			
			' Bicep width is the straight underarm-to-underarm distance, which AddSleeveHem also
			' compares against the wrist width.
			gdBicepWidth = LINELENGTH(BUArmPt, FUArmPt)
			
			' Overarm length is SlvLength minus the wrist height, e.g. 24 and a wrist at Y 1.5
			' give 22.5.
			gdSleeveOverarmLength = SlvLength - BWristPt.Y
			
			' A non-detachable side placket gets its strips along the full seam from underarm to
			' wrist, with the same widths and angle signs as the detachable case.
			If udtStyleText.UStyle = "Side Placket" And Not udtStyle.SleeveDetachable Then
				Locate(FUArmPt, FWristPt, dCuffWidth, P0)
				Locate(FWristPt, FUArmPt, dCuffWidth, P1)
				LinePt(FUArmPt, P0, dCuffWidth, gdRAngle, P0)
				LinePt(FWristPt, P1, dCuffWidth, -gdRAngle, P1)
				AddLineBP((P0), (P1))
				AddLineBP(FUArmPt, P0)
				AddLineBP(FWristPt, P1)
				LocateMid(FUArmPt, P0, P0)
				LocateMid(FWristPt, P1, P1)
				DrawMarkings(P0, P1)
				
				Locate(BUArmPt, BWristPt, dSide1, P0)
				Locate(BWristPt, BUArmPt, dSide1, P1)
				LinePt(BUArmPt, P0, dSide1, -gdRAngle, P0)
				LinePt(BWristPt, P1, dSide1, gdRAngle, P1)
				AddLineBP((P0), (P1))
				AddLineBP(BUArmPt, P0)
				AddLineBP(BWristPt, P1)
				LocateMid(BUArmPt, P0, P0)
				LocateMid(BWristPt, P1, P1)
				DrawMarkings(P0, P1)
			End If
			
		Catch ex As System.Exception
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			Call GeneralError(sProcName, ex)
		End Try
		
	End Sub
	
	''' <summary>
	''' Draws the hem allowance below the wrist line, shaped by how far the wrist width differs from
	''' the bicep width. Equal widths give a rectangle widened by SeamAll on each side. A difference
	''' under 3, e.g. bicep 16 and wrist 14.5, flares each side a further 0.25 at the hem edge. Any
	''' larger difference folds the hem sides along the offset seam lines.
	''' </summary>
	Friend Sub AddSleeveHem(ByVal dpFWristPt As Point2d, ByVal dpBWristPt As Point2d, ByVal dSleeveHemWidth As Double)
		
		Dim dRWristLen As Double
		Dim dArmLength As Double
		
		Try 
			dArmLength = LINELENGTH(BUArmPt, FUArmPt)
			dRWristLen = LINELENGTH(dpBWristPt, dpFWristPt)
			
			' Only an exact match of the two widths selects the rectangular hem; any other
			' difference under 3 falls to the flared branch.
			If Abs(dArmLength - dRWristLen) = 0 Then
				dpP0.X = dpBWristPt.X - udtSetting.SeamAll
				dpP0.Y = dpBWristPt.Y
				dpP1.X = dpBWristPt.X - udtSetting.SeamAll
				dpP1.Y = dpBWristPt.Y - dSleeveHemWidth
				Call DrawHemlineSeam(dpP0, dpP1)
				
				dpP0.X = dpFWristPt.X + udtSetting.SeamAll
				dpP0.Y = dpFWristPt.Y
				dpP1.X = dpFWristPt.X + udtSetting.SeamAll
				dpP1.Y = dpFWristPt.Y - dSleeveHemWidth
				Call DrawHemlineSeam(dpP0, dpP1)
				
				dpP0.X = dpBWristPt.X - udtSetting.SeamAll
				dpP0.Y = dpBWristPt.Y - dSleeveHemWidth
				dpP1.X = dpFWristPt.X + udtSetting.SeamAll
				dpP1.Y = dpFWristPt.Y - dSleeveHemWidth
				DrawHemlineSeam(dpP0, dpP1)
				
			ElseIf Abs(dArmLength - dRWristLen) > 0 And Abs(dArmLength - dRWristLen) < 3 Then 
				
				dpP0.X = dpBWristPt.X - udtSetting.SeamAll
				dpP0.Y = dpBWristPt.Y
				dpP1.X = dpBWristPt.X - 0.25 - udtSetting.SeamAll
				dpP1.Y = dpBWristPt.Y - dSleeveHemWidth
				Call DrawHemlineSeam(dpP0, dpP1)
				
				dpP0.X = dpFWristPt.X + udtSetting.SeamAll
				dpP0.Y = dpFWristPt.Y
				dpP1.X = dpFWristPt.X + 0.25 + udtSetting.SeamAll
				dpP1.Y = dpFWristPt.Y - dSleeveHemWidth
				Call DrawHemlineSeam(dpP0, dpP1)
				
				dpP0.X = dpBWristPt.X - 0.25 - udtSetting.SeamAll
				dpP0.Y = dpBWristPt.Y - dSleeveHemWidth
				dpP1.X = dpFWristPt.X + 0.25 + udtSetting.SeamAll
				dpP1.Y = dpFWristPt.Y - dSleeveHemWidth
				Call DrawHemlineSeam(dpP0, dpP1)
				
			Else
				
				' P0–P1 is the back seam offset outward by SeamAll, and P2 sits dSleeveHemWidth
				' along it from the wrist end toward the underarm.
				Call Locate(BUArmPt, dpBWristPt, udtSetting.SeamAll, P0)
				Call Locate(dpBWristPt, BUArmPt, udtSetting.SeamAll, P1)
				Call LinePt(BUArmPt, P0, udtSetting.SeamAll, -gdRAngle, P0)
				Call LinePt(dpBWristPt, P1, udtSetting.SeamAll, gdRAngle, P1)
				Call Locate(P1, P0, dSleeveHemWidth, P2)
				
				dpP1.X = P1.X - dSleeveHemWidth
				dpP1.Y = P1.Y
				
				' CalcAngle measures the angle at P1 between a horizontal ray and the offset seam,
				' and P2 is swung by minus twice that angle, turning the hem side back across the
				' wrist line like the seam reflected. DartAngle is shared module state and is
				' overwritten again for the front side.
				DartAngle = CalcAngle(P1, dpP1, P2)
				Call LinePt(P1, P2, dSleeveHemWidth, -(DartAngle * 2), P2)
				
				Call Locate(FUArmPt, dpFWristPt, udtSetting.SeamAll, P3)
				Call Locate(dpFWristPt, FUArmPt, udtSetting.SeamAll, P4)
				Call LinePt(FUArmPt, P3, udtSetting.SeamAll, gdRAngle, P3)
				Call LinePt(dpFWristPt, P4, udtSetting.SeamAll, -gdRAngle, P4)
				Call Locate(P4, P3, dSleeveHemWidth, P5)
				
				dpP1.X = P4.X + dSleeveHemWidth
				dpP1.Y = P4.Y
				
				DartAngle = CalcAngle(P4, dpP1, P5)
				Call LinePt(P4, P5, dSleeveHemWidth, -(DartAngle * 2), P5)
				
				' P5 and P2 are placed again at exactly dSleeveHemWidth along their swung
				' directions before the side and bottom hem lines are drawn.
				Call Locate(P4, P5, dSleeveHemWidth, P5)
				Call DrawHemlineSeam(P4, P5)
				
				Call Locate(P1, P2, dSleeveHemWidth, P2)
				Call DrawHemlineSeam(P1, P2)
				Call DrawHemlineSeam(P2, P5)
				
			End If
		Catch ex As System.Exception
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			Call GeneralError(sProcName, ex)
		End Try
	End Sub
	
	''' <summary>
	''' Finds a slit position HemPt on the wrist, plus ReversePt and two rectangle points for ease
	''' marks, using geometry that matches the hem shape. It then draws placket, cuff or ease
	''' markings there and adds pleat marks for pleated hems.
	''' </summary>
	Friend Sub DrawShirtSleeveHem()
		Dim HemPt As Point2d = New Point2d, ReversePt As Point2d = New Point2d
		Dim RectTopLeftPt As Point2d = New Point2d, RectBotRightPt As Point2d = New Point2d
		Dim dSleeveLength As Double, dArcLen As Double
		
		Try 
			Select Case udtStyleText.SleeveHemShape
				Case "Straight"
					' Straight wrist: HemPt is a quarter of the wrist width from the back point.
					' For a width of 10, HemPt is at 2.5, RectTopLeftPt at 2.0, ReversePt at 3.5
					' and RectBotRightPt at 4.0.
					dSleeveLength = LINELENGTH(FWristPt, BWristPt)
					
					'distance 1/4 sleeve length
					Locate(BWristPt, FWristPt, dSleeveLength / 4, HemPt)
					
					Locate(BWristPt, FWristPt, dSleeveLength / 4 - 0.5, RectTopLeftPt)
					
					Locate(HemPt, FWristPt, 1, ReversePt)
					
					Locate(HemPt, FWristPt, 1.5, RectBotRightPt)
				Case "Gathered"
					LocateMid(BWristPt, FWristPt, P0)
					P0.Y = P0.Y - 0.5
					
					dSleeveLength = LENGTHOFARC(FWristPt, P0, BWristPt)
					LocatePtArc(BWristPt, P0, FWristPt, dSleeveLength / 4, HemPt)
					
					LocatePtArc(BWristPt, P0, FWristPt, dSleeveLength / 4 - 0.5, RectTopLeftPt)
					
					LocatePtArc(HemPt, P0, FWristPt, 1, ReversePt)
					
					LocatePtArc(HemPt, P0, FWristPt, 1.5, RectBotRightPt)
					
				' Curved and pleated hems get two arcs meeting at X = 0, bulging 0.25 on either
				' side of the wrist height; the marks sit at fixed distances 1.5 to 3.5 along the
				' back arc.
				Case Else
					dpP1.X = 2
					dpP1.Y = FWristPt.Y + 0.25
					
					dpP2.X = 0
					dpP2.Y = FWristPt.Y
					Call AddArcBP(FWristPt, dpP1, dpP2)
					
					dSleeveLength = LENGTHOFARC((FWristPt), (dpP1), (dpP2))
					
					dpP1.X = -2
					dpP1.Y = FWristPt.Y - 0.25
					
					dpP2.X = 0
					dpP2.Y = FWristPt.Y
					Call AddArcBP(BWristPt, dpP1, dpP2)
					
					dArcLen = LENGTHOFARC((BWristPt), (dpP1), (dpP2))
					
					LocatePtArc(BWristPt, dpP1, dpP2, 2, HemPt)
					
					LocatePtArc(BWristPt, dpP1, dpP2, 3, ReversePt)
					
					LocatePtArc(BWristPt, dpP1, dpP2, 1.5, RectTopLeftPt)
					
					LocatePtArc(BWristPt, dpP1, dpP2, 3.5, RectBotRightPt)
			End Select
			
			Select Case (udtStyleText.SleevePlacket)
				' Tailored placket: a vertical slash line at HemPt.X from just below zero to 4.5,
				' labelled at height 2.5. These Y values are absolute and are not offset from
				' HemPt.
				Case "Tailored"
					Dim lOverlapLength As Double
					lOverlapLength = 4.5
					
					dpP0.X = HemPt.X
					dpP0.Y = -udtSetting.SeamAll
					dpP1.X = HemPt.X
					dpP1.Y = lOverlapLength
					DrawDartLeg(dpP0, dpP1)
					
					dpP0.X = HemPt.X
					dpP0.Y = 2.5
					gsPieceName = "Slash Line"
					DrawTextToAngle(dpP0, gdRAngle)
					
				' Bias-bound placket: two legs 0.125 either side of HemPt.X meet at height 3, with
				' a centre leg and a filled circle at the left leg's base.
				Case "Bias Bound"
					dpP0.X = HemPt.X + 0.125
					dpP0.Y = -udtSetting.SeamAll
					dpP1.X = HemPt.X
					dpP1.Y = 3
					DrawDartLeg(dpP0, dpP1)
					
					dpP0.X = HemPt.X - 0.125
					dpP0.Y = -udtSetting.SeamAll
					dpP1.X = HemPt.X
					dpP1.Y = 3
					DrawDartLeg(dpP0, dpP1)
					
					FilledEaseCircleMarking(dpP0)
					
					dpP0.X = HemPt.X
					dpP0.Y = -udtSetting.SeamAll
					dpP1.X = HemPt.X
					dpP1.Y = 3
					DrawDartLeg(dpP0, dpP1)
					
				Case Else
					If udtStyle.SleeveCuff > 0 Then
						Select Case udtStyle.SleeveCuff
							' These cuff styles receive no slit or ease marks at all.
							Case 3, 5, 6, 7, 8, 9, 10, 11, 15, 16, 18, 20, 21, 22, 23, 24
								
							' Cuff 2 draws the same V-shaped slit as the bias binding, but
							' measured from HemPt's own height rather than from fixed heights.
							Case 2
								
								dpP0.X = HemPt.X + 0.125
								dpP0.Y = HemPt.Y
								
								dpP1.X = HemPt.X
								dpP1.Y = HemPt.Y + 3
								
								Call DrawDartLeg(dpP0, dpP1)
								
								dpP0.X = HemPt.X - 0.125
								dpP0.Y = HemPt.Y
								
								dpP1.X = HemPt.X
								dpP1.Y = HemPt.Y + 3
								
								Call DrawDartLeg(dpP0, dpP1)
								
								FilledEaseCircleMarking(dpP0)
								
								dpP1.X = HemPt.X
								dpP1.Y = HemPt.Y + 3
								
								Call DrawDartLeg(HemPt, dpP1)
								
							Case Else
								Call FilledEaseCircleMarking(HemPt)
								Call EaseCircleMarking(ReversePt)
								Call EaseRectangleMarking(RectTopLeftPt)
								Call EaseRectangleMarking(RectBotRightPt)
						End Select
					End If
			End Select
			
			' Pleat marks are one-unit vertical ticks. On the front arc they sit 1 and
			' PleatWidth+1 from the centre; on the back arc they sit 0.25 and PleatWidth+0.25,
			' e.g. 1 and 2, then 0.25 and 1.25 for a width of 1.
			If udtStyleText.SleeveHemShape = "Pleated" Then
				dpP1.X = 2
				dpP1.Y = FWristPt.Y + 0.25
				
				dpP2.X = 0
				dpP2.Y = FWristPt.Y
				LocatePtArc(dpP2, dpP1, FWristPt, 1, P0)
				LocatePtArc(dpP2, dpP1, FWristPt, udtSetting.SleevePleatWidth + 1, P1)
				
				dpP0.X = P0.X
				dpP0.Y = P0.Y + 1
				Call DrawMarkings(P0, dpP0)
				
				dpP0.X = P1.X
				dpP0.Y = P1.Y + 1
				Call DrawMarkings(P1, dpP0)
				
				dpP0.X = 0
				dpP0.Y = FWristPt.Y
				
				dpP1.X = -2
				dpP1.Y = FWristPt.Y - 0.25
				
				dpP2.X = BWristPt.X
				dpP2.Y = FWristPt.Y
				
				LocatePtArc(dpP0, dpP1, dpP2, 0.25, P0)
				LocatePtArc(dpP0, dpP1, dpP2, udtSetting.SleevePleatWidth + 0.25, P1)
				
				dpP0.X = P0.X
				dpP0.Y = P0.Y + 1
				Call DrawMarkings(P0, dpP0)
				
				dpP0.X = P1.X
				dpP0.Y = P1.Y + 1
				Call DrawMarkings(P1, dpP0)
			End If
			
		Catch ex As System.Exception
			Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			Call GeneralError(sProcName, ex)
		End Try
	End Sub
	
End Module
