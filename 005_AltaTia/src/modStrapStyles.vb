' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On
Imports AltaTia.modStructures

Partial Module modStrapStyles

    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Dim bReturnVal As Boolean = False
    Private StrapWidth As Double
    Private StrapLength As Double

    Friend Sub StraightStraps()
        gActiveCAD.SetLayer(LayNumber:=-1, lLayer:=143)
        gActiveCAD.SetColor(LayNumber:=-1, Color:=colStraps)
        ' Strap styles 2 and 3 use fixed lengths whatever the garment style. Only other values
        ' look at the garment style.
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
                        StrapLength = ((udtMeas.Cf + 2.75 - (udtMeas.Cf / 3 * 2)) * 3)
                        StrapWidth = udtSetting.StrapWidth
                    Case "Sari Blouse Sundress", "Strapless", "Sundress"
                        StrapLength = ((udtMeas.Cf + 2.75 - (udtMeas.Cf / 3 * 2)) * 2)
                        StrapWidth = udtSetting.StrapWidth
                    Case Else
                        ' Reduces to Cf/3 + 2.75. Example: Cf 15 gives 7.75, so sundress styles
                        ' get 15.5 and overalls 23.25.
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
        ' The label depends only on the garment style, even when strap style 2 or 3 set the size.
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
