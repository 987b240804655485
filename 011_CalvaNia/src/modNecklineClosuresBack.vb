''' <summary>
''' Draws the center back edge of a back pattern piece through gActiveCAD, choosing among
''' no-closure, zipper, placket and overlap variants from style codes, and adding labels, dart legs,
''' fold text and hem allowances. DrawCenterBack and DrawAlternateCenterBack work out the top and
''' hem ends of the line and set the layer and color from their arguments. They then dispatch on
''' udtStyle.BClosure to one of the DrawBack...Closure subs, most of which end with
''' FinishBackHemAllowances. All subs share module-level scratch points and read the global style,
''' measurement and setting records. Several write globals such as gdCBLength, gdpCbHem,
''' gdFinCBLength, gdBStartButton and gdpBShoulderDtPt.
''' </summary>
Module modNecklineClosuresBack

    ''' <summary>
    ''' Scratch points shared by every sub in the module; each sub sets the coordinates it needs
    ''' right before a draw call, because any call to another sub here can overwrite them.
    ''' </summary>
    Dim dpP0 As New Point2d
    Dim dpP1 As New Point2d
    Dim dpP2 As New Point2d
    Dim dpMidDart As New Point2d
    ''' <summary>
    ''' Receives the result of gActiveCAD.Last when DrawBackNoClosure fetches the handle of the line
    ''' it just drew.
    ''' </summary>
    Private bReturnVal As Boolean = False
    ''' <summary>
    ''' Module-level points used by the overlap construction, the Curved Yokes split and the zipper
    ''' snap mark; like the dp points, they are overwritten on each use.
    ''' </summary>
    Dim P1 As New Point2d
    Dim P0 As New Point2d
    Dim P2 As New Point2d
    Dim BUDartPoint As New Point2d
    Dim BLDartPoint As New Point2d
    Dim CenterTop As New Point2d
    Dim CenterBottom As New Point2d
    Dim CbWaistPt As New Point2d
    Dim DartPt As New Point2d
    Dim BNeckPt As New Point2d
    ''' <summary>
    ''' Filled by GetExtensions in DrawAlternateBackClosure; the other subs take a BExtension
    ''' parameter that shadows this field.
    ''' </summary>
    Dim FExtension As Double = 0
    Dim BExtension As Double = 0
    ''' <summary>
    ''' Passed to GetLayer in the Curved Yokes branches before the lower part of the line is drawn;
    ''' the DrawCenterBack parameters of the same name shadow these fields.
    ''' </summary>
    Dim iLayerNum As Integer = 0
    Dim LayerColor As System.Drawing.Color

    ' ****************** modNecklineClosure Sub Procedures ********************
    '   Subroutine  : DrawCenterBack
    '   Parameters  : BackFinLength - Double - Back Finished Length
    '               : BExtension - Double - Back Closure Extension
    '               : iLayerNum - Integer - Layer Number 
    '               : LayerColor - System.Drawing.Color - Layer Color 
    '   Description : Draws the Center Back
    '
    '*************************************************************************
    Friend Sub DrawCenterBack(ByVal BackFinLength As Double, ByVal BExtension As Double, ByVal iLayerNum As Integer,
                              ByVal LayerColor As Drawing.Color)
        ' CB marked on the diff sides based on the closure used
        Dim p0 As New Point2d
        Dim p1 As New Point2d
        Dim p2 As New Point2d
        Dim FExtension As Double = 0

        ' Locate the second points for lines
        gActiveCAD.SetLayer(-1, iLayerNum)
        ' The layer and color come from the arguments and are set before any line is added, so the
        ' whole center back is drawn on them unless a branch below switches to layer 100.
        gActiveCAD.SetColor(-1, LayerColor)
        ' p2 starts as the top end of the center line, filled by GetCbNeckPoint; the neckline
        ' codes below can replace it.
        Call GetCbNeckPoint(p2)

        ' Change the neckline points
        Select Case udtStyle.BNeckline
            ' Neckline 45 starts the line at x = -gdBodyWidth, y = 0 instead of at the neck point.
            Case 45
                p2.X = -gdBodyWidth
                p2.Y = 0

            ' For these neckline codes the line starts at the stored waist point gdpCbWaistPt.
            Case 7, 14, 22, 23, 24, 25, 26, 27, 28, 29, 30, 32, 35, 36, 37, 38, 39, 40, 43, 44, 46
                p2.X = gdpCbWaistPt.X
                p2.Y = gdpCbWaistPt.Y
        End Select

        ' p1 is the hem end on the center line x = -gdBodyWidth; with gdBodyWidth 8 and
        ' BackFinLength 16 it is (-8, 16).
        p1.X = -gdBodyWidth
        p1.Y = BackFinLength
        ' With neckline 45, p2 = (-8, 0) and p1 = (-8, 16), so gdCBLength is 16.
        gdCBLength = LINELENGTH(p2, p1)
        ' gdCBLength is being used to display Amount to cut off garment (Shortening feature).
        ' This is not needed for single face pattern, because the garment is being cut to the
        ' finished length of the pattern.  Shortening feature is not available for single face.
        gdpCbHem.X = p1.X
        gdpCbHem.Y = p1.Y

        ' Train style 1 draws one plain line: to the hem for garment type 3, otherwise only to y =
        ' 0 on the same x.
        If udtStyle.TrainStyle = 1 Then
            If giGarmentType = 3 Then
                Call AddLineBP(p2, p1)
            Else
                dpP1.X = p1.X
                dpP1.Y = 0
                Call AddLineBP(p2, dpP1)
            End If
        Else
            ' CbBackStyle 2 draws its own bent line and allowances here and never reaches the
            ' closure dispatch or the box pleat below.
            If udtStyle.CbBackStyle = 2 Then
                Select Case udtStyle.BDarts
                    ' Four back darts: one line goes from gdpCbNeck to the right dart point and
                    ' another from a computed side point to the left dart point, and both dart
                    ' legs meet at a recomputed tip.
                    Case 4
                        Call AddLineBP(gdpCbNeck, gdpRightBackDt)
                        dpP0.X = p2.X
                        ' Example: gdpBShldPt.Y 15, Cb 16 and Armdrop 1 give 15 - (15 - 8) * 0.55
                        ' - 1 = 10.15.
                        dpP0.Y = gdpBShldPt.Y - ((gdpBShldPt.Y - udtMeas.Cb / 2) * 0.55) - udtSetting.Armdrop
                        Call AddLineBP(dpP0, gdpLeftBackDt)

                        ' gdpBShoulderDtPt is both an input and the output of Locate, so the tip
                        ' is recomputed from its previous value before both legs are drawn to it.
                        Call LocateMid(gdpRightBackDt, gdpLeftBackDt, p0)
                        Call Locate(p0, gdpBShoulderDtPt, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)
                        Call DrawDartLeg(gdpRightBackDt, gdpBShoulderDtPt)
                        Call DrawDartLeg(gdpLeftBackDt, gdpBShoulderDtPt)

                        ' dpP0 is set again to the same point because it is a shared field.
                        dpP0.X = p2.X
                        dpP0.Y = gdpBShldPt.Y - ((gdpBShldPt.Y - udtMeas.Cb / 2) * 0.55) - udtSetting.Armdrop
                        ' The meeting point lies half an inch inside the center line at y = 0;
                        ' with gdBodyWidth 8 it is (-7.5, 0), and lines from dpP0 and from p2 both
                        ' end there.
                        dpP1.X = -(gdBodyWidth - HALF_INCH)
                        dpP1.Y = 0
                        Call AddLineBP(dpP0, dpP1)

                        Call AddLineBP(p2, dpP1)

                    ' Other dart counts bend the line at the half-inch inset point at y = 0,
                    ' drawing top to inset point and inset point to hem.
                    Case Else
                        dpP1.X = -(gdBodyWidth - HALF_INCH)
                        dpP1.Y = 0
                        Call AddLineBP(p2, dpP1)
                        Call AddLineBP(p1, dpP1)

                        ' The CB label sits an eighth of an inch off the top point in X and one
                        ' inch lower in Y.
                        dpP0.X = p2.X + INCH_EIGHT
                        dpP0.Y = p2.Y - ONE_INCH
                        Call DrawCBText(dpP0)
                End Select
                ' After the allowances, the active layer becomes 100 with colUFront, so anything
                ' drawn after this sub returns lands there rather than on iLayerNum.
                If udtSetting.SeamAll > 0 Then
                    Call FinishBackHemAllowances(p2, p1, BExtension)
                    gActiveCAD.SetLayer(-1, 100) 'marking layer
                    gActiveCAD.SetColor(-1, colUFront)
                End If
            Else
                ' Seated-figure darts are drawn from the top point before any closure lines.
                If udtMeas.SeatedFigure Then Call DrawCenterBackDarts(p2)
                ' Collar style 52 hands the whole edge to DrawBackClosureByStyle and returns,
                ' skipping the closure dispatch and the box pleat.
                Select Case udtStyle.CollarStyle
                    Case 52
                        Call DrawBackClosureByStyle(BExtension, p2, BNeckPt, p1)
                        Exit Sub
                    Case Else
                End Select
                ' These style names end drawing here; the two Sari styles draw only a vertical
                ' segment from p2 down to the Y of the back dart point.
                Select Case udtStyleText.UStyle
                    Case "Asymmetry 1", "Diamond Chemise"
                        Exit Sub
                    Case "Sari Blouse Overlapped", "Sari Blouse Pinafore"
                        ' GetBackDartPoint fills dpP0 and dpP1; X is then forced to p2.X so the
                        ' segment stays on the center line.
                        Call GetBackDartPoint(dpP0, dpP1)
                        dpP0.X = p2.X
                        Call DrawCB(p2, dpP0)
                        Exit Sub
                    Case Else
                End Select
                ' Closure codes not listed here draw no center line at all.
                Select Case udtStyle.BClosure
                    Case 0 ' No Center Back Closure
                        ' With no closure, these necklines still use the zipper drawing, which
                        ' adjusts the top point for necklines 7 and 14.
                        Select Case udtStyle.BNeckline
                            Case 7, 8, 14, 18, 25, 26, 27, 29, 30, 32, 35, 36, 40, 45, 46 'Center Back Collar, Coat Collar, Shawl Collar
                                Call DrawBackZipperClosure(BExtension, p2, BNeckPt, p1)
                            Case Else
                                Call DrawBackNoClosure(BExtension, p2, BNeckPt, p1)
                        End Select
                    Case 1, 2, 5, 16, 20 ' Zipper Closure
                        Call DrawBackZipperClosure(BExtension, p2, BNeckPt, p1)
                    Case 3 ' Placket Closure 
                        Call DrawBackPlacketClosure(BExtension, p2, BNeckPt, p1)
                    Case 4 ' Overlap Closure 
                        Call DrawBackOverlapClosure(BExtension, p2, BNeckPt, p1)
                End Select

                'Draws box pleat at center back for all ULengths except Hip-Hugger Length
                If udtStyle.CbBoxPleat And giComponentFlag <> 2 Then Call DrawCenterBackBoxPleat(p2, p1)
            End If
        End If 'Train

    End Sub

    ''' <summary>
    ''' For collar style 52 this draws the line plus short segments of length SeamAll past each end:
    ''' SeamAll 0.5 and a neck point at Y 16 give a top segment to Y 16.5. Otherwise it adds only
    ''' the hem allowances, and none when SeamAll is 0, HemShape is 2 or the style is one of the two
    ''' named ones.
    ''' </summary>
    Friend Sub DrawBackClosureByStyle(ByVal BExtension As Double, ByVal CbNeckPt As Point2d, ByVal BNeckPt As Point2d,
                                      ByVal CbHem As Point2d)

        Select Case udtStyle.CollarStyle
            Case 52 ' Center Back Closure
                Call DrawCB(CbNeckPt, CbHem)

                ' Seam Allowance at Top of Center Back  
                If udtSetting.SeamAll > 0 Then
                    dpP1.X = CbNeckPt.X
                    dpP1.Y = CbNeckPt.Y + udtSetting.SeamAll
                    Call DrawHemlineSeam(CbNeckPt, dpP1)

                    ' Seam Allowance at bottom of Center Back
                    dpP1.X = CbHem.X
                    dpP1.Y = CbHem.Y - udtSetting.SeamAll
                    Call DrawHemlineSeam(CbHem, dpP1)
                End If
                Exit Sub
            Case Else
        End Select

        If udtSetting.SeamAll > 0 And Not (udtStyle.HemShape = 2) Then  'Open Bottom Hem Lines
            Select Case udtStyleText.UStyle
                Case "Stepped Inset Panel", "Belissima Cape"
                Case Else
                    Call FinishBackHemAllowances(CbNeckPt, CbHem, BExtension)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Draws the center edge between two given points by BClosure code, with optional vertical seam
    ''' marks at each end for the zipper case.
    ''' </summary>
    Friend Sub DrawAlternateBackClosure(ByVal CbTopPt As Point2d, ByVal CbBotPt As Point2d, ByVal dHemAll As Double,
                                        ByVal TopVertSeam As Boolean, ByVal BotVertSeam As Boolean)

        ' The BExtension used below is the module field as passed to GetExtensions, not a
        ' parameter.
        Call GetExtensions(FExtension, BExtension)

        Select Case udtStyle.BClosure
            Case 1
                Call AddLineBP(CbTopPt, CbBotPt)
            ' The placket is a rectangle: the CB line, a parallel line BExtension further in -X
            ' (CbTopPt.X -8 with BExtension 1 gives -9), and top and bottom connectors; Zig Zag
            ' Yoke leaves out the top connector.
            Case 3  ' Placket Closure
                Call DrawCB(CbTopPt, CbBotPt)
                dpP0.X = CbTopPt.X - BExtension
                dpP0.Y = CbTopPt.Y
                dpP1.X = dpP0.X
                dpP1.Y = CbBotPt.Y
                Call AddLineBP(dpP0, dpP1)

                dpP1.X = CbTopPt.X - BExtension
                dpP1.Y = CbTopPt.Y

                Select Case udtStyleText.LStyle
                    Case "Zig Zag Yoke"
                    Case Else
                        Call AddLineBP(CbTopPt, dpP1)
                End Select
                dpP1.X = CbTopPt.X - BExtension
                dpP1.Y = CbBotPt.Y
                Call AddLineBP(CbBotPt, dpP1)

            ' Any closure code other than 1 and 3 lands here, so unknown codes are drawn as a
            ' zipper.
            Case Else   ' Zipper Closure
                Call DrawCB(CbTopPt, CbBotPt)
                If udtSetting.SeamAll > 0 And TopVertSeam = True Then Call DrawVerticalCenterSeams(CbTopPt, udtSetting.SeamAll, True, 1)
                If udtSetting.SeamAll > 0 And BotVertSeam = True Then Call DrawVerticalCenterSeams(CbBotPt, udtSetting.SeamAll, False, 1)
        End Select

    End Sub

    ''' <summary>
    ''' Draws the center back when there is no closure; several early returns pick a simpler form by
    ''' component flag, garment type, dart count or neckline before the full form with labels, fold
    ''' text and allowances.
    ''' </summary>
    Friend Sub DrawBackNoClosure(ByVal BExtension As Double, ByVal CbNeckPt As Point2d, ByVal BNeckPt As Point2d,
                                 ByVal CbHem As Point2d)
        Dim bFlag = True

        ' Component flag 2 always returns here; flag 4 returns only when drawing full screen,
        ' printing or saving, and otherwise falls through to the general path.
        Select Case giComponentFlag
            Case 2 ' Bodice/Top with Jacket
                Select Case udtStyle.BNeckline
                    Case 7, 14, 18, 27, 29, 30, 32, 35, 36, 40  'Center Back Collar, Coat Collar, Shawl Collar 
                        Call AddLineBP(CbHem, CbNeckPt)
                    Case Else
                        ' The CB line is drawn from points moved by SeamAll: a hem at Y 2 and
                        ' SeamAll 0.5 give 1.5, and a neck at Y 16 gives 16.5.
                        dpP0.X = CbHem.X
                        dpP0.Y = CbHem.Y - udtSetting.SeamAll
                        dpP1.X = CbNeckPt.X
                        dpP1.Y = CbNeckPt.Y + udtSetting.SeamAll
                        Call DrawCB(dpP0, dpP1)
                End Select

                dpP0.X = CbNeckPt.X + INCH_EIGHT
                dpP0.Y = CbNeckPt.Y - ONE_INCH
                Call DrawCBText(dpP0)
                Exit Sub

            Case 4 ' Dance Warmup Pant
                If gbFullScreenFlag Or gbPrintStyle Or gbSaveStyle Then
                    Select Case udtStyle.BNeckline
                        Case 7, 14, 18, 27, 29, 30, 32, 35, 36, 40  'Center Back Collar, Coat Collar, Shawl Collar
                            Call AddLineBP(CbHem, CbNeckPt)
                        Case Else
                            dpP0.X = CbHem.X
                            dpP0.Y = CbHem.Y - udtSetting.SeamAll
                            dpP1.X = CbNeckPt.X
                            dpP1.Y = CbNeckPt.Y + udtSetting.SeamAll
                            Call DrawCB(dpP0, dpP1)
                    End Select

                    dpP0.X = CbNeckPt.X + INCH_EIGHT
                    dpP0.Y = CbNeckPt.Y - ONE_INCH
                    Call DrawCBText(dpP0)
                    Exit Sub
                End If ' end for the full screen flag
            Case Else
        End Select

        ' Garment type 5 gets only a plain line, with no label or allowances.
        If giGarmentType = 5 Then
            Call AddLineBP(CbNeckPt, CbHem)
            Exit Sub
        End If

        ' Same four-dart construction as in DrawCenterBack, except the left dart line starts at
        ' CbHem; allowances are skipped for garment type 1.
        If udtStyle.BDarts = 4 Then  ' 4 Darts Across Back
            Call AddLineBP(gdpCbNeck, gdpRightBackDt)
            Call AddLineBP(CbHem, gdpLeftBackDt)

            Call LocateMid(gdpRightBackDt, gdpLeftBackDt, dpMidDart)
            Call Locate(dpMidDart, gdpBShoulderDtPt, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)
            Call DrawDartLeg(gdpRightBackDt, gdpBShoulderDtPt)
            Call DrawDartLeg(gdpLeftBackDt, gdpBShoulderDtPt)

            If giComponentFlag <> 2 Then Call TrueBackShoulderDart()
            If udtSetting.SeamAll > 0 And giGarmentType <> 1 Then Call FinishBackHemAllowances(CbNeckPt, CbHem, BExtension)
            Exit Sub
        End If

        Select Case udtStyle.BNeckline
            ' The top point is adjusted before drawing. Cb 16, BNeckDepth 2 and hem Y 15 give 14 <
            ' 15, so the neck Y becomes 16; with hem Y 10 the first test fails, and depth 2 < 3
            ' sets the neck Y to 13.
            Case 7, 14, 18, 22, 23, 24, 25, 26, 27, 29, 30, 32, 35, 36, 44, 46 'Scoop V-Neck,Queen Ann, Portrait, Square Neckline, Straight Across,Rounded Corners, Peter Pan Collar
                ' Center Back Collar, Coat Collar, Round/Sharp Corners, Shawl Collar
                If udtMeas.Cb - udtSetting.BNeckDepth < CbHem.Y Then    'Prevents "crossing lines" 
                    CbNeckPt.Y = CbHem.Y + ONE_INCH
                ElseIf udtSetting.BNeckDepth < 3 Then ' They entered a number less than 3 and they want zip
                    CbNeckPt.Y = udtMeas.Cb - 3
                End If

                Call AddLineBP(CbNeckPt, CbHem)
                If udtSetting.SeamAll > 0 Then Call FinishBackHemAllowances(CbNeckPt, CbHem, BExtension)

                Exit Sub
            Case 40  ' == norfolk
                'hem takes place of back darts
                Call AddLineBP(CbNeckPt, CbHem)
                Exit Sub
            Case Else
        End Select

        ' Without a kick pleat, lining closures 11 and 12 draw just the line and return, skipping
        ' labels and allowances.
        If Not udtStyle.BKickPleat Then
            Select Case udtStyle.UClosure
                Case 11, 12
                    If giGarmentType = 3 Then
                        Call AddLineBP(CbNeckPt, CbHem)
                    Else
                        Call DrawCB(CbNeckPt, CbHem)
                    End If
                    Exit Sub

                Case Else
            End Select

            Select Case udtStyleText.UStyle
                Case "Curved Yokes"
                    ' Curved Yokes splits the edge at Y = -2: the upper part is drawn by DrawCB
                    ' and the lower part by DrawCF after GetLayer.
                    P1.X = CbNeckPt.X
                    P1.Y = -2
                    Call DrawCB(CbNeckPt, P1)

                    Call GetLayer(iLayerNum, LayerColor, 4)
                    Call DrawCF(P1, CbHem)
                Case Else
                    Call DrawCB(CbNeckPt, CbHem)

                    ' Without a box pleat, the line just drawn is fetched by handle and given
                    ' mirror-line data.
                    If udtStyle.CbBoxPleat = False Then
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        Call SetMirrorLineXData(glEHandle0)
                    End If
            End Select

        Else ' Kick Pleat - dnt want cb drawn 
            ' A kick pleat gets a plain line instead of a CB line, and the sub returns after the
            ' label.
            If bFlag = True Then
                Call AddLineBP(CbNeckPt, CbHem)
            End If
        End If ' udtStyle.BKickPleat

        ' For these necklines the label sits only POINT_ONE below the neck point instead of one
        ' inch.
        Select Case udtStyle.BNeckline
            Case 22, 23, 24, 25, 27, 29, 32, 34, 35, 36, 37, 38, 46 'Square Neckline, Straight Across, Rounded Corners
                ' Black Tulip, Plateau, Peter Pan Collar
                dpP0.X = -(gdBodyWidth - INCH_EIGHT)
                dpP0.Y = CbNeckPt.Y - POINT_ONE
                Call DrawCBText(dpP0)
            Case Else
                dpP0.X = -(gdBodyWidth - INCH_EIGHT)
                dpP0.Y = CbNeckPt.Y - ONE_INCH
                Call DrawCBText(dpP0)
        End Select

        If udtStyle.BKickPleat Then Exit Sub    '  we dnt need the below labels and lines 
        ' Lining closures reach here only when a kick pleat is absent; they get fold text a
        ' quarter inch inside the line and one inch from the hem, but no allowances.
        Select Case udtStyle.UClosure
            Case 11, 12 ' Lining
                If giGarmentType = 3 Then Exit Sub
                dpP0.X = -(gdBodyWidth - QUARTER_INCH)
                dpP0.Y = CbHem.Y + ONE_INCH
                Call DrawPlaceOnFoldText(dpP0, gdRAngle)
                Exit Sub

            Case Else
        End Select

        ' A box pleat ends drawing before the fold text, the allowances and the pleat-at-neck
        ' point.
        If udtStyle.CbBoxPleat Then Exit Sub

        'Draws cb folding text
        dpP0.X = -(gdBodyWidth - QUARTER_INCH)
        dpP0.Y = CbHem.Y + ONE_INCH
        Call DrawPlaceOnFoldText(dpP0, gdRAngle)

        If udtSetting.SeamAll > 0 Then Call FinishBackHemAllowances(CbNeckPt, CbHem, BExtension)

        ' adding for the box pleat
        gdpCbPleatAtNeck.X = -(gdBodyWidth + (udtSetting.PleatWidth / 2))
        gdpCbPleatAtNeck.Y = CbNeckPt.Y

    End Sub

    ''' <summary>
    ''' Draws the placket: the CB line, a parallel extension line BExtension away, and top and hem
    ''' connectors, then records the finished length and the button start.
    ''' </summary>
    Friend Sub DrawBackPlacketClosure(ByVal BExtension As Double, ByVal CbNeckPt As Point2d, ByVal BNeckPt As Point2d,
                                      ByVal CbHem As Point2d)
        ' Body side 1 flips the sign so the extension goes the other way: CbNeckPt.X -8 with
        ' BExtension 1 puts the line at -7 instead of -9; the flipped value also goes to
        ' FinishBackHemAllowances.
        If giBBodySide = 1 Then
            BExtension = -BExtension
        End If

        Call DrawCB(CbNeckPt, CbHem)
        ' The finished CB length and the neck Y are saved as globals for later use.
        gdFinCBLength = LINELENGTH(CbNeckPt, CbHem) 'save length of center back 
        gdBStartButton = CbNeckPt.Y

        dpP0.X = CbNeckPt.X - BExtension
        dpP0.Y = CbNeckPt.Y
        dpP1.X = dpP0.X
        dpP1.Y = CbHem.Y
        Call AddLineBP(dpP0, dpP1)

        dpP1.X = CbNeckPt.X - BExtension
        dpP1.Y = CbNeckPt.Y
        Call AddLineBP(CbNeckPt, dpP1)
        dpP1.X = CbNeckPt.X - BExtension
        dpP1.Y = CbHem.Y

        ' The hem connector is a plain line for a hemline treatment, component flag 2 or garment
        ' types 3, 5 and 14; otherwise it is drawn with DrawHemline, and Zig Zag Yoke draws none.
        If udtStyle.HemlineTreatment > 0 Or giComponentFlag = 2 Then ' Bodice/Top with Jacket
            Call AddLineBP(CbHem, dpP1)
        Else
            Select Case giGarmentType
                Case 3, 5, 14
                    Call AddLineBP(CbHem, dpP1)
                Case Else
                    Select Case udtStyleText.LStyle
                        Case "Zig Zag Yoke"
                        Case Else
                            Call DrawHemline(CbHem, dpP1)
                    End Select
            End Select
        End If

        Select Case udtStyle.BNeckline
            Case 22, 23, 24, 25, 27, 29, 32, 34, 35, 36, 37, 38, 46 'Square Neckline, Straight Across, Rounded Corners
                ' Black Tulip, Plateau, Peter Pan Collar
                dpP0.X = -(gdBodyWidth - INCH_EIGHT)
                dpP0.Y = CbNeckPt.Y - POINT_ONE
                Call DrawCBText(dpP0)
            Case Else
                dpP0.X = -(gdBodyWidth - INCH_EIGHT)
                dpP0.Y = CbNeckPt.Y - ONE_INCH
                Call DrawCBText(dpP0)
        End Select

        ' Component flag 2 skips the allowances here.
        If udtSetting.SeamAll > 0 And giComponentFlag <> 2 Then Call FinishBackHemAllowances(CbNeckPt, CbHem, BExtension)

    End Sub

    ''' <summary>
    ''' Draws a zipper edge: plain line for component flag 2, the four-dart form, or a line with
    ''' label, plus an optional snap mark and allowances.
    ''' </summary>
    Friend Sub DrawBackZipperClosure(ByVal BExtension As Double, ByVal CbNeckPt As Point2d, ByVal BNeckPt As Point2d,
                                     ByVal CbHem As Point2d)

        ' Bodice/Top with Jacket
        ' This part removed because the lining isn't supposed to have an overlap
        If giComponentFlag = 2 Then
            Call AddLineBP(CbNeckPt, CbHem)
            Exit Sub
        End If

        ' The four-dart branch matches the one in DrawBackNoClosure and returns after the
        ' allowances.
        Select Case udtStyle.BDarts
            Case 4
                ' 4 Darts Across Back 
                Call AddLineBP(gdpCbNeck, gdpRightBackDt)
                Call AddLineBP(CbHem, gdpLeftBackDt)

                Call LocateMid(gdpRightBackDt, gdpLeftBackDt, dpMidDart)
                Call Locate(dpMidDart, gdpBShoulderDtPt, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)
                Call DrawDartLeg(gdpRightBackDt, gdpBShoulderDtPt)
                Call DrawDartLeg(gdpLeftBackDt, gdpBShoulderDtPt)

                If giComponentFlag <> 2 Then Call TrueBackShoulderDart()
                If udtSetting.SeamAll > 0 Then Call FinishBackHemAllowances(CbNeckPt, CbHem, BExtension)
                Exit Sub
            Case Else
        End Select

        Select Case udtStyle.BNeckline
            ' Necklines 7 and 14 get the same top-point adjustment as in DrawBackNoClosure, then
            ' only a line and allowances.
            Case 7, 14 ' Center Back Collar, Coat Collar
                'Prevents "crossing lines"
                If udtMeas.Cb - udtSetting.BNeckDepth < CbHem.Y Then
                    CbNeckPt.Y = CbHem.Y + ONE_INCH
                ElseIf udtSetting.BNeckDepth < 3 Then
                    ' They entered a number less than 3 and they want zip
                    CbNeckPt.Y = udtMeas.Cb - 3
                End If
                Call AddLineBP(CbNeckPt, CbHem)
                If udtSetting.SeamAll > 0 Then Call FinishBackHemAllowances(CbNeckPt, CbHem, BExtension)
                Exit Sub
            Case Else
        End Select

        ' Curved Yokes splits at Y = -2 and calls GetLayer between the two plain lines.
        Select Case udtStyleText.UStyle
            Case "Curved Yokes"
                P1.X = CbNeckPt.X
                P1.Y = -2
                Call AddLineBP(CbNeckPt, P1)

                Call GetLayer(iLayerNum, LayerColor, 4)
                Call AddLineBP(P1, CbHem)
            Case Else
                ' standard pattern 
                Call AddLineBP(CbNeckPt, CbHem)
        End Select

        ' Closure 2 adds a circle marking at the point Locate returns for distance Cb / 2 from
        ' CbNeckPt toward CbHem; Cb 16 gives 8.
        If udtStyle.BClosure = 2 Then
            ' brass snap mark 
            Call Locate(CbNeckPt, CbHem, udtMeas.Cb / 2, P0)
            Call CircleMarking(P0)
        End If

        ' The label sits a quarter inch in from the line; neckline 8 is in this list here but not
        ' in the other subs.
        Select Case udtStyle.BNeckline
            Case 8, 22, 23, 24, 25, 27, 29, 32, 34, 35, 36, 37, 38, 46  'Square Collar, Square Neckline, Straight Across, Rounded Corners
                ' Black Tulip, Plateau, Peter Pan Collar
                dpP0.X = -(gdBodyWidth - QUARTER_INCH)
                dpP0.Y = CbNeckPt.Y - POINT_ONE
                Call DrawCBText(dpP0)
            Case Else
                dpP0.X = -(gdBodyWidth - QUARTER_INCH)
                dpP0.Y = CbNeckPt.Y - ONE_INCH
                Call DrawCBText(dpP0)
        End Select

        If udtSetting.SeamAll > 0 Then Call FinishBackHemAllowances(CbNeckPt, CbHem, BExtension)
    End Sub

    ''' <summary>
    ''' Builds an overlap: the CB line and label, a small arc at the neck, a line of length gdFShLth
    ''' from the arc, and an arc down to the hem at the extension's X.
    ''' </summary>
    Friend Sub DrawBackOverlapClosure(ByVal BExtension As Double, ByVal CbNeckPt As Point2d, ByVal BNeckPt As Point2d,
                                      ByVal CbHem As Point2d)
        Dim FNeckPt As New Point2d
        Dim FShldPt As New Point2d

        ' The front neck and shoulder points mirror the back ones across x = -gdBodyWidth: width 8
        ' and gdpBNeckPt.X -5 give -(8 + 3) = -11.
        FNeckPt.X = -(gdBodyWidth + (gdBodyWidth - Math.Abs(gdpBNeckPt.X)))
        FNeckPt.Y = gdpBNeckPt.Y
        FShldPt.X = -(gdBodyWidth + (gdBodyWidth - Math.Abs(gdpBShldPt.X)))
        FShldPt.Y = gdpBShldPt.Y

        Call DrawCB(CbNeckPt, CbHem)

        ' The label Y is half the neck point's Y.
        dpP0.X = CbNeckPt.X + INCH_EIGHT
        dpP0.Y = CbNeckPt.Y / 2
        Call DrawCBText(dpP0)

        ' The neck arc runs from CbNeckPt to a point a quarter inch further in -X, through P0
        ' found by LocatePtArc with a half inch.
        dpP1.X = CbNeckPt.X - QUARTER_INCH
        dpP1.Y = CbNeckPt.Y
        Call LocatePtArc(FNeckPt, dpP1, CbNeckPt, HALF_INCH, P0)
        Call AddArcBP(CbNeckPt, dpP1, P0)
        Call LocatePtArc(CbNeckPt, dpP1, FNeckPt, HALF_INCH + udtSetting.SeamAll, P2)
        ' P1 is found from the front shoulder and neck points, turned by gdRAngle with LinePt,
        ' then placed gdFShLth from P0 along the P0 to P1 direction.
        Call Locate(FShldPt, FNeckPt, HALF_INCH, P1)
        Call LinePt(P1, FShldPt, HALF_INCH, gdRAngle, P1)

        Call Locate(P0, P1, gdFShLth, P1)
        Call AddLineBP(P0, P1)
        ' BExtension is compared with P1.X: if P1.X is 0.5 and BExtension is 1, then 1 < 1.5 and
        ' BExtension becomes -0.5.
        If BExtension < P1.X + 1 Then BExtension = P1.X - 1

        ' Lengths 1 and 3 always draw a plain hem line to CbHem.X - BExtension; others use
        ' DrawHemline only when the treatment text is None and CbExtension is 0.
        Select Case udtStyle.ULength
            Case 1, 3
                ' Copy Hem lines to extension 
                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = CbHem.Y
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = CbHem.Y + QUARTER_INCH
                Call AddArcBP(P1, dpP1, dpP0)
                dpP1.X = CbHem.X - BExtension
                dpP1.Y = CbHem.Y
                Call AddLineBP(CbHem, dpP1)
            Case Else
                ' Copy Hem lines to extension 
                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = CbHem.Y
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = CbHem.Y + QUARTER_INCH
                Call AddArcBP(P1, dpP1, dpP0)
                If udtStyleText.HemlineTreatment = "None" And udtSetting.CbExtension = 0 Then
                    Call DrawHemline(CbHem, dpP0)
                Else
                    Call AddLineBP(CbHem, dpP0)
                End If
        End Select

        If udtSetting.SeamAll > 0 And giComponentFlag <> 2 Then Call FinishBackHemAllowances(CbNeckPt, CbHem, BExtension)

    End Sub

    ''' <summary>
    ''' Works like DrawCenterBack but takes the top point from the caller, never changes it by
    ''' neckline, and always sends closure 0 to DrawBackNoClosure.
    ''' </summary>
    Friend Sub DrawAlternateCenterBack(ByVal CbNeckPt As Point2d, ByVal BackFinLength As Double,
                                       ByVal BExtension As Double, ByVal iLayerNum As Integer,
                                       ByVal LayerColor As Drawing.Color)
        Dim p2 As New Point2d
        Dim FExtension As Double = 0

        ' The hem end is raised by CbExtension: BackFinLength 16 and CbExtension 2 give Y 14.
        p2.X = -gdBodyWidth
        p2.Y = (BackFinLength - udtSetting.CbExtension)
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' Train style 1 draws one line, to BackFinLength for garment type 3 and otherwise to y =
        ' 0, then leaves layer 100 with colUFront active.
        If udtStyle.TrainStyle = 1 Then
            If giGarmentType = 3 Then
                dpP1.X = -gdBodyWidth
                dpP1.Y = BackFinLength
            Else
                dpP1.X = -gdBodyWidth
                dpP1.Y = 0
            End If
            Call AddLineBP(CbNeckPt, dpP1)

            gActiveCAD.SetLayer(-1, 100) 'marking layer
            gActiveCAD.SetColor(-1, colUFront)

        Else
            ' Seated-figure darts are drawn only for back yokes with seam types 1, 2 or 4.
            If udtStyle.BYoke Then
                Select Case udtStyle.YokeSeam
                    Case 1, 2, 4
                        If udtMeas.SeatedFigure Then Call DrawCenterBackDarts(CbNeckPt)
                End Select
            End If

            ' Unlisted closure codes draw nothing, and the box pleat below is not gated by
            ' component flag as it is in DrawCenterBack.
            Select Case udtStyle.BClosure
                Case 0 ' No Center Back Closure
                    Call DrawBackNoClosure(BExtension, CbNeckPt, BNeckPt, p2)
                Case 1, 2, 5, 16, 20 ' Zipper Closure
                    Call DrawBackZipperClosure(BExtension, CbNeckPt, BNeckPt, p2)
                Case 3 ' Placket Closure 
                    Call DrawBackPlacketClosure(BExtension, CbNeckPt, BNeckPt, p2)
                Case 4 ' Overlap Closure 
                    Call DrawBackOverlapClosure(BExtension, CbNeckPt, BNeckPt, p2)
            End Select

            ' Draws box pleat at center back for all ULengths except Hip-Hugger Length
            If udtStyle.CbBoxPleat Then Call DrawCenterBackBoxPleat(CbNeckPt, p2)
        End If
    End Sub
End Module
