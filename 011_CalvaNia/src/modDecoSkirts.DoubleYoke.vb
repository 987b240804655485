Partial Module modDecoSkirts

    ''' <summary>
    ''' Drafts the front skirt panel from the center front out to the side seam. It has two pleats,
    ''' and their fold allowances widen the panel. It then draws the double front yoke.
    ''' </summary>
    Friend Sub DecoDoubleYokeSkirtFront()
        Dim dpOrigin As New Point2d
        Dim dPleatWidth As Double = udtSetting.PleatWidth
        Try
            ' Draw Front Pattern
            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            dYokeDepth = udtSetting.LYokeDepth
            dpOrigin.X = CfWaistPt.X
            ' The panel's top edge sits half a yoke depth below the hip line. DecoDoubleYokeFront
            ' uses the same formula for the bottom of the lower yoke, so the two edges meet at one
            ' height and must change together.
            dpOrigin.Y = FSideHip.Y - (dYokeDepth / 2)
            SsYokePt.X = FSideHip.X
            ' Same Y as the origin, so the base line is horizontal and the later X-only shifts
            ' keep points on it. gdFYokeLength is measured here, before any pleat shift, so it
            ' covers the yoke only.
            SsYokePt.Y = dpOrigin.Y

            ' Total width of front measured from yoke side point
            ' to yoke point (includes 1/2 seam allowance)
            gdFYokeLength = LINELENGTH(dpOrigin, SsYokePt)
            ' Draw center front line and hemline
            DrawCF(dpOrigin, CfHem)
            ' Draw first pleat markings
            dpP0.X = dpOrigin.X + dPleatWidth
            ' The first marking sits one pleat width beyond the center front, on the side away
            ' from the pleats, and runs from the yoke edge down to the hem.
            dpP0.Y = dpOrigin.Y
            AddLineBP(dpOrigin, dpP0)
            dpP1.X = dpOrigin.X + dPleatWidth
            dpP1.Y = CfHem.Y
            DrawHemline(CfHem, dpP1)
            DrawMarkings(dpP0, dpP1)

            If udtSetting.SeamAll > 0 Then
                ' Draw center seam markings
                DrawVerticalCenterSeams(dpP0, udtSetting.SeamAll, True, 1)
                DrawVerticalCenterSeams(dpP1, udtSetting.HemWidth, False, 1)
                ' Offset tic marks in 1/4" for hemline seam allowance
                dpP0.X = dpOrigin.X
                ' Y grows upward from the hem, so this repeats the hem line HemWidth below it,
                ' across the same one-pleat-width strip.
                dpP0.Y = CfHem.Y - udtSetting.HemWidth
                dpP1.X = dpOrigin.X + dPleatWidth
                dpP1.Y = CfHem.Y - udtSetting.HemWidth
                DrawHemline(dpP0, dpP1)
            End If

            ' Measure length of front yoke
            dPointWidth = gdFYokeLength * 0.33
            ' Measure height of points on pleat
            Select Case udtStyle.PanelStyle
                Case 2 ' Jet Pleat
                    dPointHeight = 1 ' jet pleat
                Case Else
                    dPointHeight = 2 ' soft or hard (knife pleat)
            End Select
            ' Calculate pleat points
            Locate(dpOrigin, SsYokePt, dPointWidth, P0)
            Locate(dpOrigin, SsYokePt, dPointWidth * 2.0#, P1)
            Locate(dpOrigin, SsYokePt, dPointWidth / 2.0#, P0Center)
            Locate(dpOrigin, SsYokePt, (dPointWidth * 2.0#) - (dPointWidth / 2.0#), P1Center)
            Locate(dpOrigin, SsYokePt, (dPointWidth * 2.0#) + (dPointWidth / 2.0#), P2Center)

            ' Draw line to pleat
            Select Case udtStyle.PanelStyle
                Case 2 ' jet pleat
                    ' Lower center points for Jet Pleat
                    P0Center.Y = P0Center.Y - dPointHeight
                    P1Center.Y = P1Center.Y - dPointHeight
                    P2Center.Y = P2Center.Y - dPointHeight
                    'Move points so curves wont cross
                    P1.X = P1.X - (dPleatWidth * 2) 'Move P1 in 2 pleat widths
                    P1Center.X = P1Center.X - (dPleatWidth * 2) 'Move P1C in 2 pleat widths
                    P2Center.X = P2Center.X - (dPleatWidth * 4) 'Move P2C in 4 pleat widths
                    SsYokePt.X = SsYokePt.X - (dPleatWidth * 4) 'Move ssyokePt in 4 pleat widths
                    'Draw jet curve
                    AddArcBP(dpOrigin, P0Center, P0)
                    ' The straight run from P0 to here is the first fold allowance; the next curve
                    ' starts at its far end.
                    dpP0.X = P0.X - (dPleatWidth * 2)
                    dpP0.Y = P0.Y
                    AddLineBP(P0, dpP0)
                    AddArcBP(dpP0, P1Center, P1)
                    dpP0.X = P1.X - (dPleatWidth * 2)
                    dpP0.Y = P1.Y
                    AddLineBP(P1, dpP0)
                    AddArcBP(dpP0, P2Center, SsYokePt)

                Case Else ' Soft or hard pleat
                    ' Raise center points for soft or hard pleat
                    ' Soft and hard pleats are mirror images of each other
                    ' and they are developed the same way (except for
                    ' the change in the pleat points (P0, P0Center, P1,
                    ' P1Center and P2Center). Soft and hard pleats can
                    ' be developed and spaced as one piece.
                    ' The same is true for the lower front yokes. The
                    ' developement is the same for both pleats. The only
                    ' difference is the shape of the pleats.
                    P0Center.Y = P0Center.Y + dPointHeight
                    P1Center.Y = P1Center.Y + dPointHeight
                    P2Center.Y = P2Center.Y + dPointHeight
                    'Move points so do not cross each other.
                    P1.X = P1.X - (dPleatWidth * 2) 'Move P1 in 2 pleat widths
                    P1Center.X = P1Center.X - (dPleatWidth * 2) 'Move P1C in 2 pleat widths
                    P2Center.X = P2Center.X - (dPleatWidth * 4) 'Move P2C in 4 pleat widths
                    SsYokePt.X = SsYokePt.X - (dPleatWidth * 4) 'Move ssyokePt in 4 pleat widths
                    'Draw soft curve
                    AddLineBP(dpOrigin, P0Center)
                    AddLineBP(P0Center, P0)
                    dpP0.X = P0.X - (dPleatWidth * 2)
                    dpP0.Y = P0.Y
                    AddLineBP(P0, dpP0)
                    AddLineBP(dpP0, P1Center)
                    AddLineBP(P1Center, P1)
                    dpP0.X = P1.X - (dPleatWidth * 2)
                    dpP0.Y = P1.Y
                    AddLineBP(P1, dpP0)
                    AddLineBP(dpP0, P2Center)
                    AddLineBP(P2Center, SsYokePt)
            End Select
            ' Draw first markings of pleat0
            ' Right side of pleat0
            P0R.X = P0.X
            ' Each pleat is marked straight down to the hem: the right side at P0, the left side
            ' two pleat widths beyond, and the pleat center halfway between. P0Center is reused
            ' for that middle, so this must come after the curves that used it as a peak.
            P0R.Y = CfHem.Y
            DrawMarkings(P0, P0R)
            ' Left side of pleat0
            dpP0.X = P0.X - (dPleatWidth * 2)
            dpP0.Y = P0.Y
            P0L.X = dpP0.X
            P0L.Y = CfHem.Y
            DrawMarkings(P0L, dpP0)
            ' Center of pleat0
            LocateMid(P0R, P0L, P0Center)
            dpP0.X = P0Center.X
            dpP0.Y = P0.Y
            DrawPleatCenter(P0Center, dpP0)

            ' Draw first markings of pleat1
            ' Right side of pleat1
            P1R.X = P1.X
            ' Same three markings for the second pleat; P1Center is overwritten the same way.
            P1R.Y = CfHem.Y
            DrawMarkings(P1, P1R)
            ' Left side of pleat1
            dpP0.X = P1.X - (dPleatWidth * 2)
            dpP0.Y = P1.Y
            P1L.X = dpP0.X
            P1L.Y = CfHem.Y
            DrawMarkings(P1L, dpP0)
            ' Center of pleat1
            LocateMid(P1R, P1L, P1Center)
            dpP0.X = P1Center.X
            dpP0.Y = P1.Y
            DrawPleatCenter(P1Center, dpP0)
            ' Draw front side seam and hemline....
            FSideHem.X = SsYokePt.X
            ' The side seam drops straight from the shifted yoke point to the hem at Y = 0, so the
            ' hem width includes both fold allowances.
            FSideHem.Y = 0
            AddLineBP(SsYokePt, FSideHem)
            DrawHemline(FSideHem, CfHem)
            ' The stored hem length is the drawn length plus gdFHemlineExt.
            gdFHemline = LINELENGTH(FSideHem, CfHem) + gdFHemlineExt
            If udtSetting.SeamAll > 0 Then

                DrawStraightFrontHemline(FSideHem)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If
            ' Draw front ID, slash and seamline at the top...
            dpP0.X = -6
            dpP0.Y = dpOrigin.Y - 2
            gsPieceName = "Skirt Front"
            ' 108 is the same piece number passed to AddSeams above, so the label and the seams
            ' belong to one piece.
            DrawStyleText(dpP0, 108)

            ' The front yoke routine takes its pleat spacing from the gdFYokeLength set above.
            DecoDoubleYokeFront(dYokeDepth)

        Catch ex As System.Exception
            ' Any failure is logged under this method's name and not rethrown, so everything after
            ' the failing step, including the yokes, is left undrawn.
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMethodName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of the front panel: the back runs toward positive X from the center back, so every
    ''' pleat shift and fold offset is added instead of subtracted.
    ''' </summary>
    Friend Sub DecoDoubleYokeSkirtBack()
        Dim dYokeWidth As Double = 0.0#
        Dim dpOrigin As Point2d
        Dim dPleatWidth As Double = udtSetting.PleatWidth

        ' Draw Back Pattern

        GetLayer(iLayerNum, colLayerColor, 2)
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        dYokeWidth = udtSetting.LYokeDepth
        dpOrigin.X = CbWaistPt.X
        dpOrigin.Y = BSideHip.Y - (dYokeDepth / 2)
        SsYokePt.X = BSideHip.X
        SsYokePt.Y = dpOrigin.Y

        ' Draw back side seam and hemline....
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        gdBYokeLength = LINELENGTH(dpOrigin, SsYokePt)

        dPointWidth = gdBYokeLength * 0.33
        ' Only styles 1 and 2 set the height here; any other style keeps whatever value the module
        ' field already holds.
        Select Case udtStyle.PanelStyle
            Case 1 'soft 
                dPointHeight = 2
            Case 2 'jet 
                dPointHeight = 1
        End Select

        ' Calculate pleat points
        Locate(dpOrigin, SsYokePt, dPointWidth, P0)
        Locate(dpOrigin, SsYokePt, dPointWidth * 2.0#, P1)
        Locate(dpOrigin, SsYokePt, dPointWidth / 2.0#, P0Center)
        Locate(dpOrigin, SsYokePt, (dPointWidth * 2.0#) - (dPointWidth / 2.0#), P1Center)
        Locate(dpOrigin, SsYokePt, (dPointWidth * 2.0#) + (dPointWidth / 2.0#), P2Center)
        ' Draw first pleat markings
        DrawMarkings(dpOrigin, CbHem)
        ' The one-pleat-width strip lies beyond the center back, on the side away from the pleats.
        dpP0.X = dpOrigin.X - dPleatWidth
        dpP0.Y = dpOrigin.Y
        AddLineBP(dpOrigin, dpP0)
        dpP1.X = dpOrigin.X - dPleatWidth
        dpP1.Y = CbHem.Y
        DrawHemline(CbHem, dpP1)
        DrawMarkings(dpP0, dpP1)
        If udtSetting.SeamAll > 0 Then
            ' Draw center seam markings
            DrawVerticalCenterSeams(dpP0, udtSetting.SeamAll, True, 1)
            DrawVerticalCenterSeams(dpP1, udtSetting.HemWidth, False, 1)
            ' Offset tic marks in 1/4" for seam allowance
            dpP0.X = dpOrigin.X
            dpP0.Y = CbHem.Y - udtSetting.HemWidth
            dpP1.X = dpOrigin.X - dPleatWidth
            dpP1.Y = CbHem.Y - udtSetting.HemWidth
            DrawHemline(dpP0, dpP1)
        End If

        Select Case udtStyle.PanelStyle
            Case 2
                ' Lower center points for Jet Pleat
                P0Center.Y = P0Center.Y - dPointHeight
                P1Center.Y = P1Center.Y - dPointHeight
                P2Center.Y = P2Center.Y - dPointHeight
                'Move points so curves wont cross
                P1.X = P1.X + (dPleatWidth * 2)              'Move P1 in 2 pleat widths
                P1Center.X = P1Center.X + (dPleatWidth * 2) 'Move P1C in 2 pleat widths
                P2Center.X = P2Center.X + (dPleatWidth * 4) 'Move P2C in 4 pleat widths
                SsYokePt.X = SsYokePt.X + (dPleatWidth * 4) 'Move ssyokePt in 4 pleat widths
                'Draw jet curve
                AddArcBP(dpOrigin, P0Center, P0)
                dpP0.X = P0.X + (dPleatWidth * 2)
                dpP0.Y = P0.Y
                AddLineBP(P0, dpP0)
                AddArcBP(dpP0, P1Center, P1)
                dpP0.X = P1.X + (dPleatWidth * 2)
                dpP0.Y = P1.Y
                AddLineBP(P1, dpP0)
                AddArcBP(dpP0, P2Center, SsYokePt)
            Case Else
                ' Raise center points for soft or hard pleat
                ' Soft and hard pleats are mirror images of each other
                ' and they are developed the same way (except for
                ' the change in the pleat points (P0, P0Center, P1,
                ' P1Center and P2Center). Soft and hard pleats can
                ' be developed and spaced as one piece.
                ' The same is true for the lower front yokes. The
                ' developement is the same for both pleats. The only
                ' difference is the shape of the pleats.
                P0Center.Y = P0Center.Y + dPointHeight
                P1Center.Y = P1Center.Y + dPointHeight
                P2Center.Y = P2Center.Y + dPointHeight
                'Move points so do not cross each other
                P1.X = P1.X + (dPleatWidth * 2)
                P1Center.X = P1Center.X + (dPleatWidth * 2)
                P2Center.X = P2Center.X + (dPleatWidth * 4)
                SsYokePt.X = SsYokePt.X + (dPleatWidth * 4)
                'Draw soft curve
                AddLineBP(dpOrigin, P0Center)
                AddLineBP(P0Center, P0)
                dpP0.X = P0.X + (dPleatWidth * 2)
                dpP0.Y = P0.Y
                AddLineBP(P0, dpP0)
                AddLineBP(dpP0, P1Center)
                AddLineBP(P1Center, P1)
                dpP0.X = P1.X + (dPleatWidth * 2)
                dpP0.Y = P1.Y
                AddLineBP(P1, dpP0)
                AddLineBP(dpP0, P2Center)
                AddLineBP(P2Center, SsYokePt)
        End Select
        ' Draw first markings of pleat0
        ' Right side of pleat0
        P0R.X = P0.X
        P0R.Y = CbHem.Y
        DrawMarkings(P0, P0R)
        ' Left side of pleat0
        dpP0.X = P0.X + (dPleatWidth * 2)
        dpP0.Y = P0.Y
        P0L.X = dpP0.X
        P0L.Y = CbHem.Y
        DrawMarkings(P0L, dpP0)
        ' Center of pleat0
        LocateMid(P0R, P0L, P0Center)
        dpP0.X = P0Center.X
        dpP0.Y = P0.Y
        DrawPleatCenter(P0Center, dpP0)

        ' Draw first markings of pleat1
        ' Right side of pleat1
        P1R.X = P1.X
        P1R.Y = CbHem.Y
        DrawMarkings(P1, P1R)
        ' Left side of pleat1
        dpP0.X = P1.X + (dPleatWidth * 2)
        dpP0.Y = P1.Y
        P1L.X = dpP0.X
        P1L.Y = CbHem.Y
        DrawMarkings(P1L, dpP0)
        ' Center of pleat1
        LocateMid(P1R, P1L, P1Center)
        dpP0.X = P1Center.X
        dpP0.Y = P1.Y
        DrawPleatCenter(P1Center, dpP0)

        ' Draw back side seam and hemline....
        BSideHem.X = SsYokePt.X
        ' As on the front, the side seam drops straight from the shifted yoke point to the hem at
        ' Y = 0.
        BSideHem.Y = 0
        AddLineBP(SsYokePt, BSideHem)
        DrawHemline(BSideHem, CbHem)
        gdBHemline = LINELENGTH(BSideHem, CbHem) + gdBHemlineExt
        If udtSetting.SeamAll > 0 Then
            DrawStraightBackHemline(BSideHem)
            ' 112 ties the seams, the label and the piece separation below to the back panel.
            AddSeams(112, colLBack, True)
        End If
        ' Draw back ID, slash and seamline at the top...
        dpP0.X = -(gdBodyWidth - 2.0#)
        dpP0.Y = dpOrigin.Y - 2
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)

        ' Draw back ID, slash and seamline on the left...
        dpP0.X = -(18.0# + (udtSetting.PleatWidth * 4.0#))
        ' The X offset grows by 4 pleat widths, matching the side seam shift from two folds. For
        ' example, a pleat width of 1.5 gives -24.
        dpP0.Y = 0
        SeparatePieces(112, dpP0)

        DecoDoubleYokeBack(dYokeWidth)

    End Sub

    ''' <summary>
    ''' Draws the upper and lower front yoke pieces. One pleat-shaped seam along the hip line is
    ''' drawn twice, once on each piece's layer. The lower yoke's bottom edge repeats the shape half
    ''' a yoke depth lower. None of these curves carry the fold shifts used on the skirt panel.
    ''' </summary>
    Private Sub DecoDoubleYokeFront(ByVal dYokeWidth As Double)
        Dim dpOrigin As Point2d
        Dim dpFwrPt As Point2d
        Dim dpFUpwrPt As Point2d, dpBUpwrPt As Point2d

        GetLayer(iLayerNum, colLayerColor, 9)
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        GetSkirtYokeFrontHemline(CfWaistPt, FSideHip, CfHem, FSideHem)


        Select Case udtStyle.LWaist
            Case 2, 3, 5, 12  ' Looped, Casing 3,4
                DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
            Case 1, 4, 6, 10, 11 ' Two darts
                DrawOneFrontSkirtDart()
            Case Else
        End Select

        ' The passed depth is replaced here, so the yoke always follows the current setting.
        dYokeWidth = udtSetting.LYokeDepth
        dpOrigin.X = 0
        dpOrigin.Y = FSideHip.Y - (dYokeWidth / 2)
        dpFwrPt.X = 0
        dpFwrPt.Y = FSideHip.Y
        FMidHip.X = FSideHip.X
        ' Middle point of the three-point side seam arc, 0.25 above the hip on the same X.
        FMidHip.Y = FSideHip.Y + 0.25 ' TFS36656 - Side seams don't match between base pattern and its styles
        ' dpFUpwrPt is the side hip point itself; dpBUpwrPt has the same X, half a yoke depth
        ' lower.
        dpFUpwrPt.X = FSideHip.X
        dpFUpwrPt.Y = dpFwrPt.Y
        dpBUpwrPt.X = FSideHip.X
        dpBUpwrPt.Y = dpOrigin.Y
        CfHem.Y = dpOrigin.Y

        ''TFS36656 - Side seams don't match between base pattern and its styles
        GetLayer(iLayerNum, colLayerColor, 9)
        ' Draw center front line and hemline
        DrawCF(CfWaistPt, dpFwrPt)
        If udtSetting.SeamAll > 0 Then
            ' Waist and hip seam allowance markings on CF center front
            DrawVerticalCenterSeams(CfWaistPt, udtSetting.SeamAll, True, 1) ' 1/4" side seam allowance on front side seam at the waist
            DrawVerticalCenterSeams(dpFwrPt, udtSetting.SeamAll, False, 1.5) ' 1/4" side seam allowance on the front side seam at the hip
        End If
        'Draw the skirt first paritione front
        AddArcBP(FSideWaist, FMidHip, FSideHip)

        'Draw rectangle marking at front sideseam and cf
        RectangleMarking(FSideHip)

        '*************Marking sides of pleats ********************

        ' Measure length of front yoke
        dPointWidth = gdFYokeLength * 0.33
        ' Measure height of points on pleat

        Select Case udtStyle.PanelStyle
            Case 2 ' Jet Pleat
                dPointHeight = 1 ' jet pleat
            Case Else
                dPointHeight = 2 ' soft or hard (knife pleat)
        End Select
        ' Calculate pleat points
        Locate(dpFwrPt, dpFUpwrPt, dPointWidth, P0)
        Locate(dpFwrPt, dpFUpwrPt, dPointWidth * 2.0#, P1)
        Locate(dpFwrPt, dpFUpwrPt, dPointWidth / 2.0#, P0Center)
        Locate(dpFwrPt, dpFUpwrPt, (dPointWidth * 2.0#) - (dPointWidth / 2.0#), P1Center)
        Locate(dpFwrPt, dpFUpwrPt, (dPointWidth * 2.0#) + (dPointWidth / 2.0#), P2Center)
        ' Draw line to pleat
        Select Case udtStyle.PanelStyle
            Case 2 ' jet pleat
                ' Lower center points for Jet Pleat
                P0Center.Y = P0Center.Y - dPointHeight
                P1Center.Y = P1Center.Y - dPointHeight
                P2Center.Y = P2Center.Y - dPointHeight
                'Draw jet curve
                AddArcBP(dpFwrPt, P0Center, P0)
                AddArcBP(P0, P1Center, P1)
                AddArcBP(P1, P2Center, dpFUpwrPt)

            Case Else ' Soft or hard pleat
                ' Raise center points for soft or hard pleat
                ' Soft and hard pleats are mirror images of each other
                ' and they are developed the same way (except for
                ' the change in the pleat points (P0, P0Center, P1,
                ' P1Center and P2Center). Soft and hard pleats can
                ' be developed and spaced as one piece.
                ' The same is true for the lower front yokes. The
                ' developement is the same for both pleats. The only
                ' difference is the shape of the pleats.
                P0Center.Y = P0Center.Y + dPointHeight
                P1Center.Y = P1Center.Y + dPointHeight
                P2Center.Y = P2Center.Y + dPointHeight
                AddLineBP(dpFwrPt, P0Center)
                AddLineBP(P0Center, P0)
                AddLineBP(P0, P1Center)
                AddLineBP(P1Center, P1)
                AddLineBP(P1, P2Center)
                AddLineBP(P2Center, dpFUpwrPt)

        End Select

        'Draw the back parition of the bipartite front
        GetLayer(iLayerNum, colLayerColor, 11)
        ' Draw center front line and hemline
        DrawCF(dpFwrPt, dpOrigin)
        If udtSetting.SeamAll > 0 Then
            ' Waist and hip seam allowance markings on CF center front
            DrawVerticalCenterSeams(dpFwrPt, udtSetting.SeamAll, True, 1.5) ' 1/4" side seam allowance on front side seam at the waist
            DrawVerticalCenterSeams(dpOrigin, udtSetting.SeamAll, False, 1.5) ' 1/4" side seam allowance on the front side seam at the hip
        End If
        ' Draw the back paritione of the  double front
        AddLineBP(FSideHip, dpBUpwrPt)
        'Draw rectangle marking at front sideseam and cf
        RectangleMarking(FSideHip)

        'draw the cuvre
        Select Case udtStyle.PanelStyle
            ' Same points as the upper yoke's lower edge, redrawn on this layer so both pieces
            ' carry an identical seam.
            Case 2 'jet curve
                AddArcBP(dpFwrPt, P0Center, P0)
                AddArcBP(P0, P1Center, P1)
                AddArcBP(P1, P2Center, dpFUpwrPt)

            Case Else 'soft, hard curve
                AddLineBP(dpFwrPt, P0Center)
                AddLineBP(P0Center, P0)
                AddLineBP(P0, P1Center)
                AddLineBP(P1Center, P1)
                AddLineBP(P1, P2Center)
                AddLineBP(P2Center, dpFUpwrPt)

        End Select

        '*************Marking sides of pleats arms on the back yoke ********************
        Locate(dpOrigin, dpBUpwrPt, dPointWidth, P0)
        ' Locate overwrites the module point fields, so the center offsets below start from fresh
        ' points on the bottom edge and are not stacked on the earlier ones.
        Locate(dpOrigin, dpBUpwrPt, dPointWidth * 2.0#, P1)
        Locate(dpOrigin, dpBUpwrPt, dPointWidth / 2.0#, P0Center)
        Locate(dpOrigin, dpBUpwrPt, (dPointWidth * 2.0#) - (dPointWidth / 2.0#), P1Center)
        Locate(dpOrigin, dpBUpwrPt, (dPointWidth * 2.0#) + (dPointWidth / 2.0#), P2Center)
        ' Draw line to pleat
        Select Case udtStyle.PanelStyle
            Case 2 ' jet pleat
                ' Lower center points for Jet Pleat
                P0Center.Y = P0Center.Y - dPointHeight
                P1Center.Y = P1Center.Y - dPointHeight
                P2Center.Y = P2Center.Y - dPointHeight
                'Draw jet curve
                AddArcBP(dpOrigin, P0Center, P0)
                AddArcBP(P0, P1Center, P1)
                AddArcBP(P1, P2Center, dpBUpwrPt)

            Case Else ' Soft or hard pleat
                ' Raise center points for soft or hard pleat
                ' Soft and hard pleats are mirror images of each other
                ' and they are developed the same way (except for
                ' the change in the pleat points (P0, P0Center, P1,
                ' P1Center and P2Center). Soft and hard pleats can
                ' be developed and spaced as one piece.
                ' The same is true for the lower front yokes. The
                ' developement is the same for both pleats. The only
                ' difference is the shape of the pleats.
                P0Center.Y = P0Center.Y + dPointHeight
                P1Center.Y = P1Center.Y + dPointHeight
                P2Center.Y = P2Center.Y + dPointHeight
                AddLineBP(dpOrigin, P0Center)
                AddLineBP(P0Center, P0)
                AddLineBP(P0, P1Center)
                AddLineBP(P1Center, P1)
                AddLineBP(P1, P2Center)
                AddLineBP(P2Center, dpBUpwrPt)

        End Select


        If udtSetting.SeamAll > 0 Then
            ' Add seamlines on upper and lower yokes of double yoke skirt front
            AddSeams(131, colYFront, True) ' Draw connecting seamline between the upper and lower yokes of a double yoked skirt front
            AddSeams(133, colYSFront, True)
        End If

        ' Labels use the same piece numbers as AddSeams: 131 for the upper yoke, 133 for the
        ' lower.
        dpP0.X = -(FCwd + 0.5)
        dpP0.Y = CfWaistPt.Y - 1
        gsPieceName = "Upper Yoke Front"
        DrawText(dpP0, 131)

        dpP0.X = -(FCwd + 0.5)
        dpP0.Y = dpFwrPt.Y - 1
        gsPieceName = "Lower Yoke Front"
        DrawText(dpP0, 133)

        dpP0.X = 0
        dpP0.Y = 8
        ' The two front yoke pieces are moved apart by different Y offsets, 8 for the upper and 4
        ' for the lower.
        SeparatePieces(131, dpP0)

        dpP0.X = 0
        dpP0.Y = 4
        SeparatePieces(133, dpP0)


    End Sub

    ''' <summary>
    ''' Same build as the front yoke, on layers 10 and 12, with pieces 132 and 134 and no Try/Catch
    ''' around it.
    ''' </summary>
    Private Sub DecoDoubleYokeBack(ByVal dYokeWidth As Double)
        Dim dpOrigin As Point2d
        Dim dpFwrPt As Point2d
        Dim dpFUpwrPt As Point2d, dpBUpwrPt As Point2d

        GetLayer(iLayerNum, colLayerColor, 10)
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        GetSkirtYokeBackHemline(CbWaistPt, BSideHip, CbHem, BSideHem)

        Select Case udtStyle.LWaist
            Case 2, 3, 5, 12  'Loops, Casings 3,4
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 1, 6, 7, 10, 11 ' two darts
                DrawOneBackSkirtDart()
            Case 4
                'the styles case
                dpP0.X = CbWaistPt.X + BCwd
                ' Near-flat waist curve: the arc's middle point sits 0.01 below the waist line at
                ' BCwd. gdBWaistLength is only set in this branch.
                dpP0.Y = CbWaistPt.Y - 0.01
                AddArcBP(CbWaistPt, dpP0, BSideWaist)
                gdBWaistLength = LENGTHOFARC(CbWaistPt, dpP0, BSideWaist)

        End Select

        dpOrigin.X = CbWaistPt.X
        dpOrigin.Y = BSideHip.Y - (dYokeWidth / 2)
        dpFwrPt.X = CbWaistPt.X
        dpFwrPt.Y = BSideHip.Y
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25 'TFS36656 - Side seams don't match between base pattern and its styles
        dpFUpwrPt.X = BSideHip.X
        dpFUpwrPt.Y = dpFwrPt.Y
        dpBUpwrPt.X = BSideHip.X
        dpBUpwrPt.Y = dpOrigin.Y
        CbHem.Y = dpOrigin.Y

        'TFS36656 - Side seams don't match between base pattern and its styles
        GetLayer(iLayerNum, colLayerColor, 10)
        ' Draw center back line and hemline
        DrawCB(dpFwrPt, CbWaistPt)

        If udtSetting.SeamAll > 0 Then
            DrawVerticalCenterSeams(CbWaistPt, udtSetting.SeamAll, True, 1)
            DrawVerticalCenterSeams(dpFwrPt, udtSetting.SeamAll, False, 1)

        End If

        'Draw the skirt first paritione front
        AddArcBP(BSideWaist, BMidHip, BSideHip)

        'Draw rectangle marking at front sideseam and cf
        RectangleMarking(BSideHip)

        '*************Marking sides of pleats arms on the back yoke ********************
        ' Measure length of back yoke
        dPointWidth = gdBYokeLength * 0.33
        ' Measure height of points on pleat

        Select Case udtStyle.PanelStyle
            Case 2 ' Jet Pleat
                dPointHeight = 1 ' jet pleat
            Case Else
                dPointHeight = 2 ' soft or hard (knife pleat)
        End Select
        ' Calculate pleat points
        Locate(dpFwrPt, dpFUpwrPt, dPointWidth, P0)
        ' Spacing uses the back yoke length, gdBYokeLength, as set by DecoDoubleYokeSkirtBack.
        Locate(dpFwrPt, dpFUpwrPt, dPointWidth * 2.0#, P1)
        Locate(dpFwrPt, dpFUpwrPt, dPointWidth / 2.0#, P0Center)
        Locate(dpFwrPt, dpFUpwrPt, (dPointWidth * 2.0#) - (dPointWidth / 2.0#), P1Center)
        Locate(dpFwrPt, dpFUpwrPt, (dPointWidth * 2.0#) + (dPointWidth / 2.0#), P2Center)
        ' Draw line to pleat
        Select Case udtStyle.PanelStyle
            Case 2 ' jet pleat
                ' Lower center points for Jet Pleat
                P0Center.Y = P0Center.Y - dPointHeight
                P1Center.Y = P1Center.Y - dPointHeight
                P2Center.Y = P2Center.Y - dPointHeight
                'Draw jet curve
                AddArcBP(dpFwrPt, P0Center, P0)
                AddArcBP(P0, P1Center, P1)
                ' This copy ends at BSideHip and the lower piece's copy ends at dpFUpwrPt. Both
                ' are the same point, so the two seams meet at the side.
                AddArcBP(P1, P2Center, BSideHip)

            Case Else ' Soft or hard pleat
                ' Raise center points for soft or hard pleat
                ' Soft and hard pleats are mirror images of each other
                ' and they are developed the same way (except for
                ' the change in the pleat points (P0, P0Center, P1,
                ' P1Center and P2Center). Soft and hard pleats can
                ' be developed and spaced as one piece.
                ' The same is true for the lower front yokes. The
                ' developement is the same for both pleats. The only
                ' difference is the shape of the pleats.
                P0Center.Y = P0Center.Y + dPointHeight
                P1Center.Y = P1Center.Y + dPointHeight
                P2Center.Y = P2Center.Y + dPointHeight
                AddLineBP(dpFwrPt, P0Center)
                AddLineBP(P0Center, P0)
                AddLineBP(P0, P1Center)
                AddLineBP(P1Center, P1)
                AddLineBP(P1, P2Center)
                AddLineBP(P2Center, BSideHip)

        End Select

        'Draw the back parition of the bipartite front
        GetLayer(iLayerNum, colLayerColor, 12)
        ' Draw center back line and hemline
        DrawCB(dpFwrPt, CbHem)
        ' Draw the back paritione of the  double front
        AddLineBP(BSideHip, dpBUpwrPt)
        'Draw rectangle marking at front sideseam and cf
        RectangleMarking(BSideHip)

        If udtSetting.SeamAll > 0 Then
            ' Hip and lower yoke seam allowance markings on CB center back
            DrawVerticalCenterSeams(dpFwrPt, udtSetting.SeamAll, True, 1)
            DrawVerticalCenterSeams(dpOrigin, udtSetting.SeamAll, False, 1)
        End If

        'draw the cuvre
        Select Case udtStyle.PanelStyle
            Case 2 'jet curve
                AddArcBP(dpFwrPt, P0Center, P0)
                AddArcBP(P0, P1Center, P1)
                AddArcBP(P1, P2Center, dpFUpwrPt)

            Case Else 'soft, hard curve
                AddLineBP(dpFwrPt, P0Center)
                AddLineBP(P0Center, P0)
                AddLineBP(P0, P1Center)
                AddLineBP(P1Center, P1)
                AddLineBP(P1, P2Center)
                AddLineBP(P2Center, dpFUpwrPt)

        End Select

        '*************Marking sides of pleats ********************
        Locate(dpOrigin, dpBUpwrPt, dPointWidth, P0)
        Locate(dpOrigin, dpBUpwrPt, dPointWidth * 2.0#, P1)
        Locate(dpOrigin, dpBUpwrPt, dPointWidth / 2.0#, P0Center)
        Locate(dpOrigin, dpBUpwrPt, (dPointWidth * 2.0#) - (dPointWidth / 2.0#), P1Center)
        Locate(dpOrigin, dpBUpwrPt, (dPointWidth * 2.0#) + (dPointWidth / 2.0#), P2Center)
        ' Draw line to pleat
        Select Case udtStyle.PanelStyle
            Case 2 ' jet pleat
                ' Lower center points for Jet Pleat
                P0Center.Y = P0Center.Y - dPointHeight
                P1Center.Y = P1Center.Y - dPointHeight
                P2Center.Y = P2Center.Y - dPointHeight
                'Draw jet curve
                AddArcBP(dpOrigin, P0Center, P0)
                AddArcBP(P0, P1Center, P1)
                AddArcBP(P1, P2Center, dpBUpwrPt)

            Case Else ' Soft or hard pleat
                ' Raise center points for soft or hard pleat
                ' Soft and hard pleats are mirror images of each other
                ' and they are developed the same way (except for
                ' the change in the pleat points (P0, P0Center, P1,
                ' P1Center and P2Center). Soft and hard pleats can
                ' be developed and spaced as one piece.
                ' The same is true for the lower front yokes. The
                ' developement is the same for both pleats. The only
                ' difference is the shape of the pleats.
                P0Center.Y = P0Center.Y + dPointHeight
                P1Center.Y = P1Center.Y + dPointHeight
                P2Center.Y = P2Center.Y + dPointHeight
                AddLineBP(dpOrigin, P0Center)
                AddLineBP(P0Center, P0)
                AddLineBP(P0, P1Center)
                AddLineBP(P1Center, P1)
                AddLineBP(P1, P2Center)
                AddLineBP(P2Center, dpBUpwrPt)

        End Select

        If udtSetting.SeamAll > 0 Then
            ' Add seamlines on upper and lower yokes of double yoke skirt back
            AddSeams(132, colYBack, True) ' Draw connecting seamline between the upper and lower yokes of a double yoked skirt back
            AddSeams(134, colYSBack, True)
        End If


        dpP0.X = CbWaistPt.X + 2
        dpP0.Y = CbWaistPt.Y - 1
        gsPieceName = "Upper Yoke Back"
        DrawText(dpP0, 132)

        dpP0.X = CbWaistPt.X + 2
        dpP0.Y = dpFwrPt.Y - 1
        gsPieceName = "Lower Yoke Back"
        DrawText(dpP0, 134)


        ' Shares the back panel's X offset of 18 plus 4 pleat widths. Y is 8 for the upper piece
        ' and 4 for the lower, as on the front yokes.
        dpP0.X = -(18.0# + (udtSetting.PleatWidth * 4.0#))
        dpP0.Y = 8
        SeparatePieces(132, dpP0)

        dpP0.X = -(18.0# + (udtSetting.PleatWidth * 4.0#))
        dpP0.Y = 4
        SeparatePieces(134, dpP0)
    End Sub

End Module
