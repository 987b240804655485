''' <summary>
''' Builds the base point table for kimono-style front and back pattern pieces from body
''' measurements. Each Friend routine resizes the shared XCoor, YCoor, BaseX and BaseY arrays, loads
''' the measurement fields through GetWomenBaseValues, GetMenBaseValues or GetChildrenBaseValues
''' according to udtGlobal.BodyType, derives shoulder, sleeve, side, waist, hip and leg points, and
''' writes them into BaseX/BaseY as pairs mirrored about x = 0. The four front routines differ in
''' which points are turned about BustPt by DartAngle through LinePt, while KimonoBack builds the
''' back with a shoulder dart and a waist dart. Every routine ends by storing ClientX(i) - BaseX(i)
''' and ClientY(i) - BaseY(i) for indices 0 to 67. The private fields are module-wide scratch state
''' that keeps its values between calls, so each routine must set every field it reads before
''' reading it.
''' </summary>
Module modKimonoStyles

    '
    ' Globals for this set of calculations
    '
    Private SideLength As Double = 0
    ''' <summary>
    ''' Set only in KimonoBack, as the distance from LeftDt to BShoulderDtPt; it is then passed to
    ''' Locate to rebuild RightDt, so both shoulder dart legs are placed with this one length.
    ''' </summary>
    Private LegLength As Double = 0
    ''' <summary>
    ''' Back waist dart width from BackDartWidth in KimonoBack, added to WaistLeft.X to get
    ''' WaistRight.X; the front routines put the same call's result into Dart instead.
    ''' </summary>
    Private BWaistDart As Double = 0
    Private BHem As Double = 0
    Private BHip As Double = 0
    Private BHip2 As Double = 0
    Private BHip4 As Double = 0
    ''' <summary>
    ''' Amount by which the back shoulder line, from ShldNeck to ShldArm, is longer than ShLth; half
    ''' of it is stepped off on each side of MidShlth to open the back shoulder dart.
    ''' </summary>
    Private BShldDiff As Double = 0
    Private BustDepth As Double = 0
    Private UnderBust As Double = 0
    Private BicepCir As Double = 0
    Private WristCir As Double = 0
    Private CrotchLength As Double = 0
    Private BShHt As Double = 0

    Private FrntShwd As Double = 0
    Private FSlope As Double = 0
    Private BustApex As Double = 0

    Private Ff As Double = 0
    Private FSW As Double = 0
    Private FShHt As Double = 0
    Private Cf As Double = 0
    Private ShLth As Double = 0
    Private ChestCir As Double = 0
    Private Cb As Double = 0

    Private BackShwd As Double = 0
    Private BSlope As Double = 0

    Private NeckCir As Double = 0
    Private WaistCir As Double = 0
    Private ShWrist As Double = 0
    Private Outseam As Double = 0
    Private HipCir As Double = 0
    Private HipDepth As Double = 0
    Private Crotch As Double = 0

    Private FChest As Double = 0
    Private BChest As Double = 0
    ''' <summary>
    ''' Result of CWDart(WaistCir); in the front routines the waist dart arithmetic makes
    ''' WaistRight.X equal to it, and in KimonoBack it becomes WaistLeft.X directly.
    ''' </summary>
    Private Cwd As Double = 0
    Private Dart As Double = 0
    ''' <summary>
    ''' Twice the gap between BustPt.X and Cwd, so the front waist dart runs from Cwd to 2 *
    ''' BustPt.X - Cwd with its middle under the bust point.
    ''' </summary>
    Private FWDart As Double = 0

    Private Depth As Double = 0
    ''' <summary>
    ''' Every routine sets this to ChestCir / 2; KimonoBack uses it as the x of the point (BodyWid,
    ''' 0) handed to Locate when placing BShoulderDtPt.
    ''' </summary>
    Private BodyWid As Double = 0
    ''' <summary>
    ''' FSW less a quarter unit; the x of the mid-chest point whose distance from BustPt becomes
    ''' MidChestLength.
    ''' </summary>
    Private Chest As Double = 0

    '
    ' For the Back Bodice
    '
    Private Fb As Double = 0
    Private BSw As Double = 0
    Private Blade As Double = 0
    Private Neck As Double = 0
    Private FWaist As Double = 0
    Private BWaist As Double = 0

    '
    ' For the Front Bodice
    '
    Private FHip As Double = 0
    Private FShrise As Double = 0
    Private CbWaist As Double = 0
    Private Bladelvl As Double = 0

    '
    ' For the Sleeve
    '
    Private Sideseam As Double = 0
    Private Bshlth As Double = 0
    Private DartLength As Double = 0
    Private SideWaist As Point2d = New Point2d
    Private FWaistToSide As Double = 0
    Private SideToBustPt As Double = 0

    '
    ' For the Patterns
    '
    Private DartEnd As Point2d = New Point2d
    ''' <summary>
    ''' Angle from CalcAngle(BustPt, WaistLeft, WaistRight); every LinePt call passes it, so each
    ''' point turned about BustPt in one routine is turned by the same amount, tied to the front
    ''' waist dart.
    ''' </summary>
    Private DartAngle As Double = 0
    ''' <summary>
    ''' At (BustApex / 2, Ff - BustDepth) in every front routine; it is the pivot handed to each
    ''' LinePt call and the top of the front dart line at indices 36 to 39.
    ''' </summary>
    Private BustPt As Point2d = New Point2d
    Private ShldNeck As Point2d = New Point2d
    Private ShldArm As Point2d = New Point2d
    Private RightDt As Point2d = New Point2d
    Private LeftDt As Point2d = New Point2d
    ''' <summary>
    ''' Placed in KimonoBack by Locate from MidShlth and (BodyWid, 0) with a distance of 3;
    ''' LegLength is measured from it to LeftDt and RightDt is rebuilt from it.
    ''' </summary>
    Private BShoulderDtPt As Point2d = New Point2d

    Private PtB As Point2d = New Point2d
    Private PtA As Point2d = New Point2d

    Private MidShlth As Point2d = New Point2d

    Private MidBShoulder As Point2d = New Point2d
    Private ArmAtSide As Point2d = New Point2d
    ''' <summary>
    ''' Its y is always -Outseam; x is BustPt.X in the front routines and WaistLeft.X in KimonoBack.
    ''' It fills indices 66 and 67.
    ''' </summary>
    Private PrincessAtHem As Point2d = New Point2d

    Private MidShoulder As Point2d = New Point2d
    Private MidCenter As Point2d = New Point2d
    Private MidSide As Point2d = New Point2d

    ''' <summary>
    ''' This group holds distances from BustPt to outline points, computed in KimonoCenterDarts,
    ''' KimonoNeckDarts and KimonoShoulderDarts; LinePt receives them as the length for the turned
    ''' copy of the same point.
    ''' </summary>
    Private MidCfLength As Double = 0
    Private CfNeckLength As Double = 0
    Private MidNeckLength As Double = 0
    Private ShoulderNeckLength As Double = 0
    Private MidShoulderLength As Double = 0
    Private ArmShoulderLength As Double = 0
    Private MidChestLength As Double = 0
    Private ArmSideLength As Double = 0
    Private MidSideLength As Double = 0
    Private SideWaistLength As Double = 0

    Private Fhip4 As Double = 0
    Private KneeDepth As Double = 0
    ''' <summary>
    ''' Front routines set it to (FHip + Fhip4) / 2 and KimonoBack to (BHip + BHip4) / 2; it moves
    ''' the hem points for garment type 6 in the front routines.
    ''' </summary>
    Private Grain As Double = 0
    Private Fhem As Double = 0
    Private WaistAngle As Double = 0
    Private Distance As Double = 0
    Private OverarmLength As Double = 0
    Private UnderarmLength As Double = 0

    Private MidUnderarmLength As Double = 0
    Private DartLeg As Point2d = New Point2d
    Private WristPoint As Point2d = New Point2d
    Private BWristPoint As Point2d = New Point2d

    Private dpFirst As Point2d = New Point2d
    Private dpSecond As Point2d = New Point2d

    Private MidUnderarm As Point2d = New Point2d
    Private OverArmAtWrist As Point2d = New Point2d

    Private MidBUnderarm As Point2d = New Point2d
    Private MidBSideseam As Point2d = New Point2d

    Private BOverarmAtWrist As Point2d = New Point2d

    ' Find Angle
    Private dpP0 As Point2d = New Point2d
    ''' <summary>
    ''' dpP0 and dpP1 are scratch points shared by all routines; each step assigns both coordinates
    ''' before use, because whatever the previous step wrote is still there.
    ''' </summary>
    Private dpP1 As Point2d = New Point2d
    Private dpP2 As Point2d = New Point2d

    Private P0 As Point2d = New Point2d

    ' Waist Dart

    Private WaistLeft As Point2d = New Point2d
    Private WaistRight As Point2d = New Point2d

    ''' <summary>
    ''' Middle of the waist dart; because the front dart edges are symmetric about BustPt.X, this
    ''' point falls at x = BustPt.X in the front routines.
    ''' </summary>
    Private WaistDartCenter As Point2d = New Point2d

    'Center Dart
    Private CenterTop As Point2d = New Point2d
    Private CenterBottom As Point2d = New Point2d
    Private CenterDartCenter As Point2d = New Point2d

    ''' <summary>
    ''' Front piece in which the center front top point, the shoulder neck point, the mid neck
    ''' point, the mid shoulder point and the mid center point are also stored as copies turned
    ''' about BustPt by DartAngle (indices 4 to 9 and 46 to 63), while sleeve, side, waist and leg
    ''' points stay where measured.
    ''' </summary>
    Friend Sub KimonoCenterDarts()
        Try
            ' ReDim without Preserve discards the previous contents and gives 69 zeroed elements
            ' (0 to 68); the final loop fills 0 to 67, so index 68 and any index a routine never
            ' assigns remain 0.
            ReDim XCoor(68)
            ReDim YCoor(68)
            ReDim BaseX(68)
            ReDim BaseY(68)

            ' When BodyType matches none of the three cases, no measurements are loaded and the
            ' fields keep the values from the previous call, or 0 on the first call.
            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch,
                                ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case BodyTypes.Men
                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch,
                                ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case BodyTypes.Children
                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch,
                                ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

            End Select

            ' Cwd must be set before FWDart below, because the waist dart edges are derived from
            ' it.
            Cwd = CWDart(WaistCir)
            Dart = BackDartWidth(ChestCir, WaistCir)     'Back Dart Width Calc

            ' BodyWid is set here, in the other front routines and in KimonoBack.
            BodyWid = ChestCir / 2
            FChest = ChestCir / 4

            Chest = FSW - 0.25
            ' With BustApex 7 the bust point sits 3.5 from the center line; its height is
            ' BustDepth below Ff.
            BustPt.X = BustApex / 2
            BustPt.Y = Ff - BustDepth

            FHip = HipCir / 4
            Fhip4 = FHip / 4
            FWaist = WaistCir / 4
            Grain = (FHip + Fhip4) / 2
            ' Hem width from the hip: with HipCir 39 this gives 0.75 * 40 / 4 = 7.5, while FHip is
            ' 9.75, Fhip4 2.4375 and Grain 6.09375.
            Fhem = (0.75) * (HipCir + 1) / 4

            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth
            ' The side waist is pulled 0.75 inside the quarter hip, so HipCir 39 puts it at x =
            ' 9.0 on the waist line y = 0.
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0

            ' Worked case: BustPt.X 3.5 and Cwd 1.5 give FWDart 4, WaistLeft.X 5.5 and
            ' WaistRight.X 1.5, so the right edge always lands on Cwd and the left edge mirrors it
            ' across BustPt.X.
            FWDart = (BustPt.X - Cwd) * 2
            WaistLeft.X = BustPt.X + (FWDart / 2)
            WaistLeft.Y = 0

            WaistRight.X = BustPt.X - (FWDart / 2)
            WaistRight.Y = 0

            ' Needs WaistLeft and WaistRight already set; every LinePt call further down depends
            ' on this angle.
            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)    ' Get the Angle
            LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            '--\ Back Dart Center Calcs \--

            dpP0.X = 0
            dpP0.Y = Cf
            dpP1.X = 0
            dpP1.Y = 0
            ' MidCenter lies on the center line between (0, Cf) and the origin; its distance from
            ' BustPt is kept for the turned copy at indices 60 to 63.
            LocateMid(dpP0, dpP1, MidCenter)
            MidCfLength = LINELENGTH(MidCenter, BustPt)

            dpP0.X = 0
            dpP0.Y = Cf
            CfNeckLength = LINELENGTH(dpP0, BustPt)

            ' The mid neck point sits at FShrise - 0.6875 across and Cf + 0.8125 up; the same two
            ' offsets recur for indices 8, 9 and 54 to 59 in this and the other front routines, so
            ' a change must be made everywhere together.
            dpP0.X = FShrise - 0.6875
            dpP0.Y = Cf + 0.8125
            MidNeckLength = LINELENGTH(dpP0, BustPt)

            dpP0.X = FShrise
            dpP0.Y = Ff
            ShoulderNeckLength = LINELENGTH(dpP0, BustPt)

            dpP0.X = FShrise
            dpP0.Y = Ff
            dpP1.X = FSW
            dpP1.Y = FShHt
            LocateMid(dpP0, dpP1, MidShoulder)
            MidShoulderLength = LINELENGTH(MidShoulder, BustPt)

            dpP0.X = FSW
            dpP0.Y = FShHt
            ArmShoulderLength = LINELENGTH(dpP0, BustPt)

            dpP0.X = Chest
            ' The y lies halfway between Depth and Cf: with Cf 16 and Depth 8 it is (16 - 8) / 2 +
            ' 8 = 12.
            dpP0.Y = (Cf - Depth) / 2 + Depth
            MidChestLength = LINELENGTH(dpP0, BustPt)

            dpP0.X = FChest
            dpP0.Y = Depth
            ArmSideLength = LINELENGTH(dpP0, BustPt)

            dpP0.X = FChest
            dpP0.Y = Depth
            ' dpP0 holds (FChest, Depth), the same point as ArmAtSide, so the MidSide found here
            ' equals the one found again further down from ArmAtSide and SideWaist.
            LocateMid(dpP0, SideWaist, MidSide)
            MidSideLength = LINELENGTH(MidSide, BustPt)

            SideWaistLength = LINELENGTH(SideWaist, BustPt)

            '--\ Front Dart Center Calcs \--

            dpP0.X = FShrise
            dpP0.Y = Ff
            dpP1.X = FSW
            dpP1.Y = FShHt
            LocateMid(dpP0, dpP1, MidShoulder)      'Front Mid Shoulder Pt

            ' ArmAtSide and SideWaist were set above, so MidSide here is the same point measured
            ' for MidSideLength.
            LocateMid(ArmAtSide, SideWaist, MidSide)    'Mid Side Pt

            dpP1.X = FSW
            dpP1.Y = FShHt
            ' Locate receives MidShoulder, the shoulder arm point (FSW, FShHt) and ShWrist, and
            ' writes OverArmAtWrist; dpP1 is set again first even though it already holds those
            ' values.
            Locate(MidShoulder, dpP1, ShWrist, OverArmAtWrist)   'Overarm at Wrist Pt

            WristPoint.X = OverArmAtWrist.X
            ' The wrist point keeps the overarm x but takes its y from the wrist alone: WristCir 7
            ' puts it at y = -3.5, whatever OverArmAtWrist.Y is.
            WristPoint.Y = -(WristCir / 2)

            LocateMid(WristPoint, ArmAtSide, MidUnderarm)
            ' Only the x from LocateMid is kept; forcing y puts the mid underarm point on the same
            ' horizontal line as WristPoint.
            MidUnderarm.Y = -(WristCir / 2)

            ' The princess line drops straight from the bust point's x to the hem at -Outseam.
            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam
            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam


            '--\ Now For the Base Points \--

            BaseX(0) = 0
            ' Indices run in pairs: an even index holds a point and the next odd index the same
            ' point with x negated, except for the center-line points 0 to 3 and the leg points
            ' noted below.
            BaseY(0) = 0
            BaseX(1) = 0            'Bottom Hem
            BaseY(1) = -Outseam
            BaseX(2) = 0
            ' Crotch level on the center line, Crotch below the waist line y = 0.
            BaseY(2) = 0 - Crotch
            BaseX(3) = 0
            BaseY(3) = 0

            dpP1.X = 0              'Top Center Line (Center Dart)
            dpP1.Y = Cf

            ' The points in this routine are turned about BustPt, as in KimonoNeckDarts and in
            ' KimonoCenterDartsClient.
            LinePt(BustPt, dpP1, CfNeckLength, DartAngle, DartLeg)
            BaseX(4) = DartLeg.X
            BaseY(4) = DartLeg.Y
            BaseX(5) = -DartLeg.X
            ' DartLeg is the output of every LinePt call, so each result has to be copied into
            ' BaseX/BaseY before the next call overwrites it.
            BaseY(5) = DartLeg.Y

            '
            ' Now for the back dart neck
            '
            dpP1.X = FShrise
            dpP1.Y = Ff

            LinePt(BustPt, dpP1, ShoulderNeckLength, DartAngle, DartLeg)
            BaseX(6) = DartLeg.X                'Back Neck Point
            BaseY(6) = DartLeg.Y
            BaseX(7) = -DartLeg.X
            BaseY(7) = DartLeg.Y
            '
            ' Now For the middle of the neck dart
            '
            dpP1.X = FShrise - 0.6875
            dpP1.Y = Cf + 0.8125

            LinePt(BustPt, dpP1, MidNeckLength, DartAngle, DartLeg)
            BaseX(8) = DartLeg.X                'Mid Neck Dart Pt
            BaseY(8) = DartLeg.Y
            BaseX(9) = -DartLeg.X
            BaseY(9) = DartLeg.Y

            ' MidShoulder is stored unturned here; its turned copy goes to indices 46 to 51.
            BaseX(10) = MidShoulder.X               'Back Dart
            BaseY(10) = MidShoulder.Y
            BaseX(11) = -MidShoulder.X
            BaseY(11) = MidShoulder.Y

            BaseX(12) = OverArmAtWrist.X            'Over Arm at Wrist Pt
            BaseY(12) = OverArmAtWrist.Y
            BaseX(13) = -OverArmAtWrist.X
            BaseY(13) = OverArmAtWrist.Y

            BaseX(14) = WristPoint.X
            BaseY(14) = WristPoint.Y
            BaseX(15) = -WristPoint.X
            BaseY(15) = WristPoint.Y

            BaseX(16) = MidUnderarm.X               'Mid Under Arm Pt
            BaseY(16) = MidUnderarm.Y
            BaseX(17) = -MidUnderarm.X
            BaseY(17) = MidUnderarm.Y

            BaseX(18) = MidSide.X
            BaseY(18) = MidSide.Y
            BaseX(19) = -MidSide.X
            BaseY(19) = MidSide.Y

            BaseX(20) = SideWaist.X                 'Side Waist Pts
            BaseY(20) = SideWaist.Y
            BaseX(21) = -SideWaist.X
            BaseY(21) = SideWaist.Y

            BaseX(22) = FHip
            BaseY(22) = -HipDepth
            BaseX(23) = -FHip
            BaseY(23) = -HipDepth

            ' For garment type 6 the hem points move in: with the HipCir 39 figures, x becomes
            ' 9.75 - 6.09375 + 3.75 = 7.40625 instead of 9.75.
            If udtStyle.iGarmentType = 6 Then
                BaseX(24) = FHip - Grain + (Fhem / 2)
                BaseY(24) = -Outseam
                BaseX(25) = -(FHip - Grain + (Fhem / 2))
                BaseY(25) = -Outseam
            Else
                BaseX(24) = FHip
                BaseY(24) = -Outseam
                BaseX(25) = -FHip
                BaseY(25) = -Outseam
            End If

            ' Both coordinates use Fhip4 / 4: with Fhip4 2.4375 the point is 0.609375 across and
            ' 0.609375 above the crotch level.
            BaseX(26) = Fhip4 / 4               'Between Leg points
            BaseY(26) = -Crotch + Fhip4 / 4
            BaseX(27) = -Fhip4 / 4
            BaseY(27) = -Crotch + Fhip4 / 4

            ' Unlike most pairs, the even index here is the negative side; 30 and 34 follow the
            ' same order, so code that reads these by index must not assume positive x on even
            ' indices.
            BaseX(28) = -Fhip4
            BaseY(28) = -Crotch
            BaseX(29) = Fhip4
            BaseY(29) = -Crotch

            ' The two expressions are negatives of each other: Fhip4 2.4375 gives x -1.6875 and
            ' 1.6875, both Fhip4 below the crotch level.
            BaseX(30) = -(Fhip4 - (3 / 4))      'Crotch Point
            BaseY(30) = -Crotch - Fhip4
            BaseX(31) = -(-Fhip4 + (3 / 4))
            BaseY(31) = -Crotch - Fhip4

            ' With the HipCir 39 figures, x is 9.75 - 6.09375 - 3.75 = -0.09375, so this point can
            ' fall on the other side of the center line when Grain + Fhem / 2 exceeds FHip.
            BaseX(32) = FHip - Grain - Fhem / 2         'Bottom of Pant Leg Piece
            BaseY(32) = -Outseam
            BaseX(33) = -(FHip - Grain - Fhem / 2)
            BaseY(33) = -Outseam

            BaseX(34) = -(Fhem / 2)
            BaseY(34) = KneeDepth
            BaseX(35) = Fhem / 2
            BaseY(35) = KneeDepth

            '
            ' Added these base points for Center Front Dart Pattern
            '
            BaseX(36) = BustPt.X                'Top of Front Dart
            ' Indices 36 to 39 mark a vertical line at x = BustPt.X from the bust point down to
            ' the hip level -HipDepth.
            BaseY(36) = BustPt.Y
            BaseX(37) = -BustPt.X
            BaseY(37) = BustPt.Y

            BaseX(38) = BustPt.X                'Bottom of Front Dart
            BaseY(38) = -HipDepth
            BaseX(39) = -BustPt.X
            BaseY(39) = -HipDepth

            ' Indices 40 to 45 hold the waist dart's right edge, middle and left edge, all on y =
            ' 0.
            BaseX(40) = WaistRight.X            'Right Center Dart
            BaseY(40) = WaistRight.Y
            BaseX(41) = -WaistRight.X
            BaseY(41) = WaistRight.Y

            BaseX(42) = WaistDartCenter.X       'Centered Waist Dart
            BaseY(42) = WaistDartCenter.Y
            BaseX(43) = -WaistDartCenter.X
            BaseY(43) = WaistDartCenter.Y

            BaseX(44) = WaistLeft.X            'Left of Waist Dart
            BaseY(44) = WaistLeft.Y
            BaseX(45) = -WaistLeft.X
            BaseY(45) = WaistLeft.Y

            '
            ' For the Bust Point Pattern Pieces
            '
            dpP1.X = MidShoulder.X                  'Center Back Bust Pt (Ending Pt) .375 BDt
            dpP1.Y = MidShoulder.Y
            ' Indices 46 to 49 all receive this one turned MidShoulder, and the repeated call for
            ' 50 and 51 uses the same inputs, so all six hold the same values.
            LinePt(BustPt, dpP1, MidShoulderLength, DartAngle, DartLeg)
            BaseX(46) = DartLeg.X
            BaseY(46) = DartLeg.Y
            BaseX(47) = -DartLeg.X
            BaseY(47) = DartLeg.Y

            BaseX(48) = DartLeg.X                'Left leg of Bust Pt
            BaseY(48) = DartLeg.Y
            BaseX(49) = -DartLeg.X
            BaseY(49) = DartLeg.Y

            dpP1.X = MidShoulder.X                  'Center Back Bust Pt (Ending Pt) .375 BDt
            dpP1.Y = MidShoulder.Y
            LinePt(BustPt, dpP1, MidShoulderLength, DartAngle, DartLeg)
            BaseX(50) = DartLeg.X
            BaseY(50) = DartLeg.Y
            BaseX(51) = -DartLeg.X
            BaseY(51) = DartLeg.Y

            '
            ' Now some "0, 0" points
            '
            '
            ' Now for the middle point on the back dart piece
            '
            BaseX(52) = 0
            ' Indices 52 and 53 are both the origin.
            BaseY(52) = 0
            BaseX(53) = 0
            BaseY(53) = 0
            dpP1.X = FShrise - 0.6875
            dpP1.Y = Cf + 0.8125
            ' Indices 54 to 59 all hold the turned mid neck point, taken from two LinePt calls
            ' with identical inputs.
            LinePt(BustPt, dpP1, MidNeckLength, DartAngle, DartLeg)

            BaseX(54) = DartLeg.X
            BaseY(54) = DartLeg.Y
            BaseX(55) = -DartLeg.X
            BaseY(55) = DartLeg.Y

            BaseX(56) = DartLeg.X
            BaseY(56) = DartLeg.Y           'Right Leg of Bust Line
            BaseX(57) = -DartLeg.X
            BaseY(57) = DartLeg.Y

            dpP1.X = FShrise - 0.6875
            dpP1.Y = Cf + 0.8125
            LinePt(BustPt, dpP1, MidNeckLength, DartAngle, DartLeg)

            BaseX(58) = DartLeg.X
            BaseY(58) = DartLeg.Y               'Left Leg of Bust pt
            BaseX(59) = -DartLeg.X
            BaseY(59) = DartLeg.Y

            '
            ' Now for the Center Dart Calcs
            '
            dpP1.X = MidCenter.X
            dpP1.Y = MidCenter.Y
            ' Indices 60 to 63 hold the turned MidCenter; 64 and 65 below hold the unturned
            ' MidCenter, not mirrored.
            LinePt(BustPt, dpP1, MidCfLength, DartAngle, DartLeg)
            BaseX(60) = DartLeg.X
            BaseY(60) = DartLeg.Y
            BaseX(61) = -DartLeg.X
            BaseY(61) = DartLeg.Y

            BaseX(62) = DartLeg.X
            BaseY(62) = DartLeg.Y
            BaseX(63) = -DartLeg.X
            BaseY(63) = DartLeg.Y

            BaseX(64) = MidCenter.X
            BaseY(64) = MidCenter.Y

            BaseX(65) = MidCenter.X
            BaseY(65) = MidCenter.Y

            BaseX(66) = PrincessAtHem.X
            BaseY(66) = PrincessAtHem.Y
            BaseX(67) = -PrincessAtHem.X
            BaseY(67) = PrincessAtHem.Y

            Dim i As Integer
            '
            ' Make it fit the screen
            '
            For i = 0 To 67
                ' Each stored coordinate is ClientX(i) or ClientY(i) minus the base value; index
                ' 68 is never visited.
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next

        Catch ex As Exception
            ' Any exception is reported by method name through GeneralError; entries written
            ' before the failure stay in the arrays and the rest stay 0 from the ReDim.
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Front piece in which the center front top stays at (0, Cf) while the shoulder neck point,
    ''' the mid neck point and the mid shoulder point also appear turned about BustPt; the side
    ''' waist is turned or left on the waist line depending on the current piece's BelowWaistDart
    ''' setting.
    ''' </summary>
    Friend Sub KimonoNeckDarts()
        Try
            ' Same array sizing as KimonoCenterDarts; indices 60 to 65 are never assigned here, so
            ' they stay 0.
            ReDim XCoor(68)
            ReDim YCoor(68)
            ReDim BaseX(68)
            ReDim BaseY(68)

            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch,
                                ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case BodyTypes.Men
                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch,
                                ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case BodyTypes.Children
                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch,
                                ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

            End Select

            Cwd = CWDart(WaistCir)
            Dart = BackDartWidth(ChestCir, WaistCir)     'Back Dart Width Calc

            BodyWid = ChestCir / 2
            FChest = ChestCir / 4

            Chest = FSW - 0.25
            BustPt.X = BustApex / 2
            BustPt.Y = Ff - BustDepth

            FHip = HipCir / 4
            Fhip4 = FHip / 4
            FWaist = WaistCir / 4
            Grain = (FHip + Fhip4) / 2
            Fhem = (0.75) * (HipCir + 1) / 4

            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0

            FWDart = (BustPt.X - Cwd) * 2
            WaistLeft.X = BustPt.X + (FWDart / 2)
            WaistLeft.Y = 0

            WaistRight.X = BustPt.X - (FWDart / 2)
            WaistRight.Y = 0

            ' The angle is needed for the turned shoulder neck, mid neck, mid shoulder and
            ' optional side waist points below.
            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)    ' Get the Angle
            LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            '--\ Back Dart Center Calcs \--

            dpP0.X = 0
            dpP0.Y = Cf
            dpP1.X = 0
            dpP1.Y = 0
            LocateMid(dpP0, dpP1, MidCenter)
            MidCfLength = LINELENGTH(MidCenter, BustPt)

            dpP0.X = 0
            dpP0.Y = Cf
            CfNeckLength = LINELENGTH(dpP0, BustPt)

            dpP0.X = FShrise - 0.6875
            dpP0.Y = Cf + 0.8125
            MidNeckLength = LINELENGTH(dpP0, BustPt)

            dpP0.X = FShrise
            dpP0.Y = Ff
            ShoulderNeckLength = LINELENGTH(dpP0, BustPt)

            dpP0.X = FShrise
            dpP0.Y = Ff
            dpP1.X = FSW
            dpP1.Y = FShHt
            LocateMid(dpP0, dpP1, MidShoulder)
            MidShoulderLength = LINELENGTH(MidShoulder, BustPt)

            dpP0.X = FSW
            dpP0.Y = FShHt
            ArmShoulderLength = LINELENGTH(dpP0, BustPt)

            dpP0.X = Chest
            dpP0.Y = (Cf - Depth) / 2 + Depth
            MidChestLength = LINELENGTH(dpP0, BustPt)

            dpP0.X = FChest
            dpP0.Y = Depth
            ArmSideLength = LINELENGTH(dpP0, BustPt)

            dpP0.X = FChest
            dpP0.Y = Depth
            ' SideWaist is copied into dpP1, so MidSide is the same point as in KimonoCenterDarts.
            dpP1.X = SideWaist.X
            dpP1.Y = SideWaist.Y
            LocateMid(dpP0, dpP1, MidSide)
            MidSideLength = LINELENGTH(MidSide, BustPt)

            SideWaistLength = LINELENGTH(SideWaist, BustPt)

            '--\ Front Dart Center Calcs \--

            dpP0.X = FShrise
            dpP0.Y = Ff
            dpP1.X = FSW
            dpP1.Y = FShHt
            LocateMid(dpP0, dpP1, MidShoulder)      'Front Mid Shoulder Pt

            LocateMid(ArmAtSide, SideWaist, MidSide)    'Mid Side Pt

            dpP1.X = FSW
            dpP1.Y = FShHt
            Locate(MidShoulder, dpP1, ShWrist, OverArmAtWrist)   'Overarm at Wrist Pt

            WristPoint.X = OverArmAtWrist.X
            WristPoint.Y = -(WristCir / 2)

            LocateMid(WristPoint, ArmAtSide, MidUnderarm)
            MidUnderarm.Y = -(WristCir / 2)

            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam
            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam


            '--\ Now For the Base Points \--

            BaseX(0) = 0
            BaseY(0) = 0
            BaseX(1) = 0            'Bottom Hem
            BaseY(1) = -Outseam
            BaseX(2) = 0
            BaseY(2) = -Crotch
            BaseX(3) = 0
            BaseY(3) = 0

            BaseX(4) = 0              'Top Center Line 
            ' The center front top is stored at its measured height in both 4 and 5; as x is 0,
            ' the mirror is the same point.
            BaseY(4) = Cf
            BaseX(5) = 0
            BaseY(5) = Cf

            '
            ' Now for the back dart neck
            '
            dpP1.X = FShrise
            dpP1.Y = Ff

            ' Only the shoulder neck point at 6 and 7 is turned here; the mid neck point follows
            ' at 8 and 9.
            LinePt(BustPt, dpP1, ShoulderNeckLength, DartAngle, DartLeg)
            BaseX(6) = DartLeg.X                'End of Shoulder Dart Pt
            BaseY(6) = DartLeg.Y
            BaseX(7) = -DartLeg.X
            BaseY(7) = DartLeg.Y

            '
            ' Now For the middle of the neck dart
            '
            dpP1.X = FShrise - 0.6875
            dpP1.Y = Cf + 0.8125

            LinePt(BustPt, dpP1, MidNeckLength, DartAngle, DartLeg)
            BaseX(8) = DartLeg.X                'Mid Neck Dart Pt
            BaseY(8) = DartLeg.Y
            BaseX(9) = -DartLeg.X
            BaseY(9) = DartLeg.Y

            BaseX(10) = MidShoulder.X               'Back Dart
            BaseY(10) = MidShoulder.Y
            BaseX(11) = -MidShoulder.X
            BaseY(11) = MidShoulder.Y

            BaseX(12) = OverArmAtWrist.X            'Over Arm at Wrist Pt
            BaseY(12) = OverArmAtWrist.Y
            BaseX(13) = -OverArmAtWrist.X
            BaseY(13) = OverArmAtWrist.Y

            BaseX(14) = WristPoint.X
            BaseY(14) = WristPoint.Y
            BaseX(15) = -WristPoint.X
            BaseY(15) = WristPoint.Y

            BaseX(16) = MidUnderarm.X               'Mid Under Arm Pt
            BaseY(16) = MidUnderarm.Y
            BaseX(17) = -MidUnderarm.X
            BaseY(17) = MidUnderarm.Y

            BaseX(18) = MidSide.X
            BaseY(18) = MidSide.Y
            BaseX(19) = -MidSide.X
            BaseY(19) = MidSide.Y

            ' BelowWaistDart for the current piece giPieceCounter chooses the side waist: 0 turns
            ' SideWaist about BustPt, anything else uses (FWaist, 0), e.g. WaistCir 28 gives x = 7
            ' where SideWaist.X would be 9 with HipCir 39.
            If udtPatterns.BelowWaistDart(giPieceCounter) = 0 Then
                LinePt(BustPt, SideWaist, SideWaistLength, DartAngle, DartLeg)
                BaseX(20) = DartLeg.X
                BaseY(20) = DartLeg.Y
                BaseX(21) = -DartLeg.X
                BaseY(21) = DartLeg.Y
            Else
                BaseX(20) = FWaist                 'Side Waist Pts
                BaseY(20) = 0
                BaseX(21) = -FWaist
                BaseY(21) = 0
            End If

            BaseX(22) = FHip
            BaseY(22) = -HipDepth
            BaseX(23) = -FHip
            BaseY(23) = -HipDepth

            If udtStyle.iGarmentType = 6 Then
                BaseX(24) = FHip - Grain + (Fhem / 2)
                BaseY(24) = -Outseam
                BaseX(25) = -(FHip - Grain + (Fhem / 2))
                BaseY(25) = -Outseam
            Else
                BaseX(24) = FHip
                BaseY(24) = -Outseam
                BaseX(25) = -FHip
                BaseY(25) = -Outseam
            End If

            BaseX(26) = Fhip4 / 4               'Between Leg points
            BaseY(26) = -Crotch + Fhip4 / 4
            BaseX(27) = -Fhip4 / 4
            BaseY(27) = -Crotch + Fhip4 / 4

            BaseX(28) = -Fhip4
            BaseY(28) = -Crotch
            BaseX(29) = Fhip4
            BaseY(29) = -Crotch

            BaseX(30) = -(Fhip4 - (3 / 4))      'Crotch Point
            BaseY(30) = -Crotch - Fhip4
            BaseX(31) = -(-Fhip4 + (3 / 4))
            BaseY(31) = -Crotch - Fhip4

            BaseX(32) = FHip - Grain - Fhem / 2         'Bottom of Pant Leg Piece
            BaseY(32) = -Outseam
            BaseX(33) = -(FHip - Grain - Fhem / 2)
            BaseY(33) = -Outseam

            BaseX(34) = -(Fhem / 2)
            BaseY(34) = KneeDepth
            BaseX(35) = Fhem / 2
            BaseY(35) = KneeDepth

            '
            ' Added these base points for Center Front Dart Pattern
            '
            BaseX(36) = BustPt.X                'Top of Front Dart
            BaseY(36) = BustPt.Y
            BaseX(37) = -BustPt.X
            BaseY(37) = BustPt.Y

            BaseX(38) = BustPt.X                'Bottom of Front Dart
            BaseY(38) = -HipDepth
            BaseX(39) = -BustPt.X
            BaseY(39) = -HipDepth

            BaseX(40) = WaistRight.X            'Right Center Dart
            BaseY(40) = WaistRight.Y
            BaseX(41) = -WaistRight.X
            BaseY(41) = WaistRight.Y

            BaseX(42) = WaistDartCenter.X       'Centered Waist Dart
            BaseY(42) = WaistDartCenter.Y
            BaseX(43) = -WaistDartCenter.X
            BaseY(43) = WaistDartCenter.Y

            BaseX(44) = WaistLeft.X            'Left of Waist Dart
            BaseY(44) = WaistLeft.Y
            BaseX(45) = -WaistLeft.X
            BaseY(45) = WaistLeft.Y

            '
            ' For the Bust Point Pattern Pieces
            '
            dpP1.X = MidShoulder.X                  'Center Back Bust Pt (Ending Pt) .375 BDt
            dpP1.Y = MidShoulder.Y
            LinePt(BustPt, dpP1, MidShoulderLength, DartAngle, DartLeg)
            BaseX(46) = DartLeg.X
            BaseY(46) = DartLeg.Y
            BaseX(47) = -DartLeg.X
            BaseY(47) = DartLeg.Y

            BaseX(48) = DartLeg.X                'Left leg of Bust Pt
            BaseY(48) = DartLeg.Y
            BaseX(49) = -DartLeg.X
            BaseY(49) = DartLeg.Y

            dpP1.X = MidShoulder.X                  'Center Back Bust Pt (Ending Pt) .375 BDt
            dpP1.Y = MidShoulder.Y
            LinePt(BustPt, dpP1, MidShoulderLength, DartAngle, DartLeg)
            BaseX(50) = DartLeg.X
            BaseY(50) = DartLeg.Y
            BaseX(51) = -DartLeg.X
            BaseY(51) = DartLeg.Y

            '
            ' Now some "0, 0" points
            '
            '
            ' Now for the middle point on the back dart piece
            '
            BaseX(52) = 0
            ' BaseX(52) and BaseY(53) are set to 0 here, and BaseY(52) and BaseX(53) are still 0
            ' from the ReDim, so both points are the origin.
            BaseX(52) = 0
            BaseY(53) = 0
            BaseY(53) = 0

            ' Indices 54 to 57 hold the unturned mid neck point; its turned copy goes to 58 and
            ' 59.
            BaseX(54) = FShrise - 0.6875
            BaseY(54) = Cf + 0.8125
            BaseX(55) = -(FShrise - 0.6875)
            BaseY(55) = Cf + 0.8125

            BaseX(56) = FShrise - 0.6875
            BaseY(56) = Cf + 0.8125
            BaseX(57) = -(FShrise - 0.6875)
            BaseY(57) = Cf + 0.8125

            dpP1.X = FShrise - 0.6875
            dpP1.Y = Cf + 0.8125
            LinePt(BustPt, dpP1, MidNeckLength, DartAngle, DartLeg)

            BaseX(58) = DartLeg.X
            BaseY(58) = DartLeg.Y
            BaseX(59) = -DartLeg.X
            BaseY(59) = DartLeg.Y

            ' The princess line at 66 and 67 is the same as in the other front routines.
            BaseX(66) = PrincessAtHem.X
            BaseY(66) = PrincessAtHem.Y
            BaseX(67) = -PrincessAtHem.X
            BaseY(67) = PrincessAtHem.Y

            Dim i As Integer
            '
            ' Make it fit the screen
            '
            For i = 0 To 67
                ' Index 68 and the unset indices 60 to 65 give XCoor/YCoor equal to
                ' ClientX(i)/ClientY(i) minus zero.
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Front piece in which the center front, shoulder neck and mid neck points all stay where
    ''' measured; only the mid shoulder copy at 50 and 51, and the side waist when BelowWaistDart is
    ''' 0, are turned about BustPt.
    ''' </summary>
    Friend Sub KimonoShoulderDarts()
        Try
            ReDim XCoor(68)
            ReDim YCoor(68)
            ReDim BaseX(68)
            ReDim BaseY(68)

            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch,
                                ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case BodyTypes.Men
                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch,
                                ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case BodyTypes.Children
                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch,
                                ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

            End Select

            Cwd = CWDart(WaistCir)
            Dart = BackDartWidth(ChestCir, WaistCir)     'Back Dart Width Calc

            BodyWid = ChestCir / 2
            FChest = ChestCir / 4

            Chest = FSW - 0.25
            BustPt.X = BustApex / 2
            BustPt.Y = Ff - BustDepth

            FHip = HipCir / 4
            Fhip4 = FHip / 4
            FWaist = WaistCir / 4
            Grain = (FHip + Fhip4) / 2
            Fhem = (0.75) * (HipCir + 1) / 4

            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0

            FWDart = (BustPt.X - Cwd) * 2
            WaistLeft.X = BustPt.X + (FWDart / 2)
            WaistLeft.Y = 0

            WaistRight.X = BustPt.X - (FWDart / 2)
            WaistRight.Y = 0

            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)    ' Get the Angle
            LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            '--\ Back Dart Center Calcs \--

            dpP0.X = 0
            dpP0.Y = Cf
            dpP1.X = 0
            dpP1.Y = 0
            LocateMid(dpP0, dpP1, MidCenter)
            MidCfLength = LINELENGTH(MidCenter, BustPt)

            dpP0.X = 0
            dpP0.Y = Cf
            CfNeckLength = LINELENGTH(dpP0, BustPt)

            dpP0.X = FShrise - 0.6875
            dpP0.Y = Cf + 0.8125
            MidNeckLength = LINELENGTH(dpP0, BustPt)

            dpP0.X = FShrise
            dpP0.Y = Ff
            ShoulderNeckLength = LINELENGTH(dpP0, BustPt)

            dpP0.X = FShrise
            dpP0.Y = Ff
            dpP1.X = FSW
            dpP1.Y = FShHt
            LocateMid(dpP0, dpP1, MidShoulder)
            MidShoulderLength = LINELENGTH(MidShoulder, BustPt)

            dpP0.X = FSW
            dpP0.Y = FShHt
            ArmShoulderLength = LINELENGTH(dpP0, BustPt)

            dpP0.X = Chest
            dpP0.Y = (Cf - Depth) / 2 + Depth
            MidChestLength = LINELENGTH(dpP0, BustPt)

            dpP0.X = FChest
            dpP0.Y = Depth
            ArmSideLength = LINELENGTH(dpP0, BustPt)

            dpP0.X = FChest
            dpP0.Y = Depth
            LocateMid(dpP0, SideWaist, MidSide)
            MidSideLength = LINELENGTH(MidSide, BustPt)

            SideWaistLength = LINELENGTH(SideWaist, BustPt)

            '--\ Front Dart Center Calcs \--

            dpP0.X = FShrise
            dpP0.Y = Ff
            dpP1.X = FSW
            dpP1.Y = FShHt
            LocateMid(dpP0, dpP1, MidShoulder)      'Front Mid Shoulder Pt

            LocateMid(ArmAtSide, SideWaist, MidSide)    'Mid Side Pt

            dpP1.X = FSW
            dpP1.Y = FShHt
            Locate(MidShoulder, dpP1, ShWrist, OverArmAtWrist)   'Overarm at Wrist Pt

            WristPoint.X = OverArmAtWrist.X
            WristPoint.Y = -(WristCir / 2)

            LocateMid(WristPoint, ArmAtSide, MidUnderarm)
            MidUnderarm.Y = -(WristCir / 2)

            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam
            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam


            '--\ Now For the Base Points \--

            BaseX(0) = 0
            BaseY(0) = 0
            BaseX(1) = 0            'Bottom Hem
            BaseY(1) = -Outseam
            BaseX(2) = 0
            BaseY(2) = -Crotch
            BaseX(3) = 0
            BaseY(3) = 0

            BaseX(4) = 0              'Top Center Line 
            BaseY(4) = Cf
            BaseX(5) = 0
            BaseY(5) = Cf

            BaseX(6) = FShrise             'Shoulder Pt
            ' Shoulder neck point at its measured position, as nothing at the neck is turned in
            ' this routine.
            BaseY(6) = Ff
            BaseX(7) = -FShrise
            BaseY(7) = Ff

            BaseX(8) = FShrise - 0.6875
            BaseY(8) = Cf + 0.8125
            BaseX(9) = -(FShrise - 0.6875)
            BaseY(9) = Cf + 0.8125

            BaseX(10) = MidShoulder.X               'Back Dart
            BaseY(10) = MidShoulder.Y
            BaseX(11) = -MidShoulder.X
            BaseY(11) = MidShoulder.Y

            BaseX(12) = OverArmAtWrist.X            'Over Arm at Wrist Pt
            BaseY(12) = OverArmAtWrist.Y
            BaseX(13) = -OverArmAtWrist.X
            BaseY(13) = OverArmAtWrist.Y

            BaseX(14) = WristPoint.X
            BaseY(14) = WristPoint.Y
            BaseX(15) = -WristPoint.X
            BaseY(15) = WristPoint.Y

            BaseX(16) = MidUnderarm.X               'Mid Under Arm Pt
            BaseY(16) = MidUnderarm.Y
            BaseX(17) = -MidUnderarm.X
            BaseY(17) = MidUnderarm.Y

            BaseX(18) = MidSide.X
            BaseY(18) = MidSide.Y
            BaseX(19) = -MidSide.X
            BaseY(19) = MidSide.Y

            ' The same side waist choice as in KimonoNeckDarts, driven by BelowWaistDart for
            ' giPieceCounter.
            If udtPatterns.BelowWaistDart(giPieceCounter) = 0 Then
                LinePt(BustPt, SideWaist, SideWaistLength, DartAngle, DartLeg)
                BaseX(20) = DartLeg.X
                BaseY(20) = DartLeg.Y
                BaseX(21) = -DartLeg.X
                BaseY(21) = DartLeg.Y
            Else
                BaseX(20) = FWaist                 'Side Waist Pts
                BaseY(20) = 0
                BaseX(21) = -FWaist
                BaseY(21) = 0
            End If

            BaseX(22) = FHip
            BaseY(22) = -HipDepth
            BaseX(23) = -FHip
            BaseY(23) = -HipDepth

            If udtStyle.iGarmentType = 6 Then
                BaseX(24) = FHip - Grain + (Fhem / 2)
                BaseY(24) = -Outseam
                BaseX(25) = -(FHip - Grain + (Fhem / 2))
                BaseY(25) = -Outseam
            Else
                BaseX(24) = FHip
                BaseY(24) = -Outseam
                BaseX(25) = -FHip
                BaseY(25) = -Outseam
            End If

            BaseX(26) = Fhip4 / 4               'Between Leg points
            BaseY(26) = -Crotch + Fhip4 / 4
            BaseX(27) = -Fhip4 / 4
            BaseY(27) = -Crotch + Fhip4 / 4

            BaseX(28) = -Fhip4
            BaseY(28) = -Crotch
            BaseX(29) = Fhip4
            BaseY(29) = -Crotch

            BaseX(30) = -(Fhip4 - (3 / 4))      'Crotch Point
            BaseY(30) = -Crotch - Fhip4
            BaseX(31) = -(-Fhip4 + (3 / 4))
            BaseY(31) = -Crotch - Fhip4

            BaseX(32) = FHip - Grain - Fhem / 2         'Bottom of Pant Leg Piece
            BaseY(32) = -Outseam
            BaseX(33) = -(FHip - Grain - Fhem / 2)
            BaseY(33) = -Outseam

            BaseX(34) = -(Fhem / 2)
            BaseY(34) = KneeDepth
            BaseX(35) = Fhem / 2
            BaseY(35) = KneeDepth

            '
            ' Added these base points for Center Front Dart Pattern
            '
            BaseX(36) = BustPt.X                'Top of Front Dart
            BaseY(36) = BustPt.Y
            BaseX(37) = -BustPt.X
            BaseY(37) = BustPt.Y
            BaseX(36) = BustPt.X                'Top of Front Dart
            BaseY(36) = BustPt.Y
            BaseX(37) = -BustPt.X
            BaseY(37) = BustPt.Y

            BaseX(38) = BustPt.X                'Bottom of Front Dart
            BaseY(38) = -HipDepth
            BaseX(39) = -BustPt.X
            BaseY(39) = -HipDepth

            BaseX(40) = WaistRight.X            'Right Center Dart
            BaseY(40) = WaistRight.Y
            BaseX(41) = -WaistRight.X
            BaseY(41) = WaistRight.Y

            BaseX(42) = WaistDartCenter.X       'Centered Waist Dart
            BaseY(42) = WaistDartCenter.Y
            BaseX(43) = -WaistDartCenter.X
            BaseY(43) = WaistDartCenter.Y

            BaseX(44) = WaistLeft.X            'Left of Waist Dart
            BaseY(44) = WaistLeft.Y
            BaseX(45) = -WaistLeft.X
            BaseY(45) = WaistLeft.Y

            ' Indices 46 to 49 keep the unturned MidShoulder, while 50 and 51 get its turned copy,
            ' giving both ends of the line turned about BustPt.
            BaseX(46) = MidShoulder.X                   'Bust Pt
            BaseY(46) = MidShoulder.Y
            BaseX(47) = -MidShoulder.X
            BaseY(47) = MidShoulder.Y

            BaseX(48) = MidShoulder.X                   'Bust Pt
            BaseY(48) = MidShoulder.Y
            BaseX(49) = -MidShoulder.X
            BaseY(49) = MidShoulder.Y

            '
            ' Finish off the bustline right leg
            '
            dpP1.X = MidShoulder.X                  'Left leg of Bust Pt
            dpP1.Y = MidShoulder.Y
            ' MidShoulderLength is the distance from BustPt to MidShoulder, so the turned copy
            ' stays that far from the pivot.
            LinePt(BustPt, dpP1, MidShoulderLength, DartAngle, DartLeg)
            BaseX(50) = DartLeg.X
            BaseY(50) = DartLeg.Y
            BaseX(51) = -DartLeg.X
            BaseY(51) = DartLeg.Y

            ' Indices 52 to 65 are never assigned here and stay 0.
            BaseX(66) = PrincessAtHem.X
            BaseY(66) = PrincessAtHem.Y
            BaseX(67) = -PrincessAtHem.X
            BaseY(67) = PrincessAtHem.Y

            Dim i As Integer
            '
            ' Make it fit the screen
            '
            For i = 0 To 67
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Front piece without LinePt calls: every point stays where measured, and the bust shaping is
    ''' only the waist dart at 40 to 45 and the vertical line at 36 to 39, so the distance fields
    ''' from BustPt are not computed here.
    ''' </summary>
    Friend Sub KimonoWaistDarts()
        Try
            ReDim XCoor(68)
            ReDim YCoor(68)
            ReDim BaseX(68)
            ReDim BaseY(68)

            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch,
                                ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case BodyTypes.Men
                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch,
                                ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case BodyTypes.Children
                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch,
                                ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

            End Select

            Cwd = CWDart(WaistCir)
            Dart = BackDartWidth(ChestCir, WaistCir)     'Back Dart Width Calc

            BodyWid = ChestCir / 2
            FChest = ChestCir / 4

            Chest = FSW - 0.25
            BustPt.X = BustApex / 2
            BustPt.Y = Ff - BustDepth

            FHip = HipCir / 4
            Fhip4 = FHip / 4
            FWaist = WaistCir / 4
            Grain = (FHip + Fhip4) / 2
            Fhem = (0.75) * (HipCir + 1) / 4

            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0

            FWDart = (BustPt.X - Cwd) * 2
            WaistLeft.X = BustPt.X + (FWDart / 2)
            WaistLeft.Y = 0

            WaistRight.X = BustPt.X - (FWDart / 2)
            WaistRight.Y = 0

            ' DartAngle and WaistDartCenter are set as in the other front routines.
            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)    ' Get the Angle
            LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            '--\ Front Dart Center Calcs \--

            dpP0.X = FShrise
            ' MidShoulder is taken from the shoulder neck point (FShrise, Ff) to the arm point
            ' (FSW, FShHt) and is also the start of the overarm line.
            dpP0.Y = Ff
            dpP1.X = FSW
            dpP1.Y = FShHt
            LocateMid(dpP0, dpP1, MidShoulder)      'Front Mid Shoulder Pt

            LocateMid(ArmAtSide, SideWaist, MidSide)    'Mid Side Pt

            dpP1.X = FSW
            dpP1.Y = FShHt
            Locate(MidShoulder, dpP1, ShWrist, OverArmAtWrist)   'Overarm at Wrist Pt

            WristPoint.X = OverArmAtWrist.X
            WristPoint.Y = -(WristCir / 2)

            LocateMid(WristPoint, ArmAtSide, MidUnderarm)
            MidUnderarm.Y = -(WristCir / 2)

            ' Indices 46 to 65 are never assigned in this routine and stay 0.
            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam

            '--\ Now For the Base Points \--

            BaseX(0) = 0
            BaseY(0) = 0
            BaseX(1) = 0            'Bottom Hem
            BaseY(1) = -Outseam
            BaseX(2) = 0
            BaseY(2) = -Crotch
            BaseX(3) = 0
            BaseY(3) = 0

            BaseX(4) = 0              'Top Center Line 
            BaseY(4) = Cf
            BaseX(5) = 0
            BaseY(5) = Cf

            BaseX(6) = FShrise             'Shoulder Pt
            BaseY(6) = Ff
            BaseX(7) = -FShrise
            BaseY(7) = Ff

            BaseX(8) = FShrise - 0.6875
            BaseY(8) = Cf + 0.8125
            BaseX(9) = -(FShrise - 0.6875)
            BaseY(9) = Cf + 0.8125

            BaseX(10) = MidShoulder.X               'Back Dart
            BaseY(10) = MidShoulder.Y
            BaseX(11) = -MidShoulder.X
            BaseY(11) = MidShoulder.Y

            BaseX(12) = OverArmAtWrist.X            'Over Arm at Wrist Pt
            BaseY(12) = OverArmAtWrist.Y
            BaseX(13) = -OverArmAtWrist.X
            BaseY(13) = OverArmAtWrist.Y

            BaseX(14) = WristPoint.X
            BaseY(14) = WristPoint.Y
            BaseX(15) = -WristPoint.X
            BaseY(15) = WristPoint.Y

            BaseX(16) = MidUnderarm.X               'Mid Under Arm Pt
            BaseY(16) = MidUnderarm.Y
            BaseX(17) = -MidUnderarm.X
            BaseY(17) = MidUnderarm.Y

            BaseX(18) = MidSide.X
            BaseY(18) = MidSide.Y
            BaseX(19) = -MidSide.X
            BaseY(19) = MidSide.Y

            BaseX(20) = SideWaist.X                 'Side Waist Pts
            BaseY(20) = SideWaist.Y
            BaseX(21) = -SideWaist.X
            BaseY(21) = SideWaist.Y

            BaseX(22) = FHip
            BaseY(22) = -HipDepth
            BaseX(23) = -FHip
            BaseY(23) = -HipDepth

            If udtStyle.iGarmentType = 6 Then
                BaseX(24) = FHip - Grain + (Fhem / 2)
                BaseY(24) = -Outseam
                BaseX(25) = -(FHip - Grain + (Fhem / 2))
                BaseY(25) = -Outseam
            Else
                BaseX(24) = FHip
                BaseY(24) = -Outseam
                BaseX(25) = -FHip
                BaseY(25) = -Outseam
            End If

            BaseX(26) = Fhip4 / 4               'Between Leg points
            BaseY(26) = -Crotch + Fhip4 / 4
            BaseX(27) = -Fhip4 / 4
            BaseY(27) = -Crotch + Fhip4 / 4

            BaseX(28) = -Fhip4
            BaseY(28) = -Crotch
            BaseX(29) = Fhip4
            BaseY(29) = -Crotch

            BaseX(30) = -(Fhip4 - (3 / 4))      'Crotch Point
            BaseY(30) = -Crotch - Fhip4
            BaseX(31) = -(-Fhip4 + (3 / 4))
            BaseY(31) = -Crotch - Fhip4

            BaseX(32) = FHip - Grain - Fhem / 2         'Bottom of Pant Leg Piece
            BaseY(32) = -Outseam
            BaseX(33) = -(FHip - Grain - Fhem / 2)
            BaseY(33) = -Outseam

            BaseX(34) = -(Fhem / 2)
            BaseY(34) = KneeDepth
            BaseX(35) = Fhem / 2
            BaseY(35) = KneeDepth

            '
            ' Added these base points for Center Front Dart Pattern
            '
            BaseX(36) = BustPt.X                'Top of Front Dart
            BaseY(36) = BustPt.Y
            BaseX(37) = -BustPt.X
            BaseY(37) = BustPt.Y

            BaseX(38) = BustPt.X                'Bottom of Front Dart
            BaseY(38) = -HipDepth
            BaseX(39) = -BustPt.X
            BaseY(39) = -HipDepth

            BaseX(40) = WaistRight.X            'Right Center Dart
            BaseY(40) = WaistRight.Y
            BaseX(41) = -WaistRight.X
            BaseY(41) = WaistRight.Y

            BaseX(42) = WaistDartCenter.X       'Centered Waist Dart
            BaseY(42) = WaistDartCenter.Y
            BaseX(43) = -WaistDartCenter.X
            BaseY(43) = WaistDartCenter.Y

            BaseX(44) = WaistLeft.X            'Left of Waist Dart
            BaseY(44) = WaistLeft.Y
            BaseX(45) = -WaistLeft.X
            BaseY(45) = WaistLeft.Y

            ' Only the princess line is added after the waist dart points.
            BaseX(66) = PrincessAtHem.X
            BaseY(66) = PrincessAtHem.Y
            BaseX(67) = -PrincessAtHem.X
            BaseY(67) = PrincessAtHem.Y

            Dim i As Integer
            '
            ' Make it fit the screen
            '
            For i = 0 To 67
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(strProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back piece: measurements give the back neck, a back shoulder dart opened by the length
    ''' difference between back and front shoulders, a waist dart starting at Cwd, and sleeve, hip
    ''' and leg points. Pairs are mirrored the other way round from the fronts, with the negative x
    ''' at the even index.
    ''' </summary>
    Friend Sub KimonoBack()
        Try
            ReDim XCoor(68)
            ReDim YCoor(68)
            ReDim BaseX(68)
            ReDim BaseY(68)

            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch,
                                ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case BodyTypes.Men
                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch,
                                ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case BodyTypes.Children
                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex,
                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch,
                                ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            Cwd = CWDart(WaistCir)
            ' The back stores the dart width in BWaistDart, which sets WaistRight from WaistLeft
            ' below.
            BWaistDart = BackDartWidth(ChestCir, WaistCir)     'Back Dart Width Calc
            BChest = ChestCir / 4
            BWaist = WaistCir / 4
            ' The back neck line sits one unit above Cb: Cb 17 puts it at 18.
            Fb = Cb + 1
            BSw = BackShwd / 2
            Blade = BSw - 0.75
            ' Half-width of the back neck: NeckCir 14 gives (7 - 1) / 2 - 0.25 = 2.75.
            Neck = (NeckCir / 2 - 1) / 2 - 1 / 4
            ' Midway between BShHt and Depth - CbWaist: BShHt 16, Depth 8 and CbWaist 2 give 16 -
            ' (16 - 6) / 2 = 11.
            Bladelvl = BShHt - ((BShHt - (Depth - CbWaist)) / 2)

            BHip = HipCir / 4
            BHip2 = BHip / 2
            ' BHip4 is HipCir / 16; with HipCir 40 the values are BHip 10, BHip2 5, BHip4 2.5,
            ' Grain 6.25 and BHem 0.75 * 41 / 4 = 7.6875.
            BHip4 = BHip2 / 2
            Grain = (BHip + BHip4) / 2
            BHem = (0.75) * (HipCir + 1) / 4

            ShldNeck.X = Neck
            ShldNeck.Y = Fb
            ShldArm.X = BSw
            ShldArm.Y = BShHt

            ' MidShoulder now holds the back shoulder midpoint, replacing any front value, and is
            ' read again for BOverarmAtWrist; MidShlth and MidBShoulder come from the same two
            ' endpoints.
            LocateMid(ShldNeck, ShldArm, MidShoulder)
            Bshlth = LINELENGTH(ShldNeck, ShldArm)
            ' Worked case: a back shoulder of 6 and ShLth 5.25 give BShldDiff 0.75, so 0.375 is
            ' stepped off on each side of MidShlth.
            BShldDiff = Bshlth - ShLth

            LocateMid(ShldNeck, ShldArm, MidShlth)

            ' BodyWid is set to ChestCir / 2 here, as in the front routines.
            BodyWid = ChestCir / 2
            dpP0.X = BodyWid
            dpP0.Y = 0
            ' dpP0 is set to (BodyWid, 0) just before, so the dart point depends on the chest
            ' width through BodyWid.
            Locate(MidShlth, dpP0, 3, BShoulderDtPt)

            Locate(MidShlth, ShldNeck, BShldDiff / 2, LeftDt)
            ' LegLength must be measured before RightDt is rebuilt, because the next Locate uses
            ' it.
            LegLength = LINELENGTH(LeftDt, BShoulderDtPt)

            Locate(MidShlth, ShldArm, BShldDiff / 2, RightDt)
            ' RightDt is read and written in one call: BShoulderDtPt, the first RightDt and
            ' LegLength give a new RightDt, so the right leg uses the length of the left one.
            Locate(BShoulderDtPt, RightDt, LegLength, RightDt)

            ArmAtSide.X = BChest
            ArmAtSide.Y = Depth
            SideWaist.X = BHip - 0.75
            SideWaist.Y = 0

            ' Same result as Cwd; the back dart starts at Cwd and extends outward: Cwd 1.5 and
            ' BWaistDart 2 give edges 1.5 and 3.5 and a middle at 2.5.
            WaistLeft.X = CWDart(WaistCir)
            WaistLeft.Y = 0
            WaistRight.X = WaistLeft.X + BWaistDart
            WaistRight.Y = 0
            LocateMid(WaistLeft, WaistRight, WaistDartCenter)

            '\ ** Bust Line Pt A ** \
            dpP0.X = Neck
            dpP0.Y = Fb
            dpP1.X = BSw
            dpP1.Y = BShHt

            ' MidBShoulder comes from the same endpoints as ShldNeck and ShldArm and fills indices
            ' 10 and 11.
            LocateMid(dpP0, dpP1, MidBShoulder)

            dpP1.X = BSw
            dpP1.Y = BShHt
            ' The back overarm uses the back MidShoulder found above, the arm point (BSw, BShHt)
            ' and ShWrist.
            Locate(MidShoulder, dpP1, ShWrist, BOverarmAtWrist)   'In Lower Register

            BWristPoint.X = BOverarmAtWrist.X
            BWristPoint.Y = -(WristCir / 2)

            LocateMid(BWristPoint, ArmAtSide, MidBUnderarm)
            ' As on the fronts, only x from LocateMid is kept so the mid underarm point shares the
            ' wrist height -(WristCir / 2).
            MidBUnderarm.Y = -(WristCir / 2)

            LocateMid(ArmAtSide, SideWaist, MidBSideseam)  'Side Waist Pt B

            ' The back princess line drops from the waist dart's left edge, not from a bust point.
            PrincessAtHem.X = WaistLeft.X
            PrincessAtHem.Y = -Outseam
            '
            ' Now for the base points
            '
            BaseX(0) = 0
            ' The center-line points 0 to 3 match the fronts; 4 and 5 use Cb instead of Cf.
            BaseY(0) = 0
            BaseX(1) = 0            'Bottom Hem
            BaseY(1) = -Outseam
            BaseX(2) = 0
            BaseY(2) = -Crotch
            BaseX(3) = 0
            BaseY(3) = 0

            BaseX(4) = 0
            BaseY(4) = Cb
            BaseX(5) = 0
            BaseY(5) = Cb
            ' The back neck points sit at height Fb, Neck out from center; 8 and 9 are half a unit
            ' nearer the center at the same height.
            BaseX(6) = -Neck
            BaseY(6) = Fb
            BaseX(7) = Neck
            BaseY(7) = Fb

            BaseX(8) = -(Neck - (0.5))
            BaseY(8) = Fb
            BaseX(9) = Neck - (0.5)
            BaseY(9) = Fb


            ' From here each even index holds the negative x and each odd index the positive one,
            ' the reverse of the front routines.
            BaseX(10) = -MidBShoulder.X
            BaseY(10) = MidBShoulder.Y
            BaseX(11) = MidBShoulder.X
            BaseY(11) = MidBShoulder.Y


            BaseX(12) = -BOverarmAtWrist.X
            BaseY(12) = BOverarmAtWrist.Y
            BaseX(13) = BOverarmAtWrist.X
            BaseY(13) = BOverarmAtWrist.Y

            BaseX(14) = -BWristPoint.X
            BaseY(14) = BWristPoint.Y
            BaseX(15) = BWristPoint.X
            BaseY(15) = BWristPoint.Y

            BaseX(16) = -MidBUnderarm.X
            BaseY(16) = MidBUnderarm.Y
            BaseX(17) = MidBUnderarm.X
            BaseY(17) = MidBUnderarm.Y

            ' Indices 18 and 19 hold the side seam midpoint, 20 and 21 the side waist point.
            BaseX(18) = -MidBSideseam.X
            BaseY(18) = MidBSideseam.Y
            BaseX(19) = MidBSideseam.X
            BaseY(19) = MidBSideseam.Y

            BaseX(20) = -SideWaist.X
            BaseY(20) = SideWaist.Y
            BaseX(21) = SideWaist.X
            BaseY(21) = SideWaist.Y

            BaseX(22) = -BHip
            BaseY(22) = -HipDepth
            BaseX(23) = BHip
            BaseY(23) = -HipDepth

            ' For garment type 6 the hem shrinks to half of BHem each side: 3.84375 with HipCir
            ' 40, instead of BHip 10.
            If udtStyle.iGarmentType = 6 Then
                BaseX(24) = -(BHem / 2)
                BaseY(24) = -Outseam
                BaseX(25) = BHem / 2
                BaseY(25) = -Outseam
            Else
                BaseX(24) = -BHip
                BaseY(24) = -Outseam
                BaseX(25) = BHip
                BaseY(25) = -Outseam
            End If

            ' With BHip2 5 this point is 1 from center and 2.5 above the crotch level.
            BaseX(26) = -(BHip2 / 5)
            BaseY(26) = -Crotch + BHip2 / 2
            BaseX(27) = BHip2 / 5
            BaseY(27) = -Crotch + BHip2 / 2

            ' Here 28 is positive and 29 negative, the opposite order of the fronts, so both
            ' sides' index tables differ at these entries.
            BaseX(28) = BHip2
            BaseY(28) = -Crotch
            BaseX(29) = -BHip2
            BaseY(29) = -Crotch

            BaseX(30) = -(BHip2 / 2)
            ' Half the knee-to-waist distance below the crotch line. With Crotch 10, Outseam 40
            ' and KneeDepth 22 that is -19.
            BaseY(30) = -Crotch - (Outseam - KneeDepth) / 2
            BaseX(31) = BHip2 / 2
            BaseY(31) = -Crotch - (Outseam - KneeDepth) / 2

            BaseX(32) = -BHem / 2
            BaseY(32) = -Outseam
            BaseX(33) = BHem / 2
            BaseY(33) = -Outseam

            ' Knee points at ±BHip2 and height KneeDepth.
            BaseX(34) = -BHip2
            BaseY(34) = KneeDepth
            BaseX(35) = BHip2
            BaseY(35) = KneeDepth

            '
            ' Added these base points for Center Front Dart Pattern
            '
            BaseX(36) = -WaistDartCenter.X            'Top of Front Dart
            ' The back dart line runs at x = WaistDartCenter.X from ArmAtSide.Y, which is Depth,
            ' down to -HipDepth.
            BaseY(36) = ArmAtSide.Y
            BaseX(37) = WaistDartCenter.X
            BaseY(37) = ArmAtSide.Y

            BaseX(38) = -WaistDartCenter.X            'Bottom of Front Dart
            BaseY(38) = -HipDepth
            BaseX(39) = WaistDartCenter.X
            BaseY(39) = -HipDepth

            BaseX(40) = -WaistRight.X            'Right Center Dart
            BaseY(40) = WaistRight.Y
            BaseX(41) = WaistRight.X
            BaseY(41) = WaistRight.Y

            BaseX(42) = -WaistDartCenter.X       'Centered Waist Dart
            BaseY(42) = WaistDartCenter.Y
            BaseX(43) = WaistDartCenter.X
            BaseY(43) = WaistDartCenter.Y

            BaseX(44) = -WaistLeft.X            'Left of Waist Dart
            BaseY(44) = WaistLeft.Y
            BaseX(45) = WaistLeft.X
            BaseY(45) = WaistLeft.Y

            ' Indices 46 to 49 all hold RightDt, 50 and 51 hold LeftDt and 52 and 53 hold
            ' BShoulderDtPt, giving both legs and the point of the shoulder dart.
            BaseX(46) = -RightDt.X                   'Shoulder
            BaseY(46) = RightDt.Y
            BaseX(47) = RightDt.X
            BaseY(47) = RightDt.Y

            BaseX(48) = -RightDt.X                   'Shoulder Other Side
            BaseY(48) = RightDt.Y
            BaseX(49) = RightDt.X
            BaseY(49) = RightDt.Y

            BaseX(50) = -LeftDt.X
            BaseY(50) = LeftDt.Y
            BaseX(51) = LeftDt.X
            BaseY(51) = LeftDt.Y

            BaseX(52) = -BShoulderDtPt.X             'Shoulder Pt B
            BaseY(52) = BShoulderDtPt.Y
            BaseX(53) = BShoulderDtPt.X
            BaseY(53) = BShoulderDtPt.Y

            ' Indices 54 to 65 are never assigned in KimonoBack and stay 0.
            BaseX(66) = -PrincessAtHem.X
            BaseY(66) = PrincessAtHem.Y
            BaseX(67) = PrincessAtHem.X
            BaseY(67) = PrincessAtHem.Y


            Dim i As Integer
            '
            ' Make it fit the screen
            '
            For i = 0 To 67
                ' The back uses the same index-by-index conversion as the fronts, so the index
                ' layout set above decides which ClientX/ClientY entry each point meets.
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(strProcName, ex)
        End Try
    End Sub

End Module
