' Draws the cut pieces for accessory patterns (sun hat, mitts, bow ties, cummerbund, garment bag,
' bottle carrier, locker caddy, ruffle tie and a plain facing) into the active CAD drawing. Each
' Friend Sub builds its pieces from the sizes in udtAccess and the seam allowance in
' udtSetting.SeamAll, one layer per piece. The usual order for a piece is: select layer and
' colour, draw the outline with lines and arcs, fetch the handle of one outline entity through
' gActiveCAD.Last and tag it with extended data, add markings, set gsPieceName and draw the label,
' add seams, then move the layer with SeparatePieces. Every sub works through the module-level
' point and length fields below, so those values persist from one call to the next.
Option Strict Off
Option Explicit On
Module modAccessories
    ''' <summary>
    ''' Scratch points shared by all subs. Module fields are not reset between calls, so a point
    ''' read before it is assigned would hold whatever the previous drawing left in it.
    ''' </summary>
    Dim dpP0, dpP1, dpP2, P0, P1, P2, P3, P4, P5, P10 As Point2d
    Dim dNeckLength, LegLength, dAngle, dHeight As Double
    Dim P0a, P1a, P2a, P3a, P4a, P5a As Point2d
    ''' <summary>
    ''' Receives the return value of each gActiveCAD.Last call; the entity handle the code then
    ''' works with is glEHandle0, which is passed into Last.
    ''' </summary>
    Dim bReturnVal As Boolean = False
    Dim dLength As Double = 0
    ''' <summary>
    ''' Sun hat: a half-ring piece on layer 100, a rectangular band on layer 101 and a round crown
    ''' on layer 102, all sized from udtAccess.Circum, Depth and Height.
    ''' </summary>
    Friend Sub SunHat()

        ' top
        gActiveCAD.SetLayer(-1, 100)     ' Define layer Access
        gActiveCAD.SetColor(-1, colUFront)


        Dim Radius As Double
        ' A circle of this radius has a circumference equal to Circum; for example Circum 22 gives
        ' a radius of about 3.50, which the crown and the inner edge of the half ring both use.
        Radius = udtAccess.Circum / 6.28318530717958 '2 * Pi
        ' The three points (Depth-R, Depth), (Depth, Depth-R) and (Depth+R, Depth) define a half
        ' circle of radius R centred on (Depth, Depth) that bulges downward, so its length is pi
        ' times R, or Circum/2.
        dpP0.X = udtAccess.Depth - Radius
        dpP0.Y = udtAccess.Depth
        dpP1.X = udtAccess.Depth
        dpP1.Y = udtAccess.Depth - Radius
        dpP2.X = udtAccess.Depth + Radius
        dpP2.Y = udtAccess.Depth
        AddArcBP(dpP0, dpP1, dpP2)
        ' Tags the inner arc just drawn, the first entity of this piece, by passing 3 to
        ' SetNumCopiesXData.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)
        ' With Circum 22 the arc is about 11 long, so the point is located 5.5 along it; that
        ' point is later used as one end of the CF line.
        LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)
        LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2, P0) ' Locate mid point of the bottom arc for marking gor CF

        ' A straight run of length Depth joins the outer arc's left end (-R, Depth) to the inner
        ' arc's left end (Depth-R, Depth).
        dpP0.X = -Radius
        dpP0.Y = udtAccess.Depth
        dpP1.X = udtAccess.Depth - Radius
        dpP1.Y = udtAccess.Depth
        AddLineBP(dpP0, dpP1)
        ' Add begin/end marking  lines
        CircleMarking(dpP1)         ' Circle
        FilledCircleMarking(dpP0)

        ' The matching run on the right, from the inner arc's right end out by Depth to the outer
        ' arc's right end.
        dpP0.X = udtAccess.Depth + Radius
        dpP0.Y = udtAccess.Depth
        dpP1.X = udtAccess.Depth + Radius + udtAccess.Depth
        dpP1.Y = udtAccess.Depth
        AddLineBP(dpP0, dpP1)
        ' Add begin/end marking  lines
        CircleMarking(dpP0)         ' Circle
        FilledCircleMarking(dpP1)

        ' The outer arc's endpoints are symmetric about x = Depth and its low point is Depth+R
        ' below them, so it is a half circle of radius R+Depth sharing the inner arc's centre; the
        ' piece is therefore a half ring of width Depth.
        dpP0.X = -Radius
        dpP0.Y = udtAccess.Depth
        dpP1.X = udtAccess.Depth
        dpP1.Y = -Radius
        dpP2.X = udtAccess.Depth + Radius + udtAccess.Depth
        dpP2.Y = udtAccess.Depth
        AddArcBP(dpP0, dpP1, dpP2)
        'add CF marking
        DrawCF(P0, dpP1)

        ' dpP1 still holds the outer arc's low point (Depth, -R), so the CF call above runs across
        ' the ring from the inner arc's midpoint to the outer edge; only then are the points
        ' reused for the label.
        dpP0.X = udtAccess.Depth + 4
        dpP0.Y = udtAccess.Depth - Radius / 2
        gsPieceName = "Sun Hat Brim"
        DrawStyleText(dpP0, 100)

        ' brim
        gActiveCAD.SetLayer(-1, 101)     ' Define layer Access
        gActiveCAD.SetColor(-1, colUCFront)

        ' The CF line crosses the middle of the band at x = Circum/2 and is tagged so it is not
        ' copied along with the piece.
        dpP0.X = udtAccess.Circum / 2
        dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Circum / 2
        dpP1.Y = 0
        DrawCF(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        ' The band is a plain Circum by Height rectangle, drawn left edge, top, right edge,
        ' bottom, with start and end markings on both short sides.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        ' Add begin/end marking  lines
        CircleMarking(dpP1)         ' Circle
        FilledRectangleMarking(dpP0)

        dpP0.X = 0
        dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Circum
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Circum
        dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Circum
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' Add begin/end marking  lines
        CircleMarking(dpP0)
        FilledRectangleMarking(dpP1)

        dpP0.X = udtAccess.Circum
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Circum / 2
        dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Sun Hat Band"
        DrawText(dpP0, 101)


        ' Crown
        gActiveCAD.SetLayer(-1, 102)     ' Define layer Access
        gActiveCAD.SetColor(-1, colUSFront)

        ' The crown is a full circle of radius R about the origin, so its circumference equals
        ' Circum and the full band length.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = Radius
        AddCircleBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        ' add begin/end marking
        FilledRectangleMarking(dpP1)

        ' For the crown the seam line is drawn here as a second circle, SeamAll further out, and
        ' recoloured to the seam colour; AddSeams is called below only for layers 100 and 101.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = Radius + udtSetting.SeamAll
            AddCircleBP(dpP0, dpP1)
            bReturnVal = gActiveCAD.Last(glEHandle0)	' add the circle to the active circle
            gActiveCAD.SetColor(glEHandle0, colSeams)   ' change the color fo the inside circle to gray
        End If

        dpP0.X = -(Radius / 2)
        dpP0.Y = 2
        gsPieceName = "Sun Hat Crown"
        DrawText(dpP0, 102)

        If udtSetting.SeamAll > 0 Then
            AddSeams(100, colUFront, True)
            AddSeams(101, colUCFront, True)
        End If

        ' Layer 101 is given a position two band heights up and layer 100 a position Circum/2 to
        ' the right, so the three pieces drawn around the origin do not overlap.
        dpP0.X = 0
        dpP0.Y = udtAccess.Height * 2
        SeparatePieces(101, dpP0)
        dpP0.X = udtAccess.Circum / 2
        dpP0.Y = 0
        SeparatePieces(100, dpP0)
    End Sub 'SunHat

    ''' <summary>
    ''' Thumbed mitt: one outline on layer 100 made of straight sides, shallow curved sides and a
    ''' thumb branching off the left edge, sized from Circum and Length.
    ''' </summary>
    Friend Sub ThumbedMitts()

        ' top
        gActiveCAD.SetLayer(-1, 100)     ' Define layer Access
        gActiveCAD.SetColor(-1, colUFront)

        ' P0 to P5 form a column Circum/2 wide with break points at one third and three quarters
        ' of Length; Circum 8 and Length 12 give P1 (4, 0), P2 (4, 4), P3 (0, 4), P4 (0, 9) and P5
        ' (4, 9).
        P0.X = 0
        P0.Y = 0
        P1.X = udtAccess.Circum / 2
        P1.Y = 0
        P2.X = P1.X
        P2.Y = udtAccess.Length / 3
        P3.X = 0
        P3.Y = udtAccess.Length / 3
        P4.X = 0
        P4.Y = udtAccess.Length * 0.75
        P5.X = P1.X
        P5.Y = P4.Y
        '*********

        AddLineBP(P0, P1)
        ' creates a DOG-Ear both points of the line created by P0 and P1
        dpP0.X = P0.X + 0.5
        dpP0.Y = P0.Y + 1
        dpP1.X = P1.X - 0.5
        dpP1.Y = P1.Y + 1
        DrawDOGS(dpP0, dpP1)
        AddLineBP(P1, P2) 'Line P1-P2
        AddLineBP(P0, P3) 'Line P0-P3

        ' Curve the line slightly between P0 and P3
        dLength = LINELENGTH(P4, P3)
        ' dLength is the distance between the three-quarter and one-third levels, 5/12 of Length
        ' (5 for Length 12); a point a third of that distance along the P4-P3 line is found and
        ' shifted 0.5 in x to bow the side.
        Locate(P4, P3, dLength / 3, P0a)
        P0a.X = P0a.X + 0.5
        ' The arc leaves P3 towards a point 0.25 above it and ends at the shifted point, so the
        ' left side curves gently instead of running straight.
        dpP0.X = P3.X
        dpP0.Y = P3.Y + 0.25
        AddArcBP(P3, dpP0, P0a)
        dpP0.X = P0a.X
        dpP0.Y = P0a.Y + 0.25
        ' P4 is overwritten with a point found on the arc through P4, dpP0 and P0a and then
        ' shifted 0.5 in x, so the arc drawn next and the thumb both start from the adjusted point
        ' and not from (0, 0.75 Length).
        LocatePtArc(P4, dpP0, P0a, -1, P4)
        P4.X = P4.X + 0.5
        AddArcBP(P0a, dpP0, P4)
        ' Create Thumb
        Locate(P4, dpP0, 1, P1a)
        ' The thumb edge starts at the adjusted P4, is turned by gdRAngle relative to a point 1
        ' unit towards dpP0, and is then stretched to 3 units before it is drawn.
        LinePt(P4, P1a, 1, gdRAngle, P5a)
        Locate(P4, P5a, 3, P5a)
        AddLineBP(P4, P5a)

        'Curve the line slightly between P1 and P2
        AddLineBP(P1, P2)
        ' The right side reuses dLength, which holds here because P2 and P5 lie at the same
        ' heights as the original P3 and P4; the 0.5 shift goes the other way in x so that side
        ' also bows.
        Locate(P5, P2, dLength / 3, P1a)
        P1a.X = P1a.X - 0.5
        dpP0.X = P2.X
        dpP0.Y = P2.Y + 0.25
        AddArcBP(P2, dpP0, P1a)
        dpP0.X = P1a.X
        dpP0.Y = P1a.Y + 0.25
        AddArcBP(P5, dpP0, P1a)
        ' A point on the right arc, found the same way as on the left, becomes the start of the
        ' thumb's other edge.
        LocatePtArc(P5, dpP0, P1a, -1, P2a)
        AddLineBP(P5, P2a)
        ' Here the turn is -gdRAngle, the opposite of the one used on the left, so the two thumb
        ' edges face each other.
        LinePt(P2a, P5, 1, -gdRAngle, P3a)
        AddLineBP(P2a, P3a)
        ' P0a is reused as scratch: the midpoint of the two thumb edge ends, lowered 0.5, lets the
        ' closing arc round off the thumb tip.
        LocateMid(P3a, P5a, P0a)
        P0a.Y = P0a.Y - 0.5
        AddArcBP(P3a, P0a, P5a)

        dpP0.X = 1
        dpP0.Y = 3
        gsPieceName = "Thumbed Mitts"
        DrawStyleText(dpP0, 100)
        ' Add Seams
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, False)

    End Sub 'ThumbedMitts

    ''' <summary>
    ''' Tied bow tie: a bow half that is mirrored into a full bow on layer 100, a fixed-size knot on
    ''' layer 101 and a fixed-size neck band with size markings on layer 104.
    ''' </summary>
    Friend Sub TiedBowTie()

        ' Front
        gActiveCAD.SetLayer(-1, 100)     ' Define layer Access
        gActiveCAD.SetColor(-1, colUFront)
        ' The bow outline runs from a vertical edge of height Width+0.5 at x = 0 out to x = -7.5,
        ' with four arcs along the bottom rising to y = 1; with Width 2.5 the piece is 3 tall and
        ' narrows to the span y = 1 to 2 at its far end.
        dpP0.X = 0
        dpP0.Y = udtAccess.Width + 0.5
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -0.25
        dpP1.Y = 0
        dpP2.X = -1.5
        dpP2.Y = 0.375
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = -1.5
        dpP0.Y = 0.375
        dpP1.X = -2.5
        dpP1.Y = 0.625
        dpP2.X = -3.5
        dpP2.Y = 0.375
        AddArcBP(dpP0, dpP1, dpP2)
        dpP1.X = -2.5
        dpP1.Y = (udtAccess.Width + 0.5) / 2
        ' The small circle marks the bow's mid height at x = -2.5, where the bottom arcs dip to
        ' their narrowest point.
        SmallCircleMarking(dpP1)
        dpP0.X = -3.5
        dpP0.Y = 0.375
        dpP1.X = -4.5
        dpP1.Y = 0
        dpP2.X = -5.5
        dpP2.Y = 0.375
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = -5.5
        dpP0.Y = 0.375
        dpP1.X = -6.5
        dpP1.Y = 0.875
        dpP2.X = -7.5
        dpP2.Y = 1
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = -5.5
        dpP0.Y = 0.625
        SmallCircleMarking(dpP0)


        ' The four top arcs repeat the bottom ones with every y offset measured down from
        ' Width+0.5, which makes the half symmetric about its mid height.
        dpP0.X = -5.5
        dpP0.Y = udtAccess.Width + 0.5 - 0.375
        dpP1.X = -6.5
        dpP1.Y = udtAccess.Width + 0.5 - 0.875
        dpP2.X = -7.5
        dpP2.Y = udtAccess.Width + 0.5 - 1
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -3.5
        dpP0.Y = udtAccess.Width + 0.5 - 0.375
        dpP1.X = -4.5
        dpP1.Y = udtAccess.Width + 0.5
        dpP2.X = -5.5
        dpP2.Y = udtAccess.Width + 0.5 - 0.375
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -1.5
        dpP0.Y = udtAccess.Width + 0.5 - 0.375
        dpP1.X = -2.5
        dpP1.Y = udtAccess.Width + 0.5 - 0.625
        dpP2.X = -3.5
        dpP2.Y = udtAccess.Width + 0.5 - 0.375
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = 0
        dpP0.Y = udtAccess.Width + 0.5
        dpP1.X = -0.25
        dpP1.Y = udtAccess.Width + 0.5
        dpP2.X = -1.5
        dpP2.Y = udtAccess.Width + 0.5 - 0.375
        AddArcBP(dpP0, dpP1, dpP2)

        ' The mirror axis is the vertical line x = -7.5 between the two arc ends, so the half is
        ' reflected into the full bow.
        dpP0.X = -7.5
        dpP0.Y = 1
        dpP1.X = -7.5
        dpP1.Y = udtAccess.Width + 0.5 - 1
        MirrorPiece(100, dpP0, dpP1)

        dpP1.X = -7.5
        dpP1.Y = (udtAccess.Width + 0.5) / 2
        SmallCircleMarking(dpP1)

        dpP0.X = -4
        dpP0.Y = udtAccess.Width - 0.25
        dpP1.X = -4
        dpP1.Y = 0.25
        ' dpP1 is both the reference for the direction and the result: the grainline starts at
        ' (-4, Width-0.25), has length Width-0.5 and is turned -45 degrees from the vertical
        ' reference, giving a diagonal grainline.
        LinePt(dpP0, dpP1, udtAccess.Width - 0.5, DEG2RAD(-45), dpP1)
        DrawGrainline(dpP0, dpP1)

        dpP0.X = -3
        dpP0.Y = udtAccess.Width - 0.5
        gsPieceName = "Tie Bow Tie"
        DrawStyleText(dpP0, 100)

        ' Front band/knot
        gActiveCAD.SetLayer(-1, 101)      ' Define layer Access
        gActiveCAD.SetColor(-1, colUCFront)

        ' Draw the Knot
        dpP0.X = 0
        ' The knot is a fixed 2.75 by 3.5 rectangle and does not depend on any measurement.
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 3.5
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 3.5
        dpP1.X = 2.75
        dpP1.Y = 3.5
        AddLineBP(dpP0, dpP1)
        dpP0.X = 2.75
        dpP0.Y = 3.5
        dpP1.X = 2.75
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 2.75
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 2.75
        dpP0.Y = 3
        SmallCircleMarking(dpP0)
        dpP0.X = 0
        dpP0.Y = 3
        SmallCircleMarking(dpP0)
        dpP0.X = 1.5
        dpP0.Y = 3
        dpP1.X = 1.5
        dpP1.Y = 0.5
        DrawGrainline(dpP0, dpP1)

        dpP0.X = 0.5
        dpP0.Y = 3
        gsPieceName = "Tied Bow Tie Knot"
        DrawText(dpP0, 101)

        gActiveCAD.SetLayer(-1, 104)       ' Define layer Access
        gActiveCAD.SetColor(-1, colUBack)
        ' neck Band
        dpP0.X = 0
        ' The neck band is a fixed 21 by 1.5 rectangle on its own layer.
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 1.5
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 1.5
        dpP1.X = 21
        dpP1.Y = 1.5
        AddLineBP(dpP0, dpP1)
        dpP0.X = 21
        dpP0.Y = 1.5
        dpP1.X = 21
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 21
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 8
        dpP0.Y = 0.75
        dpP1.X = 12
        dpP1.Y = 0.75
        DrawGrainline(dpP0, dpP1)
        dpP0.X = 8.5
        dpP0.Y = 0.25
        ' The two filled circles at x = 8.5 and 12.5 bracket the gap that the label below calls
        ' out.
        FilledCircleMarking(dpP0)
        dpP0.X = 12.5
        dpP0.Y = 0.25
        FilledCircleMarking(dpP0)

        dpP0.X = 9.5
        dpP0.Y = 0.25
        gsPieceName = "Leave open for turning"
        DrawSingleText(dpP0, 104)

        ' Add Neckband Size markings
        dpP1.X = 20
        ' Five small circles at one-unit steps from x = 16 to 20 along the centre line; the X
        ' marks at x = 1 to 5 at the other end mirror them.
        dpP1.Y = 0.75
        SmallCircleMarking(dpP1)
        dpP1.X = 19
        dpP1.Y = 0.75
        SmallCircleMarking(dpP1)
        dpP1.X = 18
        dpP1.Y = 0.75
        SmallCircleMarking(dpP1)
        dpP1.X = 17
        dpP1.Y = 0.75
        SmallCircleMarking(dpP1)
        dpP1.X = 16
        dpP1.Y = 0.75
        SmallCircleMarking(dpP1)
        ' Add Neckband Size markings
        dpP1.X = 1
        dpP1.Y = 0.75
        XMarking(dpP1)
        dpP1.X = 2
        dpP1.Y = 0.75
        XMarking(dpP1)
        dpP1.X = 3
        dpP1.Y = 0.75
        XMarking(dpP1)
        dpP1.X = 4
        dpP1.Y = 0.75
        XMarking(dpP1)
        dpP1.X = 5
        dpP1.Y = 0.75
        XMarking(dpP1)

        dpP0.X = 6
        dpP0.Y = 1
        gsPieceName = "Tied Bow Tie Neck  Band"
        DrawText(dpP0, 104)

        ' These seams are added even when SeamAll is 0, unlike most other subs in this module,
        ' which test SeamAll first.
        AddSeams(100, colUFront, True)
        AddSeams(101, colUCFront, True)
        AddSeams(104, colUBack, True)

        ' Only the knot and neck band are moved; the bow stays where it was drawn.
        dpP0.X = 3
        dpP0.Y = 0
        SeparatePieces(101, dpP0)
        dpP0.X = -15
        dpP0.Y = -5
        SeparatePieces(104, dpP0)
    End Sub 'Tiedbowtie

    ''' <summary>
    ''' Single-piece bow tie: the same bow front as the tied version, followed by a straight band
    ''' out to x = -20 instead of a mirrored second half.
    ''' </summary>
    Friend Sub BowTie()

        ' Front
        gActiveCAD.SetLayer(-1, 100)     ' Define layer Access
        gActiveCAD.SetColor(-1, colUFront)

        dpP0.X = 0
        dpP0.Y = udtAccess.Width + 0.5
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -0.25
        dpP1.Y = 0
        dpP2.X = -1.5
        dpP2.Y = 0.375
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = -1.5
        dpP0.Y = 0.375
        dpP1.X = -2.5
        dpP1.Y = 0.625
        dpP2.X = -3.5
        dpP2.Y = 0.375
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = -3.5
        dpP0.Y = 0.375
        dpP1.X = -4.5
        dpP1.Y = 0
        dpP2.X = -5.5
        dpP2.Y = 0.375
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = -5.5
        dpP0.Y = 0.375
        dpP1.X = -6.5
        dpP1.Y = 0.875
        dpP2.X = -7.5
        dpP2.Y = 1
        AddArcBP(dpP0, dpP1, dpP2)
        ' The band continues from the bow's narrow end at x = -7.5 to x = -20, between y = 1 and
        ' Width+0.5-1, and is closed by a vertical edge at x = -20.
        dpP0.X = -7.5
        dpP0.Y = 1
        dpP1.X = -20
        dpP1.Y = 1
        AddLineBP(dpP0, dpP1)
        dpP0.X = -20
        dpP0.Y = 1
        dpP1.X = -20
        dpP1.Y = udtAccess.Width + 0.5 - 1
        AddLineBP(dpP0, dpP1)
        dpP0.X = -7.5
        dpP0.Y = udtAccess.Width + 0.5 - 1
        dpP1.X = -20
        dpP1.Y = udtAccess.Width + 0.5 - 1
        AddLineBP(dpP0, dpP1)

        dpP0.X = -5.5
        dpP0.Y = udtAccess.Width + 0.5 - 0.375
        dpP1.X = -6.5
        dpP1.Y = udtAccess.Width + 0.5 - 0.875
        dpP2.X = -7.5
        dpP2.Y = udtAccess.Width + 0.5 - 1
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = -3.5
        dpP0.Y = udtAccess.Width + 0.5 - 0.375
        dpP1.X = -4.5
        dpP1.Y = udtAccess.Width + 0.5
        dpP2.X = -5.5
        dpP2.Y = udtAccess.Width + 0.5 - 0.375
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = -1.5
        dpP0.Y = udtAccess.Width + 0.5 - 0.375
        dpP1.X = -2.5
        dpP1.Y = udtAccess.Width + 0.5 - 0.625
        dpP2.X = -3.5
        dpP2.Y = udtAccess.Width + 0.5 - 0.375
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = 0
        dpP0.Y = udtAccess.Width + 0.5
        dpP1.X = -0.25
        dpP1.Y = udtAccess.Width + 0.5
        dpP2.X = -1.5
        dpP2.Y = udtAccess.Width + 0.5 - 0.375
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -4
        dpP0.Y = udtAccess.Width - 0.25
        dpP1.X = -4
        dpP1.Y = 0.25
        LinePt(dpP0, dpP1, udtAccess.Width - 0.5, DEG2RAD(-45), dpP1)
        DrawGrainline(dpP0, dpP1)

        ' The two filled circles at x = -8.5 and -12.5 sit 0.25 inside the band's bottom edge and
        ' bracket the gap named in the text.
        dpP0.X = -8.5
        dpP0.Y = 1.25
        FilledCircleMarking(dpP0)
        dpP0.X = -12.5
        dpP0.Y = 1.25
        FilledCircleMarking(dpP0)

        dpP0.X = -11.5
        dpP0.Y = 1.25
        gsPieceName = "Leave open for turning"
        ' Plain text is added here rather than styled piece text, using gsPieceName as the string.
        AddTextBP(dpP0, gsPieceName)

        ' Add Neckband Size markings
        dpP1.X = -19
        ' Five small circles at one-unit steps from x = -19 to -15 along the band's mid height.
        dpP1.Y = (udtAccess.Width + 0.5) / 2
        SmallCircleMarking(dpP1)
        dpP1.X = -18
        dpP1.Y = (udtAccess.Width + 0.5) / 2
        SmallCircleMarking(dpP1)
        dpP1.X = -17
        dpP1.Y = (udtAccess.Width + 0.5) / 2
        SmallCircleMarking(dpP1)
        dpP1.X = -16
        dpP1.Y = (udtAccess.Width + 0.5) / 2
        SmallCircleMarking(dpP1)
        dpP1.X = -15
        dpP1.Y = (udtAccess.Width + 0.5) / 2
        SmallCircleMarking(dpP1)

        ' Seams are added regardless of the SeamAll value.
        AddSeams(100, colUFront, True)

        dpP0.X = -3
        dpP0.Y = udtAccess.Width - 0.5
        gsPieceName = "Bow Tie"
        DrawStyleText(dpP0, 100)
    End Sub 'BowTie


    ''' <summary>
    ''' Cummerbund: a pleated front section, a tapered side panel, a facing, a tab and a belt on
    ''' layers 100, 101, 102, 105 and 104.
    ''' </summary>
    Friend Sub Cummerbund()
        Dim i As Integer
        Dim TotalLength, Y As Double
        Dim NumPleats As Integer
        '*******

        NumPleats = CInt(udtAccess.Width)
        ' This reduces to 3 times NumPleats plus 2, one 3-unit step per pleat plus 2; 4 pleats
        ' give a section 14 long.
        TotalLength = 3 + 1 * (NumPleats - 1) + 2 * (NumPleats)
        '******
        Dim WaistLength As Double = udtAccess.Length * 0.55
        Dim HipLength As Double = udtAccess.Length * 0.45

        ' Front
        gActiveCAD.SetLayer(-1, 100)     ' Define layer Access
        gActiveCAD.SetColor(-1, colUFront)

        'draw the CF
        dpP0.X = 0
        ' The CF line extends SeamAll beyond both ends so that it still reaches past the seam
        ' outline, and it is tagged as the mirror line.
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = TotalLength + udtSetting.SeamAll
        DrawCF(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        'Draw the foldline
        dpP0.X = 0
        ' The top edge is tagged with a copy count of 1 in its extended data.
        dpP0.Y = TotalLength
        dpP1.X = WaistLength / 2
        dpP1.Y = TotalLength
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 1)

        'Draw the waistline raw edge
        dpP0.X = WaistLength / 2
        dpP0.Y = TotalLength
        dpP1.X = WaistLength / 2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = WaistLength / 2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        Y = 0

        ' Fold lines run across the section every 3 units starting at 1.5; with 4 pleats they sit
        ' at 1.5, 4.5, 7.5 and 10.5, all below the top at 14, each with a circle 0.5 in from the
        ' right edge and a label just above.
        For i = 0 To NumPleats - 1
            dpP0.X = 0
            dpP0.Y = 1.5 + Y
            dpP1.X = WaistLength / 2
            dpP1.Y = dpP0.Y
            AddLineBP(dpP0, dpP1)
            dpP2.X = WaistLength / 2 - 0.5
            dpP2.Y = dpP0.Y
            SmallCircleMarking(dpP2)        'Add a circle marking

            dpP0.X = WaistLength / 3
            dpP0.Y = dpP1.Y + 0.125
            gsPieceName = "Foldline"
            DrawSingleText(dpP0, 100)
            Y = Y + 3
        Next i

        Y = 0

        ' Short 0.5 ticks on the right edge sit 2 above each fold line (3.5, 6.5, ...), each
        ' ending at a circle marking.
        For i = 0 To NumPleats - 1
            dpP0.X = WaistLength / 2
            dpP0.Y = 3.5 + Y
            dpP1.X = WaistLength / 2 - 0.5
            dpP1.Y = dpP0.Y
            AddLineBP(dpP0, dpP1)
            dpP2.X = WaistLength / 2 - 0.5
            dpP2.Y = dpP0.Y
            SmallCircleMarking(dpP2)        'Add a circle marking

            Y = Y + 3
        Next i

        ' Add grainline
        dpP0.X = WaistLength / 4
        dpP0.Y = TotalLength - 0.5
        dpP1.X = WaistLength / 4
        dpP1.Y = 0.5
        DrawGrainline(dpP0, dpP1)

        dpP1.X = WaistLength / 2
        dpP1.Y = 0.5
        FilledRectangleMarking(dpP1)

        dpP0.X = 2
        dpP0.Y = TotalLength / 2
        gsPieceName = "Cummerbund Pleated Section"
        DrawStyleText(dpP0, 100)
        'Lettering for FoldLine
        dpP0.X = 0.25
        dpP0.Y = TotalLength / 2
        DrawFoldlineText(dpP0)
        'Lettering for CF
        dpP0.X = 0.25
        dpP0.Y = TotalLength / 3
        DrawCFText(dpP0)

        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, False)
        ' ************************************************************************************
        ' *    Next is the side panel of the cummerbund
        ' ************************************************************************************
        ' Center Pleated
        gActiveCAD.SetLayer(-1, 101)      ' Define layer Access
        gActiveCAD.SetColor(-1, colUCFront)
        ' The side panel is full Width at x = 0 and tapers through two arcs to a 1.5-tall end at x
        ' = HipLength/2; with HipLength 18 and Width 4 the narrow end spans y = 1.25 to 2.75 at x
        ' = 9.
        dpP0.X = HipLength / 2
        dpP0.Y = udtAccess.Width / 2 + 0.75
        dpP1.X = HipLength / 2
        dpP1.Y = udtAccess.Width / 2 - 0.75
        AddLineBP(dpP0, dpP1)
        dpP0.X = HipLength / 2
        dpP0.Y = (udtAccess.Width / 2 - 0.75) + 0.5
        XMarking(dpP0)

        ' Draw the Bend
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Width
        AddLineBP(dpP0, dpP1)
        dpP1.X = 0
        dpP1.Y = 0.5
        FilledRectangleMarking(dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0.25
        dpP1.Y = 0
        dpP2.X = HipLength / 2
        dpP2.Y = (udtAccess.Width / 2 - 0.75)
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = 0
        dpP0.Y = udtAccess.Width
        dpP1.X = 0.25
        dpP1.Y = udtAccess.Width
        dpP2.X = HipLength / 2
        dpP2.Y = (udtAccess.Width / 2 + 0.75)
        AddArcBP(dpP0, dpP1, dpP2)

        ' Add grainline
        dpP0.X = 1
        dpP0.Y = udtAccess.Width - 0.5
        dpP1.X = 1
        dpP1.Y = 0.5
        DrawGrainline(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, False)

        dpP0.X = 2
        dpP0.Y = udtAccess.Width / 2
        gsPieceName = "Side Panel"
        DrawText(dpP0, 101)

        ' The side panel is placed 5 units to the right of its own narrow end.
        dpP0.X = HipLength / 2 + 5
        dpP0.Y = 0
        SeparatePieces(101, dpP0)
        ' ************************************************************************************
        ' *    Cummerbund Facing
        ' ************************************************************************************
        gActiveCAD.SetLayer(-1, 102)   ' Define layer Access
        gActiveCAD.SetColor(-1, colUSFront)

        ' The facing repeats the side panel's taper on the right and adds a rectangle reaching
        ' left to x = -WaistLength/2, so it covers both the front half and the side panel.
        dpP0.X = HipLength / 2
        dpP0.Y = udtAccess.Width / 2 + 0.75
        dpP1.X = HipLength / 2
        dpP1.Y = udtAccess.Width / 2 - 0.75
        AddLineBP(dpP0, dpP1)

        ' draw inidcation of CF
        dpP0.X = -(WaistLength / 2)
        ' As on the front, the CF on the facing's left edge extends SeamAll past both ends and is
        ' tagged as a mirror line.
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = -(WaistLength / 2)
        dpP1.Y = udtAccess.Width + udtSetting.SeamAll
        DrawCF(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        dpP0.X = -(WaistLength / 2)
        dpP0.Y = udtAccess.Width
        dpP1.X = 0
        dpP1.Y = udtAccess.Width
        AddLineBP(dpP0, dpP1)
        dpP0.X = -(WaistLength / 2)
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0.25
        dpP1.Y = 0
        dpP2.X = HipLength / 2
        dpP2.Y = (udtAccess.Width / 2 - 0.75)
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = 0
        dpP0.Y = udtAccess.Width
        dpP1.X = 0.25
        dpP1.Y = udtAccess.Width
        dpP2.X = HipLength / 2
        dpP2.Y = (udtAccess.Width / 2 + 0.75)
        AddArcBP(dpP0, dpP1, dpP2)
        '  Add Grainline
        dpP0.X = -((WaistLength / 2) - 1)
        dpP0.Y = udtAccess.Width - 0.5
        dpP1.X = -((WaistLength / 2) - 1)
        dpP1.Y = 0.5
        DrawGrainline(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, False)

        dpP0.X = -((WaistLength / 2) - 3)
        dpP0.Y = udtAccess.Width / 2
        gsPieceName = "Cummerbund Facing"
        DrawText(dpP0, 102)
        'Lettering for FoldLine
        dpP0.X = -((WaistLength / 2) - 0.25)
        dpP0.Y = udtAccess.Width / 2
        DrawFoldlineText(dpP0)
        'Lettering for CF
        dpP0.X = -((WaistLength / 2) - 0.25)
        dpP0.Y = 0.5
        DrawCFText(dpP0)


        dpP0.X = HipLength / 2 + 2
        dpP0.Y = -8
        SeparatePieces(102, dpP0)


        ' ************************************************************************************
        ' *    Cummerbund Tab
        ' ************************************************************************************
        gActiveCAD.SetLayer(-1, 105)        ' Define layer Access
        gActiveCAD.SetColor(-1, colUSBack)

        ' The tab is a fixed 4 by 3 rectangle with X marks 0.5 in from the top and bottom on both
        ' short ends; its first edge is tagged as not to be copied.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 3
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = 3
        dpP1.X = 4
        dpP1.Y = 3
        AddLineBP(dpP0, dpP1)
        dpP0.X = 4
        dpP0.Y = 3
        dpP1.X = 4
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 4
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0.5
        dpP0.Y = 1.5
        dpP1.X = 3.5
        dpP1.Y = 1.5
        DrawGrainline(dpP0, dpP1)
        dpP0.X = 4
        dpP0.Y = 2.5
        XMarking(dpP0)
        dpP0.X = 4
        dpP0.Y = 0.5
        XMarking(dpP0)
        dpP0.X = 0
        dpP0.Y = 2.5
        XMarking(dpP0)
        dpP0.X = 0
        dpP0.Y = 0.5
        XMarking(dpP0)

        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, False)

        dpP0.X = 1.5
        dpP0.Y = 1.5
        gsPieceName = "Cummerbund Tab"
        DrawText(dpP0, 105)

        dpP0.X = HipLength / 2 + 5
        dpP0.Y = 15
        SeparatePieces(105, dpP0)

        ' ************************************************************************************
        ' *    Cummerbund Belt
        ' ************************************************************************************
        gActiveCAD.SetLayer(-1, 104)       ' Define layer Access
        gActiveCAD.SetColor(-1, colUBack)

        ' The belt uses the same layout as the tab but is 10 long.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 3
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = 3
        dpP1.X = 10
        dpP1.Y = 3
        AddLineBP(dpP0, dpP1)
        dpP0.X = 10
        dpP0.Y = 3
        dpP1.X = 10
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 10
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 2
        dpP0.Y = 1.5
        dpP1.X = 8
        dpP1.Y = 1.5
        DrawGrainline(dpP0, dpP1)
        dpP0.X = 10
        dpP0.Y = 2.5
        XMarking(dpP0)
        dpP0.X = 10
        dpP0.Y = 0.5
        XMarking(dpP0)
        dpP0.X = 0
        dpP0.Y = 2.5
        XMarking(dpP0)
        dpP0.X = 0
        dpP0.Y = 0.5
        XMarking(dpP0)
        dpP0.X = 1.5
        dpP0.Y = 1.5
        gsPieceName = "Cummerbund Belt"
        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, False)

        dpP0.X = HipLength / 2 + 5
        dpP0.Y = 8
        SeparatePieces(104, dpP0)
    End Sub 'Cummerbund

    ''' <summary>
    ''' Garment bag: a lower rectangle on layer 100, a triangular upper piece on layer 104, and top
    ''' and side gusset strips on layers 101 and 102, Depth wide.
    ''' </summary>
    Friend Sub GarmentBag()


        gActiveCAD.SetLayer(-1, 100)     ' Define layer Access
        gActiveCAD.SetColor(-1, colUFront)

        ' The lower piece is Width/2 by Height-4 and starts with its top edge, which is then
        ' tagged with a copy count of 3.
        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Height - 4
        dpP1.X = 0
        dpP1.Y = udtAccess.Height - 4
        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        LegLength = LINELENGTH(dpP0, dpP1)
        '*****
        dpP0.X = 0
        dpP0.Y = udtAccess.Height - 4
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2
        dpP0.Y = 0
        dpP1.X = udtAccess.Width / 2
        dpP1.Y = udtAccess.Height - 4
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Width / 2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, False)

        dpP0.X = udtAccess.Width / 4
        dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Garment Bag Lower Front and Back"
        DrawStyleText(dpP0, 100)

        gActiveCAD.SetLayer(-1, 104)         ' Define layer Access
        gActiveCAD.SetColor(-1, colUBack)

        ' The upper piece is a triangle whose slanted edge runs from (Width/2, Height) down to (0,
        ' Height-4), closed by the CF and the fold line drawn next.
        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Height

        dpP1.X = 0
        dpP1.Y = udtAccess.Height - 4
        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 1)

        ' LegLength is recomputed as the slanted edge length, which replaces the value stored from
        ' the lower piece; Width 24 gives the square root of 144 + 16, about 12.65.
        LegLength = LINELENGTH(dpP0, dpP1)
        'back facing
        'draw the CF
        dpP0.X = udtAccess.Width / 2
        ' The CF runs up the triangle's right edge, extended by SeamAll at both ends, and is
        ' tagged as a mirror line.
        dpP0.Y = udtAccess.Height - 4 - udtSetting.SeamAll
        dpP1.X = udtAccess.Width / 2
        dpP1.Y = udtAccess.Height + udtSetting.SeamAll
        DrawCF(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        'Draw the foldline
        dpP0.X = 0
        dpP0.Y = udtAccess.Height - 4
        dpP1.X = udtAccess.Width / 2
        dpP1.Y = udtAccess.Height - 4
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True) ' Add Seams

        dpP0.X = udtAccess.Width / 4
        dpP0.Y = udtAccess.Height - 3
        gsPieceName = "Garment Bag Upper Front and Back"
        DrawText(dpP0, 104)

        gActiveCAD.SetLayer(-1, 101)      ' Define layer Access
        gActiveCAD.SetColor(-1, colUCFront)

        '******
        dpP0.X = udtAccess.Depth
        ' The top strip's length is LegLength minus 2, which ties it to the slanted edge it is
        ' sewn along.
        dpP0.Y = LegLength - 2
        dpP1.X = 0
        dpP1.Y = LegLength - 2
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = LegLength - 2
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Depth
        dpP0.Y = 0
        dpP1.X = udtAccess.Depth
        dpP1.Y = LegLength - 2
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Depth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, False)

        dpP0.X = 1
        dpP0.Y = LegLength - 4
        gsPieceName = "Garment Bag Top"
        DrawText(dpP0, 101)

        gActiveCAD.SetLayer(-1, 102)      ' Define layer Access
        gActiveCAD.SetColor(-1, colUSFront)

        '******


        dpP0.X = udtAccess.Depth
        ' The side strip is Depth by Height-2.
        dpP0.Y = udtAccess.Height - 4 + 2
        dpP1.X = 0
        dpP1.Y = udtAccess.Height - 4 + 2
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = udtAccess.Height - 4 + 2
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Depth
        dpP0.Y = 0
        dpP1.X = udtAccess.Depth
        dpP1.Y = udtAccess.Height - 4 + 2
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Depth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, False)

        dpP0.X = 1
        dpP0.Y = LegLength - 4
        gsPieceName = "Garment Bag Side"
        DrawText(dpP0, 102)

        'Separate Pieces 
        dpP0.X = 0
        ' The upper piece is shifted up by 3, and the two strips are placed to the right at 0.75
        ' and 1.1 times Width.
        dpP0.Y = 3
        SeparatePieces(104, dpP0)

        dpP0.X = udtAccess.Width * 0.75
        dpP0.Y = 0
        SeparatePieces(101, dpP0)


        dpP0.X = udtAccess.Width * 1.1
        dpP0.Y = 0
        SeparatePieces(102, dpP0)
    End Sub 'GarmentBag

    ''' <summary>
    ''' Bottle carrier: a body rectangle with a closing tab on layer 100, a round bottom on layer
    ''' 104 and a strap on layer 143.
    ''' </summary>
    Friend Sub BottleCarrier()
        Dim Width, Length As Double
        Width = 0

        ' Top
        gActiveCAD.SetLayer(-1, 100)     ' Define layer Access
        gActiveCAD.SetColor(-1, colUFront)

        ' Width is the diameter of a circle whose circumference is Circum; Circum 10 gives about
        ' 3.18, and the body's length equals Circum so it wraps once around the bottom.
        Width = udtAccess.Circum / 3.14159265358979
        Length = udtAccess.Circum

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = Length
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        CircleMarking(dpP0)        ' add circle marking
        CircleMarking(dpP1)        ' add circle marking

        dpP0.X = 0
        dpP0.Y = Length
        dpP1.X = udtAccess.Height
        dpP1.Y = Length
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Height
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Closing Tab
        dpP0.X = udtAccess.Height
        dpP0.Y = Length
        ' The closing tab adds 4 units beyond Height, with markings down its centre line at
        ' Height+2.
        dpP1.X = udtAccess.Height + 4
        dpP1.Y = Length
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Height + 4
        dpP0.Y = Length
        dpP1.X = udtAccess.Height + 4
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Height + 2
        dpP0.Y = Length
        dpP1.X = udtAccess.Height + 2
        dpP1.Y = 0
        DrawMarkings(dpP0, dpP1)

        dpP0.X = udtAccess.Height + 4
        dpP0.Y = 0
        dpP1.X = udtAccess.Height
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 3
        dpP0.Y = 2
        gsPieceName = "Bottle Carrier"
        DrawStyleText(dpP0, 100)

        ' bottom
        gActiveCAD.SetLayer(-1, 104)         ' Define layer Access
        gActiveCAD.SetColor(-1, colUBack)

        ' The bottom circle is centred at (-Width, 0) with radius Width/2, so its circumference
        ' matches the body length Circum.
        dpP0.X = -Width
        dpP0.Y = 0
        dpP1.X = -Width
        dpP1.Y = Width / 2
        AddCircleBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        CircleMarking(dpP1)        ' add circle marking

        ' As with the sun hat crown, the bottom's seam is drawn as a larger concentric circle in
        ' the seam colour rather than through AddSeams.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = -Width
            dpP0.Y = 0
            dpP1.X = -Width
            dpP1.Y = Width / 2 + udtSetting.SeamAll
            AddCircleBP(dpP0, dpP1)
            bReturnVal = gActiveCAD.Last(glEHandle0)	' add the circle to the active circle
            gActiveCAD.SetColor(glEHandle0, colSeams)   ' change the color fo the inside circle to gray 
        End If

        dpP0.X = -(Width + 1)
        dpP0.Y = 0
        gsPieceName = "Bottle Carrier Bottom"
        DrawText(dpP0, 104)

        ' Create Straps
        gActiveCAD.SetLayer(-1, 143)        ' Define layer Access
        gActiveCAD.SetColor(-1, colStraps)

        ' The strap is a 2-wide rectangle from y = -1 to -3, running Height+5 long.
        dpP0.X = 0
        dpP0.Y = -1
        dpP1.X = 0
        dpP1.Y = -3
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = -1
        dpP1.X = udtAccess.Height + 5
        dpP1.Y = -1
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Height + 5
        dpP0.Y = -1
        dpP1.X = udtAccess.Height + 5
        dpP1.Y = -3
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Height + 5
        dpP0.Y = -3
        dpP1.X = 0
        dpP1.Y = -3
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Height / 2
        dpP0.Y = -1.5
        gsPieceName = "Strap"
        DrawText(dpP0, 143)

        ' Seams are added for the body and strap only; the bottom circle gets its seam line from
        ' the block above.
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, False)
        If udtSetting.SeamAll > 0 Then AddSeams(143, colStraps, False)

        'Separate Pieces 
        dpP0.X = 0
        dpP0.Y = -3
        SeparatePieces(143, dpP0)


    End Sub 'BottleCarrier

    ''' <summary>
    ''' Locker caddy: a Width by Height back panel on layer 100 and two pockets of the same width on
    ''' layers 104 and 102.
    ''' </summary>
    Friend Sub LockerCaddy()
        ' Top
        gActiveCAD.SetLayer(-1, 100)     ' Define layer Access
        gActiveCAD.SetColor(-1, colUFront)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Width
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Width
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 3
        dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Locker Caddy"
        DrawStyleText(dpP0, 100)

        ' Front Pocket
        gActiveCAD.SetLayer(-1, 104)      ' Define layer Access
        gActiveCAD.SetColor(-1, colUBack)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        ' The front pocket is 33 percent of Height tall; Height 30 gives 9.9.
        dpP1.Y = udtAccess.Height * 0.33
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = udtAccess.Height * 0.33
        dpP1.X = udtAccess.Width
        dpP1.Y = udtAccess.Height * 0.33
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Height * 0.33
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Width
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 3
        dpP0.Y = ((udtAccess.Height) * 0.33) - 2
        gsPieceName = "Locker Caddy Pocket"
        DrawText(dpP0, 104)

        ' Back Pocket
        gActiveCAD.SetLayer(-1, 102)      ' Define layer Access
        gActiveCAD.SetColor(-1, colUSFront)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        ' The second pocket is a third of the remaining 67 percent, less 0.5; Height 30 gives 6.2,
        ' and it is tagged with a copy count of 2.
        dpP1.Y = ((udtAccess.Height * 0.67) / 3) - 0.5
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 2)

        dpP0.X = 0
        dpP0.Y = ((udtAccess.Height * 0.67) / 3) - 0.5
        dpP1.X = udtAccess.Width
        dpP1.Y = ((udtAccess.Height * 0.67) / 3) - 0.5
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Width
        dpP0.Y = ((udtAccess.Height * 0.67) / 3) - 0.5
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Width
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 3
        dpP0.Y = ((udtAccess.Height * 0.67) / 3) - 2
        gsPieceName = "Locker Caddy Pocket"
        DrawText(dpP0, 102)

        'Separate Pieces
        dpP0.X = udtAccess.Width + 2
        dpP0.Y = 0
        SeparatePieces(104, dpP0)

        dpP0.X = udtAccess.Width + 2
        dpP0.Y = (udtAccess.Height * 0.33) + 3
        SeparatePieces(102, dpP0)

        ' Here seams are added after the pieces have been separated rather than before.
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, False)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, False)
        If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, False)
    End Sub 'LockerCaddy

    ''' <summary>
    ''' Ruffle tie: a ruffle strip on layer 100 and tie ends on layer 101, both with a CB mirror
    ''' line on their left edge.
    ''' </summary>
    Friend Sub RuffleTie()
        ' Ruffle
        dNeckLength = udtAccess.Circum / 2
        gActiveCAD.SetLayer(-1, 100)       ' Define layer Access
        gActiveCAD.SetColor(-1, colUFront)

        ' The ruffle is three base lengths long (24 for Circum 16) and twice Width tall.
        dpP0.X = dNeckLength * 3
        dpP0.Y = 0
        dpP1.X = dNeckLength * 3
        dpP1.Y = udtAccess.Width * 2
        AddLineBP(dpP0, dpP1)

        CircleMarking(dpP0)         ' Circle
        CircleMarking(dpP1)         ' Circle

        dpP0.X = 0
        ' The CB extends SeamAll past both ends and is tagged as a mirror line.
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = udtAccess.Width * 2 + udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = udtAccess.Width * 2
        dpP1.X = dNeckLength * 3
        dpP1.Y = udtAccess.Width * 2
        AddLineBP(dpP0, dpP1)
        ' Each long edge gets a rectangle marking at its midpoint, which is found after that edge
        ' is drawn.
        LocateMid(dpP0, dpP1, P10)          ' Locate mid point of the line for marking
        RectangleMarking(P10)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dNeckLength * 3
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)          ' Locate mid point of the line for marking
        RectangleMarking(P10)

        dpP0.X = dNeckLength
        dpP0.Y = udtAccess.Width
        gsPieceName = "Ruffle Tie - Ruffle"
        DrawText(dpP0, 100)

        ' Ruffle Tie
        gActiveCAD.SetLayer(-1, 101)      ' Define layer Access
        gActiveCAD.SetColor(-1, colUCFront)


        ' The tie ends are the base length plus 15 long and 2 tall; Circum 16 gives 23.
        dpP0.X = dNeckLength + 15
        dpP0.Y = 0
        dpP1.X = dNeckLength + 15
        dpP1.Y = 2

        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = 2 + udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = 2
        dpP1.X = dNeckLength + 15
        dpP1.Y = 2
        AddLineBP(dpP0, dpP1)
        ' Along each long edge a circle marks one base length from the CB (8 for Circum 16) and a
        ' rectangle marks half that (4).
        Locate(dpP0, dpP1, dNeckLength, P10)
        CircleMarking(P10)
        Locate(dpP0, dpP1, dNeckLength / 2, P10)
        RectangleMarking(P10)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dNeckLength + 15
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, dNeckLength, P10)
        CircleMarking(P10)
        Locate(dpP0, dpP1, dNeckLength / 2, P10)
        RectangleMarking(P10)

        dpP0.X = (dNeckLength + 15) / 2
        dpP0.Y = 1
        gsPieceName = "Ruffle Tie - Tie Ends"
        DrawText(dpP0, 101)

        ' Add Seams
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, True)

        'Separate Pieces 
        dpP0.X = 0
        ' The tie ends are moved below the ruffle by Width+3.
        dpP0.Y = -(udtAccess.Width + 3)
        SeparatePieces(101, dpP0)
    End Sub 'RuffleTie

    ''' <summary>
    ''' The caller must set gsPieceName before the call, because it becomes the label text.
    ''' </summary>
    Friend Sub GeneralFacing(ByVal bAddSeams As Boolean, ByVal CopyPattern As Boolean)
        ' Constructs a basic rectangle size for a facing
        ' User passes in length (down the fold) and width (across) which are stored in
        ' the global variables gdFacingLength and gdFacingWidth.  There is no return from
        ' this subroutine and it only affects the current pattern.

        Dim Length, Width As Double
        Length = 0
        Width = 0

        gActiveCAD.SetLayer(-1, 129)      ' Define layer Access
        gActiveCAD.SetColor(-1, colFacingFront)


        ' The sizes come from the globals gdFacingLength and gdFacingWidth, and the rectangle is
        ' drawn with its corner at the origin.
        Length = gdFacingLength
        Width = gdFacingWidth

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = Length
        AddLineBP(dpP0, dpP1)
        ' When CopyPattern is False, the first edge drawn is tagged as not to be copied; when it
        ' is True, the edge is left untagged.
        If Not CopyPattern Then
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetDoNotCopyXData(glEHandle0)
        End If
        dpP0.X = 0
        dpP0.Y = Length
        dpP1.X = Width
        dpP1.Y = Length
        AddLineBP(dpP0, dpP1)
        dpP0.X = Width
        dpP0.Y = Length
        dpP1.X = Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.5
        dpP0.Y = 0.5

        ' The label is plain text placed 0.5 in from the corner.
        AddTextBP(dpP0, gsPieceName)

        ' Seams need both a positive SeamAll and bAddSeams set to True.
        If udtSetting.SeamAll > 0 And bAddSeams Then AddSeams(129, colFacingFront, False)
    End Sub


End Module
