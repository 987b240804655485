''' <summary>
''' Draws one half of a stomacher pattern piece in one of seven outline styles, sized from
''' udtAccess.Width and udtAccess.Length, on layer 101 in colUCFront. Every routine uses the same
''' frame: the centre-front waist is at the origin, the centre-front neck is straight above it at
''' Length, and the piece extends to negative X. Each routine first resets the centre-front and neck
''' points, then builds its outline from the module-level points, often reusing one point for
''' several positions. All routines except ButterflyStomacher mark the centre front as a fold. Every
''' routine labels the piece and, when udtSetting.SeamAll is positive, passes layer 101 to AddSeams.
''' </summary>
Module modStomachers

   ''' <summary>
   ''' Scratch points for label positions, the middle argument passed to AddArcBP and the ends of
   ''' the centre-front seam extensions; in VB every name in this Dim is a Point2d.
   ''' </summary>
   Dim dpP0, dpP1, dpP2 As Point2d

   Dim CfNeckPt As Point2d
   Dim CfWaistPt As Point2d
   Dim NeckPt As Point2d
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
   ''' <summary>
   ''' Holds a segment length measured from points already placed, then reused as a Locate distance
   ''' so that later points keep that spacing.
   ''' </summary>
   Dim LegLength As Double

   Friend Sub TriangleStomacher()

      ' Layer and colour are set before any geometry is added, and AddSeams at the end receives
      ' the same layer 101 and colUCFront.
      gActiveCAD.SetLayer(-1, 101)
      gActiveCAD.SetColor(-1, colUCFront)

      CfNeckPt.X = 0
      CfNeckPt.Y = udtAccess.Length
      CfWaistPt.X = 0
      CfWaistPt.Y = 0

      ' The neck edge runs half the width left of the centre front; for example, Width 12 and
      ' Length 14 give NeckPt (-6, 14).
      NeckPt.X = -(udtAccess.Width / 2)
      NeckPt.Y = CfNeckPt.Y

      DrawCF(CfNeckPt, CfWaistPt)
      AddLineBP(CfNeckPt, NeckPt)

      dpP0.X = 0
      dpP0.Y = CfNeckPt.Y / 2
      DrawPlaceOnFoldText(dpP0, gdRAngle)

      ' The side point is a third of the width out and a quarter of the width up from the waist,
      ' which is (-4, 3) for Width 12; a straight side comes down from the neck and an arc closes
      ' back to the waist.
      P0.X = -(udtAccess.Width / 3)
      P0.Y = CfWaistPt.Y + udtAccess.Width / 4

      AddLineBP(NeckPt, P0)

      ' dpP1 at (-0.25, 0) lies a quarter unit along the waistline from the waist point and is the
      ' middle argument of the arc.
      dpP1.X = -0.25
      dpP1.Y = 0
      AddArcBP(CfWaistPt, dpP1, P0)

      ' The label sits a quarter width left of the centre front and one unit below the neckline;
      ' gsPieceName is assigned just before DrawText.
      dpP0.X = -(udtAccess.Width / 4)
      dpP0.Y = CfNeckPt.Y - 1
      gsPieceName = "Stomacher"
      DrawText(dpP0, 101)

      ' Extends the centre-front line by SeamAll above the neck and below the waist; with SeamAll
      ' 0.625 it reaches (0, Length + 0.625) and (0, -0.625).
      If udtSetting.SeamAll > 0 Then
         dpP1.X = CfNeckPt.X
         dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
         DrawCF(CfNeckPt, dpP1)

         dpP1.X = CfWaistPt.X
         dpP1.Y = CfWaistPt.Y - udtSetting.SeamAll
         DrawCF(CfWaistPt, dpP1)
      End If

      ' A zero or negative SeamAll skips both this call and the extensions above.
      If udtSetting.SeamAll > 0 Then
         AddSeams(101, colUCFront, True)
      End If

   End Sub

   Friend Sub SquareStomacher()

      gActiveCAD.SetLayer(-1, 101)
      gActiveCAD.SetColor(-1, colUCFront)

      CfNeckPt.X = 0
      CfNeckPt.Y = udtAccess.Length
      CfWaistPt.X = 0
      CfWaistPt.Y = 0

      NeckPt.X = -(udtAccess.Width / 2)
      NeckPt.Y = CfNeckPt.Y

      DrawCF(CfNeckPt, CfWaistPt)
      AddLineBP(CfNeckPt, NeckPt)

      dpP0.X = 0
      dpP0.Y = CfNeckPt.Y / 2
      DrawPlaceOnFoldText(dpP0, gdRAngle)

      ' The waist corner is a quarter width out on the waistline, (-3, 0) for Width 12, so a
      ' sloped side and a straight waist close the shape.
      P0.X = -(udtAccess.Width / 4)
      P0.Y = CfWaistPt.Y

      AddLineBP(NeckPt, P0)
      AddLineBP(P0, CfWaistPt)

      dpP0.X = -(udtAccess.Width / 4)
      dpP0.Y = CfNeckPt.Y - 1
      gsPieceName = "Stomacher"
      DrawText(dpP0, 101)

      If udtSetting.SeamAll > 0 Then
         dpP1.X = CfNeckPt.X
         dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
         DrawCF(CfNeckPt, dpP1)

         dpP1.X = CfWaistPt.X
         dpP1.Y = CfWaistPt.Y - udtSetting.SeamAll
         DrawCF(CfWaistPt, dpP1)
      End If

      If udtSetting.SeamAll > 0 Then
         AddSeams(101, colUCFront, True)
      End If

   End Sub

   Friend Sub ShapedStomacher()

      gActiveCAD.SetLayer(-1, 101)
      gActiveCAD.SetColor(-1, colUCFront)

      CfNeckPt.X = 0
      CfNeckPt.Y = udtAccess.Length
      CfWaistPt.X = 0
      CfWaistPt.Y = 0

      NeckPt.X = -(udtAccess.Width / 2)
      NeckPt.Y = CfNeckPt.Y

      DrawCF(CfNeckPt, CfWaistPt)
      AddLineBP(CfNeckPt, NeckPt)

      dpP0.X = 0
      dpP0.Y = CfNeckPt.Y / 2
      DrawPlaceOnFoldText(dpP0, gdRAngle)

      P0.X = -(udtAccess.Width / 4)
      P0.Y = CfWaistPt.Y

      ' P1 is located from the waist corner toward NeckPt at a third of the length; P0 then moves
      ' a further sixth of the width out to -5W/12 (-5 for Width 12) before the midpoint P2 is
      ' found.
      Locate(P0, NeckPt, udtAccess.Length / 3, P1)

      P0.X = P0.X - udtAccess.Width / 6

      LocateMid(P0, P1, P2)

      LegLength = LINELENGTH(P1, P2)

      ' P1a must be located before the next line overwrites P1, because both are measured from the
      ' old P1 toward NeckPt, at LegLength - 0.25 and at LegLength.
      Locate(P1, NeckPt, LegLength - 0.25, P1a)
      Locate(P1, NeckPt, LegLength, P1)

      AddLineBP(NeckPt, P1)
      AddArcBP(P1, P1a, P2)

      ' Here the order is reversed: P0 moves first, and P0a is then located from the new P0 with a
      ' negative distance of 0.25.
      Locate(P0, CfWaistPt, LegLength, P0)
      Locate(P0, CfWaistPt, -0.25, P0a)

      AddLineBP(P0, CfWaistPt)
      AddArcBP(P2, P0a, P0)

      dpP0.X = -(udtAccess.Width / 4)
      dpP0.Y = CfNeckPt.Y - 1
      gsPieceName = "Stomacher"
      DrawText(dpP0, 101)

      If udtSetting.SeamAll > 0 Then
         dpP1.X = CfNeckPt.X
         dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
         DrawCF(CfNeckPt, dpP1)

         dpP1.X = CfWaistPt.X
         dpP1.Y = CfWaistPt.Y - udtSetting.SeamAll
         DrawCF(CfWaistPt, dpP1)
      End If

      If udtSetting.SeamAll > 0 Then
         AddSeams(101, colUCFront, True)
      End If

   End Sub

   Friend Sub ArrowStomacher()

      gActiveCAD.SetLayer(-1, 101)
      gActiveCAD.SetColor(-1, colUCFront)

      CfNeckPt.X = 0
      CfNeckPt.Y = udtAccess.Length
      CfWaistPt.X = 0
      CfWaistPt.Y = 0

      NeckPt.X = -(udtAccess.Width / 2)
      NeckPt.Y = CfNeckPt.Y

      DrawCF(CfNeckPt, CfWaistPt)
      AddLineBP(CfNeckPt, NeckPt)

      dpP0.X = 0
      dpP0.Y = CfNeckPt.Y / 2
      DrawPlaceOnFoldText(dpP0, gdRAngle)

      P0.X = -(udtAccess.Width / 4)
      P0.Y = CfWaistPt.Y

      Locate(P0, NeckPt, udtAccess.Length / 3, P1)

      AddLineBP(NeckPt, P1)

      ' The arrow tip lies a sixth of the width beyond the waist corner and one unit below P1; for
      ' Width 12 its X is -3 - 2 = -5.
      P0.X = P0.X - udtAccess.Width / 6
      P0.Y = P1.Y - 1

      AddLineBP(P0, P1)
      AddLineBP(P0, CfWaistPt)

      dpP0.X = -(udtAccess.Width / 4)
      dpP0.Y = CfNeckPt.Y - 1
      gsPieceName = "Stomacher"
      DrawText(dpP0, 101)

      If udtSetting.SeamAll > 0 Then
         dpP1.X = CfNeckPt.X
         dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
         DrawCF(CfNeckPt, dpP1)

         dpP1.X = CfWaistPt.X
         dpP1.Y = CfWaistPt.Y - udtSetting.SeamAll
         DrawCF(CfWaistPt, dpP1)
      End If

      If udtSetting.SeamAll > 0 Then
         AddSeams(101, colUCFront, True)
      End If

   End Sub

   Friend Sub TabbedStomacher()

      gActiveCAD.SetLayer(-1, 101)
      gActiveCAD.SetColor(-1, colUCFront)

      CfNeckPt.X = 0
      CfNeckPt.Y = udtAccess.Length
      CfWaistPt.X = 0
      CfWaistPt.Y = 0

      NeckPt.X = -(udtAccess.Width / 2)
      NeckPt.Y = CfNeckPt.Y

      DrawCF(CfNeckPt, CfWaistPt)
      AddLineBP(CfNeckPt, NeckPt)

      dpP0.X = 0
      dpP0.Y = CfNeckPt.Y / 2
      DrawPlaceOnFoldText(dpP0, gdRAngle)

      ' Only the height of this located point is kept; the next line sets X to NeckPt.X + 1, so
      ' the side edge slopes one unit inward.
      Locate(CfWaistPt, NeckPt, udtAccess.Length / 3, P0)

      P0.X = NeckPt.X + 1

      AddLineBP(NeckPt, P0)

      ' Each tab base point is located a sixth of the width along the CfWaistPt-P0 line, and
      ' LinePt then rewrites it in place using the same distance and an angle.
      Locate(CfWaistPt, P0, udtAccess.Width / 6, P0a)
      LinePt(CfWaistPt, P0a, udtAccess.Width / 6, gdRAngle, P0a)

      Locate(P0, CfWaistPt, udtAccess.Width / 6, P1)
      LinePt(P0, P1, udtAccess.Width / 6, -DEG2RAD(90), P1)
      AddLineBP(P0, P1)

      AddLineBP(P1, P0a)

      AddLineBP(CfWaistPt, P0a)

      ' LegLength is the whole CfWaistPt-P0 edge; P3 and P4 sit a third of it in from each end,
      ' and their partner points are rescaled to a sixth of the width before DrawMarkings joins
      ' each pair.
      LegLength = LINELENGTH(CfWaistPt, P0)

      Locate(P0, CfWaistPt, LegLength * 0.33, P3)
      Locate(CfWaistPt, P0, LegLength * 0.33, P4)

      LinePt(P3, P0, LegLength * 0.33, gdRAngle, P3a)
      LinePt(P4, CfWaistPt, LegLength * 0.33, -gdRAngle, P4a)


      Locate(P3, P3a, udtAccess.Width / 6, P3a)
      Locate(P4, P4a, udtAccess.Width / 6, P4a)

      DrawMarkings(P3, P3a)
      DrawMarkings(P4, P4a)

      dpP0.X = -(udtAccess.Width / 4)
      ' This label sits half a unit below the neckline instead of one unit.
      dpP0.Y = CfNeckPt.Y - 0.5
      gsPieceName = "Stomacher"
      DrawText(dpP0, 101)

      If udtSetting.SeamAll > 0 Then
         dpP1.X = CfNeckPt.X
         dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
         DrawCF(CfNeckPt, dpP1)

         dpP1.X = CfWaistPt.X
         dpP1.Y = CfWaistPt.Y - udtSetting.SeamAll
         DrawCF(CfWaistPt, dpP1)
      End If

      If udtSetting.SeamAll > 0 Then
         AddSeams(101, colUCFront, True)
      End If

   End Sub

   Friend Sub TabbedStomacher1()

      gActiveCAD.SetLayer(-1, 101)
      gActiveCAD.SetColor(-1, colUCFront)

      CfNeckPt.X = 0
      CfNeckPt.Y = udtAccess.Length
      CfWaistPt.X = 0
      CfWaistPt.Y = 0

      NeckPt.X = -(udtAccess.Width / 2)
      NeckPt.Y = CfNeckPt.Y

      DrawCF(CfNeckPt, CfWaistPt)
      AddLineBP(CfNeckPt, NeckPt)

      dpP0.X = 0
      dpP0.Y = CfNeckPt.Y / 2
      DrawPlaceOnFoldText(dpP0, gdRAngle)

      ' This first P0 is used only to find P1, a third of the length toward the neck; it is
      ' replaced below.
      P0.X = -(udtAccess.Width / 3)
      P0.Y = CfWaistPt.Y

      Locate(P0, NeckPt, udtAccess.Length / 3, P1)

      AddLineBP(NeckPt, P1)

      ' P2 is the waist corner, a quarter width out; P0 and P3 are located a quarter width in from
      ' each end of the P2-P1 edge and then rewritten in place by LinePt, so the tab runs
      ' P2-P0-P3-P1.
      P2.X = CfWaistPt.X - udtAccess.Width / 4
      P2.Y = CfWaistPt.Y

      Locate(P2, P1, udtAccess.Width / 4, P0)

      Locate(P1, P2, udtAccess.Width / 4, P3)

      LinePt(P2, P0, udtAccess.Width / 4, gdRAngle, P0)
      LinePt(P1, P3, udtAccess.Width / 4, -gdRAngle, P3)
      AddLineBP(P0, P3)
      AddLineBP(P1, P3)
      AddLineBP(P2, P0)

      AddLineBP(CfWaistPt, P2)

      dpP0.X = -(udtAccess.Width / 4)
      dpP0.Y = CfNeckPt.Y - 1
      gsPieceName = "Stomacher"
      DrawText(dpP0, 101)

      If udtSetting.SeamAll > 0 Then
         dpP1.X = CfNeckPt.X
         dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
         DrawCF(CfNeckPt, dpP1)

         dpP1.X = CfWaistPt.X
         dpP1.Y = CfWaistPt.Y - udtSetting.SeamAll
         DrawCF(CfWaistPt, dpP1)
      End If

      If udtSetting.SeamAll > 0 Then
         AddSeams(101, colUCFront, True)
      End If

   End Sub

   Friend Sub ButterflyStomacher()

      gActiveCAD.SetLayer(-1, 101)
      gActiveCAD.SetColor(-1, colUCFront)

      CfNeckPt.X = 0
      CfNeckPt.Y = udtAccess.Length
      CfWaistPt.X = 0
      CfWaistPt.Y = 0

      ' The neck corner sits one unit beyond half the width and one unit above the centre-front
      ' neck, (-7, 15) for Width 12 and Length 14; this style draws its centre front with
      ' AddLineBP and adds no fold text or seam extension.
      NeckPt.X = -(udtAccess.Width / 2 + 1)
      NeckPt.Y = CfNeckPt.Y + 1

      P1.X = -(udtAccess.Width / 2)
      P1.Y = udtAccess.Length / 2

      AddLineBP(CfNeckPt, CfWaistPt)

      ' Both neck arcs meet at the midpoint P0, (-3.5, 14.5) in that example, and each arc's
      ' middle argument is a quarter unit horizontally in from its start.
      LocateMid(CfNeckPt, NeckPt, P0)

      dpP0.X = NeckPt.X + 0.25
      dpP0.Y = NeckPt.Y
      AddArcBP(NeckPt, dpP0, P0)

      dpP0.X = CfNeckPt.X - 0.25
      dpP0.Y = CfNeckPt.Y
      AddArcBP(CfNeckPt, dpP0, P0)

      ' P0 is reused as the waist corner, two units beyond half the width and half a unit up, (-8,
      ' 0.5) for Width 12, below the side point P1 at half the length.
      P0.X = -(udtAccess.Width / 2 + 2)
      P0.Y = CfWaistPt.Y + 0.5

      AddLineBP(NeckPt, P1)
      AddLineBP(P1, P0)

      dpP0.X = CfWaistPt.X - 0.25
      dpP0.Y = CfWaistPt.Y

      AddArcBP(P0, dpP0, CfWaistPt)

      dpP0.X = -(udtAccess.Width / 4)
      dpP0.Y = CfNeckPt.Y - 1
      gsPieceName = "Stomacher"
      DrawText(dpP0, 101)

      If udtSetting.SeamAll > 0 Then
         AddSeams(101, colUCFront, True)
      End If

   End Sub

End Module
