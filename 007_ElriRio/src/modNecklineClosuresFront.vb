''' <summary>
''' Draws the center-front edge of a front pattern piece in the active CAD drawing, with the layout
''' chosen from udtStyle.UClosure. DrawCenterFront and DrawAlternateCenterFront each work out a
''' center-front hem point, pass it with the neck point to one Draw...Closure routine, and then add
''' a box pleat when udtStyle.CFBoxPleat is set. Each closure routine sets the layer and color and
''' draws the center-front line, any extension or placket lines and the hemline. When
''' udtSetting.SeamAll is positive, most routines also draw hem seam lines. The routines steer by
''' the globals udtStyle, udtStyleText, udtSetting, giGarmentType and giComponentFlag. The
''' module-level points are scratch values shared by all routines, and some routines write results
''' to globals (gdpFNeckPt, gdFinCFLength, gdStartButton, gdpCfPleatAtNeck) for later drawing steps.
''' </summary>
Module modNecklineClosuresFront

    ''' <summary>
    ''' Scratch points that every routine reuses for line ends, text anchors and arc points. Each
    ''' routine assigns them before use, so their values carry nothing from one call to the next.
    ''' </summary>
    Private dpP0 As modStructures.Point2d
    Private dpP1 As modStructures.Point2d
    Private dpP2 As modStructures.Point2d
    ''' <summary>
    ''' Midpoint of a dart leg. The curved dart legs in DrawFrontZipperClosure are bent out from
    ''' this point.
    ''' </summary>
    Private dpMidDart As modStructures.Point2d

    ''' <summary>
    ''' P0 and P1 hold the corners of the hem seam in the flared center front. They also hold the
    ''' ease-mark positions in the curved zipper dart.
    ''' </summary>
    Private P1 As modStructures.Point2d
    Private P0 As modStructures.Point2d

    ''' <summary>
    ''' Dart points filled by GetFrontDartPoint. FUDartPoint is the pivot that the neck and dart-end
    ''' points are rotated about.
    ''' </summary>
    Private FUDartPoint As modStructures.Point2d
    Private FLDartPoint As modStructures.Point2d
    ''' <summary>
    ''' CenterTop and CenterBottom are the upper and lower ends of the dart where it meets the
    ''' center front. DartPt is the dart tip returned by TrueDartEnd.
    ''' </summary>
    Private CenterTop As modStructures.Point2d
    Private CenterBottom As modStructures.Point2d
    Private DartPt As modStructures.Point2d

    ''' <summary>
    ''' Module-level value passed to BustCupAdjustment by the dart branches of DrawFrontNoClosure
    ''' and DrawFrontZipperClosure.
    ''' </summary>
    Private BustAdj As Double

    ''' <summary>
    ''' Working length and angle for the LinePt rotations in the flare and dart branches. Each
    ''' branch recomputes them before use.
    ''' </summary>
    Private LegLength As Double = 0.0
    Private dAngle As Double = 0.0

    ''' <summary>
    ''' Receives the result of gActiveCAD.Last when a center-front line is tagged as a mirror line.
    ''' </summary>
    Private bReturnVal As Boolean = False

    ''' <summary>
    ''' Entry point for the normal front. CfHem is placed at (0, FinLength) and the neck point comes
    ''' from GetCfNeckPoint. The closure routine is chosen by udtStyle.UClosure, and codes that
    ''' match no case draw no center front at all. Point2d is a structure passed ByVal, so any
    ''' rotation a closure routine applies to CfNeckPt or CfHem stays local to that routine. The box
    ''' pleat therefore receives the unrotated points.
    ''' </summary>
    Friend Sub DrawCenterFront(ByVal SideDartAngle As Double, ByVal BustAdj As Double, ByVal FinLength As Double, ByVal FExtension As Double, ByVal HemAllowance As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Dim CfHem As modStructures.Point2d
        Dim FLength As Double = 0.0
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Dim CfNeckPt As modStructures.Point2d
        modNecklineCalculations.GetCfNeckPoint(CfNeckPt)
        Dim FNeckPt As modStructures.Point2d
        ' Copies the global front neck point so the closure routines get their own value. The
        ' Twist branch replaces the global afterwards.
        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y

        CfHem.X = 0.0
        CfHem.Y = FinLength

        ' A "Cut On" train makes the hem allowance equal to the seam allowance, overriding the
        ' value passed in.
        If udtStyleText.TrainStyle = "Cut On" Then
            HemAllowance = udtSetting.SeamAll
        End If

        Select Case udtStyle.UClosure
            Case 0, 6, 13
                DrawFrontNoClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, SideDartAngle, iLayerNum, LayerColor)

            Case 3, 4
                DrawSingleBreastedClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, iLayerNum, LayerColor)

            Case 2, 17
                DrawFrontZipperClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, SideDartAngle, iLayerNum, LayerColor)

            Case 12
                DrawSurpliceClosure(FExtension, FNeckPt, CfHem, HemAllowance, iLayerNum, LayerColor)

            Case 5
                DrawButtonPlacketClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, iLayerNum, LayerColor)

            Case 8
                DrawHiddenPlacketClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, iLayerNum, LayerColor)

            Case 10
                DrawVeeFrontClosure(FExtension, CfNeckPt, FNeckPt, CfHem, HemAllowance, iLayerNum, LayerColor)

            Case 11
                DrawDiagonalClosure(FExtension, CfNeckPt, CfHem, HemAllowance, iLayerNum, LayerColor)
        End Select

        ' The box pleat is skipped when giComponentFlag is 2, the same flag that sends the closure
        ' routines to their reduced drawing.
        If udtStyle.CFBoxPleat = True And giComponentFlag <> 2 Then DrawCenterFrontBoxPleat(CfNeckPt, CfHem, HemAllowance)

    End Sub

    ''' <summary>
    ''' Draws the center front when there is no opening. Branches are tried in order: component flag
    ''' 2, garment type 5, flared CF, the "Scarf Wrap" style, the dart style FDarts 7, and then the
    ''' plain fold line. Each branch also decides whether hem seam lines are drawn.
    ''' </summary>
    Friend Sub DrawFrontNoClosure(ByVal FExtension As Double, ByVal CfNeckPt As modStructures.Point2d,
                                  ByVal FNeckPt As modStructures.Point2d, ByVal CfHem As modStructures.Point2d, ByVal HemAllowance As Double,
                                  ByVal SideDartAngle As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' With giComponentFlag 2, the CF line is drawn from SeamAll inside the hem to SeamAll
        ' above the neck, and no hem seam is drawn.
        If giComponentFlag = 2 Then
            dpP0.X = CfHem.X
            dpP0.Y = CfHem.Y - udtSetting.SeamAll
            dpP1.X = CfNeckPt.X
            dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
            DrawCF(dpP0, dpP1)

            dpP0.X = -0.125
            dpP0.Y = CfNeckPt.Y - 1
            DrawCFText(dpP0)

        Else

            ' Garment type 5 draws a plain boundary line except for neckline 14, which gets a CF
            ' line. The label sits halfway up the neck height.
            If giGarmentType = 5 Then

                Select Case udtStyle.FNeckline
                    Case 14
                        DrawCF(CfHem, CfNeckPt)
                    Case Else
                        AddLineBP(CfHem, CfNeckPt)
                End Select

                dpP0.X = -0.125
                dpP0.Y = CfNeckPt.Y / 2
                DrawCFText(dpP0)

            Else

                ' Flared CF: the hem end of the CF is swung outward so the front spreads by half
                ' of udtSetting.HemFlare.
                If gbFlareCf = True Then

                    dpP0.X = 0.0
                    dpP0.Y = 0.0

                    dpP1.X = 0.0
                    dpP1.Y = udtMeas.Cf

                    ' INCHtoRAD is given a vertical line of length udtMeas.Cf and the HemFlare
                    ' distance, and the returned angle is halved before the hem point is rotated
                    ' about the neck point. The leg length is kept, so the rotated CF line is as
                    ' long as before.
                    dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.HemFlare)
                    dAngle = dAngle / 2

                    LegLength = LINELENGTH(CfNeckPt, CfHem)
                    LinePt(CfNeckPt, CfHem, LegLength, dAngle, CfHem)

                    AddLineBP(CfHem, CfNeckPt)

                    ' The hemline curve runs from the CF bottom at X 0 through a point QUARTERINCH
                    ' to the side and ends at the rotated hem point.
                    dpP0.X = 0.0
                    dpP0.Y = CfHem.Y
                    dpP1.X = QUARTERINCH
                    dpP1.Y = CfHem.Y
                    DrawHemlineCurve(dpP0, dpP1, CfHem)

                    dpP0.X = -0.125
                    dpP0.Y = CfNeckPt.Y / 2
                    DrawCFText(dpP0)

                    If udtSetting.SeamAll > 0.0 Then
                        ' The seam corners are built by stepping SeamAll along the rotated CF from
                        ' each end, then turning SeamAll outward by a right angle. The hem corner
                        ' turns by -gdRAngle and the neck corner by +gdRAngle.
                        Locate(CfHem, CfNeckPt, udtSetting.SeamAll, P0)
                        LinePt(CfHem, P0, udtSetting.SeamAll, -gdRAngle, P0)

                        Locate(CfNeckPt, CfHem, udtSetting.SeamAll, P1)
                        LinePt(CfNeckPt, P1, udtSetting.SeamAll, gdRAngle, P1)

                        ' P1 is then relocated along the P0 to P1 line by a negative HemWidth,
                        ' giving the end of the hem seam line.
                        Locate(P0, P1, -udtSetting.HemWidth, P1)
                        DrawHemlineSeam(P0, P1)

                        dpP0.X = 0.0
                        dpP0.Y = CfHem.Y - HemAllowance
                        dpP1.X = QUARTERINCH
                        dpP1.Y = CfHem.Y - HemAllowance
                        DrawHemlineSeamCurve(dpP0, dpP1, P1)
                    End If

                Else

                    ' "Scarf Wrap" forces a 12-inch extension regardless of the FExtension passed
                    ' in. The true CF becomes a marking line, and the cut edge runs along X = 12.
                    If udtStyleText.UStyle = "Scarf Wrap" Then

                        FExtension = 12.0
                        DrawMarkings(CfNeckPt, CfHem)

                        dpP0.X = FExtension
                        dpP0.Y = CfNeckPt.Y
                        AddLineBP(dpP0, CfNeckPt)

                        dpP0.X = FExtension
                        dpP0.Y = CfNeckPt.Y
                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y
                        AddLineBP(dpP0, dpP1)
                        DrawHemline(CfHem, dpP1)

                        ' Hem seam for the wrap: a short vertical at 12 + SeamAll from the hem
                        ' down by HemAllowance, then the bottom line back to X 0. With SeamAll
                        ' 0.625 and HemAllowance 1.5, the corner is at (12.625, CfHem.Y - 1.5).
                        If udtSetting.SeamAll > 0.0 Then

                            dpP0.X = FExtension + udtSetting.SeamAll
                            dpP0.Y = CfHem.Y
                            dpP1.X = FExtension + udtSetting.SeamAll
                            dpP1.Y = CfHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)

                            dpP0.X = 0.0
                            dpP0.Y = CfHem.Y - HemAllowance
                            dpP1.X = FExtension + udtSetting.SeamAll
                            dpP1.Y = CfHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                        End If

                    Else

                        Select Case udtStyle.FDarts

                            ' FDarts 7 puts the dart into the center front. BustCupAdjustment runs
                            ' before GetFrontDartPoint so the dart point reflects the bust
                            ' adjustment.
                            Case 7
                                BustCupAdjustment(BustAdj)
                                GetFrontDartPoint(FUDartPoint, FLDartPoint)

                                ' "Twist" rotates the neck point, the CF neck point and a point
                                ' level with the dart apex about FUDartPoint by SideDartAngle, so
                                ' the side dart moves into the center front.
                                If udtStyleText.UStyle = "Twist" Then

                                    ' CF

                                    LegLength = LINELENGTH(FUDartPoint, gdpFNeckPt)
                                    LinePt(FUDartPoint, gdpFNeckPt, LegLength, SideDartAngle, FNeckPt)

                                    LegLength = LINELENGTH(FUDartPoint, CfNeckPt)
                                    LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)

                                    CenterBottom.X = 0.0
                                    CenterBottom.Y = FUDartPoint.Y

                                    LegLength = LINELENGTH(FUDartPoint, CenterBottom)
                                    LinePt(FUDartPoint, CenterBottom, LegLength, SideDartAngle, CenterTop)

                                    ' CenterTop is placed six inches from the rotated neck point
                                    ' along the CF. The neck point is then swung about CenterTop
                                    ' by the angle INCHtoRAD gives for one inch over that six-inch
                                    ' leg. This shifts the neck end sideways before the twist edge
                                    ' is drawn.
                                    Locate(CfNeckPt, CenterTop, SIX_INCH, CenterTop)
                                    dAngle = INCHtoRAD(CenterTop, CfNeckPt, ONE_INCH)
                                    LinePt(CenterTop, CfNeckPt, SIX_INCH, -dAngle, CfNeckPt)

                                    ' The bottom of the twist sits below CenterTop by CenterTop's
                                    ' X offset. For CenterTop at (0.5, 10), CenterBottom.Y becomes
                                    ' 9.5, with X left at 0.
                                    CenterBottom.Y = CenterTop.Y - CenterTop.X

                                    AddLineBP(FNeckPt, CfNeckPt)
                                    AddLineBP(CfNeckPt, CenterTop)

                                    ' Circle marks at both ends of the upper twist edge show where
                                    ' the twist is gathered.
                                    CircleMarking(CfNeckPt)

                                    CircleMarking(CenterTop)
                                    AddLineBP(CfHem, CenterBottom)

                                    dpP0.X = CenterTop.X - QUARTERINCH
                                    dpP0.Y = CenterTop.Y
                                    ' The arc from CenterTop to CenterBottom passes through a
                                    ' point QUARTERINCH toward the center front, giving the twist
                                    ' its rounded edge.
                                    AddArcBP(CenterTop, dpP0, CenterBottom)

                                    dpP0.X = -0.125
                                    dpP0.Y = CenterBottom.Y / 2
                                    DrawCFText(dpP0)

                                    ' The rotated neck point is written back to gdpFNeckPt, so
                                    ' drawing steps after this one use the twisted neck position.
                                    gdpFNeckPt.X = FNeckPt.X
                                    gdpFNeckPt.Y = FNeckPt.Y

                                Else

                                    ' Dart Legs

                                    LegLength = LINELENGTH(FUDartPoint, CfNeckPt)
                                    ' Without the twist, only the CF neck point and a point level
                                    ' with the dart apex are rotated by SideDartAngle. The gap
                                    ' between CenterTop and CenterBottom on the CF becomes the
                                    ' dart opening.
                                    LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)

                                    CenterBottom.X = 0.0
                                    CenterBottom.Y = FUDartPoint.Y

                                    LegLength = LINELENGTH(FUDartPoint, CenterBottom)
                                    LinePt(FUDartPoint, CenterBottom, LegLength, SideDartAngle, CenterTop)

                                    AddLineBP(CfNeckPt, CenterTop)
                                    AddLineBP(CfHem, CenterBottom)

                                    ' TrueDartEnd gives the dart tip DartPt from the two dart ends
                                    ' and FUDartPoint, and both legs are drawn to it.
                                    TrueDartEnd(CenterTop, CenterBottom, dpP0, FUDartPoint, DartPt)
                                    DrawDartLeg(CenterTop, DartPt)
                                    DrawDartLeg(CenterBottom, DartPt)

                                    dpP0.X = -0.125
                                    dpP0.Y = CenterBottom.Y / 2
                                    DrawCFText(dpP0)

                                End If

                                ' The dart hem seam is skipped for HemShape 2. Otherwise a
                                ' SeamAll-wide corner is drawn at the CF hem, HemAllowance deep.
                                If udtSetting.SeamAll > 0.0 And udtStyle.HemShape <> 2 Then

                                    dpP0.X = udtSetting.SeamAll
                                    dpP0.Y = CfHem.Y
                                    dpP1.X = udtSetting.SeamAll
                                    dpP1.Y = CfHem.Y - HemAllowance
                                    DrawHemlineSeam(dpP0, dpP1)

                                    dpP0.X = 0.0
                                    dpP0.Y = CfHem.Y - HemAllowance
                                    dpP1.X = udtSetting.SeamAll
                                    dpP1.Y = CfHem.Y - HemAllowance
                                    DrawHemlineSeam(dpP0, dpP1)
                                End If

                            Case Else
                                ' Neckline 8 leaves without drawing any center front. It also
                                ' skips the pleat neck point that the end of this branch records.
                                If udtStyle.FNeckline = 8 Then
                                    Exit Sub
                                End If

                                Select Case udtStyle.FNeckline
                                    ' Necklines 9, 10, 15 and 18 get a plain boundary line. All
                                    ' others get a CF line with a label.
                                    Case 9, 10, 15, 18
                                        AddLineBP(CfHem, CfNeckPt)
                                    Case Else
                                        DrawCF(CfHem, CfNeckPt)

                                        ' The line just drawn is tagged as a mirror line, so the
                                        ' step must come directly after DrawCF for Last to pick it
                                        ' up. The tag is skipped for a box pleat or neckline 14,
                                        ' where the piece is not mirrored on the fold.
                                        If udtStyle.CFBoxPleat = False And udtStyle.FNeckline <> 14 Then
                                            bReturnVal = gActiveCAD.Last(glEHandle0)
                                            SetMirrorLineXData(glEHandle0)
                                        End If

                                        dpP0.X = -0.125
                                        dpP0.Y = CfNeckPt.Y - 1
                                        DrawCFText(dpP0)

                                        ' The "place on fold" label sits one inch below the CF
                                        ' label and shares its rules: none for neckline 14 or a
                                        ' box pleat.
                                        If udtStyle.FNeckline <> 14 Then
                                            If udtStyle.CFBoxPleat = False Then
                                                dpP0.X = -0.125
                                                dpP0.Y = CfNeckPt.Y - 2
                                                DrawPlaceOnFoldText(dpP0)

                                            End If

                                        End If
                                End Select

                                ' Seam allowance for the plain center front. Necklines 9, 10 and
                                ' 18 get a hem corner at FExtension + SeamAll. Other necklines
                                ' extend the CF line by SeamAll above the neck and HemAllowance
                                ' below the hem, except garment type 1.
                                If udtSetting.SeamAll > 0.0 Then
                                    If udtStyle.CFBoxPleat = False Then

                                        Select Case udtStyle.FNeckline
                                            Case 9, 10, 18
                                                dpP0.X = FExtension + udtSetting.SeamAll
                                                dpP0.Y = CfHem.Y
                                                dpP1.X = FExtension + udtSetting.SeamAll
                                                dpP1.Y = CfHem.Y - HemAllowance
                                                DrawHemlineSeam(dpP0, dpP1)

                                                dpP0.X = FExtension
                                                dpP0.Y = CfHem.Y - HemAllowance
                                                dpP1.X = FExtension + udtSetting.SeamAll
                                                dpP1.Y = CfHem.Y - HemAllowance
                                                DrawHemlineSeam(dpP0, dpP1)

                                            Case Else
                                                If giGarmentType <> 1 Then
                                                    dpP1.X = CfNeckPt.X
                                                    dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                                                    DrawCF(CfNeckPt, dpP1)

                                                    dpP1.X = CfHem.X
                                                    dpP1.Y = CfHem.Y - HemAllowance
                                                    DrawCF(CfHem, dpP1)
                                                End If
                                        End Select

                                    End If

                                End If

                                ' Records the pleat's neck position as half of PleatWidth out from
                                ' the CF, at neck height, for later use.
                                gdpCfPleatAtNeck.X = udtSetting.PleatWidth / 2
                                gdpCfPleatAtNeck.Y = CfNeckPt.Y

                                ' Mark collar placement line
                                If udtStyle.UClosure = 0 And udtStyle.CollarStyle = 11 Then
                                    dpP0.X = -((udtSetting.ButtonWidth + 0.5) / 2)
                                    dpP0.Y = CfNeckPt.Y + udtSetting.SeamAll
                                    dpP1.X = -((udtSetting.ButtonWidth + 0.5) / 2)
                                    dpP1.Y = CfNeckPt.Y - 6.0
                                    DrawMarkings(dpP0, dpP1)

                                    dpP0.X = 0
                                    dpP0.Y = CfNeckPt.Y - 6.0
                                    dpP1.X = -((udtSetting.ButtonWidth + 0.5) / 2)
                                    dpP1.Y = CfNeckPt.Y - 6.0
                                    DrawMarkings(dpP0, dpP1)
                                End If

                        End Select

                    End If

                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Draws a single-breasted front: a CF line, an extension edge at X = FExtension, a neck line
    ''' across to it and a hem. It also records gdFinCFLength and gdStartButton for the button
    ''' layout.
    ''' </summary>
    Friend Sub DrawSingleBreastedClosure(ByVal FExtension As Double, ByVal CfNeckPt As modStructures.Point2d,
                                         ByVal FNeckPt As modStructures.Point2d, ByVal CfHem As modStructures.Point2d, ByVal HemAllowance As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        Select Case udtStyle.HemShape
            ' HemShape 11 rounds the front corner. The CF and extension lines stop three inches
            ' above the hem, and an arc runs from (FExtension, hem + 3) through (-2.75, hem) to
            ' (-3, hem).
            Case 11
                dpP0.X = CfHem.X
                dpP0.Y = CfHem.Y + 3.0
                DrawCF(dpP0, CfNeckPt)

                dpP0.X = FExtension
                dpP0.Y = CfHem.Y + 3.0
                dpP1.X = FExtension
                dpP1.Y = CfNeckPt.Y
                AddLineBP(dpP0, dpP1)

                dpP0.X = FExtension
                dpP0.Y = CfHem.Y + 3.0
                dpP1.X = -2.75
                dpP1.Y = CfHem.Y
                dpP2.X = -3.0
                dpP2.Y = CfHem.Y
                AddArcBP(dpP0, dpP1, dpP2)

            Case Else
                DrawCF(CfHem, CfNeckPt)

                dpP0.X = FExtension
                dpP0.Y = CfHem.Y
                dpP1.X = FExtension
                dpP1.Y = CfNeckPt.Y
                AddLineBP(dpP0, dpP1)

                dpP1.X = FExtension
                dpP1.Y = CfNeckPt.Y
                ' Necklines 11 and 12 draw the neck edge across the extension as a marking. All
                ' others draw it as a cut line.
                Select Case udtStyle.FNeckline
                    Case 11, 12
                        DrawMarkings(CfNeckPt, dpP1)
                    Case Else
                        AddLineBP(CfNeckPt, dpP1)
                End Select


                dpP0.X = FExtension
                dpP0.Y = CfHem.Y
                ' A full hemline is drawn only for HemShape 1 with no hemline treatment, for
                ' styles not in the listed group, not garment type 5 and not component flag 2.
                ' Every other case gets a straight line.
                Select Case udtStyle.HemShape
                    Case 1
                        If udtStyle.HemlineTreatment = 0 Then
                            Select Case udtStyleText.UStyle

                                Case "Classic Vest", "Pinafore Vest", "Crop Top", "Cropped", "Oversized", "Oversized Shirt"
                                    AddLineBP(dpP0, CfHem)
                                Case Else
                                    If giGarmentType = 5 Then
                                        AddLineBP(dpP0, CfHem)
                                    Else
                                        If giComponentFlag = 2 Then
                                            AddLineBP(dpP0, CfHem)
                                        Else
                                            DrawHemline(dpP0, CfHem)
                                        End If
                                    End If

                            End Select
                        Else
                            AddLineBP(dpP0, CfHem)
                        End If
                    Case Else
                        AddLineBP(dpP0, CfHem)
                End Select

            End Select

        ' Both globals are set after either hem branch, using the hem point passed in.
        ' gdStartButton takes the neck height as the first button position.
        gdFinCFLength = LINELENGTH(CfHem, CfNeckPt)
        gdStartButton = CfNeckPt.Y

        dpP0.X = -0.125
        dpP0.Y = CfNeckPt.Y / 2
        DrawCFText(dpP0)

        If udtSetting.SeamAll > 0.0 Then
            ' The listed styles leave by the GoTo and get no hem seam.
            Select Case udtStyleText.UStyle
                Case "Classic Vest", "Pinafore Vest", "Crop Top", "Cropped", "Oversized", "Oversized Shirt"
                    GoTo ExitLbl
                Case Else

            End Select

            ' The hem seam for HemShape 1 with no treatment is an outline SeamAll past the
            ' extension and HemAllowance below the hem. With FExtension 1, SeamAll 0.5 and
            ' HemAllowance 2, its outer corner is at (1.5, CfHem.Y - 2).
            If giGarmentType <> 5 And giComponentFlag <> 2 Then
                Select Case udtStyle.HemlineTreatment
                    Case 0

                        Select Case udtStyle.HemShape
                            Case 1
                                dpP0.X = 0.0
                                dpP0.Y = CfHem.Y - HemAllowance
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)

                                dpP0.X = FExtension + udtSetting.SeamAll
                                dpP0.Y = CfHem.Y
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)


                        End Select

                    Case Else

                End Select

            End If
ExitLbl:
        End If

    End Sub

    ''' <summary>
    ''' Draws a folded button placket: the CF line, a fold line at FExtension and an outer cut edge
    ''' at three times FExtension. With FExtension 1, the fold is at X 1 and the cut edge at X 3.
    ''' </summary>
    Friend Sub DrawButtonPlacketClosure(ByVal FExtension As Double, ByVal CfNeckPt As modStructures.Point2d,
                                        ByVal FNeckPt As modStructures.Point2d, ByVal CfHem As modStructures.Point2d, ByVal HemAllowance As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        DrawCF(CfNeckPt, CfHem)

        ' Records the finished CF length and the first button height from the unchanged hem and
        ' neck points.
        gdFinCFLength = LINELENGTH(CfHem, CfNeckPt)
        gdStartButton = CfNeckPt.Y

        dpP0.X = 0.0
        dpP0.Y = CfNeckPt.Y - 2.0
        DrawCFText(dpP0)

        dpP0.X = FExtension
        dpP0.Y = CfHem.Y
        dpP1.X = FExtension
        dpP1.Y = CfNeckPt.Y
        DrawMarkings(dpP0, dpP1)

        dpP0.X = FExtension
        dpP0.Y = CfNeckPt.Y - 2.0
        DrawFoldlineText(dpP0)

        dpP0.X = FExtension * 3
        dpP0.Y = CfHem.Y
        dpP1.X = FExtension * 3
        dpP1.Y = CfNeckPt.Y
        AddLineBP(dpP0, dpP1)

        dpP1.X = FExtension * 3
        dpP1.Y = CfNeckPt.Y
        AddLineBP(CfNeckPt, dpP1)

        dpP0.X = FExtension * 3
        dpP0.Y = CfHem.Y

        ' The hem runs from the placket's outer edge back to the CF. It is drawn as a full hemline
        ' only for HemShape 1 without treatment, for styles outside the listed group and not
        ' garment type 5.
        Select Case udtStyle.HemShape
            Case 1

                If udtStyle.HemlineTreatment = 0 Then
                    Select Case udtStyleText.UStyle
                        Case "Crop Top", "Cropped", "Oversized", "Oversized Shirt"
                            AddLineBP(dpP0, CfHem)
                        Case Else
                            If giGarmentType = 5 Then
                                AddLineBP(dpP0, CfHem)
                            Else
                                DrawHemline(dpP0, CfHem)
                            End If

                    End Select
                Else
                    AddLineBP(dpP0, CfHem)
                End If
            Case Else
                AddLineBP(dpP0, CfHem)
        End Select

        If udtSetting.SeamAll > 0.0 Then

            If giGarmentType <> 5 Then
                Select Case udtStyle.HemlineTreatment
                    Case 0
                        ' For shaped hems, HemShape above 1, the hem allowance drops to the seam
                        ' allowance before the seam outline is drawn.
                        If udtStyle.HemShape > 1 Then HemAllowance = udtSetting.SeamAll

                        dpP0.X = CfHem.X
                        dpP0.Y = CfHem.Y - HemAllowance
                        ' The seam corner sits SeamAll beyond the placket's outer edge, for
                        ' example at X 3.5 for FExtension 1 and SeamAll 0.5.
                        dpP1.X = FExtension * 3 + udtSetting.SeamAll
                        dpP1.Y = CfHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)

                        dpP0.X = FExtension * 3 + udtSetting.SeamAll
                        dpP0.Y = CfHem.Y
                        dpP1.X = FExtension * 3 + udtSetting.SeamAll
                        dpP1.Y = CfHem.Y - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                End Select
            End If
        End If

    End Sub

    ''' <summary>
    ''' Draws a hidden placket whose marking lines are spaced from ButtonWidth. Each spacing unit is
    ''' half the button width plus ft.
    ''' </summary>
    Friend Sub DrawHiddenPlacketClosure(ByVal FExtension As Double, ByVal CfNeckPt As modStructures.Point2d,
                                        ByVal FNeckPt As modStructures.Point2d, ByVal CfHem As modStructures.Point2d, ByVal HemAllowance As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim ft As Double = 0

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' ft is 0.25 for buttons under 0.75 and 0.5 from 0.75 up. The two tests cover every value,
        ' so exactly one applies.
        If udtSetting.ButtonWidth < 0.75 Then ft = 0.25
        If udtSetting.ButtonWidth >= 0.75 Then ft = 0.5

        DrawCF(CfHem, CfNeckPt)
        gdFinCFLength = LINELENGTH(CfHem, CfNeckPt)
        gdStartButton = CfNeckPt.Y

        dpP0.X = -0.125
        dpP0.Y = CfNeckPt.Y / 2
        DrawCFText(dpP0)

        dpP0.X = FExtension
        dpP0.Y = CfHem.Y
        Select Case udtStyle.HemShape
            Case 1
                If giGarmentType = 5 Then
                    AddLineBP(dpP0, CfHem)
                Else
                    ' This test reads the text form of the hemline treatment ("None"), not the
                    ' numeric code the other routines use.
                    If udtStyleText.HemlineTreatment = "None" Then
                        DrawHemline(dpP0, CfHem)
                    Else
                        AddLineBP(dpP0, CfHem)
                    End If
                End If
            Case Else
                AddLineBP(dpP0, CfHem)
        End Select

        ' The marking lines sit at one, three and five spacing units, the last moved in by 0.125.
        ' For ButtonWidth 0.5 they are at 0.5, 1.5 and 2.375. For ButtonWidth 1.0 they are at 1.0,
        ' 3.0 and 4.875.
        dpP0.X = udtSetting.ButtonWidth / 2 + ft
        dpP0.Y = CfHem.Y
        dpP1.X = udtSetting.ButtonWidth / 2 + ft
        dpP1.Y = CfNeckPt.Y
        DrawMarkings(dpP0, dpP1)

        dpP0.X = (udtSetting.ButtonWidth / 2 + ft) * 3
        dpP0.Y = CfHem.Y
        dpP1.X = (udtSetting.ButtonWidth / 2 + ft) * 3
        dpP1.Y = CfNeckPt.Y + 0.125
        DrawMarkings(dpP0, dpP1)

        dpP0.X = ((udtSetting.ButtonWidth / 2 + ft) * 5) - 0.125
        dpP0.Y = CfHem.Y
        dpP1.X = ((udtSetting.ButtonWidth / 2 + ft) * 5) - 0.125
        dpP1.Y = CfNeckPt.Y
        DrawMarkings(dpP0, dpP1)

        ' The outer edge and the middle marking stop 0.125 above the neck, so the neck edge
        ' zigzags: up to the middle marking and back down.
        dpP0.X = FExtension
        dpP0.Y = CfHem.Y
        dpP1.X = FExtension
        dpP1.Y = CfNeckPt.Y + 0.125
        AddLineBP(dpP0, dpP1)

        dpP1.X = udtSetting.ButtonWidth / 2 + ft
        dpP1.Y = CfNeckPt.Y
        AddLineBP(CfNeckPt, dpP1)

        dpP0.X = udtSetting.ButtonWidth / 2 + ft
        dpP0.Y = CfNeckPt.Y
        dpP1.X = (udtSetting.ButtonWidth / 2 + ft) * 3
        dpP1.Y = CfNeckPt.Y + 0.125
        AddLineBP(dpP0, dpP1)

        dpP0.X = (udtSetting.ButtonWidth / 2 + ft) * 3
        dpP0.Y = CfNeckPt.Y + 0.125
        dpP1.X = ((udtSetting.ButtonWidth / 2 + ft) * 5) - 0.125
        dpP1.Y = CfNeckPt.Y
        AddLineBP(dpP0, dpP1)

        dpP0.X = ((udtSetting.ButtonWidth / 2 + ft) * 5) - 0.125
        dpP0.Y = CfNeckPt.Y
        dpP1.X = FExtension
        dpP1.Y = CfNeckPt.Y + 0.125
        AddLineBP(dpP0, dpP1)

        ' The hem seam is drawn only for HemShape 1 with no treatment and garment types other than
        ' 5. It reaches SeamAll past FExtension.
        If udtSetting.SeamAll > 0.0 Then

            If giGarmentType <> 5 Then
                Select Case udtStyle.HemlineTreatment
                    Case 0
                        Select Case udtStyle.HemShape
                            Case 1

                                dpP0.X = CfHem.X
                                dpP0.Y = CfHem.Y - HemAllowance
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)

                                dpP0.X = FExtension + udtSetting.SeamAll
                                dpP0.Y = CfHem.Y
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)

                        End Select
                End Select
            End If
        End If

    End Sub

    ''' <summary>
    ''' Draws a zipper front. The CF is a plain boundary line, not a labelled fold, and FDarts 7
    ''' folds the side dart into it as in DrawFrontNoClosure.
    ''' </summary>
    Friend Sub DrawFrontZipperClosure(ByVal FExtension As Double, ByVal CfNeckPt As modStructures.Point2d,
                                      ByVal FNeckPt As modStructures.Point2d, ByVal CfHem As modStructures.Point2d, ByVal HemAllowance As Double,
                                      ByVal SideDartAngle As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' Component flag 2 draws only the CF edge and label and skips the dart and hem seam.
        If giComponentFlag = 2 Then
            AddLineBP(CfHem, CfNeckPt)

            dpP0.X = -0.125
            dpP0.Y = CfNeckPt.Y - 1
            DrawCFText(dpP0)

        Else

            Select Case udtStyle.FDarts

                Case 7
                    BustCupAdjustment(BustAdj)
                    GetFrontDartPoint(FUDartPoint, FLDartPoint)

                    LegLength = LINELENGTH(FUDartPoint, CfNeckPt)
                    ' The CF neck point and a point level with the dart apex are rotated about
                    ' FUDartPoint by SideDartAngle. This leaves a dart opening between CenterTop
                    ' and CenterBottom on the CF.
                    LinePt(FUDartPoint, CfNeckPt, LegLength, SideDartAngle, CfNeckPt)

                    CenterBottom.X = 0.0
                    CenterBottom.Y = FUDartPoint.Y

                    LegLength = LINELENGTH(FUDartPoint, CenterBottom)
                    LinePt(FUDartPoint, CenterBottom, LegLength, SideDartAngle, CenterTop)

                    AddLineBP(CfNeckPt, CenterTop)
                    AddLineBP(CfHem, CenterBottom)

                    ' FDartShape chooses the dart form: 2 for curved legs, 3 for an eased arc, any
                    ' other value for straight legs.
                    Select Case udtStyle.FDartShape
                        Case 2
                            TrueDartEnd(CenterTop, CenterBottom, dpP0, FUDartPoint, DartPt)

                            ' Each curved leg bends through a point off the middle of the straight
                            ' leg. The point lies a right angle from the leg and 0.4 of
                            ' QUARTERINCH out: -gdRAngle for the upper leg, +gdRAngle for the
                            ' lower.
                            LocateMid(FUDartPoint, CenterTop, dpMidDart)
                            LegLength = LINELENGTH(FUDartPoint, dpMidDart)
                            LinePt(dpMidDart, FUDartPoint, LegLength, -gdRAngle, dpP2)
                            Locate(dpMidDart, dpP2, QUARTERINCH / 2.5, dpP2)
                            DrawCurvedUpperDartLeg(DartPt, dpP2, CenterTop)

                            LocateMid(FUDartPoint, CenterBottom, dpMidDart)
                            LegLength = LINELENGTH(FUDartPoint, dpMidDart)
                            LinePt(dpMidDart, FUDartPoint, LegLength, gdRAngle, dpP2)
                            Locate(dpMidDart, dpP2, QUARTERINCH / 2.5, dpP2)
                            DrawCurvedUpperDartLeg(DartPt, dpP2, CenterBottom)

                        Case 3
                            ' The eased form replaces the dart with an arc bulging 0.1 past the
                            ' midpoint of the opening. Ease circles are placed one inch along the
                            ' CF from each dart end.
                            LocateMid(CenterTop, CenterBottom, P0)
                            P0.X = P0.X + 0.1
                            AddArcBP(CenterTop, P0, CenterBottom)

                            Locate(CenterTop, CfNeckPt, 1.0, P0)
                            Locate(CenterBottom, CfHem, 1.0, P1)
                            EaseCircleMarking(P0)
                            EaseCircleMarking(P1)

                        Case Else
                            TrueDartEnd(CenterTop, CenterBottom, dpP0, FUDartPoint, DartPt)
                            DrawDartLeg(CenterTop, DartPt)
                            DrawDartLeg(CenterBottom, DartPt)

                    End Select

                    ' The label is placed three units below the lower dart end, not halfway up the
                    ' neck.
                    dpP0.X = -0.125
                    dpP0.Y = CenterBottom.Y - 3
                    DrawCFText(dpP0)

                Case Else
                    Select Case udtStyle.HemShape
                        ' HemShape 11 uses the same rounded corner as the single-breasted front:
                        ' the CF stops three inches above the hem, and an arc ends at (-3, hem).
                        Case 11
                            dpP0.X = CfHem.X
                            dpP0.Y = CfHem.Y + 3.0
                            AddLineBP(dpP0, CfNeckPt)

                            dpP0.X = FExtension
                            dpP0.Y = CfHem.Y + 3.0
                            dpP1.X = -2.75
                            dpP1.Y = CfHem.Y
                            dpP2.X = -3.0
                            dpP2.Y = CfHem.Y
                            AddArcBP(dpP0, dpP1, dpP2)

                        Case Else
                            AddLineBP(CfHem, CfNeckPt)

                    End Select

                    ' gdFinCFLength is set only in this non-dart branch, from the unchanged hem
                    ' and neck points.
                    gdFinCFLength = LINELENGTH(CfHem, CfNeckPt)

                    ' Always true here, since flag 2 was handled by the outer branch.
                    If giComponentFlag <> 2 Then
                        dpP0.X = -0.125
                        dpP0.Y = CfNeckPt.Y / 2
                        DrawCFText(dpP0)
                    End If

            End Select

            If udtSetting.SeamAll > 0.0 Then
                Select Case udtStyleText.UStyle
                    ' The listed styles leave by the GoTo and get no hem seam.
                    Case "Classic Vest", "Pinafore Vest", "Crop Top", "Cropped"
                        GoTo ExitLbl
                    Case Else

                End Select

                Select Case udtStyle.HemShape
                    Case 1

                        ' The hem seam is drawn only for HemShape 1 and only when component flag
                        ' 2, garment types 3 and 5, and neckline 14 are all excluded.
                        If giComponentFlag <> 2 And giGarmentType <> 3 And udtStyle.FNeckline <> 14 And giGarmentType <> 5 Then

                            dpP0.X = FExtension + udtSetting.SeamAll
                            dpP0.Y = CfHem.Y
                            dpP1.X = FExtension + udtSetting.SeamAll
                            dpP1.Y = CfHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)

                            dpP0.X = FExtension
                            dpP0.Y = CfHem.Y - HemAllowance
                            dpP1.X = FExtension + udtSetting.SeamAll
                            dpP1.Y = CfHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                    Case Else

                End Select
ExitLbl:
            End If

        End If

    End Sub

    ''' <summary>
    ''' Draws a surplice front: a sloping edge from the neck point to the extension at X =
    ''' FExtension, then down to the hem. The layout depends on garment type and length, and no CF
    ''' neck point is used.
    ''' </summary>
    Friend Sub DrawSurpliceClosure(ByVal FExtension As Double, ByVal FNeckPt As modStructures.Point2d,
                                   ByVal CfHem As modStructures.Point2d, ByVal HemAllowance As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case giGarmentType
            ' For garment types 3 and 5, ULength 4 slopes to the extension at Y 0 and drops to the
            ' hem. Other lengths slope straight to the hem corner and start the CF line at
            ' EIGHT_INCH.
            Case 3, 5
                Select Case udtStyle.ULength

                    Case 4
                        dpP1.X = 0.0
                        dpP1.Y = 0.0
                        DrawCF(CfHem, dpP1)

                        dpP1.X = FExtension
                        dpP1.Y = 0.0
                        AddLineBP(FNeckPt, dpP1)

                        dpP0.X = FExtension
                        dpP0.Y = 0.0
                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y
                        AddLineBP(dpP0, dpP1)

                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y
                        AddLineBP(CfHem, dpP1)


                    Case Else
                        dpP1.X = 0.0
                        dpP1.Y = EIGHT_INCH
                        DrawCF(CfHem, dpP1)

                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y
                        AddLineBP(FNeckPt, dpP1)

                        dpP1.X = FExtension
                        dpP1.Y = CfHem.Y
                        AddLineBP(CfHem, dpP1)

                End Select
            Case Else
                ' The CF line and the vertical part of the extension are drawn only when the hem
                ' lies below Y 0. Otherwise the sloping edge runs straight to its end point.
                If CfHem.Y < 0.0 Then
                    dpP1.X = 0.0
                    dpP1.Y = 0.0
                    DrawCF(CfHem, dpP1)
                End If

                dpP1.X = FExtension
                ' A belted front ends the sloping edge at the kick pleat height, not at Y 0.
                If udtStyle.BeltedFront = True Then
                    dpP1.Y = udtSetting.KickPleatHeight
                Else
                    dpP1.Y = 0.0
                End If
                AddLineBP(gdpFNeckPt, dpP1)

                If CfHem.Y < 0.0 Then
                    dpP0.X = FExtension
                    dpP0.Y = 0.0
                    dpP1.X = FExtension
                    dpP1.Y = CfHem.Y
                    AddLineBP(dpP0, dpP1)
                End If

                dpP1.X = FExtension
                dpP1.Y = CfHem.Y
                ' A full hemline is drawn only with no hemline treatment and HemShape 1. Any
                ' treatment or shaped hem gets a straight line.
                If udtStyle.HemlineTreatment > 0 Then
                    AddLineBP(CfHem, dpP1)
                Else
                    If udtStyle.HemShape > 1 Then
                        AddLineBP(CfHem, dpP1)
                    Else
                        DrawHemline(CfHem, dpP1)
                    End If
                End If

        End Select

        If udtSetting.SeamAll > 0.0 Then
            If giGarmentType <> 3 And giGarmentType <> 5 Then
                Select Case udtStyle.HemShape

                    Case 1
                        ' Like the hidden placket, the seam test reads the treatment text "None"
                        ' rather than its numeric code.
                        Select Case udtStyleText.HemlineTreatment
                            Case "None"

                                dpP0.X = FExtension + udtSetting.SeamAll
                                dpP0.Y = CfHem.Y
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)

                                ' The bottom seam is drawn in two pieces, X 0 to FExtension and
                                ' FExtension to FExtension + SeamAll, meeting the vertical seam at
                                ' the outer corner.
                                dpP0.X = 0.0
                                dpP0.Y = CfHem.Y - HemAllowance
                                dpP1.X = FExtension
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)

                                dpP0.X = FExtension
                                dpP0.Y = CfHem.Y - HemAllowance
                                dpP1.X = FExtension + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                        End Select
                    Case Else

                End Select
            End If
        End If

    End Sub

    ''' <summary>
    ''' Draws a vee front: the CF line is a short marked segment, and the edge slopes from the neck
    ''' point to the extension. The endpoints depend on garment type, length and style. Garment
    ''' types not listed draw nothing.
    ''' </summary>
    Friend Sub DrawVeeFrontClosure(ByVal FExtension As Double, ByVal CfNeckPt As modStructures.Point2d,
                                   ByVal FNeckPt As modStructures.Point2d, ByVal CfHem As modStructures.Point2d, ByVal HemAllowance As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case giGarmentType
            Case 2, 4, 7
                Select Case udtStyleText.UStyle
                    ' For "Peplum" and cropped styles, the CF runs from half an inch above the hem
                    ' to four below the neck. The edge meets the extension at half the neck
                    ' height. With CfNeckPt.Y 12, that point is (FExtension, 6).
                    Case "Peplum", "Crop Top", "Cropped"

                        dpP0.X = 0.0
                        dpP0.Y = CfHem.Y + 0.5
                        dpP1.X = 0.0
                        dpP1.Y = CfNeckPt.Y - 4.0
                        DrawCF(dpP0, dpP1)

                        dpP1.X = FExtension
                        dpP1.Y = CfNeckPt.Y / 2
                        AddLineBP(gdpFNeckPt, dpP1)

                        dpP1.X = FExtension
                        dpP1.Y = CfNeckPt.Y / 2
                        AddLineBP(CfHem, dpP1)
                    Case Else
                        Select Case udtStyleText.UStyle
                            ' "Box" starts the CF marking at Y 0. Other styles start it three
                            ' inches lower. Both end it at Y 5.
                            Case "Box"
                                dpP0.X = 0.0
                                dpP0.Y = 0.0
                                dpP1.X = 0.0
                                dpP1.Y = 5.0
                            Case Else
                                dpP0.X = 0.0
                                dpP0.Y = -THREE_INCH
                                dpP1.X = 0.0
                                dpP1.Y = 5.0
                        End Select
                        DrawCF(dpP0, dpP1)

                        dpP1.X = FExtension
                        dpP1.Y = 0.0
                        Select Case udtStyleText.UStyle
                            ' "Raglan" starts the sloping edge from gdpFMidNeck instead of the
                            ' front neck point.
                            Case "Raglan"
                                AddLineBP(gdpFMidNeck, dpP1)
                            Case Else
                                AddLineBP(gdpFNeckPt, dpP1)

                        End Select

                End Select
            Case 3, 5
                Select Case udtStyle.ULength
                    Case 4
                        dpP0.X = 0.0
                        dpP0.Y = -THREE_INCH
                        dpP1.X = 0.0
                        dpP1.Y = 5.0
                        DrawCF(dpP0, dpP1)

                        dpP1.X = FExtension
                        dpP1.Y = 0.0

                        Select Case udtStyleText.UStyle
                            Case "Raglan"
                                AddLineBP(gdpFMidNeck, dpP1)
                            Case Else
                                AddLineBP(gdpFNeckPt, dpP1)

                        End Select

                        ' For ULength 4, the hem is joined straight up to the extension point at Y
                        ' 0, so the front ends in a point.
                        dpP1.X = FExtension
                        dpP1.Y = 0.0
                        AddLineBP(CfHem, dpP1)

                    Case Else
                        dpP0.X = 0.0
                        dpP0.Y = CfHem.Y + 0.5
                        dpP1.X = 0.0
                        dpP1.Y = CfNeckPt.Y - 4.0
                        DrawCF(dpP0, dpP1)

                        ' Other lengths meet the extension FNeckDepth below the CF neck. With
                        ' CfNeckPt.Y 10 and FNeckDepth 4, the meeting point is (FExtension, 6),
                        ' and the hem rises to the same point.
                        dpP1.X = FExtension
                        dpP1.Y = CfNeckPt.Y - udtSetting.FNeckDepth
                        Select Case udtStyleText.UStyle
                            Case "Raglan"
                                AddLineBP(gdpFMidNeck, dpP1)
                            Case Else
                                AddLineBP(gdpFNeckPt, dpP1)

                        End Select

                        dpP1.X = FExtension
                        dpP1.Y = CfNeckPt.Y - udtSetting.FNeckDepth
                        AddLineBP(CfHem, dpP1)


                End Select
            Case Else

        End Select

    End Sub

    ''' <summary>
    ''' Draws a diagonal front: the CF line, a neck edge out to the extension a quarter inch below
    ''' the neck, and a straight edge back to the CF hem.
    ''' </summary>
    Friend Sub DrawDiagonalClosure(ByVal FExtension As Double, ByVal CfNeckPt As modStructures.Point2d,
                                   ByVal CfHem As modStructures.Point2d, ByVal HemAllowance As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        DrawCF(CfNeckPt, CfHem)

        dpP1.X = FExtension
        dpP1.Y = CfNeckPt.Y - QUARTERINCH
        AddLineBP(CfNeckPt, dpP1)

        dpP0.X = FExtension
        dpP0.Y = CfNeckPt.Y - QUARTERINCH
        AddLineBP(dpP0, CfHem)

        ' The hem seam is a SeamAll-wide corner at the CF hem, HemAllowance deep. It is drawn at X
        ' = SeamAll, not past the extension.
        If udtSetting.SeamAll > 0.0 Then

            dpP0.X = 0.0
            dpP0.Y = CfHem.Y - HemAllowance
            dpP1.X = udtSetting.SeamAll
            dpP1.Y = CfHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = udtSetting.SeamAll
            dpP0.Y = CfHem.Y
            dpP1.X = udtSetting.SeamAll
            dpP1.Y = CfHem.Y - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)

        End If

    End Sub

    ''' <summary>
    ''' Alternate entry that takes the CF neck point from the caller and shortens the hem by
    ''' udtSetting.CfExtension. It then dispatches to the same closure routines as DrawCenterFront.
    ''' </summary>
    Friend Sub DrawAlternateCenterFront(ByVal CfNeckPt As modStructures.Point2d, ByVal FinLength As Double, ByVal FExtension As Double,
                                        ByVal HemAllowance As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim CfHem As modStructures.Point2d
        Dim ft As Double = 0

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        CfHem.X = CfNeckPt.X
        ' CfHem is moved by CfExtension. With FinLength 20 and CfExtension 2, it sits at Y 18,
        ' directly under the neck point.
        CfHem.Y = FinLength - udtSetting.CfExtension

        ' ft is computed here but none of the calls below receive it. DrawHiddenPlacketClosure
        ' computes its own.
        If udtSetting.ButtonWidth < 0.75 Then ft = 0.25
        If udtSetting.ButtonWidth >= 0.75 Then ft = 0.5

        If udtStyleText.TrainStyle = "Cut On" Then
            HemAllowance = udtSetting.SeamAll
        End If

        ' Garment type 3, like a cut-on train, uses the seam allowance as the hem allowance.
        If giGarmentType = 3 Then
            HemAllowance = udtSetting.SeamAll
        End If

        Select Case udtStyle.UClosure
            Case 0, 6, 13
                ' FNeckPt is passed as Nothing, which gives a zero-valued structure, and
                ' SideDartAngle is passed as 0.0.
                DrawFrontNoClosure(FExtension, CfNeckPt, Nothing, CfHem, HemAllowance, 0.0, iLayerNum, LayerColor)

            Case 3, 4
                DrawSingleBreastedClosure(FExtension, CfNeckPt, Nothing, CfHem, HemAllowance, iLayerNum, LayerColor)

            Case 2, 17
                DrawFrontZipperClosure(FExtension, CfNeckPt, Nothing, CfHem, HemAllowance, 0.0, iLayerNum, LayerColor)

            Case 12
                ' The surplice routine takes the global front neck point directly, since it never
                ' uses a CF neck point.
                DrawSurpliceClosure(FExtension, gdpFNeckPt, CfHem, HemAllowance, iLayerNum, LayerColor)

            Case 5
                DrawButtonPlacketClosure(FExtension, CfNeckPt, Nothing, CfHem, HemAllowance, iLayerNum, LayerColor)

            Case 8
                DrawHiddenPlacketClosure(FExtension, CfNeckPt, Nothing, CfHem, HemAllowance, iLayerNum, LayerColor)

            Case 10
                DrawVeeFrontClosure(FExtension, CfNeckPt, Nothing, CfHem, HemAllowance, iLayerNum, LayerColor)

            Case 11
                DrawDiagonalClosure(FExtension, CfNeckPt, CfHem, HemAllowance, iLayerNum, LayerColor)
        End Select

        ' Unlike DrawCenterFront, the box pleat here is not skipped when giComponentFlag is 2.
        If udtStyle.CFBoxPleat = True Then DrawCenterFrontBoxPleat(CfNeckPt, CfHem, HemAllowance)

    End Sub

End Module
