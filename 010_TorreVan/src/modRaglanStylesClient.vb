' Computes reference points for raglan pattern pieces from one client's body measurements and
' writes them into the shared ClientX and ClientY arrays. Each of the four Friend subs resizes
' both arrays and loads the measurements for the current body type into this module's fields. It
' then derives widths, the bust point, neckline, armhole and dart geometry through helpers such as
' Locate, LocatePtArc, LinePt, LengthOfArc and FindInt, and finally fills fixed array slots. The
' center line is at X = 0 and the waist at Y = 0, with heights above the waist positive and hem or
' crotch levels negative. Most slots come in pairs whose partner holds the same point with X
' negated. The module fields are shared scratch state, and the points dpP0 to dpP2 are reset
' before each helper call because every block reuses them.
Option Explicit On

Module modRaglanStylesClient

#Region "Variable Declaration"

    ''' <summary>
    ''' Module-level Dim makes these fields private to the module, and all four subs read and
    ''' overwrite the same copies. A value set by one call stays here until a later call replaces
    ''' it, and that includes a call that fails partway.
    ''' </summary>
    Dim ShoulderNeckLength As Double = 0
    Dim MidShoulderLength As Double = 0
    Dim ArmShoulderLength As Double = 0
    Dim Cf As Double = 0
    Dim FrntShwd As Double = 0
    Dim FSlope As Double = 0
    Dim ShLth As Double = 0
    Dim ChestCir As Double = 0
    Dim BustApex As Double = 0
    Dim Cb As Double = 0
    Dim BackShwd As Double = 0
    Dim BSlope As Double = 0
    Dim NeckCir As Double = 0
    Dim WaistCir As Double = 0
    Dim ShWrist As Double = 0
    Dim WristCir As Double = 0
    Dim Outseam As Double = 0
    Dim HipCir As Double = 0
    Dim HipDepth As Double = 0
    Dim Crotch As Double = 0
    Dim KneeDepth As Double = 0
    Dim FShHt As Double = 0
    Dim FChest As Double = 0
    Dim Cwd As Double = 0
    Dim Dart As Double = 0
    Dim FWDart As Double = 0
    Dim Ff As Double = 0
    Dim FSW As Double = 0
    Dim Depth As Double = 0
    Dim BodyWid As Double = 0
    Dim Chest As Double = 0
    Dim CbWaist As Double = 0
    Dim Neck As Double = 0
    Dim FWaist As Double = 0
    Dim BWaist As Double = 0
    Dim FHip As Double = 0
    Dim FShrise As Double = 0
    Dim Sideseam As Double = 0
    Dim DartLength As Double = 0
    ''' <summary>
    ''' The Point2d fields are created once and only their X and Y are rewritten on each call.
    ''' </summary>
    Dim SideWaist As Point2d = New Point2d
    Dim FWaistToSide As Double = 0
    Dim SideToBustPt As Double = 0
    Dim DartEnd As Point2d = New Point2d
    Dim DartAngle As Double = 0
    Dim BustPt As Point2d = New Point2d
    Dim Fhip4 As Double = 0
    Dim Grain As Double = 0
    Dim Fhem As Double = 0
    ''' <summary>
    ''' Holds the point LinePt just produced, so it is copied into the client arrays before the next
    ''' LinePt call replaces it.
    ''' </summary>
    Dim DartLeg As Point2d = New Point2d
    Dim WaistAngle As Double = 0
    Dim MidShoulder As Point2d = New Point2d
    Dim MidCenter As Point2d = New Point2d
    Dim MidSide As Point2d = New Point2d
    Dim MidFNeck As Point2d = New Point2d
    Dim MidFArm As Point2d = New Point2d
    Dim MidFChest As Point2d = New Point2d
    Dim MidCfLength As Double = 0
    Dim CfNeckLength As Double = 0
    Dim MidNeckLength As Double = 0
    Dim MidArmscyeLength As Double = 0
    Dim MidChestLength As Double = 0
    Dim ArmSideLength As Double = 0
    Dim MidSideLength As Double = 0
    Dim SideWaistLength As Double = 0
    Dim ArcLen As Double = 0
    Dim ArcLen1 As Double = 0
    Dim ArcLen2 As Double = 0
    Dim BustDepth As Double = 0
    Dim UnderBust As Double = 0
    Dim BicepCir As Double = 0
    Dim CrotchLength As Double = 0
    Dim BShHt As Double = 0
    Dim BChest As Double = 0
    Dim Fb As Double = 0
    Dim BSw As Double = 0
    Dim Blade As Double = 0
    Dim BHip As Double = 0
    Dim Bladelvl As Double = 0
    Dim Bshlth As Double = 0
    Dim SideLength As Double = 0
    Dim LegLength As Double = 0
    Dim Bhip4 As Double = 0
    Dim Bhip2 As Double = 0
    Dim Bhem As Double = 0
    Dim BackDart As Double = 0
    Dim BShldDiff As Double = 0
    Dim ShldNeck As Point2d = New Point2d
    Dim LeftDt As Point2d = New Point2d
    Dim RightDt As Point2d = New Point2d
    Dim ArmAtSide As Point2d = New Point2d
    Dim PtA As Point2d = New Point2d
    Dim PtB As Point2d = New Point2d
    Dim BShoulderDtPt As Point2d = New Point2d
    Dim ShldArm As Point2d = New Point2d
    Dim MidShlth As Point2d = New Point2d
    Dim MidBNeck As Point2d = New Point2d
    Dim MidBArm As Point2d = New Point2d
    Dim MidBChest As Point2d = New Point2d
    Dim RagShldArm As Point2d = New Point2d
    Dim FShoulderPt As Point2d = New Point2d
    Dim PrincessAtHem As Point2d = New Point2d
    ''' <summary>
    ''' dpP0, dpP1 and dpP2 are scratch points that serve the neckline, armhole, distance and dart
    ''' steps in turn, so each block must set them before its helper call.
    ''' </summary>
    Dim dpP0 As Point2d = New Point2d
    Dim dpP1 As Point2d = New Point2d
    Dim dpP2 As Point2d = New Point2d
    Dim P0 As Point2d = New Point2d
    Dim NewTopLeg As Point2d = New Point2d
    Dim WaistLeft As Point2d = New Point2d
    Dim WaistRight As Point2d = New Point2d
    Dim WaistDartCenter As Point2d = New Point2d
    Dim CenterTop As Point2d = New Point2d
    Dim CenterBottom As Point2d = New Point2d
    Dim CenterDartCenter As Point2d = New Point2d
    Dim SideBottom As Point2d = New Point2d
    Dim SideTop As Point2d = New Point2d
    Dim SideDartCenter As Point2d = New Point2d

#End Region

#Region "RAGLAN CENTER DARTS STYLE PATTERN"

    ''' <summary>
    ''' Builds a front whose darts radiate from the bust point. The neck, chest, armhole, underarm,
    ''' mid-side and mid-center points are swung around BustPt by the per-dart angle, while the
    ''' waist, hip, crotch, hem, bust and waist-dart points are written unswung.
    ''' </summary>
    Friend Sub RaglanCenterDartsClient()
        Try
            ' ReDim without Preserve creates fresh arrays with indexes 0 to 74 holding default
            ' values, so slots this sub never writes, such as 52 to 71 and 74, keep that default.
            ReDim ClientX(74)
            ReDim ClientY(74)

            ' The routine for the current body type receives every measurement field. For a
            ' BodyType outside these three cases none is called, and the fields keep whatever an
            ' earlier call left in them.
            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Men
                    Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            ' The front values from GetChest, GetWaist and GetHip are replaced just below by the
            ' side-panel rule, so only the back outputs of these calls survive.
            Call GetChest(ChestCir, UnderBust, FChest, BChest)
            Call GetWaist(WaistCir, FWaist, BWaist)
            Call GetHip(HipCir, FHip, BHip)

            ' With a side panel, the front takes an eighth of each girth instead of a quarter;
            ' HipCir = 40 gives FHip = 5 rather than 10.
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
            Dart = BackDartWidth(ChestCir, WaistCir)

            BodyWid = ChestCir / 2
            ' Chest sets the X of the armhole midpoint used further down, a quarter unit inside
            ' the FSW shoulder width.
            Chest = FSW - 0.25

            ' BustPt lies half the apex span from center front and BustDepth below the Ff height;
            ' BustApex = 7, Ff = 15 and BustDepth = 9 give (3.5, 6).
            BustPt.X = BustApex / 2
            BustPt.Y = Ff - BustDepth

            ' SideWaist is taken while FHip still holds the side-panel value, so HipCir = 40 with
            ' a side panel gives X = 4.25. FHip is then reset to a plain quarter, and the hip,
            ' crotch and hem points use that reset value.
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0.0#
            FHip = HipCir / 4

            ' HipCir = 40 gives FHip = 10, Fhip4 = 2.5, Grain = 6.25 and Fhem = 0.75 × 41 / 4 =
            ' 7.6875; these feed the crotch and hem slots.
            Fhip4 = FHip / 4
            Grain = (FHip + Fhip4) / 2
            Fhem = ((3 / 4) * (HipCir + 1)) / 4

            ' The dart width is twice the gap from Cwd to the bust X, so the legs land at Cwd and
            ' at 2 × BustPt.X − Cwd, centered under the bust. BustPt.X = 3.5 and Cwd = 1.5 give
            ' FWDart = 4, WaistRight.X = 1.5 and WaistLeft.X = 5.5.
            FWDart = (BustPt.X - Cwd) * 2

            WaistLeft.X = BustPt.X + (FWDart / 2)
            WaistLeft.Y = 0.0#

            WaistRight.X = BustPt.X - (FWDart / 2)
            WaistRight.Y = 0.0#

            ' CalcAngle receives BustPt first, followed by the two waist legs. The value it
            ' returns is the angle that the outline points are later swung through.
            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

            LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            ' With several darts the angle is shared out evenly and negated, so 0.3 across 2 darts
            ' becomes −0.15. With zero darts the division is skipped and the full, unnegated angle
            ' is kept.
            If udtPatterns.NumDarts(giPieceCounter) > 0 Then
                DartAngle = -(DartAngle / udtPatterns.NumDarts(giPieceCounter))
            End If

            ' The neck and shoulder curve is built on the negative X side and flipped to positive
            ' further down. FShoulderPt comes from Locate with 1/4 as the distance from the neck
            ' point (−FShrise, Ff) toward the shoulder tip (−FSW, FShHt).
            dpP0.X = -FShrise
            dpP0.Y = Ff
            dpP1.X = -FSW
            dpP1.Y = FShHt
            Locate(dpP0, dpP1, 1 / 4, FShoulderPt)

            ' Two control points are offset by fixed amounts from FShoulderPt and from Cf to shape
            ' the raglan neckline. MidFNeck is then placed 1.25 along that curve, starting from
            ' FShoulderPt.
            dpP0.X = (FShoulderPt.X) + 0.6875
            dpP0.Y = Cf - (3 / 8) + 0.8125

            dpP1.X = (FShoulderPt.X) + 0.25
            dpP1.Y = Cf - (3 / 8) + 1.75

            dpP2.X = FShoulderPt.X
            dpP2.Y = FShoulderPt.Y

            LocatePtArc(dpP2, dpP1, dpP0, 1.25, MidFNeck)

            ' The armhole is measured in two arcs. ArcLen1 runs from the shoulder tip, through a
            ' point 1/8 in and 3/4 down, to the armhole midpoint at X = −Chest, halfway between Cf
            ' and Depth.
            dpP0.X = -FSW
            dpP0.Y = FShHt

            dpP1.X = -FSW + (1 / 8)
            dpP1.Y = FShHt - 0.75

            dpP2.X = -Chest
            dpP2.Y = ((Cf - Depth) / 2) + Depth

            ArcLen1 = LengthOfArc(dpP0, dpP1, dpP2)

            ' ArcLen2 runs from that midpoint to the underarm end, which lies 1/2 beyond FChest
            ' and 1 below Depth.
            dpP0.X = -Chest
            dpP0.Y = ((Cf - Depth) / 2) + Depth

            dpP1.X = -(FChest + 0.25)
            dpP1.Y = Depth - 1

            dpP2.X = -(FChest + 0.5)
            dpP2.Y = Depth - 1

            ArcLen2 = LengthOfArc(dpP0, dpP1, dpP2)
            ' Mean of both arcs less one; ArcLen1 = 4 and ArcLen2 = 3 give 2.5.
            ArcLen = ((ArcLen1 + ArcLen2) / 2) - 1

            ' MidFArm is measured from the underarm end dpP2 along the lower arc. If the result
            ' falls further out than dpP2 (a smaller X on this negative side), the length is
            ' negated so the point is taken the other way along the arc.
            LocatePtArc(dpP2, dpP1, dpP0, ArcLen, MidFArm)
            If MidFArm.X < dpP2.X Then
                LocatePtArc(dpP2, dpP1, dpP0, -ArcLen, MidFArm)
            End If
            ' MidFChest starts midway between the neck and armhole points, then moves 3/8 further
            ' from center and 3/8 up.
            LocateMid(MidFNeck, MidFArm, MidFChest)
            MidFChest.X = MidFChest.X - (3 / 8)
            MidFChest.Y = MidFChest.Y + (3 / 8)

            ' Negating X moves the three points to the positive side where BustPt and the waist
            ' points lie, so the distances below are all measured on one side.
            MidFNeck.X = -MidFNeck.X
            MidFChest.X = -MidFChest.X
            MidFArm.X = -MidFArm.X

            ' MidCenter is halfway up center front, at (0, Cf / 2).
            dpP0.X = 0.0#
            dpP0.Y = Cf
            dpP1.X = 0.0#
            dpP1.Y = 0.0#
            LocateMid(dpP0, dpP1, MidCenter)

            ' Each distance from BustPt to an outline point is later handed to LinePt along with
            ' DartAngle, so each swung copy is placed at its own point's distance from the bust.
            MidCfLength = LineLength(MidCenter, BustPt)
            dpP0.X = 0.0#
            dpP0.Y = Cf
            CfNeckLength = LineLength(dpP0, BustPt)
            dpP0.X = MidFNeck.X
            dpP0.Y = MidFNeck.Y
            MidNeckLength = LineLength(dpP0, BustPt)
            dpP0.X = MidFChest.X
            dpP0.Y = MidFChest.Y
            MidChestLength = LineLength(dpP0, BustPt)
            dpP0.X = MidFArm.X
            dpP0.Y = MidFArm.Y
            MidArmscyeLength = LineLength(dpP0, BustPt)
            dpP0.X = FChest
            dpP0.Y = Depth
            ArmSideLength = LineLength(dpP0, BustPt)

            dpP0.X = FChest
            dpP0.Y = Depth
            LocateMid(dpP0, SideWaist, MidSide)
            MidSideLength = LineLength(MidSide, BustPt)

            SideWaistLength = LineLength(SideWaist, BustPt)
            ' The princess line drops straight down from the bust X to the hem level −Outseam.
            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam

            ' Slots 0 to 3 lie on center front, at the waist, the hem, the crotch level and the
            ' waist again.
            ClientX(0) = 0.0#
            ClientY(0) = 0.0#

            ClientX(1) = 0.0#
            ClientY(1) = -Outseam

            ClientX(2) = 0.0#
            ClientY(2) = -Crotch

            ClientX(3) = 0.0#
            ClientY(3) = 0.0#

            ' Slots 4 to 13 hold the center-front neck, mid-neck, mid-chest, mid-armhole and
            ' underarm points swung around BustPt, each followed by its mirror with X negated.
            dpP1.X = 0.0#
            dpP1.Y = Cf
            LinePt(BustPt, dpP1, CfNeckLength, DartAngle, DartLeg)
            ClientX(4) = DartLeg.X
            ClientY(4) = DartLeg.Y

            ClientX(5) = -DartLeg.X
            ClientY(5) = DartLeg.Y

            dpP1.X = MidFNeck.X
            dpP1.Y = MidFNeck.Y
            LinePt(BustPt, dpP1, MidNeckLength, DartAngle, DartLeg)
            ClientX(6) = DartLeg.X
            ClientY(6) = DartLeg.Y

            ClientX(7) = -DartLeg.X
            ClientY(7) = DartLeg.Y

            dpP1.X = MidFChest.X
            dpP1.Y = MidFChest.Y
            LinePt(BustPt, dpP1, MidChestLength, DartAngle, DartLeg)
            ClientX(8) = DartLeg.X
            ClientY(8) = DartLeg.Y

            ClientX(9) = -DartLeg.X
            ClientY(9) = DartLeg.Y

            dpP1.X = MidFArm.X
            dpP1.Y = MidFArm.Y
            LinePt(BustPt, dpP1, MidArmscyeLength, DartAngle, DartLeg)
            ClientX(10) = DartLeg.X
            ClientY(10) = DartLeg.Y

            ClientX(11) = -DartLeg.X
            ClientY(11) = DartLeg.Y

            dpP1.X = FChest
            dpP1.Y = Depth
            LinePt(BustPt, dpP1, ArmSideLength, DartAngle, DartLeg)
            ClientX(12) = DartLeg.X
            ClientY(12) = DartLeg.Y

            ClientX(13) = -DartLeg.X
            ClientY(13) = DartLeg.Y

            ' The side waist and hip points are not swung; each even slot holds +X and the next
            ' odd slot its mirror.
            ClientX(14) = SideWaist.X
            ClientY(14) = SideWaist.Y

            ClientX(15) = -SideWaist.X
            ClientY(15) = SideWaist.Y

            ClientX(16) = FHip
            ClientY(16) = -HipDepth

            ClientX(17) = -FHip
            ClientY(17) = -HipDepth

            ' Garment type 6 pulls the hem corners in to a hem of width Fhem centered on FHip −
            ' Grain; with the figures above, slot 18 gets 3.75 + 3.84375 = 7.59375. Other garment
            ' types keep the hem straight below the hip at ±FHip.
            If udtStyle.iGarmentType = 6 Then
                ClientX(18) = FHip - Grain + Fhem / 2
                ClientY(18) = -Outseam

                ClientX(19) = -(FHip - Grain + Fhem / 2)
                ClientY(19) = -Outseam
            Else
                ClientX(18) = FHip
                ClientY(18) = -Outseam

                ClientX(19) = -FHip
                ClientY(19) = -Outseam
            End If

            ' Slots 20 to 25 are crotch points scaled from Fhip4. With Fhip4 = 2.5, slot 20 is
            ' (0.625, −Crotch + 0.625) and slot 24 is (−1.75, −Crotch − 2.5).
            ClientX(20) = (Fhip4 / 4)
            ClientY(20) = -Crotch + (Fhip4 / 4)

            ClientX(21) = -(Fhip4 / 4)
            ClientY(21) = -Crotch + (Fhip4 / 4)

            ClientX(22) = -Fhip4
            ClientY(22) = -Crotch

            ClientX(23) = Fhip4
            ClientY(23) = -Crotch

            ClientX(24) = -(Fhip4) + (3 / 4)
            ClientY(24) = -Crotch - Fhip4

            ClientX(25) = -((-(Fhip4) + (3 / 4)))
            ClientY(25) = -Crotch - Fhip4

            ' Slots 26 and 27 always use the Fhem span, whatever the garment type; with the same
            ' figures slot 26 gets 3.75 − 3.84375 = −0.09375.
            ClientX(26) = FHip - Grain - Fhem / 2
            ClientY(26) = -Outseam

            ClientX(27) = -(FHip - Grain - Fhem / 2)
            ClientY(27) = -Outseam

            ' The knee points sit ±Fhem / 2 about center, at Y equal to KneeDepth as loaded.
            ClientX(28) = -(Fhem / 2)
            ClientY(28) = KneeDepth

            ClientX(29) = Fhem / 2
            ClientY(29) = KneeDepth

            ' Slots 30 to 33 mark the bust point and the same X carried down to hip depth.
            ClientX(30) = BustPt.X
            ClientY(30) = BustPt.Y

            ClientX(31) = -BustPt.X
            ClientY(31) = BustPt.Y

            ClientX(32) = BustPt.X
            ClientY(32) = -HipDepth

            ClientX(33) = -BustPt.X
            ClientY(33) = -HipDepth

            ' Slots 34 to 39 are the unswung waist dart: inner leg, center and outer leg, each
            ' with its mirror.
            ClientX(34) = WaistRight.X
            ClientY(34) = WaistRight.Y

            ClientX(35) = -WaistRight.X
            ClientY(35) = WaistRight.Y

            ClientX(36) = WaistDartCenter.X
            ClientY(36) = WaistDartCenter.Y

            ClientX(37) = -WaistDartCenter.X
            ClientY(37) = WaistDartCenter.Y

            ClientX(38) = WaistLeft.X
            ClientY(38) = WaistLeft.Y

            ClientX(39) = -WaistLeft.X
            ClientY(39) = WaistLeft.Y

            ' Slots 40 to 45 all carry the mid-side point swung around BustPt. Slots 42 and 43
            ' reuse DartLeg from this call, and 44 and 45 repeat the same call, so all three pairs
            ' hold the same values.
            dpP1.X = MidSide.X
            dpP1.Y = MidSide.Y
            LinePt(BustPt, dpP1, MidSideLength, DartAngle, DartLeg)
            ClientX(40) = DartLeg.X
            ClientY(40) = DartLeg.Y

            ClientX(41) = -DartLeg.X
            ClientY(41) = DartLeg.Y

            ClientX(42) = DartLeg.X
            ClientY(42) = DartLeg.Y

            ClientX(43) = -DartLeg.X
            ClientY(43) = DartLeg.Y

            dpP1.X = MidSide.X
            dpP1.Y = MidSide.Y
            LinePt(BustPt, dpP1, MidSideLength, DartAngle, DartLeg)
            ClientX(44) = DartLeg.X
            ClientY(44) = DartLeg.Y

            ClientX(45) = -DartLeg.X
            ClientY(45) = DartLeg.Y

            ' Slots 46 to 49 hold the swung mid-center point twice. Slots 50 and 51 keep the
            ' unswung MidCenter, and since its X is 0 both entries of that pair are identical.
            dpP1.X = MidCenter.X
            dpP1.Y = MidCenter.Y
            LinePt(BustPt, dpP1, MidCfLength, DartAngle, DartLeg)
            ClientX(46) = DartLeg.X
            ClientY(46) = DartLeg.Y

            ClientX(47) = -DartLeg.X
            ClientY(47) = DartLeg.Y

            ClientX(48) = DartLeg.X
            ClientY(48) = DartLeg.Y

            ClientX(49) = -DartLeg.X
            ClientY(49) = DartLeg.Y

            ClientX(50) = MidCenter.X
            ClientY(50) = MidCenter.Y

            ClientX(51) = MidCenter.X
            ClientY(51) = MidCenter.Y

            ' Slots 72 and 73 mark the princess line at hem level.
            ClientX(72) = PrincessAtHem.X
            ClientY(72) = PrincessAtHem.Y

            ClientX(73) = -PrincessAtHem.X
            ClientY(73) = PrincessAtHem.Y

        Catch ex As Exception
            ' The failing routine's name goes to GeneralError and the exception is not rethrown.
            ' The arrays then keep only the slots written before the failure, with defaults
            ' elsewhere.
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(strProcName, ex)
        End Try

    End Sub

#End Region

#Region "RAGLAN SIDE DARTS STYLE PATTERN"

    ''' <summary>
    ''' Builds a front that moves bust shaping into a side dart. Outline points are written as they
    ''' are, and a dart from BustPt to the side seam fills slots 40 to 45 alongside the waist dart.
    ''' </summary>
    Friend Sub RaglanSideDartsClient()
        Try
            ReDim ClientX(74)
            ReDim ClientY(74)

            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Men
                    Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            Call GetChest(ChestCir, UnderBust, FChest, BChest)
            Call GetWaist(WaistCir, FWaist, BWaist)
            Call GetHip(HipCir, FHip, BHip)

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

            ' FHip is not reset to a plain quarter in this sub, so Fhip4, Grain and every
            ' hip-based slot follow the side-panel setting.
            FWDart = (BustPt.X - Cwd) * 2
            Fhip4 = FHip / 4
            Grain = (FHip + Fhip4) / 2
            Fhem = ((3 / 4) * (HipCir + 1)) / 4
            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0.0#
            WaistLeft.X = BustPt.X + FWDart / 2
            WaistLeft.Y = 0.0#
            WaistRight.X = BustPt.X - FWDart / 2
            WaistRight.Y = 0.0#
            ' The full angle is used here, without the NumDarts split applied in
            ' RaglanCenterDartsClient.
            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
            LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            ' find side dart
            dpP0.X = BustPt.X + 1
            dpP0.Y = BustPt.Y
            ' dpP0 is BustPt shifted 1 unit in X, so SideTop starts where the side seam from
            ' ArmAtSide to SideWaist crosses the horizontal through the bust. SideBottom is that
            ' point swung around BustPt by the dart angle.
            FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)
            LegLength = LineLength(SideTop, BustPt)
            LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)

            dpP0.X = -FChest
            dpP0.Y = Depth
            LegLength = LineLength(ArmAtSide, BustPt)
            ' NewTopLeg is the underarm point swung the same way. The second FindInt moves SideTop
            ' to where the BustPt–SideTop line meets the line from NewTopLeg to SideWaist.
            LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)
            FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
            LegLength = LineLength(BustPt, SideTop)
            ' SideBottom is placed again along its own leg at the new SideTop distance, so both
            ' dart legs are equal in length before their midpoint becomes SideDartCenter.
            Locate(BustPt, SideBottom, LegLength, SideBottom)
            LocateMid(SideTop, SideBottom, SideDartCenter)

            ' The neckline and armhole points are built the same way as in RaglanCenterDartsClient
            ' and flipped to positive X at the end.
            dpP0.X = -FShrise
            dpP0.Y = Ff
            dpP1.X = -FSW
            dpP1.Y = FShHt
            Locate(dpP0, dpP1, 1 / 4, FShoulderPt)
            dpP0.X = (FShoulderPt.X) + 0.6875
            dpP0.Y = Cf - (3 / 8) + 0.8125
            dpP1.X = (FShoulderPt.X) + 0.25
            dpP1.Y = Cf - (3 / 8) + 1.75
            dpP2.X = FShoulderPt.X
            dpP2.Y = FShoulderPt.Y
            LocatePtArc(dpP2, dpP1, dpP0, 1.25, MidFNeck)

            dpP0.X = -FSW
            dpP0.Y = FShHt
            dpP1.X = -FSW + (1 / 8)
            dpP1.Y = FShHt - 0.75
            dpP2.X = -Chest
            dpP2.Y = ((Cf - Depth) / 2) + Depth
            ArcLen1 = LengthOfArc(dpP0, dpP1, dpP2)

            dpP0.X = -Chest
            dpP0.Y = ((Cf - Depth) / 2) + Depth
            dpP1.X = -(FChest + 0.25)
            dpP1.Y = Depth - 1
            dpP2.X = -(FChest + 0.5)
            dpP2.Y = Depth - 1
            ArcLen2 = LengthOfArc(dpP0, dpP1, dpP2)
            ArcLen = ((ArcLen1 + ArcLen2) / 2) - 1

            LocatePtArc(dpP2, dpP1, dpP0, ArcLen, MidFArm)
            If MidFArm.X < dpP2.X Then
                LocatePtArc(dpP2, dpP1, dpP0, -ArcLen, MidFArm)
            End If
            LocateMid(MidFNeck, MidFArm, MidFChest)
            MidFChest.X = MidFChest.X - (3 / 8)
            MidFChest.Y = MidFChest.Y + (3 / 8)

            MidFNeck.X = -MidFNeck.X
            MidFChest.X = -MidFChest.X
            MidFArm.X = -MidFArm.X
            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam

            ClientX(0) = 0.0#
            ClientY(0) = 0.0#

            ClientX(1) = 0.0#
            ClientY(1) = -Outseam

            ClientX(2) = 0.0#
            ClientY(2) = 0.0 - Crotch

            ClientX(3) = 0.0#
            ClientY(3) = 0.0#

            ' Here slots 4 to 13 take the outline points as they are, with no swing around BustPt.
            ' Slots 4 and 5 both hold the center-front neck (0, Cf).
            ClientX(4) = 0.0#
            ClientY(4) = Cf

            ClientX(5) = 0.0#
            ClientY(5) = Cf

            ClientX(6) = MidFNeck.X
            ClientY(6) = MidFNeck.Y

            ClientX(7) = -MidFNeck.X
            ClientY(7) = MidFNeck.Y

            ClientX(8) = MidFChest.X
            ClientY(8) = MidFChest.Y

            ClientX(9) = -MidFChest.X
            ClientY(9) = MidFChest.Y

            ClientX(10) = MidFArm.X
            ClientY(10) = MidFArm.Y

            ClientX(11) = -MidFArm.X
            ClientY(11) = MidFArm.Y

            ClientX(12) = FChest
            ClientY(12) = Depth

            ClientX(13) = -FChest
            ClientY(13) = Depth

            ClientX(14) = SideWaist.X
            ClientY(14) = SideWaist.Y

            ClientX(15) = -SideWaist.X
            ClientY(15) = SideWaist.Y

            ClientX(16) = FHip
            ClientY(16) = -HipDepth

            ClientX(17) = -FHip
            ClientY(17) = -HipDepth

            If udtStyle.iGarmentType = 6 Then
                ClientX(18) = FHip - Grain + Fhem / 2
                ClientY(18) = -Outseam

                ClientX(19) = -(FHip - Grain + Fhem / 2)
                ClientY(19) = -Outseam
            Else
                ClientX(18) = FHip
                ClientY(18) = -Outseam

                ClientX(19) = -FHip
                ClientY(19) = -Outseam
            End If

            ClientX(20) = (Fhip4 / 4)
            ClientY(20) = -Crotch + (Fhip4 / 4)

            ClientX(21) = -(Fhip4 / 4)
            ClientY(21) = -Crotch + (Fhip4 / 4)

            ClientX(22) = -Fhip4
            ClientY(22) = -Crotch

            ClientX(23) = Fhip4
            ClientY(23) = -Crotch

            ClientX(24) = 0 - (Fhip4) + (3 / 4)
            ClientY(24) = -Crotch - Fhip4

            ClientX(25) = -(0 - (Fhip4) + (3 / 4))
            ClientY(25) = -Crotch - Fhip4

            ClientX(26) = FHip - Grain - Fhem / 2
            ClientY(26) = -Outseam

            ClientX(27) = -(FHip - Grain - Fhem / 2)
            ClientY(27) = -Outseam

            ClientX(28) = -(Fhem / 2)
            ClientY(28) = KneeDepth

            ClientX(29) = Fhem / 2
            ClientY(29) = KneeDepth

            ClientX(30) = BustPt.X
            ClientY(30) = BustPt.Y

            ClientX(31) = -BustPt.X
            ClientY(31) = BustPt.Y

            ClientX(32) = BustPt.X
            ClientY(32) = -HipDepth

            ClientX(33) = -BustPt.X
            ClientY(33) = -HipDepth

            ClientX(34) = WaistRight.X
            ClientY(34) = WaistRight.Y

            ClientX(35) = -WaistRight.X
            ClientY(35) = WaistRight.Y

            ClientX(36) = WaistDartCenter.X
            ClientY(36) = WaistDartCenter.Y

            ClientX(37) = -WaistDartCenter.X
            ClientY(37) = WaistDartCenter.Y

            ClientX(38) = WaistLeft.X
            ClientY(38) = WaistLeft.Y

            ClientX(39) = -WaistLeft.X
            ClientY(39) = WaistLeft.Y

            ' Slots 40 to 45 hold the side dart's top leg, center and bottom leg, each with its
            ' mirror.
            ClientX(40) = SideTop.X
            ClientY(40) = SideTop.Y

            ClientX(41) = -SideTop.X
            ClientY(41) = SideTop.Y

            ClientX(42) = SideDartCenter.X
            ClientY(42) = SideDartCenter.Y

            ClientX(43) = -SideDartCenter.X
            ClientY(43) = SideDartCenter.Y

            ClientX(44) = SideBottom.X
            ClientY(44) = SideBottom.Y

            ClientX(45) = -SideBottom.X
            ClientY(45) = SideBottom.Y

            ' Slots 46 to 71 and 74 are not written in this style.
            ClientX(72) = PrincessAtHem.X
            ClientY(72) = PrincessAtHem.Y

            ClientX(73) = -PrincessAtHem.X
            ClientY(73) = PrincessAtHem.Y

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(strProcName, ex)
        End Try

    End Sub

#End Region

#Region "RAGLAN WAIST DARTS STYLE PATTERN"

    ''' <summary>
    ''' Builds a front shaped only by the waist dart. It runs the same side-dart steps as
    ''' RaglanSideDartsClient, but writes only the outline and waist-dart slots 0 to 39 plus the
    ''' princess slots 72 and 73.
    ''' </summary>
    Friend Sub RaglanWaistDartsClient()
        Try
            ReDim ClientX(74)
            ReDim ClientY(74)

            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Men
                    Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            Call GetChest(ChestCir, UnderBust, FChest, BChest)
            Call GetWaist(WaistCir, FWaist, BWaist)
            Call GetHip(HipCir, FHip, BHip)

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
            Fhem = ((3 / 4) * (HipCir + 1)) / 4
            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0.0#
            WaistLeft.X = BustPt.X + FWDart / 2
            WaistLeft.Y = 0.0#
            WaistRight.X = BustPt.X - FWDart / 2
            WaistRight.Y = 0.0#
            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
            LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            ' find side dart
            dpP0.X = BustPt.X + 1
            dpP0.Y = BustPt.Y
            ' SideTop, SideBottom and SideDartCenter are computed as in the side-darts sub, and no
            ' slot below reads them.
            FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)
            LegLength = LineLength(SideTop, BustPt)
            LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)

            dpP0.X = -FChest
            dpP0.Y = Depth
            LegLength = LineLength(ArmAtSide, BustPt)
            LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)
            FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
            LegLength = LineLength(BustPt, SideTop)
            Locate(BustPt, SideBottom, LegLength, SideBottom)
            LocateMid(SideTop, SideBottom, SideDartCenter)

            dpP0.X = -FShrise
            dpP0.Y = Ff
            dpP1.X = -FSW
            dpP1.Y = FShHt
            Locate(dpP0, dpP1, 1 / 4, FShoulderPt)
            dpP0.X = (FShoulderPt.X) + 0.6875
            dpP0.Y = Cf - (3 / 8) + 0.8125
            dpP1.X = (FShoulderPt.X) + 0.25
            dpP1.Y = Cf - (3 / 8) + 1.75
            dpP2.X = FShoulderPt.X
            dpP2.Y = FShoulderPt.Y
            LocatePtArc(dpP2, dpP1, dpP0, 1.25, MidFNeck)

            dpP0.X = -FSW
            dpP0.Y = FShHt
            dpP1.X = -FSW + (1 / 8)
            dpP1.Y = FShHt - 0.75
            dpP2.X = -Chest
            dpP2.Y = ((Cf - Depth) / 2) + Depth
            ArcLen1 = LengthOfArc(dpP0, dpP1, dpP2)

            dpP0.X = -Chest
            dpP0.Y = ((Cf - Depth) / 2) + Depth
            dpP1.X = -(FChest + 0.25)
            dpP1.Y = Depth - 1
            dpP2.X = -(FChest + 0.5)
            dpP2.Y = Depth - 1
            ArcLen2 = LengthOfArc(dpP0, dpP1, dpP2)
            ArcLen = ((ArcLen1 + ArcLen2) / 2) - 1

            LocatePtArc(dpP2, dpP1, dpP0, ArcLen, MidFArm)
            If MidFArm.X < dpP2.X Then
                LocatePtArc(dpP2, dpP1, dpP0, -ArcLen, MidFArm)
            End If
            LocateMid(MidFNeck, MidFArm, MidFChest)
            MidFChest.X = MidFChest.X - (3 / 8)
            MidFChest.Y = MidFChest.Y + (3 / 8)

            MidFNeck.X = -MidFNeck.X
            MidFChest.X = -MidFChest.X
            MidFArm.X = -MidFArm.X
            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam

            ClientX(0) = 0.0#
            ClientY(0) = 0.0#

            ClientX(1) = 0.0#
            ClientY(1) = -Outseam

            ClientX(2) = 0.0#
            ClientY(2) = -Crotch

            ClientX(3) = 0.0#
            ClientY(3) = 0.0#

            ' Outline points go in unswung, with slots 4 and 5 both at the center-front neck (0,
            ' Cf).
            ClientX(4) = 0.0#
            ClientY(4) = Cf

            ClientX(5) = 0.0#
            ClientY(5) = Cf

            ClientX(6) = MidFNeck.X
            ClientY(6) = MidFNeck.Y

            ClientX(7) = -MidFNeck.X
            ClientY(7) = MidFNeck.Y

            ClientX(8) = MidFChest.X
            ClientY(8) = MidFChest.Y

            ClientX(9) = -MidFChest.X
            ClientY(9) = MidFChest.Y

            ClientX(10) = MidFArm.X
            ClientY(10) = MidFArm.Y

            ClientX(11) = -MidFArm.X
            ClientY(11) = MidFArm.Y

            ClientX(12) = FChest
            ClientY(12) = Depth

            ClientX(13) = -FChest
            ClientY(13) = Depth

            ClientX(14) = SideWaist.X
            ClientY(14) = SideWaist.Y

            ClientX(15) = -SideWaist.X
            ClientY(15) = SideWaist.Y

            ClientX(16) = FHip
            ClientY(16) = -HipDepth

            ClientX(17) = -FHip
            ClientY(17) = -HipDepth

            If udtStyle.iGarmentType = 6 Then
                ClientX(18) = FHip - Grain + Fhem / 2
                ClientY(18) = -Outseam

                ClientX(19) = -(FHip - Grain + Fhem / 2)
                ClientY(19) = -Outseam
            Else
                ClientX(18) = FHip
                ClientY(18) = -Outseam

                ClientX(19) = -FHip
                ClientY(19) = -Outseam
            End If

            ClientX(20) = (Fhip4 / 4)
            ClientY(20) = -Crotch + (Fhip4 / 4)

            ClientX(21) = -(Fhip4 / 4)
            ClientY(21) = -Crotch + (Fhip4 / 4)

            ClientX(22) = -Fhip4
            ClientY(22) = -Crotch

            ClientX(23) = Fhip4
            ClientY(23) = -Crotch

            ClientX(24) = 0 - (Fhip4) + (3 / 4)
            ClientY(24) = -Crotch - Fhip4

            ClientX(25) = -(0 - (Fhip4) + (3 / 4))
            ClientY(25) = -Crotch - Fhip4

            ClientX(26) = FHip - Grain - Fhem / 2
            ClientY(26) = -Outseam

            ClientX(27) = -(FHip - Grain - Fhem / 2)
            ClientY(27) = -Outseam

            ClientX(28) = -(Fhem / 2)
            ClientY(28) = KneeDepth

            ClientX(29) = Fhem / 2
            ClientY(29) = KneeDepth

            ClientX(30) = BustPt.X
            ClientY(30) = BustPt.Y

            ClientX(31) = -BustPt.X
            ClientY(31) = BustPt.Y

            ClientX(32) = BustPt.X
            ClientY(32) = -HipDepth

            ClientX(33) = -BustPt.X
            ClientY(33) = -HipDepth

            ClientX(34) = WaistRight.X
            ClientY(34) = WaistRight.Y

            ClientX(35) = -WaistRight.X
            ClientY(35) = WaistRight.Y

            ClientX(36) = WaistDartCenter.X
            ClientY(36) = WaistDartCenter.Y

            ClientX(37) = -WaistDartCenter.X
            ClientY(37) = WaistDartCenter.Y

            ClientX(38) = WaistLeft.X
            ClientY(38) = WaistLeft.Y

            ClientX(39) = -WaistLeft.X
            ClientY(39) = WaistLeft.Y

            ' Slots 40 to 71 and 74 keep their ReDim defaults in this style.
            ClientX(72) = PrincessAtHem.X
            ClientY(72) = PrincessAtHem.Y

            ClientX(73) = -PrincessAtHem.X
            ClientY(73) = PrincessAtHem.Y

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(strProcName, ex)
        End Try

    End Sub

#End Region

#Region "RAGLAN BACK SLASH AND SPREAD AND BUST DART STYLE PATTERN"

    ''' <summary>
    ''' Builds the back piece. A shoulder dart, sized by how far the back shoulder line exceeds
    ''' ShLth, becomes the angle that tilts the raglan shoulder. The back neck, armhole, waist dart
    ''' and lower points are then written, with the negative-X copy in the even slot for most pairs.
    ''' </summary>
    Friend Sub RaglanBackClient()
        Try
            ReDim ClientX(74)
            ReDim ClientY(74)

            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Men
                    Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            Call GetChest(ChestCir, UnderBust, FChest, BChest)
            ' Literal 0 stands in for the front outputs, so only BWaist and BHip receive values
            ' from these calls.
            Call GetWaist(WaistCir, 0, BWaist)
            Call GetHip(HipCir, 0, BHip)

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
            ' BackDart is half the gap between the side hip (BHip − 0.75) and the back waist;
            ' HipCir = 40 and WaistCir = 30 without a side panel give (9.25 − 7.5) / 2 = 0.875.
            BackDart = ((BHip - 0.75) - BWaist) / 2
            ' Fb puts the shoulder neck point 1 above the center back neck height Cb, and Blade
            ' sits 3/4 inside half the back shoulder width.
            Fb = Cb + 1
            BSw = BackShwd / 2
            Blade = BSw - 0.75
            ' Equals NeckCir / 4 − 0.75, so NeckCir = 14 gives 2.75.
            Neck = ((NeckCir / 2 - 1) / 2) - 0.25
            ' Halfway between BShHt and Depth − CbWaist; BShHt = 16, Depth = 9 and CbWaist = 1
            ' give 12.
            Bladelvl = BShHt - ((BShHt - (Depth - CbWaist)) / 2)
            ArmAtSide.X = BChest
            ArmAtSide.Y = Depth
            ' SideWaist is taken before BHip is reset to a plain quarter on the next line, so it
            ' follows the side-panel setting while the hip, crotch and hem values do not.
            SideWaist.X = BHip - 0.75
            SideWaist.Y = 0.0#
            BHip = HipCir / 4
            Bhip2 = BHip / 2
            Bhip4 = Bhip2 / 2
            Grain = (BHip + Bhip4) / 2
            Bhem = ((3 / 4) * (HipCir + 1)) / 4

            ShldNeck.X = Neck
            ShldNeck.Y = Fb
            ShldArm.X = BSw
            ShldArm.Y = BShHt
            ' BShldDiff is how much the straight back shoulder exceeds ShLth; Bshlth = 5.5 and
            ' ShLth = 5 give 0.5.
            Bshlth = LineLength(ShldNeck, ShldArm)
            BShldDiff = Bshlth - ShLth

            LocateMid(ShldNeck, ShldArm, MidShlth)
            dpP0.X = 0.0#
            dpP0.Y = CbWaist
            ' The dart point lies 3 units from the shoulder midpoint toward (0, CbWaist). The left
            ' leg starts BShldDiff / 2 from the midpoint toward the neck, which is 0.25 with the
            ' figures above.
            Locate(MidShlth, dpP0, 3.0, BShoulderDtPt)
            Locate(MidShlth, ShldNeck, BShldDiff / 2, LeftDt)

            LegLength = LineLength(LeftDt, BShoulderDtPt)
            ' The right leg starts the same distance toward the shoulder tip, then is placed again
            ' along its own line at the left leg's length, so both legs match.
            Locate(MidShlth, ShldArm, BShldDiff / 2, RightDt)
            Locate(BShoulderDtPt, RightDt, LegLength, RightDt)

            dpP0.X = -LeftDt.X
            dpP0.Y = LeftDt.Y
            dpP1.X = -BShoulderDtPt.X
            dpP1.Y = BShoulderDtPt.Y
            dpP2.X = -RightDt.X
            dpP2.Y = RightDt.Y
            ' The angle is taken on copies with X negated, and it then tilts the shoulder line
            ' that starts the armhole.
            DartAngle = CalcAngle(dpP1, dpP0, dpP2)

            dpP0.X = 0.0#
            dpP0.Y = Cb
            dpP1.X = 0.5
            dpP1.Y = Cb
            dpP2.X = Neck + 0.25
            dpP2.Y = Fb
            ArcLen = LengthOfArc(dpP0, dpP1, dpP2)
            ' MidBNeck is placed ArcLen − 1.25 along the back neck curve, which runs from (0, Cb)
            ' through (0.5, Cb) to (Neck + 0.25, Fb).
            LocatePtArc(dpP0, dpP1, dpP2, ArcLen - 1.25, MidBNeck)

            dpP0.X = Neck + 0.25
            dpP0.Y = Fb
            dpP1.X = BSw
            dpP1.Y = BShHt
            ' RagShldArm is the shoulder line from the neck point toward (BSw, BShHt), turned by
            ' the dart angle at the full Bshlth length. It is the start of the upper armhole arc.
            LinePt(dpP0, dpP1, Bshlth, DartAngle, RagShldArm)
            dpP0.X = RagShldArm.X
            dpP0.Y = RagShldArm.Y
            dpP1.X = BSw + (1 / 4)
            dpP1.Y = BShHt - (3 / 4)
            dpP2.X = Blade
            dpP2.Y = Bladelvl
            ArcLen1 = LengthOfArc(dpP0, dpP1, dpP2)

            dpP0.X = Blade
            dpP0.Y = Bladelvl
            dpP1.X = BChest + (1 / 4)
            dpP1.Y = Depth - 1 + 1 / 10
            dpP2.X = BChest + (1 / 2)
            dpP2.Y = Depth - 1
            ArcLen2 = LengthOfArc(dpP0, dpP1, dpP2)
            ' This works out to (ArcLen1 + ArcLen2 − 1) / 2, so ArcLen1 = 5 and ArcLen2 = 3 give
            ' 3.5. MidBArm is then placed |3 − 3.5| = 0.5 along the lower arc, which starts at the
            ' blade point.
            ArcLen = (ArcLen1 + ArcLen2 + 1) / 2 - 1
            LocatePtArc(dpP0, dpP1, dpP2, System.Math.Abs(ArcLen2 - ArcLen), MidBArm)
            ' Unlike the front, MidBChest is the plain midpoint with no offset.
            LocateMid(MidBNeck, MidBArm, MidBChest)

            ' The back waist dart starts at CWDart(WaistCir) and is BackDart wide. If CWDart
            ' returns 1.5 and BackDart is 0.875, WaistRight.X is 2.375, and the princess line
            ' drops from the inner leg.
            WaistLeft.X = CWDart(WaistCir)
            WaistLeft.Y = 0.0#
            WaistRight.X = WaistLeft.X + BackDart
            WaistRight.Y = 0.0#
            LocateMid(WaistLeft, WaistRight, WaistDartCenter)
            PrincessAtHem.X = WaistLeft.X
            PrincessAtHem.Y = -Outseam

            ClientX(0) = 0.0#
            ClientY(0) = 0.0#

            ClientX(1) = 0.0#
            ClientY(1) = -Outseam

            ClientX(2) = 0.0#
            ClientY(2) = 0.0 - Crotch

            ClientX(3) = 0.0#
            ClientY(3) = 0.0#

            ' Slots 4 and 5 both hold the center back neck (0, Cb).
            ClientX(4) = 0.0#
            ClientY(4) = Cb

            ClientX(5) = 0.0#
            ClientY(5) = Cb

            ClientX(6) = -MidBNeck.X
            ClientY(6) = MidBNeck.Y

            ClientX(7) = MidBNeck.X
            ClientY(7) = MidBNeck.Y

            ClientX(8) = -MidBChest.X
            ClientY(8) = MidBChest.Y

            ClientX(9) = MidBChest.X
            ClientY(9) = MidBChest.Y

            ClientX(10) = -MidBArm.X
            ClientY(10) = MidBArm.Y

            ClientX(11) = MidBArm.X
            ClientY(11) = MidBArm.Y

            ClientX(12) = -ArmAtSide.X
            ClientY(12) = ArmAtSide.Y

            ClientX(13) = ArmAtSide.X
            ClientY(13) = ArmAtSide.Y

            ClientX(14) = -SideWaist.X
            ClientY(14) = SideWaist.Y

            ClientX(15) = SideWaist.X
            ClientY(15) = SideWaist.Y

            ClientX(16) = -BHip
            ClientY(16) = -HipDepth

            ClientX(17) = BHip
            ClientY(17) = -HipDepth

            ' Garment type 6 narrows the back hem to a span of Bhem centered on the center line;
            ' other types keep the hem at ±BHip.
            If udtStyle.iGarmentType = 6 Then
                ClientX(18) = -(Bhem / 2)
                ClientY(18) = -Outseam

                ClientX(19) = Bhem / 2
                ClientY(19) = -Outseam
            Else
                ClientX(18) = -BHip
                ClientY(18) = -Outseam

                ClientX(19) = BHip
                ClientY(19) = -Outseam
            End If

            ' The back crotch points scale from Bhip2. HipCir = 40 gives Bhip2 = 5, so slot 20 is
            ' (−1, −Crotch + 2.5) and slot 22 is (5, −Crotch). Unlike the neighbouring pairs, slot
            ' 22 holds the positive X.
            ClientX(20) = -(Bhip2 / 5)
            ClientY(20) = -Crotch + (Bhip2 / 2)

            ClientX(21) = Bhip2 / 5
            ClientY(21) = -Crotch + (Bhip2 / 2)

            ClientX(22) = Bhip2
            ClientY(22) = -Crotch

            ClientX(23) = -Bhip2
            ClientY(23) = -Crotch

            ClientX(24) = -(Bhip2 / 2)
            ' Half the knee-to-waist distance below the crotch line. For example, Crotch = 10,
            ' Outseam = 40 and KneeDepth = 22 give -19.
            ClientY(24) = -Crotch - ((Outseam - KneeDepth) / 2)

            ClientX(25) = (Bhip2 / 2)
            ClientY(25) = -Crotch - ((Outseam - KneeDepth) / 2)

            ClientX(26) = -(Bhem / 2)
            ClientY(26) = -Outseam

            ClientX(27) = Bhem / 2
            ClientY(27) = -Outseam

            ClientX(28) = -Bhip2
            ClientY(28) = KneeDepth

            ClientX(29) = Bhip2
            ClientY(29) = KneeDepth

            ' The dart center X is carried up to the underarm height Depth in slots 30 and 31, and
            ' down to −HipDepth in slots 32 and 33.
            ClientX(30) = -WaistDartCenter.X
            ClientY(30) = ArmAtSide.Y

            ClientX(31) = WaistDartCenter.X
            ClientY(31) = ArmAtSide.Y

            ClientX(32) = -WaistDartCenter.X
            ClientY(32) = -HipDepth

            ClientX(33) = WaistDartCenter.X
            ClientY(33) = -HipDepth

            ' Slots 34 to 39 are the back waist dart's outer leg, center and inner leg, each
            ' negative copy first.
            ClientX(34) = -WaistRight.X
            ClientY(34) = WaistRight.Y

            ClientX(35) = WaistRight.X
            ClientY(35) = WaistRight.Y

            ClientX(36) = -WaistDartCenter.X
            ClientY(36) = WaistDartCenter.Y

            ClientX(37) = WaistDartCenter.X
            ClientY(37) = WaistDartCenter.Y

            ClientX(38) = -WaistLeft.X
            ClientY(38) = WaistLeft.Y

            ClientX(39) = WaistLeft.X
            ClientY(39) = WaistLeft.Y

            ' Slots 72 and 73 hold the princess line at hem level; slots 40 to 71 and 74 are not
            ' written for the back.
            ClientX(72) = -PrincessAtHem.X
            ClientY(72) = PrincessAtHem.Y

            ClientX(73) = PrincessAtHem.X
            ClientY(73) = PrincessAtHem.Y

        Catch ex As Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(strProcName, ex)
        End Try

    End Sub

#End Region

End Module
