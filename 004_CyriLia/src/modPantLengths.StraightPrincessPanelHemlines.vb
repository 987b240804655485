' Draws the hem seam allowance lines across the bottom of a straight princess-panel pattern, front
' and back. Each routine fetches HemAllowance first and then works section by section, with
' GetLayer choosing the layer for each section. A vertical seam line drops HemAllowance in Y from
' a hem point at an X offset of udtSetting.SeamAll, and a horizontal hem line follows at the hem
' level minus HemAllowance. The points pass to DrawHemlineSeam through the module's shared dpP0
' and dpP1, so both must be set before each call, and the next section overwrites them. When
' udtStyle.SsBoxPleat is True, the vertical seam lines are skipped.
Option Strict Off
Option Explicit On

''' <summary>
''' The straight princess-panel hem seams the sheath hemlines call through modPantLengths, as the
''' sibling programs' modDrawHemAllowances draws them.
''' </summary>
Partial Module modPantLengths

    ' The routines below work in this module's shared points and HemAllowance.
    Dim iLayerNum As Integer = -1
    Dim colLayerColor As System.Drawing.Color

    Friend Sub DrawStraightPrincessPanelFrontHemline(ByVal CfHem As modStructures.Point2d, ByVal FCenterHem As modStructures.Point2d, ByVal FPanelHem As modStructures.Point2d, ByVal FSideHem As modStructures.Point2d)

        ' HemAllowance must be fetched before any point uses it, because every line below sits
        ' HemAllowance lower in Y than its hem point.
        GetHemAllowance(HemAllowance)

        GetLayer(iLayerNum, colLayerColor, eFrontSection)
        ' The center seam's two allowance lines go on different layers: this one, SeamAll left of
        ' FCenterHem, on the front section, and the one SeamAll to the right on the fourth
        ' section.
        If udtStyle.SsBoxPleat = False Then
            'Draw Center Front Hemline Seam
            dpP0.X = FCenterHem.X - udtSetting.SeamAll
            dpP0.Y = FCenterHem.Y
            dpP1.X = FCenterHem.X - udtSetting.SeamAll
            dpP1.Y = FCenterHem.Y - HemAllowance

            ' With FCenterHem at (10, 20), SeamAll 0.5 and HemAllowance 1.5, this draws from (9.5,
            ' 20) to (9.5, 18.5).
            DrawHemlineSeam(dpP0, dpP1)
        End If

        ' The hem line runs from the center front out to the seam allowance edge, at CfHem's
        ' level.
        dpP0.X = CfHem.X
        dpP0.Y = CfHem.Y - HemAllowance
        dpP1.X = FCenterHem.X - udtSetting.SeamAll
        dpP1.Y = CfHem.Y - HemAllowance

        DrawHemlineSeam(dpP0, dpP1)

        GetLayer(iLayerNum, colLayerColor, eFrontFourthSection)
        'Draw Center Front Seam
        If udtStyle.SsBoxPleat = False Then
            dpP0.X = FCenterHem.X + udtSetting.SeamAll
            dpP0.Y = FCenterHem.Y
            dpP1.X = FCenterHem.X + udtSetting.SeamAll
            dpP1.Y = FCenterHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)
        End If

        'Draw Hemline Seam
        dpP0.X = FCenterHem.X + udtSetting.SeamAll
        ' This hem line takes its Y from FPanelHem at both ends, so it lies level with the panel
        ' hem rather than the center hem.
        dpP0.Y = FPanelHem.Y - HemAllowance
        dpP1.X = FPanelHem.X - udtSetting.SeamAll
        dpP1.Y = FPanelHem.Y - HemAllowance

        DrawHemlineSeam(dpP0, dpP1)

        'Draw Panel Seam
        If udtStyle.SsBoxPleat = False Then
            dpP0.X = FPanelHem.X - udtSetting.SeamAll
            dpP0.Y = FPanelHem.Y
            dpP1.X = FPanelHem.X - udtSetting.SeamAll
            dpP1.Y = FPanelHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)
        End If

        ' This short piece carries the hem line across the seam allowance to the panel hem point,
        ' and it is drawn even when SsBoxPleat is True.
        dpP0.X = FPanelHem.X - udtSetting.SeamAll
        dpP0.Y = FPanelHem.Y - HemAllowance
        dpP1.X = FPanelHem.X
        dpP1.Y = FPanelHem.Y - HemAllowance

        DrawHemlineSeam(dpP0, dpP1)

        GetLayer(iLayerNum, colLayerColor, Sloper.FrontSubSide)
        'Draw Side Panel Seamline
        If udtStyle.SsBoxPleat = False Then
            dpP0.X = FPanelHem.X + udtSetting.SeamAll
            dpP0.Y = FPanelHem.Y
            dpP1.X = FPanelHem.X + udtSetting.SeamAll
            dpP1.Y = FPanelHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)
        End If

        'Draw Hemline Seam
        dpP0.X = FPanelHem.X + udtSetting.SeamAll
        ' As with the panel, this hem line takes both ends' Y from FSideHem.
        dpP0.Y = FSideHem.Y - HemAllowance
        dpP1.X = FSideHem.X - udtSetting.SeamAll
        dpP1.Y = FSideHem.Y - HemAllowance

        DrawHemlineSeam(dpP0, dpP1)

        'Draw Side Seamline
        If udtStyle.SsBoxPleat = False Then
            dpP0.X = FSideHem.X - udtSetting.SeamAll
            dpP0.Y = FSideHem.Y
            dpP1.X = FSideHem.X - udtSetting.SeamAll
            dpP1.Y = FSideHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)
        End If

        ' A last piece carries the hem line out to FSideHem itself.
        dpP0.X = FSideHem.X - udtSetting.SeamAll
        dpP0.Y = FSideHem.Y - HemAllowance
        dpP1.X = FSideHem.X
        dpP1.Y = FSideHem.Y - HemAllowance

        DrawHemlineSeam(dpP0, dpP1)

    End Sub

    Friend Sub DrawStraightPrincessPanelBackHemline(ByVal CbHem As modStructures.Point2d, ByVal BCenterHem As modStructures.Point2d, ByVal BPanelHem As modStructures.Point2d, ByVal BSideHem As modStructures.Point2d)

        GetHemAllowance(HemAllowance)

        GetLayer(iLayerNum, colLayerColor, eBackSection)
        'CB Hemline
        dpP0.X = CbHem.X
        dpP0.Y = CbHem.Y - HemAllowance
        dpP1.X = BCenterHem.X + udtSetting.SeamAll
        dpP1.Y = CbHem.Y - HemAllowance

        DrawHemlineSeam(dpP0, dpP1)

        If udtStyle.SsBoxPleat = False Then
            dpP0.X = BCenterHem.X + udtSetting.SeamAll
            dpP0.Y = BCenterHem.Y
            dpP1.X = BCenterHem.X + udtSetting.SeamAll
            dpP1.Y = BCenterHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)
        End If

        'draw side back seam
        GetLayer(iLayerNum, colLayerColor, eBackFifthSection)
        ' One test guards both vertical seams of the fifth section. Both take their Y from
        ' BPanelHem, including the one placed at BCenterHem.X.
        If udtStyle.SsBoxPleat = False Then
            dpP0.X = BCenterHem.X - udtSetting.SeamAll
            dpP0.Y = BPanelHem.Y
            dpP1.X = BCenterHem.X - udtSetting.SeamAll
            dpP1.Y = BPanelHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = BPanelHem.X + udtSetting.SeamAll
            dpP0.Y = BPanelHem.Y
            dpP1.X = BPanelHem.X + udtSetting.SeamAll
            dpP1.Y = BPanelHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)
        End If
        'draw hem seam
        dpP0.X = BCenterHem.X - udtSetting.SeamAll
        dpP0.Y = BPanelHem.Y - HemAllowance
        dpP1.X = BPanelHem.X + udtSetting.SeamAll
        dpP1.Y = BPanelHem.Y - HemAllowance

        DrawHemlineSeam(dpP0, dpP1)

        'draw side panel back
        GetLayer(iLayerNum, colLayerColor, Sloper.BackSubSide)
        If udtStyle.SsBoxPleat = False Then
            dpP0.X = BPanelHem.X - udtSetting.SeamAll
            dpP0.Y = BSideHem.Y
            dpP1.X = BPanelHem.X - udtSetting.SeamAll
            dpP1.Y = BSideHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)
        End If

        'draw hem seam
        dpP0.X = BPanelHem.X - udtSetting.SeamAll
        dpP0.Y = BSideHem.Y - HemAllowance
        dpP1.X = BSideHem.X + udtSetting.SeamAll
        dpP1.Y = BSideHem.Y - HemAllowance

        DrawHemlineSeam(dpP0, dpP1)

        ' The side seam line is drawn last, so dpP0 and dpP1 still hold its points when the
        ' routine returns.
        If udtStyle.SsBoxPleat = False Then
            dpP0.X = BSideHem.X + udtSetting.SeamAll
            dpP0.Y = BSideHem.Y
            dpP1.X = BSideHem.X + udtSetting.SeamAll
            dpP1.Y = BSideHem.Y - HemAllowance

            DrawHemlineSeam(dpP0, dpP1)
        End If

    End Sub

End Module
