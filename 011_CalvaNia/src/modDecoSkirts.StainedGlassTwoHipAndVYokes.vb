' Drafts decorative skirt pieces: a stained-glass front split into five panels, a flared hip-yoke
' front and back, and an inverted V-yoke front and back. Each routine follows the same order. It
' loads body measurements into shared module-level points with GetSkirtDimensions, then works out
' hem and hip values and derives construction points. It draws lines, arcs and markings on the
' layers chosen by GetLayer and adds seam allowance per piece number when SeamAll is positive.
' Finally it labels and shifts the pieces apart. Points such as DartPt1, SsYokePt, dpP0 and
' LegLength are shared scratch state, so each value must be set before the call that reads it.
Option Strict Off
Option Explicit On

Imports System.Math

Partial Module modDecoSkirts

''' <summary>
''' Piece numbers 108, 109, 110, 111 and 114 each get their own seam colour, label and, except 110,
''' a separation offset.
''' </summary>
Friend Sub DecoStainedGlassTwoSkirtFront()
    Dim dSeamAllow As Double = 0
    Try
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, _
                                FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, _
                                FDart, BDart)
        Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
        Call CalcOneFrontSkirtXDartPoints(DartPt1, RDart1, FSideWaist)
        Call GetHip(FHip, BHip)
        ' Half the centre-waist measure is used as the offset distance for the two panel-dividing
        ' lines, not as a sewing allowance; FCwd = 1 gives 0.5.
        dSeamAllow = FCwd / 2

        ' DartPt1 comes from the dart calculation but its Y is pushed down to the yoke line, so
        ' every later line that starts at DartPt1 starts at yoke depth rather than at the waist.
        CfYokePt.X = DartPt1.X
        CfYokePt.Y = CfWaistPt.Y - udtSetting.LYokeDepth
        DartPt1.Y = CfWaistPt.Y - udtSetting.LYokeDepth

        ' The centre hem point sits half a unit to the right of the lowered dart point, so the
        ' dart-to-hem line slants slightly.
        FCenterHem.X = DartPt1.X + 1 / 2
        FCenterHem.Y = CfHem.Y

        ' FMidHip is a quarter unit above the hip point and acts as the middle point for the
        ' three-point side arc. P0 is the arc's midpoint and P1 lies a quarter unit past half the
        ' arc length.
        FMidHip.X = FSideHip.X
        FMidHip.Y = FSideHip.Y + 1 / 4
        Call LocateMidArc(FSideHip, FMidHip, FSideWaist, P0)
        LegLength = LENGTHOFARC(FSideHip, FMidHip, FSideWaist)
        Call LocatePtArc(FSideHip, FMidHip, FSideWaist, LegLength / 2 + 1 / 4, P1)

        ' Each end of the waist-to-dart segment is stepped dSeamAllow inward along it. LinePt then
        ' swings it off the segment by gdRAngle. The signs are opposite because the two ends look
        ' along the segment in opposite directions.
        Call Locate(CfWaistPt, DartPt1, dSeamAllow, P0R)
        Call Locate(DartPt1, CfWaistPt, dSeamAllow, P0L)
        Call LinePt(CfWaistPt, P0R, dSeamAllow, gdRAngle, P0R)
        Call LinePt(DartPt1, P0L, dSeamAllow, -gdRAngle, P0L)

        ' A negative distance pushes P0L five units past its own end, away from P0R, lengthening
        ' the segment before FindInt uses it.
        Call Locate(P0L, P0R, -5, P0L)

        Call Locate(DartPt1, FCenterHem, dSeamAllow, P1R)
        Call Locate(FCenterHem, DartPt1, dSeamAllow, P1L)
        Call LinePt(DartPt1, P1R, dSeamAllow, gdRAngle, P1R)
        Call LinePt(FCenterHem, P1L, dSeamAllow, -gdRAngle, P1L)

        ' Both ends of the second offset segment are lengthened in the same way, by 5 and 1 units,
        ' before the intersections are found.
        Call Locate(P1R, P1L, -5, P1R)
        Call Locate(P1L, P1R, -1, P1L)

        ' The centre-front line, the two offset segments and the hem line are intersected in
        ' pairs. This gives P0Center, P1Center and P2Center, the corners of the centre front
        ' panel's inner edge.
        Call FindInt(CfHem, CfWaistPt, P0L, P0R, P0Center)
        Call FindInt(P0R, P0L, P1L, P1R, P1Center)
        Call FindInt(P1R, P1L, CfHem, FCenterHem, P2Center)

        ' LegLength is reused as scratch. P2R and P2L sit one third of the way along their lines;
        ' for example, a 24-unit dart-to-hem line puts P2R 8 units below DartPt1.
        LegLength = LINELENGTH(DartPt1, FCenterHem)
        Call Locate(DartPt1, FCenterHem, LegLength / 3, P2R)

        LegLength = LINELENGTH(FSideHem, FSideHip)
        Call Locate(FSideHem, FSideHip, LegLength / 3, P2L)

        Call GetLayer(iLayerNum, colLayerColor, 7)

        ' The waist arc bulges through a point a quarter unit right of the side waist. Its length
        ' is kept in the module-level gdFWaistLength.
        dpP0.X = FSideWaist.X + 1 / 4
        dpP0.Y = FSideWaist.Y

        Call AddArcBP(RDart1, dpP0, FSideWaist)
        gdFWaistLength = LENGTHOFARC(RDart1, dpP0, FSideWaist)

        Call AddLineBP(RDart1, DartPt1)
        Call CircleMarking(DartPt1)

        Call AddArcBP(P0, P1, FSideWaist)
        Call AddLineBP(P0, DartPt1)

        Call GetLayer(iLayerNum, colLayerColor, 5)
        Call AddLineBP(P0, DartPt1)
        Call CircleMarking(DartPt1)

        Call AddArcBP(P0, FMidHip, FSideHip)
        Call FilledRectangleMarking(FSideHip)

        Call AddLineBP(FSideHip, P2L)
        Call AddLineBP(DartPt1, P2R)
        Call AddLineBP(P2R, P2L)

        Call GetLayer(iLayerNum, colLayerColor, 6)
        Call AddLineBP(P2L, FSideHem)
        Call AddLineBP(P2R, P2L)
        Call AddLineBP(P2R, FCenterHem)
        Call AddLineBP(FCenterHem, FSideHem)

        ' Layer 1 outlines the upper piece from the waist down to P0Center, then closes it along
        ' the offset-line corners.
        Call GetLayer(iLayerNum, colLayerColor, 1)
        Call SkirtYokeFrontSeams(CfWaistPt, P0Center, iLayerNum, colLayerColor)
        Call AddLineBP(CfWaistPt, DartPt1)
        Call CircleMarking(DartPt1)
        Call AddLineBP(DartPt1, CfYokePt)
        Call AddLineBP(CfYokePt, DartPt1)
        Call AddLineBP(DartPt1, FCenterHem)

        Call AddLineBP(P2Center, FCenterHem)
        Call AddLineBP(P0Center, P1Center)
        Call AddLineBP(P1Center, P2Center)

        Call RectangleMarking(P1Center)
        ' The centre seam mark is placed SeamAll above the top corner of the panel being drawn;
        ' the same pattern repeats for P0Center on layer 3.
        If (udtSetting.SeamAll > 0) Then
            dpP0.X = CfWaistPt.X
            dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll
            Call DrawHorzCenterSeams(dpP0, udtSetting.SeamAll, False, 1)
        End If

        Call GetLayer(iLayerNum, colLayerColor, 3)
        Call SkirtYokeFrontSeams(P0Center, CfHem, iLayerNum, colLayerColor)
        Call AddLineBP(P0Center, P1Center)
        Call RectangleMarking(P1Center)
        Call AddLineBP(P1Center, P2Center)
        Call AddLineBP(CfHem, P2Center)
        If (udtSetting.SeamAll > 0) Then
            dpP0.X = P0Center.X
            dpP0.Y = P0Center.Y + udtSetting.SeamAll
            Call DrawHorzCenterSeams(dpP0, udtSetting.SeamAll, False, 1)
        End If

        ' Each piece number gets its own seam colour set, and every seam call is skipped when
        ' SeamAll is zero or negative.
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(108, colLFront, True)
        End If

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(109, colLSFront, True)
        End If

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(111, colLCFront, True)
        End If

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(110, colLSSFront, True)
        End If

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(114, colLSSBack, True)
        End If

        dpP0.X = P1Center.X + 1 / 2
        dpP0.Y = P1Center.Y - 1
        ' The label text is handed over through the shared gsPieceName rather than as an argument,
        ' so it is assigned just before each label call.
        gsPieceName = "Center Front Panel"
        Call DrawStyleText(dpP0, 111)

        dpP0.X = DartPt1.X + 1 / 2
        dpP0.Y = DartPt1.Y
        gsPieceName = "Middle Center Front Panel"
        Call DrawText(dpP0, 108)

        dpP0.X = DartPt1.X
        dpP0.Y = CfWaistPt.Y - 2
        gsPieceName = "Upper Front Side Panel"
        Call DrawText(dpP0, 109)

        dpP0.X = FSideHip.X + 1
        dpP0.Y = FSideHip.Y
        gsPieceName = "Middle Front Side Panel"
        Call DrawText(dpP0, 110)

        dpP0.X = P2L.X + 1
        dpP0.Y = P2L.Y - 1
        gsPieceName = "Lower Front Side Panel"
        Call DrawText(dpP0, 114)

        ' Pieces are moved apart by fixed offsets; piece 110 is left where it was drafted.
        dpP0.X = 4
        dpP0.Y = 0
        Call SeparatePieces(108, dpP0)

        dpP0.X = 7
        dpP0.Y = 0
        Call SeparatePieces(111, dpP0)

        dpP0.X = 1
        dpP0.Y = 2
        Call SeparatePieces(109, dpP0)

        dpP0.X = 1
        dpP0.Y = -2
        Call SeparatePieces(114, dpP0)
    Catch ex As Exception
        Dim sSource As String = Reflection.MethodBase.GetCurrentMethod().Name
        GeneralError(sSource, ex)
    End Try
End Sub

Friend Sub DecoFlaredHipYokeFront()
    Dim dYDepth As Double
    Try
        Call GetLayer(iLayerNum, colLayerColor, 1)
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, _
                                FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, _
                                FDart, BDart)
        Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
        Call GetHip(FHip, BHip)

        ' The yoke here is half the configured yoke depth, for example 4 for an LYokeDepth of 8.
        dYDepth = udtSetting.LYokeDepth / 2
        FMidHip.X = FSideHip.X
        FMidHip.Y = FSideHip.Y + 1 / 4
        ' FSideWaist is overwritten with the point dYDepth along the side arc. From here on it
        ' marks the yoke's side seam, not the true waist.
        Call LocatePtArc(FSideWaist, FMidHip, FSideHip, dYDepth, FSideWaist)
        dpP0.X = CfWaistPt.X
        dpP0.Y = CfWaistPt.Y - dYDepth
        ' The yoke seam length is the straight distance from centre front at yoke depth to the
        ' lowered side point. It is stored for later use.
        gdFYokeLength = LINELENGTH(dpP0, FSideWaist)

        Dim FSideWaistSym As Point2d, FSideHipSym As Point2d
        Dim FSideHemSym As Point2d, FSideHemPtX As Point2d
        Dim FSideHipX As Point2d

        ' The Sym points mirror the side points across X = 0 by negating X. FSideHemPtX then sits
        ' a further quarter of the hip measure to the left, giving the flare allowance.
        FSideWaistSym.X = -FSideWaist.X
        FSideWaistSym.Y = FSideWaist.Y

        FSideHipSym.X = -FSideHip.X
        FSideHipSym.Y = FSideHip.Y

        FSideHemSym.X = -FSideHem.X
        FSideHemSym.Y = FSideHem.Y

        FSideHemPtX.X = FSideHemSym.X - FHip / 4
        FSideHemPtX.Y = FSideHem.Y

        FSideHipX.X = FSideHemPtX.X
        FSideHipX.Y = FSideHip.Y

        ' Layer 7 draws the lower piece: centre front from hip to hem, the hip and hem edges, and
        ' the side seam.
        Call GetLayer(iLayerNum, colLayerColor, 7)
        dpP0.X = CfWaistPt.X
        dpP0.Y = FSideHipX.Y
        dpP1.X = CfWaistPt.X
        dpP1.Y = FSideHemPtX.Y
        Call DrawCF(dpP0, dpP1)

        Call AddLineBP(FSideHip, FSideHipX)
        Call AddLineBP(FSideHemPtX, FSideHipX)
        Call RectangleMarking(FSideHipX)

        Call FilledRectangleMarking(FSideHip)
        Call AddLineBP(FSideHip, FSideHem)
        Call AddLineBP(FSideHem, FSideHemPtX)

        ' Layer 1 draws the yoke from half yoke depth down to hip level and reuses the lower
        ' piece's hip edge.
        Call GetLayer(iLayerNum, colLayerColor, 1)
        dpP0.X = CfWaistPt.X
        dpP0.Y = CfWaistPt.Y - dYDepth
        dpP1.X = CfWaistPt.X
        dpP1.Y = FSideHipX.Y
        Call DrawCF(dpP0, dpP1)

        Call AddArcBP(FSideWaist, FMidHip, FSideHip)
        Call AddLineBP(FSideWaist, FSideWaistSym)

        Call AddLineBP(FSideHip, FSideHipX)
        Call RectangleMarking(FSideHipX)

        Call AddLineBP(FSideHemPtX, FSideHipX)

        ' The mirrored side line keeps its length but is swung 20 degrees about the mirrored waist
        ' point. A 20-unit line therefore ends at the same distance but at the flared angle, and
        ' the hip notch is placed half the hip depth along it.
        dAngle = DEG2RAD(20)
        LegLength = LINELENGTH(FSideWaistSym, FSideHemSym)
        Call LinePt(FSideWaistSym, FSideHemSym, LegLength, dAngle, FSideHemSym)
        Call AddLineBP(FSideWaistSym, FSideHemSym)

        Call Locate(FSideWaistSym, FSideHemSym, udtSetting.HipDepth / 2, FSideHipSym)
        Call FilledRectangleMarking(FSideHipSym)

        ' The hem arc bows through a point a quarter unit right of FSideHemPtX and ends at the
        ' flared hem point.
        dpP0.X = FSideHemPtX.X + 1 / 4
        dpP0.Y = FSideHemPtX.Y
        Call AddArcBP(FSideHemPtX, dpP0, FSideHemSym)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(108, colLFront, True)
        End If

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(109, colLSFront, True)
        End If

        ' Only the upper piece, 108, is shifted; piece 109 stays in place.
        dpP0.X = -6
        dpP0.Y = FSideWaist.Y - 1
        gsPieceName = "Skirt Front"
        Call DrawStyleText(dpP0, 108)

        dpP0.X = -6
        dpP0.Y = FSideHip.Y - 1
        gsPieceName = "Lower Skirt Front"
        Call DrawText(dpP0, 109)
        dpP0.X = 4
        dpP0.Y = 4
        Call SeparatePieces(108, dpP0)
    Catch ex As Exception
        Dim sSource As String = Reflection.MethodBase.GetCurrentMethod().Name
        GeneralError(sSource, ex)
    End Try
End Sub

Friend Sub DecoFlaredHipYokeBack()
    Dim dSeamAllow, dYDepth As Double
    Dim BSideWaistSym, BSideHipSym, BSideHemSym As Point2d
    Dim BSideHemPtX, BSideHipX As Point2d

    Call GetLayer(iLayerNum, colLayerColor, 2)
    Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, _
                            FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, _
                            FDart, BDart)
    Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
    ' dSeamAllow is filled by CalcSkirtDartUptake and is added to the mirrored waist width, so the
    ' mirrored waist point moves out by the dart uptake.
    Call CalcSkirtDartUptake(FDart, BDart, dSeamAllow)
    Call GetHip(FHip, BHip)

    ' As on the front, the yoke is half the configured depth and BSideWaist is moved down the side
    ' arc to that level.
    dYDepth = udtSetting.LYokeDepth / 2
    BMidHip.X = BSideHip.X
    BMidHip.Y = BSideHip.Y + 1 / 4
    Call LocatePtArc(BSideWaist, BMidHip, BSideHip, dYDepth, BSideWaist)
    dpP0.X = CbWaistPt.X
    dpP0.Y = CbWaistPt.Y - dYDepth
    gdBYokeLength = LINELENGTH(dpP0, BSideWaist)

    ' The back mirror points are placed from gdBodyWidth plus the back measures, not by negating
    ' X. BSideHemPtX then sits a quarter of the back hip to the right.
    BSideWaistSym.X = -(gdBodyWidth + BWaist + dSeamAllow)
    BSideWaistSym.Y = BSideWaist.Y

    BSideHipSym.X = -(gdBodyWidth + BHip)
    BSideHipSym.Y = BSideHip.Y

    BSideHemSym.X = BSideHipSym.X
    BSideHemSym.Y = BSideHem.Y

    BSideHemPtX.X = BSideHemSym.X + BHip / 4
    BSideHemPtX.Y = BSideHem.Y

    BSideHipX.X = BSideHemPtX.X
    ' The back hip line is placed at the front hip point's Y, so both pieces share one hip level.
    BSideHipX.Y = FSideHip.Y

    Call GetLayer(iLayerNum, colLayerColor, 8)
    dpP0.X = CbWaistPt.X
    dpP0.Y = BSideHipX.Y
    dpP1.X = CbWaistPt.X
    dpP1.Y = BSideHemPtX.Y
    Call DrawCB(dpP0, dpP1)

    Call AddLineBP(BSideHip, BSideHipX)
    Call AddLineBP(BSideHemPtX, BSideHipX)
    Call RectangleMarking(BSideHipX)
    Call FilledRectangleMarking(BSideHip)
    Call AddLineBP(BSideHip, BSideHem)
    Call AddLineBP(BSideHem, BSideHemPtX)

    Call GetLayer(iLayerNum, colLayerColor, 2)
    dpP0.X = CbWaistPt.X
    dpP0.Y = CbWaistPt.Y - dYDepth
    dpP1.X = CbWaistPt.X
    dpP1.Y = BSideHipX.Y
    Call DrawCB(dpP0, dpP1)

    Call AddArcBP(BSideWaist, BMidHip, BSideHip)
    Call AddLineBP(BSideWaist, BSideWaistSym)

    Call AddLineBP(BSideHip, BSideHipX)
    Call AddLineBP(BSideHemPtX, BSideHipX)
    Call RectangleMarking(BSideHipX)

    ' The back flare turns by -20 degrees, opposite to the front, because the mirrored side lies
    ' on the other side of the piece.
    dAngle = DEG2RAD(20)
    LegLength = LINELENGTH(BSideWaistSym, BSideHemSym)
    Call LinePt(BSideWaistSym, BSideHemSym, LegLength, -dAngle, BSideHemSym)
    Call AddLineBP(BSideWaistSym, BSideHemSym)

    Call Locate(BSideWaistSym, BSideHemSym, udtSetting.HipDepth / 2, BSideHipSym)
    Call FilledRectangleMarking(BSideHipSym)

    ' The back hem arc bows through a point a quarter unit left of BSideHemPtX, mirroring the
    ' front.
    dpP0.X = BSideHemPtX.X - 1 / 4
    dpP0.Y = BSideHemPtX.Y
    Call AddArcBP(BSideHemPtX, dpP0, BSideHemSym)

    If udtSetting.SeamAll > 0 Then
        Call AddSeams(112, colLBack, True)
    End If

    If udtSetting.SeamAll > 0 Then
        Call AddSeams(113, colLSBack, True)
    End If

    dpP0.X = -(gdBodyWidth - 2)
    dpP0.Y = BSideWaist.Y - 1
    gsPieceName = "Skirt Back"
    Call DrawText(dpP0, 112)

    dpP0.X = -(gdBodyWidth - 2)
    dpP0.Y = BSideHip.Y - 1
    gsPieceName = "Lower Skirt Back"
    Call DrawText(dpP0, 113)

    ' The two back pieces are shifted by different offsets so they end up apart.
    dpP0.X = -12
    dpP0.Y = 4
    Call SeparatePieces(112, dpP0)
    dpP0.X = -8
    dpP0.Y = 0
    Call SeparatePieces(113, dpP0)

    ' The yoked waistline is drawn last, using the same half yoke depth as the pieces.
    Call SkirtYokedWaistline(dYDepth)
End Sub

Friend Sub DecoInvertedVYokeSkirtFront()
    Dim dHemAddition As Double = 0
    Try
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, _
                                FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, _
                                FDart, BDart)
        Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
        Call GetHip(FHip, BHip)

        ' The V yoke meets centre front at half the yoke depth.
        CfYokePt.X = CfWaistPt.X
        CfYokePt.Y = CfWaistPt.Y - udtSetting.LYokeDepth / 2

        Call GetLayer(iLayerNum, colLayerColor, 1)
        Call SkirtYokeFrontSeams(CfWaistPt, CfYokePt, iLayerNum, colLayerColor)
        ' Waist styles 2, 3, 5 and 12 get a casing and style 8 gets elastic darts. Other styles
        ' use one to three darts, or a straight waist line for any other dart count.
        Select Case udtStyle.LWaist
            Case 2, 3, 5, 12
                Call DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
            Case 8
                Call DrawElasticFrontSkirtDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
            Case Else
                If udtStyle.NumFWaistDarts = 1 Then
                    Call DrawOneFrontSkirtDart()
                ElseIf udtStyle.NumFWaistDarts = 2 Then
                    Call DrawTwoFrontSkirtDarts()
                ElseIf udtStyle.NumFWaistDarts = 3 Then
                    Call DrawThreeFrontSkirtDarts()
                Else
                    Call AddLineBP(CfWaistPt, FSideWaist)
                End If
        End Select

        FMidHip.X = FSideHip.X
        FMidHip.Y = FSideHip.Y + 1 / 4
        Call AddArcBP(FSideWaist, FMidHip, FSideHip)
        Call FilledRectangleMarking(FSideHip)

        ' The V's side point lies half the knee-to-yoke distance below the full yoke depth. For
        ' example, KneeDepth 22 and LYokeDepth 8 give LegLength 7, measured toward the side hem.
        LegLength = (udtSetting.KneeDepth - udtSetting.LYokeDepth) / 2

        dpP0.X = FSideHip.X
        dpP0.Y = CfWaistPt.Y - udtSetting.LYokeDepth
        Call Locate(dpP0, FSideHem, LegLength, SsYokePt)
        ' The V's point sits a third of the hip measure left of centre front at the side point's
        ' level; FHip 18 puts it 6 units over.
        CfYokeHemPt.X = CfWaistPt.X - FHip / 3
        CfYokeHemPt.Y = SsYokePt.Y
        Call AddLineBP(FSideHip, SsYokePt)
        Call AddLineBP(CfYokePt, CfYokeHemPt)
        Call DrawDiamondMarking(CfYokePt)
        Call AddLineBP(CfYokeHemPt, SsYokePt)
        Call FilledRectangleMarking(CfYokeHemPt)
        Call FilledCircleMarking(SsYokePt)

        If (udtSetting.SeamAll > 0) Then
            Call DrawVerticalCenterSeams(CfWaistPt, udtSetting.SeamAll, True, 1)
            Call DrawVerticalCenterSeams(CfYokePt, udtSetting.SeamAll, False, 3)
        End If

        Call GetLayer(iLayerNum, colLayerColor, 7)
        ' The lower piece is widened for gathers by a third of the hip times SkirtGathers; FHip 18
        ' and SkirtGathers 0.5 give 3. The shared SsYokePt and FSideHem are moved left after the
        ' upper piece has already used them.
        dHemAddition = FHip / 3 * udtSetting.SkirtGathers
        SsYokePt.X = SsYokePt.X - dHemAddition
        FSideHem.X = FSideHem.X - dHemAddition
        Call DrawCF(CfYokePt, CfHem)
        Call AddLineBP(CfYokePt, CfYokeHemPt)
        Call DrawDiamondMarking(CfYokePt)
        Call AddLineBP(CfYokeHemPt, SsYokePt)
        Call FilledRectangleMarking(CfYokeHemPt)
        Call FilledCircleMarking(SsYokePt)
        Call AddLineBP(SsYokePt, FSideHem)
        Call AddLineBP(CfHem, FSideHem)

        If udtSetting.SeamAll > 0 Then
            Call DrawVerticalCenterSeams(CfHem, udtSetting.SeamAll, False, 1)
        End If

        If udtSetting.SeamAll > 0 Then
            Call DrawHorzCenterSeams(CfYokePt, udtSetting.SeamAll, False, 1)
        End If

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(108, colLFront, True)
        End If

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(109, colLSFront, True)
        End If

        dpP0.X = -6
        dpP0.Y = CfWaistPt.Y - 4
        gsPieceName = "Upper Skirt Front"
        Call DrawStyleText(dpP0, 108)

        dpP0.X = -6
        dpP0.Y = SsYokePt.Y - 2
        gsPieceName = "Lower Skirt Front"
        Call DrawText(dpP0, 109)

        ' The lower piece is offset by dHemAddition in X, the same amount it was widened, and by
        ' -4 in Y.
        dpP0.X = dHemAddition
        dpP0.Y = -4
        Call SeparatePieces(109, dpP0)
    Catch ex As Exception
        Dim sSource As String = Reflection.MethodBase.GetCurrentMethod().Name
        GeneralError(sSource, ex)
    End Try
End Sub

Friend Sub DecoInvertedVYokeSkirtBack()
    Dim dHemAddition As Double = 0
    Call GetLayer(iLayerNum, colLayerColor, 2)
    Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, _
                            FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, _
                            FDart, BDart)
    Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
    Call GetHip(FHip, BHip)

    CbYokePt.X = CbWaistPt.X
    ' The back yoke meets centre back at half the yoke depth, as on the front.
    CbYokePt.Y = CbWaistPt.Y - udtSetting.LYokeDepth / 2
    Call DrawCB(CbWaistPt, CbYokePt)

    ' Only waist styles 2 and 3 get a back casing; style 8 gets elastic darts, and otherwise the
    ' back dart count decides.
    Select Case udtStyle.LWaist
        Case 2, 3
            Call DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
        Case 8
            Call DrawElasticBackSkirtDarts(BSideWaist)
        Case Else
            If udtStyle.NumBWaistDarts = 1 Then
                Call DrawOneBackSkirtDart()
            ElseIf udtStyle.NumBWaistDarts = 2 Then
                Call DrawTwoBackSkirtDarts()
            ElseIf udtStyle.NumBWaistDarts = 3 Then
                Call DrawThreeBackSkirtDarts()
            Else
                Call AddLineBP(CbWaistPt, BSideWaist)
            End If
    End Select

    BMidHip.X = BSideHip.X
    BMidHip.Y = BSideHip.Y + 1 / 4
    Call AddArcBP(BSideWaist, BMidHip, BSideHip)
    Call FilledRectangleMarking(BSideHip)

    LegLength = (udtSetting.KneeDepth - udtSetting.LYokeDepth) / 2
    dpP0.X = BSideHip.X
    dpP0.Y = CbWaistPt.Y - udtSetting.LYokeDepth
    Call Locate(dpP0, BSideHem, LegLength, SsYokePt)
    ' The back V's point lies a third of the back hip to the right of centre back.
    CbYokeHemPt.X = CbWaistPt.X + BHip / 3
    CbYokeHemPt.Y = SsYokePt.Y

    Call AddLineBP(BSideHip, SsYokePt)
    Call AddLineBP(CbYokePt, CbYokeHemPt)
    Call DrawDiamondMarking(CbYokePt)
    Call AddLineBP(CbYokeHemPt, SsYokePt)
    Call FilledCircleMarking(CbYokeHemPt)
    Call FilledCircleMarking(SsYokePt)

    If (udtSetting.SeamAll > 0) Then
        Call DrawVerticalCenterSeams(CbWaistPt, udtSetting.SeamAll, True, 1)
        Call DrawVerticalCenterSeams(CbYokePt, udtSetting.SeamAll, False, 3)
    End If

    Call GetLayer(iLayerNum, colLayerColor, 8)
    ' Back gathers widen the lower piece to the right by BHip / 3 × SkirtGathers, shifting
    ' SsYokePt and BSideHem after the upper piece is drawn.
    dHemAddition = BHip / 3 * udtSetting.SkirtGathers
    SsYokePt.X = SsYokePt.X + dHemAddition
    BSideHem.X = BSideHem.X + dHemAddition
    Call DrawCB(CbYokePt, CbHem)
    Call AddLineBP(CbYokePt, CbYokeHemPt)
    Call DrawDiamondMarking(CbYokePt)
    Call AddLineBP(CbYokeHemPt, SsYokePt)
    Call FilledCircleMarking(CbYokeHemPt)
    Call FilledCircleMarking(SsYokePt)
    Call AddLineBP(SsYokePt, BSideHem)
    Call AddLineBP(CbHem, BSideHem)
    If udtSetting.SeamAll > 0 Then
        Call DrawVerticalCenterSeams(CbHem, udtSetting.SeamAll, False, 1)
        Call DrawHorzCenterSeams(CbYokePt, udtSetting.SeamAll, True, 1)
    End If

    If udtSetting.SeamAll > 0 Then
        Call AddSeams(112, colLBack, True)
    End If

    If udtSetting.SeamAll > 0 Then
        Call AddSeams(113, colLSBack, True)
    End If

    dpP0.X = CbWaistPt.X + 2
    dpP0.Y = CbWaistPt.Y - 4
    gsPieceName = "Upper Skirt Back"
    Call DrawText(dpP0, 112)

    dpP0.X = CbWaistPt.X + 2
    dpP0.Y = SsYokePt.Y - 2
    gsPieceName = "Lower Skirt Back"
    Call DrawText(dpP0, 113)

    ' The back pieces are moved left by the front hip measure, and the lower piece moves further
    ' by the gather width.
    dpP0.X = -FHip
    dpP0.Y = 0
    Call SeparatePieces(112, dpP0)

    dpP0.X = -(FHip + dHemAddition)
    dpP0.Y = -4
    Call SeparatePieces(113, dpP0)
End Sub

End Module
