''' <summary>
''' Every sub here reads and writes these module-level fields. A value a sub does not assign keeps
''' whatever the previous call left in it. Two calls running at once would overwrite each other's
''' points.
''' </summary>
Module modCoveralls
    '*****************************************************************************************
    'Module....:  modCoveralls
    'Purpose...:  Places Coverall Pattern
    '*****************************************************************************************
    Private ShLth As Double, BackShwd As Double, BSlope As Double, NeckCir As Double, WaistCir As Double,
            Outseam As Double, HipCir As Double, HipDepth As Double, Crotch As Double, BChest As Double, Cwd As Double,
            Depth As Double, Cb As Double, BSw As Double, Blade As Double, Neck As Double, BWaist As Double, BHip As Double,
            CbWaist As Double, Bladelvl As Double, BShHt As Double, Bshlth As Double, Bhip4 As Double, KneeDepth As Double,
            Grain As Double, Bhem As Double, BShldDiff As Double, SideLength As Double, Cf As Double, ChestCir As Double,
            FShHt As Double, LegLength As Double, ShWrist As Double, BicepCir As Double, WristCir As Double,
            CrotchLength As Double, BCrotchExt As Double, SideBottomLength As Double, SideTopLength As Double,
            BSideseamLength As Double, iNumDarts As Integer, iNumBelowDarts As Integer, iNumAboveWaistDarts As Integer,
            dWaistDartAngle As Double, dNewDartAngle As Double, dSideDartAngle As Double, FrntShwd As Double,
            FSlope As Double, UnderBust As Double, BustDepth As Double, BustApex As Double, FChest As Double, BWaistDart As Double,
            FWDart As Double, Ff As Double, FSW As Double, BodyWidth As Double, Chest As Double, FWaist As Double,
            FHip As Double, RiseA As Double, RiseB As Double, FShrise As Double, DartLength As Double, DartAngle As Double,
            dAngle As Double, BustAngle As Double, Fhip4 As Double, Fhem As Double
    ''' <summary>
    ''' These points are created once with the module and reused on every call. Most subs turn them
    ''' in place, so a sub must reassign each point it reads before using it.
    ''' </summary>
    Private WaistLeft As New Point2d
    Private WaistRight As New Point2d
    Private WaistDartCenter As New Point2d
    Private ShoulderLeft As New Point2d
    Private ShoulderRight As New Point2d
    Private ShoulderDartCenter As New Point2d
    Private CenterTop As New Point2d
    Private CenterBottom As New Point2d
    Private CenterDartCenter As New Point2d
    Private SideBottom As New Point2d
    Private SideTop As New Point2d
    Private SideDartCenter As New Point2d
    Private NeckRight As New Point2d
    Private NeckLeft As New Point2d
    Private NeckDartCenter As New Point2d
    Private ArmscyeBottom As New Point2d
    Private ArmscyeTop As New Point2d
    Private ArmscyeDartCenter As New Point2d
    Private dpP0 As New Point2d
    Private dpP1 As New Point2d
    Private dpP2 As New Point2d
    Private BustPt As New Point2d
    Private BShoulderDtPt As New Point2d
    Private ShldArm As New Point2d
    Private MidShlth As New Point2d
    Private PrincessAtHem As New Point2d
    Private NewSideArm As New Point2d
    Private NewTopLeg As New Point2d
    Private NewBotLeg As New Point2d
    Private MidLowerArmscye As New Point2d
    Private MidArmscye As New Point2d
    Private DartEnd As New Point2d
    Private ShldNeck As New Point2d
    Private MidShoulder As New Point2d
    Private LeftDt As New Point2d
    Private RightDt As New Point2d
    Private SideWaist As New Point2d
    Private MidPoint As New Point2d
    Private OldPoint As New Point2d
    Private ShoulderAtNeck As New Point2d
    Private MidNeck As New Point2d
    Private ShoulderAtArm As New Point2d
    Private CenterAtNeck As New Point2d
    Private ArmAtSide As New Point2d
    Private PtA As New Point2d
    Private PtB As New Point2d
    Private Int1 As New Point2d
    Private Int2 As New Point2d
    Private P0 As New Point2d
    Private p1 As New Point2d
    Private P2 As New Point2d
    Private P3 As New Point2d
    Private P4 As New Point2d

    ''' <summary>
    ''' Front piece with a shoulder dart. The pattern origin is the centre-front waist, with
    ''' positive Y above the waist and negative Y below it. The side and waist dart closure is moved
    ''' into a shoulder dart by turning the upper points about BustPt. The sub then writes
    ''' client-minus-base offsets into XCoor and YCoor. The ReDim, which has no Preserve, clears all
    ''' four arrays to zero on every call; slots 62 to 75 are never assigned here and stay zero.
    ''' </summary>
    Friend Sub CoverallShoulderDarts()

        '*****************************************************************************************
        'Sub.......:  modCoverall / CoverallShoulderDarts
        'Purpose...:  Coverall Shoulder Darts
        '*****************************************************************************************
        Try
            '   initialize size of arrays
            ReDim XCoor(78) : ReDim YCoor(78) : ReDim BaseX(78) : ReDim BaseY(78)

            '   obtain values from SQL database
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)

            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            '   determine type of coverall from SQL database
            Select Case udtGlobal.BodyType
                ' Any BodyType other than 0, 1 or 2 loads no measurements. Cf, Ff, FSW and the
                ' rest then keep the values from the previous call.
                Case 0 ' coverall Women type
                    Call GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                            BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                            HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                            WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist,
                                            CrotchLength)
                ' The three loaders take the same 29 measurements in the same order.
                Case 1 ' coverall Men type
                    Call GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                     BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                     HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                     WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist,
                                     CrotchLength)
                Case 2 ' coverall Children type
                    Call GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                               BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                               HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                               WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist,
                                               CrotchLength)

            End Select

            '   Get apex values that are independant of coverall type
            Call GetChest(ChestCir, UnderBust, FChest, BChest) ' Obtain chest
            ' Both branches of the SidePanelFlag block below replace FChest, FWaist and FHip. Only
            ' the back values BChest, BWaist and BHip keep what these calls return.
            Call GetWaist(WaistCir, FWaist, BWaist) ' Obtain waist
            Call GetHip(HipCir, FHip, BHip) ' Obtain hip

            ' Worked example: ChestCir 36 gives FChest 4.5 in a side panel and 9 in a centre
            ' panel. For all three widths, the side-panel value is half the centre-panel one.
            If SidePanelFlag = 1 Then ' this dart is in a sidepanel
                FChest = ChestCir / 8   '   divide circumference by 16 then multiply by 2
                FWaist = WaistCir / 8   '  to obtain half front chest - equivalent to saying front
                FHip = HipCir / 8       ' circumference divided by 4
            Else ' dart is in a center panel so we need the entire chest and waist around
                FChest = ChestCir / 4   ' to Place dart in middle of the
                FWaist = WaistCir / 4   ' front divided by 4
                FHip = HipCir / 4
            End If

            'determine the coverall flared width at waist without darts
            Cwd = CWDart(WaistCir)
            BodyWidth = ChestCir / 2 ' body width

            ' locate dart height above armscye
            Chest = FSW - 0.25

            '   locate bust point
            BustPt.X = BustApex / 2
            ' BustPt.X is half of BustApex, and BustPt.Y sits BustDepth below Ff. With Ff 15 and
            ' BustDepth 9, the bust point is 6 above the waist line. Every dart below is turned
            ' about this point.
            BustPt.Y = Ff - BustDepth

            ' locate desired width of dart
            FWDart = (BustPt.X - Cwd) * 2

            '********************************
            '    Locating the base points     *
            '*******************************

            ' locate shoulder point at the neck
            ShoulderAtNeck.X = FShrise
            ShoulderAtNeck.Y = Ff

            ' locate mid neck point at the neck
            MidNeck.X = FShrise + 0.6875
            MidNeck.Y = Cf + 0.8125

            ' locate shoulder point at the shoulder seam
            ShoulderAtArm.X = FSW
            ShoulderAtArm.Y = FShHt

            ' locate the top of the armscye
            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth

            ' locate mid top armscye
            MidArmscye.X = Chest
            ' This point lies halfway between the armhole depth and Cf. For example, Depth 8 and
            ' Cf 16 put it at 12.
            MidArmscye.Y = ((Cf - Depth) / 2) + Depth

            ' locate mid lower armscye
            MidLowerArmscye.X = ArmAtSide.X
            ' MidLowerArmscye starts on ArmAtSide. Both get the same turn below, so they stay
            ' equal.
            MidLowerArmscye.Y = ArmAtSide.Y

            ' locate the mid front
            SideWaist.X = FHip - 0.75
            ' SideWaist sits 0.75 inside the hip width at waist level. The seam used for the side
            ' dart runs from ArmAtSide down to this point.
            SideWaist.Y = 0

            ' locate the left shoulder dart point
            LocateMid(ShoulderAtNeck, ShoulderAtArm, ShoulderRight)

            ' locate the waist point
            WaistLeft.X = BustPt.X + (FWDart / 2)
            WaistLeft.Y = 0

            ' FWDart is (BustPt.X - Cwd) * 2, so WaistRight.X always equals Cwd and WaistLeft.X
            ' equals 2 * BustPt.X - Cwd. For example, BustApex 8 and Cwd 2.5 give a dart 3 wide
            ' running from 2.5 to 5.5. When Cwd is larger than BustPt.X the width is negative and
            ' WaistLeft lies left of WaistRight.
            WaistRight.X = BustPt.X - (FWDart / 2)
            WaistRight.Y = 0

            ' DartAngle and dWaistDartAngle below come from the same call with the same three
            ' points.
            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

            ' locate the side waist dart center
            LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            '  Locate the section of the sideseam that will be used to form the side dart
            ' locate side top and side bottom
            dpP0.X = BustPt.X + 1
            ' dpP0 is one unit to the right of BustPt at the same height, giving a horizontal line
            ' through the bust point. Where that line crosses the ArmAtSide to SideWaist seam
            ' becomes the first SideTop.
            dpP0.Y = BustPt.Y

            ' locate side top
            FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop) ' determine intersect
            LegLength = LINELENGTH(SideTop, BustPt) ' length of belly line
            ' SideBottom starts as SideTop turned about BustPt by the waist dart angle, at the
            ' same distance. Two steps later it is moved onto the closed seam.
            LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom) ' locate the bottom

            ' LegLength is one shared field. Each turn recomputes it from the point about to be
            ' moved, so a LINELENGTH call must stay directly before its LinePt or the wrong radius
            ' is used.
            LegLength = LINELENGTH(ArmAtSide, BustPt) ' length of belly line
            ' NewTopLeg is ArmAtSide turned by the waist dart angle about BustPt. The line from
            ' NewTopLeg to SideWaist stands for the side seam with the waist dart closed. SideTop
            ' and SideBottom are each moved along their line from BustPt onto that seam.
            LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)
            ' locate the bottom
            FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)  ' determine intersect at top
            ' SideBottom is overwritten with the intersection. The line used is the one through
            ' the old SideBottom.
            FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)
            '   determine intersect at bottom
            dSideDartAngle = CalcAngle(BustPt, SideTop, SideBottom)

            dWaistDartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
            ' When the piece has no above-waist dart, the waist dart angle is added to the side
            ' dart angle and both closures move into this piece's dart. Otherwise only the side
            ' dart is moved and the waist dart stays at the waist.
            If iNumAboveWaistDarts = 0 Then
                dNewDartAngle = dSideDartAngle + dWaistDartAngle
            Else
                dNewDartAngle = dSideDartAngle
            End If

            ' locate shoulder dart
            LegLength = LINELENGTH(ShoulderRight, BustPt)
            ' ShoulderRight is the midpoint of the unturned shoulder line, so it must be found
            ' before ShoulderAtArm is turned on the next step. ShoulderLeft is its turned copy,
            ' and the shoulder dart opens between the two.
            LinePt(BustPt, ShoulderRight, LegLength, dNewDartAngle, ShoulderLeft)

            ' locate the shoulder point on the shoulder
            LegLength = LINELENGTH(ShoulderAtArm, BustPt)
            ' ShoulderAtArm is overwritten in place. Slots 10 and 11 get the turned position,
            ' while ShoulderRight keeps the pre-turn midpoint.
            LinePt(BustPt, ShoulderAtArm, LegLength, dNewDartAngle, ShoulderAtArm)

            ' locate mid armscye
            LegLength = LINELENGTH(MidArmscye, BustPt)
            LinePt(BustPt, MidArmscye, LegLength, dNewDartAngle, ArmscyeBottom)

            ' locate other side of armscye
            ArmscyeTop.X = MidArmscye.X
            ' The unturned mid armhole point is saved as ArmscyeTop before MidArmscye takes the
            ' turned value. If these three steps are reordered, both ends of the armscye dart land
            ' on the same point.
            ArmscyeTop.Y = MidArmscye.Y
            MidArmscye.X = ArmscyeBottom.X
            MidArmscye.Y = ArmscyeBottom.Y

            ' rotate mid lower armscye
            LegLength = LINELENGTH(MidLowerArmscye, BustPt)
            LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)

            ' rotate armscye at side 
            LegLength = LINELENGTH(ArmAtSide, BustPt)
            LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)

            ' rotate sidetop 
            LegLength = LINELENGTH(SideTop, BustPt)
            LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)

            ' rotate sidebottom 
            LegLength = LINELENGTH(SideBottom, BustPt)
            ' SideBottom is turned by dWaistDartAngle alone, while SideTop and the upper points
            ' use dNewDartAngle.
            LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)

            ' get side dart center
            LocateMid(SideTop, SideBottom, SideDartCenter)

            ' get armscye dart center
            LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)

            ' get shoulder dart center
            LocateMid(ShoulderRight, ShoulderLeft, ShoulderDartCenter)

            '   locate princess seam at hem
            PrincessAtHem.X = BustPt.X
            ' The princess seam drops straight down from the bust point to hem level at -Outseam.
            PrincessAtHem.Y = -Outseam

            '   assign the values to fWorkpiece() variables
            Fhip4 = FHip / 4 ' hip value
            ' Grain works out to 0.625 * FHip. For example, FHip 10 gives Fhip4 2.5 and Grain
            ' 6.25.
            Grain = (FHip + Fhip4) / 2 ' grainline value
            ' Worked example: HipCir 39 gives 0.75 * 40 / 4 = 7.5. Half of this value sets the hem
            ' and knee widths.
            Fhem = 0.75 * (HipCir + 1) / 4 ' hem value

            ' assign the values to BaseX() and BaseY() arrays
            ' locate fixed points
            BaseX(0) = 0 : BaseY(0) = 0
            ' Slots 0 to 5 lie on the centre line. Most later pairs hold a point and its mirror at
            ' -X, but slots 26/27 and 30 to 33 put the negative one first. The dart groups are: 44
            ' to 49 side, 50 to 55 armscye, 56 to 61 shoulder, 64 to 69 neck, 70 to 75 centre, and
            ' 76/77 princess hem. Each group runs first leg, centre, second leg.
            BaseX(1) = 0 : BaseY(1) = -Outseam
            BaseX(2) = 0 : BaseY(2) = -Crotch
            BaseX(3) = 0 : BaseY(3) = 0
            BaseX(4) = 0 : BaseY(4) = Cf
            BaseX(5) = 0 : BaseY(5) = Cf

            ' locate points on shoulder
            BaseX(6) = ShoulderAtNeck.X : BaseY(6) = ShoulderAtNeck.Y
            BaseX(7) = -ShoulderAtNeck.X : BaseY(7) = ShoulderAtNeck.Y
            BaseX(8) = MidNeck.X : BaseY(8) = MidNeck.Y
            BaseX(9) = -MidNeck.X : BaseY(9) = MidNeck.Y
            BaseX(10) = ShoulderAtArm.X : BaseY(10) = ShoulderAtArm.Y
            BaseX(11) = -ShoulderAtArm.X : BaseY(11) = ShoulderAtArm.Y

            ' locate points on armscye
            BaseX(12) = MidArmscye.X : BaseY(12) = MidArmscye.Y
            BaseX(13) = -MidArmscye.X : BaseY(13) = MidArmscye.Y
            BaseX(14) = MidLowerArmscye.X : BaseY(14) = MidLowerArmscye.Y
            BaseX(15) = -MidLowerArmscye.X : BaseY(15) = MidLowerArmscye.Y
            BaseX(16) = ArmAtSide.X : BaseY(16) = ArmAtSide.Y
            BaseX(17) = -ArmAtSide.X : BaseY(17) = ArmAtSide.Y

            '   locate points on sidewaist
            BaseX(18) = SideWaist.X : BaseY(18) = SideWaist.Y
            BaseX(19) = -SideWaist.X : BaseY(19) = SideWaist.Y

            '   locate points on hips
            BaseX(20) = FHip : BaseY(20) = -HipDepth
            BaseX(21) = -FHip : BaseY(21) = -HipDepth

            '   locate points at Outseam and Crotch
            BaseX(22) = Fhem / 2 : BaseY(22) = -Outseam
            BaseX(23) = -(Fhem / 2) : BaseY(23) = -Outseam
            BaseX(24) = Fhip4 / 4 : BaseY(24) = -Crotch + (Fhip4 / 4)
            BaseX(25) = -(Fhip4 / 4) : BaseY(25) = -Crotch + (Fhip4 / 4)
            BaseX(26) = -Fhip4 : BaseY(26) = -Crotch
            BaseX(27) = Fhip4 : BaseY(27) = -Crotch

            '   locate the inseam
            BaseX(28) = -Fhip4 + 0.75 : BaseY(28) = -Crotch - Fhip4
            BaseX(29) = -(-Fhip4 + 0.75) : BaseY(29) = -Crotch - Fhip4

            '   locate the inseam below the crotch
            BaseX(30) = -(Fhem / 2) : BaseY(30) = -Outseam
            BaseX(31) = (Fhem / 2) : BaseY(31) = -Outseam

            '   locate points on knee
            BaseX(32) = -(Fhem / 2) : BaseY(32) = KneeDepth
            BaseX(33) = Fhem / 2 : BaseY(33) = KneeDepth

            '   locate the bust point
            BaseX(34) = BustPt.X : BaseY(34) = BustPt.Y
            BaseX(35) = -BustPt.X : BaseY(35) = BustPt.Y

            '   locate points on waistline
            BaseX(36) = BustPt.X : BaseY(36) = -HipDepth
            BaseX(37) = -BustPt.X : BaseY(37) = -HipDepth

            '   locate points on waistline and waist dart
            BaseX(38) = WaistRight.X : BaseY(38) = WaistRight.Y
            BaseX(39) = -WaistRight.X : BaseY(39) = WaistRight.Y
            BaseX(40) = WaistDartCenter.X : BaseY(40) = WaistDartCenter.Y
            BaseX(41) = -WaistDartCenter.X : BaseY(41) = WaistDartCenter.Y
            BaseX(42) = WaistLeft.X : BaseY(42) = WaistLeft.Y
            BaseX(43) = -WaistLeft.X : BaseY(43) = WaistLeft.Y

            ' locate points on side dart
            BaseX(44) = SideTop.X : BaseY(44) = SideTop.Y
            BaseX(45) = -SideTop.X : BaseY(45) = SideTop.Y
            BaseX(46) = SideDartCenter.X : BaseY(46) = SideDartCenter.Y
            BaseX(47) = -SideDartCenter.X : BaseY(47) = SideDartCenter.Y
            BaseX(48) = SideBottom.X : BaseY(48) = SideBottom.Y
            BaseX(49) = -SideBottom.X : BaseY(49) = SideBottom.Y

            ' locate points on armscye dart
            BaseX(50) = ArmscyeTop.X : BaseY(50) = ArmscyeTop.Y
            BaseX(51) = -ArmscyeTop.X : BaseY(51) = ArmscyeTop.Y
            BaseX(52) = ArmscyeDartCenter.X : BaseY(52) = ArmscyeDartCenter.Y
            BaseX(53) = -ArmscyeDartCenter.X : BaseY(53) = ArmscyeDartCenter.Y
            BaseX(54) = ArmscyeBottom.X : BaseY(54) = ArmscyeBottom.Y
            BaseX(55) = -ArmscyeBottom.X : BaseY(55) = ArmscyeBottom.Y

            ' locate points on shoulder dart
            BaseX(56) = ShoulderRight.X : BaseY(56) = ShoulderRight.Y
            BaseX(57) = -ShoulderRight.X : BaseY(57) = ShoulderRight.Y
            BaseX(58) = ShoulderDartCenter.X : BaseY(58) = ShoulderDartCenter.Y
            BaseX(59) = -ShoulderDartCenter.X : BaseY(59) = ShoulderDartCenter.Y
            BaseX(60) = ShoulderLeft.X : BaseY(60) = ShoulderLeft.Y
            BaseX(61) = -ShoulderLeft.X : BaseY(61) = ShoulderLeft.Y

            ' locate points on princess seam at hem
            BaseX(76) = PrincessAtHem.X : BaseY(76) = PrincessAtHem.Y
            BaseX(77) = -PrincessAtHem.X : BaseY(77) = PrincessAtHem.Y

            ' XCoor and YCoor hold how far each client point lies from the base point with the
            ' same index. A slot this sub never assigned is zero after the ReDim, so its offset
            ' equals the client coordinate itself. Slot 78 is never written. ClientX and ClientY
            ' need at least 78 entries; otherwise the loop throws and the slots from the failing
            ' index onward keep their zeroes.
            For i As Integer = 0 To 77
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next i


        Catch ex As Exception
            ' Any exception, including one from the geometry helpers, goes to GeneralError with
            ' this sub's name and is not rethrown here. The arrays keep whatever was written
            ' before the failure.
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Front piece with a neck dart. It builds the same block as CoverallShoulderDarts, but the
    ''' moved closure opens a dart at MidNeck and ShoulderAtNeck is turned as well. The shoulder
    ''' dart points are still computed and written. Slots 70 to 75 stay zero.
    ''' </summary>
    Friend Sub CoverallNeckDarts()

        '*****************************************************************************************
        'Sub.......:  modCoverall / CoverallNeckDarts
        'Purpose...:  Coverall Neck Darts
        '*****************************************************************************************
        Try
            '   initialize size of arrays
            ReDim XCoor(78) : ReDim YCoor(78) : ReDim BaseX(78) : ReDim BaseY(78)

            '   obtain values from SQL database
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)

            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            '   determine type of coverall from SQL database
            Select Case udtGlobal.BodyType
                Case 0 ' coverall Women type
                    Call GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                            BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                            HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                            WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist,
                                            CrotchLength)
                Case 1 ' coverall Men type
                    Call GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                     BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                     HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                     WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist,
                                     CrotchLength)
                Case 2 ' coverall Children type
                    Call GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                               BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                               HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                               WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist,
                                               CrotchLength)

            End Select

            '   Get apex values that are independant of coverall type
            Call GetChest(ChestCir, UnderBust, FChest, BChest) ' Obtain chest
            Call GetWaist(WaistCir, FWaist, BWaist) ' Obtain waist
            ' A literal 0 is passed for the back hip output, so no back hip value comes back into
            ' BHip here.
            Call GetHip(HipCir, FHip, 0) ' Obtain hip

            ' This is the same split as in CoverallShoulderDarts, and again it replaces the front
            ' widths just returned.
            If SidePanelFlag = 1 Then ' this dart is in a sidepanel
                FChest = ChestCir / 8   '   divide circumference by 16 then multiply by 2
                FWaist = WaistCir / 8   '  to obtain half front chest - equivalent to saying front
                FHip = HipCir / 8       ' circumference divided by 4
            Else ' dart is in a center panel so we need the entire chest and waist around
                FChest = ChestCir / 4   ' to Place dart in middle of the
                FWaist = WaistCir / 4   ' front divided by 4
                FHip = HipCir / 4
            End If

            'determine the coverall flared width at waist without darts
            Cwd = CWDart(WaistCir)
            BodyWidth = ChestCir / 2 ' body width

            ' locate dart height above armscye
            Chest = FSW - 0.25

            '   locate bust point
            BustPt.X = BustApex / 2
            BustPt.Y = Ff - BustDepth

            ' locate desired width of dart
            FWDart = (BustPt.X - Cwd) * 2

            '********************************
            '    Locating the base points     *
            '*******************************

            ' locate shoulder point at the neck
            ShoulderAtNeck.X = FShrise
            ShoulderAtNeck.Y = Ff

            ' locate mid neck point at the neck
            MidNeck.X = FShrise + 0.6875
            MidNeck.Y = Cf + 0.8125

            ' locate shoulder point at the shoulder seam
            ShoulderAtArm.X = FSW
            ShoulderAtArm.Y = FShHt

            ' locate the top of the armscye
            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth

            ' locate mid top armscye
            MidArmscye.X = Chest
            MidArmscye.Y = ((Cf - Depth) / 2) + Depth

            ' locate mid lower armscye
            MidLowerArmscye.X = ArmAtSide.X
            MidLowerArmscye.Y = ArmAtSide.Y

            ' locate the mid front
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0

            ' locate the left shoulder dart point
            LocateMid(ShoulderAtNeck, ShoulderAtArm, ShoulderRight)

            ' locate the waist point
            WaistLeft.X = BustPt.X + (FWDart / 2)
            WaistLeft.Y = 0

            WaistRight.X = BustPt.X - (FWDart / 2)
            WaistRight.Y = 0

            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

            ' locate the side waist dart center
            LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            '  Locate the section of the sideseam that will be used to form the side dart
            ' locate side top and side bottom
            dpP0.X = BustPt.X + 1
            dpP0.Y = BustPt.Y

            ' locate side top
            FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop) ' determine intersect
            LegLength = LINELENGTH(SideTop, BustPt) ' length of belly line
            LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom) ' locate the bottom

            dpP0.X = -FChest
            dpP0.Y = Depth

            LegLength = LINELENGTH(ArmAtSide, BustPt) ' length of belly line
            LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)
            ' locate the bottom
            FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)  ' determine intersect at top
            FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)
            '   determine intersect at bottom
            dSideDartAngle = CalcAngle(BustPt, SideTop, SideBottom)

            dWaistDartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
            ' This is the same rule for folding the waist dart angle into the moved dart as in
            ' CoverallShoulderDarts.
            If iNumAboveWaistDarts = 0 Then
                dNewDartAngle = dSideDartAngle + dWaistDartAngle
            Else
                dNewDartAngle = dSideDartAngle
            End If

            ' locate neck dart
            NeckRight.X = MidNeck.X
            NeckRight.Y = MidNeck.Y
            LegLength = LINELENGTH(MidNeck, BustPt)
            LinePt(BustPt, MidNeck, LegLength, dNewDartAngle, NeckLeft)

            ' rotate shoulder at neck
            LegLength = LINELENGTH(ShoulderAtNeck, BustPt)
            ' ShoulderAtNeck is turned in place, so slots 6 and 7 receive the turned point.
            LinePt(BustPt, ShoulderAtNeck, LegLength, dNewDartAngle, ShoulderAtNeck)

            ' locate shoulder dart
            LegLength = LINELENGTH(ShoulderRight, BustPt)
            LinePt(BustPt, ShoulderRight, LegLength, dNewDartAngle, ShoulderLeft)

            ' locate the shoulder point on the shoulder
            LegLength = LINELENGTH(ShoulderAtArm, BustPt)
            LinePt(BustPt, ShoulderAtArm, LegLength, dNewDartAngle, ShoulderAtArm)

            ' locate mid armscye
            LegLength = LINELENGTH(MidArmscye, BustPt)
            LinePt(BustPt, MidArmscye, LegLength, dNewDartAngle, ArmscyeBottom)

            ' locate other side of armscye
            ArmscyeTop.X = MidArmscye.X
            ArmscyeTop.Y = MidArmscye.Y
            MidArmscye.X = ArmscyeBottom.X
            MidArmscye.Y = ArmscyeBottom.Y

            ' rotate mid lower armscye
            LegLength = LINELENGTH(MidLowerArmscye, BustPt)
            LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)

            ' rotate armscye at side 
            LegLength = LINELENGTH(ArmAtSide, BustPt)
            LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)

            ' rotate sidetop 
            LegLength = LINELENGTH(SideTop, BustPt)
            LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)

            ' rotate sidebottom 
            LegLength = LINELENGTH(SideBottom, BustPt)
            LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)

            ' get side dart center
            LocateMid(SideTop, SideBottom, SideDartCenter)

            ' get armscye dart center
            LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)

            ' get shoulder dart center
            LocateMid(ShoulderRight, ShoulderLeft, ShoulderDartCenter)

            ' get neck dart center
            LocateMid(NeckRight, NeckLeft, NeckDartCenter)

            '   locate princess seam at hem
            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam

            '   assign the values to fWorkpiece() variables
            Fhip4 = FHip / 4 ' hip value
            Grain = (FHip + Fhip4) / 2 ' grainline value
            Fhem = 0.75 * (HipCir + 1) / 4 ' hem value

            ' assign the values to BaseX() and BaseY() arrays
            ' locate fixed points
            BaseX(0) = 0 : BaseY(0) = 0
            BaseX(1) = 0 : BaseY(1) = -Outseam
            BaseX(2) = 0 : BaseY(2) = -Crotch
            BaseX(3) = 0 : BaseY(3) = 0
            BaseX(4) = 0 : BaseY(4) = Cf
            BaseX(5) = 0 : BaseY(5) = Cf

            ' locate points on shoulder
            BaseX(6) = ShoulderAtNeck.X : BaseY(6) = ShoulderAtNeck.Y
            BaseX(7) = -ShoulderAtNeck.X : BaseY(7) = ShoulderAtNeck.Y
            BaseX(8) = MidNeck.X : BaseY(8) = MidNeck.Y
            BaseX(9) = -MidNeck.X : BaseY(9) = MidNeck.Y
            BaseX(10) = ShoulderAtArm.X : BaseY(10) = ShoulderAtArm.Y
            BaseX(11) = -ShoulderAtArm.X : BaseY(11) = ShoulderAtArm.Y

            ' locate points on armscye
            BaseX(12) = MidArmscye.X : BaseY(12) = MidArmscye.Y
            BaseX(13) = -MidArmscye.X : BaseY(13) = MidArmscye.Y
            BaseX(14) = MidLowerArmscye.X : BaseY(14) = MidLowerArmscye.Y
            BaseX(15) = -MidLowerArmscye.X : BaseY(15) = MidLowerArmscye.Y
            BaseX(16) = ArmAtSide.X : BaseY(16) = ArmAtSide.Y
            BaseX(17) = -ArmAtSide.X : BaseY(17) = ArmAtSide.Y

            '   locate points on sidewaist
            BaseX(18) = SideWaist.X : BaseY(18) = SideWaist.Y
            BaseX(19) = -SideWaist.X : BaseY(19) = SideWaist.Y

            '   locate points on hips
            BaseX(20) = FHip : BaseY(20) = -HipDepth
            BaseX(21) = -FHip : BaseY(21) = -HipDepth

            '   locate points at Outseam and Crotch
            BaseX(22) = Fhem / 2 : BaseY(22) = -Outseam
            BaseX(23) = -(Fhem / 2) : BaseY(23) = -Outseam
            ' Here slots 24/25 rise Fhip4/4 above the crotch line, and 28/29 sit Fhip4 below it,
            ' 0.75 in from -Fhip4. For example, FHip 10 puts slot 24 at (0.625, -Crotch + 0.625)
            ' and slot 28 at (-1.75, -Crotch - 2.5).
            BaseX(24) = Fhip4 / 4 : BaseY(24) = -Crotch + (Fhip4 / 4)
            BaseX(25) = -(Fhip4 / 4) : BaseY(25) = -Crotch + (Fhip4 / 4)
            BaseX(26) = -Fhip4 : BaseY(26) = -Crotch
            BaseX(27) = Fhip4 : BaseY(27) = -Crotch

            '   locate the inseam
            BaseX(28) = -Fhip4 + 0.75 : BaseY(28) = -Crotch - Fhip4
            BaseX(29) = -(-Fhip4 + 0.75) : BaseY(29) = -Crotch - Fhip4

            '   locate the inseam below the crotch
            BaseX(30) = -(Fhem / 2) : BaseY(30) = -Outseam
            BaseX(31) = (Fhem / 2) : BaseY(31) = -Outseam

            '   locate points on knee
            BaseX(32) = -(Fhem / 2) : BaseY(32) = KneeDepth
            BaseX(33) = Fhem / 2 : BaseY(33) = KneeDepth

            '   locate the bust point
            BaseX(34) = BustPt.X : BaseY(34) = BustPt.Y
            BaseX(35) = -BustPt.X : BaseY(35) = BustPt.Y

            '   locate points on waistline
            BaseX(36) = BustPt.X : BaseY(36) = -HipDepth
            BaseX(37) = -BustPt.X : BaseY(37) = -HipDepth

            '   locate points on waistline and waist dart
            BaseX(38) = WaistRight.X : BaseY(38) = WaistRight.Y
            BaseX(39) = -WaistRight.X : BaseY(39) = WaistRight.Y
            BaseX(40) = WaistDartCenter.X : BaseY(40) = WaistDartCenter.Y
            BaseX(41) = -WaistDartCenter.X : BaseY(41) = WaistDartCenter.Y
            BaseX(42) = WaistLeft.X : BaseY(42) = WaistLeft.Y
            BaseX(43) = -WaistLeft.X : BaseY(43) = WaistLeft.Y

            ' locate points on side dart
            BaseX(44) = SideTop.X : BaseY(44) = SideTop.Y
            BaseX(45) = -SideTop.X : BaseY(45) = SideTop.Y
            BaseX(46) = SideDartCenter.X : BaseY(46) = SideDartCenter.Y
            BaseX(47) = -SideDartCenter.X : BaseY(47) = SideDartCenter.Y
            BaseX(48) = SideBottom.X : BaseY(48) = SideBottom.Y
            BaseX(49) = -SideBottom.X : BaseY(49) = SideBottom.Y

            ' locate points on armscye dart
            BaseX(50) = ArmscyeTop.X : BaseY(50) = ArmscyeTop.Y
            BaseX(51) = -ArmscyeTop.X : BaseY(51) = ArmscyeTop.Y
            BaseX(52) = ArmscyeDartCenter.X : BaseY(52) = ArmscyeDartCenter.Y
            BaseX(53) = -ArmscyeDartCenter.X : BaseY(53) = ArmscyeDartCenter.Y
            BaseX(54) = ArmscyeBottom.X : BaseY(54) = ArmscyeBottom.Y
            BaseX(55) = -ArmscyeBottom.X : BaseY(55) = ArmscyeBottom.Y

            ' locate points on shoulder dart
            BaseX(56) = ShoulderRight.X : BaseY(56) = ShoulderRight.Y
            BaseX(57) = -ShoulderRight.X : BaseY(57) = ShoulderRight.Y
            BaseX(58) = ShoulderDartCenter.X : BaseY(58) = ShoulderDartCenter.Y
            BaseX(59) = -ShoulderDartCenter.X : BaseY(59) = ShoulderDartCenter.Y
            BaseX(60) = ShoulderLeft.X : BaseY(60) = ShoulderLeft.Y
            BaseX(61) = -ShoulderLeft.X : BaseY(61) = ShoulderLeft.Y

            ' locate neck dart points
            BaseX(64) = NeckRight.X : BaseY(64) = NeckRight.Y
            BaseX(65) = -NeckRight.X : BaseY(65) = NeckRight.Y
            BaseX(66) = NeckDartCenter.X : BaseY(66) = NeckDartCenter.Y
            BaseX(67) = -NeckDartCenter.X : BaseY(67) = NeckDartCenter.Y
            BaseX(68) = NeckLeft.X : BaseY(68) = NeckLeft.Y
            BaseX(69) = -NeckLeft.X : BaseY(69) = NeckLeft.Y

            ' locate points on princess seam at hem
            BaseX(76) = PrincessAtHem.X : BaseY(76) = PrincessAtHem.Y
            BaseX(77) = -PrincessAtHem.X : BaseY(77) = PrincessAtHem.Y

            ' Same offset rule as the shoulder-dart sub: unassigned slots keep the client
            ' coordinate unchanged.
            For i As Integer = 0 To 77
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next i


        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Front piece with a centre-front dart. CenterAtNeck, MidNeck, ShoulderAtNeck, the shoulder
    ''' and the armhole are all turned about BustPt, and a dart opens on the centre line at bust
    ''' height. This is the only sub that assigns CenterAtNeck.
    ''' </summary>
    Friend Sub CoverallCenterDarts()

        '*****************************************************************************************
        'Sub.......:  modCoverall / CoverallCenterDarts
        'Purpose...:  Coverall Center Darts
        '*****************************************************************************************
        Try
            '   initialize size of arrays
            ReDim XCoor(78) : ReDim YCoor(78) : ReDim BaseX(78) : ReDim BaseY(78)

            '   obtain values from SQL database
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)

            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            '   determine type of coverall from SQL database
            Select Case udtGlobal.BodyType
                Case 0 ' coverall Women type
                    Call GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                            BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                            HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                            WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist,
                                            CrotchLength)
                Case 1 ' coverall Men type
                    Call GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                     BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                     HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                     WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist,
                                     CrotchLength)
                Case 2 ' coverall Children type
                    Call GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                               BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                               HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                               WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist,
                                               CrotchLength)

            End Select

            '   Get apex values that are independant of coverall type
            Call GetChest(ChestCir, UnderBust, FChest, BChest) ' Obtain chest
            Call GetWaist(WaistCir, FWaist, BWaist) ' Obtain waist
            Call GetHip(HipCir, FHip, 0) ' Obtain hip

            If SidePanelFlag = 1 Then ' this dart is in a sidepanel
                FChest = ChestCir / 8  '   divide circumference by 16 then multiply by 2
                FWaist = WaistCir / 8   '  to obtain half front chest - equivalent to saying front
                FHip = HipCir / 8       ' circumference divided by 4
            Else ' dart is in a center panel so we need the entire chest and waist around
                FChest = ChestCir / 4   ' to Place dart in middle of the
                FWaist = WaistCir / 4   ' front divided by 4
                FHip = HipCir / 4
            End If

            'determine the coverall flared width at waist without darts
            Cwd = CWDart(WaistCir)
            BodyWidth = ChestCir / 2 ' body width

            ' locate dart height above armscye
            Chest = FSW - 0.25

            '   locate bust point
            BustPt.X = BustApex / 2
            BustPt.Y = Ff - BustDepth

            ' locate desired width of dart
            FWDart = (BustPt.X - Cwd) * 2

            '********************************
            '    Locating the base points     *
            '*******************************

            ' locate shoulder point at the neck
            ShoulderAtNeck.X = FShrise
            ShoulderAtNeck.Y = Ff

            ' locate mid neck point at the neck
            MidNeck.X = FShrise + 0.6875
            MidNeck.Y = Cf + 0.8125

            ' locate shoulder point at the shoulder seam
            ShoulderAtArm.X = FSW
            ShoulderAtArm.Y = FShHt

            ' locate center point at neck
            CenterAtNeck.X = 0
            CenterAtNeck.Y = Cf

            ' locate the top of the armscye
            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth

            ' locate mid top armscye
            MidArmscye.X = Chest
            MidArmscye.Y = ((Cf - Depth) / 2) + Depth

            ' locate mid lower armscye
            MidLowerArmscye.X = ArmAtSide.X
            MidLowerArmscye.Y = ArmAtSide.Y

            ' locate the mid front
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0

            ' locate the left shoulder dart point
            LocateMid(ShoulderAtNeck, ShoulderAtArm, ShoulderRight)

            ' locate the waist point
            WaistLeft.X = BustPt.X + (FWDart / 2)
            WaistLeft.Y = 0

            WaistRight.X = BustPt.X - (FWDart / 2)
            WaistRight.Y = 0

            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

            ' locate the side waist dart center
            LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            '  Locate the section of the sideseam that will be used to form the side dart
            ' locate side top and side bottom
            dpP0.X = BustPt.X + 1
            dpP0.Y = BustPt.Y

            ' locate side top
            FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop) ' determine intersect
            LegLength = LINELENGTH(SideTop, BustPt) ' length of belly line
            LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom) ' locate the bottom

            dpP0.X = -FChest
            dpP0.Y = Depth

            LegLength = LINELENGTH(ArmAtSide, BustPt) ' length of belly line
            LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)
            ' locate the bottom
            FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)  ' determine intersect at top
            FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)
            '   determine intersect at bottom
            dSideDartAngle = CalcAngle(BustPt, SideTop, SideBottom)

            dWaistDartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
            ' This is the same rule for folding the waist dart angle into the moved dart as in the
            ' other front subs.
            If iNumAboveWaistDarts = 0 Then
                dNewDartAngle = dSideDartAngle + dWaistDartAngle
            Else
                dNewDartAngle = dSideDartAngle
            End If

            ' locate center front dart
            CenterTop.X = 0
            ' CenterTop and CenterBottom start on the same point, on the centre line level with
            ' the bust. Only CenterTop is turned, so the dart opens from that point while
            ' CenterBottom stays fixed.
            CenterTop.Y = BustPt.Y
            CenterBottom.X = 0
            CenterBottom.Y = BustPt.Y

            LegLength = LINELENGTH(CenterTop, BustPt)
            LinePt(BustPt, CenterTop, LegLength, dNewDartAngle, CenterTop)

            ' rotate center at neck
            LegLength = LINELENGTH(CenterAtNeck, BustPt)
            LinePt(BustPt, CenterAtNeck, LegLength, dNewDartAngle, CenterAtNeck)

            ' rotate mid neck
            LegLength = LINELENGTH(MidNeck, BustPt)
            ' MidNeck is turned here. NeckRight below therefore copies the turned point, and
            ' NeckLeft is MidNeck turned a second time by dNewDartAngle.
            LinePt(BustPt, MidNeck, LegLength, dNewDartAngle, MidNeck)

            ' locate neck dart
            NeckRight.X = MidNeck.X
            NeckRight.Y = MidNeck.Y
            LegLength = LINELENGTH(MidNeck, BustPt)
            LinePt(BustPt, MidNeck, LegLength, dNewDartAngle, NeckLeft)

            ' rotate shoulder at neck
            LegLength = LINELENGTH(ShoulderAtNeck, BustPt)
            LinePt(BustPt, ShoulderAtNeck, LegLength, dNewDartAngle, ShoulderAtNeck)

            ' locate shoulder dart
            LegLength = LINELENGTH(ShoulderRight, BustPt)
            LinePt(BustPt, ShoulderRight, LegLength, dNewDartAngle, ShoulderLeft)

            ' locate the shoulder point on the shoulder
            LegLength = LINELENGTH(ShoulderAtArm, BustPt)
            LinePt(BustPt, ShoulderAtArm, LegLength, dNewDartAngle, ShoulderAtArm)

            ' locate mid armscye
            LegLength = LINELENGTH(MidArmscye, BustPt)
            LinePt(BustPt, MidArmscye, LegLength, dNewDartAngle, ArmscyeBottom)

            ' locate other side of armscye
            ArmscyeTop.X = MidArmscye.X
            ArmscyeTop.Y = MidArmscye.Y
            MidArmscye.X = ArmscyeBottom.X
            MidArmscye.Y = ArmscyeBottom.Y

            ' rotate mid lower armscye
            LegLength = LINELENGTH(MidLowerArmscye, BustPt)
            LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)

            ' rotate armscye at side 
            LegLength = LINELENGTH(ArmAtSide, BustPt)
            LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)

            ' rotate sidetop 
            LegLength = LINELENGTH(SideTop, BustPt)
            LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)

            ' rotate sidebottom 
            LegLength = LINELENGTH(SideBottom, BustPt)
            LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)

            ' get side dart center
            LocateMid(SideTop, SideBottom, SideDartCenter)

            ' get armscye dart center
            LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)

            ' get shoulder dart center
            LocateMid(ShoulderRight, ShoulderLeft, ShoulderDartCenter)

            ' get neck dart center
            LocateMid(NeckRight, NeckLeft, NeckDartCenter)

            ' get center dart center
            LocateMid(CenterTop, CenterBottom, CenterDartCenter)

            '   locate princess seam at hem
            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam

            '   assign the values to fWorkpiece() variables
            Fhip4 = FHip / 4 ' hip value
            Grain = (FHip + Fhip4) / 2 ' grainline value
            Fhem = 0.75 * (HipCir + 1) / 4 ' hem value

            ' assign the values to BaseX() and BaseY() arrays
            ' locate fixed points
            BaseX(0) = 0 : BaseY(0) = 0
            BaseX(1) = 0 : BaseY(1) = -Outseam
            BaseX(2) = 0 : BaseY(2) = -Crotch
            BaseX(3) = 0 : BaseY(3) = 0
            ' Slots 4 and 5 take the turned centre neck point and its mirror. The shoulder, neck,
            ' side waist and armhole subs put both slots at (0, Cf) instead.
            BaseX(4) = CenterAtNeck.X : BaseY(4) = CenterAtNeck.Y
            BaseX(5) = -CenterAtNeck.X : BaseY(5) = CenterAtNeck.Y

            ' locate points on shoulder
            BaseX(6) = ShoulderAtNeck.X : BaseY(6) = ShoulderAtNeck.Y
            BaseX(7) = -ShoulderAtNeck.X : BaseY(7) = ShoulderAtNeck.Y
            BaseX(8) = MidNeck.X : BaseY(8) = MidNeck.Y
            BaseX(9) = -MidNeck.X : BaseY(9) = MidNeck.Y
            BaseX(10) = ShoulderAtArm.X : BaseY(10) = ShoulderAtArm.Y
            BaseX(11) = -ShoulderAtArm.X : BaseY(11) = ShoulderAtArm.Y

            ' locate points on armscye
            BaseX(12) = MidArmscye.X : BaseY(12) = MidArmscye.Y
            BaseX(13) = -MidArmscye.X : BaseY(13) = MidArmscye.Y
            BaseX(14) = MidLowerArmscye.X : BaseY(14) = MidLowerArmscye.Y
            BaseX(15) = -MidLowerArmscye.X : BaseY(15) = MidLowerArmscye.Y
            BaseX(16) = ArmAtSide.X : BaseY(16) = ArmAtSide.Y
            BaseX(17) = -ArmAtSide.X : BaseY(17) = ArmAtSide.Y

            '   locate points on sidewaist
            BaseX(18) = SideWaist.X : BaseY(18) = SideWaist.Y
            BaseX(19) = -SideWaist.X : BaseY(19) = SideWaist.Y

            '   locate points on hips
            BaseX(20) = FHip : BaseY(20) = -HipDepth
            BaseX(21) = -FHip : BaseY(21) = -HipDepth

            '   locate points at Outseam and Crotch
            BaseX(22) = Fhem / 2 : BaseY(22) = -Outseam
            BaseX(23) = -(Fhem / 2) : BaseY(23) = -Outseam
            BaseX(24) = Fhip4 / 4 : BaseY(24) = -Crotch + (Fhip4 / 4)
            BaseX(25) = -(Fhip4 / 4) : BaseY(25) = -Crotch + (Fhip4 / 4)
            BaseX(26) = -Fhip4 : BaseY(26) = -Crotch
            BaseX(27) = Fhip4 : BaseY(27) = -Crotch

            '   locate the inseam
            BaseX(28) = -Fhip4 + 0.75 : BaseY(28) = -Crotch - Fhip4
            BaseX(29) = -(-Fhip4 + 0.75) : BaseY(29) = -Crotch - Fhip4

            '   locate the inseam below the crotch
            BaseX(30) = -(Fhem / 2) : BaseY(30) = -Outseam
            BaseX(31) = (Fhem / 2) : BaseY(31) = -Outseam

            '   locate points on knee
            BaseX(32) = -(Fhem / 2) : BaseY(32) = KneeDepth
            BaseX(33) = Fhem / 2 : BaseY(33) = KneeDepth

            '   locate the bust point
            BaseX(34) = BustPt.X : BaseY(34) = BustPt.Y
            BaseX(35) = -BustPt.X : BaseY(35) = BustPt.Y

            '   locate points on waistline
            BaseX(36) = BustPt.X : BaseY(36) = -HipDepth
            BaseX(37) = -BustPt.X : BaseY(37) = -HipDepth

            '   locate points on waistline and waist dart
            BaseX(38) = WaistRight.X : BaseY(38) = WaistRight.Y
            BaseX(39) = -WaistRight.X : BaseY(39) = WaistRight.Y
            BaseX(40) = WaistDartCenter.X : BaseY(40) = WaistDartCenter.Y
            BaseX(41) = -WaistDartCenter.X : BaseY(41) = WaistDartCenter.Y
            BaseX(42) = WaistLeft.X : BaseY(42) = WaistLeft.Y
            BaseX(43) = -WaistLeft.X : BaseY(43) = WaistLeft.Y

            ' locate points on side dart
            BaseX(44) = SideTop.X : BaseY(44) = SideTop.Y
            BaseX(45) = -SideTop.X : BaseY(45) = SideTop.Y
            BaseX(46) = SideDartCenter.X : BaseY(46) = SideDartCenter.Y
            BaseX(47) = -SideDartCenter.X : BaseY(47) = SideDartCenter.Y
            BaseX(48) = SideBottom.X : BaseY(48) = SideBottom.Y
            BaseX(49) = -SideBottom.X : BaseY(49) = SideBottom.Y

            ' locate points on armscye dart
            BaseX(50) = ArmscyeTop.X : BaseY(50) = ArmscyeTop.Y
            BaseX(51) = -ArmscyeTop.X : BaseY(51) = ArmscyeTop.Y
            BaseX(52) = ArmscyeDartCenter.X : BaseY(52) = ArmscyeDartCenter.Y
            BaseX(53) = -ArmscyeDartCenter.X : BaseY(53) = ArmscyeDartCenter.Y
            BaseX(54) = ArmscyeBottom.X : BaseY(54) = ArmscyeBottom.Y
            BaseX(55) = -ArmscyeBottom.X : BaseY(55) = ArmscyeBottom.Y

            ' locate points on shoulder dart
            BaseX(56) = ShoulderRight.X : BaseY(56) = ShoulderRight.Y
            BaseX(57) = -ShoulderRight.X : BaseY(57) = ShoulderRight.Y
            BaseX(58) = ShoulderDartCenter.X : BaseY(58) = ShoulderDartCenter.Y
            BaseX(59) = -ShoulderDartCenter.X : BaseY(59) = ShoulderDartCenter.Y
            BaseX(60) = ShoulderLeft.X : BaseY(60) = ShoulderLeft.Y
            BaseX(61) = -ShoulderLeft.X : BaseY(61) = ShoulderLeft.Y

            ' locate neck dart points
            BaseX(64) = NeckRight.X : BaseY(64) = NeckRight.Y
            BaseX(65) = -NeckRight.X : BaseY(65) = NeckRight.Y
            BaseX(66) = NeckDartCenter.X : BaseY(66) = NeckDartCenter.Y
            BaseX(67) = -NeckDartCenter.X : BaseY(67) = NeckDartCenter.Y
            BaseX(68) = NeckLeft.X : BaseY(68) = NeckLeft.Y
            BaseX(69) = -NeckLeft.X : BaseY(69) = NeckLeft.Y

            ' locate points on center dart
            BaseX(70) = CenterTop.X : BaseY(70) = CenterTop.Y
            BaseX(71) = -CenterTop.X : BaseY(71) = CenterTop.Y
            BaseX(72) = CenterDartCenter.X : BaseY(72) = CenterDartCenter.Y
            BaseX(73) = -CenterDartCenter.X : BaseY(73) = CenterDartCenter.Y
            BaseX(74) = CenterBottom.X : BaseY(74) = CenterBottom.Y
            BaseX(75) = -CenterBottom.X : BaseY(75) = CenterBottom.Y

            ' locate points on princess seam at hem
            BaseX(76) = PrincessAtHem.X : BaseY(76) = PrincessAtHem.Y
            BaseX(77) = -PrincessAtHem.X : BaseY(77) = PrincessAtHem.Y

            ' Same offset rule as the other front subs.
            For i As Integer = 0 To 77
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next i


        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Front piece with waist darts only. No point is turned. The dart sits at the waist between
    ''' Cwd and WaistLeft, and slots 44 to 75 keep their zeroes from the ReDim.
    ''' </summary>
    Friend Sub CoverallWaistDarts()

        '*****************************************************************************************
        'Sub.......:  modCoverall / CoverallWaistDarts
        'Purpose...:  Coverall Waist Darts
        '*****************************************************************************************
        Try
            '   initialize size of arrays
            ReDim XCoor(78) : ReDim YCoor(78) : ReDim BaseX(78) : ReDim BaseY(78)

            '   obtain values from SQL database
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)

            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            '   determine type of coverall from SQL database
            Select Case udtGlobal.BodyType
                Case 0 ' coverall Women type
                    Call GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                            BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                            HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                            WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist,
                                            CrotchLength)
                Case 1 ' coverall Men type
                    Call GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                     BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                     HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                     WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist,
                                     CrotchLength)
                Case 2 ' coverall Children type
                    Call GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                               BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                               HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                               WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist,
                                               CrotchLength)

            End Select

            '   Get apex values that are independant of coverall type
            Call GetChest(ChestCir, UnderBust, FChest, BChest) ' Obtain chest
            Call GetWaist(WaistCir, FWaist, BWaist) ' Obtain waist
            Call GetHip(HipCir, FHip, 0) ' Obtain hip

            If SidePanelFlag = 1 Then ' this dart is in a sidepanel
                FChest = ChestCir / 8 '   divide circumference by 16 then multiply by 2
                FWaist = WaistCir / 8   '  to obtain half front chest - equivalent to saying front
                FHip = HipCir / 8       ' circumference divided by 4
            Else ' dart is in a center panel so we need the entire chest and waist around
                FChest = ChestCir / 4   ' to Place dart in middle of the
                FWaist = WaistCir / 4   ' front divided by 4
                FHip = HipCir / 4
            End If

            'determine the coverall flared width at waist without darts
            Cwd = CWDart(WaistCir)
            BodyWidth = ChestCir / 2 ' body width

            ' locate dart height above armscye
            Chest = FSW - 0.25

            '   locate bust point
            BustPt.X = BustApex / 2
            BustPt.Y = Ff - BustDepth

            ' locate desired width of dart
            FWDart = (BustPt.X - Cwd) * 2

            '********************************
            '    Locating the base points     *
            '*******************************

            ' locate shoulder point at the neck
            ShoulderAtNeck.X = FShrise
            ShoulderAtNeck.Y = Ff

            ' locate mid neck point at the neck
            MidNeck.X = FShrise + 0.6875
            MidNeck.Y = Cf + 0.8125

            ' locate shoulder point at the shoulder seam
            ShoulderAtArm.X = FSW
            ShoulderAtArm.Y = FShHt

            ' locate mid top armscye
            MidArmscye.X = Chest
            MidArmscye.Y = ((Cf - Depth) / 2) + Depth

            ' locate the top of the armscye
            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth


            ' locate mid lower armscye
            MidLowerArmscye.X = ArmAtSide.X - 0.25
            MidLowerArmscye.Y = ArmAtSide.Y

            ' locate the mid front
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0

            ' locate the waist point
            WaistRight.X = Cwd
            WaistRight.Y = 0

            ' locate the waist point
            WaistLeft.X = BustPt.X + (FWDart / 2)
            WaistLeft.Y = 0

            ' locate the side waist dart center
            LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam


            '   assign the values to fWorkpiece() variables
            Fhip4 = FHip / 4 ' hip value
            Grain = (FHip + Fhip4) / 2 ' grainline value
            Fhem = 0.75 * (HipCir + 1) / 4 ' hem value

            ' assign the values to BaseX() and BaseY() arrays
            ' locate fixed points
            BaseX(0) = 0 : BaseY(0) = 0
            BaseX(1) = 0 : BaseY(1) = -Outseam
            BaseX(2) = 0 : BaseY(2) = -Crotch
            BaseX(3) = 0 : BaseY(3) = 0
            ' Slots 4 and 5 hold the centre neck point at (0, Cf), as in the other front subs
            ' that have no centre dart.
            BaseX(4) = 0 : BaseY(4) = Cf
            BaseX(5) = 0 : BaseY(5) = Cf

            ' locate points on shoulder
            BaseX(6) = ShoulderAtNeck.X : BaseY(6) = ShoulderAtNeck.Y
            BaseX(7) = -ShoulderAtNeck.X : BaseY(7) = ShoulderAtNeck.Y
            BaseX(8) = MidNeck.X : BaseY(8) = MidNeck.Y
            BaseX(9) = -MidNeck.X : BaseY(9) = MidNeck.Y
            BaseX(10) = ShoulderAtArm.X : BaseY(10) = ShoulderAtArm.Y
            BaseX(11) = -ShoulderAtArm.X : BaseY(11) = ShoulderAtArm.Y

            ' locate points on armscye
            BaseX(12) = MidArmscye.X : BaseY(12) = MidArmscye.Y
            BaseX(13) = -MidArmscye.X : BaseY(13) = MidArmscye.Y
            BaseX(14) = MidLowerArmscye.X : BaseY(14) = MidLowerArmscye.Y
            BaseX(15) = -MidLowerArmscye.X : BaseY(15) = MidLowerArmscye.Y
            BaseX(16) = ArmAtSide.X : BaseY(16) = ArmAtSide.Y
            BaseX(17) = -ArmAtSide.X : BaseY(17) = ArmAtSide.Y

            '   locate points on sidewaist
            BaseX(18) = SideWaist.X : BaseY(18) = SideWaist.Y
            BaseX(19) = -SideWaist.X : BaseY(19) = SideWaist.Y

            '   locate points on hips
            BaseX(20) = FHip : BaseY(20) = -HipDepth
            BaseX(21) = -FHip : BaseY(21) = -HipDepth

            '   locate points at Outseam and Crotch
            BaseX(22) = Fhem / 2 : BaseY(22) = -Outseam
            BaseX(23) = -(Fhem / 2) : BaseY(23) = -Outseam

            ' In this sub, slots 24/25 repeat the crotch points of 26/27 at ±Fhip4 instead of the
            ' Fhip4/4 points used by the other front subs.
            BaseX(24) = -Fhip4 : BaseY(24) = -Crotch
            BaseX(25) = Fhip4 : BaseY(25) = -Crotch

            '   locate the inseam
            BaseX(26) = -Fhip4 : BaseY(26) = -Crotch
            BaseX(27) = Fhip4 : BaseY(27) = -Crotch

            '   locate the inseam
            BaseX(28) = -Fhip4 + 0.75 : BaseY(28) = -Crotch - Fhip4
            BaseX(29) = -(-Fhip4 + 0.75) : BaseY(29) = -Crotch - Fhip4

            '   locate the inseam below the crotch
            BaseX(30) = -(Fhem / 2) : BaseY(30) = -Outseam
            BaseX(31) = (Fhem / 2) : BaseY(31) = -Outseam

            '   locate points on knee
            BaseX(32) = -(Fhem / 2) : BaseY(32) = KneeDepth
            BaseX(33) = Fhem / 2 : BaseY(33) = KneeDepth

            '   locate the bust point
            BaseX(34) = BustPt.X : BaseY(34) = BustPt.Y
            BaseX(35) = -BustPt.X : BaseY(35) = BustPt.Y

            '   locate points on waistline
            BaseX(36) = BustPt.X : BaseY(36) = -HipDepth
            BaseX(37) = -BustPt.X : BaseY(37) = -HipDepth

            '   locate points on waistline and waist dart
            BaseX(38) = WaistRight.X : BaseY(38) = WaistRight.Y
            BaseX(39) = -WaistRight.X : BaseY(39) = WaistRight.Y
            BaseX(40) = WaistDartCenter.X : BaseY(40) = WaistDartCenter.Y
            BaseX(41) = -WaistDartCenter.X : BaseY(41) = WaistDartCenter.Y
            BaseX(42) = WaistLeft.X : BaseY(42) = WaistLeft.Y
            BaseX(43) = -WaistLeft.X : BaseY(43) = WaistLeft.Y

            ' locate points on princess seam at hem
            BaseX(76) = PrincessAtHem.X : BaseY(76) = PrincessAtHem.Y
            BaseX(77) = -PrincessAtHem.X : BaseY(77) = PrincessAtHem.Y

            ' Side, armscye, shoulder, neck and centre dart slots were never written here, so
            ' their offsets equal the client coordinates.
            For i As Integer = 0 To 77
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next i


        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Front piece with a side waist dart. The side dart is placed on the seam, but nothing above
    ''' it is turned. Slots 50 to 75 stay zero.
    ''' </summary>
    Friend Sub CoverallSideWaistDarts()

        '*****************************************************************************************
        'Sub.......:  modCoverall / CoverallSideWaistDarts
        'Purpose...:  Coverall Side Waist Darts
        '*****************************************************************************************
        Try
            '   initialize size of arrays
            ReDim XCoor(78) : ReDim YCoor(78) : ReDim BaseX(78) : ReDim BaseY(78)

            '   obtain values from SQL database
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)

            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            '   determine type of coverall from SQL database
            Select Case udtGlobal.BodyType
                Case 0 ' coverall Women type
                    Call GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                            BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                            HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                            WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist,
                                            CrotchLength)
                Case 1 ' coverall Men type
                    Call GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                     BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                     HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                     WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist,
                                     CrotchLength)
                Case 2 ' coverall Children type
                    Call GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                               BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                               HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                               WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist,
                                               CrotchLength)

            End Select

            '   Get apex values that are independant of coverall type
            Call GetChest(ChestCir, UnderBust, FChest, BChest) ' Obtain chest
            Call GetWaist(WaistCir, FWaist, BWaist) ' Obtain waist
            Call GetHip(HipCir, FHip, BHip) ' Obtain hip

            If SidePanelFlag = 1 Then ' this dart is in a sidepanel
                FChest = ChestCir / 8 '   divide circumference by 16 then multiply by 2
                FWaist = WaistCir / 8   '  to obtain half front chest - equivalent to saying front
                FHip = HipCir / 8       ' circumference divided by 4
            Else ' dart is in a center panel so we need the entire chest and waist around
                FChest = ChestCir / 4   ' to Place dart in middle of the
                FWaist = WaistCir / 4   ' front divided by 4
                FHip = HipCir / 4
            End If

            'determine the coverall flared width at waist without darts
            Cwd = CWDart(WaistCir)
            BodyWidth = ChestCir / 2 ' body width

            ' locate dart height above armscye
            Chest = FSW - 0.25

            '   locate bust point
            BustPt.X = BustApex / 2
            BustPt.Y = Ff - BustDepth

            ' locate desired width of dart
            FWDart = (BustPt.X - Cwd) * 2

            '********************************
            '    Locating the base points     *
            '*******************************

            ' locate shoulder point at the neck
            ShoulderAtNeck.X = FShrise
            ShoulderAtNeck.Y = Ff

            ' locate mid neck point at the neck
            MidNeck.X = FShrise + 0.6875
            MidNeck.Y = Cf + 0.8125

            ' locate shoulder point at the shoulder seam
            ShoulderAtArm.X = FSW
            ShoulderAtArm.Y = FShHt

            ' locate mid top armscye
            MidArmscye.X = Chest
            MidArmscye.Y = ((Cf - Depth) / 2) + Depth

            ' locate the top of the armscye
            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth

            ' locate mid lower armscye
            MidLowerArmscye.X = ArmAtSide.X
            MidLowerArmscye.Y = ArmAtSide.Y

            ' locate the mid front
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0

            ' locate the waist point
            WaistLeft.X = BustPt.X + (FWDart / 2)
            WaistLeft.Y = 0

            WaistRight.X = BustPt.X - (FWDart / 2)
            WaistRight.Y = 0

            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

            ' locate the side waist dart center
            LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            '  Locate the section of the sideseam that will be used to form the side dart
            ' locate side top and side bottom
            dpP0.X = BustPt.X + 1
            dpP0.Y = BustPt.Y

            ' locate side top
            FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop) ' determine intersect
            LegLength = LINELENGTH(SideTop, BustPt) ' length of belly line
            LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom) ' locate the bottom

            dpP0.X = -FChest
            dpP0.Y = Depth

            LegLength = LINELENGTH(ArmAtSide, BustPt) ' length of belly line
            LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)

            ' locate the bottom
            FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)  ' determine intersect at top
            LegLength = LINELENGTH(BustPt, SideTop)
            ' SideBottom is pulled along its line from BustPt to the same distance as the
            ' intersected SideTop, so both dart legs are equal. Unlike the other subs, it is not
            ' intersected with the closed seam.
            Locate(BustPt, SideBottom, LegLength, SideBottom)

            ' get side dart center
            LocateMid(SideTop, SideBottom, SideDartCenter)

            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam


            '   assign the values to fWorkpiece() variables
            Fhip4 = FHip / 4 ' hip value
            Grain = (FHip + Fhip4) / 2 ' grainline value
            Fhem = 0.75 * (HipCir + 1) / 4 ' hem value

            ' assign the values to BaseX() and BaseY() arrays
            ' locate fixed points
            BaseX(0) = 0 : BaseY(0) = 0
            BaseX(1) = 0 : BaseY(1) = -Outseam
            BaseX(2) = 0 : BaseY(2) = -Crotch
            BaseX(3) = 0 : BaseY(3) = 0
            BaseX(4) = 0 : BaseY(4) = Cf
            BaseX(5) = 0 : BaseY(5) = Cf

            ' locate points on shoulder
            BaseX(6) = ShoulderAtNeck.X : BaseY(6) = ShoulderAtNeck.Y
            BaseX(7) = -ShoulderAtNeck.X : BaseY(7) = ShoulderAtNeck.Y
            BaseX(8) = MidNeck.X : BaseY(8) = MidNeck.Y
            BaseX(9) = -MidNeck.X : BaseY(9) = MidNeck.Y
            BaseX(10) = ShoulderAtArm.X : BaseY(10) = ShoulderAtArm.Y
            BaseX(11) = -ShoulderAtArm.X : BaseY(11) = ShoulderAtArm.Y

            ' locate points on armscye
            BaseX(12) = MidArmscye.X : BaseY(12) = MidArmscye.Y
            BaseX(13) = -MidArmscye.X : BaseY(13) = MidArmscye.Y
            BaseX(14) = MidLowerArmscye.X : BaseY(14) = MidLowerArmscye.Y
            BaseX(15) = -MidLowerArmscye.X : BaseY(15) = MidLowerArmscye.Y
            BaseX(16) = ArmAtSide.X : BaseY(16) = ArmAtSide.Y
            BaseX(17) = -ArmAtSide.X : BaseY(17) = ArmAtSide.Y

            '   locate points on sidewaist
            BaseX(18) = SideWaist.X : BaseY(18) = SideWaist.Y
            BaseX(19) = -SideWaist.X : BaseY(19) = SideWaist.Y

            '   locate points on hips
            BaseX(20) = FHip : BaseY(20) = -HipDepth
            BaseX(21) = -FHip : BaseY(21) = -HipDepth

            '   locate points at Outseam and Crotch
            BaseX(22) = Fhem / 2 : BaseY(22) = -Outseam
            BaseX(23) = -(Fhem / 2) : BaseY(23) = -Outseam
            BaseX(24) = Fhip4 / 4 : BaseY(24) = -Crotch + (Fhip4 / 4)
            BaseX(25) = -(Fhip4 / 4) : BaseY(25) = -Crotch + (Fhip4 / 4)
            BaseX(26) = -Fhip4 : BaseY(26) = -Crotch
            BaseX(27) = Fhip4 : BaseY(27) = -Crotch

            '   locate the inseam
            BaseX(28) = -Fhip4 + 0.75 : BaseY(28) = -Crotch - Fhip4
            BaseX(29) = -(-Fhip4 + 0.75) : BaseY(29) = -Crotch - Fhip4

            '   locate the inseam below the crotch
            BaseX(30) = -(Fhem / 2) : BaseY(30) = -Outseam
            BaseX(31) = (Fhem / 2) : BaseY(31) = -Outseam

            '   locate points on knee
            BaseX(32) = -(Fhem / 2) : BaseY(32) = KneeDepth
            BaseX(33) = Fhem / 2 : BaseY(33) = KneeDepth

            '   locate the bust point
            BaseX(34) = BustPt.X : BaseY(34) = BustPt.Y
            BaseX(35) = -BustPt.X : BaseY(35) = BustPt.Y

            '   locate points on waistline
            BaseX(36) = BustPt.X : BaseY(36) = -HipDepth
            BaseX(37) = -BustPt.X : BaseY(37) = -HipDepth

            '   locate points on waistline and waist dart
            BaseX(38) = WaistRight.X : BaseY(38) = WaistRight.Y
            BaseX(39) = -WaistRight.X : BaseY(39) = WaistRight.Y
            BaseX(40) = WaistDartCenter.X : BaseY(40) = WaistDartCenter.Y
            BaseX(41) = -WaistDartCenter.X : BaseY(41) = WaistDartCenter.Y
            BaseX(42) = WaistLeft.X : BaseY(42) = WaistLeft.Y
            BaseX(43) = -WaistLeft.X : BaseY(43) = WaistLeft.Y

            ' locate points on side dart
            BaseX(44) = SideTop.X : BaseY(44) = SideTop.Y
            BaseX(45) = -SideTop.X : BaseY(45) = SideTop.Y
            BaseX(46) = SideDartCenter.X : BaseY(46) = SideDartCenter.Y
            BaseX(47) = -SideDartCenter.X : BaseY(47) = SideDartCenter.Y
            BaseX(48) = SideBottom.X : BaseY(48) = SideBottom.Y
            BaseX(49) = -SideBottom.X : BaseY(49) = SideBottom.Y

            ' locate points on princess seam at hem
            BaseX(76) = PrincessAtHem.X : BaseY(76) = PrincessAtHem.Y
            BaseX(77) = -PrincessAtHem.X : BaseY(77) = PrincessAtHem.Y

            For i As Integer = 0 To 77
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next i


        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Front piece with an armhole dart. Only the second armscye leg, the lower armhole and the
    ''' side seam points are turned. ShoulderAtArm, the neck and MidArmscye stay where they were
    ''' placed, so slots 12/13 and 50/51 hold the same point. Slots 56 to 75 stay zero.
    ''' </summary>
    Friend Sub CoverallArmscyeDarts()

        '*****************************************************************************************
        'Sub.......:  modCoverall / CoverallArmscyeDarts
        'Purpose...:  Coverall Armscye Darts
        '*****************************************************************************************
        Try
            '   initialize size of arrays
            ReDim XCoor(78) : ReDim YCoor(78) : ReDim BaseX(78) : ReDim BaseY(78)

            '   obtain values from SQL database
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)

            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            '   determine type of coverall from SQL database
            Select Case udtGlobal.BodyType
                Case 0 ' coverall Women type
                    Call GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                            BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                            HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                            WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist,
                                            CrotchLength)
                Case 1 ' coverall Men type
                    Call GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                     BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                     HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                     WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist,
                                     CrotchLength)
                Case 2 ' coverall Children type
                    Call GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                               BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                               HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                               WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist,
                                               CrotchLength)

            End Select

            '   Get apex values that are independant of coverall type
            Call GetChest(ChestCir, UnderBust, FChest, BChest) ' Obtain chest
            Call GetWaist(WaistCir, FWaist, BWaist) ' Obtain waist
            Call GetHip(HipCir, FHip, 0) ' Obtain hip

            If SidePanelFlag = 1 Then ' this dart is in a sidepanel
                FChest = ChestCir / 8   '   divide circumference by 16 then multiply by 2
                FWaist = WaistCir / 8   '  to obtain half front chest - equivalent to saying front
                FHip = HipCir / 8       ' circumference divided by 4
            Else ' dart is in a center panel so we need the entire chest and waist around
                FChest = ChestCir / 4   ' to Place dart in middle of the
                FWaist = WaistCir / 4   ' front divided by 4
                FHip = HipCir / 4
            End If

            'determine the coverall flared width at waist without darts
            Cwd = CWDart(WaistCir)
            BodyWidth = ChestCir / 2 ' body width

            ' locate dart height above armscye
            Chest = FSW - 0.25

            '   locate bust point
            BustPt.X = BustApex / 2
            BustPt.Y = Ff - BustDepth

            ' locate desired width of dart
            FWDart = (BustPt.X - Cwd) * 2

            '********************************
            '    Locating the base points     *
            '*******************************

            ' locate shoulder point at the neck
            ShoulderAtNeck.X = FShrise
            ShoulderAtNeck.Y = Ff

            ' locate mid neck point at the neck
            MidNeck.X = FShrise + 0.6875
            MidNeck.Y = Cf + 0.8125

            ' locate shoulder point at the shoulder seam
            ShoulderAtArm.X = FSW
            ShoulderAtArm.Y = FShHt

            ' locate the top of the armscye
            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth

            ' locate mid top armscye
            MidArmscye.X = Chest
            MidArmscye.Y = ((Cf - Depth) / 2) + Depth

            ' locate mid lower armscye
            MidLowerArmscye.X = ArmAtSide.X
            MidLowerArmscye.Y = ArmAtSide.Y

            ' locate the mid front
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0

            ' locate the waist point
            WaistLeft.X = BustPt.X + (FWDart / 2)
            WaistLeft.Y = 0

            ' locate waist point
            WaistRight.X = BustPt.X - (FWDart / 2)
            WaistRight.Y = 0

            ' determine waist dart angle
            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

            ' locate the side waist dart center
            LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            '  Locate the section of the sideseam that will be used to form the side dart
            ' locate side top and side bottom
            dpP0.X = BustPt.X + 1
            dpP0.Y = BustPt.Y

            ' locate side top
            FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop) ' determine intersect
            LegLength = LINELENGTH(SideTop, BustPt) ' length of belly line
            LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom) ' locate the bottom

            dpP0.X = -FChest
            dpP0.Y = Depth

            LegLength = LINELENGTH(ArmAtSide, BustPt) ' length of belly line
            LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)
            ' locate the bottom
            FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)  ' determine intersect at top
            FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)
            '   determine intersect at bottom

            dSideDartAngle = CalcAngle(BustPt, SideTop, SideBottom)

            dWaistDartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
            ' ArmscyeTop is fixed to the unturned mid armhole point before ArmscyeBottom is turned
            ' away from it.
            ArmscyeTop.X = MidArmscye.X
            ArmscyeTop.Y = MidArmscye.Y
            ' This is the same rule for folding the waist dart angle into the moved dart as in the
            ' other front subs.
            If iNumAboveWaistDarts = 0 Then
                dNewDartAngle = dSideDartAngle + dWaistDartAngle
            Else
                dNewDartAngle = dSideDartAngle
            End If

            ' adjust armscye dart
            ' rotate mid armscye
            ArmscyeBottom.X = MidArmscye.X
            ArmscyeBottom.Y = MidArmscye.Y
            LegLength = LINELENGTH(ArmscyeBottom, BustPt)
            LinePt(BustPt, ArmscyeBottom, LegLength, dNewDartAngle, ArmscyeBottom)

            ' rotate lower sidebottom 
            LegLength = LINELENGTH(SideBottom, BustPt)
            ' As in the other subs, SideBottom gets only the waist angle while SideTop gets the
            ' combined one.
            LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)

            ' rotate sidetop 
            LegLength = LINELENGTH(SideTop, BustPt)
            LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)

            ' rotate armscye at side 
            LegLength = LINELENGTH(ArmAtSide, BustPt)
            LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)

            ' rotate mid lower armscye
            LegLength = LINELENGTH(MidLowerArmscye, BustPt)
            LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)

            ' get side dart center
            LocateMid(SideTop, SideBottom, SideDartCenter)

            ' get armscye dart center
            LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)

            '   locate princess seam at hem
            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam

            '   assign the values to fWorkpiece() variables
            Fhip4 = FHip / 4 ' hip value
            Grain = (FHip + Fhip4) / 2 ' grainline value
            Fhem = 0.75 * (HipCir + 1) / 4 ' hem value

            ' assign the values to BaseX() and BaseY() arrays
            ' locate fixed points
            BaseX(0) = 0 : BaseY(0) = 0
            BaseX(1) = 0 : BaseY(1) = -Outseam
            BaseX(2) = 0 : BaseY(2) = -Crotch
            BaseX(3) = 0 : BaseY(3) = 0
            BaseX(4) = 0 : BaseY(4) = Cf
            BaseX(5) = 0 : BaseY(5) = Cf

            ' locate points on shoulder
            BaseX(6) = ShoulderAtNeck.X : BaseY(6) = ShoulderAtNeck.Y
            BaseX(7) = -ShoulderAtNeck.X : BaseY(7) = ShoulderAtNeck.Y
            BaseX(8) = MidNeck.X : BaseY(8) = MidNeck.Y
            BaseX(9) = -MidNeck.X : BaseY(9) = MidNeck.Y
            BaseX(10) = ShoulderAtArm.X : BaseY(10) = ShoulderAtArm.Y
            BaseX(11) = -ShoulderAtArm.X : BaseY(11) = ShoulderAtArm.Y

            ' locate points on armscye
            BaseX(12) = MidArmscye.X : BaseY(12) = MidArmscye.Y
            BaseX(13) = -MidArmscye.X : BaseY(13) = MidArmscye.Y
            BaseX(14) = MidLowerArmscye.X : BaseY(14) = MidLowerArmscye.Y
            BaseX(15) = -MidLowerArmscye.X : BaseY(15) = MidLowerArmscye.Y
            BaseX(16) = ArmAtSide.X : BaseY(16) = ArmAtSide.Y
            BaseX(17) = -ArmAtSide.X : BaseY(17) = ArmAtSide.Y

            '   locate points on sidewaist
            BaseX(18) = SideWaist.X : BaseY(18) = SideWaist.Y
            BaseX(19) = -SideWaist.X : BaseY(19) = SideWaist.Y

            '   locate points on hips
            BaseX(20) = FHip : BaseY(20) = -HipDepth
            BaseX(21) = -FHip : BaseY(21) = -HipDepth

            '   locate points at Outseam and Crotch
            BaseX(22) = Fhem / 2 : BaseY(22) = -Outseam
            BaseX(23) = -(Fhem / 2) : BaseY(23) = -Outseam
            BaseX(24) = Fhip4 / 4 : BaseY(24) = -Crotch + (Fhip4 / 4)
            BaseX(25) = -(Fhip4 / 4) : BaseY(25) = -Crotch + (Fhip4 / 4)
            BaseX(26) = -Fhip4 : BaseY(26) = -Crotch
            BaseX(27) = Fhip4 : BaseY(27) = -Crotch

            '   locate the inseam
            BaseX(28) = -Fhip4 + 0.75 : BaseY(28) = -Crotch - Fhip4
            BaseX(29) = -(-Fhip4 + 0.75) : BaseY(29) = -Crotch - Fhip4

            '   locate the inseam below the crotch
            BaseX(30) = -(Fhem / 2) : BaseY(30) = -Outseam
            BaseX(31) = (Fhem / 2) : BaseY(31) = -Outseam

            '   locate points on knee
            BaseX(32) = -(Fhem / 2) : BaseY(32) = KneeDepth
            BaseX(33) = Fhem / 2 : BaseY(33) = KneeDepth

            '   locate the bust point
            BaseX(34) = BustPt.X : BaseY(34) = BustPt.Y
            BaseX(35) = -BustPt.X : BaseY(35) = BustPt.Y

            '   locate points on waistline
            BaseX(36) = BustPt.X : BaseY(36) = -HipDepth
            BaseX(37) = -BustPt.X : BaseY(37) = -HipDepth

            '   locate points on waistline and waist dart
            BaseX(38) = WaistRight.X : BaseY(38) = WaistRight.Y
            BaseX(39) = -WaistRight.X : BaseY(39) = WaistRight.Y
            BaseX(40) = WaistDartCenter.X : BaseY(40) = WaistDartCenter.Y
            BaseX(41) = -WaistDartCenter.X : BaseY(41) = WaistDartCenter.Y
            BaseX(42) = WaistLeft.X : BaseY(42) = WaistLeft.Y
            BaseX(43) = -WaistLeft.X : BaseY(43) = WaistLeft.Y

            ' locate points on side dart
            BaseX(44) = SideTop.X : BaseY(44) = SideTop.Y
            BaseX(45) = -SideTop.X : BaseY(45) = SideTop.Y
            BaseX(46) = SideDartCenter.X : BaseY(46) = SideDartCenter.Y
            BaseX(47) = -SideDartCenter.X : BaseY(47) = SideDartCenter.Y
            BaseX(48) = SideBottom.X : BaseY(48) = SideBottom.Y
            BaseX(49) = -SideBottom.X : BaseY(49) = SideBottom.Y

            ' locate points on armscye dart
            BaseX(50) = ArmscyeTop.X : BaseY(50) = ArmscyeTop.Y
            BaseX(51) = -ArmscyeTop.X : BaseY(51) = ArmscyeTop.Y
            BaseX(52) = ArmscyeDartCenter.X : BaseY(52) = ArmscyeDartCenter.Y
            BaseX(53) = -ArmscyeDartCenter.X : BaseY(53) = ArmscyeDartCenter.Y
            BaseX(54) = ArmscyeBottom.X : BaseY(54) = ArmscyeBottom.Y
            BaseX(55) = -ArmscyeBottom.X : BaseY(55) = ArmscyeBottom.Y

            ' locate points on princess seam at hem
            BaseX(76) = PrincessAtHem.X : BaseY(76) = PrincessAtHem.Y
            BaseX(77) = -PrincessAtHem.X : BaseY(77) = PrincessAtHem.Y
            ' Same offset rule as the other front subs.
            For i As Integer = 0 To 77
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next i
        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back piece. It uses back widths, a shoulder dart sized by how much the drafted back shoulder
    ''' exceeds ShLth, and a waist dart between Cwd and Cwd + BWaistDart. Mirror order is reversed
    ''' from the fronts: in most pairs the even slot holds -X, except crotch slots 24 to 31.
    ''' </summary>
    Friend Sub CoverallBack()
        '*****************************************************************************************
        'Sub.......:  modCoverall / CoverallBack
        'Purpose...:  Coverall back
        '*****************************************************************************************
        Try
            '   initialize size of arrays
            ReDim XCoor(78) : ReDim YCoor(78) : ReDim BaseX(78) : ReDim BaseY(78)

            '   obtain values from SQL database
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)

            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            '   determine type of coverall from SQL database
            Select Case udtGlobal.BodyType
                Case 0 ' coverall Women type
                    Call GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                            BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                            HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                            WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist,
                                            CrotchLength)
                Case 1 ' coverall Men type
                    Call GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                     BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                     HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                     WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist,
                                     CrotchLength)
                Case 2 ' coverall Children type
                    Call GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth,
                                               BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                               HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                               WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist,
                                               CrotchLength)

            End Select

            '   Get apex values that are independant of coverall type
            Call GetChest(ChestCir, UnderBust, 0, BChest) ' Obtain chest
            ' A literal 0 is passed for the front outputs, so no front chest, waist or hip values
            ' come back. The SidePanelFlag block then replaces BChest, BWaist and BHip as well.
            Call GetWaist(WaistCir, 0, BWaist) ' Obtain waist
            Call GetHip(HipCir, 0, BHip) ' Obtain hip
            ' This is the same split as the fronts. For example, ChestCir 36 gives BChest 4.5 in a
            ' side panel and 9 otherwise.
            If SidePanelFlag = 1 Then ' this dart is in a sidepanel
                BChest = ChestCir / 8   '   divide circumference by 16 then multiply by 2
                BWaist = WaistCir / 8   '  to obtain back chest - equivalent to saying front
                BHip = HipCir / 8       ' circumference divided by 4
            Else ' dart is in a center panel so we need the entire chest and waist around
                BChest = ChestCir / 4   ' to Place dart in middle of the
                BWaist = WaistCir / 4   ' front divided by 4
                BHip = HipCir / 4
            End If


            'determine the coverall flared width at waist without darts
            Cwd = CWDart(WaistCir)
            Bhip4 = BHip / 4 ' hip value
            ' Bhem uses HipCir - 1 where the fronts use HipCir + 1. For example, HipCir 41 gives
            ' 0.75 * 40 / 4 = 7.5.
            Bhem = 0.75 * (((HipCir - 1) / 4)) ' hem value
            ' For example, BHip 10 gives a crotch extension of 4.25.
            BCrotchExt = (BHip * 0.5) - 0.75 ' amt that crotch extends
            BSw = BackShwd / 2
            ' Blade sits 0.5 inside half the back shoulder width. For example, BackShwd 15 gives
            ' BSw 7.5 and Blade 7.
            Blade = BSw - 0.5
            ' For example, NeckCir 14 gives ((7 - 1) / 2) - 0.25 = 2.75.
            Neck = (((NeckCir / 2) - 1) / 2) - 0.25 ' distance from cl to mid neck point excluding cb point
            ' The blade level sits 3.5 below the back shoulder height.
            Bladelvl = BShHt - 3.5

            ' This is half the room between the hip (less 0.75) and the back waist. For example,
            ' BHip 10 and BWaist 7 give 1.125. If BWaist is larger than BHip - 0.75 the value is
            ' negative, and WaistRight lies inside WaistLeft.
            BWaistDart = (BHip - 0.75 - BWaist) / 2

            ' set up last points
            SideWaist.X = BHip - 0.75
            SideWaist.Y = 0

            ' locate the waist point
            WaistRight.X = Cwd + BWaistDart
            WaistRight.Y = 0

            ' locate the waist point
            WaistLeft.X = Cwd
            WaistLeft.Y = 0

            ' locate the side waist dart center
            WaistDartCenter.X = Cwd + (BWaistDart / 2)

            ShldNeck.X = Neck
            ShldNeck.Y = Cb
            ShldArm.X = BSw
            ShldArm.Y = BShHt
            ' The excess of the drafted back shoulder over ShLth becomes the dart take-up, split
            ' half on each side of the shoulder midpoint. For example, 5.5 against 5 gives 0.25
            ' either side.
            Bshlth = LINELENGTH(ShldNeck, ShldArm)
            BShldDiff = Bshlth - ShLth
            LocateMid(ShldNeck, ShldArm, MidShlth)
            dpP0.X = 0
            dpP0.Y = CbWaist
            ' The dart point lies 3 from the shoulder midpoint, toward the centre-back point at
            ' CbWaist height.
            Locate(MidShlth, dpP0, 3, BShoulderDtPt)

            Locate(MidShlth, ShldNeck, BShldDiff / 2, LeftDt) ' locate start of dart at shoulder

            LegLength = LINELENGTH(LeftDt, BShoulderDtPt)
            Locate(MidShlth, ShldArm, BShldDiff / 2, RightDt)
            ' RightDt is first set off from the midpoint, then placed again from the dart point at
            ' LeftDt's leg length, so both dart legs come out equal.
            Locate(BShoulderDtPt, RightDt, LegLength, RightDt) ' locate second point of dart at shoulder
            LocateMid(RightDt, LeftDt, ShoulderDartCenter)

            '  Locate the armscye endpoint that determines the sideseam length
            ' locate side top and side bottom
            dpP0.X = BChest
            dpP0.Y = Depth
            dpP1.X = BWaist + BWaistDart
            ' The waist end of this measuring line sits 0.375 below the waist line.
            dpP1.Y = -0.375
            SideLength = LINELENGTH(dpP0, dpP1)
            ' This reads the same count as iNumBelowDarts. With no below-waist dart, the side
            ' point sits at Depth. Otherwise it is placed SideLength from the lower side
            ' point toward (BChest, SideLength), keeping the side seam as long as the line
            ' measured just above.
            If udtPatterns.BelowWaistDart(giPieceCounter) = 0 Then
                ArmAtSide.X = BChest
                ArmAtSide.Y = Depth
            Else
                PtA.X = BWaist + BWaistDart
                PtA.Y = -0.375
                PtB.X = BChest
                PtB.Y = SideLength
                Locate(PtA, PtB, SideLength, ArmAtSide)
            End If

            ' locate princess seam at hem
            PrincessAtHem.X = WaistLeft.X
            ' The back princess line drops from WaistLeft, which is Cwd, because the back has no
            ' bust point.
            PrincessAtHem.Y = -Outseam

            '   assign the values to fWorkpiece() variables

            BaseX(0) = 0 : BaseY(0) = 0
            BaseX(1) = 0 : BaseY(1) = -Outseam
            BaseX(2) = 0 : BaseY(2) = -Crotch
            BaseX(3) = 0 : BaseY(3) = 0
            BaseX(4) = 0 : BaseY(4) = Cb
            BaseX(5) = 0 : BaseY(5) = Cb
            ' Slots 6 to 9 all hold the shoulder-neck point, 12 to 15 the blade point, and 24 to
            ' 29 the crotch extension. The back uses one position where the front has two.
            BaseX(6) = -ShldNeck.X : BaseY(6) = ShldNeck.Y
            BaseX(7) = ShldNeck.X : BaseY(7) = ShldNeck.Y
            BaseX(8) = -ShldNeck.X : BaseY(8) = ShldNeck.Y
            BaseX(9) = ShldNeck.X : BaseY(9) = ShldNeck.Y
            BaseX(10) = -BSw : BaseY(10) = BShHt
            BaseX(11) = BSw : BaseY(11) = BShHt
            BaseX(12) = -Blade : BaseY(12) = Bladelvl
            BaseX(13) = Blade : BaseY(13) = Bladelvl
            BaseX(14) = -Blade : BaseY(14) = Bladelvl
            BaseX(15) = Blade : BaseY(15) = Bladelvl
            BaseX(16) = -ArmAtSide.X : BaseY(16) = ArmAtSide.Y
            BaseX(17) = ArmAtSide.X : BaseY(17) = ArmAtSide.Y
            BaseX(18) = -SideWaist.X : BaseY(18) = SideWaist.Y
            BaseX(19) = SideWaist.X : BaseY(19) = SideWaist.Y
            BaseX(20) = -BHip : BaseY(20) = -HipDepth
            BaseX(21) = BHip : BaseY(21) = -HipDepth
            BaseX(22) = -(Bhem / 2) : BaseY(22) = -Outseam
            BaseX(23) = (Bhem / 2) : BaseY(23) = -Outseam
            BaseX(24) = BCrotchExt : BaseY(24) = -Crotch
            BaseX(25) = -BCrotchExt : BaseY(25) = -Crotch
            BaseX(26) = BCrotchExt : BaseY(26) = -Crotch
            BaseX(27) = -BCrotchExt : BaseY(27) = -Crotch
            BaseX(28) = BCrotchExt : BaseY(28) = -Crotch
            BaseX(29) = -BCrotchExt : BaseY(29) = -Crotch
            BaseX(30) = (Bhem / 2) : BaseY(30) = -Outseam
            BaseX(31) = -(Bhem / 2) : BaseY(31) = -Outseam
            ' The knee points use the back hem width computed above.
            BaseX(32) = -(Bhem / 2) : BaseY(32) = KneeDepth
            BaseX(33) = Bhem / 2 : BaseY(33) = KneeDepth
            ' Slots 34/35 sit 1 below ArmAtSide at the waist dart centre's X, in the slots where
            ' the fronts hold the bust point.
            BaseX(34) = -WaistDartCenter.X : BaseY(34) = ArmAtSide.Y - 1
            BaseX(35) = WaistDartCenter.X : BaseY(35) = ArmAtSide.Y - 1
            BaseX(36) = -WaistDartCenter.X : BaseY(36) = -HipDepth
            BaseX(37) = WaistDartCenter.X : BaseY(37) = -HipDepth
            BaseX(38) = -WaistRight.X : BaseY(38) = WaistRight.Y
            BaseX(39) = WaistRight.X : BaseY(39) = WaistRight.Y
            ' WaistDartCenter.Y is not set in this sub. Slots 40 and 41 take the Y left by the
            ' last front sub that located the waist dart centre.
            BaseX(40) = -WaistDartCenter.X : BaseY(40) = WaistDartCenter.Y
            BaseX(41) = WaistDartCenter.X : BaseY(41) = WaistDartCenter.Y
            BaseX(42) = -WaistLeft.X : BaseY(42) = WaistLeft.Y
            BaseX(43) = WaistLeft.X : BaseY(43) = WaistLeft.Y
            BaseX(56) = -RightDt.X : BaseY(56) = RightDt.Y
            BaseX(57) = RightDt.X : BaseY(57) = RightDt.Y
            BaseX(58) = -ShoulderDartCenter.X : BaseY(58) = ShoulderDartCenter.Y
            BaseX(59) = ShoulderDartCenter.X : BaseY(59) = ShoulderDartCenter.Y
            BaseX(60) = -LeftDt.X : BaseY(60) = LeftDt.Y
            BaseX(61) = LeftDt.X : BaseY(61) = LeftDt.Y
            ' Slots 62/63 are assigned only by the back, for the shoulder dart point. The front
            ' subs leave them zero.
            BaseX(62) = -BShoulderDtPt.X : BaseY(62) = BShoulderDtPt.Y
            BaseX(63) = BShoulderDtPt.X : BaseY(63) = BShoulderDtPt.Y
            BaseX(76) = -PrincessAtHem.X : BaseY(76) = PrincessAtHem.Y
            BaseX(77) = PrincessAtHem.X : BaseY(77) = PrincessAtHem.Y

            ' Same offset rule as the fronts. Slots 44 to 55 and 64 to 75 stay zero here, so their
            ' offsets equal the client coordinates.
            For i As Integer = 0 To 77
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next i
        Catch ex As Exception
            ' As in the front subs, the failure is reported under this sub's name and is not
            ' rethrown here.
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub ' CoverallBack

End Module
