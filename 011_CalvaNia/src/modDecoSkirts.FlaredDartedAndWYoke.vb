Partial Module modDecoSkirts


#Region "Flared Darted Skirt Front"
    Friend Sub DecoFlaredDartedSkirtFront()
        Try
            '*** This style breaks on the waistline at CF/CB - left and right sides.
            GetLayer(iLayerNum, colLayerColor, 1)
            ' Must come first; the dart, hemline and side seam steps below all read the waist and
            ' hip points passed here.
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)

            'Get the length of the center front side of the skirt.
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            'Draw the front waistline and hemline.
            SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)
            ' A point 0.25 above the side hip on the same X is the middle point of the three-point
            ' arc from side waist to side hip, which gives the hip curve.
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25

            FSideHem.X = FSideHip.X
            FSideHem.Y = CfHem.Y
            dAngle = INCHtoRAD(FSideHip, FSideHem, udtSetting.HemFlare)

            '*** No flare depth.
            If udtSetting.FlareDepth = 0 Then
                CalcFrontFlaredSideseam(CfWaistPt, FSideWaist, FSideHip, FMidHip, FSideHem, FWaist, DartPt1, RDart1, LDart1)
                'Never want a loop of the ellipse.  If we allow it, then this routine is not needed.  OK?
                AddArcBP(FSideWaist, FMidHip, FSideHip)
                AddLineBP(FSideHip, FSideHem)
                FilledRectangleMarking(FSideHip)

                '*** Flare line from waistline to hipline.
            ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
                '*** Flare depth is less than the hip depth.
                '*** Draw the curve from the side waist to the  pivot point.
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                ' The pivot lies FlareDepth along the side hip curve; above it a straight line
                ' from the side waist replaces the curve.
                LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, FSidePivot)
                AddLineBP(FSideWaist, FSidePivot)
                dpP1.X = FSidePivot.X
                dpP1.Y = FSideHem.Y

                '*** Length of skirt at pivot.
                dAngle = INCHtoRAD(FSidePivot, dpP1, udtSetting.HemFlare)
                LegLength = LINELENGTH(FSidePivot, dpP1)
                ' The front swings the hem by -dAngle and the back by +dAngle because the two
                ' pieces face opposite ways; a wrong sign turns the flare inward.
                LinePt(FSidePivot, dpP1, LegLength, -dAngle, FSideHem)

                '*** Get length of side seam from waist to pivot.
                LegLength = LINELENGTH(FSideWaist, FSidePivot)
                ' The hem is set so the whole side seam equals FinLength less SsDrop, e.g. 24 -
                ' 0.5 - 4 (waist to pivot) = 19.5 from the pivot.
                Locate(FSidePivot, FSideHem, udtSetting.FinLength - udtSetting.SsDrop - LegLength, FSideHem)

                '*** Draw the flared line below the hip at an angle.
                AddLineBP(FSidePivot, FSideHem)
                ' FSideHip is moved onto the slanted seam, HipDepth from the waist along it (e.g.
                ' 8 - 4 = 4 below the pivot); the grainlines and faced waist below use this moved
                ' point.
                Locate(FSidePivot, FSideHem, udtSetting.HipDepth - LegLength, FSideHip)
                FilledRectangleMarking(FSideHip)

                '*** Flare depth is equal to the hip depth.
            ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
                FSidePivot.X = FSideHip.X
                FSidePivot.Y = FSideHip.Y
                AddArcBP(FSideWaist, FMidHip, FSideHip)
                dpP1.X = FSidePivot.X
                dpP1.Y = FSideHem.Y

                '*** Length of skirt at pivot.
                dAngle = INCHtoRAD(FSidePivot, dpP1, udtSetting.HemFlare)
                LegLength = LINELENGTH(FSidePivot, dpP1)
                LinePt(FSidePivot, dpP1, LegLength, -dAngle, FSideHem)

                '*** Get length of side seam from waist to pivot.
                LegLength = LINELENGTH(FSideWaist, FSideHip)
                Locate(FSidePivot, FSideHem, udtSetting.FinLength - udtSetting.SsDrop - LegLength, FSideHem)

                '*** Draw the flared line below the hip.
                AddLineBP(FSidePivot, FSideHem)
                FilledRectangleMarking(FSideHip)

                '*** Flare depth is greater than the hip depth.
            ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25

                '*** Draw to the hip line.
                AddArcBP(FSideWaist, dpP1, FSideHip)
                ' The pivot sits FlareDepth - HipDepth below the hip on the straight side line,
                ' e.g. 10 - 8 = 2.
                Locate(FSideHip, FSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, FSidePivot)
                AddLineBP(FSideHip, FSidePivot)

                '*** Draw flare angle.
                dpP1.X = FSidePivot.X
                dpP1.Y = FSideHem.Y

                '*** Length of skirt at pivot.
                dAngle = INCHtoRAD(FSidePivot, dpP1, udtSetting.HemFlare)
                LegLength = LINELENGTH(FSidePivot, dpP1)
                LinePt(FSidePivot, dpP1, LegLength, -dAngle, FSideHem)

                '*** Get length of side seam from waist to pivot.
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                ' Curve plus straight part, so the hem ends at the same finished seam length as in
                ' the other branches.
                LegLength = LENGTHOFARC(FSideWaist, dpP1, FSideHip) + LINELENGTH(FSideHip, FSidePivot)
                Locate(FSidePivot, FSideHem, udtSetting.FinLength - udtSetting.SsDrop - LegLength, FSideHem)

                '*** Draw the flared line below the hip at an angle.
                AddLineBP(FSidePivot, FSideHem)
                FilledRectangleMarking(FSideHip)
            End If

            '*** Draw the front skirt.
            If udtSetting.FlareDepth = 0 Then
                ' Middle point for the waist arc, 0.25 past CF at waist height.
                dpP1.X = -0.25
                dpP1.Y = CfWaistPt.Y
                ' A faced waist lowers the CF waist by the band width and levels the side waist to
                ' it; the grainline, label and faced waist below use the lowered point.
                If udtStyle.LWaist = 11 Then
                    CfWaistPt.Y = CfWaistPt.Y - udtSetting.WaistbandWidth
                    FSideWaist.Y = CfWaistPt.Y
                    dpP1.Y = CfWaistPt.Y
                    DrawMarkings(CfWaistPt, FSideWaist)
                Else
                    'We never want a elipse, so use arc
                    AddArcBP(CfWaistPt, dpP1, FSideWaist)
                End If
                ' Measured even when no waist arc is drawn, so it always reflects the current CF
                ' and side waist points.
                gdFWaistLength = LENGTHOFARC(CfWaistPt, dpP1, FSideWaist)
            Else
                ' Casing styles and elastic style replace the darts; a dart count outside 1 to 3
                ' draws no front waistline here.
                Select Case udtStyle.LWaist
                    Case 2, 3, 5, 12
                        DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                    Case 8
                        DrawElasticFrontSkirtDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
                    Case Else
                        If udtStyle.NumFWaistDarts = 1 Then
                            DrawOneFrontSkirtDart()
                        ElseIf udtStyle.NumFWaistDarts = 2 Then
                            DrawTwoFrontSkirtDarts()
                        ElseIf udtStyle.NumFWaistDarts = 3 Then
                            DrawThreeFrontSkirtDarts()
                        End If
                End Select
            End If

            'Drawing the grainline at the centerline on CF/CB.
            dpP0.X = FSideHip.X / 2.0
            dpP0.Y = CfWaistPt.Y - 2.0
            dpP1.X = FSideHip.X / 2.0
            dpP1.Y = 2.0
            DrawGrainline(dpP0, dpP1)
            'Draw the bias grain line at the side hip area.
            dpP0.X = FSideHip.X / 2.0
            dpP0.Y = FSideHip.Y + 3.0
            dpP1.X = FSideHip.X / 2.0
            dpP1.Y = FSideHip.Y - 5.0
            ' The front bias uses -gd45Angle and the back +gd45Angle, mirroring the pieces.
            DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

            'Place the front hemline.
            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            ' Wrap shapes other than 1 to 5 draw no hemline, but gdFHemline is still taken from
            ' the arc below.
            Select Case udtStyle.SkirtWrapShape
                Case 1
                    DrawHemlineCurve(FSideHem, dpP1, CfHem)
                Case 2, 3, 4, 5
                    'We never want a elipse, so use arc
                    AddArcBP(FSideHem, dpP1, CfHem)
            End Select
            gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt

            If udtStyle.LWaist = 11 Then
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                ' LeftBot is one band width down the side curve from the side waist, the bottom of
                ' the facing at the side.
                LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.WaistbandWidth, LeftBot)
                DrawSkirtFrontFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, CfWaistPt, FSideWaist, LeftBot)
            End If

            ' Seam allowances and the hem allowance are added only when SeamAll is positive; 108
            ' identifies this piece.
            If udtSetting.SeamAll > 0 Then
                DrawSheathFlaredFrontHemline(FSideHip, FSideHem, 0.0)
                AddSeams(108, colLFront, True)
            End If

            dpP0.X = -4.0
            dpP0.Y = CfWaistPt.Y - 4.0
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, 108)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

#End Region

#Region "Flared Darted Skirt Back"
    ''' <summary>
    ''' No Try here, unlike the front, so an exception goes to the caller.
    ''' </summary>
    Friend Sub DecoFlaredDartedSkirtBack()
        GetLayer(iLayerNum, colLayerColor, 2)
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)

        'Get the length of the center back side of the skirt.
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        'Draw the back waistline and hemline.
        SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25

        'Draw the back skirt flare.
        BSideHem.X = BSideHip.X
        BSideHem.Y = CbHem.Y
        ' Overrides the dart point height from CalcOneBackSkirtDartPoint: the dart ends HipDepth
        ' below the CB waist.
        DartPt1.Y = CbWaistPt.Y - udtSetting.HipDepth
        dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)

        '*** No flare depth.
        If udtSetting.FlareDepth = 0 Then
            CalcBackFlaredSideseam(CbWaistPt, BSideWaist, BSideHip, BMidHip, BSideHem, BWaist, DartPt1, RDart1, LDart1)
            AddArcBP(BSideWaist, BMidHip, BSideHip)
            AddLineBP(BSideHip, BSideHem)
            FilledRectangleMarking(BSideHip)

            '*** Flare line from waistline to hipline.
        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
            '*** Flare depth is less than the hip depth.
            '*** Draw the curve from the side waist to the  pivot point.
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, BSidePivot)
            AddLineBP(BSideWaist, BSidePivot)
            dpP1.X = BSidePivot.X
            dpP1.Y = BSideHem.Y

            '*** Length of skirt at pivot.
            dAngle = INCHtoRAD(BSidePivot, dpP1, udtSetting.HemFlare)
            LegLength = LINELENGTH(BSidePivot, dpP1)
            LinePt(BSidePivot, dpP1, LegLength, dAngle, BSideHem)

            '*** Get length of side seam from waist to pivot.
            LegLength = LINELENGTH(BSideWaist, BSidePivot)
            Locate(BSidePivot, BSideHem, udtSetting.FinLength - udtSetting.SsDrop - LegLength, BSideHem)

            '*** Draw the flared line below the hip at an angle.
            AddLineBP(BSidePivot, BSideHem)
            ' The back hip marking goes on a spare point, so BSideHip keeps its original place for
            ' the grainlines and faced waist below.
            Locate(BSidePivot, BSideHem, udtSetting.HipDepth - LegLength, dpP0)
            FilledRectangleMarking(dpP0)

            '*** Flare depth is equal to the hip depth.
        ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, BSidePivot)
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            AddArcBP(BSideWaist, BMidHip, BSideHip)
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHem.Y

            '*** Length of skirt at hip.
            dAngle = INCHtoRAD(BSideHip, dpP1, udtSetting.HemFlare)
            LegLength = LINELENGTH(BSideHip, dpP1)
            LinePt(BSideHip, dpP1, LegLength, dAngle, BSideHem)

            '*** Get length of side seam from waist to hip.
            LegLength = LINELENGTH(BSideWaist, BSideHip)
            Locate(BSideHip, BSideHem, udtSetting.FinLength - udtSetting.SsDrop - LegLength, BSideHem)

            '*** Draw the flared line below the hip at an angle.
            AddLineBP(BSideHip, BSideHem)
            FilledRectangleMarking(BSideHip)

            '*** Flare depth is greater than the hip depth.
        ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25

            '*** Draw to the hip line.
            AddArcBP(BSideWaist, dpP1, BSideHip)
            Locate(BSideHip, BSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, BSidePivot)
            AddLineBP(BSideHip, BSidePivot)

            '*** Draw flare angle.
            dpP1.X = BSidePivot.X
            dpP1.Y = BSideHem.Y

            '*** Length of skirt at pivot.
            dAngle = INCHtoRAD(BSidePivot, dpP1, udtSetting.HemFlare)
            LegLength = LINELENGTH(BSidePivot, dpP1)
            LinePt(BSidePivot, dpP1, LegLength, dAngle, BSideHem)

            '*** Get length of side seam from waist to pivot.
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            LegLength = LENGTHOFARC(BSideWaist, dpP1, BSideHip) + LINELENGTH(BSideHip, BSidePivot)
            Locate(BSidePivot, BSideHem, udtSetting.FinLength - udtSetting.SsDrop - LegLength, BSideHem)

            '*** Draw the flared line below the hip at an angle.
            AddLineBP(BSidePivot, BSideHem)
            FilledRectangleMarking(BSideHip)
        End If

        '*** Draw the back skirt.
        If udtSetting.FlareDepth = 0 Then
            ' Middle point for the waist arc, 0.25 past CB at waist height.
            dpP1.X = CbWaistPt.X + 0.25
            dpP1.Y = CbWaistPt.Y
            ' Only the side waist is leveled to the CB waist height; the CB waist itself is not
            ' lowered.
            If udtStyle.LWaist = 11 Then
                BSideWaist.Y = CbWaistPt.Y
                DrawMarkings(CbWaistPt, BSideWaist)
            Else
                'We never want a elipse, so use arc
                AddArcBP(CbWaistPt, dpP1, BSideWaist)
            End If
            gdBWaistLength = LENGTHOFARC(CbWaistPt, dpP1, BSideWaist)
        Else
            Select Case udtStyle.LWaist
                Case 2, 3, 5, 12
                    DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
                Case 8
                    DrawElasticBackSkirtDarts(BSideWaist)
                Case Else
                    Select Case udtStyle.NumBWaistDarts
                        Case 1
                            DrawOneBackSkirtDart()

                        Case 2
                            DrawTwoBackSkirtDarts()

                        Case 3
                            DrawThreeBackSkirtDarts()
                    End Select
            End Select
        End If

        dpP0.X = CbWaistPt.X + 3.0
        dpP0.Y = CbWaistPt.Y - 2.0
        dpP1.X = CbWaistPt.X + 3.0
        dpP1.Y = 2.0
        DrawGrainline(dpP0, dpP1)
        'Draw the bias grain line at the side hip area.
        dpP0.X = CbWaistPt.X + 4
        dpP0.Y = BSideHip.Y + 3.0
        dpP1.X = CbWaistPt.X + 4
        dpP1.Y = BSideHip.Y - 5.0
        DrawBiasGrainline(dpP0, dpP1, gd45Angle)

        '*** If no hem flare.
        dpP1.X = CbWaistPt.X + 0.25
        dpP1.Y = CbHem.Y

        'Draw the back hemline.
        DrawHemlineCurve(CbHem, dpP1, BSideHem)
        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt

        If udtStyle.LWaist = 11 Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.WaistbandWidth, LeftBot)
            DrawSkirtBackFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, CbWaistPt, BSideWaist, LeftBot)
        End If

        If udtSetting.SeamAll > 0 Then
            DrawSheathFlaredBackHemline(BSideHip, BSideHem, 0.0)
            AddSeams(112, colLBack, True)
        End If

        ' The back label sits near X = -(gdBodyWidth - 2), on the opposite side from the front
        ' label.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)
        ' Pieces 112 is set apart at the front side hip X.
        dpP0.X = FSideHip.X
        dpP0.Y = 0
        SeparatePieces(112, dpP0)
    End Sub

#End Region

#Region "Y-Yoke Skirt Front"
    Friend Sub DecoWYokeSkirtFront()
        Try
            ' A 3-inch offset shapes the yoke seam: it drops 3 over the first 3 from CF, e.g.
            ' LYokeDepth 7 puts CfYokePt 4 and P0R 7 below the waist.
            Dim dYokeOff As Double = 0

            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            '*** Get the length of the center front side of the skirt.
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            '*** Draw the front skirt.
            Select Case udtStyle.LWaist
                Case 2, 3, 5, 12
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 8
                    DrawElasticFrontSkirtDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
                Case Else
                    If udtStyle.NumFWaistDarts = 1 Then
                        DrawOneFrontSkirtDart()

                    ElseIf udtStyle.NumFWaistDarts = 2 Then
                        DrawTwoFrontSkirtDarts()

                    ElseIf udtStyle.NumFWaistDarts = 3 Then
                        DrawThreeFrontSkirtDarts()
                    Else
                        AddLineBP(CfWaistPt, FSideWaist)
                    End If
            End Select

            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25

            dYokeOff = 3.0
            CfYokePt.X = CfWaistPt.X
            CfYokePt.Y = CfWaistPt.Y - (udtSetting.LYokeDepth - dYokeOff)
            P0R.X = CfWaistPt.X - dYokeOff
            P0R.Y = CfWaistPt.Y - udtSetting.LYokeDepth
            ' The yoke seam meets the side seam 3 down the side hip curve from the side waist.
            LocatePtArc(FSideWaist, FMidHip, FSideHip, dYokeOff, SsYokePt)
            P0L.X = SsYokePt.X + dYokeOff
            P0L.Y = SsYokePt.Y

            ' The yoke on this layer and the lower skirt on layer 7 both trace the same yoke seam
            ' so each piece is closed.
            GetLayer(iLayerNum, colLayerColor, 1)
            DrawCF(CfWaistPt, CfYokePt)
            AddLineBP(CfYokePt, P0R)
            ' Middle point for the yoke seam arc, 0.25 outside the side yoke point.
            dpP0.X = SsYokePt.X + 0.25
            dpP0.Y = SsYokePt.Y
            AddArcBP(SsYokePt, dpP0, P0R)
            AddLineBP(FSideWaist, SsYokePt)
            If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(CfWaistPt, udtSetting.SeamAll, True, 1)
            If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(CfYokePt, udtSetting.SeamAll, False, 2)

            GetLayer(iLayerNum, colLayerColor, 7)
            DrawCF(CfYokePt, CfHem)
            AddLineBP(CfYokePt, P0R)
            dpP0.X = SsYokePt.X + 0.25
            dpP0.Y = SsYokePt.Y
            AddArcBP(SsYokePt, dpP0, P0R)
            AddArcBP(SsYokePt, FMidHip, FSideHip)

            FilledRectangleMarking(FSideHip) '*** This line causes problems with the darting


            ''*** Side Seam.
            AddLineBP(FSideHip, FSideHem)

            SkirtFrontHemShapes(CfHem, FSideHem)

            ' 108 is the front yoke and 109 the lower front.
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(109, colLSFront, True)

            If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(CfYokePt, udtSetting.SeamAll, True, 1)
            If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(CfHem, udtSetting.HemWidth, False, 1)

            dpP0.X = CfYokePt.X
            ' The horizontal seam mark sits one seam allowance above the CF yoke point.
            dpP0.Y = CfYokePt.Y + udtSetting.SeamAll
            If udtSetting.SeamAll > 0 Then DrawHorzCenterSeams(dpP0, udtSetting.SeamAll, True, 1)

            dpP0.X = -3.0
            dpP0.Y = CfWaistPt.Y - 2.0
            gsPieceName = "Skirt Yoke Front"
            DrawStyleText(dpP0, 108)
            dpP0.X = -3.0
            dpP0.Y = P0R.Y - 3.0
            gsPieceName = "Skirt Front"
            DrawText(dpP0, 109)

            '*** Separate Piece Marks.
            dpP0.X = 0.0
            dpP0.Y = -4.0
            SeparatePieces(109, dpP0)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

#End Region
#Region "Y-Yoke Skirt Back"
    Friend Sub DecoWYokeSkirtBack()
        'Create a yoke at the top.
        Dim dYokeOff As Double = 0

        GetLayer(iLayerNum, colLayerColor, 2)
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        'Get the length of the center back side of the skirt.
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        'Draw the back part of the skirt.
        Select Case udtStyle.LWaist
            Case 2, 3, 5, 12
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 8
                DrawElasticBackSkirtDarts(BSideWaist)
            Case Else
                Select Case udtStyle.NumBWaistDarts
                    Case 1
                        DrawOneBackSkirtDart()

                    Case 2
                        DrawTwoBackSkirtDarts()

                    Case 3
                        DrawThreeBackSkirtDarts()

                    Case Else
                        AddLineBP(CbWaistPt, BSideWaist)
                End Select
        End Select

        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25

        ' The back yoke mirrors the front: X offsets go toward +X from CB instead of -X.
        dYokeOff = 3.0
        CbYokePt.X = CbWaistPt.X
        CbYokePt.Y = CbWaistPt.Y - (udtSetting.LYokeDepth - dYokeOff)
        P0R.X = CbWaistPt.X + dYokeOff
        P0R.Y = CbWaistPt.Y - udtSetting.LYokeDepth
        LocatePtArc(BSideWaist, BMidHip, BSideHip, dYokeOff, SsYokePt)
        P0L.X = SsYokePt.X - dYokeOff
        P0L.Y = SsYokePt.Y

        GetLayer(iLayerNum, colLayerColor, 2)
        DrawCB(CbWaistPt, CbYokePt)
        AddLineBP(CbYokePt, P0R)
        dpP0.X = SsYokePt.X - 0.25
        dpP0.Y = SsYokePt.Y
        AddArcBP(SsYokePt, dpP0, P0R)
        AddLineBP(BSideWaist, SsYokePt)
        If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(CbWaistPt, udtSetting.SeamAll, True, 1)
        If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(CbYokePt, udtSetting.SeamAll, False, 2)

        ' The lower back skirt repeats the yoke seam on layer 8 so both pieces are closed.
        GetLayer(iLayerNum, colLayerColor, 8)
        DrawCB(CbYokePt, CbHem)
        AddLineBP(CbYokePt, P0R)
        dpP0.X = SsYokePt.X - 0.25
        dpP0.Y = SsYokePt.Y
        AddArcBP(SsYokePt, dpP0, P0R)
        AddArcBP(SsYokePt, BMidHip, BSideHip)

        AddLineBP(BSideHip, BSideHem)
        FilledRectangleMarking(BSideHip) '*** mark

        SkirtBackHemShapes(CbHem, BSideHem)

        ' 112 is the back yoke and 113 the lower back.
        If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(113, colLSBack, True)

        If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(CbYokePt, udtSetting.SeamAll, True, 1)
        If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(CbHem, udtSetting.HemWidth, False, 1)

        dpP0.X = CbYokePt.X
        dpP0.Y = CbYokePt.Y + udtSetting.SeamAll
        If udtSetting.SeamAll > 0 Then DrawHorzCenterSeams(dpP0, udtSetting.SeamAll, True, 1)

        dpP0.X = -(gdBodyWidth - 2.0)
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Skirt Yoke Back"
        DrawText(dpP0, 112)
        dpP0.X = -(gdBodyWidth - 2.0)
        dpP0.Y = P0R.Y - 3.0
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 113)

        '*** Separate Piece Marks.
        dpP0.X = FSideHip.X
        dpP0.Y = 0
        SeparatePieces(112, dpP0)

        ' The lower back is set 4 below the back yoke, at the front side hip X.
        dpP0.X = FSideHip.X
        dpP0.Y = -4.0
        SeparatePieces(113, dpP0)
    End Sub

#End Region
End Module
