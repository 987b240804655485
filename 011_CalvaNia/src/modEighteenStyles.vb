''' <summary>
''' Drafts the flat pattern pieces for the Early and Late gown routines and their lining pieces into
''' the active CAD document, one layer and colour per piece. Each routine reads body measurements
''' from udtMeas and options from udtSetting through the Get helpers, lays out key points with the
''' centre front at X = 0 and the body running toward negative X, then emits lines, arcs, markings,
''' a label and optional seams. Positions and lengths pass between routines through the module
''' fields and globals such as gdFShLth, gdFSideseamLength, WaistLeftDart and FSideWaist. The back
''' and lining routines depend on these values, so each front routine must run before its matching
''' back.
''' </summary>
Module modEighteenStyles
    ''' <summary>
    ''' Working points and measures shared by every routine in the module. They persist between
    ''' calls, so a later routine sees whatever an earlier one left. EighteenLateGownBack reads
    ''' FSideWaist and WaistLeftDart from EighteenLateGownFront, and the back routines pass BustAdj
    ''' on without setting it.
    ''' </summary>
    Private SideFUDartPoint As Point2d, SideFUDartPoint1 As Point2d, SideBUDartPoint As Point2d
    Private SideWaistRightDart As Point2d, SideWaistLeftDart As Point2d
    Private BArmscyeTop As Point2d
    Private MidBStyleline As Point2d, MidFStyleline As Point2d
    Private MidSideBottom As Point2d, MidSideTop As Point2d
    Private CfHem As Point2d, CbHem As Point2d
    Private CfWaistPt As Point2d, CfNeckPt As Point2d
    Private BWaistDartPt As Point2d, BLDartPoint As Point2d, BYokePt As Point2d
    Private BArmDepth As Point2d, BNeckPt As Point2d
    Private FSideHem As Point2d
    Private BSideHem As Point2d, FSideHip As Point2d, BSideHip As Point2d
    Private BUDartPoint As Point2d
    Private DartPt As Point2d, FArmDepth As Point2d, ArmscyeTop As Point2d, ArmscyeBottom As Point2d
    Private ShoulderLeft As Point2d, ShoulderRight As Point2d
    Private NeckPt As Point2d, ShoulderPt As Point2d
    Private LArmMid As Point2d, UarmMid As Point2d
    Private SideDartCenter As Point2d, SideDartPt As Point2d, WaistDartPt As Point2d
    Private SideTop As Point2d, SideBottom As Point2d
    Private WaistLeftDart As Point2d, WaistRightDart As Point2d
    Private CbWaistPt As Point2d
    Private SideAtArm As Point2d
    Private BChest As Double, BSideWaist As Point2d
    Private dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d
    Private FChest As Double, Depth As Double, FWaist As Double, FSideWaist As Point2d, FUDartPoint As Point2d
    Private LegLength As Double
    Private Int1 As Point2d, Int2 As Point2d
    Private CbNeckPt As Point2d
    Private P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d, P4 As Point2d, P5 As Point2d, P6 As Point2d, P7 As Point2d
    Private FrontFinLength As Double, BackFinLength As Double
    Private FHip As Double, BHip As Double
    Private dAngle As Double
    Private MidChest As Point2d
    Private BustAdj As Double
    Private BWaist As Double
    Private HemAllowance As Double, ShldNeck As Point2d, BShldArm As Point2d
    Private MidShlth As Point2d
    Private FLDartPoint As Point2d

    ''' <summary>
    ''' Builds the outer front on layer 100. The shoulder carries two pleat notches, the whole side
    ''' is widened by the pleat allowance, and the centre-front line is swung toward the side before
    ''' a flared skirt is drawn down to the hem. It stores gdFShLth, gdFSideseamLength and
    ''' gdpFSideWaist.X for the back and lining routines. Any exception is reported through
    ''' GeneralError with this routine's name.
    ''' </summary>
    Friend Sub EighteenEarlyGownFront()
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' The Get helpers are handed the module fields. Everything below uses the values they
            ' leave in FrontFinLength, FChest, FHip, FWaist and BustAdj.
            GetDressWaistLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)

            ' The underarm sits half the back measurement up from the waist, less the arm drop.
            ' For example, Cb 16 and Armdrop 1 give Depth 8 and FArmDepth.Y 7.
            Depth = udtMeas.Cb / 2

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop

            ' The outer front's own origin is the centre-front waist. Negative Y lies below the
            ' waist, so the hem sits FinLength under it.
            CfWaistPt.X = 0
            CfWaistPt.Y = 0

            CfHem.X = 0
            CfHem.Y = -udtSetting.FinLength

            FSideWaist.X = -FWaist
            FSideWaist.Y = FrontFinLength

            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            ' One unit is added to the measured shoulder length. The back routines and lining
            ' fronts later place their shoulder or neck points with this stored value.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt) + 1

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            AddLineBP(NeckPt, CfWaistPt)

            ' Each armhole and side point moves toward the side by two pleat widths plus 1. With
            ' PleatWidth 1.5 that is 4. NeckPt is not moved, so the extra width lands on the
            ' shoulder line where the pleats are folded. CalcFrontArmhole has already run, so its
            ' points are shifted afterwards by the same amount.
            ShoulderPt.X = ShoulderPt.X - (udtSetting.PleatWidth * 2 + 1)
            UarmMid.X = UarmMid.X - (udtSetting.PleatWidth * 2 + 1)
            ArmscyeTop.X = ArmscyeTop.X - (udtSetting.PleatWidth * 2 + 1)
            LArmMid.X = LArmMid.X - (udtSetting.PleatWidth * 2 + 1)
            FArmDepth.X = FArmDepth.X - (udtSetting.PleatWidth * 2 + 1)
            FSideWaist.X = FSideWaist.X - (udtSetting.PleatWidth * 2 + 1)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeTop, LArmMid)

            'pleats
            Locate(NeckPt, ShoulderPt, 1, P0)
            ' P0/P1 lie 1 and 1 + PleatWidth from the neck end of the shoulder, and P3/P4 are
            ' mirrored from the shoulder end. P2 and P5 are their midpoints raised 1/4. The lines
            ' NeckPt-P0-P2-P1-P4-P5-P3-ShoulderPt therefore form a shoulder with two raised V
            ' notches. LegLength keeps the P1-P4 span for the markings and the centre-front swing.
            Locate(NeckPt, ShoulderPt, 1 + udtSetting.PleatWidth, P1)
            LocateMid(P0, P1, P2)
            P2.Y = P2.Y + 1 / 4
            Locate(ShoulderPt, NeckPt, 1, P3)
            Locate(ShoulderPt, NeckPt, 1 + udtSetting.PleatWidth, P4)
            LocateMid(P3, P4, P5)
            P5.Y = P5.Y + 1 / 4
            AddLineBP(NeckPt, P0)
            AddLineBP(P0, P2)
            AddLineBP(P1, P2)
            AddLineBP(P1, P4)
            LegLength = LINELENGTH(P1, P4)
            AddLineBP(P4, P5)
            AddLineBP(P5, P3)
            AddLineBP(P3, ShoulderPt)
            ' Each pleat edge gets a marking toward a point 2 to the left of the CF, spaced by the
            ' pleat width and the middle span. With PleatWidth 1.5 and LegLength 3, the X targets
            ' are -2, -3.5, -6.5 and -8.
            dpP0.X = -2
            dpP0.Y = 0
            DrawMarkings(P0, dpP0)
            dpP0.X = -(2 + udtSetting.PleatWidth)
            dpP0.Y = 0
            DrawMarkings(P1, dpP0)
            dpP0.X = -(2 + udtSetting.PleatWidth + LegLength)
            dpP0.Y = 0
            DrawMarkings(P4, dpP0)
            dpP0.X = -(2 + udtSetting.PleatWidth * 2 + LegLength)
            dpP0.Y = 0
            DrawMarkings(P3, dpP0)

            ' Only the X of gdpFSideWaist is refreshed. Its Y keeps whatever value it held before.
            gdpFSideWaist.X = FSideWaist.X
            AddLineBP(FArmDepth, FSideWaist)
            ' The back routines read this length to pull BArmDepth along the back side seam, which
            ' keeps both side seams equal.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' INCHtoRAD is given the CF line and twice the pleat width. LinePt then recomputes
            ' CfHem from that angle and LegLength, so the CF edge leaves the waist at an angle
            ' instead of dropping straight.
            dAngle = INCHtoRAD(CfWaistPt, CfHem, udtSetting.PleatWidth * 2)
            LinePt(CfWaistPt, CfHem, LegLength, dAngle, CfHem)

            AddLineBP(CfWaistPt, CfHem)

            ' The side hem sits a full hip circumference out from the CF. The side seam steps 8
            ' further out at waist level and then runs to the hem, which gives the skirt its
            ' flare.
            FSideHem.X = -udtMeas.HipCir
            FSideHem.Y = -udtSetting.FinLength
            dpP0.X = FSideWaist.X - 8
            dpP0.Y = FSideWaist.Y
            AddLineBP(FSideWaist, dpP0)
            AddLineBP(dpP0, FSideHem)

            ' The hem arc passes through the point straight below the CF waist at hem depth and
            ' joins the swung CfHem to the side hem.
            dpP1.X = 0
            dpP1.Y = -udtSetting.FinLength
            AddArcBP(CfHem, dpP1, FSideHem)

            ' Seam allowances are added for layer 100 only when SeamAll is positive. With zero or
            ' less, the piece stays net.
            If udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If

            dpP0.X = -4
            dpP0.Y = -2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            Exit Sub

        Catch ex As Exception
            ' The routine name from reflection lets GeneralError say which drafting step failed.
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the back as two layers. Layer 104 is the upper back down to yoke depth. Layer 132 is
    ''' the skirt, which is widened 8 past the centre back, marked with fold lines and given a
    ''' train. There is no Try block, so exceptions go to the caller. It uses gdFShLth and
    ''' gdFSideseamLength from a front routine.
    ''' </summary>
    Friend Sub EighteenEarlyGownBack()

        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        CalcNeckline()

        CalcNeckShoulderPoints(BustAdj)

        HemAllowance = udtSetting.SeamAll

        ' Here the back's depth comes from Cf, not Cb. For example, Cf 15 gives 10.
        Depth = udtMeas.Cf / 3 * 2

        ' Back points are measured from X = -gdBodyWidth, the centre back. With gdBodyWidth 20 and
        ' BChest 9, the underarm lies at X = -11.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        ' Only X is set here. BSideWaist.Y keeps its earlier value.
        BSideWaist.X = -(gdBodyWidth - BWaist)

        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = 0

        CbHem.X = -gdBodyWidth
        ' The CB hem drops an extra TrainLength below the front hem depth.
        CbHem.Y = -(udtSetting.FinLength + udtSetting.TrainLength)

        ' BArmDepth is replaced by the point Locate gives from the side waist toward it at the
        ' front side seam length. This ties the back side seam to the front.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        DrawNecklineBack(BackFinLength, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        ' The neck and shoulder points are copied from the globals after DrawNecklineBack, and the
        ' shoulder is then re-placed at the front's gdFShLth.
        Dim tmpPoint As Point2d
        tmpPoint.X = gdpBNeckPt.X
        tmpPoint.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        Locate(tmpPoint, ShoulderPt, gdFShLth, ShoulderPt)

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        ' The yoke seam runs level from the CB at the height of ArmscyeTop. The upper armhole arc
        ' closes the yoke.
        BYokePt.X = CbNeckPt.X
        BYokePt.Y = ArmscyeTop.Y

        AddLineBP(tmpPoint, ShoulderPt)

        AddLineBP(CbNeckPt, BYokePt)

        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)

        ' The upper armhole arc length is kept in gdBArmTop. It is added to the lower arc later to
        ' give gdBArmLength.
        gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)

        AddLineBP(BYokePt, ArmscyeTop)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BYokePt.Y + 1.5
        gsPieceName = "Yoke Back"
        DrawText(dpP0, 104)

        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)

        ' The skirt's CB edge, at the yoke and at the hem, moves 8 further out. The added width
        ' carries the fold markings drawn next.
        BYokePt.X = -(gdBodyWidth + 8)
        CbHem.X = BYokePt.X

        ' The lower armhole arc bulges 1/4 below ArmscyeTop on its way to the underarm.
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 1 / 4
        AddLineBP(BYokePt, ArmscyeTop)

        ' Seven vertical markings run from the yoke level down to the waist at offsets 2, 3, 5, 6,
        ' 8, 9 and 11 from the moved CB. With gdBodyWidth 20 they fall at X = -26, -25, -23, -22,
        ' -20, -19 and -17.
        P0.X = BYokePt.X + 2
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)

        P0.X = BYokePt.X + 3
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)

        P0.X = BYokePt.X + 5
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)

        P0.X = BYokePt.X + 6
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)

        P0.X = BYokePt.X + 8
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)

        P0.X = BYokePt.X + 9
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)

        P0.X = BYokePt.X + 11
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)

        AddLineBP(BYokePt, CbHem)

        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)

        gdBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot

        AddLineBP(BArmDepth, BSideWaist)

        ' The side hem lies HipCir to the right of the CB line. With gdBodyWidth 20 and HipCir 40,
        ' it is at X = 20, so the skirt flares past the origin.
        BSideHem.X = -(gdBodyWidth - udtMeas.HipCir)
        BSideHem.Y = -udtSetting.FinLength

        dpP0.X = BSideWaist.X + 8
        dpP0.Y = BSideWaist.Y

        AddLineBP(BSideWaist, dpP0)
        AddLineBP(dpP0, BSideHem)

        ' The hem arc starts flat at the CB, using a control point 1 to the side, and sweeps up to
        ' the side hem across the train.
        dpP1.X = CbHem.X + 1 'back bottom
        dpP1.Y = CbHem.Y

        AddArcBP(CbHem, dpP1, BSideHem)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = -2
        gsPieceName = "Back"
        DrawText(dpP0, 132)

        ' Each layer gets its own seam pass, and only when SeamAll is positive.
        If udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If

        If udtSetting.SeamAll > 0 Then
            AddSeams(132, colYBack, True)
        End If

        ' Both layers are shifted clear of the front by HipCir + 20. The yoke is also raised 3,
        ' and the skirt's offset is stored as the sloper and back X offsets.
        dpP0.X = -(udtMeas.HipCir + 20)
        dpP0.Y = 3
        SeparatePieces(104, dpP0)

        dpP0.X = -(udtMeas.HipCir + 20)
        dpP0.Y = 0
        SeparatePieces(132, dpP0)
        gdSloperXOffset = dpP0.X
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Builds the lining front bodice on layer 129, from the shoulder down to the waist line only,
    ''' and separates it. It depends on gdFShLth from an outer front.
    ''' </summary>
    Friend Sub EighteenEarlyGownLiningFront()
        Try
            gActiveCAD.SetLayer(-1, 129)
            gActiveCAD.SetColor(-1, colFacingFront)

            GetDressWaistLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)

            Depth = udtMeas.Cb / 2

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop

            CfWaistPt.X = 0
            ' Here the CF waist sits at FrontFinLength, the same level as the side waist, so the
            ' waist seam is a straight line.
            CfWaistPt.Y = FrontFinLength

            CfHem.X = 0
            CfHem.Y = -udtSetting.FinLength

            FSideWaist.X = -FWaist
            FSideWaist.Y = FrontFinLength

            CalcNeckline()

            CalcNeckShoulderPoints(BustAdj)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' With a positive ShoulderLength, the shoulder end is raised 1/4. Locate is then given
            ' the negated ShoulderLength along the shoulder line.
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 1 / 4
            End If

            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            ' NeckPt is re-placed from the shoulder end at the stored front shoulder length. The
            ' lining's shoulder therefore matches the outer front, including its added 1.
            Locate(ShoulderPt, NeckPt, gdFShLth, NeckPt)
            AddLineBP(NeckPt, ShoulderPt)

            ' P0 is found FNeckDepth from the neck point toward the CF waist. CfNeckPt takes P0's
            ' height, so the neckline is the slant to P0 and then a level line to the CF.
            Locate(NeckPt, CfWaistPt, udtSetting.FNeckDepth, P0) 'for neck marks
            CfNeckPt.X = 0
            CfNeckPt.Y = P0.Y

            AddLineBP(NeckPt, P0)
            AddLineBP(P0, CfNeckPt)
            AddLineBP(CfNeckPt, CfWaistPt)

            'Draw armhole
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            ' This overwrites gdFSideseamLength with the lining's side seam. Any back drafted
            ' afterwards uses this value.
            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            AddLineBP(CfWaistPt, FSideWaist)

            If udtSetting.SeamAll > 0 Then
                AddSeams(129, colFacingFront, True)
            End If

            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y + 4
            gsPieceName = "Lining Front"
            DrawText(dpP0, 129)

            'separate pieces
            dpP0.X = -25
            ' The lining front is moved 25 to the left and up 3, away from the other pieces.
            dpP0.Y = 3
            SeparatePieces(129, dpP0)
            Exit Sub
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the lining back bodice on layer 139 down to the waist. The armhole is computed
    ''' inline, and the CB line is moved 1 in toward the side at the waist. There is no Try block.
    ''' </summary>
    Friend Sub EighteenEarlyGownLiningBack()

        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)

        ' Unlike the outer backs, the depth here is Cb/2 less Armdrop, the same as the fronts.
        Depth = udtMeas.Cb / 2

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - udtSetting.Armdrop

        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = BackFinLength

        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth

        CbWaistPt.X = -(gdBodyWidth - 1)
        CbWaistPt.Y = BackFinLength

        CbHem.X = -(gdBodyWidth - 1)
        CbHem.Y = BackFinLength

        ' BArmDepth is re-placed along the side seam at the stored front side seam length.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        DrawNecklineBack(BackFinLength, 139, colFacingBack)

        gActiveCAD.SetLayer(-1, 139)
        gActiveCAD.SetColor(-1, colFacingBack)

        Dim tmpPoint As Point2d
        tmpPoint.X = gdpBNeckPt.X
        tmpPoint.Y = gdpBNeckPt.Y

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        Locate(tmpPoint, ShoulderPt, gdFShLth, ShoulderPt)

        ' The upper armhole point sits 1/8 in and 3/4 down from the shoulder. ArmscyeTop is moved
        ' by BChestWidth less 1/4 and sits halfway between the shoulder and underarm heights, plus
        ' BChestLevel. For example, shoulder Y 16 and underarm Y 7 give 11.5 when the level is 0.
        UarmMid.X = ShoulderPt.X - 1 / 8
        UarmMid.Y = ShoulderPt.Y - 3 / 4

        ArmscyeTop.X = UarmMid.X - 1 / 4 + udtSetting.BChestWidth 'back armhole
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel

        BYokePt.X = CbNeckPt.X
        BYokePt.Y = ArmscyeTop.Y

        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 1 / 4

        AddLineBP(tmpPoint, ShoulderPt)
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        AddLineBP(CbNeckPt, BYokePt)
        ' CbHem has the waist's height here, so this line runs from the yoke level down to the CB
        ' waist.
        AddLineBP(BYokePt, CbHem)
        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)
        AddLineBP(BArmDepth, BSideWaist)
        AddLineBP(CbWaistPt, BSideWaist)

        dpP0.X = CbWaistPt.X + 3
        dpP0.Y = CbWaistPt.Y + 3
        gsPieceName = "Lining Back"
        DrawText(dpP0, 139)

        If udtSetting.SeamAll > 0 Then
            AddSeams(139, colFacingBack, True)
        End If

        'separate pieces
        dpP0.X = -(udtMeas.WaistCir)
        ' The piece moves left by the waist circumference and up 3. The same X is stored as the
        ' sloper and back offsets.
        dpP0.Y = 3
        SeparatePieces(139, dpP0)
        gdSloperXOffset = dpP0.X
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Builds the same pleated outer front on layer 100 as EighteenEarlyGownFront. Here the
    ''' underarm depth comes from both Cf and Cb and is placed along the chest-to-hip line, the
    ''' neckline is an arc, and the points are shifted for the pleats before the armhole is
    ''' computed.
    ''' </summary>
    Friend Sub EighteenEarlyGownFrontBackup()
        Dim DepthAdj As Double = 0
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetDressWaistLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)

            Depth = udtMeas.Cf / 3 * 2

            ' The two steps reduce to Depth = Cb/2 - 0.625, whatever Cf is. For example, Cf 15 and
            ' Cb 16 give 10, then DepthAdj 3, then 10 - 2.625 = 7.375.
            DepthAdj = Depth + 1 - udtMeas.Cb / 2
            Depth -= DepthAdj - 0.375

            CfWaistPt.X = 0
            CfWaistPt.Y = 0

            CfHem.X = 0
            CfHem.Y = -udtSetting.FinLength

            dpP0.X = -FChest
            dpP0.Y = Depth

            dpP1.X = -FHip
            dpP1.Y = FrontFinLength

            ' The underarm is found by Locate at Armdrop from the chest point toward the hip point
            ' at the waist line, and then raised 1/2.
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + 1 / 2

            FSideWaist.X = -FWaist
            FSideWaist.Y = FrontFinLength

            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 1 / 4
            End If

            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)

            ' The shoulder length, plus 1, is stored before the pleat shift widens the shoulder.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt) + 1

            dpP2.X = 0
            dpP2.Y = 1
            ' The neckline curves from the neck point to the CF waist through a control point 1
            ' above the origin.
            AddArcBP(NeckPt, dpP2, CfWaistPt)

            'adjust for pleats
            ShoulderPt.X = ShoulderPt.X - (udtSetting.PleatWidth * 2 + 1)

            ' Only the shoulder, underarm and side waist are moved. CalcFrontArmhole runs later
            ' from the shifted FArmDepth, so the armhole is built in its new place.
            FArmDepth.X = FArmDepth.X - (udtSetting.PleatWidth * 2 + 1)

            FSideWaist.X = FSideWaist.X - (udtSetting.PleatWidth * 2 + 1)

            'pleats
            Locate(NeckPt, ShoulderPt, 1, P0)
            ' The same two shoulder pleat notches and markings as in EighteenEarlyGownFront are
            ' drawn from the shifted ShoulderPt.
            Locate(NeckPt, ShoulderPt, 1 + udtSetting.PleatWidth, P1)
            LocateMid(P0, P1, P2)
            P2.Y = P2.Y + 1 / 4
            Locate(ShoulderPt, NeckPt, 1, P3)
            Locate(ShoulderPt, NeckPt, 1 + udtSetting.PleatWidth, P4)
            LocateMid(P3, P4, P5)
            P5.Y = P5.Y + 1 / 4
            AddLineBP(NeckPt, P0)
            AddLineBP(P0, P2)
            AddLineBP(P1, P2)
            AddLineBP(P1, P4)
            LegLength = LINELENGTH(P1, P4)
            AddLineBP(P4, P5)
            AddLineBP(P5, P3)
            AddLineBP(P3, ShoulderPt)
            dpP0.X = -2
            dpP0.Y = 0
            DrawMarkings(P0, dpP0)
            dpP0.X = -(2 + udtSetting.PleatWidth)
            dpP0.Y = 0
            DrawMarkings(P1, dpP0)
            dpP0.X = -(2 + udtSetting.PleatWidth + LegLength)
            dpP0.Y = 0
            DrawMarkings(P4, dpP0)
            dpP0.X = -(2 + udtSetting.PleatWidth * 2 + LegLength)
            dpP0.Y = 0
            DrawMarkings(P3, dpP0)

            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            gdpFSideWaist.X = FSideWaist.X

            AddLineBP(FArmDepth, FSideWaist)

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            'add CF pleat
            dAngle = INCHtoRAD(CfWaistPt, CfHem, udtSetting.PleatWidth * 2)
            LinePt(CfWaistPt, CfHem, LegLength, dAngle, CfHem) 'Calculate inside pleat hem point

            AddLineBP(CfWaistPt, CfHem)

            ' The skirt is drafted as in EighteenEarlyGownFront: it steps 8 past the side waist,
            ' falls to a hem a full HipCir out, and has an arc hem.
            FSideHem.X = -udtMeas.HipCir
            FSideHem.Y = -udtSetting.FinLength
            dpP0.X = FSideWaist.X - 8
            dpP0.Y = FSideWaist.Y
            AddLineBP(FSideWaist, dpP0)
            AddLineBP(dpP0, FSideHem)

            dpP1.X = 0
            dpP1.Y = -udtSetting.FinLength
            AddArcBP(CfHem, dpP1, FSideHem)

            If udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If

            dpP0.X = -4
            dpP0.Y = -2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the yoke back on layer 104 and the widened skirt with a train on layer 132, as in
    ''' EighteenEarlyGownBack. Here the upper armhole points are computed inline, the layer is set
    ''' before the neckline is drawn, and the pieces are separated by HipCir + 10.
    ''' </summary>
    Friend Sub EighteenEarlyGownBackBackup()
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)

        HemAllowance = udtSetting.SeamAll

        Depth = udtMeas.Cf / 3 * 2

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        BSideWaist.X = -(gdBodyWidth - BWaist)

        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = 0

        CbHem.X = -gdBodyWidth
        CbHem.Y = -(udtSetting.FinLength + udtSetting.TrainLength)

        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        DrawNecklineBack(BackFinLength, 104, colUBack)

        Dim tmpPoint As Point2d
        tmpPoint.X = gdpBNeckPt.X
        tmpPoint.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        Locate(tmpPoint, ShoulderPt, gdFShLth, ShoulderPt)

        ' The armhole points are worked out as in the lining back: 1/8 in and 3/4 down, then
        ' halfway to the underarm plus BChestLevel.
        UarmMid.X = ShoulderPt.X - 1 / 8
        UarmMid.Y = ShoulderPt.Y - 3 / 4

        ArmscyeTop.X = UarmMid.X - 1 / 4 + udtSetting.BChestWidth 'back armhole
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel

        BYokePt.X = CbNeckPt.X
        BYokePt.Y = ArmscyeTop.Y

        AddLineBP(tmpPoint, ShoulderPt)

        AddLineBP(CbNeckPt, BYokePt)

        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)

        gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)

        AddLineBP(BYokePt, ArmscyeTop)

        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)
        BYokePt.X = -(gdBodyWidth + 8)
        CbHem.X = BYokePt.X

        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 1 / 4
        AddLineBP(BYokePt, ArmscyeTop)

        P0.X = BYokePt.X + 2
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)

        P0.X = BYokePt.X + 3
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)

        P0.X = BYokePt.X + 5
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)

        P0.X = BYokePt.X + 6
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)

        P0.X = BYokePt.X + 8
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)

        P0.X = BYokePt.X + 9
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)

        P0.X = BYokePt.X + 11
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)

        AddLineBP(BYokePt, CbHem)

        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)

        gdBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot

        AddLineBP(BArmDepth, BSideWaist)

        BSideHem.X = -(gdBodyWidth - udtMeas.HipCir)
        BSideHem.Y = -udtSetting.FinLength

        dpP0.X = BSideWaist.X + 8
        dpP0.Y = BSideWaist.Y

        AddLineBP(BSideWaist, dpP0)
        AddLineBP(dpP0, BSideHem)

        dpP1.X = CbHem.X + 1 'back bottom
        dpP1.Y = CbHem.Y

        AddArcBP(CbHem, dpP1, BSideHem)
        ' Layer 104 is reselected so that the "Back" label is placed with the upper back piece.
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = -2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If

        If udtSetting.SeamAll > 0 Then
            AddSeams(132, colYBack, True)
        End If

        'separate pieces
        dpP0.X = -(udtMeas.HipCir + 10)
        dpP0.Y = 3
        SeparatePieces(104, dpP0)
        dpP0.X = -(udtMeas.HipCir + 10)
        dpP0.Y = 0
        SeparatePieces(132, dpP0)

        gdSloperXOffset = dpP0.X
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Builds the front bodice on layer 100 and a separate stomacher on layer 101 that runs 6 below
    ''' the waist. It leaves WaistLeftDart and FSideWaist in the module fields, where
    ''' EighteenLateGownBack uses them.
    ''' </summary>
    Friend Sub EighteenLateGownFront()
        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetDressWaistLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)
            ' FUDartPoint is fetched only here. Its Y places the CF neck 2 above it, and the late
            ' lining front reuses that field.
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)

            Depth = udtMeas.Cb / 2

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop

            FSideWaist.X = -FWaist
            FSideWaist.Y = FrontFinLength

            CfNeckPt.X = 0
            CfNeckPt.Y = FUDartPoint.Y + 2
            CfWaistPt.X = 0
            ' The stomacher's CF ends 6 below the waist line.
            CfWaistPt.Y = -6

            CalcNeckline()

            CalcNeckShoulderPoints(BustAdj)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 1 / 4
            End If

            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)

            ' This routine stores the shoulder length without the extra 1 that the early fronts
            ' add.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            'Draw armhole
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            gActiveCAD.SetLayer(-1, 101)
            gActiveCAD.SetColor(-1, colUCFront)

            ' LegLength is the level distance from the CF to the neck point's X. P0 sits a third
            ' of it out and 4 below the waist. For example, NeckPt.X -3 gives P0 (-1, -4). P1 is
            ' where the line from NeckPt to P0 meets the level line through CfNeckPt.
            dpP0.X = NeckPt.X
            dpP0.Y = CfNeckPt.Y
            LegLength = LINELENGTH(dpP0, CfNeckPt)
            P0.X = -(LegLength / 3)
            P0.Y = -4
            dpP2.X = NeckPt.X
            dpP2.Y = CfNeckPt.Y
            FindInt(NeckPt, P0, CfNeckPt, dpP2, P1)
            AddLineBP(CfNeckPt, P1)
            CircleMarking(P1)

            DrawCF(CfNeckPt, CfWaistPt)

            ' With seams on, the CF line is extended by SeamAll above the neck and below the
            ' point, so the fold line reaches the seam edge.
            If udtSetting.SeamAll > 0 Then
                dpP1.X = CfNeckPt.X
                dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                DrawCF(CfNeckPt, dpP1)

                dpP1.X = CfWaistPt.X
                dpP1.Y = CfWaistPt.Y - udtSetting.SeamAll
                DrawCF(CfWaistPt, dpP1)
            End If

            dpP0.X = 0
            dpP0.Y = 0
            DrawPlaceOnFoldText(dpP0, gdRAngle)

            dpP1.X = -(LegLength / 3 - 0.05) : dpP1.Y = -4.25
            ' The stomacher's lower edge curves from P0 to the CF point through a control 0.05
            ' inside and 1/4 below P0.
            AddArcBP(P0, dpP1, CfWaistPt)
            AddLineBP(P1, P0)

            dpP0.X = -(LegLength / 3)
            dpP0.Y = -4
            ' Locate is given the point P0 and P1 at 3. The result, WaistLeftDart, marks where the
            ' front's waist curve meets the stomacher edge.
            Locate(dpP0, P1, 3, WaistLeftDart)
            CircleMarking(WaistLeftDart)

            dpP0.X = -3
            dpP0.Y = CfNeckPt.Y - 2
            gsPieceName = "Stomacher"
            DrawText(dpP0, 101)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' The front's inner edge follows the stomacher's side line from the neck to
            ' WaistLeftDart, so the two pieces share that line and its notches.
            AddLineBP(NeckPt, WaistLeftDart)
            CircleMarking(WaistLeftDart)
            CircleMarking(P1)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            AddLineBP(FArmDepth, FSideWaist)

            ' The grainline runs 3 in from the underarm, from 1 below it to 1 above the side
            ' waist.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y - 1
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FSideWaist.Y + 1
            DrawGrainline(dpP0, dpP1)

            ' The waist curve leaves the side waist with a control 1/4 inward and ends at
            ' WaistLeftDart.
            dpP0.X = FSideWaist.X + 1 / 4
            dpP0.Y = FSideWaist.Y
            AddArcBP(FSideWaist, dpP0, WaistLeftDart)
            RectangleMarking(WaistLeftDart)
            CircleMarking(FSideWaist)

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            If udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(101, colUCFront, True)
            End If

            ' Only the stomacher layer is shifted, by 5 to the right. The front stays in place.
            dpP0.X = 5
            dpP0.Y = 0
            SeparatePieces(101, dpP0)
            Exit Sub

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the yoke back on layer 104 and a back skirt on layer 132 whose right side is cut to
    ''' the front's waist curve and ends in a train. It reads FSideWaist and WaistLeftDart, which
    ''' EighteenLateGownFront left in the module fields, so that routine must run first. There is no
    ''' Try block.
    ''' </summary>
    Friend Sub EighteenLateGownBack()

        GetDressWaistLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)

        HemAllowance = udtSetting.SeamAll

        ' The depth is half of Cb with no arm drop. The underarm is then re-placed along the side
        ' seam at the front side seam length.
        Depth = udtMeas.Cb / 2

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        BSideWaist.X = -(gdBodyWidth - BWaist)

        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = 0

        CbHem.X = -gdBodyWidth
        CbHem.Y = -(udtSetting.FinLength + udtSetting.TrainLength)

        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        DrawNecklineBack(BackFinLength, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        Dim tmpPoint As Point2d
        tmpPoint.X = gdpBNeckPt.X
        tmpPoint.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        Locate(tmpPoint, ShoulderPt, gdFShLth, ShoulderPt)

        UarmMid.X = ShoulderPt.X - 1 / 8
        UarmMid.Y = ShoulderPt.Y - 3 / 4

        ArmscyeTop.X = UarmMid.X - 1 / 4 + udtSetting.BChestWidth 'back armhole
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel

        BYokePt.X = CbNeckPt.X
        BYokePt.Y = ArmscyeTop.Y

        AddLineBP(tmpPoint, ShoulderPt)

        AddLineBP(CbNeckPt, BYokePt)

        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)

        gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)

        AddLineBP(BYokePt, ArmscyeTop)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BYokePt.Y + 1.5
        gsPieceName = "Yoke Back"
        DrawText(dpP0, 104)

        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)

        BYokePt.X = -(gdBodyWidth + 8)
        CbHem.X = BYokePt.X

        ' The skirt's right edge is placed 40 to the right of the back side waist and drops to the
        ' front hem depth.
        CfHem.X = BSideWaist.X + 40
        CfHem.Y = -udtSetting.FinLength
        CfWaistPt.X = CfHem.X
        CfWaistPt.Y = 0

        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 1 / 4
        AddLineBP(BYokePt, ArmscyeTop)

        P0.X = BYokePt.X + 2
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)

        P0.X = BYokePt.X + 3
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)

        P0.X = BYokePt.X + 5
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)

        P0.X = BYokePt.X + 6
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)

        P0.X = BYokePt.X + 8
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)

        P0.X = BYokePt.X + 9
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)

        P0.X = BYokePt.X + 11
        P0.Y = BYokePt.Y
        P1.X = P0.X
        P1.Y = 0
        DrawMarkings(P0, P1)

        AddLineBP(BYokePt, CbHem)

        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)

        gdBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot

        AddLineBP(BArmDepth, BSideWaist)

        'left dart first
        CfWaistPt.X = FSideWaist.X + 35 - Math.Abs(BSideWaist.X - FSideWaist.X)
        CfWaistPt.Y = FSideWaist.Y - Math.Abs(BSideWaist.Y - FSideWaist.Y)
        dpP1.X = CfWaistPt.X + 1 / 4
        dpP1.Y = CfWaistPt.Y
        ' WaistLeftDart is shifted in place by the same amounts. Each call moves the shared field
        ' again, so it must come freshly from EighteenLateGownFront.
        WaistLeftDart.X = WaistLeftDart.X + 35 - Math.Abs(BSideWaist.X - FSideWaist.X)
        WaistLeftDart.Y = WaistLeftDart.Y - Math.Abs(BSideWaist.Y - FSideWaist.Y)
        AddArcBP(CfWaistPt, dpP1, WaistLeftDart)
        AddLineBP(BSideWaist, CfWaistPt)

        AddLineBP(WaistLeftDart, CfHem)
        RectangleMarking(WaistLeftDart)
        CircleMarking(CfWaistPt)

        ' LegLength is the straight distance between the two hem ends. The train's lowest point
        ' sits halfway across it and half a TrainLength below the front hem depth.
        LegLength = LINELENGTH(CfHem, CbHem)

        dpP1.X = CbHem.X + 1 'back bottom
        dpP1.Y = CbHem.Y
        dpP2.X = CbHem.X + LegLength / 2
        dpP2.Y = -(udtSetting.FinLength + udtSetting.TrainLength / 2)

        ' The train's hem is two arcs. One leaves the CB with a control 1 inward, the other leaves
        ' the right hem end with a control 1 inward, and they meet at dpP2.
        AddArcBP(CbHem, dpP1, dpP2)

        dpP1.X = CfHem.X - 1 'back bottom
        dpP1.Y = CfHem.Y

        AddArcBP(CfHem, dpP1, dpP2)
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = -2
        gsPieceName = "Back"
        DrawText(dpP0, 132)

        If udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If

        If udtSetting.SeamAll > 0 Then
            AddSeams(132, colYBack, True)
        End If

        'separate pieces
        dpP0.X = -(udtMeas.HipCir + 10)
        ' Both layers move left by HipCir + 10, and the upper piece is also raised 3.
        dpP0.Y = 3
        SeparatePieces(104, dpP0)
        dpP0.X = -(udtMeas.HipCir + 10)
        dpP0.Y = 0
        SeparatePieces(132, dpP0)

        gdSloperXOffset = dpP0.X
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Builds the lining front on layer 109 down to the waist, with the stomacher outline drawn on
    ''' it, and separates it. CfNeckPt uses FUDartPoint and NeckPt uses gdFShLth, both left by the
    ''' late outer front.
    ''' </summary>
    Friend Sub EighteenLateGownLiningFront()

        Try

            gActiveCAD.SetLayer(-1, 109)
            gActiveCAD.SetColor(-1, colLSFront)

            GetDressWaistLength(FrontFinLength, BackFinLength)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)

            Depth = udtMeas.Cb / 2

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop

            FSideWaist.X = -FWaist
            FSideWaist.Y = FrontFinLength

            CfNeckPt.X = 0
            CfNeckPt.Y = FUDartPoint.Y + 2
            CfWaistPt.X = 0
            CfWaistPt.Y = 0
            CfHem.X = 0
            CfHem.Y = -udtSetting.FinLength

            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 1 / 4
            End If

            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            ' NeckPt is re-placed from the shoulder end at the stored front shoulder length, so
            ' the lining shoulder matches the outer front.
            Locate(ShoulderPt, NeckPt, gdFShLth, NeckPt)
            AddLineBP(NeckPt, ShoulderPt)

            'stomacher
            dpP0.X = NeckPt.X
            dpP0.Y = CfNeckPt.Y
            ' The stomacher side line is built as in EighteenLateGownFront, but it stops at the
            ' waist line and joins the CF there.
            LegLength = LINELENGTH(dpP0, CfNeckPt)
            P0.X = -(LegLength / 3)
            P0.Y = -4
            dpP2.X = NeckPt.X
            dpP2.Y = CfNeckPt.Y
            FindInt(NeckPt, P0, CfNeckPt, dpP2, P1)
            AddLineBP(CfNeckPt, P1)
            AddLineBP(CfNeckPt, CfWaistPt)
            AddLineBP(NeckPt, P1)

            'Draw armhole
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            AddLineBP(FArmDepth, FSideWaist)

            ' This overwrites gdFSideseamLength with the lining's side seam.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            AddLineBP(CfWaistPt, FSideWaist)

            If udtSetting.SeamAll > 0 Then
                AddSeams(109, colLSFront, True)
            End If

            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y + 4
            gsPieceName = "Lining Front"
            DrawText(dpP0, 109)

            'separate pieces
            dpP0.X = -25
            ' The lining front moves 25 left and up 3.
            dpP0.Y = 3
            SeparatePieces(109, dpP0)
            Exit Sub
        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try

    End Sub

End Module
