' Drafts three decorative skirt patterns: a front and a back split into a yoke and three stepped
' panels, and a front whose centre piece and side piece share a seam with a pleat jog. Each Sub
' reads the skirt outline through GetSkirtDimensions and derives dart, hem and side-seam points
' into module-level point variables. It then draws each piece in a group of lines and arcs that
' follows a GetLayer call, so the order of the GetLayer calls decides which group lands on which
' layer. When SeamAll is above zero it adds seam allowances, then labels the pieces and shifts
' them apart. Several points (P0Center, P1R, P2R, P2Center) are overwritten during the draft, so
' later drawing groups depend on the order of these assignments.
Partial Module modDecoSkirts
    '----------------------------------------------------------------------------------------------

    '----------------------------------------------------------------------------------------------

    Friend Sub DecoSteppedPanelSkirtFront()

        ' Piece identifiers passed to AddSeams, DrawText and SeparatePieces: 108 is the
        ' yoke-shaped front and 109 to 111 are the three stepped panels.
        Const iFrontSkirt As Integer = 108
        Const iSkirtCenterFrontPanel As Integer = 111
        Const iSkirtSideFrontPanel As Integer = 109
        Const iSkirtSideSeamFrontPanel As Integer = 110

        ' Any exception is reported to GeneralError under this method's name, and whatever was
        ' drawn before the failure stays on the drawing.
        Try
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            Call CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)

            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' FMidHip sits 0.25 above the side hip on the same X and is the middle point of the
            ' three-point waist-to-hip arc. FSideHem is then forced straight below the hip at hem
            ' level, replacing what CalcFrontSkirtHemline put there.
            FMidHip.X = FSideHip.X : FMidHip.Y = FSideHip.Y + 0.25
            FSideHem.X = FSideHip.X
            FSideHem.Y = CfHem.Y

            ' The flare angle comes from the hip-to-hem line and the HemFlare setting, and it is
            ' set before the side seam is recalculated.
            dAngle = INCHtoRAD(FSideHip, FSideHem, udtSetting.HemFlare)
            Call CalcFrontFlaredSideseam(CfWaistPt, FSideWaist, FSideHip, FMidHip, FSideHem, FWaist, DartPt1, RDart1, LDart1)

            '---------------------------------------------------------------------------------------
            dpP1.X = -0.25 : dpP1.Y = CfWaistPt.Y
            ' The waist is a three-point arc from CF waist through a control point at X -0.25 to
            ' the side waist. P0 lies a quarter of the arc from CF, P1 at the middle and P2 a
            ' quarter from the side. For a waist arc of 8, these fall 2, 4 and 6 from CF.
            LegLength = LENGTHOFARC(CfWaistPt, dpP1, FSideWaist) : Call LocatePtArc(CfWaistPt, dpP1, FSideWaist, LegLength / 4, P0)
            Call LocateMidArc(CfWaistPt, dpP1, FSideWaist, P1)
            Call LocatePtArc(FSideWaist, dpP1, CfWaistPt, LegLength / 4, P2)

            dpP1.X = CfHem.X - 0.25 : dpP1.Y = CfHem.Y
            ' The hem is split the same way, giving the lower ends of the panel seams. For a hem
            ' arc of 12, P3, P4 and P5 fall 3, 6 and 9 from CF.
            LegLength = LENGTHOFARC(CfHem, dpP1, FSideHem) : Call LocatePtArc(CfHem, dpP1, FSideHem, LegLength / 4, P3)
            Call LocateMidArc(CfHem, dpP1, FSideHem, P4)
            Call LocatePtArc(FSideHem, dpP1, CfHem, LegLength / 4, P5)

            ' Step levels sit on the CF line at 0.33, 0.67 and 1.0 of HipDepth below the waist.
            ' For a HipDepth of 9, they are 2.97, 6.03 and 9 below.
            P0R.X = CfWaistPt.X : P0R.Y = CfWaistPt.Y - udtSetting.HipDepth * 0.33
            P1R.X = CfWaistPt.X : P1R.Y = CfWaistPt.Y - udtSetting.HipDepth * 0.67
            P2R.X = CfWaistPt.X : P2R.Y = CfWaistPt.Y - udtSetting.HipDepth

            ' P0L and P1L sit a third of the side-seam curve from each end, and P2L is the side
            ' hip. Each line from PnR to PnL therefore crosses the skirt at one step level.
            LegLength = LENGTHOFARC(FSideWaist, FMidHip, FSideHip)
            Call LocatePtArc(FSideWaist, FMidHip, FSideHip, LegLength / 3, P0L)
            Call LocatePtArc(FSideHip, FMidHip, FSideWaist, LegLength / 3, P1L)
            P2L.X = FSideHip.X : P2L.Y = FSideHip.Y

            Call FindInt(P0R, P0L, P0, P3, P0Center)
            Call FindInt(P1R, P1L, P1, P4, P1Center)
            Call FindInt(P0Center, P3, P1R, P1L, P1R)
            Call FindInt(P2R, P2L, P2, P5, P2Center)
            Call FindInt(P1Center, P4, P2R, P2L, P2R)

            Call GetLayer(iLayerNum, colLayerColor, 1)
            ' P0R takes P0Center's height, so the first step edge is level before the yoke's CF
            ' seam is drawn down to it.
            P0R.Y = P0Center.Y
            Call SkirtYokeFrontSeams(CfWaistPt, P0R, iLayerNum, colLayerColor)

            ' Style 2 rounds the steps. P0Center becomes a control point 0.25 left of P0R, and
            ' P3Center and P4Center come from Locate with a 0.25 offset from P1R and P2R. P2Center
            ' is moved toward P5 by the length P2R–P2Center. The layer groups below reuse these
            ' replaced points.
            Select Case udtStyle.PanelStyle
                Case 2
                    P0Center.X = P0R.X - 0.25 : P0Center.Y = P0R.Y
                    Call AddArcBP(P0R, P0Center, P1R)
                    Call Locate(P1R, P1Center, 0.25, P3Center)
                    Call AddArcBP(P1R, P3Center, P2R)
                    Call Locate(P2R, P2Center, 0.25, P4Center)
                    LegLength = LINELENGTH(P2R, P2Center)
                    Call Locate(P2Center, P5, LegLength, P2Center)
                    Call AddArcBP(P2Center, P4Center, P2R)
                    Call AddLineBP(P2Center, P5)

                ' Every other style keeps square corners as straight segments along the staircase.
                Case Else
                    Call AddLineBP(P0R, P0Center)
                    Call AddLineBP(P0Center, P1R)
                    Call AddLineBP(P1R, P1Center)
                    Call AddLineBP(P1Center, P2R)
                    Call AddLineBP(P2R, P2Center)
                    Call AddLineBP(P2Center, P5)
            End Select

            dpP1.X = -0.25 : dpP1.Y = CfWaistPt.Y
            Call AddArcBP(CfWaistPt, dpP1, FSideWaist)
            ' The stored waist length is measured with the same control point used to place P0 to
            ' P2.
            gdFWaistLength = LENGTHOFARC(CfWaistPt, dpP1, FSideWaist)
            Call AddArcBP(FSideWaist, FMidHip, FSideHip)
            Call AddLineBP(FSideHip, FSideHem)

            Call FilledRectangleMarking(FSideHip)
            ' Together with the staircase, the segment from P5 to the side hem closes the yoke's
            ' lower edge.
            Call AddLineBP(P5, FSideHem)

            dpP1.X = CfHem.X - 0.25 : dpP1.Y = CfHem.Y
            ' The stored hem length is the measured front hem arc plus gdFHemlineExt.
            gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt

            ' Centre panel: the CF seam runs from P0R to the hem, then along the first step, down
            ' its seam to P3, and back along the hem.
            Call GetLayer(iLayerNum, colLayerColor, 3)
            Call SkirtYokeFrontSeams(P0R, CfHem, iLayerNum, colLayerColor)

            Select Case udtStyle.PanelStyle
                Case 2
                    Call AddArcBP(P0R, P0Center, P1R)
                    Call AddLineBP(P1R, P3)
                Case Else
                    Call AddLineBP(P0R, P0Center)
                    Call AddLineBP(P0Center, P3)
            End Select

            Call AddLineBP(CfHem, P3)

            ' Middle panel between seams P0–P3 and P1–P4. Its grainline is vertical at P1Center.X,
            ' from 2 to 8 above the hem.
            Call GetLayer(iLayerNum, colLayerColor, 7)
            Select Case udtStyle.PanelStyle
                Case 2
                    Call AddArcBP(P1R, P3Center, P2R)
                    Call AddLineBP(P1R, P3)
                    Call AddLineBP(P2R, P4)
                Case Else
                    Call AddLineBP(P1R, P1Center)
                    Call AddLineBP(P1Center, P4)
                    Call AddLineBP(P1R, P3)
            End Select

            Call AddLineBP(P3, P4)
            dpP0.X = P1Center.X : dpP0.Y = CfHem.Y + 8.0
            dpP1.X = dpP0.X : dpP1.Y = CfHem.Y + 2.0
            Call DrawGrainline(dpP0, dpP1)

            ' Side panel between seams P1–P4 and P2–P5, with a grainline at P2Center.X.
            Call GetLayer(iLayerNum, colLayerColor, 5)
            Select Case udtStyle.PanelStyle
                Case 2
                    Call AddArcBP(P2Center, P4Center, P2R)
                    Call AddLineBP(P2Center, P5)
                    Call AddLineBP(P2R, P4)
                Case Else
                    Call AddLineBP(P2R, P2Center)
                    Call AddLineBP(P2Center, P5)
                    Call AddLineBP(P2R, P4)
            End Select

            Call AddLineBP(P4, P5)
            dpP0.X = P2Center.X : dpP0.Y = CfHem.Y + 8.0
            dpP1.X = dpP0.X : dpP1.Y = CfHem.Y + 2.0
            Call DrawGrainline(dpP0, dpP1)

            ' Seam allowances are added only when SeamAll is positive. With zero or a negative
            ' value, only the cutting lines remain.
            If udtSetting.SeamAll > 0.0 Then Call AddSeams(iFrontSkirt, colLFront, True)
            If udtSetting.SeamAll > 0.0 Then Call AddSeams(iSkirtCenterFrontPanel, colLCFront, True)
            If udtSetting.SeamAll > 0.0 Then Call AddSeams(iSkirtSideFrontPanel, colLSFront, True)
            If udtSetting.SeamAll > 0.0 Then Call AddSeams(iSkirtSideSeamFrontPanel, colLSSFront, True)

            dpP0.X = -4 : dpP0.Y = CfWaistPt.Y - 2
            ' gsPieceName is assigned just before each label call. The yoke label uses
            ' DrawStyleText and the panels use DrawText.
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, iFrontSkirt)

            dpP0.X = P1R.X + 0.5 : dpP0.Y = P1R.Y
            gsPieceName = "Center Front Panel"
            Call DrawText(dpP0, iSkirtCenterFrontPanel)

            dpP0.X = P2R.X + 0.5 : dpP0.Y = P2R.Y
            gsPieceName = "Middle Front Panel"
            Call DrawText(dpP0, iSkirtSideFrontPanel)

            dpP0.X = P2Center.X + 0.5 : dpP0.Y = P2Center.Y - 1
            gsPieceName = "Side Front Panel"
            Call DrawText(dpP0, iSkirtSideSeamFrontPanel)

            ' The three panels are shifted by 16, 12 and 8 in X with no Y shift, while the yoke
            ' stays where it was drafted.
            dpP0.X = 16.0 : dpP0.Y = 0.0
            Call SeparatePieces(iSkirtCenterFrontPanel, dpP0)
            dpP0.X = 12.0 : dpP0.Y = 0.0
            Call SeparatePieces(iSkirtSideFrontPanel, dpP0)
            dpP0.X = 8.0 : dpP0.Y = 0.0
            Call SeparatePieces(iSkirtSideSeamFrontPanel, dpP0)

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the front with control points at +0.25, layers 2, 4, 8 and 6, and pieces 112 to 115.
    ''' There is no Try block, so an exception reaches the caller.
    ''' </summary>
    Friend Sub DecoSteppedPanelSkirtBack()

        Const iBackSkirt As Integer = 112
        Const iSkirtCenterBackPanel As Integer = 115
        Const iSkirtSideBackPanel As Integer = 113
        Const iSkirtSideSeamBackPanel As Integer = 114

        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        Call CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)

        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        BMidHip.X = BSideHip.X : BMidHip.Y = BSideHip.Y + 0.25
        BSideHem.X = BSideHip.X
        BSideHem.Y = CbHem.Y

        ' DartPt1 is put at hip depth below CB waist before CalcBackFlaredSideseam receives it.
        DartPt1.Y = CbWaistPt.Y - udtSetting.HipDepth

        ' Unlike the front, the back flare angle is taken from the side waist rather than the side
        ' hip.
        dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)
        Call CalcBackFlaredSideseam(CbWaistPt, BSideWaist, BSideHip, BMidHip, BSideHem, BWaist, DartPt1, RDart1, LDart1)

        dpP1.X = CbWaistPt.X + 0.25 : dpP1.Y = CbWaistPt.Y
        LegLength = LENGTHOFARC(CbWaistPt, dpP1, BSideWaist) : Call LocatePtArc(CbWaistPt, dpP1, BSideWaist, LegLength / 4, P0)
        Call LocateMidArc(CbWaistPt, dpP1, BSideWaist, P1)
        Call LocatePtArc(BSideWaist, dpP1, CbWaistPt, LegLength / 4, P2)

        dpP1.X = CbHem.X + 0.25 : dpP1.Y = CbHem.Y
        LegLength = LENGTHOFARC(CbHem, dpP1, BSideHem) : Call LocatePtArc(CbHem, dpP1, BSideHem, LegLength / 4, P3)
        Call LocateMidArc(CbHem, dpP1, BSideHem, P4)
        Call LocatePtArc(BSideHem, dpP1, CbHem, LegLength / 4, P5)

        P0R.X = CbWaistPt.X : P0R.Y = CbWaistPt.Y - udtSetting.HipDepth * 0.33
        P1R.X = CbWaistPt.X : P1R.Y = CbWaistPt.Y - udtSetting.HipDepth * 0.67
        P2R.X = CbWaistPt.X : P2R.Y = CbWaistPt.Y - udtSetting.HipDepth

        LegLength = LENGTHOFARC(BSideWaist, BMidHip, BSideHip)
        Call LocatePtArc(BSideWaist, BMidHip, BSideHip, LegLength / 3, P0L)
        Call LocatePtArc(BSideHip, BMidHip, BSideWaist, LegLength / 3, P1L)
        P2L.X = BSideHip.X : P2L.Y = BSideHip.Y

        ' Same intersection sequence as the front: P2Center uses the original P2R before the last
        ' call moves it.
        Call FindInt(P0R, P0L, P0, P3, P0Center)
        Call FindInt(P1R, P1L, P1, P4, P1Center)
        Call FindInt(P0Center, P3, P1R, P1L, P1R)
        Call FindInt(P2R, P2L, P2, P5, P2Center)
        Call FindInt(P1Center, P4, P2R, P2L, P2R)

        Call GetLayer(iLayerNum, colLayerColor, 2)
        ' P0R is levelled with P0Center, so the first back step edge is horizontal.
        P0R.Y = P0Center.Y

        Call SkirtYokeBackSeams(CbWaistPt, P0R, iLayerNum, colLayerColor)
        Select Case udtStyle.PanelStyle
            Case 2
                ' The rounding control point sits 0.25 to the right of P0R, mirroring the front's
                ' offset to the left.
                P0Center.X = P0R.X + 0.25 : P0Center.Y = P0R.Y
                Call AddArcBP(P0R, P0Center, P1R)
                Call Locate(P1R, P1Center, 0.25, P3Center)
                Call AddArcBP(P1R, P3Center, P2R)
                Call Locate(P2R, P2Center, 0.25, P4Center)
                LegLength = LINELENGTH(P2R, P2Center)
                Call Locate(P2Center, P5, LegLength, P2Center)
                Call AddArcBP(P2Center, P4Center, P2R)
                Call AddLineBP(P2Center, P5)

            Case Else
                Call AddLineBP(P0R, P0Center)
                Call AddLineBP(P0Center, P1R)
                Call AddLineBP(P1R, P1Center)
                Call AddLineBP(P2R, P2Center)
                Call AddLineBP(P1Center, P2R)
                Call AddLineBP(P2Center, P5)
        End Select

        dpP1.X = CbWaistPt.X + 0.25 : dpP1.Y = CbWaistPt.Y
        Call AddArcBP(CbWaistPt, dpP1, BSideWaist)
        ' The back waist length uses the same arc as the one drawn just above.
        gdBWaistLength = LENGTHOFARC(CbWaistPt, dpP1, BSideWaist)
        Call AddArcBP(BSideWaist, BMidHip, BSideHip)
        Call AddLineBP(BSideHip, BSideHem)

        Call FilledRectangleMarking(BSideHip)
        Call AddLineBP(P5, BSideHem)

        dpP1.X = CbWaistPt.X + 0.25 : dpP1.Y = CbHem.Y
        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt

        ' Centre back panel, bounded by CB, the first step, seam P0–P3 and the hem.
        Call GetLayer(iLayerNum, colLayerColor, 4)
        Call SkirtYokeBackSeams(P0R, CbHem, iLayerNum, colLayerColor)

        Select Case udtStyle.PanelStyle
            Case 2
                Call AddArcBP(P0R, P0Center, P1R)
                Call AddLineBP(P1R, P3)

            Case Else
                Call AddLineBP(P0R, P0Center)
                Call AddLineBP(P0Center, P3)
        End Select

        Call AddLineBP(CbHem, P3)

        ' Middle back panel between the first two panel seams, with a grainline at P1Center.X.
        Call GetLayer(iLayerNum, colLayerColor, 8)
        Select Case udtStyle.PanelStyle
            Case 2
                Call AddArcBP(P1R, P3Center, P2R)
                Call AddLineBP(P1R, P3)
                Call AddLineBP(P2R, P4)

            Case Else
                Call AddLineBP(P1R, P1Center)
                Call AddLineBP(P1Center, P4)
                Call AddLineBP(P1R, P3)
        End Select

        Call AddLineBP(P3, P4)
        dpP0.X = P1Center.X : dpP0.Y = CfHem.Y + 8.0
        dpP1.X = dpP0.X : dpP1.Y = CfHem.Y + 2.0
        Call DrawGrainline(dpP0, dpP1)

        ' Side back panel between seams P1–P4 and P2–P5, with a grainline at P2Center.X.
        Call GetLayer(iLayerNum, colLayerColor, 6)
        Select Case udtStyle.PanelStyle
            Case 2
                Call AddArcBP(P2Center, P4Center, P2R)
                Call AddLineBP(P2Center, P5)
                Call AddLineBP(P2R, P4)

            Case Else
                Call AddLineBP(P2R, P2Center)
                Call AddLineBP(P2Center, P5)
                Call AddLineBP(P2R, P4)
        End Select

        Call AddLineBP(P4, P5)
        dpP0.X = P2Center.X : dpP0.Y = CfHem.Y + 8.0
        dpP1.X = dpP0.X : dpP1.Y = CfHem.Y + 2.0
        Call DrawGrainline(dpP0, dpP1)

        ' As on the front, allowances are added only for a positive SeamAll.
        If udtSetting.SeamAll > 0.0 Then Call AddSeams(iBackSkirt, colLBack, True)
        If udtSetting.SeamAll > 0.0 Then Call AddSeams(iSkirtCenterBackPanel, colLCBack, True)
        If udtSetting.SeamAll > 0.0 Then Call AddSeams(iSkirtSideBackPanel, colLSBack, True)
        If udtSetting.SeamAll > 0.0 Then Call AddSeams(iSkirtSideSeamBackPanel, colLSSBack, True)

        dpP0.X = -(gdBodyWidth - 4) : dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, iBackSkirt)

        dpP0.X = CbWaistPt.X + 0.5 : dpP0.Y = P0Center.Y - 1.0
        gsPieceName = "Center Back Panel"
        Call DrawText(dpP0, iSkirtCenterBackPanel)

        dpP0.X = P1R.X + 0.5 : dpP0.Y = P1R.Y - 1.0
        gsPieceName = "Middle Back Panel"
        Call DrawText(dpP0, iSkirtSideBackPanel)

        dpP0.X = P1Center.X + 1.0 : dpP0.Y = P2Center.Y - 1.0
        gsPieceName = "Side Back Panel"
        Call DrawText(dpP0, iSkirtSideSeamBackPanel)

        ' All four back pieces, including the yoke, are shifted by offsets measured from
        ' FSideHip.X: -8, -20, -16 and -12.
        dpP0.X = FSideHip.X - 8.0 : dpP0.Y = 0.0
        Call SeparatePieces(iBackSkirt, dpP0)
        dpP0.X = FSideHip.X - 20.0 : dpP0.Y = 0.0
        Call SeparatePieces(iSkirtCenterBackPanel, dpP0)
        dpP0.X = FSideHip.X - 16.0 : dpP0.Y = 0.0
        Call SeparatePieces(iSkirtSideBackPanel, dpP0)
        dpP0.X = FSideHip.X - 12.0 : dpP0.Y = 0.0
        Call SeparatePieces(iSkirtSideSeamBackPanel, dpP0)

    End Sub

    ''' <summary>
    ''' Two pieces share one seam. It runs from the dart point straight down to yoke depth, jogs
    ''' toward CF by PleatWidth, then drops to the hem. Piece 109 is drawn first on layer 7, then
    ''' piece 108 retraces the seam on layer 1.
    ''' </summary>
    Friend Sub DecoSteepleSkirtFront()
        Try
            Call GetLayer(iLayerNum, colLayerColor, 1)

            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            Call CalcOneFrontSkirtXDartPoints(DartPt1, RDart1, FSideWaist)

            Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

            ' CfYokePt lies straight below DartPt1 at LYokeDepth below the waist. For example,
            ' with DartPt1.X of -3 and a PleatWidth of 1.5, the jog ends at X -4.5 and the seam
            ' drops to the hem at -4.5.
            CfYokePt.X = DartPt1.X : CfYokePt.Y = CfWaistPt.Y - udtSetting.LYokeDepth

            Call GetLayer(iLayerNum, colLayerColor, 7)

            Call AddLineBP(RDart1, DartPt1)
            Call CircleMarking(DartPt1)

            ' The side piece's waist is an arc from the dart leg RDart1 to the side waist, with a
            ' control point 0.25 right of the side waist. Its length becomes gdFWaistLength.
            dpP0.X = FSideWaist.X + 0.25 : dpP0.Y = FSideWaist.Y
            Call AddArcBP(RDart1, dpP0, FSideWaist)
            gdFWaistLength = LENGTHOFARC(RDart1, dpP0, FSideWaist)

            FMidHip.X = FSideHip.X : FMidHip.Y = FSideHip.Y + 0.25
            Call AddArcBP(FSideWaist, FMidHip, FSideHip)

            Call FilledRectangleMarking(FSideHip)

            Call AddLineBP(FSideHip, FSideHem)

            Call AddLineBP(DartPt1, CfYokePt)
            dpP1.X = CfYokePt.X - udtSetting.PleatWidth : dpP1.Y = CfYokePt.Y
            Call AddLineBP(CfYokePt, dpP1)

            Call RectangleMarking(dpP1)

            FCenterHem.X = DartPt1.X - udtSetting.PleatWidth : FCenterHem.Y = FSideHem.Y
            Call AddLineBP(dpP1, FCenterHem)

            Call DrawHemline(FCenterHem, FSideHem)

            ' Back on layer 1, the centre piece runs along a straight waist from CF to the dart
            ' point. FCenterHem is rebuilt from CfYokePt.X, which equals DartPt1.X, so both pieces
            ' end the seam at the same hem point.
            Call GetLayer(iLayerNum, colLayerColor, 1)

            Call AddLineBP(CfWaistPt, DartPt1)
            Call CircleMarking(DartPt1)
            Call AddLineBP(DartPt1, CfYokePt)

            dpP1.X = CfYokePt.X - udtSetting.PleatWidth : dpP1.Y = CfYokePt.Y
            Call AddLineBP(CfYokePt, dpP1)
            Call RectangleMarking(dpP1)

            FCenterHem.X = CfYokePt.X - udtSetting.PleatWidth : FCenterHem.Y = FSideHem.Y
            Call AddLineBP(dpP1, FCenterHem)

            Call DrawHemline(CfHem, FCenterHem)

            ' The horizontal centre seam line sits SeamAll above the CF waist. Seams, allowances
            ' and the princess-style hem allowance are all drawn only for a positive SeamAll.
            dpP0.X = CfWaistPt.X : dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll
            If udtSetting.SeamAll > 0.0 Then Call DrawHorzCenterSeams(dpP0, udtSetting.SeamAll, False, 1.0)
            If udtSetting.SeamAll > 0.0 Then Call AddSeams(108, colLFront, True)
            If udtSetting.SeamAll > 0.0 Then Call AddSeams(109, colLSFront, True)

            If udtSetting.SeamAll > 0.0 Then Call DrawStraightPrincessFrontHemline(CfHem, FSideHem, FCenterHem)

            ' Both pieces are labelled, but only piece 108 is moved, by 4 in X.
            dpP0.X = -2.5 : dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, 108)
            dpP0.X = -6 : dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Side Front"
            Call DrawText(dpP0, 109)

            dpP0.X = 4 : dpP0.Y = 0.0
            Call SeparatePieces(108, dpP0)

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

End Module
