Option Strict Off
Option Explicit On
Module modAccessories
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
    ''' Labels an accessory piece as DrawStyleText labels a garment piece, without the chart line:
    ''' accessories are sized from udtAccess, not from the measurement chart.
    ''' </summary>
    Friend Sub DrawAccessoryText(ByVal dpP0 As Point2d, ByVal lLayerNum As Long)
        Dim sText As String = ""
        Dim dTextHeight As Double = udtText.TextHeight / 2
        Try
            If udtText.PrintText Then
                gActiveCAD.SetLayer(-1, lLayerNum)
                gActiveCAD.SetColor(-1, colText)
                gActiveCAD.SetTextFont(-1, udtText.FontName)
                gActiveCAD.SetTextHeight(-1, udtText.TextHeight)

                sText = "Pattern: " & gsPieceName
                AddTextBP(dpP0, sText)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetPatternNameXData(glEHandle0)
                SetBodySideXData(glEHandle0, giBodySideXData)
                giBodySideXData = 207

                If udtStyle.StyleName <> "" Then
                    dpP0.Y = dpP0.Y - (udtText.TextHeight + dTextHeight)
                    sText = "Style: " & udtStyle.StyleName
                    AddTextBP(dpP0, sText)
                End If

                sText = "Date: " & CStr(Today)
                dpP0.Y = dpP0.Y - (udtText.TextHeight + dTextHeight)
                AddTextBP(dpP0, sText)
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
