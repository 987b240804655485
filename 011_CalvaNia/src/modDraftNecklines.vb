Option Strict Off
Option Explicit On
Imports System.Drawing

''' <summary>
''' Front and back neckline shapes and hem shapes the pattern screens call by name. The front
''' necklines are CyriLia's (modNecklineFrontStyles); the back ones are drafted in their form,
''' from the back neck point to the centre back.
''' </summary>
Module modDraftNecklines
    ''' <summary>
    ''' Shared scratch points reused by every draw routine. A routine that reads one of these before
    ''' setting it sees whatever the previous routine left there.
    ''' </summary>
    Private dpP0 As New Point2d, dpP1 As New Point2d, dpP2 As New Point2d
    Private P0 As New Point2d, P1 As New Point2d, P2 As New Point2d, P3 As New Point2d
    Private BustAdj As Double
    Private CenterTop As New Point2d
    Private CenterBottom As New Point2d
    Private FNeckPt As New Point2d
    Private FExtension As Double
    Private BExtension As Double
    Private LegLength As Double
    Private CfNeckPt As New Point2d
    Private CfWaistPt As New Point2d
    Private CBNeckPt As New Point2d

    Friend Sub DrawBackBellNeckline(ByVal dpNeckPt As Point2d, ByVal dFinLength As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        DraftBackNeckline(dpNeckPt, iLayerNum, LayerColor, "Bell")
    End Sub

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

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        GetExtensions(FExtension, BExtension)
        GetCbNeckPoint(CBNeckPt)

        Select Case sShape
            Case "Bell", "Cowl", "Pointed", "Scalloped", "Star", "Sweetheart"
                DraftBackNeckEdge(BNeckPt, sShape)
                Exit Sub
        End Select

        ' plain neck arc from the centre back to the neck point, as the back keyhole draws it
        dpP1.X = CBNeckPt.X + 0.5
        dpP1.Y = CBNeckPt.Y
        AddArcBP(CBNeckPt, dpP1, BNeckPt)
        gdBNeckLength = LENGTHOFARC(CBNeckPt, dpP1, BNeckPt)

        ' the opening: top ButtonWidth + 1 below the neck (the heart 3 below, as its button
        ' extension expects), BNeckDepth deep (the heart 6)
        dDepth = NonZero(udtSetting.BNeckDepth, 3)
        dpTop.X = CBNeckPt.X
        dpTop.Y = CBNeckPt.Y - (udtSetting.ButtonWidth + 1)
        If sShape = "Heart" Then
            dpTop.Y = CBNeckPt.Y - 3
            dDepth = 6
        End If
        dpBot.X = CBNeckPt.X
        dpBot.Y = dpTop.Y - dDepth
        LocateMid(dpTop, dpBot, dpMid)
        LocateMid(dpTop, dpMid, dpQ1)
        LocateMid(dpMid, dpBot, dpQ3)
        'store Cb waist location for the facings
        gdpCbWaistPt.X = dpBot.X
        gdpCbWaistPt.Y = dpBot.Y

        If udtStyle.BClosure = 0 Then
            AddLineBP(CBNeckPt, dpTop)
        Else
            DrawCB(CBNeckPt, dpTop)
        End If

        ' dWidth is how far the opening reaches out from the centre back
        dWidth = 3 + udtSetting.BNeckWidth
        Select Case sShape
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
            Case "DoubleKeyhole"
                P0.X = CBNeckPt.X + dWidth / 2
                P0.Y = dpQ1.Y
                P1.X = P0.X
                P1.Y = dpQ3.Y
                AddArcBP(dpTop, P0, dpMid)
                AddArcBP(dpMid, P1, dpBot)
                CircleMarking(dpMid)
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
                P2.X = CBNeckPt.X + dWidth * 0.7071
                P2.Y = P1.Y - dWidth * 0.7071
                AddLineBP(dpTop, P0)
                AddLineBP(P0, P1)
                AddArcBP(P1, P2, dpBot)
            Case "InvertedTriangle"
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
                P1.X = P0.X
                P1.Y = dpBot.Y
                AddLineBP(P1, dpBot)
            Case "OpenSquare"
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
                P1.X = dpBot.X + 0.25
                P1.Y = dpBot.Y
                AddArcBP(dpBot, P1, P2)
            Case "Triangle"
                P1.X = CBNeckPt.X + dWidth
                P1.Y = dpBot.Y
                AddLineBP(dpTop, P1)
                AddLineBP(P1, dpBot)
            Case "WideDiamond"
                P1.X = CBNeckPt.X + dWidth * 1.5
                P1.Y = dpMid.Y
                AddLineBP(dpTop, P1)
                AddLineBP(P1, dpBot)
            Case "WideVee"
                P1.X = CBNeckPt.X + dWidth * 1.5
                P1.Y = dpTop.Y
                AddLineBP(dpTop, P1)
                AddLineBP(P1, dpBot)
        End Select

        CircleMarking(dpTop)
        CircleMarking(dpBot)
        CircleMarking(CBNeckPt)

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
        Const dAdj As Double = 0.25

        Select Case sShape
            Case "Bell"
                P0.X = BNeckPt.X - 0.5 + udtSetting.BNeckWidth
                P0.Y = CBNeckPt.Y + 2 + udtSetting.BNeckHeight
                dpP1.X = BNeckPt.X - 0.625 + udtSetting.BNeckWidth
                dpP1.Y = P0.Y + 1
                AddArcBP(BNeckPt, dpP1, P0)
                gdBNeckLength = LENGTHOFARC(BNeckPt, dpP1, P0)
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
                For i = 1 To 2
                    P0.X = CBNeckPt.X
                    P0.Y = CBNeckPt.Y + dy * i / 3
                    P1.X = CBNeckPt.X + dx * 0.7071
                    P1.Y = BNeckPt.Y - (BNeckPt.Y - P0.Y) * 0.7071
                    DrawArcMarkings(P0, P1, BNeckPt)
                Next i
            Case "Pointed"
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
                LocateMid(dpMid, dpP3, dpP4)
                dpP4.X = dpP4.X - 1.5
                dpP4.Y = dpP4.Y + 0.5
                P1.X = dpP3.X - 0.25
                P1.Y = dpP3.Y
                AddLineBP(BNeckPt, dpMid)
                AddLineBP(dpMid, dpP4)
                AddLineBP(dpP4, dpP3)
                AddArcBP(dpP3, P1, CBNeckPt)
                gdBNeckLength = LINELENGTH(BNeckPt, dpMid) + LINELENGTH(dpMid, dpP4) + LINELENGTH(dpP4, dpP3) + LENGTHOFARC(dpP3, P1, CBNeckPt)
        End Select
    End Sub

    Friend Sub DrawFrontBellNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        ' Every point below is placed relative to the CF neck point, so it must be fetched before
        ' any coordinate is set.
        GetCfNeckPoint(CfNeckPt)

        ' X is taken from the stored gdpFNeckPt rather than the FNeckPt argument, so that global
        ' must already hold the front neck point. With gdpFNeckPt.X 3 and FNeckWidth 0, P0.X is
        ' 3.5.
        P0.X = gdpFNeckPt.X + 0.5 - udtSetting.FNeckWidth
        P0.Y = CfNeckPt.Y + 2 + udtSetting.FNeckHeight
        dpP1.X = gdpFNeckPt.X + 0.625 - udtSetting.FNeckWidth
        dpP1.Y = P0.Y + 1
        AddArcBP(FNeckPt, dpP1, P0)
        dpP0.X = CfNeckPt.X - 0.5
        dpP0.Y = CfNeckPt.Y + 1
        dpP1.X = CfNeckPt.X - 1
        dpP1.Y = dpP0.Y
        AddArcBP(dpP0, dpP1, P0)
        dpP1.X = CfNeckPt.X - 0.25
        dpP1.Y = CfNeckPt.Y
        AddArcBP(CfNeckPt, dpP1, dpP0)
    End Sub

    Friend Sub DrawFrontDoublePointedNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        GetCfNeckPoint(CfNeckPt)
        GetExtensions(FExtension, BExtension)
        CenterTop.X = gdpFNeckPt.X - 1 - udtSetting.FNeckWidth
        CenterTop.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        dpP1.X = CfNeckPt.X - 0.5
        dpP1.Y = CenterTop.Y
        CenterBottom.X = CenterTop.X + 1
        ' The inner point drops by half of FNeckDepth. A depth of 4 puts CenterBottom 2 below
        ' CenterTop and 1 to the right of it.
        CenterBottom.Y = CenterTop.Y - (udtSetting.FNeckDepth / 2)
        CfWaistPt.X = CfNeckPt.X
        CfWaistPt.Y = CenterBottom.Y
        'store Cf waist location for extensions 
        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y
        AddLineBP(FNeckPt, CenterTop)
        AddLineBP(dpP1, CenterTop)
        AddLineBP(dpP1, CenterBottom)
        AddLineBP(CfWaistPt, CenterBottom)
    End Sub
    Friend Sub DrawFrontHeartNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)

        Const dPsize As Double = 3
        Dim dpCenterBottom As New Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        GetCfNeckPoint(CfNeckPt)
        CenterTop.X = CfNeckPt.X
        ' The heart uses fixed sizes and ignores FNeckDepth. CenterTop is 3 below the CF neck, the
        ' waist point is 9 below it, and the lobe point P2 sits 3 to the left at 6 below.
        CenterTop.Y = CfNeckPt.Y - 3
        CfWaistPt.X = CfNeckPt.X
        CfWaistPt.Y = CenterTop.Y - 6
        LocateMid(CenterTop, CfWaistPt, dpCenterBottom)
        'store Cf waist location for extensions 
        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y
        dpP1.X = CfNeckPt.X - 0.5
        dpP1.Y = CfNeckPt.Y
        AddArcBP(CfNeckPt, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)
        ' Closures 0 and 4 get a plain centre-front line. Every other closure value goes through
        ' DrawCF and later gets the triangle button extension, so the two Select blocks must list
        ' the same cases.
        Select Case udtStyle.UClosure
            Case 0, 4
                AddLineBP(CfNeckPt, CenterTop)
            Case Else
                DrawCF(CfNeckPt, CenterTop)
        End Select
        P1.X = CfNeckPt.X - 0.25
        P1.Y = CenterTop.Y + 0.25
        P2.X = CfNeckPt.X - dPsize
        P2.Y = dpCenterBottom.Y
        AddArcBP(CenterTop, P1, P2)
        AddLineBP(CfWaistPt, P2)
        'check for neck button
        Select Case udtStyle.UClosure
            Case 0, 4 ' no closure or zipper, no changes necessary
            Case Else ' add triangle neck extension to CF 
                DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End Select


    End Sub
    Friend Sub DrawFrontInvertedTriangleNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        Dim dpMidNeckline As New Point2d, dpMidCFNeck As New Point2d
        Const dSpacing As Double = 3
        Const dAdj As Double = 0

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        GetCfNeckPoint(CfNeckPt)
        GetExtensions(FExtension, BExtension)
        CenterTop.X = CfNeckPt.X
        ' The height here is taken from the Cf measurement, not from CfNeckPt.Y as in the square
        ' and teardrop styles.
        CenterTop.Y = udtMeas.Cf - 0.5 + (BustAdj * 2) - (udtSetting.ButtonWidth + 1)
        CfWaistPt.X = CfNeckPt.X
        CfWaistPt.Y = CenterTop.Y - udtSetting.FNeckDepth
        'store Cf waist location for extensions 
        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y
        dpP1.X = CfNeckPt.X - 0.5
        dpP1.Y = CfNeckPt.Y
        AddArcBP(CfNeckPt, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)
        Select Case udtStyle.UClosure
            Case 0, 4 ' no closure or zipper, no changes necessary
                AddLineBP(CfNeckPt, CenterTop)
            Case Else ' add triangle neck extension to CF 
                DrawCF(CfNeckPt, CenterTop)
        End Select
        P1.X = CfNeckPt.X - dSpacing
        P1.Y = CenterTop.Y
        AddLineBP(CenterTop, P1)
        AddLineBP(CfWaistPt, P1)
        
        'check for neck button
        Select Case udtStyle.UClosure
            Case 0, 4 ' no closure or zipper, no changes necessary
            Case Else ' add triangle neck extension to CF 
                DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End Select
    End Sub
    Friend Sub DrawFrontNotchedVeeNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        Dim dpMid As New Point2d, dpMid1 As New Point2d, dpMid2 As New Point2d, dpV As New Point2d
        Dim dDepth As Double = 1 + udtSetting.FNeckHeight
        Dim dWidth As Double = 2 + udtSetting.FNeckWidth
        Dim dpOffset As New Point2d

        GetExtensions(FExtension, BExtension)
        GetCfNeckPoint(CfNeckPt)
        ' The notch is centred on the midpoint of the CF-to-FNP line. It opens dDepth/2 each side
        ' of that midpoint, so an FNeckHeight of 0 gives a 1-unit opening.
        LocateMid(FNeckPt, CfNeckPt, P0)  ' halfway between FNP and CF neck lines
        Locate(P0, CfNeckPt, dWidth, dpV)  ' point shifted out to left for 
        LinePt(P0, dpV, dWidth, -gdRAngle, dpV) 'cf inward adjustment 
        Locate(P0, FNeckPt, dDepth / 2, dpMid1)
        Locate(P0, CfNeckPt, dDepth / 2, dpMid2)
        dpOffset.X = CfNeckPt.X - 0.5
        dpOffset.Y = CfNeckPt.Y

        ' On body side 1 the X values are negated to mirror the shape. CfNeckPt is never negated,
        ' so the lines still end at the unmirrored CF neck point.
        Select Case giFBodySide
            Case 1
                FNeckPt.X = -FNeckPt.X
                dpMid1.X = -dpMid1.X
                dpMid2.X = -dpMid2.X
                dpV.X = -dpV.X
                dpOffset.X = -dpOffset.X
        End Select

        AddLineBP(FNeckPt, dpMid1)
        AddLineBP(dpMid1, dpV)
        AddLineBP(dpMid2, dpV)
        AddLineBP(dpMid2, dpOffset)
        AddLineBP(dpOffset, CfNeckPt)
        ' The stored length is the straight CF-to-FNP distance, not the length along the notched
        ' segments.
        gdFNeckLength = LINELENGTH(CfNeckPt, FNeckPt)
        ' This is stored after mirroring, so on body side 1 the global neck point holds the
        ' negated X.
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y
    End Sub
    Friend Sub DrawFrontOvalNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        Dim dpCenterBottom As New Point2d, dpWaist As New Point2d, dpCenterTop As New Point2d
        Dim dNeckDepth As Double
        dNeckDepth = udtSetting.FNeckDepth

        GetExtensions(FExtension, BExtension)
        GetCfNeckPoint(CfNeckPt)
        dpCenterTop.X = CfNeckPt.X
        ' The opening starts ButtonWidth + 1 below the CF neck. With ButtonWidth 0.5 and
        ' FNeckDepth 4, the top is 1.5 below, the bottom 5.5 below, and the side point 4 to the
        ' left at 3.5 below.
        dpCenterTop.Y = CfNeckPt.Y - (udtSetting.ButtonWidth + 1)
        dpCenterBottom.X = CfNeckPt.X
        dpCenterBottom.Y = dpCenterTop.Y - dNeckDepth
        dpWaist.X = CfNeckPt.X - dNeckDepth
        dpWaist.Y = dpCenterTop.Y - (dNeckDepth / 2)
        CfWaistPt.X = CfNeckPt.X
        CfWaistPt.Y = dpCenterBottom.Y
        'store Cf waist location for extensions 
        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y
        dpP1.X = CfNeckPt.X - 0.5
        dpP1.Y = CfNeckPt.Y
        AddArcBP(CfNeckPt, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)
        Select Case udtStyle.UClosure
            Case 0, 4 ' no closure or zipper, no changes necessary
                AddLineBP(CfNeckPt, dpCenterTop)
            Case Else ' add triangle neck extension to CF 
                DrawCF(CfNeckPt, dpCenterTop)
        End Select
        dpP1.X = CfNeckPt.X - 0.5
        dpP1.Y = dpCenterTop.Y
        AddArcBP(dpCenterTop, dpP1, dpWaist)
        dpP1.X = dpCenterBottom.X - 0.5
        dpP1.Y = dpCenterBottom.Y
        AddArcBP(dpCenterBottom, dpP1, dpWaist)
        'check for neck button
        Select Case udtStyle.UClosure
            Case 0, 4 ' no closure or zipper, no changes necessary
            Case Else ' add triangle neck extension to CF 
                DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End Select

    End Sub
    Friend Sub DrawFrontOpenSquareNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        'draws square necklines 
        Dim dpCenterMidNeckline As New Point2d
        ' The full opening width is 4 + FNeckWidth, and each side sits half of that from CF. With
        ' FNeckWidth 0, the sides are 2 to the left.
        Dim dWidth As Double = 4 + udtSetting.FNeckWidth

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        GetCfNeckPoint(CfNeckPt)
        GetExtensions(FExtension, BExtension)
        CenterTop.X = CfNeckPt.X
        CenterTop.Y = CfNeckPt.Y + (BustAdj * 2) - (udtSetting.ButtonWidth + 1)
        CfWaistPt.X = CfNeckPt.X
        CfWaistPt.Y = CenterTop.Y - udtSetting.FNeckDepth
        'store Cf waist location for extensions 
        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y
        LocateMid(CenterTop, CfWaistPt, dpCenterMidNeckline)
        P1.X = CfNeckPt.X - (dWidth / 2)
        P1.Y = CenterTop.Y
        P2.X = CfNeckPt.X - (dWidth / 2)
        P2.Y = CfWaistPt.Y
        dpP1.X = CfNeckPt.X - 0.5
        dpP1.Y = CfNeckPt.Y
        AddArcBP(CfNeckPt, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)
        Select Case udtStyle.UClosure
            Case 0, 4 ' no closure or zipper, no changes necessary
                AddLineBP(CfNeckPt, CenterTop)
            Case Else ' add triangle neck extension to CF 
                DrawCF(CfNeckPt, CenterTop)
        End Select
        AddLineBP(CenterTop, P1)
        AddLineBP(P1, P2)
        AddLineBP(CfWaistPt, P2)
        'check for neck button
        Select Case udtStyle.UClosure
            Case 0, 4 ' no closure or zipper, no changes necessary
            Case Else ' add triangle neck extension to CF 
                DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End Select
    End Sub
    Friend Sub DrawFrontPetalNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        'draws petal neckline
        Dim dpP3 As New Point2d, dpP4 As New Point2d
        Dim dpMid As New Point2d
        Const dAdj As Double = 3

        ' Lengths 0, 1 and 3 put the petal's lower point halfway between the CF neck and Y 0.
        Select Case udtStyle.ULength
            Case 0, 1, 3
                FrontFinLength = 0
            Case Else
        End Select
        GetExtensions(FExtension, BExtension)
        GetCfNeckPoint(CfNeckPt)
        dpP1.X = CfNeckPt.X - 0.5
        dpP1.Y = CfNeckPt.Y
        LegLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)
        LocatePtArc(CfNeckPt, dpP1, FNeckPt, 1, dpP4)
        LocatePtArc(CfNeckPt, dpP1, FNeckPt, 1.25, P1)
        ' The length runs along the drawn arc from dpP4 through P1 to FNeckPt.
        gdFNeckLength = LENGTHOFARC(dpP4, P1, FNeckPt)
        CfWaistPt.X = CfNeckPt.X
        CfWaistPt.Y = FrontFinLength
        ' The output is the same variable as the second input, so CfWaistPt is overwritten with
        ' the midpoint. For example, a CF neck Y of 16 and a FrontFinLength of 0 puts the waist
        ' point at Y 8.
        LocateMid(CfNeckPt, CfWaistPt, CfWaistPt)
        'store Cf waist location for extensions 
        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y
        LegLength = LINELENGTH(CfNeckPt, CfWaistPt)
        ' dpMid is a quarter of the way down the CF line, and it sets the height of the petal's
        ' inner point dpP3.
        Locate(CfNeckPt, CfWaistPt, LegLength / 4, dpMid)
        dpP3.X = CfNeckPt.X - 0.25
        dpP3.Y = dpMid.Y
        LocateMid(dpP4, dpP3, P0)
        Locate(P0, dpP4, dAdj, P2)
        LinePt(P0, P2, dAdj, gdRAngle, P2)
        AddArcBP(dpP4, P1, FNeckPt)
        dpP1.X = CfWaistPt.X - 0.25
        dpP1.Y = CfWaistPt.Y + 0.25
        AddArcBP(CfWaistPt, dpP1, dpP3)
        dpP1.X = dpP4.X - 1
        dpP1.Y = dpP4.Y - 0.25
        AddArcBP(dpP4, dpP1, P2)
        dpP1.X = dpP3.X - 1
        dpP1.Y = dpP3.Y - 0.25
        AddArcBP(dpP3, dpP1, P2)
    End Sub
    Friend Sub DrawFrontPointedNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        GetCfNeckPoint(CfNeckPt)
        GetExtensions(FExtension, BExtension)
        dpP1.X = gdpFNeckPt.X - 0.5 + udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + 1 + udtSetting.FNeckHeight
        AddLineBP(FNeckPt, dpP1)
        AddLineBP(CfNeckPt, dpP1)
    End Sub
    Friend Sub DrawFrontPointedUpNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        Dim dpOffset As New Point2d
        Dim dDepth As Double = 2 + udtSetting.FNeckHeight
        Dim dWidth As Double = 1 + udtSetting.FNeckWidth

        GetCfNeckPoint(CfNeckPt)
        dpOffset.X = FNeckPt.X + dWidth
        dpOffset.Y = CfNeckPt.Y - dDepth
        Select Case giFBodySide
            Case 1
                dpP0.X = -FNeckPt.X
                dpP0.Y = FNeckPt.Y
                dpOffset.X = -dpOffset.X
                AddLineBP(dpP0, dpOffset)
                AddLineBP(dpOffset, CfNeckPt)
                ' Body side 1 returns here, before gdFNeckLength and gdpFNeckPt are stored, so
                ' those globals keep their earlier values on that side.
                Exit Sub
        End Select
        AddLineBP(FNeckPt, dpOffset)
        AddLineBP(dpOffset, CfNeckPt)
        gdFNeckLength = LINELENGTH(CfNeckPt, FNeckPt)
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y
    End Sub
    Friend Sub DrawFrontNotchedSquareNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        Dim dpMid2 As New Point2d, dpV As New Point2d
        Dim dWidth As Double = 2 + udtSetting.FNeckWidth
        Dim dDepth As Double = 3 + udtSetting.FNeckHeight

        GetCfNeckPoint(CfNeckPt)
        dpV.X = gdpFNeckPt.X + 1 + udtSetting.FNeckWidth
        dpV.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        ' The output is the same variable as the start point, so dpV is replaced by the point
        ' dDepth along the line toward FNeckPt.
        Locate(dpV, FNeckPt, dDepth, dpV)
        dpP0.X = CfNeckPt.X
        dpP0.Y = dpV.Y
        ' LegLength is the horizontal distance from CF to the notch point at the notch height, and
        ' dpMid2 sits halfway across it.
        LegLength = LINELENGTH(dpP0, dpV)
        dpMid2.X = CfNeckPt.X - (LegLength / 2)
        dpMid2.Y = dpV.Y

        Select Case giFBodySide
            Case 1
                dpP0.X = -FNeckPt.X
                dpP0.Y = FNeckPt.Y
                dpV.X = -FNeckPt.X - 1 - udtSetting.FNeckWidth
                dpV.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                AddLineBP(dpP0, dpV)
                AddLineBP(CfNeckPt, dpV)
                ' The mirrored side draws only the two outer lines and returns, so the mid notch
                ' and the stored neck length and point are set only for the other side.
                Exit Sub
        End Select

        AddLineBP(FNeckPt, dpV)
        gdFNeckLength = LINELENGTH(FNeckPt, dpV)
        AddLineBP(dpV, dpMid2)
        AddLineBP(CfNeckPt, dpMid2)
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y
    End Sub
    Friend Sub DrawFrontPointedSweetheartNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        Dim dpCfNeck As New Point2d, dpP3 As New Point2d, dpP4 As New Point2d, dpMid As New Point2d
        Const dExtend As Double = 1.5

        GetCfNeckPoint(dpCfNeck)
        dpP3.X = gdpFNeckPt.X + 0.5 + udtSetting.FNeckWidth
        dpP3.Y = udtMeas.Cf - udtSetting.FNeckDepth + 2 + udtSetting.FNeckHeight
        LocateMid(dpP3, FNeckPt, dpMid)
        ' dpP4 is the midpoint of dpMid and dpP3, a quarter of the way from dpP3 to FNeckPt. It is
        ' then moved 1.5 in X and 0.5 up.
        LocateMid(dpMid, dpP3, dpP4)
        dpP4.X = dpP4.X + dExtend
        dpP4.Y = dpP4.Y + 0.5
        P1.X = dpP3.X + 0.25
        P1.Y = dpP3.Y

        Select Case giFBodySide
            Case 1
                FNeckPt.X = -FNeckPt.X
                dpP3.X = -dpP3.X
                dpMid.X = -dpMid.X
                dpP4.X = -dpP4.X
                ' The arc control point's offset flips sign with the mirrored X, so the curve
                ' bends the same way on both sides.
                P1.X = dpP3.X - 0.25
        End Select
        AddLineBP(FNeckPt, dpMid)
        AddLineBP(dpMid, dpP4)
        AddLineBP(dpP4, dpP3)
        AddArcBP(dpP3, P1, dpCfNeck)
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y
    End Sub
    Friend Sub DrawFrontRoundedSquareNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        Dim dpMidSquareNeckline As New Point2d
        dim dWidth As Double=4 + udtSetting.FNeckWidth

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        Select Case udtStyle.ULength
            Case 0, 1, 3
                FrontFinLength = 0
            Case Else
        End Select

        GetCfNeckPoint(CfNeckPt)
        GetExtensions(FExtension, BExtension)
        CenterTop.X = CfNeckPt.X
        CenterTop.Y = CfNeckPt.Y + (BustAdj * 2) - (udtSetting.ButtonWidth + 1)
        CfWaistPt.X = CfNeckPt.X
        CfWaistPt.Y = CenterTop.Y - udtSetting.FNeckDepth
        'store Cf waist location for extensions 
        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y
        LocateMid(CenterTop, CfWaistPt, dpMidSquareNeckline)
        P1.X = CfNeckPt.X - (dWidth / 2)
        P1.Y = CenterTop.Y
        P2.X = CfNeckPt.X - (dWidth / 2)
        P2.Y = CfWaistPt.Y
        dpP1.X = CfNeckPt.X - 0.5
        dpP1.Y = CfNeckPt.Y
        AddArcBP(CfNeckPt, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)
        Select Case udtStyle.UClosure
            Case 0, 4 ' no closure or zipper, no changes necessary
                AddLineBP(CfNeckPt, CenterTop)
            Case Else ' add triangle neck extension to CF 
                DrawCF(CfNeckPt, CenterTop)
        End Select
        ' The corners are rounded over 1 unit. dpP0 sits 1 inward along the top edge, and P3 sits
        ' 1 down the side edge.
        dpP0.X = P1.X + 1
        dpP0.Y = P1.Y
        P3.X = P1.X
        P3.Y = P1.Y - 1
        AddLineBP(CenterTop, dpP0)
        dpP1.X = P3.X
        dpP1.Y = P3.Y + 0.25
        AddArcBP(dpP0, dpP1, P3)
        ' Bottom corner: dpP0 is 1 inward along the bottom edge and dpP2 is 1 up the side edge,
        ' and the straight side joins P3 to dpP2.
        dpP0.X = P2.X + 1
        dpP0.Y = P2.Y
        dpP2.X = P2.X
        dpP2.Y = P2.Y + 1
        dpP1.X = dpP0.X - 0.25
        dpP1.Y = dpP0.Y
        AddArcBP(dpP0, dpP1, dpP2)
        AddLineBP(P3, dpP2)
        AddLineBP(CfWaistPt, dpP0)
        'check for neck button
        Select Case udtStyle.UClosure
            Case 0, 4 ' no closure or zipper, no changes necessary
            Case Else ' add triangle neck extension to CF 
                DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End Select
    End Sub
    Friend Sub DrawFrontScallopedNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        Dim dp1 As New Point2d, dp2 As New Point2d
        Const dAdj As Double = 0.25

        GetCfNeckPoint(CfNeckPt)
        ' The CF-to-FNP line is split into thirds, and each third gets an arc whose control point
        ' is set dAdj off the line.
        LegLength = LINELENGTH(CfNeckPt, FNeckPt)
        Locate(CfNeckPt, FNeckPt, LegLength / 3, dp2)
        Locate(FNeckPt, CfNeckPt, LegLength / 3, dp1)
        Locate(CfNeckPt, dp2, dAdj, P0)
        Locate(dp2, dp1, dAdj, P1)
        Locate(dp1, FNeckPt, dAdj, P2)
        LinePt(P0, CfNeckPt, dAdj, -gdRAngle, P0)
        LinePt(P1, dp2, dAdj, -gdRAngle, P1)
        LinePt(P2, dp1, dAdj, -gdRAngle, P2)
        Select Case giFBodySide
            Case 1
                FNeckPt.X = -FNeckPt.X
                dp1.X = -dp1.X
                dp2.X = -dp2.X
                P0.X = -P0.X
                P1.X = -P1.X
                P2.X = -P2.X
        End Select
        AddArcBP(CfNeckPt, P0, dp2)
        AddArcBP(dp2, P1, dp1)
        AddArcBP(FNeckPt, P2, dp1)

    End Sub
    Friend Sub DrawFrontTeardropNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        Dim dpMid As New Point2d
        Const dAdj As Double = 2

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        Select Case udtStyle.ULength
            Case 0, 1, 3
                FrontFinLength = 0
            Case Else
        End Select
        GetCfNeckPoint(CfNeckPt)
        GetExtensions(FExtension, BExtension)
        CenterTop.X = CfNeckPt.X
        CenterTop.Y = CfNeckPt.Y + (BustAdj * 2) - (udtSetting.ButtonWidth + 1)
        CfWaistPt.X = CfNeckPt.X
        CfWaistPt.Y = CenterTop.Y - udtSetting.FNeckDepth
        'store Cf waist location for extensions 
        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y
        LocateMid(CenterTop, CfWaistPt, dpMid)
        dpP1.X = CfNeckPt.X - 0.5
        dpP1.Y = CfNeckPt.Y
        AddArcBP(CfNeckPt, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)
        Select Case udtStyle.UClosure
            Case 0, 4 ' no closure or zipper, no changes necessary
                AddLineBP(CfNeckPt, CenterTop)
            Case Else ' add triangle neck extension to CF 
                DrawCF(CfNeckPt, CenterTop)
        End Select
        ' The point sits at mid-depth, halfway between CenterTop and the waist point.
        P2.X = CfNeckPt.X - dAdj 'this reflects width
        P2.Y = dpMid.Y
        AddLineBP(CenterTop, P2)
        P1.X = CfWaistPt.X - 0.25
        P1.Y = CfWaistPt.Y
        AddArcBP(CfWaistPt, P1, P2)
        'check for neck button
        Select Case udtStyle.UClosure
            Case 0, 4 ' no closure or zipper, no changes necessary
            Case Else ' add triangle neck extension to CF 
                DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End Select
    End Sub
    Friend Sub DrawFrontStarNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        'point a little higher than scallop with to the neckline 
        Dim dpMid As New Point2d, dpMid1 As New Point2d, dpV As New Point2d, dpMid4 As New Point2d
        Dim dDepth As Double = 2 + udtSetting.FNeckHeight
        Dim dWidth As Double = 2 + udtSetting.FNeckWidth

        GetExtensions(FExtension, BExtension)
        GetCfNeckPoint(CfNeckPt)
        LocateMid(FNeckPt, CfNeckPt, P0)  ' halfway between FNP and CF neck lines
        Locate(P0, CfNeckPt, dWidth, dpV)  ' point shifted out to left for 
        LinePt(P0, dpV, dWidth, -gdRAngle, dpV) 'cf inward adjustment 
        ' Same construction as the notched vee, but with a deeper opening: an FNeckHeight of 0
        ' gives 2 units, 1 each side of P0.
        Locate(P0, FNeckPt, dDepth / 2, dpMid1)
        Locate(P0, CfNeckPt, dDepth / 2, dpMid4)
        AddLineBP(dpMid1, dpV)
        AddLineBP(dpV, dpMid4)
        AddLineBP(FNeckPt, dpMid1)
        AddLineBP(CfNeckPt, dpMid4)
    End Sub

    Friend Sub DrawFrontTunicNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        Dim dpOffset As New Point2d, dpP2 As New Point2d
        Const dDepth As Double = 0.5

        GetCfNeckPoint(CfNeckPt)
        dpOffset.X = CfNeckPt.X - dDepth + udtSetting.FNeckWidth
        ' The opening height comes from the Cf measurement plus FNeckHeight, not from CfNeckPt.
        dpOffset.Y = (udtMeas.Cf) - 0.5 + udtSetting.FNeckHeight
        dpP2.X = dpOffset.X
        dpP2.Y = CfNeckPt.Y + dDepth

        Select Case giFBodySide
            Case 1
                FNeckPt.X = -FNeckPt.X
                ' Raglan bodices put the arc control 0.25 beside dpOffset. Other bodices put it
                ' 0.25 below FNeckPt.
                Select Case udtStyleText.BodiceStyle
                    Case "Raglan"
                        dpP1.X = dpOffset.X + 0.25
                        dpP1.Y = dpOffset.Y
                    Case Else
                        dpP1.X = FNeckPt.X
                        dpP1.Y = FNeckPt.Y - 0.25
                End Select
                dpOffset.X = -dpOffset.X
                dpP2.X = -dpP2.X
        End Select
        Select Case udtStyleText.BodiceStyle
            Case "Raglan"
                dpP1.X = dpOffset.X - 0.25
                dpP1.Y = dpOffset.Y
            Case Else
                dpP1.X = FNeckPt.X
                dpP1.Y = FNeckPt.Y - 0.25
        End Select
        AddArcBP(dpOffset, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(dpOffset, dpP1, FNeckPt)
        DrawMarkings(dpOffset, dpP2)
        DrawMarkings(dpP2, CfNeckPt)
        dpP0.X = CfNeckPt.X
        dpP0.Y = dpOffset.Y
        AddLineBP(dpOffset, dpP0)
        DrawMarkings(CfNeckPt, dpP0)
        ' The extra marking is drawn only when a seam allowance is set, and it runs SeamAll above
        ' the opening height.
        If udtSetting.SeamAll > 0 Then
            dpP1.X = CfNeckPt.X
            dpP1.Y = dpOffset.Y + udtSetting.SeamAll
            DrawMarkings(dpP0, dpP1)
        End If
    End Sub

    ''' <summary>
    ''' The diagonal (diamond) keyhole: the plain neck arc, the centre front down to a diamond turned
    ''' on its point below the neck, ButtonWidth + 1 down and FNeckDepth deep, reaching half its depth
    ''' out from the centre front. Its bottom is stored in gdpCfWaistPt for the facings.
    ''' </summary>
    Friend Sub DrawFrontDiagonalKeyholeNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        Dim dpSide As New Point2d
        Dim dDepth As Double

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        GetCfNeckPoint(CfNeckPt)
        GetExtensions(FExtension, BExtension)
        dDepth = NonZero(udtSetting.FNeckDepth, 3)
        CenterTop.X = CfNeckPt.X
        CenterTop.Y = CfNeckPt.Y - (udtSetting.ButtonWidth + 1)
        CfWaistPt.X = CfNeckPt.X
        CfWaistPt.Y = CenterTop.Y - dDepth
        'store Cf waist location for extensions 
        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y
        dpP1.X = CfNeckPt.X - 0.5
        dpP1.Y = CfNeckPt.Y
        AddArcBP(CfNeckPt, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)
        Select Case udtStyle.UClosure
            Case 0, 4 ' no closure or zipper, no changes necessary
                AddLineBP(CfNeckPt, CenterTop)
            Case Else
                DrawCF(CfNeckPt, CenterTop)
        End Select
        dpSide.X = CfNeckPt.X - dDepth / 2 + udtSetting.FNeckWidth
        dpSide.Y = CenterTop.Y - dDepth / 2 + udtSetting.FNeckHeight
        AddLineBP(CenterTop, dpSide)
        AddLineBP(dpSide, CfWaistPt)
        CircleMarking(CenterTop)
        CircleMarking(CfWaistPt)
        'check for neck button
        Select Case udtStyle.UClosure
            Case 0, 4 ' no closure or zipper, no changes necessary
            Case Else ' add triangle neck extension to CF 
                DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End Select
    End Sub

    ''' <summary>
    ''' The notched collar facing: its inner edge, FacingWidth in from the centre front, from the neck
    ''' down to the hem, and its hem in the hem shape chosen.
    ''' </summary>
    Friend Sub DrawFrontFacingHemline(ByVal CfNeckPt As Point2d, ByVal FrontFinLength As Double)
        Dim dpEdge As Point2d
        Dim sShape As String
        GetExtensions(FExtension, BExtension)
        Select Case udtStyle.HemShape
            Case 3, 10
                sShape = "V"
            Case 4
                sShape = "Weskit"
            Case 6
                sShape = "Round"
            Case Else
                sShape = "Straight"
        End Select
        dpEdge = DraftFrontHemEdge(FrontFinLength, sShape, FExtension, udtSetting.FacingWidth)
        dpP0.X = -udtSetting.FacingWidth
        dpP0.Y = CfNeckPt.Y
        AddLineBP(dpP0, dpEdge)
    End Sub

    Friend Sub DrawRoundFrontHemShape(ByVal dFinLength As Double)
        DraftFrontHemShape(dFinLength, "Round", False)
    End Sub

    Friend Sub DrawRoundFrontHemShapeForZipper(ByVal dFinLength As Double)
        DraftFrontHemShape(dFinLength, "Round", True)
    End Sub

    Friend Sub DrawStraightBackHemShape(ByVal dFinLength As Double)
        DraftBackHemShape(dFinLength, "Straight", False)
    End Sub

    Friend Sub DrawStraightFrontHemShapeForZipper(ByVal dFinLength As Double)
        DraftFrontHemShape(dFinLength, "Straight", True)
    End Sub

    Friend Sub DrawVBackHemShape(ByVal dFinLength As Double)
        DraftBackHemShape(dFinLength, "V", False)
    End Sub

    Friend Sub DrawVBackHemShapeForZipper(ByVal dFinLength As Double)
        DraftBackHemShape(dFinLength, "V", True)
    End Sub

    Friend Sub DrawVFrontHemShape(ByVal dFinLength As Double)
        DraftFrontHemShape(dFinLength, "V", False)
    End Sub

    Friend Sub DrawVFrontHemShapeForZipper(ByVal dFinLength As Double)
        DraftFrontHemShape(dFinLength, "V", True)
    End Sub

    Friend Sub DrawWeskitHemShape(ByVal dFinLength As Double)
        DraftFrontHemShape(dFinLength, "Weskit", False)
    End Sub

    Friend Sub DrawWeskitHemShapeForZipper(ByVal dFinLength As Double)
        DraftFrontHemShape(dFinLength, "Weskit", True)
    End Sub

    ''' <summary>
    ''' The lower end of the front neckline facing (DrawLowerOutsideEdge): its outside edge from the
    ''' corner the upper edge ends at, (-ExtendFacing, CfNeckPt.Y - ExtendFacing), down to the hem,
    ''' and the hem in the shape named. Buttoned fronts close at the extension (FExtension), zipper
    ''' fronts at the centre front, where the closure edges already drawn the outside edge.
    ''' </summary>
    Private Sub DraftFrontHemShape(ByVal FrontFinLength As Double, ByVal sShape As String, ByVal bForZipper As Boolean)
        Dim dpEdge As Point2d
        Dim ExtendFacing, dCfX As Double

        GetExtensions(FExtension, BExtension)
        GetCfNeckPoint(CfNeckPt)
        ' the same waist-point substitution and facing width as DrawLowerOutsideEdge
        Select Case udtStyle.FNeckline
            Case 41, 42, 43, 46, 47, 48, 52, 55
                CfNeckPt.X = gdpCfWaistPt.X
                CfNeckPt.Y = gdpCfWaistPt.Y
        End Select
        Select Case udtStyle.FNeckline
            Case 51
                ExtendFacing = udtSetting.FacingWidth * 2
            Case Else
                ExtendFacing = udtSetting.FacingWidth
        End Select
        If bForZipper Then dCfX = 0 Else dCfX = FExtension

        dpEdge = DraftFrontHemEdge(FrontFinLength, sShape, dCfX, ExtendFacing)
        If Not bForZipper Then
            dpP0.X = -ExtendFacing
            dpP0.Y = CfNeckPt.Y - ExtendFacing
            AddLineBP(dpP0, dpEdge)
        End If
    End Sub

    ''' <summary>
    ''' Draws a front hem from the closing edge at dCfX to dFacing in from the centre front and
    ''' returns where it ends there. V: the hem falls 3 below the finished length at the centre front
    ''' and rises to the side seam (as VHemlineFront); Weskit: it falls from the centre front at the
    ''' finished length to a point 3 below at the bust point (as WeskitHemlineFront); Round: the front
    ''' corner curves away over 2; Straight: level at the finished length.
    ''' </summary>
    Private Function DraftFrontHemEdge(ByVal FrontFinLength As Double, ByVal sShape As String, ByVal dCfX As Double, ByVal dFacing As Double) As Point2d
        Dim dpCf, dpTip, dpEdge As Point2d
        Dim dHalf, dBust, dRound As Double

        dHalf = NonZero(gdBodyWidth, 10)
        dpEdge.X = -dFacing
        dpEdge.Y = FrontFinLength
        dpCf.X = dCfX
        dpCf.Y = FrontFinLength
        Select Case sShape
            Case "V"
                dpTip.X = 0
                dpTip.Y = FrontFinLength - 3
                If dCfX <> 0 Then
                    dpP0.X = dCfX
                    dpP0.Y = dpTip.Y
                    AddLineBP(dpCf, dpP0)
                    AddLineBP(dpP0, dpTip)
                End If
                dpEdge.Y = dpTip.Y + 3 * dFacing / dHalf
                AddLineBP(dpTip, dpEdge)
            Case "Weskit"
                dBust = NonZero(udtMeas.BustPoint, 3.5)
                dpTip.X = 0
                dpTip.Y = FrontFinLength
                If dCfX <> 0 Then AddLineBP(dpCf, dpTip)
                If dFacing <= dBust Then
                    dpEdge.Y = FrontFinLength - 3 * dFacing / dBust
                    AddLineBP(dpTip, dpEdge)
                Else
                    dpP0.X = -dBust
                    dpP0.Y = FrontFinLength - 3
                    AddLineBP(dpTip, dpP0)
                    dpEdge.Y = dpP0.Y + 3 * (dFacing - dBust) / NonZero(dHalf - dBust, 1)
                    AddLineBP(dpP0, dpEdge)
                End If
            Case "Round"
                dRound = 2
                If dRound > dFacing + dCfX Then dRound = dFacing + dCfX
                dpP0.X = dCfX
                dpP0.Y = FrontFinLength + dRound
                dpP2.X = dCfX - dRound
                dpP2.Y = FrontFinLength
                dpP1.X = dpP2.X + dRound * 0.7071
                dpP1.Y = dpP0.Y - dRound * 0.7071
                AddArcBP(dpP0, dpP1, dpP2)
                If dpP2.X > dpEdge.X Then AddLineBP(dpP2, dpEdge)
            Case Else
                AddLineBP(dpCf, dpEdge)
        End Select
        Return dpEdge
    End Function

    ''' <summary>
    ''' The lower end of the back neckline facing (after DrawBackLowerOutsideEdge), on the back facing
    ''' layer. Straight: level at the finished length from the extension to FacingWidth out. V: the
    ''' hem falls 3 below at the centre back and rises to the side, with the facing's outside edge
    ''' down to it (which the lower edge leaves out for these hems); the buttoned back carries its
    ''' extension down to the point.
    ''' </summary>
    Private Sub DraftBackHemShape(ByVal BackFinLength As Double, ByVal sShape As String, ByVal bForZipper As Boolean)
        Dim dpTip, dpEdge As Point2d
        Dim dHalf, dCbX As Double

        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)
        GetExtensions(FExtension, BExtension)
        GetCbNeckPoint(CBNeckPt)
        dHalf = NonZero(gdBodyWidth, 10)
        If bForZipper Then dCbX = CBNeckPt.X Else dCbX = CBNeckPt.X - BExtension
        dpEdge.X = CBNeckPt.X + udtSetting.FacingWidth
        dpEdge.Y = BackFinLength
        Select Case sShape
            Case "V"
                dpTip.X = CBNeckPt.X
                dpTip.Y = BackFinLength - 3
                If dCbX <> CBNeckPt.X Then
                    dpP0.X = dCbX
                    dpP0.Y = dpTip.Y
                    AddLineBP(dpP0, dpTip)
                    dpP1.X = dCbX
                    dpP1.Y = BackFinLength
                    AddLineBP(dpP1, dpP0)
                End If
                dpEdge.Y = dpTip.Y + 3 * udtSetting.FacingWidth / dHalf
                AddLineBP(dpTip, dpEdge)
                dpP0.X = dpEdge.X
                dpP0.Y = CBNeckPt.Y - udtSetting.FacingWidth
                AddLineBP(dpP0, dpEdge)
            Case Else
                dpP0.X = dCbX
                dpP0.Y = BackFinLength
                AddLineBP(dpP0, dpEdge)
        End Select
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
    End Sub

End Module
