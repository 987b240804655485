' Draws back neckline variants onto the active CAD drawing. Each public routine passes a shape
' name to one drafting routine. DraftBackNeckline sets the layer and colour, fills the extensions
' and the centre back neck point, then does one of two things: it hands edge shapes to
' DraftBackNeckEdge, or it draws the plain neck arc plus an opening on the centre back line. Both
' routines write the module's scratch points and the globals gdBNeckLength and, for openings only,
' gdpCbWaistPt. Two drafts must therefore never interleave, and CBNeckPt must be filled before
' DraftBackNeckEdge runs.
Option Strict Off
Option Explicit On
Imports System.Drawing

''' <summary>
''' Back neckline shapes the pattern screens call by name, drafted in the form of the front ones
''' (CyriLia's modNecklineFrontStyles), from the back neck point to the centre back.
''' </summary>
Module modDraftNecklines
    ' Shared scratch points reused by every draw routine.
    Private dpP0 As New Point2d, dpP1 As New Point2d, dpP2 As New Point2d
    ''' <summary>
    ''' Scratch points shared by both drafting routines. Each case assigns the members it uses
    ''' before reading them, so no value carries meaning from one call to the next.
    ''' </summary>
    Private P0 As New Point2d, P1 As New Point2d, P2 As New Point2d, P3 As New Point2d
    ''' <summary>
    ''' Filled by GetExtensions at the start of every DraftBackNeckline call.
    ''' </summary>
    Private FExtension As Double
    Private BExtension As Double
    ''' <summary>
    ''' Scratch length used by the Laced eyelet loop and by the Scalloped thirds; each of those
    ''' cases recomputes it before use.
    ''' </summary>
    Private LegLength As Double
    ''' <summary>
    ''' Centre back neck point from GetCbNeckPoint. DraftBackNeckline fills it before drawing
    ''' anything, and DraftBackNeckEdge reads it without refreshing it, so that routine depends on
    ''' the fill having happened first.
    ''' </summary>
    Private CBNeckPt As New Point2d

    ''' <summary>
    ''' Each DrawBack wrapper hands its neck point, layer and colour to DraftBackNeckline with a
    ''' fixed shape name. The name must match a Case label there exactly.
    ''' </summary>
    Friend Sub DrawBackBellNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "Bell")
    End Sub

    ''' <summary>
    ''' Cowl is an edge shape: it is routed on to DraftBackNeckEdge and gets no centre back opening.
    ''' </summary>
    Friend Sub DrawBackCowlNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "Cowl")
    End Sub

    Friend Sub DrawBackDoubleDiamondNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "DoubleDiamond")
    End Sub

    Friend Sub DrawBackDoubleKeyholeNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "DoubleKeyhole")
    End Sub

    Friend Sub DrawBackDoublePointedNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "DoublePointed")
    End Sub

    Friend Sub DrawBackDoubleTriangleNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "DoubleTriangle")
    End Sub

    ''' <summary>
    ''' Heart ignores the ButtonWidth and BNeckDepth settings, because DraftBackNeckline fixes its
    ''' opening at 3 below the neck and 6 deep.
    ''' </summary>
    Friend Sub DrawBackHeartNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "Heart")
    End Sub

    Friend Sub DrawBackHexagonNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "Hexagon")
    End Sub

    Friend Sub DrawBackHorseshoeNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "Horseshoe")
    End Sub

    Friend Sub DrawBackInvertedTriangleNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "InvertedTriangle")
    End Sub

    Friend Sub DrawBackKnottedNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "Knotted")
    End Sub

    Friend Sub DrawBackLacedNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "Laced")
    End Sub

    ''' <summary>
    ''' OpenCowl, unlike Cowl, is an opening shape: it keeps the plain neck arc and opens a round
    ''' shape below it on the centre back.
    ''' </summary>
    Friend Sub DrawBackOpenCowlNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "OpenCowl")
    End Sub

    Friend Sub DrawBackOpenScallopedNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "OpenScalloped")
    End Sub

    Friend Sub DrawBackOpenSquareNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "OpenSquare")
    End Sub

    Friend Sub DrawBackOvalNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "Oval")
    End Sub

    Friend Sub DrawBackPetalNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "Petal")
    End Sub

    Friend Sub DrawBackPointedNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "Pointed")
    End Sub

    Friend Sub DrawBackRoundedSquareNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "RoundedSquare")
    End Sub

    Friend Sub DrawBackScallopedNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "Scalloped")
    End Sub

    Friend Sub DrawBackStarNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "Star")
    End Sub

    Friend Sub DrawBackSweetheartNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "Sweetheart")
    End Sub

    Friend Sub DrawBackTeardropNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "Teardrop")
    End Sub

    Friend Sub DrawBackTriangleNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "Triangle")
    End Sub

    Friend Sub DrawBackWideDiamondNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "WideDiamond")
    End Sub

    ''' <summary>
    ''' Named differently from its neighbours but routed the same way, with the shape name WideVee.
    ''' </summary>
    Friend Sub DrawWideVeeBackStyle(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "WideVee")
    End Sub

    ''' <summary>
    ''' Draws the named back neckline from the back neck point to the centre back neck point that
    ''' GetCbNeckPoint gives (where the centre back line of the caller starts), in the form of the
    ''' back diamond and keyhole necklines: the edge shapes (Bell, Cowl, Pointed, Scalloped, Star,
    ''' Sweetheart) reshape the neck edge itself; the others keep the plain neck arc and open a shape
    ''' on the centre back, ButtonWidth + 1 below the neck and BNeckDepth deep, whose bottom is
    ''' stored in gdpCbWaistPt for the back facings. gdBNeckLength gets the neck edge length.
    ''' </summary>
    Private Sub DraftBackNeckline(ByVal BNeckPt As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As Color, ByVal sShape As String)
        Dim dpTop, dpBot, dpMid, dpQ1, dpQ3, dpSide As Point2d
        Dim dDepth, dWidth, dDist As Double
        Dim i As Integer

        ' Layer and colour are set first so every entity drawn afterwards, including those from
        ' DraftBackNeckEdge, lands on iLayerNum in LayerColor.
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        GetExtensions(FExtension, BExtension)
        ' CBNeckPt has to be filled here, before the edge-shape branch, because DraftBackNeckEdge
        ' reads it.
        GetCbNeckPoint(CBNeckPt)

        ' Edge shapes leave through Exit Sub. They skip the opening, the circle markings and the
        ' button extension, and they leave gdpCbWaistPt at whatever an earlier draft stored.
        Select Case sShape
            Case "Bell", "Cowl", "Pointed", "Scalloped", "Star", "Sweetheart"
                DraftBackNeckEdge(BNeckPt, sShape)
                Exit Sub
        End Select

        ' plain neck arc from the centre back to the neck point, as the back keyhole draws it
        dpP1.X = CBNeckPt.X + 0.5
        dpP1.Y = CBNeckPt.Y
        AddArcBP(CBNeckPt, dpP1, BNeckPt)
        ' gdBNeckLength holds only this neck arc; none of the opening's edges below are added to
        ' it.
        gdBNeckLength = LENGTHOFARC(CBNeckPt, dpP1, BNeckPt)

        ' the opening: top ButtonWidth + 1 below the neck (the heart 3 below, as its button
        ' extension expects), BNeckDepth deep (the heart 6)
        dDepth = NonZero(udtSetting.BNeckDepth, 3)
        dpTop.X = CBNeckPt.X
        dpTop.Y = CBNeckPt.Y - (udtSetting.ButtonWidth + 1)
        ' Heart overrides both settings after they are read, so its top is 3 below, its mid 6
        ' below and its bottom 9 below the centre back neck.
        If sShape = "Heart" Then
            dpTop.Y = CBNeckPt.Y - 3
            dDepth = 6
        End If
        dpBot.X = CBNeckPt.X
        dpBot.Y = dpTop.Y - dDepth
        ' Quarter points come from halving twice: first the midpoint of top and bottom, then the
        ' midpoint of each half.
        LocateMid(dpTop, dpBot, dpMid)
        LocateMid(dpTop, dpMid, dpQ1)
        LocateMid(dpMid, dpBot, dpQ3)
        'store Cb waist location for the facings
        gdpCbWaistPt.X = dpBot.X
        gdpCbWaistPt.Y = dpBot.Y

        ' With no back closure, the centre back from the neck to the opening is a plain line;
        ' otherwise DrawCB draws that stretch.
        If udtStyle.BClosure = 0 Then
            AddLineBP(CBNeckPt, dpTop)
        Else
            DrawCB(CBNeckPt, dpTop)
        End If

        ' dWidth is how far the opening reaches out from the centre back
        dWidth = 3 + udtSetting.BNeckWidth
        Select Case sShape
            ' Two stacked diamonds with outer corners dWidth out at the quarter depths. They meet
            ' at dpMid, which gets a circle marking.
            Case "DoubleDiamond"
                P0.X = CBNeckPt.X + dWidth
                P0.Y = dpQ1.Y
                P1.X = P0.X
                P1.Y = dpQ3.Y
                AddLineBP(dpTop, P0)
                AddLineBP(P0, dpMid)
                AddLineBP(dpMid, P1)
                AddLineBP(P1, dpBot)
                CircleMarking(dpMid)
            ' Two round lobes, top to mid and mid to bottom, each bulging to dWidth/2 at its
            ' quarter depth.
            Case "DoubleKeyhole"
                P0.X = CBNeckPt.X + dWidth / 2
                P0.Y = dpQ1.Y
                P1.X = P0.X
                P1.Y = dpQ3.Y
                AddArcBP(dpTop, P0, dpMid)
                AddArcBP(dpMid, P1, dpBot)
                CircleMarking(dpMid)
            ' Outer corners sit dWidth out at the quarter depths, with an inward point at half
            ' width at mid depth, so the side edge is notched.
            Case "DoublePointed"
                P0.X = CBNeckPt.X + dWidth
                P0.Y = dpQ1.Y
                P1.X = CBNeckPt.X + dWidth / 2
                P1.Y = dpMid.Y
                P2.X = P0.X
                P2.Y = dpQ3.Y
                AddLineBP(dpTop, P0)
                AddLineBP(P0, P1)
                AddLineBP(P1, P2)
                AddLineBP(P2, dpBot)
            ' Two triangles, each with a flat upper edge running from the centre back out to
            ' dWidth (at dpTop and at dpMid) and a slope back to the centre back.
            Case "DoubleTriangle"
                P0.X = CBNeckPt.X + dWidth
                P0.Y = dpTop.Y
                P1.X = P0.X
                P1.Y = dpMid.Y
                AddLineBP(dpTop, P0)
                AddLineBP(P0, dpMid)
                AddLineBP(dpMid, P1)
                AddLineBP(P1, dpBot)
            Case "Heart"
                ' the lobe sits 3 out at mid depth, as the front heart
                P1.X = CBNeckPt.X + 0.25
                P1.Y = dpTop.Y + 0.25
                P2.X = CBNeckPt.X + 3
                P2.Y = dpMid.Y
                AddArcBP(dpTop, P1, P2)
                AddLineBP(dpBot, P2)
            Case "Hexagon"
                P0.X = CBNeckPt.X + dWidth / 2
                P0.Y = dpTop.Y
                P1.X = CBNeckPt.X + dWidth
                P1.Y = dpMid.Y
                P2.X = P0.X
                P2.Y = dpBot.Y
                AddLineBP(dpTop, P0)
                AddLineBP(P0, P1)
                AddLineBP(P1, P2)
                AddLineBP(P2, dpBot)
            Case "Horseshoe"
                ' straight sides and a round bottom
                dWidth = dDepth / 2
                P0.X = CBNeckPt.X + dWidth
                P0.Y = dpTop.Y
                P1.X = P0.X
                P1.Y = dpBot.Y + dWidth
                ' P2 is the 45-degree point (0.7071 is cos 45) of the quarter circle of radius
                ' dWidth centred on the centre back at P1's height. That circle passes through
                ' both P1 and dpBot.
                P2.X = CBNeckPt.X + dWidth * 0.7071
                P2.Y = P1.Y - dWidth * 0.7071
                AddLineBP(dpTop, P0)
                AddLineBP(P0, P1)
                AddArcBP(P1, P2, dpBot)
            Case "InvertedTriangle"
                ' Wide at the top: the flat top edge reaches dWidth out and the side slopes back
                ' in to dpBot.
                P1.X = CBNeckPt.X + dWidth
                P1.Y = dpTop.Y
                AddLineBP(dpTop, P1)
                AddLineBP(dpBot, P1)
            Case "Knotted"
                ' two loops tied at a knot beside the centre back at mid depth
                P0.X = CBNeckPt.X + 0.5
                P0.Y = dpMid.Y
                P1.X = CBNeckPt.X + dWidth / 2
                P1.Y = dpQ1.Y
                P2.X = P1.X
                P2.Y = dpQ3.Y
                AddArcBP(dpTop, P1, P0)
                AddArcBP(P0, P2, dpBot)
                CircleMarking(P0)
            Case "Laced"
                ' a narrow vee with eyelets 1 apart beside its edge
                P0.X = CBNeckPt.X + 1
                P0.Y = dpTop.Y
                AddLineBP(dpTop, P0)
                AddLineBP(P0, dpBot)
                LegLength = LINELENGTH(P0, dpBot)
                ' Eyelets start 0.5 along the side and step by 1, each moved 0.5 further out.
                ' Example: depth 3 gives a side of about 3.16, so eyelets at 0.5, 1.5 and 2.5. A
                ' side of 0.5 or less gets none.
                dDist = 0.5
                Do While dDist < LegLength
                    Locate(P0, dpBot, dDist, P1)
                    P1.X = P1.X + 0.5
                    CircleMarking(P1)
                    dDist = dDist + 1
                Loop
            Case "OpenCowl"
                ' a round opening with two drape folds marked below it
                P0.X = CBNeckPt.X + dWidth
                P0.Y = dpMid.Y
                AddArcBP(dpTop, P0, dpBot)
                ' Fold i starts i below dpBot and ends i beyond the opening's side at mid depth,
                ' through a point scaled by 0.7071. The two folds therefore nest outside the
                ' opening at distances 1 and 2.
                For i = 1 To 2
                    P1.X = CBNeckPt.X
                    P1.Y = dpBot.Y - i
                    P2.X = CBNeckPt.X + dWidth + i
                    P2.Y = dpMid.Y
                    P3.X = CBNeckPt.X + (dWidth + i) * 0.7071
                    P3.Y = dpMid.Y - (dDepth / 2 + i) * 0.7071
                    DrawArcMarkings(P1, P3, P2)
                Next i
            Case "OpenScalloped"
                ' the side edge in three scallops curving into the opening
                P0.X = CBNeckPt.X + dWidth
                P0.Y = dpTop.Y
                AddLineBP(dpTop, P0)
                For i = 0 To 2
                    P1.X = P0.X
                    P1.Y = dpTop.Y - dDepth * i / 3
                    P2.X = P0.X
                    P2.Y = dpTop.Y - dDepth * (i + 1) / 3
                    P3.X = P0.X - 0.5
                    P3.Y = (P1.Y + P2.Y) / 2
                    AddArcBP(P1, P3, P2)
                Next i
                ' The bottom edge closes flat from below the side back to dpBot.
                P1.X = P0.X
                P1.Y = dpBot.Y
                AddLineBP(P1, dpBot)
            Case "OpenSquare"
                ' Half of 4 + BNeckWidth, which is 2 with no width setting, narrower than the 3
                ' most other shapes use.
                dWidth = (4 + udtSetting.BNeckWidth) / 2
                P1.X = CBNeckPt.X + dWidth
                P1.Y = dpTop.Y
                P2.X = P1.X
                P2.Y = dpBot.Y
                AddLineBP(dpTop, P1)
                AddLineBP(P1, P2)
                AddLineBP(dpBot, P2)
            Case "Oval"
                ' as the front oval: as wide as it is deep
                dpSide.X = CBNeckPt.X + dDepth
                dpSide.Y = dpMid.Y
                dpP1.X = CBNeckPt.X + 0.5
                dpP1.Y = dpTop.Y
                AddArcBP(dpTop, dpP1, dpSide)
                dpP1.X = CBNeckPt.X + 0.5
                dpP1.Y = dpBot.Y
                AddArcBP(dpBot, dpP1, dpSide)
            Case "Petal"
                ' two curves bowing apart to a point at mid depth
                P2.X = CBNeckPt.X + dWidth
                P2.Y = dpMid.Y
                P0.X = CBNeckPt.X + dWidth / 2
                P0.Y = dpQ1.Y + 0.5
                P1.X = P0.X
                P1.Y = dpQ3.Y - 0.5
                AddArcBP(dpTop, P0, P2)
                AddArcBP(dpBot, P1, P2)
            Case "RoundedSquare"
                ' as the front rounded square: corners rounded over 1
                dWidth = (4 + udtSetting.BNeckWidth) / 2
                P1.X = CBNeckPt.X + dWidth
                P1.Y = dpTop.Y
                P2.X = P1.X
                P2.Y = dpBot.Y
                ' Top corner: the straight top stops 1 short of the side at dpP0, and the arc
                ' turns down to P3, 1 below the corner. The bottom corner mirrors it, with dpP0 1
                ' in from P2 and dpP2 1 above it. The side runs between the two arc ends.
                dpP0.X = P1.X - 1
                dpP0.Y = P1.Y
                P3.X = P1.X
                P3.Y = P1.Y - 1
                AddLineBP(dpTop, dpP0)
                dpP1.X = P3.X
                dpP1.Y = P3.Y + 0.25
                AddArcBP(dpP0, dpP1, P3)
                dpP0.X = P2.X - 1
                dpP0.Y = P2.Y
                dpP2.X = P2.X
                dpP2.Y = P2.Y + 1
                dpP1.X = dpP0.X + 0.25
                dpP1.Y = dpP0.Y
                AddArcBP(dpP0, dpP1, dpP2)
                AddLineBP(P3, dpP2)
                AddLineBP(dpBot, dpP0)
            Case "Teardrop"
                ' as the front teardrop: the point sits 2 out at mid depth
                P2.X = CBNeckPt.X + 2
                P2.Y = dpMid.Y
                AddLineBP(dpTop, P2)
                ' The bottom arc leaves dpBot through a point 0.25 across, so it starts nearly
                ' flat before rising to the point; the upper edge is a straight line.
                P1.X = dpBot.X + 0.25
                P1.Y = dpBot.Y
                AddArcBP(dpBot, P1, P2)
            Case "Triangle"
                ' The point sits dWidth out at bottom level, so the bottom edge is flat and the
                ' upper edge slopes.
                P1.X = CBNeckPt.X + dWidth
                P1.Y = dpBot.Y
                AddLineBP(dpTop, P1)
                AddLineBP(P1, dpBot)
            Case "WideDiamond"
                ' The point is half again as far out as dWidth, 4.5 with no width setting, at mid
                ' depth.
                P1.X = CBNeckPt.X + dWidth * 1.5
                P1.Y = dpMid.Y
                AddLineBP(dpTop, P1)
                AddLineBP(P1, dpBot)
            Case "WideVee"
                ' Same 1.5 reach, but the point is at top level, so the upper edge is flat and the
                ' lower edge slopes to dpBot.
                P1.X = CBNeckPt.X + dWidth * 1.5
                P1.Y = dpTop.Y
                AddLineBP(dpTop, P1)
                AddLineBP(P1, dpBot)
        End Select

        ' These markings are drawn for every opening shape, after all of its edges.
        CircleMarking(dpTop)
        CircleMarking(dpBot)
        CircleMarking(CBNeckPt)

        ' Only closures 1 and 3 get the button extension at the centre back neck.
        Select Case udtStyle.BClosure
            Case 1, 3
                DrawBackDiamondNeckButtonExtension(CBNeckPt)
        End Select
    End Sub

    ''' <summary>
    ''' The back necklines that reshape the neck edge from the neck point to the centre back, drawn
    ''' as the front ones of the same name turned to the back (the centre back on the left).
    ''' </summary>
    Private Sub DraftBackNeckEdge(ByVal BNeckPt As Point2d, ByVal sShape As String)
        Dim dpMid1, dpMid4, dpV, dp1, dp2, dpP3, dpP4, dpMid As Point2d
        Dim dDepth, dWidth, dx, dy As Double
        Dim i As Integer
        ' The Scalloped offset, used both along each third and off it.
        Const dAdj As Double = 0.25

        Select Case sShape
            Case "Bell"
                ' P0 is the turning point, BNeckWidth - 0.5 across from the neck point and 2 +
                ' BNeckHeight above the centre back. With both settings 0 it is 0.5 in from the
                ' neck point and 2 up.
                P0.X = BNeckPt.X - 0.5 + udtSetting.BNeckWidth
                P0.Y = CBNeckPt.Y + 2 + udtSetting.BNeckHeight
                dpP1.X = BNeckPt.X - 0.625 + udtSetting.BNeckWidth
                dpP1.Y = P0.Y + 1
                AddArcBP(BNeckPt, dpP1, P0)
                gdBNeckLength = LENGTHOFARC(BNeckPt, dpP1, P0)
                ' The centre back side is two arcs. One runs from dpP0 (0.5 across and 1 above the
                ' centre back) up to P0; a short one runs from the centre back through a point
                ' 0.25 across to dpP0. gdBNeckLength sums all three arcs.
                dpP0.X = CBNeckPt.X + 0.5
                dpP0.Y = CBNeckPt.Y + 1
                dpP1.X = CBNeckPt.X + 1
                dpP1.Y = dpP0.Y
                AddArcBP(dpP0, dpP1, P0)
                gdBNeckLength = gdBNeckLength + LENGTHOFARC(dpP0, dpP1, P0)
                dpP1.X = CBNeckPt.X + 0.25
                dpP1.Y = CBNeckPt.Y
                AddArcBP(CBNeckPt, dpP1, dpP0)
                gdBNeckLength = gdBNeckLength + LENGTHOFARC(CBNeckPt, dpP1, dpP0)
            Case "Cowl"
                ' the deep drape falls from the neck point to the low centre back, with two
                ' folds marked inside it
                dx = BNeckPt.X - CBNeckPt.X
                dy = BNeckPt.Y - CBNeckPt.Y
                dpP1.X = CBNeckPt.X + dx * 0.7071
                dpP1.Y = BNeckPt.Y - dy * 0.7071
                AddArcBP(CBNeckPt, dpP1, BNeckPt)
                gdBNeckLength = LENGTHOFARC(CBNeckPt, dpP1, BNeckPt)
                ' Fold i starts on the centre back dy*i/3 above CBNeckPt (1 and 2 when dy is 3)
                ' and ends at the neck point. Only the cowl arc counts toward gdBNeckLength.
                For i = 1 To 2
                    P0.X = CBNeckPt.X
                    P0.Y = CBNeckPt.Y + dy * i / 3
                    P1.X = CBNeckPt.X + dx * 0.7071
                    P1.Y = BNeckPt.Y - (BNeckPt.Y - P0.Y) * 0.7071
                    DrawArcMarkings(P0, P1, BNeckPt)
                Next i
            Case "Pointed"
                ' The point is BNeckWidth + 0.5 beyond the neck point and BNeckHeight + 1 above
                ' the centre back. Both straight sides are summed for the length.
                dpP1.X = BNeckPt.X + 0.5 + udtSetting.BNeckWidth
                dpP1.Y = CBNeckPt.Y + 1 + udtSetting.BNeckHeight
                AddLineBP(BNeckPt, dpP1)
                AddLineBP(CBNeckPt, dpP1)
                gdBNeckLength = LINELENGTH(BNeckPt, dpP1) + LINELENGTH(CBNeckPt, dpP1)
            Case "Scalloped"
                ' the CB-to-neck line in thirds, each an arc set dAdj off the line
                LegLength = LINELENGTH(CBNeckPt, BNeckPt)
                Locate(CBNeckPt, BNeckPt, LegLength / 3, dp2)
                Locate(BNeckPt, CBNeckPt, LegLength / 3, dp1)
                Locate(CBNeckPt, dp2, dAdj, P0)
                Locate(dp2, dp1, dAdj, P1)
                Locate(dp1, BNeckPt, dAdj, P2)
                LinePt(P0, CBNeckPt, dAdj, gdRAngle, P0)
                LinePt(P1, dp2, dAdj, gdRAngle, P1)
                LinePt(P2, dp1, dAdj, gdRAngle, P2)
                AddArcBP(CBNeckPt, P0, dp2)
                AddArcBP(dp2, P1, dp1)
                ' The last arc runs from the neck point to dp1, the reverse direction of the other
                ' two; its own arc length is still what gets summed.
                AddArcBP(BNeckPt, P2, dp1)
                gdBNeckLength = LENGTHOFARC(CBNeckPt, P0, dp2) + LENGTHOFARC(dp2, P1, dp1) + LENGTHOFARC(BNeckPt, P2, dp1)
            Case "Star"
                ' a notch halfway along the CB-to-neck line, as the front star
                dDepth = 2 + udtSetting.BNeckHeight
                dWidth = 2 + udtSetting.BNeckWidth
                LocateMid(BNeckPt, CBNeckPt, P0)
                Locate(P0, CBNeckPt, dWidth, dpV)
                LinePt(P0, dpV, dWidth, gdRAngle, dpV)
                Locate(P0, BNeckPt, dDepth / 2, dpMid1)
                Locate(P0, CBNeckPt, dDepth / 2, dpMid4)
                AddLineBP(dpMid1, dpV)
                AddLineBP(dpV, dpMid4)
                AddLineBP(BNeckPt, dpMid1)
                AddLineBP(CBNeckPt, dpMid4)
                gdBNeckLength = LINELENGTH(BNeckPt, dpMid1) + LINELENGTH(dpMid1, dpV) + LINELENGTH(dpV, dpMid4) + LINELENGTH(dpMid4, CBNeckPt)
            Case "Sweetheart"
                ' as the front pointed sweetheart: the lobe 2 above the centre back
                dpP3.X = BNeckPt.X - 0.5 + udtSetting.BNeckWidth
                dpP3.Y = CBNeckPt.Y + 2 + udtSetting.BNeckHeight
                LocateMid(dpP3, BNeckPt, dpMid)
                ' dpP4 lies three quarters of the way from the neck point to dpP3. It is then
                ' moved 1.5 toward smaller X and 0.5 up, bending the edge inward before the lobe.
                LocateMid(dpMid, dpP3, dpP4)
                dpP4.X = dpP4.X - 1.5
                dpP4.Y = dpP4.Y + 0.5
                P1.X = dpP3.X - 0.25
                P1.Y = dpP3.Y
                AddLineBP(BNeckPt, dpMid)
                AddLineBP(dpMid, dpP4)
                AddLineBP(dpP4, dpP3)
                ' The lobe arc runs from dpP3 through a point 0.25 toward smaller X down to the
                ' centre back. The length sums the three lines and this arc.
                AddArcBP(dpP3, P1, CBNeckPt)
                gdBNeckLength = LINELENGTH(BNeckPt, dpMid) + LINELENGTH(dpMid, dpP4) + LINELENGTH(dpP4, dpP3) + LENGTHOFARC(dpP3, P1, CBNeckPt)
        End Select
    End Sub

End Module
