''' <summary>
''' Draws the center back edge of a back bodice pattern in the active CAD drawing, together with its
''' closure, labels and hem seam-allowance marks. DrawCenterBack and DrawAlternateCenterBack each
''' fix a center-back hem point at X = -gdBodyWidth and set the layer and colour. They may draw
''' seated-figure darts, then dispatch on udtStyle.BClosure to the no-closure, zipper, placket or
''' overlap routine, and may finish with a box pleat. Every routine reads the global style, setting
''' and measurement records and writes into the shared module-level scratch points dpP0, dpP1, P0,
''' P1 and P2. Center back lies at negative X, and extensions and seam allowances move further
''' negative.
''' </summary>
Module modNecklineClosuresBack

    Private BNeckPt As Point2d
    ''' <summary>
    ''' Scratch endpoints shared by every routine; each drawing step assigns the coordinates it uses
    ''' right before the call, so nothing depends on values left over from an earlier call.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private dpMidDart As Point2d
    Private P1 As Point2d
    Private P0 As Point2d
    Private P2 As Point2d
    Private BUDartPoint As Point2d
    Private BLDartPoint As Point2d
    Private CenterTop As Point2d
    Private CenterBottom As Point2d
    Private DartPt As Point2d

    ''' <summary>
    ''' Receives the result of gActiveCAD.Last when DrawBackNoClosure fetches the handle of the
    ''' center back line it just drew.
    ''' </summary>
    Private bReturnVal As Boolean = False
    Private LegLength As Double = 0
    Private dAngle As Double = 0

    ''' <summary>
    ''' Entry point for the standard back. The neck point comes from GetCbNeckPoint and the hem
    ''' point is (-gdBodyWidth, BackFinLength). Center-back style 2 takes its own early path.
    ''' Otherwise closures 0 to 6 go to the matching routine. Garment types 13 and 14 treat closure
    ''' 4 as a zipper and ignore 2, while other types send 2 to the zipper and 4 to the overlap
    ''' routine.
    ''' </summary>
    Friend Sub DrawCenterBack(ByVal BackFinLength As Double, ByVal HemAllowance As Double _
                            , ByVal BExtension As Double, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)

        Dim CbNeckPt As Point2d
        Dim CbHem As Point2d
        Dim t As Double = 0
        Dim dAdj As Double = 0

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        
        GetCbNeckPoint(CbNeckPt)
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength

        ' Hem shape 6 swaps the caller's hem allowance for the setting's hem width, and every
        ' later hem seam mark in this call uses it.
        If udtStyle.HemShape = 6 Then HemAllowance = udtSetting.HemWidth

        ' dAdj is only read in the style-2 branch below, so it is 1 for garment type 5 and 0.5
        ' otherwise. For example, gdBodyWidth 10 on type 5 puts the slanted hem end at X -9.
        Select Case giGarmentType
            Case 5
                dAdj = 1
            Case Else
                If udtStyle.CbBackStyle = 2 Then
                    dAdj = 0.5
                End If
        End Select

        ' Angled center back: a single line runs from the neck point to a hem point moved dAdj
        ' toward positive X, and darts, closures and the box pleat are all skipped.
        If udtStyle.CbBackStyle = 2 Then
            dpP1.X = -(gdBodyWidth - dAdj)
            dpP1.Y = BackFinLength

            AddLineBP(CbNeckPt, dpP1)

            dpP0.X = CbNeckPt.X + 0.125
            dpP0.Y = CbNeckPt.Y - 1
            DrawCBText(dpP0)

            ' For types other than 5, the straight hem point is joined to the slanted end. An
            ' L-shaped allowance mark follows: a vertical edge SeamAll outside the hem, then a
            ' horizontal line HemAllowance below the hem Y.
            If Not giGarmentType = 5 Then
                AddLineBP(CbHem, dpP1)

                dpP0.X = CbHem.X - udtsetting.SeamAll
                dpP0.Y = CbHem.Y
                dpP1.X = CbHem.X - udtsetting.SeamAll
                dpP1.Y = CbHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)

                dpP0.X = CbHem.X
                dpP0.Y = CbHem.Y - HemAllowance
                dpP1.X = CbHem.X - udtsetting.SeamAll
                dpP1.Y = CbHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)
            End If

            ' Only this early exit resets the layer to 100 and the colour to colUFront; the normal
            ' path leaves the caller's layer and colour active.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            Exit Sub
        End If

        ' Seated-figure darts are drawn from the neck point before any closure geometry.
        If udtMeas.SeatedFigure Then
            DrawCenterBackDarts(CbNeckPt)
        End If

        Select Case giGarmentType
            Case 13, 14
                Select Case udtStyle.BClosure
                    Case 0
                        'No Closure
                        'CB
                        DrawBackNoClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)

                    Case 1, 4
                        'Zipper
                        'CB
                        DrawBackZipperClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)

                    Case 3, 6
                        'Placket
                        DrawBackPlacketClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)
                End Select
            Case Else
                Select Case udtStyle.BClosure
                    Case 0
                        'No Closure
                        DrawBackNoClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)

                    Case 1, 2
                        'Zipper
                        DrawBackZipperClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)

                    Case 3, 6
                        'Placket
                        DrawBackPlacketClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)

                    Case 4
                        DrawBackOverlapClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)
                End Select

        End Select

        'draw the box pleat?
        If udtStyle.CbBoxPleat And giComponentFlag <> 2 Then
            DrawCenterBackBoxPleat(CbNeckPt, CbHem)
        End If

    End Sub

    ''' <summary>
    ''' Draws a center back with no opening. Several early exits apply in this order: component flag
    ''' 2, garment type 5 or Jumpsuit, then sweetheart or scallop necklines. After those, the
    ''' kick-pleat setting decides between a fold line with labels and seam marks, or a plain line
    ''' and a label only.
    ''' </summary>
    Friend Sub DrawBackNoClosure(ByVal BExtension As Double, ByVal CbNeckPt As Point2d _
                            , ByVal BNeckPt As Point2d, ByVal CbHem As Point2d, ByVal HemAllowance As Double)

        Dim Neckline As Integer = udtStyle.BNeckline
        Dim bKickPleat As Boolean = True

        ' Component flag 2 draws only the center back line, extended by SeamAll past both the hem
        ' and the neck, plus its label.
        If giComponentFlag = 2 Then
            'returning to the original fabric pattern pieces
            dpP0.X = CbHem.X
            dpP0.Y = CbHem.Y - udtsetting.SeamAll
            dpP1.X = CbNeckPt.X
            dpP1.Y = CbNeckPt.Y + udtsetting.SeamAll

            DrawCB(dpP0, dpP1)

            dpP0.X = CbNeckPt.X + 0.125
            dpP0.Y = CbNeckPt.Y - 1
            DrawCBText(dpP0)

            Exit Sub
        End If

        If giGarmentType = 5 Or udtStyleText.UStyle = "Jumpsuit" Then
            AddLineBP(CbNeckPt, CbHem)
            Exit Sub
        End If

        ' CbNeckPt is passed ByVal, so these adjustments stay local. If Cb minus BNeckDepth lies
        ' below the hem Y, the neck is placed 1 above the hem. Otherwise a depth under 3 puts the
        ' neck at Cb - 3. For example, Cb 16, depth 2 and hem Y 0 give a neck Y of 13.
        Select Case Neckline

            Case 7, 14
                'sweetheart/scallop
                'simply draw CB
                If (udtMeas.Cb - udtsetting.BNeckDepth) < CbHem.Y Then
                    CbNeckPt.Y = CbHem.Y + 1
                ElseIf udtsetting.BNeckDepth < 3 Then
                    CbNeckPt.Y = udtMeas.Cb - 3
                End If
                AddLineBP(CbNeckPt, CbHem)
                If udtsetting.SeamAll > 0 Then
                    'draw the seamlines
                    dpP0.X = CbHem.X - udtsetting.SeamAll
                    dpP0.Y = CbHem.Y
                    dpP1.X = CbHem.X - udtsetting.SeamAll
                    dpP1.Y = CbHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = CbHem.X
                    dpP0.Y = CbHem.Y - HemAllowance
                    dpP1.X = CbHem.X - udtsetting.SeamAll
                    dpP1.Y = CbHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If

                Exit Sub
        End Select

        ' Without a kick pleat, type 3 gets a plain line and the others a center back line. When
        ' there is no box pleat, the handle of that last entity is stored in glEHandle0 and tagged
        ' with mirror-line data.
        If Not udtStyle.BKickPleat Then

            If giGarmentType = 3 Then
                AddLineBP(CbNeckPt, CbHem)
            Else
                DrawCB(CbNeckPt, CbHem)
            End If

            'Polyline return
            If udtStyle.CbBoxPleat = False Then
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetMirrorLineXData(glEHandle0)
            End If
        Else
            If udtStyle.BKickPleat = bKickPleat Then
                AddLineBP(CbNeckPt, CbHem)
            End If
        End If

        dpP0.X = -(gdBodyWidth - 0.125)
        dpP0.Y = CbNeckPt.Y - 1
        DrawCBText(dpP0)

        ' A kick pleat ends the work after the label, so no fold text and no seam marks are drawn.
        If udtStyle.BKickPleat Then Exit Sub

        'place on fold text
        Select Case udtStyle.UClosure
            Case 11, 12
                If giGarmentType = 3 Then Exit Select
                dpP0.X = -(gdBodyWidth - 0.25)
                dpP0.Y = CbHem.Y + 1
                DrawPlaceOnFoldText(dpP0, gdRAngle)
            Case Else
                If udtStyle.CbBoxPleat = False Then
                    dpP0.X = -(gdBodyWidth - 0.25)
                    dpP0.Y = CbHem.Y + 1
                    DrawPlaceOnFoldText(dpP0, gdRAngle)
                End If
        End Select

        If udtsetting.SeamAll > 0 Then

            If Not giGarmentType = 5 Then
                ' Draws a short segment from the neck point to the hem's X at SeamAll beyond the
                ' neck Y, but only for plain backs that have no box pleat, no kick pleat and are
                ' not hem shape 2.
                If udtStyle.CbBoxPleat = False And udtStyle.BKickPleat = False And udtStyle.HemShape <> 2 Then
                    'draw the cb seamline
                    dpP1.X = CbHem.X
                    dpP1.Y = CbNeckPt.Y + udtsetting.SeamAll

                    DrawCB(CbNeckPt, dpP1)
                End If
            End If

            ' With no hemline treatment, the center back runs on past the hem by HemAllowance for
            ' hem shapes 1, 4 and 6, except Yoked Dress and type 5, and by SeamAll for other
            ' shapes. Any treatment instead draws a SeamAll-long hemline seam.
            If udtStyleText.HemlineTreatment = "None" Then

                'prevent the hemline and the cbhem seam exceeding the grainline length
                If udtStyle.CbBoxPleat = False Then
                    Select Case udtStyle.HemShape
                        Case 1, 4, 6
                            If udtStyleText.UStyle <> "Yoked Dress" And udtStyle.BKickPleat = False Then
                                If Not giGarmentType = 5 Then
                                    dpP1.X = CbHem.X
                                    dpP1.Y = CbHem.Y - HemAllowance

                                    DrawCB(CbHem, dpP1)
                                End If
                            End If

                        Case Else
                            dpP1.X = CbHem.X
                            dpP1.Y = CbHem.Y - udtsetting.SeamAll

                            DrawCB(CbHem, dpP1)
                    End Select
                End If
            Else
                If udtStyle.CbBoxPleat = False Then
                    dpP1.X = CbHem.X
                    dpP1.Y = CbHem.Y - udtsetting.SeamAll

                    DrawHemlineSeam(CbHem, dpP1)
                End If
            End If

            'mirrorline the first pleat
            gdpCbPleatAtNeck.X = -(gdBodyWidth + udtsetting.PleatWidth / 2)
            gdpCbPleatAtNeck.Y = CbNeckPt.Y

        End If

    End Sub

    ''' <summary>
    ''' Placket back: a line parallel to center back is drawn BExtension further out and joined to
    ''' center back at the neck and the hem. The finished center back length goes in gdFinCBLength
    ''' and the neck Y in gdBStartButton.
    ''' </summary>
    Friend Sub DrawBackPlacketClosure(ByVal BExtension As Double, ByVal CbNeckPt As Point2d _
                                , ByVal BNeckPt As Point2d, ByVal CbHem As Point2d, ByVal HemAllowance As Double)

        DrawCB(CbNeckPt, CbHem)

        gdFinCBLength = LINELENGTH(CbNeckPt, CbHem)
        gdBStartButton = CbNeckPt.Y

        dpP0.X = -(gdBodyWidth + BExtension)
        dpP0.Y = CbNeckPt.Y
        dpP1.X = -(gdBodyWidth + BExtension)
        dpP1.Y = CbHem.Y
        AddLineBP(dpP0, dpP1)

        dpP1.X = -(gdBodyWidth + BExtension)
        dpP1.Y = CbNeckPt.Y
        AddLineBP(CbNeckPt, dpP1)

        dpP1.X = -(gdBodyWidth + BExtension)
        dpP1.Y = CbHem.Y
        ' The numeric HemlineTreatment on udtStyle chooses between a plain hem line and
        ' DrawHemline, while the text version on udtStyleText decides the seam marks below.
        If udtStyle.HemlineTreatment > 0 Or giComponentFlag = 2 Then
            AddLineBP(CbHem, dpP1)
        Else
            DrawHemline(CbHem, dpP1)
        End If

        dpP0.X = -(gdBodyWidth - 0.25)
        dpP0.Y = CbNeckPt.Y - 1
        DrawCBText(dpP0)

        ' Draws the hem allowance corner around the placket's outer edge; hem shape 2 uses SeamAll
        ' as its depth. For example, gdBodyWidth 10, BExtension 1.5 and SeamAll 0.625 put the
        ' outer edge at X -12.125.
        If udtsetting.SeamAll > 0 And Not giComponentFlag = 2 Then
            If udtStyleText.HemlineTreatment = "None" Then

                If udtStyle.HemShape = 2 Then HemAllowance = udtsetting.SeamAll

                dpP0.X = CbHem.X
                dpP0.Y = CbHem.Y - HemAllowance
                dpP1.X = -(gdBodyWidth + BExtension + udtsetting.SeamAll)
                dpP1.Y = CbHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)


                dpP0.X = -(gdBodyWidth + BExtension + udtsetting.SeamAll)
                dpP0.Y = CbHem.Y
                dpP1.X = -(gdBodyWidth + BExtension + udtsetting.SeamAll)
                dpP1.Y = CbHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Zipper back: component flag 2 and sweetheart or scallop necklines draw the center back only,
    ''' with the same neck-point clamping as DrawBackNoClosure. Otherwise a plain center back line
    ''' is drawn with a label and any seam marks.
    ''' </summary>
    Friend Sub DrawBackZipperClosure(ByVal BExtension As Double, ByVal CbNeckPt As Point2d _
                                , ByVal BNeckPt As Point2d, ByVal CbHem As Point2d, ByVal HemAllowance As Double)

        If giComponentFlag = 2 Then
            'returning to the original fabric pattern pieces
            AddLineBP(CbNeckPt, CbHem)

            Exit Sub
        End If

        'Zipper
        Select Case udtStyle.BNeckline
            Case 7, 14
                'sweetheart/scallop
                'simply draw CB
                If (udtMeas.Cb - udtsetting.BNeckDepth) < CbHem.Y Then
                    CbNeckPt.Y = CbHem.Y + 1
                ElseIf udtsetting.BNeckDepth < 3 Then
                    CbNeckPt.Y = udtMeas.Cb - 3
                End If

                AddLineBP(CbNeckPt, CbHem)
                If udtsetting.SeamAll > 0 Then
                    'draw the seamlines
                    dpP0.X = CbHem.X - udtsetting.SeamAll
                    dpP0.Y = CbHem.Y
                    dpP1.X = CbHem.X - udtsetting.SeamAll
                    dpP1.Y = CbHem.Y - HemAllowance

                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = CbHem.X
                    dpP0.Y = CbHem.Y - HemAllowance
                    dpP1.X = CbHem.X - udtsetting.SeamAll
                    dpP1.Y = CbHem.Y - HemAllowance

                    DrawHemlineSeam(dpP0, dpP1)
                End If

                Exit Sub

            Case Else
                AddLineBP(CbNeckPt, CbHem)
                ' Closure 2 marks a bound buttonhole with a circle at P0, which Locate finds on
                ' the neck-to-hem line using half the Cb measurement.
                If udtStyle.BClosure = 2 Then
                    ' add a bound buttonhole to the Cb seam
                    Locate(CbNeckPt, CbHem, udtMeas.Cb / 2, P0)
                    CircleMarking(P0)
                End If

                If giGarmentType = 1 Then
                    ' Fitting Top outlines the seam allowance: a line SeamAll outside center back
                    ' runs from hem to neck, and short lines join it to the neck point and the hem
                    ' point.
                    If udtStyleText.UStyle = "Fitting Top" Then
                        dpP0.X = CbHem.X - udtsetting.SeamAll
                        dpP0.Y = CbHem.Y
                        dpP1.X = CbHem.X - udtsetting.SeamAll
                        dpP1.Y = CbNeckPt.Y

                        DrawCB(dpP0, dpP1)

                        dpP0.X = CbHem.X - udtsetting.SeamAll
                        dpP0.Y = CbNeckPt.Y

                        DrawCB(dpP0, CbNeckPt)

                        dpP1.X = CbHem.X - udtsetting.SeamAll
                        dpP1.Y = CbHem.Y

                        DrawCB(CbHem, dpP1)

                    End If
                End If

                dpP0.X = -(gdBodyWidth - 0.25)
                dpP0.Y = CbNeckPt.Y - 1
                DrawCBText(dpP0)

                ' Shirts (type 1) and types 3 and 5 get no hem seam marks here. Other types get
                ' the L-shaped mark at the hem, with hem shape 2 using SeamAll as its depth.
                If udtsetting.SeamAll > 0 Then
                    Select Case giGarmentType
                        Case 1
                            'shirts
                        Case Else
                            'dress, jumpsuit, blouse
                            If udtStyle.HemShape = 2 Then HemAllowance = udtsetting.SeamAll
                            If Not (giGarmentType = 3) And Not (giGarmentType = 5) Then
                                dpP0.X = CbNeckPt.X - udtsetting.SeamAll
                                dpP0.Y = CbHem.Y
                                dpP1.X = CbHem.X - udtsetting.SeamAll
                                dpP1.Y = CbHem.Y - HemAllowance

                                DrawHemlineSeam(dpP0, dpP1)

                                dpP0.X = CbNeckPt.X
                                dpP0.Y = CbHem.Y - HemAllowance
                                dpP1.X = CbHem.X - udtsetting.SeamAll
                                dpP1.Y = CbHem.Y - HemAllowance

                                DrawHemlineSeam(dpP0, dpP1)
                            End If
                    End Select
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Overlap back: bx and sp reflect the back neck point and the shoulder point across the center
    ''' back line X = -gdBodyWidth. For example, width 10 and a neck X of -7 give a bx X of -13. The
    ''' overlap edge then runs from a small neck arc toward that mirrored shoulder, and a curve
    ''' brings it down to the hem.
    ''' </summary>
    Friend Sub DrawBackOverlapClosure(ByVal BExtension As Double, ByVal CbNeckPt As Point2d _
                                , ByVal BNeckPt As Point2d, ByVal CbHem As Point2d, ByVal HemAllowance As Double)

        Dim bx As Point2d

        'get the furtherest points down the bodice center panel
        bx.X = -(gdBodyWidth + (gdBodyWidth - Math.Abs(gdpBNeckPt.X)))
        bx.Y = gdpBNeckPt.Y

        'locate the most forward of the shoulder point
        Dim sp As Point2d
        sp.X = -(gdBodyWidth + (gdBodyWidth - Math.Abs(gdpBShldPt.X)))
        sp.Y = gdpBShldPt.Y

        'overlap back
        DrawCB(CbNeckPt, CbHem)

        ' The center back label sits halfway up the neck Y rather than 1 below it as in the other
        ' routines.
        dpP0.X = CbNeckPt.X + 0.125
        dpP0.Y = CbNeckPt.Y / 2
        DrawCBText(dpP0)

        'draw the CB seamline
        dpP1.X = CbNeckPt.X - 0.25
        dpP1.Y = CbNeckPt.Y
        LocatePtArc(bx, dpP1, CbNeckPt, 0.5, P0)
        AddArcBP(CbNeckPt, dpP1, P0)

        LocatePtArc(CbNeckPt, dpP1, bx, 0.5 + udtsetting.SeamAll, P2)

        ' P1 is taken 0.5 from the mirrored shoulder toward the mirrored neck and offset 0.5 at
        ' gdRAngle. It is then reset to lie gdFShLth from P0 along that direction, so the overlap
        ' edge matches the front shoulder length.
        Locate(sp, bx, 0.5, P1)
        LinePt(P1, sp, 0.5, gdRAngle, P1)

        'back overlap length = front finished length
        Locate(P0, P1, gdFShLth, P1)
        AddLineBP(P0, P1)

        If BExtension < (P1.x + 1) Then BExtension = P1.x - 1

        ' Both branches curve from P1 to the outer hem corner through a point 0.25 above it.
        ' Lengths 1 and 3 then draw a plain hem line. Other lengths use DrawHemline only when
        ' there is no hemline treatment and CbExtension is 0.
        Select Case udtStyle.ULength
            Case 1, 3
                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = CbHem.Y
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = CbHem.Y + 0.25

                AddArcBP(P1, dpP1, dpP0)

                'Draw the cb hem
                dpP1.X = CbHem.X - BExtension
                dpP1.Y = CbHem.Y

                AddLineBP(CbHem, dpP1)

            Case Else
                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = CbHem.Y
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = CbHem.Y + 0.25

                AddArcBP(P1, dpP1, dpP0)

                If udtStyleText.HemlineTreatment = "None" And udtsetting.CbExtension = 0 Then
                    DrawHemline(CbHem, dpP0)
                Else
                    AddLineBP(CbHem, dpP0)
                End If
        End Select

        ' Hem allowance corner around the overlap's outer edge, built the same way as for the
        ' placket.
        If udtsetting.SeamAll > 0 And Not giComponentFlag = 2 Then
            If udtStyleText.HemlineTreatment = "None" Then
                If udtStyle.HemShape = 2 Then HemAllowance = udtsetting.SeamAll
                dpP0.X = CbHem.X
                dpP0.Y = CbHem.Y - HemAllowance
                dpP1.X = -(gdBodyWidth + BExtension + udtsetting.SeamAll)
                dpP1.Y = CbHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)

                dpP0.X = -(gdBodyWidth + BExtension + udtsetting.SeamAll)
                dpP0.Y = CbHem.Y
                dpP1.X = -(gdBodyWidth + BExtension + udtsetting.SeamAll)
                dpP1.Y = CbHem.Y - HemAllowance

                DrawHemlineSeam(dpP0, dpP1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Alternate back for pieces whose neck point the caller supplies. The hem is raised by
    ''' CbExtension, and lengths 1, 3 and 4 use SeamAll as the hem allowance. Darts appear only for
    ''' seated figures with a back yoke of seam type 1, 2 or 4. Closures 0 to 4 are dispatched, and
    ''' the box pleat is drawn whatever giComponentFlag is.
    ''' </summary>
    Friend Sub DrawAlternateCenterBack(ByVal CbNeckPt As Point2d, ByVal BackFinLength As Double _
                , ByVal HemAllowance As Double, ByVal BExtension As Double _
                , ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)

        Dim CbHem As Point2d
        Dim t As Double = 0

        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength - udtsetting.CbExtension

        Select Case udtStyle.ULength
            Case 1, 3, 4
                'pleated, gored
                HemAllowance = udtsetting.SeamAll
        End Select

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        If udtStyle.BYoke Then
            Select Case udtStyle.YokeSeam
                Case 1, 2, 4
                    If udtMeas.SeatedFigure Then
                        DrawCenterBackDarts(CbNeckPt)
                    End If
            End Select
        End If

        Select Case udtStyle.BClosure
            Case 0
                'No Closure
                'CB
                DrawBackNoClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)

            Case 1, 2
                'Zipper
                'CB
                DrawBackZipperClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)

            Case 3
                'Placket
                DrawBackPlacketClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)

            Case 4
                DrawBackOverlapClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)
        End Select

        If udtStyle.CbBoxPleat Then
            DrawCenterBackBoxPleat(CbNeckPt, CbHem)
        End If

    End Sub


End Module
