Option Strict Off
Option Explicit On
Imports System.Drawing

''' <summary>
''' Accessories the accessories screen calls by name, drafted from the sizes the screen offers
''' for them (udtAccess).
''' </summary>
Module modDraftAccessories
    ''' <summary>
    ''' Scratch points shared by every routine. Each routine sets the values it reads before
    ''' using them.
    ''' </summary>
    Dim dpP0, dpP1, dpP2, P0, P1, P2, P3, P4 As Point2d
    Dim EHandle As Long = -1
    Dim bReturnVal As Boolean = False

    ''' <summary>
    ''' Bath Wrap: half the wrap, cut on the centre-back fold. It runs Length from the fold to the
    ''' front edge and Width from the hem to the casing foldline, with a 1.25 casing above the
    ''' foldline for the elastic and the lower front corner rounded where the wrap overlaps.
    ''' </summary>
    Friend Sub SpaWrap()
        Dim dCasing As Double = 1.25
        Dim dCorner As Double = udtAccess.Width / 6

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        'hem from the fold to the rounded corner
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = udtAccess.Length - dCorner : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        'rounded front corner, a quarter circle of radius dCorner
        dpP2.X = udtAccess.Length : dpP2.Y = dCorner
        P0.X = udtAccess.Length - dCorner * (1 - 0.7071) : P0.Y = dCorner * (1 - 0.7071)
        AddArcBP(dpP1, P0, dpP2)
        'front edge up to the top of the casing
        dpP0.X = udtAccess.Length : dpP0.Y = udtAccess.Width + dCasing
        AddLineBP(dpP2, dpP0)
        'top edge
        dpP1.X = 0 : dpP1.Y = dpP0.Y
        AddLineBP(dpP0, dpP1)
        'CB fold
        dpP0.X = 0 : dpP0.Y = 0
        DrawCF(dpP1, dpP0)
        bReturnVal = gActiveCAD.Last(EHandle)
        SetMirrorLineXData(EHandle)

        'casing foldline
        dpP0.X = 0 : dpP0.Y = udtAccess.Width
        dpP1.X = udtAccess.Length : dpP1.Y = udtAccess.Width
        DrawMarkings(dpP0, dpP1)
        CircleMarking(dpP1)
        dpP0.X = udtAccess.Length / 2 : dpP0.Y = udtAccess.Width + 0.25
        gsPieceName = "Foldline"
        AddTextBP(dpP0, gsPieceName)

        dpP0.X = udtAccess.Length / 2 : dpP0.Y = udtAccess.Width * 0.2
        dpP1.X = dpP0.X : dpP1.Y = udtAccess.Width * 0.8
        DrawGrainline(dpP0, dpP1)

        dpP0.X = 2 : dpP0.Y = udtAccess.Width / 2
        gsPieceName = "Spa Wrap"
        DrawStyleText(dpP0, 100)
        gsPieceName = "Place on Fold"
        dpP0.Y = 1
        AddTextBP(dpP0, gsPieceName)

        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
    End Sub

    ''' <summary>
    ''' Neck Pillow: a U-shaped pillow boxed by a gusset. The top and bottom (layer 100) are
    ''' Width across and Height tall; the tube, Circum round, is made of the two U pieces and the
    ''' gusset, each Circum / 4 wide. The gusset (layer 101) is as long as the U's outer curve,
    ''' inner curve and rounded ends together.
    ''' </summary>
    Friend Sub NeckPillow()
        Dim dTube As Double = udtAccess.Circum / 4
        Dim dGusset As Double

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        'outer curve round the back of the neck
        dpP0.X = 0 : dpP0.Y = udtAccess.Height - dTube / 2
        dpP1.X = udtAccess.Width / 2 : dpP1.Y = 0
        dpP2.X = udtAccess.Width : dpP2.Y = dpP0.Y
        AddArcBP(dpP0, dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 2)
        dGusset = LENGTHOFARC(dpP0, dpP1, dpP2)
        CircleMarking(dpP1)

        'inner curve against the neck
        P0.X = dTube : P0.Y = dpP0.Y
        P1.X = udtAccess.Width / 2 : P1.Y = dTube
        P2.X = udtAccess.Width - dTube : P2.Y = dpP0.Y
        AddArcBP(P0, P1, P2)
        dGusset = dGusset + LENGTHOFARC(P0, P1, P2)
        CircleMarking(P1)

        'rounded ends
        P3.X = dTube / 2 : P3.Y = udtAccess.Height
        AddArcBP(dpP0, P3, P0)
        dGusset = dGusset + LENGTHOFARC(dpP0, P3, P0) * 2
        P3.X = udtAccess.Width - dTube / 2
        AddArcBP(P2, P3, dpP2)

        dpP0.X = udtAccess.Width / 2 : dpP0.Y = dTube * 0.2
        dpP1.X = dpP0.X : dpP1.Y = dTube * 0.8
        DrawGrainline(dpP0, dpP1)

        dpP0.X = dTube * 0.2 : dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Neck Pillow"
        DrawStyleText(dpP0, 100)

        'gusset below the pillow
        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFront)
        dpP0.X = 0 : dpP0.Y = -(dTube + 2)
        dpP1.X = dGusset : dpP1.Y = dpP0.Y
        AddLineBP(dpP0, dpP1)
        dpP2.X = dGusset : dpP2.Y = dpP0.Y + dTube
        AddLineBP(dpP1, dpP2)
        P0.X = 0 : P0.Y = dpP2.Y
        AddLineBP(dpP2, P0)
        AddLineBP(P0, dpP0)
        CircleMarking(dpP0)
        CircleMarking(P0)

        dpP0.X = 1 : dpP0.Y = dpP0.Y + dTube / 2
        dpP1.X = dGusset - 1 : dpP1.Y = dpP0.Y
        DrawGrainline(dpP0, dpP1)
        dpP0.X = dGusset / 3 : dpP0.Y = dpP0.Y + 0.25
        gsPieceName = "Neck Pillow Gusset"
        DrawText(dpP0, 101)

        If udtSetting.SeamAll > 0 Then
            AddSeams(100, colUFront, True)
            AddSeams(101, colUCFront, True)
        End If
    End Sub

    ''' <summary>
    ''' Rain Hat: a crown of six gores (layer 101), each Length / 6 at the head line and half the
    ''' Depth over the head to the top, and a brim (layer 100) Width wide, shaped as a steep cone so
    ''' that it sheds the rain.
    ''' </summary>
    Friend Sub RainHat()
        dpP0.X = 0 : dpP0.Y = 0
        HatGore("Rain Hat Crown", 101, colUCFront, dpP0, udtAccess.Length, udtAccess.Depth / 2)
        dpP0.X = udtAccess.Length / 6 + 2 : dpP0.Y = 0
        HatBrim("Rain Hat Brim", 100, colUFront, dpP0, udtAccess.Length, udtAccess.Width, 1.5)
    End Sub

    ''' <summary>
    ''' One crown gore with its bottom left corner at dpOrigin: dCircum / 6 across the head line,
    ''' dHeight to its point, the sides curving in as a sixth of a round crown does. Cut 6.
    ''' </summary>
    Private Sub HatGore(ByVal sName As String, ByVal iLayer As Integer, ByVal colLayer As System.Drawing.Color, ByVal dpOrigin As Point2d, ByVal dCircum As Double, ByVal dHeight As Double)
        Dim dBase As Double = dCircum / 6

        gActiveCAD.SetLayer(-1, iLayer)
        gActiveCAD.SetColor(-1, colLayer)
        P0 = dpOrigin
        P1.X = P0.X + dBase : P1.Y = P0.Y
        P2.X = P0.X + dBase / 2 : P2.Y = P0.Y + dHeight
        AddLineBP(P0, P1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 6)
        'at half height a gore of a round crown is cos(45) of its base across
        P3.X = P2.X + dBase / 2 * 0.7071 : P3.Y = P0.Y + dHeight / 2
        AddArcBP(P1, P3, P2)
        P3.X = P2.X - dBase / 2 * 0.7071
        AddArcBP(P2, P3, P0)
        P3.X = P2.X : P3.Y = P0.Y
        CircleMarking(P3)
        CircleMarking(P2)

        P3.Y = P0.Y + dHeight * 0.15
        P4.X = P2.X : P4.Y = P0.Y + dHeight * 0.6
        DrawGrainline(P3, P4)
        P3.X = P0.X + dBase * 0.15 : P3.Y = P0.Y + dHeight * 0.3
        gsPieceName = sName
        DrawStyleText(P3, iLayer)

        If udtSetting.SeamAll > 0 Then AddSeams(iLayer, colLayer, True)
    End Sub

    ''' <summary>
    ''' A brim with its lowest point level with dpOrigin.Y, its left edge at dpOrigin.X: a ring
    ''' dWidth wide whose inner edge is dCircum long, cut as a cone. dCone is how much larger the
    ''' flat radius is than the head's: 1 would lie flat, larger values turn the brim down more.
    ''' The ring is cut open at CB, where its two straight ends are seamed; CF is marked.
    ''' </summary>
    Private Sub HatBrim(ByVal sName As String, ByVal iLayer As Integer, ByVal colLayer As System.Drawing.Color, ByVal dpOrigin As Point2d, ByVal dCircum As Double, ByVal dWidth As Double, ByVal dCone As Double)
        Dim dInner As Double = dCircum * dCone / (2 * Math.PI)
        Dim dOuter As Double = dInner + dWidth
        Dim dHalf As Double = 180 / dCone
        Dim dpCentre As Point2d

        gActiveCAD.SetLayer(-1, iLayer)
        gActiveCAD.SetColor(-1, colLayer)
        dpCentre.X = dpOrigin.X + dOuter : dpCentre.Y = dpOrigin.Y + dOuter
        AccessoryCurve(dpCentre, dInner, dInner, -90 - dHalf, -90 + dHalf, 4)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 2)
        AccessoryCurve(dpCentre, dOuter, dOuter, -90 - dHalf, -90 + dHalf, 4)
        P0 = EllipsePoint(dpCentre, dInner, dInner, -90 - dHalf)
        P1 = EllipsePoint(dpCentre, dOuter, dOuter, -90 - dHalf)
        AddLineBP(P0, P1)
        P2 = EllipsePoint(dpCentre, dInner, dInner, -90 + dHalf)
        P3 = EllipsePoint(dpCentre, dOuter, dOuter, -90 + dHalf)
        AddLineBP(P2, P3)
        'CF
        P0.X = dpCentre.X : P0.Y = dpCentre.Y - dInner
        P1.X = dpCentre.X : P1.Y = dpCentre.Y - dOuter
        DrawCF(P0, P1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)
        CircleMarking(P0)

        P0.X = dpCentre.X - dOuter + dWidth / 2 : P0.Y = dpCentre.Y - dWidth / 2
        P1.X = dpCentre.X - dOuter + dWidth / 2 : P1.Y = dpCentre.Y + dWidth / 2
        DrawGrainline(P0, P1)
        P0.X = dpCentre.X - dInner / 2 : P0.Y = dpCentre.Y - dInner - dWidth / 2
        gsPieceName = sName
        DrawText(P0, iLayer)

        If udtSetting.SeamAll > 0 Then AddSeams(iLayer, colLayer, True)
    End Sub

    ''' <summary>
    ''' Draws the part of the ellipse centred on dpCentre with radii dRadiusX and dRadiusY from
    ''' dStartAngle to dEndAngle (degrees anticlockwise from +X) as iArcs three-point arcs, and
    ''' returns the length drawn.
    ''' </summary>
    Private Function AccessoryCurve(ByVal dpCentre As Point2d, ByVal dRadiusX As Double, ByVal dRadiusY As Double, ByVal dStartAngle As Double, ByVal dEndAngle As Double, ByVal iArcs As Integer) As Double
        Dim PA, PM, PB As Point2d
        Dim dStep As Double = (dEndAngle - dStartAngle) / iArcs
        Dim dDrawn As Double = 0
        Dim j As Integer
        For j = 0 To iArcs - 1
            PA = EllipsePoint(dpCentre, dRadiusX, dRadiusY, dStartAngle + dStep * j)
            PM = EllipsePoint(dpCentre, dRadiusX, dRadiusY, dStartAngle + dStep * (j + 0.5))
            PB = EllipsePoint(dpCentre, dRadiusX, dRadiusY, dStartAngle + dStep * (j + 1))
            AddArcBP(PA, PM, PB)
            dDrawn = dDrawn + LENGTHOFARC(PA, PM, PB)
        Next
        Return dDrawn
    End Function

    Private Function EllipsePoint(ByVal dpCentre As Point2d, ByVal dRadiusX As Double, ByVal dRadiusY As Double, ByVal dAngle As Double) As Point2d
        Dim P As Point2d
        P.X = dpCentre.X + dRadiusX * Math.Cos(dAngle * Math.PI / 180)
        P.Y = dpCentre.Y + dRadiusY * Math.Sin(dAngle * Math.PI / 180)
        Return P
    End Function

End Module
