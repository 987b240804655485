' Draws skirt pattern pieces into the active CAD drawing, one Sub per front or back piece of a
' style. Each Sub picks a layer with GetLayer and fills the shared module-level points (CfWaistPt,
' FSideHip, CbHem and the like), either through GetSkirtDimensions or by direct arithmetic. It
' then traces the outline with AddLineBP and AddArcBP, adds seam allowance only when
' udtSetting.SeamAll is above zero, labels the piece and sometimes shifts it with SeparatePieces.
' Center front sits at X = 0, back pieces are measured in from X = -gdBodyWidth, and the hem level
' is mostly Y = 0 with the waist above it; the numbers 108, 112 and 131 tag the front, back and
' front yoke pieces. dPanelHeight and FInsetLength are set only by DressInsetPleatsSkirtSideFront
' and read by DressInsetPleatsSkirtSideBack, so the front must be drawn first.
Partial Friend Module modSkirtStyles

    ' front points
    ' back points
    ' duplicated points

    Friend Sub DressInsetPleatsSkirtSideFront()
        Try
            ' Layer selector 1 is used for every front skirt piece in this module; the back
            ' routines pass 2.
            Call GetLayer(iLayerNum, colLayerColor, 1)

            ' All twelve arguments are outputs shared with the rest of the module; later steps
            ' read FSideHip, FCwd and FDart from here.
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            ' The FSideHem set here is replaced at the foot of the inset line further down, so
            ' only CfHem from this call reaches the hemline.
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            ' draw center front sewing lines
            Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
            Call DressFrontWaistDarts()

            ' determine width of inset panel
            dPanelHeight = udtSetting.KickPleatHeight
            ' The panel top may not sit higher than the side hip point, so the side seam below the
            ' hip always runs downward. For example, KickPleatHeight 10 with FSideHip.Y 8 puts the
            ' panel top at 8.
            If dPanelHeight > FSideHip.Y Then dPanelHeight = FSideHip.Y
            ' The inset line lies the center-front width plus the full front dart in from center
            ' front. For example, FCwd 5 and FDart 1 give X = -6.
            DartPt1.X = -(FCwd + FDart)

            ' side seam outline
            Call AddLineBP(CfWaistPt, FSideWaist)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            ' The side curve runs from side waist to side hip through a guide point placed 0.25
            ' directly above the hip point.
            Call AddArcBP(FSideWaist, dpP1, FSideHip)
            dpP0.X = FSideHip.X
            dpP0.Y = dPanelHeight
            ' Below the hip the side seam drops straight to the panel top, then turns across to
            ' the inset line.
            Call AddLineBP(FSideHip, dpP0)
            dpP0.X = FSideHip.X
            dpP0.Y = dPanelHeight
            dpP1.X = DartPt1.X
            dpP1.Y = dPanelHeight
            Call AddLineBP(dpP0, dpP1)

            ' FInsetLength is the horizontal width of the panel opening.
            ' DressInsetPleatsSkirtSideBack uses it to offset the back piece.
            FInsetLength = LINELENGTH(dpP0, dpP1)

            ' inset line
            dpP0.X = DartPt1.X
            dpP0.Y = dPanelHeight
            dpP1.X = DartPt1.X
            dpP1.Y = 0
            ' The inset edge runs straight down from the panel top to hem level at Y = 0.
            Call AddLineBP(dpP0, dpP1)

            FSideHem.X = DartPt1.X
            ' Moving the side hem to the foot of the inset line makes the hemline end at the
            ' inset, not at the outer side seam.
            FSideHem.Y = 0

            Call DrawHemline(FSideHem, CfHem)
            ' gdHemLength records the front hem span from the inset foot to center front.
            gdHemLength = LINELENGTH(FSideHem, CfHem)
            If udtSetting.SeamAll > 0 Then
                Call DrawStraightFrontHemline(FSideHem)
                Call AddSeams(108, colLFront, True)
            End If

            ' Seated figures get the hip tuck drawn by DrawSkirtCrotchTuck.
            If udtMeas.SeatedFigure Then
                Call DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
            End If

            If udtStyle.FKickPleat Then
                Call DrawFrontKickPleat(0)
            End If

            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            ' The label is placed 4 units left of center front and 4 units below the waist.
            Call DrawStyleText(dpP0, 108)

        Catch ex As Exception
            ' Any exception ends drawing of this piece where it occurred and is reported under
            ' this method's name.
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' No Try block guards this routine. It reads dPanelHeight and FInsetLength as the front
    ''' routine left them, so it must follow DressInsetPleatsSkirtSideFront in the same run.
    ''' </summary>
    Friend Sub DressInsetPleatsSkirtSideBack()
        Call GetLayer(iLayerNum, colLayerColor, 2)

        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        Call SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)
        Call DressBackWaistDarts()

        ' The back inset line is measured in from X = -gdBodyWidth by the back center width plus
        ' half the back dart, where the front uses the full dart. For example, gdBodyWidth 20,
        ' BCwd 4 and BDart 2 give X = -15.
        BDartPt1.X = -(gdBodyWidth - (BCwd + (BDart / 2)))

        Call AddLineBP(CbWaistPt, BSideWaist)
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        Call AddArcBP(BSideWaist, dpP1, BSideHip)
        dpP0.X = BSideHip.X
        ' The panel top reuses the front's clamped height, so both inset openings start at the
        ' same level.
        dpP0.Y = dPanelHeight
        Call AddLineBP(BSideHip, dpP0)
        dpP0.X = BSideHip.X
        dpP0.Y = dPanelHeight
        dpP1.X = BDartPt1.X
        dpP1.Y = dPanelHeight
        Call AddLineBP(dpP0, dpP1)
        ' BInsetLength mirrors FInsetLength for the back opening.
        BInsetLength = LINELENGTH(dpP0, dpP1)

        dpP0.X = BDartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = BDartPt1.X
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        BSideHem.X = BDartPt1.X
        ' As on the front, the hemline ends at the inset foot rather than at the side seam.
        BSideHem.Y = 0

        ' draw the length of the hemline
        Call DrawHemline(CbHem, BSideHem)
        ' The stored back hem length includes gdBHemlineExt on top of the drawn span.
        gdBHemline = LINELENGTH(CbHem, BSideHem) + gdBHemlineExt
        If udtSetting.SeamAll > 0 Then
            Call DrawStraightBackHemline(BSideHem)
            Call AddSeams(112, colLBack, True)
        End If
        ' A back kick pleat needs no hemline treatment plus one of two closures. For garment types
        ' 3 and 16 that closure is BClosure 1; for every other type it is LClosure 4.
        Select Case giGarmentType
            Case 3, 16
                ' YOKE BOTTOM/CLOSURE TUCK
                If udtStyle.BClosure = 1 And udtStyle.HemlineTreatment = 0 Then
                    If udtStyle.BKickPleat Then
                        Call DrawBackKickPleat(0)
                    End If
                End If
            Case Else
                If udtStyle.LClosure = 4 And udtStyle.HemlineTreatment = 0 Then
                    If udtStyle.BKickPleat Then
                        Call DrawBackKickPleat(0)
                    End If
                End If
        End Select

        ' The label sits 2 units in from the X = -gdBodyWidth edge and 4 below the back waist.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, 112)

        ' The back piece is shifted left by the front inset width plus seven pleat widths. For
        ' example, FInsetLength 3 and PleatWidth 1 give an offset of -10.
        dpP0.X = -(FInsetLength + (7 * udtSetting.PleatWidth))
        dpP0.Y = 0
        Call SeparatePieces(112, dpP0)

        ' ADD SIDESEAM FOR BACK SKIRT SECTION
        Call SideseamInsetPanel()

    End Sub

    ''' <summary>
    ''' This routine draws a front yoke and the skirt below it, with the yoke's curved lower edge
    ''' shared by both.
    ''' </summary>
    Friend Sub InsetPanelPullOnSkirtFront()

        Dim P2 As New Point2d
        Dim P5 As New Point2d

        Try
            Call GetLayer(iLayerNum, colLayerColor, 1)
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            ' A yoke deeper than the hip is reset to one unit above hip depth, and the change
            ' persists in udtSetting. For example, HipDepth 8 and LYokeDepth 9 become 7; equal
            ' depths are left alone.
            If udtSetting.LYokeDepth > udtSetting.HipDepth Then
                udtSetting.LYokeDepth = udtSetting.HipDepth - 1
            End If

            ' The hem allowance is the hem width only for HemShape 1 without a hemline treatment;
            ' every other case uses the plain seam allowance.
            Select Case udtStyle.HemShape
                Case 1
                    If udtStyle.HemlineTreatment > 0 Then
                        HemAllowance = udtSetting.SeamAll

                    Else
                        HemAllowance = udtSetting.HemWidth
                    End If

                Case Else
                    HemAllowance = udtSetting.SeamAll
            End Select

            CfHem.X = 0
            ' Center front hem drops CfExtension below hem level, while the side hem stays at Y =
            ' 0 directly under the side waist, which keeps the side seam vertical.
            CfHem.Y = -udtSetting.CfExtension
            FSideHem.X = FSideWaist.X
            FSideHem.Y = 0

            P5.X = 0
            P5.Y = CfWaistPt.Y - udtSetting.LYokeDepth
            ' P2 is placed on the side seam at LYokeDepth - 2 from the side waist, so the yoke is
            ' 2 units shallower at the side than at center front (P5).
            Call Locate(FSideWaist, FSideHem, udtSetting.LYokeDepth - 2, P2)

            ' draw the center lines
            Call GetLayer(iLayerNum, colLayerColor, 9)
            Call DrawCF(CfWaistPt, P5)
            ' The handle of the center-front line just drawn is fetched so it can be tagged as the
            ' mirror line.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetMirrorLineXData(glEHandle0)

            Select Case udtStyle.LWaist
                Case 3 ' Fold over casing
                    Call DrawMarkings(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    ' The fold-over casing is two waistband widths plus one seam allowance plus
                    ' 0.125 tall. For example, width 1 and SeamAll 0.5 give 2.625.
                    Casing = (udtSetting.WaistbandWidth * 2) + udtSetting.SeamAll + 0.125
                    dpP1.X = CfWaistPt.X
                    dpP1.Y = CfWaistPt.Y + Casing + udtSetting.SeamAll
                    ' The center-front line is carried one further seam allowance past the casing
                    ' top.
                    Call DrawCF(CfWaistPt, dpP1)
                    dpP0.X = CfWaistPt.X
                    dpP0.Y = CfWaistPt.Y + Casing
                    dpP1.X = FSideWaist.X
                    dpP1.Y = CfWaistPt.Y + Casing
                    Call AddLineBP(dpP0, dpP1)
                    dpP0.X = FSideWaist.X
                    dpP0.Y = CfWaistPt.Y + Casing
                    Call AddLineBP(dpP0, FSideWaist)
                Case Else
                    ' A level waist is drawn straight; otherwise an arc is used, and its length
                    ' comes from LENGTHOFARC with a guide point 3 units left of center front.
                    If CfWaistPt.Y = FSideWaist.Y Then
                        Call AddLineBP(CfWaistPt, FSideWaist)
                        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

                    Else
                        dpP1.X = CfWaistPt.X - 3
                        dpP1.Y = CfWaistPt.Y
                        Call AddArcBP(CfWaistPt, dpP1, FSideWaist)
                        gdFWaistLength = LENGTHOFARC(CfWaistPt, dpP1, FSideWaist)
                    End If
            End Select

            Call AddLineBP(FSideWaist, P2)

            dpP0.X = P5.X - 0.25
            dpP0.Y = P5.Y
            ' The yoke's lower edge curves from P5 to P2 with a guide point 0.25 left of P5; the
            ' same arc is drawn again below as the skirt's top edge.
            Call AddArcBP(P5, dpP0, P2)

            dpP0.X = -2
            dpP0.Y = P5.Y + 2
            gsPieceName = "Yoke Front"
            Call DrawText(dpP0, 131)

            If udtSetting.SeamAll > 0 Then
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll
                dpP1.X = 0
                dpP1.Y = CfWaistPt.Y
                ' Before the yoke seams are added, the center-front line is extended by one seam
                ' allowance above the waist and one below P5.
                Call DrawCF(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = P5.Y - udtSetting.SeamAll
                Call DrawCF(P5, dpP0)
                Call AddSeams(131, colYFront, True)
            End If

            ' Layer 1 is selected again so the skirt section below the yoke goes to the front
            ' skirt layer.
            Call GetLayer(iLayerNum, colLayerColor, 1)
            Call DrawCF(CfHem, P5)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetMirrorLineXData(glEHandle0)

            ' add seamallowance if user wants it
            If udtSetting.SeamAll > 0 Then
                dpP0.X = P5.X
                dpP0.Y = P5.Y + udtSetting.SeamAll
                Call DrawCF(dpP0, P5)
                ' dpP0.X is still P5.X (0), so this extension runs straight down from the
                ' center-front hem by HemAllowance.
                dpP0.Y = CfHem.Y - HemAllowance
                Call DrawCF(dpP0, CfHem)
            End If

            dpP0.X = P5.X - 0.25
            dpP0.Y = P5.Y
            ' The skirt's top edge repeats the yoke's lower arc exactly, so the two pieces match
            ' along the seam.
            Call AddArcBP(P5, dpP0, P2)
            Call AddLineBP(P2, FSideHem)
            Call SkirtFrontHemShapes(CfHem, FSideHem)

            If udtMeas.SeatedFigure Then
                Call DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
            End If
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(108, colLFront, True)
            End If

            dpP0.X = -6
            dpP0.Y = P5.Y - 2
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, 108)

            dpP0.X = 0
            dpP0.Y = 3
            ' Only the yoke (131) is moved, 3 units up, to separate it from the skirt it was drawn
            ' against.
            Call SeparatePieces(131, dpP0)

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    Friend Sub NineteenEarlySkirt()
        Dim BWaistSideExtension As Double

        Call GetLayer(iLayerNum, colLayerColor, 1)
        gActiveCAD.SetLayer(-1, 108)
        gActiveCAD.SetColor(-1, colLFront)

        BWaistSideExtension = 0
        Call GetExtensions(BWaistSideExtension, BExtension)

        ' FHip is half the eased hip girth. For example, HipCir 38 and HipEase 2 give 20.
        FHip = (udtMeas.HipCir + udtSetting.HipEase) / 2

        CfWaistPt.X = 0
        CfWaistPt.Y = udtSetting.RaiseWaist
        ' Center back sits the half-hip times the gathers ratio left of center front. For example,
        ' 20 × 1.5 puts it at X = -30.
        CbWaistPt.X = -(FHip * udtSetting.SkirtGathers)
        CbWaistPt.Y = udtSetting.RaiseWaist
        CfHem.X = 0
        CfHem.Y = -udtSetting.SkirtFinLength
        CbHem.X = CbWaistPt.X
        ' Center back hangs TrainLength lower than center front, which forms the train.
        CbHem.Y = -(udtSetting.SkirtFinLength + udtSetting.TrainLength)
        Call AddLineBP(CbWaistPt, CfWaistPt)
        Call AddLineBP(CfWaistPt, CfHem)
        Call AddLineBP(CbWaistPt, CbHem)
        ' A marker goes on the center-back line at hip depth below the waist.
        Call Locate(CbWaistPt, CbHem, udtSetting.HipDepth, dpP0)
        Call RectangleMarking(dpP0)
        ' LegLength is the straight distance between the two hem corners. It spaces the point
        ' where the two hem arcs meet.
        LegLength = LINELENGTH(CfHem, CbHem)
        dpP1.X = CbHem.X + 1
        dpP1.Y = CbHem.Y
        dpP2.X = CbHem.X + (LegLength / 2)
        ' The hem arcs meet at a point half the train length below the front hem. For example,
        ' CbHem (-30,-40) and CfHem (0,-30) give LegLength about 31.6 and a meeting point near
        ' (-14.2,-35).
        dpP2.Y = -(udtSetting.SkirtFinLength + (udtSetting.TrainLength / 2))
        Call AddArcBP(CbHem, dpP1, dpP2)
        dpP1.X = CfHem.X - 1
        dpP1.Y = CfHem.Y
        ' Each arc leaves its hem corner toward the other through a guide point 1 unit inward.
        Call AddArcBP(CfHem, dpP1, dpP2)

        ' add seams if required
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(108, colLFront, False)
        End If

        ' Waist lengths here are a quarter of the eased waist girth rather than a measured drawn
        ' line, and back is set equal to front.
        gdFWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
        gdBWaistLength = gdFWaistLength
        dpP0.X = -15
        dpP0.Y = -5
        gsPieceName = "Skirt Front/Back"
        Call DrawText(dpP0, 108)

        dpP0.X = 0
        dpP0.Y = -10
        ' The combined front/back piece is moved 10 units down.
        Call SeparatePieces(108, dpP0)

    End Sub

    Friend Sub GatheredSkirtWithTrain()
        Dim TrainWidth2 As Double

        Call GetLayer(iLayerNum, colLayerColor, 1)

        ' The waist and hem points filled here are replaced just below by values built from the
        ' gathers ratio and lengths.
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        ' Half the gathered waist sets the piece width. For example, SkirtGathers 2 and WaistCir
        ' 28 give 28.
        TrainWidth2 = udtSetting.SkirtGathers * udtMeas.WaistCir / 2

        CfWaistPt.X = 0
        CfWaistPt.Y = udtSetting.FinLength
        CbWaistPt.X = -TrainWidth2
        CbWaistPt.Y = CfWaistPt.Y
        CfHem.X = 0
        CfHem.Y = 0
        ' The center-back hem lies TrainLength further out and TrainLength below hem level, so the
        ' center-back edge slopes outward into the train.
        CbHem.X = -(TrainWidth2 + udtSetting.TrainLength)
        CbHem.Y = -udtSetting.TrainLength
        Call AddLineBP(CfWaistPt, CbWaistPt)

        ' Center front gets markings rather than a cut line; when there is seam allowance they are
        ' extended one allowance past the waist and the hem.
        Call DrawMarkings(CfWaistPt, CfHem)
        If udtSetting.SeamAll > 0 Then
            dpP0.X = CfWaistPt.X
            dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll
            Call DrawMarkings(CfWaistPt, dpP0)
            dpP0.X = CfHem.X
            dpP0.Y = CfHem.Y - udtSetting.SeamAll
            Call DrawMarkings(CfHem, dpP0)
        End If
        Call AddLineBP(CbWaistPt, CbHem)
        ' The side hem lies on the hem level directly below the centre-back waist.
        FSideHem.X = CbWaistPt.X
        FSideHem.Y = CfHem.Y
        Call AddLineBP(CfHem, FSideHem)
        ' With a train, two arcs meet at the midpoint between side hem and center-back hem, each
        ' leaving its end through a guide point 0.25 toward the other.
        If udtSetting.TrainLength > 0 Then
            Call LocateMid(FSideHem, CbHem, P0)
            dpP0.X = CbHem.X + 0.25
            dpP0.Y = CbHem.Y
            Call AddArcBP(CbHem, dpP0, P0)
            dpP0.X = FSideHem.X - 0.25
            dpP0.Y = FSideHem.Y
            Call AddArcBP(FSideHem, dpP0, P0)
        Else
            Call AddLineBP(FSideHem, CbHem)
        End If

        dpP0.X = CfWaistPt.X - 4
        dpP0.Y = CfWaistPt.Y - 4
        gsPieceName = "Skirt Front/Back"
        Call DrawStyleText(dpP0, 108)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(108, colLFront, True)
        End If

        dpP0.X = 0
        ' The piece is moved down by 1.25 times the finished length. For example, FinLength 30
        ' gives -37.5.
        dpP0.Y = -(udtSetting.FinLength * 1.25)
        Call SeparatePieces(108, dpP0)

    End Sub

    Friend Sub ScarfHemSkirtFront()
        Try
            Call GetLayer(iLayerNum, colLayerColor, 1)
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
            ' FMidHip starts as a direction point only: twice the front waist out from center
            ' front, a third of the finished length high.
            FMidHip.X = -(FWaist * 2)
            FMidHip.Y = udtSetting.FinLength * 0.33

            ' Locate then replaces FMidHip with the point FinLength - FlareDepth along the line
            ' from side waist toward that direction point. For example, 30 - 10 puts it 20 units
            ' along.
            Call Locate(FSideWaist, FMidHip, udtSetting.FinLength - udtSetting.FlareDepth, FMidHip)
            ' The side hem keeps its Y from CalcFrontSkirtHemline but lies directly below the
            ' flare point.
            FSideHem.X = FMidHip.X

            Select Case udtStyle.LWaist
                Case 8 ' ELASTIC WAIST
                    Call DrawElasticFrontSkirtDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
                Case 3 ' Fold over casing
                    Call DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 7 ' NO WAISTLINE DARTS
                    ' This case moves the side waist after the flare point has already been
                    ' located from its earlier position.
                    FSideWaist.X = -(FWaist + FDart)
                    Call AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                Case Else ' WAISTLINE DARTS NEEDED
                    If udtStyle.NumFWaistDarts = 1 Then
                        Call DrawOneFrontSkirtDart()
                    ElseIf udtStyle.NumFWaistDarts = 2 Then
                        Call DrawTwoFrontSkirtDarts()
                    ElseIf udtStyle.NumFWaistDarts = 3 Then
                        Call DrawThreeFrontSkirtDarts()
                    Else
                        FSideWaist.X = -FWaist
                        Call AddLineBP(CfWaistPt, FSideWaist)
                        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                    End If
            End Select

            ' With no flare depth the side runs straight to the hem; otherwise it stops at the
            ' flare point, drops to the hem, gets a marker there, and the hem is shaped by
            ' SkirtFrontHemShapes.
            If udtSetting.FlareDepth = 0 Then
                Call AddLineBP(FSideWaist, FSideHem)
            Else
                Call AddLineBP(FSideWaist, FMidHip)
            End If

            If udtSetting.FlareDepth > 0 Then
                Call AddLineBP(FMidHip, FSideHem)
                Call RectangleMarking(FMidHip)
            End If

            If udtSetting.FlareDepth > 0 Then
                Call SkirtFrontHemShapes(CfHem, FSideHem)
            Else
                Call AddLineBP(CfHem, FSideHem)
            End If

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(108, colLFront, True)
            End If

            ' A front kick pleat needs no hemline treatment plus one of two closures. For garment
            ' types 3 and 16 that closure is UClosure 3; for every other type it is LClosure 3.
            Select Case giGarmentType
                Case 3, 16
                    ' YOKE BOTTOM
                    If udtStyle.UClosure = 3 And udtStyle.HemlineTreatment = 0 Then
                        If udtStyle.FKickPleat Then
                            Call DrawFrontKickPleat(0)
                        End If
                    End If
                Case Else
                    If udtStyle.LClosure = 3 And udtStyle.HemlineTreatment = 0 Then ' 3 = wraps
                        If udtStyle.FKickPleat Then
                            Call DrawFrontKickPleat(0)
                        End If
                    End If
            End Select

            dpP0.X = -6
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, 108)

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    Friend Sub ScarfHemSkirtBack()
        Call GetLayer(iLayerNum, colLayerColor, 2)
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        Call SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)
        ' The waist cases mirror the front, except that LWaist 4 here, rather than 7, means no
        ' waistline dart.
        Select Case udtStyle.LWaist
            Case 8 ' ELASTIC WAIST
                Call DrawElasticBackSkirtDarts(BSideWaist)
            Case 3 ' Fold over casing
                Call DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 4 ' NO WAISTLINE DART
                BSideWaist.X = -(gdBodyWidth - (BWaist + BDart))
                Call AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            Case Else
                If udtStyle.NumBWaistDarts = 1 Then
                    Call DrawOneBackSkirtDart()
                ElseIf udtStyle.NumBWaistDarts = 2 Then
                    Call DrawTwoBackSkirtDarts()
                ElseIf udtStyle.NumBWaistDarts = 3 Then
                    Call DrawThreeBackSkirtDarts()
                Else
                    ' Without darts, the side waist is set BWaist in from X = -gdBodyWidth.
                    BSideWaist.X = -(gdBodyWidth - BWaist)
                    Call AddLineBP(CbWaistPt, BSideWaist)
                    gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                End If
        End Select

        ' Unlike the front, the back flare direction point is built after the waist case. It sits
        ' twice BWaist in from X = -gdBodyWidth, so it follows any side waist change.
        BMidHip.X = -(gdBodyWidth - (BWaist * 2))
        BMidHip.Y = udtSetting.FinLength * 0.33

        Call Locate(BSideWaist, BMidHip, udtSetting.FinLength - udtSetting.FlareDepth, BMidHip)
        BSideHem.X = BMidHip.X

        If udtSetting.FlareDepth = 0 Then
            Call AddLineBP(BSideWaist, BSideHem)
        Else
            Call AddLineBP(BSideWaist, BMidHip)
        End If

        If udtSetting.FlareDepth > 0 Then
            Call AddLineBP(BMidHip, BSideHem)
            Call RectangleMarking(BMidHip)
        End If

        If udtSetting.FlareDepth > 0 Then
            Call SkirtBackHemShapes(CbHem, BSideHem)
        Else
            Call AddLineBP(CbHem, BSideHem)
        End If

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(112, colLBack, True)
        End If

        Select Case giGarmentType
            Case 3, 16
                ' YOKE BOTTOM/CLOSURE TUCK
                If udtStyle.BClosure = 1 And udtStyle.HemlineTreatment = 0 Then
                    If udtStyle.BKickPleat Then
                        Call DrawBackKickPleat(0)
                    End If
                End If
            Case Else
                If udtStyle.LClosure = 4 And udtStyle.HemlineTreatment = 0 Then ' if a zipper is used
                    If udtStyle.BKickPleat Then
                        Call DrawBackKickPleat(0)
                    End If
                End If
        End Select

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, 112)

        ' SEPARATE PIECES BY A GIVEN DISTANCE
        Call GetSeparatePiecesBackOffset(dpP0)

        Call SeparatePieces(112, dpP0)

    End Sub

    ''' <summary>
    ''' The parameters share names with the module-level points, so inside this routine the passed
    ''' values are used.
    ''' </summary>
    Friend Sub DrawSkirtCrotchTuck(CfWaistPt As Point2d, FSideHip As Point2d)
        ' center frontpoint to side point of skirt
        ' draws the hip center dart
        dpP0.X = CfWaistPt.X
        dpP0.Y = FSideHip.Y
        ' The tuck's center line runs at hip level from center front to the side hip.
        Call DrawDartCenter(dpP0, FSideHip)
        dpP0.X = CfWaistPt.X
        dpP0.Y = FSideHip.Y + 0.5
        dpP1.X = CfWaistPt.X - 0.25
        dpP1.Y = FSideHip.Y + 0.5
        ' Arc markings 0.5 above and 0.5 below the center line give the tuck a total depth of 1.
        ' Each starts at center front with a guide point 0.25 toward the side.
        Call DrawArcMarkings(dpP0, dpP1, FSideHip)
        dpP0.X = CfWaistPt.X
        dpP0.Y = FSideHip.Y - 0.5
        dpP1.X = CfWaistPt.X - 0.25
        dpP1.Y = FSideHip.Y - 0.5
        Call DrawArcMarkings(dpP0, dpP1, FSideHip)

    End Sub

    Friend Sub StraightXDartSkirtFront()
        Try
            Call GetLayer(iLayerNum, colLayerColor, 1)

            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            ' HemShape 8 takes its hem corners from the fish-tail routine; every other shape uses
            ' the computed hemline.
            Select Case udtStyle.HemShape
                Case 8
                    Call GetFrontFishTailHem(CfHem, FSideHem)

                Case Else
                    Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            End Select

            Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
            Call DrawOneFrontSkirtXDart()

            FMidHip.X = FSideHip.X
            ' FMidHip serves here only as the side-curve guide point, 0.25 above the side hip.
            FMidHip.Y = FSideHip.Y + 0.25
            Call AddArcBP(FSideWaist, FMidHip, FSideHip)

            If giGarmentType = 1 Then
                dpP0.X = 0
                dpP0.Y = FSideHip.Y
                gsPieceName = "Hip Line"
                ' For garment type 1 a hip line from center front to the side hip is marked.
                ' gsPieceName holds its label until the piece label replaces it below.
                Call DrawSloperMarkings(dpP0, FSideHip, dpP0.X - 2)
            End If

            Call FilledRectangleMarking(FSideHip)
            ' The side below the hip is either a box pleat or a straight line to the side hem.
            If udtStyle.SsBoxPleat = True Then
                Call DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
            Else
                Call AddLineBP(FSideHip, FSideHem)
            End If

            ' TrainStyle 1 draws a cut-on train from the hem corners instead of the usual hem
            ' shaping.
            Select Case udtStyle.TrainStyle
                Case 1
                    Call CutOnTrainStraightFront(CfHem, FSideHem)
                Case Else
                    Call SkirtFrontHemShapes(CfHem, FSideHem)
            End Select

            If udtMeas.SeatedFigure Then
                Call DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
            End If

            ' FRONT PLACKETS - OPTIONAL
            If udtStyle.LClosure = 21 Then
                Call FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            End If

            ' REVERSE THIS DART IF IT IS A SEATED PATTERN
            If udtMeas.SeatedFigure Then
                Call DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)
            End If

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(108, colLFront, True)
            End If

            dpP0.X = -6
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, 108)
            If udtStyle.FKickPleat Then
                Call DrawFrontKickPleat(0)
            End If

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

End Module
