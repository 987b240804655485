Option Explicit On

Partial Module modDecoSkirts

#Region "   Global Variables"

#End Region

    ''' <summary>
    ''' Reads CfYokePt, SsYokePt, P0Center, CfHem, CfWaistPt and FSideHem without setting them, so
    ''' an earlier routine must have filled them.
    ''' </summary>
    Private Sub DecoSideTrainFront()
        GetLayer(iLayerNum, colLayerColor, 7)

        SkirtYokeFrontSeams(CfYokePt, CfHem, iLayerNum, colLayerColor)

        ' The helper point a quarter unit beside CfYokePt makes the three-point arc leave the yoke
        ' nearly horizontal. Both yoke arcs end at P0Center, so they join into one curve.
        dpP0.X = CfYokePt.X - 1 / 4
        dpP0.Y = CfYokePt.Y
        AddArcBP(CfYokePt, dpP0, P0Center)

        dpP0.X = SsYokePt.X + 1 / 4
        dpP0.Y = SsYokePt.Y
        AddArcBP(SsYokePt, dpP0, P0Center)

        ' FSideHem is pushed along the side line by TrainLength, then swung 10 degrees about
        ' SsYokePt. LegLength is measured between the two steps, so the swing keeps the lengthened
        ' leg. The back piece uses +10 degrees to mirror this.
        Locate(FSideHem, SsYokePt, -udtSetting.TrainLength, FSideHem)
        LegLength = LINELENGTH(SsYokePt, FSideHem)
        LinePt(SsYokePt, FSideHem, LegLength, -DEG2RAD(10), FSideHem)

        AddLineBP(SsYokePt, FSideHem)

        ' Splitting the hem at its midpoint lets each half be drawn as an arc that starts square
        ' at its own end, the same way as the yoke curve.
        LocateMid(CfHem, FSideHem, P1Center)

        dpP0.X = CfHem.X - 1 / 4
        dpP0.Y = CfHem.Y
        AddArcBP(CfHem, dpP0, P1Center)

        dpP0.X = FSideHem.X + 1 / 4
        dpP0.Y = FSideHem.Y
        AddArcBP(FSideHem, dpP0, P1Center)

        ' A SeamAll of zero or less adds no seam allowance.
        If udtSetting.SeamAll > 0 Then
            AddSeams(109, colLSFront, True)
        End If

        dpP0.X = CfWaistPt.X - 2
        dpP0.Y = CfYokePt.Y - 4
        gsPieceName = "Skirt Train Front"
        DrawText(dpP0, 109)

        dpP0.X = 0
        dpP0.Y = -4

        SeparatePieces(109, dpP0)

    End Sub

    Private Sub DecoSideTrainBack()
        GetLayer(iLayerNum, colLayerColor, 8)

        SkirtYokeBackSeams(CbYokePt, CbHem, iLayerNum, colLayerColor)

        dpP0.X = CbYokePt.X + 1 / 4
        dpP0.Y = CbYokePt.Y
        AddArcBP(CbYokePt, dpP0, P0Center)

        dpP0.X = SsYokePt.X - 1 / 4
        dpP0.Y = SsYokePt.Y
        AddArcBP(SsYokePt, dpP0, P0Center)

        Locate(BSideHem, SsYokePt, -udtSetting.TrainLength, BSideHem)
        LegLength = LINELENGTH(SsYokePt, BSideHem)
        LinePt(SsYokePt, BSideHem, LegLength, DEG2RAD(10), BSideHem)

        AddLineBP(SsYokePt, BSideHem)

        LocateMid(CbHem, BSideHem, P1Center)

        dpP0.X = CbHem.X + 1 / 4
        dpP0.Y = CbHem.Y
        AddArcBP(CbHem, dpP0, P1Center)

        dpP0.X = BSideHem.X - 1 / 4
        dpP0.Y = BSideHem.Y
        AddArcBP(BSideHem, dpP0, P1Center)

        If udtSetting.SeamAll > 0 Then
            AddSeams(113, colLSBack, True)
        End If

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbYokePt.Y - 4
        gsPieceName = "Skirt Train Back"
        DrawText(dpP0, 113)

        ' The back train's shift scales with the side hip's X: an FSideHip.X of 5 moves it 20
        ' units.
        dpP0.X = FSideHip.X * 4
        dpP0.Y = -4

        SeparatePieces(113, dpP0)

    End Sub

    Friend Sub DecoGatheredSideSkirtFront()
        Try

            GetLayer(iLayerNum, colLayerColor, 1)

            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

            CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)

            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 1 / 4

            ' This overrides the dart point's height to 8 units from the waist in Y.
            DartPt1.Y = CfWaistPt.Y - 8

            ' LegLength is the distance from the dart point to the side hip. P0 sits that length
            ' times SkirtGathers out from the dart point: 8 × 1.5 puts it 12 units away.
            ' gdBeltLength must be taken before LegLength is reused.
            LegLength = LINELENGTH(DartPt1, FSideHip)
            P0.X = DartPt1.X - LegLength * udtSetting.SkirtGathers
            P0.Y = FSideHip.Y
            FSideHem.X = P0.X

            gdBeltLength = LegLength

            ' Rotating the side waist, hip and mid-hip by -dAngle about the dart point swings the
            ' dart legs together. These rotations must come before LocatePtArc and the side arcs,
            ' which use the moved points. FSideHem is not rotated.
            dAngle = CalcAngle(DartPt1, RDart1, LDart1)

            LegLength = LINELENGTH(FSideWaist, DartPt1)
            LinePt(DartPt1, FSideWaist, LegLength, -dAngle, FSideWaist)

            LegLength = LINELENGTH(FSideHip, DartPt1)
            LinePt(DartPt1, FSideHip, LegLength, -dAngle, FSideHip)

            LegLength = LINELENGTH(FMidHip, DartPt1)
            LinePt(DartPt1, FMidHip, LegLength, -dAngle, FMidHip)

            LocatePtArc(FSideWaist, FMidHip, FSideHip, udtSetting.LYokeDepth, SsYokePt)

            dpP0.X = CfWaistPt.X - 1
            dpP0.Y = CfWaistPt.Y
            AddArcBP(CfWaistPt, dpP0, FSideWaist)

            AddArcBP(FSideWaist, FMidHip, FSideHip)

            dpP0.X = DartPt1.X
            dpP0.Y = P0.Y
            AddLineBP(dpP0, FSideHip)

            AddLineBP(dpP0, P0)

            CircleMarking(dpP0)

            FilledRectangleMarking(FSideHip)
            FilledRectangleMarking(P0)

            AddLineBP(P0, FSideHem)

            SkirtFrontHemShapes(CfHem, FSideHem)

            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If

            dpP0.X = -6
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, 108)

        Catch ex As Exception
            Dim fs As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(fs, ex)
        End Try

    End Sub

    Friend Sub DecoGatheredSideSkirtBack()
        GetLayer(iLayerNum, colLayerColor, 2)

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)

        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 1 / 4

        DartPt1.Y = CbWaistPt.Y - 8

        ' This mirrors the front: P0 goes the other way in X, and the side points rotate by
        ' +dAngle.
        LegLength = LINELENGTH(DartPt1, BSideHip)

        P0.X = DartPt1.X + LegLength * udtSetting.SkirtGathers
        P0.Y = BSideHip.Y
        BSideHem.X = P0.X

        dAngle = CalcAngle(DartPt1, RDart1, LDart1)

        LegLength = LINELENGTH(BSideWaist, DartPt1)
        LinePt(DartPt1, BSideWaist, LegLength, dAngle, BSideWaist)

        LegLength = LINELENGTH(BSideHip, DartPt1)
        LinePt(DartPt1, BSideHip, LegLength, dAngle, BSideHip)

        LegLength = LINELENGTH(BMidHip, DartPt1)
        LinePt(DartPt1, BMidHip, LegLength, dAngle, BMidHip)

        dpP0.X = CbWaistPt.X + 1
        dpP0.Y = CbWaistPt.Y
        AddArcBP(CbWaistPt, dpP0, BSideWaist)

        AddArcBP(BSideWaist, BMidHip, BSideHip)

        AddLineBP(P0, BSideHem)

        dpP0.X = DartPt1.X
        dpP0.Y = P0.Y
        AddLineBP(dpP0, BSideHip)

        AddLineBP(dpP0, P0)

        RectangleMarking(BSideHip)
        RectangleMarking(P0)

        CircleMarking(dpP0)

        SkirtBackHemShapes(CbHem, BSideHem)

        If udtSetting.SeamAll > 0 Then
            AddSeams(112, colLBack, True)
        End If

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)

        ' The shift grows with the gathers: a SkirtGathers of 1.5 moves the back 21 units left.
        dpP0.X = -(udtSetting.SkirtGathers * 14)
        dpP0.Y = 0
        SeparatePieces(112, dpP0)

    End Sub

    Friend Sub DecoStainedGlassOneSkirtFront()
        Try
            giFBodySide = 0

            GetLayer(iLayerNum, colLayerColor, 1)

            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 1 / 4

            'Flip Sides
            Dim FilpFS As New Point2d
            Dim FilpMH As New Point2d
            Dim FilpFH As New Point2d
            Dim FilpFHm As New Point2d

            ' These copies are mirrored across X = 0, not across CfWaistPt.X. The far half of the
            ' panel is built from them.
            FilpFS.X = -(FSideWaist.X)
            FilpFS.Y = FSideWaist.Y

            FilpFH.X = -(FSideHip.X)
            FilpFH.Y = FSideHip.Y

            FilpMH.X = -(FSideHip.X)
            FilpMH.Y = FSideHip.Y + 1 / 4

            FilpFHm.X = -(FSideHem.X)
            FilpFHm.Y = FSideHem.Y

            ' WaistFit 2 gives straight side lines, and any other value curves them through the
            ' mid-hip point. The later Select blocks on WaistFit make the same choice and must
            ' stay in step with this one.
            Select Case udtStyle.WaistFit
                Case 2
                    LocateMid(FilpFS, FilpFH, P0)
                Case Else
                    LocateMidArc(FilpFS, FilpMH, FilpFH, P0)
            End Select

            ' An FWaist of 14 puts P1 7 units from centre front in X and 2 units from hip level in
            ' Y.
            P1.X = CfWaistPt.X + (FWaist / 2)
            P1.Y = FilpFH.Y - 2

            LocateMid(FSideWaist, P1, P2)
            LocateMid(FSideHip, FSideHem, P3)
            LocateMid(P2, P3, P4)
            ' P5 is a third of the way from the flipped hip to the flipped hem. P6 is a quarter of
            ' the way from the flipped hem back toward P4.
            Locate(FilpFH, FilpFHm, LINELENGTH(FilpFH, FilpFHm) / 3, P5)
            LocateMid(P4, FilpFHm, P7)
            Locate(FilpFHm, P4, LINELENGTH(P4, FilpFHm) / 4, P6)
            LocateMid(FSideHem, CfHem, P8)

            'Front Waist to Foward Side Waist
            AddLineBP(CfWaistPt, FSideWaist)
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

            'Line CF side waist
            AddLineBP(CfWaistPt, FilpFS)
            gdFWaistLength = LINELENGTH(CfWaistPt, FilpFS)

            Select Case udtStyle.WaistFit
                Case 2
                    AddLineBP(FilpFS, P0)
                Case Else
                    'Line CF side waist
                    dpP1.X = P0.X - 0.03
                    dpP1.Y = P0.Y + 1 / 4
                    AddArcBP(FilpFS, dpP1, P0)
            End Select

            AddLineBP(P0, P1)
            AddLineBP(FSideWaist, P1)

            ' The marks at P1, P2, P4, P5, P6 and P7 are drawn again on each layer that shares the
            ' point. That way every piece still carries its matching marks once SeparatePieces
            ' moves the layers apart.
            CircleMarking(P2)
            DrawDiamondMarking(P1)

            'Foward Waist to CF Left Hip
            GetLayer(iLayerNum, colLayerColor, 7)
            Select Case udtStyle.WaistFit
                Case 2
                    AddLineBP(FSideWaist, FSideHip)
                Case Else
                    AddArcBP(FSideWaist, FMidHip, FSideHip)
            End Select

            FilledRectangleMarking(FSideHip)

            'Foward Waist to Half point of waist to CF Left Hip
            AddLineBP(FSideWaist, P2)

            AddLineBP(P2, P3)

            'Foward Hip to half point of waist to CF Left Hip
            AddLineBP(FSideHip, P3)

            CircleMarking(P2)

            RectangleMarking(P4)

            GetLayer(iLayerNum, colLayerColor, 5)

            'Forward Hip to CF Left Hem
            AddLineBP(P3, FSideHem)

            'Half point of waist to CF Left Hip/ Forward Hip to CF Left Hip (1/5) 
            AddLineBP(P4, P3)

            'Half point of waist to CF Left Hip/ Forward Hip to CF Left Hip (halfway point on hip)
            AddLineBP(P4, P7)

            'Half point of waist to CF Left Hip/ Forward Hip to CF Left Hip (halfway point-1/4)
            AddLineBP(P7, P8)

            'Forward Hip to CF Left Hem
            AddLineBP(FSideHem, P8)

            RectangleMarking(P4)
            FilledCircleMarking(P7)

            'CF Left Hip to CF Left Hem
            GetLayer(iLayerNum, colLayerColor, 3)


            Select Case udtStyle.WaistFit
                Case 2
                    AddLineBP(P0, FilpFH)
                Case Else
                    dpP1.X = FilpFH.X
                    dpP1.Y = FilpFH.Y + 1 / 4
                    AddArcBP(P0, dpP1, FilpFH)
            End Select

            'CF Left Hip to CF Left Hem 
            AddLineBP(FilpFH, P5)

            'CF Left Hip to CF Left Hem (Triangle point)
            AddLineBP(P5, P6)

            'CF Left Hip to CF Left Hem (1/5)
            AddLineBP(P4, P6)

            'Half point of waist to CF Left Hip to CF Left Hem / Forward Waist to CF Left Hip (halfway point)
            AddLineBP(P2, P1)

            'Half point of waist to CF Left Hip to CF Left Hem / Forward Waist to CF Left Hip (1/4)
            AddLineBP(P1, P0)

            'Half point of waist to CF Left Hip to CF Left Hem / Forward Waist to CF Left Hip (CF waist to forward waist)
            AddLineBP(P4, P2)

            'Forward Waist to CF Left Hip
            FilledRectangleMarking(FilpFH)

            'CF Left Hip to CF Left Hem / Forward Waist to CF Left Hip (CF waist to forward waist)
            CircleMarking(P2)
            RectangleMarking(P4)

            FilledRectangleMarking(P6)

            DrawDiamondMarking(P1)
            FilledCircleMarking(P7)

            'Forward Waist to CF Left Hip / Forward Waist to CF Left Hip (CF waist to forward waist)
            DrawTriangleMarking(P5)

            GetLayer(iLayerNum, colLayerColor, 2)

            'CF Left Hip to CF Left Hem (Triangle point)
            AddLineBP(P5, P6)

            'CF Left Hip to CF Left Hem (1/5)
            AddLineBP(P6, FilpFHm)

            'Forward Waist to CF Left Hip to CF Left Hem (Triangle point)
            AddLineBP(P5, FilpFHm)

            FilledRectangleMarking(P6)

            'Forward Waist to CF Left Hip to CF Left Hem (Triangle point)
            DrawTriangleMarking(P5)

            GetLayer(iLayerNum, colLayerColor, 8)

            'Half point to CF Left Hip to CF Left Hem (halfway point-1/4)
            AddLineBP(P7, P8)

            'Forward Side Hem to CBCenter Hem (CF Left Hem to Left Hem midpoint)
            AddLineBP(P8, FilpFHm)

            'Forward Waist to CF Left Hip to CF Left Hem (halfway point-center back)
            AddLineBP(P7, FilpFHm)

            FilledRectangleMarking(P6)
            FilledCircleMarking(P7)


            ' Seams are added only after every outline on these layers is complete, and before
            ' labels and separation.
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(109, colLSFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(110, colLSSFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(111, colLCFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)
            If udtSetting.SeamAll > 0 Then AddSeams(113, colLSBack, True)

            dpP0.X = 0
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Section 1"
            DrawStyleText(dpP0, 108)

            dpP0.X = FSideHip.X + 2
            dpP0.Y = FSideHip.Y + 1
            gsPieceName = "Section 2"
            DrawText(dpP0, 109)

            dpP0.X = P1.X
            dpP0.Y = P1.Y - 2
            gsPieceName = "Section 3"
            DrawText(dpP0, 111)

            dpP0.X = FSideHem.X + 3
            dpP0.Y = FSideHem.Y + 5
            gsPieceName = "Section 4"
            DrawText(dpP0, 110)

            dpP0.X = P7.X
            dpP0.Y = P7.Y - 3
            gsPieceName = "Section 6"
            DrawText(dpP0, 113)

            dpP0.X = P6.X + 1
            dpP0.Y = P6.Y + 1
            gsPieceName = "Section 5"
            DrawText(dpP0, 112)

            dpP0.X = 0
            dpP0.Y = 10
            SeparatePieces(108, dpP0)

            dpP0.X = -6
            dpP0.Y = 3
            SeparatePieces(109, dpP0)

            dpP0.X = 0
            dpP0.Y = 3
            SeparatePieces(111, dpP0)

            dpP0.X = -6
            dpP0.Y = -4
            SeparatePieces(110, dpP0)

            dpP0.X = 6
            dpP0.Y = -4
            SeparatePieces(112, dpP0)

            dpP0.X = 0
            dpP0.Y = -4
            SeparatePieces(113, dpP0)
        Catch ex As Exception
            Dim fs As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(fs, ex)
        End Try

    End Sub

    Friend Sub DecoSunburstSkirtFront()
        Try
            GetLayer(iLayerNum, colLayerColor, 1)

            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)

            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' The sunburst yoke ends a third of FinLength from the centre front hem. A FinLength
            ' of 12 puts P0R 4 units from CfHem in Y.
            P0R.X = CfHem.X
            P0R.Y = CfHem.Y + (udtSetting.FinLength / 3)

            P0Center.X = CfHem.X - 1 / 4
            P0Center.Y = P0R.Y

            ' P1R and P1L split the yoke arc at one sixth and two sixths of its length. An 18-unit
            ' arc puts them 3 and 6 units along from P0R.
            LegLength = LENGTHOFARC(P0R, P0Center, FSideHem)

            LocatePtArc(P0R, P0Center, FSideHem, (LegLength / 6), P1R)
            LocatePtArc(P0R, P0Center, FSideHem, (LegLength / 6) * 2, P1L)

            ' P1Center lies a quarter unit along the arc from FSideHem and is the through point of
            ' the lower side hem curve.
            LocatePtArc(FSideHem, P0Center, P0R, 1 / 4, P1Center)

            SkirtYokeFrontSeams(CfWaistPt, P0R, iLayerNum, colLayerColor)

            AddLineBP(CfWaistPt, RDart1)
            AddLineBP(RDart1, DartPt1)

            AddLineBP(DartPt1, P1R)
            FilledCircleMarking(P1R)

            AddArcBP(P0R, P0Center, P1R)

            CircleMarking(DartPt1)

            GetLayer(iLayerNum, colLayerColor, 3)

            ' The centre front seam is drawn in two runs split at P0R, one per layer, so the upper
            ' and lower pieces each get their own.
            SkirtYokeFrontSeams(P0R, CfHem, iLayerNum, colLayerColor)

            AddArcBP(P0R, P0Center, FSideHem)
            AddLineBP(CfHem, FSideHem)

            FilledCircleMarking(P1R)
            RectangleMarking(P1L)

            GetLayer(iLayerNum, colLayerColor, 7)

            AddLineBP(LDart1, FSideWaist)

            AddLineBP(LDart1, DartPt1)

            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 1 / 4

            AddArcBP(FSideWaist, FMidHip, FSideHip)

            FilledRectangleMarking(FSideHip)

            AddLineBP(FSideHip, P1L)

            AddLineBP(DartPt1, P1R)

            CircleMarking(DartPt1)

            AddLineBP(P1R, P1L)

            FilledCircleMarking(P1R)
            RectangleMarking(P1L)

            GetLayer(iLayerNum, colLayerColor, 5)

            'filled side hip
            FilledRectangleMarking(FSideHip)

            'side hip to side hem
            AddLineBP(FSideHip, FSideHem)

            'side hip to sideback point
            AddLineBP(FSideHip, P1L)

            'side hem to sideback hem (curve)
            AddArcBP(FSideHem, P1Center, P1L)

            RectangleMarking(P1L)


            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(111, colLCFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(109, colLSFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(110, colLSSFront, True)

            dpP0.X = CfWaistPt.X - 2
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, 108)

            dpP0.X = CfWaistPt.X - 4
            dpP0.Y = P0R.Y - 2
            gsPieceName = "Lower Skirt Front"
            DrawText(dpP0, 111)

            dpP0.X = FSideWaist.X + 1
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Upper Skirt Side Front"
            DrawText(dpP0, 109)

            dpP0.X = FSideHem.X + 1
            dpP0.Y = P1L.Y
            gsPieceName = "Lower Skirt Side Front"
            DrawText(dpP0, 110)

            dpP0.X = -4
            dpP0.Y = 0
            SeparatePieces(109, dpP0)

            dpP0.X = 0
            dpP0.Y = -3
            SeparatePieces(111, dpP0)

            dpP0.X = -8
            dpP0.Y = -4
            SeparatePieces(110, dpP0)
        Catch ex As Exception
            Dim fs As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(fs, ex)
        End Try

    End Sub

End Module
