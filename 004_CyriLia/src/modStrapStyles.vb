''' <summary>
''' Draws flat pattern pieces as sets of connected segments on a numbered CAD layer: a plain
''' rectangular strap, a strap pinched by two arcs, and a general labelled rectangle. Each routine
''' follows the same order: select the layer and colour, draw the outline through the shared scratch
''' points, label it, add seams when a global seam allowance is positive, then move the finished
''' piece away with SeparatePieces. Settings come from udtSetting, udtStyle and udtStyleText, and
''' the piece name passes through gsPieceName.
''' </summary>
Module modStrapStyles
    Private dpP0, dpP1, dpP2 As Point2d
    Private StrapWidth As Double

    '****************************************************************************************
    'Function: Strap Shapes
    'Purpose: This function will draw the strap for different styles
    'Calls: AddLineBP
    '****************************************************************************************
    Friend Sub Straps(ByVal yOffset As Double, ByVal dStrapLength As Double)
        gActiveCAD.SetLayer(-1, 143)
        gActiveCAD.SetColor(-1, colStraps)

        ' The outline spans x from -dStrapLength to 0 and y from 0 to StrapWidth, built from two
        ' ends followed by two long edges.
        StrapWidth = udtSetting.StrapWidth

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = StrapWidth
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = -dStrapLength : dpP0.Y = 0
        dpP1.X = -dStrapLength : dpP1.Y = StrapWidth
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = -dStrapLength : dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = StrapWidth
        dpP1.X = -dStrapLength : dpP1.Y = StrapWidth
        Call AddLineBP(dpP0, dpP1)

        'Piece Name
        dpP0.X = -(dStrapLength / 2) : dpP0.Y = StrapWidth / 2
        ' The name is set just before DrawText, which receives only a point and a layer number.
        gsPieceName = "Straps"
        Call DrawText(dpP0, 143)

        ' Seams are added only for a positive allowance, and always after the outline is complete.
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(143, colStraps, False)
        End If

        ' SeparatePieces receives the vertical offset as a point with x set to 0.
        dpP0.X = 0 : dpP0.Y = yOffset
        Call SeparatePieces(143, dpP0)
    End Sub

    ''****************************************************************************************
    ''Function: Strap Shapes
    ''Purpose: This function will draw the strap for different styles
    ''Calls: AddLineBP
    ''****************************************************************************************
    Friend Sub ShapedStraps(ByVal yOffset As Double, ByVal dStrapLength As Double)
        gActiveCAD.SetLayer(-1, 143)
        gActiveCAD.SetColor(-1, colStraps)

        ' The passed length is replaced, so this outline is always 25 long; for example, -0 - 25
        ' gives -25.
        dStrapLength = 25
        StrapWidth = udtSetting.StrapWidth

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = StrapWidth
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = -0 - dStrapLength : dpP0.Y = 0
        dpP1.X = -0 - dStrapLength : dpP1.Y = StrapWidth
        Call AddLineBP(dpP0, dpP1)

        ' The top and bottom edges stop at -9.5 and resume at -15.5, which leaves a 6 unit gap on
        ' each edge for the arcs.
        dpP0.X = 0 : dpP0.Y = StrapWidth
        dpP1.X = -9.5 : dpP1.Y = StrapWidth
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = -15.5 : dpP0.Y = StrapWidth
        dpP1.X = -dStrapLength : dpP1.Y = StrapWidth
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = -9.5 : dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = -15.5 : dpP0.Y = 0
        dpP1.X = -dStrapLength : dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        ' The three-point arcs run through x -12.5, 0.5 below the bottom edge and 0.5 above the
        ' top edge, so both arcs bow away from the strap.
        dpP0.X = -9.5 : dpP0.Y = 0
        dpP1.X = -12.5 : dpP1.Y = -0.5
        dpP2.X = -15.5 : dpP2.Y = 0
        Call AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -9.5 : dpP0.Y = StrapWidth
        dpP1.X = -12.5 : dpP1.Y = StrapWidth + 0.5
        dpP2.X = -15.5 : dpP2.Y = StrapWidth
        Call AddArcBP(dpP0, dpP1, dpP2)

        'Piece Name
        dpP0.X = -(dStrapLength / 2) : dpP0.Y = StrapWidth / 2
        gsPieceName = "Straps"
        Call DrawText(dpP0, 143)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(143, colStraps, False)
        End If

        'separate pieces
        dpP0.X = 0 : dpP0.Y = yOffset
        Call SeparatePieces(143, dpP0)
    End Sub

    ''****************************************************************************************
    ''Function: RectangleTemplate
    ''Purpose: This function will draw a RECTANGLE for different styles
    ''Calls: AddLineBP
    ''****************************************************************************************
    Friend Sub RectangleTemplate(ByVal dLength As Double, ByVal dWidth As Double, ByVal sText As String, ByVal iLayerNum As Integer, ByVal LayerColor As Drawing.Color)
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = dLength
        Call AddLineBP(dpP0, dpP1)

        ' For "Sport Bra" the top edge is passed to DrawCF, extended by SeamAll beyond both sides;
        ' every other style gets a plain line across the width.
        Select Case udtStyleText.UStyle
            Case "Sport Bra"
                dpP0.X = (-udtSetting.SeamAll) : dpP0.Y = dLength
                dpP1.X = dWidth + udtSetting.SeamAll : dpP1.Y = dLength
                Call DrawCF(dpP0, dpP1)
            Case Else
                dpP0.X = 0 : dpP0.Y = dLength
                dpP1.X = dWidth : dpP1.Y = dLength
                Call AddLineBP(dpP0, dpP1)
        End Select

        dpP0.X = dWidth : dpP0.Y = dLength
        dpP1.X = dWidth : dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = dWidth : dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        ' The supplied text goes at the centre, for example at (3, 5) for a width of 6 and a
        ' length of 10.
        dpP0.X = dWidth / 2 : dpP0.Y = dLength / 2
        Call AddText(dpP0, sText, 90, 0.25)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(iLayerNum, LayerColor, False)
        End If

        ' Neckline 39 moves the piece left by the body width plus two thirds of it, for example
        ' -(9 + 6) = -15 for a width of 9; any other neckline shifts it 4 to the right.
        Select Case udtStyle.BNeckline
            Case 39 'Waterfall(Basic Tanks)
                dpP0.X = -(gdBodyWidth + (gdBodyWidth / 1.5)) : dpP0.Y = 0
                Call SeparatePieces(iLayerNum, dpP0)
            Case Else
                dpP0.X = 4 : dpP0.Y = 0
                Call SeparatePieces(iLayerNum, dpP0)
        End Select
    End Sub

End Module
