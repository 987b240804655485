' Draws flat pattern pieces for several historic hat and hood styles into the active CAD drawing,
' one Friend Sub per style, sized from the udtAccess measurements and the udtSetting seam options.
' Each routine works in the same order: it picks a layer and colour through gActiveCAD, places
' points and adds lines, arcs and markings, sets gsPieceName just before the text call that labels
' the piece, adds seams only when SeamAll is positive, and then passes an offset to SeparatePieces
' for each extra layer. The module-level points and lengths are scratch state shared by every
' routine, and each routine overwrites them. Lengths measured on one piece, such as arc and edge
' lengths, set the size of a companion piece such as a binding, frontlet or base.
Option Strict Off
Option Explicit On

Module modHistoricHats
	
	''' <summary>
	''' Holds the total frontlet length in Hennin: the veil's top arc plus both of its side edges.
	''' </summary>
	Private dLength As Double = 0.0#
	''' <summary>
	''' Circumference used for the Hennin arcs; it is enlarged by 2 before the veil is drafted.
	''' </summary>
	Private dCircum As Double = 0.0#
	''' <summary>
	''' Most recent straight-edge length, or a sum of edges, that is carried into a companion
	''' piece's size.
	''' </summary>
	Private dLineLength As Double = 0.0#
	''' <summary>
	''' Most recent arc length from LENGTHOFARC, read later to size a matching edge on another
	''' piece.
	''' </summary>
	Private dArcLength As Double = 0.0#
	''' <summary>
	''' Only BucketTemplers reads this value, where it becomes the side length of the base piece.
	''' </summary>
	Private LegLength As Double = 0.0#
    ''' <summary>
    ''' Scratch points that are reassigned many times in each routine. They serve as arc middles,
    ''' text anchors and offsets, so their old values never carry meaning into a later step.
    ''' </summary>
    Private dpP0, dpP1, dpP2 As Point2d
	''' <summary>
	''' Radius of the crown circle. It is derived from the head circumference, so the circle's edge
	''' comes out the same length as the band it is sewn to.
	''' </summary>
	Private CRadius As Double
	
	''' <summary>
	''' Outline end points for the coif and hennin pieces; LocatePtArc often writes its result back
	''' into these.
	''' </summary>
	Private CbPt1, CfPt1, CfPt2, CbPt2 As Point2d
	''' <summary>
	''' Named construction points for each style. Later Locate and LocatePtArc calls overwrite them
	''' freely.
	''' </summary>
	Private P0, P1, P2, P3, P4 As Point2d
	Private P5, P6, P7, P0a, P1a As Point2d
    Private P2a, P3a, P4a, P5a, P6a As Point2d
    'get arc length refers to dArcLength for length of arc
	'get line length refers to dLineLength for length of line
	'get Facing Width refers to gdFacingWidth
	'get Facing Length refers to gdFacingLength
	
	Friend Sub Coif1()


        ' Main coif piece goes on layer 100 and the crown goes on layer 102; both share the origin
        ' until SeparatePieces moves the crown.
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        CfPt1.X = 0.0#
        CfPt1.Y = 0.0#
        CfPt2.X = 0.0#
        CfPt2.Y = -udtAccess.Height
        ' Gives CbPt1 a provisional position that only serves as the direction target for
        ' LocatePtArc. The call then overwrites CbPt1 with the point at distance Circum/2 from
        ' CfPt1.
        CbPt1.X = -(udtAccess.Circum / 2.0#)
        CbPt1.Y = (udtAccess.Length + udtAccess.Height)
        dpP0.X = -0.25#
        dpP0.Y = 0.0#
        LocatePtArc(CfPt1, dpP0, CbPt1, udtAccess.Circum / 2.0#, CbPt1)
        AddArcBP(CbPt1, dpP0, CfPt1)
        FilledRectangleMarking(CfPt1)
        ' Takes a point 0.25 back along the arc from CbPt1 and turns it by -gdRAngle, then extends
        ' Height from CbPt1 through it. This makes the back edge leave the arc at that angle and
        ' gives it the same length as the front edge.
        LocatePtArc(CbPt1, dpP0, CfPt1, 0.25, P0)
        LinePt(CbPt1, P0, 0.25, -gdRAngle, P0)
        Locate(CbPt1, P0, udtAccess.Height, CbPt2)
        AddLineBP(CbPt1, CbPt2)
        FilledCircleMarking(CbPt1)
        dpP0.X = -0.25#
        dpP0.Y = CfPt2.Y
        ' Bottom curve joins the lower front point to CbPt2 through a point 0.25 left of CfPt2, so
        ' it follows the same offset as the top arc.
        AddArcBP(CfPt2, dpP0, CbPt2)
        DrawMarkings(CfPt1, CfPt2)
        dpP0.X = -4.0#
        dpP0.Y = CfPt1.Y - 1.0#
        gsPieceName = "Coif"
        DrawText(dpP0, 100)

        ' With seams on, the fold markings are lengthened by SeamAll past both ends of the fold
        ' line, so they reach the cut edge. The place-on-fold label sits half of CollarWidth below
        ' the top.
        If udtSetting.SeamAll > 0.0# Then
            dpP0.X = CfPt1.X
            dpP0.Y = CfPt1.Y + udtSetting.SeamAll
            DrawMarkings(CfPt1, dpP0)
            dpP0.X = CfPt2.X
            dpP0.Y = CfPt2.Y - udtSetting.SeamAll
            DrawMarkings(CfPt2, dpP0)
            dpP0.X = -0.25#
            dpP0.Y = CfPt1.Y - (udtSetting.CollarWidth / 2.0#)
            DrawPlaceOnFoldText(dpP0, gdRAngle)
            AddSeams(100, colUFront, True)
        End If

        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)
        ' Divides by 2π, so the crown circumference equals Circum; for example, Circum 22 gives
        ' CRadius about 3.501.
        CRadius = udtAccess.Circum / 6.28318530717958
        dpP0.X = 0.0#
        dpP0.Y = 0.0#
        dpP1.X = 0.0#
        dpP1.Y = CRadius
        AddCircleBP(dpP0, dpP1)
        dpP0.X = 0.0#
        dpP0.Y = -CRadius
        FilledCircleMarking(dpP1)
        FilledRectangleMarking(dpP0)

        ' This seam circle is drawn here with radius CRadius + SeamAll. AddSeams is not called for
        ' layer 102 in this routine.
        If udtSetting.SeamAll > 0.0# Then
            dpP0.X = 0.0#
            dpP0.Y = 0.0#
            dpP1.X = 0.0#
            dpP1.Y = CRadius + udtSetting.SeamAll
            AddCircleBP(dpP0, dpP1)
        End If

        dpP0.X = -1.0#
        dpP0.Y = 0.0#
        gsPieceName = "Crown"
        DrawText(dpP0, 102)

        ' Offset (0, -10) is passed to SeparatePieces for the crown layer.
        dpP0.X = 0.0#
        dpP0.Y = -10.0#
        SeparatePieces(102, dpP0)

    End Sub
	
	Friend Sub Coif2()

		Dim dHeight As Double = 0.0#
        Dim dDepth As Double = 0.0#
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
		' The starting value of 16 in dHeight is replaced by the measured top length before it is
		' read.
		dDepth = udtAccess.Depth
		dHeight = 16.0#
        CbPt1.X = 0.0#
        CbPt1.Y = 0.0#
        dpP1.X = 0.25#
        dpP1.Y = 0.0#
        ' dpP2 only steers LocatePtArc, so CfPt1 ends up Depth along the curve from CbPt1.
        dpP2.X = dDepth
        dpP2.Y = -3.0#
        LocatePtArc(CbPt1, dpP1, dpP2, dDepth, CfPt1)
        AddArcBP(CbPt1, dpP1, CfPt1)
        RectangleMarking(CbPt1)
        CfPt2.X = CfPt1.X
        ' Subtracts how far the arc dropped below zero, so the top of the straight front edge sits
        ' at Height - 2 overall. For example, Height 12 and CfPt1.Y -1.5 give CfPt2.Y 8.5.
        CfPt2.Y = udtAccess.Height - 2.0# - Math.Abs(CfPt1.Y)
        AddLineBP(CfPt1, CfPt2)
        DrawDiamondMarking(CfPt2)
        ' Top edge runs Depth/3 to the left of CfPt2. The closing arc then runs from its left end
        ' back down to CbPt1.
        dpP0.X = CfPt2.X - (udtAccess.Depth / 3.0#)
        dpP0.Y = CfPt2.Y
        AddLineBP(dpP0, CfPt2)
        dpP0.X = CfPt2.X - (udtAccess.Depth / 3.0#)
        dpP0.Y = CfPt2.Y
        dpP1.X = CfPt2.X - ((udtAccess.Depth / 3.0#) + 0.25)
        dpP1.Y = CfPt2.Y
        AddArcBP(dpP0, dpP1, CbPt1)
        dArcLength = LENGTHOFARC(dpP0, dpP1, CbPt1)
        ' Centre strip length equals the piece's top edge plus the closing arc. For example, an
        ' arc of 9 with Depth 9 gives dHeight 12.
        dHeight = dArcLength + (udtAccess.Depth / 3.0#)
        dpP0.X = CfPt1.X - 1.0#
        dpP0.Y = CfPt1.Y + 1.0#
        dpP1.X = dpP0.X
        dpP1.Y = CfPt2.Y - 1.0#
        DrawGrainline(dpP0, dpP1)

        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)
        ' Coif Center is a trapezoid 4 wide at y = 0 and 2 wide at dHeight. Its long sides match
        ' the measured coif edge, and its grainline runs on the 45-degree bias.
        dpP0.X = -2.0#
        dpP0.Y = 0.0#
        dpP1.X = -1.0#
        dpP1.Y = dHeight
        AddLineBP(dpP0, dpP1)
        dpP0.X = -1.0#
        dpP0.Y = dHeight
        dpP1.X = 1.0#
        dpP1.Y = dHeight
        AddLineBP(dpP0, dpP1)
		
        RectangleMarking(dpP0)
        RectangleMarking(dpP1)
		
        dpP0.X = 1.0#
        dpP0.Y = dHeight
        dpP1.X = 2.0#
        dpP1.Y = 0.0#
        AddLineBP(dpP0, dpP1)
        dpP0.X = -2.0#
        dpP0.Y = 0.0#
        dpP1.X = 2.0#
        dpP1.Y = 0.0#
        AddLineBP(dpP0, dpP1)
		
        DrawDiamondMarking(dpP0)
        DrawDiamondMarking(dpP1)
		
        dpP0.X = 0.0#
        dpP0.Y = (dHeight / 2.0#) - 1.0#
        dpP1.X = 0.0#
        dpP1.Y = (dHeight / 2.0#) + 1.0#
        DrawBiasGrainline(dpP0, dpP1, gd45Angle)
        dpP0.X = CfPt1.X - 4.0#
        dpP0.Y = CfPt1.Y + 5.0#
        gsPieceName = "Coif"
        DrawText(dpP0, 100)

        dpP0.X = -1.0#
        dpP0.Y = 3.0#
        gsPieceName = "Coif Center"
        DrawText(dpP0, 102)

        If (udtSetting.SeamAll > 0.0#) Then AddSeams(100, colUFront, True)
        If (udtSetting.SeamAll > 0.0#) Then AddSeams(102, colUSFront, True)

        ' Offset (15, 0) is passed to SeparatePieces for the centre strip on layer 102.
        dpP0.X = 15.0#
        dpP0.Y = 0.0#
        SeparatePieces(102, dpP0)
		
    End Sub
	
	Friend Sub Coif3()

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        CfPt1.X = 0.0#
        CfPt1.Y = 0.0#
        ' Base line is twice Height long, and the peak at x = Height splits it into two mirrored
        ' halves.
        CfPt2.X = (udtAccess.Height * 2.0#)
        CfPt2.Y = 0.0#
        AddLineBP(CfPt1, CfPt2)
        ' P0 starts as a guess at (2, Depth). LocatePtArc replaces it with the point Depth along
        ' the curve from CfPt1, so dpP1 has to be rebuilt from the new P0 before the arc is drawn.
        P0.X = CfPt1.X + 2.0#
        P0.Y = udtAccess.Depth
        dpP1.X = P0.X
        dpP1.Y = P0.Y - 0.25#
        LocatePtArc(CfPt1, dpP1, P0, udtAccess.Depth, P0)
        dpP1.X = P0.X
        dpP1.Y = P0.Y - 0.25#
        AddArcBP(CfPt1, dpP1, P0)
        CircleMarking(P0)
        ' P2 is the apex at mid-width and half Depth high. Both side curves finish there.
        P2.X = udtAccess.Height
        P2.Y = udtAccess.Depth / 2.0#
        dpP1.X = P0.X + 0.25#
        dpP1.Y = P0.Y + 0.125#
        AddArcBP(P0, dpP1, P2)
        CircleMarking(P2)
        ' Mirror of the left side, measured from CfPt2 with the offsets reversed.
        P1.X = CfPt2.X - 2.0#
        P1.Y = udtAccess.Depth
        dpP1.X = P1.X
        dpP1.Y = P1.Y - 0.25#
        LocatePtArc(CfPt2, dpP1, P1, udtAccess.Depth, P1)
        dpP1.X = P1.X
        dpP1.Y = P1.Y - 0.25#
        AddArcBP(CfPt2, dpP1, P1)
        CircleMarking(P1)
        dpP1.X = P1.X - 0.25#
        dpP1.Y = P1.Y + 0.125#
        AddArcBP(P1, dpP1, P2)
        dpP0.X = CfPt1.X + 1.0#
        dpP0.Y = 1.0#
        dpP1.X = CfPt2.X - 1.0#
        dpP1.Y = 1.0#
        DrawGrainline(dpP0, dpP1)
        dpP0.X = P2.X - 1.0#
        dpP0.Y = P2.Y - 1.0#
        gsPieceName = "Coif"
        DrawText(dpP0, 100)

        If (udtSetting.SeamAll > 0.0#) Then AddSeams(100, colUFront, True)

    End Sub
	
	Friend Sub Coif4()

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        CfPt1.X = 0.0#
        CfPt1.Y = 0.0#
        CfPt2.X = (udtAccess.Height * 2.0#)
        CfPt2.Y = 0.0#
        AddLineBP(CfPt1, CfPt2)
        ' Same curved sides as Coif3. Here they lead into a straight-sided raised centre panel
        ' instead of meeting at an apex.
        P0.X = CfPt1.X + 2.0#
        P0.Y = udtAccess.Depth
        dpP1.X = P0.X
        dpP1.Y = P0.Y - 0.25#
        LocatePtArc(CfPt1, dpP1, P0, udtAccess.Depth, P0)
        dpP1.X = P0.X
        dpP1.Y = P0.Y - 0.25#
        AddArcBP(CfPt1, dpP1, P0)
        RectangleMarking(P0)
        LocatePtArc(P0, dpP1, CfPt1, udtAccess.Depth / 3.0#, P0a)
        P1.X = CfPt2.X - 2.0#
        P1.Y = udtAccess.Depth
        dpP1.X = P1.X
        dpP1.Y = P1.Y - 0.25#
        LocatePtArc(CfPt2, dpP1, P1, udtAccess.Depth, P1)
        dpP1.X = P1.X
        dpP1.Y = P1.Y - 0.25#
        AddArcBP(CfPt2, dpP1, P1)
        FilledRectangleMarking(P1)
        LocatePtArc(P1, dpP1, CfPt2, udtAccess.Depth / 3.0#, P1a)
        ' P2 and P3 sit 3 either side of the centre at P0's height, so the panel base is 6 wide.
        ' The edges from P0 and P1 run level into it.
        P2.X = udtAccess.Height - 3.0#
        P2.Y = P0.Y
        P3.X = udtAccess.Height + 3.0#
        P3.Y = P0.Y
        AddLineBP(P0, P2)
        AddLineBP(P1, P3)
        ' Each slanted panel side is made as long as the P0–P2 edge. P5.Y is then set to P4.Y so
        ' the panel top stays level even if the two Locate results differ slightly. For example,
        ' Height 10 aims P4 toward x = 9 and P5 toward x = 11.
        dLineLength = LINELENGTH(P0, P2)
        P4.X = udtAccess.Height - 1.0#
        P4.Y = P0.Y + dLineLength
        Locate(P2, P4, dLineLength, P4)
        P5.X = udtAccess.Height + 1.0#
        P5.Y = P0.Y + dLineLength
        Locate(P3, P5, dLineLength, P5)
        P5.Y = P4.Y
        AddLineBP(P2, P4)
        AddLineBP(P3, P5)
        AddLineBP(P4, P5)
        RectangleMarking(P4)
        FilledRectangleMarking(P5)
        dpP0.X = CfPt1.X + 1.0#
        dpP0.Y = 1.0#
        dpP1.X = CfPt2.X - 1.0#
        dpP1.Y = 1.0#
        DrawGrainline(dpP0, dpP1)
        dpP0.X = P2.X
        dpP0.Y = P2.Y - 2.0#
        gsPieceName = "Coif"
        DrawText(dpP0, 100)

        If udtSetting.SeamAll > 0.0# Then AddSeams(100, colUFront, True)
    End Sub
	
	Friend Sub Hennin()

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        dCircum = udtAccess.Circum
        dpP0.X = 0.0#
        dpP0.Y = 0.0#
        dpP1.X = -0.25#
        dpP1.Y = 0.0#
        dpP2.X = -(udtAccess.Circum / 2.0#)
        dpP2.Y = 2.0#
        ' Each bottom corner is placed half the circumference along the curve through the origin,
        ' then moved 1 outward. This makes the bottom span wider than the top arc at Height, which
        ' has no such allowance.
        LocatePtArc(dpP0, dpP1, dpP2, (udtAccess.Circum / 2.0#), CbPt1)
        CbPt1.X = CbPt1.X - 1.0#
        dpP0.X = 0.0#
        dpP0.Y = 0.0#
        dpP1.X = 0.25#
        dpP1.Y = 0.0#
        dpP2.X = (udtAccess.Circum / 2.0#)
        dpP2.Y = 2.0#
        LocatePtArc(dpP0, dpP1, dpP2, (udtAccess.Circum / 2.0#), CbPt2)
        CbPt2.X = CbPt2.X + 1.0#
        AddArcBP(CbPt1, dpP0, CbPt2)
        dpP0.X = 0.0#
        dpP0.Y = udtAccess.Height
        dpP1.X = -0.25#
        dpP1.Y = udtAccess.Height
        dpP2.X = -(dCircum / 2.0#)
        dpP2.Y = udtAccess.Height + 2.0#
        LocatePtArc(dpP0, dpP1, dpP2, (dCircum / 2.0#), CfPt1)
        dpP0.X = 0.0#
        dpP0.Y = udtAccess.Height
        dpP1.X = 0.25#
        dpP1.Y = udtAccess.Height
        dpP2.X = (dCircum / 2.0#)
        dpP2.Y = udtAccess.Height + 2.0#
        LocatePtArc(dpP0, dpP1, dpP2, (dCircum / 2.0#), CfPt2)
        AddArcBP(CfPt1, dpP0, CfPt2)
        AddLineBP(CbPt1, CfPt1)
        AddLineBP(CbPt2, CfPt2)
        dpP1.X = -0.25#
        dpP1.Y = udtAccess.Height
        ' Marks the guide point 0.25 left of the top centre, which sits on the top arc.
        FilledRectangleMarking(dpP1)
        RectangleMarking(CfPt1)
        RectangleMarking(CfPt2)
        dpP0.X = -1.0#
        dpP0.Y = udtAccess.Height / 2.0#
        gsPieceName = "Hennin"
        DrawText(dpP0, 100)

        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)
        ' Crown uses the same radius rule as Coif1. The seam circle below passes a point on the
        ' negative Y axis, which gives the same radius.
        CRadius = udtAccess.Circum / 6.28318530717958
        dpP0.X = 0.0#
        dpP0.Y = 0.0#
        dpP1.X = 0.0#
        dpP1.Y = CRadius
        AddCircleBP(dpP0, dpP1)
        dpP0.X = 0.0#
        dpP0.Y = -CRadius
        RectangleMarking(dpP1)
        FilledRectangleMarking(dpP0)

        If (udtSetting.SeamAll > 0.0#) Then
            dpP0.X = 0.0#
            dpP0.Y = 0.0#
            dpP1.X = 0.0#
            dpP1.Y = -(CRadius + udtSetting.SeamAll)
            AddCircleBP(dpP0, dpP1)
        End If

        dpP0.X = -1.0#
        dpP0.Y = 0.0#
        gsPieceName = "Crown"
        DrawText(dpP0, 102)

        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFront)
        ' Veil arcs are measured to half of Circum + 2. The bottom corners are then moved 8
        ' outward, so the veil flares well past the hennin.
        dCircum = udtAccess.Circum + 2.0#
        dpP0.X = 0.0#
        dpP0.Y = 0.0#
        dpP1.X = -0.25#
        dpP1.Y = 0.0#
        dpP2.X = -(udtAccess.Circum / 2.0#)
        dpP2.Y = 2.0#
        LocatePtArc(dpP0, dpP1, dpP2, (dCircum / 2.0#), CbPt1)
        CbPt1.X = CbPt1.X - 8.0#
        dpP0.X = 0.0#
        dpP0.Y = 0.0#
        dpP1.X = 0.25#
        dpP1.Y = 0.0#
        dpP2.X = (udtAccess.Circum / 2.0#)
        dpP2.Y = 2.0#
        LocatePtArc(dpP0, dpP1, dpP2, (dCircum / 2.0#), CbPt2)
        CbPt2.X = CbPt2.X + 8.0#
        AddArcBP(CbPt1, dpP0, CbPt2)
        dpP0.X = 0.0#
        dpP0.Y = udtAccess.Length
        dpP1.X = -0.25#
        dpP1.Y = udtAccess.Length
        dpP2.X = -(dCircum / 2.0#)
        dpP2.Y = udtAccess.Length + 2
        LocatePtArc(dpP0, dpP1, dpP2, (dCircum / 2.0#), CfPt1)
        dpP0.X = 0.0#
        dpP0.Y = udtAccess.Length
        dpP1.X = 0.25#
        dpP1.Y = udtAccess.Length
        dpP2.X = (dCircum / 2.0#)
        dpP2.Y = udtAccess.Length + 2
        LocatePtArc(dpP0, dpP1, dpP2, (dCircum / 2.0#), CfPt2)
        AddArcBP(CfPt1, dpP0, CfPt2)
        ' Top arc and one straight side are measured here, because the frontlet's length depends
        ' on both.
        dArcLength = LENGTHOFARC(CfPt1, dpP0, CfPt2)
        AddLineBP(CbPt1, CfPt1)
        AddLineBP(CbPt2, CfPt2)
        dLineLength = LINELENGTH(CbPt2, CfPt2)
        DrawDiamondMarking(CbPt1)
        DrawDiamondMarking(CbPt2)
        dpP1.X = -0.25#
        dpP1.Y = udtAccess.Length
        CircleMarking(dpP1)
        FilledCircleMarking(CfPt1)
        FilledCircleMarking(CfPt2)
        dpP0.X = -1.0#
        dpP0.Y = udtAccess.Height / 2.0#
        gsPieceName = "Hennin Veil"
        DrawText(dpP0, 101)

        gActiveCAD.SetLayer(-1, 103)
        gActiveCAD.SetColor(-1, colUSSFront)
        ' Frontlet length covers the veil's top arc plus both side edges. For example, an arc of
        ' 24 and sides of 14 give 52.
        dLength = dArcLength + (dLineLength * 2.0#)
        P0.X = 0.0#
        P0.Y = 0.0#
        P1.X = dLength
        P1.Y = 0.0#
        P2.X = 0.0#
        P2.Y = udtAccess.Width
        P3.X = P1.X
        P3.Y = udtAccess.Width
        AddLineBP(P0, P1)
        AddLineBP(P0, P2)
        AddLineBP(P2, P3)
        DrawDiamondMarking(P2)
        DrawDiamondMarking(P3)
        ' Centre mark goes at dLength/2, and the two filled marks sit dArcLength/2 either side of
        ' it to bound the arc's span. For example, with dLength 52 and arc 24 the marks are at 14,
        ' 26 and 38.
        dpP0.X = dLength / 2.0#
        dpP0.Y = P2.Y
        CircleMarking(dpP0)
        Locate(dpP0, P2, dArcLength / 2.0#, dpP1)
        FilledCircleMarking(dpP1)
        Locate(dpP0, P3, dArcLength / 2.0#, dpP1)
        FilledCircleMarking(dpP1)
        AddLineBP(P1, P3)
        dpP0.X = 2.0#
        dpP0.Y = udtAccess.Width - 0.5#
        gsPieceName = "Frontlet"
        DrawText(dpP0, 103)

        ' Seams are added for each outlined layer except the crown, whose seam circle was already
        ' drawn.
        If udtSetting.SeamAll > 0.0# Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0.0# Then AddSeams(101, colUCFront, True)
        If udtSetting.SeamAll > 0.0# Then AddSeams(103, colUSSFront, True)

        ' The three extra layers each get their own offset, measured from Circum, so the pieces
        ' are spread across the drawing.
        dpP0.X = 0.0#
        dpP0.Y = -10.0#
        SeparatePieces(102, dpP0)
        dpP0.X = udtAccess.Circum * 2.0#
        dpP0.Y = 0.0#
        SeparatePieces(101, dpP0)
        dpP0.X = udtAccess.Circum
        dpP0.Y = -12.0#
        SeparatePieces(103, dpP0)
    End Sub
	
	Friend Sub Snood1()

		Dim dBtmHeight As Double = 0.0#
        Dim dWidth As Double = 0.0#
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        P0.X = 0.0#
        P0.Y = 0.0#
        P1.X = udtAccess.Width
        P1.Y = 0.0#
        ' P2 is the top centre. The bottom arc from P0 to P1 bows 2 below the centre line.
        P2.X = P1.X / 2.0#
        P2.Y = udtAccess.Length
        dpP0.X = P2.X
        dpP0.Y = -2.0#
        AddArcBP(P0, dpP0, P1)
        CircleMarking(P0)
        CircleMarking(P1)
        ' Corners are rounded from the anchor P3, 3 left of the piece. Two points are placed half
        ' the width from P3 toward P0 and toward P2, and a middle point 0.25 closer to P3 than P1a
        ' gives the arc its bow.
        P3.X = -3.0#
        P3.Y = udtAccess.Length
        dWidth = udtAccess.Width / 2.0#
        Locate(P3, P0, dWidth, P0a)
        Locate(P3, P2, dWidth, P1a)
        Locate(P3, P2, dWidth - 0.25#, P2a)
        AddArcBP(P0a, P2a, P1a)
        AddLineBP(P1a, P2)
        dpP0.X = P0.X
        dpP0.Y = P0.Y + 0.25#
        AddArcBP(P0, dpP0, P0a)
        ' Outside binding length is one side's rounded corner and both of its straight runs,
        ' doubled to cover both sides.
        dArcLength = LENGTHOFARC(P0a, P2a, P1a)
        dLineLength = LINELENGTH(P1a, P2)
        dLineLength = dLineLength + LINELENGTH(P0, P0a)
        dBtmHeight = (dArcLength + dLineLength) * 2.0#
        ' Right side mirrors the left, anchored 3 beyond P1. It reuses dWidth but does not change
        ' dBtmHeight.
        P3.X = P1.X + 3.0#
        P3.Y = udtAccess.Length
        Locate(P3, P1, dWidth, P0a)
        Locate(P3, P2, dWidth, P1a)
        Locate(P3, P2, dWidth - 0.25#, P2a)
        AddArcBP(P0a, P2a, P1a)
        AddLineBP(P1a, P2)
        dpP0.X = P1.X
        dpP0.Y = P1.Y + 0.25#
        AddArcBP(P1, dpP0, P0a)
        dpP0.X = P2.X
        dpP0.Y = P2.Y - 1.0#
        dpP1.X = P2.X
        dpP1.Y = 1.0#
        DrawGrainline(dpP0, dpP1)
        dpP0.X = P2.X - 3.0#
        dpP0.Y = udtAccess.Width / 2.0#
        gsPieceName = "Snood"
        DrawStyleText(dpP0, 100)

        If udtSetting.SeamAll > 0.0# Then AddSeams(100, colUFront, True)
        ' Outside binding takes the measured length on layer 102, while the top binding has a
        ' fixed first argument of 10 on layer 101.
        gsPieceName = "Outside Binding"
        BindingTemplate(dBtmHeight, 1.0#, 102, colUSFront)
        gsPieceName = "Top Binding"
        BindingTemplate(10.0#, 1.0#, 101, colUCFront)
        dpP0.X = udtAccess.Width * 1.25#
        dpP0.Y = 0.0#
        SeparatePieces(102, dpP0)
        dpP0.X = udtAccess.Width * 1.5#
        dpP0.Y = 0.0#
        SeparatePieces(101, dpP0)
    End Sub

    Friend Sub Snood2()

        Dim dWidth As Double = 0.0#
        Dim dBtmHeight As Double = 0.0#
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        P0.X = 0.0#
        P0.Y = 0.0#
        P1.X = udtAccess.Width
        P1.Y = 0.0#
        ' Body runs from P2, Length below the base, to P3, Length/3 above it. The upper lobes
        ' curve from each base corner to P3.
        P2.X = P1.X / 2.0#
        P2.Y = -udtAccess.Length
        P3.X = P2.X
        P3.Y = udtAccess.Length / 3.0#
        dWidth = udtAccess.Width / 3.0#
        ' Each lobe is split at the midpoint of its chord into two 0.25-offset arcs. A filled
        ' circle marks the middle of the lower arc.
        LocateMid(P3, P0, P0a)
        dpP0.X = P0.X + 0.25#
        dpP0.Y = P0.Y
        AddArcBP(P0, dpP0, P0a)
        LocateMidArc(P0, dpP0, P0a, P5)
        FilledCircleMarking(P5)
        dpP0.X = P3.X - 0.25#
        dpP0.Y = P3.Y
        AddArcBP(P3, dpP0, P0a)
        LocateMid(P3, P1, P1a)
        dpP0.X = P1.X - 0.25#
        dpP0.Y = P1.Y
        AddArcBP(P1, dpP0, P1a)
        LocateMidArc(P1, dpP0, P1a, P5)
        FilledCircleMarking(P5)
        dpP0.X = P3.X + 0.25#
        dpP0.Y = P3.Y
        AddArcBP(P3, dpP0, P1a)
        ' Lower corners are built like Snood1, using a third of the width and an anchor 3 outside
        ' each corner at P2's height. The binding length is taken from the left side.
        P3.X = -3.0#
        P3.Y = P2.Y
        Locate(P3, P0, dWidth, P0a)
        Locate(P3, P2, dWidth, P1a)
        Locate(P3, P2, dWidth - 0.25#, P2a)
        AddArcBP(P0, P2a, P1a)
        AddLineBP(P1a, P2)
        dArcLength = LENGTHOFARC(P0a, P2a, P1a)
        dLineLength = LINELENGTH(P1a, P2)
        dLineLength = dLineLength + LINELENGTH(P0, P0a)
        dBtmHeight = (dArcLength + dLineLength) * 2.0#
        P3.X = P1.X + 3.0#
        P3.Y = P2.Y
        Locate(P3, P1, dWidth, P0a)
        Locate(P3, P2, dWidth, P1a)
        Locate(P3, P2, dWidth - 0.25#, P2a)
        AddArcBP(P1, P2a, P1a)
        AddLineBP(P1a, P2)
        CircleMarking(P0)
        CircleMarking(P1)
        RectangleMarking(P2)
        dpP0.X = P2.X
        dpP0.Y = P2.Y + 1.0#
        dpP1.X = P2.X
        dpP1.Y = 0.0#
        DrawGrainline(dpP0, dpP1)
        dpP0.X = P2.X - 4.0#
        dpP0.Y = -3.0#
        gsPieceName = "Snood"
        DrawStyleText(dpP0, 100)

        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFront)
        ' Inset is a smaller copy of the body, one eighth of Width wide and Length/3 deep, with
        ' fixed corner distances of 2 and anchors 1 outside each corner.
        dWidth = 2.0#
        P0.X = 0.0#
        P0.Y = 0.0#
        P1.X = udtAccess.Width / 8.0#
        P1.Y = 0.0#
        P2.X = P1.X / 2.0#
        P2.Y = -udtAccess.Length / 3.0#
        P3.X = -1.0#
        P3.Y = P2.Y
        P4.X = P1.X + 1.0#
        P4.Y = P2.Y
        dpP0.X = P2.X
        dpP0.Y = -0.5#
        AddArcBP(P0, dpP0, P1)
        CircleMarking(P0)
        CircleMarking(P1)
        RectangleMarking(P2)
        Locate(P3, P0, dWidth, P0a)
        Locate(P3, P2, dWidth, P1a)
        Locate(P3, P2, dWidth - 0.25#, P2a)
        AddArcBP(P0a, P2a, P1a)
        AddLineBP(P1a, P2)
        AddLineBP(P0, P0a)
        Locate(P4, P1, dWidth, P0a)
        Locate(P4, P2, dWidth, P1a)
        Locate(P4, P2, dWidth - 0.25#, P2a)
        AddArcBP(P0a, P2a, P1a)
        AddLineBP(P1a, P2)
        AddLineBP(P1, P0a)
        dpP0.X = P2.X
        dpP0.Y = P2.Y + 1.0#
        dpP1.X = P2.X
        dpP1.Y = -1.0#
        DrawGrainline(dpP0, dpP1)
        dpP0.X = P1.X - 3.0#
        dpP0.Y = -1.0#
        gsPieceName = "Inset"
        DrawText(dpP0, 101)

        If udtSetting.SeamAll > 0.0# Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0.0# Then AddSeams(101, colUCFront, True)

        ' The inset is offset by Width + 5. The top binding is drawn afterwards and gets its own
        ' offset, Width + 15 across and 8 down.
        dpP0.X = udtAccess.Width + 5.0#
        dpP0.Y = 0.0#
        SeparatePieces(101, dpP0)

        gsPieceName = "Top Binding"
        BindingTemplate(10.0#, 1.0#, 102, colUSFront)
        dpP0.X = udtAccess.Width + 15.0#
        dpP0.Y = -8.0#
        SeparatePieces(102, dpP0)
    End Sub

    Friend Sub TailedCap()

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        P0.X = 0.0#
        P0.Y = 0.0#
        P1.X = 0.0#
        P1.Y = udtAccess.Height
        ' Head section is Depth wide and Height tall. The back edge stops at 33% of Height, and
        ' the bottom edge ends at 67% of Depth, where the tail begins.
        P2.X = (-udtAccess.Depth)
        P2.Y = udtAccess.Height
        P3.X = (-udtAccess.Depth)
        P3.Y = udtAccess.Height * 0.33
        P4.X = (-(udtAccess.Depth * 0.67))
        P4.Y = 0.0#
        AddLineBP(P0, P1)
        DrawMarkings(P1, P2)
        AddLineBP(P2, P3)
        dpP0.X = P2.X + 0.125
        dpP0.Y = P2.Y - 2.0#
        DrawCBText(dpP0)
        AddLineBP(P0, P4)
        ' Tail leaves P4 at 45 degrees. Locate then trims it to Length, so the tail's edge equals
        ' udtAccess.Length no matter which direction LinePt produced.
        P5.X = (-(udtAccess.Depth + udtAccess.Length))
        P5.Y = 0.0#
        LinePt(P4, P5, udtAccess.Depth + udtAccess.Length, DEG2RAD(45.0#), P5)
        Locate(P4, P5, udtAccess.Length, P5)
        AddLineBP(P4, P5)
        ' Tail tip is 2 wide: a point 2 back toward P4 is turned by gdRAngle. The tip then joins
        ' straight back to P3 to close the outline.
        Locate(P5, P4, 2.0#, P6)
        LinePt(P5, P6, 2.0#, gdRAngle, P6)
        AddLineBP(P5, P6)
        AddLineBP(P3, P6)
        RectangleMarking(P4)
        RectangleMarking(P3)

        dpP0.X = P2.X / 2
        dpP0.Y = P1.Y / 2

        gsPieceName = "Tailed Cap"
        DrawStyleText(dpP0, 100)

        ' With seams on, the markings on the top edge are extended by SeamAll past both corners so
        ' they reach the cut line.
        If udtSetting.SeamAll > 0.0# Then
            dpP0.X = P1.X + udtSetting.SeamAll
            dpP0.Y = P1.Y
            DrawMarkings(P1, dpP0)
            dpP0.X = P2.X - udtSetting.SeamAll
            dpP0.Y = P2.Y
            DrawMarkings(P2, dpP0)
            AddSeams(100, colUFront, True)
        End If

    End Sub

    Friend Sub TailedHood()

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        P0.X = 0.0#
        ' Front curve runs through two 0.25-offset arcs, from a quarter of Height down to a
        ' quarter of Depth along the bottom and on to P3.
        P0.Y = udtAccess.Height * 0.25
        P1.X = (-(udtAccess.Depth * 0.25))
        P1.Y = 0.0#
        P2.X = 0.0#
        P2.Y = udtAccess.Height
        P3.X = (-udtAccess.Depth)
        P3.Y = 1.0#
        P4.X = (-(udtAccess.Depth + udtAccess.Length))
        P4.Y = P2.Y
        P5.X = (-(udtAccess.Depth * 0.75))
        P5.Y = (udtAccess.Height + 2.0#)
        P6.X = (-udtAccess.Depth)
        P6.Y = P5.Y - 1.0#
        LegLength = LINELENGTH(P5, P6)
        dpP0.X = P0.X - 0.25#
        dpP0.Y = P0.Y
        AddArcBP(P0, dpP0, P1)
        dpP0.X = P1.X - 0.25#
        dpP0.Y = P1.Y
        AddArcBP(P1, dpP0, P3)
        ' A rectangle Width wide is added to the right, from a quarter of Height up to Height. Its
        ' top edge is marked together with the front and top lines.
        dpP0.X = udtAccess.Width
        dpP0.Y = P0.Y
        dpP1.X = udtAccess.Width
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        AddLineBP(P0, dpP0)
        DrawMarkings(P2, dpP1)
        DrawMarkings(P0, P2)
        DrawMarkings(P2, P4)
        ' Liripipe tip starts at P4, Length past Depth to the left. It curves down to 2 below the
        ' top, runs level to 4 beyond P3, then arcs down into P3.
        dpP2.X = P4.X
        dpP2.Y = P4.Y - 1.0#
        dpP0.X = P4.X + 1.0#
        dpP0.Y = P4.Y - 2.0#
        AddArcBP(P4, dpP2, dpP0)
        dpP1.X = P3.X - 4.0#
        dpP1.Y = P4.Y - 2.0#
        AddLineBP(dpP0, dpP1)
        P5.X = dpP1.X + 0.25#
        P5.Y = P4.Y - 2.0#
        AddArcBP(dpP1, P5, P3)
        dpP0.X = P3.X / 2
        dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Liripipe Hood"
        DrawText(dpP0, 100)

        ' Seam markings are extended past the tip corner P4 and past the top-right corner of the
        ' added rectangle.
        If udtSetting.SeamAll > 0.0# Then
            dpP0.X = P4.X - udtSetting.SeamAll
            dpP0.Y = P4.Y
            DrawMarkings(P4, dpP0)
            dpP0.X = udtAccess.Width
            dpP0.Y = udtAccess.Height
            dpP1.X = udtAccess.Width + udtSetting.SeamAll
            dpP1.Y = udtAccess.Height
            DrawMarkings(dpP1, dpP0)
            AddSeams(100, colUFront, True)
        End If
    End Sub
	
	Friend Sub Templers()

		Dim dDepth As Double = 0.0#
        Dim dWidth As Double = 0.0#
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        ' Half the width is used as the corner distance, so each rounded corner reaches from the
        ' side to the centre line.
        dDepth = udtAccess.Width / 2.0#
        P0.X = 0.0#
        P0.Y = 0.0#
        P1.X = udtAccess.Width
        ' P1 is raised by 1, so the top edge slopes slightly from left to right.
        P1.Y = 1.0#
        P2.X = P1.X / 2.0#
        P2.Y = -udtAccess.Height
        P3.X = 0.0#
        P3.Y = P2.Y
        P4.X = P1.X
        P4.Y = P2.Y
        ' Rounded corners are built from the bottom corners P3 and P4, with a middle point 0.25
        ' closer to the corner than the end points.
        Locate(P3, P0, dDepth, P0a)
        Locate(P3, P2, dDepth, P1a)
        Locate(P3, P2, dDepth - 0.25#, P2a)
        AddArcBP(P0a, P2a, P1a)
        AddLineBP(P0, P0a)
        dArcLength = LENGTHOFARC(P0a, P2a, P1a)
        dLineLength = LINELENGTH(P0, P0a)
        Locate(P4, P1, dDepth, P0a)
        Locate(P4, P2, dDepth, P1a)
        Locate(P4, P2, dDepth - 0.25#, P2a)
        AddArcBP(P0a, P2a, P1a)
        AddLineBP(P1, P0a)
        AddLineBP(P0, P1)
        RectangleMarking(P0)
        RectangleMarking(P1)
        dpP0.X = P1.X / 2.0#
        dpP0.Y = P2.Y + 0.5#
        dpP1.X = P1.X / 2.0#
        dpP1.Y = -0.5#
        DrawGrainline(dpP0, dpP1)
        dpP0.X = 1.0#
        dpP0.Y = -1.0#
        gsPieceName = "Templer Side"
        DrawStyleText(dpP0, 100)

        If udtSetting.SeamAll > 0.0# Then AddSeams(100, colUFront, False)
        ' Facing covers both rounded sides plus 1 of overlap. For example, an arc of 8 and a line
        ' of 6 give (8 + 6) × 2 + 1 = 29, with length Depth.
        gdFacingWidth = ((dArcLength + dLineLength) * 2.0#) + 1.0#
        gdFacingLength = udtAccess.Depth
        gsPieceName = "Templer Base"
        GeneralFacing(True, False)
        dpP0.X = 0.0#
        dpP0.Y = 5.0#
        ' SeparatePieces is given layer 129, which this routine does not select itself.
        SeparatePieces(129, dpP0)
    End Sub
	
	Friend Sub BucketTemplers()

		Dim dDepth As Double = 0.0#
        Dim dWidth As Double = 0.0#
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        dDepth = udtAccess.Width / 2.0#
        P0.X = 0.0#
        P0.Y = 0.0#
        P1.X = udtAccess.Width
        P1.Y = 1.0#
        P2.X = P1.X / 2.0#
        P2.Y = -udtAccess.Height
        P3.X = 0.0#
        P3.Y = P2.Y
        P4.X = P1.X
        P4.Y = P2.Y
        Locate(P3, P0, dDepth, P0a)
        Locate(P3, P2, dDepth, P1a)
        Locate(P3, P2, dDepth - 0.25#, P2a)
        AddArcBP(P0a, P2a, P1a)
        AddLineBP(P0, P0a)
        dArcLength = LENGTHOFARC(P0a, P2a, P1a)
        dLineLength = LINELENGTH(P0, P0a)
        Locate(P4, P1, dDepth, P0a)
        Locate(P4, P2, dDepth, P1a)
        Locate(P4, P2, dDepth - 0.25#, P2a)
        AddArcBP(P0a, P2a, P1a)
        AddLineBP(P1, P0a)
        AddLineBP(P0, P1)
        RectangleMarking(P0)
        RectangleMarking(P1)
        dpP0.X = P1.X / 2.0#
        dpP0.Y = P2.Y + 0.5#
        dpP1.X = P1.X / 2.0#
        dpP1.Y = -0.5#
        DrawGrainline(dpP0, dpP1)
        dpP0.X = 1.0#
        dpP0.Y = -1.0#
        gsPieceName = "Templer Side"
        DrawStyleText(dpP0, 100)

        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)
        ' Base side length uses the same formula as the Templers facing. Here it is drawn as a
        ' shaped piece on layer 102 instead of going through GeneralFacing.
        LegLength = ((dArcLength + dLineLength) * 2.0#) + 1.0#
        P0.X = 0.0#
        P0.Y = 0.0#
        P1.X = udtAccess.Depth
        P1.Y = 0.0#
        P2.X = 0.0#
        ' Base starts with a top edge Depth long and a left edge half of LegLength down. An arc of
        ' another LegLength/2, aimed at (-2, -LegLength), completes the side length.
        P2.Y = -LegLength / 2.0#
        P3.X = udtAccess.Depth
        P3.Y = P2.Y
        AddLineBP(P0, P1)
        AddLineBP(P0, P2)
        dpP0.X = -2.0#
        dpP0.Y = -LegLength
        dpP1.X = P2.X
        dpP1.Y = P2.Y - 0.25#
        LocatePtArc(P2, dpP1, dpP0, LegLength / 2.0#, P4)
        AddArcBP(P2, dpP1, P4)
        ' At the arc's end, a point 0.25 back along the curve is turned by -gdRAngle and extended
        ' to Depth. An arc from P3 then joins the bottom of the right edge to close the base.
        LocatePtArc(P4, dpP1, P2, 0.25, P5)
        LinePt(P4, P5, 0.25, -gdRAngle, P5)
        Locate(P4, P5, udtAccess.Depth, P5)
        AddLineBP(P4, P5)
        AddLineBP(P1, P3)
        dpP0.X = P3.X
        dpP0.Y = P3.Y - 0.25#
        AddArcBP(P3, dpP0, P5)
        dpP0.X = 1.0#
        dpP0.Y = -1.0#
        gsPieceName = "Templer Base"
        DrawStyleText(dpP0, 102)

        If udtSetting.SeamAll > 0.0# Then AddSeams(100, colUFront, False)
        If udtSetting.SeamAll > 0.0# Then AddSeams(102, colUSFront, False)

        ' The base is offset by twice the width across and 5 up, away from the side piece.
        dpP0.X = udtAccess.Width * 2.0#
        dpP0.Y = 5.0#
        SeparatePieces(102, dpP0)
    End Sub
End Module
