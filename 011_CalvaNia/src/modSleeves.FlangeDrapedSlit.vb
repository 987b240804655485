' These routines draft sleeve pattern pieces into the active CAD drawing from armhole lengths,
' measurements and style settings shared at module level. Each one derives a cap height from the
' front and back capline lengths, solves bicep half-widths with Pythagoras, places construction
' points, then draws outlines, markings, labels and optional seam allowances on layer 119 (the
' slit sleeve also uses layer 120). Results such as gdSleeveSloperYOffset, and in two routines
' gdBCapLength and gdFCapLength, are left in shared globals for later drafting. The scratch points
' dpP0 and dpP1 are overwritten constantly, so each value must be used before the next assignment.
' Any exception is reported through GeneralError with the routine's name.
Option Strict Off
Option Explicit On
Partial Module modSleeves
	
	
	''' <summary>
	''' Drafts a one-piece sleeve with the wrist at y = 0, the underarm at UArmLength and the crown
	''' at SlvLength. The back cap points are pushed 4 left and the front ones 4 right, so the cap
	''' splits at Cap3 and Cap5 into an open flange.
	''' </summary>
	Friend Sub FlangeSleeve()
		
		'Layer 119 = Back sleeve
		
		Try
			
			gbShirtSleeve = False
			
			' Each capline is the armhole length plus 0.15 plus cap ease, so cap ease is counted
			' here and again in Cap.
			FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
			BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
			
			CapHeight = 0.7 - gdCapIncrement
			' Cap height is a fraction of the average capline. Example: both caplines 8, increment
			' 0, ease 0 gives Cap = 8 * 0.7 = 5.6.
			Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapEase
			' The capline is the hypotenuse and Cap one leg, so the bicep half-width is the other
			' leg: sqrt(64 - 31.36) ≈ 5.71 for the example. If Cap exceeds the capline, Math.Sqrt
			' returns NaN and every point built from it is NaN.
			BBicep = System.Math.Sqrt((BCapline ^ 2) - (Cap ^ 2))
			FBicep = System.Math.Sqrt((FCapline ^ 2) - (Cap ^ 2))
			
			Bicep = BBicep + FBicep
			' The elbow is limited by the measured bicep: 1/8 under the measurement when the
			' drafted bicep is wider, otherwise 1/4 under the drafted bicep.
			If Bicep > udtMeas.Bicep Then
				Elbow = udtMeas.Bicep - 0.125
			Else
				Elbow = Bicep - 0.25
			End If
			
			FElbow = Elbow / 2
			BElbow = Elbow / 2
			SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
			
			UArmLength = SlvLength - Cap
			
			' The offset of the bicep midpoint from x = 0. Example: BBicep 6, FBicep 5 gives -(6 -
			' 5.5) = -0.5.
			CenterBicep = -(BBicep - (Bicep / 2))
			
			ShldElbow = (UArmLength / 2) + 1
			dHalfWrist = (udtSetting.SleeveHemCir / 4)
			
			dpP0.X = -(BBicep - (BBicep / 8))
			dpP0.Y = UArmLength
			dpP1.X = -(Bicep / 8)
			dpP1.Y = SlvLength
			Distance = BBicep / 8
			' Cap1 lies BBicep/8 along the guide from near the back underarm toward the crown
			' side. It is then shifted 4 left onto the flange.
			Locate(dpP0, dpP1, Distance, Cap1)
			Cap1.X = Cap1.X - 4
			
			PtA.X = -(BBicep - (BBicep / 2))
			PtA.Y = UArmLength
			PtB.X = -(Elbow / 4)
			PtB.Y = ShldElbow
			PtC.X = -(Bicep / 8)
			PtC.Y = SlvLength
			PtD.X = -(BBicep - (BBicep / 8))
			PtD.Y = UArmLength
			' Cap2 comes from FindInt on the PtA/PtB and PtC/PtD pairs. Locate then moves it 0.25
			' relative to PtA.
			FindInt(PtA, PtB, PtC, PtD, Cap2)
			Locate(Cap2, PtA, -0.25, Cap2)
			Cap2.X = Cap2.X - 4
			
			dpP0.X = -(Bicep / 8)
			dpP0.Y = SlvLength
			dpP1.X = -(BBicep - (BBicep / 8))
			dpP1.Y = UArmLength
			Distance = Bicep / 8
			' Cap3 and Cap5 stay unshifted; the flange edges P0 and P1 are built 4 outside them
			' later.
			Locate(dpP0, dpP1, Distance, Cap3)
			
			dpP0.X = (FBicep / 2) + (FBicep / 4)
			dpP0.Y = UArmLength
			dpP1.X = (Bicep / 8)
			dpP1.Y = SlvLength
			Distance = FBicep / 4
			Locate(dpP0, dpP1, Distance, Cap4)
			Cap4.X = Cap4.X + 4
			
			dpP0.X = (Bicep / 8)
			dpP0.Y = SlvLength
			dpP1.X = (FBicep / 2) + (FBicep / 4)
			dpP1.Y = UArmLength
			Distance = Bicep / 8
			Locate(dpP0, dpP1, Distance, Cap5)
			
			
			BUArmPt.X = -BBicep - 4
			BUArmPt.Y = UArmLength
			FUarmPt.X = FBicep + 4
			FUarmPt.Y = UArmLength
			BWristPt.X = BUArmPt.X
			BWristPt.Y = 0
			FWristPt.X = FUarmPt.X
			FWristPt.Y = 0
			
			gActiveCAD.SetLayer(-1, 119)
			gActiveCAD.SetColor(-1, colSleeve)
			
			dpP1.X = BUArmPt.X + 0.25
			dpP1.Y = BUArmPt.Y
			' The back cap is an arc from the underarm through a point 0.25 inside it to Cap1,
			' then a line to P0. The arc and line lengths are accumulated for gdBCapLength.
			AddArcBP(BUArmPt, dpP1, Cap1)
			BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
			P0.X = Cap3.X - 4
			P0.Y = Cap3.Y
			AddLineBP(Cap1, P0)
			BCap2 = LINELENGTH(Cap1, P0)
			' The notch sits where the cap, measured from the underarm, reaches gdBArmBot. This
			' assumes the distance passes the arc, so gdBArmBot - BCap1 is measured along the
			' line.
			Locate(Cap1, P0, gdBArmBot - BCap1, dpP0)
			FilledCircleMarking(dpP0)
			
			dpP0.X = 0
			dpP0.Y = SlvLength
			dpP1.X = -0.25
			dpP1.Y = SlvLength
			AddArcBP(dpP0, dpP1, Cap3)
			BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
			gdBCapLength = BCap1 + BCap2 + BCap3
			
			' Closes the 4-wide gap between Cap3 and P0 with a tab whose height equals the top arc
			' length BCap3.
			dpP0.X = Cap3.X
			dpP0.Y = Cap3.Y + BCap3
			AddLineBP(Cap3, dpP0)
			dpP1.X = P0.X
			dpP1.Y = P0.Y + BCap3
			AddLineBP(P0, dpP1)
			AddLineBP(dpP0, dpP1)
			
			dpP0.X = P0.X
			dpP0.Y = BWristPt.Y
			' Markings run straight down to the wrist line at y = 0 from both edges of the back
			' flange gap.
			DrawMarkings(P0, dpP0)
			dpP0.X = Cap3.X
			dpP0.Y = FWristPt.Y
			DrawMarkings(Cap3, dpP0)
			
			
			dpP0.X = 0
			dpP0.Y = SlvLength
			dpP1.X = 0.25
			dpP1.Y = SlvLength
			AddArcBP(dpP0, dpP1, Cap5)
			FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)
			P1.X = Cap5.X + 4
			P1.Y = Cap5.Y
			AddLineBP(Cap4, P1)
			FCap2 = LINELENGTH(Cap4, P1)
			dpP1.X = FUarmPt.X - 0.25
			dpP1.Y = FUarmPt.Y
			' Mirrors the back cap: front arc at the crown, line from Cap4 to P1, then an arc down
			' to the front underarm.
			AddArcBP(Cap4, dpP1, FUarmPt)
			FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
			gdFCapLength = FCap1 + FCap2 + FCap3
			
			dpP0.X = Cap5.X
			dpP0.Y = Cap5.Y + FCap1
			AddLineBP(Cap5, dpP0)
			dpP1.X = P1.X
			dpP1.Y = P1.Y + FCap1
			AddLineBP(P1, dpP1)
			AddLineBP(dpP0, dpP1)
			
			dpP0.X = P1.X
			dpP0.Y = BWristPt.Y
			DrawMarkings(P1, dpP0)
			dpP0.X = Cap5.X
			dpP0.Y = FWristPt.Y
			DrawMarkings(Cap5, dpP0)
			
			' The front notch uses a rectangle and the back a circle, so the two can be told
			' apart.
			Locate(Cap4, P1, gdFArmBot - FCap3, dpP1)
			FilledRectangleMarking(dpP1)
			
			' Wrist points share X with the underarm points, so the side seams are vertical with
			' no taper.
			AddLineBP(BUArmPt, BWristPt)
			AddLineBP(FUarmPt, FWristPt)
			
			' SleeveCuff 0 adds a hemline and, with seams on, a hem; 7 adds a rolled cuff; any
			' other value closes the wrist with a plain line.
			If udtStyle.SleeveCuff = 0 Then
				DrawHemline(BWristPt, FWristPt)
				If udtSetting.SeamAll > 0 Then
					AddSleeveHem(FWristPt, BWristPt, udtSetting.SleeveHemWidth)
				End If
			ElseIf udtStyle.SleeveCuff = 7 Then
				DrawHemline(BWristPt, FWristPt)
				StraightLegRolledCuff(BUArmPt, BWristPt, FUarmPt, FWristPt)
			Else
				AddLineBP(BWristPt, FWristPt)
			End If
			
			gdFinWrist = LINELENGTH(BWristPt, FWristPt)
			
			gdCapDiff = 0
			gdSleeveSloperYOffset = SlvLength
			
			dpP0.X = 0
			dpP0.Y = SlvLength - 2
			dpP1.X = 0
			dpP1.Y = BWristPt.Y + 1
			
			DrawGrainline(dpP0, dpP1)
			
			' CapDiff is not computed in this routine, so the notch uses whatever value it already
			' holds.
			dpP0.X = -CapDiff
			dpP0.Y = SlvLength
			dpP1.X = -CapDiff
			dpP1.Y = SlvLength - 0.25
			
			DrawNotch(dpP0, dpP1)
			
			dpP0.X = -1
			dpP0.Y = SlvLength - 3
			
			gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
			DrawText(dpP0, 119)
			
			If udtSetting.SeamAll > 0 Then
				AddSeams(119, colSleeve, True)
			End If
		Catch ex As Exception
			Dim methodName As String = reflection.MethodBase.GetCurrentMethod.Name
			GeneralError(methodName, ex)
			
			
		End Try
	End Sub
	
	''' <summary>
	''' Draws a rectangle sleevehem wide and foldline tall, split by a marked fold at half height,
	''' with gathering instructions.
	''' </summary>
	Friend Sub DrapedSleeve()
		
		Dim sleevehem As Double
		Dim foldline As Double
		
		Try
			
			gActiveCAD.SetLayer(-1, 119)
			gActiveCAD.SetColor(-1, colSleeve)
			
			gbShirtSleeve = False
			FCapline = gdFArmLength
			BCapline = gdBArmLength
			CapHeight = 0.7
			' Unlike FlangeSleeve, no ease or cap increment is applied here.
			Cap = ((BCapline + FCapline) / 2) * CapHeight
			BBicep = System.Math.Sqrt((BCapline ^ 2) - (Cap ^ 2))
			FBicep = System.Math.Sqrt((FCapline ^ 2) - (Cap ^ 2))
			Bicep = BBicep + FBicep
			
			' The /2 and *2 cancel, so foldline = gdFArmBot * SleeveGathers. Example: 4 * 1.5 = 6.
			foldline = gdFArmBot / 2 * udtSetting.SleeveGathers * 2
			' Width is the full bicep plus 3.
			sleevehem = FBicep + BBicep + 3
			
			dpP0.X = 0
			dpP0.Y = 0
			dpP1.X = 0
			dpP1.Y = foldline
			AddLineBP(dpP0, dpP1)
			
			dpP0.X = 0
			dpP0.Y = 0
			dpP1.X = sleevehem
			dpP1.Y = 0
			AddLineBP(dpP0, dpP1)
			
			dpP0.X = sleevehem
			dpP0.Y = 0
			dpP1.X = sleevehem
			dpP1.Y = foldline
			AddLineBP(dpP0, dpP1)
			
			dpP0.X = sleevehem
			dpP0.Y = foldline
			dpP1.X = 0
			dpP1.Y = foldline
			AddLineBP(dpP0, dpP1)
			
			' SlvLength is not set in this routine, so the offset takes whatever an earlier draft
			' left in it.
			gdSleeveSloperYOffset = SlvLength
			
			dpP0.X = 0
			dpP0.Y = foldline / 2
			dpP1.X = sleevehem
			dpP1.Y = foldline / 2
			DrawMarkings(dpP0, dpP1)
			
			dpP0.X = 2
			dpP0.Y = foldline - 1
			gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
			DrawText(dpP0, 119)
			
			' Each text line is placed relative to the previous dpP0.Y. With foldline 6 the lines
			' sit at 5, 4 and 3.75, and "Foldline" sits at 3.25.
			dpP0.X = 2
			dpP0.Y = dpP0.Y - 1
			gsPieceName = "Gather or pleat into lower bodice"
			DrawTextToAngle(dpP0, 0)
			
			dpP0.X = 2
			dpP0.Y = dpP0.Y - 0.25
			gsPieceName = "armhole to desired armhole depth"
			DrawTextToAngle(dpP0, 0)
			
			dpP0.X = 2
			dpP0.Y = (foldline / 2) + 0.25
			gsPieceName = "Foldline"
			DrawTextToAngle(dpP0, 0)
			
			If udtSetting.SeamAll > 0 Then
				AddSeams(119, colSleeve, True)
			End If
		Catch ex As Exception
			
			Dim methodName As String = reflection.MethodBase.GetCurrentMethod.Name
			GeneralError(methodName, ex)
			
		End Try
	End Sub
	
	''' <summary>
	''' Drafts a sleeve split by a slit along x = 0. The back is drawn on layer 119 and the front on
	''' layer 120, each with its own slit edge, and the pieces are then separated.
	''' </summary>
	Friend Sub SlitSleeve()
		
		Dim Back1 As Double
		Dim sleevehem As Double
		Dim Fore1 As Double
		
		Try
			
			GetSleeveCapline(FCapline, BCapline, CapHeight)
			Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
			
			' A cap of 4 or less flags a shirt sleeve for other drafting code.
			If Cap <= 4 Then
				gbShirtSleeve = True
			Else
				gbShirtSleeve = False
			End If
			
			BBicep = System.Math.Sqrt((BCapline ^ 2) - (Cap ^ 2))
			FBicep = System.Math.Sqrt((FCapline ^ 2) - (Cap ^ 2))
			
			Bicep = BBicep + FBicep
			If Bicep > udtMeas.Bicep Then
				Elbow = udtMeas.Bicep - 0.125
			Else
				Elbow = Bicep - 0.25
			End If
			
			' The elbow points come from the elbow-circumference setting. The Elbow computed above
			' is used only for PtB.
			FElbow = udtSetting.SleeveElbowCir / 2
			BElbow = udtSetting.SleeveElbowCir / 2
			
			SlvLength = Cap + udtSetting.SleeveLength
			UArmLength = udtSetting.SleeveLength
			
			CenterBicep = -(BBicep - (Bicep / 2))
			ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
			
			' The wrist half-width is half the smaller of hem circumference and bicep. Example:
			' bicep 12, hem 10 gives 5.
			If Bicep > udtSetting.SleeveHemCir Then
				sleevehem = udtSetting.SleeveHemCir / 2
			Else
				sleevehem = Bicep / 2
			End If
			
			
			dpP0.X = -(BBicep - (BBicep / 8))
			dpP0.Y = UArmLength
			dpP1.X = -(Bicep / 8)
			dpP1.Y = SlvLength
			Distance = BBicep / 8
			Locate(dpP0, dpP1, Distance, Cap1)
			
			PtA.X = -(BBicep - (BBicep / 2))
			PtA.Y = UArmLength
			PtB.X = -(Elbow / 4)
			PtB.Y = ShldElbow
			PtC.X = -(Bicep / 8)
			PtC.Y = SlvLength
			PtD.X = -(BBicep - (BBicep / 8))
			PtD.Y = UArmLength
			FindInt(PtA, PtB, PtC, PtD, Cap2)
			Locate(Cap2, PtA, -0.25, Cap2)
			
			dpP0.X = -(Bicep / 8)
			dpP0.Y = SlvLength
			dpP1.X = -(BBicep - (BBicep / 8))
			dpP1.Y = UArmLength
			Distance = Bicep / 8
			Locate(dpP0, dpP1, Distance, Cap3)
			
			dpP0.X = (FBicep / 2) + (FBicep / 4)
			dpP0.Y = UArmLength
			dpP1.X = (Bicep / 8)
			dpP1.Y = SlvLength
			Distance = FBicep / 4
			Locate(dpP0, dpP1, Distance, Cap4)
			
			dpP0.X = (Bicep / 8)
			dpP0.Y = SlvLength
			dpP1.X = (FBicep / 2) + (FBicep / 4)
			dpP1.Y = UArmLength
			Distance = Bicep / 8
			Locate(dpP0, dpP1, Distance, Cap5)
			
			BUArmPt.X = -BBicep
			BUArmPt.Y = UArmLength
			BElbowPt.X = -BElbow
			BElbowPt.Y = ShldElbow
			BWristPt.X = -sleevehem
			' UArmLength equals SleeveLength, so the wrist lands at y = 0.
			BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
			
			FUarmPt.X = FBicep
			FUarmPt.Y = UArmLength
			FElbowPt.X = FElbow
			FElbowPt.Y = ShldElbow
			FWristPt.X = sleevehem
			FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
			
			gActiveCAD.SetLayer(-1, 119)
			gActiveCAD.SetColor(-1, colSleeve)
			
			' ArmholeType 3 draws the cap as one arc from the back underarm over the top; half
			' its length goes to gdFCapLength and half to gdBCapLength.
			Select Case udtStyle.ArmholeType
				Case 3
					
					dpP0.X = 0
					dpP0.Y = SlvLength
					dpP1.X = -0.25
					dpP1.Y = SlvLength
					AddArcBP(dpP0, dpP1, BUArmPt)
					gdFCapLength = LENGTHOFARC(BUArmPt, dpP0, FUarmPt) / 2
					gdBCapLength = gdFCapLength
				Case Else
					dpP1.X = -BBicep + 0.25
					dpP1.Y = BUArmPt.Y
					AddArcBP(BUArmPt, dpP1, Cap1)
					BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
					AddLineBP(Cap1, Cap3)
					BCap2 = LINELENGTH(Cap1, Cap3)
					' An ease mark goes 1.5 along the back cap line from Cap1.
					Locate(Cap1, Cap3, 1.5, dpEasePt)
					
					EaseCircleMarking(dpEasePt)
					
					Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
					
					FilledCircleMarking(P0)
					
					dpP0.X = 0
					dpP0.Y = SlvLength
					dpP1.X = -0.25
					dpP1.Y = SlvLength
					AddArcBP(dpP0, dpP1, Cap3)
					BCap3 = LENGTHOFARC(dpP0, dpP1, Cap3)
					gdBCapLength = BCap1 + BCap2 + BCap3
				
			End Select
			
			AddLineBP(BUArmPt, BWristPt)
			
			' With symmetric wrist points, P0 is the wrist midpoint at x = 0, where the slit ends.
			LocateMid(BWristPt, FWristPt, P0)
			AddLineBP(BWristPt, P0)
			Back1 = LINELENGTH(BWristPt, P0)
			
			' The back slit edge runs straight down 2 from the crown. It bows to x = -0.25 at
			' mid-height, ends 2 above P0, then runs straight to P0. The circles mark its ends.
			dpP0.X = 0
			dpP0.Y = SlvLength - 2
			dpP1.X = 0
			dpP1.Y = SlvLength
			AddLineBP(dpP0, dpP1)
			
			
			CircleMarking(dpP0)
			
			dpP0.X = 0
			dpP0.Y = SlvLength - 2
			dpP1.X = -0.25
			dpP1.Y = SlvLength / 2
			dpP2.X = 0
			dpP2.Y = P0.Y + 2
			AddArcBP(dpP0, dpP1, dpP2)
			CircleMarking(dpP2)
			
			dpP0.X = 0
			dpP0.Y = P0.Y + 2
			AddLineBP(dpP0, P0)
			
			' P4 is 3 along the slit from the wrist and is marked only when a cuff is chosen.
			Locate(P0, dpP0, 3, P4)
			
			If udtStyle.SleeveCuff > 0 Then
				CircleMarking(P4)
			End If
			
			dpP0.X = -1
			dpP0.Y = BWristPt.Y + 1
			dpP1.X = -1
			dpP1.Y = SlvLength - 2
			
			DrawGrainline(dpP0, dpP1)
			
			'Layer 120 = Uarm
			gActiveCAD.SetLayer(-1, 120)
			gActiveCAD.SetColor(-1, colUSleeve)
			
			' The front repeats the cap on layer 120. Its slit bows to +0.25, so the two slit
			' edges do not coincide.
			Select Case udtStyle.ArmholeType
				Case 3
					
					dpP0.X = 0
					dpP0.Y = SlvLength
					dpP1.X = 0.25
					dpP1.Y = SlvLength
					AddArcBP(dpP0, dpP1, FUarmPt)
				Case Else
					
					dpP0.X = 0
					dpP0.Y = SlvLength
					dpP1.X = 0.25
					dpP1.Y = SlvLength
					AddArcBP(dpP0, dpP1, Cap5)
					FCap1 = LENGTHOFARC(dpP0, dpP1, Cap5)
					AddLineBP(Cap4, Cap5)
					FCap2 = LINELENGTH(Cap4, Cap5)
					dpP1.X = FBicep - 0.25
					dpP1.Y = UArmLength
					AddArcBP(Cap4, dpP1, FUarmPt)
					FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
					gdFCapLength = FCap1 + FCap2 + FCap3
					
					EaseCircleMarking(Cap4)
					
					Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
					FilledRectangleMarking(dpP1)
					
				
			End Select
			
			AddLineBP(FUarmPt, FWristPt)
			AddLineBP(P0, FWristPt)
			
			Fore1 = LINELENGTH(P0, FWristPt)
			' The setting is replaced by the drawn wrist width, Back1 + Fore1 = 2 * sleevehem (10
			' in the example). Later drafts read this new value at the hem-circumference check.
			udtSetting.SleeveHemCir = Fore1 + Back1
			
			dpP0.X = 0
			dpP0.Y = SlvLength - 2
			dpP1.X = 0
			dpP1.Y = SlvLength
			AddLineBP(dpP0, dpP1)
			
			
			CircleMarking(dpP0)
			
			dpP0.X = 0
			dpP0.Y = SlvLength - 2
			dpP1.X = 0.25
			dpP1.Y = SlvLength / 2
			dpP2.X = 0
			dpP2.Y = P0.Y + 2
			AddArcBP(dpP0, dpP1, dpP2)
			CircleMarking(dpP2)
			
			dpP0.X = 0
			dpP0.Y = P0.Y + 2
			AddLineBP(dpP0, P0)
			
			Locate(P0, dpP0, 3, P4)
			
			If udtStyle.SleeveCuff > 0 Then
				CircleMarking(P4)
			End If
			
			
			' CapDiff is computed from the underarm points and sleeve length.
			CalcSleeveCapDiff(FUarmPt, BUArmPt, SlvLength, CapDiff)
			
			gdSleeveSloperYOffset = SlvLength
			gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
			
			dpP0.X = 1
			dpP0.Y = BWristPt.Y + 1
			dpP1.X = 1
			dpP1.Y = SlvLength - 2
			DrawGrainline(dpP0, dpP1)
			
			dpP0.X = FUarmPt.X - 3
			dpP0.Y = FUarmPt.Y - 1
			gsPieceName = udtStyleText.SleeveStyle & " Sleeve Front"
			DrawText(dpP0, 120)
			
			' The back label is positioned from Cap1.X and 5 below Cap2.
			dpP0.X = Cap1.X
			dpP0.Y = Cap2.Y - 5
			gsPieceName = udtStyleText.SleeveStyle & " Sleeve Back"
			DrawText(dpP0, 119)
			
			If udtSetting.SeamAll > 0 Then
				AddSeams(119, colSleeve, True)
			End If
			
			If udtSetting.SeamAll > 0 Then
				AddSeams(120, colUSleeve, True)
			End If
			
			' SeparatePieces receives layer 119 and the point (-3, 0), after seams have been added
			' to both layers.
			dpP0.X = -3
			dpP0.Y = 0
			SeparatePieces(119, dpP0)
			
			' The wrist sits at y = 0, so the overarm length equals SlvLength.
			gdSleeveOverarmLength = SlvLength - BWristPt.Y
			
			
		Catch ex As Exception
			
			Dim methodName As String = reflection.MethodBase.GetCurrentMethod.Name
			GeneralError(methodName, ex)
			
		End Try
	End Sub
End Module
