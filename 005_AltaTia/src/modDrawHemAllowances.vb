' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modDrawHemAllowances

    Dim dpP0, dpP1, dpP2 As modStructures.Point2d
    Dim P0, P1, P2, P3, Int1, Int2 As modStructures.Point2d
    Dim HemAllowance As Double = 0.0#, dAngle As Double = 0.0#
    Dim colLayerColor As System.Drawing.Color
    Dim iLayerNum As Integer = -1

    Friend Sub DrawFlaredFrontHemline(ByVal SideHip As modStructures.Point2d, ByVal SideHem As modStructures.Point2d, ByVal CenterHem As modStructures.Point2d)

        GetHemAllowance(HemAllowance)

        ' P0 is derived at the hem end and P1 at the hip end from the same SideHem and SideHip
        ' pair, using SeamAll and gdRAngle of opposite sign. Int1 comes from P0 and P1 with
        ' -HemAllowance, so the seam line drawn ends at the allowance edge.
        Locate(SideHem, SideHip, udtSetting.SeamAll, P0)
        LinePt(SideHem, P0, udtSetting.SeamAll, gdRAngle, P0)
        Locate(SideHip, SideHem, udtSetting.SeamAll, P1)
        LinePt(SideHip, P1, udtSetting.SeamAll, -(gdRAngle), P1)
        Locate(P0, P1, -HemAllowance, Int1)
        DrawHemlineSeam(P0, Int1)

        'draw arc
        dpP0.X = CenterHem.X + udtSetting.SeamAll
        dpP0.Y = CenterHem.Y - HemAllowance
        ' The middle point sits a quarter unit lower in X than CenterHem at allowance depth. The
        ' curve runs from one SeamAll past center to Int1 at the side seam.
        dpP1.X = CenterHem.X - 1 * 0.25
        dpP1.Y = CenterHem.Y - HemAllowance

        DrawHemlineSeamCurve(dpP0, dpP1, Int1)

        Select Case udtStyleText.LStyle
            Case "Culottes" 'draw center front seam
                GoTo DrawCFSeam
            Case Else 'do nothing
        End Select

        ' Exit Sub keeps every style except Culottes from falling through into the DrawCFSeam
        ' label below.
        Exit Sub
DrawCFSeam:
        dpP0.X = CenterHem.X + udtSetting.SeamAll
        dpP0.Y = CenterHem.Y
        dpP1.X = CenterHem.X + udtSetting.SeamAll
        dpP1.Y = CenterHem.Y - HemAllowance

        DrawHemlineSeam(dpP0, dpP1)

    End Sub

    Friend Sub DrawFlaredBackHemline(ByVal SideHip As modStructures.Point2d, ByVal SideHem As modStructures.Point2d, ByVal CenterHem As modStructures.Point2d)

        GetHemAllowance(HemAllowance)

        Locate(SideHem, SideHip, udtSetting.SeamAll, P0)
        ' The back uses gdRAngle signs opposite to DrawFlaredFrontHemline, mirroring the piece.
        LinePt(SideHem, P0, udtSetting.SeamAll, -(gdRAngle), P0)
        Locate(SideHip, SideHem, udtSetting.SeamAll, P1)
        LinePt(SideHip, P1, udtSetting.SeamAll, gdRAngle, P1)
        Locate(P0, P1, -HemAllowance, Int1)
        DrawHemlineSeam(P0, Int1)

        Select Case udtStyle.UClosure
            ' Closure code 4 and Culottes both add the vertical center back seam and start the
            ' curve from it. Other styles start the curve at CenterHem itself.
            Case 4
                dpP0.X = CenterHem.X - udtSetting.SeamAll
                dpP0.Y = CenterHem.Y
                dpP1.X = CenterHem.X - udtSetting.SeamAll
                dpP1.Y = CenterHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)

                dpP0.X = CenterHem.X - udtSetting.SeamAll
                dpP0.Y = CenterHem.Y - HemAllowance
                dpP1.X = CenterHem.X + 1 * 0.25
                dpP1.Y = CenterHem.Y - HemAllowance

                DrawHemlineSeamCurve(dpP0, dpP1, Int1)
            Case Else
                Select Case udtStyleText.LStyle
                    Case "Culottes"
                        dpP0.X = CenterHem.X - udtSetting.SeamAll
                        dpP0.Y = CenterHem.Y
                        dpP1.X = CenterHem.X - udtSetting.SeamAll
                        dpP1.Y = CenterHem.Y - HemAllowance

                        DrawHemlineSeam(dpP0, dpP1)

                        dpP0.X = CenterHem.X - udtSetting.SeamAll
                        dpP0.Y = CenterHem.Y - HemAllowance
                        dpP1.X = CenterHem.X + 1 * 0.25
                        dpP1.Y = CenterHem.Y - HemAllowance

                        DrawHemlineSeamCurve(dpP0, dpP1, Int1)

                    Case Else
                        dpP0.X = CenterHem.X
                        dpP0.Y = CenterHem.Y - HemAllowance
                        dpP1.X = CenterHem.X + 1 * 0.25
                        dpP1.Y = CenterHem.Y - HemAllowance

                        DrawHemlineSeamCurve(dpP0, dpP1, Int1)
                End Select
        End Select

    End Sub

End Module
