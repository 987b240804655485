''' <summary>
''' Drafts flat pattern pieces for several capes and capelets, a shrug, a wrap and a cloak, with one
''' Friend Sub per garment, by placing lines, arcs, markings and labels through shared CAD helpers.
''' Each sub first selects a layer and colour and pulls body sizes into module fields. It then
''' builds each piece from scratch points (dpP0 to dpP2) that are reassigned before every drawing
''' call. Each piece gets its own layer number, and that same number is later passed to DrawText or
''' DrawStyleText, AddSeams and SeparatePieces, so those calls must match the SetLayer that opened
''' the piece. Point and length fields are module-level and are overwritten by whichever sub runs,
''' so a sub must set one before reading it. Seam allowances are added only when udtSetting.SeamAll
''' is above zero, and most subs finish by moving their pieces apart.
''' </summary>
Module modJacketsVintage

    ''' <summary>
    ''' Scratch points shared by every sub. Each drawing call gets fresh coordinates written into
    ''' them just before it, so reading one without setting it first picks up whatever the last call
    ''' left.
    ''' </summary>
    Private dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d
    ''' <summary>
    ''' VB gives every name in this list the Double type. LegLength holds the line most recently
    ''' measured with LINELENGTH. The five arc lengths are the pleat-arc lengths PleatedCapelet
    ''' measures and then reuses as band lengths.
    ''' </summary>
    Private LegLength, ArcLength1, ArcLength2, ArcLength3, ArcLength4, ArcLength5 As Double
    ''' <summary>
    ''' Finished length rounded to whole units: the absolute skirt front length plus the Cb
    ''' measurement. LayeredCape and CrossoverWrap declare a local of the same name, which hides
    ''' this field inside them.
    ''' </summary>
    Private iFinLength As Integer
    ''' <summary>
    ''' Working points filled by Locate, LocatePtArc, FindInt and similar helpers. P10 mostly holds
    ''' the spot for the next marking.
    ''' </summary>
    Private P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d, P4 As Point2d
    Private P5 As Point2d, P6 As Point2d, P7 As Point2d, P8 As Point2d
    Private P9 As Point2d, P10 As Point2d
    ''' <summary>
    ''' Filled by reference through GetSkirtFinLength and GetChest at the start of most subs. Only
    ''' FrontFinLength and, in PleatedShrug and CrossoverWrap, FChest are read afterward.
    ''' </summary>
    Private FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, FChest, BChest As Double
    ''' <summary>
    ''' Read and written only by GatheredCloak, where they hold the cloak's neck and hem corners.
    ''' </summary>
    Private HemAllowance As Double, CfHem As Point2d, CbHem As Point2d, CfNeckPt As Point2d, CbNeckPt As Point2d
    Private FExtension As Double
    ''' <summary>
    ''' Receives the result of gActiveCAD.Last after each mirror-line draw.
    ''' </summary>
    Private bReturnVal As Boolean = False

    ''' <summary>
    ''' Draws a two-layer capelet and a neck bow. Layer 1 is bounded by a neck curve, a vertical
    ''' front edge at x = 0, a horizontal back line at the top, a slanted outer edge and a bottom
    ''' line. Layer 2 is a narrower, shorter outline set inside it. The bow is a strip sized from
    ''' the neck curve's length.
    ''' </summary>
    Friend Sub DecoCapelet()
        Dim dFrontNeck As Double
        Dim PtP3, PtP4 As Point2d
        Dim dArcLength As Double

        gActiveCAD.SetLayer(-1, 100) : gActiveCAD.SetColor(-1, colUFront)
        ' Only FrontFinLength from these two calls is read in this sub.
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetChest(FChest, BChest)


        ' NeckCir divided by 2π gives the radius of a circle whose circumference equals the neck
        ' measurement. For example, NeckCir 15.7 gives about 2.5.
        dFrontNeck = udtMeas.NeckCir / 6.28318530717958
        ' CInt rounds to the nearest whole number, with halves going to the even neighbour. So
        ' FrontFinLength -20.4 and Cb 16.6 give 20 + 17 = 37.
        iFinLength = CInt(Math.Abs(FrontFinLength))
        iFinLength = iFinLength + CInt(udtMeas.Cb)

        ' Neck curve from the top of the front edge (0, L) to (-2r, L + 2r). The middle point sits
        ' 0.25 left of the start at the same height. With L = 37 and r = 2.5 the curve ends at
        ' (-5, 42).
        dpP0.X = 0
        dpP0.Y = iFinLength
        dpP1.X = -0.25
        dpP1.Y = iFinLength
        dpP2.X = dFrontNeck * -2
        dpP2.Y = iFinLength + (dFrontNeck * 2)
        AddArcBP(dpP0, dpP1, dpP2)
        ' This curve length is kept for the neck bow, whose circle markings sit this far along its
        ' long edges.
        dArcLength = LENGTHOFARC(dpP0, dpP1, dpP2)
        CircleMarking(dpP0)
        ' Front edge: a vertical line from the neck curve start down to the origin.
        dpP0.X = 0
        dpP0.Y = iFinLength
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Back line at height L + 2r, from the neck end out to x = -(2r + 2L), lengthened by
        ' SeamAll at both ends. L = 37, r = 2.5 and SeamAll 0.5 give x from -4.5 to -79.5.
        dpP0.X = dFrontNeck * -2 + udtSetting.SeamAll
        dpP0.Y = iFinLength + (dFrontNeck * 2)
        dpP1.X = -((dFrontNeck * 2) + ((iFinLength) + (iFinLength * 1)) + udtSetting.SeamAll)
        dpP1.Y = iFinLength + (dFrontNeck * 2)
        DrawCB(dpP0, dpP1)
        ' Last is called straight after DrawCB so the handle it fills belongs to that line, which
        ' SetMirrorLineXData then tags. Drawing anything in between would tag a different entity.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        ' Slanted outer edge from the back line's far end (-(2r + 2L), L + 2r) to (-(2r + L), 0),
        ' so the piece is narrower at the bottom than along the back. With the numbers above it
        ' runs from (-79, 42) to (-42, 0).
        dpP0.X = -((dFrontNeck * 2) + ((iFinLength) + (iFinLength * 1)))
        dpP0.Y = iFinLength + (dFrontNeck * 2)
        dpP1.X = -((dFrontNeck * 2) + (iFinLength))
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' Bottom edge joining the foot of the front edge to the foot of the slanted edge, closing
        ' the outline.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -((dFrontNeck * 2) + (iFinLength))
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Label placed just inside the front edge at half height.
        dpP0.X = -5
        dpP0.Y = iFinLength / 2
        gsPieceName = "Deco Capelet - Layer 1"
        DrawStyleText(dpP0, 100)

        ' Layer 2 reuses the same neck curve, but its front edge ends at L/4 and its outer edge is
        ' set inward from layer 1's slanted edge.
        gActiveCAD.SetLayer(-1, 101) : gActiveCAD.SetColor(-1, colUCFront)

        dpP0.X = 0
        dpP0.Y = iFinLength
        dpP1.X = -0.25
        dpP1.Y = iFinLength
        dpP2.X = dFrontNeck * -2
        dpP2.Y = iFinLength + (dFrontNeck * 2)
        AddArcBP(dpP0, dpP1, dpP2)
        CircleMarking(dpP0)
        dpP0.X = 0
        dpP0.Y = iFinLength
        dpP1.X = 0
        dpP1.Y = iFinLength * 0.25
        AddLineBP(dpP0, dpP1)

        ' Same slanted edge as layer 1, used here only as a reference and not drawn on this layer.
        dpP0.X = -((dFrontNeck * 2) + ((iFinLength) + (iFinLength * 1)))
        dpP0.Y = iFinLength + (dFrontNeck * 2)
        dpP1.X = -((dFrontNeck * 2) + (iFinLength))
        dpP1.Y = 0
        ' P0 and P1 are found a quarter of L in from each end of the slanted edge. LinePt then
        ' moves each one L/4 away, at gdRAngle and -gdRAngle measured against opposite directions
        ' along the edge. The line through the moved points becomes layer 2's outer edge.
        Locate(dpP1, dpP0, iFinLength * 0.25, P0)
        LinePt(P0, dpP1, iFinLength * 0.25, gdRAngle, P0)
        Locate(dpP0, dpP1, iFinLength * 0.25, P1)
        LinePt(P1, dpP0, iFinLength * 0.25, -gdRAngle, P1)
        ' Horizontal reference at y = L/4. Its crossing with the new outer edge is PtP3, the lower
        ' outer corner of layer 2.
        dpP0.X = 0
        dpP0.Y = iFinLength * 0.25
        dpP1.X = -((dFrontNeck * 2) + (iFinLength))
        dpP1.Y = iFinLength * 0.25
        FindInt(P1, P0, dpP0, dpP1, PtP3)
        ' Horizontal reference along the back line at L + 2r. Its crossing gives PtP4, so layer
        ' 2's back line stops there.
        dpP0.X = dFrontNeck * -2
        dpP0.Y = iFinLength + (dFrontNeck * 2)
        dpP1.X = -((dFrontNeck * 2) + ((iFinLength) + (iFinLength * 0.75)))
        dpP1.Y = iFinLength + (dFrontNeck * 2)
        FindInt(P0, P1, dpP0, dpP1, PtP4)
        dpP0.X = (dFrontNeck * -2) + udtSetting.SeamAll
        dpP0.Y = iFinLength + (dFrontNeck * 2)
        ' SeamAll is subtracted because this back line runs toward negative x, so the subtraction
        ' extends it past PtP4 just as layer 1's back line is extended.
        dpP1.X = PtP4.X - udtSetting.SeamAll
        dpP1.Y = PtP4.Y
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        ' Closing edges: the outer edge from PtP3 up to PtP4, then the bottom from the front edge
        ' foot (0, L/4) across to PtP3.
        AddLineBP(PtP3, PtP4)
        dpP0.X = 0
        dpP0.Y = iFinLength * 0.25
        AddLineBP(dpP0, PtP3)

        dpP0.X = -5
        dpP0.Y = iFinLength / 2
        gsPieceName = "Deco Capelet - Layer 2"
        DrawText(dpP0, 101)

        ' Neck bow: a strip 2 high and dArcLength + 15 long, starting with its short end at x =
        ' dArcLength + 15.
        gActiveCAD.SetLayer(-1, 107) : gActiveCAD.SetColor(-1, colUCBack)
        dpP0.X = dArcLength + 15
        dpP0.Y = 0
        dpP1.X = dArcLength + 15
        dpP1.Y = 2
        AddLineBP(dpP0, dpP1)

        ' The mirror line at x = 0 extends SeamAll past both long edges.
        dpP0.X = 0
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = 2 + udtSetting.SeamAll
        DrawCB(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 2
        dpP1.X = dArcLength + 15
        dpP1.Y = 2
        AddLineBP(dpP0, dpP1)
        ' Circle markings sit dArcLength from the mirror end on both long edges, which is the
        ' length of the neck curve.
        Locate(dpP0, dpP1, dArcLength, P10)
        CircleMarking(P10)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dArcLength + 15
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, dArcLength, P10)
        CircleMarking(P10)

        dpP0.X = (dArcLength + 15) / 2
        dpP0.Y = 1
        gsPieceName = "Deco Capelet - Neck Bow"
        DrawText(dpP0, 107)

        ' AddSeams runs once per layer after every piece is drawn, and only when SeamAll is
        ' positive. This sub passes True as the third argument.
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(107, colUCBack, True)

        ' Each offset goes with a layer number. Layer 2 moves down by L + 8 and the bow moves 5 to
        ' the right, while layer 1 stays where it was drawn.
        dpP0.X = 0
        dpP0.Y = -(iFinLength + 8)
        SeparatePieces(101, dpP0)
        dpP0.X = 5
        dpP0.Y = 0
        SeparatePieces(107, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a petal-shaped capelet piece, a facing that follows its neckline, and a neck binding
    ''' strip cut to the neck curve's length.
    ''' </summary>
    Friend Sub PetalCapelet()
        Dim dFrontNeck As Double
        Dim dArcLength As Double

        gActiveCAD.SetLayer(-1, 100) : gActiveCAD.SetColor(-1, colUFront)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetChest(FChest, BChest)

        ' Same radius as DecoCapelet: NeckCir / 2π.
        dFrontNeck = udtMeas.NeckCir / 6.28318530717958
        iFinLength = CInt(Math.Abs(FrontFinLength))
        iFinLength = iFinLength + CInt(udtMeas.Cb)

        ' Neck curve from (0, 0) through (-r, r) to (-2r, 0). All three points lie on the circle
        ' of radius r centred at (-r, 0). With r = 2.5 the ends are 5 apart.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -dFrontNeck
        dpP1.Y = dFrontNeck
        dpP2.X = (dFrontNeck * -2)
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        dArcLength = LENGTHOFARC(dpP0, dpP1, dpP2)
        ' Filled circles mark points a quarter of the curve's length in from each end. The second
        ' call swaps the first and last points so it measures from the other end.
        LocatePtArc(dpP0, dpP1, dpP2, dArcLength * 0.25, P10)
        FilledCircleMarking(P10)
        LocatePtArc(dpP2, dpP1, dpP0, dArcLength * 0.25, P10)
        FilledCircleMarking(P10)

        ' A 6-long centre-front line rises from the top of the neck curve at (-r, r), with a
        ' filled circle at its base and an open circle at its top.
        dpP0.X = -dFrontNeck
        dpP0.Y = dFrontNeck
        dpP1.X = -dFrontNeck
        dpP1.Y = dFrontNeck + 6
        DrawCF(dpP0, dpP1)
        FilledCircleMarking(dpP0)
        CircleMarking(dpP1)

        ' Right extension along y = 0 from the curve start, 0.33 L long plus SeamAll, drawn as a
        ' mirror line. With L = 37 the base length is 12.21.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = (iFinLength * 0.33) + udtSetting.SeamAll
        dpP1.Y = 0
        DrawCF(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        ' Left extension runs the same length outward from (-2r, 0) and is tagged with a copy
        ' count of 3 instead of a mirror line.
        dpP0.X = -(dFrontNeck * 2)
        dpP0.Y = 0
        dpP1.X = -((iFinLength * 0.33) + (dFrontNeck * 2) + udtSetting.SeamAll)
        dpP1.Y = 0
        DrawCF(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        'Extension
        dpP0.X = iFinLength * 0.33
        ' Each petal side is an arc from an extension's outer end to the shared tip (-r, r + L).
        ' The middle point sits 0.25 above the start, and both sides end at the same tip.
        dpP0.Y = 0
        dpP1.X = iFinLength * 0.33
        dpP1.Y = 0.25
        dpP2.X = -dFrontNeck
        dpP2.Y = dFrontNeck + (iFinLength)
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = -((iFinLength * 0.33) + (dFrontNeck * 2))
        dpP0.Y = 0
        dpP1.X = -((iFinLength * 0.33) + (dFrontNeck * 2))
        dpP1.Y = 0.25
        dpP2.X = -dFrontNeck
        dpP2.Y = dFrontNeck + (iFinLength)
        AddArcBP(dpP0, dpP1, dpP2)
        ' Grainline runs vertically at x = -2r, from 0.75 L down to height r.
        dpP0.X = -(dFrontNeck * 2)
        dpP0.Y = iFinLength * 0.75
        dpP1.X = -(dFrontNeck * 2)
        dpP1.Y = dFrontNeck
        DrawGrainline(dpP0, dpP1)

        ' Label sits at half of L on the vertical through the tip.
        dpP0.X = -dFrontNeck
        dpP0.Y = iFinLength / 2
        gsPieceName = "Petal Capelet"
        DrawStyleText(dpP0, 100)

        ' Facing: a rectangle from x = 1 to x = -(2r + 1) and from y = 0 up to r + 8. It uses the
        ' same neck curve and centre-front line as the main piece. The curve splits the facing's
        ' bottom edge into two stubs, each 1 long.
        gActiveCAD.SetLayer(-1, 104) : gActiveCAD.SetColor(-1, colUBack)
        dpP0.X = 1
        dpP0.Y = 0
        dpP1.X = 1
        dpP1.Y = dFrontNeck + 8
        AddLineBP(dpP0, dpP1)

        dpP0.X = -((dFrontNeck * 2) + 1)
        dpP0.Y = 0
        dpP1.X = -((dFrontNeck * 2) + 1)
        dpP1.Y = dFrontNeck + 8
        AddLineBP(dpP0, dpP1)

        dpP0.X = 1
        dpP0.Y = dFrontNeck + 8
        dpP1.X = -((dFrontNeck * 2) + 1)
        dpP1.Y = dFrontNeck + 8
        AddLineBP(dpP0, dpP1)

        dpP0.X = -((dFrontNeck * 2) + 1)
        dpP0.Y = 0
        dpP1.X = -(dFrontNeck * 2)
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 1
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -dFrontNeck
        dpP1.Y = dFrontNeck
        dpP2.X = (dFrontNeck * -2)
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -dFrontNeck
        dpP0.Y = dFrontNeck
        dpP1.X = -dFrontNeck
        dpP1.Y = dFrontNeck + 6
        DrawCF(dpP0, dpP1)
        FilledCircleMarking(dpP0)
        CircleMarking(dpP1)

        dpP0.X = -(dFrontNeck * 2)
        dpP0.Y = dFrontNeck
        dpP1.X = -(dFrontNeck * 2)
        dpP1.Y = dFrontNeck + 6
        DrawGrainline(dpP0, dpP1)

        dpP0.X = -dFrontNeck
        dpP0.Y = 7
        gsPieceName = "Petal Capelet - Facing"
        DrawText(dpP0, 104)

        ' Neck binding: a strip 0.75 high whose length is the neck curve length dArcLength, with a
        ' bias grainline drawn at -gd45Angle.
        gActiveCAD.SetLayer(-1, 101) : gActiveCAD.SetColor(-1, colUCFront)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0.75
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0.75
        dpP1.X = dArcLength
        dpP1.Y = 0.75
        AddLineBP(dpP0, dpP1)
        dpP0.X = dArcLength
        dpP0.Y = 0.75
        dpP1.X = dArcLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dArcLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = dArcLength / 2
        dpP0.Y = 0.25
        dpP1.X = dArcLength / 2
        dpP1.Y = 1
        DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

        dpP0.X = 1
        dpP0.Y = 0.375
        gsPieceName = "Petal Capelet - Neck Binding"
        DrawText(dpP0, 101)

        ' This sub passes False as AddSeams' third argument, unlike DecoCapelet.
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, False)
        If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, False)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, False)

        ' The facing moves by -2r across and 17 down, and the binding moves 6 down. The main piece
        ' stays put.
        dpP0.X = -(dFrontNeck * 2)
        dpP0.Y = -17
        SeparatePieces(104, dpP0)
        dpP0.X = 0
        dpP0.Y = -6
        SeparatePieces(101, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a cape, its lining and a triangular hood piece. The hood's size is taken from a line
    ''' measured on the cape, so the cape must be drawn first.
    ''' </summary>
    Friend Sub WenchCape()
        Dim dHoodLength, dFrontNeck As Double

        ' Unlike the capelets, this is half the neck measurement rather than a radius. For
        ' example, NeckCir 15 gives n = 7.5.
        dFrontNeck = udtMeas.NeckCir / 2

        gActiveCAD.SetLayer(-1, 100) : gActiveCAD.SetColor(-1, colUFront)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetChest(FChest, BChest)

        iFinLength = CInt(Math.Abs(FrontFinLength))
        iFinLength = iFinLength + CInt(udtMeas.Cb)

        ' Vertical edge at x = 0 from height L down to 0, with a rectangle marking at its
        ' midpoint.
        dpP0.X = 0
        dpP0.Y = iFinLength
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P3)
        RectangleMarking(P3)
        ' The top edge starts with a plain 2-long line from (0, L) to (-2, L). The rest, out to x
        ' = -0.7n, is drawn as a marking line with a filled rectangle at its midpoint.
        dpP0.X = 0
        dpP0.Y = iFinLength
        dpP1.X = -2
        dpP1.Y = iFinLength
        AddLineBP(dpP0, dpP1)
        dpP0.X = -2
        dpP0.Y = iFinLength
        dpP1.X = -(dFrontNeck * 0.7)
        dpP1.Y = iFinLength
        DrawMarkings(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P3)
        FilledRectangleMarking(P3)
        ' Four marking segments zigzag 2 down and back up, shifting 0.5 each time from x = -0.7n
        ' toward x = 0. With n = 7.5 they span x = -5.25 to -3.25.
        dpP0.X = -(dFrontNeck * 0.7)
        dpP0.Y = iFinLength
        dpP1.X = -((dFrontNeck * 0.7) - 0.5)
        dpP1.Y = iFinLength - 2
        DrawMarkings(dpP0, dpP1)
        dpP0.X = -((dFrontNeck * 0.7) - 0.5)
        dpP0.Y = iFinLength - 2
        dpP1.X = -((dFrontNeck * 0.7) - 1)
        dpP1.Y = iFinLength
        DrawMarkings(dpP0, dpP1)
        dpP0.X = -((dFrontNeck * 0.7) - 1)
        dpP0.Y = iFinLength
        dpP1.X = -((dFrontNeck * 0.7) - 1.5)
        dpP1.Y = iFinLength - 2
        DrawMarkings(dpP0, dpP1)
        dpP0.X = -((dFrontNeck * 0.7) - 1.5)
        dpP0.Y = iFinLength - 2
        dpP1.X = -((dFrontNeck * 0.7) - 2)
        dpP1.Y = iFinLength
        DrawMarkings(dpP0, dpP1)
        ' Vertical marking at x = -n from 0.3n above L up to n - 2 above L, with a filled
        ' rectangle at its middle. A plain line continues from there up to L + n.
        dpP0.X = -dFrontNeck
        dpP0.Y = iFinLength + (dFrontNeck * 0.3)
        dpP1.X = -dFrontNeck
        dpP1.Y = iFinLength + (dFrontNeck - 2)
        DrawMarkings(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P3)
        FilledRectangleMarking(P3)
        dpP0.X = -dFrontNeck
        dpP0.Y = iFinLength + dFrontNeck
        dpP1.X = -dFrontNeck
        dpP1.Y = iFinLength + (dFrontNeck - 2)
        AddLineBP(dpP0, dpP1)
        ' Second zigzag from x = -n out to -(n + 2) and back, climbing 0.5 per segment for 2 in
        ' all, starting 0.3n above L.
        dpP0.X = -dFrontNeck
        dpP0.Y = iFinLength + (dFrontNeck * 0.3)
        dpP1.X = -(dFrontNeck + 2)
        dpP1.Y = iFinLength + (dFrontNeck * 0.3) + 0.5
        DrawMarkings(dpP0, dpP1)
        dpP0.X = -(dFrontNeck + 2)
        dpP0.Y = iFinLength + (dFrontNeck * 0.3) + 0.5
        dpP1.X = -dFrontNeck
        dpP1.Y = iFinLength + (dFrontNeck * 0.3) + 1
        DrawMarkings(dpP0, dpP1)
        dpP0.X = -dFrontNeck
        dpP0.Y = iFinLength + (dFrontNeck * 0.3) + 1
        dpP1.X = -(dFrontNeck + 2)
        dpP1.Y = iFinLength + (dFrontNeck * 0.3) + 1.5
        DrawMarkings(dpP0, dpP1)
        dpP0.X = -(dFrontNeck + 2)
        dpP0.Y = iFinLength + (dFrontNeck * 0.3) + 1.5
        dpP1.X = -dFrontNeck
        dpP1.Y = iFinLength + (dFrontNeck * 0.3) + 2
        DrawMarkings(dpP0, dpP1)

        'Hood pieces
        dpP0.X = -2
        ' Two hood-joining lines meet at (-2, L + n - 2): one runs down to (-2, L) and one runs
        ' across to x = -n. Each has a filled circle at its midpoint.
        dpP0.Y = iFinLength + (dFrontNeck - 2)
        dpP1.X = -2
        dpP1.Y = iFinLength
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P3)
        FilledCircleMarking(P3)
        dpP0.X = -dFrontNeck
        dpP0.Y = iFinLength + (dFrontNeck - 2)
        dpP1.X = -2
        dpP1.Y = iFinLength + (dFrontNeck - 2)
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P3)
        FilledCircleMarking(P3)
        ' Top edge from (-n, L + n) out to (-(n + L), L + n), with a rectangle marking at its
        ' midpoint.
        dpP0.X = -dFrontNeck
        dpP0.Y = iFinLength + dFrontNeck
        dpP1.X = -(dFrontNeck + iFinLength)
        dpP1.Y = iFinLength + dFrontNeck
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P3)
        RectangleMarking(P3)

        ' Hem curve from the origin to the top edge's far end (-(n + L), L + n). The middle point
        ' lies 0.25 left of the start on y = 0.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -0.25
        dpP1.Y = 0
        dpP2.X = -(dFrontNeck + iFinLength)
        dpP2.Y = iFinLength + dFrontNeck
        AddArcBP(dpP0, dpP1, dpP2)

        ' P0 is the hem curve's midpoint. The grainline is the segment from P0 toward (-n, L),
        ' trimmed by 2 at each end.
        LocateMidArc(dpP0, dpP1, dpP2, P0)

        dpP0.X = -dFrontNeck
        dpP0.Y = iFinLength
        Locate(P0, dpP0, 2, P1)
        Locate(dpP0, P0, 2, P2)
        DrawGrainline(P1, P2)

        ' Second grainline at x = -3, from L - 2 down to 2.
        dpP0.X = -3
        dpP0.Y = iFinLength - 2
        dpP1.X = -3
        dpP1.Y = 2
        DrawGrainline(dpP0, dpP1)

        ' Hood line: a centre-back mirror line from (-2, L + n - 2) toward (-n, L), stopping 2
        ' short of (-n, L). Both of its ends get circle markings.
        dpP0.X = -dFrontNeck
        dpP0.Y = iFinLength
        dpP1.X = -2
        dpP1.Y = iFinLength + (dFrontNeck - 2)
        Locate(dpP0, dpP1, 2, P0)
        DrawCB(dpP1, P0)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)
        CircleMarking(P0)
        CircleMarking(dpP1)
        dpP0.X = P0.X + 0.25
        dpP0.Y = P0.Y
        gsPieceName = "B"
        dpP0.X = dpP1.X + 0.25
        dpP0.Y = dpP1.Y
        gsPieceName = "A"
        ' The hood line's length becomes dHoodLength. With n = 7.5 and L = 37 the full span from
        ' (-2, 44.5) to (-7.5, 37) is about 9.30, so dHoodLength is about 7.30.
        dHoodLength = LINELENGTH(dpP1, P0)

        dpP0.X = -dFrontNeck
        dpP0.Y = iFinLength / 2
        gsPieceName = "Wench Cape"
        DrawStyleText(dpP0, 100)

        ' The lining repeats the cape outline on layer 104, with two changes. The top edge runs as
        ' one line from (0, L) to (-n, L), and a single vertical from (-n, L) up to L + n replaces
        ' the hood-joining lines.
        gActiveCAD.SetLayer(-1, 104) : gActiveCAD.SetColor(-1, colUBack)
        dpP0.X = 0
        dpP0.Y = iFinLength
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P3)
        RectangleMarking(P3)
        dpP0.X = 0
        dpP0.Y = iFinLength
        dpP1.X = -dFrontNeck
        dpP1.Y = iFinLength
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P3)
        FilledRectangleMarking(P3)

        dpP0.X = -(dFrontNeck * 0.7)
        dpP0.Y = iFinLength
        dpP1.X = -((dFrontNeck * 0.7) - 0.5)
        dpP1.Y = iFinLength - 2
        DrawMarkings(dpP0, dpP1)
        dpP0.X = -((dFrontNeck * 0.7) - 0.5)
        dpP0.Y = iFinLength - 2
        dpP1.X = -((dFrontNeck * 0.7) - 1)
        dpP1.Y = iFinLength
        DrawMarkings(dpP0, dpP1)
        dpP0.X = -((dFrontNeck * 0.7) - 1)
        dpP0.Y = iFinLength
        dpP1.X = -((dFrontNeck * 0.7) - 1.5)
        dpP1.Y = iFinLength - 2
        DrawMarkings(dpP0, dpP1)
        dpP0.X = -((dFrontNeck * 0.7) - 1.5)
        dpP0.Y = iFinLength - 2
        dpP1.X = -((dFrontNeck * 0.7) - 2)
        dpP1.Y = iFinLength
        DrawMarkings(dpP0, dpP1)

        dpP0.X = -dFrontNeck
        dpP0.Y = iFinLength + dFrontNeck
        dpP1.X = -dFrontNeck
        dpP1.Y = iFinLength
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P3)
        FilledRectangleMarking(P3)

        dpP0.X = -dFrontNeck
        dpP0.Y = iFinLength + (dFrontNeck * 0.3)
        dpP1.X = -(dFrontNeck + 2)
        dpP1.Y = iFinLength + (dFrontNeck * 0.3) + 0.5
        DrawMarkings(dpP0, dpP1)
        dpP0.X = -(dFrontNeck + 2)
        dpP0.Y = iFinLength + (dFrontNeck * 0.3) + 0.5
        dpP1.X = -dFrontNeck
        dpP1.Y = iFinLength + (dFrontNeck * 0.3) + 1
        DrawMarkings(dpP0, dpP1)
        dpP0.X = -dFrontNeck
        dpP0.Y = iFinLength + (dFrontNeck * 0.3) + 1
        dpP1.X = -(dFrontNeck + 2)
        dpP1.Y = iFinLength + (dFrontNeck * 0.3) + 1.5
        DrawMarkings(dpP0, dpP1)
        dpP0.X = -(dFrontNeck + 2)
        dpP0.Y = iFinLength + (dFrontNeck * 0.3) + 1.5
        dpP1.X = -dFrontNeck
        dpP1.Y = iFinLength + (dFrontNeck * 0.3) + 2
        DrawMarkings(dpP0, dpP1)

        dpP0.X = -dFrontNeck
        dpP0.Y = iFinLength + dFrontNeck
        dpP1.X = -(dFrontNeck + iFinLength)
        dpP1.Y = iFinLength + dFrontNeck
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P3)
        RectangleMarking(P3)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -0.25
        dpP1.Y = 0
        dpP2.X = -(dFrontNeck + iFinLength)
        dpP2.Y = iFinLength + dFrontNeck
        AddArcBP(dpP0, dpP1, dpP2)
        LocateMidArc(dpP0, dpP1, dpP2, P0)

        dpP0.X = -dFrontNeck
        dpP0.Y = iFinLength
        Locate(P0, dpP0, 2, P1)
        Locate(dpP0, P0, 2, P2)
        DrawGrainline(P1, P2)
        dpP0.X = -3
        dpP0.Y = iFinLength - 2
        dpP1.X = -3
        dpP1.Y = 2
        DrawGrainline(dpP0, dpP1)

        dpP0.X = -dFrontNeck
        dpP0.Y = iFinLength / 2
        gsPieceName = "Wench Cape Lining"
        DrawText(dpP0, 104)

        'Hood, Lining
        gActiveCAD.SetLayer(-1, 101) : gActiveCAD.SetColor(-1, colUCFront)
        ' Hood piece: a right triangle whose two legs are each dHoodLength + n long, one up x = 0
        ' and one along the top, closed by the diagonal from the origin. With dHoodLength 7.30 and
        ' n 7.5 each leg is 14.8.
        dpP0.X = 0
        dpP0.Y = dHoodLength + dFrontNeck
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' Circles mark the top corner and height n on the vertical leg. A third circle sits
        ' dHoodLength along the top leg.
        CircleMarking(dpP0)
        dpP0.X = 0
        dpP0.Y = dFrontNeck
        CircleMarking(dpP0)

        dpP0.X = 0
        dpP0.Y = dHoodLength + dFrontNeck
        dpP1.X = dHoodLength + dFrontNeck
        dpP1.Y = dHoodLength + dFrontNeck
        AddLineBP(dpP0, dpP1)
        dpP0.X = dHoodLength
        dpP0.Y = dHoodLength + dFrontNeck
        CircleMarking(dpP0)

        ' Grainline along the diagonal, from its midpoint toward the top-left corner, trimmed by 1
        ' at each end.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dHoodLength + dFrontNeck
        dpP1.Y = dHoodLength + dFrontNeck
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P1)
        P0.X = 0
        P0.Y = dHoodLength + dFrontNeck
        Locate(P0, P1, 1, P0)
        Locate(P1, P0, 1, P1)
        DrawGrainline(P0, P1)

        dpP0.X = dFrontNeck / 2
        dpP0.Y = dHoodLength + dFrontNeck - 3
        gsPieceName = "Wench Cape Hood"
        DrawText(dpP0, 101)

        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, False)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, False)
        If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, False)

        ' The lining moves right by L + n + 3 so it clears the cape, whose far edge reaches x =
        ' -(n + L). The hood moves 5 right and drops by its own leg length.
        dpP0.X = (iFinLength) + (dFrontNeck + 3)
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
        dpP0.X = 5
        dpP0.Y = -(dHoodLength + dFrontNeck)
        SeparatePieces(101, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a single rectangular wrap piece, FChest/2 wide, with a mirror line on its right edge
    ''' and pleat lines across its middle.
    ''' </summary>
    Friend Sub PleatedShrug()

        gActiveCAD.SetLayer(-1, 100) : gActiveCAD.SetColor(-1, colUFront)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetChest(FChest, BChest)

        ' With 2 pleats of width 1, the band width is 2 × (1 × 2) + 3 = 7.
        Dim iNumPleats As Integer, iPleatWidth As Double, iBandWidth As Double
        iNumPleats = 2
        iPleatWidth = 1
        iBandWidth = (iNumPleats * (iPleatWidth * 2)) + 3

        iFinLength = CInt(Math.Abs(FrontFinLength))
        iFinLength = iFinLength + CInt(udtMeas.Cb)

        ' The right edge at x = FChest/2 is a mirror line spanning the full height plus SeamAll at
        ' both ends. A fold label sits just inside it.
        dpP0.X = FChest / 2
        dpP0.Y = iFinLength + iBandWidth + udtSetting.SeamAll
        dpP1.X = FChest / 2
        dpP1.Y = -udtSetting.SeamAll
        DrawCF(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        dpP0.X = (FChest / 2) - 0.125
        dpP0.Y = 2
        DrawFoldlineText(dpP0)

        ' Pleat lines are centred on mid-height h = (L + 7)/2. Pleat centres fall at h and h ±
        ' 3.5, and markings at h ± 1, h ± 2.5 and h ± 4.5. With L = 37, h = 22, so the centres are
        ' at 18.5, 22 and 25.5. The offsets are fixed amounts added to iPleatWidth, so iNumPleats
        ' affects only the band width.
        dpP0.X = FChest / 2
        dpP0.Y = (iFinLength + iBandWidth) / 2
        dpP1.X = 0
        dpP1.Y = (iFinLength + iBandWidth) / 2
        DrawPleatCenter(dpP0, dpP1)
        dpP0.X = FChest / 2
        dpP0.Y = ((iFinLength + iBandWidth) / 2) + iPleatWidth
        dpP1.X = 0
        dpP1.Y = ((iFinLength + iBandWidth) / 2) + iPleatWidth
        DrawMarkings(dpP0, dpP1)
        dpP0.X = FChest / 2
        dpP0.Y = ((iFinLength + iBandWidth) / 2) - iPleatWidth
        dpP1.X = 0
        dpP1.Y = ((iFinLength + iBandWidth) / 2) - iPleatWidth
        DrawMarkings(dpP0, dpP1)
        dpP0.X = FChest / 2
        dpP0.Y = ((iFinLength + iBandWidth) / 2) + (iPleatWidth + 2.5)
        dpP1.X = 0
        dpP1.Y = ((iFinLength + iBandWidth) / 2) + (iPleatWidth + 2.5)
        DrawPleatCenter(dpP0, dpP1)
        dpP0.X = FChest / 2
        dpP0.Y = ((iFinLength + iBandWidth) / 2) + (iPleatWidth + 1.5)
        dpP1.X = 0
        dpP1.Y = ((iFinLength + iBandWidth) / 2) + (iPleatWidth + 1.5)
        DrawMarkings(dpP0, dpP1)
        dpP0.X = FChest / 2
        dpP0.Y = ((iFinLength + iBandWidth) / 2) + (iPleatWidth + 3.5)
        dpP1.X = 0
        dpP1.Y = ((iFinLength + iBandWidth) / 2) + (iPleatWidth + 3.5)
        DrawMarkings(dpP0, dpP1)
        dpP0.X = FChest / 2
        dpP0.Y = ((iFinLength + iBandWidth) / 2) - (iPleatWidth + 2.5)
        dpP1.X = 0
        dpP1.Y = ((iFinLength + iBandWidth) / 2) - (iPleatWidth + 2.5)
        DrawPleatCenter(dpP0, dpP1)
        dpP0.X = FChest / 2
        dpP0.Y = ((iFinLength + iBandWidth) / 2) - (iPleatWidth + 1.5)
        dpP1.X = 0
        dpP1.Y = ((iFinLength + iBandWidth) / 2) - (iPleatWidth + 1.5)
        DrawMarkings(dpP0, dpP1)
        dpP0.X = FChest / 2
        dpP0.Y = ((iFinLength + iBandWidth) / 2) - (iPleatWidth + 3.5)
        dpP1.X = 0
        dpP1.Y = ((iFinLength + iBandWidth) / 2) - (iPleatWidth + 3.5)
        DrawMarkings(dpP0, dpP1)

        ' Top edge with a circle at its midpoint P9. The left edge at x = 0 gets notches 2 in from
        ' each end.
        dpP0.X = 0
        dpP0.Y = iFinLength + iBandWidth
        dpP1.X = FChest / 2
        dpP1.Y = iFinLength + iBandWidth
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P9)
        CircleMarking(P9)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = iFinLength + iBandWidth
        AddLineBP(dpP0, dpP1)
        P3.X = 0 : P3.Y = 2 : LeftNotch(P3)
        P3.X = 0 : P3.Y = iFinLength + iBandWidth - 2 : LeftNotch(P3)

        ' Bottom edge with a circle at its midpoint P10. A marking line then joins P9 and P10
        ' vertically through the middle of the piece.
        dpP0.X = FChest / 2
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        CircleMarking(P10)

        DrawMarkings(P9, P10)

        dpP0.X = (FChest / 2) / 2
        dpP0.Y = 2
        gsPieceName = "Pleated Twist Wrap"
        DrawStyleText(dpP0, 100)

        ' There is no SeparatePieces call, so the single piece stays where it was drawn.
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, False)

    End Sub

    ''' <summary>
    ''' Draws a wedge-shaped collar crossed by four pleat arcs, then cuts five bands and a neck band
    ''' to the measured arc lengths, plus a fixed-length bow. Matching marking shapes pair each band
    ''' with the arc it was measured from.
    ''' </summary>
    Friend Sub PleatedCapelet()
        Dim dFrontNeck As Double
        Dim dArcLength As Double

        gActiveCAD.SetLayer(-1, 100) : gActiveCAD.SetColor(-1, colUFront)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetChest(FChest, BChest)

        dFrontNeck = udtMeas.NeckCir / 6.28318530717958
        iFinLength = CInt(Math.Abs(FrontFinLength))
        iFinLength = iFinLength + CInt(udtMeas.Cb)

        ' Uses the DecoCapelet neck curve from (0, L) to (-2r, L + 2r), but draws only from P0,
        ' which lies 1 along that curve, to the end. P1, at 1.25 along, becomes the new middle
        ' point. dArcLength is this shortened curve's length and later sets the neck band's
        ' length.
        dpP0.X = 0
        dpP0.Y = iFinLength
        dpP1.X = -0.25
        dpP1.Y = iFinLength
        dpP2.X = dFrontNeck * -2
        dpP2.Y = iFinLength + (dFrontNeck * 2)
        LocatePtArc(dpP0, dpP1, dpP2, 1, P0)
        LocatePtArc(dpP0, dpP1, dpP2, 1.25, P1)
        AddArcBP(P0, P1, dpP2)
        dArcLength = LENGTHOFARC(P0, P1, dpP2)
        LocateMidArc(P0, P1, dpP2, P10)
        XMarking(P10)

        ' Outer hem curve from the back line's far end (-(2r + L), L + 2r) down to (P0.X - 1, 0),
        ' with its middle point 0.25 below the start. Its length, ArcLength5, becomes band 5.
        dpP0.X = -((dFrontNeck * 2) + iFinLength)
        dpP0.Y = iFinLength + (dFrontNeck * 2)
        dpP1.X = dpP0.X
        dpP1.Y = dpP0.Y - 0.25
        dpP2.X = P0.X - 1
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        ArcLength5 = LENGTHOFARC(dpP0, dpP1, dpP2)
        LocateMidArc(dpP0, dpP1, dpP2, P10)
        StarMarking(P10)
        ' Front leg from P0 down to (P0.X - 1, 0). P2 to P5 divide it at 20, 40, 60 and 80
        ' percent.
        dpP1.X = P0.X - 1
        dpP1.Y = 0
        AddLineBP(P0, dpP1)
        LegLength = LINELENGTH(P0, dpP1)
        Locate(P0, dpP1, LegLength * 0.2, P2)
        Locate(P0, dpP1, LegLength * 0.4, P3)
        Locate(P0, dpP1, LegLength * 0.6, P4)
        Locate(P0, dpP1, LegLength * 0.8, P5)

        ' Back line from x = -2r + SeamAll to -(2r + L + SeamAll) at height L + 2r, drawn as a
        ' mirror line.
        dpP0.X = (dFrontNeck * -2) + udtSetting.SeamAll
        dpP0.Y = iFinLength + (dFrontNeck * 2)
        dpP1.X = -((dFrontNeck * 2) + iFinLength + udtSetting.SeamAll)
        dpP1.Y = iFinLength + (dFrontNeck * 2)
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        ' LegLength is reset here to the back line's length, L + 2 SeamAll, and P6 to P9 split
        ' that line in the same proportions. All band heights below use this value, not the front
        ' leg's length.
        LegLength = LINELENGTH(dpP0, dpP1)
        Locate(dpP0, dpP1, LegLength * 0.2, P6)
        Locate(dpP0, dpP1, LegLength * 0.4, P7)
        Locate(dpP0, dpP1, LegLength * 0.6, P8)
        Locate(dpP0, dpP1, LegLength * 0.8, P9)

        ' Each pleat arc joins a front-leg point to the matching back-line point (P2 to P6, P3 to
        ' P7, P4 to P8, P5 to P9), with its middle point 0.25 below the end. The arc's length
        ' sizes one band, and the marking at its midpoint matches that band's markings.
        dpP0.X = P6.X
        dpP0.Y = P6.Y - 0.25

        DrawArcMarkings(P2, dpP0, P6)
        ArcLength1 = LENGTHOFARC(P2, dpP0, P6)
        LocateMidArc(P2, dpP0, P6, P10)
        CircleMarking(P10)

        dpP0.X = P7.X
        dpP0.Y = P7.Y - 0.25

        DrawArcMarkings(P3, dpP0, P7)
        ArcLength2 = LENGTHOFARC(P3, dpP0, P7)
        LocateMidArc(P3, dpP0, P7, P10)
        RectangleMarking(P10)

        dpP0.X = P8.X
        dpP0.Y = P8.Y - 0.25

        DrawArcMarkings(P4, dpP0, P8)
        ArcLength3 = LENGTHOFARC(P4, dpP0, P8)
        LocateMidArc(P4, dpP0, P8, P10)
        FilledCircleMarking(P10)

        dpP0.X = P9.X
        dpP0.Y = P9.Y - 0.25

        DrawArcMarkings(P5, dpP0, P9)
        ArcLength4 = LENGTHOFARC(P5, dpP0, P9)
        LocateMidArc(P5, dpP0, P9, P10)
        FilledRectangleMarking(P10)

        dpP0.X = -(iFinLength - 5)
        dpP0.Y = iFinLength / 2
        gsPieceName = "Pleated Capelet - Collar"
        DrawStyleText(dpP0, 100)

        ' Band 1: a rectangle ArcLength1 long and 0.4 × LegLength high, with its mirror line at x
        ' = -ArcLength1. With L = 37 and SeamAll 0.5 the height is 0.4 × 38 = 15.2.
        gActiveCAD.SetLayer(-1, 101) : gActiveCAD.SetColor(-1, colUCFront)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = LegLength * 0.2 * 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = -ArcLength1
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = -ArcLength1
        dpP1.Y = (LegLength * 0.2 * 2) + udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = LegLength * 0.2 * 2
        dpP1.X = -ArcLength1
        dpP1.Y = LegLength * 0.2 * 2
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        CircleMarking(P10)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -ArcLength1
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        CircleMarking(P10)

        dpP0.X = -(ArcLength1 - 2)
        dpP0.Y = LegLength * 0.2
        gsPieceName = "Pleated Capelet - Band 1"
        DrawText(dpP0, 101)

        ' Bands 2 to 5 repeat band 1 on their own layers, using ArcLength2 to ArcLength5 and the
        ' matching midpoint markings.
        gActiveCAD.SetLayer(-1, 102) : gActiveCAD.SetColor(-1, colUSFront)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = LegLength * 0.2 * 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = -ArcLength2
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = -ArcLength2
        dpP1.Y = (LegLength * 0.2 * 2) + udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = LegLength * 0.2 * 2
        dpP1.X = -ArcLength2
        dpP1.Y = LegLength * 0.2 * 2
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        RectangleMarking(P10)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -ArcLength2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        RectangleMarking(P10)

        dpP0.X = -(ArcLength2 - 2)
        dpP0.Y = LegLength * 0.2
        gsPieceName = "Pleated Capelet - Band 2"
        DrawText(dpP0, 102)

        gActiveCAD.SetLayer(-1, 104) : gActiveCAD.SetColor(-1, colUBack)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = LegLength * 0.2 * 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = -ArcLength3
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = -ArcLength3
        dpP1.Y = (LegLength * 0.2 * 2) + udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = LegLength * 0.2 * 2
        dpP1.X = -ArcLength3
        dpP1.Y = LegLength * 0.2 * 2
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        FilledCircleMarking(P10)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -ArcLength3
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        FilledCircleMarking(P10)

        dpP0.X = -(ArcLength3 - 2)
        dpP0.Y = LegLength * 0.2
        gsPieceName = "Pleated Capelet - Band 3"
        DrawText(dpP0, 104)

        gActiveCAD.SetLayer(-1, 107) : gActiveCAD.SetColor(-1, colUCBack)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = LegLength * 0.2 * 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = -ArcLength4
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = -ArcLength4
        dpP1.Y = (LegLength * 0.2 * 2) + udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = LegLength * 0.2 * 2
        dpP1.X = -ArcLength4
        dpP1.Y = LegLength * 0.2 * 2
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        FilledRectangleMarking(P10)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -ArcLength4
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        FilledRectangleMarking(P10)

        dpP0.X = -(ArcLength4 - 2)
        dpP0.Y = LegLength * 0.2
        gsPieceName = "Pleated Capelet - Band 4"
        DrawText(dpP0, 107)

        gActiveCAD.SetLayer(-1, 103) : gActiveCAD.SetColor(-1, colUSSFront)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = LegLength * 0.2 * 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = -ArcLength5
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = -ArcLength5
        dpP1.Y = (LegLength * 0.2 * 2) + udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = LegLength * 0.2 * 2
        dpP1.X = -ArcLength5
        dpP1.Y = LegLength * 0.2 * 2
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        StarMarking(P10)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -ArcLength5
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        StarMarking(P10)

        dpP0.X = -(ArcLength5 - 2)
        dpP0.Y = LegLength * 0.2
        gsPieceName = "Pleated Capelet - Band 5"
        DrawText(dpP0, 103)

        ' Neck band: the same height, dArcLength long, with a notch at the middle of its x = 0
        ' end. Its X markings match the one on the collar's neck curve.
        gActiveCAD.SetLayer(-1, 105) : gActiveCAD.SetColor(-1, colUSBack)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = LegLength * 0.2 * 2
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10) : RightNotch(P10)

        dpP0.X = -dArcLength
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = -dArcLength
        dpP1.Y = (LegLength * 0.2 * 2) + udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = LegLength * 0.2 * 2
        dpP1.X = -dArcLength
        dpP1.Y = LegLength * 0.2 * 2
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        XMarking(P10)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -dArcLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        XMarking(P10)

        dpP0.X = -(dArcLength - 2)
        dpP0.Y = LegLength * 0.2
        gsPieceName = "Pleated Capelet - Neck Band"
        DrawText(dpP0, 105)


        ' Neck bow: the same height but a fixed length of 8, with only the end notch.
        gActiveCAD.SetLayer(-1, 106) : gActiveCAD.SetColor(-1, colUSSBack)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = LegLength * 0.2 * 2
        AddLineBP(dpP0, dpP1) : LocateMid(dpP0, dpP1, P10) : RightNotch(P10)

        dpP0.X = -8
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = -8
        dpP1.Y = (LegLength * 0.2 * 2) + udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = LegLength * 0.2 * 2
        dpP1.X = -8
        dpP1.Y = LegLength * 0.2 * 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -8
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = -7
        dpP0.Y = LegLength * 0.2
        gsPieceName = "Pleated Capelet - Neck Bow"
        DrawText(dpP0, 106)

        ' Seams are added for all eight layers, not in layer-number order.
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, False)
        If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, False)
        If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, False)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, False)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, False)
        If udtSetting.SeamAll > 0 Then AddSeams(107, colUCBack, False)
        If udtSetting.SeamAll > 0 Then AddSeams(106, colUSSBack, False)
        If udtSetting.SeamAll > 0 Then AddSeams(103, colUSSFront, False)

        ' Band k is dropped by k × (0.4 × LegLength + 2), for k = 1 to 6 in the order 101, 102,
        ' 104, 107, 103, 105. Each step clears one band height plus a gap of 2. With LegLength 38
        ' the step is 17.2.
        dpP0.X = 0
        dpP0.Y = -((LegLength * 0.2 * 2) + 2)
        SeparatePieces(101, dpP0)
        dpP0.X = 0
        dpP0.Y = -((LegLength * 0.4 * 2) + 4)
        SeparatePieces(102, dpP0)
        dpP0.X = 0
        dpP0.Y = -((LegLength * 0.6 * 2) + 6)
        SeparatePieces(104, dpP0)
        dpP0.X = 0
        dpP0.Y = -((LegLength * 0.8 * 2) + 8)
        SeparatePieces(107, dpP0)
        dpP0.X = 0
        dpP0.Y = -((LegLength * 1 * 2) + 10)
        SeparatePieces(103, dpP0)
        dpP0.X = 0
        dpP0.Y = -((LegLength * 1.2 * 2) + 12)
        SeparatePieces(105, dpP0)
        ' The bow shares the neck band's row, shifted left by dArcLength + 2 to sit beside it.
        dpP0.X = -(dArcLength + 2)
        dpP0.Y = -((LegLength * 1.2 * 2) + 12)
        SeparatePieces(106, dpP0)

    End Sub

    ''' <summary>
    ''' Draws three stacked cape layers that end at different depths, plus a collar and a neck bow.
    ''' Layers 2 and 3 are cut off along arcs between division points found on layer 1's front edge
    ''' and back line.
    ''' </summary>
    Friend Sub LayeredCape()
        Dim dFrontNeck As Double
        Dim dArcLength As Double
        ' This local hides the module field, so the field keeps whatever an earlier sub left.
        ' GetChest is not called here.
        Dim iFinLength As Integer

        gActiveCAD.SetLayer(-1, 100) : gActiveCAD.SetColor(-1, colUFront)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        dFrontNeck = udtMeas.NeckCir / 6.28318530717958
        iFinLength = CInt(Math.Abs(FrontFinLength))
        iFinLength = iFinLength + CInt(udtMeas.Cb)

        ' Same neck curve as DecoCapelet, with a circle at its midpoint.
        dpP0.X = 0
        dpP0.Y = iFinLength
        dpP1.X = -0.25
        dpP1.Y = iFinLength
        dpP2.X = (dFrontNeck * -2)
        dpP2.Y = iFinLength + (dFrontNeck * 2)
        AddArcBP(dpP0, dpP1, dpP2)
        dArcLength = LENGTHOFARC(dpP0, dpP1, dpP2)
        LocateMidArc(dpP0, dpP1, dpP2, P10)
        CircleMarking(P10)

        ' Outer hem arc from the back line's far end (-(2r + L), L + 2r) to the origin, with its
        ' middle point 0.25 below its start.
        dpP0.X = -((dFrontNeck * 2) + iFinLength)
        dpP0.Y = iFinLength + (dFrontNeck * 2)
        dpP1.X = dpP0.X
        dpP1.Y = dpP0.Y - 0.25
        dpP2.X = 0
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        ' Front edge from (0, L) to the origin. P2 and P3 sit 33 and 67 percent down it; for L =
        ' 37 their heights are 24.79 and 12.21.
        dpP0.X = 0
        dpP0.Y = iFinLength
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        LegLength = LINELENGTH(dpP0, dpP1)
        Locate(dpP0, dpP1, LegLength * 0.33, P2)
        Locate(dpP0, dpP1, LegLength * 0.67, P3)

        ' Back line as in PleatedCapelet. LegLength becomes its length, and P6 and P7 split it at
        ' 33 and 67 percent from the neck end.
        dpP0.X = (dFrontNeck * -2) + udtSetting.SeamAll
        dpP0.Y = iFinLength + (dFrontNeck * 2)
        dpP1.X = -((dFrontNeck * 2) + iFinLength + udtSetting.SeamAll)
        dpP1.Y = iFinLength + (dFrontNeck * 2)
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        LegLength = LINELENGTH(dpP0, dpP1)
        Locate(dpP0, dpP1, LegLength * 0.33, P6)
        Locate(dpP0, dpP1, LegLength * 0.67, P7)

        ' The label's x position depends on udtSetting.CollarWidth.
        dpP0.X = -(udtSetting.CollarWidth * 2)
        dpP0.Y = iFinLength / 2
        gsPieceName = "Layered Cape - Layer 1"
        DrawStyleText(dpP0, 100)

        ' Layer 2 ends at the lower division. Its hem arc runs from P3 to P7 and its front edge
        ' from (0, L) down to P3, so it is longer than layer 3, which stops at P2 and P6.
        gActiveCAD.SetLayer(-1, 102) : gActiveCAD.SetColor(-1, colUSFront)

        dpP0.X = 0
        dpP0.Y = iFinLength
        dpP1.X = -0.25
        dpP1.Y = iFinLength
        dpP2.X = (dFrontNeck * -2)
        dpP2.Y = iFinLength + (dFrontNeck * 2)
        AddArcBP(dpP0, dpP1, dpP2)
        ' dArcLength is recomputed from identical points on each layer, so its value stays the
        ' same.
        dArcLength = LENGTHOFARC(dpP0, dpP1, dpP2)
        LocateMidArc(dpP0, dpP1, dpP2, P10)
        CircleMarking(P10)

        dpP0.X = P7.X
        dpP0.Y = P7.Y - 0.25
        AddArcBP(P3, dpP0, P7)
        dpP1.X = 0
        dpP1.Y = iFinLength
        AddLineBP(P3, dpP1)

        ' Back mirror line from the neck end to P7, extended by SeamAll past P7 toward negative x.
        dpP0.X = (dFrontNeck * -2) + udtSetting.SeamAll
        dpP0.Y = iFinLength + (dFrontNeck * 2)
        dpP1.X = P7.X - udtSetting.SeamAll
        dpP1.Y = P7.Y
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        dpP0.X = -8
        dpP0.Y = P3.Y + 5
        gsPieceName = "Layered Cape - Layer 2"
        DrawText(dpP0, 102)

        gActiveCAD.SetLayer(-1, 104) : gActiveCAD.SetColor(-1, colUBack)

        dpP0.X = 0
        dpP0.Y = iFinLength
        dpP1.X = -0.25
        dpP1.Y = iFinLength
        dpP2.X = (dFrontNeck * -2)
        dpP2.Y = iFinLength + (dFrontNeck * 2)
        AddArcBP(dpP0, dpP1, dpP2)
        dArcLength = LENGTHOFARC(dpP0, dpP1, dpP2)
        LocateMidArc(dpP0, dpP1, dpP2, P10)
        CircleMarking(P10)

        dpP0.X = P6.X
        dpP0.Y = P6.Y - 0.25
        AddArcBP(P2, dpP0, P6)
        dpP1.X = 0
        dpP1.Y = iFinLength
        AddLineBP(P2, dpP1)

        dpP0.X = (dFrontNeck * -2) + udtSetting.SeamAll
        dpP0.Y = iFinLength + (dFrontNeck * 2)
        dpP1.X = P6.X - udtSetting.SeamAll
        dpP1.Y = P6.Y
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        dpP0.X = -6
        dpP0.Y = P2.Y + 5
        gsPieceName = "Layered Cape - Layer 3"
        DrawText(dpP0, 104)

        ' Collar
        gActiveCAD.SetLayer(-1, 101) : gActiveCAD.SetColor(-1, colUCFront)
        ' Collar: CollarWidth high with a bottom edge dArcLength long and a mirror line on x = 0.
        ' The top runs straight for 2, then curves up to (dArcLength + 1, CollarWidth + 2). A
        ' slanted end joins that point to (dArcLength, 0).
        dpP0.X = 0
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = udtSetting.CollarWidth + udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)
        dpP0.X = 0
        dpP0.Y = udtSetting.CollarWidth
        dpP1.X = 2
        dpP1.Y = udtSetting.CollarWidth
        AddLineBP(dpP0, dpP1)
        dpP0.X = 2
        dpP0.Y = udtSetting.CollarWidth
        dpP1.X = 2.25
        dpP1.Y = udtSetting.CollarWidth
        dpP2.X = dArcLength + 1
        dpP2.Y = udtSetting.CollarWidth + 2
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = dArcLength
        dpP0.Y = 0
        dpP1.X = dArcLength + 1
        dpP1.Y = udtSetting.CollarWidth + 2
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dArcLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        CircleMarking(P10)

        dpP0.X = dArcLength / 2
        dpP0.Y = udtSetting.CollarWidth / 2
        gsPieceName = "Layered Cape - Collar"
        DrawText(dpP0, 101)

        '  Collar Bow
        gActiveCAD.SetLayer(-1, 107) : gActiveCAD.SetColor(-1, colUCBack)

        ' Bow: 4 high and dArcLength + 15 long, with a mirror line at x = 0. Circles sit
        ' dArcLength / 2 along both long edges, half the distance DecoCapelet uses.
        dpP0.X = dArcLength + 15
        dpP0.Y = 0
        dpP1.X = dArcLength + 15
        dpP1.Y = 4
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = 4 + udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = 4
        dpP1.X = dArcLength + 15
        dpP1.Y = 4
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, dArcLength / 2, P10)
        CircleMarking(P10)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dArcLength + 15
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, dArcLength / 2, P10)
        CircleMarking(P10)

        dpP0.X = (dArcLength + 15) / 2
        dpP0.Y = 2
        gsPieceName = "Layered Cape - Neck Bow"
        DrawText(dpP0, 107)


        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, False)
        If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, False)
        If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, False)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, False)
        If udtSetting.SeamAll > 0 Then AddSeams(107, colUCBack, False)

        ' The collar moves 5 right and the bow 5 right and 10 down. Layer 2 shifts across by P7.X
        ' and down by L + 5, and layer 3 drops by L + 8.
        dpP0.X = 5
        dpP0.Y = 0
        SeparatePieces(101, dpP0)
        dpP0.X = P7.X
        dpP0.Y = -(iFinLength + 5)
        SeparatePieces(102, dpP0)
        dpP0.X = 0
        dpP0.Y = -(iFinLength + 8)
        SeparatePieces(104, dpP0)
        dpP0.X = 5
        dpP0.Y = -10
        SeparatePieces(107, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a wrap front, a back with a centre-back mirror line, and a straight collar sized to
    ''' the front neck curve. Each piece gets its seams right after it is drawn.
    ''' </summary>
    Friend Sub CrossoverWrap()
        Dim dFrontNeck As Double
        Dim dArcLength As Double
        Dim iFinLength As Integer

        gActiveCAD.SetLayer(-1, 100) : gActiveCAD.SetColor(-1, colUFront)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetChest(FChest, BChest)

        ' The radius comes from the neck measurement less 1, divided by 2π. For example, NeckCir
        ' 16.7 gives about 2.5.
        dFrontNeck = (udtMeas.NeckCir - 1) / 6.28318530717958
        iFinLength = CInt(Math.Abs(FrontFinLength))
        iFinLength = iFinLength + CInt(udtMeas.Cb)

        ' Front outline starts with a slanted side from (-2, -r/2) up to (1.5r + 2, L), then a
        ' 2-long ledge back to (1.5r, L) with a circle at its outer end.
        dpP0.X = -2
        dpP0.Y = -(dFrontNeck * 0.5)
        dpP1.X = (dFrontNeck * 1.5) + 2
        dpP1.Y = iFinLength
        AddLineBP(dpP0, dpP1)
        dpP0.X = dFrontNeck * 1.5
        dpP0.Y = iFinLength
        dpP1.X = (dFrontNeck * 1.5) + 2
        dpP1.Y = iFinLength
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP1)
        ' Neck curve from (1.5r, L) through (0, L - 0.75r) to (-1.5r, L), symmetric about x = 0.
        ' Its length, dArcLength, sets the collar length, and its lowest point gets a filled
        ' rectangle.
        dpP0.X = dFrontNeck * 1.5
        dpP0.Y = iFinLength
        dpP1.X = 0
        dpP1.Y = iFinLength - (dFrontNeck * 0.75)
        dpP2.X = dFrontNeck * -1.5
        dpP2.Y = iFinLength
        AddArcBP(dpP0, dpP1, dpP2)
        dArcLength = LENGTHOFARC(dpP0, dpP1, dpP2)
        FilledRectangleMarking(dpP1)

        ' Shoulder from (-1.5r, L) out to x = -FChest. Locate writes the point 2 along it back
        ' into dpP1, which then takes the circle marking.
        dpP0.X = dFrontNeck * -1.5
        dpP0.Y = iFinLength
        dpP1.X = -FChest
        dpP1.Y = iFinLength
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, 2, dpP1)
        CircleMarking(dpP1)

        ' Side at x = -FChest from L/4 up to L, with a rectangle marking L/8 above its foot. A
        ' slanted bottom edge then closes the piece back at (-2, -r/2).
        dpP0.X = -FChest
        dpP0.Y = iFinLength * 0.25
        dpP1.X = -FChest
        dpP1.Y = iFinLength
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, iFinLength * 0.125, P10)
        RectangleMarking(P10)

        dpP0.X = -FChest
        dpP0.Y = iFinLength * 0.25
        dpP1.X = -2
        dpP1.Y = -(dFrontNeck * 0.5)
        AddLineBP(dpP0, dpP1)

        dpP0.X = -(FChest / 4)
        dpP0.Y = iFinLength / 2
        gsPieceName = "Crossover Wrap - Front"
        DrawStyleText(dpP0, 100)

        ' Seams for the front are added here, before the next layer is opened, rather than all at
        ' the end.
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, False)

        'Back, half of wrap
        gActiveCAD.SetLayer(-1, 104) : gActiveCAD.SetColor(-1, colUBack)

        ' Centre back mirror line at x = 0 from -r/2 up to L - 0.75r, with each end lengthened by
        ' SeamAll. The filled circle marks the back neck point, at the same height as the front's
        ' lowest neck point.
        dpP0.X = 0
        dpP0.Y = -(dFrontNeck * 0.5) - udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = iFinLength - (dFrontNeck * 0.75) + udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)
        dpP1.X = 0
        dpP1.Y = iFinLength - (dFrontNeck * 0.75)
        FilledCircleMarking(dpP1)

        ' Back neck is half a curve, from the centre back neck point out to (-1.5r, L), with its
        ' middle point 0.25 left of the start.
        dpP0.X = 0
        dpP0.Y = iFinLength - (dFrontNeck * 0.75)
        dpP1.X = -0.25
        dpP1.Y = iFinLength - (dFrontNeck * 0.75)
        dpP2.X = dFrontNeck * -1.5
        dpP2.Y = iFinLength
        AddArcBP(dpP0, dpP1, dpP2)

        ' Shoulder, side and bottom repeat the front's left part, but the bottom ends at (0, -r/2)
        ' on the mirror line instead of at (-2, -r/2).
        dpP0.X = dFrontNeck * -1.5
        dpP0.Y = iFinLength
        dpP1.X = -FChest
        dpP1.Y = iFinLength
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, 2, dpP1)
        CircleMarking(dpP1)

        dpP0.X = -FChest
        dpP0.Y = iFinLength * 0.25
        dpP1.X = -FChest
        dpP1.Y = iFinLength
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, iFinLength * 0.125, P10)
        RectangleMarking(P10)

        dpP0.X = -FChest
        dpP0.Y = iFinLength * 0.25
        dpP1.X = 0
        dpP1.Y = -(dFrontNeck * 0.5)
        AddLineBP(dpP0, dpP1)

        dpP0.X = -(FChest / 4)
        dpP0.Y = iFinLength / 2
        gsPieceName = "Crossover Wrap - Back"
        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, False)

        ' Collar
        gActiveCAD.SetLayer(-1, 101) : gActiveCAD.SetColor(-1, colUCFront)
        ' Collar: 6 high and dArcLength long, with a notch halfway up its x = 0 end. A filled
        ' circle marks the (0, 0) corner and a filled rectangle the (dArcLength, 0) corner,
        ' reusing the neck-point symbols from the back and front.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 6
        AddLineBP(dpP0, dpP1)
        FilledCircleMarking(dpP0)
        LocateMid(dpP0, dpP1, P10)
        LeftNotch(P10)
        dpP0.X = 0
        dpP0.Y = 6
        dpP1.X = dArcLength
        dpP1.Y = 6
        AddLineBP(dpP0, dpP1)

        ' Centre-front mirror line at x = dArcLength, extended by SeamAll past the top and bottom.
        dpP0.X = dArcLength
        dpP0.Y = 6 + udtSetting.SeamAll
        dpP1.X = dArcLength
        dpP1.Y = -udtSetting.SeamAll
        DrawCF(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)
        dpP1.X = dArcLength
        dpP1.Y = 0
        FilledRectangleMarking(dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dArcLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = dArcLength / 2
        dpP0.Y = 3
        gsPieceName = "Crossover Wrap - Collar"
        DrawText(dpP0, 101)

        If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, False)

        ' The back moves right by FChest + 8 so it clears the front, whose side sits at x =
        ' -FChest. The collar moves down 10.
        dpP0.X = FChest + 8
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
        dpP0.X = 0
        dpP0.Y = -10
        SeparatePieces(101, dpP0)

    End Sub

    ''' <summary>
    ''' Draws one cloak piece from the neck and hem points. Its neck curve is found by walking the
    ''' combined front and back neck length along a curve set up by the shared neckline routines.
    ''' </summary>
    Friend Sub GatheredCloak()

        gActiveCAD.SetLayer(-1, 100) : gActiveCAD.SetColor(-1, colUFront)

        ' Neck points start at the front neck depth below Cf at x = 0 and at the back neck depth
        ' below Cb at x = -gdBodyWidth. For example, Cf 17 and FNeckDepth 3 give CfNeckPt.Y = 14.
        CfNeckPt.X = 0
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth

        ' FinLength is stored negated, so the hem sits below the origin.
        FrontFinLength = -udtSetting.FinLength

        ' These calls come before the neck points are used, because LocatePtArc below reads
        ' gdpFNeckPt, gdFNeckLength and gdBNeckLength.
        CalcNeckline()
        CalcNeckShoulderPoints(0)
        GetExtensions(FExtension, 0)
        CalcNeckLength(CfNeckPt, CbNeckPt)

        CfHem.X = 0
        CfHem.Y = FrontFinLength
        HemAllowance = udtSetting.SeamAll

        ' CbNeckPt is replaced by the point lying the total neck length, front plus back, along
        ' the curve from CfNeckPt toward gdpFNeckPt. That curve's middle point lies 0.25 left of
        ' CfNeckPt. The new point is then raised by the back neck length.
        dpP1.X = -0.25
        dpP1.Y = CfNeckPt.Y
        LocatePtArc(CfNeckPt, dpP1, gdpFNeckPt, gdFNeckLength + gdBNeckLength, CbNeckPt)
        CbNeckPt.Y = CbNeckPt.Y + gdBNeckLength
        ' The centre back hem is level with the moved CbNeckPt and sits left of it by CfNeckPt.Y +
        ' FinLength, which is the front's neck-to-hem distance. With 14 and 20 that is 34.
        CbHem.X = (CbNeckPt.X - (CfNeckPt.Y + udtSetting.FinLength))
        CbHem.Y = CbNeckPt.Y
        DrawCenterFront(0, 0, FrontFinLength, FExtension, 100, colUFront)

        dpP1.X = CbNeckPt.X
        dpP1.Y = CbNeckPt.Y - 0.25
        ' Neck curve from CfNeckPt to CbNeckPt. Half its length is written into both gdFNeckLength
        ' and gdBNeckLength, replacing the values read above, so later code sees these halves.
        AddArcBP(CfNeckPt, dpP1, CbNeckPt)
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, CbNeckPt) / 2
        gdBNeckLength = gdFNeckLength
        ' Centre back line down to CbHem, then the hem arc from CfHem (0, -FinLength) to CbHem,
        ' with its middle point 0.25 left of CfHem.
        AddLineBP(CbNeckPt, CbHem)
        dpP1.X = CfHem.X - 0.25
        dpP1.Y = CfHem.Y
        AddArcBP(CfHem, dpP1, CbHem)

        dpP0.X = -5
        dpP0.Y = CfNeckPt.Y - 3
        gsPieceName = "Cloak Front/Back"
        DrawStyleText(dpP0, 100)

        ' Passes True to AddSeams, as DecoCapelet does. There is no SeparatePieces call because
        ' there is only one piece.
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

    End Sub

End Module
