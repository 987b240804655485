' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modSleeveCuffs

    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim FExtension As Double
    Dim bReturnVal As Boolean
    Dim CuffLength As Double
    Dim CuffWidth As Double

    ''' <summary>
    ''' Plain rectangle, CuffLength by CuffWidth, with the extension marking when the placket is not
    ''' tailored.
    ''' </summary>
    Friend Sub BarrelCuff()
        gActiveCAD.SetLayer(-1, 124)
        gActiveCAD.SetColor(-1, colCuff)
        Select Case udtStyleText.SleevePlacket
            Case "Tailored"
                FExtension = 1
                CuffWidth = udtSetting.SleeveCuffWidth
                CuffLength = udtSetting.SleeveCuffLength + FExtension
            Case Else
                FExtension = udtSetting.ButtonWidth / 2 + 0.75
                CuffWidth = udtSetting.SleeveCuffWidth
                CuffLength = udtSetting.SleeveCuffLength + FExtension

                dpP0.X = CuffLength - FExtension
                dpP0.Y = 0
                dpP1.X = CuffLength - FExtension
                dpP1.Y = CuffWidth
                DrawMarkings(dpP0, dpP1)
        End Select

        dpP0.X = CuffLength
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 2
        dpP0.Y = CuffWidth - 0.25
        gsPieceName = "Barrel Cuff"
        DrawText(dpP0, 124)
        If udtSetting.SeamAll > 0 Then
            AddSeams(124, colCuff, 0)
        End If
        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(124, dpP0)
    End Sub

    ''' <summary>
    ''' Circular flounce: the inner circle is the sleeve opening and the outer circle the hem,
    ''' dWidth further out. A radial cut line joins the two.
    ''' </summary>
    Friend Sub FlounceCuff()
        Dim radius As Double

        gActiveCAD.SetLayer(-1, 124)
        gActiveCAD.SetColor(-1, colCuff)
        Dim dWidth As Double = udtSetting.SleeveCuffWidth
        ' Circumference plus one seam allowance at each end of the cut. Example: SleeveHemCir 12
        ' and SeamAll 0.5 give dLength 13 and a radius of 13 / 2π ≈ 2.07.
        Dim dLength As Double = udtSetting.SleeveHemCir + udtSetting.SeamAll * 2
        ' 6.28318530717958 is 2π, so the inner circle's circumference equals dLength.
        radius = dLength / 6.28318530717958

        ' cuff
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -radius
        dpP1.Y = 0
        AddCircleBP(dpP0, dpP1)
        ' hem
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -radius - dWidth
        dpP1.Y = 0
        AddCircleBP(dpP0, dpP1)

        ' Radial cut line on the left, which opens the ring into a strip.
        dpP0.X = -radius
        dpP0.Y = 0
        dpP1.X = -radius - dWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' seamline
        If udtSetting.SeamAll > 0 Then
            ' The seamline is its own circle, 0.25 beyond the hem. AddSeams is not called for this
            ' piece.
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = -radius - (dWidth + 0.25)
            dpP1.Y = 0
            AddCircleBP(dpP0, dpP1)
        End If
        dpP0.X = 0 + (radius + 0.5)
        dpP0.Y = 0
        gsPieceName = "Flounce Cuff"
        DrawText(dpP0, 124)
        gsPieceName = "1/4, 0.6 Hem"
        ' Hem note placed 1 unit below the piece name.
        dpP0.Y = dpP0.Y - 1
        DrawTextToAngle(dpP0, 0)
        dpP0.X = udtSetting.SleeveHemCir + dWidth
        dpP0.Y = 0
        SeparatePieces(124, dpP0)
    End Sub

    ''' <summary>
    ''' Square piece with a circular opening. The circle matches SleeveHemCir, and each side of the
    ''' square is 2 · (radius + dWidth) long. The square therefore stands dWidth clear of the
    ''' opening at the middle of each side.
    ''' </summary>
    Friend Sub HandkerchiefCuff()
        gActiveCAD.SetLayer(-1, 124)
        gActiveCAD.SetColor(-1, colCuff)
        Dim dWidth As Double = udtSetting.SleeveCuffWidth
        Dim dLength As Double = udtSetting.SleeveHemCir
        Dim radius As Double = dLength / 6.28318530717958

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -radius
        dpP1.Y = 0
        AddCircleBP(dpP0, dpP1)

        dpP0.X = -radius - dWidth
        dpP0.Y = radius + dWidth
        dpP1.X = -radius - dWidth
        dpP1.Y = -radius - dWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = -radius - dWidth
        dpP0.Y = -radius - dWidth
        dpP1.X = radius + dWidth
        dpP1.Y = -radius - dWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = -radius - dWidth
        dpP0.Y = radius + dWidth
        dpP1.X = radius + dWidth
        dpP1.Y = radius + dWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = radius + dWidth
        dpP0.Y = radius + dWidth
        dpP1.X = radius + dWidth
        dpP1.Y = -radius - dWidth
        AddLineBP(dpP0, dpP1)
        'seamline
        If udtSetting.SeamAll > 0 Then
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = -radius + udtSetting.SeamAll
            dpP1.Y = 0
            AddCircleBP(dpP0, dpP1)

            AddSeams(124, colCuff, 0)
        End If

        dpP0.X = radius + 0.25
        dpP0.Y = 0
        gsPieceName = "Handkerchief Cuff"
        DrawText(dpP0, 124)
        gsPieceName = "1/4, 0.6 Hem"
        dpP0.Y = dpP0.Y - 1
        DrawTextToAngle(dpP0, 0)
        dpP0.X = udtSetting.SleeveHemCir + dWidth
        dpP0.Y = 0
        SeparatePieces(124, dpP0)
    End Sub

    Friend Sub RibbingCuff()
        Dim hemlength As Double
        Dim Width As Double

        gActiveCAD.SetLayer(-1, 124)
        gActiveCAD.SetColor(-1, colCuff)
        Select Case udtStyleText.LStyle
            Case Else
                If Width = 0 Then Width = 2
        End Select
        ' One unit shorter than the sleeve hem circumference. Example: SleeveHemCir 12 gives 11.
        ' The strip is twice SleeveCuffWidth deep and folds along its centre marking.
        hemlength = udtSetting.SleeveHemCir - 1
        Width = udtSetting.SleeveCuffWidth * 2

        dpP0.X = 0.0#
        dpP0.Y = 0.0#
        dpP1.X = 0.0#
        dpP1.Y = Width
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0.0#
        dpP0.Y = Width
        dpP1.X = hemlength
        dpP1.Y = Width
        AddLineBP(dpP0, dpP1)
        dpP0.X = hemlength
        dpP0.Y = Width
        dpP1.X = hemlength
        dpP1.Y = 0.0#
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0.0#
        dpP0.Y = 0.0#
        dpP1.X = hemlength
        dpP1.Y = 0.0#
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0.0#
        dpP0.Y = Width / 2
        dpP1.X = hemlength
        dpP1.Y = Width / 2
        DrawMarkings(dpP0, dpP1)
        If udtSetting.SeamAll > 0 Then
            AddSeams(124, colCuff, 0)
        End If
        dpP0.X = 2
        dpP0.Y = Width - 1
        gsPieceName = "Rib Cuff"
        DrawText(dpP0, 124)
        dpP0.X = hemlength * 2.5
        dpP0.Y = 0
        SeparatePieces(124, dpP0)
    End Sub

    ''' <summary>
    ''' Rectangle whose bottom edge bows down 0.5 through (CuffLength / 2, 0), with the sides
    ''' stopping at y = 0.5. Moved by a fixed 10.
    ''' </summary>
    Friend Sub Mittens()
        gActiveCAD.SetLayer(-1, 124)
        gActiveCAD.SetColor(-1, colCuff)
        CuffWidth = udtSetting.SleeveCuffWidth
        CuffLength = udtSetting.SleeveCuffLength

        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        dpP0.X = 0
        dpP0.Y = 0.5
        dpP1.X = CuffLength / 2
        dpP1.Y = 0
        dpP2.X = CuffLength
        dpP2.Y = 0.5
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = CuffLength
        dpP0.Y = 0.5
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = 0.5
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0.5
        dpP0.Y = CuffWidth - 0.5
        gsPieceName = "Mittens"
        DrawText(dpP0, 124)
        If udtSetting.SeamAll > 0 Then
            AddSeams(124, colCuff, 0)
        End If
        dpP0.X = 10
        dpP0.Y = 0
        SeparatePieces(124, dpP0)
    End Sub

    ''' <summary>
    ''' Drawn at twice CuffWidth so it folds along y = CuffWidth. The placket style is not
    ''' consulted: FExtension always comes from ButtonWidth, and CuffLength has no extension added.
    ''' </summary>
    Friend Sub FrenchCuff()
        gActiveCAD.SetLayer(-1, 124)
        gActiveCAD.SetColor(-1, colCuff)
        CuffWidth = udtSetting.SleeveCuffWidth
        CuffLength = udtSetting.SleeveCuffLength
        FExtension = udtSetting.ButtonWidth / 2 + 0.75
        dpP0.X = CuffLength
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth * 2
        DrawMarkings(dpP0, dpP1)
        ' Here the handle is taken straight after DrawMarkings rather than after an outline line.
        ' The copy count therefore lands on whatever entity that call added last.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        dpP0.X = CuffLength + FExtension
        dpP0.Y = CuffWidth
        dpP1.X = CuffLength + FExtension
        dpP1.Y = CuffWidth * 2
        AddLineBP(dpP0, dpP1)

        ' The bottom edge runs FExtension + 1 past each end. Example with CuffLength 9 and
        ' FExtension 1: it runs from x = -2 to x = 11. The slanted sides drawn below rise from its
        ' ends to x = -FExtension and x = CuffLength + FExtension at the fold.
        dpP0.X = -(FExtension + 1)
        dpP0.Y = 0
        dpP1.X = CuffLength + FExtension + 1
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength + FExtension
        dpP0.Y = CuffWidth * 2
        dpP1.X = -FExtension
        dpP1.Y = CuffWidth * 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = CuffWidth
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = CuffWidth * 2
        dpP1.X = 0
        dpP1.Y = 0
        DrawMarkings(dpP0, dpP1)

        dpP0.X = -FExtension
        dpP0.Y = CuffWidth
        dpP1.X = -FExtension
        dpP1.Y = CuffWidth * 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = -FExtension
        dpP0.Y = CuffWidth
        dpP1.X = -(FExtension + 1)
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength + FExtension
        dpP0.Y = CuffWidth
        dpP1.X = CuffLength + (FExtension + 1)
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 2
        dpP0.Y = CuffWidth - 0.25
        gsPieceName = "French Cuff"
        DrawText(dpP0, 124)
        If udtSetting.SeamAll > 0 Then
            AddSeams(124, colCuff, 0)
        End If
        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(124, dpP0)
    End Sub

    ''' <summary>
    ''' Fixed 3 by 4 facing. The slash marking is a centre line plus two legs spreading 0.125 to
    ''' either side at the bottom, all meeting 1 unit below the top.
    ''' </summary>
    Friend Sub FacingPlacket()
        Dim X As Double
        Dim Y As Double

        gActiveCAD.SetLayer(-1, 125)
        gActiveCAD.SetColor(-1, colPlacket)
        X = 3
        Y = 4
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = X
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = Y
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = Y
        dpP1.X = X
        dpP1.Y = Y
        AddLineBP(dpP0, dpP1)
        dpP0.X = X
        dpP0.Y = Y
        dpP1.X = X
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = X / 2
        dpP0.Y = Y - 1
        dpP1.X = X / 2
        dpP1.Y = 0
        DrawMarkings(dpP0, dpP1)

        dpP0.X = X / 2
        dpP0.Y = Y - 1
        dpP1.X = X / 2 - 0.125
        dpP1.Y = 0
        DrawMarkings(dpP0, dpP1)

        dpP0.X = X / 2
        dpP0.Y = Y - 1
        dpP1.X = X / 2 + 0.125
        dpP1.Y = 0
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 0.25
        dpP0.Y = 1
        gsPieceName = "Placket"
        DrawText(dpP0, 125)
        If udtSetting.SeamAll > 0 Then
            AddSeams(125, colPlacket, 1)
        End If
        dpP0.X = udtSetting.SleeveHemCir + 2
        dpP0.Y = 0
        SeparatePieces(125, dpP0)
    End Sub

    ''' <summary>
    ''' Same body as MockFrenchCuff without the flap. The top edge is a pair of arcs that peak 1
    ''' unit above CuffWidth at mid-length.
    ''' </summary>
    Friend Sub WesternCuff()
        gActiveCAD.SetLayer(-1, 124)
        gActiveCAD.SetColor(-1, colCuff)
        Select Case udtStyleText.SleevePlacket
            Case "Tailored"
                FExtension = 1
                CuffWidth = udtSetting.SleeveCuffWidth
                CuffLength = udtSetting.SleeveCuffLength + FExtension
                dpP0.X = CuffLength
                dpP0.Y = 0
                dpP1.X = CuffLength
                dpP1.Y = CuffWidth
                AddLineBP(dpP0, dpP1)
            Case Else
                FExtension = udtSetting.ButtonWidth / 2 + 0.75
                CuffWidth = udtSetting.SleeveCuffWidth
                CuffLength = udtSetting.SleeveCuffLength

                dpP0.X = CuffLength
                dpP0.Y = 0
                dpP1.X = CuffLength
                dpP1.Y = CuffWidth
                DrawMarkings(dpP0, dpP1)

                dpP0.X = CuffLength
                dpP0.Y = CuffWidth
                dpP1.X = CuffLength + FExtension
                dpP1.Y = CuffWidth
                AddLineBP(dpP0, dpP1)

                dpP0.X = CuffLength
                dpP0.Y = 0
                dpP1.X = CuffLength + FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)

                dpP0.X = CuffLength + FExtension
                dpP0.Y = 0
                dpP1.X = CuffLength + FExtension
                dpP1.Y = CuffWidth
                AddLineBP(dpP0, dpP1)
        End Select
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        ' Each arc passes through a point 0.25 in from its corner at height CuffWidth, then rises
        ' to the peak at (CuffLength / 2, CuffWidth + 1).
        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = 0.25
        dpP1.Y = CuffWidth
        dpP2.X = CuffLength * 0.5
        dpP2.Y = CuffWidth + 1
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = CuffLength * 0.5
        dpP0.Y = CuffWidth + 1
        dpP1.X = CuffLength - 0.25
        dpP1.Y = CuffWidth
        dpP2.X = CuffLength
        dpP2.Y = CuffWidth
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 2
        dpP0.Y = CuffWidth - 0.25
        gsPieceName = "Western Cuff"
        DrawText(dpP0, 124)
        If udtSetting.SeamAll > 0 Then
            AddSeams(124, colCuff, 0)
        End If
        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(124, dpP0)
    End Sub

    ''' <summary>
    ''' Flounce whose hem circle is off-centre, so the ruffle is shallow on the left and deep on the
    ''' right. No seam allowance is added to dLength; the seam circle is drawn SeamAll inside the
    ''' opening instead.
    ''' </summary>
    Friend Sub OffsetFlounceCuff()
        Dim radius As Double

        gActiveCAD.SetLayer(-1, 124)
        gActiveCAD.SetColor(-1, colCuff)
        Dim dWidth As Double = udtSetting.SleeveCuffWidth
        Dim dLength As Double = udtSetting.SleeveHemCir
        radius = dLength / 6.28318530717958

        ' cuff
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -radius
        dpP1.Y = 0
        AddCircleBP(dpP0, dpP1)
        ' hem
        dpP0.X = radius
        dpP0.Y = 0
        dpP1.X = -radius - dWidth
        dpP1.Y = 0
        AddCircleBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = -radius + udtSetting.SeamAll
            dpP1.Y = 0
            AddCircleBP(dpP0, dpP1)

            ' seamline
            dpP0.X = radius
            dpP0.Y = 0
            dpP1.X = -radius - (dWidth + 0.25)
            dpP1.Y = 0
            AddCircleBP(dpP0, dpP1)
        End If
        dpP0.X = radius + 0.5
        dpP0.Y = 0
        gsPieceName = "Flounce Cuff"
        DrawText(dpP0, 124)
        dpP0.X = udtSetting.SleeveHemCir * 2
        dpP0.Y = 0
        SeparatePieces(124, dpP0)
    End Sub

    ''' <summary>
    ''' Both sides and the bottom are arcs. The sides bow out 0.25 at mid-height and end 1 unit
    ''' beyond the cuff ends at y = 0. The bottom arc rises 0.25 at mid-length. AddSeams gets 1 as
    ''' its third argument here, unlike the other cuffs.
    ''' </summary>
    Friend Sub WingCuff()
        gActiveCAD.SetLayer(-1, 124)
        gActiveCAD.SetColor(-1, colCuff)
        CuffWidth = udtSetting.SleeveCuffWidth
        CuffLength = udtSetting.SleeveHemCir

        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = -0.25
        dpP1.Y = CuffWidth / 2
        dpP2.X = -1
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)
        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = CuffLength + 0.25
        dpP1.Y = CuffWidth / 2
        dpP2.X = CuffLength + 1
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -1
        dpP0.Y = 0
        dpP1.X = CuffLength / 2
        dpP1.Y = 0.25
        dpP2.X = CuffLength + 1
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = 2
        dpP0.Y = CuffWidth - 0.25
        gsPieceName = "Wing Cuff"
        DrawText(dpP0, 124)
        If udtSetting.SeamAll > 0 Then
            AddSeams(124, colCuff, 1)
        End If
        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(124, dpP0)
    End Sub

    ''' <summary>
    ''' Curved cuff built from a CuffLength by CuffWidth rectangle whose side corners are turned
    ''' about the bottom midpoint P1. The bottom and top then become arcs through P1 and P0.
    ''' </summary>
    Friend Sub StandOutCuff()
        gActiveCAD.SetLayer(-1, 124)
        gActiveCAD.SetColor(-1, colCuff)
        ' Writes the fallback into the shared gdFinWrist. Once it was 0, later pieces that read
        ' gdFinWrist also get SleeveCuffLength.
        If gdFinWrist = 0 Then
            gdFinWrist = udtSetting.SleeveCuffLength
        End If
        CuffWidth = udtSetting.SleeveCuffWidth
        CuffLength = gdFinWrist
        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = 0
        ' dpP0 and dpP1 first give the left side to INCHtoRAD; both are then reused as corner
        ' points.
        Dim dRadians As Double = INCHtoRAD(dpP0, dpP1, 0.5)
        Dim dist As Double
        Dim P0 As Point2d
        Dim P1, P2, P3, P4, P5 As Point2d
        P0.X = CuffLength / 2
        P0.Y = CuffWidth
        P1.X = CuffLength / 2
        P1.Y = 0
        dpP1.X = 0
        dpP1.Y = CuffWidth
        dpP0.X = 0
        dpP0.Y = 0
        dist = LINELENGTH(P1, dpP0)
        ' Left corners use +dRadians and right corners -dRadians, keeping the piece symmetric
        ' about x = CuffLength / 2. Each LINELENGTH is measured from the unturned corner, so it
        ' must be computed just before its LinePt.
        LinePt(P1, dpP0, dist, dRadians, P4)
        dist = LINELENGTH(P1, dpP1)
        LinePt(P1, dpP1, dist, dRadians, P3)
        AddLineBP(P4, P3)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        dpP0.X = CuffLength
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth
        dist = LINELENGTH(P1, dpP0)
        LinePt(P1, dpP0, dist, -dRadians, P5)

        dist = LINELENGTH(P1, dpP1)
        LinePt(P1, dpP1, dist, -dRadians, P2)
        AddLineBP(P5, P2)
        ' The bottom arc through P1 and the top arc through P0 join the turned corners.
        AddArcBP(P4, P1, P5)
        AddArcBP(P3, P0, P2)
        dpP0.X = 2
        dpP0.Y = CuffWidth - 0.25
        gsPieceName = "Stand Out Cuff"
        DrawText(dpP0, 124)
        If udtSetting.SeamAll > 0 Then
            AddSeams(124, colCuff, 0)
        End If
        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(124, dpP0)
    End Sub

    ''' <summary>
    ''' Like ShirtCuff, but the two top corners are cut off. Each side stops 0.25 below the top, and
    ''' a straight line joins it to a point 1 unit in along the top edge.
    ''' </summary>
    Friend Sub AngledCuff()
        gActiveCAD.SetLayer(-1, 124)
        gActiveCAD.SetColor(-1, colCuff)
        Select Case udtStyleText.SleevePlacket
            Case "Tailored"
                FExtension = 1
                CuffWidth = udtSetting.SleeveCuffWidth
                CuffLength = udtSetting.SleeveCuffLength + FExtension
            Case Else
                FExtension = udtSetting.ButtonWidth / 2 + 0.75
                CuffWidth = udtSetting.SleeveCuffWidth
                CuffLength = udtSetting.SleeveCuffLength + FExtension

                dpP0.X = CuffLength - FExtension
                dpP0.Y = 0
                dpP1.X = CuffLength - FExtension
                dpP1.Y = CuffWidth
                DrawMarkings(dpP0, dpP1)
        End Select

        dpP0.X = CuffLength
        dpP0.Y = CuffWidth - 0.25
        dpP1.X = CuffLength - 1
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        dpP0.X = CuffLength
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth - 0.25
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = CuffLength - 1
        dpP0.Y = CuffWidth
        dpP1.X = 1
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = CuffWidth - 0.25
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = CuffWidth - 0.25
        dpP1.X = 1
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)
        dpP0.X = 2
        dpP0.Y = CuffWidth - 0.25
        gsPieceName = "Angled Cuff"
        DrawText(dpP0, 124)
        If udtSetting.SeamAll > 0 Then
            AddSeams(124, colCuff, 0)
        End If
        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(124, dpP0)
    End Sub

    ''' <summary>
    ''' Rectangle with a pointed tab on its right edge. That edge is drawn in two parts so the tab
    ''' fills its middle third. Unlike the other cuffs, the fold marking sits at x = FExtension,
    ''' near the left end.
    ''' </summary>
    Friend Sub TabbedCuff()
        gActiveCAD.SetLayer(-1, 124)
        gActiveCAD.SetColor(-1, colCuff)
        Select Case udtStyleText.SleevePlacket
            Case "Tailored"
                FExtension = 1
                CuffWidth = udtSetting.SleeveCuffWidth
                CuffLength = udtSetting.SleeveCuffLength + FExtension
            Case Else
                FExtension = udtSetting.ButtonWidth / 2 + 0.75
                CuffWidth = udtSetting.SleeveCuffWidth
                CuffLength = udtSetting.SleeveCuffLength + FExtension

                dpP0.X = FExtension
                dpP0.Y = 0
                dpP1.X = FExtension
                dpP1.Y = CuffWidth
                DrawMarkings(dpP0, dpP1)
        End Select

        dpP0.X = CuffLength
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth / 3
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        ' Example with CuffWidth 3: the tab spans y = 1 to 2 and sticks out FExtension beyond
        ' CuffLength. Its point at y = 1.5 lies a further 0.125 out.
        dpP0.X = CuffLength + FExtension
        dpP0.Y = CuffWidth / 3
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth / 3
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth - CuffWidth / 3
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength + FExtension
        dpP0.Y = CuffWidth - CuffWidth / 3
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth - CuffWidth / 3
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength + FExtension
        dpP0.Y = CuffWidth - CuffWidth / 3
        dpP1.X = CuffLength + 0.125 + FExtension
        dpP1.Y = CuffWidth / 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength + FExtension
        dpP0.Y = CuffWidth / 3
        dpP1.X = CuffLength + 0.125 + FExtension
        dpP1.Y = CuffWidth / 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 2
        dpP0.Y = CuffWidth - 0.25
        gsPieceName = "Tab Cuff"
        DrawText(dpP0, 124)
        If udtSetting.SeamAll > 0 Then
            AddSeams(124, colCuff, 0)
        End If
        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(124, dpP0)
    End Sub

    ''' <summary>
    ''' Cuff with a turn-back flap hanging below y = 0. With a tailored placket, the extension is
    ''' folded into CuffLength (+1) and the right edge is a plain line. Otherwise the extension is a
    ''' separate box from CuffLength to CuffLength + FExtension, set behind a marking.
    ''' </summary>
    Friend Sub MockFrenchCuff()
        gActiveCAD.SetLayer(-1, 124)
        gActiveCAD.SetColor(-1, colCuff)
        Select Case udtStyleText.SleevePlacket
            Case "Tailored"
                FExtension = 1
                CuffWidth = udtSetting.SleeveCuffWidth
                CuffLength = udtSetting.SleeveCuffLength + FExtension
                dpP0.X = CuffLength
                dpP0.Y = 0
                dpP1.X = CuffLength
                dpP1.Y = CuffWidth
                AddLineBP(dpP0, dpP1)
            Case Else
                FExtension = udtSetting.ButtonWidth / 2 + 0.75
                CuffWidth = udtSetting.SleeveCuffWidth
                CuffLength = udtSetting.SleeveCuffLength

                dpP0.X = CuffLength
                dpP0.Y = 0
                dpP1.X = CuffLength
                dpP1.Y = CuffWidth
                DrawMarkings(dpP0, dpP1)

                dpP0.X = CuffLength
                dpP0.Y = CuffWidth
                dpP1.X = CuffLength + FExtension
                dpP1.Y = CuffWidth
                AddLineBP(dpP0, dpP1)

                dpP0.X = CuffLength
                dpP0.Y = 0
                dpP1.X = CuffLength + FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)

                dpP0.X = CuffLength + FExtension
                dpP0.Y = 0
                dpP1.X = CuffLength + FExtension
                dpP1.Y = CuffWidth
                AddLineBP(dpP0, dpP1)
        End Select
        ' y = 0 is the fold between the cuff and its flap, so it is drawn as a marking, not an
        ' outline.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = 0
        DrawMarkings(dpP0, dpP1)

        ' The copy count goes onto the last entity added by the fold marking above, not onto an
        ' outline line.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' The flap flares 1 unit out on each side and reaches CuffWidth + 0.75 below the fold at
        ' its corners. Its lower edge is an arc through (CuffLength / 2, -CuffWidth), so the flap
        ' is 0.75 shallower at the centre than at the corners. It spans only 0 to CuffLength and
        ' does not cover the extension.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -1
        dpP1.Y = -(CuffWidth + 0.75)
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength
        dpP0.Y = 0
        dpP1.X = CuffLength + 1
        dpP1.Y = -(CuffWidth + 0.75)
        AddLineBP(dpP0, dpP1)

        dpP0.X = -1
        dpP0.Y = -(CuffWidth + 0.75)
        dpP1.X = CuffLength / 2
        dpP1.Y = -CuffWidth
        dpP2.X = CuffLength + 1
        dpP2.Y = -(CuffWidth + 0.75)
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = 2
        dpP0.Y = CuffWidth - 0.25
        gsPieceName = "Mock French Cuff"
        DrawText(dpP0, 124)
        If udtSetting.SeamAll > 0 Then
            AddSeams(124, colCuff, 0)
        End If
        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(124, dpP0)
    End Sub

    ''' <summary>
    ''' Starts like StandOutCuff, then rounds the top corners into petals.
    ''' </summary>
    Friend Sub PetalCuff()
        gActiveCAD.SetLayer(-1, 124)
        gActiveCAD.SetColor(-1, colCuff)
        If gdFinWrist = 0 Then
            gdFinWrist = udtSetting.SleeveCuffLength
        End If
        CuffWidth = udtSetting.SleeveCuffWidth
        CuffLength = gdFinWrist

        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = 0
        Dim dRadians As Double = INCHtoRAD(dpP0, dpP1, 0.5)
        Dim P0, P1, P2, P3, P4, P5 As Point2d
        Dim dist As Double
        P0.X = CuffLength / 2
        P0.Y = CuffWidth
        P1.X = CuffLength / 2
        P1.Y = 0
        dpP1.X = 0
        dpP1.Y = CuffWidth
        dpP0.X = 0
        dpP0.Y = 0
        dist = LINELENGTH(P1, dpP0)
        LinePt(P1, dpP0, dist, dRadians, P4)
        dist = LINELENGTH(P1, dpP1)
        LinePt(P1, dpP1, dist, dRadians, P3)

        dpP0.X = CuffLength
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth
        dist = LINELENGTH(P1, dpP0)
        LinePt(P1, dpP0, dist, -dRadians, P5)

        dist = LINELENGTH(P1, dpP1)
        LinePt(P1, dpP1, dist, -dRadians, P2)
        Dim P6, P7 As Point2d
        ' P6 and P7 must be located from the original P3 and P2. The Locate calls below overwrite
        ' P3 and P2 in place, so swapping these lines changes the shape.
        LocatePtArc(P3, P0, P2, 1, P6)
        LocatePtArc(P2, P0, P3, 1, P7)
        Locate(P3, P4, 1, P3)
        Locate(P2, P5, 1, P2)
        AddArcBP(P4, P3, P6)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)
        AddArcBP(P5, P2, P7)
        AddArcBP(P4, P1, P5)
        AddArcBP(P6, P0, P7)
        dpP0.X = 2
        dpP0.Y = CuffWidth - 0.25
        gsPieceName = "Petal Cuff"
        DrawText(dpP0, 124)
        If udtSetting.SeamAll > 0 Then
            AddSeams(124, colCuff, 0)
        End If
        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(124, dpP0)
    End Sub

    ''' <summary>
    ''' Strip twice SleeveCuffWidth deep, folded at its centre marking. Its length is the cuff
    ''' length times SleeveGathers, e.g. 9 × 1.5 = 13.5.
    ''' </summary>
    Friend Sub RuffleCuff()
        gActiveCAD.SetLayer(-1, 124)
        gActiveCAD.SetColor(-1, colCuff)
        CuffWidth = udtSetting.SleeveCuffWidth * 2
        CuffLength = udtSetting.SleeveCuffLength * udtSetting.SleeveGathers
        dpP0.X = 0
        dpP0.Y = CuffWidth / 2
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth / 2
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)
        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = CuffLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 2
        dpP0.Y = CuffWidth - 0.25
        gsPieceName = "Ruffle Cuff"
        DrawText(dpP0, 124)
        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        ' For "16th Late Gown" the piece is left where drawn, but seams are still added. For every
        ' style, SeparatePieces runs here before AddSeams, the reverse of the other cuffs.
        Select Case udtStyleText.UStyle
            Case "16th Late Gown"
                GoTo 10
        End Select
        SeparatePieces(124, dpP0)
10:
        If udtSetting.SeamAll > 0 Then
            AddSeams(124, colCuff, 0)
        End If
    End Sub

    ''' <summary>
    ''' Half of a tie cuff, placed on the fold at x = 0. The band covers half the hem circumference,
    ''' and a 10-unit tie continues past it to a point 1 unit further out.
    ''' </summary>
    Friend Sub TieCuff()
        gActiveCAD.SetLayer(-1, 124)
        gActiveCAD.SetColor(-1, colCuff)
        CuffWidth = udtSetting.SleeveCuffWidth * 2
        ' Example: SleeveHemCir 12 gives CuffLength 16, circle markings at x = 6 and the point at
        ' x = 17.
        CuffLength = udtSetting.SleeveHemCir / 2 + 10
        dpP0.X = CuffLength
        dpP0.Y = 0
        dpP1.X = CuffLength + 1
        dpP1.Y = CuffWidth / 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = CuffLength + 1
        dpP1.Y = CuffWidth / 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = CuffWidth / 2
        dpP1.X = CuffLength + 1
        dpP1.Y = CuffWidth / 2
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = CuffLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)
        ' The left edge has no outline; this fold marking stands for it and runs SeamAll past the
        ' top and bottom edges.
        dpP0.X = 0
        dpP0.Y = CuffWidth + udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = -udtSetting.SeamAll
        DrawMarkings(dpP0, dpP1)
        dpP0.X = 0.125
        dpP0.Y = CuffWidth / 2
        DrawPlaceOnFoldText(dpP0, gdRAngle)
        ' Circle markings where the hem part ends and the tie begins.
        dpP0.X = udtSetting.SleeveHemCir / 2
        dpP0.Y = 0
        CircleMarking(dpP0)
        dpP1.X = udtSetting.SleeveHemCir / 2
        dpP1.Y = CuffWidth
        CircleMarking(dpP1)
        dpP0.X = 2
        dpP0.Y = CuffWidth - 0.25
        gsPieceName = "Tie Cuff"
        DrawText(dpP0, 124)
        If udtSetting.SeamAll > 0 Then
            AddSeams(124, colCuff, 0)
        End If
        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(124, dpP0)
    End Sub

    ''' <summary>
    ''' Rectangle widened by four pleats of SleevePleatWidth, with a centre and two legs drawn for
    ''' each pleat.
    ''' </summary>
    Friend Sub PleatedCuff()
        Dim i As Integer
        Dim fShift As Double
        Dim snPleats As Integer
        Dim sPleatWidth As Double

        gActiveCAD.SetLayer(-1, 124)
        gActiveCAD.SetColor(-1, colCuff)
        CuffWidth = udtSetting.SleeveCuffWidth
        CuffLength = udtSetting.SleeveHemCir
        snPleats = 4
        sPleatWidth = udtSetting.SleevePleatWidth

        Dim dWidth As Double = CuffLength + (snPleats * sPleatWidth)

        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = dWidth
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)
        dpP0.X = dWidth
        dpP0.Y = CuffWidth
        dpP1.X = dWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = dWidth
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        Dim Pleat1 As Point2d

        ' Pleat centres are evenly spaced at dWidth / 5, and fShift starts at 0 as a Visual Basic
        ' local. Example: SleeveHemCir 12 and pleat width 1 give dWidth 16 and centres at 3.2,
        ' 6.4, 9.6 and 12.8, with legs 0.5 to either side.
        Pleat1.X = dWidth / (snPleats + 1)
        Pleat1.Y = CuffWidth
        For i = 1 To snPleats
            dpP0.X = Pleat1.X + fShift
            dpP0.Y = CuffWidth
            dpP1.X = Pleat1.X + fShift
            dpP1.Y = 0
            DrawPleatCenter(dpP0, dpP1)
            dpP0.X = Pleat1.X - sPleatWidth / 2 + fShift
            dpP0.Y = CuffWidth
            dpP1.X = Pleat1.X - sPleatWidth / 2 + fShift
            dpP1.Y = 0
            DrawDartLeg(dpP0, dpP1)
            dpP0.X = Pleat1.X + sPleatWidth / 2 + fShift
            dpP0.Y = CuffWidth
            dpP1.X = Pleat1.X + sPleatWidth / 2 + fShift
            dpP1.Y = 0
            DrawDartLeg(dpP0, dpP1)
            fShift = fShift + dWidth / (snPleats + 1)
        Next i
        If udtSetting.SeamAll > 0 Then
            AddSeams(124, colCuff, 0)
        End If
        dpP0.X = 1
        dpP0.Y = CuffWidth - 0.5
        gsPieceName = "Pleated Cuff"
        DrawText(dpP0, 124)
        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(124, dpP0)
    End Sub

    ''' <summary>
    ''' Rectangular cuff whose two bottom corners are rounded with 0.75-unit arcs. Except with a
    ''' tailored placket, a fold marking sits where the button extension begins.
    ''' </summary>
    Friend Sub ShirtCuff()
        gActiveCAD.SetLayer(-1, 124)
        gActiveCAD.SetColor(-1, colCuff)
        ' Example for a non-tailored placket: ButtonWidth 0.5 gives FExtension 0.25 + 0.75 = 1.0.
        ' With SleeveCuffLength 9, CuffLength is 10 and the marking stands at x = 9.
        Select Case udtStyleText.SleevePlacket
            Case "Tailored"
                FExtension = 1
            Case Else
                FExtension = udtSetting.ButtonWidth / 2 + 0.75
                CuffWidth = udtSetting.SleeveCuffWidth
                CuffLength = udtSetting.SleeveCuffLength + FExtension

                dpP0.X = CuffLength - FExtension
                dpP0.Y = 0
                dpP1.X = CuffLength - FExtension
                dpP1.Y = CuffWidth
                DrawMarkings(dpP0, dpP1)
        End Select
        ' Set again after the Select because the tailored branch sets only FExtension. There
        ' CuffLength comes out as SleeveCuffLength + 1.
        CuffWidth = udtSetting.SleeveCuffWidth
        CuffLength = udtSetting.SleeveCuffLength + FExtension
        dpP0.X = 0
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = 0.75
        AddLineBP(dpP0, dpP1)
        ' Last must directly follow the AddLineBP whose handle it should take. The copy count of 3
        ' is stored on that line, so putting another draw call between them tags a different
        ' entity.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        dpP0.X = CuffLength
        dpP0.Y = CuffWidth
        dpP1.X = 0
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = CuffLength
        dpP0.Y = 0.75
        dpP1.X = CuffLength
        dpP1.Y = CuffWidth
        AddLineBP(dpP0, dpP1)

        ' The bottom edge and both sides stop 0.75 short of the lower corners, leaving room for
        ' the corner arcs drawn next.
        dpP0.X = 0.75
        dpP0.Y = 0
        dpP1.X = CuffLength - 0.75
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Three-point arc from the left side at y = 0.75, through (0, 0.625), to the bottom edge
        ' at x = 0.75.
        dpP0.X = 0
        dpP0.Y = 0.75
        dpP1.X = 0
        dpP1.Y = 0.625
        dpP2.X = 0.75
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = CuffLength
        dpP0.Y = 0.75
        dpP1.X = CuffLength
        dpP1.Y = 0.625
        dpP2.X = CuffLength - 0.75
        dpP2.Y = 0
        ' The left corner mirrored to x = CuffLength, with its points listed from the bottom edge
        ' up.
        AddArcBP(dpP2, dpP1, dpP0)
        dpP0.X = 2
        dpP0.Y = CuffWidth - 0.25
        gsPieceName = "Shirt Cuff"
        DrawText(dpP0, 124)
        If udtSetting.SeamAll > 0 Then
            AddSeams(124, colCuff, 0)
        End If
        ' Offset of 2.5 cuff lengths, as used by most shaped cuffs in this module.
        dpP0.X = CuffLength * 2.5
        dpP0.Y = 0
        SeparatePieces(124, dpP0)
    End Sub

    ''' <summary>
    ''' Fixed-size placket: a 4.75-wide body 5 high, with a 1.5-wide tab from x = 3.25 rising 1.25
    ''' higher. It carries numbered fold lines and a slash line. Only SeamAll and SleeveHemCir
    ''' affect it.
    ''' </summary>
    Friend Sub TailoredPlacket()
        Dim i As Double
        Dim j As Double
        Dim FRotation As Double

        gActiveCAD.SetLayer(-1, 125)
        gActiveCAD.SetColor(-1, colPlacket)
        i = 5
        j = 4.75
        dpP0.X = 0
        ' The bottom edge sits SeamAll below 0; with SeamAll at 0 it lies at y = 0.
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = j
        dpP1.Y = -udtSetting.SeamAll
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = i
        AddLineBP(dpP0, dpP1)
        dpP0.X = j
        dpP0.Y = i + 1.25
        dpP1.X = j
        dpP1.Y = -udtSetting.SeamAll
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = i
        dpP1.X = 3.25
        dpP1.Y = i
        AddLineBP(dpP0, dpP1)
        dpP0.X = 3.25
        dpP0.Y = i
        dpP1.X = 3.25
        dpP1.Y = i + 1.25
        AddLineBP(dpP0, dpP1)

        dpP0.X = 3.25
        dpP0.Y = i + 1.25
        dpP1.X = j
        dpP1.Y = i + 1.25
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0.25
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 0.25
        dpP1.Y = i - 0.25
        DrawMarkings(dpP0, dpP1)

        ' Fold labels sit at y = 2.5, turned 90° so they run along their vertical fold lines.
        dpP0.X = 0.25
        dpP0.Y = 2.5
        FRotation = DEG2RAD(90)
        DrawFoldlineTextWithNumbers(dpP0, "Fold 5", FRotation)
        dpP0.X = 1
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 1
        dpP1.Y = i - 0.25
        DrawMarkings(dpP0, dpP1)
        dpP0.X = 1
        dpP0.Y = 2.5
        FRotation = DEG2RAD(90)
        DrawFoldlineTextWithNumbers(dpP0, "Fold 6", FRotation)
        dpP0.X = 0.25
        dpP0.Y = i - 0.25
        dpP1.X = 3.5
        dpP1.Y = i - 0.25
        DrawMarkings(dpP0, dpP1)
        dpP0.X = 3.5
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 3.5
        dpP1.Y = i + 1.25
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 3.5
        dpP0.Y = 2.5
        FRotation = DEG2RAD(90)
        DrawFoldlineTextWithNumbers(dpP0, "Fold 2", FRotation)

        dpP0.X = 4.5
        dpP0.Y = i + 1.25
        dpP1.X = 4.5
        dpP0.Y = -udtSetting.SeamAll
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 4.5
        dpP0.Y = 2.5
        FRotation = DEG2RAD(90)
        DrawFoldlineTextWithNumbers(dpP0, "Fold 1", FRotation)

        ' Two diagonals cross the tab top between x = 3.5 and 4.5, and their labels are turned
        ' ±45° to match.
        dpP0.X = 3.5
        dpP0.Y = i + 1.25
        dpP1.X = 4.5
        dpP1.Y = i + 0.25
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 3.5
        dpP0.Y = i + 1.125
        FRotation = -gd45Angle
        DrawFoldlineTextWithNumbers(dpP0, "Fold 4", FRotation)

        dpP0.X = 3.5
        dpP0.Y = i + 0.25
        dpP1.X = 4.5
        dpP1.Y = i + 1.25
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 4.25
        dpP0.Y = i + 0.875
        FRotation = gd45Angle
        DrawFoldlineTextWithNumbers(dpP0, "Fold 3", FRotation)

        ' Slash line along x = 2.125, between the lines at 1.75 and 2.5. Those two lines meet it
        ' in a V 0.25 below their tops.
        dpP0.X = 1.75
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 1.75
        dpP1.Y = i - 0.25
        DrawMarkings(dpP0, dpP1)
        dpP0.X = 2.5
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 2.5
        dpP1.Y = i - 0.25
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 2.125
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 2.125
        dpP1.Y = i - 0.5
        DrawMarkings(dpP0, dpP1)
        dpP0.X = 2.125
        dpP0.Y = 2.125
        gsPieceName = "Slash Line"
        DrawTextToAngle(dpP0, gdRAngle)

        dpP0.X = 1.75
        dpP0.Y = i - 0.25
        dpP1.X = 2.125
        dpP1.Y = i - 0.5
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 2.5
        dpP0.Y = i - 0.25
        dpP1.X = 2.125
        dpP1.Y = i - 0.5
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 2
        dpP0.Y = 1
        gsPieceName = "Placket"
        DrawText(dpP0, 125)
        If udtSetting.SeamAll > 0 Then
            AddSeams(125, colPlacket, 1)
        End If
        ' Offset of SleeveHemCir + 2, shared by the plackets.
        dpP0.X = udtSetting.SleeveHemCir + 2
        dpP0.Y = 0
        SeparatePieces(125, dpP0)
    End Sub

    ''' <summary>
    ''' Strip 1.25 by 6, with fold markings 0.25 in from each long edge and a bias grainline at
    ''' -45°.
    ''' </summary>
    Friend Sub BiasPlacket()
        Dim i As Double

        gActiveCAD.SetLayer(-1, 125)
        gActiveCAD.SetColor(-1, colPlacket)
        i = 6
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 1.25
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = i
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = i
        dpP1.X = 1.25
        dpP1.Y = i
        AddLineBP(dpP0, dpP1)
        dpP0.X = 1.25
        dpP0.Y = i
        dpP1.X = 1.25
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' For "Dojo Pants" the strip is labelled as belt loops, without folds or grainline, and
        ' moved by a fixed (10, 6) instead.
        Select Case udtStyleText.LStyle
            Case "Dojo Pants"
                dpP0.X = 0.25
                dpP0.Y = 1
                gsPieceName = "Belt Loops"
                DrawText(dpP0, 125)
            Case Else
                dpP0.X = 0.25
                dpP0.Y = i
                dpP1.X = 0.25
                dpP1.Y = 0
                DrawMarkings(dpP0, dpP1)
                dpP0.X = 1
                dpP0.Y = i
                dpP1.X = 1
                dpP1.Y = 0
                DrawMarkings(dpP0, dpP1)
                dpP0.X = 0.75
                dpP0.Y = 2
                dpP1.X = 0.75
                dpP1.Y = 3.25
                DrawBiasGrainline(dpP0, dpP1, -gd45Angle)
                dpP0.X = 0.25
                dpP0.Y = 1
                gsPieceName = "Placket"
                DrawText(dpP0, 125)
        End Select
        If udtSetting.SeamAll > 0 Then
            AddSeams(125, colPlacket, 0)
        End If
        Select Case udtStyleText.LStyle
            Case "Dojo Pants"
                dpP0.X = 10
                dpP0.Y = 6
            Case Else
                dpP0.X = udtSetting.SleeveHemCir + 2
                dpP0.Y = 0
        End Select
        SeparatePieces(125, dpP0)
    End Sub

    ''' <summary>
    ''' Fixed 3 by 10 slit facing. A 0.5-wide box from y = 1 to 9 marks the slit, and its centre
    ''' line is 0.25 shorter at each end.
    ''' </summary>
    Friend Sub CapeFacingPlacket()
        gActiveCAD.SetLayer(-1, 125)
        gActiveCAD.SetColor(-1, colPlacket)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 3
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 10
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 10
        dpP1.X = 3
        dpP1.Y = 10
        AddLineBP(dpP0, dpP1)
        dpP0.X = 3
        dpP0.Y = 10
        dpP1.X = 3
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 1.5
        dpP0.Y = 8.75
        dpP1.X = 1.5
        dpP1.Y = 1.25
        DrawMarkings(dpP0, dpP1)
        dpP0.X = 1.25
        dpP0.Y = 9
        dpP1.X = 1.25
        dpP1.Y = 1
        DrawMarkings(dpP0, dpP1)
        dpP0.X = 1.75
        dpP0.Y = 9
        dpP1.X = 1.75
        dpP1.Y = 1
        DrawMarkings(dpP0, dpP1)
        dpP0.X = 1.25
        dpP0.Y = 9
        dpP1.X = 1.75
        dpP1.Y = 9
        DrawMarkings(dpP0, dpP1)
        dpP0.X = 1.25
        dpP0.Y = 1
        dpP1.X = 1.75
        dpP1.Y = 1
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 0.25
        dpP0.Y = 1
        gsPieceName = "Slit Facing"
        DrawText(dpP0, 125)
        If udtSetting.SeamAll > 0 Then
            AddSeams(125, colPlacket, 1)
        End If
        dpP0.X = udtSetting.SleeveHemCir + 2
        dpP0.Y = 0
        SeparatePieces(125, dpP0)
    End Sub

End Module
