' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modHemlineTreatments

    Dim dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d
    Dim bReturnVal As Boolean = False

    Friend Sub StraightRuffles(ByVal dRuffleWidth As Double)

        Dim dPieceWidth As Double = 0.0
        Dim dPieceLength As Double = 0.0

        gActiveCAD.SetLayer(-1, 142)
        gActiveCAD.SetColor(-1, colRuffle)

        ' The width used is always the RuffleWidth setting; the argument's value is replaced here.
        dRuffleWidth = udtSetting.RuffleWidth

        ' Each piece is half the gathered length plus both seam allowances. For a length of 60,
        ' gathers of 2 and a seam allowance of 0.5: (120 + 1) / 2 = 60.5.
        dPieceLength = (gdRuffleLength * udtSetting.RuffleGathers + udtSetting.SeamAll * 2) / 2
        ' The piece is twice the ruffle width tall; a width of 2 gives 4.
        dPieceWidth = dRuffleWidth * 2

        ' The rectangle lies to the left of the origin, from x = -dPieceLength to 0 and y = 0 to
        ' dPieceWidth.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = dPieceWidth
        AddLineBP(dpP1, dpP0)

        dpP0.X = 0
        dpP0.Y = dPieceWidth
        dpP1.X = -dPieceLength
        dpP1.Y = dPieceWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = -dPieceLength
        dpP0.Y = 0
        dpP1.Y = 0
        dpP1.X = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = -dPieceLength
        dpP0.Y = 0
        dpP1.X = -dPieceLength
        dpP1.Y = dPieceWidth
        AddLineBP(dpP1, dpP0)

        dpP0.X = -(dPieceLength / 2)
        dpP0.Y = dPieceWidth * 0.75

        gsPieceName = "Front/Back"
        DrawText(dpP0, 142)
        dpP0.Y = dpP0.Y - 1

        Select Case giGarmentType
            Case 3, 8, 14, 16, 18
                Select Case udtStyleText.LStyle
                    Case "Flounced"
                        ' For flounced styles the cut count grows with the tiers: (NumTiers + 2) ×
                        ' 2, so one tier gives 6.
                        gsPieceName = "Cut " & (udtStyle.NumTiers + 2) * 2
                        DrawTextToAngle(dpP0, 0)
                        ' Last picks up the "Cut" label just drawn, so the copy count is stored on
                        ' that text entity.
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        ' The copy count is one less than the number on the label, because the
                        ' drawn piece is the first one. For one tier: label "Cut 6", 5 copies.
                        SetNumCopiesXData(glEHandle0, (udtStyle.NumTiers + 2) * 2 - 1)
                    Case "Petticoat"
                        gsPieceName = "Cut as specified in Guide Sheet"
                        DrawTextToAngle(dpP0, 0)
                    Case Else
                        gsPieceName = "Cut 4"
                        DrawTextToAngle(dpP0, 0)
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetNumCopiesXData(glEHandle0, 3)
                End Select
            Case 5, 6
                gsPieceName = "Cut 2"
                DrawTextToAngle(dpP0, 0)
            Case Else
                gsPieceName = "Cut 4"
                DrawTextToAngle(dpP0, 0)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetNumCopiesXData(glEHandle0, 3)
        End Select

        Select Case giGarmentType
            Case 20
                dpP0.X = dPieceLength + 6
                dpP0.Y = -(dPieceWidth * 2)
            Case 5, 6
                dpP0.X = dPieceLength + 6
                dpP0.Y = -(dPieceWidth * 2)
            Case 8, 18
                dpP0.X = 0
                dpP0.Y = -(udtSetting.RuffleWidth * 3)
            Case Else
                If udtStyleText.UStyle = "Half Bustle" Then
                    dpP0.X = 10
                    dpP0.Y = -(udtSetting.FinLength * 2.25)
                Else
                    dpP0.X = 0
                    dpP0.Y = -(udtSetting.FinLength + (udtSetting.RuffleWidth * 3))
                End If
        End Select

        ' dpP0 is reused as the placement point for SeparatePieces. Its value depends on garment
        ' type and style.
        SeparatePieces(142, dpP0)

        'draw seam allowances
        If udtSetting.SeamAll > 0 Then
            AddSeams(142, colRuffle, True)
        End If

    End Sub

    Friend Sub CircularRuffles(ByVal dRuffleWidth As Double)

        Dim dPieceWidth As Integer
        Dim dBaseWidth As Double
        Dim dPieceLength As Double
        Dim dHemLength As Double
        dPieceWidth = 0
        dBaseWidth = 0
        dPieceLength = 0
        dHemLength = 0

        gActiveCAD.SetLayer(-1, 142)
        gActiveCAD.SetColor(-1, colRuffle)

        'default ruffle width
        If dRuffleWidth = 0 Then
            ' A width of 0 falls back to 2.
            dRuffleWidth = 2
        End If

        dPieceWidth = 0
        dBaseWidth = dRuffleWidth + 0.25

        Select Case giGarmentType
            Case 5, 6
                ' This sets the shared gdRuffleLength. Other routines here that read it depend on
                ' this having run first.
                gdRuffleLength = gdFHemline + gdBHemline
            Case 20
                Select Case udtStyleText.UStyle
                    Case "Afghan Pants", _
                         "Churidaar Pants", _
                         "Dhoti Pants", _
                         "Harem Pants", _
                         "Leggings", _
                         "Patiala Pants", _
                         "Patiyala Salwaar Pants", _
                         "Pegged Harem Pants", _
                         "Salwaar Pants", _
                         "Slim Harem Pants", _
                         "Tulip Pants", _
                         "Wrap Over Pants", _
                         "Yoked Harem Pants"
                        gdRuffleLength = udtSetting.PantHemCir
                    Case Else
                        gdRuffleLength = (gdFHemline + gdBHemline) * 2
                End Select
            Case Else
                gdRuffleLength = (gdFHemline + gdBHemline) * 2
        End Select
        Select Case udtStyleText.LStyle
            Case "Flounced"
                ' Flounced hems take the ruffle length without seam allowances; all others add one
                ' allowance at each end.
                dHemLength = gdRuffleLength
            Case Else
                dHemLength = (gdRuffleLength + udtSetting.SeamAll * 2)
        End Select

        ' Circumference to radius: a hem length of 62.83 gives a radius of 10.
        dPieceLength = dHemLength / (6.28318530717958)
        dpP0.X = dPieceWidth
        dpP0.Y = dPieceWidth
        dpP1.X = dPieceWidth - dPieceLength
        dpP1.Y = dPieceWidth
        AddCircleBP(dpP0, dpP1)

        gActiveCAD.SetColor(-1, colSeams)
        dpP0.X = dPieceWidth
        dpP0.Y = dPieceWidth
        ' The outer edge is dBaseWidth (ruffle width + 0.25) beyond the inner circle. Both circles
        ' are centred on the origin, because dPieceWidth is 0.
        dpP1.X = dPieceWidth - dPieceLength - dBaseWidth
        dpP1.Y = dPieceWidth
        AddCircleBP(dpP0, dpP1)

        'make flounced skirts, underskirts invisible
        Select Case giGarmentType
            Case 3, 8, 16, 18
                Select Case udtStyleText.LStyle
                    Case "Flounced"
                        Select Case udtStyle.NumTiers
                            Case 1
                                ' Last here is the outer circle just drawn. Flounced tiers 1 to 3
                                ' get tiers + 1 copies. Any other tier count sets no xdata.
                                bReturnVal = gActiveCAD.Last(glEHandle0)
                                SetNumCopiesXData(glEHandle0, 2)
                            Case 2
                                bReturnVal = gActiveCAD.Last(glEHandle0)
                                SetNumCopiesXData(glEHandle0, 3)
                            Case 3
                                bReturnVal = gActiveCAD.Last(glEHandle0)
                                SetNumCopiesXData(glEHandle0, 4)
                        End Select
                    Case Else
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetDoNotCopyXData(glEHandle0)
                End Select
            Case 2, 4, 7
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetDoNotCopyXData(glEHandle0)
            ' Types 5 and 6 leave the outer circle without xdata.
            Case 5
            Case 6
        End Select

        ' A radial line on the negative X axis. It runs from SeamAll inside the inner circle (the
        ' seam circle below) out to the outer edge.
        dpP0.X = (dPieceWidth - dPieceLength) + udtSetting.SeamAll
        dpP0.Y = dPieceWidth
        dpP1.X = dPieceWidth - dPieceLength - dBaseWidth
        dpP1.Y = dPieceWidth
        AddLineBP(dpP0, dpP1)
        If udtSetting.SeamAll > 0 Then
            dpP0.X = dPieceWidth
            dpP0.Y = dPieceWidth
            dpP1.X = (dPieceWidth - dPieceLength) + udtSetting.SeamAll
            dpP1.Y = dPieceWidth
            ' The seam line is a circle of radius dPieceLength - SeamAll.
            AddCircleBP(dpP0, dpP1)
        End If

        dpP0.X = dPieceWidth
        dpP0.Y = dPieceWidth
        DrawText(dpP0, 142)
        dpP0.Y = dpP0.Y - 1
        Select Case giGarmentType
            Case 3, 8, 16, 18
                If udtStyleText.LStyle = "Flounced" Then
                    gsPieceName = "Cut " & udtStyleText.NumTiers
                    dpP0.Y = dpP0.Y - 0.375
                    DrawTextToAngle(dpP0, 0)
                End If
        End Select

        ' The hem note is fixed text, whatever the settings.
        gsPieceName = "1/4 in, (0.6 cm) Hem"
        dpP0.Y = dpP0.Y - 0.25
        DrawTextToAngle(dpP0, 0)


        Select Case giGarmentType
            Case 2, 4, 7
                dpP0.X = -3
                dpP0.Y = -(udtSetting.FinLength + udtSetting.HemWidth + udtSetting.RuffleWidth * 7)
            Case 3, 16
                Select Case udtStyle.ULength
                    Case 0
                        dpP0.X = -(udtSetting.FinLength / 2)
                        dpP0.Y = -(udtSetting.FinLength * 1.75)
                    Case 1, 2
                        dpP0.X = -3
                        dpP0.Y = -(udtSetting.FinLength / 2)
                    Case 3, 4
                        dpP0.X = -(udtSetting.FinLength + 3)
                        dpP0.Y = -(udtSetting.FinLength * 1.5)
                End Select
            Case 20
                dpP0.X = 20
                dpP0.Y = 10
            Case 6
                dpP0.X = 12
                dpP0.Y = 8
            Case 8
                dpP0.X = udtSetting.FinLength
                dpP0.Y = 3
            ' For type 5, for types not listed, and for ULength values outside 0 to 4 on types 3
            ' and 16, dpP0 still holds the last label position. That point is what SeparatePieces
            ' receives.
            Case 5
        End Select

        SeparatePieces(142, dpP0)

    End Sub

    Friend Sub RibbingHem()

        Dim dLength As Double = 0.0
        Dim dWidth As Double = 0.0
        gActiveCAD.SetLayer(-1, 142)
        gActiveCAD.SetColor(-1, colRuffle)

        If udtSetting.RuffleWidth = 0 Then
            udtSetting.RuffleWidth = 2
        End If
        ' Ribbing is 90% of one front-plus-back hemline, for example 20 + 20 = 40 gives 36. This
        ' also overwrites the shared gdRuffleLength.
        gdRuffleLength = ((gdFHemline + gdBHemline) * 1) * 0.9
        dLength = gdRuffleLength
        dWidth = udtSetting.RuffleWidth
        dpP0.X = 0
        ' The centre-back line runs SeamAll past both long edges.
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = udtSetting.RuffleWidth + udtSetting.SeamAll
        DrawCB(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = udtSetting.RuffleWidth
        dpP1.X = dLength
        dpP1.Y = udtSetting.RuffleWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = dLength
        dpP0.Y = udtSetting.RuffleWidth
        dpP1.X = dLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 1
        dpP0.Y = 1

        gsPieceName = "Ribbing"
        DrawText(dpP0, 142)

        If udtSetting.SeamAll > 0 Then
            AddSeams(142, colRuffle, False)
        End If
        Select Case giGarmentType
            Case 20
                dpP0.X = 16
                dpP0.Y = 0
            Case Else
                dpP0.X = 6
                dpP0.Y = 0
        End Select
        SeparatePieces(142, dpP0)
    End Sub

    Friend Sub OffsetFlounceHemline()

        Dim dPieceWidth As Double = 0.0
        Dim dRuffleWidth As Double = 0.0
        Dim dHemLength As Double = 0.0
        gActiveCAD.SetLayer(-1, 142)
        gActiveCAD.SetColor(-1, colRuffle)

        'default ruffle width
        If udtSetting.RuffleWidth = 0 Then
            udtSetting.RuffleWidth = 2
        End If

        ' This overwrites the shared gdRuffleLength with a single front-plus-back length. Later
        ' routines that read gdRuffleLength see this value.
        gdRuffleLength = gdFHemline + gdBHemline
        dRuffleWidth = udtSetting.RuffleWidth
        dHemLength = (gdRuffleLength * 2) + (udtSetting.SeamAll * 2)

        ' Radius from circumference: for front and back hemlines of 15 each and a seam allowance
        ' of 0.5, (60 + 1) / 6.28318... gives 9.71.
        dPieceWidth = dHemLength / (6.28318530717958)

        'draw outermost circle
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = -dPieceWidth
        AddCircleBP(dpP0, dpP1)

        'draw seam allowance circle
        gActiveCAD.SetColor(-1, colSeams)
        dpP0.X = 0
        dpP0.Y = -dPieceWidth
        dpP1.X = 0
        dpP1.Y = dPieceWidth + dRuffleWidth
        ' The centre is the inner circle's lowest point, (0, -R), and the circle passes through
        ' (0, R + W), so its radius is 2R + W. The band is W wide at the top and 2R + W wide at
        ' the bottom. With R = 9.71 and W = 2, that is 2 at the top and 21.42 at the bottom.
        AddCircleBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = dPieceWidth - udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = dPieceWidth + dRuffleWidth
        ' This line crosses the narrowest part of the band, at the top, from SeamAll inside the
        ' inner circle out to the outer circle.
        AddLineBP(dpP0, dpP1)

        'add do not copy xdata to the Flounce Hemline centerline
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        If udtSetting.SeamAll > 0 Then
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = -dPieceWidth + udtSetting.SeamAll
            AddCircleBP(dpP0, dpP1)
            gActiveCAD.SetColor(-1, colRuffle)
            dpP0.X = 0
            dpP0.Y = -dPieceWidth
            dpP1.X = 0
            ' The 0.25 inset keeps the same offset centre, so this line sits 0.25 inside the outer
            ' edge all the way round.
            dpP1.Y = (dPieceWidth + dRuffleWidth) - 0.25
            AddCircleBP(dpP0, dpP1)

        End If

        dpP0.X = (dPieceWidth) + 0.5
        dpP0.Y = 0
        gsPieceName = "Graduated Ruffle"
        DrawText(dpP0, 142)
        dpP0.X = dPieceWidth * 3
        dpP0.Y = 0
        SeparatePieces(142, dpP0)
    End Sub

    Friend Sub ScallopedTemplate()

        Dim dTotalLength As Double = 0.0
        Dim dRuffleLength As Double = 0.0
        Dim dRuffleSpace As Double = 0.0
        Dim dPointEnd As Double = 0.0
        Dim dHemWidth As Double = 0.0
        Dim dPieceLength As Double = 0.0
        Dim dRuffleWidth As Double = 0.0
        Dim i As Integer = 0

        gActiveCAD.SetLayer(-1, 142)
        gActiveCAD.SetColor(-1, colRuffle)

        ' The default is written back into udtSetting, so later routines also see a ruffle width
        ' of 2.
        If udtSetting.RuffleWidth = 0 Then udtSetting.RuffleWidth = 2

        dTotalLength = gdRuffleLength

        ' Scallop spacing is fixed at 2. Unlike the pointed template, the ruffle width setting
        ' sets the hem height instead.
        dRuffleWidth = 2

        dHemWidth = udtSetting.RuffleWidth

        dRuffleLength = dTotalLength / dRuffleWidth
        dPieceLength = dRuffleWidth * 4
        dPointEnd = dRuffleWidth

        'draw template
        gActiveCAD.SetColor(-1, colSeams)
        dpP0.X = -0.250
        dpP0.Y = dHemWidth + udtSetting.SeamAll

        dpP1.X = dPieceLength + 0.25
        dpP1.Y = dHemWidth + udtSetting.SeamAll

        AddLineBP(dpP0, dpP1)

        'add do not copy xdata to the Ruffle Seam Allowance
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        gActiveCAD.SetColor(-1, colRuffle)

        dpP0.X = 0
        dpP0.Y = dHemWidth
        dpP1.X = dPieceLength
        dpP1.Y = dHemWidth
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = dHemWidth
        dpP1.X = 0
        dpP1.Y = dHemWidth + udtSetting.SeamAll
        AddLineBP(dpP0, dpP1)

        dpP0.X = dPieceLength
        dpP0.Y = dHemWidth
        dpP1.X = dPieceLength
        dpP1.Y = dHemWidth + udtSetting.SeamAll
        AddLineBP(dpP0, dpP1)

        For i = 1 To 4

            Dim arc1 As Point2d, arc12 As Point2d, arc2 As Point2d
            dpP0.X = 0 + dRuffleSpace
            dpP0.Y = dHemWidth
            dpP1.X = (dPointEnd + dRuffleSpace) / 2
            dpP1.Y = 0
            arc1.X = dpP0.X
            arc1.Y = dpP0.Y
            ' arc12 is found by Locate from the scallop start toward the apex at 0.25. It becomes
            ' the middle point of a three-point arc from start to end.
            Locate(dpP0, dpP1, 0.250, arc12)
            dpP0.X = dPointEnd
            dpP0.Y = dHemWidth
            arc2.X = dpP0.X
            arc2.Y = dpP0.Y
            AddArcBP(arc1, arc12, arc2)
            dRuffleSpace = dRuffleWidth * i
            dPointEnd = dPointEnd + dRuffleWidth
        Next i

        dRuffleSpace = 0
        dPointEnd = dRuffleWidth


        gActiveCAD.SetColor(-1, colSeams)
        For i = 1 To 4

            Dim arc1 As Point2d, arc12 As Point2d, arc2 As Point2d
            dpP0.X = 0 + dRuffleSpace
            dpP0.Y = dHemWidth - 0.559
            dpP1.X = (dPointEnd + dRuffleSpace) / 2
            dpP1.Y = -0.559
            arc1.X = dpP0.X
            arc1.Y = dpP0.Y
            Locate(dpP0, dpP1, 0.250, arc12)

            dpP0.X = dPointEnd
            dpP0.Y = dHemWidth - 0.559
            arc2.X = dpP0.X
            arc2.Y = dpP0.Y
            AddArcBP(arc1, arc12, arc2)
            dRuffleSpace = dRuffleWidth * i
            dPointEnd = dPointEnd + dRuffleWidth
        Next i

        'draw end tabs
        dpP0.X = -0.250 'end tab
        dpP0.Y = dHemWidth + udtSetting.SeamAll
        dpP1.X = -0.250 'end tab
        dpP1.Y = dHemWidth - 0.059
        AddLineBP(dpP0, dpP1)
        dpP0.X = -0.250 'end tab
        dpP0.Y = dHemWidth - 0.059
        dpP0.X = 0: dpP0.Y = dHemWidth - 0.559
        AddLineBP(dpP0, dpP1)
        ' As in the pointed template, dPointEnd - dRuffleWidth equals dPieceLength here, so this
        ' tab sits 0.25 past the right end.
        dpP0.X = dPointEnd - dRuffleWidth + 0.2500 'end tab
        dpP0.Y = dHemWidth + udtSetting.SeamAll
        dpP1.X = dPointEnd - dRuffleWidth + 0.2500 'end tab
        dpP1.Y = dHemWidth - 0.059
        AddLineBP(dpP0, dpP1)
        dpP0.X = dPointEnd - dRuffleWidth + 0.250 'end tab
        dpP0.Y = dHemWidth - 0.059
        dpP0.X = dPointEnd - dRuffleWidth: dpP0.Y = dHemWidth - 0.559
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.25
        dpP0.Y = dHemWidth
        gsPieceName = "Scalloped Template"
        DrawText(dpP0, 142)

        dpP0.X = 7
        dpP0.Y = 0
        SeparatePieces(142, dpP0)
    End Sub

    Friend Sub PointedTemplate()

        Dim dTotalLength As Double = 0.0
        Dim dRuffleLength As Double = 0.0
        Dim dRuffleSpace As Double = 0.0
        Dim dPointEnd As Double = 0.0
        Dim dHemWidth As Double = 0.0
        Dim dPieceLength As Double = 0.0
        Dim dRuffleWidth As Double = 0.0
        Dim i As Integer = 0

        gActiveCAD.SetLayer(-1, 142)
        gActiveCAD.SetColor(-1, colRuffle)

        ' The default is written back into udtSetting, so later routines also see a ruffle width
        ' of 2.
        If udtSetting.RuffleWidth = 0 Then udtSetting.RuffleWidth = 2

        dTotalLength = gdRuffleLength

        dRuffleWidth = udtSetting.RuffleWidth

        dHemWidth = 2

        dRuffleLength = dTotalLength / dRuffleWidth
        ' The template holds four points, each one dRuffleWidth wide. A width of 2 gives an 8-long
        ' piece.
        dPieceLength = dRuffleWidth * 4
        dPointEnd = dRuffleWidth

        'draw template
        gActiveCAD.SetColor(-1, colSeams)
        ' The seam line overhangs each end by 0.25, to meet the end tabs.
        dpP0.X = -0.250
        dpP0.Y = dHemWidth + udtSetting.SeamAll

        dpP1.X = dPieceLength + 0.250
        dpP1.Y = dHemWidth + udtSetting.SeamAll

        AddLineBP(dpP0, dpP1)

        'add do not copy xdata to the Ruffle Seam Allowance
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        gActiveCAD.SetColor(-1, colRuffle)

        dpP0.X = 0
        dpP0.Y = dHemWidth
        dpP1.X = dPieceLength
        dpP1.Y = dHemWidth
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = dHemWidth
        dpP1.X = 0
        dpP1.Y = dHemWidth + udtSetting.SeamAll
        AddLineBP(dpP0, dpP1)

        dpP0.X = dPieceLength
        dpP0.Y = dHemWidth
        dpP1.X = dPieceLength
        dpP1.Y = dHemWidth + udtSetting.SeamAll
        AddLineBP(dpP0, dpP1)

        ' Each pass draws a V from (dRuffleSpace, dHemWidth) down to an apex at y = 0 and back up
        ' to (dPointEnd, dHemWidth). With a width of 2 the points span 0–2, 2–4, 4–6 and 6–8, with
        ' apexes at x = 1, 3, 5 and 7.
        For i = 1 To 4
            dpP0.X = 0 + dRuffleSpace
            dpP0.Y = dHemWidth
            dpP1.X = (dPointEnd + dRuffleSpace) / 2
            dpP1.Y = 0
            AddLineBP(dpP0, dpP1)
            dpP0.X = dPointEnd
            dpP0.Y = dHemWidth
            dpP1.X = (dPointEnd + dRuffleSpace) / 2
            dpP1.Y = 0
            AddLineBP(dpP0, dpP1)
            ' After pass i the next point starts at dRuffleWidth × i, which is where the previous
            ' one ended.
            dRuffleSpace = dRuffleWidth * i
            dPointEnd = dPointEnd + dRuffleWidth
        Next i

        ' Both counters are reset so the second set of points starts at x = 0 again.
        dRuffleSpace = 0
        dPointEnd = dRuffleWidth


        gActiveCAD.SetColor(-1, colSeams)
        ' The same four points again, shifted down by 0.559.
        For i = 1 To 4
            dpP0.X = 0 + dRuffleSpace
            dpP0.Y = dHemWidth - 0.559
            dpP1.X = (dPointEnd + dRuffleSpace) / 2
            dpP1.Y = -0.559
            AddLineBP(dpP0, dpP1)
            dpP0.X = dPointEnd
            dpP0.Y = dHemWidth - 0.559
            dpP1.X = (dPointEnd + dRuffleSpace) / 2
            dpP1.Y = -0.559
            AddLineBP(dpP0, dpP1)
            dRuffleSpace = dRuffleWidth * i
            dPointEnd = dPointEnd + dRuffleWidth
        Next i

        'draw end tabs
        dpP0.X = -0.25 'end tab
        dpP0.Y = dHemWidth + udtSetting.SeamAll
        dpP1.X = -0.25 'end tab
        dpP1.Y = dHemWidth - 0.059
        AddLineBP(dpP0, dpP1)
        dpP0.X = -0.25 'end tab
        dpP0.Y = dHemWidth - 0.059
        ' This diagonal joins the start of the offset points line to the lower end of the left
        ' tab.
        dpP0.X = 0: dpP0.Y = dHemWidth - 0.559
        AddLineBP(dpP0, dpP1)
        dpP0.X = dPointEnd - dRuffleWidth + 0.25 'end tab
        dpP0.Y = dHemWidth + udtSetting.SeamAll
        dpP1.X = dPointEnd - dRuffleWidth + 0.25 'end tab
        dpP1.Y = dHemWidth - 0.059
        AddLineBP(dpP0, dpP1)
        dpP0.X = dPointEnd - dRuffleWidth + 0.25 'end tab
        dpP0.Y = dHemWidth - 0.059
        dpP0.X = dPointEnd - dRuffleWidth: dpP0.Y = dHemWidth - 0.559
        AddLineBP(dpP0, dpP1)


        dpP0.X = 0.25
        dpP0.Y = dHemWidth
        gsPieceName = "Pointed Template"
        DrawText(dpP0, 142)

        dpP0.X = 7
        dpP0.Y = 0
        SeparatePieces(142, dpP0)
    End Sub

    Friend Sub TriangleGodet()

        Dim p0 As Point2d = Nothing
        Dim p1 As Point2d = Nothing
        Dim d As Double = 0.0

        gActiveCAD.SetLayer(-1, 142)
        gActiveCAD.SetColor(-1, colRuffle)

        dpP0.X = 0
        dpP0.Y = udtSetting.GodetHeight
        dpP1.X = 0
        dpP1.Y = 0
        ' d is the angle INCHtoRAD gives for half of GodetWidth. Using +d and -d makes the two
        ' sides symmetric about the vertical centre line.
        d = INCHtoRAD(dpP0, dpP1, udtSetting.GodetWidth / 2)

        ' Both side ends lie GodetHeight from the apex, as does the origin. The hem arc through
        ' p0, (0,0) and p1 is therefore a circle of radius GodetHeight centred on the apex.
        LinePt(dpP0, dpP1, udtSetting.GodetHeight, d, p0)
        LinePt(dpP0, dpP1, udtSetting.GodetHeight, -d, p1)

        AddLineBP(dpP0, p0)
        'add do not copy xdata to the Godet Seam Allowance

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)
        AddLineBP(dpP0, p1)
        AddArcBP(p0, dpP1, p1)

        'draw seam allowances
        If udtSetting.SeamAll > 0 Then
            AddSeams(142, colRuffle, True)
        End If
        Select Case giGarmentType
            ' Type 14 uses the same shape labelled as a gore.
            Case 14
                gsPieceName = "Gore"
            Case Else
                gsPieceName = "Godet"
        End Select
        dpP0.X = 0
        dpP0.Y = 2
        DrawText(dpP0, 142)

        Select Case giGarmentType
            Case 14
                dpP0.X = 14
                dpP0.Y = -udtSetting.FinLength
            Case Else
                Select Case udtStyleText.LStyle
                    Case "Asymmetrical"
                        dpP0.X = 18
                        dpP0.Y = 0
                    Case Else
                        If udtStyleText.UStyle = "Yoked with Placket" Then
                            dpP0.X = 25
                            dpP0.Y = -(udtSetting.FinLength + 6)
                        Else
                            dpP0.X = 10
                            dpP0.Y = 0
                        End If
                End Select
        End Select

        SeparatePieces(142, dpP0)
    End Sub

    Friend Sub SemiCircleGodet()
        gActiveCAD.SetLayer(-1, 142)
        gActiveCAD.SetColor(-1, colRuffle)

        dpP0.X = udtSetting.GodetHeight * 2
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        'add do not copy xdata to the Godet Seam Allowance
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)
        dpP0.X = udtSetting.GodetHeight * 2
        dpP0.Y = 0
        dpP1.X = udtSetting.GodetHeight
        dpP1.Y = udtSetting.GodetHeight
        dpP2.X = 0
        dpP2.Y = 0

        ' Three points (2H, 0), (H, H) and (0, 0) give a semicircle of radius H centred at (H, 0)
        ' on the straight edge.
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtSetting.GodetHeight
        dpP0.Y = 0

        'draw notch
        FilledCircleMarking(dpP0)
        dpP0.X = udtSetting.GodetHeight
        dpP0.Y = udtSetting.GodetHeight / 2
        gsPieceName = "Godet"
        DrawText(dpP0, 142)

        'draw seam allowances
        If udtSetting.SeamAll > 0 Then
            'draw line
            dpP0.X = (udtSetting.GodetHeight * 2) + udtSetting.SeamAll
            dpP0.Y = -udtSetting.SeamAll
            dpP1.X = -udtSetting.SeamAll
            dpP1.Y = -udtSetting.SeamAll
            AddLineBP(dpP0, dpP1)
            'arcs
            dpP0.X = (udtSetting.GodetHeight * 2) + udtSetting.SeamAll
            dpP0.Y = -udtSetting.SeamAll
            dpP1.X = udtSetting.GodetHeight
            dpP1.Y = udtSetting.GodetHeight + udtSetting.SeamAll
            dpP2.X = -udtSetting.SeamAll
            dpP2.Y = -udtSetting.SeamAll
            AddArcBP(dpP0, dpP1, dpP2)
        End If

        dpP0.X = udtSetting.GodetHeight + 2
        dpP0.Y = 0

        SeparatePieces(142, dpP0)
    End Sub

    Friend Sub CircularGodet()

        gActiveCAD.SetLayer(-1, 142)
        gActiveCAD.SetColor(-1, colRuffle)

        dpP0.X = 0
        dpP0.Y = udtSetting.GodetHeight
        dpP1.X = 0
        dpP1.Y = 0

        ' A circle centred at (0, GodetHeight) passing through the origin, so its radius is
        ' GodetHeight.
        AddCircleBP(dpP0, dpP1)
        'add do not copy xdata to the Godet Seam Allowance
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)
        DrawMarkings(dpP0, dpP1)

        'draw notch
        FilledCircleMarking(dpP0)

        dpP0.X = 0.5
        dpP0.Y = 2
        gsPieceName = "Godet"
        DrawText(dpP0, 142)

        'draw seam allowances
        If udtSetting.SeamAll > 0 Then
            dpP0.X = 0
            dpP0.Y = udtSetting.GodetHeight
            dpP1.X = 0
            ' Passing through (0, -SeamAll) makes the seam circle's radius GodetHeight + SeamAll.
            dpP1.Y = -udtSetting.SeamAll
            AddCircleBP(dpP0, dpP1)
        End If
        dpP0.X = udtSetting.GodetHeight * 3
        dpP0.Y = 0
        SeparatePieces(142, dpP0)
    End Sub

    Friend Sub HandkerchiefFlounce(ByVal dRuffleWidth As Double)

        Dim dPieceWidth As Double = 0.0
        Dim dBaseWidth As Double = 0.0
        Dim dHemLength As Double = 0.0
        Dim p0 As Point2d = Nothing

        gActiveCAD.SetLayer(-1, 142)
        gActiveCAD.SetColor(-1, colRuffle)

        Select Case giGarmentType
            Case 20
                Select Case udtStyleText.UStyle
                    Case "Afghan Pants", _
                         "Churidaar Pants", _
                         "Dhoti Pants", _
                         "Harem Pants", _
                         "Leggings", _
                         "Patiala Pants", _
                         "Patiyala Salwaar Pants", _
                         "Pegged Harem Pants", _
                         "Salwaar Pants", _
                         "Slim Harem Pants", _
                         "Tulip Pants", _
                         "Wrap Over Pants", _
                         "Yoked Harem Pants"
                        dHemLength = ((gdFHemline + gdBHemline) * 2) + (udtSetting.SeamAll * 2)
                    Case Else
                        dHemLength = (gdRuffleLength * 1) + (udtSetting.SeamAll * 2)
                End Select
            Case 5, 6
                dHemLength = ((gdFHemline + gdBHemline) * 2) + (udtSetting.SeamAll * 2)
            Case 3, 8
                Select Case udtStyleText.LStyle
                    Case "Flounced"
                        dHemLength = ((gdFHemline + gdBHemline) * 2) + (udtSetting.SeamAll * 2)
                    Case Else
                        dHemLength = (gdRuffleLength) + (udtSetting.SeamAll * 2)
                End Select
            Case Else
                dHemLength = (gdRuffleLength) + (udtSetting.SeamAll * 2)
        End Select

        ' This is twice the radius for the hem length. A hem length of 62.83 gives a dPieceWidth
        ' of 20.
        dPieceWidth = (dHemLength / (6.28318530717958)) * 2
        dBaseWidth = dRuffleWidth + 0.25

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = -dPieceWidth
        dpP2.X = dPieceWidth
        dpP2.Y = 0

        'create curve on outermost edge
        LinePt(dpP0, dpP1, dPieceWidth, gd45Angle, p0)
        AddArcBP(dpP1, p0, dpP2)

        dpP0.X = 0
        dpP0.Y = -dPieceWidth
        dpP1.X = 0
        dpP1.Y = -(dPieceWidth + dBaseWidth)
        ' The remaining lines form a square of side R + dBaseWidth whose origin corner is cut away
        ' by the quarter arc.
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = -(dPieceWidth + dBaseWidth)
        dpP1.X = dPieceWidth + dBaseWidth
        dpP1.Y = -(dPieceWidth + dBaseWidth)
        AddLineBP(dpP0, dpP1)

        dpP0.X = dPieceWidth
        dpP0.Y = 0
        dpP1.X = dPieceWidth + dBaseWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = dPieceWidth + dBaseWidth
        dpP0.Y = -(dPieceWidth + dBaseWidth)
        dpP1.X = dPieceWidth + dBaseWidth
        dpP1.Y = 0

        AddLineBP(dpP0, dpP1)

        'draw seam allowances
        If udtSetting.SeamAll > 0 Then
            AddSeams(142, colRuffle, True)
        End If
        dpP0.X = dPieceWidth
        dpP0.Y = -dPieceWidth
        gsPieceName = "Front/Back"
        DrawText(dpP0, 142)
        dpP0.Y = dpP0.Y - 1

        Select Case giGarmentType
            Case 20
                gsPieceName = "Cut 2"
                DrawTextToAngle(dpP0, 0)
                dpP0.X = 20
                dpP0.Y = 20
                SeparatePieces(142, dpP0)
            Case 3, 8
                If udtStyleText.LStyle = "Flounced" Then
                    gsPieceName = "Cut " & (udtStyle.NumTiers + 2) * 2
                    DrawTextToAngle(dpP0, 0)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetNumCopiesXData(glEHandle0, (udtStyle.NumTiers + 2) * 2 - 1)

                    dpP0.X = -(gdBodyWidth + 10)
                    dpP0.Y = 0
                    SeparatePieces(142, dpP0)
                Else
                    gsPieceName = "Cut 2"
                    DrawTextToAngle(dpP0, 0)
                    dpP0.X = -(gdBodyWidth + 10)
                    dpP0.Y = -(udtSetting.FinLength / 2)
                    SeparatePieces(142, dpP0)
                End If

            Case Else
                gsPieceName = "Cut 2"
                DrawTextToAngle(dpP0, 0)
                dpP0.X = 10
                dpP0.Y = 20
                SeparatePieces(142, dpP0)
        End Select


    End Sub

    Friend Sub KnifePleatedHem(ByVal dRuffleWidth As Double)

        Dim dInterval As Double = 0.0
        Dim iPleatCount As Integer = 0
        Dim dSpace As Double = 0.0
        Dim i As Integer = 0
        Dim dPleatSpace As Double = 0.0
        Dim dHemLength As Double = 0.0
        Dim p0 As Point2d = Nothing
        Dim dRuffleLength As Double = 0.0
        Dim dNonGatheredWidth As Double = 0.0
        gActiveCAD.SetLayer(-1, 142)
        gActiveCAD.SetColor(-1, colRuffle)

        Select Case giGarmentType
            Case 20
                Select Case udtStyleText.UStyle
                    Case "Afghan Pants", _
                         "Churidaar Pants", _
                         "Dhoti Pants", _
                         "Harem Pants", _
                         "Leggings", _
                         "Patiala Pants", _
                         "Patiyala Salwaar Pants", _
                         "Pegged Harem Pants", _
                         "Salwaar Pants", _
                         "Slim Harem Pants", _
                         "Tulip Pants", _
                         "Wrap Over Pants", _
                         "Yoked Harem Pants"
                        dRuffleLength = udtSetting.PantHemCir
                    Case Else
                        dRuffleLength = gdRuffleLength
                End Select
            Case 3, 8
                If udtStyleText.LStyle = "Flounced" Then
                    dRuffleLength = gdFHemline + gdBHemline
                Else
                    dRuffleLength = gdRuffleLength
                End If
            Case 5, 6
                dRuffleLength = udtSetting.PantHemCir
            Case Else
                dRuffleLength = gdRuffleLength
        End Select

        dNonGatheredWidth = dRuffleWidth
        iPleatCount = 8
        dSpace = udtSetting.PleatWidth
        dInterval = dRuffleLength / iPleatCount 'this is the space between the first pleats
        ' The cut length allows one PleatWidth per pleat plus half a pleat. For a length of 40
        ' with 1-wide pleats: 40 + 8 + 0.5 = 48.5.
        dHemLength = dRuffleLength + (iPleatCount * dSpace) + (udtSetting.PleatWidth / 2)

        ' The first leg sits half a pleat in from the end, matching the extra half pleat in
        ' dHemLength.
        dpP0.X = udtSetting.PleatWidth / 2
        dpP0.Y = dNonGatheredWidth
        dpP1.X = udtSetting.PleatWidth / 2
        dpP1.Y = 0
        DrawDartLeg(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = dNonGatheredWidth
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.125
        dpP0.Y = dNonGatheredWidth / 2
        ' The end is labelled centre front for type 8 with LClosure 4, and for other types with
        ' BClosure 1 or 3. Otherwise it is labelled centre back.
        Select Case giGarmentType
            Case 8
                Select Case udtStyle.LClosure
                    Case 4
                        DrawCFText(dpP0)
                    Case Else
                        DrawCBText(dpP0)
                End Select
            Case Else
                Select Case udtStyle.BClosure
                    Case 1, 3
                        DrawCFText(dpP0)
                    Case Else
                        DrawCBText(dpP0)
                End Select
        End Select

        dpP0.X = 0
        dpP0.Y = dNonGatheredWidth
        dpP1.X = dHemLength
        dpP1.Y = dNonGatheredWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = dHemLength
        dpP0.Y = dNonGatheredWidth
        dpP1.X = dHemLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = dHemLength
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Pleat centres are at multiples of dHemLength / 9. For 48.5 that is 5.39, 10.78 and so on
        ' up to 43.11, with legs half a pleat to each side.
        p0.X = dHemLength / (iPleatCount + 1)
        p0.Y = dNonGatheredWidth

        For i = 1 To iPleatCount
            dpP0.X = p0.X + dPleatSpace
            dpP0.Y = dNonGatheredWidth
            dpP1.X = p0.X + dPleatSpace
            dpP1.Y = 0
            DrawPleatCenter(dpP0, dpP1)
            dpP0.X = p0.X - udtSetting.PleatWidth / 2 + dPleatSpace
            dpP0.Y = dNonGatheredWidth
            dpP1.X = p0.X - udtSetting.PleatWidth / 2 + dPleatSpace
            dpP1.Y = 0
            DrawDartLeg(dpP0, dpP1)
            dpP0.X = p0.X + (udtSetting.PleatWidth / 2) + dPleatSpace
            dpP0.Y = dNonGatheredWidth
            dpP1.X = p0.X + (udtSetting.PleatWidth / 2) + dPleatSpace
            dpP1.Y = 0
            DrawDartLeg(dpP0, dpP1)
            dPleatSpace = dPleatSpace + (dHemLength / (iPleatCount + 1))
        Next i

        'draw seam allowances
        If udtSetting.SeamAll > 0 Then
            AddSeams(142, colRuffle, False)
        End If

        dpP0.X = 10
        dpP0.Y = dNonGatheredWidth - 0.5
        gsPieceName = "Front/Back"
        DrawText(dpP0, 142)
        dpP0.Y = dpP0.Y - 1

        Select Case giGarmentType
            Case 3, 8
                If udtStyleText.LStyle = "Flounced" Then
                    gsPieceName = "Cut " & (udtStyle.NumTiers + 2) * 2
                    DrawTextToAngle(dpP0, 0)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetNumCopiesXData(glEHandle0, (udtStyle.NumTiers + 2) * 2 - 1)

                    dpP0.X = -(gdBodyWidth + 15)
                    dpP0.Y = -5
                    SeparatePieces(142, dpP0)
                Else
                    gsPieceName = "Cut 2"
                    DrawTextToAngle(dpP0, 0)
                    dpP0.X = 6
                    dpP0.Y = 0
                    SeparatePieces(142, dpP0)
                End If
            Case 5, 6
                gsPieceName = "Cut 2"
                DrawTextToAngle(dpP0, 0)
                dpP0.X = 6
                dpP0.Y = 0
                SeparatePieces(142, dpP0)
            Case 20
                gsPieceName = "Cut 2"
                DrawTextToAngle(dpP0, 0)
                dpP0.X = 16
                dpP0.Y = 0
                SeparatePieces(142, dpP0)
            Case Else
                gsPieceName = "Cut 2"
                DrawTextToAngle(dpP0, 0)
                dpP0.X = 6
                dpP0.Y = 0
                SeparatePieces(142, dpP0)
        End Select

    End Sub

    Friend Sub CenterBackGusset()

        Dim dLength As Double = 6
        ' The gusset is half the Cb measurement tall, and its base starts 6 wide.
        Dim dHeight As Double = udtMeas.Cb / 2

        gActiveCAD.SetLayer(-1, 118)
        gActiveCAD.SetColor(-1, colCollarPlacket)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -dLength / 2
        dpP1.Y = dHeight
        dpP2.X = dLength / 2
        dpP2.Y = dHeight

        ' Locate moves each upper corner along its side so that both sides are exactly dHeight
        ' long. For Cb 16 the corners start at (-3, 8) and (3, 8), and both sides end up 8 long.
        Locate(dpP0, dpP1, dHeight, dpP1)
        Locate(dpP0, dpP2, dHeight, dpP2)

        AddLineBP(dpP0, dpP1)
        'add do not copy xdata to up the seam allowances, no need to copy for the gusset
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)
        AddLineBP(dpP0, dpP2)
        AddLineBP(dpP1, dpP2)
        CircleMarking(dpP0)

        dpP0.X = -1
        dpP0.Y = dHeight - 2
        gsPieceName = "Center Back Gusset"
        DrawText(dpP0, 118)

        'draw seam allowances
        If udtSetting.SeamAll > 0 Then
            AddSeams(118, colCollarPlacket, True)
        End If
        Select Case udtStyleText.UStyle
            Case "Mock Wrap"
                dpP0.X = 17
                dpP0.Y = -4
            Case Else
                dpP0.X = 7
                dpP0.Y = 0
        End Select
        SeparatePieces(118, dpP0)
    End Sub

    Friend Sub DrawPantHemBand()

        Dim pTopVert As New Point2d
        Dim pVert As New Point2d
        Dim dBandLength As Double = 0.0
        Dim dHemBandLength As Double = 0.0
        Dim dHemLength As Double = 0.0
        Dim dExtension As Double = 0.0

        ' The extension is 1/4 for buttons narrower than 3/4, and 1/2 otherwise.
        If udtSetting.ButtonWidth < 3 / 4 Then dExtension = (1 / 4) 'single button
        If udtSetting.ButtonWidth >= 3 / 4 Then dExtension = (1 / 2) 'double button

        gActiveCAD.SetLayer(-1, 124)
        gActiveCAD.SetColor(-1, colCuff)

        ' The band is twice the ruffle width tall; the markings run across its middle.
        dHemLength = udtSetting.RuffleWidth * 2

        Select Case giGarmentType
            Case 20
                Select Case udtStyleText.UStyle
                    Case "Afghan Pants", _
                         "Churidaar Pants", _
                         "Dhoti Pants", _
                         "Harem Pants", _
                         "Leggings", _
                         "Patiala Pants", _
                         "Patiyala Salwaar Pants", _
                         "Pegged Harem Pants", _
                         "Salwaar Pants", _
                         "Slim Harem Pants", _
                         "Tulip Pants", _
                         "Wrap Over Pants", _
                         "Yoked Harem Pants"
                        ' For type 20 styles not in this list, dHemBandLength stays 0 and all the
                        ' band lines have zero length.
                        dHemBandLength = udtSetting.PantHemCir
                End Select
            Case Else
                Select Case udtStyleText.LStyle
                    Case "Sweat Pants"
                        ' For sweat pants the band is a third of the hip circumference plus ease.
                        dHemBandLength = (udtMeas.HipCir + udtSetting.HipEase) / 3
                    Case Else
                        dHemBandLength = udtSetting.PantHemCir
                End Select
        End Select
        dBandLength = (udtSetting.ButtonWidth / 2) + dExtension

        'draw band
        pTopVert.X = 0
        pTopVert.Y = dHemLength / 2
        pVert.X = dHemBandLength
        pVert.Y = dHemLength / 2

        DrawMarkings(pTopVert, pVert)

        pTopVert.X = dHemBandLength
        pTopVert.Y = 0
        pVert.X = dHemBandLength
        pVert.Y = dHemLength
        AddLineBP(pTopVert, pVert)

        pTopVert.X = 0
        pTopVert.Y = 0
        pVert.X = dHemBandLength
        pVert.Y = 0
        AddLineBP(pTopVert, pVert)

        pTopVert.X = dHemBandLength
        pTopVert.Y = dHemLength
        pVert.X = 0
        pVert.Y = dHemLength
        AddLineBP(pTopVert, pVert)

        pTopVert.X = 0
        pTopVert.Y = dHemLength
        pVert.X = 0
        pVert.Y = 0
        AddLineBP(pTopVert, pVert)

        pTopVert.X = 2
        pTopVert.Y = dHemLength - 1
        gsPieceName = "Band"
        DrawText(pTopVert, 124)

        'draw seam allowances
        If udtSetting.SeamAll > 0 Then
            AddSeams(124, colCuff, False)
        End If
        Select Case giGarmentType
            Case 20
                pTopVert.X = 16
                pTopVert.Y = 0
            Case Else
                pTopVert.X = 6
                pTopVert.Y = 0
        End Select
        SeparatePieces(124, pTopVert)

    End Sub

    Friend Sub PetalHemline(ByVal dRuffleWidth As Double, ByVal FHip As Double, ByVal BHip As Double)

        Dim dPieceWidth As Double = 0.0
        Dim dBaseWidth As Double = 0.0
        Dim dHipDiameter As Double = 0.0
        gActiveCAD.SetLayer(-1, 142)
        gActiveCAD.SetColor(-1, colRuffle)

        'default ruffle width
        If dRuffleWidth = 0 Then
            dRuffleWidth = 2
        End If

        ' The straight edge is both hips plus 6. For hips of 20 each it is 46.
        dHipDiameter = FHip + BHip + 6
        dBaseWidth = dRuffleWidth
        dPieceWidth = dHipDiameter / 4

        dpP0.X = dHipDiameter - 3
        dpP0.Y = 0
        ' Diamonds sit 3 in from each end. The rectangle marks BHip past the left diamond: for the
        ' example, 43, 3 and 23.
        DrawDiamondMarking(dpP0)

        dpP0.X = 3
        dpP0.Y = 0
        DrawDiamondMarking(dpP0)

        dpP0.X = BHip + 3
        dpP0.Y = 0
        FilledRectangleMarking(dpP0)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dHipDiameter
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = (dHipDiameter / 2) - 0.25
        dpP1.Y = -dBaseWidth
        dpP2.X = dHipDiameter / 2
        dpP2.Y = -dBaseWidth
        ' Two arcs drop from the ends and meet at (dHipDiameter / 2, -dBaseWidth), forming the
        ' petal point.
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = dHipDiameter
        dpP0.Y = 0
        dpP1.X = (dHipDiameter / 2) + 0.25
        dpP1.Y = -dBaseWidth
        dpP2.X = dHipDiameter / 2
        dpP2.Y = -dBaseWidth
        AddArcBP(dpP0, dpP1, dpP2)

        'draw seam allowances
        If udtSetting.SeamAll > 0 Then
            AddSeams(142, colRuffle, True)
        End If
        dpP0.X = dHipDiameter / 2
        dpP0.Y = -(dBaseWidth / 2)
        gsPieceName = "Front/Back"
        DrawText(dpP0, 142)
        dpP0.Y = dpP0.Y - 1

        Select Case giGarmentType
            Case 3, 8
                If udtStyleText.LStyle = "Flounced" Then
                    gsPieceName = "Cut " & (udtStyle.NumTiers + 2) * 2
                    DrawTextToAngle(dpP0, 0)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetNumCopiesXData(glEHandle0, (udtStyle.NumTiers + 2) * 2 - 1)

                    dpP0.X = -(gdBodyWidth + 10)
                    dpP0.Y = 0
                    SeparatePieces(142, dpP0)
                Else
                    gsPieceName = "Cut 2"
                    DrawTextToAngle(dpP0, 0)
                    dpP0.X = -(gdBodyWidth + 10)
                    dpP0.Y = -(udtSetting.FinLength / 2)
                    SeparatePieces(142, dpP0)
                End If

            Case Else
                gsPieceName = "Cut 2"
                DrawTextToAngle(dpP0, 0)
                dpP0.X = 10
                dpP0.Y = 20
                SeparatePieces(142, dpP0)
        End Select



    End Sub

    Friend Sub TaperedRuffles()

        Dim dPieceLength As Double = 0.0
        Dim dPieceWidth As Double = 0.0
        Dim dSpace As Double = 0.0
        Dim p3 As Point2d = Nothing
        Dim p0 As Point2d = Nothing
        Dim pinset As Point2d = Nothing
        Dim pinset2 As Point2d = Nothing

        gActiveCAD.SetLayer(-1, 142)
        gActiveCAD.SetColor(-1, colRuffle)

        Select Case udtStyleText.SleeveTreatment
            Case "Dart Seam Ruffle"
                dPieceLength = gdDartLength * 2
                dPieceWidth = udtSetting.RuffleWidth
                ' The taper at each end is one eighth of the length (one quarter for a back ruffle
                ' inset). For example, a length of 16 gives a 2-long taper.
                dSpace = dPieceLength / 8
            Case "Tie Opening"
                dPieceLength = gdFinWrist + 12
                dPieceWidth = 1
                dSpace = dPieceLength / 8
            Case "Back Ruffle Inset"
                If udtSetting.RuffleWidth = 0 Then
                    udtSetting.RuffleWidth = 2
                End If
                dPieceLength = gdRuffleLength * 2
                dPieceWidth = udtSetting.RuffleWidth
                dSpace = dPieceLength / 4
            Case Else
                If udtSetting.RuffleWidth = 0 Then udtSetting.RuffleWidth = 2
                dPieceLength = gdRuffleLength * udtSetting.RuffleGathers
                dPieceWidth = udtSetting.RuffleWidth
                dSpace = dPieceLength / 8
        End Select

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dPieceLength
        dpP1.Y = 0

        ' The markings run along the centre line at y = 0. The piece extends dPieceWidth above and
        ' below it.
        DrawMarkings(dpP0, dpP1)

        Select Case udtStyleText.SleeveTreatment
            Case "Back Ruffle Inset", "Dart Seam Ruffle"
                CircleMarking(dpP0)
                CircleMarking(dpP1)
            Case Else
        End Select

        dpP0.X = dSpace
        dpP0.Y = dPieceWidth
        dpP1.X = dPieceLength - dSpace
        dpP1.Y = dPieceWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = dSpace
        dpP0.Y = -dPieceWidth
        dpP1.X = dPieceLength - dSpace
        dpP1.Y = -dPieceWidth
        AddLineBP(dpP0, dpP1)

        ' Each arc runs from the point at the centre line, through a point 0.25 short of the
        ' straight edge, to that edge's end, so the ends narrow to a point.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dSpace - 0.25
        dpP1.Y = dPieceWidth
        dpP2.X = dSpace
        dpP2.Y = dPieceWidth
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = dPieceLength
        dpP0.Y = 0
        dpP1.X = dPieceLength - (dSpace - 0.25)
        dpP1.Y = dPieceWidth
        dpP2.X = dPieceLength - dSpace
        dpP2.Y = dPieceWidth
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dSpace - 0.25
        dpP1.Y = -dPieceWidth
        dpP2.X = dSpace
        dpP2.Y = -dPieceWidth

        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = dPieceLength
        dpP0.Y = 0
        dpP1.X = dPieceLength - (dSpace - 0.25)
        dpP1.Y = -dPieceWidth
        dpP2.X = dPieceLength - dSpace
        dpP2.Y = -dPieceWidth
        AddArcBP(dpP0, dpP1, dpP2)

        Select Case udtStyleText.SleeveTreatment
            Case "Tie Opening"
                dpP0.X = dSpace
                dpP0.Y = dPieceWidth
                dpP1.X = dPieceLength - dSpace
                dpP1.Y = dPieceWidth
                LocateMid(dpP0, dpP1, p0)
                CircleMarking(p0)
                p3.X = p0.X - (gdFinWrist / 2 - 2)
                p3.Y = p0.Y
                pinset2.X = p0.X + gdFinWrist / 2
                pinset2.Y = p0.Y
                FilledCircleMarking(p3)
                FilledCircleMarking(pinset2)

                ' Moving down 2 × dPieceWidth places the second set of marks on the lower edge, at
                ' y = -dPieceWidth.
                p0.Y = p0.Y - (dPieceWidth * 2)
                CircleMarking(p0)
                p3.Y = p0.Y
                pinset2.Y = p0.Y
                FilledCircleMarking(p3)
                FilledCircleMarking(pinset2)

                dpP0.X = 2
                dpP0.Y = 0.5
                gsPieceName = udtStyleText.SleeveStyle & " Tie Cuff"
                DrawText(dpP0, 142)
            Case "Back Ruffle Inset"
                dpP0.X = 2
                dpP0.Y = 1
                gsPieceName = udtStyleText.SleeveStyle & " Ruffle Inset"
                DrawText(dpP0, 142)
            Case Else
                dpP0.X = 2
                dpP0.Y = 1
                gsPieceName = "Ruffle"
                DrawText(dpP0, 142)
        End Select

        If udtSetting.SeamAll > 0 Then
            AddSeams(142, colRuffle, False)
        End If
        Select Case udtStyleText.SleeveTreatment
            Case "Back Ruffle Inset", "Tie Opening", "Dart Seam Ruffle"
                dpP0.X = -5
                dpP0.Y = -5
            Case Else
                dpP0.X = 0
                dpP0.Y = -(udtSetting.FinLength + udtSetting.HemWidth + (dPieceWidth * 2))
        End Select

        SeparatePieces(142, dpP0)
    End Sub

End Module
