' Draws flat pattern pieces for historic head and neck accessories into the active CAD drawing.
' Each routine takes its sizes from udtAccess.Length and udtAccess.Width, selects a layer and
' colour, builds outlines from the module-level scratch points dpP0 to dpP2, and labels the piece
' with DrawText using gsPieceName. The scratch points are shared and overwritten between calls, so
' each step sets every coordinate it uses before drawing. Seam markings and allowances are added
' only when udtSetting.SeamAll is positive.
Option Strict Off
Option Explicit On

Module modHistoricAccessories
	Dim dpP0 As Point2d
	Dim dpP1 As Point2d
	Dim dpP2 As Point2d
	Dim P0 As Point2d
	Dim P1 As Point2d
	Dim P2 As Point2d
	Dim P3 As Point2d
	Dim P4 As Point2d
	Dim P5 As Point2d
	Dim P6 As Point2d
	Dim P7 As Point2d
	Dim P0a As Point2d
	Dim P1a As Point2d
	Dim P2a As Point2d
	Dim P3a As Point2d
	Dim P4a As Point2d
	Dim P5a As Point2d
	Dim P6a As Point2d
	''' <summary>
	''' HalfCircleTemplate writes these module-level sizes, while Wimple declares local variables of
	''' the same names.
	''' </summary>
	Dim dLength As Double = 0
	Dim dWidth As Double = 0
	''' <summary>
	''' Module-level, so HalfCircleTemplate resets it on each call before only the OvalVeil style
	''' sets it.
	''' </summary>
	Dim bCutOnFold As Boolean = False
	''' <summary>
	''' Draws a straight top edge from the origin to (Length, 0), then two arcs that meet at the
	''' bottom centre (Length/2, -Width), forming a half-oval.
	''' </summary>
	Public Sub HalfCircleTemplate()
		Dim P0 As Point2d
		Dim P1 As Point2d
		Dim P2 As Point2d
		Dim P3 As Point2d

		Dim bTop As Boolean

		bTop = True

		gActiveCAD.SetLayer(-1, 100)
		gActiveCAD.SetColor(-1, colUFront)

		bCutOnFold = False
		Select Case udtStyleText.UStyle
			Case "Scarf"
				gsPieceName = "Scarf"
			Case "OvalVeil"
				bCutOnFold = True
				gsPieceName = "Veil"
			Case Else
		End Select

		dLength = udtAccess.Length
		dWidth = udtAccess.Width

		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = dLength
		dpP1.Y = 0
		' Case bTop matches True here, so a cut-on-fold piece marks its top edge as a fold with a
		' label 0.25 below the midpoint instead of drawing a cut line.
		Select Case bCutOnFold
			Case False
				AddLineBP(dpP0, dpP1)
			Case bTop
				DrawMarkings(dpP0, dpP1)
				dpP0.X = dLength / 2
				dpP0.Y = -0.25
                AddTextBP(dpP0, "Place on Fold")
                If udtSetting.SeamAll > 0 Then
                End If

        End Select

		' With Length 40 and Width 15, this arc runs from (40,0) through (20.25,-15) to (20,-15),
		' and the next arc mirrors it through (19.75,-15).
		dpP0.X = dLength
		dpP0.Y = 0
		dpP1.X = dLength / 2 + 0.25
		dpP1.Y = -dWidth
		dpP2.X = dLength / 2
		dpP2.Y = -dWidth
		AddArcBP(dpP0, dpP1, dpP2)

		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = dLength / 2 - 0.25
		dpP1.Y = -dWidth
		dpP2.X = dLength / 2
		dpP2.Y = -dWidth
		AddArcBP(dpP0, dpP1, dpP2)

		dpP0.X = dLength / 2
		dpP0.Y = -dWidth / 2
		DrawText(dpP0, 100)


	End Sub
	''' <summary>
	''' Draws a Width by Length rectangle from the origin, a bias grainline inset 4 from the top and
	''' bottom, a straight grainline inset 1, and a label one third of the way up.
	''' </summary>
	Public Sub Wimple()
		Dim P0 As Point2d
		Dim P1 As Point2d
		Dim P2 As Point2d
		Dim dLength As Double
		Dim dWidth As Double


		gActiveCAD.SetLayer(-1, 100)
		gActiveCAD.SetColor(-1, colUFront)

		Select Case udtStyleText.UStyle
			Case "Wimple"
				gsPieceName = "Wimple"
			Case "Gorget"
				gsPieceName = "Gorget"
		End Select

		dLength = udtAccess.Length
		dWidth = udtAccess.Width

		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = 0
		dpP1.Y = dLength
		AddLineBP(dpP0, dpP1)

		dpP0.X = 0
		dpP0.Y = dLength
		dpP1.X = dWidth
		dpP1.Y = dLength
		AddLineBP(dpP0, dpP1)

		dpP0.X = dWidth
		dpP0.Y = dLength
		dpP1.X = dWidth
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = dWidth
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		dpP0.X = dWidth / 2
		dpP0.Y = dLength - 4
		dpP1.X = dWidth / 2
		dpP1.Y = 4

		DrawBiasGrainline(dpP0, dpP1, gd45Angle)

		dpP0.X = dWidth / 2
		dpP0.Y = dLength - 1
		dpP1.X = dWidth / 2
		dpP1.Y = 1
		DrawGrainline(dpP0, dpP1)

		dpP0.X = dWidth / 2
		dpP0.Y = dLength / 3

		DrawText(dpP0, 100)

		If udtSetting.SeamAll > 0 Then
			AddSeams(100, colUFront, True)
		End If


	End Sub
	''' <summary>
	''' P1 is the origin and P2 lies Width below it, and the line between them is drawn as markings.
	''' P3 starts at (-Length, Length) and is passed again as the last argument to LocatePtArc,
	''' which places the arc end.
	''' </summary>
	Public Sub Fillet()
        Dim P0, P1, P2, P3 As Point2d
        Dim P1a, P2a, P3a As Point2d


		gActiveCAD.SetLayer(-1, 104)
		gActiveCAD.SetColor(-1, colUBack)

        P1.X = 0
        P1.Y = 0
        P2.X = 0
        P2.Y = -udtAccess.Width
        P3.X = -udtAccess.Length
        P3.Y = udtAccess.Length

        dpP0.X = -0.25
        dpP0.Y = 0
        Call LocatePtArc(P1, dpP0, P3, udtAccess.Length, P3)
        Call AddArcBP(P3, dpP0, P1)

        ' P1a is located 0.25 along the arc from P3 and then offset 0.25 at -gdRAngle. P2a is then
        ' located Width from P3 toward P1a, and an arc through (-0.25, P2.Y) closes the outline
        ' back to P2.
        Call LocatePtArc(P3, dpP0, P1, 0.25, P1a)
        Call LinePt(P3, P1a, 0.25, -gdRAngle, P1a)
        Call Locate(P3, P1a, udtAccess.Width, P2a)
        Call AddLineBP(P3, P2a)

        dpP0.X = -0.25
        dpP0.Y = P2.Y
        Call AddArcBP(P2, dpP0, P2a)

        DrawMarkings(P1, P2)

        dpP0.X = -4
        dpP0.Y = P1.Y - 1
        gsPieceName = "Fillet"
        DrawText(dpP0, 104)

        ' Extends the marked edge by SeamAll beyond both ends and puts the fold label half of
        ' udtSetting.CollarWidth below P1.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = P1.X
            dpP0.Y = P1.Y + udtSetting.SeamAll
            Call DrawMarkings(P1, dpP0)

            dpP0.X = P2.X
            dpP0.Y = P2.Y - udtSetting.SeamAll
            Call DrawMarkings(P2, dpP0)

            dpP0.X = -0.25
            dpP0.Y = P1.Y - udtSetting.CollarWidth / 2
            DrawPlaceOnFoldText(dpP0, gdRAngle)

            AddSeams(104, colUBack, True)
        End If

	End Sub
	''' <summary>
	''' Uses the same construction as Fillet, but on layer 100 in the front colour. The starting X
	''' of P3 is scaled by 0.65, and P2a is located at twice Width.
	''' </summary>
	Public Sub Barbette()
        Dim P0, P1, P2, P3 As Point2d
        Dim P1a, P2a, P3a As Point2d


		gActiveCAD.SetLayer(-1, 100)
		gActiveCAD.SetColor(-1, colUFront)

        P1.X = 0
        P1.Y = 0
        P2.X = 0
        P2.Y = -udtAccess.Width
        P3.X = -udtAccess.Length * 0.65
        P3.Y = udtAccess.Length

        dpP0.X = -0.25
        dpP0.Y = 0
        Call LocatePtArc(P1, dpP0, P3, udtAccess.Length, P3)
        Call AddArcBP(P3, dpP0, P1)

        Call LocatePtArc(P3, dpP0, P1, 0.25, P1a)
        Call LinePt(P3, P1a, 0.25, -gdRAngle, P1a)
        Call Locate(P3, P1a, udtAccess.Width * 2, P2a)
        Call AddLineBP(P3, P2a)

        dpP0.X = -0.25
        dpP0.Y = P2.Y
        Call AddArcBP(P2, dpP0, P2a)

        DrawMarkings(P1, P2)

        dpP0.X = -4
        dpP0.Y = P1.Y - 1
        gsPieceName = "Barbette"
        DrawText(dpP0, 100)

        If udtSetting.SeamAll > 0 Then
            dpP0.X = P1.X
            dpP0.Y = P1.Y + udtSetting.SeamAll
            Call DrawMarkings(P1, dpP0)

            dpP0.X = P2.X
            dpP0.Y = P2.Y - udtSetting.SeamAll
            Call DrawMarkings(P2, dpP0)

            dpP0.X = -0.25
            dpP0.Y = P1.Y - udtSetting.CollarWidth / 2
            DrawPlaceOnFoldText(dpP0, gdRAngle)

            AddSeams(100, colUFront, True)
        End If

	End Sub
End Module
