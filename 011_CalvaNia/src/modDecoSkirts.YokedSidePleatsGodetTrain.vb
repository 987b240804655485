' Drafts the front and back pieces of three decorative skirts: a yoked skirt with three side
' pleats, a panelled godet skirt and a yoked skirt with a side train. Each routine first calls
' GetSkirtDimensions to fill the module-level waist, side and hip points, then reshapes them and
' draws the outline with AddLineBP and AddArcBP on the layer most recently chosen by GetLayer.
' These routines share state through module-level points, udtSetting, gsPieceName, LegLength and
' dAngle, so each step depends on values left by the one before it. Seam allowances are added only
' when SeamAll is above zero, and gsPieceName is set before each DrawText or DrawStyleText call.
' All routines except the two plain back routines catch exceptions and pass them to GeneralError
' with the current method's name.
Partial Module modDecoSkirts

    '*****************************************************************
    '*****************************************************************
    '*****************************************************************
    '*****************************************************************
    '*****************************************************************
    '    DECORATIVE YOKED SIDE PLEATS SKIRT
    Friend Sub DecoYokedSidePleatsSkirtFront()

        Try

            ' This fills the shared dimension points; later steps move or overwrite several of
            ' them, such as FMidHip, SsYokePt and FSideHem.
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            Call CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' FMidHip sits 0.25 above the side hip on the same X and serves as the middle point of
            ' three-point arcs along the side seam. Y decreases downward here, since the yoke line
            ' below is CfWaistPt.Y minus 2.
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25
            ' The side hem starts straight below the side hip, at hem level, before any flare is
            ' applied.
            FSideHem.X = FSideHip.X
            FSideHem.Y = CfHem.Y

            ' The HemFlare amount in inches is turned into an angle over the span from FSideHip to
            ' FSideHem. The result is held in the shared dAngle just before the flared side seam
            ' is computed.
            dAngle = INCHtoRAD(FSideHip, FSideHem, udtSetting.HemFlare)

            Call CalcFrontFlaredSideseam(CfWaistPt, FSideWaist, FSideHip, FMidHip, FSideHem, FWaist, DartPt1, RDart1, LDart1)

            ' SsYokePt lies LYokeDepth along the side arc. The next line then reuses FMidHip as
            ' both input and output, so this call must run first, while FMidHip still holds its
            ' old value.
            Call LocatePtArc(FSideWaist, FMidHip, FSideHip, udtSetting.LYokeDepth, SsYokePt)
            Call LocatePtArc(FSideWaist, FMidHip, FSideHip, udtSetting.LYokeDepth - 0.25#, FMidHip)

            Call GetLayer(iLayerNum, colLayerColor, 7)
            CfYokePt.X = CfWaistPt.X
            CfYokePt.Y = CfWaistPt.Y - 2
            Call SkirtYokeFrontSeams(CfWaistPt, CfYokePt, iLayerNum, colLayerColor)
            dpP1.X = -0.25
            dpP1.Y = CfWaistPt.Y
            ' dpP1 sits 0.25 to the side of the centre front at waist height and bends the waist
            ' arc slightly. The arc's length is kept in gdFWaistLength.
            Call AddArcBP(CfWaistPt, dpP1, FSideWaist)
            gdFWaistLength = LENGTHOFARC(CfWaistPt, dpP1, FSideWaist)

            Call AddArcBP(FSideWaist, FMidHip, SsYokePt)

            Call AddLineBP(CfYokePt, SsYokePt)

            Call GetLayer(iLayerNum, colLayerColor, 1)
            Call SkirtYokeFrontSeams(CfYokePt, CfHem, iLayerNum, colLayerColor)
            ' The three pleats are set at one quarter, one half and three quarters of the straight
            ' yoke seam. For example, with a 10-inch seam, P0R is 2.5 from the centre front, P1R
            ' is at 5 and P2R is 2.5 from the side.
            LegLength = LINELENGTH(CfYokePt, SsYokePt)
            Call Locate(CfYokePt, SsYokePt, LegLength / 4, P0R)
            Call LocateMid(CfYokePt, SsYokePt, P1R)
            Call Locate(SsYokePt, CfYokePt, LegLength / 4, P2R)
            ' Each pleat opens by 2×PleatWidth toward the side, which is the decreasing-X
            ' direction. Every later pleat is also pushed over by the openings before it: P1 by 2W
            ' and P2 by 4W. With PleatWidth 0.5, P0L is 1 from P0R, P1R moves 1 and P2R moves 2.
            P0L.X = P0R.X - udtSetting.PleatWidth * 2
            P0L.Y = P0R.Y
            P1R.X = P1R.X - udtSetting.PleatWidth * 2
            P1L.X = P1R.X - udtSetting.PleatWidth * 2
            P1L.Y = P1R.Y
            P2R.X = P2R.X - udtSetting.PleatWidth * 4
            P2L.X = P2R.X - udtSetting.PleatWidth * 2
            P2L.Y = P2R.Y
            ' Each pleat's centre is the midpoint between its two fold lines. FindInt later
            ' refines it at the yoke edge.
            Call LocateMid(P0R, P0L, P0Center)
            Call LocateMid(P1R, P1L, P1Center)
            Call LocateMid(P2R, P2L, P2Center)

            ' The hem pleats follow the same rule, but are measured along the hem arc rather than
            ' a straight line. dpP1, 0.25 inside the centre-front hem, is the arc's middle point.
            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y

            LegLength = LENGTHOFARC(CfHem, dpP1, FSideHem)

            Call LocatePtArc(CfHem, dpP1, FSideHem, LegLength / 4, P3R)
            Call LocateMidArc(CfHem, dpP1, FSideHem, P4R)
            Call LocatePtArc(FSideHem, dpP1, CfHem, LegLength / 4, P5R)
            P3L.X = P3R.X - udtSetting.PleatWidth * 2
            P3L.Y = P3R.Y
            P4R.X = P4R.X - udtSetting.PleatWidth * 2
            P4L.X = P4R.X - udtSetting.PleatWidth * 2
            P4L.Y = P4R.Y
            P5R.X = P5R.X - udtSetting.PleatWidth * 4
            P5L.X = P5R.X - udtSetting.PleatWidth * 2
            P5L.Y = P5R.Y
            Call LocateMid(P3R, P3L, P3Center)
            Call LocateMid(P4R, P4L, P4Center)
            Call LocateMid(P5R, P5L, P5Center)

            ' The side seam moves out by 6×PleatWidth, the total of the three openings (2W each),
            ' so the side edge clears every pleat.
            SsYokePt.X = SsYokePt.X - udtSetting.PleatWidth * 6
            FSideHem.X = FSideHem.X - udtSetting.PleatWidth * 6

            ' FindInt takes the segment P1R–P0L and the centre line P0Center–P3Center and writes
            ' its result back into P0Center. The next lines then use that point as the top of the
            ' pleat fold.
            Call FindInt(P1R, P0L, P0Center, P3Center, P0Center)
            ' The yoke edge runs from the centre front to P0R, down to the fold point and back up
            ' to P1R, forming a V for the first pleat.
            Call AddLineBP(CfYokePt, P0R)
            Call AddLineBP(P0Center, P0R)
            Call AddLineBP(P0Center, P1R)
            Call DrawPleatCenter(P0Center, P3Center)
            ' Placement markings run from yoke to hem along both fold lines of each pleat.
            Call DrawMarkings(P0R, P3R)
            Call DrawMarkings(P0L, P3L)
            Call FindInt(P2R, P1L, P1Center, P4Center, P1Center)
            Call AddLineBP(P1R, P1Center)
            Call AddLineBP(P1Center, P2R)
            Call DrawPleatCenter(P1Center, P4Center)
            Call DrawMarkings(P1R, P4R)
            Call DrawMarkings(P1L, P4L)
            Call FindInt(P2L, SsYokePt, P2Center, P5Center, P2Center)
            Call AddLineBP(P2Center, SsYokePt)
            Call AddLineBP(P2R, P2Center)
            Call DrawMarkings(P2R, P5R)
            Call DrawMarkings(P2L, P5L)
            Call DrawPleatCenter(P2Center, P5Center)
            ' After the side seam, the hem is drawn as a zigzag through each pleat's right and
            ' left hem points, ending at the moved side hem.
            Call AddLineBP(SsYokePt, FSideHem)
            Call AddLineBP(CfHem, P3R)
            Call AddLineBP(P3R, P3L)
            Call AddLineBP(P3L, P4R)
            Call AddLineBP(P4R, P4L)
            Call AddLineBP(P4L, P5R)
            Call AddLineBP(P5R, P5L)
            Call AddLineBP(P5L, FSideHem)

            ' FSideHip gets the same 6×PleatWidth shift, so it stays on the moved side seam for
            ' any later reader.
            FSideHip.X = FSideHip.X - udtSetting.PleatWidth * 6
            Call FilledRectangleMarking(SsYokePt)
            ' The hem length uses the moved FSideHem and adds the shared extension gdFHemlineExt.
            gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt
            ' Seams go on 108 (skirt front) and 109 (yoke front). These are the same numbers later
            ' passed to the label and separation calls.
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(108, colLFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(109, colLSFront, True)
            End If
            ' Each label sits 2 below its piece's top line. gsPieceName must be set before each
            ' draw call, because the text is read from it.
            dpP0.X = -4
            dpP0.Y = CfYokePt.Y - 2
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, 108)
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Skirt Yoke Front"
            Call DrawText(dpP0, 109)

            ' Only the yoke, 109, is shifted, by 6 in Y, which pulls it away from the skirt front.
            dpP0.X = 0
            dpP0.Y = 6
            Call SeparatePieces(109, dpP0)
        Catch ex As Exception

            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try
    End Sub
    '*****************************************************************
    Friend Sub DecoYokedSidePleatsSkirtBack()

        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        Call CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25
        BSideHem.X = BSideHip.X
        BSideHem.Y = CbHem.Y

        ' The dart point is reset to HipDepth below the back waist, replacing the Y given by
        ' CalcOneBackSkirtDartPoint.
        DartPt1.Y = CbWaistPt.Y - udtSetting.HipDepth

        ' The centre-back yoke point is at side-hip height, while the side yoke point comes from
        ' LYokeDepth along the side arc.
        CbYokePt.X = CbWaistPt.X
        CbYokePt.Y = BSideHip.Y

        ' Unlike the front, the back flare angle is measured from the side waist to the side hem.
        dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)

        Call CalcBackFlaredSideseam(CbWaistPt, BSideWaist, BSideHip, BMidHip, BSideHem, BWaist, DartPt1, RDart1, LDart1)

        Call LocatePtArc(BSideWaist, BMidHip, BSideHip, udtSetting.LYokeDepth, SsYokePt)
        Call LocatePtArc(BSideWaist, BMidHip, BSideHip, udtSetting.LYokeDepth - 0.25#, BMidHip)

        Call GetLayer(iLayerNum, colLayerColor, 8)
        Call SkirtYokeBackSeams(CbWaistPt, CbYokePt, iLayerNum, colLayerColor)
        ' The back's middle point lies 0.25 toward positive X, mirroring the front's negative
        ' offset.
        dpP1.X = CbWaistPt.X + 0.25
        dpP1.Y = CbWaistPt.Y
        Call AddArcBP(CbWaistPt, dpP1, BSideWaist)

        gdBWaistLength = LENGTHOFARC(CbWaistPt, dpP1, BSideWaist)

        Call AddArcBP(BSideWaist, BMidHip, SsYokePt)
        dpP1.X = CbWaistPt.X + 2
        dpP1.Y = CbYokePt.Y
        Call AddArcBP(CbYokePt, dpP1, SsYokePt)
        ' The flags passed to DrawVerticalCenterSeams differ between the top and bottom points of
        ' the centre-back line: True for the upper, False for the lower.
        If udtSetting.SeamAll > 0 Then
            Call DrawVerticalCenterSeams(CbWaistPt, udtSetting.SeamAll, True, 1)
            Call DrawVerticalCenterSeams(CbYokePt, udtSetting.SeamAll, False, 1)
        End If
        Call GetLayer(iLayerNum, colLayerColor, 2)
        Call SkirtYokeBackSeams(CbYokePt, CbHem, iLayerNum, colLayerColor)
        dpP1.X = CbWaistPt.X + 2
        dpP1.Y = CbYokePt.Y
        Call AddArcBP(CbYokePt, dpP1, SsYokePt)
        Call AddLineBP(SsYokePt, BSideHem)
        Call FilledRectangleMarking(SsYokePt)
        dpP1.X = CbWaistPt.X + 0.25
        dpP1.Y = CbHem.Y

        Call DrawHemlineCurve(CbHem, dpP1, BSideHem)
        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt

        If udtSetting.SeamAll > 0 Then
            Call DrawVerticalCenterSeams(CbYokePt, udtSetting.SeamAll, True, 1)
            Call DrawVerticalCenterSeams(CbHem, udtSetting.SeamAll, False, 1)
        End If

        If udtSetting.SeamAll > 0 Then
            ' The flared back hemline from side hip to hem is drawn only when seams are on, just
            ' before seams are added to 112 and 113.
            Call DrawSheathFlaredBackHemline(BSideHip, BSideHem, 0)
            Call AddSeams(112, colLBack, True)
            Call AddSeams(113, colLSBack, True)
        End If

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbYokePt.Y - 2
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, 112)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Skirt Yoke Back"
        Call DrawText(dpP0, 113)

        ' Both back pieces move by four times BSideHip.X in X. The yoke also moves 4 in Y because
        ' dpP0 is reused.
        dpP0.X = (BSideHip.X * 4)
        dpP0.Y = 0
        Call SeparatePieces(112, dpP0)

        dpP0.Y = 4
        Call SeparatePieces(113, dpP0)
    End Sub
    '**********************************************************************
    Friend Sub DecoGodetSkirtFront()
        'Decorative Gored (Panelled) GodetSkirt - Front

        Dim dTemp As Double

        dTemp = 0
        Try

            Call GetLayer(iLayerNum, colLayerColor, 1)

            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            Call GetHip(FHip, BHip)

            ' dTemp, one sixth of the front hip, sets both the panel point's rise and the side
            ' distance. For example, FHip 18 gives dTemp 3.
            dTemp = FHip / 6

            ' FSideHip is lifted to yoke depth, so the panel line is built at the yoke level.
            FSideHip.Y = CfWaistPt.Y - udtSetting.LYokeDepth

            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25
            ' This writes into the shared udtSetting, so the shortened dart length (yoke depth
            ' minus 1) persists after this routine.
            If udtSetting.LFDartLength >= udtSetting.LYokeDepth Then
                udtSetting.LFDartLength = udtSetting.LYokeDepth - 1
            End If

            ' Waist styles 2, 3, 5 and 12 draw a casing, and 8 draws elastic darts. Any other
            ' style draws 1 to 3 darts, or a plain waist line for other counts.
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

            ' P0 is a quarter hip from the centre front, and P1 is a quarter hip in from the side.
            ' P1Center is half the hip from the centre front and dTemp above the yoke line. With
            ' FHip 18, these are 4.5, 4.5 and 9 apart, with a rise of 3.
            P0.X = CfWaistPt.X - FHip / 4
            P0.Y = FSideHip.Y
            P1.X = FSideHip.X + FHip / 4
            P1.Y = FSideHip.Y
            P1Center.X = CfWaistPt.X - (FHip / 2)
            P1Center.Y = FSideHip.Y + dTemp

            ' dpP0 mirrors P0 across the centre front, making the arc P0–CfYokePt–dpP0 symmetric.
            ' P0Center, a quarter of its length from P0, becomes the middle point for the curved
            ' panel style.
            dpP0.X = CfWaistPt.X + FHip / 4
            dpP0.Y = FSideHip.Y
            CfYokePt.X = CfWaistPt.X
            CfYokePt.Y = FSideHip.Y + dTemp

            LegLength = LENGTHOFARC(P0, CfYokePt, dpP0)
            Call LocatePtArc(P0, CfYokePt, dpP0, LegLength / 4, P0Center)

            ' SsYokePt is dTemp up the side from the hip along the side arc. FMidHip then moves
            ' 0.25 past it to act as the yoke side arc's middle point.
            Call LocatePtArc(FSideHip, FMidHip, FSideWaist, dTemp, SsYokePt)
            Call LocatePtArc(FSideHip, FMidHip, SsYokePt, dTemp + 0.25, FMidHip)

            ' dpP0 is reused to mirror P1 across the side. P2Center lies dTemp along that arc.
            dpP0.X = FSideHip.X - FHip / 4
            dpP0.Y = FSideHip.Y

            LegLength = LENGTHOFARC(P1, SsYokePt, dpP0)
            Call LocatePtArc(P1, SsYokePt, dpP0, dTemp, P2Center)
            Call SkirtYokeFrontSeams(CfWaistPt, CfYokePt, iLayerNum, colLayerColor)

            ' PanelStyle 2 joins the panel points with arcs. Any other style uses straight lines
            ' that meet in a point at P1Center.
            Select Case udtStyle.PanelStyle
                Case 2
                    Call AddArcBP(P0, P0Center, CfYokePt)
                    Call AddArcBP(P0, P1Center, P1)
                    Call AddArcBP(P1, P2Center, SsYokePt)

                Case Else
                    Call AddLineBP(CfYokePt, P0)
                    Call AddLineBP(P0, P1Center)
                    Call AddLineBP(P1, P1Center)
                    Call AddLineBP(SsYokePt, P1)

            End Select

            Call AddArcBP(FSideWaist, FMidHip, SsYokePt)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(108, colLFront, True)
            End If

            dpP0.X = -3
            dpP0.Y = CfWaistPt.Y - 2

            gsPieceName = "Skirt Front"

            Call DrawStyleText(dpP0, 108)

            ' The godet's hem corners drop straight from P0 and P1 to hem level, and are passed
            ' with the panel points to DecoGodet.
            SideHemPt0.X = P0.X
            SideHemPt0.Y = CfHem.Y

            SideHemPt1.X = P1.X
            SideHemPt1.Y = CfHem.Y

            Call DecoGodet(P0, P1, P1Center, SideHemPt0, SideHemPt1)

        Catch ex As Exception

            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try
    End Sub
    '**********************************************************************
    Friend Sub DecoGodetSkirtBack()
        'DECORATIVE PANELLED GODET SKIRT -  BACK

        Dim dTemp As Double

        dTemp = 0
        Call GetLayer(iLayerNum, colLayerColor, 2)
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        Call GetHip(FHip, BHip)

        ' The back uses the same sixth-of-hip rule with BHip and mirrored X signs. Positive X runs
        ' toward the side.
        dTemp = BHip / 6

        BSideHip.Y = CbWaistPt.Y - udtSetting.LYokeDepth

        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25
        ' As on the front, the back dart length is clipped in the shared setting to stay 1 above
        ' the yoke depth.
        If udtSetting.LBDartLength >= udtSetting.LYokeDepth Then
            udtSetting.LBDartLength = udtSetting.LYokeDepth - 1
        End If

        Select Case udtStyle.LWaist
            Case 2, 3, 5, 12
                Call DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 8
                Call DrawElasticBackSkirtDarts(BSideWaist)
            Case Else
                Select Case udtStyle.NumBWaistDarts
                    Case 1
                        Call DrawOneBackSkirtDart()

                    Case 2
                        Call DrawTwoBackSkirtDarts()

                    Case 3
                        Call DrawThreeBackSkirtDarts()

                    Case Else
                        Call AddLineBP(CbWaistPt, BSideWaist)
                End Select
        End Select

        ' P0 is a quarter back hip from the centre back, and P1 is a quarter hip in from the back
        ' side.
        P0.X = CbWaistPt.X + BHip / 4
        P0.Y = BSideHip.Y
        P1.X = BSideHip.X - BHip / 4
        P1.Y = BSideHip.Y
        P1Center.X = CbWaistPt.X + BHip / 2
        P1Center.Y = BSideHip.Y + dTemp

        dpP0.X = CbWaistPt.X - BHip / 4
        dpP0.Y = BSideHip.Y
        CbYokePt.X = CbWaistPt.X
        CbYokePt.Y = BSideHip.Y + dTemp

        LegLength = LENGTHOFARC(P0, CbYokePt, dpP0)
        Call LocatePtArc(P0, CbYokePt, dpP0, LegLength / 4, P0Center)

        Call LocatePtArc(BSideHip, BMidHip, BSideWaist, dTemp, SsYokePt)
        Call LocatePtArc(BSideHip, BMidHip, SsYokePt, dTemp + 0.25, BMidHip)

        dpP0.X = BSideHip.X + BHip / 4
        dpP0.Y = BSideHip.Y
        LegLength = LENGTHOFARC(P1, SsYokePt, dpP0)
        Call LocatePtArc(P1, SsYokePt, dpP0, dTemp, P2Center)

        Call SkirtYokeBackSeams(CbWaistPt, CbYokePt, iLayerNum, colLayerColor)

        Select Case udtStyle.PanelStyle
            Case 2
                Call AddArcBP(P0, P0Center, CbYokePt)
                Call AddArcBP(P0, P1Center, P1)
                Call AddArcBP(P1, P2Center, SsYokePt)

            Case Else
                Call AddLineBP(CbYokePt, P0)
                Call AddLineBP(P0, P1Center)
                Call AddLineBP(P1, P1Center)
                Call AddLineBP(SsYokePt, P1)

        End Select

        Call AddArcBP(BSideWaist, BMidHip, SsYokePt)
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(112, colLBack, True)
        End If

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, 112)

        ' The offset for separating the back piece comes from GetSeparatePiecesBackOffset rather
        ' than fixed numbers.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(112, dpP0)
    End Sub
    '**********************************************************************
    Friend Sub DecoYokedSideTrainSkirtFront()
        Dim dYokeDepth As Double

        dYokeDepth = udtSetting.LYokeDepth

        Try

            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            Call CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25

            DartPt1.Y = CfWaistPt.Y - 8
            LegLength = LINELENGTH(DartPt1, FSideHip)
            dAngle = CalcAngle(DartPt1, RDart1, LDart1)

            ' Each side point turns about DartPt1 by −dAngle at its own distance, which closes the
            ' dart by swinging the whole side seam. The back turns by +dAngle because it is
            ' mirrored.
            LegLength = LINELENGTH(FSideWaist, DartPt1)
            Call LinePt(DartPt1, FSideWaist, LegLength, -dAngle, FSideWaist)
            LegLength = LINELENGTH(FSideHip, DartPt1)
            Call LinePt(DartPt1, FSideHip, LegLength, -dAngle, FSideHip)
            LegLength = LINELENGTH(FMidHip, DartPt1)
            Call LinePt(DartPt1, FMidHip, LegLength, -dAngle, FMidHip)
            LegLength = LINELENGTH(FSideHem, DartPt1)
            Call LinePt(DartPt1, FSideHem, LegLength, -dAngle, FSideHem)
            ' SsYokePt lies down the side seam, half the hip-to-knee span below the hip. For
            ' example, KneeDepth 22 and HipDepth 8 place it 7 below.
            Call Locate(FSideHip, FSideHem, (udtSetting.KneeDepth - udtSetting.HipDepth) / 2, SsYokePt)

            Call GetLayer(iLayerNum, colLayerColor, 1)

            CfYokePt.X = CfWaistPt.X
            ' Here the centre-front yoke depth comes straight from LYokeDepth, unlike the pleated
            ' front's fixed 2.
            CfYokePt.Y = CfWaistPt.Y - dYokeDepth
            Call SkirtYokeFrontSeams(CfWaistPt, CfYokePt, iLayerNum, colLayerColor)

            dpP0.X = CfWaistPt.X - 1
            dpP0.Y = CfWaistPt.Y
            ' The waist arc's middle point sits 1 to the side of the centre front.
            Call AddArcBP(CfWaistPt, dpP0, FSideWaist)

            Call AddArcBP(FSideWaist, FMidHip, FSideHip)

            Call FilledRectangleMarking(FSideHip)

            Call AddLineBP(FSideHip, SsYokePt)

            ' The lower yoke edge is two arcs that meet at the midpoint between the centre-front
            ' yoke and SsYokePt. Each arc's middle point lies 0.25 sideways from its outer end.
            Call LocateMid(CfYokePt, SsYokePt, P0Center)
            dpP0.X = CfYokePt.X - 0.25
            dpP0.Y = CfYokePt.Y
            Call AddArcBP(CfYokePt, dpP0, P0Center)
            dpP0.X = SsYokePt.X + 0.25
            dpP0.Y = SsYokePt.Y
            Call AddArcBP(SsYokePt, dpP0, P0Center)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(108, colLFront, True)
            End If

            dpP0.X = -6
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, 108)
            ' The train piece is drafted only after the front outline, seams and label are done.
            Call DecoSideTrainFront()

        Catch ex As Exception

            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try
    End Sub
    '**********************************************************************
    Friend Sub DecoYokedSideTrainSkirtBack()
        Dim dYokeDepth As Double

        dYokeDepth = udtSetting.LYokeDepth

        Try

            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

            Call CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)

            BMidHip.X = BSideHip.X
            BMidHip.Y = BSideHip.Y + 0.25

            ' The back pivot is also 8 below the waist. The rotations below use +dAngle, the
            ' mirror of the front.
            DartPt1.Y = CbWaistPt.Y - 8
            LegLength = LINELENGTH(DartPt1, BSideHip)

            dAngle = CalcAngle(DartPt1, RDart1, LDart1)

            LegLength = LINELENGTH(BSideWaist, DartPt1)
            Call LinePt(DartPt1, BSideWaist, LegLength, dAngle, BSideWaist)
            LegLength = LINELENGTH(BSideHip, DartPt1)
            Call LinePt(DartPt1, BSideHip, LegLength, dAngle, BSideHip)
            LegLength = LINELENGTH(BMidHip, DartPt1)
            Call LinePt(DartPt1, BMidHip, LegLength, dAngle, BMidHip)
            LegLength = LINELENGTH(BSideHem, DartPt1)
            Call LinePt(DartPt1, BSideHem, LegLength, dAngle, BSideHem)

            Call Locate(BSideHip, BSideHem, (udtSetting.KneeDepth - udtSetting.HipDepth) / 2, SsYokePt)

            Call GetLayer(iLayerNum, colLayerColor, 2)

            CbYokePt.X = CbWaistPt.X
            CbYokePt.Y = CbWaistPt.Y - dYokeDepth
            Call SkirtYokeBackSeams(CbWaistPt, CbYokePt, iLayerNum, colLayerColor)

            dpP0.X = CbWaistPt.X + 1
            dpP0.Y = CbWaistPt.Y
            Call AddArcBP(CbWaistPt, dpP0, BSideWaist)

            Call AddArcBP(BSideWaist, BMidHip, BSideHip)

            ' The back uses an outline RectangleMarking at the side hip, while the front uses a
            ' filled one.
            Call RectangleMarking(BSideHip)

            Call AddLineBP(BSideHip, SsYokePt)

            Call LocateMid(CbYokePt, SsYokePt, P0Center)
            dpP0.X = CbYokePt.X + 0.25
            dpP0.Y = CbYokePt.Y
            Call AddArcBP(CbYokePt, dpP0, P0Center)
            dpP0.X = SsYokePt.X - 0.25
            dpP0.Y = SsYokePt.Y
            Call AddArcBP(SsYokePt, dpP0, P0Center)
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(112, colLBack, True)
            End If

            If udtSetting.SeamAll > 0 Then
                Call DrawVerticalCenterSeams(CbWaistPt, udtSetting.SeamAll, True, 1)
                Call DrawVerticalCenterSeams(CbYokePt, udtSetting.SeamAll, False, 1)
            End If

            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = CbWaistPt.Y - 4
            gsPieceName = "Skirt Back"
            Call DrawText(dpP0, 112)

            ' The back piece moves by four times FSideHip.X in X before DecoSideTrainBack drafts
            ' the train.
            dpP0.X = (FSideHip.X * 4)
            dpP0.Y = 0
            Call SeparatePieces(112, dpP0)

            Call DecoSideTrainBack()

        Catch ex As Exception

            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try
    End Sub

End Module
