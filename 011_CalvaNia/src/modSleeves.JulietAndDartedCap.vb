' Draws two set-in sleeve drafts on the active CAD drawing from armhole lengths, measurements and
' style settings held in module-level state. Both routines get the cap height and the back and
' front bicep half-widths from the cap lines. They lay out guide points with the wrist at y = 0,
' the underarm at y = SleeveLength and the cap top at SlvLength, then turn the cap points about
' pivots by DartAngle before drawing. JulietSleeve draws an upper piece on layer 120 and a lower
' piece on layer 119; DartedCapSleeve draws one piece on layer 119 with three cap darts and passes
' the rest to DrawSleeveTreatment. Both store cap lengths, bicep width and the sloper offset in
' shared globals.
Option Strict Off
Option Explicit On

Partial Module modSleeves
	Friend Sub JulietSleeve()
		' UpBand and DnBand are the back and front ends of the band that splits the upper piece
		' from the lower one, and they are also the pivots for turning the cap.
		Dim UpBand As modStructures.Point2d
		UpBand.X = 0
		UpBand.Y = 0
		Dim DnBand As modStructures.Point2d
		DnBand.X = 0
		DnBand.Y = 0
		Dim MidPt As modStructures.Point2d
		MidPt.X = 0
		MidPt.Y = 0
		
		Try
		gbShirtSleeve = False
		
		' Each cap line is a hypotenuse whose height is Cap. Example: arm lengths 8 and 7.5 with
		' ease 0.35 give 8.5 and 8.0.
		FCapline = gdFArmLength + 0.15 + udtSetting.SleeveCapEase
		BCapline = gdBArmLength + 0.15 + udtSetting.SleeveCapEase
		
		CapHeight = 0.7 - gdCapIncrement
		' With no increment and no extra height, that gives Cap = 8.25 × 0.7 = 5.775.
		Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
		' Pythagoras gives BBicep = √(72.25 − 33.35) ≈ 6.24 and FBicep ≈ 5.54. Cap must stay below
		' both cap lines, or Math.Sqrt returns NaN.
		BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
		FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
		Bicep = BBicep + FBicep
		
		' The measured bicep caps the elbow width. A drafted 11.77 against a measured 11 gives
		' 10.875, which is split evenly front and back.
		If Bicep > udtMeas.Bicep Then
			Elbow = udtMeas.Bicep - 0.125
		Else
			Elbow = Bicep - 0.25
		End If
		FElbow = Elbow / 2
		BElbow = Elbow / 2
		
		SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
		UArmLength = udtSetting.SleeveLength
		
		' CenterBicep is the X of the midpoint between the underarm corners, for example −(6.24 −
		' 5.89) ≈ −0.35.
		CenterBicep = -(BBicep - (Bicep / 2))
		ShldElbow = UArmLength / 2 + 1
		dHalfWrist = udtSetting.SleeveHemCir / 4
		
		'' locate front cap point 1
		dpP0.X = -(BBicep - (BBicep / 8))
		dpP0.Y = UArmLength
		dpP1.X = -(Bicep / 8)
		dpP1.Y = SlvLength
		Distance = BBicep / 8
		Locate(dpP0, dpP1, Distance, Cap1)
		
		''find front intesection point for the cap
		PtA.X = -(BBicep - (BBicep / 2))
		PtA.Y = UArmLength
		PtB.X = -(Elbow / 4)
		PtB.Y = ShldElbow
		PtC.X = -(Bicep / 8)
		PtC.Y = SlvLength
		PtD.X = -(BBicep - (BBicep / 8))
		PtD.Y = UArmLength
		' Cap2 is where the elbow guide A–B crosses the cap guide C–D. It is then moved by −0.25
		' along the line toward PtA.
		FindInt(PtA, PtB, PtC, PtD, Cap2)
		Locate(Cap2, PtA, -0.25, Cap2)
		
		'' locate back cap point 2
		dpP0.X = -(Bicep / 8)
		dpP0.Y = SlvLength
		dpP1.X = -(BBicep - (BBicep / 8))
		dpP1.Y = UArmLength
		Distance = Bicep / 8
		Locate(dpP0, dpP1, Distance, Cap3)
		
		''locate front cap point 3
		dpP0.X = (FBicep / 2) + (FBicep / 4)
		dpP0.Y = UArmLength
		dpP1.X = (Bicep / 8)
		dpP1.Y = SlvLength
		Distance = FBicep / 4
		Locate(dpP0, dpP1, Distance, Cap4)
		
		''locate front cap point 4
		dpP0.X = Bicep / 8
		dpP0.Y = SlvLength
		dpP1.X = (FBicep / 2) + (FBicep / 4)
		dpP1.Y = UArmLength
		Distance = Bicep / 8
		Locate(dpP0, dpP1, Distance, Cap5)
		
		Cap0.X = 0
		Cap0.Y = SlvLength
		BUArmPt.X = -BBicep
		BUArmPt.Y = UArmLength
		BElbowPt.X = -BElbow
		BElbowPt.Y = ShldElbow
		FUarmPt.X = FBicep
		FUarmPt.Y = UArmLength
		FElbowPt.X = FElbow
		FElbowPt.Y = ShldElbow
		' FWristPt.X is CenterBicep plus three quarters of the hem, so a hem of 10 gives 7.15. Its
		' Y is 0 because UArmLength equals SleeveLength.
		FWristPt.X = CenterBicep + (dHalfWrist * 3)
		FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
		
		' FIND DART ANGLEx
		dpP0.X = 0
		dpP0.Y = SlvLength
		dpP1.X = 0
		dpP1.Y = 0
		' The back is turned by +DartAngle and the front by −DartAngle.
		DartAngle = INCHtoRAD(dpP0, dpP1, 8)
		
		'' find dart point of sleeve dart
		Locate(BUArmPt, BElbowPt, 3, UpBand)
		Locate(FUarmPt, FElbowPt, 3, DnBand)
		
		gActiveCAD.SetLayer(-1, 120)
		gActiveCAD.SetColor(-1, colUSleeve)
		'' add back sleeve angle dart
		LegLength = LINELENGTH(UpBand, BUArmPt)
		LinePt(UpBand, BUArmPt, LegLength, DartAngle, BUArmPt)
		dpP1.X = BUArmPt.X + 0.25
		dpP1.Y = BUArmPt.Y
		LegLength = LINELENGTH(UpBand, Cap1)
		LinePt(UpBand, Cap1, LegLength, DartAngle, Cap1)
		AddArcBP(BUArmPt, dpP1, Cap1)
		BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
		LegLength = LINELENGTH(UpBand, Cap2)
		LinePt(UpBand, Cap2, LegLength, DartAngle, Cap2)
		LegLength = LINELENGTH(UpBand, Cap3)
		LinePt(UpBand, Cap3, LegLength, DartAngle, Cap3)
		AddLineBP(Cap1, Cap3)
		' The back cap length is arc + straight + top arc. The notch sits gdBArmBot − BCap1 along
		' the straight from Cap1.
		BCap2 = LINELENGTH(Cap1, Cap3)
		Locate(Cap1, Cap3, gdBArmBot - BCap1, P0)
		FilledCircleMarking(P0)
		
		' add back bicep width
		Cap0.Y = Cap0.Y + 3
		dpP1.X = -0.25
		dpP1.Y = SlvLength + 3 'find proper position forthe bicep point
		AddArcBP(Cap0, dpP1, Cap3)
		BCap3 = LENGTHOFARC(Cap0, dpP1, Cap3)
		gdBCapLength = BCap1 + BCap2 + BCap3
		
		'' add FRONT sleeve angle dart
		dpP1.X = 0.25
		dpP1.Y = SlvLength + 3
		' The front mirrors the back, with DnBand as pivot and −DartAngle.
		LegLength = LINELENGTH(DnBand, Cap5)
		LinePt(DnBand, Cap5, LegLength, -DartAngle, Cap5)
		AddArcBP(Cap0, dpP1, Cap5)
		FCap1 = LENGTHOFARC(Cap0, dpP1, Cap5)
		LegLength = LINELENGTH(DnBand, Cap4)
		LinePt(DnBand, Cap4, LegLength, -DartAngle, Cap4)
		AddLineBP(Cap4, Cap5)
		FCap2 = LINELENGTH(Cap4, Cap5)
		LegLength = LINELENGTH(DnBand, FUArmPt)
		LinePt(DnBand, FUarmPt, LegLength, -DartAngle, FUarmPt)
		dpP1.X = FUarmPt.X - 0.25
		dpP1.Y = FUarmPt.Y
		AddArcBP(Cap4, dpP1, FUarmPt)
        FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
		gdFCapLength = FCap1 + FCap2 + FCap3
		
		
		' The front notch is a rectangle, which tells it apart from the back circle.
		Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
		FilledRectangleMarking(dpP1)
		AddLineBP(FUarmPt, DnBand)
		AddLineBP(BUArmPt, UpBand)

		' Casey ends the upper piece in a V 4 below the band midpoint. Other styles end it in an
		' arc through a point 1 above UpBand.
		Select Case udtStyle.SleeveStyle
            Case eSleeveStyle.Casey
				LocateMid(UpBand, DnBand, MidPt)
				MidPt.Y = MidPt.Y - 4
				AddLineBP(UpBand, MidPt)
				AddLineBP(DnBand, MidPt)
				
            Case Else
				dpP1.X = 0
				dpP1.Y = UpBand.Y + 1
				AddArcBP(UpBand, dpP1, DnBand)
		End Select
		dpP0.X = 0
		dpP0.Y = SlvLength - 1
		dpP1.X = 0
		dpP1.Y = UpBand.Y + 2
		DrawGrainline(dpP0, dpP1)
		
		'' add notches
		dpP0.X = 0
		dpP0.Y = SlvLength + 3
		dpP1.X = 0
		dpP1.Y = (SlvLength + 3) - 0.25
		DrawNotch(dpP0, dpP1) '' caps
		
		'title mark
		dpP0.X = -1
		dpP0.Y = SlvLength - 3
		' DrawText receives only a position and a layer, so the title travels through gsPieceName.
		gsPieceName = udtStyleText.SleeveStyle & " Upper Sleeve"
		
		DrawText(dpP0, 120)
		
		gActiveCAD.SetLayer(-1, 119)
		gActiveCAD.SetColor(-1, colSleeve)
		
		' The band edge is drawn again on layer 119 so the lower piece has it too. This block must
		' match the one on layer 120.
		Select Case udtStyle.SleeveStyle
			Case eSleeveStyle.Casey
				LocateMid(UpBand, DnBand, MidPt)
				MidPt.Y = MidPt.Y - 4
				AddLineBP(UpBand, MidPt)
				AddLineBP(DnBand, MidPt)
			Case Else 'arc for normal sleeve
				dpP1.X = 0
				dpP1.Y = UpBand.Y + 1
				AddArcBP(UpBand, dpP1, DnBand)
		End Select
		AddLineBP(DnBand, FElbowPt)
		
		AddLineBP(FElbowPt, FWristPt)
		' LegLength keeps the front elbow-to-wrist length, which sizes the back seam below.
		LegLength = LINELENGTH(FElbowPt, FWristPt)
		
		'' find points to connect lines
		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = -(BElbow / 2)
		dpP1.Y = ShldElbow
		' P0 lies dHalfWrist from the origin toward half the back elbow. P1 and P2 are that
		' distance turned by ±gdRAngle.
		Locate(dpP0, dpP1, dHalfWrist, P0)
		LinePt(dpP0, P0, dHalfWrist, gdRAngle, P1)
		LinePt(dpP0, P0, dHalfWrist, -gdRAngle, P2)
		
		'' add WRIST point
		AddLineBP(UpBand, BElbowPt)
		' P3 starts LegLength from P1 toward BElbowPt. It is then reset from the dart point so
		' that both dart legs are equal.
		Locate(P1, BElbowPt, LegLength, P3)
		dpP0.X = -(BElbow - (BElbow / 2))
		dpP0.Y = ShldElbow
		LegLength = LINELENGTH(dpP0, BElbowPt)
		Locate(dpP0, P3, LegLength, P3)
		dpP0.X = -(BElbow - (BElbow / 2))
		dpP0.Y = ShldElbow
		DrawDartLeg(dpP0, BElbowPt)
		DrawDartLeg(dpP0, P3)
		' The wrist edge runs P1–P3, then an arc through P2 ending dHalfWrist beyond it, then a
		' straight to the front wrist.
		AddLineBP(P1, P3)
		dpP1.X = P2.X + dHalfWrist
		dpP1.Y = P2.Y
		AddArcBP(P1, P2, dpP1)
		dpP1.X = P2.X + dHalfWrist
		dpP1.Y = P2.Y
		AddLineBP(FWristPt, dpP1)
		LocateMid(BElbowPt, P3, P0)
		dpP0.X = -(BElbow - (BElbow / 2))
		dpP0.Y = ShldElbow
		' The dart cap: P1 is rebuilt from P3 at the angle π − dAngle. Int1, where that line meets
		' the dart center, closes both edges.
		dAngle = CalcAngle(dpP0, P3, P1)
		LegLength = LINELENGTH(dpP0, P3)
		LinePt(P3, dpP0, LegLength, Math.PI - dAngle, P1)
		FindInt(dpP0, P0, P3, P1, Int1)
		AddLineBP(P3, Int1)
		AddLineBP(BElbowPt, Int1)
		dpP0.X = -(BElbow - (BElbow / 2))
		dpP0.Y = ShldElbow
		DrawDartCenter(dpP0, Int1)
		
        ' The Casey grainline starts 1 below the V tip; other styles start it at the band.
        Select Case udtStyle.SleeveStyle
            Case eSleeveStyle.Casey
                dpP0.X = 0
                dpP0.Y = MidPt.Y - 1
			Case Else
				dpP0.X = 0
				dpP0.Y = UpBand.Y
        End Select
		dpP1.X = 0
		dpP1.Y = 2
		DrawGrainline(dpP0, dpP1)
		
		dpP0.X = -1
		dpP0.Y = ShldElbow - 3
		gsPieceName = udtStyleText.SleeveStyle & " Lower Sleeve"
		DrawText(dpP0, 119)
		
		gdCapDiff = 0
		gdSleeveSloperYOffset = SlvLength
		' The width is taken between the turned underarm corners, so it includes the swing.
		gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
		If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
		If udtSetting.SeamAll > 0 Then AddSeams(120, colUSleeve, True)
		'' separate PieceS
		dpP0.X = 0
		dpP0.Y = 3
		SeparatePieces(120, dpP0)
		
		Catch ex As Exception
		' An exception ends drawing and goes to GeneralError with the method name. Anything
		' already drawn stays.
		Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
		GeneralError(methodName, ex)
		End Try
	End Sub
	
	'' add sleeve, with only cap dart
	Friend Sub DartedCapSleeve()
		' Here the pivots are the underarm corners themselves, so those corners do not move.
		Dim UpBand As modStructures.Point2d
		UpBand.X = 0
		UpBand.Y = 0
		Dim DnBand As modStructures.Point2d
		DnBand.X = 0
		DnBand.Y = 0
		
		Try
		
		gbShirtSleeve = False
		
		' These cap lines leave out the 0.15 that JulietSleeve adds.
		FCapline = gdFArmLength + udtSetting.SleeveCapEase
		BCapline = gdBArmLength + udtSetting.SleeveCapEase
		CapHeight = 0.7 - gdCapIncrement
		Cap = ((BCapline + FCapline) / 2) * CapHeight + udtSetting.SleeveCapHeight
		
		BBicep = Math.Sqrt(BCapline ^ 2 - Cap ^ 2)
		FBicep = Math.Sqrt(FCapline ^ 2 - Cap ^ 2)
		Bicep = BBicep + FBicep
		
		If Bicep > udtMeas.Bicep Then
			Elbow = udtMeas.Bicep - 0.125
		Else
			Elbow = Bicep - 0.25
		End If
		' Elbow only places the PtB guide; the elbow halves come from SleeveElbowCir.
		FElbow = udtSetting.SleeveElbowCir / 2
		BElbow = udtSetting.SleeveElbowCir / 2
		
		SlvLength = Cap + udtSetting.SleeveLength + udtSetting.ShoulderHeight
		UArmLength = udtSetting.SleeveLength
		CenterBicep = -(BBicep - (Bicep / 2))
		ShldElbow = UArmLength - udtSetting.SleeveElbowDepth
		' The wrist half-width never exceeds half the bicep. With a bicep of 11.77, a hem of 10
		' gives 5 and a hem of 14 gives 5.885.
		If Bicep > udtSetting.SleeveHemCir Then
			dHalfWrist = udtSetting.SleeveHemCir / 2
		Else
			dHalfWrist = Bicep / 2
		End If
		
		'' locate front cap point 1
		
		dpP0.X = -(BBicep - (BBicep / 8))
		dpP0.Y = UArmLength
		dpP1.X = -(Bicep / 8)
		dpP1.Y = SlvLength
		Distance = BBicep / 8
		Locate(dpP0, dpP1, Distance, Cap1)
		
		''find front intesection point for the cap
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
		
		'' locate back cap point 2
		dpP0.X = -(Bicep / 8)
		dpP0.Y = SlvLength
		dpP1.X = -(BBicep - (BBicep / 8))
		dpP1.Y = UArmLength
		Distance = Bicep / 8
		Locate(dpP0, dpP1, Distance, Cap3)
		
		''locate front cap point 3
		dpP0.X = (FBicep / 2) + (FBicep / 4)
		dpP0.Y = UArmLength
		dpP1.X = (Bicep / 8)
		dpP1.Y = SlvLength
		Distance = FBicep / 4
		Locate(dpP0, dpP1, Distance, Cap4)
		
		''locate front cap point 4
		dpP0.X = Bicep / 8
		dpP0.Y = SlvLength
		dpP1.X = (FBicep / 2) + (FBicep / 4)
		dpP1.Y = UArmLength
		Distance = Bicep / 8
		Locate(dpP0, dpP1, Distance, Cap5)
		
		Cap0.X = 0
		' Cap0 sits 1.25 above the cap top, the same depth as the darts.
		Cap0.Y = SlvLength + 1.25
		BUArmPt.X = -BBicep
		BUArmPt.Y = UArmLength
		BElbowPt.X = -BElbow
		BElbowPt.Y = ShldElbow
		BWristPt.X = -dHalfWrist
		BWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
		FUarmPt.X = FBicep
		FUarmPt.Y = UArmLength
		FElbowPt.X = FElbow
		FElbowPt.Y = ShldElbow
		FWristPt.X = dHalfWrist
		FWristPt.Y = BUArmPt.Y - udtSetting.SleeveLength
		
		'' FIND DART ANGLE
		gActiveCAD.SetLayer(-1, 119)
		gActiveCAD.SetColor(-1, colSleeve)
		
		dpP1.X = 0
		dpP1.Y = BUArmPt.Y
		' The back points turn about BUArmPt; the front points turn the opposite way about Pivot2.
		DartAngle = INCHtoRAD(BUArmPt, dpP1, 2)
		'' FIND DART
		UpBand.X = BUArmPt.X
		UpBand.Y = BUArmPt.Y
		Pivot2.X = FUarmPt.X
		Pivot2.Y = FUarmPt.Y
		DnBand.X = 0
		DnBand.Y = UArmLength + 1.25
		
		'' add back sleeve angle dart
		dpP1.X = BUArmPt.X + 0.25
		dpP1.Y = BUArmPt.Y
		LegLength = LINELENGTH(UpBand, Cap1)
		LinePt(UpBand, Cap1, LegLength, DartAngle, Cap1)
		AddArcBP(BUArmPt, dpP1, Cap1)
		BCap1 = LENGTHOFARC(BUArmPt, dpP1, Cap1)
		LegLength = LINELENGTH(UpBand, Cap2)
		LinePt(UpBand, Cap2, LegLength, DartAngle, Cap2)
		LegLength = LINELENGTH(UpBand, Cap3)
		LinePt(UpBand, Cap3, LegLength, DartAngle, Cap3)
		AddArcBP(Cap1, Cap2, Cap3)
		' The back notch is measured along the arc, not along a straight.
		LocatePtArc(Cap1, Cap2, Cap3, gdBArmBot - BCap1, P0)
		FilledCircleMarking(P0)
		
		''add back bicep width
		dpP1.X = -0.25
		dpP1.Y = Cap0.Y
		LegLength = LENGTHOFARC(Cap0, dpP1, Cap3)
		' The top arc is split about its middle. P0 and P1 at ±0.625 are the dart legs, and P2 and
		' P3 at ±0.875 guide the arcs beside them, leaving a 1.25 opening.
		LocatePtArc(Cap0, dpP1, Cap3, (LegLength / 2) - 0.625, P0)
		LocatePtArc(Cap0, dpP1, Cap3, (LegLength / 2) + 0.625, P1)
		LocatePtArc(Cap0, dpP1, Cap3, (LegLength / 2) - 0.875, P2)
		LocatePtArc(Cap0, dpP1, Cap3, (LegLength / 2) + 0.875, P3)
		LocateMidArc(Cap0, dpP1, Cap3, dpP1)
		dpP0.X = 0
		dpP0.Y = UArmLength + 1.25
		' The dart point lies 1.25 from the arc midpoint toward (0, UArmLength + 1.25). P4, 0.125
		' beyond the midpoint, is the dart cap.
		Locate(dpP1, dpP0, 1.25, DnBand)
		DrawDartLeg(P0, DnBand)
		DrawDartLeg(P1, DnBand)
		Locate(dpP1, dpP0, -0.125, P4)
		AddLineBP(P0, P4)
		AddLineBP(P1, P4)
		AddArcBP(Cap3, P3, P1)
		' The center dart runs from ±0.625 at the cap top down to 1.25 below it, capped 0.125
		' above.
		dpP0.X = -0.625
		dpP0.Y = Cap0.Y
		AddArcBP(P0, P2, dpP0)
		dpP0.X = -0.625
		dpP0.Y = Cap0.Y
		dpP1.X = 0
		dpP1.Y = Cap0.Y - 1.25
		dpP2.X = 0.625
		dpP2.Y = Cap0.Y
		DrawDartLeg(dpP0, dpP1)
		DrawDartLeg(dpP2, dpP1)
		dpP1.X = 0
		dpP1.Y = Cap0.Y + 0.125
		AddLineBP(dpP0, dpP1)
		AddLineBP(dpP2, dpP1)
		
		'' add FRONT sleeve angle dart
		dpP1.X = 0.625
		dpP1.Y = Cap0.Y
		LegLength = LINELENGTH(Pivot2, Cap5)
		' Cap5 is turned before the front top arc is measured and split like the back.
		LinePt(Pivot2, Cap5, LegLength, -DartAngle, Cap5)
		dpP1.X = 0.25
		dpP1.Y = Cap0.Y
		LegLength = LENGTHOFARC(Cap0, dpP1, Cap5)
		LocatePtArc(Cap0, dpP1, Cap5, (LegLength / 2) - 0.625, P0)
		LocatePtArc(Cap0, dpP1, Cap5, (LegLength / 2) + 0.625, P1)
		LocatePtArc(Cap0, dpP1, Cap5, (LegLength / 2) - 0.875, P2)
		LocatePtArc(Cap0, dpP1, Cap5, (LegLength / 2) + 0.875, P3)
		LocateMidArc(Cap0, dpP1, Cap5, dpP1)
		dpP0.X = 0
		dpP0.Y = UArmLength + 1.25
		Locate(dpP1, dpP0, 1.25, DnBand)
		DrawDartLeg(P0, DnBand)
		DrawDartLeg(P1, DnBand)
		Locate(dpP1, dpP0, -0.125, P4)
		AddLineBP(P0, P4)
		AddLineBP(P1, P4)
		AddArcBP(Cap5, P3, P1)
		dpP0.X = 0.625
		dpP0.Y = Cap0.Y
		AddArcBP(P0, P2, dpP0)
		LegLength = LINELENGTH(Pivot2, Cap4)
		' Cap4 turns only now, since the front straight is its first use.
		LinePt(Pivot2, Cap4, LegLength, -DartAngle, Cap4)
		AddLineBP(Cap4, Cap5)
		dpP1.X = FUarmPt.X - 0.25
		dpP1.Y = FUarmPt.Y
		AddArcBP(Cap4, dpP1, FUarmPt)
        FCap3 = LENGTHOFARC(Cap4, dpP1, FUarmPt)
		Locate(Cap4, Cap5, gdFArmBot - FCap3, dpP1)
		FilledRectangleMarking(dpP1)
		XOffset = 0
		' XOffset is 0, so the treatment is drawn unshifted.
		DrawSleeveTreatment(SlvLength, FUarmPt, BUArmPt, XOffset)
		gdCapDiff = 0
		gdSleeveSloperYOffset = SlvLength
		' Both underarm corners were pivots, so this width is unswung.
		gdBicepWidth = LINELENGTH(BUArmPt, FUarmPt)
		
		''draw sleeve text
		dpP0.X = -1
		dpP0.Y = SlvLength - 3
		gsPieceName = udtStyleText.SleeveStyle & " Sleeve"
		DrawText(dpP0, 119)
		If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)
		
		Catch ex As Exception
		Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
		GeneralError(methodName, ex)
		End Try
	End Sub
	
End Module
