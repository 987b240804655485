' Draws the center back edge of a back pattern piece on the active CAD drawing, with its seam and
' hem allowance lines and the center back label. DrawCenterBack and DrawAlternateCenterBack set
' the layer and color, fix the neck and hem points on the line x = -gdBodyWidth, and then either
' draw the edge themselves or pass it to DrawBackNoClosure or DrawBackZipperClosure. The choice
' rests on the garment type, the back neckline, the closure and the hem settings. Every routine
' uses the module-level dpP0 and dpP1 as scratch points, so each is set just before the call that
' reads it.
Option Strict Off
Option Explicit On

Module modNecklineClosuresBack
	''' <summary>
	''' Receives the result of gActiveCAD.Last, which is given glEHandle0 just before
	''' SetMirrorLineXData uses that handle.
	''' </summary>
	Dim bReturnVal As Boolean = False
	Dim dpP0 As Point2d 'Generic point for whatver
	Dim dpP1 As Point2d 'Generic point for whatver
	Dim dpP2 As Point2d 'Generic point for whatver
	Dim dpMidDart As Point2d	'1/2 of dart width
	Dim P1 As Point2d	'~~Trying to eliminate
	Dim P0 As Point2d	'~~Trying to eliminate
	Dim P2 As Point2d	'~~Trying to eliminate
	Dim BNeckPt As Point2d	'Back neckline point
	Dim BUDartPoint As Point2d	'Back upper dart point
	Dim BLDartPoint As Point2d	'Back lower dart point
	Dim	CenterTop As Point2d	'		CenterTop closure point
	Dim	CenterBottom As Point2d	'		CenterBottom closure point
	Dim DartPt As Point2d 'Dart point

	Friend Sub DrawCenterBack(BackFinLength As Double, ByVal HemAllowance As Double, ByVal BExtension As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
		Dim CbHem As Point2d = Nothing	'Center back hemline point
		Dim CbNeckPt As Point2d = Nothing 'Center back neckline point
		Dim dAperture As Double = 0	'		aperture

		gActiveCAD.SetLayer(-1, iLayerNum)
		gActiveCAD.SetColor(-1, LayerColor)
		' GetCbNeckPoint supplies the neck point, and some necklines then override it: style 40
		' moves it to the top of the center back line at y = 0, and the listed styles move it to
		' the center back waist point.
		GetCbNeckPoint(CbNeckPt)
		

        Select Case udtStyle.BNeckline
        	Case 40
        		CbNeckPt.X = -gdBodyWidth
        		CbNeckPt.Y = 0
        	Case 17, 18, 19, 20, 21, 22, 23, 24, 25, 27, 30, 31, 32, 33, 34, 35, 38, 39, 41
				CbNeckPt.X = gdpCbWaistPt.X
				CbNeckPt.Y = gdpCbWaistPt.Y
		End Select

		' The hem point sits on the center back line at the finished back length.
		CbHem.X = -gdBodyWidth
		CbHem.Y = BackFinLength
		' Garment type 10 is handled completely here, with no label and no hem lines.
		Select Case giGarmentType
			Case 10
				If udtStyle.BraClosure = 5 Then
					dpP0.X = -gdBodyWidth
					dpP0.Y = BackFinLength
					AddLineBP(dpP0, CbNeckPt)
				Else
					' Without bra closure 5, the line is trimmed by SeamAll at both ends and
					' marked as a mirror line. With length 10 and SeamAll 0.5, it runs from y 9.5
					' to the neck Y plus 0.5.
					dpP0.X = -gdBodyWidth
					dpP0.Y = BackFinLength - udtSetting.SeamAll
					dpP1.X = -gdBodyWidth
					dpP1.Y = CbNeckPt.Y + udtSetting.SeamAll
					DrawCB(dpP0, dpP1)
					bReturnVal = gActiveCAD.Last(glEHandle0)
					SetMirrorLineXData((glEHandle0))
				End If
				Exit Sub
		End Select
		' Back style 2 bends the center back. Both the neck and the hem are joined to a point half
		' a unit inside the line at y = 0.
		If udtStyle.CbBackStyle = 2 Then


			dpP1.X = -(gdBodyWidth - 1 / 2)
			dpP1.Y = 0
			AddLineBP(CbNeckPt, dpP1)
			AddLineBP(CbHem, dpP1)

			dpP0.X = CbNeckPt.X + 1 / 8

			dpP0.Y = CbNeckPt.Y - 1
			DrawCBText(dpP0)
        	
			' Two hem seam segments form the corner of the hem allowance. One runs up HemAllowance
			' on the outer seam line, and the other runs back to the center back.
			dpP0.X = CbHem.X - udtSetting.SeamAll
			dpP0.Y = CbHem.Y
			dpP1.X = CbHem.X - udtSetting.SeamAll
			dpP1.Y = CbHem.Y - HemAllowance
			DrawHemlineSeam(dpP0, dpP1)

			dpP0.X = CbHem.X
			dpP0.Y = CbHem.Y - HemAllowance
			dpP1.X = CbHem.X - udtSetting.SeamAll
			dpP1.Y = CbHem.Y - HemAllowance
			DrawHemlineSeam(dpP0, dpP1)
			' Restores layer 100 and colUFront before leaving early.
			gActiveCAD.SetLayer(-1, 100)
			gActiveCAD.SetColor(-1, colUFront)
			Exit Sub
		End If


        ' The listed necklines always take the zipper path. For the others, closure 0 means no
        ' closure.
        Select Case udtStyle.BNeckline
        	Case 9, 14, 15, 20, 21, 22, 24, 25, 27, 30, 31, 35, 40, 41, 44
				DrawBackZipperClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)
			Case Else
				Select Case udtStyle.BClosure
					Case 0
						DrawBackNoClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)
					Case Else
						DrawBackZipperClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)
				End Select
		End Select
	End Sub
	Friend Sub DrawBackNoClosure(BExtension As Double, ByVal CbNeckPt As Point2d, ByVal BNeckPt As Point2d, ByVal CbHem As Point2d, ByVal HemAllowance As Double)
		' Component flags 2 and 3 draw only the edge and its label.
		Select Case giComponentFlag
			Case 2, 3
				Select Case udtStyle.BNeckline
					Case 14, 15, 22, 30, 31, 35, 44
						AddLineBP(CbHem, CbNeckPt)
					Case 17, 18, 19, 20, 21, 23, 24, 25, 27, 32, 33, 39, 40, 41
						AddLineBP(CbHem, CbNeckPt)
					' Other necklines are trimmed by the hem allowance at the bottom and by
					' SeamAll at the top.
					Case Else
						dpP0.X = CbHem.X
						dpP0.Y = CbHem.Y - HemAllowance
						dpP1.X = CbNeckPt.X
						dpP1.Y = CbNeckPt.Y + udtSetting.SeamAll
						DrawCB(dpP0, dpP1)
				End Select
				dpP0.X = CbNeckPt.X + 1 / 8
				dpP0.Y = CbNeckPt.Y - 1
				DrawCBText(dpP0)
			Case Else
				Select Case udtStyle.BNeckline
					Case 14, 15, 17, 18, 19, 20, 21, 22, 23, 24, 25, 27, 30, 31, 35, 41, 44
						' Keeps the neck point off the hem. If Cb minus the neck depth falls above
						' the hem, the neck goes one unit past the hem. Otherwise a depth under 3
						' is raised to 3. With Cb 16, depth 2 and hem 10, the neck Y becomes 13.
						' CbNeckPt is ByVal, so this change stays local.
						If udtMeas.Cb - udtSetting.BNeckDepth < CbHem.Y Then
							CbNeckPt.Y = CbHem.Y + 1
						ElseIf udtSetting.BNeckDepth < 3 Then
							CbNeckPt.Y = udtMeas.Cb - 3
						End If
						' An indent or a bodysuit slants the line by moving the hem point in by
						' gdCbIndent.
						If gdCbIndent > 0 Or udtStyleText.UStyle = "Bodysuit" Then CbHem.X = CbNeckPt.X + gdCbIndent
						AddLineBP(CbNeckPt, CbHem)
						' The outer seam line across the hem allowance is added only when there is
						' seam allowance, no indent, no bodysuit or leotard, no hemline treatment
						' and hem shape 1.
						If udtSetting.SeamAll > 0 And gdCbIndent = 0 Then
							If udtStyleText.UStyle <> "Bodysuit" And udtStyleText.UStyle <> "Leotard" Then
								If udtStyleText.HemlineTreatment = "None" Then
									Select Case udtStyle.HemShape
										Case 1
											dpP0.X = CbHem.X - udtSetting.SeamAll
											dpP0.Y = CbHem.Y - HemAllowance
											dpP1.X = CbHem.X - udtSetting.SeamAll
											dpP1.Y = CbHem.Y
											DrawCB(dpP0, dpP1)
											dpP0.X = CbHem.X
											dpP0.Y = CbHem.Y - HemAllowance
											dpP1.X = CbHem.X - udtSetting.SeamAll
											dpP1.Y = CbHem.Y - HemAllowance
											DrawHemlineSeam(dpP0, dpP1)
									End Select
								End If
							End If
						End If
					Case Else
						If gdCbIndent > 0 Or udtStyleText.UStyle = "Bodysuit" Then
							dpP0.X = CbNeckPt.X + gdCbIndent
							dpP0.Y = CbHem.Y
							AddLineBP(dpP0, CbNeckPt)
						Else
							dpP0.X = CbNeckPt.X + gdCbIndent
							dpP0.Y = CbHem.Y - udtSetting.SeamAll
							dpP1.X = CbNeckPt.X
							dpP1.Y = CbNeckPt.Y + udtSetting.SeamAll
							DrawCB(dpP0, dpP1)
							bReturnVal = gActiveCAD.Last(glEHandle0)
							SetMirrorLineXData(glEHandle0)
							dpP0.X = -(gdBodyWidth - 1 / 8)
							dpP0.Y = CbNeckPt.Y - 1
							DrawCBText(dpP0)
							dpP0.X = -(gdBodyWidth - 1 / 4)
							dpP0.Y = CbHem.Y + 1
							DrawPlaceOnFoldText(dpP0, gdRAngle)
						End If
						' Closes the allowance at the neck and at the hem. With hem shape 1 the
						' hem gap is HemAllowance, and otherwise it is SeamAll.
						If udtSetting.SeamAll > 0 And gdCbIndent = 0 Then
							If udtStyleText.UStyle <> "Bodysuit" Then
								If udtStyle.HemShape <> 2 Then
									dpP1.X = CbHem.X
									dpP1.Y = CbNeckPt.Y + udtSetting.SeamAll
									DrawCB(CbNeckPt, dpP1)
								End If
							End If
							If udtStyleText.HemlineTreatment = "None" Then
								Select Case udtStyle.HemShape
									Case 1
										If udtStyleText.UStyle <> "Bodysuit" Then
											dpP1.X = CbHem.X
											dpP1.Y = CbHem.Y - HemAllowance
											DrawCB(CbHem, dpP1)
										End If
									Case Else
										dpP1.X = CbHem.X
										dpP1.Y = CbHem.Y - udtSetting.SeamAll
										DrawCB(CbHem, dpP1)
								End Select
							Else
								dpP1.X = CbHem.X
								dpP1.Y = CbHem.Y - udtSetting.SeamAll
								DrawHemlineSeam(CbHem, dpP1)
							End If
						End If
				End Select
		End Select
	End Sub

	Friend Sub DrawBackZipperClosure(ByVal BExtension As Double, ByVal CbNeckPt As Point2d, ByVal BNeckPt As Point2d, ByVal CbHem As Point2d, ByVal HemAllowance As Double)
		' Garment type 1 only draws for the two fitting styles named here.
		If giGarmentType = 1 Then
			If udtStyleText.UStyle = "Fitting Top" Then
				AddLineBP(CbNeckPt, CbHem)
				' The fitting top gets a full seam allowance strip: an outer line at x minus
				' SeamAll, joined to the edge at the neck and at the hem.
				If udtSetting.SeamAll > 0 Then
					dpP0.X = CbHem.X - udtSetting.SeamAll
					dpP0.Y = CbHem.Y
					dpP1.X = CbHem.X - udtSetting.SeamAll
					dpP1.Y = CbNeckPt.Y
					DrawCB(dpP0, dpP1)
					dpP0.X = CbHem.X - udtSetting.SeamAll
					dpP0.Y = CbNeckPt.Y
					DrawCB(dpP0, CbNeckPt)
					dpP1.X = CbHem.X - udtSetting.SeamAll
					dpP1.Y = CbHem.Y
					DrawCB(CbHem, dpP1)
				End If
			ElseIf udtStyleText.UStyle = "Fitting Leotard" Then
				dpP0.X = CbNeckPt.X + gdCbIndent
				dpP0.Y = CbHem.Y
				AddLineBP(dpP0, CbNeckPt)
			End If
		Else
			If gdCbIndent > 0 Then
				dpP0.X = CbNeckPt.X + gdCbIndent
				dpP0.Y = CbHem.Y
				AddLineBP(dpP0, CbNeckPt)
			Else
				AddLineBP(CbNeckPt, CbHem)
				' The listed necklines put the label only 1/10 from the neck point instead of 1.
				Select Case udtStyle.BNeckline
					Case 17, 18, 19, 20, 22, 24, 27, 29, 30, 31, 32, 33, 41
						dpP0.X = -(gdBodyWidth - 1 / 4)
						dpP0.Y = CbNeckPt.Y - 1 / 10
						DrawCBText(dpP0)
					Case Else
						dpP0.X = -(gdBodyWidth - 1 / 4)
						dpP0.Y = CbNeckPt.Y - 1
						DrawCBText(dpP0)
				End Select
			End If
		End If
		
		If udtSetting.SeamAll > 0 Then
			If giGarmentType <> 1 And gdCbIndent = 0 Then
				' Hem shape 2 uses SeamAll in place of the hem allowance. The argument is ByVal,
				' so the caller keeps its own value.
				If udtStyle.HemShape = 2 Then HemAllowance = udtSetting.SeamAll
				If udtStyleText.UStyle <> "Bodysuit" Then
					dpP0.X = CbNeckPt.X - udtSetting.SeamAll
					dpP0.Y = CbHem.Y
					dpP1.X = CbHem.X - udtSetting.SeamAll
					dpP1.Y = CbHem.Y - HemAllowance
					DrawHemlineSeam(dpP0, dpP1)
					dpP0.X = CbNeckPt.X
					dpP0.Y = CbHem.Y - HemAllowance
					dpP1.X = CbHem.X - udtSetting.SeamAll
					dpP1.Y = CbHem.Y - HemAllowance
					DrawHemlineSeam(dpP0, dpP1)
				End If
			End If
		End If
	End Sub
	''' <summary>
	''' The caller supplies the neck point, and the hem is shortened by CbExtension. The closure
	''' choice here looks only at BClosure and passes the module-level BNeckPt.
	''' </summary>
	Friend Sub DrawAlternateCenterBack(ByVal CbNeckPt As Point2d, ByVal BackFinLength As Double, ByVal HemAllowance As Double, ByVal BExtension As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)
		Dim dAperture As Double = 0	'		aperture
		Dim CbHem As Point2d	'Center back hemline point

		CbHem.X = -gdBodyWidth
		CbHem.Y = BackFinLength - udtSetting.CbExtension
		gActiveCAD.SetLayer(-1, iLayerNum)
		gActiveCAD.SetColor(-1, LayerColor)
		Select Case udtStyleText.TrainStyle
			' A cut-on train runs the center back from the neck to y = 0 and then restores layer
			' 100 and colUFront.
			Case "Cut On"

				dpP1.X = -gdBodyWidth
				dpP1.Y = 0
				AddLineBP(CbNeckPt, dpP1)
				gActiveCAD.SetLayer(-1, 100)
				gActiveCAD.SetColor(-1, colUFront)
			Case Else
				Select Case udtStyle.BClosure
					Case 0
						DrawBackNoClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)
					Case Else
						DrawBackZipperClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)
				End Select
		End Select
	End Sub

End Module
