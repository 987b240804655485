' Draws flat rectangular strap pieces for garment patterns: a trench coat belt, sleeve straps,
' epaulettes, belt loops and general straps. Every routine follows the same sequence. It selects a
' layer and color, sets StrapLength and StrapWidth, and draws the outline so that the right edge
' sits at x = 0 and the piece extends leftward to x = -StrapLength. It then adds seams when the
' global SeamAll setting is positive, centres a label, and calls SeparatePieces with a per-piece
' offset point. The module-level points and sizes are scratch state that each routine overwrites
' before use.
Imports CalvaNia.modStructures

Module modStrapStyles
    ''' <summary>
    ''' Scratch points that are reset before every AddLineBP, DrawCF, DrawText or SeparatePieces
    ''' call. No routine relies on values left behind by another routine.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private StrapWidth As Double
    Private StrapLength As Double

    ''' <summary>
    ''' Holds the Boolean result of gActiveCAD.Last in TrenchCoatBelt. The value is not read
    ''' anywhere in this module.
    ''' </summary>
    Dim bReturnVal As Boolean = False

    Friend Sub TrenchCoatBelt()
        gActiveCAD.SetLayer(LayNumber:=-1, lLayer:=LayEx1)
        gActiveCAD.SetColor(LayNumber:=-1, Color:=colFBelt)
        ' The belt is three quarters of the waist circumference. For example, a WaistCir of 80
        ' gives (80 * 1.5) / 2 = 60.
        StrapLength = (udtMeas.WaistCir * (3 / 2)) / 2
        StrapWidth = udtSetting.StrapWidth * 2
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = StrapWidth
        Call AddLineBP(dpP0, dpP1)
        ' The left end is drawn through DrawCF rather than AddLineBP. It extends SeamAll beyond
        ' both long edges, so it spans from -SeamAll to StrapWidth + SeamAll.
        dpP0.X = -StrapLength
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = -StrapLength
        dpP1.Y = StrapWidth + udtSetting.SeamAll
        Call DrawCF(dpP0, dpP1)
        ' Fetches the most recent entity, which is the DrawCF line drawn just above, into
        ' glEHandle0. That handle is then passed to SetMirrorLineXData, so this call must follow
        ' DrawCF directly.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetMirrorLineXData(glEHandle0)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -StrapLength
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = StrapWidth
        dpP1.X = -StrapLength
        dpP1.Y = StrapWidth

        Call AddLineBP(dpP0, dpP1)
        If udtSetting.SeamAll > 0 Then Call AddSeams(LayEx1, colFBelt, False)

        ' The label point is the centre of the rectangle. gsPieceName is assigned immediately
        ' before DrawText, which receives no name argument.
        dpP0.X = -(StrapLength / 2)
        dpP0.Y = StrapWidth / 2
        gsPieceName = "Belt"
        Call DrawText(dpP0, LayEx1)
        ' The belt is separated at height Cf + 5. The other pieces add multiples of
        ' udtSetting.StrapWidth to this height.
        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + 5
        Call SeparatePieces(LayEx1, dpP0)
    End Sub

    Friend Sub TrenchCoatSleeveStraps()
        gActiveCAD.SetLayer(LayNumber:=-1, lLayer:=124)
        gActiveCAD.SetColor(LayNumber:=-1, Color:=colCuff)
        ' Sleeve straps use a fixed 12 by 3 rectangle, independent of any measurement.
        StrapLength = 12
        StrapWidth = 3
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = StrapWidth
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0 - StrapLength
        dpP0.Y = 0
        dpP1.X = 0 - StrapLength
        dpP1.Y = StrapWidth
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -StrapLength
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = StrapWidth
        dpP1.X = -StrapLength
        dpP1.Y = StrapWidth

        Call AddLineBP(dpP0, dpP1)
        If udtSetting.SeamAll > 0 Then Call AddSeams(124, colCuff, False)

        dpP0.X = -(StrapLength / 2)
        dpP0.Y = StrapWidth / 2
        gsPieceName = "Sleeve Straps"
        Call DrawText(dpP0, 124)
        dpP0.X = 0
        ' Placed five setting strap widths higher than the belt.
        dpP0.Y = udtMeas.Cf + 5 + (udtSetting.StrapWidth * 5)
        Call SeparatePieces(124, dpP0)
    End Sub

    Friend Sub TrenchCoatEpaulettes()
        gActiveCAD.SetLayer(LayNumber:=-1, lLayer:=143)
        gActiveCAD.SetColor(LayNumber:=-1, Color:=colStraps)
        ' The epaulette length is taken from the global gdFShLth.
        StrapLength = gdFShLth
        StrapWidth = 1.5
        dpP0.X = 0
        dpP0.Y = 0
        ' These two lines form a pointed tip that extends 1 unit past x = 0 and meets at mid-width
        ' (1, 0.75). This is why the epaulette has no straight right edge.
        dpP1.X = 1
        dpP1.Y = StrapWidth / 2
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = StrapWidth
        dpP1.X = 1
        dpP1.Y = StrapWidth / 2
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0 - StrapLength
        dpP0.Y = 0
        dpP1.X = 0 - StrapLength
        dpP1.Y = StrapWidth
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -StrapLength
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = StrapWidth
        dpP1.X = -StrapLength
        dpP1.Y = StrapWidth
        Call AddLineBP(dpP0, dpP1)
        If udtSetting.SeamAll > 0 Then Call AddSeams(143, colStraps, False)

        dpP0.X = -(StrapLength / 2)
        dpP0.Y = StrapWidth / 2
        gsPieceName = "Epaulette"
        Call DrawText(dpP0, 143)
        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + 5 + (udtSetting.StrapWidth * 3)
        Call SeparatePieces(143, dpP0)
    End Sub

    Friend Sub TrenchCoatBeltLoops()
        gActiveCAD.SetLayer(LayNumber:=-1, lLayer:=135)
        gActiveCAD.SetColor(LayNumber:=-1, Color:=colWaistband)
        ' A loop is one unit longer than the setting strap width. For example, a StrapWidth of 1.5
        ' gives a 2.5 by 1 piece.
        StrapLength = udtSetting.StrapWidth + 1
        StrapWidth = 1
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = StrapWidth
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0 - StrapLength
        dpP0.Y = 0
        dpP1.X = 0 - StrapLength
        dpP1.Y = StrapWidth
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -StrapLength
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = StrapWidth
        dpP1.X = -StrapLength
        dpP1.Y = StrapWidth
        Call AddLineBP(dpP0, dpP1)
        If udtSetting.SeamAll > 0 Then Call AddSeams(135, colWaistband, False)
        ' The label sits at two thirds of the length rather than at the midpoint.
        dpP0.X = -(StrapLength / 1.5)
        dpP0.Y = StrapWidth / 2
        gsPieceName = "Belt Loops"
        Call DrawText(dpP0, 135)
        ' Unlike the other pieces, the loops are shifted left by three loop lengths, as well as up
        ' by three setting strap widths.
        dpP0.X = -(StrapLength * 3)
        dpP0.Y = udtMeas.Cf + 5 + (udtSetting.StrapWidth * 3)
        Call SeparatePieces(135, dpP0)
    End Sub

    Friend Sub StraightStraps()
        gActiveCAD.SetLayer(LayNumber:=-1, lLayer:=143)
        gActiveCAD.SetColor(LayNumber:=-1, Color:=colStraps)
        ' StrapStyle 2 and 3 use fixed lengths. Any other value sizes the strap by the style name
        ' in udtStyleText.UStyle.
        Select Case udtStyle.StrapStyle
            Case 2
                StrapLength = 35
                StrapWidth = udtSetting.StrapWidth
            Case 3
                StrapLength = 25
                StrapWidth = udtSetting.StrapWidth * 2.5
            Case Else
                Select Case udtStyleText.UStyle
                    Case "Camisole"
                        StrapLength = udtMeas.Cb + udtMeas.BustDepth
                        StrapWidth = udtSetting.StrapWidth
                    Case "Wrap Dress"
                        StrapLength = udtMeas.WaistCir
                        StrapWidth = udtSetting.StrapWidth
                    Case "Overalls"
                        ' The base length is Cf + 2.75 - (Cf / 3) * 2, which equals Cf / 3 + 2.75.
                        ' For example, Cf = 36 gives 14.75. Overalls triple this to 44.25, the
                        ' sundress group doubles it to 29.5, and all other styles use it as is.
                        StrapLength = ((udtMeas.Cf + 2.75 - (udtMeas.Cf / 3 * 2)) * 3)
                        StrapWidth = udtSetting.StrapWidth
                    Case "Sari Blouse Sundress", "Strapless", "Sundress"
                        StrapLength = ((udtMeas.Cf + 2.75 - (udtMeas.Cf / 3 * 2)) * 2)
                        StrapWidth = udtSetting.StrapWidth
                    Case Else
                        StrapLength = udtMeas.Cf + 2.75 - (udtMeas.Cf / 3 * 2)
                        StrapWidth = udtSetting.StrapWidth
                End Select
        End Select
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = StrapWidth
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0 - StrapLength
        dpP0.Y = 0
        dpP1.X = 0 - StrapLength
        dpP1.Y = StrapWidth
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -StrapLength
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = StrapWidth
        dpP1.X = -StrapLength
        dpP1.Y = StrapWidth

        Call AddLineBP(dpP0, dpP1)
        If udtSetting.SeamAll > 0 Then Call AddSeams(143, colStraps, False)

        dpP0.X = -(StrapLength / 2)
        dpP0.Y = StrapWidth / 2
        ' The label text is chosen by style name only, independently of the StrapStyle value used
        ' for sizing.
        Select Case udtStyleText.UStyle
            Case "Wrap Dress"
                gsPieceName = "Belt - Cut 2"
            Case "Criss Cross"
                gsPieceName = "Optional Sideseam Tie"
            Case Else
                gsPieceName = "Straps"
        End Select
        Call DrawText(dpP0, 143)
        dpP0.X = 0
        dpP0.Y = udtMeas.Cf + 5
        Call SeparatePieces(143, dpP0)
    End Sub
End Module
