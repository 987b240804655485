''' <summary>
''' Drafts corset pattern pieces on CAD layers, one layer per piece: either a bra-top corset front
''' or a straight corset front, each of which then drafts the straight corset back. Measurements and
''' settings come in through the Get* and Calc* helpers and are stored in module-level points. Each
''' draft derives its points from these, draws lines and arcs on the piece's layer, adds seam
''' allowance when SeamAll is positive, and moves the pieces apart with SeparatePieces. Order
''' matters: each front writes gdFSideseamLength, and the back reads it so its side seam matches the
''' front. The waist lies on Y = 0, the centre front on X = 0 with the side at negative X, and the
''' centre back at X = -gdBodyWidth.
''' </summary>
Module modCorsets
    ''' <summary>
    ''' Working points and lengths shared by all three drafts. They keep their values between calls,
    ''' so each draft sets the ones it reads before drawing; for example, the Get* calls refill the
    ''' chest, waist and hip halves at the start of every draft.
    ''' </summary>
    Private CfAtNeck, CbAtNeck As Double
    Private ShoulderAtArm, MidUpperArm As Point2d, dNewDartAngle, dSideDartAngle, dWaistDartAngle As Double
    Private SideDartAngle As Double, SideDartCenter, SideDartPt, WaistRight As Point2d
    Private WaistDartAngle As Double, SideTop, SideBottom As Point2d
    Private ArmscyeBottom, ArmscyeTop, ShoulderLeft, ShoulderRight As Point2d
    Private dpP0, dpP1, dpP2 As Point2d
    Private P0, P1, P2 As Point2d, Distance As Double
    Private FChest, Cwd, BWaistDart, HemAllowance, Depth, BChest As Double, FWaist As Double, WaistLeft As Point2d
    Private FUDartPoint As Point2d, DartAngle As Double
    Private MidPoint As Point2d
    Private OldPoint As Point2d
    Private LegLength As Double
    Private P3 As Point2d, P4 As Point2d, P5 As Point2d
    Private Cb As Double, Fb As Double, FrontFinLength, BShlth As Double
    Private ShldNeck, ShldArm, MidShlth As Point2d
    Private BShldDiff As Double, Int1 As Point2d, BArmLine As Double, BWDart As Double
    Private WDartLength As Double, NewSideBottom, NewSideTop As Point2d, NotchLen As Double
    Private MidChest As Point2d
    Private SideAtArm As Point2d, FSkirtDart, BustAdj, FSideLength As Double
    Private BWaist As Double, Grain1, Grain2 As Point2d, MidDart0, MidDart1 As Point2d
    Private TopNtLen, BotNtLen, BackFinLength As Double, SideFUDartPoint, SideBUDartPoint As Point2d
    Private SideWaistRightDart, SideWaistLeftDart As Point2d
    Private SideFLDartPoint, SideBLDartPoint As Point2d, BArmDepth As Point2d
    Private NeckPt, ShoulderPt, UArmMid, LArmMid As Point2d
    Private FLDartPoint, BUDartPoint, BLDartPoint As Point2d, FSideWaist, FSideHip, BSideWaist As Point2d, BSideHip As Point2d
    Private MidCf, MidSide As Point2d
    Private LCfBottom, RCfBottom, RMidArc, LMidArc, FArmDepth As Point2d
    Private NewSideAtHip As Point2d, MidWaist As Point2d, NewSideArm As Point2d, TopLength, BotLength, SideDiff, SideTopLength, SideBottomLength As Double, Int2 As Point2d
    Private FWDart, FWDart2, FHip, BHip As Double, dTestAngle As Double, NtPt As Point2d
    Private FShoulderWidth, LFShoulderWidth, RFShoulderWidth As Double
    Private FSideseamLength As Double
    Private dAngle As Double, TopNotch, BotNotch As Point2d, WaistRightDart, WaistLeftDart As Point2d

    ''' <summary>
    ''' Drafts a front with a separate bra cup in three pieces (Upper Bra, Lower Right Bra, Lower
    ''' Left Bra) over a corset front and side front, then drafts the back. Any exception, including
    ''' one raised inside CorsetStraightBack, is reported under this method's name.
    ''' </summary>
    Friend Sub BraTopCorsetFront()
        Dim ArmDepth As Point2d
        Try
            gActiveCAD.SetLayer(-1, 0)
            gActiveCAD.SetColor(-1, colUFront)

            ' dart allowance = 2.5cm between apex and bust point
            BustCupAdjustment(BustAdj)


            ' Get measurements for bodice blocks
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)


            ' calculate length of upperfront/backbody and neckline
            CalcNeckline(Cb)
            ' The neck and shoulder points produced here are read below through gdpFNeckPt and
            ' gdpFShldPt.
            CalcNeckShoulderPoints(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            ' Lower dart is a little short, to allow for fullness over hip
            FrontFinLength = -(udtSetting.HipDepth / 2 + 3)
            ' The hem sits 3 below half the hip depth, and the lower dart point stops 2 above it;
            ' for example, HipDepth 8 gives FrontFinLength -7 and FLDartPoint.Y -5.
            FLDartPoint.Y = FrontFinLength + 2

            Depth = udtMeas.Cf / 3 * 2


            ' First calc front waist width
            ' This draft includes extra waist dart which tapers off
            FWDart = FHip - 1.5 - FWaist
            ' work out dart angle
            CalcWaistDartAngle(WaistLeft, WaistRight, WaistDartAngle)

            ' First working out front bust darts .....
            CalcSheathSideBustDart(FUDartPoint, SideTop, SideBottom, FSideWaist, ArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' The side waist is put back on the waist line after CalcSheathSideBustDart has set
            ' it.
            FSideWaist.Y = 0
            FSideHip.X = -FHip
            ' The side hip sits at the full hip half, halfway down the hip depth.
            FSideHip.Y = -(udtSetting.HipDepth / 2)


            ' ...then work out the top of the bodice with bustdart ... 
            LocateMid(gdpFNeckPt, gdpFShldPt, ShoulderRight)
            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y + udtSetting.BraHeight
            dpP1.X = -1
            dpP1.Y = FUDartPoint.Y + udtSetting.BraHeight
            ' A horizontal line is built at BraHeight above the bust point. ShoulderRight is then
            ' moved onto that line along its line from the neck/shoulder midpoint to FUDartPoint,
            ' so the bra top sits at that height.
            FindInt(ShoulderRight, FUDartPoint, dpP0, dpP1, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            ' ShoulderLeft is derived from the full bust-to-ShoulderRight distance and twice the
            ' side dart angle.
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle * 2, ShoulderLeft)

            ' Redraw Uarmcye so it accounts for bust adjustment
            ' And sidedart so it accounts for Vee
            ArmDepth.Y = ArmDepth.Y + BustAdj * 2
            LegLength = LINELENGTH(FUDartPoint, ArmDepth)
            LinePt(FUDartPoint, ArmDepth, LegLength, SideDartAngle, ArmDepth)
            ArmDepth.X = ArmDepth.X + 0.375
            ' The side dart angle is recomputed from the two new shoulder points. The upper bra
            ' piece drawn further down uses this value, not the one from SideTop and SideBottom.
            SideDartAngle = CalcAngle(FUDartPoint, ShoulderRight, ShoulderLeft)


            ' ... and then final dart stuff for waist

            ' work out WaistRight and WaistLeft
            WaistRight.X = FUDartPoint.X + FWDart / 2
            WaistRight.Y = 0
            ' Both waist dart points are centred on the bust point's X, half the dart width each
            ' side.
            WaistLeft.X = FUDartPoint.X - FWDart / 2
            WaistLeft.Y = 0


            ' This code calcs the Center and Side fronts
            Locate(FUDartPoint, WaistRight, 3 + BustAdj, RCfBottom)
            Locate(FUDartPoint, WaistLeft, 3 + BustAdj, LCfBottom)
            RCfBottom.X = RCfBottom.X + 0.25
            ' The lower bra corners lie 3 plus the cup adjustment from the bust point toward each
            ' waist dart point. Each is then pushed 0.25 further out, so the two lower bra pieces
            ' do not meet at a single point.
            LCfBottom.X = LCfBottom.X - 0.25

            dpP0.X = -0.375
            dpP0.Y = FUDartPoint.Y
            dpP1.X = -0.375
            dpP1.Y = FUDartPoint.Y - 0.5
            dAngle = CalcAngle(FUDartPoint, dpP0, dpP1)
            LegLength = LINELENGTH(FUDartPoint, dpP0)
            ' MidCf comes from the point 0.375 left of the centre front at bust height, using the
            ' angle it makes with a point 0.5 lower.
            LinePt(FUDartPoint, dpP0, LegLength, dAngle, MidCf)

            ' draw mid center of bra as a deep arched line
            dpP0.X = -0.375
            dpP0.Y = FUDartPoint.Y
            dpP1.X = -0.375
            dpP1.Y = FUDartPoint.Y - 0.5
            dAngle = CalcAngle(FUDartPoint, dpP0, dpP1)

            dpP0.X = ArmDepth.X + 0.25
            dpP0.Y = ArmDepth.Y + 0.05
            ' FArmDepth is an arc point found 1.5 along from ArmDepth, with a control point just
            ' above and outside it.
            LocatePtArc(ArmDepth, dpP0, ShoulderLeft, 1.5, FArmDepth)

            ' ... now extend SideWaist and FArmDepth points to CF
            dpP0.X = LCfBottom.X - 1
            dpP0.Y = LCfBottom.Y
            ' The side seam line from ArmDepth through FSideWaist is extended to the horizontal
            ' through LCfBottom.
            FindInt(ArmDepth, FSideWaist, LCfBottom, dpP0, FSideWaist)


            dpP0.X = FUDartPoint.X - 1
            dpP0.Y = FUDartPoint.Y
            FindInt(FArmDepth, FSideWaist, FUDartPoint, dpP0, MidSide)

            LegLength = LINELENGTH(FUDartPoint, MidSide)
            ' MidSide starts where the FArmDepth–FSideWaist line meets the bust-height horizontal,
            ' and is then turned by -dAngle, mirroring how MidCf was placed.
            LinePt(FUDartPoint, MidSide, LegLength, -dAngle, MidSide)

            ' Now using last line find an orthogonal that intersects at 1.375 from waist
            dpP0.X = -0.375
            dpP0.Y = FUDartPoint.Y
            dpP1.X = -0.375
            dpP1.Y = RCfBottom.Y
            Locate(dpP1, dpP0, 1.375, P0)
            ' The control point for the lower right curve sits 1.375 up the vertical at X =
            ' -0.375, set off at 45 degrees.
            LinePt(dpP1, P0, 1.375, DEG2RAD(45), RMidArc)

            ' move sidewaist to centered and create midpoint on side seam
            ' rectangle down left
            Locate(FSideWaist, LCfBottom, 1.5, FSideWaist)
            Locate(FSideWaist, FArmDepth, 1, P0)
            ' The side waist is pulled 1.5 toward LCfBottom. The lower left curve's control point
            ' is then set 1 along toward FArmDepth at -45 degrees.
            LinePt(FSideWaist, P0, 1, DEG2RAD(-45), LMidArc)

            gActiveCAD.SetLayer(-1, 21)
            gActiveCAD.SetColor(-1, colYFront)
            ' now draw markings
            CircleMarking(FUDartPoint)
            dpP1.X = -0.625
            dpP1.Y = FUDartPoint.Y + 1.25
            dpP2.X = -0.375
            dpP2.Y = FUDartPoint.Y + 1
            AddArcBP(ShoulderRight, dpP1, dpP2)
            AddLineBP(FUDartPoint, MidCf)
            CircleMarking(MidCf)
            dpP0.X = -0.375
            dpP0.Y = FUDartPoint.Y + 1
            dpP1.X = -0.34
            dpP1.Y = FUDartPoint.Y + 0.75
            AddArcBP(dpP0, dpP1, MidCf)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            ' P0, P1 and P2 are FArmDepth, MidSide and a point just outside FArmDepth, each turned
            ' back by the side dart angle to form the upper bra's lower edge and armhole.
            LinePt(FUDartPoint, FArmDepth, LegLength, -SideDartAngle, P0)
            LegLength = LINELENGTH(FUDartPoint, MidSide)
            LinePt(FUDartPoint, MidSide, LegLength, -SideDartAngle, P1)
            AddLineBP(P0, P1)
            CircleMarking(P1)
            dpP0.X = FArmDepth.X + 0.25
            dpP0.Y = FArmDepth.Y + 0.05
            LegLength = LINELENGTH(FUDartPoint, dpP0)
            LinePt(FUDartPoint, dpP0, LegLength, -SideDartAngle, P2)
            AddArcBP(P0, P2, ShoulderRight)

            AddLineBP(P1, FUDartPoint)

            ' Put in grainline along bustdart
            dpP0.X = FUDartPoint.X
            dpP0.Y = ShoulderRight.Y - 1
            dpP1.X = FUDartPoint.X
            dpP1.Y = MidCf.Y + 1
            LegLength = LINELENGTH(dpP0, dpP1)
            ' The end point is swung 45 degrees, so the upper bra's grainline lies on the bias.
            LinePt(dpP0, dpP1, LegLength, DEG2RAD(-45), dpP1)
            DrawGrainline(dpP0, dpP1)

            dpP0.X = FUDartPoint.X + 1
            dpP0.Y = ShoulderRight.Y - 2
            gsPieceName = "Upper Bra"
            DrawText(dpP0, 21)

            ' ... now the ufront
            gActiveCAD.SetLayer(-1, 4)
            gActiveCAD.SetColor(-1, colUSSFront)
            AddLineBP(FUDartPoint, MidCf)
            CircleMarking(MidCf)
            AddLineBP(FUDartPoint, RCfBottom)
            AddArcBP(MidCf, RMidArc, RCfBottom)

            CircleMarking(FUDartPoint)
            CircleMarking(RCfBottom)


            ' Put in grainline along bustdart
            dpP0.X = FUDartPoint.X + 1
            dpP0.Y = FUDartPoint.Y - 0.5
            dpP1.X = FUDartPoint.X + 1
            dpP1.Y = RCfBottom.Y + 0.25
            DrawGrainline(dpP0, dpP1)

            dpP0.X = FUDartPoint.X + 0.25
            dpP0.Y = RCfBottom.Y
            gsPieceName = "Lower Right Bra"
            DrawText(dpP0, 4)

            ' add CF
            gActiveCAD.SetLayer(-1, 0)
            gActiveCAD.SetColor(-1, colUFront)
            dpP0.X = 0
            ' The centre front line runs from one seam allowance below the lower dart point to one
            ' seam allowance above the bra top at bust height plus 1.
            dpP0.Y = FLDartPoint.Y - udtSetting.SeamAll
            dpP1.X = 0
            dpP1.Y = FUDartPoint.Y + 1 + udtSetting.SeamAll
            DrawCF(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y + 1
            dpP1.X = -0.375
            dpP1.Y = FUDartPoint.Y + 1
            AddLineBP(dpP0, dpP1)
            dpP0.X = -0.375
            dpP0.Y = FUDartPoint.Y + 1
            dpP1.X = -0.34
            dpP1.Y = FUDartPoint.Y + 0.75
            AddArcBP(dpP0, dpP1, MidCf)
            ' Repeats the bra's centre curve on layer 0, so the corset front's top edge matches
            ' the lower right bra piece.
            AddArcBP(MidCf, RMidArc, RCfBottom)

            AddLineBP(WaistRight, RCfBottom)
            CircleMarking(RCfBottom)
            CircleMarking(MidCf)
            AddLineBP(WaistRight, FLDartPoint)
            dpP0.X = FUDartPoint.X
            dpP0.Y = FrontFinLength
            AddLineBP(dpP0, FLDartPoint)
            dpP0.X = 0
            dpP0.Y = FLDartPoint.Y
            dpP1.X = FLDartPoint.X
            dpP1.Y = FrontFinLength
            ' The hem runs from the centre front at the lower dart point's height down to the hem
            ' depth below the dart.
            AddLineBP(dpP0, dpP1)

            dpP0.X = FUDartPoint.X + 1
            dpP0.Y = 3
            gsPieceName = "Corset Front"
            DrawStyleText(dpP0, 0)

            dpP0.X = -0.125
            dpP0.Y = 1
            DrawCFText(dpP0)

            ' Add foldline down CF
            dpP0.X = -0.125
            dpP0.Y = 4
            DrawFoldlineText(dpP0)


            gActiveCAD.SetLayer(-1, 6)
            gActiveCAD.SetColor(-1, colUCFront)

            CircleMarking(FUDartPoint)
            AddLineBP(FUDartPoint, LCfBottom)
            AddLineBP(FUDartPoint, MidSide)
            CircleMarking(MidSide)
            ' Lifts the curve control by 0.1. The side front reuses this same point, so both edges
            ' of the shared seam follow one curve.
            LMidArc.Y = LMidArc.Y + 0.1
            AddArcBP(MidSide, LMidArc, LCfBottom)
            CircleMarking(LCfBottom)

            ' Put in grainline along bustdart
            dpP0.X = FUDartPoint.X - 1
            dpP0.Y = FUDartPoint.Y - 0.5
            dpP1.X = FUDartPoint.X - 1
            dpP1.Y = RCfBottom.Y + 0.25
            DrawGrainline(dpP0, dpP1)


            dpP0.X = FUDartPoint.X - 3
            dpP0.Y = LCfBottom.Y + 2
            gsPieceName = "Lower Left Bra"
            DrawText(dpP0, 6)

            ' now side front
            gActiveCAD.SetLayer(-1, 2)
            gActiveCAD.SetColor(-1, colUSFront)
            ' Resets the side waist to 1.5 inside the hip half, on the waist line, replacing the
            ' intersection found earlier.
            FSideWaist.X = -(FHip - 1.5)
            FSideWaist.Y = 0
            AddLineBP(ArmDepth, FArmDepth)
            AddLineBP(FArmDepth, MidSide)
            CircleMarking(MidSide)
            AddArcBP(MidSide, LMidArc, LCfBottom)
            AddLineBP(ArmDepth, FSideWaist)
            ' Records the front side seam length; CorsetStraightBack reads this value to set its
            ' own side seam.
            gdFSideseamLength = LINELENGTH(ArmDepth, FSideWaist)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)
            CircleMarking(LCfBottom)
            AddLineBP(WaistLeft, FLDartPoint)
            dpP1.X = FUDartPoint.X
            dpP1.Y = FrontFinLength
            AddLineBP(dpP1, FLDartPoint)
            dpP1.X = FUDartPoint.X
            dpP1.Y = FrontFinLength
            AddLineBP(FSideHip, dpP1)


            P0.X = LCfBottom.X - 0.25
            P0.Y = LCfBottom.Y
            AddLineBP(LCfBottom, WaistLeft)
            ' Put in grainline along sidefront seam
            dpP0.X = MidSide.X + 3
            dpP0.Y = ArmDepth.Y - 4
            dpP1.X = MidSide.X + 3
            dpP1.Y = FLDartPoint.Y + 1
            DrawGrainline(dpP0, dpP1)

            dpP0.X = MidSide.X + 1
            dpP0.Y = 3
            gsPieceName = "Corset Side Front"
            DrawText(dpP0, 2)

            ' add seam allow
            If udtSetting.SeamAll > 0 Then AddSeams(6, colUCFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(0, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(2, colUSFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(4, colUSSFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(21, colYFront, True)

            dpP0.X = -3
            dpP0.Y = 2
            ' Moves each piece off the drafted front by a fixed offset. Layer 0, the corset front,
            ' stays in place.
            SeparatePieces(6, dpP0)
            ' dont forget corset is a left hand pattern
            dpP0.X = 0
            dpP0.Y = 4
            SeparatePieces(21, dpP0)
            dpP0.X = -4
            dpP0.Y = 0
            SeparatePieces(2, dpP0)
            dpP0.X = -1
            dpP0.Y = 2
            SeparatePieces(4, dpP0)
            ' Drafts the back last, after gdFSideseamLength has been written above.
            CorsetStraightBack()

        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod()
            GeneralError(st.Name, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Drafts a straight front in three panels, with a second dart 3 toward the side that splits
    ''' the centre panel from the side front, then drafts the back. Any exception, including one
    ''' from CorsetStraightBack, is reported under this method's name.
    ''' </summary>
    Friend Sub CorsetStraightFront()
        Try

            gActiveCAD.SetLayer(-1, 0)
            gActiveCAD.SetColor(-1, colUFront)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            CalcNeckline(Cb)
            ' Get front and back bodice neck and shoulder points
            CalcNeckShoulderPoints(BustAdj)


            ' The lower dart point and the front length both sit at half the hip depth below the
            ' waist, so the darts run the full length.
            FLDartPoint.Y = -(udtSetting.HipDepth / 2)
            FrontFinLength = FLDartPoint.Y
            ' Forces a single front torso dart on the style settings.
            udtStyle.NumFTorsoDarts = 1


            Depth = udtMeas.Cb / 2
            FWDart = GetFrontDartWidth(FWaist, FHip)
            ' Halves the dart width, and each dart is then split half each side of its centre; for
            ' example, a returned width of 2 gives FWDart 1 and dart points at ±0.5 from
            ' FUDartPoint.X.
            FWDart = FWDart / 2
            Dim WaistDartAllow As Double = 3

            ' First working out front bust darts .....
            CalcSheathSideBustDart(FUDartPoint, SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter,
                               SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' The side waist sits 1.5 inside the hip half.
            FSideWaist.X = -(FHip - 1.5)
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2


            'now draw front
            Depth = udtMeas.Cb / 2

            ' work out WaistRight and WaistLeft and SideWaistRight and SideWaistLeft position
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0
            SideWaistLeftDart.X = FUDartPoint.X - 3 - FWDart / 2
            SideWaistLeftDart.Y = 0
            SideWaistRightDart.X = FUDartPoint.X - 3 + FWDart / 2
            ' The side dart pair copies the front pair's width but is centred 3 toward the side.
            SideWaistRightDart.Y = 0


            SideFUDartPoint.X = FUDartPoint.X - 3
            ' The side dart's top point sits UFDartLength plus 1 below the bust point.
            SideFUDartPoint.Y = FUDartPoint.Y - udtSetting.UFDartLength - 1


            SideFLDartPoint.X = SideFUDartPoint.X
            SideFLDartPoint.Y = FLDartPoint.Y

            FSideHip.X = -FHip
            FSideHip.Y = FLDartPoint.Y

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75

            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ' The armhole guide lies halfway between the shoulder point and the arm depth, plus
            ' the chest level; for example, heights 16 and 8 give 12 plus FChestLevel.
            ArmscyeTop.Y = (ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            ' The shoulder split point lies half the neck–shoulder length plus ShoulderDartPos
            ' from the neck; for example, a shoulder of 5 gives 2.5 plus the offset.
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)


            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            ' Each of these calls passes one point's own distance from FUDartPoint together with
            ' SideDartAngle. The armhole and shoulder points are therefore all moved about the
            ' bust point by the same side dart angle.
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)


            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)


            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y
            LegLength = LINELENGTH(FUDartPoint, UArmMid)
            LinePt(FUDartPoint, UArmMid, LegLength, SideDartAngle, UArmMid)
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
            ' Cuts the shoulder line to WaistDartAllow (3) from the bust point, so the front
            ' panel's top edge sits 3 above the dart apex.
            Locate(FUDartPoint, ShoulderRight, WaistDartAllow, ShoulderRight)


            Select Case udtStyleText.Styleline
                ' A Vee front leaves the centre front only up to bust height and then runs
                ' diagonally to ShoulderRight. Any other style runs the centre front up to
                ' ShoulderRight's height and then across.
                Case "Vee Front"
                    'Draw foldline at CF
                    dpP0.X = 0
                    dpP0.Y = FLDartPoint.Y
                    dpP1.X = 0
                    dpP1.Y = FUDartPoint.Y
                    AddLineBP(dpP0, dpP1)

                    dpP0.X = 0
                    dpP0.Y = FUDartPoint.Y
                    AddLineBP(dpP0, ShoulderRight)

                Case Else
                    'draw foldline at CF
                    dpP0.X = 0
                    dpP0.Y = FLDartPoint.Y
                    dpP1.X = 0
                    dpP1.Y = ShoulderRight.Y
                    AddLineBP(dpP0, dpP1)

                    dpP0.X = 0
                    dpP0.Y = ShoulderRight.Y
                    AddLineBP(dpP0, ShoulderRight)

            End Select

            ' draw shoulder towards dart
            AddLineBP(ShoulderRight, FUDartPoint)


            AddLineBP(FUDartPoint, WaistRightDart)
            AddLineBP(WaistRightDart, FLDartPoint)
            ' draw line down to hem from waist
            dpP1.X = FLDartPoint.X
            ' Panel hems drop 3 below the lower front dart point, while the side darts stop 1.5
            ' below theirs.
            dpP1.Y = FLDartPoint.Y - 3
            AddLineBP(FLDartPoint, dpP1)

            ' draw line from CF down to hem
            dpP0.X = 0
            dpP0.Y = FLDartPoint.Y
            dpP1.X = FLDartPoint.X
            dpP1.Y = FLDartPoint.Y - 3
            AddLineBP(dpP0, dpP1)


            ' now draw withing fronts
            gActiveCAD.SetLayer(-1, 2)
            gActiveCAD.SetColor(-1, colUSFront)
            Locate(FUDartPoint, ShoulderLeft, WaistDartAllow, ShoulderLeft)
            ' The centre panel's top is cut to the same length from the bust point and levelled
            ' with ShoulderRight, so both sides of the front seam meet at one height.
            ShoulderLeft.Y = ShoulderRight.Y
            Locate(FUDartPoint, WaistLeftDart, WaistDartAllow, P1)
            ' P2 sits 0.25 closer to the apex than P1 and acts as the arc's control point.
            Locate(FUDartPoint, WaistLeftDart, WaistDartAllow - 0.25, P2)

            'Side Front patterns
            ' top part of dart
            AddLineBP(WaistLeftDart, P1)
            ' draw across chest from the centre front to centre front 
            AddArcBP(ShoulderLeft, P2, P1)

            dpP0.X = WaistLeftDart.X - 0.5
            dpP0.Y = FArmDepth.Y
            dpP1.X = WaistLeftDart.X - 0.5
            dpP1.Y = FrontFinLength + 3

            ' Put in grainline along centrefront
            DrawGrainline(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = ShoulderLeft.Y
            dpP1.X = ShoulderLeft.X - 15
            dpP1.Y = ShoulderLeft.Y
            ' The horizontal through ShoulderLeft's height is intersected with the
            ' ArmscyeBottom–SideFUDartPoint line. This moves ArmscyeBottom level with the panel
            ' top.
            FindInt(dpP0, dpP1, ArmscyeBottom, SideFUDartPoint, ArmscyeBottom)

            AddLineBP(ArmscyeBottom, SideFUDartPoint)
            AddLineBP(SideFUDartPoint, SideWaistRightDart)
            AddLineBP(ShoulderLeft, ArmscyeBottom)
            AddLineBP(WaistLeftDart, FLDartPoint)
            ' draw line down to hem from waist
            dpP1.X = FLDartPoint.X
            dpP1.Y = FLDartPoint.Y - 3
            AddLineBP(FLDartPoint, dpP1)


            dpP0.X = SideFUDartPoint.X
            dpP0.Y = FLDartPoint.Y
            AddLineBP(SideWaistRightDart, SideFLDartPoint)
            dpP1.X = SideFLDartPoint.X
            dpP1.Y = SideFLDartPoint.Y - 1.5
            AddLineBP(SideFLDartPoint, dpP1)

            dpP0.X = FLDartPoint.X
            dpP0.Y = FLDartPoint.Y - 3
            dpP1.X = SideFLDartPoint.X
            dpP1.Y = SideFLDartPoint.Y - 1.5
            AddLineBP(dpP0, dpP1)


            gActiveCAD.SetLayer(-1, 4)
            gActiveCAD.SetColor(-1, colUSSFront)
            AddLineBP(ArmscyeBottom, SideFUDartPoint)
            AddLineBP(SideFUDartPoint, SideWaistLeftDart)
            AddLineBP(SideWaistLeftDart, SideFLDartPoint)
            dpP1.X = SideFLDartPoint.X
            dpP1.Y = SideFLDartPoint.Y - 1.5

            AddLineBP(SideFLDartPoint, dpP1)

            dpP1.X = ArmscyeBottom.X
            dpP1.Y = ArmscyeBottom.Y - 0.25
            ' The side front armhole curves from the levelled ArmscyeBottom down to FArmDepth,
            ' with its control point 0.25 below the start.
            AddArcBP(ArmscyeBottom, dpP1, FArmDepth)

            AddLineBP(FArmDepth, FSideWaist)
            ' Records the side seam length, which CorsetStraightBack reads.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            dpP0.X = FSideHip.X
            dpP0.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP0, FSideHip)
            dpP1.X = SideFLDartPoint.X
            dpP1.Y = SideFLDartPoint.Y - 1.5
            AddLineBP(FSideHip, dpP1)

            dpP0.X = SideWaistLeftDart.X - 1
            dpP0.Y = FArmDepth.Y
            dpP1.X = SideWaistLeftDart.X - 1
            dpP1.Y = FrontFinLength + 3

            ' Put in grainline along centrefront
            DrawGrainline(dpP0, dpP1)


            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 0)

            dpP0.X = SideWaistRightDart.X + 0.5
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front Center Panel"
            DrawText(dpP0, 2)

            dpP0.X = FArmDepth.X + 1
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 4)


            ' add seam allow
            If udtSetting.SeamAll > 0 Then AddSeams(0, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(2, colUSFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(4, colUSSFront, True)


            ' Sweep 2 moves pieces further out by the hem flare; any other value than 1, 2 or 3
            ' takes the gap of 1 and 3.
            Select Case udtStyle.HemlineSweep
                Case 1, 3
                    dpP0.X = -4
                    dpP0.Y = 0
                Case 2
                    dpP0.X = -(5 + udtSetting.HemFlare)
                    dpP0.Y = 0
                Case Else
                    dpP0.X = -4
                    dpP0.Y = 0
            End Select
            SeparatePieces(2, dpP0)
            ' dont forget corset is a left hand pattern
            dpP0.X = dpP0.X - 5
            SeparatePieces(4, dpP0)

            ' Drafts the back after gdFSideseamLength has been recorded above.
            CorsetStraightBack()

        Catch ex As Exception
            Dim st As System.Reflection.MethodBase = Reflection.MethodBase.GetCurrentMethod()
            GeneralError(st.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the back in three panels (Back, Back Center Panel and Side Back), mirroring the
    ''' straight front. It has no error handler of its own, so exceptions reach the calling front
    ''' draft. It needs gdFSideseamLength to have been set by a front draft.
    ''' </summary>
    Friend Sub CorsetStraightBack()
        gActiveCAD.SetLayer(-1, 1)
        gActiveCAD.SetColor(-1, colUBack)

        ' calc waist dart point
        ' first need waist length and hip length
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        BLDartPoint.Y = -(udtSetting.HipDepth / 2)
        BackFinLength = BLDartPoint.Y
        ' Forces a single back torso dart on the style settings.
        udtStyle.NumBTorsoDarts = 1
        Depth = udtMeas.Cb / 2

        ' first need to locate sidebackpoint
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 1.5))
        BSideWaist.Y = 0
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = BLDartPoint.Y


        BWDart = GetBackDartWidth(BWaist, BHip)
        ' As on the front, the halved dart width is split half each side of the dart centre.
        BWDart = BWDart / 2

        ' decided that amount of skew should be approximately the same as the waistline
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistLeftDart.Y = 0

        SideWaistLeftDart.X = BUDartPoint.X + 3 - BWDart / 2
        SideWaistLeftDart.Y = 0
        ' The back side dart pair is centred 3 from the back dart. Because the centre back has the
        ' most negative X, +3 moves it toward the side seam.
        SideWaistRightDart.X = BUDartPoint.X + 3 + BWDart / 2
        SideWaistRightDart.Y = 0

        ' Passes the recorded front side seam length so that BArmDepth is placed along the side
        ' seam from BSideWaist, making the back seam follow the front's length.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        ' Levels the top of the back panels with the adjusted side arm depth.
        BUDartPoint.Y = BArmDepth.Y
        SideBUDartPoint.X = BUDartPoint.X + 3
        SideBUDartPoint.Y = BUDartPoint.Y

        SideBLDartPoint.X = SideBUDartPoint.X
        SideBLDartPoint.Y = BLDartPoint.Y
        CalcBackShoulderDarts()

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75

        ArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel - udtSetting.ArmDrop
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25

        ' Draw center back
        dpP0.X = -gdBodyWidth
        dpP0.Y = BArmDepth.Y
        dpP1.X = -gdBodyWidth
        ' The centre back runs from the arm depth down to the back length at half the hip depth.
        dpP1.Y = BackFinLength

        AddLineBP(dpP0, dpP1)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BArmDepth.Y
        dpP1.X = BUDartPoint.X
        dpP1.Y = BArmDepth.Y
        AddLineBP(dpP0, dpP1)

        AddLineBP(BUDartPoint, WaistLeftDart)
        AddLineBP(WaistLeftDart, BLDartPoint)
        dpP1.X = BLDartPoint.X
        dpP1.Y = BLDartPoint.Y - 3
        AddLineBP(BLDartPoint, dpP1)
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength

        dpP1.X = BLDartPoint.X
        dpP1.Y = BLDartPoint.Y - 3
        ' The back hem slopes from the centre back at the dart's height down to 3 below it, as on
        ' the front.
        AddLineBP(dpP0, dpP1)

        gActiveCAD.SetLayer(-1, 3)
        gActiveCAD.SetColor(-1, colUSBack)
        AddLineBP(BUDartPoint, SideBUDartPoint)
        AddLineBP(BUDartPoint, WaistRightDart)
        AddLineBP(WaistRightDart, BLDartPoint)
        dpP1.X = BLDartPoint.X
        dpP1.Y = BLDartPoint.Y - 3
        AddLineBP(BLDartPoint, dpP1)

        dpP0.X = WaistRightDart.X + 1
        dpP0.Y = BArmDepth.Y - 2
        dpP1.X = WaistRightDart.X + 1
        dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)

        AddLineBP(SideBUDartPoint, SideWaistLeftDart)
        AddLineBP(SideWaistLeftDart, SideBLDartPoint)
        dpP1.X = SideBLDartPoint.X
        dpP1.Y = SideBLDartPoint.Y - 1.5
        AddLineBP(SideBLDartPoint, dpP1)

        dpP0.X = BLDartPoint.X
        dpP0.Y = BLDartPoint.Y - 3
        dpP1.X = SideBLDartPoint.X
        dpP1.Y = SideBLDartPoint.Y - 1.5
        AddLineBP(dpP0, dpP1)


        gActiveCAD.SetLayer(-1, 5)
        gActiveCAD.SetColor(-1, colUSSBack)
        AddLineBP(BArmDepth, SideBUDartPoint)
        AddLineBP(SideBUDartPoint, SideWaistRightDart)
        AddLineBP(SideWaistRightDart, SideBLDartPoint)
        dpP1.X = SideBLDartPoint.X
        dpP1.Y = SideBLDartPoint.Y - 1.5
        AddLineBP(SideBLDartPoint, dpP1)

        ' The side back seam runs from the adjusted arm depth to the waist, then curves to the hip
        ' through a control point 0.25 above it.
        AddLineBP(BArmDepth, BSideWaist)
        dpP0.X = BSideHip.X
        dpP0.Y = BSideHip.Y + 0.25
        AddArcBP(BSideWaist, dpP0, BSideHip)
        dpP1.X = SideBLDartPoint.X
        dpP1.Y = SideBLDartPoint.Y - 1.5
        AddLineBP(BSideHip, dpP1)


        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y - 2
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BArmDepth.Y - 1
        gsPieceName = "Back"
        DrawText(dpP0, 1)

        dpP0.X = BUDartPoint.X + 1
        dpP0.Y = BArmDepth.Y - 1
        gsPieceName = "Back Center Panel"
        DrawText(dpP0, 3)

        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y - 1
        gsPieceName = "Side Back"
        DrawText(dpP0, 5)

        ' add seam allow
        If udtSetting.SeamAll > 0 Then AddSeams(1, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(3, colUSBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(5, colUSSBack, True)

        dpP0.X = -(FHip + 2)
        dpP0.Y = 0
        SeparatePieces(5, dpP0)
        ' The side back goes to the left of the drafted front by the hip half plus 2, and each
        ' further panel goes 5 further out. For example, FHip 10 puts the side back at -12, the
        ' centre panel at -17 and the back at -22. The first and last offsets are kept in
        ' gdSideBackXOffset and gdBackXOffset.
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 5
        SeparatePieces(3, dpP0)
        dpP0.X = dpP0.X - 5
        SeparatePieces(1, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

End Module
