' Draws the center-back edge of the back pattern piece in the active CAD drawing. DrawCenterBack
' and DrawAlternateCenterBack set the layer and colour and place the hem point on the center line
' at X = -gdBodyWidth. They handle cut-on trains and yoke-panel trains themselves. Otherwise they
' hand off, by the udtStyle.BClosure code, to one of four closure routines: none, zipper, placket
' or overlap. Those routines draw the center line, any extension, the labels and the
' seam-allowance corner below the hem. All routines share the module's scratch points and read the
' global style, setting and measurement records.
Option Explicit On

Imports System.Math

Imports Microsoft.VisualBasic

Module modNecklineClosuresBack

    ''' <summary>
    ''' Scratch points shared by the routines here; each routine assigns the coordinates it needs
    ''' just before a drawing call, so values left from an earlier call must not be relied on.
    ''' </summary>
    Dim dpP0, dpP1, dpP2, dpMidDart As Point2d
    ''' <summary>
    ''' Receives the result of gActiveCAD.Last when DrawBackNoClosure fetches the handle of the fold
    ''' line.
    ''' </summary>
    Dim bReturnVal As Boolean = False
    Dim LegLength As Double = 0
    Dim dAngle As Double = 0
    ''' <summary>
    ''' P0, P1 and P2 receive points computed by Locate, LocatePtArc and LinePt in the zipper and
    ''' overlap routines; BNeckPt is passed unchanged to each closure routine.
    ''' </summary>
    Dim P1, P0, P2, BUDartPoint, BLDartPoint, CenterTop, CenterBottom, DartPt, BNeckPt As Point2d


    '
    '   Back Center
    '
    Friend Sub DrawCenterBack(ByVal BackFinLength As Double, ByVal HemAllowance As Double, _
        ByVal BExtension As Double, ByVal iLayerNum As Integer, LayerColor As drawing.Color)

        '   Last revised: 1/12/13
        Dim CbHem, CbNeckPt As Point2d
        Dim BWidthAdjustment As Double = 0

        ' Everything drawn below goes to the caller's layer and colour until a branch switches to
        ' layer 100.
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' GetCbNeckPoint fills CbNeckPt, the top of the center-back line.
        Call GetCbNeckPoint(CbNeckPt)

        ' The hem point sits on the center-back line at the finished back length.
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength

        '   Test for tailored shirt
        If (udtStyle.HemShape = 11) Then
            ' HemShape 11 replaces the caller's hem allowance with the hem width setting;
            ' HemAllowance is ByVal, so only this call sees the change.
            HemAllowance = udtSetting.HemWidth
        End If

        '   Straight Cut train
        If (udtStyleText.TrainStyle = "Cut On") Then
            ' With a cut-on train, pants end the center line at the hem, while other garments run
            ' it down to Y = 0 so the train is part of the back.
            If (giGarmentType = 3) Then     'pants
                AddLineBP(CbNeckPt, CbHem)
            Else                            ' all other
                dpP1.X = CbHem.X
                dpP1.Y = 0
                AddLineBP(CbNeckPt, dpP1)
            End If
        Else    ' not a cut on train
            If (udtStyle.CbBackStyle = 2) Then     'Yoke Panels for Train

                ' For a yoke-panel train the center line bends at Y = 0, 0.5 in from the center
                ' line, and is joined to that point from both the neck and the hem.
                dpP1.X = -(gdBodyWidth - 0.5)
                dpP1.Y = 0
                AddLineBP(CbNeckPt, dpP1)
                AddLineBP(CbHem, dpP1)
                dpP0.X = CbNeckPt.X + 0.125
                dpP0.Y = CbNeckPt.Y - 1
                DrawCBText(dpP0)
                ' Seam corner below the hem: a vertical line one SeamAll outside the center line
                ' runs HemAllowance down from the hem, and a horizontal line closes it. For
                ' example, body width 10, SeamAll 0.625, allowance 1.5 and hem Y 30 give a
                ' vertical from (-10.625, 30) to (-10.625, 28.5) and a horizontal from (-10, 28.5)
                ' to (-10.625, 28.5).
                If (udtSetting.SeamAll > 0) Then
                    dpP0.X = CbHem.X - udtSetting.SeamAll
                    dpP0.Y = CbHem.Y
                    dpP1.X = CbHem.X - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = CbHem.X
                    dpP0.Y = CbHem.Y - HemAllowance
                    dpP1.X = CbHem.X - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)
                    ' Only this branch leaves the CAD on layer 100 with colUFront once it returns.
                    gActiveCAD.SetLayer(-1, 100)
                    gActiveCAD.SetColor(-1, colUFront)
                End If

            Else

                ' Seated figures get center-back darts from the neck point before the closure is
                ' drawn.
                If udtMeas.SeatedFigure = True Then DrawCenterBackDarts(CbNeckPt)

                ' determines which closure is on the center of back panel
                Select Case udtStyle.BClosure
                    ' BClosure picks the closure routine: 0 is none, 1 or 2 is zipper, 3 is
                    ' placket and 4 is overlap. Any other value draws no center line at all.
                    Case 0
                        Call DrawBackNoClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)
                    Case 1, 2
                        Call DrawBackZipperClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)
                    Case 3
                        Call DrawBackPlacketClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)
                    Case 4
                        Call DrawBackOverlapClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)
                    Case Else

                End Select

                ' The box pleat is skipped when giComponentFlag is 2.
                If (udtStyle.CbBoxPleat) And (Not giComponentFlag = 2) Then
                    Call DrawCenterBackBoxPleat(CbNeckPt, CbHem, HemAllowance)
                End If
            End If
        End If

    End Sub


    '
    '   Center Back without a closure
    '
    Friend Sub DrawBackNoClosure(ByVal BExtension As Double, ByVal CbNeckPt As Point2d, _
                                 ByVal BNeckPt As Point2d, ByVal CbHem As Point2d, _
                                 ByVal HemAllowance As Double)

        ' YES_CURVE is only a name for True, used as the second Case value when testing
        ' BKickPleat.
        Dim YES_CURVE As Boolean = True
        ' Offset of the CB label in from the center line.
        Dim BWidthAdjustment As Double = 0.125

        ' When giComponentFlag is 2, the center line is drawn extended by one SeamAll past both
        ' the hem and the neck, then labelled, and nothing else is drawn. For example, hem Y 30,
        ' neck Y 50 and SeamAll 0.625 give a line from Y 29.375 to 50.625.
        If giComponentFlag = 2 Then
            dpP0.X = CbHem.X
            dpP0.Y = CbHem.Y - udtSetting.SeamAll
            dpP1.X = CbNeckPt.X
            dpP1.Y = CbNeckPt.Y + udtSetting.SeamAll
            DrawCB(dpP0, dpP1)
            dpP0.X = CbNeckPt.X + BWidthAdjustment
            dpP0.Y = CbNeckPt.Y - 1
            DrawCBText(dpP0)
        Else
            '   Modifications for kameez
            If giGarmentType = 5 Then
                ' Kameez (garment type 5) gets only the plain center line; every step in the Else
                ' branch is skipped.
                AddLineBP(CbNeckPt, CbHem)
            Else
                Select Case udtStyle.BNeckline
                    Case 7, 14 ' Scoop and Bateau
                        ' For a scoop or bateau back, if dropping the neck by BNeckDepth from Cb
                        ' would land below the hem, the neck point is set 1 above the hem.
                        ' Otherwise a depth under 3 is forced to 3; for example, Cb 17 with depth
                        ' 2 gives neck Y 14. A fitting depth of 3 or more keeps the neck point
                        ' passed in.
                        If (udtMeas.Cb - udtSetting.BNeckDepth) < CbHem.Y Then
                            '''' *** BACK SCOOP LENGTHENED 1/12/13 ***
                            CbNeckPt.Y = CbHem.Y + 1
                        ElseIf udtSetting.BNeckDepth < 3 Then
                            CbNeckPt.Y = udtMeas.Cb - 3
                        End If

                        AddLineBP(CbNeckPt, CbHem)
                        If udtSetting.SeamAll > 0 Then
                            dpP0.X = CbHem.X - udtSetting.SeamAll
                            dpP0.Y = CbHem.Y
                            dpP1.X = CbHem.X - udtSetting.SeamAll
                            dpP1.Y = CbHem.Y - HemAllowance
                            Call DrawHemlineSeam(dpP0, dpP1)

                            dpP0.X = CbHem.X
                            dpP0.Y = CbHem.Y - HemAllowance
                            dpP1.X = CbHem.X - udtSetting.SeamAll
                            dpP1.Y = CbHem.Y - HemAllowance
                            Call DrawHemlineSeam(dpP0, dpP1)
                        End If
                        ' Scoop and bateau backs leave here, so they get no CB label, fold text,
                        ' mirror line or pleat neck point.
                        Exit Sub

                    Case Else   ' no action implemented
                End Select

                '   Create the kick pleat panels
                Select Case udtStyle.BKickPleat
                    ' Without a kick pleat, UClosure 10 or 11 draws the center line as plain
                    ' geometry for pants and as a CB line otherwise.
                    Case False      '   Default method
                        Select Case udtStyle.UClosure
                            Case 10, 11
                                If giGarmentType = 3 Then
                                    AddLineBP(CbNeckPt, CbHem)
                                Else
                                    Call DrawCB(CbNeckPt, CbHem)
                                End If

                            Case Else
                                '   Default method CB cut on the folds
                                Call DrawCB(CbNeckPt, CbHem)
                                If Not (udtStyle.CbBoxPleat) Then
                                    ' With no box pleat, the CB line just drawn is the fold. Its
                                    ' handle is read from the CAD's last entity into glEHandle0
                                    ' and tagged as a mirror line, so DrawCB must be the last
                                    ' entity added before this call.
                                    bReturnVal = gActiveCAD.Last(glEHandle0)
                                    Call SetMirrorLineXData(glEHandle0)
                                End If
                        End Select

                    Case YES_CURVE
                        ' With a kick pleat the center line is plain geometry, not a CB line.
                        AddLineBP(CbNeckPt, CbHem)

                End Select

                dpP0.X = (-gdBodyWidth) + BWidthAdjustment
                dpP0.Y = (CbNeckPt.Y - 1)
                DrawCBText(dpP0)

                ' Place-on-fold text goes 0.25 in and 1 above the hem only when there is no kick
                ' pleat. It is skipped for pants with UClosure 10 or 11, and for box pleats with
                ' other closures.
                If Not udtStyle.BKickPleat Then
                    Select Case udtStyle.UClosure
                        Case 10, 11
                            If giGarmentType <> 3 Then
                                dpP0.X = (-gdBodyWidth) + 0.25
                                dpP0.Y = (CbHem.Y) + 1
                                DrawPlaceOnFoldText(dpP0)
                            End If

                        Case Else
                            If Not (udtStyle.CbBoxPleat) Then
                                dpP0.X = (-gdBodyWidth) + 0.25
                                dpP0.Y = (CbHem.Y) + 1
                                DrawPlaceOnFoldText(dpP0)
                            End If
                    End Select
                End If

                If udtSetting.SeamAll > 0 Then

                    '''' *** ADDED IF CONDITION 1/30/13 ***
                    If Not (giGarmentType = 5) Then

                        ' Only a plain folded back whose HemShape is not 2 gets a CB extension of
                        ' one SeamAll above the neck point.
                        If Not (udtStyle.CbBoxPleat) And Not (udtStyle.BKickPleat) And Not (udtStyle.HemShape = 2) Then
                            dpP1.X = CbHem.X
                            dpP1.Y = CbNeckPt.Y + udtSetting.SeamAll
                            DrawCB(CbNeckPt, dpP1)
                        End If

                    End If

                    ' With no hemline treatment, HemShape 1, 4 and 11 continue the CB line down by
                    ' the full hem allowance, and other shapes continue it by SeamAll only. A kick
                    ' pleat suppresses the first case, and a box pleat suppresses both.
                    If (udtStyleText.HemlineTreatment = "None") Then
                        If udtStyle.CbBoxPleat = False Then
                            Select Case udtStyle.HemShape
                                Case 1, 4, 11
                                    If udtStyle.BKickPleat = False And Not (giGarmentType = 5) Then
                                        dpP1.X = CbHem.X
                                        dpP1.Y = CbHem.Y - HemAllowance
                                        DrawCB(CbHem, dpP1)
                                    End If
                                Case Else
                                    dpP1.X = CbHem.X
                                    dpP1.Y = CbHem.Y - udtSetting.SeamAll
                                    DrawCB(CbHem, dpP1)
                            End Select
                        End If
                    Else
                        ' With a hemline treatment, the downward piece is drawn as a hemline seam
                        ' one SeamAll long.
                        If udtStyle.CbBoxPleat = False Then
                            dpP1.X = CbHem.X
                            dpP1.Y = CbHem.Y - udtSetting.SeamAll
                            DrawHemlineSeam(CbHem, dpP1)
                        End If
                    End If
                End If


                '   est.
                gdpCbPleatAtNeck.X = -gdBodyWidth - (udtSetting.PleatWidth / 2)
                ' Records a point half a pleat width outside the center line at neck height for
                ' other routines to read; for example, body width 10 and PleatWidth 2 give X =
                ' -11.
                gdpCbPleatAtNeck.Y = CbNeckPt.Y

            End If
        End If

    End Sub

    '
    '   Center Back with a Placket closure
    '
    Friend Sub DrawBackPlacketClosure(ByVal BExtension As Double, ByVal CbNeckPt As Point2d, _
                                      ByVal BNeckPt As Point2d, ByVal CbHem As Point2d, _
                                      ByVal HemAllowance As Double)

        With CbHem
            DrawCB(CbNeckPt, CbHem)
            ' gdFinCBLength is measured along the CB line from neck to hem, and gdBStartButton
            ' takes the neck height.
            gdFinCBLength = LINELENGTH(CbNeckPt, CbHem)
            gdBStartButton = CbNeckPt.Y

            ' The placket extension is a rectangle BExtension beyond the center line. Its outer
            ' edge runs from neck to hem height and is joined to the CB neck point at the top; for
            ' example, body width 10 and BExtension 1 put it at X = -11.
            dpP0.X = (-gdBodyWidth) - BExtension
            dpP0.Y = CbNeckPt.Y
            dpP1.X = (-gdBodyWidth) - BExtension
            dpP1.Y = CbHem.Y
            AddLineBP(dpP0, dpP1)

            dpP1.X = (-gdBodyWidth) - BExtension
            dpP1.Y = CbNeckPt.Y
            AddLineBP(CbNeckPt, dpP1)

            dpP1.X = (-gdBodyWidth) - BExtension
            dpP1.Y = CbHem.Y
            ' The bottom edge is plain geometry if a numeric hemline treatment is set or
            ' giComponentFlag is 2; otherwise it is drawn as a hemline.
            If (udtStyle.HemlineTreatment > 0) Or (giComponentFlag = 2) Then
                AddLineBP(CbHem, dpP1)
            Else
                DrawHemline(CbHem, dpP1)
            End If

            dpP0.X = (-gdBodyWidth) + 0.25
            dpP0.Y = (CbNeckPt.Y - 1)
            DrawCBText(dpP0)

            ' The hem seam corner spans the whole placket. A horizontal line HemAllowance below
            ' the hem runs from the center line to one SeamAll past the extension, and a vertical
            ' line joins it back up to the hem. HemShape 2 shrinks the allowance to SeamAll; for
            ' example, body width 10, BExtension 1 and SeamAll 0.625 put the outer X at -11.625.
            If (udtSetting.SeamAll > 0) And Not (giComponentFlag = 2) Then
                If (udtStyleText.HemlineTreatment = "None") Then
                    If udtStyle.HemShape = 2 Then
                        HemAllowance = udtSetting.SeamAll
                    End If
                    dpP0.X = CbHem.X
                    dpP0.Y = CbHem.Y - HemAllowance
                    dpP1.X = (-gdBodyWidth) - BExtension - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = (-gdBodyWidth) - BExtension - udtSetting.SeamAll
                    dpP0.Y = CbHem.Y
                    dpP1.X = (-gdBodyWidth) - BExtension - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y - HemAllowance
                    Call DrawHemlineSeam(dpP0, dpP1)
                End If
            End If
        End With

    End Sub


    '
    '   Center Back with a Zipper closure
    '
    Friend Sub DrawBackZipperClosure(ByVal BExtension As Double, ByVal CbNeckPt As Point2d, _
                                     ByVal BNeckPt As Point2d, ByVal CbHem As Point2d, _
                                     ByVal HemAllowance As Double)

        ' In component mode (giComponentFlag 2), only the bare center line is drawn.
        If giComponentFlag = 2 Then
            AddLineBP(CbNeckPt, CbHem)
        Else

            ' get the Cb neckline first
            Select Case udtStyle.BNeckline
                ' Scoop and bateau use the same neck adjustment as DrawBackNoClosure, ending with
                ' the seam corner and an early exit that skips the zipper mark and label.
                Case 7, 14 ' Scoop and Bateau
                    If (udtMeas.Cb - udtSetting.BNeckDepth) < CbHem.Y Then
                        '''' *** BACK SCOOP LENGTHENED 1/12/13 ***
                        CbNeckPt.Y = CbHem.Y + 1
                    ElseIf udtSetting.BNeckDepth < 3 Then
                        CbNeckPt.Y = udtMeas.Cb - 3
                    End If

                    AddLineBP(CbNeckPt, CbHem)
                    If udtSetting.SeamAll > 0 Then
                        dpP0.X = CbHem.X - udtSetting.SeamAll
                        dpP0.Y = CbHem.Y
                        dpP1.X = CbHem.X - udtSetting.SeamAll
                        dpP1.Y = CbHem.Y - HemAllowance
                        Call DrawHemlineSeam(dpP0, dpP1)

                        dpP0.X = CbHem.X
                        dpP0.Y = CbHem.Y - HemAllowance
                        dpP1.X = CbHem.X - udtSetting.SeamAll
                        dpP1.Y = CbHem.Y - HemAllowance
                        Call DrawHemlineSeam(dpP0, dpP1)
                    End If
                    Exit Sub

                Case Else   ' no action implemented
            End Select

            AddLineBP(CbNeckPt, CbHem)
            If udtStyle.BClosure = 2 Then '2 invisible zipper
                ' For an invisible zipper (BClosure 2), Locate is given half of udtMeas.Cb between
                ' the neck and hem points, and the resulting P0 is marked with a circle.
                Call Locate(CbNeckPt, CbHem, udtMeas.Cb / 2, P0)
                Call CircleMarking(P0)
            End If

            If (giGarmentType = 1) Then     'dress
                ' Fitting dresses get a CB outline one SeamAll outside the center line, closed at
                ' the neck and hem heights.
                If (udtStyleText.UStyle = "Fitting Dress") Then    ' 4/19/04
                    dpP0.X = CbHem.X - udtSetting.SeamAll
                    dpP0.Y = CbHem.Y
                    dpP1.X = CbHem.X - udtSetting.SeamAll
                    dpP1.Y = CbNeckPt.Y
                    DrawCB(dpP0, dpP1)

                    dpP0.X = CbHem.X - udtSetting.SeamAll
                    dpP0.Y = CbNeckPt.Y
                    DrawCB(dpP0, CbNeckPt)

                    dpP1.X = CbHem.X - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y
                    DrawCB(CbHem, dpP1)
                End If
            End If

            dpP0.X = (-gdBodyWidth) + 0.25
            dpP0.Y = (CbNeckPt.Y - 1)
            DrawCBText(dpP0)

            If udtSetting.SeamAll > 0 Then
                ' The hem seam corner is left off for dresses, pants and kameez; before that
                ' check, HemShape 2 shrinks the allowance to SeamAll.
                If Not (giGarmentType = 1) Then   ' kill seam for dresses
                    If udtStyle.HemShape = 2 Then
                        HemAllowance = udtSetting.SeamAll
                    End If
                    If Not (giGarmentType = 3) And Not (giGarmentType = 5) Then
                        dpP0.X = CbNeckPt.X - udtSetting.SeamAll
                        dpP0.Y = CbHem.Y
                        dpP1.X = CbHem.X - udtSetting.SeamAll
                        dpP1.Y = CbHem.Y - HemAllowance
                        Call DrawHemlineSeam(dpP0, dpP1)

                        dpP0.X = CbNeckPt.X
                        dpP0.Y = CbHem.Y - HemAllowance
                        dpP1.X = CbHem.X - udtSetting.SeamAll
                        dpP1.Y = CbHem.Y - HemAllowance
                        Call DrawHemlineSeam(dpP0, dpP1)
                    End If
                End If
            End If

        End If
    End Sub

    '
    '   Center Back with an Overlap closure
    '
    Friend Sub DrawBackOverlapClosure(ByVal BExtension As Double, ByVal CbNeckPt As Point2d, _
                                      ByVal BNeckPt As Point2d, ByVal CbHem As Point2d, _
                                      ByVal HemAllowance As Double)
        Dim pDown As Point2d
        ' pDown reflects the back neck point across the center line. With body width 10 and neck X
        ' -7 the point lies 3 from the line, so pDown.X = -13, 3 on the other side.
        pDown.X = -(gdBodyWidth + (gdBodyWidth - Abs(gdpBNeckPt.X)))
        pDown.Y = gdpBNeckPt.Y

        Dim pCorner As Point2d
        ' pCorner reflects the back shoulder point across the center line in the same way.
        pCorner.X = -(gdBodyWidth + (gdBodyWidth - Abs(gdpBShldPt.X)))   '7/2/10 changed to fit sans block
        pCorner.Y = gdpBShldPt.Y

        DrawCB(CbNeckPt, CbHem)

        dpP0.X = CbNeckPt.X + 0.125
        ' The label sits halfway between Y = 0 and the neck height, not just below the neck.
        dpP0.Y = (CbNeckPt.Y / 2)
        DrawCBText(dpP0)

        ' A short arc leaves the CB neck point through a point 0.25 beyond the center line;
        ' LocatePtArc sets its end P0 from pDown, this point and the neck, with a 0.5 value.
        dpP1.X = (CbNeckPt.X - 0.25)
        dpP1.Y = (CbNeckPt.Y)
        Call LocatePtArc(pDown, dpP1, CbNeckPt, 0.5, P0)
        Call AddArcBP(CbNeckPt, dpP1, P0)
        Call LocatePtArc(CbNeckPt, dpP1, pDown, 0.5 + udtSetting.SeamAll, P2)

        '   1/2" in line with the shoulder
        Call Locate(pCorner, pDown, 0.5, P1)

        '   1/2" above the shoulder
        Call LinePt(P1, pCorner, 0.5, gdRAngle, P1)
        '   Outer Panel Extension
        Call Locate(P0, P1, gdFShLth, P1)

        ' P1 was placed from the mirrored shoulder and then moved by Locate using P0 and gdFShLth,
        ' so this outer panel edge depends on all three.
        AddLineBP(P0, P1)

        '   Re-calculate in case the back has an excess of fullness.
        If BExtension < P1.X + 1 Then
            ' BExtension is reset from P1.X whenever it is less than P1.X + 1, and the reset value
            ' sets both hem corners below.
            BExtension = P1.X - 1
        End If
        '   Create the back hem line.
        Select Case udtStyle.ULength
            ' ULength 1 and 3 join P1 to the hem corner with an arc through a point 0.25 above it,
            ' then draw a plain line from the CB hem out to BExtension.
            Case 1, 3
                '  For shaped hems, extend the back hem line by
                '  adding an arc in the middle of the hemline.
                dpP0.X = (-gdBodyWidth) - BExtension
                dpP0.Y = (CbHem.Y)
                dpP1.X = (-gdBodyWidth) - BExtension
                dpP1.Y = (CbHem.Y) + 0.25
                AddArcBP(P1, dpP1, dpP0)

                dpP1.X = (CbHem.X) - (BExtension)
                dpP1.Y = (CbHem.Y)
                AddLineBP(CbHem, dpP1)

            Case Else
                '  Add the hem extension above the hemline.
                dpP0.X = (-gdBodyWidth) - BExtension
                dpP0.Y = (CbHem.Y)
                dpP1.X = (-gdBodyWidth) - BExtension
                dpP1.Y = (CbHem.Y) + 0.25
                AddArcBP(P1, dpP1, dpP0)

                ' The hemline style is used only when there is no hemline treatment and no
                ' center-back extension setting; otherwise the bottom edge is plain geometry.
                If (udtStyleText.HemlineTreatment = "None") And (udtSetting.CbExtension = 0) Then   ' kill hemline if hem extension is specified 3/19/2010
                    DrawHemline(CbHem, dpP0)
                Else
                    AddLineBP(CbHem, dpP0)
                End If
        End Select


        ' This is the same hem seam corner as the placket, reaching one SeamAll past the overlap
        ' edge.
        If (udtSetting.SeamAll > 0) And Not (giComponentFlag = 2) Then
            If (udtStyleText.HemlineTreatment = "None") Then
                If udtStyle.HemShape = 2 Then
                    HemAllowance = udtSetting.SeamAll
                End If
                dpP0.X = CbHem.X
                dpP0.Y = CbHem.Y - HemAllowance
                dpP1.X = (-gdBodyWidth) - BExtension - udtSetting.SeamAll
                dpP1.Y = CbHem.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)

                dpP0.X = (-gdBodyWidth) - BExtension - udtSetting.SeamAll
                dpP0.Y = CbHem.Y
                dpP1.X = (-gdBodyWidth) - BExtension - udtSetting.SeamAll
                dpP1.Y = CbHem.Y - HemAllowance
                Call DrawHemlineSeam(dpP0, dpP1)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Takes the neck point from the caller instead of GetCbNeckPoint, and sets the hem CbExtension
    ''' lower in Y than BackFinLength. Closure dispatch matches DrawCenterBack, but darts need a
    ''' back yoke, and the box pleat ignores giComponentFlag.
    ''' </summary>
    Friend Sub DrawAlternateCenterBack(CbNeckPt As Point2d, ByVal BackFinLength As Double, ByVal HemAllowance As Double, ByVal BExtension As Double, ByVal iLayerNum As Integer, LayerColor As drawing.Color)
        Dim CbHem As Point2d
        Dim BWidthAdjustment As Double = 0

        CbHem.X = (-gdBodyWidth)
        CbHem.Y = BackFinLength - udtSetting.CbExtension

        ' Pants always use SeamAll as the hem allowance here.
        If (giGarmentType = 3) Then HemAllowance = udtSetting.SeamAll

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' For a cut-on train, pants stop at BackFinLength without the CbExtension offset, and
        ' other garments run to Y = 0. Both paths then leave the CAD on layer 100 with colUFront.
        If (udtStyleText.TrainStyle = "Cut On") Then
            If (giGarmentType = 3) Then
                dpP1.X = -gdBodyWidth
                dpP1.Y = BackFinLength
            Else
                dpP1.X = -gdBodyWidth
                dpP1.Y = 0
            End If
            AddLineBP(CbNeckPt, dpP1)
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
        Else
            If udtStyle.BYoke = True Then
                Select Case udtStyle.YokeSeam
                    Case 2, 3, 4
                        ' Seated-figure darts are drawn only with a back yoke whose seam style is
                        ' 2, 3 or 4.
                        If udtMeas.SeatedFigure = True Then DrawCenterBackDarts(CbNeckPt)
                End Select
            End If

            ' determines which closure is on the center of back panel
            Select Case udtStyle.BClosure
                Case 0
                    Call DrawBackNoClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)
                Case 1, 2
                    Call DrawBackZipperClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)
                Case 3
                    Call DrawBackPlacketClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)
                Case 4
                    Call DrawBackOverlapClosure(BExtension, CbNeckPt, BNeckPt, CbHem, HemAllowance)
                Case Else

            End Select

            ' Unlike DrawCenterBack, the box pleat here is drawn even when giComponentFlag is 2.
            If udtStyle.CbBoxPleat = True Then
                Call DrawCenterBackBoxPleat(CbNeckPt, CbHem, HemAllowance)
            End If

        End If
    End Sub

End Module
