Option Strict Off
Option Explicit On
Imports System.Drawing

''' <summary>
''' Accessories the accessories screen calls by name. Sun Hat, Thumbed Mitts, Garment Bag, Bottle
''' Carrier, Tiered Scallops Purse, Muff Reticule and Winter Hat are drawn as the sibling programs
''' draw them; the others are drafted from the sizes the screen offers for them (udtAccess).
''' </summary>
Module modDraftAccessories
    ''' <summary>
    ''' Scratch points and lengths shared by every routine. Each routine sets the values it reads
    ''' before using them.
    ''' </summary>
    Dim dpP0, dpP1, dpP2, P0, P1, P2, P3, P4, P5, P6, P7, P10 As Point2d
    Dim Length1, Length2, Length3, Length4, Length5, FinLength As Double
    Dim iWidth, iHeight, iDepth As Integer
    Dim sText As String
    Dim EHandle As Long = -1
    Dim dNeckLength, LegLength, dAngle, dHeight As Double
    Dim P0a, P1a, P2a, P3a, P4a, P5a As Point2d
    Dim bReturnVal As Boolean = False
    Dim dLength As Double = 0

    ' The bag pieces' layers, by the colours they are drawn and seamed with.
    Private Const F As Integer = 100
    Private Const C As Integer = 101
    Private Const SF As Integer = 102
    Private Const W As Integer = 104
    Private Const Z As Integer = 105
    Private Const P As Integer = 107

    ''' <summary>
    ''' Each piece goes on its own layer: 100 for the arcs, 101 for the Circum by Height band, 102
    ''' for the crown. AddSeams and SeparatePieces take these same layer numbers later, so they must
    ''' match the SetLayer calls.
    ''' </summary>
    Friend Sub SunHat()

        ' top
        gActiveCAD.SetLayer(-1, 100)     ' Define layer Access
        gActiveCAD.SetColor(-1, colUFront)


        Dim Radius As Double
        ' The radius is Circum / 2π, so a full circle of it measures Circum; Circum 22 gives about
        ' 3.50. The crown is that full circle. The inner brim edge is half of it, Circum / 2 long.
        Radius = udtAccess.Circum / 6.28318530717958 '2 * Pi
        dpP0.X = udtAccess.Depth - Radius
        dpP0.Y = udtAccess.Depth
        dpP1.X = udtAccess.Depth
        dpP1.Y = udtAccess.Depth - Radius
        dpP2.X = udtAccess.Depth + Radius
        dpP2.Y = udtAccess.Depth
        ' Lower half of a circle of Radius centred on (Depth, Depth).
        AddArcBP(dpP0, dpP1, dpP2)
        ' Last puts a handle into glEHandle0 and the XData call that follows tags that handle.
        ' Keep the pair straight after the entity it should mark.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)
        LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)
        ' P0 must be taken now, before dpP1 is reused. It is the arc's lowest point, (Depth, Depth
        ' - Radius), and the CF line starts there.
        LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2, P0) ' Locate mid point of the bottom arc for marking gor CF

        ' The two straight ends join the inner and outer arcs at y = Depth, and each is Depth
        ' long.
        dpP0.X = -Radius
        dpP0.Y = udtAccess.Depth
        dpP1.X = udtAccess.Depth - Radius
        dpP1.Y = udtAccess.Depth
        AddLineBP(dpP0, dpP1)
        ' Add begin/end marking  lines
        CircleMarking(dpP1)         ' Circle
        FilledCircleMarking(dpP0)

        dpP0.X = udtAccess.Depth + Radius
        dpP0.Y = udtAccess.Depth
        dpP1.X = udtAccess.Depth + Radius + udtAccess.Depth
        dpP1.Y = udtAccess.Depth
        AddLineBP(dpP0, dpP1)
        ' Add begin/end marking  lines
        CircleMarking(dpP0)         ' Circle
        FilledCircleMarking(dpP1)

        ' The outer arc has the same centre (Depth, Depth) and radius Depth + Radius, so the brim
        ' is Depth wide all round. Its lowest point (Depth, -Radius) is the other end of the CF.
        dpP0.X = -Radius
        dpP0.Y = udtAccess.Depth
        dpP1.X = udtAccess.Depth
        dpP1.Y = -Radius
        dpP2.X = udtAccess.Depth + Radius + udtAccess.Depth
        dpP2.Y = udtAccess.Depth
        AddArcBP(dpP0, dpP1, dpP2)
        'add CF marking
        DrawCF(P0, dpP1)

        dpP0.X = udtAccess.Depth + 4
        dpP0.Y = udtAccess.Depth - Radius / 2
        gsPieceName = "Sun Hat Brim"
        DrawStyleText(dpP0, 100)

        ' brim
        gActiveCAD.SetLayer(-1, 101)     ' Define layer Access
        gActiveCAD.SetColor(-1, colUCFront)

        ' The band's CF is at half its length, Circum / 2.
        dpP0.X = udtAccess.Circum / 2
        dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Circum / 2
        dpP1.Y = 0
        DrawCF(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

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

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = Radius
        AddCircleBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        ' add begin/end marking
        FilledRectangleMarking(dpP1)

        ' No AddSeams call below covers the crown layer 102. Its allowance is drawn here instead,
        ' as a second circle SeamAll larger, recoloured as a seam line.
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

        dpP0.X = 0
        dpP0.Y = udtAccess.Height * 2
        SeparatePieces(101, dpP0)
        dpP0.X = udtAccess.Circum / 2
        dpP0.Y = 0
        SeparatePieces(100, dpP0)
    End Sub 'SunHat

    ''' <summary>
    ''' Draws one mitt outline on layer 100: a body Circum / 2 wide and Length * 0.75 tall, with
    ''' bowed sides and a thumb off the left side.
    ''' </summary>
    Friend Sub ThumbedMitts()

        ' top
        gActiveCAD.SetLayer(-1, 100)     ' Define layer Access
        gActiveCAD.SetColor(-1, colUFront)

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
        ' Dog-ear points sit 0.5 in from each bottom corner and 1 up.
        DrawDOGS(dpP0, dpP1)
        AddLineBP(P1, P2) 'Line P1-P2
        AddLineBP(P0, P3) 'Line P0-P3

        ' Curve the line slightly between P0 and P3
        dLength = LINELENGTH(P4, P3)
        ' dLength is the straight left side from P3 (Length / 3) to P4 (Length * 0.75), that is
        ' Length * 5 / 12, so Length 12 gives 5. It is measured before P4 moves. The right side
        ' from P2 to P5 spans the same distance, so it reuses dLength.
        Locate(P4, P3, dLength / 3, P0a)
        ' The left curve bows 0.5 outward from the straight side.
        P0a.X = P0a.X + 0.5
        dpP0.X = P3.X
        dpP0.Y = P3.Y + 0.25
        AddArcBP(P3, dpP0, P0a)
        dpP0.X = P0a.X
        dpP0.Y = P0a.Y + 0.25
        ' P4 is both input and output here. After this call it is the shifted end of the left
        ' curve, and the thumb below starts from this new P4.
        LocatePtArc(P4, dpP0, P0a, -1, P4)
        P4.X = P4.X + 0.5
        AddArcBP(P0a, dpP0, P4)
        ' Create Thumb
        Locate(P4, dpP0, 1, P1a)
        LinePt(P4, P1a, 1, gdRAngle, P5a)
        ' P5a is both input and output, so the thumb edge ends 3 from P4.
        Locate(P4, P5a, 3, P5a)
        AddLineBP(P4, P5a)

        'Curve the line slightly between P1 and P2
        AddLineBP(P1, P2)
        Locate(P5, P2, dLength / 3, P1a)
        ' The right side bows by -0.5, the mirror of the left.
        P1a.X = P1a.X - 0.5
        dpP0.X = P2.X
        dpP0.Y = P2.Y + 0.25
        AddArcBP(P2, dpP0, P1a)
        dpP0.X = P1a.X
        dpP0.Y = P1a.Y + 0.25
        AddArcBP(P5, dpP0, P1a)
        LocatePtArc(P5, dpP0, P1a, -1, P2a)
        AddLineBP(P5, P2a)
        LinePt(P2a, P5, 1, -gdRAngle, P3a)
        AddLineBP(P2a, P3a)
        ' The thumb tip is an arc between the two thumb ends, dipped 0.5 below their midpoint.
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


    Friend Sub GarmentBag()


        gActiveCAD.SetLayer(-1, 100)     ' Define layer Access
        gActiveCAD.SetColor(-1, colUFront)

        ' The lower piece is half the width by Height - 4. The top 4 belong to the sloped upper
        ' piece.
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

        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Height

        dpP1.X = 0
        dpP1.Y = udtAccess.Height - 4
        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 1)

        ' LegLength is now the shoulder slope from (Width / 2, Height) to (0, Height - 4), which
        ' is sqrt((Width / 2)^2 + 16). Width 24 gives about 12.65. The top piece on layer 101 is
        ' LegLength - 2 long, so this has to run before that layer is drawn.
        LegLength = LINELENGTH(dpP0, dpP1)
        'back facing
        'draw the CF
        dpP0.X = udtAccess.Width / 2
        ' The upper piece is the triangle between the slope, this CF and the fold line at Height -
        ' 4. The CF runs SeamAll past both ends and is flagged as the mirror line.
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
        ' The side piece is Depth wide and Height - 2 long.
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
        dpP0.Y = 3
        SeparatePieces(104, dpP0)

        dpP0.X = udtAccess.Width * 0.75
        dpP0.Y = 0
        SeparatePieces(101, dpP0)


        dpP0.X = udtAccess.Width * 1.1
        dpP0.Y = 0
        SeparatePieces(102, dpP0)
    End Sub 'GarmentBag

    Friend Sub BottleCarrier()
        Dim Width, Length As Double
        Width = 0

        ' Top
        gActiveCAD.SetLayer(-1, 100)     ' Define layer Access
        gActiveCAD.SetColor(-1, colUFront)

        ' Width is Circum / π, the bottom's diameter, so the disc of radius Width / 2 measures
        ' Circum round its edge. Circum 10 gives about 3.18 across.
        Width = udtAccess.Circum / 3.14159265358979
        ' The body runs Circum along Y so it wraps once round the bottom, with Height across X.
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
        ' The closing tab adds 4 past Height, with a marking line across its middle at Height + 2.
        dpP0.Y = Length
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

        ' The disc is centred at (-Width, 0), which leaves Width / 2 between its edge and the
        ' body.
        dpP0.X = -Width
        dpP0.Y = 0
        dpP1.X = -Width
        dpP1.Y = Width / 2
        AddCircleBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        CircleMarking(dpP1)        ' add circle marking

        ' No AddSeams call covers layer 104, so the allowance is a second circle SeamAll larger,
        ' recoloured as a seam line.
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

        ' The strap is Height + 5 long and 2 wide, drawn below the body from y = -1 to -3.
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

        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, False)
        If udtSetting.SeamAll > 0 Then AddSeams(143, colStraps, False)

        'Separate Pieces 
        dpP0.X = 0
        dpP0.Y = -3
        SeparatePieces(143, dpP0)


    End Sub 'BottleCarrier


    Friend Sub TieredScallopsPurse()
        gActiveCAD.SetLayer(-1, F)
        gActiveCAD.SetColor(-1, colUFront)
        '        -8-9---10---11--16---12---4
        '         1.5---------------------1.5        
        '11-0-2_0-_1
        'default
        'front large
        dpP0.X = 1.5 : dpP0.Y = udtAccess.Height
        dpP1.X = 0 : dpP1.Y = 0    '1
        AddLineBP(dpP0, dpP1)
        ' This mark sits Height / 3 along the slanted side from the bottom corner, from the same
        ' Locate call that gives P0 on layer Z. It marks where the top of the lower-section facing
        ' meets this side.
        Locate(dpP1, dpP0, udtAccess.Height / 3, P10)
        SmallRectangleMarking(P10)


        ' The top is inset 1.5 at each side, so it is Width - 3 long. With Width 12 it runs from
        ' 1.5 to 10.5, and both sides slope in by that amount.
        dpP0.X = udtAccess.Width - 1.5 : dpP0.Y = udtAccess.Height
        dpP1.X = 1.5 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        SmallCircleMarking(dpP0)
        SmallCircleMarking(dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = 0
        dpP1.X = udtAccess.Width - 1.5 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        ' This mark mirrors the left one and matches P1 on layer Z.
        Locate(dpP0, dpP1, udtAccess.Height / 3, P10)
        SmallRectangleMarking(P10)

        dpP0.X = 0 : dpP0.Y = 0
        ' The bottom is made of three scallops, each Width / 3 wide and dipping 1 below the
        ' baseline at its middle. With Width 12 they span 0–4, 4–8 and 8–12 and bottom out at x =
        ' 2, 6 and 10. The middle and upper sections repeat the same arcs raised to Height / 3 and
        ' Height * 0.67.
        dpP1.X = udtAccess.Width / 3 / 2 : dpP1.Y = -1
        dpP2.X = udtAccess.Width / 3 : dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width : dpP0.Y = 0
        dpP1.X = udtAccess.Width - udtAccess.Width / 3 / 2 : dpP1.Y = -1
        dpP2.X = udtAccess.Width - udtAccess.Width / 3 : dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width / 3 : dpP0.Y = 0
        dpP1.X = udtAccess.Width / 2 : dpP1.Y = -1
        dpP2.X = udtAccess.Width - udtAccess.Width / 3 : dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width / 3 : dpP0.Y = udtAccess.Height - 1
        dpP1.X = udtAccess.Width / 3 : dpP1.Y = 1
        DrawGrainline(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 : dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Tiered Scallops Bag - Lower Section"
        DrawStyleText(dpP0, F)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        gActiveCAD.SetLayer(-1, SF)
        gActiveCAD.SetColor(-1, colUSFront)
        'small facing
        dpP0.X = 1.5 : dpP0.Y = udtAccess.Height
        dpP1.X = 0 : dpP1.Y = udtAccess.Height / 3
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width - 1.5 : dpP0.Y = udtAccess.Height
        dpP1.X = 1.5 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        SmallCircleMarking(dpP0)
        SmallCircleMarking(dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = udtAccess.Height / 3
        dpP1.X = udtAccess.Width - 1.5 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        'arcs
        dpP0.X = 0 : dpP0.Y = udtAccess.Height / 3
        dpP1.X = udtAccess.Width / 3 / 2 : dpP1.Y = udtAccess.Height / 3 - 1
        dpP2.X = udtAccess.Width / 3 : dpP2.Y = udtAccess.Height / 3
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width : dpP0.Y = udtAccess.Height / 3
        dpP1.X = udtAccess.Width - udtAccess.Width / 3 / 2 : dpP1.Y = udtAccess.Height / 3 - 1
        dpP2.X = udtAccess.Width - udtAccess.Width / 3 : dpP2.Y = udtAccess.Height / 3
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width / 3 : dpP0.Y = udtAccess.Height / 3
        dpP1.X = udtAccess.Width / 2 : dpP1.Y = udtAccess.Height / 3 - 1
        dpP2.X = udtAccess.Width - udtAccess.Width / 3 : dpP2.Y = udtAccess.Height / 3
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width / 3 : dpP0.Y = udtAccess.Height - 1
        dpP1.X = udtAccess.Width / 3 : dpP1.Y = udtAccess.Height / 3 + 1
        DrawGrainline(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 : dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Tiered Scallops Bag - Middle Section"
        DrawText(dpP0, SF)

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        gActiveCAD.SetLayer(-1, C)
        gActiveCAD.SetColor(-1, colUCFront)
        dpP0.X = 1.5 : dpP0.Y = udtAccess.Height
        ' The value 0.5 is where the slanted side crosses Height * 0.67: 1.5 * (1 - 0.67) is about
        ' 0.495, so the upper section's edges lie close to the front's sides.
        dpP1.X = 0.5 : dpP1.Y = udtAccess.Height * 0.67
        AddLineBP(dpP0, dpP1)

        'large facing
        dpP0.X = udtAccess.Width - 1.5 : dpP0.Y = udtAccess.Height
        dpP1.X = 1.5 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        SmallCircleMarking(dpP0)
        SmallCircleMarking(dpP1)

        dpP0.X = udtAccess.Width - 0.5 : dpP0.Y = udtAccess.Height * 0.67
        dpP1.X = udtAccess.Width - 1.5 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        'arcs
        dpP0.X = 0.5 : dpP0.Y = udtAccess.Height * 0.67
        dpP1.X = udtAccess.Width / 3 / 2 : dpP1.Y = udtAccess.Height * 0.67 - 1
        dpP2.X = udtAccess.Width / 3 : dpP2.Y = udtAccess.Height * 0.67
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width - 0.5 : dpP0.Y = udtAccess.Height * 0.67
        dpP1.X = udtAccess.Width - udtAccess.Width / 3 / 2 : dpP1.Y = udtAccess.Height * 0.67 - 1
        dpP2.X = udtAccess.Width - udtAccess.Width / 3 : dpP2.Y = udtAccess.Height * 0.67
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width / 3 : dpP0.Y = udtAccess.Height * 0.67
        dpP1.X = udtAccess.Width / 2 : dpP1.Y = udtAccess.Height * 0.67 - 1
        dpP2.X = udtAccess.Width - udtAccess.Width / 3 : dpP2.Y = udtAccess.Height * 0.67
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width / 3 : dpP0.Y = udtAccess.Height - 0.25
        dpP1.X = udtAccess.Width / 3 : dpP1.Y = udtAccess.Height * 0.67 + 0.25
        DrawGrainline(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 : dpP0.Y = udtAccess.Height * 0.67 + 2
        gsPieceName = "Tiered Scallops Bag - Upper Section"
        DrawText(dpP0, C)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        gActiveCAD.SetLayer(-1, W)
        gActiveCAD.SetColor(-1, colUBack)
        dpP0.X = 1.5 : dpP0.Y = udtAccess.Height
        dpP1.X = 0 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width - 1.5 : dpP0.Y = udtAccess.Height
        dpP1.X = 1.5 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        SmallCircleMarking(dpP0)
        SmallCircleMarking(dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = 0
        dpP1.X = udtAccess.Width - 1.5 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = udtAccess.Width : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 3 : dpP0.Y = udtAccess.Height - 1
        dpP1.X = udtAccess.Width / 3 : dpP1.Y = 1
        DrawGrainline(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 : dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Tiered Scallops Bag - Lining"
        DrawText(dpP0, W)
        ' lower section facing
        gActiveCAD.SetLayer(-1, Z)
        gActiveCAD.SetColor(-1, colUSBack)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 1.5 : dpP1.Y = udtAccess.Height
        ' P0 and P1 are found the same way on mirror-image sides, so they sit at the same height
        ' and the line between them is level. The facing's label is placed 2 below that height.
        Locate(dpP0, dpP1, udtAccess.Height / 3, P0)      '1
        AddLineBP(dpP0, P0)

        dpP0.X = udtAccess.Width : dpP0.Y = 0
        dpP1.X = udtAccess.Width - 1.5 : dpP1.Y = udtAccess.Height
        Locate(dpP0, dpP1, udtAccess.Height / 3, P1)
        AddLineBP(dpP0, P1)
        AddLineBP(P0, P1)
        SmallRectangleMarking(P0)
        SmallRectangleMarking(P1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = udtAccess.Width / 3 / 2 : dpP1.Y = -1
        dpP2.X = udtAccess.Width / 3 : dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width : dpP0.Y = 0
        dpP1.X = udtAccess.Width - udtAccess.Width / 3 / 2 : dpP1.Y = -1
        dpP2.X = udtAccess.Width - udtAccess.Width / 3 : dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width / 3 : dpP0.Y = 0
        dpP1.X = udtAccess.Width / 2 : dpP1.Y = -1
        dpP2.X = udtAccess.Width - udtAccess.Width / 3 : dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width / 3 : dpP0.Y = udtAccess.Height / 3 - 0.25
        dpP1.X = udtAccess.Width / 3 : dpP1.Y = 0.25
        DrawGrainline(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 : dpP0.Y = P0.Y - 2
        gsPieceName = "Tiered Scallops Bag - Lower Section Facing"
        DrawText(dpP0, Z)
        ' small lower back
        gActiveCAD.SetLayer(-1, P)
        gActiveCAD.SetColor(-1, colUCBack)
        ' The coin purse has fixed sizes: 7 by 4, with the right side bulged out to x = 8. It does
        ' not follow the entered dimensions.
        dpP0.X = 0 : dpP0.Y = 4
        dpP1.X = 0 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 4
        dpP1.X = 3.5 : dpP1.Y = 3.75
        dpP2.X = 7 : dpP2.Y = 4
        AddArcBP(dpP0, dpP1, dpP2)
        ' P0 and P1 are taken at the middle of the top and bottom arcs. The marking line drawn
        ' between them therefore crosses the piece near x = 3.5.
        LocateMidArc(dpP0, dpP1, dpP2, P0)         '3

        dpP0.X = 7 : dpP0.Y = 4
        dpP1.X = 8 : dpP1.Y = 2
        dpP2.X = 7 : dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 3.5 : dpP1.Y = 0.25
        dpP2.X = 7 : dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        LocateMidArc(dpP0, dpP1, dpP2, P1)         '4
        DrawMarkings(P0, P1)

        dpP0.X = 1 : dpP0.Y = 2
        dpP1.X = 7 : dpP1.Y = 2
        DrawGrainline(dpP0, dpP1)

        dpP0.X = 4 : dpP0.Y = 2
        gsPieceName = "Coin Purse"
        DrawText(dpP0, P)

        If udtSetting.SeamAll > 0 Then AddSeams(F, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(SF, colUSFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(C, colUCFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(W, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(Z, colUSBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(P, colUCBack, True)

        ' GeneralFacing takes no sizes, so the facing length, the facing width and gsPieceName
        ' must all be set before it is called. Here they give a 20 by 2 strap.
        gdFacingLength = 20
        gdFacingWidth = 2
        gsPieceName = "Strap"
        GeneralFacing(True, False)

        dpP0.X = -5
        dpP0.Y = 0
        SeparatePieces(129, dpP0)

        dpP0.X = udtAccess.Width + 3
        dpP0.Y = udtAccess.Height * 1.5
        SeparatePieces(Z, dpP0)

        dpP0.X = udtAccess.Width + 3
        dpP0.Y = 0
        SeparatePieces(W, dpP0)

        dpP0.X = 0
        dpP0.Y = udtAccess.Height * 2 + 3
        SeparatePieces(C, dpP0)

        dpP0.X = 0
        dpP0.Y = udtAccess.Height + 3
        SeparatePieces(SF, dpP0)

        dpP0.X = udtAccess.Width + 3
        dpP0.Y = udtAccess.Height * 2 + 3
        SeparatePieces(P, dpP0)


    End Sub

    Friend Sub MuffReticule()
        gActiveCAD.SetLayer(-1, F)
        gActiveCAD.SetColor(-1, colUFront)
        '        -8-9---10---11--16---12---4
        '         1.5---------------------1.5
        '12-0-1_0-_1_1-11
        'default
        'front large
        dpP0.X = 1.5 : dpP0.Y = udtAccess.Height
        dpP1.X = 0 : dpP1.Y = 0    '1
        AddLineBP(dpP0, dpP1)
        ' The two Locate calls differ only in which end is passed first, so one circle mark falls
        ' Height * 0.125 from each end of the slanted side. With Height 8 each mark is 1 unit in
        ' from the top and from the bottom.
        Locate(dpP0, dpP1, udtAccess.Height * 0.125, P2)      '8
        Locate(dpP1, dpP0, udtAccess.Height * 0.125, P3)      '12
        SmallCircleMarking(P2)
        SmallCircleMarking(P3)

        dpP0.X = udtAccess.Width - 1.5 : dpP0.Y = udtAccess.Height
        dpP1.X = 1.5 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        RectangleMarking(dpP0)
        RectangleMarking(dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = 0
        dpP1.X = udtAccess.Width - 1.5 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, udtAccess.Height * 0.125, P2)      '9
        Locate(dpP1, dpP0, udtAccess.Height * 0.125, P3)      '11
        SmallCircleMarking(P2)
        SmallCircleMarking(P3)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = udtAccess.Width / 2 : dpP1.Y = -2
        dpP2.X = udtAccess.Width : dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width / 3 : dpP0.Y = udtAccess.Height - 1
        dpP1.X = udtAccess.Width / 3 : dpP1.Y = -1
        DrawGrainline(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 : dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Muff Reticule"
        DrawStyleText(dpP0, F)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        gActiveCAD.SetLayer(-1, SF)
        gActiveCAD.SetColor(-1, colUSFront)
        'large facing
        dpP0.X = 1.5 : dpP0.Y = udtAccess.Height
        dpP1.X = 0 : dpP1.Y = 0                         '1
        ' The 0.33 is measured along the slanted side from the top corner, not straight down, so
        ' P0 sits a little above Height * 0.67. P1 on the other side is found the same way, which
        ' keeps the two points at equal height for the sagging lower edge.
        Locate(dpP0, dpP1, udtAccess.Height * 0.33, P0)  '2
        AddLineBP(dpP0, P0)

        dpP0.X = udtAccess.Width - 1.5 : dpP0.Y = udtAccess.Height
        dpP1.X = 1.5 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        RectangleMarking(dpP0)
        RectangleMarking(dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = 0
        dpP1.X = udtAccess.Width - 1.5 : dpP1.Y = udtAccess.Height
        Locate(dpP1, dpP0, udtAccess.Height * 0.33, P1) '3
        AddLineBP(P1, dpP1)

        ' The facing's lower edge sags 2 below P0 at the centre, matching the 2-unit sag of the
        ' bag's bottom arc.
        dpP1.X = udtAccess.Width / 2 : dpP1.Y = P0.Y - 2  '4
        AddArcBP(P0, dpP1, P1)

        dpP0.X = udtAccess.Width / 3 : dpP0.Y = udtAccess.Height - 0.5
        dpP1.X = udtAccess.Width / 3 : dpP1.Y = P0.Y - 1
        DrawGrainline(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 : dpP0.Y = udtAccess.Height - 2
        gsPieceName = "Muff Reticule"
        DrawText(dpP0, SF)

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        gActiveCAD.SetLayer(-1, C)
        gActiveCAD.SetColor(-1, colUCFront)
        'add small facing
        dpP0.X = 1.5 : dpP0.Y = udtAccess.Height
        dpP1.X = 0 : dpP1.Y = 0                             '1
        ' P2 and P3 are each Height * 0.25 from the top along the two sides, so the pocket's top
        ' edge between them is level. Its circle marks sit Height * 0.125 from the bottom,
        ' matching the lower marks on the front.
        Locate(dpP0, dpP1, udtAccess.Height * 0.25, P2)     '6
        Locate(dpP1, dpP0, udtAccess.Height * 0.125, P3)    '7
        SmallCircleMarking(P3)
        AddLineBP(P2, dpP1)
        ' Only the pocket's left side is tagged with SetDoNotCopyXData.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = udtAccess.Width : dpP0.Y = 0 '2
        dpP1.X = udtAccess.Width - 1.5 : dpP1.Y = udtAccess.Height   '3
        Locate(dpP0, dpP1, udtAccess.Height * 0.125, P4)     '14
        Locate(dpP1, dpP0, udtAccess.Height * 0.25, P3)      '13
        SmallCircleMarking(P4)
        AddLineBP(dpP0, P3)
        AddLineBP(P2, P3)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = udtAccess.Width / 2 : dpP1.Y = -2
        dpP2.X = udtAccess.Width : dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width / 3 : dpP0.Y = P2.Y - 1
        dpP1.X = udtAccess.Width / 3 : dpP1.Y = -1             '5
        DrawGrainline(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 : dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Muff Reticule - Pocket"
        DrawText(dpP0, C)

        If udtSetting.SeamAll > 0 Then AddSeams(F, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(C, colUCFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(SF, colUSFront, True)

        dpP0.X = 0
        dpP0.Y = udtAccess.Height + 3
        SeparatePieces(SF, dpP0)

        dpP0.X = udtAccess.Width + 3
        dpP0.Y = 0
        SeparatePieces(C, dpP0)

    End Sub


    ''' <summary>
    ''' The hat body is cut on a fold (100). The band (104) is 1 deep, with curved ends reaching Y =
    ''' -Depth.
    ''' </summary>
    Friend Sub WinterHat()

        'set marking layer 100 and the color for marking lines
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront) 'Set color to black
        ' The body is half the circumference less 1. Circum 16 gives a half 7 wide and 16 tall,
        ' narrowing from 5.5 at the top to full width at Y 5.333.
        Dim dLength As Double = udtAccess.Circum / 2 - 1
        Dim dHeight As Double = udtAccess.Circum

        'Draw Bottom line, use 1/2 circum - 1"
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Draw cf line
        dpP0.X = dLength
        ' The fold overhangs top and bottom by SeamAll. This routine keeps the handle in EHandle,
        ' not glEHandle0.
        dpP0.Y = dHeight + udtSetting.SeamAll
        dpP1.X = dLength
        dpP1.Y = 0 - udtSetting.SeamAll
        DrawCF(dpP0, dpP1) 'Draws design fold
        bReturnVal = gActiveCAD.Last(EHandle) 'get previous found
        SetMirrorLineXData(EHandle) 'set

        'Draw Top line
        dpP0.X = dLength
        dpP0.Y = dHeight
        dpP1.X = dLength - 1.5
        dpP1.Y = dHeight
        AddLineBP(dpP0, dpP1) 'Draws line across the top

        'Draw left
        dpP0.X = dLength - 1.5
        dpP0.Y = dHeight
        dpP1.X = 0
        dpP1.Y = (dHeight / 3)
        AddLineBP(dpP0, dpP1) 'Draws side of tie

        'Draw left
        dpP0.X = 0
        dpP0.Y = (dHeight / 3)
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1) 'Draws side of tie

        'Add Text
        dpP0.X = 2
        dpP0.Y = 2
        gsPieceName = "Hat"
        DrawStyleText(dpP0, 100)
        gsPieceName = "Place on Fold"
        dpP0.Y = dpP0.Y - 0.375
        AddTextBP(dpP0, gsPieceName)

        'Draw Marking layer
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack) 'Set color to black

        'Draw Facing for binding
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Draw cf line
        dpP0.X = dLength
        ' The band's fold runs from SeamAll above Y 0 to SeamAll below the 1-deep binding edge.
        dpP0.Y = udtSetting.SeamAll
        dpP1.X = dLength
        dpP1.Y = -(1 + udtSetting.SeamAll)
        DrawCF(dpP0, dpP1) 'Draws design fold
        bReturnVal = gActiveCAD.Last(EHandle) 'get previous found
        SetMirrorLineXData(EHandle) 'set


        'side for binding
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = -1
        AddLineBP(dpP0, dpP1) 'Draws side of band
        ' 1 / 2 is floating-point division in VB, so this subtracts 0.5. With Circum 16, dLength
        ' is 7 and P0.X = 7 - (2.333 + 0.5) = 4.167. P1.X below is 2.333 - 0.5 = 1.833.
        P0.X = dLength - ((dLength / 3) + 1 / 2)
        P0.Y = -udtAccess.Depth
        dpP0.X = dLength
        dpP0.Y = -1
        dpP1.X = P0.X
        dpP1.Y = P0.Y + 0.25
        'Draw arc to fold location
        AddArcBP(P0, dpP1, dpP0)
        P1.X = (dLength / 3) - 1 / 2
        P1.Y = -udtAccess.Depth
        dpP0.X = 0
        dpP0.Y = -1
        dpP1.X = P1.X
        dpP1.Y = P1.Y + 0.25
        'Draw arc to fold location
        AddArcBP(P1, dpP1, dpP0)
        AddLineBP(P0, P1)

        'Draw Designer Folds markings
        CircleMarking(P0)
        CircleMarking(P1)

        ' With dLength 7 and Depth 2, P0 is (4.167, -2) and P1 is (1.833, -2). They are 2.333
        ' apart, so gdFacingWidth is 4.667. gdFacingWidth, gdFacingLength and gsPieceName are all
        ' set before GeneralFacing and are not read again in this routine.
        gdFacingWidth = LINELENGTH(P0, P1) * 2

        'Add Text
        dpP0.X = dLength / 3
        dpP0.Y = -1
        gsPieceName = "Hat Band"
        AddTextBP(dpP0, gsPieceName)
        gsPieceName = "Place on Fold"
        dpP0.Y = dpP0.Y - 0.375
        AddTextBP(dpP0, gsPieceName)

        gsPieceName = "Foldline"
        dpP0.X = dLength - 1
        dpP0.Y = -0.5
        AddTextBP(dpP0, gsPieceName)

        gdFacingLength = 20
        gsPieceName = "Tie Ends"
        'create the facing to finish the tie ends
        GeneralFacing(True, True) 'Creates the facings for shields

        'Add seams if given
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        'Separate the pieces
        dpP0.X = dLength + 3
        dpP0.Y = 5
        SeparatePieces(104, dpP0)
        dpP0.X = dLength + 10
        dpP0.Y = 0
        ' Nothing in this routine sets layer 129 itself, so this offset is kept after the
        ' GeneralFacing call.
        SeparatePieces(129, dpP0)

    End Sub

    ''' <summary>
    ''' Half a blanket lies on a fold at X = Width / 2. It is Height tall and 1 narrower at the Y 0
    ''' end.
    ''' </summary>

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
    ''' Chapel Mitts: a fingerless mitt, seamed along its sides, Circum round at the hand line and
    ''' Length from there up the arm. It narrows to the wrist, widens up the forearm and comes to a
    ''' point below the hand line over the back of the hand; the thumb opening is marked on the
    ''' side between the hand line and the wrist.
    ''' </summary>
    Friend Sub ChapelMitts()
        Dim dCircum As Double = udtAccess.Circum
        Dim dWrist As Double = dCircum * 0.4

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        P0.X = 0 : P0.Y = 0                                     'hand line, thumb side
        P1.X = dCircum / 2 : P1.Y = -dCircum * 0.3              'point
        P2.X = dCircum : P2.Y = 0                               'hand line
        P3.X = dCircum * 0.925 : P3.Y = dWrist                  'wrist
        P4.X = dCircum * 1.175 : P4.Y = udtAccess.Length        'top
        P5.X = -dCircum * 0.175 : P5.Y = udtAccess.Length       'top
        P10.X = dCircum * 0.075 : P10.Y = dWrist                'wrist, thumb side
        AddLineBP(P0, P1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 2)
        AddLineBP(P1, P2)
        AddLineBP(P2, P3)
        AddLineBP(P3, P4)
        AddLineBP(P4, P5)
        AddLineBP(P5, P10)
        AddLineBP(P10, P0)

        'thumb opening
        Locate(P0, P10, 0.25, dpP0)
        CircleMarking(dpP0)
        CircleMarking(P10)
        CircleMarking(P1)

        dpP0.X = dCircum / 2 : dpP0.Y = 1
        dpP1.X = dpP0.X : dpP1.Y = udtAccess.Length - 1
        DrawGrainline(dpP0, dpP1)

        dpP0.X = dCircum * 0.1 : dpP0.Y = udtAccess.Length / 2
        gsPieceName = "Chapel Mitts"
        DrawStyleText(dpP0, 100)

        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
    End Sub

    ''' <summary>
    ''' Oval Veil: half an oval cut on the fold down its length. The oval is Length long and Width
    ''' from the fold to its edge; the gathering line crosses it a third of the length from the
    ''' top, parting the blusher from the back.
    ''' </summary>
    Friend Sub OvalVeil()
        Dim dGatherY As Double = udtAccess.Length * 2 / 3

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        dpP0.X = 0 : dpP0.Y = udtAccess.Length / 2
        AccessoryCurve(dpP0, udtAccess.Width, udtAccess.Length / 2, -90, 90, 4)

        dpP0.X = 0 : dpP0.Y = udtAccess.Length
        dpP1.X = 0 : dpP1.Y = 0
        DrawCF(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        SetMirrorLineXData(EHandle)

        'gathering line
        P0.X = 0 : P0.Y = dGatherY
        P1.X = udtAccess.Width * Math.Sqrt(1 - (1 / 3) ^ 2) : P1.Y = dGatherY
        DrawMarkings(P0, P1)
        CircleMarking(P0)
        CircleMarking(P1)

        dpP0.X = udtAccess.Width / 2 : dpP0.Y = udtAccess.Length * 0.2
        dpP1.X = dpP0.X : dpP1.Y = udtAccess.Length * 0.55
        DrawGrainline(dpP0, dpP1)

        dpP0.X = 1 : dpP0.Y = udtAccess.Length * 0.4
        gsPieceName = "Oval Veil"
        DrawStyleText(dpP0, 100)
        gsPieceName = "Place on Fold"
        dpP0.Y = udtAccess.Length * 0.1
        AddTextBP(dpP0, gsPieceName)
    End Sub

    ''' <summary>
    ''' Pointed Veil: half a veil cut on the centre fold. The top edge, gathered to the comb, is
    ''' Width / 2 from the fold; the side curves down Length to the point at the fold.
    ''' </summary>
    Friend Sub PointedVeil()
        Dim dChord, dBow As Double

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        P0.X = 0 : P0.Y = udtAccess.Length                      'top at the fold
        P1.X = udtAccess.Width / 2 : P1.Y = udtAccess.Length    'top at the side
        P2.X = 0 : P2.Y = 0                                     'point
        AddLineBP(P0, P1)
        CircleMarking(P0)
        CircleMarking(P1)

        'the side bows out from the straight line by a twelfth of its length
        dChord = LINELENGTH(P1, P2)
        dBow = dChord / 12
        P3.X = udtAccess.Width / 4 + dBow * udtAccess.Length / dChord
        P3.Y = udtAccess.Length / 2 - dBow * (udtAccess.Width / 2) / dChord
        AddArcBP(P1, P3, P2)

        DrawCF(P0, P2)
        bReturnVal = gActiveCAD.Last(EHandle)
        SetMirrorLineXData(EHandle)

        dpP0.X = udtAccess.Width / 8 : dpP0.Y = udtAccess.Length * 0.3
        dpP1.X = dpP0.X : dpP1.Y = udtAccess.Length * 0.9
        DrawGrainline(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 6 : dpP0.Y = udtAccess.Length * 0.75
        gsPieceName = "Pointed Veil"
        DrawStyleText(dpP0, 100)
        gsPieceName = "Place on Fold"
        dpP0.X = 0.5 : dpP0.Y = udtAccess.Length * 0.95
        AddTextBP(dpP0, gsPieceName)
    End Sub

    ''' <summary>
    ''' Brimmed Hat: a round crown top (layer 102) Circum round, a side band (layer 101) Circum
    ''' long and Height deep cut on the fold, and a wide, nearly flat brim (layer 100) Depth wide.
    ''' </summary>
    Friend Sub LargeBrimHat()
        Dim dRadius As Double = udtAccess.Circum / (2 * Math.PI)

        'brim, right of the band
        dpP0.X = udtAccess.Circum / 2 + 2 : dpP0.Y = 0
        HatBrim("Large Brim Hat Brim", 100, colUFront, dpP0, udtAccess.Circum, udtAccess.Depth, 1.1)

        'side band, on the fold at CB
        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFront)
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = udtAccess.Circum / 2 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP2.X = 0 : dpP2.Y = udtAccess.Height
        AddLineBP(dpP0, dpP2)
        CircleMarking(dpP0)
        P0.X = dpP1.X : P0.Y = udtAccess.Height
        AddLineBP(dpP2, P0)
        DrawCF(P0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        SetMirrorLineXData(EHandle)
        dpP0.X = udtAccess.Circum / 8 : dpP0.Y = udtAccess.Height * 0.5
        gsPieceName = "Large Brim Hat Band"
        DrawText(dpP0, 101)
        gsPieceName = "Place on Fold"
        dpP0.X = udtAccess.Circum / 2 - 4 : dpP0.Y = udtAccess.Height * 0.2
        AddTextBP(dpP0, gsPieceName)

        'crown top, above the band
        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)
        dpP0.X = dRadius : dpP0.Y = udtAccess.Height + 2 + dRadius
        dpP1.X = dRadius : dpP1.Y = dpP0.Y + dRadius
        AddCircleBP(dpP0, dpP1)
        CircleMarking(dpP1)
        If udtSetting.SeamAll > 0 Then
            dpP1.Y = dpP0.Y + dRadius + udtSetting.SeamAll
            AddCircleBP(dpP0, dpP1)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            gActiveCAD.SetColor(glEHandle0, colSeams)
        End If
        dpP0.X = dRadius / 2
        gsPieceName = "Large Brim Hat Crown"
        DrawText(dpP0, 102)

        If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, True)
    End Sub

    ''' <summary>
    ''' Shaped Hat: a crown of six gores (layer 101), each Circum / 6 at the head line and Height
    ''' to the top, and a brim (layer 100) Depth wide shaped as a cone so that it turns down.
    ''' </summary>
    Friend Sub ShapedHat()
        dpP0.X = 0 : dpP0.Y = 0
        HatGore("Shaped Hat Crown", 101, colUCFront, dpP0, udtAccess.Circum, udtAccess.Height)
        dpP0.X = udtAccess.Circum / 6 + 2 : dpP0.Y = 0
        HatBrim("Shaped Hat Brim", 100, colUFront, dpP0, udtAccess.Circum, udtAccess.Depth, 1.3)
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
    ''' Reticule: a drawstring purse. The body (layer 100) is Circum round and Height deep with
    ''' the casing foldline 1.5 below the top and quarter marks along the lower edge; the round
    ''' base (layer 102) is Circum round with the same quarter marks; the drawstring is the strap
    ''' GeneralFacing draws.
    ''' </summary>
    Friend Sub BarrelPurse()
        Dim dRadius As Double = udtAccess.Circum / (2 * Math.PI)
        Dim j As Integer

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = udtAccess.Circum : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP2.X = udtAccess.Circum : dpP2.Y = udtAccess.Height
        AddLineBP(dpP1, dpP2)
        P0.X = 0 : P0.Y = udtAccess.Height
        AddLineBP(dpP2, P0)
        AddLineBP(P0, dpP0)
        For j = 1 To 3
            P1.X = udtAccess.Circum * j / 4 : P1.Y = 0
            CircleMarking(P1)
        Next

        'casing foldline and the drawstring openings below it
        dpP0.X = 0 : dpP0.Y = udtAccess.Height - 1.5
        dpP1.X = udtAccess.Circum : dpP1.Y = dpP0.Y
        DrawMarkings(dpP0, dpP1)
        P1.X = udtAccess.Circum / 4 : P1.Y = udtAccess.Height - 2.25
        SmallRectangleMarking(P1)
        P1.X = udtAccess.Circum * 3 / 4
        SmallRectangleMarking(P1)
        dpP0.X = udtAccess.Circum / 2 : dpP0.Y = udtAccess.Height - 1.25
        gsPieceName = "Foldline"
        AddTextBP(dpP0, gsPieceName)

        dpP0.X = udtAccess.Circum / 2 : dpP0.Y = 1
        dpP1.X = dpP0.X : dpP1.Y = udtAccess.Height - 2.5
        DrawGrainline(dpP0, dpP1)
        dpP0.X = 1 : dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Barrel Purse"
        DrawStyleText(dpP0, 100)

        'round base below the body
        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)
        dpP0.X = udtAccess.Circum / 2 : dpP0.Y = -(dRadius + 2)
        dpP1.X = dpP0.X : dpP1.Y = dpP0.Y + dRadius
        AddCircleBP(dpP0, dpP1)
        For j = 0 To 3
            P1.X = dpP0.X + dRadius * Math.Sin(j * Math.PI / 2)
            P1.Y = dpP0.Y + dRadius * Math.Cos(j * Math.PI / 2)
            CircleMarking(P1)
        Next
        If udtSetting.SeamAll > 0 Then
            dpP1.Y = dpP0.Y + dRadius + udtSetting.SeamAll
            AddCircleBP(dpP0, dpP1)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            gActiveCAD.SetColor(glEHandle0, colSeams)
        End If
        dpP0.X = dpP0.X - dRadius / 2
        gsPieceName = "Barrel Purse Base"
        DrawText(dpP0, 102)

        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

        gdFacingLength = udtAccess.Circum * 2
        gdFacingWidth = 1
        gsPieceName = "Drawstring"
        GeneralFacing(True, False)
        dpP0.X = -5
        dpP0.Y = 0
        SeparatePieces(129, dpP0)
    End Sub

    ''' <summary>
    ''' Clam Shell Purse: two shell sides (layer 100), a half round Height deep below the straight
    ''' zip edge, joined by a gusset (layer 101) Width wide and as long as the curve, notched at
    ''' the middle to match the side.
    ''' </summary>
    Friend Sub ClamShellPurse()
        Dim dGusset As Double

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        dpP0.X = 0 : dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Height : dpP1.Y = 0
        dpP2.X = udtAccess.Height * 2 : dpP2.Y = udtAccess.Height
        AddArcBP(dpP0, dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 2)
        dGusset = LENGTHOFARC(dpP0, dpP1, dpP2)
        CircleMarking(dpP1)
        AddLineBP(dpP2, dpP0)
        CircleMarking(dpP0)
        CircleMarking(dpP2)

        P0.X = udtAccess.Height : P0.Y = 1
        P1.X = P0.X : P1.Y = udtAccess.Height - 1
        DrawGrainline(P0, P1)
        P0.X = udtAccess.Height * 0.4 : P0.Y = udtAccess.Height * 0.6
        gsPieceName = "Clam Shell Purse"
        DrawStyleText(P0, 100)

        'gusset below the side
        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFront)
        dpP0.X = 0 : dpP0.Y = -(udtAccess.Width + 2)
        dpP1.X = dGusset : dpP1.Y = dpP0.Y
        AddLineBP(dpP0, dpP1)
        dpP2.X = dGusset : dpP2.Y = dpP0.Y + udtAccess.Width
        AddLineBP(dpP1, dpP2)
        P0.X = 0 : P0.Y = dpP2.Y
        AddLineBP(dpP2, P0)
        AddLineBP(P0, dpP0)
        P1.X = dGusset / 2 : P1.Y = dpP0.Y
        CircleMarking(P1)
        P1.Y = P0.Y
        CircleMarking(P1)

        dpP0.X = 1 : dpP0.Y = dpP0.Y + udtAccess.Width / 2
        dpP1.X = dGusset - 1 : dpP1.Y = dpP0.Y
        DrawGrainline(dpP0, dpP1)
        dpP0.X = 1 : dpP0.Y = dpP0.Y + 0.25
        gsPieceName = "Clam Shell Purse Gusset"
        DrawText(dpP0, 101)

        If udtSetting.SeamAll > 0 Then
            AddSeams(100, colUFront, True)
            AddSeams(101, colUCFront, True)
        End If
    End Sub

    ''' <summary>
    ''' Gathered Clutch: the lining (layer 100) is Width + Depth across and Height + Depth / 2 deep
    ''' with the lower corners cut out Depth / 2 square to box the base and the top rounded up
    ''' Depth / 2 at the middle; the gathered outer (layer 101) has the same outline half as wide
    ''' again, gathered to the lining between the circle marks at the top and the base.
    ''' </summary>
    Friend Sub GatheredClutch()
        Dim dWidth As Double = udtAccess.Width + udtAccess.Depth
        dpP0.X = 0 : dpP0.Y = 0
        ClutchPiece("Gathered Clutch", 100, colUFront, dpP0, dWidth)
        dpP0.X = dWidth + 2 : dpP0.Y = 0
        ClutchPiece("Gathered Clutch Outer", 101, colUCFront, dpP0, dWidth * 1.5)
    End Sub

    Private Sub ClutchPiece(ByVal sName As String, ByVal iLayer As Integer, ByVal colLayer As System.Drawing.Color, ByVal dpOrigin As Point2d, ByVal dWidth As Double)
        Dim dBox As Double = udtAccess.Depth / 2
        Dim dHeight As Double = udtAccess.Height + dBox
        Dim PX(8) As Point2d
        Dim j As Integer

        gActiveCAD.SetLayer(-1, iLayer)
        gActiveCAD.SetColor(-1, colLayer)
        PX(0).X = dBox : PX(0).Y = 0
        PX(1).X = dWidth - dBox : PX(1).Y = 0
        PX(2).X = dWidth - dBox : PX(2).Y = dBox
        PX(3).X = dWidth : PX(3).Y = dBox
        PX(4).X = dWidth : PX(4).Y = dHeight
        PX(5).X = 0 : PX(5).Y = dHeight
        PX(6).X = 0 : PX(6).Y = dBox
        PX(7).X = dBox : PX(7).Y = dBox
        For j = 0 To 7
            PX(j).X = PX(j).X + dpOrigin.X
            PX(j).Y = PX(j).Y + dpOrigin.Y
        Next
        PX(8) = PX(0)
        For j = 0 To 7
            If j <> 4 Then AddLineBP(PX(j), PX(j + 1))
        Next
        'rounded top
        P1.X = dpOrigin.X + dWidth / 2 : P1.Y = dpOrigin.Y + dHeight + dBox
        AddArcBP(PX(4), P1, PX(5))
        'gathering (or matching) marks at the top and the base
        P0.X = dpOrigin.X + dBox + 1 : P0.Y = dpOrigin.Y
        CircleMarking(P0)
        P0.X = dpOrigin.X + dWidth - dBox - 1
        CircleMarking(P0)
        LocatePtArc(PX(4), P1, PX(5), 1, P0)
        CircleMarking(P0)
        LocatePtArc(PX(5), P1, PX(4), 1, P0)
        CircleMarking(P0)

        P0.X = dpOrigin.X + dWidth / 2 : P0.Y = dpOrigin.Y + dBox + 0.5
        P1.X = P0.X : P1.Y = dpOrigin.Y + dHeight - 0.5
        DrawGrainline(P0, P1)
        P0.X = dpOrigin.X + 1 : P0.Y = dpOrigin.Y + dHeight / 2
        gsPieceName = sName
        If iLayer = 100 Then DrawStyleText(P0, iLayer) Else DrawText(P0, iLayer)

        If udtSetting.SeamAll > 0 Then AddSeams(iLayer, colLayer, True)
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
