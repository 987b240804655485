''' <summary>
''' Drafts the skirt and yoke pieces of several sheath-dress variants onto the active CAD drawing:
''' flapper drop skirts, a flared skirt under an X yoke, gathered-side skirts, princess
''' gathered-side skirts and a pleated skirt under a scalloped double yoke. Each public routine
''' selects a layer, obtains the side waist, hip and hem points from shared drafting helpers,
''' derives extra points from udtSetting and udtStyle, and emits lines, arcs and markings. The
''' module-level points are scratch storage shared by all routines, and each routine reassigns the
''' ones it builds. The two double-yoke skirt routines finish by calling their private yoke
''' routines, which space their scallops from gdFYokeLength or gdBYokeLength set earlier in the same
''' call.
''' </summary>
Module modDecoSheathSkirts
    ''' <summary>
    ''' Shared scratch geometry. P0, dpP0 and the Center, L and R points are reassigned several
    ''' times within a single routine for unrelated shapes, so moving a step can make it read a
    ''' value that was built for another line.
    ''' </summary>
    Dim FDartPt As Point2d,
        BDartPt As Point2d,
        FCenterHem As Point2d,
        BCenterHem As Point2d,
        SideFrontHem As Point2d,
        SideBackHem As Point2d,
        PleatSidePt As Point2d,
        SideFLDartPoint As Point2d,
        SideBLDartPoint As Point2d,
        FSideWaist As Point2d,
        dpP0 As Point2d,
        dpP1 As Point2d,
        dpP2 As Point2d,
        FUDartPoint As Point2d,
        FLDartPoint As Point2d,
        BUDartPoint As Point2d,
        BLDartPoint As Point2d,
        FMidHip As Point2d,
        BMidHip As Point2d,
        FSideHip As Point2d,
        LegLength As Double,
        CfHem As Point2d,
        CbHem As Point2d,
        dAngle As Double,
        FSideHem As Point2d,
        BSideHem As Point2d,
        BSideHip As Point2d,
        FArmDepth As Point2d,
        BSideWaist As Point2d,
        P0 As Point2d,
        P1 As Point2d,
        P2 As Point2d,
        P3 As Point2d,
        P4 As Point2d,
        FExtension As Double,
        BExtension As Double,
        P0Center As Point2d,
        P1Center As Point2d,
        P2Center As Point2d,
        P3Center As Point2d,
        P4Center As Point2d,
        P5Center As Point2d,
        P0L As Point2d,
        P1L As Point2d,
        P2L As Point2d,
        P3L As Point2d,
        P4L As Point2d,
        P5L As Point2d,
        P0R As Point2d,
        P1R As Point2d,
        P2R As Point2d,
        P3R As Point2d,
        P4R As Point2d,
        P5R As Point2d

    ''' <summary>
    ''' Passed to every GetLayer call together with a layer index.
    ''' </summary>
    Dim iLayerNum As Integer,
        colLayerColor As Color

    ''' <summary>
    ''' Front flapper skirt. After the dropped side waist, hip and hem are obtained, a horizontal
    ''' extension 6 units long is built from the side hip toward -X and then dropped straight to the
    ''' hem. Example: FSideHip.X = -10 gives P0.X = -16, and FSideHem becomes (-16, CfHem.Y -
    ''' FrontHemDepth).
    ''' </summary>
    Friend Sub DressFlapperSkirtFront()

        Try
            ' Sep 28/12 - renamed subroutine
            GetLayer(iLayerNum, colLayerColor, 1)

            GetDropFrontWaistHip(FSideWaist, FSideHip)
            CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)
            P0.X = FSideHip.X - (6)
            P0.Y = FSideHip.Y
            ' The side hem returned by CalcFrontDropSkirtHemline is replaced here. Its X moves
            ' under P0, and its Y is set FrontHemDepth below CfHem, so the side drop is vertical
            ' and no longer follows the calculated hemline.
            FSideHem.X = P0.X
            FSideHem.Y = CfHem.Y - udtSetting.FrontHemDepth

            ' Outline order: side seam down to the hip, then a notch at the hip, then the top of
            ' the extension, then its vertical side.
            AddLineBP(gdpFSideWaist, FSideHip)
            FilledRectangleMarking(FSideHip)
            AddLineBP(P0, FSideHip)
            AddLineBP(P0, FSideHem)

            ' Apr21/05 - show side hip center
            dpP0.X = FSideHip.X
            ' dpP0 lies directly under the side hip at centre-hem level. It splits the hem into
            ' one segment out to the extension and one back to centre front.
            dpP0.Y = CfHem.Y
            AddLineBP(FSideHem, dpP0)
            AddLineBP(CfHem, dpP0)

        Catch ex As Exception
            ' The error is reported with the method name and not rethrown, so whatever was drawn
            ' before the failure stays in the drawing.
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Back mirror of the front flapper skirt: the 6-unit extension goes toward +X from the back
    ''' side hip. There is no Try block here, so exceptions from the helpers reach the caller.
    ''' </summary>
    Friend Sub DressFlapperSkirtBack()
        ' Sep 28/12 - renamed subroutine
        GetLayer(iLayerNum, colLayerColor, 2)

        'Apr 04/18 - handle curved hemline
        GetDropBackWaistHip(BSideWaist, BSideHip)
        CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)


        P0.X = BSideHip.X + (6)
        P0.Y = BSideHip.Y
        BSideHem.X = P0.X
        BSideHem.Y = CbHem.Y - udtSetting.FrontHemDepth

        AddLineBP(gdpBSideWaist, BSideHip)
        FilledRectangleMarking(BSideHip)
        AddLineBP(P0, BSideHip)
        AddLineBP(P0, BSideHem)


        ' Apr21/05 - show side hip center
        dpP0.X = BSideHip.X
        ' As in the front, the hem is split under the side hip into an extension segment and a
        ' centre-back segment.
        dpP0.Y = CbHem.Y
        AddLineBP(BSideHem, dpP0)
        AddLineBP(CbHem, dpP0)

    End Sub
    ''' <summary>
    ''' Flared skirt under an X yoke, drawn as two panels. The parameters FUDartPoint and FSideWaist
    ''' shadow the module fields of the same name, so the caller's points are used. The side seam
    ''' and the panel seam are each turned by the same angle about their top point. Hem arcs then
    ''' join them, and the arc lengths are summed into gdFHemline.
    ''' </summary>
    Friend Sub SheathXYokeFlaredSkirtFront(FUDartPoint As Point2d, FSideWaist As Point2d, FHip As Double)

        Try
            ' The side hip is placed FHip units toward -X at hip depth. This happens before
            ' CalcFrontSkirtHemline reads it.
            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth

            GetLayer(iLayerNum, colLayerColor, 7)

            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            '=====================================================
            ' Apr21/20 - apply the skirt flare
            dAngle = INCHtoRAD(FSideWaist, FSideHem, udtSetting.HemFlare)
            ' dAngle comes from the HemFlare setting measured against the waist-to-hem side seam.
            ' LinePt keeps the seam length and turns the seam by -dAngle about FSideWaist, so only
            ' the hem end moves.
            LegLength = LINELENGTH(FSideHem, FSideWaist)
            LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)

            ' Center Pleats
            FCenterHem.X = CfHem.X - 0.25
            ' The point 0.25 toward -X of CfHem seeds LocateMidArc, which writes its result back
            ' into FCenterHem. That result is where the panel seam from FUDartPoint meets the hem
            ' on layer 7.
            FCenterHem.Y = CfHem.Y
            LocateMidArc(CfHem, FCenterHem, FSideHem, FCenterHem)

            AddLineBP(FSideWaist, FSideHem)
            AddLineBP(FUDartPoint, FCenterHem)
            ' The hem arc bends through a point 0.25 toward -X of FCenterHem. gdFHemline is reset
            ' to this arc's length here, and the centre arc is added below.
            dpP0.X = FCenterHem.X - 0.25
            dpP0.Y = FCenterHem.Y
            AddArcBP(FCenterHem, dpP0, FSideHem)
            gdFHemline = LENGTHOFARC(FCenterHem, dpP0, FSideHem)

            ' Layer 3 takes the centre panel. Its seam is flared by the same dAngle, which moves
            ' FCenterHem, so the layer 7 arc and the layer 3 arc start from different centre-hem
            ' points.
            GetLayer(iLayerNum, colLayerColor, 3)

            LegLength = LINELENGTH(FUDartPoint, FCenterHem)
            LinePt(FUDartPoint, FCenterHem, LegLength, -dAngle, FCenterHem)
            AddLineBP(FUDartPoint, FCenterHem)
            dpP0.X = CfHem.X - 0.25
            dpP0.Y = CfHem.Y
            AddArcBP(CfHem, dpP0, FCenterHem)
            ' The total hem is the side-panel arc plus the centre-panel arc. For example, arcs of
            ' 8 and 6 give gdFHemline = 14.
            gdFHemline = gdFHemline + LENGTHOFARC(CfHem, dpP0, FCenterHem)

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Gathered side skirt, front. The distance from the lower dart point to the side hip is
    ''' measured. An extra width of that distance times SkirtGathers / 1.5 is laid along the hip
    ''' line beyond the dart point, and the skirt drops straight from its far end to the hem.
    ''' </summary>
    Friend Sub SheathGatheredSideSkirtFront(FSideWaist As Point2d)

        ' Example: SkirtGathers = 3 gives dGather = 2. With a dart-to-side distance of 4, P0 lies
        ' 8 units toward -X of FLDartPoint.
        Dim dGather = udtSetting.SkirtGathers / 1.5

        Try
            GetLayer(iLayerNum, colLayerColor, 1)

            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            'Apr 16/20
            FSideHip.X = FSideWaist.X
            ' The side hip is placed under the side waist at hip depth. gdBeltLength is a global
            ' that this module only writes; it holds the dart-to-side distance.
            FSideHip.Y = -udtSetting.HipDepth
            gdBeltLength = LINELENGTH(FLDartPoint, FSideHip)
            LegLength = gdBeltLength

            ' P1 marks the dart end of the gathered strip and P0 its far end. Both sit on the hip
            ' line.
            P0.X = FLDartPoint.X - (LegLength * dGather)
            P0.Y = FSideHip.Y
            P1.X = FLDartPoint.X
            P1.Y = P0.Y

            ' Oct11/04 - above waist line
            FSideHip.Y = FSideHip.Y + 1
            ' One unit was just added to FSideHip.Y, which moves the notch toward the y = 0 line.
            ' P0 and P1 took the hip level before that, so the gather line stays at hip depth.
            ' FSideHem keeps the Y from CalcFrontSkirtHemline; only its X moves under P0.
            FSideHem.X = P0.X

            AddLineBP(FSideWaist, FSideHip)
            AddLineBP(P1, FSideHip)
            AddLineBP(P1, P0)
            ' A circle marks the dart end of the strip. Filled rectangles mark the side notch and
            ' the far end.
            CircleMarking(P1)
            FilledRectangleMarking(FSideHip)
            FilledRectangleMarking(P0)
            AddLineBP(P0, FSideHem)

            ' The hem is drawn from centre front to the moved side hem.
            SkirtFrontHemShapes(CfHem, FSideHem)

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back gathered side skirt: the front construction mirrored toward +X, using the back dart
    ''' point and unfilled rectangle markings. There is no Try block here.
    ''' </summary>
    Friend Sub SheathGatheredSideSkirtBack(BSideWaist As Point2d)


        Dim dGather = udtSetting.SkirtGathers / 1.5
        GetLayer(iLayerNum, colLayerColor, 2)

        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        GetBackDartPoint(BUDartPoint, BLDartPoint)

        BSideHip.X = BSideWaist.X
        BSideHip.Y = -udtSetting.HipDepth

        LegLength = LINELENGTH(BLDartPoint, BSideHip)
        ' gdFacingLength is added to, not assigned, so every call increases it by the dart-to-side
        ' distance.
        gdFacingLength = gdFacingLength + LegLength
        ' Same gather rule as the front. A distance of 4 with dGather = 2 puts P0 8 units toward
        ' +X of BLDartPoint.
        P0.X = BLDartPoint.X + (LegLength * dGather)
        P0.Y = BSideHip.Y
        P1.X = BLDartPoint.X
        P1.Y = BSideHip.Y
        ' Oct11/04 - above waist line
        BSideHip.Y = BSideHip.Y + 1
        ' The notch was raised one unit only after P0 and P1 took the hip level. The side hem sits
        ' under P0 so that the side drop is vertical.
        BSideHem.X = P0.X
        AddLineBP(BSideWaist, BSideHip)
        AddLineBP(P0, BSideHem)
        AddLineBP(P1, BSideHip)
        AddLineBP(P1, P0)
        RectangleMarking(BSideHip)
        RectangleMarking(P0)
        CircleMarking(P1)

        SkirtBackHemShapes(CbHem, BSideHem)


    End Sub
    ''' <summary>
    ''' Princess gathered skirt, front. It builds the same gathered extension as the plain gathered
    ''' front, but splits the piece at the lower dart point into two outlines on separate layers.
    ''' Both outlines pass through the hip-line point directly under the dart.
    ''' </summary>
    Friend Sub SheathPrincessGatheredSideSkirtFront(FSideWaist As Point2d, WaistRightDart As Point2d, WaistLeftDart As Point2d)

        Dim dGather = udtSetting.SkirtGathers / 1.5

        Try
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            FSideHip.X = FSideWaist.X
            FSideHip.Y = -udtSetting.HipDepth
            gdBeltLength = LINELENGTH(FLDartPoint, FSideHip)
            LegLength = gdBeltLength

            P0.X = FLDartPoint.X - (LegLength * dGather)
            P0.Y = FSideHip.Y
            P1.X = FLDartPoint.X
            P1.Y = P0.Y
            FSideHem.X = P0.X

            ' FCenterHem is at the dart's X on the hip line, so it has the same coordinates as P1.
            ' Both outlines join there.
            FCenterHem.X = FLDartPoint.X
            FCenterHem.Y = P0.Y

            ' Layer 7 gets the side section: side waist to side hip, then across the hip line to
            ' FCenterHem, then up through the dart point to the left waist dart.
            GetLayer(iLayerNum, colLayerColor, 7)
            AddLineBP(FSideWaist, FSideHip)
            FilledRectangleMarking(FSideHip)
            CircleMarking(FCenterHem)
            AddLineBP(WaistLeftDart, FLDartPoint)
            AddLineBP(FLDartPoint, FCenterHem)
            AddLineBP(FCenterHem, FSideHip)

            ' Layer 1 gets the other section: right waist dart to the dart point, down to the hip
            ' line, the gathered strip P1 to P0, and the drop from P0 to the hem.
            GetLayer(iLayerNum, colLayerColor, 1)
            AddLineBP(WaistRightDart, FLDartPoint)
            AddLineBP(FLDartPoint, FCenterHem)
            AddLineBP(P1, P0)
            CircleMarking(P1)
            FilledRectangleMarking(P0)
            AddLineBP(P0, FSideHem)
            ' The hem runs from CfHem to the moved side hem. The straight hem allowance follows
            ' only when a seam allowance is set.
            DrawHemline(CfHem, FSideHem)

            ' Sep13/20 - draw hem allowance
            If udtSetting.SeamAll > 0 Then DrawStraightFrontHemline(FSideHem)

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Back princess version, mirrored toward +X. The darts swap roles: the right dart goes on
    ''' side-section layer 8 and the left dart on layer 2. gdFacingLength grows by the dart-to-side
    ''' distance on every call.
    ''' </summary>
    Friend Sub SheathPrincessGatheredSideSkirtBack(BSideWaist As Point2d, WaistRightDart As Point2d, WaistLeftDart As Point2d)

        Dim dGather = udtSetting.SkirtGathers / 1.5
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        GetBackDartPoint(BUDartPoint, BLDartPoint)

        BSideHip.X = BSideWaist.X
        BSideHip.Y = -udtSetting.HipDepth

        LegLength = LINELENGTH(BLDartPoint, BSideHip)
        gdFacingLength = gdFacingLength + LegLength
        P0.X = BLDartPoint.X + (LegLength * dGather)
        P0.Y = BSideHip.Y
        P1.X = BLDartPoint.X
        P1.Y = P0.Y
        BSideHem.X = P0.X


        ' BCenterHem takes the same coordinates as P1, where the two back outlines meet.
        BCenterHem.X = BLDartPoint.X
        BCenterHem.Y = P0.Y


        GetLayer(iLayerNum, colLayerColor, 8)
        AddLineBP(BSideWaist, BSideHip)
        RectangleMarking(BSideHip)
        CircleMarking(BCenterHem)
        AddLineBP(WaistRightDart, BLDartPoint)
        AddLineBP(BLDartPoint, BCenterHem)
        AddLineBP(BCenterHem, BSideHip)

        GetLayer(iLayerNum, colLayerColor, 2)
        AddLineBP(WaistLeftDart, BLDartPoint)
        AddLineBP(BLDartPoint, BCenterHem)
        AddLineBP(P0, BSideHem)
        AddLineBP(P1, P0)
        RectangleMarking(P0)
        CircleMarking(P1)
        ' The hem allowance is drawn only when SeamAll > 0.
        DrawHemline(CbHem, BSideHem)

        ' Sep13/20 - draw hem allowance
        If udtSetting.SeamAll > 0 Then DrawStraightBackHemline(BSideHem)

    End Sub
    ''' <summary>
    ''' Pleated skirt under the double yoke, front, on layer 108. It draws a centre-front extension
    ''' PleatWidth wide and a scalloped or zigzag top edge on a line half the yoke depth below the
    ''' hip. Two pleat openings, each 2 x PleatWidth wide, are inserted into that edge, followed by
    ''' pleat markings down to the hem, the hem, seams and a label. It then calls
    ''' SheathDecoDoubleYokeFront for the yoke pieces.
    ''' </summary>
    Friend Sub SheathDecoDoubleYokeSkirtFront()
        ' Apr21/20
        Dim FYokeSide As Point2d,
            dSkirtWidth As Double = udtSetting.PleatWidth,
            dYokeWidth As Double,
            dDivisor As Double,
            dOType As Double
        Dim FYokeOrigin As Point2d, FYokeMid As Point2d

        Try
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            GetDropFrontWaistHip(FSideWaist, FSideHip)
            CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)

            GetExtensions(FExtension, BExtension)
            dYokeWidth = udtSetting.LYokeDepth

            ' Apr22/20
            FYokeOrigin.X = 0
            ' The yoke line starts at centre front, X = 0.
            FYokeOrigin.Y = 0

            FYokeSide.X = FYokeOrigin.X
            ' Example: FSideHip.Y = -8 and LYokeDepth = 3 give a yoke line at Y = -9.5. FYokeMid
            ' is the side end of that line before the pleats widen it.
            FYokeSide.Y = FSideHip.Y - dYokeWidth / 2

            FYokeMid.X = FSideHip.X
            FYokeMid.Y = FYokeSide.Y

            ' gdFYokeLength is set here and read by the front yoke helper for its scallop spacing.
            ' This method must run before SheathDecoDoubleYokeFront.
            gdFYokeLength = LINELENGTH(FYokeSide, FYokeMid)

            DrawCF(FYokeSide, CfHem)
            ' The extension runs dSkirtWidth toward +X, away from the side, so it lies beyond the
            ' centre-front line and reaches down to the hem.
            dpP0.X = FYokeSide.X + dSkirtWidth
            dpP0.Y = FYokeSide.Y
            AddLineBP(FYokeSide, dpP0)
            dpP1.X = FYokeSide.X + dSkirtWidth
            dpP1.Y = CfHem.Y
            DrawHemline(CfHem, dpP1)
            DrawMarkings(dpP0, dpP1)

            ' Sep13/20 - add CF seam allowances

            If udtSetting.SeamAll > 0 Then
                ' Seam allowance goes on the extension edge and the hem width at its foot. A
                ' second hem line is drawn HemWidth toward -Y across the extension.
                DrawVerticalCenterSeams(dpP0, udtSetting.SeamAll, True, 1)
                DrawVerticalCenterSeams(dpP1, udtSetting.HemWidth, False, 1)
                dpP0.X = FYokeSide.X
                dpP0.Y = CfHem.Y - udtSetting.HemWidth
                dpP1.X = FYokeSide.X + dSkirtWidth
                dpP1.Y = CfHem.Y - udtSetting.HemWidth
                DrawHemline(dpP0, dpP1)
            End If

            ' Three divisions of the yoke line. With gdFYokeLength = 9, dDivisor = 2.97, so the
            ' joins P0 and P1 fall at 2.97 and 5.94 and the peaks at 1.485, 4.455 and 7.425.
            ' Because 0.33 is under a third, the last span runs 3.06 to the side end and its peak
            ' is not at its middle.
            dDivisor = gdFYokeLength * 0.33
            ' PanelStyle 2 uses dOType = 1; every other style uses 2.
            Select Case udtStyle.PanelStyle
                Case Is = 2
                    dOType = 1
                Case Else
                    dOType = 2
            End Select

            Locate(FYokeSide, FYokeMid, dDivisor, P0)
            Locate(FYokeSide, FYokeMid, dDivisor * 2, P1)

            Locate(FYokeSide, FYokeMid, dDivisor / 2, P0Center)
            Locate(FYokeSide, FYokeMid, dDivisor * 2 - dDivisor / 2, P1Center)
            Locate(FYokeSide, FYokeMid, dDivisor * 2 + dDivisor / 2, P2Center)
            ' Style 2 draws arcs with their middle points pulled 1 unit toward -Y. Other styles
            ' draw straight zigzags with peaks pushed 2 units toward +Y.
            Select Case udtStyle.PanelStyle
                Case Is = 2
                    P0Center.Y = P0Center.Y - dOType
                    P1Center.Y = P1Center.Y - dOType
                    P2Center.Y = P2Center.Y - dOType
                    ' Each point past a pleat moves 2 x PleatWidth toward -X per pleat passed: P1
                    ' and P1Center move by one pleat, P2Center and FYokeMid by two. With
                    ' PleatWidth 1.5, the side end moves 6 units.
                    P1.X = P1.X - (dSkirtWidth * 2)
                    P1Center.X = P1Center.X - (dSkirtWidth * 2)
                    P2Center.X = P2Center.X - (dSkirtWidth * 4)
                    FYokeMid.X = FYokeMid.X - (dSkirtWidth * 4)
                    AddArcBP(FYokeSide, P0Center, P0)
                    dpP0.X = P0.X - (dSkirtWidth * 2)
                    dpP0.Y = P0.Y
                    ' A straight segment bridges each pleat opening on the yoke edge: P0 to dpP0
                    ' for the first, and P1 to the next dpP0 for the second.
                    AddLineBP(P0, dpP0)
                    AddArcBP(dpP0, P1Center, P1)
                    dpP0.X = P1.X - (dSkirtWidth * 2)
                    dpP0.Y = P1.Y
                    AddLineBP(P1, dpP0)
                    AddArcBP(dpP0, P2Center, FYokeMid)

                Case Else
                    P0Center.Y = P0Center.Y + dOType
                    P1Center.Y = P1Center.Y + dOType
                    P2Center.Y = P2Center.Y + dOType
                    P1.X = P1.X - (dSkirtWidth * 2)
                    P1Center.X = P1Center.X - (dSkirtWidth * 2)
                    P2Center.X = P2Center.X - (dSkirtWidth * 4)
                    FYokeMid.X = FYokeMid.X - (dSkirtWidth * 4)
                    AddLineBP(FYokeSide, P0Center)
                    AddLineBP(P0Center, P0)
                    dpP0.X = P0.X - (dSkirtWidth * 2)
                    dpP0.Y = P0.Y
                    AddLineBP(P0, dpP0)
                    AddLineBP(dpP0, P1Center)
                    AddLineBP(P1Center, P1)
                    dpP0.X = P1.X - (dSkirtWidth * 2)
                    dpP0.Y = P1.Y
                    AddLineBP(P1, dpP0)
                    AddLineBP(dpP0, P2Center)
                    AddLineBP(P2Center, FYokeMid)
            End Select
            ' Each pleat gets a vertical line from both sides of its opening down to hem level. A
            ' centre line then rises from the midpoint of the two hem ends up to yoke level.
            ' P0Center and P1Center are overwritten here, after the yoke edge has been drawn.
            P0R.X = P0.X
            P0R.Y = CfHem.Y
            DrawMarkings(P0, P0R)
            dpP0.X = P0.X - (dSkirtWidth * 2)
            dpP0.Y = P0.Y
            P0L.X = dpP0.X
            P0L.Y = CfHem.Y
            DrawMarkings(P0L, dpP0)
            LocateMid(P0R, P0L, P0Center)
            dpP0.X = P0Center.X
            dpP0.Y = P0.Y
            DrawPleatCenter(P0Center, dpP0)

            P1R.X = P1.X
            P1R.Y = CfHem.Y
            DrawMarkings(P1, P1R)
            dpP0.X = P1.X - (dSkirtWidth * 2)
            dpP0.Y = P1.Y
            P1L.X = dpP0.X
            P1L.Y = CfHem.Y
            DrawMarkings(P1L, dpP0)
            LocateMid(P1R, P1L, P1Center)

            dpP0.X = P1Center.X
            dpP0.Y = P1.Y
            DrawPleatCenter(P1Center, dpP0)

            ' The side seam drops vertically from the shifted yoke end to hem level, and the hem
            ' is drawn straight across. gdFHemline is that straight length plus gdFHemlineExt; for
            ' example, 20 + 1.5 gives 21.5.
            FSideHem.X = FYokeMid.X
            FSideHem.Y = CfHem.Y
            AddLineBP(FYokeMid, FSideHem)

            ' Oct26/12 - handle drape hem
            DrawHemline(FSideHem, CfHem)

            ' Sep13/20 - add hem allowance
            gdFHemline = LINELENGTH(FSideHem, CfHem) + gdFHemlineExt

            ' The hem allowance and the protected seam layer are both added only when SeamAll > 0.
            If udtSetting.SeamAll > 0 Then DrawStraightFrontHemline(FSideHem)

            ' Apr23/20 - add protected layer
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)


            ' Apr22/20
            dpP0.X = -6
            ' The label goes at X = -6, 2 units below the yoke line. gsPieceName is assigned just
            ' before DrawText for layer 108.
            dpP0.Y = FYokeSide.Y - 2
            gsPieceName = "Skirt Front"
            DrawText(dpP0, 108)
            ' Layer 108 is separated with the offset (0, -8).
            dpP0.X = 0
            dpP0.Y = -8
            SeparatePieces(108, dpP0)

            ' The yoke pieces are drafted last. The yoke routine fetches the waist, hip and hem
            ' points again and overwrites several module fields, including CfHem.Y.
            SheathDecoDoubleYokeFront(dYokeWidth)

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back pleated skirt under the double yoke, on layer 112. Centre back is at X = -gdBodyWidth,
    ''' the extension runs PleatWidth toward -X, and the pleat openings shift later points toward
    ''' +X. Apart from those directions, the steps match the front.
    ''' </summary>
    Friend Sub SheathDecoDoubleYokeSkirtBack()
        ' May28/20
        Dim BYokeSide As Point2d,
            dSkirtWidth As Double = udtSetting.PleatWidth,
            dYokeWidth As Double,
            dDivisor As Double,
            dOType As Double,
            dPType As Double
        Dim BYokeOrigin As Point2d, BYokeMid As Point2d

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        GetDropBackWaistHip(BSideWaist, BSideHip)
        CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)

        GetExtensions(FExtension, BExtension)
        dYokeWidth = udtSetting.LYokeDepth

        ' Apr22/20
        BYokeOrigin.X = -gdBodyWidth
        BYokeOrigin.Y = 0

        BYokeSide.X = BYokeOrigin.X
        BYokeSide.Y = BSideHip.Y - dYokeWidth / 2

        BYokeMid.X = BSideHip.X
        BYokeMid.Y = BYokeSide.Y

        gdBYokeLength = LINELENGTH(BYokeSide, BYokeMid)

        dDivisor = gdBYokeLength * 0.33

        ' Only PanelStyle 2 gives 1. Style 1 and every other style give 2.
        Select Case udtStyle.PanelStyle
            Case Is = 1
                dOType = 2
            Case Is = 2
                dOType = 1
            Case Else
                dOType = 2
        End Select

        Locate(BYokeSide, BYokeMid, dDivisor, P0)
        Locate(BYokeSide, BYokeMid, dDivisor * 2, P1)


        Locate(BYokeSide, BYokeMid, dDivisor / 2, P0Center)
        Locate(BYokeSide, BYokeMid, dDivisor * 2 - dDivisor / 2, P1Center)
        Locate(BYokeSide, BYokeMid, dDivisor * 2 + dDivisor / 2, P2Center)
        ' The centre-back line is drawn with DrawMarkings from the yoke line to CbHem.
        DrawMarkings(BYokeSide, CbHem)
        dpP0.X = BYokeSide.X - dSkirtWidth
        dpP0.Y = BYokeSide.Y
        AddLineBP(BYokeSide, dpP0)
        dpP1.X = BYokeSide.X - dSkirtWidth
        dpP1.Y = CbHem.Y
        DrawHemline(CbHem, dpP1)
        DrawMarkings(dpP0, dpP1)

        ' Sep13/20 - add CF seam allowances

        If udtSetting.SeamAll > 0 Then
            DrawVerticalCenterSeams(dpP0, udtSetting.SeamAll, True, 1)
            DrawVerticalCenterSeams(dpP1, udtSetting.HemWidth, False, 1)
            dpP0.X = BYokeSide.X
            dpP0.Y = CbHem.Y - udtSetting.HemWidth
            dpP1.X = BYokeSide.X - dSkirtWidth
            dpP1.Y = CbHem.Y - udtSetting.HemWidth
            DrawHemline(dpP0, dpP1)
        End If

        Select Case udtStyle.PanelStyle
            Case Is = 2
                P0Center.Y = P0Center.Y - dOType
                P1Center.Y = P1Center.Y - dOType
                P2Center.Y = P2Center.Y - dOType
                ' Points beyond each pleat move 2 x PleatWidth toward +X per pleat passed,
                ' mirroring the front.
                P1.X = P1.X + (dSkirtWidth * 2)
                P1Center.X = P1Center.X + (dSkirtWidth * 2)
                P2Center.X = P2Center.X + (dSkirtWidth * 4)
                BYokeMid.X = BYokeMid.X + (dSkirtWidth * 4)
                AddArcBP(BYokeSide, P0Center, P0)
                dpP0.X = P0.X + (dSkirtWidth * 2)
                dpP0.Y = P0.Y
                AddLineBP(P0, dpP0)
                AddArcBP(dpP0, P1Center, P1)
                dpP0.X = P1.X + (dSkirtWidth * 2)
                dpP0.Y = P1.Y
                AddLineBP(P1, dpP0)
                AddArcBP(dpP0, P2Center, BYokeMid)
            Case Else
                P0Center.Y = P0Center.Y + dOType
                P1Center.Y = P1Center.Y + dOType
                P2Center.Y = P2Center.Y + dOType
                P1.X = P1.X + (dSkirtWidth * 2)
                P1Center.X = P1Center.X + (dSkirtWidth * 2)
                P2Center.X = P2Center.X + (dSkirtWidth * 4)
                BYokeMid.X = BYokeMid.X + (dSkirtWidth * 4)
                AddLineBP(BYokeSide, P0Center)
                AddLineBP(P0Center, P0)
                dpP0.X = P0.X + (dSkirtWidth * 2)
                dpP0.Y = P0.Y
                AddLineBP(P0, dpP0)
                AddLineBP(dpP0, P1Center)
                AddLineBP(P1Center, P1)
                dpP0.X = P1.X + (dSkirtWidth * 2)
                dpP0.Y = P1.Y
                AddLineBP(P1, dpP0)
                AddLineBP(dpP0, P2Center)
                AddLineBP(P2Center, BYokeMid)
        End Select

        ' Apr23/20 - add pleats
        P0R.X = P0.X
        ' Pleat markings mirror the front. Each centre line rises from the midpoint of the
        ' opening's two hem ends.
        P0R.Y = CbHem.Y
        DrawMarkings(P0, P0R)
        dpP0.X = P0.X + (dSkirtWidth * 2)
        dpP0.Y = P0.Y
        P0L.X = dpP0.X
        P0L.Y = CbHem.Y
        DrawMarkings(P0L, dpP0)
        LocateMid(P0R, P0L, P0Center)
        dpP0.X = P0Center.X
        dpP0.Y = P0.Y
        DrawPleatCenter(P0Center, dpP0)
        P1R.X = P1.X
        P1R.Y = CbHem.Y
        DrawMarkings(P1, P1R)
        dpP0.X = P1.X + (dSkirtWidth * 2)
        dpP0.Y = P1.Y
        P1L.X = dpP0.X
        P1L.Y = CbHem.Y
        DrawMarkings(P1L, dpP0)
        LocateMid(P1R, P1L, P1Center)
        dpP0.X = P1Center.X
        dpP0.Y = P1.Y
        DrawPleatCenter(P1Center, dpP0)

        ' The side drops vertically from the shifted yoke end. gdBHemline becomes this straight
        ' hem length plus gdBHemlineExt.
        BSideHem.X = BYokeMid.X
        BSideHem.Y = CbHem.Y
        AddLineBP(BYokeMid, BSideHem)

        ' Oct23/12 - draw hemline
        DrawHemline(BSideHem, CbHem)

        ' Sep13/20 - draw hem allowance
        gdBHemline = LINELENGTH(BSideHem, CbHem) + gdBHemlineExt

        ' The hem allowance and protected layer 112 are added together, and only when SeamAll > 0.
        If udtSetting.SeamAll > 0 Then
            DrawStraightBackHemline(BSideHem)
            ' Apr23/20 - add a protected layer
            AddSeams(112, colLBack, True)
        End If

        'Apr22/20
        dpP0.X = -(gdBodyWidth - 2)
        ' The label goes 2 units in from centre back and 2 units below the yoke line.
        dpP0.Y = BYokeSide.Y - 2
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)
        ' Apr22/20
        Select Case udtStyle.ArmholeType
            ' ArmholeType 7 separates the piece by gdBackXOffset. Any other type uses an offset
            ' that grows with pleat width: PleatWidth 1.5 gives -(18 + 6) = -24.
            Case Is = 7 ' fitted
                dpP0.X = gdBackXOffset
            Case Else
                dpP0.X = -(18 + (udtSetting.PleatWidth * 4))
        End Select

        dpP0.Y = -8
        SeparatePieces(112, dpP0)

        ' Drafts the back yoke pieces after gdBYokeLength is set. The yoke routine takes its depth
        ' from udtSetting.LYokeDepth.
        SheathDecoDoubleYokeBack(dPType)

    End Sub
    ''' <summary>
    ''' Front double yoke, built as two pieces. The upper yoke runs from the origin down the centre
    ''' front to the hip line, with a hip edge chosen by WaistFit and a lower edge scalloped or
    ''' zigzagged from centre front to the side hip. The band repeats that edge as its top and adds
    ''' a matching edge on the lower yoke line. The points are spaced by gdFYokeLength with no pleat
    ''' shifts.
    ''' </summary>
    Private Sub SheathDecoDoubleYokeFront(dYokeWidth As Double)
        ' Oct9/09
        Dim YokeHemCF As Point2d,
            YokeSide As Point2d,
            SkirtSide As Point2d,
            SkirtHemCF As Point2d,
            dDivisor As Double,
            dOType As Double
        Dim YokeOrigin As Point2d

        GetLayer(iLayerNum, colLayerColor, 1)

        GetDropFrontWaistHip(FSideWaist, FSideHip)
        CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)

        GetExtensions(FExtension, BExtension)

        dYokeWidth = udtSetting.LYokeDepth

        YokeOrigin.X = 0
        YokeOrigin.Y = 0

        YokeSide.X = 0
        YokeSide.Y = FSideHip.Y - dYokeWidth / 2

        YokeHemCF.X = 0
        YokeHemCF.Y = FSideHip.Y

        FMidHip.X = FSideHip.X
        ' FMidHip, 0.25 toward +Y of the side hip, is the middle point of the contoured hip arc.
        FMidHip.Y = FSideHip.Y + 0.25
        ' SkirtSide is the side end of the hip-line edge. SkirtHemCF is the side end of the lower
        ' yoke-line edge; both share the side hip X.
        SkirtSide.X = FSideHip.X
        SkirtSide.Y = YokeHemCF.Y

        SkirtHemCF.X = FSideHip.X
        SkirtHemCF.Y = YokeSide.Y

        ' Only the Y of CfHem is moved, to the lower yoke line. The module field keeps this value
        ' after the routine returns.
        CfHem.Y = YokeSide.Y

        GetLayer(iLayerNum, colLayerColor, 1)

        DrawCF(YokeOrigin, YokeHemCF)
        ' The centre-front seam allowance on the upper yoke is drawn only when a seam allowance is
        ' set.
        If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(YokeHemCF, udtSetting.SeamAll, False, 1.5)

        ' Choose yoke hip shape
        Select Case udtStyle.WaistFit
            Case Is = 2  ' straight hip
                AddLineBP(gdpFSideWaist, FSideHip)
            Case Else ' contoured waist/tailor fit
                AddArcBP(gdpFSideWaist, FMidHip, FSideHip)
        End Select

        RectangleMarking(FSideHip)

        ' Same spacing as the skirt's yoke edge: with gdFYokeLength = 9, the joins fall at 2.97
        ' and 5.94 along the hip line, and the last span ends at SkirtSide.
        dDivisor = gdFYokeLength * 0.33
        Select Case udtStyle.PanelStyle
            Case Is = 2
                dOType = 1
            Case Else
                dOType = 2
        End Select

        Locate(YokeHemCF, SkirtSide, dDivisor, P0)
        Locate(YokeHemCF, SkirtSide, dDivisor * 2, P1)

        Locate(YokeHemCF, SkirtSide, dDivisor / 2, P0Center)
        Locate(YokeHemCF, SkirtSide, dDivisor * 2 - dDivisor / 2, P1Center)
        Locate(YokeHemCF, SkirtSide, dDivisor * 2 + dDivisor / 2, P2Center)

        Select Case udtStyle.PanelStyle
            Case Is = 2
                ' The offsets match the skirt edge (1 toward -Y for arcs, 2 toward +Y for
                ' zigzags), so the yoke edge has the same peaks as the skirt edge between its
                ' pleats.
                P0Center.Y = P0Center.Y - dOType
                P1Center.Y = P1Center.Y - dOType
                P2Center.Y = P2Center.Y - dOType
                AddArcBP(YokeHemCF, P0Center, P0)
                AddArcBP(P0, P1Center, P1)
                AddArcBP(P1, P2Center, SkirtSide)
            Case Else
                P0Center.Y = P0Center.Y + dOType
                P1Center.Y = P1Center.Y + dOType
                P2Center.Y = P2Center.Y + dOType
                AddLineBP(YokeHemCF, P0Center)
                AddLineBP(P0Center, P0)
                AddLineBP(P0, P1Center)
                AddLineBP(P1Center, P1)
                AddLineBP(P1, P2Center)
                AddLineBP(P2Center, SkirtSide)
        End Select
        ' Layer 9 takes the band between the hip line and the lower yoke line.
        GetLayer(iLayerNum, colLayerColor, 9)

        DrawCF(YokeHemCF, YokeSide)

        ' Sep03/20 - draw the seam allowance
        If udtSetting.SeamAll > 0 Then
            DrawVerticalCenterSeams(YokeHemCF, udtSetting.SeamAll, True, 1.5)
            DrawVerticalCenterSeams(YokeSide, udtSetting.SeamAll, False, 1.5)
        End If

        AddLineBP(FSideHip, SkirtHemCF)
        RectangleMarking(FSideHip)

        ' The band's top edge reuses the points already offset above. No second offset is applied,
        ' so it matches the upper yoke's lower edge exactly.
        Select Case udtStyle.PanelStyle
            Case Is = 2
                AddArcBP(YokeHemCF, P0Center, P0)
                AddArcBP(P0, P1Center, P1)
                AddArcBP(P1, P2Center, SkirtSide)
            Case Else
                AddLineBP(YokeHemCF, P0Center)
                AddLineBP(P0Center, P0)
                AddLineBP(P0, P1Center)
                AddLineBP(P1Center, P1)
                AddLineBP(P1, P2Center)
                AddLineBP(P2Center, SkirtSide)
        End Select

        ' The bottom edge's points are placed again along the lower yoke line and offset the same
        ' way, which gives an edge parallel to the top one at half the yoke depth.
        Locate(YokeSide, SkirtHemCF, dDivisor, P0)
        Locate(YokeSide, SkirtHemCF, dDivisor * 2, P1)

        Locate(YokeSide, SkirtHemCF, dDivisor / 2, P0Center)
        Locate(YokeSide, SkirtHemCF, dDivisor * 2 - dDivisor / 2, P1Center)
        Locate(YokeSide, SkirtHemCF, dDivisor * 2 + dDivisor / 2, P2Center)

        Select Case udtStyle.PanelStyle
            Case Is = 2
                P0Center.Y = P0Center.Y - dOType
                P1Center.Y = P1Center.Y - dOType
                P2Center.Y = P2Center.Y - dOType
                AddArcBP(YokeSide, P0Center, P0)
                AddArcBP(P0, P1Center, P1)
                AddArcBP(P1, P2Center, SkirtHemCF)
            Case Else
                P0Center.Y = P0Center.Y + dOType
                P1Center.Y = P1Center.Y + dOType
                P2Center.Y = P2Center.Y + dOType
                AddLineBP(YokeSide, P0Center)
                AddLineBP(P0Center, P0)
                AddLineBP(P0, P1Center)
                AddLineBP(P1Center, P1)
                AddLineBP(P1, P2Center)
                AddLineBP(P2Center, SkirtHemCF)
        End Select

        ' Sep13/20 - add center seam allowances
        If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)
        ' Both yoke seam layers, 131 and 133, get protected seams only when SeamAll > 0.
        If udtSetting.SeamAll > 0 Then AddSeams(133, colYSFront, True)

        ' The label goes 3 units toward -X of centre front, 0.25 below the hip line.
        dpP0.X = -3
        dpP0.Y = YokeHemCF.Y - 0.25
        gsPieceName = "Yoke Front"
        DrawText(dpP0, 131)

        ' Layer 131 is separated with the offset (0, -4).
        dpP0.X = 0
        dpP0.Y = -4
        SeparatePieces(131, dpP0)

    End Sub
    ''' <summary>
    ''' Back double yoke: the front construction placed at centre back, X = -gdBodyWidth. The upper
    ''' yoke's centre edge comes from DrawAlternateBackClosure. The lower edges are spaced by
    ''' gdBYokeLength.
    ''' </summary>
    Private Sub SheathDecoDoubleYokeBack(dYokeWidth As Double)
        Dim YokeHemCB As Point2d,
            YokeSide As Point2d,
            SkirtSide As Point2d,
            SkirtHemCb As Point2d,
            dDivisor As Double,
            dOType As Double
        Dim YokeOrigin As Point2d

        GetLayer(iLayerNum, colLayerColor, 2)

        GetDropBackWaistHip(BSideWaist, BSideHip)
        CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)

        dYokeWidth = udtSetting.LYokeDepth

        YokeOrigin.X = -gdBodyWidth
        YokeOrigin.Y = 0

        YokeSide.X = YokeOrigin.X
        YokeSide.Y = BSideHip.Y - dYokeWidth / 2

        YokeHemCB.X = YokeOrigin.X
        YokeHemCB.Y = BSideHip.Y

        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25

        SkirtSide.X = BSideHip.X
        SkirtSide.Y = YokeHemCB.Y

        SkirtHemCb.X = BSideHip.X
        SkirtHemCb.Y = YokeSide.Y
        CbHem.Y = YokeSide.Y

        GetLayer(iLayerNum, colLayerColor, 2)

        DrawAlternateBackClosure(YokeOrigin, YokeHemCB, udtSetting.SeamAll, False, False)
        ' The centre-back seam on the upper yoke is drawn only when there is a seam allowance and
        ' BClosure is 0.
        If udtSetting.SeamAll > 0 And udtStyle.BClosure = 0 Then _
            DrawVerticalCenterSeams(YokeHemCB, udtSetting.SeamAll, False, 1)

        ' Choose yoke hip shape
        Select Case udtStyle.WaistFit
            Case Is = 2  ' straight hip
                AddLineBP(gdpBSideWaist, BSideHip)
            Case Else ' contoured waist/tailor fit
                ' Same hip choice as the front: WaistFit 2 draws a straight line, and any other
                ' value draws an arc through BMidHip.
                AddArcBP(gdpBSideWaist, BMidHip, BSideHip)
        End Select

        RectangleMarking(BSideHip)

        ' The back spaces its points from gdBYokeLength, which is the back yoke length.
        dDivisor = gdBYokeLength * 0.33
        Select Case udtStyle.PanelStyle
            Case Is = 2
                dOType = 1
            Case Else
                dOType = 2
        End Select

        Locate(YokeHemCB, SkirtSide, dDivisor, P0)
        Locate(YokeHemCB, SkirtSide, dDivisor * 2, P1)

        Locate(YokeHemCB, SkirtSide, dDivisor / 2, P0Center)
        Locate(YokeHemCB, SkirtSide, dDivisor * 2 - dDivisor / 2, P1Center)
        Locate(YokeHemCB, SkirtSide, dDivisor * 2 + dDivisor / 2, P2Center)

        Select Case udtStyle.PanelStyle
            Case Is = 2
                P0Center.Y = P0Center.Y - dOType
                P1Center.Y = P1Center.Y - dOType
                P2Center.Y = P2Center.Y - dOType
                AddArcBP(YokeHemCB, P0Center, P0)
                AddArcBP(P0, P1Center, P1)
                ' This edge ends at BSideHip, which has the same coordinates as SkirtSide.
                AddArcBP(P1, P2Center, BSideHip)
            Case Else
                P0Center.Y = P0Center.Y + dOType
                P1Center.Y = P1Center.Y + dOType
                P2Center.Y = P2Center.Y + dOType
                AddLineBP(YokeHemCB, P0Center)
                AddLineBP(P0Center, P0)
                AddLineBP(P0, P1Center)
                AddLineBP(P1Center, P1)
                AddLineBP(P1, P2Center)
                AddLineBP(P2Center, BSideHip)
        End Select
        ' Layer 10 takes the back band between the hip line and the lower yoke line.
        GetLayer(iLayerNum, colLayerColor, 10)

        DrawCB(YokeHemCB, YokeSide)
        AddLineBP(BSideHip, SkirtHemCb)
        RectangleMarking(BSideHip)
        If udtSetting.SeamAll > 0 Then
            DrawVerticalCenterSeams(YokeHemCB, udtSetting.SeamAll, True, 1)
            DrawVerticalCenterSeams(YokeSide, udtSetting.SeamAll, False, 1)
        End If

        ' The band's top edge reuses the points already offset, so it matches the upper yoke's
        ' lower edge.
        Select Case udtStyle.PanelStyle
            Case Is = 2
                AddArcBP(YokeHemCB, P0Center, P0)
                AddArcBP(P0, P1Center, P1)
                AddArcBP(P1, P2Center, SkirtSide)
            Case Else
                AddLineBP(YokeHemCB, P0Center)
                AddLineBP(P0Center, P0)
                AddLineBP(P0, P1Center)
                AddLineBP(P1Center, P1)
                AddLineBP(P1, P2Center)
                AddLineBP(P2Center, SkirtSide)
        End Select

        ' The bottom edge is placed again along the lower yoke line, parallel to the top edge.
        Locate(YokeSide, SkirtHemCb, dDivisor, P0)
        Locate(YokeSide, SkirtHemCb, dDivisor * 2, P1)

        Locate(YokeSide, SkirtHemCb, dDivisor / 2, P0Center)
        Locate(YokeSide, SkirtHemCb, dDivisor * 2 - dDivisor / 2, P1Center)
        Locate(YokeSide, SkirtHemCb, dDivisor * 2 + dDivisor / 2, P2Center)

        Select Case udtStyle.PanelStyle
            Case Is = 2
                P0Center.Y = P0Center.Y - dOType
                P1Center.Y = P1Center.Y - dOType
                P2Center.Y = P2Center.Y - dOType
                AddArcBP(YokeSide, P0Center, P0)
                AddArcBP(P0, P1Center, P1)
                AddArcBP(P1, P2Center, SkirtHemCb)
            Case Else
                P0Center.Y = P0Center.Y + dOType
                P1Center.Y = P1Center.Y + dOType
                P2Center.Y = P2Center.Y + dOType
                AddLineBP(YokeSide, P0Center)
                AddLineBP(P0Center, P0)
                AddLineBP(P0, P1Center)
                AddLineBP(P1Center, P1)
                AddLineBP(P1, P2Center)
                AddLineBP(P2Center, SkirtHemCb)
        End Select

        ' Sep13/20 - add center seam allowances
        If udtSetting.SeamAll > 0 Then AddSeams(132, colYBack, True)
        ' Seam layers 132 and 134 get protected seams only when SeamAll > 0.
        If udtSetting.SeamAll > 0 Then AddSeams(134, colYSBack, True)

        ' The label goes 2 units in from centre back, 0.25 below the hip line.
        dpP0.X = YokeOrigin.X + 2
        dpP0.Y = YokeHemCB.Y - 0.25
        gsPieceName = "Yoke Back"
        DrawText(dpP0, 132)

        ' The back yoke is separated horizontally by gdBackXOffset and vertically by -4.
        dpP0.X = gdBackXOffset
        dpP0.Y = -4
        SeparatePieces(132, dpP0)

    End Sub

End Module
