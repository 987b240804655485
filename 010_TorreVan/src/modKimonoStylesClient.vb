''' <summary>
''' Builds client-sized kimono pattern points and writes them into the ClientX/ClientY arrays, each
''' sized 0 to 68. Each of the five Friend subs first loads the current body measurements into the
''' module fields for the selected body type. It then derives body points from those measurements
''' and writes its outline at fixed indexes. Four subs lay out a front around the bust point and
''' differ in which outline points are passed through LinePt with the waist dart angle; the fifth
''' lays out a back with a shoulder dart. All subs share the module fields as scratch and rebuild
''' the arrays, so only the last call's points remain. Y is 0 on the waist line and negative below
''' it, and most points come in pairs mirrored about X = 0.
''' </summary>
Module modKimonoStylesClient
    ''' <summary>
    ''' Measurements and derived sizes, filled by the GetWomenClientValues, GetMenClientValues or
    ''' GetChildrenClientValues call and the arithmetic in each sub; as module fields they keep
    ''' their values from one call to the next.
    ''' </summary>
    Dim SideLength As Double = 0
    Dim LegLength As Double = 0
    Dim BWaistDart As Double = 0
    Dim BHem As Double = 0
    Dim BHip As Double = 0
    Dim BHip2 As Double = 0
    Dim BHip4 As Double = 0
    Dim BShldDiff As Double = 0
    Dim BustDepth As Double = 0
    Dim UnderBust As Double = 0
    Dim BicepCir As Double = 0
    Dim WristCir As Double = 0
    Dim CrotchLength As Double = 0
    Dim BShHt As Double = 0
    Dim FrntShwd As Double = 0
    Dim FSlope As Double = 0
    Dim BustApex As Double = 0
    Dim Ff As Double = 0
    Dim FSW As Double = 0
    Dim FShHt As Double = 0
    Dim Cf As Double = 0
    Dim ShLth As Double = 0
    Dim ChestCir As Double = 0
    Dim Cb As Double = 0
    Dim BackShwd As Double = 0
    Dim BSlope As Double = 0
    Dim NeckCir As Double = 0
    Dim WaistCir As Double = 0
    Dim ShWrist As Double = 0
    Dim Outseam As Double = 0
    Dim HipCir As Double = 0
    Dim HipDepth As Double = 0
    Dim Crotch As Double = 0
    Dim FChest As Double = 0
    Dim BChest As Double = 0
    Dim Cwd As Double = 0
    Dim Dart As Double = 0
    Dim FWDart As Double = 0
    Dim Depth As Double = 0
    Dim BodyWid As Double = 0
    Dim Chest As Double = 0
    Dim Fb As Double = 0
    Dim BSw As Double = 0
    Dim Blade As Double = 0
    Dim Neck As Double = 0
    Dim FWaist As Double = 0
    Dim BWaist As Double = 0
    Dim FHip As Double = 0
    Dim FShrise As Double = 0
    Dim CbWaist As Double = 0
    Dim Bladelvl As Double = 0
    Dim Sideseam As Double = 0
    Dim Bshlth As Double = 0
    ''' <summary>
    ''' Pattern points: X runs out from the centre line at 0, and Y is 0 on the waist with hem,
    ''' crotch and hip depths as negative values below it.
    ''' </summary>
    Dim SideWaist As Point2d = Nothing
    Dim DartEnd As Point2d = Nothing
    Dim DartAngle As Double = 0
    Dim BustPt As Point2d = Nothing
    Dim ShldNeck As Point2d = Nothing
    Dim ShldArm As Point2d = Nothing
    Dim RightDt As Point2d = Nothing
    Dim LeftDt As Point2d = Nothing
    Dim BShoulderDtPt As Point2d = Nothing
    Dim PtB As Point2d = Nothing
    Dim PtA As Point2d = Nothing
    Dim MidShlth As Point2d = Nothing
    Dim MidBShoulder As Point2d = Nothing
    Dim ArmAtSide As Point2d = Nothing
    Dim PrincessAtHem As Point2d = Nothing
    Dim MidShoulder As Point2d = Nothing
    Dim MidCenter As Point2d = Nothing
    Dim MidSide As Point2d = Nothing
    ''' <summary>
    ''' Distances from the bust point to outline points, measured before LinePt is asked to place a
    ''' dart leg at that same distance from BustPt.
    ''' </summary>
    Dim MidCfLength As Double = 0
    Dim CfNeckLength As Double = 0
    Dim MidNeckLength As Double = 0
    Dim ShoulderNeckLength As Double = 0
    Dim MidShoulderLength As Double = 0
    Dim ArmShoulderLength As Double = 0
    Dim MidChestLength As Double = 0
    Dim ArmSideLength As Double = 0
    Dim MidSideLength As Double = 0
    Dim SideWaistLength As Double = 0
    Dim Fhip4 As Double = 0
    Dim KneeDepth As Double = 0
    Dim Grain As Double = 0
    Dim Fhem As Double = 0
    Dim DartLeg As Point2d = Nothing
    Dim WristPoint As Point2d = Nothing
    Dim BWristPoint As Point2d = Nothing
    Dim dpFirst As Point2d = Nothing
    Dim dpSecond As Point2d = Nothing
    Dim MidUnderarm As Point2d = Nothing
    Dim OverArmAtWrist As Point2d = Nothing
    Dim MidBUnderarm As Point2d = Nothing
    Dim MidBSideseam As Point2d = Nothing
    Dim BOverarmAtWrist As Point2d = Nothing
    ''' <summary>
    ''' Scratch points reloaded for one target after another, so each length or midpoint has to be
    ''' taken before the next reload overwrites them.
    ''' </summary>
    Dim dpP0 As Point2d = Nothing
    Dim dpP1 As Point2d = Nothing
    Dim dpP2 As Point2d = Nothing
    Dim P0 As Point2d = Nothing
    Dim WaistLeft As Point2d = Nothing
    Dim WaistRight As Point2d = Nothing
    Dim WaistDartCenter As Point2d = Nothing
    Dim CenterTop As Point2d = Nothing
    Dim CenterBottom As Point2d = Nothing
    Dim CenterDartCenter As Point2d = Nothing

    ''' <summary>
    ''' Front with the bust shaping spread from the centre front: the neck, shoulder and centre
    ''' targets are each measured from BustPt and passed through LinePt with DartAngle, and the
    ''' centre dart closes between the LinePt leg at 60 to 63 and MidCenter at 64 and 65.
    ''' </summary>
    Friend Sub KimonoCenterDartsClient()
        Try
            ' ReDim without Preserve gives fresh 69-slot arrays of zeros, so 52, 53 and 68, which
            ' this sub sets to zero or never writes, read as the origin; if a step fails, every
            ' index after the last one written stays zero.
            ReDim ClientX(0 To 68)
            ReDim ClientY(0 To 68)

            ' Only BodyType 0, 1 and 2 load measurements; for any other value the fields keep
            ' whatever an earlier call left, or 0 on the first call.
            Select Case udtGlobal.BodyType
                Case 0
                    modAlterStyles.GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch,
                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case 1
                    modAlterStyles.GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                        Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                        BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case 2
                    modAlterStyles.GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                        Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                        BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            ' Cwd ends up as WaistRight.X: with FWDart = 2 * (BustPt.X - Cwd), BustPt.X - FWDart /
            ' 2 reduces to Cwd.
            Cwd = modDartCalculations.CWDart(WaistCir)

            Dart = modDartCalculations.BackDartWidth(ChestCir, WaistCir)

            BodyWid = ChestCir / 2
            FChest = ChestCir / 4

            ' Chest is 0.25 less than FSW and serves as the X of the mid-chest target for
            ' MidChestLength.
            Chest = FSW - 0.25

            ' The bust point lies BustApex / 2 out from centre and BustDepth below Ff; for
            ' example, BustApex 8, Ff 16 and BustDepth 9 give (4, 7).
            BustPt.X = BustApex / 2
            BustPt.Y = Ff - BustDepth

            ' Quarter sizes: HipCir 40 gives FHip 10, the hip half-width at 22/23, and Fhip4 2.5,
            ' which sizes the crotch curve at 26 to 31.
            FHip = HipCir / 4
            Fhip4 = FHip / 4
            FWaist = WaistCir / 4

            ' Grain is the mean of FHip and Fhip4, and Fhem is 0.75 of a quarter of HipCir plus 1;
            ' HipCir 40 gives Grain 6.25 and Fhem 0.75 * 41 / 4 = 7.6875.
            Grain = (FHip + Fhip4) / 2
            Fhem = 0.75 * (HipCir + 1) / 4

            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth

            ' The side waist sits 0.75 inside the hip width, so the side seam from 20 to 22 widens
            ' from waist to hip.
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0

            ' The waist dart ends sit FWDart / 2 on each side of BustPt.X; BustPt.X 4 and Cwd 1.5
            ' give FWDart 5, WaistLeft.X 6.5 and WaistRight.X 1.5. If Cwd exceeds BustPt.X, FWDart
            ' turns negative and the two ends trade sides.
            FWDart = (BustPt.X - Cwd) * 2
            WaistLeft.X = BustPt.X + FWDart / 2
            WaistLeft.Y = 0

            WaistRight.X = BustPt.X - FWDart / 2
            WaistRight.Y = 0

            ' This angle, taken from BustPt and the two waist dart ends, is the one passed to
            ' every LinePt call below, so each relocated leg shares the waist dart's opening.
            DartAngle = modCalculations.CalcAngle(BustPt, WaistLeft, WaistRight)

            ' WaistDartCenter is built from the same two waist points and becomes points 42 and
            ' 43.
            modCalculations.LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            ' The centre-front line runs from the neck at (0, Cf) down to the waist at (0, 0);
            ' MidCenter comes from these two ends and is the target of the centre dart.
            dpP0.X = 0
            dpP0.Y = Cf
            dpP1.X = 0
            dpP1.Y = 0

            modCalculations.LocateMid(dpP0, dpP1, MidCenter)

            ' dpP0 is reloaded with the neck end after the MidCenter call so that CfNeckLength
            ' measures from (0, Cf); LinePt uses that length for points 4 and 5.
            MidCfLength = modCalculations.LINELENGTH(MidCenter, BustPt)
            dpP0.X = 0
            dpP0.Y = Cf
            CfNeckLength = modCalculations.LINELENGTH(dpP0, BustPt)

            ' This offset neck point (FShrise - 0.6875, Cf + 0.8125) is the LinePt target again
            ' for 8/9 and 54 to 59; MidNeckLength matches those calls only while every use keeps
            ' the same two offsets.
            dpP0.X = FShrise - 0.6875
            dpP0.Y = Cf + 0.8125
            MidNeckLength = modCalculations.LINELENGTH(dpP0, BustPt)

            ' The shoulder-neck point (FShrise, Ff) is measured here for the LinePt call that
            ' fills 6 and 7.
            dpP0.X = FShrise 'front shoulder point
            dpP0.Y = Ff
            ShoulderNeckLength = modCalculations.LINELENGTH(dpP0, BustPt)

            dpP0.X = FShrise 'front shoulder point
            dpP0.Y = Ff
            dpP1.X = FSW 'armscye point
            dpP1.Y = FShHt
            modCalculations.LocateMid(dpP0, dpP1, MidShoulder)

            ' MidShoulderLength is the distance LinePt later uses for the shoulder legs at 46 to
            ' 51.
            MidShoulderLength = modCalculations.LINELENGTH(MidShoulder, BustPt)
            dpP0.X = FSW 'armscye point
            dpP0.Y = FShHt
            ArmShoulderLength = modCalculations.LINELENGTH(dpP0, BustPt)

            ' The mid-chest target sits halfway between Depth and Cf in height; for example, Cf 14
            ' and Depth 8 give Y = 3 + 8 = 11.
            dpP0.X = (Chest)
            dpP0.Y = ((Cf - Depth) / 2) + Depth
            MidChestLength = modCalculations.LINELENGTH(dpP0, BustPt)

            dpP0.X = FChest 'armscye
            dpP0.Y = Depth
            ArmSideLength = modCalculations.LINELENGTH(dpP0, BustPt)

            ' MidSide lies between the armscye at chest depth and the side waist; MidSideLength
            ' measures to it and SideWaistLength to the side waist itself.
            dpP0.X = FChest 'armscye
            dpP0.Y = Depth
            dpP1.X = SideWaist.X 'line Mid
            dpP1.Y = SideWaist.Y
            modCalculations.LocateMid(dpP0, dpP1, MidSide)
            MidSideLength = modCalculations.LINELENGTH(MidSide, BustPt)

            SideWaistLength = modCalculations.LINELENGTH(SideWaist, BustPt)

            dpP0.X = FShrise 'front shoulder point
            dpP0.Y = Ff
            dpP1.X = FSW 'armscye point
            dpP1.Y = FShHt
            ' These are the MidShoulder and MidSide values the sleeve placement and points 10, 11,
            ' 18 and 19 read.
            modCalculations.LocateMid(dpP0, dpP1, MidShoulder)

            modCalculations.LocateMid(ArmAtSide, SideWaist, MidSide)

            dpP1.X = FSW
            dpP1.Y = FShHt

            ' Locate is given MidShoulder, the armscye point and the ShWrist length, and fills
            ' OverArmAtWrist, the sleeve top at the wrist; MidShoulder must be set before this
            ' call.
            modCalculations.Locate(MidShoulder, dpP1, ShWrist, OverArmAtWrist)

            WristPoint.X = OverArmAtWrist.X
            ' The wrist point shares the sleeve top's X and sits at -WristCir / 2, so a WristCir
            ' of 6 puts it at Y = -3.
            WristPoint.Y = -(WristCir / 2)

            ' Only the X of the LocateMid result is kept, because Y is then forced to the wrist
            ' level; the underarm point therefore lies level with the wrist, between it and
            ' ArmAtSide.
            modCalculations.LocateMid(WristPoint, ArmAtSide, MidUnderarm)
            MidUnderarm.Y = (-(WristCir / 2))

            ' The princess line drops straight from the bust point to the hem at -Outseam and
            ' fills points 66 and 67.
            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = (-Outseam)

            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = (-Outseam)

            ' Points 0 to 3 lie on the centre line: waist, hem, crotch depth, then the waist
            ' again.
            ClientX(0) = 0 : ClientY(0) = 0
            ClientX(1) = 0 : ClientY(1) = -Outseam
            ClientX(2) = 0 : ClientY(2) = -Crotch
            ClientX(3) = 0 : ClientY(3) = 0

            ' LinePt receives the bust point, the centre-front neck target, that target's own
            ' distance CfNeckLength and DartAngle, and returns DartLeg; the pair at 4/5 is that
            ' leg and its mirror, so 4 need not stay on X = 0.
            dpP1.X = 0
            dpP1.Y = Cf
            modCalculations.LinePt(BustPt, dpP1, CfNeckLength, DartAngle, DartLeg)
            ClientX(4) = DartLeg.X
            ClientY(4) = DartLeg.Y
            ClientX(5) = -DartLeg.X
            ClientY(5) = DartLeg.Y

            ' The shoulder-neck point goes through LinePt at ShoulderNeckLength to give 6 and 7.
            dpP1.X = FShrise
            dpP1.Y = Ff
            modCalculations.LinePt(BustPt, dpP1, ShoulderNeckLength, DartAngle, DartLeg)
            ClientX(6) = DartLeg.X
            ClientY(6) = DartLeg.Y
            ClientX(7) = -DartLeg.X
            ClientY(7) = DartLeg.Y

            ' The offset neck point goes through LinePt at MidNeckLength to give 8 and 9, using
            ' the same offsets that MidNeckLength was measured with.
            dpP1.X = FShrise - 0.6875
            dpP1.Y = Cf + 0.8125
            modCalculations.LinePt(BustPt, dpP1, MidNeckLength, DartAngle, DartLeg)
            ClientX(8) = DartLeg.X
            ClientY(8) = DartLeg.Y
            ClientX(9) = -DartLeg.X
            ClientY(9) = DartLeg.Y

            ' Points 10 to 21 are written as computed, each mirrored by negating X: mid-shoulder,
            ' sleeve top and bottom at the wrist, underarm, mid-side and side waist.
            ClientX(10) = MidShoulder.X : ClientY(10) = MidShoulder.Y
            ClientX(11) = -MidShoulder.X : ClientY(11) = MidShoulder.Y
            ClientX(12) = OverArmAtWrist.X : ClientY(12) = OverArmAtWrist.Y
            ClientX(13) = -OverArmAtWrist.X : ClientY(13) = OverArmAtWrist.Y
            ClientX(14) = WristPoint.X : ClientY(14) = WristPoint.Y
            ClientX(15) = -WristPoint.X : ClientY(15) = WristPoint.Y
            ClientX(16) = MidUnderarm.X : ClientY(16) = MidUnderarm.Y
            ClientX(17) = -MidUnderarm.X : ClientY(17) = MidUnderarm.Y
            ClientX(18) = MidSide.X : ClientY(18) = MidSide.Y
            ClientX(19) = -MidSide.X : ClientY(19) = MidSide.Y
            ClientX(20) = SideWaist.X : ClientY(20) = SideWaist.Y
            ClientX(21) = -SideWaist.X : ClientY(21) = SideWaist.Y

            ClientX(22) = FHip : ClientY(22) = -HipDepth 'Front Hip
            ClientX(23) = -FHip : ClientY(23) = -HipDepth

            ' Garment type 6 narrows the hem: with HipCir 40, point 24 goes to 10 - 6.25 + 3.84375
            ' = 7.59375 instead of FHip 10. Any other type keeps the side seam straight down from
            ' the hip.
            If udtStyle.iGarmentType = 6 Then
                ClientX(24) = FHip - Grain + (Fhem / 2)
                ClientY(24) = -Outseam
                ClientX(25) = -(FHip - Grain + (Fhem / 2))
                ClientY(25) = -Outseam
            Else
                ClientX(24) = FHip : ClientY(24) = -Outseam
                ClientX(25) = -FHip : ClientY(25) = -Outseam
            End If

            ' In Visual Basic, 3 / 4 is Double division and adds 0.75. With Fhip4 2.5, point 26
            ' sits at (0.625, -Crotch + 0.625), 28 and 29 at X -2.5 and +2.5 on the crotch line,
            ' and 30 at X -1.75, 2.5 below it. Here 28 takes the negative X, unlike the pairs
            ' around it.
            ClientX(26) = (Fhip4 / 4) : ClientY(26) = -Crotch + (Fhip4 / 4) 'Front Crotch curve
            ClientX(27) = -(Fhip4 / 4) : ClientY(27) = -Crotch + (Fhip4 / 4)
            ClientX(28) = -Fhip4 : ClientY(28) = -Crotch
            ClientX(29) = Fhip4 : ClientY(29) = -Crotch
            ClientX(30) = -Fhip4 + 3 / 4 : ClientY(30) = -Crotch - Fhip4
            ClientX(31) = -(-Fhip4 + 3 / 4) : ClientY(31) = -Crotch - Fhip4

            ' The hem points 32/33 lie Fhem / 2 on the other side of FHip - Grain from 24; with
            ' HipCir 40 that is 3.75 - 3.84375 = -0.09375, so 32 falls just across the centre
            ' line.
            ClientX(32) = FHip - Grain - (Fhem / 2) : ClientY(32) = -Outseam
            ClientX(33) = -(FHip - Grain - (Fhem / 2)) : ClientY(33) = -Outseam
            ' The knee points lie Fhem / 2 on each side of centre at KneeDepth, with 34 taking the
            ' negative X.
            ClientX(34) = -(Fhem / 2) : ClientY(34) = KneeDepth
            ClientX(35) = (Fhem / 2) : ClientY(35) = KneeDepth


            ' The bust point goes at 36/37, and the princess line meets hip depth below it at
            ' 38/39.
            ClientX(36) = BustPt.X : ClientY(36) = BustPt.Y
            ClientX(37) = -BustPt.X : ClientY(37) = BustPt.Y

            ClientX(38) = BustPt.X : ClientY(38) = -HipDepth
            ClientX(39) = -BustPt.X : ClientY(39) = -HipDepth

            ' The waist dart sits at 40 to 45: WaistRight (equal to Cwd), then its centre, then
            ' WaistLeft.
            ClientX(40) = WaistRight.X : ClientY(40) = WaistRight.Y
            ClientX(41) = -WaistRight.X : ClientY(41) = WaistRight.Y

            ClientX(42) = WaistDartCenter.X : ClientY(42) = WaistDartCenter.Y
            ClientX(43) = -WaistDartCenter.X : ClientY(43) = WaistDartCenter.Y
            ClientX(44) = WaistLeft.X : ClientY(44) = WaistLeft.Y
            ClientX(45) = -WaistLeft.X : ClientY(45) = WaistLeft.Y

            ' MidShoulder goes through LinePt at MidShoulderLength; the resulting leg fills both
            ' 46/47 and 48/49, and an identical call fills 50/51.
            dpP1.X = MidShoulder.X
            dpP1.Y = MidShoulder.Y
            modCalculations.LinePt(BustPt, dpP1, MidShoulderLength, DartAngle, DartLeg)

            ClientX(46) = DartLeg.X
            ClientY(46) = DartLeg.Y
            ClientX(47) = -DartLeg.X
            ClientY(47) = DartLeg.Y

            ClientX(48) = DartLeg.X
            ClientY(48) = DartLeg.Y
            ClientX(49) = -DartLeg.X
            ClientY(49) = DartLeg.Y

            dpP1.X = MidShoulder.X
            dpP1.Y = MidShoulder.Y
            modCalculations.LinePt(BustPt, dpP1, MidShoulderLength, DartAngle, DartLeg)

            ClientX(50) = DartLeg.X
            ClientY(50) = DartLeg.Y
            ClientX(51) = -DartLeg.X
            ClientY(51) = DartLeg.Y

            ' Points 52 and 53 are written as the origin.
            ClientX(52) = 0
            ClientY(52) = 0
            ClientX(53) = 0
            ClientY(53) = 0

            ' The offset neck point goes through LinePt for 54 to 57, and an identical call fills
            ' 58 and 59.
            dpP1.X = FShrise - 0.6875
            dpP1.Y = Cf + 0.8125
            modCalculations.LinePt(BustPt, dpP1, MidNeckLength, DartAngle, DartLeg)
            ClientX(54) = DartLeg.X
            ClientY(54) = DartLeg.Y
            ClientX(55) = -DartLeg.X
            ClientY(55) = DartLeg.Y

            ClientX(56) = DartLeg.X
            ClientY(56) = DartLeg.Y
            ClientX(57) = -DartLeg.X
            ClientY(57) = DartLeg.Y

            dpP1.X = FShrise - 0.6875
            dpP1.Y = Cf + 0.8125
            modCalculations.LinePt(BustPt, dpP1, MidNeckLength, DartAngle, DartLeg)
            ClientX(58) = DartLeg.X
            ClientY(58) = DartLeg.Y
            ClientX(59) = -DartLeg.X
            ClientY(59) = DartLeg.Y

            ' MidCenter at MidCfLength gives the centre dart leg at 60 to 63, while 64 and 65 both
            ' hold MidCenter itself, unmirrored.
            dpP1.X = MidCenter.X
            dpP1.Y = MidCenter.Y
            modCalculations.LinePt(BustPt, dpP1, MidCfLength, DartAngle, DartLeg)
            ClientX(60) = DartLeg.X
            ClientY(60) = DartLeg.Y
            ClientX(61) = -DartLeg.X
            ClientY(61) = DartLeg.Y
            ClientX(62) = DartLeg.X
            ClientY(62) = DartLeg.Y
            ClientX(63) = -DartLeg.X
            ClientY(63) = DartLeg.Y

            ClientX(64) = MidCenter.X
            ClientY(64) = MidCenter.Y
            ClientX(65) = MidCenter.X
            ClientY(65) = MidCenter.Y

            ' 66 and 67 end the princess line at the hem; index 68 is never written and stays
            ' zero.
            ClientX(66) = PrincessAtHem.X : ClientY(66) = PrincessAtHem.Y
            ClientX(67) = -PrincessAtHem.X : ClientY(67) = PrincessAtHem.Y

        Catch ex As Exception
            ' On failure, the sub passes its own name and the exception to GeneralError and
            ' returns normally, leaving the arrays filled only up to the failing step.
            Dim strFuncName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            modErrorCode.GeneralError(strFuncName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Front whose bust shaping opens at the neck: centre front stays at (0, Cf), 54 to 57 hold the
    ''' offset neck point as given, and 58/59 hold the LinePt leg from it. The shoulder and
    ''' neck-point legs at 6 to 9 and 46 to 51 follow the centre-dart front, and 60 to 65 are left
    ''' at zero.
    ''' </summary>
    Friend Sub KimonoNeckDartsClient()
        Try
            ' Fresh zeroed arrays; 60 to 65 and 68 are never set here and read as the origin.
            ReDim ClientX(0 To 68)
            ReDim ClientY(0 To 68)

            ' Body types outside 0 to 2 skip the load, so the fields keep values from an earlier
            ' call.
            Select Case udtGlobal.BodyType
                Case 0
                    modAlterStyles.GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch,
                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case 1
                    modAlterStyles.GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                        Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                        BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case 2
                    modAlterStyles.GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                        Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                        BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            ' Every derivation from here through the sleeve matches KimonoCenterDartsClient step
            ' for step, so a change to one derivation has to be made in each front sub to keep the
            ' fronts alike.
            Cwd = modDartCalculations.CWDart(WaistCir)

            Dart = modDartCalculations.BackDartWidth(ChestCir, WaistCir)

            BodyWid = ChestCir / 2
            FChest = ChestCir / 4

            Chest = FSW - 0.25

            BustPt.X = BustApex / 2
            BustPt.Y = Ff - BustDepth

            FHip = HipCir / 4
            Fhip4 = FHip / 4
            FWaist = WaistCir / 4

            Grain = (FHip + Fhip4) / 2
            Fhem = (0.75 * (HipCir + 1) / 4)

            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0
            ' WaistRight.X again reduces to Cwd, and WaistLeft.X to 2 * BustPt.X - Cwd.
            FWDart = ((BustPt.X - Cwd) * 2)
            WaistLeft.X = (BustPt.X + (FWDart / 2))
            WaistLeft.Y = 0
            WaistRight.X = (BustPt.X - (FWDart / 2))
            WaistRight.Y = 0

            ' DartAngle feeds the LinePt calls for 6 to 9, 46 to 51 and 58/59 in this sub.
            DartAngle = modCalculations.CalcAngle(BustPt, WaistLeft, WaistRight)

            modCalculations.LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            dpP0.X = 0
            dpP0.Y = Cf
            dpP1.X = 0
            dpP1.Y = 0

            modCalculations.LocateMid(dpP0, dpP1, MidCenter)
            MidCfLength = modCalculations.LINELENGTH(MidCenter, BustPt)
            dpP0.X = 0
            dpP0.Y = Cf
            CfNeckLength = modCalculations.LINELENGTH(dpP0, BustPt)

            ' The offset pair must match the one used for 54 to 59 and for the LinePt targets
            ' below, or the legs will sit at the wrong distance.
            dpP0.X = FShrise - 0.6875
            dpP0.Y = Cf + 0.8125
            MidNeckLength = modCalculations.LINELENGTH(dpP0, BustPt)

            dpP0.X = FShrise 'front shoulder point
            dpP0.Y = Ff
            ShoulderNeckLength = modCalculations.LINELENGTH(dpP0, BustPt)

            dpP0.X = FShrise 'front shoulder point
            dpP0.Y = Ff
            dpP1.X = FSW 'armscye point
            dpP1.Y = FShHt
            modCalculations.LocateMid(dpP0, dpP1, MidShoulder)

            MidShoulderLength = modCalculations.LINELENGTH(MidShoulder, BustPt)
            dpP0.X = FSW 'armscye point
            dpP0.Y = FShHt
            ArmShoulderLength = modCalculations.LINELENGTH(dpP0, BustPt)

            dpP0.X = (Chest)
            dpP0.Y = ((Cf - Depth) / 2) + Depth
            MidChestLength = modCalculations.LINELENGTH(dpP0, BustPt)

            dpP0.X = FChest 'armscye
            dpP0.Y = Depth
            ArmSideLength = modCalculations.LINELENGTH(dpP0, BustPt)

            dpP0.X = FChest 'armscye
            dpP0.Y = Depth
            dpP1.X = SideWaist.X 'line Mid
            dpP1.Y = SideWaist.Y
            modCalculations.LocateMid(dpP0, dpP1, MidSide)
            MidSideLength = modCalculations.LINELENGTH(MidSide, BustPt)

            SideWaistLength = modCalculations.LINELENGTH(SideWaist, BustPt)

            dpP0.X = FShrise 'front shoulder point
            dpP0.Y = Ff
            dpP1.X = FSW 'armscye point
            dpP1.Y = FShHt
            modCalculations.LocateMid(dpP0, dpP1, MidShoulder)

            modCalculations.LocateMid(ArmAtSide, SideWaist, MidSide)

            dpP1.X = FSW
            dpP1.Y = FShHt
            ' The sleeve top at the wrist is placed from the MidShoulder set just above; the wrist
            ' and underarm points take their X from it.
            modCalculations.Locate(MidShoulder, dpP1, ShWrist, OverArmAtWrist)
            WristPoint.X = OverArmAtWrist.X
            WristPoint.Y = -(WristCir / 2)
            modCalculations.LocateMid(WristPoint, ArmAtSide, MidUnderarm)
            MidUnderarm.Y = (-(WristCir / 2))
            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = (-Outseam)

            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = (-Outseam)

            ClientX(0) = 0 : ClientY(0) = 0
            ClientX(1) = 0 : ClientY(1) = -Outseam
            ClientX(2) = 0 : ClientY(2) = -Crotch
            ClientX(3) = 0 : ClientY(3) = 0

            ' The centre-front neck point stays on the centre line, so 4 and 5 are both (0, Cf).
            ClientX(4) = 0 : ClientY(4) = Cf
            ClientX(5) = 0 : ClientY(5) = Cf

            ' The shoulder-neck and offset neck points still pass through LinePt, each at its own
            ' distance from BustPt.
            dpP1.X = FShrise
            dpP1.Y = Ff
            modCalculations.LinePt(BustPt, dpP1, ShoulderNeckLength, DartAngle, DartLeg)
            ClientX(6) = DartLeg.X
            ClientY(6) = DartLeg.Y
            ClientX(7) = -DartLeg.X
            ClientY(7) = DartLeg.Y

            dpP1.X = FShrise - 0.6875
            dpP1.Y = Cf + 0.8125
            modCalculations.LinePt(BustPt, dpP1, MidNeckLength, DartAngle, DartLeg)
            ClientX(8) = DartLeg.X
            ClientY(8) = DartLeg.Y
            ClientX(9) = -DartLeg.X
            ClientY(9) = DartLeg.Y


            ClientX(10) = MidShoulder.X : ClientY(10) = MidShoulder.Y
            ClientX(11) = -MidShoulder.X : ClientY(11) = MidShoulder.Y
            ClientX(12) = OverArmAtWrist.X : ClientY(12) = OverArmAtWrist.Y
            ClientX(13) = -OverArmAtWrist.X : ClientY(13) = OverArmAtWrist.Y
            ClientX(14) = WristPoint.X : ClientY(14) = WristPoint.Y
            ClientX(15) = -WristPoint.X : ClientY(15) = WristPoint.Y
            ClientX(16) = MidUnderarm.X : ClientY(16) = MidUnderarm.Y
            ClientX(17) = -MidUnderarm.X : ClientY(17) = MidUnderarm.Y
            ClientX(18) = MidSide.X : ClientY(18) = MidSide.Y
            ClientX(19) = -MidSide.X : ClientY(19) = MidSide.Y
            ClientX(20) = SideWaist.X : ClientY(20) = SideWaist.Y
            ClientX(21) = -SideWaist.X : ClientY(21) = SideWaist.Y

            ClientX(22) = FHip : ClientY(22) = -HipDepth 'Front Hip
            ClientX(23) = -FHip : ClientY(23) = -HipDepth

            ' Garment type 6 uses the same narrowed hem as the other fronts.
            If udtStyle.iGarmentType = 6 Then
                ClientX(24) = FHip - Grain + (Fhem / 2)
                ClientY(24) = -Outseam
                ClientX(25) = -(FHip - Grain + (Fhem / 2))
                ClientY(25) = -Outseam
            Else
                ClientX(24) = FHip : ClientY(24) = -Outseam
                ClientX(25) = -FHip : ClientY(25) = -Outseam
            End If

            ' -Fhip4 / 4 negates before dividing, which gives the same value as -(Fhip4 / 4) in
            ' the other fronts.
            ClientX(26) = Fhip4 / 4 : ClientY(26) = -Crotch + Fhip4 / 4 'Front Crotch curve
            ClientX(27) = -Fhip4 / 4 : ClientY(27) = -Crotch + Fhip4 / 4
            ClientX(28) = -Fhip4 : ClientY(28) = -Crotch
            ClientX(29) = Fhip4 : ClientY(29) = -Crotch
            ClientX(30) = -Fhip4 + 3 / 4 : ClientY(30) = -Crotch - Fhip4
            ClientX(31) = -(-Fhip4 + 3 / 4) : ClientY(31) = -Crotch - Fhip4

            ClientX(32) = FHip - Grain - (Fhem / 2) : ClientY(32) = -Outseam
            ClientX(33) = -(FHip - Grain - (Fhem / 2)) : ClientY(33) = -Outseam

            ClientX(34) = -(Fhem / 2) : ClientY(34) = KneeDepth
            ClientX(35) = (Fhem / 2) : ClientY(35) = KneeDepth

            ClientX(36) = BustPt.X : ClientY(36) = BustPt.Y
            ClientX(37) = -BustPt.X : ClientY(37) = BustPt.Y

            ClientX(38) = BustPt.X : ClientY(38) = -HipDepth
            ClientX(39) = -BustPt.X : ClientY(39) = -HipDepth

            ClientX(40) = WaistRight.X : ClientY(40) = WaistRight.Y
            ClientX(41) = -WaistRight.X : ClientY(41) = WaistRight.Y
            ClientX(42) = WaistDartCenter.X : ClientY(42) = WaistDartCenter.Y
            ClientX(43) = -WaistDartCenter.X : ClientY(43) = WaistDartCenter.Y
            ClientX(44) = WaistLeft.X : ClientY(44) = WaistLeft.Y
            ClientX(45) = -WaistLeft.X : ClientY(45) = WaistLeft.Y

            ' The shoulder legs at 46 to 51 are placed the same way as in the centre-dart front.
            dpP1.X = MidShoulder.X
            dpP1.Y = MidShoulder.Y
            modCalculations.LinePt(BustPt, dpP1, MidShoulderLength, DartAngle, DartLeg)
            ClientX(46) = DartLeg.X
            ClientY(46) = DartLeg.Y
            ClientX(47) = -DartLeg.X
            ClientY(47) = DartLeg.Y
            ClientX(48) = DartLeg.X
            ClientY(48) = DartLeg.Y
            ClientX(49) = -DartLeg.X
            ClientY(49) = DartLeg.Y

            dpP1.X = MidShoulder.X
            dpP1.Y = MidShoulder.Y
            modCalculations.LinePt(BustPt, dpP1, MidShoulderLength, DartAngle, DartLeg)
            ClientX(50) = DartLeg.X
            ClientY(50) = DartLeg.Y
            ClientX(51) = -DartLeg.X
            ClientY(51) = DartLeg.Y

            'up to Point 59 for double neck dart 
            ClientX(52) = 0
            ' Together with the zero fill from ReDim, points 52 and 53 both read as (0, 0).
            ClientX(52) = 0
            ClientY(53) = 0
            ClientY(53) = 0

            ' Points 54 to 57 keep the offset neck point where it is, on both sides, while 58 and
            ' 59 take the LinePt leg; the neck dart spans between these two positions.
            ClientX(54) = FShrise - 0.6875
            ClientY(54) = (Cf + 0.8125)
            ClientX(55) = -(FShrise - 0.6875)
            ClientY(55) = Cf + 0.8125
            ClientX(56) = FShrise - 0.6875
            ClientY(56) = (Cf + 0.8125)
            ClientX(57) = -(FShrise - 0.6875)
            ClientY(57) = Cf + 0.8125

            dpP1.X = FShrise - 0.6875
            dpP1.Y = Cf + 0.8125
            modCalculations.LinePt(BustPt, dpP1, MidNeckLength, DartAngle, DartLeg)
            ClientX(58) = DartLeg.X
            ClientY(58) = DartLeg.Y
            ClientX(59) = -DartLeg.X
            ClientY(59) = DartLeg.Y

            ' The princess points end at the hem; 60 to 65 and 68 keep the zeros from ReDim.
            ClientX(66) = PrincessAtHem.X : ClientY(66) = PrincessAtHem.Y
            ClientX(67) = -PrincessAtHem.X : ClientY(67) = PrincessAtHem.Y

        Catch ex As Exception
            ' Errors are reported with the sub's name and swallowed; points written before the
            ' failure remain.
            Dim strFuncName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            modErrorCode.GeneralError(strFuncName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Front whose bust shaping opens at mid-shoulder: the neckline 4 to 9 uses the measured points
    ''' unmoved, 46 to 49 hold MidShoulder itself, and only 50/51 come from LinePt, so the dart
    ''' spans from MidShoulder to that leg.
    ''' </summary>
    Friend Sub KimonoShoulderDartsClient()
        Try
            ' Points 52 to 65 and 68 are not written in this layout and stay zero.
            ReDim ClientX(0 To 68)
            ReDim ClientY(0 To 68)


            Select Case udtGlobal.BodyType
                Case 0
                    modAlterStyles.GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch,
                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case 1
                    modAlterStyles.GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                        Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                        BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case 2
                    modAlterStyles.GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                        Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                        BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            ' Cwd drives FWDart, and through it both waist dart ends and DartAngle.
            Cwd = modDartCalculations.CWDart(WaistCir)

            Dart = modDartCalculations.BackDartWidth(ChestCir, WaistCir)

            BodyWid = ChestCir / 2
            FChest = ChestCir / 4

            Chest = FSW - 0.25

            BustPt.X = BustApex / 2
            BustPt.Y = Ff - BustDepth

            FHip = HipCir / 4
            Fhip4 = FHip / 4
            FWaist = WaistCir / 4

            Grain = (FHip + Fhip4) / 2
            Fhem = (0.75 * (HipCir + 1) / 4)

            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0
            FWDart = ((BustPt.X - Cwd) * 2)
            WaistLeft.X = (BustPt.X + (FWDart / 2))
            WaistLeft.Y = 0
            WaistRight.X = (BustPt.X - (FWDart / 2))
            WaistRight.Y = 0

            ' In this sub DartAngle reaches a single LinePt call, the one for 50 and 51.
            DartAngle = modCalculations.CalcAngle(BustPt, WaistLeft, WaistRight)

            modCalculations.LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            dpP0.X = 0
            dpP0.Y = Cf
            dpP1.X = 0
            dpP1.Y = 0

            modCalculations.LocateMid(dpP0, dpP1, MidCenter)
            MidCfLength = modCalculations.LINELENGTH(MidCenter, BustPt)
            dpP0.X = 0
            dpP0.Y = Cf
            CfNeckLength = modCalculations.LINELENGTH(dpP0, BustPt)

            dpP0.X = FShrise - 0.6875
            dpP0.Y = Cf + 0.8125
            MidNeckLength = modCalculations.LINELENGTH(dpP0, BustPt)

            dpP0.X = FShrise 'front shoulder point
            dpP0.Y = Ff
            ShoulderNeckLength = modCalculations.LINELENGTH(dpP0, BustPt)

            dpP0.X = FShrise 'front shoulder point
            dpP0.Y = Ff
            dpP1.X = FSW 'armscye point
            dpP1.Y = FShHt
            modCalculations.LocateMid(dpP0, dpP1, MidShoulder)

            ' MidShoulderLength, taken from this MidShoulder, is the distance LinePt uses for 50
            ' and 51.
            MidShoulderLength = modCalculations.LINELENGTH(MidShoulder, BustPt)
            dpP0.X = FSW 'armscye point
            dpP0.Y = FShHt
            ArmShoulderLength = modCalculations.LINELENGTH(dpP0, BustPt)

            dpP0.X = Chest
            dpP0.Y = ((Cf - Depth) / 2) + Depth
            MidChestLength = modCalculations.LINELENGTH(dpP0, BustPt)

            dpP0.X = FChest 'armscye
            dpP0.Y = Depth
            ArmSideLength = modCalculations.LINELENGTH(dpP0, BustPt)

            dpP0.X = FChest 'armscye
            dpP0.Y = Depth
            dpP1.X = SideWaist.X 'line Mid
            dpP1.Y = SideWaist.Y
            modCalculations.LocateMid(dpP0, dpP1, MidSide)
            MidSideLength = modCalculations.LINELENGTH(MidSide, BustPt)

            SideWaistLength = modCalculations.LINELENGTH(SideWaist, BustPt)

            dpP0.X = FShrise 'front shoulder point
            dpP0.Y = Ff
            dpP1.X = FSW 'armscye point
            dpP1.Y = FShHt
            modCalculations.LocateMid(dpP0, dpP1, MidShoulder)

            modCalculations.LocateMid(ArmAtSide, SideWaist, MidSide)

            dpP1.X = FSW
            dpP1.Y = FShHt
            modCalculations.Locate(MidShoulder, dpP1, ShWrist, OverArmAtWrist)
            WristPoint.X = OverArmAtWrist.X
            WristPoint.Y = -(WristCir / 2)
            modCalculations.LocateMid(WristPoint, ArmAtSide, MidUnderarm)
            MidUnderarm.Y = -(WristCir / 2)
            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam

            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam

            ClientX(0) = 0 : ClientY(0) = 0
            ClientX(1) = 0 : ClientY(1) = -Outseam
            ClientX(2) = 0 : ClientY(2) = -Crotch
            ClientX(3) = 0 : ClientY(3) = 0

            ' The neckline has no rotation: centre front (0, Cf) at 4/5, shoulder-neck (FShrise,
            ' Ff) at 6/7 and the offset neck point at 8/9.
            ClientX(4) = 0 : ClientY(4) = Cf
            ClientX(5) = 0 : ClientY(5) = Cf

            ClientX(6) = FShrise : ClientY(6) = Ff
            ClientX(7) = -FShrise : ClientY(7) = Ff

            ClientX(8) = FShrise - 0.6875
            ClientY(8) = Cf + 0.8125
            ClientX(9) = -(FShrise - 0.6875)
            ClientY(9) = Cf + 0.8125

            ClientX(10) = MidShoulder.X : ClientY(10) = MidShoulder.Y
            ClientX(11) = -MidShoulder.X : ClientY(11) = MidShoulder.Y
            ClientX(12) = OverArmAtWrist.X : ClientY(12) = OverArmAtWrist.Y
            ClientX(13) = -OverArmAtWrist.X : ClientY(13) = OverArmAtWrist.Y
            ClientX(14) = WristPoint.X : ClientY(14) = WristPoint.Y
            ClientX(15) = -WristPoint.X : ClientY(15) = WristPoint.Y
            ClientX(16) = MidUnderarm.X : ClientY(16) = MidUnderarm.Y
            ClientX(17) = -MidUnderarm.X : ClientY(17) = MidUnderarm.Y
            ClientX(18) = MidSide.X : ClientY(18) = MidSide.Y
            ClientX(19) = -MidSide.X : ClientY(19) = MidSide.Y
            ClientX(20) = SideWaist.X : ClientY(20) = SideWaist.Y
            ClientX(21) = -SideWaist.X : ClientY(21) = SideWaist.Y

            ClientX(22) = FHip : ClientY(22) = -HipDepth 'Front Hip
            ClientX(23) = -FHip : ClientY(23) = -HipDepth

            If udtStyle.iGarmentType = 6 Then
                ClientX(24) = FHip - Grain + (Fhem / 2)
                ClientY(24) = -Outseam
                ClientX(25) = -(FHip - Grain + (Fhem / 2))
                ClientY(25) = -Outseam
            Else
                ClientX(24) = FHip : ClientY(24) = -Outseam
                ClientX(25) = -FHip : ClientY(25) = -Outseam
            End If

            ClientX(26) = Fhip4 / 4 : ClientY(26) = -Crotch + Fhip4 / 4 'Front Crotch curve
            ClientX(27) = -Fhip4 / 4 : ClientY(27) = -Crotch + Fhip4 / 4
            ClientX(28) = -Fhip4 : ClientY(28) = -Crotch
            ClientX(29) = Fhip4 : ClientY(29) = -Crotch
            ClientX(30) = -Fhip4 + 3 / 4 : ClientY(30) = -Crotch - Fhip4
            ClientX(31) = -(-Fhip4 + 3 / 4) : ClientY(31) = -Crotch - Fhip4

            ClientX(32) = FHip - Grain - (Fhem / 2) : ClientY(32) = -Outseam
            ClientX(33) = -(FHip - Grain - (Fhem / 2)) : ClientY(33) = -Outseam

            ClientX(34) = -(Fhem / 2) : ClientY(34) = KneeDepth
            ClientX(35) = (Fhem / 2) : ClientY(35) = KneeDepth

            ClientX(36) = BustPt.X : ClientY(36) = BustPt.Y
            ClientX(37) = -BustPt.X : ClientY(37) = BustPt.Y

            ClientX(38) = BustPt.X : ClientY(38) = -HipDepth
            ClientX(39) = -BustPt.X : ClientY(39) = -HipDepth

            ClientX(40) = WaistRight.X : ClientY(40) = WaistRight.Y
            ClientX(41) = -WaistRight.X : ClientY(41) = WaistRight.Y
            ClientX(42) = WaistDartCenter.X : ClientY(42) = WaistDartCenter.Y
            ClientX(43) = -WaistDartCenter.X : ClientY(43) = WaistDartCenter.Y
            ClientX(44) = WaistLeft.X : ClientY(44) = WaistLeft.Y
            ClientX(45) = -WaistLeft.X : ClientY(45) = WaistLeft.Y

            ' MidShoulder is written twice, at 46/48 and mirrored at 47/49, as the unmoved side of
            ' the shoulder dart.
            ClientX(46) = MidShoulder.X : ClientY(46) = MidShoulder.Y
            ClientX(47) = -MidShoulder.X : ClientY(47) = MidShoulder.Y
            ClientX(48) = MidShoulder.X : ClientY(48) = MidShoulder.Y
            ClientX(49) = -MidShoulder.X : ClientY(49) = MidShoulder.Y

            dpP1.X = MidShoulder.X
            dpP1.Y = MidShoulder.Y
            ' The one LinePt call in this sub: MidShoulder at MidShoulderLength, giving the moved
            ' leg at 50 and 51.
            modCalculations.LinePt(BustPt, dpP1, MidShoulderLength, DartAngle, DartLeg)
            ClientX(50) = DartLeg.X
            ClientY(50) = DartLeg.Y
            ClientX(51) = -DartLeg.X
            ClientY(51) = DartLeg.Y

            ' Princess line at the hem; every index from 52 through 65 stays zero.
            ClientX(66) = PrincessAtHem.X : ClientY(66) = PrincessAtHem.Y
            ClientX(67) = -PrincessAtHem.X : ClientY(67) = PrincessAtHem.Y

        Catch ex As Exception
            Dim strFuncName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The failure is reported and swallowed, so callers see partly filled arrays.
            modErrorCode.GeneralError(strFuncName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Front that keeps all the bust shaping in the waist dart: no LinePt call is made, the
    ''' neckline and shoulder are written as measured, and only points 0 to 45, 66 and 67 are
    ''' filled, leaving 46 to 65 and 68 at zero.
    ''' </summary>
    Friend Sub KimonoWaistDartsClient()
        Try
            ReDim ClientX(0 To 68)
            ReDim ClientY(0 To 68)

            Select Case udtGlobal.BodyType
                Case 0
                    modAlterStyles.GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch,
                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case 1
                    modAlterStyles.GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                        Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                        BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case 2
                    modAlterStyles.GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                        Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                        BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            Cwd = modDartCalculations.CWDart(WaistCir)

            Dart = modDartCalculations.BackDartWidth(ChestCir, WaistCir)

            BodyWid = ChestCir / 2
            FChest = ChestCir / 4

            Chest = FSW - 0.25

            BustPt.X = BustApex / 2
            BustPt.Y = Ff - BustDepth

            FHip = HipCir / 4
            Fhip4 = FHip / 4
            FWaist = WaistCir / 4

            Grain = (FHip + Fhip4) / 2
            Fhem = (0.75 * (HipCir + 1) / 4)

            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0
            ' FWDart again puts WaistRight.X at Cwd and WaistLeft.X at 2 * BustPt.X - Cwd; the
            ' dart at 40 to 45 is the only bust shaping written in this layout.
            FWDart = ((BustPt.X - Cwd) * 2)
            WaistLeft.X = BustPt.X + (FWDart / 2)
            WaistLeft.Y = 0
            WaistRight.X = (BustPt.X - (FWDart / 2))
            WaistRight.Y = 0

            DartAngle = modCalculations.CalcAngle(BustPt, WaistLeft, WaistRight)

            modCalculations.LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            ' Only the points this layout writes are derived: MidShoulder, MidSide and the sleeve
            ' and wrist points; the bust distance block of the other fronts is not run here.
            dpP0.X = FShrise
            dpP0.Y = Ff
            dpP1.X = FSW
            dpP1.Y = FShHt
            modCalculations.LocateMid(dpP0, dpP1, MidShoulder)

            modCalculations.LocateMid(ArmAtSide, SideWaist, MidSide)

            dpP1.X = FSW
            dpP1.Y = FShHt

            ' The sleeve top at the wrist comes from MidShoulder toward the armscye point at
            ' ShWrist, as in the other fronts.
            modCalculations.Locate(MidShoulder, dpP1, ShWrist, OverArmAtWrist)

            WristPoint.X = OverArmAtWrist.X
            WristPoint.Y = -(WristCir / 2)

            modCalculations.LocateMid(WristPoint, ArmAtSide, MidUnderarm)
            ' The underarm point keeps its LocateMid X and is forced to the wrist level.
            MidUnderarm.Y = (-(WristCir / 2))

            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = (-Outseam)

            ClientX(0) = 0 : ClientY(0) = 0
            ClientX(1) = 0 : ClientY(1) = -Outseam
            ClientX(2) = 0 : ClientY(2) = -Crotch
            ClientX(3) = 0 : ClientY(3) = 0

            ' Centre front, shoulder-neck and offset neck points are written without any dart
            ' rotation.
            ClientX(4) = 0 : ClientY(4) = Cf
            ClientX(5) = 0 : ClientY(5) = Cf


            ClientX(6) = FShrise : ClientY(6) = Ff
            ClientX(7) = -FShrise : ClientY(7) = Ff

            ClientX(8) = FShrise - 0.6875
            ClientY(8) = Cf + 0.8125
            ClientX(9) = -(FShrise - 0.6875)
            ClientY(9) = Cf + 0.8125

            ClientX(10) = MidShoulder.X : ClientY(10) = MidShoulder.Y
            ClientX(11) = -MidShoulder.X : ClientY(11) = MidShoulder.Y
            ClientX(12) = OverArmAtWrist.X : ClientY(12) = OverArmAtWrist.Y
            ClientX(13) = -OverArmAtWrist.X : ClientY(13) = OverArmAtWrist.Y
            ClientX(14) = WristPoint.X : ClientY(14) = WristPoint.Y
            ClientX(15) = -WristPoint.X : ClientY(15) = WristPoint.Y
            ClientX(16) = MidUnderarm.X : ClientY(16) = MidUnderarm.Y
            ClientX(17) = -MidUnderarm.X : ClientY(17) = MidUnderarm.Y
            ClientX(18) = MidSide.X : ClientY(18) = MidSide.Y
            ClientX(19) = -MidSide.X : ClientY(19) = MidSide.Y
            ClientX(20) = SideWaist.X : ClientY(20) = SideWaist.Y
            ClientX(21) = -SideWaist.X : ClientY(21) = SideWaist.Y

            ClientX(22) = FHip : ClientY(22) = -HipDepth 'Front Hip
            ClientX(23) = -FHip : ClientY(23) = -HipDepth

            ' Garment type 6 narrows the hem pair; other types drop it straight from the hip.
            If udtStyle.iGarmentType = 6 Then
                ClientX(24) = FHip - Grain + (Fhem / 2)
                ClientY(24) = -Outseam
                ClientX(25) = -(FHip - Grain + (Fhem / 2))
                ClientY(25) = -Outseam
            Else
                ClientX(24) = FHip : ClientY(24) = -Outseam
                ClientX(25) = -FHip : ClientY(25) = -Outseam
            End If

            ClientX(26) = Fhip4 / 4 : ClientY(26) = -Crotch + Fhip4 / 4 'Front Crotch curve
            ClientX(27) = -Fhip4 / 4 : ClientY(27) = -Crotch + Fhip4 / 4
            ClientX(28) = -Fhip4 : ClientY(28) = -Crotch
            ClientX(29) = Fhip4 : ClientY(29) = -Crotch
            ClientX(30) = -Fhip4 + 3 / 4 : ClientY(30) = -Crotch - Fhip4
            ClientX(31) = -(-Fhip4 + 3 / 4) : ClientY(31) = -Crotch - Fhip4

            ClientX(32) = FHip - Grain - (Fhem / 2) : ClientY(32) = -Outseam
            ClientX(33) = -(FHip - Grain - (Fhem / 2)) : ClientY(33) = -Outseam

            ClientX(34) = -(Fhem / 2) : ClientY(34) = KneeDepth
            ClientX(35) = (Fhem / 2) : ClientY(35) = KneeDepth

            ' The bust point and the princess point below it at hip depth mark the dart line at 36
            ' to 39.
            ClientX(36) = BustPt.X : ClientY(36) = BustPt.Y
            ClientX(37) = -BustPt.X : ClientY(37) = BustPt.Y

            ClientX(38) = BustPt.X : ClientY(38) = -HipDepth
            ClientX(39) = -BustPt.X : ClientY(39) = -HipDepth

            ClientX(40) = WaistRight.X : ClientY(40) = WaistRight.Y
            ClientX(41) = -WaistRight.X : ClientY(41) = WaistRight.Y
            ClientX(42) = WaistDartCenter.X : ClientY(42) = WaistDartCenter.Y
            ClientX(43) = -WaistDartCenter.X : ClientY(43) = WaistDartCenter.Y
            ClientX(44) = WaistLeft.X : ClientY(44) = WaistLeft.Y
            ClientX(45) = -WaistLeft.X : ClientY(45) = WaistLeft.Y

            ' Princess line at the hem; 46 to 65 and 68 stay at zero from ReDim.
            ClientX(66) = PrincessAtHem.X : ClientY(66) = PrincessAtHem.Y
            ClientX(67) = -PrincessAtHem.X : ClientY(67) = PrincessAtHem.Y


        Catch ex As Exception
            Dim strFuncName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Errors are reported by sub name and not rethrown.
            modErrorCode.GeneralError(strFuncName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back pattern: the centre line, sleeve, side and leg points come from back measurements, the
    ''' waist dart starts Cwd from centre, and a shoulder dart at 46 to 53 is sized by how far the
    ''' drafted shoulder exceeds ShLth. Most mirrored pairs put the negative X on the even index,
    ''' the reverse of the fronts.
    ''' </summary>
    Friend Sub KimonoBackClient()
        Try
            ' Points 54 to 65 and 68 are not written for the back and stay zero.
            ReDim ClientX(0 To 68)
            ReDim ClientY(0 To 68)

            Select Case udtGlobal.BodyType
                Case 0
                    modAlterStyles.GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch,
                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case 1
                    modAlterStyles.GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                        Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                        BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case 2
                    modAlterStyles.GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                        Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                        BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            Cwd = modDartCalculations.CWDart(WaistCir)
            ' BWaistDart is the back waist dart width, laid off outward from WaistLeft to give
            ' WaistRight.
            BWaistDart = modDartCalculations.BackDartWidth(ChestCir, WaistCir)

            ' Fb lifts the back neck point 1 above Cb, and BSw is half of BackShwd, so BackShwd 15
            ' puts the shoulder tip at X 7.5.
            BChest = ChestCir / 4
            BWaist = WaistCir / 4
            Fb = Cb + 1
            BSw = BackShwd / 2
            Blade = BSw - 0.75
            ' For the neck width, NeckCir 14 gives ((7 - 1) / 2) - 0.25 = 2.75 at points 6/7; 8/9
            ' sit 0.5 closer to centre, since 1 / 2 is Double division.
            Neck = ((NeckCir / 2) - 1) / 2 - 0.25
            ' Bladelvl is halfway between BShHt and Depth - CbWaist; BShHt 16, Depth 9 and CbWaist
            ' 1 give 16 - (16 - 8) / 2 = 12.
            Bladelvl = BShHt - (BShHt - (Depth - CbWaist)) / 2
            ' HipCir 40 gives BHip 10, BHip2 5 and BHip4 2.5; BHem uses the front hem formula,
            ' giving 7.6875.
            BHip = HipCir / 4
            BHip2 = BHip / 2
            BHip4 = (BHip2 / 2)
            Grain = (BHip + BHip4) / 2
            BHem = 0.75 * (HipCir + 1) / 4

            ' The back shoulder runs from the neck point (Neck, Fb) to the tip (BSw, BShHt);
            ' MidShoulder, MidShlth and, further down, MidBShoulder are all produced from these
            ' same two ends.
            ShldNeck.X = Neck
            ShldNeck.Y = Fb
            ShldArm.X = BSw
            ShldArm.Y = BShHt
            modCalculations.LocateMid(ShldNeck, ShldArm, MidShoulder)

            ' BShldDiff is how far the drafted shoulder exceeds ShLth; a drafted 6 against ShLth
            ' 5.5 gives 0.5, laid off as 0.25 on each side of MidShlth. A shorter drafted shoulder
            ' makes it negative.
            Bshlth = modCalculations.LINELENGTH(ShldNeck, ShldArm)
            BShldDiff = Bshlth - ShLth

            modCalculations.LocateMid(ShldNeck, ShldArm, MidShlth)

            ' The dart point comes from Locate, working from MidShlth toward (BodyWid, 0) at a
            ' distance of 3, and becomes 52/53.
            BodyWid = ChestCir / 2
            dpP0.X = BodyWid
            dpP0.Y = 0
            modCalculations.Locate(MidShlth, dpP0, 3, BShoulderDtPt)

            ' LeftDt is placed half of BShldDiff from MidShlth toward the neck, and LegLength
            ' records its distance to the dart point, which the right leg must then match.
            modCalculations.Locate(MidShlth, ShldNeck, (BShldDiff / 2), LeftDt)
            LegLength = modCalculations.LINELENGTH(LeftDt, BShoulderDtPt)
            ' RightDt first goes half of BShldDiff toward the shoulder tip. The second Locate
            ' takes that point as its direction from BShoulderDtPt and writes back into RightDt at
            ' LegLength, so both legs leave the dart point at the same length.
            modCalculations.Locate(MidShlth, ShldArm, (BShldDiff / 2), RightDt)
            modCalculations.Locate(BShoulderDtPt, RightDt, LegLength, RightDt)


            ' BChest and BHip use the same quarter formulas as FChest and FHip, so the back side
            ' points 18 to 23 land at the same X as the front's.
            ArmAtSide.X = BChest
            ArmAtSide.Y = Depth
            SideWaist.X = BHip - 0.75
            SideWaist.Y = 0
            ' The back waist dart begins CWDart(WaistCir) from centre and is BWaistDart wide; for
            ' example, 1.5 and 1.25 give ends at 1.5 and 2.75.
            WaistLeft.X = modDartCalculations.CWDart(WaistCir)
            WaistLeft.Y = 0
            WaistRight.X = WaistLeft.X + BWaistDart
            WaistRight.Y = 0

            modCalculations.LocateMid(WaistLeft, WaistRight, WaistDartCenter)

            dpP0.X = Neck
            dpP0.Y = Fb
            dpP1.X = BSw
            dpP1.Y = BShHt
            modCalculations.LocateMid(dpP0, dpP1, MidBShoulder)

            dpP1.X = BSw
            dpP1.Y = BShHt
            ' The back sleeve is placed from MidShoulder, which here holds the LocateMid result
            ' from ShldNeck and ShldArm, toward the back shoulder tip at ShWrist.
            modCalculations.Locate(MidShoulder, dpP1, ShWrist, BOverarmAtWrist)

            BWristPoint.X = BOverarmAtWrist.X
            BWristPoint.Y = -(WristCir / 2)

            ' As on the front, only the X of this midpoint survives; Y is set to the wrist level.
            modCalculations.LocateMid(BWristPoint, ArmAtSide, MidBUnderarm)
            MidBUnderarm.Y = -(WristCir / 2)

            ' MidBSideseam gets the same inputs as the front MidSide, so 18/19 match the front
            ' side seam.
            modCalculations.LocateMid(ArmAtSide, SideWaist, MidBSideseam)

            ' The back princess line drops from the inner waist dart end, WaistLeft, to the hem.
            PrincessAtHem.X = WaistLeft.X
            PrincessAtHem.Y = (-Outseam)

            ClientX(0) = 0 : ClientY(0) = 0
            ClientX(1) = 0 : ClientY(1) = -Outseam
            ClientX(2) = 0 : ClientY(2) = -Crotch
            ClientX(3) = 0 : ClientY(3) = 0

            ' Centre back at (0, Cb) fills 4 and 5; the neck points stand 1 higher, at Fb.
            ClientX(4) = 0 : ClientY(4) = Cb
            ClientX(5) = 0 : ClientY(5) = Cb

            ClientX(6) = -Neck : ClientY(6) = Fb
            ClientX(7) = Neck : ClientY(7) = Fb
            ClientX(8) = -(Neck - 1 / 2) : ClientY(8) = Fb
            ClientX(9) = (Neck - 1 / 2) : ClientY(9) = Fb

            ClientX(10) = -MidBShoulder.X : ClientY(10) = MidBShoulder.Y
            ClientX(11) = MidBShoulder.X : ClientY(11) = MidBShoulder.Y
            ClientX(12) = -BOverarmAtWrist.X : ClientY(12) = BOverarmAtWrist.Y
            ClientX(13) = BOverarmAtWrist.X : ClientY(13) = BOverarmAtWrist.Y
            ClientX(14) = -BWristPoint.X : ClientY(14) = BWristPoint.Y
            ClientX(15) = BWristPoint.X : ClientY(15) = BWristPoint.Y
            ClientX(16) = -MidBUnderarm.X : ClientY(16) = MidBUnderarm.Y
            ClientX(17) = MidBUnderarm.X : ClientY(17) = MidBUnderarm.Y
            ClientX(18) = -MidBSideseam.X : ClientY(18) = MidBSideseam.Y
            ClientX(19) = MidBSideseam.X : ClientY(19) = MidBSideseam.Y
            ClientX(20) = -SideWaist.X : ClientY(20) = SideWaist.Y
            ClientX(21) = SideWaist.X : ClientY(21) = SideWaist.Y

            ClientX(22) = -BHip : ClientY(22) = -HipDepth 'Back Hip
            ClientX(23) = BHip : ClientY(23) = -HipDepth

            ' Garment type 6 puts the back hem at plus or minus BHem / 2, which is 3.84375 for
            ' HipCir 40, instead of directly under the hip at plus or minus BHip.
            If udtStyle.iGarmentType = 6 Then
                ClientX(24) = -(BHem / 2)
                ClientY(24) = -Outseam
                ClientX(25) = (BHem / 2)
                ClientY(25) = -Outseam
            Else
                ClientX(24) = -BHip : ClientY(24) = -Outseam
                ClientX(25) = BHip : ClientY(25) = -Outseam
            End If

            ' Back crotch curve: with BHip2 5, points 26/27 sit at plus or minus 1 and 2.5 above
            ' the crotch line, 28 at +5 and 29 at -5 on it; this sign order is the reverse of the
            ' neighbouring pairs.
            ClientX(26) = -(BHip2 / 5) : ClientY(26) = -Crotch + (BHip2 / 2)
            ClientX(27) = (BHip2 / 5) : ClientY(27) = -Crotch + (BHip2 / 2)
            ClientX(28) = (BHip2) : ClientY(28) = -Crotch
            ClientX(29) = (-BHip2) : ClientY(29) = -Crotch
            ' Half the knee-to-waist distance below the crotch line.
            ClientX(30) = -(BHip2 / 2) : ClientY(30) = -Crotch - (Outseam - KneeDepth) / 2
            ' For example, Outseam 40, KneeDepth 22 and Crotch 10 put 30 and 31 at Y = -10 - 9 =
            ' -19 and X plus or minus 2.5.
            ClientX(31) = (BHip2 / 2) : ClientY(31) = -Crotch - (Outseam - KneeDepth) / 2

            ClientX(32) = -(BHem / 2) : ClientY(32) = -Outseam
            ClientX(33) = (BHem / 2) : ClientY(33) = -Outseam

            ' The knee points lie at plus or minus BHip2 at KneeDepth.
            ClientX(34) = -BHip2 : ClientY(34) = KneeDepth
            ClientX(35) = BHip2 : ClientY(35) = KneeDepth

            ' The back dart line runs from the waist dart centre up to chest depth (ArmAtSide.Y)
            ' at 36/37 and down to hip depth at 38/39.
            ClientX(36) = -WaistDartCenter.X : ClientY(36) = ArmAtSide.Y
            ClientX(37) = WaistDartCenter.X : ClientY(37) = ArmAtSide.Y

            ClientX(38) = -WaistDartCenter.X : ClientY(38) = -HipDepth
            ClientX(39) = WaistDartCenter.X : ClientY(39) = -HipDepth

            ' The waist dart fills 40 to 45: the outer end WaistRight, then the centre, then the
            ' inner end WaistLeft.
            ClientX(40) = -WaistRight.X : ClientY(40) = WaistRight.Y
            ClientX(41) = WaistRight.X : ClientY(41) = WaistRight.Y

            ClientX(42) = -WaistDartCenter.X : ClientY(42) = WaistDartCenter.Y
            ClientX(43) = WaistDartCenter.X : ClientY(43) = WaistDartCenter.Y
            ClientX(44) = -WaistLeft.X : ClientY(44) = WaistLeft.Y
            ClientX(45) = WaistLeft.X : ClientY(45) = WaistLeft.Y

            ' Shoulder dart: RightDt is written at both 46/47 and 48/49, LeftDt at 50/51 and the
            ' dart point at 52/53.
            ClientX(46) = -RightDt.X : ClientY(46) = RightDt.Y
            ClientX(47) = RightDt.X : ClientY(47) = RightDt.Y
            ClientX(48) = -RightDt.X : ClientY(48) = RightDt.Y
            ClientX(49) = RightDt.X : ClientY(49) = RightDt.Y

            ClientX(50) = -LeftDt.X : ClientY(50) = LeftDt.Y
            ClientX(51) = LeftDt.X : ClientY(51) = LeftDt.Y

            ClientX(52) = -BShoulderDtPt.X : ClientY(52) = BShoulderDtPt.Y
            ClientX(53) = BShoulderDtPt.X : ClientY(53) = BShoulderDtPt.Y

            ' The princess hem pair ends the back outline; the remaining indexes keep ReDim's
            ' zeros.
            ClientX(66) = -PrincessAtHem.X : ClientY(66) = PrincessAtHem.Y
            ClientX(67) = PrincessAtHem.X : ClientY(67) = PrincessAtHem.Y

        Catch ex As Exception
            Dim strFuncName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The failure goes to GeneralError with the sub's name, and the partly filled arrays
            ' are left as they are.
            modErrorCode.GeneralError(strFuncName, ex)
        End Try
    End Sub

End Module
