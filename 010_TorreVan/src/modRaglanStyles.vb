''' <summary>
''' Computes raglan pattern landmarks from the wearer's base measurements, then records for each of
''' 75 point indices how far a matching ClientX/ClientY point lies from that landmark. All four
''' routines follow the same path: resize the shared XCoor, YCoor, BaseX and BaseY arrays, and fill
''' the module-level measurement fields according to the body type. They then derive landmarks with
''' the geometry helpers, write them into BaseX/BaseY, and subtract. Three routines build a front
''' and differ only in where the bust dart goes. Front pairs mostly hold the computed point at the
''' even index and its mirror across X = 0 at the odd one. RaglanBack builds the back and mostly
''' reverses that order.
''' </summary>
Module modRaglanStyles

    Dim ShoulderNeckLength As Double
    Dim MidShoulderLength As Double
    Dim ArmShoulderLength As Double

    ''' <summary>
    ''' Measurement fields filled by the body-type base-value call at the start of each routine.
    ''' Because they live at module level, a body type matching no Case leaves them holding whatever
    ''' the previous call (or the zero default) left.
    ''' </summary>
    Dim Cf As Double
    Dim FrntShwd As Double
    Dim FSlope As Double
    Dim ShLth As Double
    Dim ChestCir As Double
    Dim BustApex As Double
    Dim Cb As Double
    Dim BackShwd As Double
    Dim BSlope As Double
    Dim NeckCir As Double
    Dim WaistCir As Double
    Dim ShWrist As Double
    Dim WristCir As Double
    Dim Outseam As Double
    Dim HipCir As Double
    Dim HipDepth As Double
    Dim Crotch As Double
    Dim KneeDepth As Double
    Dim FShHt As Double
    Dim FChest As Double
    Dim Cwd As Double
    Dim Dart As Double
    Dim FWDart As Double
    Dim Ff As Double
    Dim FSW As Double
    Dim Depth As Double
    Dim BodyWid As Double
    Dim Chest As Double
    Dim CbWaist As Double
    Dim Neck As Double
    Dim FWaist As Double
    Dim BWaist As Double
    Dim FHip As Double
    Dim FShrise As Double
    Dim Sideseam As Double
    Dim DartLength As Double
    ''' <summary>
    ''' Side seam at waist level, placed 0.75 inside the quarter (or eighth) hip width on the Y = 0
    ''' waist line.
    ''' </summary>
    Dim SideWaist As Point2d
    Dim FWaistToSide As Double
    Dim SideToBustPt As Double
    Dim DartEnd As Point2d
    Dim DartAngle As Double
    ''' <summary>
    ''' Bust point: X is half the bust apex span from centre front, Y is the bust depth measured
    ''' down from Ff.
    ''' </summary>
    Dim BustPt As Point2d
    Dim Fhip4 As Double
    Dim Grain As Double
    Dim Fhem As Double
    Dim DartLeg As Point2d
    Dim WaistAngle As Double
    Dim MidShoulder As Point2d
    Dim MidCenter As Point2d
    Dim MidSide As Point2d
    Dim MidFNeck As Point2d
    Dim MidFArm As Point2d
    Dim MidFChest As Point2d
    Dim MidCfLength As Double
    Dim CfNeckLength As Double
    Dim MidNeckLength As Double
    Dim MidArmscyeLength As Double
    Dim MidChestLength As Double
    Dim ArmSideLength As Double
    Dim MidSideLength As Double
    Dim SideWaistLength As Double
    Dim ArcLen As Double
    Dim ArcLen1 As Double
    Dim ArcLen2 As Double
    Dim BustDepth As Double
    Dim UnderBust As Double
    Dim BicepCir As Double
    Dim CrotchLength As Double
    Dim BShHt As Double
    Dim BChest As Double
    Dim Fb As Double
    Dim BSw As Double
    Dim Blade As Double
    Dim BHip As Double
    Dim Bladelvl As Double
    Dim Bshlth As Double
    Dim SideLength As Double
    Dim LegLength As Double
    Dim Bhip4 As Double
    Dim Bhip2 As Double
    Dim Bhem As Double
    Dim BackDart As Double
    Dim BShldDiff As Double
    Dim ShldNeck As Point2d
    Dim LeftDt As Point2d
    Dim RightDt As Point2d
    Dim ArmAtSide As Point2d
    Dim PtA As Point2d
    Dim PtB As Point2d
    Dim BShoulderDtPt As Point2d
    Dim ShldArm As Point2d
    Dim MidShlth As Point2d
    Dim MidBNeck As Point2d
    Dim MidBArm As Point2d
    Dim MidBChest As Point2d
    Dim RagShldArm As Point2d
    Dim FShoulderPt As Point2d

    'princess
    Dim PrincessAtHem As Point2d

    'variables for dart points
    Dim dpP0 As Point2d
    ''' <summary>
    ''' Scratch points reused by every step; each block assigns the coordinates it needs right
    ''' before the helper call, so a value read from them is only meaningful if the same block just
    ''' set it.
    ''' </summary>
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d

    'Raglan center Dart variables
    Dim P0 As Point2d
    Dim NewTopLeg As Point2d
    ''' <summary>
    ''' Waist dart legs on the Y = 0 line; the back reuses these fields for its own waist dart with
    ''' different formulas.
    ''' </summary>
    Dim WaistLeft As Point2d
    Dim WaistRight As Point2d
    Dim WaistDartCenter As Point2d
    Dim CenterTop As Point2d
    Dim CenterBottom As Point2d
    Dim CenterDartCenter As Point2d

    'Raglan side dart variables
    Dim SideBottom As Point2d
    ''' <summary>
    ''' Side dart top, first found on the undarted side seam and later moved onto the rotated side
    ''' seam.
    ''' </summary>
    Dim SideTop As Point2d
    Dim SideDartCenter As Point2d

    ''' <summary>
    ''' Front with the bust shaping moved to the neck, armhole and side. Each landmark is swung
    ''' about BustPt by the waist dart angle, split by the piece's dart count. The resulting dart
    ''' legs, not the raw landmarks, are written to BaseX and BaseY.
    ''' </summary>
    Friend Sub RaglanCenterDarts()
        Try
            ' ReDim without Preserve discards earlier contents and resets every element to its
            ' default. For a numeric array that default is zero, so any index this routine never
            ' sets gives XCoor equal to ClientX at that index.
            ReDim XCoor(74)
            ReDim YCoor(74)
            ReDim BaseX(74)
            ReDim BaseY(74)

            ' No Case Else: an unlisted body type skips the fill, and every later formula runs on
            ' the previous values of the measurement fields.
            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    Call GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Men
                    Call GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    Call GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            ' Cwd feeds FWDart below; Dart, BodyWid and FWaist are set here but nothing later in
            ' this routine reads them.
            Cwd = CWDart(WaistCir)
            Dart = BackDartWidth(ChestCir, WaistCir)
            BodyWid = ChestCir / 2
            FChest = ChestCir / 4
            Chest = FSW - 0.25
            ' BustPt must be set before FWDart, WaistLeft and WaistRight, which are all measured
            ' from BustPt.X.
            BustPt.X = BustApex / 2
            BustPt.Y = Ff - BustDepth
            FHip = HipCir / 4
            ' Example: HipCir 40 gives FHip 10, so the side waist sits at X 9.25.
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0
            Fhip4 = FHip / 4
            FWaist = WaistCir / 4
            Grain = (FHip + Fhip4) / 2
            ' Worked with HipCir 40: Fhip4 = 2.5, Grain = (10 + 2.5) / 2 = 6.25, Fhem = 0.75 * 41
            ' / 4 = 7.6875; these feed the crotch, knee and hem points.
            Fhem = 0.75 * (HipCir + 1) / 4
            ' Algebraically WaistRight.X = BustPt.X - (BustPt.X - Cwd) = Cwd and WaistLeft.X = 2 *
            ' BustPt.X - Cwd. With BustPt.X 4 and a Cwd of 3, the dart is 2 wide and runs from X 3
            ' to X 5. If Cwd exceeds BustPt.X, FWDart goes negative and the legs swap sides.
            FWDart = (BustPt.X - Cwd) * 2

            WaistLeft.X = BustPt.X + FWDart / 2
            WaistLeft.Y = 0
            WaistRight.X = BustPt.X - FWDart / 2
            WaistRight.Y = 0
            ' The dart angle is taken at BustPt between the two waist legs; the midpoint of the
            ' legs becomes the waist dart centre.
            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
            LocateMid(WaistRight, WaistLeft, WaistDartCenter)
            ' With one or more darts the angle is divided evenly among them and its sign flipped
            ' so LinePt swings the landmarks the other way. A count of zero keeps the full angle
            ' with its original sign and avoids dividing by zero.
            If (udtPatterns.NumDarts(giPieceCounter) > 0) Then DartAngle = -(DartAngle / udtPatterns.NumDarts(giPieceCounter))


            ' The front shoulder point is located 0.25 along the line from the neck end (-FShrise,
            ' Ff) toward the shoulder tip (-FSW, FShHt); the front is drafted on negative X here
            ' and mirrored afterwards.
            dpP0.X = -FShrise
            dpP0.Y = Ff
            dpP1.X = -FSW
            dpP1.Y = FShHt
            Locate(dpP0, dpP1, 0.25, FShoulderPt)

            ' Control points of the front neck curve sit at Cf + 0.4375 and Cf + 1.375, offset
            ' 0.6875 and 0.25 from the shoulder point's X.
            dpP0.X = FShoulderPt.X + 0.6875
            dpP0.Y = Cf - 0.375 + 0.8125
            dpP1.X = FShoulderPt.X + 0.25
            dpP1.Y = Cf - 0.375 + 1.75

            dpP2.X = FShoulderPt.X
            dpP2.Y = FShoulderPt.Y
            ' The mid-neck landmark is taken 1.25 along that curve, starting from the shoulder
            ' point end.
            LocatePtArc(dpP2, dpP1, dpP0, 1.25, MidFNeck)

            ' First armhole arc runs from the shoulder tip down to (-Chest, halfway between Cf and
            ' Depth); its length is half of the average used below.
            dpP0.X = -FSW
            dpP0.Y = FShHt
            dpP1.X = -FSW + 0.125
            dpP1.Y = FShHt - 0.75
            dpP2.X = -Chest
            dpP2.Y = ((Cf - Depth) / 2) + Depth
            ArcLen1 = LENGTHOFARC(dpP0, dpP1, dpP2)

            ' Second armhole arc continues from that halfway point to (-(FChest + 0.5), Depth -
            ' 1), one unit above the chest depth line.
            dpP0.X = -Chest
            dpP0.Y = ((Cf - Depth) / 2) + Depth

            dpP1.X = -(FChest + 0.25)
            dpP1.Y = Depth - 1

            dpP2.X = -(FChest + 0.5)
            dpP2.Y = Depth - 1
            ArcLen2 = LENGTHOFARC(dpP0, dpP1, dpP2)

            ' The target is the mean of the two arc lengths less 1. For example arcs of 4 and 3
            ' give 2.5, measured from the lower end of the second arc.
            ArcLen = ((ArcLen1 + ArcLen2) / 2) - 1
            LocatePtArc(dpP2, dpP1, dpP0, ArcLen, MidFArm)

            ' If the located point falls left of the arc's lower end, the helper has measured the
            ' wrong way, so the point is located again with the negated length.
            If MidFArm.X < dpP2.X Then LocatePtArc(dpP2, dpP1, dpP0, -ArcLen, MidFArm)
            LocateMid(MidFNeck, MidFArm, MidFChest)
            ' The mid-chest landmark is the midpoint of mid-neck and mid-armhole, nudged 0.375
            ' left and 0.375 up. After the mirror below, the X shift becomes 0.375 outward on the
            ' positive side.
            MidFChest.X = MidFChest.X - 0.375
            MidFChest.Y = MidFChest.Y + 0.375

            ' Flip the three landmarks onto positive X, the side BustPt and the side seam use, so
            ' their distances to BustPt are meaningful.
            MidFNeck.X = -MidFNeck.X
            MidFChest.X = -MidFChest.X
            MidFArm.X = -MidFArm.X

            ' Measurement Calculations
            dpP0.X = 0
            ' MidCenter is the midpoint of the centre front line from (0, Cf) to (0, 0), so its X
            ' is 0.
            dpP0.Y = Cf
            dpP1.X = 0
            dpP1.Y = 0
            LocateMid(dpP0, dpP1, MidCenter)
            MidCfLength = LINELENGTH(MidCenter, BustPt)

            dpP0.X = 0
            dpP0.Y = Cf
            ' Each landmark-to-BustPt distance is kept so LinePt can swing that landmark about
            ' BustPt while keeping it the same distance away.
            CfNeckLength = LINELENGTH(dpP0, BustPt)

            dpP0.X = MidFNeck.X
            dpP0.Y = MidFNeck.Y
            MidNeckLength = LINELENGTH(dpP0, BustPt)
            dpP0.X = MidFChest.X
            dpP0.Y = MidFChest.Y
            MidChestLength = LINELENGTH(dpP0, BustPt)

            dpP0.X = MidFArm.X
            dpP0.Y = MidFArm.Y
            MidArmscyeLength = LINELENGTH(dpP0, BustPt)

            dpP0.X = FChest
            dpP0.Y = Depth
            ' The underarm landmark is (FChest, Depth), the side seam top on the positive side.
            ArmSideLength = LINELENGTH(dpP0, BustPt)

            dpP0.X = FChest
            dpP0.Y = Depth
            dpP1.X = SideWaist.X
            dpP1.Y = SideWaist.Y
            ' MidSide is halfway down the side seam between the underarm and the side waist.
            LocateMid(dpP0, dpP1, MidSide)
            MidSideLength = LINELENGTH(MidSide, BustPt)

            SideWaistLength = LINELENGTH(SideWaist, BustPt)

            ' The princess line drops straight from the bust point to hem level at -Outseam.
            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam

            '*********************************Front-right (first half)****************************************************************************
            BaseX(0) = 0 : BaseY(0) = 0
            ' Fixed centre line: waist at 0, hem at -Outseam, crotch level at -Crotch; index 3
            ' repeats the waist origin.
            BaseX(1) = 0 : BaseY(1) = -Outseam
            BaseX(2) = 0 : BaseY(2) = -Crotch

            'center front
            BaseX(3) = 0
            BaseY(3) = 0

            'center front to top of dart
            dpP1.X = 0
            dpP1.Y = Cf
            ' The centre front neck point is swung about BustPt by DartAngle at its own distance,
            ' giving the dart leg that replaces the landmark; the mirrored copy goes to the odd
            ' index.
            LinePt(BustPt, dpP1, CfNeckLength, DartAngle, DartLeg)
            BaseX(4) = DartLeg.X
            BaseY(4) = DartLeg.Y

            ' Odd indices negate X only, mirroring each front point across centre front.
            BaseX(5) = -DartLeg.X
            BaseY(5) = DartLeg.Y

            'middle neck to top of dart
            dpP1.X = MidFNeck.X
            dpP1.Y = MidFNeck.Y
            LinePt(BustPt, dpP1, MidNeckLength, DartAngle, DartLeg)
            BaseX(6) = DartLeg.X
            BaseY(6) = DartLeg.Y

            BaseX(7) = -DartLeg.X
            BaseY(7) = DartLeg.Y

            'middle chest to top of dart
            dpP1.X = MidFChest.X
            dpP1.Y = MidFChest.Y
            LinePt(BustPt, dpP1, MidChestLength, DartAngle, DartLeg)
            BaseX(8) = DartLeg.X
            BaseY(8) = DartLeg.Y

            BaseX(9) = -DartLeg.X
            BaseY(9) = DartLeg.Y

            'middle arm to top of dart
            dpP1.X = MidFArm.X
            dpP1.Y = MidFArm.Y
            LinePt(BustPt, dpP1, MidArmscyeLength, DartAngle, DartLeg)
            BaseX(10) = DartLeg.X
            BaseY(10) = DartLeg.Y

            BaseX(11) = -DartLeg.X
            BaseY(11) = DartLeg.Y

            'Armscye to top of dart
            dpP1.X = FChest
            dpP1.Y = Depth
            LinePt(BustPt, dpP1, ArmSideLength, DartAngle, DartLeg)
            BaseX(12) = DartLeg.X
            BaseY(12) = DartLeg.Y

            BaseX(13) = -DartLeg.X
            BaseY(13) = DartLeg.Y

            ' The side waist is stored undarted; only landmarks above the bust pass through
            ' LinePt.
            BaseX(14) = SideWaist.X
            BaseY(14) = SideWaist.Y

            BaseX(15) = -SideWaist.X
            BaseY(15) = SideWaist.Y

            BaseX(16) = FHip
            BaseY(16) = -HipDepth
            BaseX(17) = -FHip
            BaseY(17) = -HipDepth

            ' Garment type 6 shifts the hem corners by the grain line. With HipCir 40, FHip -
            ' Grain = 3.75, so index 18 sits at 7.59375 instead of 10.
            If udtStyle.iGarmentType = 6 Then   'Side Drapes
                BaseX(18) = FHip - Grain + Fhem / 2
                BaseY(18) = -Outseam
                BaseX(19) = -(FHip - Grain + Fhem / 2)
                BaseY(19) = -Outseam
            Else
                BaseX(18) = FHip
                BaseY(18) = -Outseam
                BaseX(19) = -FHip
                BaseY(19) = -Outseam
            End If
            ' Crotch curve points: Fhip4 / 4 in from centre and the same amount above the crotch
            ' line; with HipCir 40 that is 0.625 each way.
            BaseX(20) = Fhip4 / 4
            BaseY(20) = -Crotch + Fhip4 / 4
            BaseX(21) = -(Fhip4 / 4)
            BaseY(21) = -Crotch + Fhip4 / 4
            ' Here the odd index holds the positive X, the reverse of the even/odd order used
            ' above; indices 24 and 25 and the knee pair below follow the same reversed order.
            BaseX(22) = -Fhip4
            BaseY(22) = -Crotch
            BaseX(23) = Fhip4
            BaseY(23) = -Crotch

            BaseX(24) = -Fhip4 + 0.75
            BaseY(24) = -Crotch - Fhip4
            BaseX(25) = -(-Fhip4 + 0.75)
            BaseY(25) = -Crotch - Fhip4
            BaseX(26) = FHip - Grain - Fhem / 2
            BaseY(26) = -Outseam
            BaseX(27) = -(FHip - Grain - Fhem / 2)
            BaseY(27) = -Outseam
            ' Knee points sit half the hem width either side of centre at KneeDepth.
            BaseX(28) = -(Fhem / 2)
            BaseY(28) = KneeDepth
            BaseX(29) = Fhem / 2
            BaseY(29) = KneeDepth

            ' The bust point is also projected straight down to hip depth for indices 32 and 33.
            BaseX(30) = BustPt.X
            BaseY(30) = BustPt.Y
            BaseX(31) = -BustPt.X
            BaseY(31) = BustPt.Y
            BaseX(32) = BustPt.X
            BaseY(32) = -HipDepth
            BaseX(33) = -BustPt.X
            BaseY(33) = -HipDepth

            ' Waist dart legs and centre from the BustPt-centred dart computed earlier, each with
            ' its mirror.
            BaseX(34) = WaistRight.X
            BaseY(34) = WaistRight.Y
            BaseX(35) = -WaistRight.X
            BaseY(35) = WaistRight.Y
            BaseX(36) = WaistDartCenter.X
            BaseY(36) = WaistDartCenter.Y
            BaseX(37) = -WaistDartCenter.X
            BaseY(37) = WaistDartCenter.Y
            BaseX(38) = WaistLeft.X
            BaseY(38) = WaistLeft.Y
            BaseX(39) = -WaistLeft.X
            BaseY(39) = WaistLeft.Y

            'Sidewaist to top of dart
            dpP1.X = MidSide.X
            dpP1.Y = MidSide.Y
            ' The mid side seam point is swung like the other landmarks, giving the dart leg
            ' stored at indices 40 and 41.
            LinePt(BustPt, dpP1, MidSideLength, DartAngle, DartLeg)
            BaseX(40) = DartLeg.X
            BaseY(40) = DartLeg.Y

            BaseX(41) = -DartLeg.X
            BaseY(41) = DartLeg.Y


            'Side waist to top of dart
            dpP1.X = MidSide.X
            dpP1.Y = MidSide.Y
            LinePt(BustPt, dpP1, MidSideLength, DartAngle, DartLeg)
            BaseX(40) = DartLeg.X
            BaseY(40) = DartLeg.Y

            BaseX(41) = -DartLeg.X
            BaseY(41) = DartLeg.Y


            'Center front to top of dart
            dpP1.X = MidCenter.X
            dpP1.Y = MidCenter.Y
            ' The mid centre front landmark is swung about BustPt as well; indices 42 and 43 keep
            ' the rotated leg.
            LinePt(BustPt, dpP1, MidCfLength, DartAngle, DartLeg)
            BaseX(42) = DartLeg.X
            BaseY(42) = DartLeg.Y

            BaseX(43) = -DartLeg.X
            BaseY(43) = DartLeg.Y

            'Center front 1
            BaseX(44) = MidCenter.X
            ' Indices 44 and 45 both hold the unrotated mid centre front point; since its X is 0
            ' no mirror is needed.
            BaseY(44) = MidCenter.Y
            BaseX(45) = MidCenter.X
            BaseY(45) = MidCenter.Y

            '
            BaseX(72) = PrincessAtHem.X
            ' The princess hem point pair follows the even positive, odd mirrored order.
            BaseY(72) = PrincessAtHem.Y
            BaseX(73) = -PrincessAtHem.X
            BaseY(73) = PrincessAtHem.Y
            '
            For ctr As Integer = 0 To 74
                ' Each client point is turned into its offset from the matching base landmark.
                ' Indices never set above (46 to 71 and 74) keep a base of zero, so their offset
                ' equals the client coordinate.
                XCoor(ctr) = ClientX(ctr) - BaseX(ctr)
                YCoor(ctr) = ClientY(ctr) - BaseY(ctr)
            Next ctr

        Catch ex As Exception
            ' Any failure, including an out-of-range index, is reported with this routine's name,
            ' and the arrays are left partly filled.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Front with the bust shaping taken into a side dart. The waist dart angle is applied at the
    ''' side seam rather than spread over the neck and armhole. Neck and armhole landmarks are
    ''' stored unrotated, and the side dart legs go to indices 40 to 45.
    ''' </summary>
    Friend Sub RaglanSideDarts()
        Try
            ReDim XCoor(74)
            ReDim YCoor(74)
            ReDim BaseX(74)
            ReDim BaseY(74)

            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    Call GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Men
                    Call GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    Call GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select
            ' These calls also yield the back chest, waist and hip; the front values are then set
            ' directly from the circumferences just below.
            GetChest(ChestCir, UnderBust, FChest, BChest)
            GetWaist(WaistCir, FWaist, BWaist)
            GetHip(HipCir, FHip, BHip)

            ' A side panel splits each quarter in two. ChestCir 36 gives FChest 4.5 with the flag
            ' and 9 without.
            If SidePanelFlag = 1 Then
                FChest = ChestCir / 8
                FWaist = WaistCir / 8
                FHip = HipCir / 8
            Else
                FChest = ChestCir / 4
                FWaist = WaistCir / 4
                FHip = HipCir / 4
            End If

            Cwd = CWDart(WaistCir)

            BodyWid = ChestCir / 2
            Chest = FSW - 0.25
            BustPt.X = BustApex / 2
            BustPt.Y = Ff - BustDepth
            ' Same centred waist dart as the centre-dart front. DartAngle here is never divided by
            ' a dart count, so the whole angle goes into the side dart.
            FWDart = (BustPt.X - Cwd) * 2
            Fhip4 = FHip / 4
            Grain = (FHip + Fhip4) / 2
            Fhem = 0.75 * (HipCir + 1) / 4
            ' The underarm point anchors the side seam that the dart intersections are measured
            ' on.
            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0

            WaistLeft.X = BustPt.X + FWDart / 2
            WaistLeft.Y = 0
            WaistRight.X = BustPt.X - FWDart / 2
            WaistRight.Y = 0
            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
            LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            'Get leg of dart
            dpP0.X = BustPt.X + 1
            dpP0.Y = BustPt.Y
            ' The dart top is where the side seam, from underarm to side waist, meets the
            ' horizontal through BustPt; dpP0 is one unit right of BustPt to define that
            ' horizontal.
            FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)

            LegLength = LINELENGTH(SideTop, BustPt)
            ' The bottom leg starts as the dart top swung about BustPt by the full dart angle.
            LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)

            'First set in place
            dpP0.X = -FChest
            dpP0.Y = Depth
            LegLength = LINELENGTH(ArmAtSide, BustPt)
            ' Swinging the underarm point by the same angle gives the top of the side seam once
            ' the dart is closed.
            LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)

            ' The dart top is moved to where the BustPt line through it crosses the new seam from
            ' NewTopLeg to SideWaist. SideTop is both an input and the output here.
            FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
            LegLength = LINELENGTH(BustPt, SideTop)
            ' The bottom leg is rescaled to the new top leg's length so both dart legs are equal
            ' before the centre is taken.
            Locate(BustPt, SideBottom, LegLength, SideBottom)
            LocateMid(SideTop, SideBottom, SideDartCenter)

            dpP0.X = -FShrise
            dpP0.Y = Ff
            dpP1.X = -FSW
            dpP1.Y = FShHt
            ' The front shoulder, neck and armhole landmarks below repeat the centre-dart
            ' routine's construction step for step, including the final mirror to positive X.
            Locate(dpP0, dpP1, 0.25, FShoulderPt)

            dpP0.X = FShoulderPt.X + 0.6875
            dpP0.Y = Cf - 0.375 + 0.8125
            dpP1.X = FShoulderPt.X + 0.25
            dpP1.Y = Cf - 0.375 + 1.75

            dpP2.X = FShoulderPt.X
            dpP2.Y = FShoulderPt.Y
            LocatePtArc(dpP2, dpP1, dpP0, 1.25, MidFNeck)

            dpP0.X = -FSW
            dpP0.Y = FShHt
            dpP1.X = -FSW + 0.125
            dpP1.Y = FShHt - 0.75
            dpP2.X = -Chest
            dpP2.Y = ((Cf - Depth) / 2) + Depth
            ArcLen1 = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP0.X = -Chest
            dpP0.Y = ((Cf - Depth) / 2) + Depth

            dpP1.X = -(FChest + 0.25)
            dpP1.Y = Depth - 1

            dpP2.X = -(FChest + 0.5)
            dpP2.Y = Depth - 1
            ArcLen2 = LENGTHOFARC(dpP0, dpP1, dpP2)

            ArcLen = ((ArcLen1 + ArcLen2) / 2) - 1

            LocatePtArc(dpP2, dpP1, dpP0, ArcLen, MidFArm)

            If MidFArm.X < dpP2.X Then LocatePtArc(dpP2, dpP1, dpP0, -ArcLen, MidFArm)
            LocateMid(MidFNeck, MidFArm, MidFChest)
            MidFChest.X = MidFChest.X - 0.375
            MidFChest.Y = MidFChest.Y + 0.375

            MidFNeck.X = -MidFNeck.X
            MidFChest.X = -MidFChest.X
            MidFArm.X = -MidFArm.X
            '
            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam


            '
            BaseX(0) = 0 : BaseY(0) = 0
            BaseX(1) = 0 : BaseY(1) = -Outseam
            BaseX(2) = 0 : BaseY(2) = -Crotch
            BaseX(3) = 0 : BaseY(3) = 0

            ' Without a neck dart, indices 4 and 5 are simply the centre front neck point at
            ' height Cf.
            BaseX(4) = 0
            BaseY(4) = Cf
            BaseX(5) = 0
            BaseY(5) = Cf

            ' Neck, chest and armhole landmarks go in unrotated because the bust shaping sits in
            ' the side dart.
            BaseX(6) = MidFNeck.X
            BaseY(6) = MidFNeck.Y
            BaseX(7) = -MidFNeck.X
            BaseY(7) = MidFNeck.Y
            BaseX(8) = MidFChest.X
            BaseY(8) = MidFChest.Y
            BaseX(9) = -MidFChest.X
            BaseY(9) = MidFChest.Y
            BaseX(10) = MidFArm.X
            BaseY(10) = MidFArm.Y
            BaseX(11) = -MidFArm.X
            BaseY(11) = MidFArm.Y

            BaseX(12) = FChest
            BaseY(12) = Depth
            BaseX(13) = -FChest
            BaseY(13) = Depth


            BaseX(14) = SideWaist.X
            BaseY(14) = SideWaist.Y
            BaseX(15) = -SideWaist.X
            BaseY(15) = SideWaist.Y

            BaseX(16) = FHip
            BaseY(16) = -HipDepth
            BaseX(17) = -FHip
            BaseY(17) = -HipDepth

            If udtStyle.iGarmentType = 6 Then   'Side drapes
                BaseX(18) = FHip - Grain + Fhem / 2
                BaseY(18) = -Outseam
                BaseX(19) = -(FHip - Grain + Fhem / 2)
                BaseY(19) = -Outseam
            Else
                BaseX(18) = FHip
                BaseY(18) = -Outseam
                BaseX(19) = -FHip
                BaseY(19) = -Outseam
            End If
            BaseX(20) = Fhip4 / 4
            BaseY(20) = -Crotch + Fhip4 / 4
            BaseX(21) = -(Fhip4 / 4)
            BaseY(21) = -Crotch + Fhip4 / 4
            BaseX(22) = -Fhip4
            BaseY(22) = -Crotch
            BaseX(23) = Fhip4
            BaseY(23) = -Crotch
            BaseX(24) = -Fhip4 + 0.75
            BaseY(24) = -Crotch - Fhip4
            BaseX(25) = -(-Fhip4 + 0.75)
            BaseY(25) = -Crotch - Fhip4
            BaseX(26) = FHip - Grain - Fhem / 2
            BaseY(26) = -Outseam
            BaseX(27) = -(FHip - Grain - Fhem / 2)
            BaseY(27) = -Outseam

            ' In this variant both knee points sit on the centre line at KneeDepth.
            BaseX(28) = 0
            BaseY(28) = KneeDepth
            BaseX(29) = 0
            BaseY(29) = KneeDepth

            BaseX(30) = BustPt.X
            BaseY(30) = BustPt.Y
            BaseX(31) = -BustPt.X
            BaseY(31) = BustPt.Y

            BaseX(32) = BustPt.X
            BaseY(32) = -HipDepth
            BaseX(33) = -BustPt.X
            BaseY(33) = -HipDepth

            BaseX(34) = WaistRight.X
            BaseY(34) = WaistRight.Y
            BaseX(35) = -WaistRight.X
            BaseY(35) = WaistRight.Y
            BaseX(36) = WaistDartCenter.X
            BaseY(36) = WaistDartCenter.Y
            BaseX(37) = -WaistDartCenter.X
            BaseY(37) = WaistDartCenter.Y
            BaseX(38) = WaistLeft.X
            BaseY(38) = WaistLeft.Y
            BaseX(39) = -WaistLeft.X
            BaseY(39) = WaistLeft.Y

            ' Side dart top, centre and bottom legs with mirrors, in the even positive, odd
            ' mirrored order.
            BaseX(40) = SideTop.X
            BaseY(40) = SideTop.Y
            BaseX(41) = -SideTop.X
            BaseY(41) = SideTop.Y
            BaseX(42) = SideDartCenter.X
            BaseY(42) = SideDartCenter.Y
            BaseX(43) = -SideDartCenter.X
            BaseY(43) = SideDartCenter.Y
            BaseX(44) = SideBottom.X
            BaseY(44) = SideBottom.Y
            BaseX(45) = -SideBottom.X
            BaseY(45) = SideBottom.Y

            '
            BaseX(72) = PrincessAtHem.X
            BaseY(72) = PrincessAtHem.Y
            BaseX(73) = -PrincessAtHem.X
            BaseY(73) = PrincessAtHem.Y
            '
            For ctr As Integer = 0 To 74
                ' Unset indices, such as 46 to 71 and 74, give offsets equal to the client
                ' coordinates.
                XCoor(ctr) = ClientX(ctr) - BaseX(ctr)
                YCoor(ctr) = ClientY(ctr) - BaseY(ctr)
            Next ctr

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Front with only the waist dart. It repeats the side-dart routine's arithmetic, including the
    ''' side dart points, but stores just the unrotated landmarks and the waist dart legs.
    ''' </summary>
    Friend Sub RaglanWaistDarts()
        Try
            ReDim XCoor(74)
            ReDim YCoor(74)
            ReDim BaseX(74)
            ReDim BaseY(74)

            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    Call GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Men
                    Call GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    Call GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            GetChest(ChestCir, UnderBust, FChest, BChest)
            GetWaist(WaistCir, FWaist, BWaist)
            GetHip(HipCir, FHip, BHip)

            ' Same side panel split as the other fronts: an eighth of each circumference with the
            ' flag, a quarter without.
            If SidePanelFlag = 1 Then
                FChest = ChestCir / 8
                FWaist = WaistCir / 8
                FHip = HipCir / 8
            Else
                FChest = ChestCir / 4
                FWaist = WaistCir / 4
                FHip = HipCir / 4
            End If

            Cwd = CWDart(WaistCir)
            BodyWid = ChestCir / 2
            Chest = FSW - 0.25
            BustPt.X = BustApex / 2
            BustPt.Y = Ff - BustDepth
            FWDart = (BustPt.X - Cwd) * 2
            Fhip4 = FHip / 4
            Grain = (FHip + Fhip4) / 2
            Fhem = 0.75 * (HipCir + 1) / 4
            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0

            WaistLeft.X = BustPt.X + FWDart / 2
            WaistLeft.Y = 0
            WaistRight.X = BustPt.X - FWDart / 2
            WaistRight.Y = 0
            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
            LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            'Get leg of dart
            dpP0.X = BustPt.X + 1
            dpP0.Y = BustPt.Y
            ' The side dart top, bottom and centre are worked out as in the side-dart front;
            ' nothing in this routine writes them to BaseX or BaseY.
            FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)

            LegLength = LINELENGTH(SideTop, BustPt)
            LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)

            'First set in place
            dpP0.X = -FChest
            dpP0.Y = Depth
            LegLength = LINELENGTH(ArmAtSide, BustPt)
            LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)
            '
            FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
            LegLength = LINELENGTH(BustPt, SideTop)
            Locate(BustPt, SideBottom, LegLength, SideBottom)
            LocateMid(SideTop, SideBottom, SideDartCenter)
            '
            dpP0.X = -FShrise
            dpP0.Y = Ff
            dpP1.X = -FSW
            dpP1.Y = FShHt
            Locate(dpP0, dpP1, 0.25, FShoulderPt)
            '
            dpP0.X = FShoulderPt.X + 0.6875
            dpP0.Y = Cf - 0.375 + 0.8125
            dpP1.X = FShoulderPt.X + 0.25
            dpP1.Y = Cf - 0.375 + 1.75
            '
            dpP2.X = FShoulderPt.X
            dpP2.Y = FShoulderPt.Y
            LocatePtArc(dpP2, dpP1, dpP0, 1.25, MidFNeck)
            '
            dpP0.X = -FSW
            dpP0.Y = FShHt
            dpP1.X = -FSW + 0.125
            dpP1.Y = FShHt - 0.75
            dpP2.X = -Chest
            dpP2.Y = ((Cf - Depth) / 2) + Depth
            ArcLen1 = LENGTHOFARC(dpP0, dpP1, dpP2)
            '
            dpP0.X = -Chest
            dpP0.Y = ((Cf - Depth) / 2) + Depth
            '
            dpP1.X = -(FChest + 0.25)
            dpP1.Y = Depth - 1
            '
            dpP2.X = -(FChest + 0.5)
            dpP2.Y = Depth - 1
            ArcLen2 = LENGTHOFARC(dpP0, dpP1, dpP2)
            '
            ArcLen = ((ArcLen1 + ArcLen2) / 2) - 1
            LocatePtArc(dpP2, dpP1, dpP0, ArcLen, MidFArm)
            If MidFArm.X < dpP2.X Then LocatePtArc(dpP2, dpP1, dpP0, -ArcLen, MidFArm)
            LocateMid(MidFNeck, MidFArm, MidFChest)
            MidFChest.X = MidFChest.X - 0.375
            MidFChest.Y = MidFChest.Y + 0.375
            '
            MidFNeck.X = -MidFNeck.X
            MidFChest.X = -MidFChest.X
            MidFArm.X = -MidFArm.X
            '
            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam


            '
            BaseX(0) = 0 : BaseY(0) = 0
            BaseX(1) = 0 : BaseY(1) = -Outseam
            BaseX(2) = 0 : BaseY(2) = -Crotch
            BaseX(3) = 0 : BaseY(3) = 0

            ' The centre front neck point is stored unrotated at indices 4 and 5, matching the
            ' side-dart layout.
            BaseX(4) = 0
            BaseY(4) = Cf
            BaseX(5) = 0
            BaseY(5) = Cf

            BaseX(6) = MidFNeck.X
            BaseY(6) = MidFNeck.Y
            BaseX(7) = -MidFNeck.X
            BaseY(7) = MidFNeck.Y
            BaseX(8) = MidFChest.X
            BaseY(8) = MidFChest.Y
            BaseX(9) = -MidFChest.X
            BaseY(9) = MidFChest.Y
            BaseX(10) = MidFArm.X
            BaseY(10) = MidFArm.Y
            BaseX(11) = -MidFArm.X
            BaseY(11) = MidFArm.Y

            BaseX(12) = FChest
            BaseY(12) = Depth
            BaseX(13) = -FChest
            BaseY(13) = Depth


            BaseX(14) = SideWaist.X
            BaseY(14) = SideWaist.Y
            BaseX(15) = -SideWaist.X
            BaseY(15) = SideWaist.Y

            BaseX(16) = FHip
            BaseY(16) = -HipDepth
            BaseX(17) = -FHip
            BaseY(17) = -HipDepth

            If udtStyle.iGarmentType = 6 Then   'Side drapes
                BaseX(18) = FHip - Grain + Fhem / 2
                BaseY(18) = -Outseam
                BaseX(19) = -(FHip - Grain + Fhem / 2)
                BaseY(19) = -Outseam
            Else
                BaseX(18) = FHip
                BaseY(18) = -Outseam
                BaseX(19) = -FHip
                BaseY(19) = -Outseam
            End If
            BaseX(20) = Fhip4 / 4
            BaseY(20) = -Crotch + Fhip4 / 4
            BaseX(21) = -(Fhip4 / 4)
            BaseY(21) = -Crotch + Fhip4 / 4
            BaseX(22) = -Fhip4
            BaseY(22) = -Crotch
            BaseX(23) = Fhip4
            BaseY(23) = -Crotch
            BaseX(24) = -Fhip4 + 0.75
            BaseY(24) = -Crotch - Fhip4
            BaseX(25) = -(-Fhip4 + 0.75)
            BaseY(25) = -Crotch - Fhip4
            BaseX(26) = FHip - Grain - Fhem / 2
            BaseY(26) = -Outseam
            BaseX(27) = -(FHip - Grain - Fhem / 2)
            BaseY(27) = -Outseam

            ' Knee points both sit at X 0, as in the side-dart front.
            BaseX(28) = 0
            BaseY(28) = KneeDepth
            BaseX(29) = 0
            BaseY(29) = KneeDepth

            BaseX(30) = BustPt.X
            BaseY(30) = BustPt.Y
            BaseX(31) = -BustPt.X
            BaseY(31) = BustPt.Y

            BaseX(32) = BustPt.X
            BaseY(32) = -HipDepth
            BaseX(33) = -BustPt.X
            BaseY(33) = -HipDepth

            BaseX(34) = WaistRight.X
            BaseY(34) = WaistRight.Y
            BaseX(35) = -WaistRight.X
            BaseY(35) = WaistRight.Y
            BaseX(36) = WaistDartCenter.X
            BaseY(36) = WaistDartCenter.Y
            BaseX(37) = -WaistDartCenter.X
            BaseY(37) = WaistDartCenter.Y
            BaseX(38) = WaistLeft.X
            BaseY(38) = WaistLeft.Y
            BaseX(39) = -WaistLeft.X
            BaseY(39) = WaistLeft.Y

            '
            BaseX(72) = PrincessAtHem.X
            BaseY(72) = PrincessAtHem.Y
            BaseX(73) = -PrincessAtHem.X
            BaseY(73) = PrincessAtHem.Y
            '
            For ctr As Integer = 0 To 74
                ' Indices 40 to 45 are left unset here, so their offsets equal ClientX and
                ' ClientY, unlike the side-dart front.
                XCoor(ctr) = ClientX(ctr) - BaseX(ctr)
                YCoor(ctr) = ClientY(ctr) - BaseY(ctr)
            Next ctr

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back with a shoulder dart that is closed by swinging the shoulder line, plus a waist dart
    ''' offset from centre back. X values are built positive and mostly stored at odd indices, with
    ''' the negated copy at the even index.
    ''' </summary>
    Friend Sub RaglanBack()
        Try
            ReDim XCoor(74)
            ReDim YCoor(74)
            ReDim BaseX(74)
            ReDim BaseY(74)

            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    Call GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Men
                    Call GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    Call GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            GetChest(ChestCir, UnderBust, FChest, BChest)
            ' Only the back waist and hip are wanted from these two calls; the literal 0 takes the
            ' front slot.
            GetWaist(WaistCir, 0, BWaist)
            GetHip(HipCir, 0, BHip)

            ' The side panel flag halves the back chest, waist and hip quarters, as for the
            ' fronts.
            If SidePanelFlag = 1 Then
                BChest = ChestCir / 8
                BWaist = WaistCir / 8
                BHip = HipCir / 8
            Else
                BChest = ChestCir / 4
                BWaist = WaistCir / 4
                BHip = HipCir / 4
            End If

            Cwd = CWDart(WaistCir)
            ' Half the gap between the side waist and the quarter waist. HipCir 40 and WaistCir 28
            ' give (10 - 0.75 - 7) / 2 = 1.125.
            BackDart = (BHip - 0.75 - BWaist) / 2
            ' The neck-at-shoulder point sits one unit above the centre back height Cb.
            Fb = Cb + 1
            BSw = BackShwd / 2
            Blade = BSw - 0.75
            ' Back neck width: NeckCir 14 gives (7 - 1) / 2 - 0.25 = 2.75.
            Neck = ((NeckCir / 2) - 1) / 2 - 0.25
            ' Equivalent to (BShHt + Depth - CbWaist) / 2, the level halfway between the shoulder
            ' height and Depth - CbWaist.
            Bladelvl = BShHt - (BShHt - (Depth - CbWaist)) / 2

            ArmAtSide.X = BChest
            ArmAtSide.Y = Depth
            ' SideWaist and BackDart must read BHip before the next lines reset it. With the side
            ' panel flag they use the eighth, while the hip, crotch and hem points use the full
            ' quarter.
            SideWaist.X = BHip - 0.75
            SideWaist.Y = 0
            BHip = HipCir / 4
            Bhip2 = BHip / 2
            ' Bhip2 and Bhip4 are half and a quarter of the quarter hip; with HipCir 40 they are 5
            ' and 2.5, and Grain is 6.25.
            Bhip4 = Bhip2 / 2
            Grain = (BHip + Bhip4) / 2
            Bhem = 0.75 * (HipCir + 1) / 4

            ShldNeck.X = Neck
            ShldNeck.Y = Fb

            ShldArm.X = BSw
            ShldArm.Y = BShHt

            ' The back shoulder's excess over the front shoulder length ShLth becomes the shoulder
            ' dart width.
            Bshlth = LINELENGTH(ShldNeck, ShldArm)
            BShldDiff = Bshlth - ShLth
            LocateMid(ShldNeck, ShldArm, MidShlth)

            dpP0.X = 0
            dpP0.Y = CbWaist
            ' The dart point lies 3 units from the shoulder midpoint, toward (0, CbWaist).
            Locate(MidShlth, dpP0, 3, BShoulderDtPt)

            ' Each dart leg starts half the excess from the shoulder midpoint. With a back
            ' shoulder of 5.5 and ShLth 5, each leg sits 0.25 away. A negative excess puts the
            ' legs on the opposite sides.
            Locate(MidShlth, ShldNeck, BShldDiff / 2, LeftDt)

            LegLength = LINELENGTH(LeftDt, BShoulderDtPt)
            Locate(MidShlth, ShldArm, BShldDiff / 2, RightDt)
            ' The arm-side leg is re-placed along the dart point to leg line, at the neck-side
            ' leg's length, so both legs are equal.
            Locate(BShoulderDtPt, RightDt, LegLength, RightDt)

            dpP0.X = -LeftDt.X
            dpP0.Y = LeftDt.Y
            dpP1.X = -BShoulderDtPt.X
            dpP1.Y = BShoulderDtPt.Y
            dpP2.X = -RightDt.X
            dpP2.Y = RightDt.Y
            ' The dart angle is measured at the dart point on the mirrored negative-X copies of
            ' the three points.
            DartAngle = CalcAngle(dpP1, dpP0, dpP2)

            dpP0.X = 0
            dpP0.Y = Cb
            dpP1.X = 0.5
            dpP1.Y = Cb
            dpP2.X = Neck + 0.25
            dpP2.Y = Fb
            ArcLen = LENGTHOFARC(dpP0, dpP1, dpP2)
            ' Mid-back-neck lies 1.25 back from the shoulder end of the neck curve, which runs
            ' from (0, Cb) to (Neck + 0.25, Fb).
            LocatePtArc(dpP0, dpP1, dpP2, ArcLen - 1.25, MidBNeck)

            dpP0.X = Neck + 0.25
            dpP0.Y = Fb
            dpP1.X = BSw
            dpP1.Y = BShHt
            ' The shoulder line is swung by the dart angle about the neck end, keeping the full
            ' back shoulder length; this closes the dart and gives the raglan shoulder tip.
            LinePt(dpP0, dpP1, Bshlth, DartAngle, RagShldArm)

            dpP0.X = RagShldArm.X
            dpP0.Y = RagShldArm.Y
            dpP1.X = BSw + 0.25
            dpP1.Y = BShHt - 0.75
            dpP2.X = Blade
            dpP2.Y = Bladelvl
            ' Upper armhole arc from the swung shoulder tip to the blade point (Blade, Bladelvl);
            ' the lower arc continues to (BChest + 0.5, Depth - 1).
            ArcLen1 = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP0.X = Blade
            dpP0.Y = Bladelvl
            dpP1.X = BChest + 0.25
            dpP1.Y = Depth - 1 + 0.1
            dpP2.X = BChest + 0.5
            dpP2.Y = Depth - 1
            ArcLen2 = LENGTHOFARC(dpP0, dpP1, dpP2)
            ' Simplifies to (ArcLen1 + ArcLen2 - 1) / 2. Arcs of 4 and 3 give 3.
            ArcLen = (((ArcLen1 + ArcLen2) + 1) / 2) - 1
            ' The point is measured along the lower arc from the blade point by the gap between
            ' ArcLen2 and ArcLen; in the 4 and 3 example the gap is 0, so MidBArm lands on the
            ' blade point. Abs keeps the distance non-negative.
            LocatePtArc(dpP0, dpP1, dpP2, Math.Abs(ArcLen2 - ArcLen), MidBArm)
            ' Unlike the front, the mid-chest point is the plain midpoint with no extra offset.
            LocateMid(MidBNeck, MidBArm, MidBChest)

            'Darts
            WaistLeft.X = CWDart(WaistCir)
            ' The back waist dart starts at CWDart from centre back and is BackDart wide; the
            ' princess line drops from its inner leg to the hem.
            WaistLeft.Y = 0
            WaistRight.X = WaistLeft.X + BackDart
            WaistRight.Y = 0
            LocateMid(WaistLeft, WaistRight, WaistDartCenter)

            PrincessAtHem.X = WaistLeft.X
            PrincessAtHem.Y = -Outseam

            '
            BaseX(0) = 0 : BaseY(0) = 0
            ' Same fixed centre line as the fronts, with index 4 and 5 at the centre back height
            ' Cb.
            BaseX(1) = 0 : BaseY(1) = -Outseam
            BaseX(2) = 0 : BaseY(2) = -Crotch
            BaseX(3) = 0 : BaseY(3) = 0

            BaseX(4) = 0 : BaseY(4) = Cb
            BaseX(5) = 0 : BaseY(5) = Cb

            ' Even indices take the negated X here, the reverse of the front order.
            BaseX(6) = -MidBNeck.X : BaseY(6) = MidBNeck.Y
            BaseX(7) = MidBNeck.X : BaseY(7) = MidBNeck.Y
            BaseX(8) = -MidBChest.X : BaseY(8) = MidBChest.Y
            BaseX(9) = MidBChest.X : BaseY(9) = MidBChest.Y
            BaseX(10) = -MidBArm.X : BaseY(10) = MidBArm.Y
            BaseX(11) = MidBArm.X : BaseY(11) = MidBArm.Y

            ' Underarm and side waist use the values set before BHip was reset.
            BaseX(12) = -ArmAtSide.X : BaseY(12) = ArmAtSide.Y
            BaseX(13) = ArmAtSide.X : BaseY(13) = ArmAtSide.Y

            BaseX(14) = -SideWaist.X : BaseY(14) = SideWaist.Y
            BaseX(15) = SideWaist.X : BaseY(15) = SideWaist.Y
            BaseX(16) = -BHip : BaseY(16) = -HipDepth
            BaseX(17) = BHip : BaseY(17) = -HipDepth

            If udtStyle.iGarmentType = 6 Then   'Side drapes

                ' Side drapes put the back hem corners at half the hem width, the same points
                ' stored at 26 and 27.
                BaseX(18) = -(Bhem / 2)
                BaseY(18) = -Outseam
                BaseX(19) = Bhem / 2
                BaseY(19) = -Outseam
            Else
                BaseX(18) = -BHip
                BaseY(18) = -Outseam
                BaseX(19) = BHip
                BaseY(19) = -Outseam
            End If
            ' Back crotch curve points lie a fifth of Bhip2 either side of centre, raised by half
            ' of Bhip2. With HipCir 40 that gives X ±1 and a rise of 2.5.
            BaseX(20) = -(Bhip2 / 5)
            BaseY(20) = -Crotch + Bhip2 / 2
            BaseX(21) = Bhip2 / 5
            BaseY(21) = -Crotch + Bhip2 / 2
            BaseX(22) = Bhip2
            BaseY(22) = -Crotch
            BaseX(23) = -Bhip2
            BaseY(23) = -Crotch
            BaseX(24) = -(Bhip2 / 2)
            ' Half the knee-to-waist distance below the crotch line.
            BaseY(24) = -Crotch - (Outseam - KneeDepth) / 2
            BaseX(25) = Bhip2 / 2
            BaseY(25) = -Crotch - (Outseam - KneeDepth) / 2
            BaseX(26) = -(Bhem / 2)
            BaseY(26) = -Outseam
            BaseX(27) = (Bhem / 2)
            BaseY(27) = -Outseam

            ' Back knee points sit one unit beyond Bhip2 either side.
            BaseX(28) = -(Bhip2 + 1)
            BaseY(28) = KneeDepth
            BaseX(29) = Bhip2 + 1
            BaseY(29) = KneeDepth
            '
            BaseX(30) = -WaistDartCenter.X
            ' Dart centre columns at underarm depth and hip depth, taken from the waist dart
            ' centre X.
            BaseY(30) = ArmAtSide.Y
            BaseX(31) = WaistDartCenter.X
            BaseY(31) = ArmAtSide.Y
            BaseX(32) = -WaistDartCenter.X
            BaseY(32) = -HipDepth
            BaseX(33) = WaistDartCenter.X
            BaseY(33) = -HipDepth
            '
            BaseX(34) = -WaistRight.X
            ' Waist dart legs and centre, negated at the even index as for the other back points.
            BaseY(34) = WaistRight.Y
            BaseX(35) = WaistRight.X
            BaseY(35) = WaistRight.Y
            BaseX(36) = -WaistDartCenter.X
            BaseY(36) = WaistDartCenter.Y
            BaseX(37) = WaistDartCenter.X
            BaseY(37) = WaistDartCenter.Y
            BaseX(38) = -WaistLeft.X
            BaseY(38) = WaistLeft.Y
            BaseX(39) = WaistLeft.X
            BaseY(39) = WaistLeft.Y

            '
            BaseX(72) = -PrincessAtHem.X
            ' The princess hem pair also puts the negated copy first.
            BaseY(72) = PrincessAtHem.Y
            BaseX(73) = PrincessAtHem.X
            BaseY(73) = PrincessAtHem.Y
            '
            For ctr As Integer = 0 To 74
                ' Offsets of the client points from the back landmarks; indices 40 to 71 and 74
                ' are not set here, so their offsets equal the client coordinates.
                XCoor(ctr) = ClientX(ctr) - BaseX(ctr)
                YCoor(ctr) = ClientY(ctr) - BaseY(ctr)
            Next ctr

        Catch ex As Exception
            ' Failures are reported under this routine's name; the arrays keep whatever was
            ' written before the error.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
