' Draws peplum and skirt pattern pieces into the active CAD document from the measurements in
' udtAccess (Circum, Length, Height) and the seam setting udtSetting.SeamAll. Each Friend Sub
' works in the same order: it sets a layer and colour, then builds lines, arcs and markers by
' filling the module's shared scratch points and passing them to the drawing helpers. It sets the
' shared gsPieceName just before each DrawText call. Seams are added per layer only after all
' pieces exist, and only when SeamAll is above zero. SeparatePieces is then called per layer with
' an offset point. Because the scratch points are shared, a value computed early in a Sub stays
' valid only until the next step that reassigns it.
#Region "Option Statements"
Option Explicit On
#End Region

Module modPeplumsVintage
    ''' <summary>
    ''' Scratch endpoints passed to every drawing call. Each Sub reassigns them before use, so
    ''' nothing carries over between Subs, but within a Sub a value left by an earlier step can
    ''' still be read.
    ''' </summary>
    Private dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d
    ''' <summary>
    ''' Length of the pocket front's top edge, from x = Circum * 0.125 to OP. It is set and read
    ''' only in PocketPeplum, where it spaces the three pleats.
    ''' </summary>
    Private LegLength As Double
    ''' <summary>
    ''' Result points filled by Locate, LocateMid, LocateMidArc and LinePt. PocketPeplum relies on
    ''' P9 keeping its front-piece value until the pocket piece draws its notch.
    ''' </summary>
    Private P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d, P4 As Point2d, P5 As Point2d, P6 As Point2d, P7 As Point2d, P8 As Point2d, P9 As Point2d
    ''' <summary>
    ''' Holds each notch position found on a belt or side edge just before that notch is marked.
    ''' </summary>
    Private P10 As Point2d

#Region "Tiered Peplum Patterns"
    ''' <summary>
    ''' Draws two rectangular tiers and two belts, all starting at the origin, each on its own
    ''' layer, then adds seams and passes the offsets. Tier width is Circum * 0.67. With Circum 30
    ''' and Length 10, tier 1 is 20.1 by 10 and tier 2 is 20.1 by 6.7.
    ''' </summary>
    Friend Sub TieredPeplum()
        'Tier 1
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        'Layer 1

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Length
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = udtAccess.Length
        dpP1.X = udtAccess.Circum * 0.67
        dpP1.Y = udtAccess.Length
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP0)
        CircleMarking(dpP1)

        'side
        dpP0.X = udtAccess.Circum * 0.67
        dpP0.Y = udtAccess.Length
        dpP1.X = udtAccess.Circum * 0.67
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Circum * 0.67
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Grainline & Title
        'Grainline
        dpP0.X = udtAccess.Circum / 4
        dpP0.Y = 1
        dpP1.X = udtAccess.Circum / 4
        dpP1.Y = udtAccess.Length - 1
        DrawGrainline(dpP0, dpP1)
        'Piece Name
        dpP0.X = udtAccess.Circum / 3
        dpP0.Y = udtAccess.Length / 2
        ' gsPieceName is a shared global read by DrawText, so it has to be assigned immediately
        ' before each DrawText call.
        gsPieceName = "Tiered Peplum - Layer 1"
        DrawText(dpP0, 100)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        'Layer 2
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Length * 0.67
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = udtAccess.Length * 0.67
        dpP1.X = udtAccess.Circum * 0.67
        dpP1.Y = udtAccess.Length * 0.67
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP0)
        CircleMarking(dpP1)

        'side
        dpP0.X = udtAccess.Circum * 0.67
        dpP0.Y = udtAccess.Length * 0.67
        dpP1.X = udtAccess.Circum * 0.67
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Circum * 0.67
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Grainline & Title
        'Grainline
        dpP0.X = udtAccess.Circum / 4
        dpP0.Y = 1
        dpP1.X = udtAccess.Circum / 4
        dpP1.Y = udtAccess.Length * 0.67 - 1
        DrawGrainline(dpP0, dpP1)
        'Piece Name
        dpP0.X = udtAccess.Circum / 3
        ' The label stays at Length / 2, which still lies inside the shorter tier because 0.5 is
        ' below 0.67.
        dpP0.Y = udtAccess.Length / 2
        gsPieceName = "Tiered Peplum - Layer 2"
        DrawText(dpP0, 104)


        'BELT
        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFront)

        ' The belt strip spans y = 0 down to -2 * Height. The center-back line extends SeamAll
        ' past both long edges so it crosses the seam allowance.
        dpP0.X = 0
        dpP0.Y = udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = -(udtAccess.Height * 2 + udtSetting.SeamAll)
        DrawCB(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = -(udtAccess.Height * 2)
        ' The button belt runs Circum / 2 plus 2 units. The center-front line drawn at Circum / 2
        ' therefore leaves a 2-unit overlap beyond it.
        dpP1.X = udtAccess.Circum / 2 + 2
        dpP1.Y = -(udtAccess.Height * 2)
        AddLineBP(dpP0, dpP1)
        ' Notches go at a quarter and three quarters of the half circumference, measured from
        ' center back. With Circum 30 they fall at 3.75 and 11.25.
        Locate(dpP0, dpP1, udtAccess.Circum / 2 * 0.25, P10)
        CircleMarking(P10)
        Locate(dpP0, dpP1, udtAccess.Circum / 2 * 0.75, P10)
        CircleMarking(P10)
        dpP0.X = udtAccess.Circum / 2 + 2
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2 + 2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Circum / 2
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2
        dpP1.Y = 0
        DrawCF(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Circum / 2 + 2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, udtAccess.Circum / 2 * 0.25, P10)
        CircleMarking(P10)
        Locate(dpP0, dpP1, udtAccess.Circum / 2 * 0.75, P10)
        CircleMarking(P10)
        ' The label sits on the belt's vertical middle, at y = -Height.
        dpP0.X = udtAccess.Circum / 4
        dpP0.Y = -udtAccess.Height
        gsPieceName = "Tiered Peplum - Belt"
        DrawText(dpP0, 101)


        'Tie Belt
        gActiveCAD.SetLayer(-1, 107)
        gActiveCAD.SetColor(-1, colUCBack)

        dpP0.X = 0
        dpP0.Y = udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = -(udtAccess.Height * 2 + udtSetting.SeamAll)
        DrawCB(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = -(udtAccess.Height * 2)
        ' The tie belt repeats the button belt layout but extends 15 units past center front
        ' instead of 2.
        dpP1.X = udtAccess.Circum / 2 + 15
        dpP1.Y = -(udtAccess.Height * 2)
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, udtAccess.Circum / 2 * 0.25, P10)
        CircleMarking(P10)
        Locate(dpP0, dpP1, udtAccess.Circum / 2 * 0.75, P10)
        CircleMarking(P10)
        dpP0.X = udtAccess.Circum / 2 + 15
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2 + 15
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Circum / 2
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2
        dpP1.Y = 0
        DrawCF(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Circum / 2 + 15
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, udtAccess.Circum / 2 * 0.25, P10)
        CircleMarking(P10)
        Locate(dpP0, dpP1, udtAccess.Circum / 2 * 0.75, P10)
        CircleMarking(P10)

        dpP0.X = udtAccess.Circum / 4
        dpP0.Y = -udtAccess.Height
        gsPieceName = "Pleated Peplum - Tie Belt"
        DrawText(dpP0, 107)
        ' Seams are added only after every piece is drawn, once per layer with that layer's
        ' colour. They are skipped entirely when SeamAll is zero or negative.
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(107, colUCBack, True)
        ' Layer 100 is not passed to SeparatePieces. The belts get offsets below the origin and
        ' tier 2 gets one above it. With Height 1.5 and Length 10, the offsets are (0, -4.5) for
        ' the button belt, (0, 13) for tier 2 and (0, -16.5) for the tie belt.
        dpP0.X = 0
        dpP0.Y = -(udtAccess.Height + 3)
        SeparatePieces(101, dpP0)
        dpP0.X = 0
        dpP0.Y = udtAccess.Length + 3
        SeparatePieces(104, dpP0)
        dpP0.X = 0
        dpP0.Y = -(udtAccess.Height + 15)
        SeparatePieces(107, dpP0)
    End Sub

    ''' <summary>
    ''' Draws one hanky-hem body piece whose waist comes from a circle of circumference Circum. It
    ''' then draws a button belt above the origin and a tie belt below it.
    ''' </summary>
    Friend Sub HankyHemPeplum()
        gActiveCAD.SetLayer(-1, 100)

        gActiveCAD.SetColor(-1, colUFront)
        ' dRad is the radius whose circle has circumference Circum. With Circum 30 it is about
        ' 4.775, so dpP2 lands near (9.55, 9.55).
        Dim dRad As Double = udtAccess.Circum / (2 * 3.14159265358979)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0.25
        dpP1.Y = 0
        dpP2.X = dRad * 2
        dpP2.Y = dRad * 2
        ' P0 is the point LocateMidArc returns for the three points. It is passed to AddArcBP as
        ' the third point and later becomes the target of the closing edge drawn from the hem
        ' corner.
        LocateMidArc(dpP0, dpP1, dpP2, P0)
        AddArcBP(dpP0, dpP1, P0)
        CircleMarking(dpP0)
        RectangleMarking(P0)

        ' The outline runs down the left edge by Length, across the hem to x = 2 * dRad + Length,
        ' and then back to P0.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = -udtAccess.Length
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = -udtAccess.Length
        dpP1.X = dRad * 2 + udtAccess.Length
        dpP1.Y = -udtAccess.Length
        AddLineBP(dpP0, dpP1)
        dpP0.X = dRad * 2 + udtAccess.Length
        dpP0.Y = -udtAccess.Length
        AddLineBP(dpP0, P0)

        'Piece Name
        dpP0.X = dRad
        dpP0.Y = -dRad
        gsPieceName = "Hanky Hem Peplum"
        DrawText(dpP0, 100)

        'BELT
        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFront)

        ' Unlike the other belts, this button belt is built in positive y from 0 to 2 * Height.
        ' Its center-back line runs from -SeamAll up to 2 * Height + SeamAll, and its layer's
        ' offset at the end is upward.
        dpP0.X = 0
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = udtAccess.Height * 2 + udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = udtAccess.Height * 2
        dpP1.X = udtAccess.Circum / 2 + 2
        dpP1.Y = udtAccess.Height * 2
        AddLineBP(dpP0, dpP1)
        ' A single rectangle notch goes at Circum / 4 from center back, which is the middle of the
        ' half circumference. With Circum 30 it sits at 7.5.
        Locate(dpP0, dpP1, udtAccess.Circum / 4, P10)
        RectangleMarking(P10)
        CircleMarking(dpP0)
        dpP0.X = udtAccess.Circum / 2 + 2
        dpP0.Y = udtAccess.Height * 2
        dpP1.X = udtAccess.Circum / 2 + 2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Circum / 2
        dpP0.Y = udtAccess.Height * 2
        dpP1.X = udtAccess.Circum / 2
        dpP1.Y = 0
        DrawCF(dpP0, dpP1)
        CircleMarking(dpP0)
        CircleMarking(dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Circum / 2 + 2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, udtAccess.Circum / 4, P10)
        RectangleMarking(P10)
        CircleMarking(dpP0)

        dpP0.X = udtAccess.Circum / 4
        dpP0.Y = udtAccess.Height
        gsPieceName = "Tiered Peplum - Belt"
        DrawText(dpP0, 101)

        'Tie Belt
        gActiveCAD.SetLayer(-1, 107)
        gActiveCAD.SetColor(-1, colUCBack)

        ' The tie belt returns to negative y, matching the belt layout in the other Subs.
        dpP0.X = 0
        dpP0.Y = udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = -(udtAccess.Height * 2 + udtSetting.SeamAll)
        DrawCB(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2 + 15
        dpP1.Y = -(udtAccess.Height * 2)
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, udtAccess.Circum / 4, P10)
        RectangleMarking(P10)
        CircleMarking(dpP0)
        dpP0.X = udtAccess.Circum / 2 + 15
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2 + 15
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Circum / 2
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2
        dpP1.Y = 0
        DrawCF(dpP0, dpP1)
        CircleMarking(dpP0)
        CircleMarking(dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Circum / 2 + 15
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, udtAccess.Circum / 4, P10)
        RectangleMarking(P10)
        CircleMarking(dpP0)
        dpP0.X = udtAccess.Circum / 4
        dpP0.Y = -udtAccess.Height
        gsPieceName = "Tiered Peplum - Tie Belt"
        DrawText(dpP0, 107)

        ' Layer 104 is not drawn in this Sub, so seams and offsets are requested only for the
        ' three layers that exist.
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(107, colUCBack, True)
        dpP0.X = 0
        dpP0.Y = udtAccess.Height + 3
        SeparatePieces(101, dpP0)
        dpP0.X = 0
        dpP0.Y = -(udtAccess.Height + 15)
        SeparatePieces(107, dpP0)
    End Sub

    ''' <summary>
    ''' Draws one pleated body piece whose waist is widened by 10 units of ease plus one pleat unit
    ''' per gap. Darts and pleat lines run along its top, and the two belts follow.
    ''' </summary>
    Friend Sub PleatedPeplum()
        '6" pleated Peplum with 2.5" back
        gActiveCAD.SetLayer(-1, 100)

        gActiveCAD.SetColor(-1, colUFront)
        ' With Circum 30 the values are: HalfCircum 15, HalfCircumAllowance 20, SeamAllowance 5,
        ' DartSpace 5 / 10 = 0.5, and Length 20 + 5 * 1 = 25.
        Dim HalfCircum As Double = udtAccess.Circum / 2
        Dim HalfCircumAllowance As Double = (udtAccess.Circum + 10) / 2
        Dim SeamAllowance As Double = HalfCircumAllowance - HalfCircum
        Dim Pleats As Integer = 4
        Dim PleatUnit As Double = 1
        Dim Pleatspace As Double = HalfCircumAllowance / Pleats
        Dim DartLength As Double = 1
        Dim DartWidth As Double = 4.5

        ' DartSpace splits the 5 units of ease into two legs for each of the Pleats + 1 gaps. It
        ' is how far each leg shifts sideways between its base and the top edge.
        Dim DartSpace As Double = SeamAllowance / ((Pleats + 1) * 2)
        Dim Length As Double = HalfCircumAllowance + (Pleats + 1) * PleatUnit
        Dim i As Integer
        'BACK
        dpP0.X = 0
        ' The center-front line at x = 0 runs from SeamAll above the top edge to SeamAll below the
        ' hem's lowest point at -0.33 * Length.
        dpP0.Y = udtAccess.Length + udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = -(udtAccess.Length * 0.33 + udtSetting.SeamAll)
        DrawCF(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = udtAccess.Length

        dpP1.X = Length
        dpP1.Y = udtAccess.Length

        ' grainline is centered between pleats not at this beginning point
        AddLineBP(dpP0, dpP1)
        dpP0.X = Length
        dpP0.Y = udtAccess.Length
        dpP1.X = Length
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP0)

        ' The hem curve runs from the bottom of the right side at (Length, 0) to (0, -0.33 *
        ' Length). The point (0.25, -0.33 * Length) is passed to AddArcBP between those two ends.
        dpP0.X = Length
        dpP0.Y = 0
        dpP1.X = 0.25
        dpP1.Y = -(udtAccess.Length * 0.33)
        dpP2.X = 0
        dpP2.Y = -(udtAccess.Length * 0.33)
        AddArcBP(dpP0, dpP1, dpP2)
        'FRONT
        'Draw center fold dart leg
        dpP0.X = DartLength / 2
        dpP0.Y = udtAccess.Length - DartWidth
        dpP1.X = DartLength / 2 + DartSpace
        dpP1.Y = udtAccess.Length
        DrawDartLeg(dpP0, dpP1)
        SmallCircleMarking(dpP0)
        dpP0.X = Length - DartLength / 2 - DartSpace
        dpP0.Y = udtAccess.Length
        dpP1.X = Length - DartLength / 2
        dpP1.Y = udtAccess.Length - DartWidth
        DrawDartLeg(dpP0, dpP1)
        SmallCircleMarking(dpP1)

        Dim StartPoint As Point2d
        ' Pleat centers sit at multiples of Length / (Pleats + 1). With Length 25 they fall at x =
        ' 5, 10, 15 and 20, with Extension growing by 5 on each pass.
        StartPoint.X = Length / (Pleats + 1)
        StartPoint.Y = udtAccess.Length
        Dim Extension As Double = 0
        For i = 1 To Pleats
            ' Draw Pleat Center Line
            dpP0.X = StartPoint.X + Extension
            dpP0.Y = udtAccess.Length
            dpP1.X = StartPoint.X + Extension
            dpP1.Y = udtAccess.Length - DartWidth
            DrawPleatCenter(dpP0, dpP1)

            ' Draw Pleat Dart Line
            dpP0.X = StartPoint.X - DartLength / 2 + Extension
            dpP0.Y = udtAccess.Length - DartWidth
            dpP1.X = StartPoint.X - DartLength / 2 + Extension - DartSpace
            dpP1.Y = udtAccess.Length
            DrawDartLeg(dpP0, dpP1)
            SmallCircleMarking(dpP0)

            dpP0.X = StartPoint.X + DartLength / 2 + Extension
            dpP0.Y = udtAccess.Length - DartWidth
            dpP1.X = StartPoint.X + DartLength / 2 + Extension + DartSpace
            dpP1.Y = udtAccess.Length
            DrawDartLeg(dpP0, dpP1)
            SmallCircleMarking(dpP0)

            Extension += Length / (Pleats + 1)
        Next i

        'grainline & title
        dpP0.X = 10
        dpP0.Y = udtAccess.Length / 2
        gsPieceName = "Pleated Peplum - Front/Back"
        DrawText(dpP0, 100)

        'BELT
        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFront)

        ' The button and tie belts repeat the TieredPeplum layout without the quarter-point
        ' notches. Instead, both ends of the center-front line are marked.
        dpP0.X = 0
        dpP0.Y = udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = -(udtAccess.Height * 2 + udtSetting.SeamAll)
        DrawCB(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2 + 2
        dpP1.Y = -(udtAccess.Height * 2)
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Circum / 2 + 2
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2 + 2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Circum / 2
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2
        dpP1.Y = 0
        DrawCF(dpP0, dpP1)
        CircleMarking(dpP0)
        CircleMarking(dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Circum / 2 + 2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Circum / 4
        dpP0.Y = -udtAccess.Height

        gsPieceName = "Pleated Peplum - Button Belt"
        DrawText(dpP0, 101)

        'Tie Belt
        gActiveCAD.SetLayer(-1, 107)
        gActiveCAD.SetColor(-1, colUCBack)

        dpP0.X = 0
        dpP0.Y = udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = -(udtAccess.Height * 2 + udtSetting.SeamAll)
        DrawCB(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2 + 15
        dpP1.Y = -(udtAccess.Height * 2)
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Circum / 2 + 15
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2 + 15
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Circum / 2
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2
        dpP1.Y = 0
        DrawCF(dpP0, dpP1)
        CircleMarking(dpP0)
        CircleMarking(dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Circum / 2 + 15
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Circum / 4
        dpP0.Y = -udtAccess.Height
        gsPieceName = "Pleated Peplum - Tie Belt"
        DrawText(dpP0, 107)
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(107, colUCBack, True)
        ' The belts are offset by Height + 5 and Height + 15 below. The body on layer 100 is not
        ' passed to SeparatePieces.
        dpP0.X = 0
        dpP0.Y = -(udtAccess.Height + 5)
        SeparatePieces(101, dpP0)
        dpP0.X = 0
        dpP0.Y = -(udtAccess.Height + 15)
        SeparatePieces(107, dpP0)
    End Sub

    ''' <summary>
    ''' Uses the same body outline and hem curve as PleatedPeplum, but the width is the full Circum
    ''' and there are no darts or pleat lines. The belts match the pleated version.
    ''' </summary>
    Friend Sub RuffledPeplum()
        gActiveCAD.SetLayer(-1, 100)

        gActiveCAD.SetColor(-1, colUFront)
        'BACK
        dpP0.X = 0
        dpP0.Y = udtAccess.Length + udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = -(udtAccess.Length * 0.33 + udtSetting.SeamAll)
        DrawCF(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = udtAccess.Length
        ' The top edge spans the whole Circum with no ease added.
        dpP1.X = udtAccess.Circum
        dpP1.Y = udtAccess.Length
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Circum
        dpP0.Y = udtAccess.Length
        dpP1.X = udtAccess.Circum
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP0)

        dpP0.X = udtAccess.Circum
        dpP0.Y = 0
        dpP1.X = 0.25
        dpP1.Y = -(udtAccess.Length * 0.33)
        dpP2.X = 0
        dpP2.Y = -(udtAccess.Length * 0.33)
        AddArcBP(dpP0, dpP1, dpP2)

        'grainline & title
        dpP0.X = 10
        dpP0.Y = udtAccess.Length / 2
        gsPieceName = "Ruffled Peplum - Front/Back"
        DrawText(dpP0, 100)

        'BELT
        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFront)

        dpP0.X = 0
        dpP0.Y = udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = -(udtAccess.Height * 2 + udtSetting.SeamAll)
        DrawCB(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2 + 2
        dpP1.Y = -(udtAccess.Height * 2)
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Circum / 2 + 2
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2 + 2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Circum / 2
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2
        dpP1.Y = 0
        DrawCF(dpP0, dpP1)
        CircleMarking(dpP0)
        CircleMarking(dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Circum / 2 + 2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Circum / 4
        dpP0.Y = -udtAccess.Height
        gsPieceName = "Ruffled Peplum - Button Belt"
        DrawText(dpP0, 101)

        'Tie Belt
        gActiveCAD.SetLayer(-1, 107)
        gActiveCAD.SetColor(-1, colUCBack)

        dpP0.X = 0
        dpP0.Y = udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = -(udtAccess.Height * 2 + udtSetting.SeamAll)
        DrawCB(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2 + 15
        dpP1.Y = -(udtAccess.Height * 2)
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Circum / 2 + 15
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2 + 15
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Circum / 2
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2
        dpP1.Y = 0
        DrawCF(dpP0, dpP1)
        CircleMarking(dpP0)
        CircleMarking(dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Circum / 2 + 15
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Circum / 4
        dpP0.Y = -udtAccess.Height
        gsPieceName = "Ruffled Peplum - Tie Belt"
        DrawText(dpP0, 107)
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(107, colUCBack, True)

        dpP0.X = 0
        dpP0.Y = -(udtAccess.Height + 5)
        SeparatePieces(101, dpP0)
        dpP0.X = 0
        dpP0.Y = -(udtAccess.Height + 15)
        SeparatePieces(107, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a front with three pleats, then a pocket piece that shares the front's slanted side
    ''' and pocket opening, then a narrow back piece.
    ''' </summary>
    Friend Sub PocketPeplum()
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        ' OP is the x of the top of the pocket opening: (Circum + 10) / 2 - 2 + 3, which equals
        ' Circum / 2 + 6. With Circum 30, OP is 21 and Circum * 0.125 is 3.75.
        Dim OP As Double = (udtAccess.Circum + 10) / 2 - 2
        OP = OP + 3
        dpP0.X = OP + udtAccess.Circum * 0.125
        dpP0.Y = udtAccess.Length
        dpP1.X = OP - udtAccess.Circum * 0.125
        dpP1.Y = 0
        ' P0 is the point Locate gives Circum * 0.125 along the slanted side from its top end; it
        ' is then moved left by that same amount. With Circum 30 and Length 10, the side runs from
        ' (24.75, 10) to (17.25, 0) and is 12.5 long. P0 is (22.5, 7) before the shift and (18.75,
        ' 7) after; the front uses only its y.
        Locate(dpP0, dpP1, udtAccess.Circum * 0.125, P0)
        P0.X = P0.X - udtAccess.Circum * 0.125

        dpP0.X = udtAccess.Circum * 0.125
        dpP0.Y = udtAccess.Length
        dpP1.X = udtAccess.Circum * 0.125
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' P9 is the midpoint of this left edge, and it is kept for the pocket piece's notch
        ' further down.
        LocateMid(dpP0, dpP1, P9)
        LeftNotch(P9)

        ' A filled marker on the left edge at P0's height shows where the pocket piece's left edge
        ' begins.
        dpP0.X = udtAccess.Circum * 0.125
        dpP0.Y = P0.Y
        FilledCircleMarking(dpP0)

        dpP0.X = udtAccess.Circum * 0.125
        dpP0.Y = udtAccess.Length
        dpP1.X = OP
        dpP1.Y = udtAccess.Length
        ' Three pleats go at the quarter points of the top edge from x = 3.75 to OP. With
        ' LegLength 17.25 they fall at about x = 8.06, 12.38 and 16.69. This step overwrites P0,
        ' which is why it is recomputed before the pocket piece.
        LegLength = LINELENGTH(dpP0, dpP1)
        Locate(dpP0, dpP1, LegLength * 0.25, P0)
        Locate(dpP0, dpP1, LegLength * 0.5, P1)
        Locate(dpP0, dpP1, LegLength * 0.75, P2)

        dpP0.X = P0.X - 1
        dpP0.Y = P0.Y
        dpP1.X = P0.X - 0.5
        dpP1.Y = P0.Y - 3
        DrawMarkings(dpP0, dpP1)
        dpP0.X = P0.X + 1
        dpP0.Y = P0.Y
        dpP1.X = P0.X + 0.5
        dpP1.Y = P0.Y - 3
        DrawMarkings(dpP0, dpP1)
        dpP1.X = P0.X
        dpP1.Y = P0.Y - 3
        DrawPleatCenter(P0, dpP1)

        dpP0.X = P1.X - 1
        dpP0.Y = P1.Y
        dpP1.X = P1.X - 0.5
        dpP1.Y = P1.Y - 3
        DrawMarkings(dpP0, dpP1)
        dpP0.X = P1.X + 1
        dpP0.Y = P1.Y
        dpP1.X = P1.X + 0.5
        dpP1.Y = P1.Y - 3
        DrawMarkings(dpP0, dpP1)
        dpP1.X = P1.X
        dpP1.Y = P1.Y - 3
        DrawPleatCenter(P1, dpP1)

        dpP0.X = P2.X - 1
        dpP0.Y = P2.Y
        dpP1.X = P2.X - 0.5
        dpP1.Y = P2.Y - 3
        DrawMarkings(dpP0, dpP1)
        dpP0.X = P2.X + 1
        dpP0.Y = P2.Y
        dpP1.X = P2.X + 0.5
        dpP1.Y = P2.Y - 3
        DrawMarkings(dpP0, dpP1)
        dpP1.X = P2.X
        dpP1.Y = P2.Y - 3
        DrawPleatCenter(P2, dpP1)

        dpP0.X = udtAccess.Circum * 0.125
        dpP0.Y = udtAccess.Length
        dpP1.X = OP + udtAccess.Circum * 0.125
        dpP1.Y = udtAccess.Length
        AddLineBP(dpP0, dpP1)
        dpP0.X = OP + udtAccess.Circum * 0.125
        dpP0.Y = udtAccess.Length
        dpP1.X = OP - udtAccess.Circum * 0.125
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Marks the top of the pocket opening at OP on the top edge.
        dpP0.X = OP
        dpP0.Y = udtAccess.Length
        CircleMarking(dpP0)
        dpP0.X = OP - udtAccess.Circum * 0.125
        dpP0.Y = 0
        dpP1.X = udtAccess.Circum * 0.125
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)


        dpP0.X = 10
        dpP0.Y = udtAccess.Length / 2
        gsPieceName = "Pocket Peplum - Front"
        DrawText(dpP0, 100)


        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        ' Recomputes P0 exactly as before, because the pleat placement replaced it.
        dpP0.X = OP + udtAccess.Circum * 0.125
        dpP0.Y = udtAccess.Length
        dpP1.X = OP - udtAccess.Circum * 0.125
        dpP1.Y = 0
        Locate(dpP0, dpP1, udtAccess.Circum * 0.125, P0)
        P0.X = P0.X - udtAccess.Circum * 0.125

        ' The pocket piece's left edge starts at P0's height rather than at the top, matching the
        ' filled marker on the front.
        dpP0.X = udtAccess.Circum * 0.125
        dpP0.Y = P0.Y
        dpP1.X = udtAccess.Circum * 0.125
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' The notch uses P9, which still holds the midpoint of the front's left edge.
        LeftNotch(P9)
        FilledCircleMarking(dpP0)

        dpP0.X = OP
        dpP0.Y = udtAccess.Length
        dpP1.X = OP + udtAccess.Circum * 0.125
        dpP1.Y = udtAccess.Length
        AddLineBP(dpP0, dpP1)
        ' The pocket piece's upper boundary runs from the left edge across to P0 and then up to
        ' the opening at OP. A rectangle marker goes at P0.
        dpP0.X = udtAccess.Circum * 0.125
        dpP0.Y = P0.Y
        AddLineBP(dpP0, P0)
        dpP0.X = OP
        dpP0.Y = udtAccess.Length
        AddLineBP(dpP0, P0)
        RectangleMarking(P0)
        dpP0.X = OP + udtAccess.Circum * 0.125
        dpP0.Y = udtAccess.Length
        dpP1.X = OP - udtAccess.Circum * 0.125
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = OP
        dpP0.Y = udtAccess.Length
        CircleMarking(dpP0)
        dpP0.X = OP - udtAccess.Circum * 0.125
        dpP0.Y = 0
        dpP1.X = udtAccess.Circum * 0.125
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 10
        dpP0.Y = udtAccess.Length / 2
        gsPieceName = "Pocket Peplum - Front"
        DrawText(dpP0, 104)

        'Back
        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)
        dpP0.X = udtAccess.Circum * 0.125
        dpP0.Y = udtAccess.Length
        dpP1.X = udtAccess.Circum * 0.125
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        RightNotch(P10)
        dpP0.X = udtAccess.Circum * 0.125
        dpP0.Y = udtAccess.Length
        dpP1.X = 0
        dpP1.Y = udtAccess.Length
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = udtAccess.Length + udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = -udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Circum * 0.125
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 1
        dpP0.Y = udtAccess.Length / 2
        gsPieceName = "Pocket Peplum - Back"
        DrawText(dpP0, 102)
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        dpP0.X = 0
        dpP0.Y = -(udtAccess.Height + 5)
        ' The offsets passed are (-3, 0) for the back and (OP + 3, 0) for the pocket piece. The
        ' front on layer 100 is not passed.
        dpP0.X = -3
        dpP0.Y = 0
        SeparatePieces(102, dpP0)
        dpP0.X = 0
        dpP0.Y = -(udtAccess.Height + 15)
        dpP0.X = OP + 3
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
    End Sub

    ''' <summary>
    ''' Draws one quarter of a circular skirt. The waist is a quarter arc around the origin of
    ''' radius Circum / pi, twice the HankyHemPeplum radius. Straight side edges of Length and two
    ''' outer edges meet at a square corner.
    ''' </summary>
    Friend Sub HankySkirt()
        gActiveCAD.SetLayer(-1, 100)

        gActiveCAD.SetColor(-1, colUFront)
        ' With Circum 30, dRad is about 9.549. If the arc follows the circle through its three
        ' points, the quarter waist is Circum / 2 = 15 long.
        Dim dRad As Double = udtAccess.Circum / (2 * 3.14159265358979) * 2
        dpP0.X = dRad
        dpP0.Y = 0
        dpP1.X = dRad + udtAccess.Length
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = -dRad
        dpP2.X = dRad
        dpP2.Y = 0
        ' P0 comes from LinePt with distance dRad and an angle of 45 degrees converted by DEG2RAD.
        ' It is passed to AddArcBP between (0, -dRad) and (dRad, 0).
        LinePt(dpP0, dpP1, dRad, DEG2RAD(45), P0)
        AddArcBP(dpP1, P0, dpP2)

        dpP0.X = 0
        dpP0.Y = -dRad
        dpP1.X = 0
        dpP1.Y = -(dRad + udtAccess.Length)
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = -(dRad + udtAccess.Length)
        dpP1.X = dRad + udtAccess.Length
        dpP1.Y = -(dRad + udtAccess.Length)
        AddLineBP(dpP0, dpP1)
        dpP0.X = dRad + udtAccess.Length
        dpP0.Y = -(dRad + udtAccess.Length)
        dpP1.X = dRad + udtAccess.Length
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' Here seams are added before the label. No offset is requested, because layer 100 is the
        ' only layer drawn.
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

        dpP0.X = dRad
        dpP0.Y = -dRad
        gsPieceName = "Cut 4 or Cut 2 on Fold"
        DrawText(dpP0, 100)
    End Sub

    ''' <summary>
    ''' Draws a flounce whose inner edge is an arc starting at (0, Length), sized from three
    ''' quarters of Circum. The two belts that follow are notched at the arc's measured length.
    ''' </summary>
    Friend Sub FlouncedPeplum()
        ' dPC is the radius whose circle has circumference Circum * 0.75. With Circum 30 it is
        ' about 3.581, so for Length 10 the inner arc ends near (-7.16, 17.16).
        Dim dPC As Double = udtAccess.Circum * 0.75 / (2 * 3.14159265358979)

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        dpP0.X = 0
        dpP0.Y = udtAccess.Length
        dpP1.X = -0.25
        dpP1.Y = udtAccess.Length
        dpP2.X = -dPC * 2
        dpP2.Y = udtAccess.Length + dPC * 2
        AddArcBP(dpP0, dpP1, dpP2)
        ' ArcLen is measured right after the inner arc is drawn, before dpP0 to dpP2 are reused.
        ' It later places the notches on each long edge of both belts.
        Dim ArcLen As Double = LENGTHOFARC(dpP0, dpP1, dpP2)
        CircleMarking(dpP0)
        ' The outer arc runs from a point Length beyond the inner arc's end back to the origin. A
        ' point 0.25 below its start is passed as the middle point.
        dpP0.X = -(dPC * 2 + udtAccess.Length)
        dpP0.Y = udtAccess.Length + dPC * 2
        dpP1.X = dpP0.X
        dpP1.Y = dpP0.Y - 0.25
        dpP2.X = 0
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        ' A straight edge joins the inner arc's start to the outer arc's end.
        dpP0.X = 0
        dpP0.Y = udtAccess.Length
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' The center-back line runs along y = Length + 2 * dPC. It covers the gap between the two
        ' arc ends and reaches SeamAll past each end.
        dpP0.X = -(dPC * 2 - udtSetting.SeamAll)
        dpP0.Y = udtAccess.Length + dPC * 2
        'should be 1.25 wide and equal to fold back width
        dpP1.X = -(dPC * 2 + udtAccess.Length + udtSetting.SeamAll)
        dpP1.Y = udtAccess.Length + dPC * 2
        DrawCB(dpP0, dpP1)
        dpP0.X = -(dPC * 2)
        dpP0.Y = udtAccess.Length / 2
        gsPieceName = "Flounced Peplum"
        DrawText(dpP0, 100)



        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFront)
        dpP0.X = 0
        dpP0.Y = udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = -(udtAccess.Height * 2 + udtSetting.SeamAll)
        DrawCB(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2 + 2
        dpP1.Y = -(udtAccess.Height * 2)
        AddLineBP(dpP0, dpP1)

        ' Each belt edge gets one notch, placed at distance ArcLen from the center-back end of the
        ' edge.
        Locate(dpP0, dpP1, ArcLen, P10)

        CircleMarking(P10)
        dpP0.X = udtAccess.Circum / 2 + 2
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2 + 2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Circum / 2
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2
        dpP1.Y = 0
        DrawCF(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Circum / 2 + 2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, ArcLen, P10)

        CircleMarking(P10)
        dpP0.X = udtAccess.Circum / 4
        dpP0.Y = -udtAccess.Height
        gsPieceName = "Flounced Peplum - Button Belt"
        DrawText(dpP0, 101)


        gActiveCAD.SetLayer(-1, 107)
        gActiveCAD.SetColor(-1, colUCBack)

        dpP0.X = 0
        dpP0.Y = udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = -(udtAccess.Height * 2 + udtSetting.SeamAll)
        DrawCB(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2 + 15
        dpP1.Y = -(udtAccess.Height * 2)
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, ArcLen, P10)

        CircleMarking(P10)
        dpP0.X = udtAccess.Circum / 2 + 15
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2 + 15
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Circum / 2
        dpP0.Y = -(udtAccess.Height * 2)
        dpP1.X = udtAccess.Circum / 2
        dpP1.Y = 0
        DrawCF(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Circum / 2 + 15
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        Locate(dpP0, dpP1, ArcLen, P10)
        CircleMarking(P10)
        dpP0.X = udtAccess.Circum / 4
        dpP0.Y = -udtAccess.Height
        gsPieceName = "Flounced Peplum - Tie Belt"
        DrawText(dpP0, 107)
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(107, colUCBack, True)
        ' These belt offsets also shift left by Circum / 2, whereas the other Subs pass x = 0 for
        ' their belts.
        dpP0.X = -(udtAccess.Circum / 2)
        dpP0.Y = -(udtAccess.Height + 5)
        SeparatePieces(101, dpP0)
        dpP0.X = -(udtAccess.Circum / 2)
        dpP0.Y = -(udtAccess.Height + 15)
        SeparatePieces(107, dpP0)
    End Sub
#End Region
End Module
