' Builds pattern pieces (six pads and two hip-roll shapes) as CAD geometry from the Circum and
' Width values in udtAccess and the seam settings in udtSetting. Each routine selects a layer and
' colour on gActiveCAD, computes outline points, draws them with AddLineBP and AddArcBP, sets
' gsPieceName and calls DrawStyleText, and calls AddSeams only when SeamAll is positive. The
' routines are independent, but they share the module-level scratch points and length fields. Each
' routine assigns those fields before reading them, so nothing carries over from one call to the
' next.
Option Strict Off
Option Explicit On
Module modPads
    ''' <summary>
    ''' Scratch points reused as arc middle points and text or marking anchors; every routine
    ''' overwrites them freely.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    ''' <summary>
    ''' Shared outline points; Pad5 hides P0 to P3 with locals, so it leaves these untouched.
    ''' </summary>
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private P4 As Point2d
    Private P5 As Point2d
    ''' <summary>
    ''' Written only by Pad3 and Pad4 while they balance the edge length.
    ''' </summary>
    Private dLegLength As Double = 0
    Private dArcLength As Double = 0
    Private dLineLength As Double = 0


    Friend Sub Pad1()
        '----------
        'PURPOSE: Draws pad1
        '  INPUT: None
        ' OUTPUT: None
        '----------

        Dim pOrigin As Point2d
        Dim P6 As Point2d
        Dim P7 As Point2d
        Dim P8 As Point2d

        ' Pad1 to Pad6 all use the PATTERN layer and colLFront, except Pad1A.
        gActiveCAD.SetLayer(-1, LayerNum.PATTERN)
        gActiveCAD.SetColor(-1, colLFront)
        pOrigin.X = 0.0#
        pOrigin.Y = 0.0#
        ' P8 sits Width straight below the origin, and the origin-to-P8 segment is what
        ' DrawMarkings and the seam extensions mark.
        P8.X = 0.0#
        P8.Y = -udtAccess.Width
        ' This is only a seed: LocatePtArc below receives P7 and writes its result back into P7.
        ' Pad2 and Pad6 seed it differently, which is what makes their outlines differ.
        P7.X = -(udtAccess.Width * 3.0#)
        P7.Y = (udtAccess.Circum / 2.0#)
        ' dpP0 is the middle point of the top arc and must keep this value through the LocatePtArc
        ' call that finds P0.
        dpP0.X = -0.25
        dpP0.Y = 0.0#
        LocatePtArc(pOrigin, dpP0, P7, udtAccess.Circum / 2.0#, P7)
        AddArcBP(P7, dpP0, pOrigin)
        ' P0 is first placed 0.25 along the top arc, then replaced by LinePt using gdRAngle, and
        ' P6 lies 0.75 Width along P7 to P0; with Width 4 that is 3.
        LocatePtArc(P7, dpP0, pOrigin, 0.25, P0)
        LinePt(P7, P0, 0.25, -gdRAngle, P0)
        Locate(P7, P0, udtAccess.Width * 0.75, P6)
        ' dpP0 must be moved to P8's height before P6 is refined, because both that call and the
        ' lower arc use it as their middle point.
        dpP0.X = -0.25
        dpP0.Y = P8.Y
        LocatePtArc(P6, dpP0, P8, 1.0#, P6)
        AddLineBP(P7, P6)
        AddArcBP(P8, dpP0, P6)

        'marking
        DrawMarkings(pOrigin, P8)

        'seams
        If udtSetting.SeamAll > 0.0# Then
            ' With SeamAll 0.5, the extra marks run from (0,0) to (0,0.5) and from (0,-Width) to
            ' (0,-Width-0.5).
            dpP0.X = pOrigin.X
            dpP0.Y = pOrigin.Y + udtSetting.SeamAll
            DrawMarkings(pOrigin, dpP0)

            dpP0.X = P8.X
            dpP0.Y = P8.Y - udtSetting.SeamAll
            DrawMarkings(P8, dpP0)

            dpP0.X = -0.25
            ' The fold text is placed by CollarWidth, not by any udtAccess value; CollarWidth 3
            ' puts it at Y -1.5.
            dpP0.Y = pOrigin.Y - (udtSetting.CollarWidth / 2.0)
            DrawPlaceOnFoldText(dpP0, gdRAngle)
        End If

        dpP0.X = -3.0#
        dpP0.Y = pOrigin.Y - 0.5
        ' gsPieceName is set before DrawStyleText and AddSeams are called.
        gsPieceName = "Pad 1"
        DrawStyleText(dpP0, LayerNum.PATTERN)
        If udtSetting.SeamAll > 0.0# Then
            AddSeams(LayerNum.PATTERN, colLFront, True)
        End If

    End Sub
    Friend Sub Pad1A()
        '----------
        'PURPOSE: Draws hip roll
        '  INPUT: None
        ' OUTPUT: None
        '----------

        gActiveCAD.SetLayer(-1, 113)
        gActiveCAD.SetColor(-1, colLSBack)

        ' Circum over 2π; Circum 31.4159 gives diameter 5.
        Dim diameter As Double = CDbl(udtAccess.Circum) / (2.0# * 3.14159265358979)
        ' CInt rounds to the nearest integer with ties to even, so Width 2.5 becomes 2 and 3.5
        ' becomes 4; every coordinate below uses this rounded value.
        Dim width As Double = CInt(udtAccess.Width)

        'lower arc
        dpP0.X = -diameter
        dpP0.Y = width
        dpP1.X = 0.0
        dpP1.Y = width - diameter
        dpP2.X = (diameter)
        dpP2.Y = width
        AddArcBP(dpP0, dpP1, dpP2)

        'side lines
        dpP0.X = -(diameter)
        dpP0.Y = width
        dpP1.X = -(diameter + width)
        dpP1.Y = (width)
        AddLineBP(dpP0, dpP1)

        dpP0.X = (diameter)
        dpP0.Y = (width)
        dpP1.X = (diameter + width)
        dpP1.Y = width
        AddLineBP(dpP0, dpP1)

        'upper arc
        dpP0.X = -(diameter + width)
        dpP0.Y = width
        dpP1.X = 0.0#
        dpP1.Y = -diameter
        dpP2.X = (width + diameter)
        dpP2.Y = width
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -(diameter + width - 1.0#)
        dpP0.Y = (width - 1.0#)
        gsPieceName = "Hip Roll"
        DrawStyleText(dpP0, 113)

        'seams
        If udtSetting.SeamAll > 0.0# Then
            AddSeams(113, colLSBack, True)
        End If


        'piece seperation
        dpP0.X = 0.0#
        dpP0.Y = 20.0#
        SeparatePieces(113, dpP0)
    End Sub
    Friend Sub Pad2()
        '----------
        'PURPOSE: Draws pad2
        '  INPUT: None
        ' OUTPUT: None
        '----------

        Dim pOrigin As Point2d
        Dim P6 As Point2d
        Dim P7 As Point2d
        Dim P8 As Point2d

        gActiveCAD.SetLayer(-1, LayerNum.PATTERN)
        gActiveCAD.SetColor(-1, colLFront)
        pOrigin.X = 0.0#
        pOrigin.Y = 0.0#
        P8.X = 0.0#
        P8.Y = -udtAccess.Width
        ' Pad6 repeats this routine except for a seed Y of 0.25 and a fold-text X of -0.125.
        P7.X = -(udtAccess.Circum / 2.0#)
        P7.Y = 1.0#
        dpP0.X = -0.25
        dpP0.Y = 0.0#
        LocatePtArc(pOrigin, dpP0, P7, udtAccess.Circum / 2.0#, P7)
        AddArcBP(P7, dpP0, pOrigin)
        LocatePtArc(P7, dpP0, pOrigin, 0.25, P0)
        LinePt(P7, P0, 0.25, -gdRAngle, P0)
        ' P6 lies a full Width along P7 to P0, and P1 is then located from P6 toward P7 by half
        ' Width, ending the straight side.
        Locate(P7, P0, udtAccess.Width, P6)
        Locate(P6, P7, udtAccess.Width / 2.0#, P1)
        AddLineBP(P7, P1)
        dpP0.X = -0.25
        dpP0.Y = P8.Y
        ' P0 and P2, taken at Width/2 and 0.25 less, split the lower edge into the arc P8 to P0
        ' and the arc P0 through P2 to P1.
        LocatePtArc(P6, dpP0, P8, udtAccess.Width / 2.0#, P0)
        LocatePtArc(P6, dpP0, P8, udtAccess.Width / 2.0# - 0.25, P2)
        AddArcBP(P8, dpP0, P0)
        AddArcBP(P0, P2, P1)
        'marking
        DrawMarkings(pOrigin, P8)

        'seams
        If udtSetting.SeamAll > 0.0# Then
            dpP0.X = pOrigin.X
            dpP0.Y = pOrigin.Y + udtSetting.SeamAll
            DrawMarkings(pOrigin, dpP0)

            dpP0.X = P8.X
            dpP0.Y = P8.Y - udtSetting.SeamAll
            DrawMarkings(P8, dpP0)

            dpP0.X = -0.25
            dpP0.Y = pOrigin.Y - (udtSetting.CollarWidth / 2.0)
            DrawPlaceOnFoldText(dpP0, gdRAngle)
        End If

        dpP0.X = -3.0#
        dpP0.Y = pOrigin.Y - 0.5
        gsPieceName = "Pad 2"
        DrawStyleText(dpP0, LayerNum.PATTERN)
        If udtSetting.SeamAll > 0.0# Then
            AddSeams(LayerNum.PATTERN, colLFront, True)
        End If

    End Sub
    Friend Sub Pad3()
        '----------
        'PURPOSE: Draws pad3
        '  INPUT: None
        ' OUTPUT: None
        '----------

        Dim pOrigin As Point2d
        Dim P6 As Point2d
        Dim P7 As Point2d
        Dim P8 As Point2d

        gActiveCAD.SetLayer(-1, LayerNum.PATTERN)
        gActiveCAD.SetColor(-1, colLFront)
        pOrigin.X = 0.0#
        pOrigin.Y = 0.0#
        P8.X = 0.0#
        P8.Y = -udtAccess.Width
        ' With Circum 40 (half 20), P0 is (-13.4,0), P6 is (-13.4,6.6), and each leg offset is
        ' 3.3.
        P0.X = -(udtAccess.Circum / 2 * (67 / 100))
        P0.Y = pOrigin.Y
        P6.X = P0.X
        P6.Y = P0.Y + ((udtAccess.Circum / 2) * 0.33)
        dLineLength = (udtAccess.Circum / 2) * 0.33
        ' P2 and P3 lie 3.3 from corner P0 along each leg, and P4 lies 3.05, giving the middle
        ' point of the rounded corner arc P2-P4-P3.
        Locate(P6, P0, (dLineLength / 2), P2)
        Locate(P0, pOrigin, (dLineLength / 2), P3)
        Locate(P0, pOrigin, (dLineLength / 2) - 0.25, P4)
        ' dLineLength is reused to sum the two straight parts; adding the arc gives dLegLength,
        ' the whole traced edge.
        dLineLength = LINELENGTH(pOrigin, P3)
        dLineLength = dLineLength + LINELENGTH(P2, P6)
        dArcLength = LENGTHOFARC(P2, P4, P3)
        dLegLength = dLineLength + dArcLength
        ' P6 slides along the P6-P2 line by the negated gap between half Circum and dLegLength; a
        ' zero gap leaves P6 in place.
        Locate(P6, P2, -((udtAccess.Circum / 2) - dLegLength), P6)
        AddLineBP(pOrigin, P3)
        AddLineBP(P2, P6)
        AddArcBP(P2, P4, P3)
        ' P7 is directly below P3 at P8's height, and P0 is reused as the middle point 0.25 left
        ' of P7 for the closing arc.
        P7.X = P3.X
        P7.Y = P8.Y
        AddLineBP(P8, P7)
        P0.X = P7.X - 0.25
        P0.Y = P7.Y
        AddArcBP(P6, P0, P7)

        DrawMarkings(pOrigin, P8)

        'seams
        If udtSetting.SeamAll > 0.0# Then
            dpP0.X = pOrigin.X
            dpP0.Y = pOrigin.Y + udtSetting.SeamAll
            DrawMarkings(pOrigin, dpP0)

            dpP0.X = P8.X
            dpP0.Y = P8.Y - udtSetting.SeamAll
            DrawMarkings(P8, dpP0)

            dpP0.X = -0.25
            dpP0.Y = pOrigin.Y - (udtSetting.CollarWidth / 2.0)
            DrawPlaceOnFoldText(dpP0, gdRAngle)
        End If

        dpP0.X = -3.0#
        dpP0.Y = pOrigin.Y - 0.5
        gsPieceName = "Pad 3"
        DrawStyleText(dpP0, LayerNum.PATTERN)
        If udtSetting.SeamAll > 0.0# Then
            AddSeams(LayerNum.PATTERN, colLFront, True)
        End If

    End Sub
    Friend Sub Pad4()
        '----------
        'PURPOSE: Draws pad4
        '  INPUT: None
        ' OUTPUT: None
        '----------

        Dim pOrigin As Point2d
        Dim P6 As Point2d
        Dim P7 As Point2d
        Dim P8 As Point2d

        gActiveCAD.SetLayer(-1, LayerNum.PATTERN)
        gActiveCAD.SetColor(-1, colLFront)
        pOrigin.X = 0.0#
        pOrigin.Y = 0.0#
        P8.X = 0.0#
        P8.Y = -udtAccess.Width
        P0.X = -(udtAccess.Circum / 2 * (67 / 100))
        P0.Y = pOrigin.Y
        P6.X = P0.X
        P6.Y = P0.Y + ((udtAccess.Circum / 2) * 0.33)
        dLineLength = (udtAccess.Circum / 2) * 0.33
        Locate(P6, P0, (dLineLength / 2), P2)
        Locate(P0, pOrigin, (dLineLength / 2), P3)
        Locate(P0, pOrigin, (dLineLength / 2) - 0.25, P4)
        ' P6 moves right by one eighth of half Circum, so Circum 40 shifts it 2.5.
        P6.X = P6.X + (udtAccess.Circum / 2) / 8
        ' P5, 0.25 above P2, is the middle point of the upper arc that replaces Pad3's straight
        ' top, and that arc's length is counted in dLineLength.
        P5.X = P2.X
        P5.Y = P2.Y + 0.25
        dLineLength = LINELENGTH(pOrigin, P3)
        dLineLength = dLineLength + LENGTHOFARC(P2, P5, P6)
        dArcLength = LENGTHOFARC(P2, P4, P3)
        dLegLength = dLineLength + dArcLength
        ' The shortfall is passed in negated, so the top end moves in or out depending on which
        ' way the total is off.
        LocatePtArc(P6, P5, P2, -((udtAccess.Circum / 2) - dLegLength), P6)
        ' Drawing waits until P6 has been adjusted.
        AddLineBP(pOrigin, P3)
        AddArcBP(P2, P4, P3)
        AddArcBP(P6, P5, P2)
        P7.X = P3.X
        P7.Y = P8.Y
        AddLineBP(P8, P7)
        P0.X = P7.X - 0.25
        P0.Y = P7.Y
        AddArcBP(P6, P0, P7)

        DrawMarkings(pOrigin, P8)

        'seams
        If udtSetting.SeamAll > 0.0# Then
            dpP0.X = pOrigin.X
            dpP0.Y = pOrigin.Y + udtSetting.SeamAll
            DrawMarkings(pOrigin, dpP0)

            dpP0.X = P8.X
            dpP0.Y = P8.Y - udtSetting.SeamAll
            DrawMarkings(P8, dpP0)

            dpP0.X = -0.25
            dpP0.Y = pOrigin.Y - (udtSetting.CollarWidth / 2.0)
            DrawPlaceOnFoldText(dpP0, gdRAngle)
        End If

        dpP0.X = -3.0#
        dpP0.Y = pOrigin.Y - 0.5
        gsPieceName = "Pad 4"
        DrawStyleText(dpP0, LayerNum.PATTERN)
        If udtSetting.SeamAll > 0.0# Then
            AddSeams(LayerNum.PATTERN, colLFront, True)
        End If

    End Sub
    Friend Sub Pad5()
        '----------
        'PURPOSE: Draws pad5
        '  INPUT: None
        ' OUTPUT: None
        '----------

        gActiveCAD.SetLayer(-1, LayerNum.PATTERN)
        gActiveCAD.SetColor(-1, colLFront)

        Dim diameter As Double = CDbl(udtAccess.Circum) / (2.0# * 3.14159265358979)
        Dim width As Double = CInt(udtAccess.Width)

        ' These locals hide the module's P0 to P3.
        Dim P0 As Point2d
        Dim P1 As Point2d
        Dim P2 As Point2d
        Dim P3 As Point2d

        'arc
        P0.X = -diameter
        P0.Y = width - 0.5
        P1.X = diameter
        P1.Y = width + 0.5

        ' P2 uses the unrounded udtAccess.Width/4: with diameter 5 and Width 4, P2.X is -8 and
        ' P3.X is 9.
        P2.X = -(diameter + width - (udtAccess.Width / 4))
        P2.Y = width - 0.5

        P3.X = (diameter) + width
        P3.Y = width + 0.5

        dpP1.X = 0.0
        dpP1.Y = width - diameter
        AddArcBP(P0, dpP1, P1)

        'side line
        AddLineBP(P0, P2)

        DrawMarkings(P1, P3)
        If udtSetting.SeamAll > 0.0# Then
            'left
            dpP0.X = P1.X - udtSetting.SeamAll
            dpP0.Y = P1.Y
            DrawMarkings(P1, dpP0)
            'right
            dpP0.X = P3.X + udtSetting.SeamAll
            dpP0.Y = P3.Y
            DrawMarkings(P3, dpP0)
        End If

        dpP1.X = 0
        dpP1.Y = -diameter
        AddArcBP(P2, dpP1, P3)

        ' The text sits 2 right of and 2 below P2.
        dpP0.X = P2.X + 2.0#
        dpP0.Y = P2.Y - 2.0#
        gsPieceName = "Pad 5"
        DrawStyleText(dpP0, LayerNum.PATTERN)
        If udtSetting.SeamAll > 0.0# Then
            AddSeams(LayerNum.PATTERN, colLFront, True)
        End If
    End Sub
    Friend Sub Pad6()
        '----------
        'PURPOSE: Draws pad6
        '  INPUT: None
        ' OUTPUT: None
        '----------

        Dim pOrigin As Point2d
        Dim P6 As Point2d
        Dim P7 As Point2d
        Dim P8 As Point2d

        gActiveCAD.SetLayer(-1, LayerNum.PATTERN)
        gActiveCAD.SetColor(-1, colLFront)
        pOrigin.X = 0.0#
        pOrigin.Y = 0.0#
        P8.X = 0.0#
        P8.Y = -udtAccess.Width
        P7.X = -(udtAccess.Circum / 2.0#)
        ' The seed Y is 0.25, where Pad2 uses 1.0.
        P7.Y = 0.25
        dpP0.X = -0.25
        dpP0.Y = 0.0#
        LocatePtArc(pOrigin, dpP0, P7, udtAccess.Circum / 2.0#, P7)
        AddArcBP(P7, dpP0, pOrigin)
        LocatePtArc(P7, dpP0, pOrigin, 0.25, P0)
        LinePt(P7, P0, 0.25, -gdRAngle, P0)
        Locate(P7, P0, udtAccess.Width, P6)
        Locate(P6, P7, udtAccess.Width / 2.0#, P1)
        AddLineBP(P7, P1)
        dpP0.X = -0.25
        dpP0.Y = P8.Y
        LocatePtArc(P6, dpP0, P8, udtAccess.Width / 2.0#, P0)
        LocatePtArc(P6, dpP0, P8, udtAccess.Width / 2.0# - 0.25, P2)
        AddArcBP(P8, dpP0, P0)
        AddArcBP(P0, P2, P1)
        'marking
        DrawMarkings(pOrigin, P8)

        'seams
        If udtSetting.SeamAll > 0.0# Then
            dpP0.X = pOrigin.X
            dpP0.Y = pOrigin.Y + udtSetting.SeamAll
            DrawMarkings(pOrigin, dpP0)

            dpP0.X = P8.X
            dpP0.Y = P8.Y - udtSetting.SeamAll
            DrawMarkings(P8, dpP0)

            ' The fold text sits at -0.125, half Pad2's offset.
            dpP0.X = -0.125
            dpP0.Y = pOrigin.Y - (udtSetting.CollarWidth / 2.0)
            DrawPlaceOnFoldText(dpP0, gdRAngle)
        End If

        dpP0.X = -3.0#
        dpP0.Y = pOrigin.Y - 0.5
        gsPieceName = "Pad 6"
        DrawStyleText(dpP0, LayerNum.PATTERN)
        If udtSetting.SeamAll > 0.0# Then
            AddSeams(LayerNum.PATTERN, colLFront, True)
        End If

    End Sub
    Friend Sub HipRoll()
        Dim P6 As Point2d
        Dim P7 As Point2d

        ' Uses layer 112 and colLBack, unlike Pad1A, which also names its piece Hip Roll but uses
        ' layer 113.
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)
        ' Short vertical ends at x = 0 and x = Circum span y 1 to -1, and P2 and P3 sit mid-length
        ' at ±Width; Circum 40 and Width 5 give (20,5) and (20,-5).
        P0.X = 0.0#
        P0.Y = 1.0#
        P6.X = 0.0#
        P6.Y = -1.0#
        P1.X = udtAccess.Circum
        P1.Y = 1.0#

        P7.X = P1.X
        P7.Y = -1.0#
        P2.X = P1.X / 2
        P2.Y = udtAccess.Width

        P3.X = P2.X
        P3.Y = -(udtAccess.Width)

        ' The markings run along y = 0 for the full Circum.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = P1.X
        dpP1.Y = 0
        DrawMarkings(dpP0, dpP1)

        AddLineBP(P0, P6)
        AddLineBP(P1, P7)

        ' Each of the four arcs starts at P2 or P3, bends through a point 0.25 to that side, and
        ' ends at the matching end point.
        dpP0.X = P2.X - 0.25
        dpP0.Y = P2.Y
        AddArcBP(P2, dpP0, P0)

        dpP0.X = P2.X + 0.25
        dpP0.Y = P2.Y
        AddArcBP(P2, dpP0, P1)

        dpP0.X = P3.X - 0.25
        dpP0.Y = P3.Y
        AddArcBP(P3, dpP0, P6)

        dpP0.X = P3.X + 0.25
        dpP0.Y = P3.Y
        AddArcBP(P3, dpP0, P7)

        ' The label sits 1 below P2.
        dpP0.X = P2.X
        dpP0.Y = P2.Y - 1.0#

        gsPieceName = "Hip Roll"
        DrawStyleText(dpP0, 112)

        'seams
        If udtSetting.SeamAll > 0.0# Then
            AddSeams(112, colLBack, True)
        End If

    End Sub
End Module
