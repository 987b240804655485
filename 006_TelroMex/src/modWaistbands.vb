' Draws a waistband as a flat strip on layer 32: twice the waistband width tall, twice the
' combined front and back waist lengths long, plus closure extensions at each end. PantWaistband
' zeroes the extensions and lets WaistbandExtensions fill them from garment type and closure. It
' then draws the edges, a middle marking, notches, a center-back label and line, optional seams
' and the label text, and finally hands the piece to SeparatePieces. The module-level points are
' reused as scratch, so every step sets the coordinates it draws with.
Option Explicit On

Module modWaistbands
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d

    Dim FHip As Double
    Dim BHip As Double
    Dim FWaist As Double
    Dim BWaist As Double
    Dim SDart As Double
    Dim Cwd As Double
    Dim CFront As Double
    Dim CBack As Double
    Dim Crotch As Double
    Dim FCrotchExt As Double
    Dim FExtension As Double
    Dim BExtension As Double
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d

    Friend Sub PantWaistband()

        gActiveCAD.SetLayer(KEEP_VALUE, 32)
        gActiveCAD.SetColor(KEEP_VALUE, colWaistband)

        FExtension = 0
        BExtension = 0
        Call WaistbandExtensions(FExtension, BExtension)

        dpP0.x = FExtension
        dpP0.y = 0.0#

        ' The strip spans from FExtension on the right to -(BExtension + 2(front + back)) on the
        ' left. Front 7, back 8 and extensions 2 and 0 give x from 2 to -30.
        dpP1.x = -((BExtension) + (gdFWaistLength + gdBWaistLength) * 2)
        dpP1.y = 0#
        AddLineBP(dpP0, dpP1)

        dpP0.x = -((BExtension) + (gdFWaistLength + gdBWaistLength) * 2)
        dpP0.y = udtSetting.WaistbandWidth * 2

        dpP1.x = FExtension
        dpP1.y = udtSetting.WaistbandWidth * 2
        AddLineBP(dpP0, dpP1)

        dpP0.x = -((BExtension) + (gdFWaistLength + gdBWaistLength) * 2)
        dpP0.y = udtSetting.WaistbandWidth

        dpP1.x = FExtension
        dpP1.y = udtSetting.WaistbandWidth
        ' The middle line at one width goes through DrawMarkings rather than AddLineBP, marking it
        ' apart from the cut edges.
        DrawMarkings(dpP0, dpP1)

        ' Quarter-inch notches on the bottom edge sit at minus the back length and at the mirrored
        ' point. With front 7 and back 8 these fall at -8 and -22, while the full-height notch
        ' falls at -15.
        dpP0.x = -gdBWaistLength
        dpP0.y = 0#
        dpP1.x = -gdBWaistLength
        dpP1.y = 1 / 4
        DrawNotch(dpP0, dpP1)

        dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2 - (gdBWaistLength))
        dpP0.y = 0#
        dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2 - (gdBWaistLength))
        dpP1.y = 1 / 4
        DrawNotch(dpP0, dpP1)

        dpP0.x = -(gdFWaistLength + gdBWaistLength)
        dpP0.y = 0#
        dpP1.x = -(gdFWaistLength + gdBWaistLength)
        dpP1.y = udtSetting.WaistbandWidth * 2
        DrawNotch(dpP0, dpP1)

        dpP0.x = FExtension
        dpP0.y = udtSetting.WaistbandWidth * 2
        dpP1.x = FExtension
        dpP1.y = 0#
        AddLineBP(dpP0, dpP1)

        dpP0.x = -0.125
        dpP0.y = udtSetting.WaistbandWidth + ONE_QTR_INCH
        DrawCBText(dpP0)

        dpP0.x = -((gdFWaistLength + gdBWaistLength) * 2)
        dpP0.y = 0#
        dpP1.x = -((gdFWaistLength + gdBWaistLength) * 2)
        dpP1.y = udtSetting.WaistbandWidth * 2
        DrawCB(dpP0, dpP1)

        dpP0.x = -((BExtension) + (gdFWaistLength + gdBWaistLength) * 2)
        dpP0.y = 0#
        dpP1.x = -((BExtension) + (gdFWaistLength + gdBWaistLength) * 2)
        dpP1.y = udtSetting.WaistbandWidth * 2
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then
            AddSeams(32, colWaistband, False)
        End If

        dpP0.x = -4
        dpP0.y = udtSetting.WaistbandWidth
        gsPieceName = "Waistband"
        DrawText(dpP0, 32)

        ' Only these two styles move the point; any other style keeps (-4, WaistbandWidth) from
        ' the label step as the offset for SeparatePieces.
        Select Case udtStyleText.UStyle
            Case "Slacks"
                dpP0.x = 0#
                dpP0.y = gdSideseam + 7
            Case "Skirt"
                dpP0.x = 0#
                dpP0.y = udtSetting.FinLength + 5
        End Select

        Call SeparatePieces(32, dpP0)
    End Sub

    Friend Sub WaistbandExtensions(ByRef FExtension As Double, ByRef BExtension As Double)

        Dim dDist As Double
        If udtSetting.ButtonWidth < ThreeQuarter Then 'buttons under 3/4" dia
            dDist = 1 / 4
        End If
        If udtSetting.ButtonWidth >= ThreeQuarter Then
            dDist = 1 / 2
        End If

        ' Type 1 gets a 2-unit back extension, and type 6 picks by closure name. Any other type or
        ' closure leaves the values as passed in, which PantWaistband has set to 0.
        Select Case giGarmentType
            Case 1
                FExtension = 0#
                BExtension = 2
            Case 6 'slacks
                Select Case udtStyleText.LClosure
                    Case "No Closure"
                        FExtension = 0
                        BExtension = 0
                    Case "Front Zipper", "Side Zipper"
                        FExtension = 2
                        BExtension = 0
                    Case "Back Zipper"
                        FExtension = 0
                        BExtension = 2
                    Case "Zipper Fly", "Button Fly"
                        FExtension = 1.5
                        BExtension = 0
                End Select
        End Select


    End Sub
End Module
