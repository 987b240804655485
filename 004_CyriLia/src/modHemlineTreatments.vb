''' <summary>
''' Draws the flat pattern pieces for hem treatments into the active CAD drawing: straight, circular
''' and tapered ruffles, pointed and scalloped templates, godets, ribbing, hem bands, a
''' knife-pleated band and a gusset. Each sub sets a layer and colour on gActiveCAD, then builds the
''' outline from the module's scratch points and global measurements such as gdFHemline, gdBHemline
''' and udtSetting, and labels it by assigning gsPieceName before calling DrawText or
''' DrawTextToAngle. Most subs add seam allowance only when SeamAll is above zero, and each calls
''' SeparatePieces with an offset point for its own garment type or style. Several subs write
''' gdRuffleLength, while PointedTemplate, ScallopedTemplate and TaperedRuffles only read it, so
''' they use whatever value the last writer left. Copy rules are attached by fetching the last
''' entity into glEHandle0 with gActiveCAD.Last and tagging it with SetNumCopiesXData or
''' SetDoNotCopyXData.
''' </summary>
Module modHemlineTreatments
    ''' <summary>
    ''' Scratch points shared by every sub here. Their values persist between steps and between
    ''' calls, so a coordinate that a step does not assign keeps whatever the previous step left in
    ''' it.
    ''' </summary>
    Dim dpP0, dpP1, dpP2 As Point2d
    ''' <summary>
    ''' Receives the Boolean that gActiveCAD.Last returns each time the most recent entity is
    ''' fetched for XData tagging.
    ''' </summary>
    Dim bReturnVal As Boolean = False

    ''' <summary>
    ''' Draws a rectangle to the left of the origin whose length is half the gathered hemline. The
    ''' argument is replaced by udtSetting.RuffleWidth before it is used, so the drawn width comes
    ''' from the setting alone.
    ''' </summary>
    Friend Sub StraightRuffles(ByVal dRuffleWidth As Double)
        Dim dRuffleRectangleWidth As Double = 0.0
        Dim dRuffleRectangleLength As Double = 0.0

        gActiveCAD.SetLayer(-1, CLng(gToolBoxLayerList.Ruffles))
        gActiveCAD.SetColor(-1, colRuffle)

        ' Stores the total hemline in the global gdRuffleLength, where later template subs read
        ' it.
        modGlobals.gdRuffleLength = (modGlobals.gdFHemline + modGlobals.gdBHemline) 'hem is done with one knit

        dRuffleWidth = udtSetting.RuffleWidth
        ' Gathered length plus a seam at each end, halved. For example, hemlines 20 + 20 = 40,
        ' gathers 1.5 give 60, and SeamAll 0.5 adds 1 for 61, so the rectangle is 30.5 long.
        dRuffleRectangleLength = (modGlobals.gdRuffleLength * udtSetting.RuffleGathers + (udtSetting.SeamAll * 2)) / 2
        ' The piece is twice the ruffle width, so a RuffleWidth of 2 gives a height of 4.
        dRuffleRectangleWidth = dRuffleWidth * 2

        ' Four edges are drawn: the right edge at X = 0, the top at Y = width, the bottom at Y = 0
        ' and the left at X = -length.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = dRuffleRectangleWidth
        AddLineBP(dpP1, dpP0)

        dpP0.X = 0
        dpP0.Y = dRuffleRectangleWidth
        dpP1.X = -dRuffleRectangleLength
        dpP1.Y = dRuffleRectangleWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = -dRuffleRectangleLength
        dpP0.Y = 0
        dpP1.Y = 0
        dpP1.X = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = -dRuffleRectangleLength
        dpP0.Y = 0
        dpP1.X = -dRuffleRectangleLength
        dpP1.Y = dRuffleRectangleWidth
        AddLineBP(dpP1, dpP0)

        ' The label goes at mid-length, three quarters of the way up. Neither text call takes the
        ' string as an argument, so gsPieceName has to be assigned before each call.
        dpP0.X = -(dRuffleRectangleLength / 2)
        dpP0.Y = (dRuffleRectangleWidth) * 0.75
        gsPieceName = "Front/Back"
        DrawText(dpP0, CLng(gToolBoxLayerList.Ruffles))

        ' Drops one unit so that the cut notation sits under the piece name.
        dpP0.Y = dpP0.Y - 1

        'determine Notation
        If giGarmentType = AppTypes.Tunic Then
            gsPieceName = "Cut 4"
            DrawTextToAngle(dpP0, 0.0)

            ' At this point the last entity is the "Cut 4" text just drawn, so that text is what
            ' receives the copy count.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetNumCopiesXData(glEHandle0, 3)
        Else
            gsPieceName = "Cut 2"
            DrawTextToAngle(dpP0, 0.0)
        End If

        ' Chooses the SeparatePieces offset. Jackets, shrugs and the "Bodysuit" style go right by
        ' length + 6 and down by twice the width. Other bodysuit styles go down by four widths.
        ' Everything else drops below FinLength plus six ruffle widths.
        Select Case giGarmentType
            Case AppTypes.Jacket, AppTypes.Shrug
                dpP0.X = dRuffleRectangleLength + 6
                dpP0.Y = -(dRuffleRectangleWidth * 2)

            Case AppTypes.Bodysuit
                Select Case udtStyleText.UStyle
                    Case "Bodysuit"
                        dpP0.X = dRuffleRectangleLength + 6
                        dpP0.Y = -(dRuffleRectangleWidth * 2)
                    Case Else
                        dpP0.X = 0
                        dpP0.Y = -(dRuffleRectangleWidth * 4)
                End Select
            Case Else
                dpP0.X = 0
                dpP0.Y = -(udtSetting.FinLength + (udtSetting.RuffleWidth * 6))
        End Select
        SeparatePieces(142, dpP0)

        If udtSetting.SeamAll > 0 Then
            AddSeams(142, colRuffle, True) 'Sewing piece = ruffle line only
        End If
    End Sub

    ''' <summary>
    ''' Draws a rectangle one unit tall and dLength long to the left of the origin, labelled at its
    ''' centre. No seam allowance is added.
    ''' </summary>
    Friend Sub ShirringTemplate(ByVal dLength As Double)
        gActiveCAD.SetLayer(-1, CLng(gToolBoxLayerList.Ruffles))
        gActiveCAD.SetColor(-1, colRuffle)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 1
        AddLineBP(dpP1, dpP0)

        dpP0.X = 0
        dpP0.Y = 1
        dpP1.X = -dLength
        dpP1.Y = 1
        AddLineBP(dpP0, dpP1)

        dpP0.X = -dLength
        dpP0.Y = 0
        dpP1.Y = 0
        dpP1.X = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = -dLength
        dpP0.Y = 0
        dpP1.X = -dLength
        dpP1.Y = 1
        AddLineBP(dpP1, dpP0)

        dpP0.X = -(dLength / 2)
        dpP0.Y = 0.5
        gsPieceName = "Shirring Template"
        DrawTextToAngle(dpP0, 0.0)

        'markings
        Select Case udtStyleText.UStyle
            ' The offset scales with dLength. For a length of 10, a Peplum moves down 30 and any
            ' other style moves down 25.
            Case "Peplum"
                dpP0.X = 0
                dpP0.Y = -(dLength * 3)
            Case Else
                dpP0.X = 0
                dpP0.Y = -(dLength * 2.5)
        End Select

        SeparatePieces(142, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a circular ruffle as concentric circles around the origin: the ruffle edge at dRadius
    ''' and an outer circle dRuffleWidth + 0.25 further out in the seam colour.
    ''' </summary>
    Friend Sub CircularRuffles(ByVal dRuffleWidth As Double) '<----- draw circular ruffle
        ' iAngle stays 0 for the whole sub, so it serves only as the origin coordinate for every
        ' centre and offset.
        Dim iAngle As Integer = 0
        Dim dRadius As Double = 0.0
        Dim dRuffleTotalWidth As Double = 0.0
        Dim dNotchDistance As Double = 0.0

        gActiveCAD.SetLayer(-1, CLng(gToolBoxLayerList.Ruffles))
        gActiveCAD.SetColor(-1, colRuffle)

        ' A zero width falls back to 2. Only the local copy changes; udtSetting is left alone.
        If dRuffleWidth = 0 Then
            dRuffleWidth = 2
        End If

        iAngle = 0
        ' The outer circle sits a quarter unit beyond the ruffle width. A width of 2 gives 2.25.
        dNotchDistance = dRuffleWidth + (0.25) 'this would be for hem
        ' A tunic doubles the length before the circumference is turned into a radius.
        If giGarmentType = AppTypes.Tunic Then
            gdRuffleLength = (gdFHemline + gdBHemline) * 2 'hem is done with two knits
        Else
            gdRuffleLength = (gdFHemline + gdBHemline)    'hem is done with one knit
        End If


        dRuffleTotalWidth = gdRuffleLength + (udtSetting.SeamAll * 2)
        ' Radius is circumference / 2π. Hemlines totalling 40 plus 2 × 0.5 seam give 41, so
        ' dRadius ≈ 6.53 and the outer circle lands at about 8.78.
        dRadius = dRuffleTotalWidth / (2 * Math.PI)

        dpP0.X = iAngle
        dpP0.Y = iAngle

        dpP1.X = iAngle - dRadius
        dpP1.Y = iAngle

        ' Called with the origin and a point dRadius to its left.
        AddCircleBP(dpP0, dpP1)

        gActiveCAD.SetColor(-1, colSeams)
        dpP0.X = iAngle
        dpP0.Y = iAngle

        dpP1.X = iAngle - dRadius - dNotchDistance
        dpP1.Y = iAngle

        AddCircleBP(dpP0, dpP1)

        'notation
        Select Case giGarmentType
            Case AppTypes.Tunic
                Select Case udtStyleText.LStyle
                    Case "Flounced"
                        Select Case udtStyle.NumTiers
                            Case 1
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
            Case AppTypes.Pajama, AppTypes.Romper, AppTypes.Pants
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetDoNotCopyXData(glEHandle0)
        End Select

        'amount to gather along length
        dpP0.X = iAngle - dRadius + udtSetting.SeamAll
        dpP0.Y = iAngle

        dpP1.X = iAngle - dRadius - dNotchDistance
        dpP1.Y = iAngle

        AddLineBP(dpP0, dpP1)

        ' The seam circle is drawn SeamAll inside the ruffle edge, with its second point at
        ' -dRadius + SeamAll.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = iAngle
            dpP0.Y = iAngle
            dpP1.X = iAngle - dRadius + udtSetting.SeamAll 'seam line
            dpP1.Y = iAngle
            AddCircleBP(dpP0, dpP1)
        End If

        dpP0.X = iAngle
        dpP0.Y = iAngle
        DrawText(dpP0, CLng(gToolBoxLayerList.Ruffles))
        dpP0.Y = dpP0.Y - 1

        ' The hem note sits 1.25 below the origin: 1 for the previous label and a further 0.25.
        gsPieceName = "1/4 in (.6 cm) Hem"
        dpP0.Y = dpP0.Y - 0.25
        DrawTextToAngle(dpP0, 0.0)

        'markings
        Select Case giGarmentType
            Case AppTypes.Shrug
                dpP0.X = 12
                dpP0.Y = 8
            Case AppTypes.Tunic
                Select Case udtStyleText.LStyle
                    Case "Cabana"
                        dpP0.X = 30
                        dpP0.Y = -15

                    Case Else
                        dpP0.X = 16
                        dpP0.Y = -5

                End Select
            Case Else
                dpP0.X = 12
                dpP0.Y = 8

        End Select
        SeparatePieces(142, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a short template of four triangular points, each dHeight = 2 wide and 8 in total. The
    ''' top edge is at Y = RuffleWidth, the tips are at Y = 0, and a do-not-copy base line sits
    ''' SeamAll above the top edge. A second row of points, shifted 0.559 down, is drawn in the seam
    ''' colour.
    ''' </summary>
    Friend Sub PointedTemplate()
        Dim dRuffleLength, dRuffleWidth As Double
        Dim dHeight, dWidth As Double
        Dim dPointLength, dNotchDistance As Double
        Dim j As Integer

        gActiveCAD.SetLayer(-1, CLng(gToolBoxLayerList.Ruffles))
        gActiveCAD.SetColor(-1, colRuffle)

        ' The default is written back into udtSetting, so RuffleWidth stays 2 for any sub that
        ' runs after this one.
        If udtSetting.RuffleWidth = 0 Then
            udtSetting.RuffleWidth = 2
        End If

        dRuffleLength = gdRuffleLength
        dHeight = 2
        dRuffleWidth = udtSetting.RuffleWidth
        dWidth = dRuffleLength / dHeight
        dPointLength = 4 * dHeight
        dNotchDistance = dHeight

        ' The base line overhangs each end by 0.25. With RuffleWidth 2 and SeamAll 0.5 it runs
        ' from (-0.25, 2.5) to (8.25, 2.5), and it is then tagged do-not-copy.
        gActiveCAD.SetColor(-1, colSeams)
        dpP0.X = -(0.25)
        dpP0.Y = dRuffleWidth + udtSetting.SeamAll
        dpP1.X = dPointLength + (0.25)
        dpP1.Y = dRuffleWidth + udtSetting.SeamAll

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        gActiveCAD.SetColor(-1, colRuffle)
        dpP0.X = 0
        dpP0.Y = dRuffleWidth
        dpP1.X = dPointLength
        dpP1.Y = dRuffleWidth

        AddLineBP(dpP0, dpP1)

        ' Short verticals at X = 0 and X = dPointLength join the top edge up to the seam level.
        dpP0.X = 0
        dpP0.Y = dRuffleWidth
        dpP1.X = 0
        dpP1.Y = dRuffleWidth + udtSetting.SeamAll

        AddLineBP(dpP0, dpP1)

        dpP0.X = dPointLength
        dpP0.Y = dRuffleWidth
        dpP1.X = dPointLength
        dpP1.Y = dRuffleWidth + udtSetting.SeamAll
        AddLineBP(dpP0, dpP1)

        ' dShift2 starts at 0, the default for a Double. Pass 1 draws legs from (0, w) and (2, w)
        ' down to the tip (1, 0). dShift2 then becomes 2 and dNotchDistance 4, so pass 2 uses (2,
        ' w), (4, w) and tip (3, 0), and so on until X = 8.
        Dim dShift2 As Double
        For j = 1 To 4
            dpP0.X = 0 + dShift2 'shift value
            dpP0.Y = dRuffleWidth
            dpP1.X = (dNotchDistance + dShift2) / 2
            dpP1.Y = 0
            AddLineBP(dpP0, dpP1)
            dpP0.X = dNotchDistance
            dpP0.Y = dRuffleWidth
            dpP1.X = (dNotchDistance + dShift2) / 2
            dpP1.Y = 0
            AddLineBP(dpP0, dpP1)
            dShift2 = dHeight * j
            dNotchDistance = dNotchDistance + dHeight
        Next j

        ' Both values are reset so that the second row repeats the same four points 0.559 lower,
        ' in the seam colour.
        dShift2 = 0
        dNotchDistance = dHeight
        gActiveCAD.SetColor(-1, colSeams)
        For j = 1 To 4
            dpP0.X = 0 + dShift2 'shift value
            dpP0.Y = dRuffleWidth - 0.559
            dpP1.X = (dNotchDistance + dShift2) / 2
            dpP1.Y = -0.559
            AddLineBP(dpP0, dpP1)
            dpP0.X = dNotchDistance
            dpP0.Y = dRuffleWidth - 0.559
            dpP1.X = (dNotchDistance + dShift2) / 2
            dpP1.Y = -0.559
            AddLineBP(dpP0, dpP1)
            dShift2 = dHeight * j
            dNotchDistance = dNotchDistance + dHeight
        Next j

        'dartleg
        dpP0.X = -(0.25)
        dpP0.Y = dRuffleWidth + udtSetting.SeamAll
        dpP1.X = -(0.25)
        dpP1.Y = dRuffleWidth - 0.059

        AddLineBP(dpP0, dpP1)

        dpP0.X = -(0.25)
        dpP0.Y = dRuffleWidth - 0.059

        ' dpP1 still holds the lower end of the vertical just drawn, so this segment joins (0, w -
        ' 0.559) to (-0.25, w - 0.059).
        dpP0.X = 0
        dpP0.Y = dRuffleWidth - 0.559
        AddLineBP(dpP0, dpP1)

        ' After the loops dNotchDistance is 2 + 4 × 2 = 10, so dNotchDistance - dHeight = 8 =
        ' dPointLength, and this leg sits at the far end, X = 8.25.
        dpP0.X = dNotchDistance - dHeight + (0.25)
        dpP0.Y = dRuffleWidth + udtSetting.SeamAll
        dpP1.X = dNotchDistance - dHeight + (0.25)
        dpP1.Y = dRuffleWidth - 0.059
        AddLineBP(dpP0, dpP1)

        ' dpP1 again holds the lower end of the previous vertical, so this segment runs from (8, w
        ' - 0.559) to (8.25, w - 0.059).
        dpP0.X = dNotchDistance - dHeight + (0.25)
        dpP0.Y = dRuffleWidth - 0.059
        dpP0.X = dNotchDistance - dHeight
        dpP0.Y = dRuffleWidth - 0.559

        AddLineBP(dpP0, dpP1)

        'notation
        dpP0.X = (0.25)
        dpP0.Y = dRuffleWidth
        gsPieceName = "Pointed Template"
        DrawText(dpP0, CLng(gToolBoxLayerList.Ruffles))
        'markings
        dpP0.X = 7
        dpP0.Y = 0
        SeparatePieces(142, dpP0)
    End Sub

    ''' <summary>
    ''' Follows the same layout as PointedTemplate, with four arcs replacing the triangular points
    ''' in both the ruffle-colour row and the seam-colour row 0.559 lower. The base line, end
    ''' verticals, dart legs and label are placed exactly as in PointedTemplate.
    ''' </summary>
    Friend Sub ScallopedTemplate()
        Dim dRuffleLength, dRuffleWidth As Double
        Dim dHeight, dAlpha As Double
        Dim dNotchDistance, dScallopLength As Double
        Dim j As Integer

        gActiveCAD.SetLayer(-1, CLng(gToolBoxLayerList.Ruffles))
        gActiveCAD.SetColor(-1, colRuffle)

        If udtSetting.RuffleWidth = 0 Then
            udtSetting.RuffleWidth = 2
        End If

        dRuffleLength = gdRuffleLength
        dHeight = 2
        dRuffleWidth = udtSetting.RuffleWidth
        dAlpha = dRuffleLength / dHeight
        dScallopLength = 4 * dHeight
        dNotchDistance = dHeight

        'base line
        gActiveCAD.SetColor(-1, colSeams)
        dpP0.X = -(0.25)
        dpP0.Y = dRuffleWidth + udtSetting.SeamAll
        dpP1.X = dScallopLength + (0.25)
        dpP1.Y = dRuffleWidth + udtSetting.SeamAll

        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        gActiveCAD.SetColor(-1, colRuffle)
        dpP0.X = 0
        dpP0.Y = dRuffleWidth
        dpP1.X = dScallopLength
        dpP1.Y = dRuffleWidth

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = dRuffleWidth
        dpP1.X = 0
        dpP1.Y = dRuffleWidth + udtSetting.SeamAll

        AddLineBP(dpP0, dpP1)

        dpP0.X = dScallopLength
        dpP0.Y = dRuffleWidth
        dpP1.X = dScallopLength
        dpP1.Y = dRuffleWidth + udtSetting.SeamAll
        AddLineBP(dpP0, dpP1)

        Dim dShift2 As Double
        ' Each arc gets three points: the segment's left end (held in dCenter), the point Locate
        ' derives 0.25 along the line toward the tip at ((dNotchDistance + dShift2) / 2, 0), and
        ' the segment's right end.
        For j = 1 To 4
            dpP0.X = 0 + dShift2 'shift value
            dpP0.Y = dRuffleWidth
            dpP1.X = (dNotchDistance + dShift2) / 2
            dpP1.Y = 0
            Dim dCenter, dStart, dEnd As Point2d
            dCenter.X = dpP0.X
            dCenter.Y = dpP0.Y

            Locate(dpP0, dpP1, 0.25, dStart)

            dpP0.X = dNotchDistance
            dpP0.Y = dRuffleWidth
            dEnd.X = dpP0.X
            dEnd.Y = dpP0.Y

            AddArcBP(dCenter, dStart, dEnd)
            dShift2 = dHeight * j
            dNotchDistance = dNotchDistance + dHeight
        Next j

        dShift2 = 0
        dNotchDistance = dHeight
        gActiveCAD.SetColor(-1, colSeams)
        ' Repeats the arcs with every Y lowered by 0.559, in the seam colour.
        For j = 1 To 4
            dpP0.X = 0 + dShift2 'shift value
            dpP0.Y = dRuffleWidth - 0.559
            dpP1.X = (dNotchDistance + dShift2) / 2
            dpP1.Y = -0.559
            Dim dCenter, dStart, dEnd As Point2d
            dCenter.X = dpP0.X
            dCenter.Y = dpP0.Y

            Locate(dpP0, dpP1, 0.25, dStart)
            dpP0.X = dNotchDistance
            dpP0.Y = dRuffleWidth - 0.559
            dEnd.X = dpP0.X
            dEnd.Y = dpP0.Y

            AddArcBP(dCenter, dStart, dEnd)
            dShift2 = dHeight * j
            dNotchDistance = dNotchDistance + dHeight
        Next j

        'dartleg
        dpP0.X = -(0.25)
        dpP0.Y = dRuffleWidth + udtSetting.SeamAll
        dpP1.X = -(0.25)
        dpP1.Y = dRuffleWidth - 0.059

        AddLineBP(dpP0, dpP1)

        dpP0.X = -(0.25)
        dpP0.Y = dRuffleWidth - 0.059

        dpP0.X = 0
        dpP0.Y = dRuffleWidth - 0.559
        AddLineBP(dpP0, dpP1)

        ' As in PointedTemplate, dNotchDistance has reached 10 by now, which puts this dart leg at
        ' X = 8.25.
        dpP0.X = dNotchDistance - dHeight + (0.25)
        dpP0.Y = dRuffleWidth + udtSetting.SeamAll
        dpP1.X = dNotchDistance - dHeight + (0.25)
        dpP1.Y = dRuffleWidth - 0.059
        AddLineBP(dpP0, dpP1)

        dpP0.X = dNotchDistance - dHeight + (0.25)
        dpP0.Y = dRuffleWidth - 0.059
        dpP0.X = dNotchDistance - dHeight
        dpP0.Y = dRuffleWidth - 0.559

        AddLineBP(dpP0, dpP1)

        'notation
        dpP0.X = (0.25)
        dpP0.Y = dRuffleWidth
        gsPieceName = "Scalloped Template"
        DrawText(dpP0, CLng(gToolBoxLayerList.Ruffles))
        'markings
        dpP0.X = 7
        dpP0.Y = 0
        SeparatePieces(142, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a wedge with its apex at (0, GodetHeight) and two equal sides of length GodetHeight,
    ''' closed by an arc through the origin. A zero width defaults to 10, and that default is stored
    ''' back into udtSetting.
    ''' </summary>
    Friend Sub TriangleGodet()
        Dim pStart As Point2d
        Dim pEnd As Point2d
        Dim dInc As Double = 0.0

        If udtSetting.GodetWidth = 0 Then
            udtSetting.GodetWidth = 10
        End If

        gActiveCAD.SetLayer(-1, CLng(gToolBoxLayerList.Ruffles))
        gActiveCAD.SetColor(-1, colRuffle)
        dpP0.X = 0
        dpP0.Y = udtSetting.GodetHeight
        dpP1.X = 0
        dpP1.Y = 0

        ' dInc is the value INCHtoRAD returns for half the godet width, measured between the apex
        ' and the origin. It is used as a ± turn on each side.
        dInc = INCHtoRAD(dpP0, dpP1, (udtSetting.GodetWidth) / 2)

        ' LinePt is given the apex, the origin, the length GodetHeight and the turn +dInc or
        ' -dInc, and produces the two corners pStart and pEnd.
        LinePt(dpP0, dpP1, (udtSetting.GodetHeight), dInc, pStart)
        LinePt(dpP0, dpP1, (udtSetting.GodetHeight), -dInc, pEnd)
        ' Only the first side is tagged do-not-copy, because the tag is applied straight after it
        ' is drawn.
        AddLineBP(dpP0, pStart)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)
        AddLineBP(dpP0, pEnd)
        AddArcBP(pStart, dpP1, pEnd)

        'notation
        dpP0.X = 0
        dpP0.Y = 2
        gsPieceName = "Godet"
        DrawText(dpP0, CLng(gToolBoxLayerList.Ruffles))
        'seamline
        If udtSetting.SeamAll > 0 Then
            ' Seams here use the Ruffles layer value, whereas the ruffle subs pass 142.
            AddSeams(CLng(gToolBoxLayerList.Ruffles), colRuffle, True)
        End If

        'markings
        If giGarmentType = AppTypes.Tunic Then
            dpP0.X = 5
            dpP0.Y = -10
        Else
            dpP0.X = 8
            dpP0.Y = 5
        End If
        'of pieces
        SeparatePieces(142, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a circle from (0, GodetHeight) and the origin, tags it do-not-copy, and adds markings
    ''' and a filled circle, all using those same two points.
    ''' </summary>
    Friend Sub CircularGodet()
        gActiveCAD.SetLayer(-1, CLng(gToolBoxLayerList.Ruffles))
        gActiveCAD.SetColor(-1, colRuffle)
        dpP0.X = 0
        dpP0.Y = udtSetting.GodetHeight
        dpP1.X = 0
        dpP1.Y = 0
        AddCircleBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        DrawMarkings(dpP0, dpP1)

        ' dpP0 still holds (0, GodetHeight) at this point.
        FilledCircleMarking(dpP0)

        'notation
        dpP0.X = 0.5
        dpP0.Y = 2
        gsPieceName = "Godet"
        DrawText(dpP0, CLng(gToolBoxLayerList.Ruffles))

        'seamline
        If udtSetting.SeamAll > 0 Then
            ' The seam circle keeps the same first point, but its second point drops SeamAll below
            ' the origin.
            dpP0.X = 0
            dpP0.Y = udtSetting.GodetHeight
            dpP1.X = 0
            dpP1.Y = -udtSetting.SeamAll
            AddCircleBP(dpP0, dpP1)

        End If

        'markings
        dpP0.X = 15
        dpP0.Y = 0

        SeparatePieces(142, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a half-disc: a do-not-copy base from (2·GodetHeight, 0) to the origin and an arc
    ''' through (GodetHeight, GodetHeight). A filled circle marks the middle of the base, and the
    ''' label sits halfway up.
    ''' </summary>
    Friend Sub SemiCircleGodet()

        gActiveCAD.SetLayer(-1, CLng(gToolBoxLayerList.Ruffles))
        gActiveCAD.SetColor(-1, colRuffle)
        dpP0.X = udtSetting.GodetHeight * 2
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = udtSetting.GodetHeight * 2
        dpP0.Y = 0
        dpP1.X = (udtSetting.GodetHeight)
        dpP1.Y = udtSetting.GodetHeight
        dpP2.X = 0
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = udtSetting.GodetHeight
        dpP0.Y = 0
        FilledCircleMarking(dpP0)
        'notation

        dpP0.X = (udtSetting.GodetHeight)
        dpP0.Y = (udtSetting.GodetHeight / 2)
        gsPieceName = "Godet"
        DrawText(dpP0, CLng(gToolBoxLayerList.Ruffles))

        'seamline
        If udtSetting.SeamAll > 0 Then
            ' The seam outline pushes the base SeamAll down and out at each end, and raises the
            ' arc's middle point by SeamAll. With GodetHeight 8 and SeamAll 0.5, the base runs
            ' from (16.5, -0.5) to (-0.5, -0.5) and the arc passes through (8, 8.5).
            dpP0.X = (udtSetting.GodetHeight * 2) + udtSetting.SeamAll
            dpP0.Y = -udtSetting.SeamAll
            dpP1.X = -udtSetting.SeamAll
            dpP1.Y = -udtSetting.SeamAll
            AddLineBP(dpP0, dpP1)

            dpP0.X = (udtSetting.GodetHeight * 2) + udtSetting.SeamAll
            dpP0.Y = -udtSetting.SeamAll
            dpP1.X = (udtSetting.GodetHeight)
            dpP1.Y = udtSetting.GodetHeight + udtSetting.SeamAll
            dpP2.X = -udtSetting.SeamAll
            dpP2.Y = -udtSetting.SeamAll
            AddArcBP(dpP0, dpP1, dpP2)

        End If

        'markings
        dpP0.X = 15
        dpP0.Y = 0

        SeparatePieces(142, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the ruffle labelled "Graduated Ruffle": a circle around the origin plus a second
    ''' circle built from points off the origin, a do-not-copy radial line, and optional seam
    ''' circles.
    ''' </summary>
    Friend Sub OffsetFlounceHemline()
        gActiveCAD.SetLayer(-1, CLng(gToolBoxLayerList.Ruffles))
        gActiveCAD.SetColor(-1, colRuffle)

        If udtSetting.RuffleWidth = 0 Then
            udtSetting.RuffleWidth = 2
        End If

        gdRuffleLength = (gdFHemline + gdBHemline)

        Dim dRadius, dRuffleWidth, dRuffleTotalWidth As Double
        dRuffleWidth = udtSetting.RuffleWidth
        dRuffleTotalWidth = gdRuffleLength * 2
        ' Radius = 2 × hemline / 2π = hemline / π. A hemline of 40 gives ≈ 12.73.
        dRadius = dRuffleTotalWidth / (2 * Math.PI)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = -dRadius
        AddCircleBP(dpP0, dpP1)

        ' Unlike the first circle, this one is built from (0, -dRadius) and (0, dRadius +
        ' RuffleWidth), which are 2·dRadius + RuffleWidth apart (27.46 with width 2).
        dpP0.X = 0
        dpP0.Y = -dRadius
        dpP1.X = 0
        dpP1.Y = dRadius + dRuffleWidth
        AddCircleBP(dpP0, dpP1)

        ' The radial line runs from SeamAll below dRadius up to the outer point dRadius +
        ' RuffleWidth.
        dpP0.X = 0
        dpP0.Y = dRadius - udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = dRadius + dRuffleWidth
        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        If udtSetting.SeamAll > 0 Then
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = -dRadius + udtSetting.SeamAll
            AddCircleBP(dpP0, dpP1)

            ' The second seam circle keeps the same first point, with its second point 0.25 inside
            ' the outer point.
            dpP0.X = 0
            dpP0.Y = -dRadius
            dpP1.X = 0
            dpP1.Y = dRadius + dRuffleWidth - (0.25)
            AddCircleBP(dpP0, dpP1)

        End If

        dpP0.X = dRadius + (0.5)
        dpP0.Y = 0

        gsPieceName = "Graduated Ruffle"
        DrawText(dpP0, CLng(gToolBoxLayerList.Ruffles))

        'markings
        dpP0.X = -3
        ' Drops the piece below FinLength plus eight ruffle widths, with a small shift to the
        ' left.
        dpP0.Y = -(udtSetting.FinLength + (udtSetting.RuffleWidth * 8))

        SeparatePieces(142, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a quarter-circle flounce from (0, -dRadius) to (dRadius, 0), enclosed by straight
    ''' edges dRuffleWidth + 0.25 outside it. The argument affects only that margin.
    ''' </summary>
    Friend Sub HandkerchiefFlounce(ByVal dRuffleWidth As Double)
        'this draws Hemline pattern
        Try
            Dim dHemlineLength, dRadius, dNotchDistance As Double

            gActiveCAD.SetLayer(-1, CLng(gToolBoxLayerList.Ruffles))
            gActiveCAD.SetColor(-1, colRuffle)

            gdRuffleLength = (gdFHemline + gdBHemline)
            dHemlineLength = (gdRuffleLength * 2) + (udtSetting.SeamAll * 2)
            ' Equal to dHemlineLength / π. Hemlines totalling 40 with SeamAll 0.5 give 81, so
            ' dRadius ≈ 25.78.
            dRadius = dHemlineLength / (2 * Math.PI) * 2
            dNotchDistance = dRuffleWidth + (0.25) 'this would be for hem

            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = -dRadius
            dpP2.X = dRadius
            dpP2.Y = 0

            Dim pIncrement As Point2d
            ' LinePt is given the origin, the arc's start point, the length dRadius and 45°. The
            ' result is the middle point for the arc.
            LinePt(dpP0, dpP1, dRadius, DEG2RAD(45), pIncrement)

            AddArcBP(dpP1, pIncrement, dpP2)

            ' Four straight lines enclose the arc: a drop below its start, a bottom edge to
            ' dRadius + dNotchDistance, a right edge back up to Y = 0, and a short top edge from
            ' the arc's end.
            dpP0.X = 0
            dpP0.Y = -dRadius
            dpP1.X = 0
            dpP1.Y = -dRadius - dNotchDistance
            AddLineBP(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = -dRadius - dNotchDistance
            dpP1.X = dRadius + dNotchDistance
            dpP1.Y = -dRadius - dNotchDistance
            AddLineBP(dpP0, dpP1)

            dpP0.X = dRadius
            dpP0.Y = 0
            dpP1.X = dRadius + dNotchDistance
            dpP1.Y = 0
            AddLineBP(dpP0, dpP1)

            dpP0.X = dRadius + dNotchDistance
            dpP0.Y = -dRadius - dNotchDistance
            dpP1.X = dRadius + dNotchDistance
            dpP1.Y = 0
            AddLineBP(dpP0, dpP1)

            If udtSetting.SeamAll > 0 Then
                AddSeams(142, colRuffle, True) 'Sewing piece = ruffle line only
            End If

            ' Both labels go at (dRadius, -dRadius). The name uses DrawText and the "Cut 2" note
            ' uses DrawTextToAngle, so they share the same anchor point.
            dpP0.X = dRadius
            dpP0.Y = -dRadius

            'determine Notation

            gsPieceName = "Handkerchief Flounce"
            DrawText(dpP0, CLng(gToolBoxLayerList.Ruffles))
            gsPieceName = "Cut 2"
            DrawTextToAngle(dpP0, 0.0)

            'markings
            Select Case giGarmentType
                Case AppTypes.Shrug
                    dpP0.X = 7
                    dpP0.Y = 20
                Case AppTypes.Tunic
                    dpP0.X = 7
                    dpP0.Y = 0
                Case Else
                    dpP0.X = 10
                    dpP0.Y = 20
            End Select


            SeparatePieces(142, dpP0)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a ribbing rectangle at 90% of the hemline, with a centre-back marking as its left
    ''' edge. A hemline of 40 gives a length of 36.
    ''' </summary>
    Friend Sub RibbingHem()
        Dim dRuffleLength, dRuffleWidth As Double

        gActiveCAD.SetLayer(-1, CLng(gToolBoxLayerList.Ruffles))
        gActiveCAD.SetColor(-1, colRuffle)

        ' The default is saved into udtSetting, so later subs see 2 as well.
        If udtSetting.RuffleWidth = 0 Then
            udtSetting.RuffleWidth = 2
        End If

        gdRuffleLength = (gdFHemline + gdBHemline) * 1 * 0.9
        dRuffleLength = gdRuffleLength
        dRuffleWidth = udtSetting.RuffleWidth

        dpP0.X = 0
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = udtSetting.RuffleWidth + udtSetting.SeamAll

        ' The left edge is drawn through DrawCB and extends SeamAll beyond both the top and the
        ' bottom.
        DrawCB(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = dRuffleWidth
        dpP1.X = dRuffleLength
        dpP1.Y = dRuffleWidth

        AddLineBP(dpP0, dpP1)

        dpP0.X = dRuffleLength
        dpP0.Y = dRuffleWidth
        dpP1.X = dRuffleLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dRuffleLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'notation
        dpP0.X = 1
        dpP0.Y = 1
        gsPieceName = "Ribbing"
        DrawText(dpP0, CLng(gToolBoxLayerList.Ruffles))

        If udtSetting.SeamAll > 0 Then
            AddSeams(142, colRuffle, False)
        End If

        'markings
        Select Case giGarmentType
            Case AppTypes.Bodysuit
                dpP0.X = 5
                dpP0.Y = -(udtSetting.RuffleWidth * 2)

            Case AppTypes.Tunic
                dpP0.X = -gdBodyWidth
                dpP0.Y = -(udtSetting.FinLength + (udtSetting.RuffleWidth * 5))
            Case Else
                dpP0.X = 0
                dpP0.Y = -(udtSetting.RuffleWidth * 2)
        End Select

        SeparatePieces(142, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a plain rectangle at 80% of the hemline and one RuffleWidth high. A hemline of 40
    ''' gives 32.
    ''' </summary>
    Friend Sub PantRibbingHem()
        Dim dRuffleLength, dRuffleWidth As Double

        gActiveCAD.SetLayer(-1, CLng(gToolBoxLayerList.Ruffles))
        gActiveCAD.SetColor(-1, colRuffle)

        If udtSetting.RuffleWidth = 0 Then
            udtSetting.RuffleWidth = 2
        End If

        gdRuffleLength = (gdFHemline + gdBHemline) * 0.8
        dRuffleLength = gdRuffleLength
        dRuffleWidth = udtSetting.RuffleWidth

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtSetting.RuffleWidth

        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = udtSetting.RuffleWidth
        dpP1.X = dRuffleLength
        dpP1.Y = udtSetting.RuffleWidth

        AddLineBP(dpP0, dpP1)

        dpP0.X = dRuffleLength
        dpP0.Y = udtSetting.RuffleWidth
        dpP1.X = dRuffleLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dRuffleLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'notation
        dpP0.X = 1
        dpP0.Y = 1
        gsPieceName = "Front and Back Ribbing"
        DrawText(dpP0, CLng(gToolBoxLayerList.Ruffles))

        If udtSetting.SeamAll > 0 Then
            AddSeams(142, colRuffle, False)
        End If

        'markings
        dpP0.X = 6
        dpP0.Y = -5

        SeparatePieces(142, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a ruffle on a central axis, with straight edges at ±RuffleWidth and four arcs rounding
    ''' the ends in toward the axis. gdRuffleLength is read here but not set, so it holds whatever
    ''' an earlier sub stored.
    ''' </summary>
    Friend Sub TaperedRuffles()
        gActiveCAD.SetLayer(-1, CLng(gToolBoxLayerList.Ruffles))
        gActiveCAD.SetColor(-1, colRuffle)

        If udtSetting.RuffleWidth = 0 Then
            udtSetting.RuffleWidth = 2
        End If

        Dim dRuffleLength, dRuffleWidth As Double
        Dim dSide As Double
        ' With gdRuffleLength 40 and gathers 1.5 the length is 60, so dSide is 7.5 and the
        ' straight edges run from 7.5 to 52.5.
        dRuffleLength = gdRuffleLength * udtSetting.RuffleGathers

        dRuffleWidth = udtSetting.RuffleWidth
        dSide = (dRuffleLength / 8)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dRuffleLength
        dpP1.Y = 0
        ' The axis from the origin to (dRuffleLength, 0) is drawn as a marking, not as an outline
        ' edge.
        DrawMarkings(dpP0, dpP1)

        dpP0.X = dSide
        dpP0.Y = dRuffleWidth
        dpP1.X = dRuffleLength - dSide
        dpP1.Y = dRuffleWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = dSide
        dpP0.Y = -dRuffleWidth
        dpP1.X = dRuffleLength - dSide
        dpP1.Y = -dRuffleWidth
        AddLineBP(dpP0, dpP1)

        ' Each end arc runs from an axis end, through a point 0.25 short of dSide at ±width, to
        ' the end of the straight edge.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dSide - (0.25)
        dpP1.Y = dRuffleWidth
        dpP2.X = dSide
        dpP2.Y = dRuffleWidth
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = dRuffleLength
        dpP0.Y = 0
        dpP1.X = dRuffleLength - (dSide - (0.25))
        dpP1.Y = dRuffleWidth
        dpP2.X = dRuffleLength - dSide
        dpP2.Y = dRuffleWidth
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dSide - (0.25)
        dpP1.Y = -dRuffleWidth
        dpP2.X = dSide
        dpP2.Y = -dRuffleWidth
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = dRuffleLength
        dpP0.Y = 0
        dpP1.X = dRuffleLength - (dSide - (0.25))
        dpP1.Y = -dRuffleWidth
        dpP2.X = dRuffleLength - dSide
        dpP2.Y = -dRuffleWidth
        AddArcBP(dpP0, dpP1, dpP2)

        'markings
        dpP0.X = 0
        ' Drops below FinLength plus HemWidth plus two ruffle widths.
        dpP0.Y = -(udtSetting.FinLength + udtSetting.HemWidth + (dRuffleWidth * 2))

        SeparatePieces(142, dpP0)

        If udtSetting.SeamAll > 0 Then
            'base line
            AddSeams(142, colRuffle, False)
        End If
    End Sub

    ''' <summary>
    ''' Draws a band with eight knife pleats. The argument sets the band height, and the length
    ''' comes from PantHemCir plus room for the pleats.
    ''' </summary>
    Friend Sub KnifePleatedHem(ByVal dRuffleWidth As Double)
        'this draws Skirt pattern
        Dim j As Integer
        Dim i As Integer
        Dim dPleatDepth, dBandLength, dPleatWidth As Double
        Dim dPleatDistance, dPleatSpan, dShift As Double
        Dim pRadial As Point2d

        gActiveCAD.SetLayer(-1, CLng(gToolBoxLayerList.Ruffles))
        gActiveCAD.SetColor(-1, colRuffle)

        dBandLength = udtSetting.PantHemCir
        dPleatDepth = dRuffleWidth
        j = 8
        dPleatWidth = udtSetting.PleatWidth
        dPleatDistance = dBandLength / j
        ' Adds one PleatWidth per pleat plus a half width for the leg at the left end. With
        ' PantHemCir 16 and PleatWidth 1 the span is 24.5.
        dPleatSpan = dBandLength + (j * dPleatWidth) + (udtSetting.PleatWidth / 2)

        ' The half-width dart leg and the CB line at X = 0 mark the left end.
        dpP0.X = udtSetting.PleatWidth / 2
        dpP0.Y = dPleatDepth
        dpP1.X = udtSetting.PleatWidth / 2
        dpP1.Y = 0
        DrawDartLeg(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = dPleatDepth
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.125
        dpP0.Y = dPleatDepth / 2
        DrawCBText(dpP0)

        dpP0.X = 0
        dpP0.Y = dPleatDepth
        dpP1.X = dPleatSpan
        dpP1.Y = dPleatDepth
        AddLineBP(dpP0, dpP1)

        dpP0.X = dPleatSpan
        dpP0.Y = dPleatDepth
        dpP1.X = dPleatSpan
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = dPleatSpan
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' The span is split into j + 1 = 9 steps, so the pleat centres fall at 24.5 / 9 × i. That
        ' gives ≈ 2.72 for the first pleat and ≈ 21.78 for the eighth.
        pRadial.X = dPleatSpan / (j + 1)
        pRadial.Y = dPleatDepth

        ' dShift starts at 0 and grows by one step per pass. Each pleat draws a centre line with a
        ' dart leg half a PleatWidth either side of it.
        For i = 1 To j

            dpP0.X = pRadial.X + dShift
            dpP0.Y = dPleatDepth
            dpP1.X = pRadial.X + dShift
            dpP1.Y = 0
            DrawPleatCenter(dpP0, dpP1)

            dpP0.X = pRadial.X - (udtSetting.PleatWidth / 2) + dShift
            dpP0.Y = dPleatDepth
            dpP1.X = pRadial.X - (udtSetting.PleatWidth / 2) + dShift
            dpP1.Y = 0
            DrawDartLeg(dpP0, dpP1)

            dpP0.X = pRadial.X + (udtSetting.PleatWidth / 2) + dShift
            dpP0.Y = dPleatDepth
            dpP1.X = pRadial.X + (udtSetting.PleatWidth / 2) + dShift
            dpP1.Y = 0
            DrawDartLeg(dpP0, dpP1)

            dShift = dShift + (dPleatSpan / (j + 1))
        Next i

        'seamline
        If udtSetting.SeamAll > 0 Then
            'base line
            AddSeams(142, colRuffle, False)
        End If

        'notation
        dpP0.X = 10
        dpP0.Y = dPleatDepth - (0.5)
        gsPieceName = "Front/Back"
        DrawText(dpP0, CLng(gToolBoxLayerList.Ruffles))

        'markings
        dpP0.X = -(gdBodyWidth + 10)
        dpP0.Y = -5
        SeparatePieces(142, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a closed band on the Cuffs layer, twice RuffleWidth high, with a fold marking along
    ''' its middle. Its seams and separation also use the Cuffs layer.
    ''' </summary>
    Friend Sub DrawPantHemBand()
        Dim p0, p1 As Point2d
        Dim dBandHeight, dBandLength, dShift As Double
        Dim dOverlap As Double = 0.0

        ' The two tests cover every ButtonWidth: below 0.75 gives an overlap of 0.25, and 0.75 or
        ' more gives 0.5.
        If udtSetting.ButtonWidth < 0.75 Then
            dOverlap = 0.25
        End If
        If udtSetting.ButtonWidth >= 0.75 Then
            dOverlap = 0.5
        End If
        gActiveCAD.SetLayer(-1, CLng(gToolBoxLayerList.Cuffs))
        gActiveCAD.SetColor(-1, colCuff)

        dBandHeight = udtSetting.RuffleWidth * 2

        Select Case udtStyleText.LStyle
            Case "Sweat Pants"
                ' For "Sweat Pants" the band is a third of hip plus ease: 38 + 4 = 42 gives 14.
                ' Other styles use PantHemCir.
                dBandLength = ((udtMeas.HipCir + udtSetting.HipEase) / 3)
            Case Else
                dBandLength = udtSetting.PantHemCir
        End Select
        dShift = (udtSetting.ButtonWidth / 2) + dOverlap

        'Draw
        p0.X = 0
        ' The marking at half height runs the full band length. RuffleWidth 2 gives a band 4 high
        ' with the marking at Y = 2.
        p0.Y = dBandHeight / 2
        p1.X = dBandLength
        p1.Y = dBandHeight / 2
        DrawMarkings(p0, p1)

        p0.X = dBandLength
        p0.Y = 0
        p1.X = dBandLength
        p1.Y = dBandHeight
        AddLineBP(p0, p1)

        p0.X = 0
        p0.Y = 0
        p1.X = dBandLength
        p1.Y = 0
        AddLineBP(p0, p1)

        p0.X = dBandLength
        p0.Y = dBandHeight
        p1.X = 0
        p1.Y = dBandHeight
        AddLineBP(p0, p1)

        p0.X = 0
        p0.Y = dBandHeight
        p1.X = 0
        p1.Y = 0
        AddLineBP(p0, p1)


        'notation
        p0.X = 2
        p0.Y = dBandHeight - 1
        gsPieceName = "Band"
        DrawText(p0, CLng(gToolBoxLayerList.Cuffs))

        If udtSetting.SeamAll > 0 Then
            AddSeams(CLng(gToolBoxLayerList.Cuffs), colCuff, False)
        End If

        'markings
        p0.X = 6
        p0.Y = 0
        SeparatePieces(CLng(gToolBoxLayerList.Cuffs), p0)
    End Sub

    ''' <summary>
    ''' Draws a band 2·RuffleWidth high that runs left from X = 0 for twice the hemline total,
    ''' extended by the front extension at both ends. Notches mark the front and back hemline
    ''' lengths.
    ''' </summary>
    Friend Sub HemBand()
        Dim dFrontExtensionLength, dBackExtensionLength As Double
        gActiveCAD.SetLayer(-1, CLng(gToolBoxLayerList.Ruffles))
        gActiveCAD.SetColor(-1, colRuffle)

        ' GetExtensions fills both lengths, but only the front one is used below.
        GetExtensions(dFrontExtensionLength, dBackExtensionLength)

        ' When UClosure is 1, centre-front marks are placed at both band ends, X = 0 and X = -2·(F
        ' + B).
        If udtStyle.UClosure = 1 Then
            'front closure notches
            dpP0.X = 0
            dpP0.Y = udtSetting.RuffleWidth * 2
            dpP1.X = 0
            dpP1.Y = 0
            DrawCF(dpP0, dpP1)

            dpP0.X = -(0.125)
            dpP0.Y = (0.125)
            DrawCFText(dpP0)
            'back closure
            dpP0.X = -((gdFHemline + gdBHemline) * 2)
            dpP0.Y = 0
            dpP1.X = -((gdFHemline + gdBHemline) * 2)
            dpP1.Y = udtSetting.RuffleWidth * 2
            DrawCF(dpP0, dpP1)

            dpP0.X = -((gdFHemline + gdBHemline) * 2)
            dpP0.Y = (0.125)
            DrawCFText(dpP0)

        End If

        ' The bottom edge is tagged do-not-copy. With F = B = 10 and an extension of 1, it runs
        ' from X = 1 to X = -41.
        dpP0.X = dFrontExtensionLength
        dpP0.Y = 0
        dpP1.X = -(((gdFHemline + gdBHemline) * 2) + dFrontExtensionLength)
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = -(((gdFHemline + gdBHemline) * 2) + dFrontExtensionLength)
        dpP0.Y = 0
        dpP1.X = -(((gdFHemline + gdBHemline) * 2) + dFrontExtensionLength)
        dpP1.Y = udtSetting.RuffleWidth * 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = -(((gdFHemline + gdBHemline) * 2) + dFrontExtensionLength)
        dpP0.Y = udtSetting.RuffleWidth * 2
        dpP1.X = 0 + dFrontExtensionLength
        dpP1.Y = udtSetting.RuffleWidth * 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = dFrontExtensionLength
        dpP0.Y = udtSetting.RuffleWidth * 2
        dpP1.X = dFrontExtensionLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Short notches at -F and at -(2·(F + B) - F) mark the front lengths from each end. With
        ' the example values they fall at -10 and -30.
        dpP0.X = -gdFHemline
        dpP0.Y = 0
        dpP1.X = -gdFHemline
        dpP1.Y = (0.25)
        DrawNotch(dpP0, dpP1)

        dpP0.X = -(((gdFHemline + gdBHemline) * 2) - gdFHemline)
        dpP0.Y = 0
        dpP1.X = -(((gdFHemline + gdBHemline) * 2) - gdFHemline)
        dpP1.Y = (0.25)
        DrawNotch(dpP0, dpP1)

        ' The full-height notch at -(F + B) marks the midpoint of the band, -20 in the example.
        dpP0.X = -(gdFHemline + gdBHemline)
        dpP0.Y = 0
        dpP1.X = -(gdFHemline + gdBHemline)
        dpP1.Y = udtSetting.RuffleWidth * 2
        DrawNotch(dpP0, dpP1)

        'seamline
        If udtSetting.SeamAll > 0 Then
            'base line
            AddSeams(142, colRuffle, False) 'Sewing piece = bodice only
        End If

        dpP0.X = -(4)
        dpP0.Y = udtSetting.RuffleWidth

        gsPieceName = "Band"
        DrawText(dpP0, CLng(gToolBoxLayerList.Ruffles))

        'markings
        'of pieces
        dpP0.X = 0
        ' Drops the piece below FinLength by a further 12.
        dpP0.Y = -(12 + udtSetting.FinLength)
        SeparatePieces(142, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a triangle with its apex at the origin, using a fixed length of 6 and half of
    ''' udtMeas.Cb as the height. The first side is tagged do-not-copy, and a circle marking is
    ''' placed at the apex.
    ''' </summary>
    Friend Sub CenterBackGusset()
        Dim dGussetLength, dGussetHeight As Double

        gActiveCAD.SetLayer(-1, CLng(gToolBoxLayerList.CollarPlacket))
        gActiveCAD.SetColor(-1, colCollarPlacket)
        dGussetLength = 6
        dGussetHeight = udtMeas.Cb / 2

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -(dGussetLength / 2)
        dpP1.Y = dGussetHeight
        dpP2.X = (dGussetLength / 2)
        dpP2.Y = dGussetHeight
        ' Each corner is passed to Locate as both the direction point and the result, with the
        ' distance dGussetHeight from the apex. The corner is replaced before the sides are drawn.
        Locate(dpP0, dpP1, dGussetHeight, dpP1)
        Locate(dpP0, dpP2, dGussetHeight, dpP2)
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)
        AddLineBP(dpP0, dpP2)
        AddLineBP(dpP1, dpP2)

        'markings
        CircleMarking(dpP0)

        dpP0.X = -1
        dpP0.Y = dGussetHeight - (2)
        gsPieceName = "Center Back Gusset"
        DrawText(dpP0, CLng(gToolBoxLayerList.CollarPlacket))

        If udtSetting.SeamAll > 0 Then
            'base lines
            AddSeams(CLng(gToolBoxLayerList.CollarPlacket), colCollarPlacket, True)
        End If

        ' A Leotard with a crotch panel is dropped 7 lower; everything else uses (7, 0).
        If udtStyleText.UStyle = "Leotard" And udtStyle.CrotchPanel = True Then
            dpP0.X = 7
            dpP0.Y = -7
        Else
            dpP0.X = 7
            dpP0.Y = 0
        End If

        SeparatePieces(CLng(gToolBoxLayerList.CollarPlacket), dpP0)
    End Sub

End Module
