''' <summary>
''' Builds the base (cloth) coordinates for bodice pattern pieces and turns them into offsets from
''' the client coordinates. There is one routine for each parent dart area, plus the back bodice and
''' a shoulder strap. Each routine resizes the shared XCoor, YCoor, BaseX and BaseY arrays and loads
''' body measurements according to udtGlobal.BodyType. It then lays out points on a grid where X is
''' 0 at the centre line and Y is 0 at the waist. The shoulder, neck, center and armscye routines
''' also move the points on the arm side of the dart by an angle taken from the side and waist darts
''' at the bust point. Points go into numbered slots, mostly an even slot plus an odd slot holding
''' the mirrored X, and a final loop stores ClientX/ClientY minus BaseX/BaseY for each slot. All
''' measurements and points are module fields shared by every routine, and the dart routines read
''' udtPatterns at giPieceCounter, so the caller must set that counter first.
''' </summary>
Module modBodiceStyles

    ''' <summary>
    ''' Every field here is shared by all routines in the module and keeps its value between calls.
    ''' Each routine reassigns the values it reads, and any value it does not reassign still holds
    ''' what an earlier routine left.
    ''' </summary>
    Private ShWrist As Double = 0
    Private BicepCir As Double = 0
    Private WristCir As Double = 0
    Private BShHt As Double = 0
    Private CrotchLength As Double = 0
    ''' <summary>
    ''' Front neck and shoulder points; in the neck and center routines ShoulderAtNeck and MidNeck
    ''' are overwritten with their moved positions, so later reads within that call see the moved
    ''' point.
    ''' </summary>
    Private ShoulderAtNeck As Point2d = Nothing
    Private MidNeck As Point2d = Nothing
    Private ShoulderAtArm As Point2d = Nothing
    Private CenterAtNeck As Point2d = Nothing
    ''' <summary>
    ''' Dart counts for the piece at giPieceCounter, copied from udtPatterns at the start of each
    ''' dart routine. Of the three, only iNumAboveWaistDarts feeds the geometry in this module,
    ''' through the choice of dNewDartAngle.
    ''' </summary>
    Private iNumDarts As Integer = 0
    Private iNumBelowDarts As Integer = 0
    Private iNumAboveWaistDarts As Integer = 0
    ''' <summary>
    ''' Angles measured at the bust point: the side dart between SideTop and SideBottom, the waist
    ''' dart between WaistLeft and WaistRight, and the angle the arm-side points are moved through,
    ''' which is either the sum of the first two or the side angle alone.
    ''' </summary>
    Private dSideDartAngle As Double = 0
    Private dWaistDartAngle As Double = 0
    Private dNewDartAngle As Double = 0
    Private DartPoint As Point2d = Nothing


    '****************************************************
    'Setup variables global to these routines.
    '****************************************************
    Private Cf As Double = 0
    Private FrntShwd As Double = 0
    Private FSlope As Double = 0
    Private ShLth As Double = 0
    Private BChest As Double = 0
    Private BWaist As Double = 0

    ''' <summary>
    ''' Body measurements passed to the Get…BaseValues call at the start of each routine and read as
    ''' measurements afterwards; they share names with the arguments, so a routine that declares a
    ''' local with the same name, as ShoulderStrap does with WaistCir, hands over the local instead.
    ''' </summary>
    Private ChestCir As Double = 0
    Private UnderBust As Double = 0
    Private BustDepth As Double = 0
    Private BustApex As Double = 0
    Private Cb As Double = 0
    Private BackShwd As Double = 0
    Private BSlope As Double = 0
    Private NeckCir As Double = 0
    Private WaistCir As Double = 0
    Private Outseam As Double = 0
    Private HipCir As Double = 0
    Private HipDepth As Double = 0
    Private Crotch As Double = 0
    Private KneeDepth As Double = 0
    ''' <summary>
    ''' Starts as a copy of ArmAtSide in most front routines, 0.25 inside it in BodiceWaistDarts,
    ''' and gets its own slots 12 and 13 so it can be moved separately from ArmAtSide.
    ''' </summary>
    Private MidLowerArmscye As Point2d = Nothing

    Private FShHt As Double = 0
    Private FChest As Double = 0
    Private Cwd As Double = 0
    Private BWaistDart As Double = 0
    Private FWDart As Double = 0
    Private Ff As Double = 0
    Private FSW As Double = 0
    Private Depth As Double = 0
    Private BodyWidth As Double = 0
    Private Chest As Double = 0
    Private CbWaist As Double = 0
    Private Neck As Double = 0
    Private FWaist As Double = 0
    Private FHip As Double = 0

    Private FShrise As Double = 0
    Private DartLength As Double = 0
    ''' <summary>
    ''' Side seam at waist level (Y = 0), 0.75 inside the hip width; BSideWaist is the back
    ''' equivalent built from BHip.
    ''' </summary>
    Private SideWaist As Point2d = Nothing
    Private BSideWaist As Point2d = Nothing
    Private DartEnd As Point2d = Nothing
    Private DartAngle As Double = 0
    Private BustPt As Point2d = Nothing
    Private Fhip4 As Double = 0
    Private Grain As Double = 0
    Private Fhem As Double = 0

    ''' <summary>
    ''' Result of moving ArmAtSide by DartAngle; it serves only as one end of the line
    ''' NewTopLeg–SideWaist that the side dart legs are cut back to.
    ''' </summary>
    Private NewTopLeg As Point2d = Nothing
    Private NewBotLeg As Point2d = Nothing
    Private WaistAngle As Double = 0
    ''' <summary>
    ''' Waist dart ends and middle at Y = 0. In the front routines WaistRight always lands on Cwd
    ''' and WaistLeft on its mirror about BustPt.X; in BodiceBack WaistLeft is the inner end at
    ''' CWDart(WaistCir).
    ''' </summary>
    Private WaistLeft As Point2d = Nothing
    Private WaistRight As Point2d = Nothing
    Private WaistDartCenter As Point2d = Nothing

    ''' <summary>
    ''' Each dart area has two leg ends and a centre between them: ShoulderRight, CenterBottom,
    ''' NeckRight and ArmscyeTop keep the unmoved position, while ShoulderLeft, CenterTop, NeckLeft
    ''' and ArmscyeBottom are the copies moved by dNewDartAngle.
    ''' </summary>
    Private ShoulderLeft As Point2d = Nothing
    Private ShoulderRight As Point2d = Nothing
    Private ShoulderDartCenter As Point2d = Nothing

    Private CenterTop As Point2d = Nothing
    Private CenterBottom As Point2d = Nothing
    Private CenterDartCenter As Point2d = Nothing

    ''' <summary>
    ''' SideTop and SideBottom are both derived from the bust-level crossing of the side seam, then
    ''' moved by different angles in the rotating routines, SideTop by dNewDartAngle and SideBottom
    ''' by dWaistDartAngle.
    ''' </summary>
    Private SideBottom As Point2d = Nothing
    Private SideTop As Point2d = Nothing
    Private SideDartCenter As Point2d = Nothing

    Private NeckRight As Point2d = Nothing
    Private NeckLeft As Point2d = Nothing
    Private NeckDartCenter As Point2d = Nothing

    Private ArmscyeBottom As Point2d = Nothing
    Private ArmscyeTop As Point2d = Nothing
    Private ArmscyeDartCenter As Point2d = Nothing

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
    ''' <summary>
    ''' Scratch point used to give FindInt a line through BustPt, or Locate a direction to aim at;
    ''' its value matters only right after it is set.
    ''' </summary>
    Private dpP0 As Point2d = Nothing
    Private dpP1 As Point2d = Nothing
    Private dpP2 As Point2d = Nothing
    Private MidPoint As Point2d = Nothing
    Private OldPoint As Point2d = Nothing
    ''' <summary>
    ''' Shared scratch distance handed to LinePt and Locate; it is recomputed right before each call
    ''' because the previous value belongs to another point.
    ''' </summary>
    Private LegLength As Double = 0
    Private Int1 As Point2d = Nothing
    Private Int2 As Point2d = Nothing
    Private P0 As Point2d = Nothing
    Private p1 As Point2d = Nothing
    Private P2 As Point2d = Nothing
    Private P3 As Point2d = Nothing
    Private P4 As Point2d = Nothing
    Private dAngle As Double = 0
    Private ArmAtSide As Point2d = Nothing
    Private BArmAtSide As Point2d = Nothing
    Private MidArmscye As Point2d = Nothing
    ''' <summary>
    ''' Back-only widths and levels, set in BodiceBack from BackShwd, NeckCir and BShHt and then
    ''' used as slot coordinates there.
    ''' </summary>
    Private BSw As Double = 0
    Private Blade As Double = 0
    Private BHip As Double = 0
    Private Bladelvl As Double = 0
    Private Bshlth As Double = 0
    ''' <summary>
    ''' Back shoulder points: ShldNeck and ShldArm bound the undarted shoulder, MidShlth is their
    ''' middle, LeftDt and RightDt are the shoulder dart ends and BShoulderDtPt is the dart tip.
    ''' </summary>
    Private ShldNeck As Point2d = Nothing
    Private LeftDt As Point2d = Nothing
    Private RightDt As Point2d = Nothing
    Private BShldDiff As Double = 0
    Private PtA As Point2d = Nothing
    Private PtB As Point2d = Nothing
    Private BShoulderDtPt As Point2d = Nothing
    Private ShldArm As Point2d = Nothing
    Private MidShlth As Point2d = Nothing



    ''' <summary>
    ''' Front bodice with the dart opening at the middle of the shoulder. It drafts the block, finds
    ''' the side and waist dart angles at BustPt, then moves the armscye, side and far shoulder
    ''' points by dNewDartAngle. Slots 0 to 49 are filled before the client-minus-base loop runs.
    ''' </summary>
    Friend Sub BodiceShoulderDarts()

        'This subroutine is called when a dart is placed in the Shoulder Parent Dart Area.

        Try

            'Initialize the global arrays.
            ReDim XCoor(50)
            ' ReDim discards previous contents, so every array restarts here as 51 zeroed Doubles,
            ' indices 0 to 50, whatever an earlier routine had left in them.
            ReDim YCoor(50)
            ReDim BaseX(50)
            ReDim BaseY(50)

            'Now assign the number of darts being placed in this pattern piece.
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)
            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            'Now assign all of the base values depending on the body type selected.
            Select Case udtGlobal.BodyType
                ' Only BodyType 0, 1 and 2 load measurements. Any other value skips all three
                ' calls, leaving every measurement field at what the previous routine set, or zero
                ' on first use.
                Case 0 'Women
                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, _
                                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 1 'Men
                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, _
                                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 2 'Children
                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, _
                                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

            End Select

            '***************************************************
            'This section gets the design elements after they are needed for the base values.
            '***************************************************
            GetChest(ChestCir, UnderBust, FChest, BChest)
            GetWaist(WaistCir, FWaist, BWaist)
            GetHip(HipCir, FHip, BHip)

            ' Both branches assign all three front widths, so FChest, FWaist and FHip come from
            ' these divisions rather than from the Get calls above. For example, ChestCir 36 gives
            ' FChest 9 normally, or 4.5 when a side panel is used.
            If SidePanelFlag = 1 Then 'The pattern piece being placed uses a side panel, not a side dart.
                FChest = ChestCir / 8
                FWaist = WaistCir / 8
                FHip = HipCir / 8
            Else
                FChest = ChestCir / 4
                FWaist = WaistCir / 4
                FHip = HipCir / 4
            End If
            ' Cwd is the X where the inner waist dart leg ends; together with BustPt.X it fixes
            ' the front waist dart width FWDart.
            Cwd = CWDart(WaistCir)

            BWaistDart = BackDartWidth(ChestCir, WaistCir)
            BodyWidth = ChestCir / 2
            ' Chest sits 0.25 inside the front shoulder width FSW and becomes the X of MidArmscye
            ' below.
            Chest = FSW - 0.25
            '***************************************************

            'Set Point Bust Point Below & lateral from FSAR*********
            BustPt.X = (BustApex / 2)
            ' The bust point is half of BustApex out from the centre and BustDepth below Ff. For
            ' example, BustApex 7, Ff 16 and BustDepth 9 put it at (3.5, 7).
            BustPt.Y = (Ff - BustDepth)

            'Set Points For front waist dart
            FWDart = (BustPt.X - Cwd) * 2

            'Set Shoulder points 
            ShoulderAtNeck.X = FShrise
            ShoulderAtNeck.Y = Ff
            ' MidNeck is offset a fixed 0.6875 out from the neck side FShrise and 0.8125 above Cf.
            ' With FShrise 2.5 and Cf 14 it sits at (3.1875, 14.8125).
            MidNeck.X = FShrise + 0.6875
            MidNeck.Y = Cf + 0.8125
            ShoulderAtArm.X = FSW
            ShoulderAtArm.Y = FShHt

            'Set points at the side and armscye
            'These points are taken from the Finished Front
            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth
            MidArmscye.X = Chest
            ' Halfway between the underarm height Depth and Cf, because (Cf - Depth) / 2 + Depth
            ' equals (Cf + Depth) / 2. For example, Depth 8 and Cf 14 give 11.
            MidArmscye.Y = ((Cf - Depth) / 2) + Depth

            ' Starts on ArmAtSide; it is moved with its own LegLength below and stored in slots 12
            ' and 13.
            MidLowerArmscye.X = ArmAtSide.X
            MidLowerArmscye.Y = ArmAtSide.Y


            'Locate side waist points
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0

            'Locate shoulder right
            LocateMid(ShoulderAtNeck, ShoulderAtArm, ShoulderRight)

            'Locate waist dart points
            WaistLeft.X = BustPt.X + (FWDart / 2)
            WaistLeft.Y = 0
            ' Since FWDart is 2 * (BustPt.X - Cwd), WaistRight.X works out to exactly Cwd and
            ' WaistLeft.X to 2 * BustPt.X - Cwd. With BustPt.X 3.5 and Cwd 2, the dart spans X 2
            ' to X 5 and is centred under the bust point.
            WaistRight.X = BustPt.X - (FWDart / 2)
            WaistRight.Y = 0
            ' The waist dart angle at BustPt between its two waist ends; it is reused to open the
            ' side dart just below.
            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

            LocateMid(WaistRight, WaistLeft, WaistDartCenter)


            'Locate waist dart points
            dpP0.X = BustPt.X + 1
            dpP0.Y = BustPt.Y
            ' dpP0 has the same Y as BustPt, so the second line handed to FindInt is the
            ' horizontal through the bust. Its crossing with the ArmAtSide–SideWaist side seam is
            ' written to SideTop.
            FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)
            LegLength = LINELENGTH(SideTop, BustPt)
            ' SideBottom is derived from SideTop using the waist dart angle and SideTop's own
            ' distance from BustPt, so the side dart starts with the same opening angle as the
            ' waist dart.
            LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)


            dpP0.X = -FChest
            dpP0.Y = Depth
            LegLength = LINELENGTH(ArmAtSide, BustPt)
            ' NewTopLeg is ArmAtSide moved by DartAngle. The line from it to SideWaist is the side
            ' seam beyond the opened dart, and both legs are cut back to it next.
            LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)
            ' Each leg's line from BustPt is intersected with NewTopLeg–SideWaist, and the result
            ' overwrites the leg end itself.
            FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
            FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)

            ' Both angles are measured after the legs are trimmed. dWaistDartAngle repeats
            ' DartAngle, because the waist ends have not moved.
            dSideDartAngle = CalcAngle(BustPt, SideTop, SideBottom)
            dWaistDartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

            ' With no above-waist darts, the waist dart is folded into the moved dart too. For
            ' example, a side angle of 0.12 and a waist angle of 0.20 give 0.32, while one or more
            ' above-waist darts keep 0.12.
            If iNumAboveWaistDarts = 0 Then
                dNewDartAngle = dSideDartAngle + dWaistDartAngle
            Else
                dNewDartAngle = dSideDartAngle
            End If

            'Locate Shoulder Dart Points
            LegLength = LINELENGTH(ShoulderRight, BustPt)
            LinePt(BustPt, ShoulderRight, LegLength, dNewDartAngle, ShoulderLeft)

            ' From here on, each arm-side point is passed to LinePt with its distance from BustPt
            ' and written back over itself, so each call needs its own LegLength taken just before
            ' it.
            LegLength = LINELENGTH(ShoulderAtArm, BustPt)
            LinePt(BustPt, ShoulderAtArm, LegLength, dNewDartAngle, ShoulderAtArm)

            ' The unmoved mid-armscye is saved into ArmscyeTop before MidArmscye is overwritten
            ' with the moved position. Reversing these copies would lose one end of the armscye
            ' slots.
            LegLength = LINELENGTH(MidArmscye, BustPt)
            LinePt(BustPt, MidArmscye, LegLength, dNewDartAngle, ArmscyeBottom)
            ArmscyeTop.X = MidArmscye.X
            ArmscyeTop.Y = MidArmscye.Y
            MidArmscye.X = ArmscyeBottom.X
            MidArmscye.Y = ArmscyeBottom.Y

            LegLength = LINELENGTH(MidLowerArmscye, BustPt)
            LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)

            LegLength = LINELENGTH(ArmAtSide, BustPt)
            LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)

            LegLength = LINELENGTH(SideTop, BustPt)
            LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)

            LegLength = LINELENGTH(SideBottom, BustPt)
            ' The lower side leg moves by dWaistDartAngle only, while SideTop above used
            ' dNewDartAngle, so the side dart opening changes by the difference between the two.
            LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)

            ' Centres are taken after every move, so they sit between the final leg ends that are
            ' stored in the slots.
            LocateMid(SideTop, SideBottom, SideDartCenter)
            LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)
            LocateMid(ShoulderRight, ShoulderLeft, ShoulderDartCenter)


            'Define the array of base (cloth) coordinates.
            'NOTE: This doesn't include any alterations necessary for a particular style because that
            '        information is lost when the pattern is sent from the plugin back to Pattern Master.
            BaseX(0) = 0
            BaseY(0) = 0  'Control Point Pattern

            'Center Front
            BaseX(1) = 0
            ' Y is measured from the waist line at 0, so slot 1 is the centre at hem depth
            ' (-Outseam), hips are at -HipDepth and the neck is above at Cf.
            BaseY(1) = -Outseam

            'Center Back
            BaseX(2) = 0
            BaseY(2) = 0

            'Center Front at Neck
            BaseX(3) = 0
            BaseY(3) = Cf

            'Shoulder At Neck
            BaseX(4) = ShoulderAtNeck.X
            ' From slot 4 on, each even slot holds a front point and the next odd slot holds the
            ' same point with X negated, so both halves of the front are described.
            BaseY(4) = ShoulderAtNeck.Y
            BaseX(5) = -ShoulderAtNeck.X
            BaseY(5) = ShoulderAtNeck.Y

            'Mid Neck
            BaseX(6) = MidNeck.X
            BaseY(6) = MidNeck.Y
            BaseX(7) = -MidNeck.X
            BaseY(7) = MidNeck.Y

            'Shoulder At Arm
            BaseX(8) = ShoulderAtArm.X
            BaseY(8) = ShoulderAtArm.Y
            BaseX(9) = -ShoulderAtArm.X
            BaseY(9) = ShoulderAtArm.Y

            'Mid Arm
            BaseX(10) = MidArmscye.X
            BaseY(10) = MidArmscye.Y
            BaseX(11) = -MidArmscye.X
            BaseY(11) = MidArmscye.Y

            'Mid Lower Armscye
            BaseX(12) = MidLowerArmscye.X
            BaseY(12) = MidLowerArmscye.Y
            BaseX(13) = -MidLowerArmscye.X
            BaseY(13) = MidLowerArmscye.Y

            'Arm At Side
            BaseX(14) = ArmAtSide.X
            BaseY(14) = ArmAtSide.Y
            BaseX(15) = -ArmAtSide.X
            BaseY(15) = ArmAtSide.Y

            'Side Waist
            BaseX(16) = SideWaist.X
            BaseY(16) = SideWaist.Y
            BaseX(17) = -SideWaist.X
            BaseY(17) = SideWaist.Y

            'Side Hip
            BaseX(18) = FHip
            ' Hip and hem sit at the full width FHip, while the side waist above was pulled 0.75
            ' inside it.
            BaseY(18) = -HipDepth
            BaseX(19) = -FHip
            BaseY(19) = -HipDepth

            'Side Hem
            BaseX(20) = FHip
            BaseY(20) = -Outseam
            BaseX(21) = -FHip
            BaseY(21) = -Outseam

            'Bust Point
            BaseX(22) = BustPt.X
            BaseY(22) = BustPt.Y
            BaseX(23) = -BustPt.X
            BaseY(23) = BustPt.Y

            ' Slots 24 and 25 drop the bust X down to hip depth, giving a vertical reference under
            ' each bust point.
            BaseX(24) = BustPt.X
            BaseY(24) = -HipDepth
            BaseX(25) = -BustPt.X
            BaseY(25) = -HipDepth

            'Dart
            BaseX(26) = WaistRight.X
            ' Slots 26 to 31 hold the waist dart (end, centre, end). Slots 32 to 49 hold the side,
            ' armscye and shoulder dart legs with their centres in that order, fixed leg first.
            BaseY(26) = WaistRight.Y

            BaseX(27) = -WaistRight.X
            BaseY(27) = WaistRight.Y

            BaseX(28) = WaistDartCenter.X
            BaseY(28) = WaistDartCenter.Y
            BaseX(29) = -WaistDartCenter.X
            BaseY(29) = WaistDartCenter.Y

            BaseX(30) = WaistLeft.X
            BaseY(30) = WaistLeft.Y
            BaseX(31) = -WaistLeft.X
            BaseY(31) = WaistLeft.Y

            BaseX(32) = SideTop.X
            BaseY(32) = SideTop.Y
            BaseX(33) = -SideTop.X
            BaseY(33) = SideTop.Y

            BaseX(34) = SideDartCenter.X
            BaseY(34) = SideDartCenter.Y
            BaseX(35) = -SideDartCenter.X
            BaseY(35) = SideDartCenter.Y

            BaseX(36) = SideBottom.X
            BaseY(36) = SideBottom.Y
            BaseX(37) = -SideBottom.X
            BaseY(37) = SideBottom.Y

            BaseX(38) = ArmscyeTop.X
            BaseY(38) = ArmscyeTop.Y
            BaseX(39) = -ArmscyeTop.X
            BaseY(39) = ArmscyeTop.Y

            BaseX(40) = ArmscyeDartCenter.X
            BaseY(40) = ArmscyeDartCenter.Y
            BaseX(41) = -ArmscyeDartCenter.X
            BaseY(41) = ArmscyeDartCenter.Y

            BaseX(42) = ArmscyeBottom.X
            BaseY(42) = ArmscyeBottom.Y
            BaseX(43) = -ArmscyeBottom.X
            BaseY(43) = ArmscyeBottom.Y

            BaseX(44) = ShoulderRight.X
            BaseY(44) = ShoulderRight.Y
            BaseX(45) = -ShoulderRight.X
            BaseY(45) = ShoulderRight.Y

            BaseX(46) = ShoulderDartCenter.X
            BaseY(46) = ShoulderDartCenter.Y
            BaseX(47) = -ShoulderDartCenter.X
            BaseY(47) = ShoulderDartCenter.Y

            BaseX(48) = ShoulderLeft.X
            BaseY(48) = ShoulderLeft.Y
            BaseX(49) = -ShoulderLeft.X
            BaseY(49) = ShoulderLeft.Y

            'Now, make the neccessary Base Cooridnate file.
            For i As Integer = 0 To 49
                ' Each offset is client minus base for the same slot, so slot numbering here must
                ' match the order in which ClientX and ClientY were filled. Index 50 exists in the
                ' arrays but the loop stops at 49.
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next i

        Catch ex As Exception
            ' Failures are reported under this routine's name and not raised further. Because
            ' ReDim has already run, any slot not reached stays zero in XCoor and YCoor.
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(methodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Front bodice with the dart opening at MidNeck. The neck dart leg, the neck side of the
    ''' shoulder, and the shoulder, armscye and side points are all moved by dNewDartAngle, and the
    ''' neck dart is added in slots 52 to 57.
    ''' </summary>
    Friend Sub BodiceNeckDarts()

        'This subroutine is called when a dart is placed in the Neck Parent Dart Area.

        Try

            'Initialize the global arrays.
            ReDim XCoor(50 + 8)
            ' Eight more entries than the shoulder routine: indices 0 to 58, with 52 to 57 used
            ' for the neck dart.
            ReDim YCoor(50 + 8)
            ReDim BaseX(50 + 8)
            ReDim BaseY(50 + 8)

            'Now assign the number of darts being placed in this pattern piece.
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)
            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            'Now assign all of the base values depending on the body type selected.
            Select Case udtGlobal.BodyType
                Case 0 'Women
                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, _
                                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 1 'Men
                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, _
                                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 2 'Children
                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, _
                                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

            End Select

            '***************************************************
            'This section gets the design elements after they are needed for the base values.
            '***************************************************
            GetChest(ChestCir, UnderBust, FChest, BChest)
            GetWaist(WaistCir, FWaist, BWaist)
            ' A literal 0 fills the back hip argument, since this routine reads no back hip value.
            GetHip(HipCir, FHip, 0)

            ' The same width split as the other front routines; both branches replace all three
            ' front widths.
            If SidePanelFlag = 1 Then 'The pattern piece being placed uses a side panel, not a side dart.
                FChest = ChestCir / 8
                FWaist = WaistCir / 8
                FHip = HipCir / 8
            Else
                FChest = ChestCir / 4
                FWaist = WaistCir / 4
                FHip = HipCir / 4
            End If
            Cwd = CWDart(WaistCir)

            BodyWidth = ChestCir / 2
            Chest = FSW - 0.25
            '***************************************************

            'Set Point Bust Point Below & lateral from FSAR*********
            BustPt.X = (BustApex / 2)
            ' Same bust point rule as the shoulder routine; every later move call uses this point
            ' as its first argument.
            BustPt.Y = (Ff - BustDepth)

            'Set Points For front waist dart
            FWDart = (BustPt.X - Cwd) * 2

            'Set Shoulder points 
            ShoulderAtNeck.X = FShrise
            ShoulderAtNeck.Y = Ff
            MidNeck.X = FShrise + 0.6875
            MidNeck.Y = Cf + 0.8125
            ShoulderAtArm.X = FSW
            ShoulderAtArm.Y = FShHt

            'Set points at the side and armscye
            'These points are taken from the Finished Front
            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth
            MidArmscye.X = Chest
            MidArmscye.Y = ((Cf - Depth) / 2) + Depth

            MidLowerArmscye.X = ArmAtSide.X
            MidLowerArmscye.Y = ArmAtSide.Y

            'Locate side waist points
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0


            'Locate shoulder right
            LocateMid(ShoulderAtNeck, ShoulderAtArm, ShoulderRight)

            'Locate waist dart points
            WaistLeft.X = BustPt.X + (FWDart / 2)
            WaistLeft.Y = 0
            WaistRight.X = BustPt.X - (FWDart / 2)
            WaistRight.Y = 0

            ' The waist ends are symmetric about BustPt.X, as in the shoulder routine, so this
            ' angle is split evenly either side of the vertical through the bust.
            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

            LocateMid(WaistRight, WaistLeft, WaistDartCenter)


            'Locate waist dart points
            dpP0.X = BustPt.X + 1
            dpP0.Y = BustPt.Y
            ' The bust-level crossing of the side seam, as in BodiceShoulderDarts; the side dart
            ' legs are built from it before anything above moves.
            FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)
            LegLength = LINELENGTH(SideTop, BustPt)
            LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)

            dpP0.X = -FChest
            dpP0.Y = Depth
            LegLength = LINELENGTH(ArmAtSide, BustPt)
            LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)
            FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
            FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)

            dSideDartAngle = CalcAngle(BustPt, SideTop, SideBottom)
            dWaistDartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

            ' The combined or side-only angle chosen here drives every move below, including the
            ' neck dart.
            If iNumAboveWaistDarts = 0 Then
                dNewDartAngle = dSideDartAngle + dWaistDartAngle
            Else
                dNewDartAngle = dSideDartAngle
            End If


            'Locate Shoulder Dart Points
            NeckRight.X = MidNeck.X
            NeckRight.Y = MidNeck.Y
            ' NeckRight keeps the unmoved MidNeck as the fixed leg, and NeckLeft is MidNeck moved
            ' by dNewDartAngle from BustPt.
            LegLength = LINELENGTH(MidNeck, BustPt)
            LinePt(BustPt, MidNeck, LegLength, dNewDartAngle, NeckLeft)

            ' With the dart at the neck, the neck side of the shoulder is on the moving side, so
            ' ShoulderAtNeck is moved here, whereas the shoulder routine leaves it in place.
            LegLength = LINELENGTH(ShoulderAtNeck, BustPt)
            LinePt(BustPt, ShoulderAtNeck, LegLength, dNewDartAngle, ShoulderAtNeck)

            LegLength = LINELENGTH(ShoulderRight, BustPt)
            ' ShoulderLeft is still derived from the unmoved ShoulderRight, so slots 44 to 49
            ' carry a shoulder pair in this routine as well.
            LinePt(BustPt, ShoulderRight, LegLength, dNewDartAngle, ShoulderLeft)

            LegLength = LINELENGTH(ShoulderAtArm, BustPt)
            LinePt(BustPt, ShoulderAtArm, LegLength, dNewDartAngle, ShoulderAtArm)

            LegLength = LINELENGTH(MidArmscye, BustPt)
            LinePt(BustPt, MidArmscye, LegLength, dNewDartAngle, ArmscyeBottom)
            ArmscyeTop.X = MidArmscye.X
            ArmscyeTop.Y = MidArmscye.Y
            MidArmscye.X = ArmscyeBottom.X
            MidArmscye.Y = ArmscyeBottom.Y

            LegLength = LINELENGTH(MidLowerArmscye, BustPt)
            LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)

            LegLength = LINELENGTH(ArmAtSide, BustPt)
            LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)

            LegLength = LINELENGTH(SideTop, BustPt)
            LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)

            LegLength = LINELENGTH(SideBottom, BustPt)
            LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)

            'Find side dart midpoint
            LocateMid(SideTop, SideBottom, SideDartCenter)
            LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)
            LocateMid(ShoulderRight, ShoulderLeft, ShoulderDartCenter)
            ' NeckDartCenter is taken after NeckLeft is set, so it sits between the fixed and
            ' moved neck ends.
            LocateMid(NeckRight, NeckLeft, NeckDartCenter)


            'Define the array of base coordinates for this pattern piece
            BaseX(0) = 0
            BaseY(0) = 0  'Control Point

            'Center Front
            BaseX(1) = 0
            BaseY(1) = -Outseam

            'Center Back
            BaseX(2) = 0
            BaseY(2) = 0

            'Center Front at the Neck
            BaseX(3) = 0
            BaseY(3) = Cf

            'Shoulder At Neck
            BaseX(4) = ShoulderAtNeck.X
            BaseY(4) = ShoulderAtNeck.Y
            BaseX(5) = -ShoulderAtNeck.X
            BaseY(5) = ShoulderAtNeck.Y

            'Mid Neck
            BaseX(6) = MidNeck.X
            BaseY(6) = MidNeck.Y
            BaseX(7) = -MidNeck.X
            BaseY(7) = MidNeck.Y

            'Shoulder At Arm
            BaseX(8) = ShoulderAtArm.X
            BaseY(8) = ShoulderAtArm.Y
            BaseX(9) = -ShoulderAtArm.X
            BaseY(9) = ShoulderAtArm.Y

            'Mid Arm
            BaseX(10) = MidArmscye.X
            BaseY(10) = MidArmscye.Y
            BaseX(11) = -MidArmscye.X
            BaseY(11) = MidArmscye.Y

            'Mid Lower Armscye
            BaseX(12) = MidLowerArmscye.X
            BaseY(12) = MidLowerArmscye.Y
            BaseX(13) = -MidLowerArmscye.X
            BaseY(13) = MidLowerArmscye.Y

            'Arm At Side
            BaseX(14) = ArmAtSide.X
            BaseY(14) = ArmAtSide.Y
            BaseX(15) = -ArmAtSide.X
            BaseY(15) = ArmAtSide.Y

            'Side Waist
            BaseX(16) = SideWaist.X
            BaseY(16) = SideWaist.Y
            BaseX(17) = -SideWaist.X
            BaseY(17) = SideWaist.Y

            'Side Hip
            BaseX(18) = FHip
            BaseY(18) = -HipDepth
            BaseX(19) = -FHip
            BaseY(19) = -HipDepth

            'Side Hem
            BaseX(20) = FHip
            BaseY(20) = -Outseam
            BaseX(21) = -FHip
            BaseY(21) = -Outseam

            'Bust Point
            BaseX(22) = BustPt.X
            BaseY(22) = BustPt.Y
            BaseX(23) = -BustPt.X
            BaseY(23) = BustPt.Y

            BaseX(24) = BustPt.X
            BaseY(24) = -HipDepth
            BaseX(25) = -BustPt.X
            BaseY(25) = -HipDepth

            'Dart
            BaseX(26) = WaistRight.X
            BaseY(26) = WaistRight.Y
            BaseX(27) = -WaistRight.X
            BaseY(27) = WaistRight.Y

            BaseX(28) = WaistDartCenter.X
            BaseY(28) = WaistDartCenter.Y
            BaseX(29) = -WaistDartCenter.X
            BaseY(29) = WaistDartCenter.Y

            BaseX(30) = WaistLeft.X
            BaseY(30) = WaistLeft.Y
            BaseX(31) = -WaistLeft.X
            BaseY(31) = WaistLeft.Y

            BaseX(32) = SideTop.X
            BaseY(32) = SideTop.Y
            BaseX(33) = -SideTop.X
            BaseY(33) = SideTop.Y

            BaseX(34) = SideDartCenter.X
            BaseY(34) = SideDartCenter.Y
            BaseX(35) = -SideDartCenter.X
            BaseY(35) = SideDartCenter.Y

            BaseX(36) = SideBottom.X
            BaseY(36) = SideBottom.Y
            BaseX(37) = -SideBottom.X
            BaseY(37) = SideBottom.Y

            BaseX(38) = ArmscyeTop.X
            BaseY(38) = ArmscyeTop.Y
            BaseX(39) = -ArmscyeTop.X
            BaseY(39) = ArmscyeTop.Y

            BaseX(40) = ArmscyeDartCenter.X
            BaseY(40) = ArmscyeDartCenter.Y
            BaseX(41) = -ArmscyeDartCenter.X
            BaseY(41) = ArmscyeDartCenter.Y

            BaseX(42) = ArmscyeBottom.X
            BaseY(42) = ArmscyeBottom.Y
            BaseX(43) = -ArmscyeBottom.X
            BaseY(43) = ArmscyeBottom.Y

            BaseX(44) = ShoulderRight.X
            BaseY(44) = ShoulderRight.Y
            BaseX(45) = -ShoulderRight.X
            BaseY(45) = ShoulderRight.Y

            BaseX(46) = ShoulderDartCenter.X
            BaseY(46) = ShoulderDartCenter.Y
            BaseX(47) = -ShoulderDartCenter.X
            BaseY(47) = ShoulderDartCenter.Y

            BaseX(48) = ShoulderLeft.X
            BaseY(48) = ShoulderLeft.Y
            BaseX(49) = -ShoulderLeft.X
            BaseY(49) = ShoulderLeft.Y

            ' Slots 50 and 51 are not assigned here, so BaseX and BaseY stay zero there and those
            ' offsets equal the client values. The neck dart uses 52 to 57.
            BaseX(52) = NeckRight.X
            BaseY(52) = NeckRight.Y
            BaseX(53) = -NeckRight.X
            BaseY(53) = NeckRight.Y

            BaseX(54) = NeckDartCenter.X
            BaseY(54) = NeckDartCenter.Y
            BaseX(55) = -NeckDartCenter.X
            BaseY(55) = NeckDartCenter.Y

            BaseX(56) = NeckLeft.X
            BaseY(56) = NeckLeft.Y
            BaseX(57) = -NeckLeft.X
            BaseY(57) = NeckLeft.Y

            'Now, make the necessary Base Cooridnate file.
            For i As Integer = 0 To 49 + 8
                ' Runs 0 to 57 of the 0 to 58 entries, using the same client-minus-base rule as
                ' the other routines.
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next i

        Catch ex As Exception
            ' Reported by name like the other routines, so a failure leaves unreached slots at
            ' zero.
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(methodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Front bodice with the dart opening on the centre front at bust level. CenterTop and
    ''' CenterBottom both start at (0, BustPt.Y); CenterTop moves with the centre neck, neck,
    ''' shoulder and armscye points, while CenterBottom stays. The centre dart goes in slots 58 to
    ''' 63.
    ''' </summary>
    Friend Sub BodiceCenterDarts()


        'This subroutine is called when a dart is placed in the Center Parent Dart Area.

        Try

            'Initialize the global arrays.
            ReDim XCoor(50 + 8 + 6)
            ' Entries 0 to 64; the loop fills 0 to 63 and leaves 50 and 51 unassigned, so those
            ' keep zero base values.
            ReDim YCoor(50 + 8 + 6)
            ReDim BaseX(50 + 8 + 6)
            ReDim BaseY(50 + 8 + 6)

            'Now assign the number of darts being placed in this pattern piece.
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)
            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            'Now assign all of the base values depending on the body type selected.
            Select Case udtGlobal.BodyType
                Case 0 'Women
                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, _
                                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 1 'Men
                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, _
                                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 2 'Children
                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, _
                                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

            End Select

            '***************************************************
            'This section gets the design elements after they are needed for the base values.
            '***************************************************
            GetChest(ChestCir, UnderBust, FChest, BChest)
            GetWaist(WaistCir, FWaist, BWaist)
            ' Literal 0 in place of a back hip value, which this routine does not use.
            GetHip(HipCir, FHip, 0)

            If SidePanelFlag = 1 Then 'The pattern piece being placed uses a side panel, not a side dart.
                FChest = ChestCir / 8
                FWaist = WaistCir / 8
                FHip = HipCir / 8
            Else
                FChest = ChestCir / 4
                FWaist = WaistCir / 4
                FHip = HipCir / 4
            End If
            Cwd = CWDart(WaistCir)

            BodyWidth = ChestCir / 2
            Chest = FSW - 0.25
            '***************************************************

            'Set Point Bust Point Below & lateral from FSAR*********
            BustPt.X = (BustApex / 2)
            BustPt.Y = (Ff - BustDepth)

            'Set Points For front waist dart
            FWDart = (BustPt.X - Cwd) * 2

            'Set Shoulder points 
            ShoulderAtNeck.X = FShrise
            ShoulderAtNeck.Y = Ff
            MidNeck.X = FShrise + 0.6875
            MidNeck.Y = Cf + 0.8125

            ShoulderAtArm.X = FSW
            ShoulderAtArm.Y = FShHt
            CenterAtNeck.X = 0
            ' CenterAtNeck starts at the top of the centre front and is moved below, so slot 3
            ' receives its moved position instead of (0, Cf).
            CenterAtNeck.Y = Cf

            'Set points at the side and armscye
            'These points are taken from the Finished Front
            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth
            MidArmscye.X = Chest
            MidArmscye.Y = ((Cf - Depth) / 2) + Depth

            MidLowerArmscye.X = ArmAtSide.X
            MidLowerArmscye.Y = ArmAtSide.Y

            'Locate side waist points
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0


            'Locate shoulder right
            LocateMid(ShoulderAtNeck, ShoulderAtArm, ShoulderRight)

            'Locate waist dart points
            WaistLeft.X = BustPt.X + (FWDart / 2)
            WaistLeft.Y = 0
            WaistRight.X = BustPt.X - (FWDart / 2)
            WaistRight.Y = 0
            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

            LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            'Locate waist dart points
            dpP0.X = BustPt.X + 1
            dpP0.Y = BustPt.Y
            FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)
            LegLength = LINELENGTH(SideTop, BustPt)
            LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)

            dpP0.X = -FChest
            dpP0.Y = Depth
            LegLength = LINELENGTH(ArmAtSide, BustPt)
            LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)
            FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
            FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)

            dSideDartAngle = CalcAngle(BustPt, SideTop, SideBottom)
            dWaistDartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

            ' Chooses between the combined and side-only angle as in the other rotating routines;
            ' the centre dart and everything above it use the result.
            If iNumAboveWaistDarts = 0 Then
                dNewDartAngle = dSideDartAngle + dWaistDartAngle
            Else
                dNewDartAngle = dSideDartAngle
            End If


            'Locate center points
            CenterTop.X = 0
            CenterTop.Y = BustPt.Y
            ' Both centre legs start on X = 0 at bust height. For example, BustPt (3.5, 7) puts
            ' both at (0, 7), and only CenterTop is moved, which opens the dart.
            CenterBottom.X = 0
            CenterBottom.Y = BustPt.Y

            ' CenterTop is level with BustPt, so this distance is just BustPt.X.
            LegLength = LINELENGTH(CenterTop, BustPt)
            LinePt(BustPt, CenterTop, LegLength, dNewDartAngle, CenterTop)

            LegLength = LINELENGTH(CenterAtNeck, BustPt)
            LinePt(BustPt, CenterAtNeck, LegLength, dNewDartAngle, CenterAtNeck)

            ' MidNeck is moved first and then copied into NeckRight, so here both neck dart ends
            ' come from the already moved MidNeck. The call after that derives NeckLeft from it
            ' again with the same angle.
            LegLength = LINELENGTH(MidNeck, BustPt)
            LinePt(BustPt, MidNeck, LegLength, dNewDartAngle, MidNeck)

            NeckRight.X = MidNeck.X
            NeckRight.Y = MidNeck.Y
            LegLength = LINELENGTH(MidNeck, BustPt)
            LinePt(BustPt, MidNeck, LegLength, dNewDartAngle, NeckLeft)

            LegLength = LINELENGTH(ShoulderAtNeck, BustPt)
            ' Unlike the shoulder routine, the neck side of the shoulder moves here because the
            ' whole neck lies above the centre dart.
            LinePt(BustPt, ShoulderAtNeck, LegLength, dNewDartAngle, ShoulderAtNeck)

            LegLength = LINELENGTH(ShoulderRight, BustPt)
            LinePt(BustPt, ShoulderRight, LegLength, dNewDartAngle, ShoulderLeft)

            LegLength = LINELENGTH(ShoulderAtArm, BustPt)
            LinePt(BustPt, ShoulderAtArm, LegLength, dNewDartAngle, ShoulderAtArm)

            LegLength = LINELENGTH(MidArmscye, BustPt)
            ' ArmscyeBottom is built from the unmoved MidArmscye, and ArmscyeTop takes that
            ' unmoved point before MidArmscye is replaced.
            LinePt(BustPt, MidArmscye, LegLength, dNewDartAngle, ArmscyeBottom)
            ArmscyeTop.X = MidArmscye.X
            ArmscyeTop.Y = MidArmscye.Y
            MidArmscye.X = ArmscyeBottom.X
            MidArmscye.Y = ArmscyeBottom.Y

            LegLength = LINELENGTH(MidLowerArmscye, BustPt)
            LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)

            LegLength = LINELENGTH(ArmAtSide, BustPt)
            LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)

            LegLength = LINELENGTH(SideTop, BustPt)
            LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)

            LegLength = LINELENGTH(SideBottom, BustPt)
            ' The lower side leg again uses only the waist angle, matching the other rotating
            ' routines.
            LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)

            'Find side dart midpoint
            LocateMid(SideTop, SideBottom, SideDartCenter)
            LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)
            LocateMid(ShoulderRight, ShoulderLeft, ShoulderDartCenter)
            LocateMid(NeckRight, NeckLeft, NeckDartCenter)
            ' The centre dart's middle lies between the moved CenterTop and the fixed
            ' CenterBottom.
            LocateMid(CenterTop, CenterBottom, CenterDartCenter)

            'Define the array of base coordinates for this pattern piece
            BaseX(0) = 0
            BaseY(0) = 0  'Control Point

            'Center Front 
            BaseX(1) = 0
            BaseY(1) = -Outseam

            'Center Back at Neck
            BaseX(2) = 0
            BaseY(2) = 0

            'Center Front at Neck
            If udtPatterns.BodySide(giPieceCounter) = 0 Then
                BaseX(3) = CenterAtNeck.X
                BaseY(3) = CenterAtNeck.Y
            Else
                BaseX(3) = -CenterAtNeck.X
                BaseY(3) = CenterAtNeck.Y
            End If

            'Shoulder At Neck
            BaseX(4) = ShoulderAtNeck.X
            BaseY(4) = ShoulderAtNeck.Y
            BaseX(5) = -ShoulderAtNeck.X
            BaseY(5) = ShoulderAtNeck.Y

            'Mid Neck
            BaseX(6) = MidNeck.X
            BaseY(6) = MidNeck.Y
            BaseX(7) = -MidNeck.X
            BaseY(7) = MidNeck.Y

            'Shoulder At Arm
            BaseX(8) = ShoulderAtArm.X
            BaseY(8) = ShoulderAtArm.Y
            BaseX(9) = -ShoulderAtArm.X
            BaseY(9) = ShoulderAtArm.Y

            'Mid Arm
            BaseX(10) = MidArmscye.X
            BaseY(10) = MidArmscye.Y
            BaseX(11) = -MidArmscye.X
            BaseY(11) = MidArmscye.Y

            'Mid Lower Armscye
            BaseX(12) = MidLowerArmscye.X
            BaseY(12) = MidLowerArmscye.Y
            BaseX(13) = -MidLowerArmscye.X
            BaseY(13) = MidLowerArmscye.Y

            'Arm At Side
            BaseX(14) = ArmAtSide.X
            BaseY(14) = ArmAtSide.Y
            BaseX(15) = -ArmAtSide.X
            BaseY(15) = ArmAtSide.Y

            'Side Waist
            BaseX(16) = SideWaist.X
            BaseY(16) = SideWaist.Y
            BaseX(17) = -SideWaist.X
            BaseY(17) = SideWaist.Y

            'Side Hip
            BaseX(18) = FHip
            BaseY(18) = -HipDepth
            BaseX(19) = -FHip
            BaseY(19) = -HipDepth

            'Side Hem
            BaseX(20) = FHip
            BaseY(20) = -Outseam
            BaseX(21) = -FHip
            BaseY(21) = -Outseam

            'Bust Point
            BaseX(22) = BustPt.X
            BaseY(22) = BustPt.Y
            BaseX(23) = -BustPt.X
            BaseY(23) = BustPt.Y

            BaseX(24) = BustPt.X
            BaseY(24) = -HipDepth
            BaseX(25) = -BustPt.X
            BaseY(25) = -HipDepth

            'Dart
            BaseX(26) = WaistRight.X
            BaseY(26) = WaistRight.Y
            BaseX(27) = -WaistRight.X
            BaseY(27) = WaistRight.Y

            BaseX(28) = WaistDartCenter.X
            BaseY(28) = WaistDartCenter.Y
            BaseX(29) = -WaistDartCenter.X
            BaseY(29) = WaistDartCenter.Y

            BaseX(30) = WaistLeft.X
            BaseY(30) = WaistLeft.Y
            BaseX(31) = -WaistLeft.X
            BaseY(31) = WaistLeft.Y

            BaseX(32) = SideTop.X
            BaseY(32) = SideTop.Y
            BaseX(33) = -SideTop.X
            BaseY(33) = SideTop.Y

            BaseX(34) = SideDartCenter.X
            BaseY(34) = SideDartCenter.Y
            BaseX(35) = -SideDartCenter.X
            BaseY(35) = SideDartCenter.Y

            BaseX(36) = SideBottom.X
            BaseY(36) = SideBottom.Y
            BaseX(37) = -SideBottom.X
            BaseY(37) = SideBottom.Y

            BaseX(38) = ArmscyeTop.X
            BaseY(38) = ArmscyeTop.Y
            BaseX(39) = -ArmscyeTop.X
            BaseY(39) = ArmscyeTop.Y

            BaseX(40) = ArmscyeDartCenter.X
            BaseY(40) = ArmscyeDartCenter.Y
            BaseX(41) = -ArmscyeDartCenter.X
            BaseY(41) = ArmscyeDartCenter.Y

            BaseX(42) = ArmscyeBottom.X
            BaseY(42) = ArmscyeBottom.Y
            BaseX(43) = -ArmscyeBottom.X
            BaseY(43) = ArmscyeBottom.Y

            BaseX(44) = ShoulderRight.X
            BaseY(44) = ShoulderRight.Y
            BaseX(45) = -ShoulderRight.X
            BaseY(45) = ShoulderRight.Y

            BaseX(46) = ShoulderDartCenter.X
            BaseY(46) = ShoulderDartCenter.Y
            BaseX(47) = -ShoulderDartCenter.X
            BaseY(47) = ShoulderDartCenter.Y

            BaseX(48) = ShoulderLeft.X
            BaseY(48) = ShoulderLeft.Y
            BaseX(49) = -ShoulderLeft.X
            BaseY(49) = ShoulderLeft.Y

            BaseX(52) = NeckRight.X
            BaseY(52) = NeckRight.Y
            BaseX(53) = -NeckRight.X
            BaseY(53) = NeckRight.Y

            BaseX(54) = NeckDartCenter.X
            BaseY(54) = NeckDartCenter.Y
            BaseX(55) = -NeckDartCenter.X
            BaseY(55) = NeckDartCenter.Y

            BaseX(56) = NeckLeft.X
            BaseY(56) = NeckLeft.Y
            BaseX(57) = -NeckLeft.X
            BaseY(57) = NeckLeft.Y

            ' Centre dart slots. CenterBottom's X is 0, so negating it in slot 63 leaves the same
            ' value.
            BaseX(58) = CenterTop.X
            BaseY(58) = CenterTop.Y
            BaseX(59) = -CenterTop.X
            BaseY(59) = CenterTop.Y

            BaseX(60) = CenterDartCenter.X
            BaseY(60) = CenterDartCenter.Y
            BaseX(61) = -CenterDartCenter.X
            BaseY(61) = CenterDartCenter.Y

            BaseX(62) = CenterBottom.X
            BaseY(62) = CenterBottom.Y
            BaseX(63) = -CenterBottom.X
            BaseY(63) = CenterBottom.Y

            'Now, make the necessary Base Cooridnate file.
            For i As Integer = 0 To 49 + 8 + 6
                ' Covers 0 to 63, which includes the centre dart slots at the top of the range.
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next i


        Catch ex As Exception
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(methodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Front bodice for a dart in the waist area. No point is moved: the waist dart is laid between
    ''' Cwd and its mirror about BustPt.X, and only slots 0 to 31 are produced, ending with the
    ''' waist dart.
    ''' </summary>
    Friend Sub BodiceWaistDarts()

        'This subroutine is called when a dart is placed in the Waist Parent Dart Area.

        Try

            'Initialize the global arrays.
            ReDim XCoor(49 - 17)
            ' XCoor, YCoor and BaseX run 0 to 32 and BaseY 0 to 33; the loop below reads 0 to 31.
            ReDim YCoor(49 - 17)
            ReDim BaseX(49 - 17)
            ReDim BaseY(50 - 17)

            'Now assign the number of darts being placed in this pattern piece.
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)
            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            'Now assign all of the base values depending on the body type selected.
            Select Case udtGlobal.BodyType
                Case 0 'Women
                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, _
                                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 1 'Men
                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, _
                                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 2 'Children
                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, _
                                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

            End Select

            '***************************************************
            'This section gets the design elements after they are needed for the base values.
            '***************************************************
            GetChest(ChestCir, UnderBust, FChest, BChest)
            GetWaist(WaistCir, FWaist, BWaist)
            ' Literal 0 for the back hip, which this routine does not read.
            GetHip(HipCir, FHip, 0)

            If SidePanelFlag = 1 Then 'The pattern piece being placed uses a side panel, not a side dart.
                FChest = ChestCir / 8
                FWaist = WaistCir / 8
                FHip = HipCir / 8
            Else
                FChest = ChestCir / 4
                FWaist = WaistCir / 4
                FHip = HipCir / 4
            End If
            Cwd = CWDart(WaistCir)

            BodyWidth = ChestCir / 2
            Chest = FSW - 0.25
            '***************************************************

            'Set Point Bust Point Below & lateral from FSAR*********
            BustPt.X = (BustApex / 2)
            ' The bust point is the top of the waist dart; without moves it is also what places
            ' WaistLeft.
            BustPt.Y = (Ff - BustDepth)

            'Set Points For Waist
            Fhip4 = FHip / 4
            Grain = (FHip + Fhip4) / 2
            Fhem = 0.75 * (HipCir + 1) / 4

            'Set Points For front waist dart
            FWDart = (BustPt.X - Cwd) * 2

            'Set Shoulder points 
            ShoulderAtNeck.X = FShrise
            ShoulderAtNeck.Y = Ff
            MidNeck.X = FShrise + 0.6875
            MidNeck.Y = Cf + 0.8125
            ShoulderAtArm.X = FSW
            ShoulderAtArm.Y = FShHt

            'Set points at the side and armscye
            'These points are taken from the Finished Front
            MidArmscye.X = Chest
            MidArmscye.Y = ((Cf - Depth) / 2) + Depth
            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth
            ' Here MidLowerArmscye sits 0.25 inside ArmAtSide, while the other front routines
            ' start it on ArmAtSide.
            MidLowerArmscye.X = ArmAtSide.X - 0.25
            MidLowerArmscye.Y = ArmAtSide.Y

            'Locate side waist points
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0

            'Locate waist dart points
            WaistRight.X = Cwd
            WaistRight.Y = 0
            ' WaistRight is set to Cwd directly, the same X the other front routines reach through
            ' FWDart. WaistLeft is 2 * BustPt.X - Cwd, so with BustPt.X 3.5 and Cwd 2 the dart
            ' spans X 2 to 5.
            WaistLeft.X = BustPt.X + (FWDart / 2)
            WaistLeft.Y = 0

            ' With the two ends placed symmetrically about BustPt.X, the centre falls under the
            ' bust point.
            LocateMid(WaistRight, WaistLeft, WaistDartCenter)


            'Define the array of base (cloth) coordinates.
            'NOTE: This doesn't include any alterations necessary for a particular style because that
            '        information is lost when the pattern is sent from the plugin back to Pattern Master.
            BaseX(0) = 0
            BaseY(0) = 0  'Control Point Pattern

            'Center Front
            BaseX(1) = 0
            BaseY(1) = -Outseam

            'Center Back
            BaseX(2) = 0
            BaseY(2) = 0

            'Center Front at Neck
            BaseX(3) = 0
            BaseY(3) = Cf

            'Shoulder At Neck
            BaseX(4) = ShoulderAtNeck.X
            BaseY(4) = ShoulderAtNeck.Y
            BaseX(5) = -ShoulderAtNeck.X
            BaseY(5) = ShoulderAtNeck.Y

            'Mid Neck
            BaseX(6) = MidNeck.X
            BaseY(6) = MidNeck.Y
            BaseX(7) = -MidNeck.X
            BaseY(7) = MidNeck.Y

            'Shoulder At Arm
            BaseX(8) = ShoulderAtArm.X
            BaseY(8) = ShoulderAtArm.Y
            BaseX(9) = -ShoulderAtArm.X
            BaseY(9) = ShoulderAtArm.Y

            'Mid Arm
            BaseX(10) = MidArmscye.X
            BaseY(10) = MidArmscye.Y
            BaseX(11) = -MidArmscye.X
            BaseY(11) = MidArmscye.Y

            'Mid Lower Armscye
            BaseX(12) = MidLowerArmscye.X
            BaseY(12) = MidLowerArmscye.Y
            BaseX(13) = -MidLowerArmscye.X
            BaseY(13) = MidLowerArmscye.Y

            'Arm At Side
            BaseX(14) = ArmAtSide.X
            BaseY(14) = ArmAtSide.Y
            BaseX(15) = -ArmAtSide.X
            BaseY(15) = ArmAtSide.Y

            'Side Waist
            BaseX(16) = SideWaist.X
            BaseY(16) = SideWaist.Y
            BaseX(17) = -SideWaist.X
            BaseY(17) = SideWaist.Y

            'Side Hip
            BaseX(18) = FHip
            BaseY(18) = -HipDepth
            BaseX(19) = -FHip
            BaseY(19) = -HipDepth

            'Side Hem
            BaseX(20) = FHip
            BaseY(20) = -Outseam
            BaseX(21) = -FHip
            BaseY(21) = -Outseam

            'Bust Point
            BaseX(22) = BustPt.X
            BaseY(22) = BustPt.Y
            BaseX(23) = -BustPt.X
            BaseY(23) = BustPt.Y

            BaseX(24) = BustPt.X
            BaseY(24) = -HipDepth
            BaseX(25) = -BustPt.X
            BaseY(25) = -HipDepth

            'Dart
            BaseX(26) = WaistRight.X
            BaseY(26) = WaistRight.Y
            BaseX(27) = -WaistRight.X
            BaseY(27) = WaistRight.Y

            BaseX(28) = WaistDartCenter.X
            BaseY(28) = WaistDartCenter.Y
            BaseX(29) = -WaistDartCenter.X
            BaseY(29) = WaistDartCenter.Y

            BaseX(30) = WaistLeft.X
            BaseY(30) = WaistLeft.Y
            BaseX(31) = -WaistLeft.X
            BaseY(31) = WaistLeft.Y


            'Now, make the necessary Base Cooridnate file.
            For i As Integer = 0 To 48 - 17
                ' Offsets for slots 0 to 31 only; the waist dart in 26 to 31 is the last group
                ' this piece carries.
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next i


        Catch ex As Exception
            ' Failures are logged under this routine's name and not raised further.
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(methodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Front bodice with the dart placed at the side below the armscye. Only the side dart legs are
    ''' built, from the waist dart angle, and nothing above them is moved. Slots 0 to 37 are
    ''' produced.
    ''' </summary>
    Friend Sub BodiceSideWaistDarts()

        'This subroutine is called when a dart is placed in the Side Waist Parent Dart area.

        Try

            'Initialize the global arrays.
            ReDim XCoor(50 + 1 - 13)
            ' Entries 0 to 38; the loop fills 0 to 37, ending with the side dart slots.
            ReDim YCoor(50 + 1 - 13)
            ReDim BaseX(50 + 1 - 13)
            ReDim BaseY(50 + 1 - 13)

            'Now assign the number of darts being placed in this pattern piece.
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)
            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            'Now assign all of the base values depending on the body type selected.
            Select Case udtGlobal.BodyType
                Case 0 'Women
                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, _
                                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 1 'Men
                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, _
                                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 2 'Children
                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, _
                                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

            End Select

            '***************************************************
            'This section gets the design elements after they are needed for the base values.
            '***************************************************
            GetChest(ChestCir, UnderBust, FChest, BChest)
            GetWaist(WaistCir, FWaist, BWaist)
            ' This routine passes BHip rather than a literal for the back hip value, but then
            ' reads only the front widths below.
            GetHip(HipCir, FHip, BHip)

            If SidePanelFlag = 1 Then 'The pattern piece being placed uses a side panel, not a side dart.
                FChest = ChestCir / 8
                FWaist = WaistCir / 8
                FHip = HipCir / 8
            Else
                FChest = ChestCir / 4
                FWaist = WaistCir / 4
                FHip = HipCir / 4
            End If
            Cwd = CWDart(WaistCir)

            BodyWidth = ChestCir / 2
            Chest = FSW - 0.25
            '***************************************************

            'Set Point Bust Point Below & lateral from FSAR*********
            BustPt.X = (BustApex / 2)
            BustPt.Y = (Ff - BustDepth)

            'Set Points For front waist dart
            FWDart = (BustPt.X - Cwd) * 2

            'Set Shoulder points 
            ShoulderAtNeck.X = FShrise
            ShoulderAtNeck.Y = Ff
            MidNeck.X = FShrise + 0.6875
            MidNeck.Y = Cf + 0.8125
            ShoulderAtArm.X = FSW
            ShoulderAtArm.Y = FShHt

            'Set points at the side and armscye
            'These points are taken from the Finished Front
            MidArmscye.X = Chest
            MidArmscye.Y = ((Cf - Depth) / 2) + Depth
            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth

            MidLowerArmscye.X = ArmAtSide.X
            MidLowerArmscye.Y = ArmAtSide.Y

            'Locate side waist points
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0

            'Locate waist dart points
            WaistLeft.X = BustPt.X + (FWDart / 2)
            WaistLeft.Y = 0
            WaistRight.X = BustPt.X - (FWDart / 2)
            WaistRight.Y = 0

            ' The waist dart angle serves here only as the side dart's opening angle.
            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
            LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            'Locate waist dart points
            dpP0.X = BustPt.X + 1
            dpP0.Y = BustPt.Y

            ' The bust-level horizontal through BustPt and dpP0 meets the side seam
            ' ArmAtSide–SideWaist at SideTop, as in the rotating routines.
            FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)
            LegLength = LINELENGTH(SideTop, BustPt)
            LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)

            dpP0.X = -FChest
            dpP0.Y = Depth

            LegLength = LINELENGTH(ArmAtSide, BustPt)
            LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)
            ' Only SideTop is cut back to the line from the moved ArmAtSide to SideWaist;
            ' SideBottom is placed by distance next instead.
            FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)

            LegLength = LINELENGTH(BustPt, SideTop)
            ' SideBottom is set along its own direction from BustPt at SideTop's distance, so both
            ' side dart legs end up the same length. For example, SideTop 6 from BustPt puts
            ' SideBottom 6 from BustPt too.
            Locate(BustPt, SideBottom, LegLength, SideBottom)

            'Find side dart midpoint
            LocateMid(SideTop, SideBottom, SideDartCenter)


            'Define the array of base coordinates for this pattern piece
            BaseX(0) = 0
            BaseY(0) = 0  'Control Point

            'Center Front
            BaseX(1) = 0
            BaseY(1) = -Outseam

            'Center Back
            BaseX(2) = 0
            BaseY(2) = 0

            'Center Front at Neck
            BaseX(3) = 0
            BaseY(3) = Cf

            'Shoulder At Neck
            BaseX(4) = ShoulderAtNeck.X
            BaseY(4) = ShoulderAtNeck.Y
            BaseX(5) = -ShoulderAtNeck.X
            BaseY(5) = ShoulderAtNeck.Y

            'Mid Neck
            BaseX(6) = MidNeck.X
            BaseY(6) = MidNeck.Y
            BaseX(7) = -MidNeck.X
            BaseY(7) = MidNeck.Y

            'Shoulder At Arm
            BaseX(8) = ShoulderAtArm.X
            BaseY(8) = ShoulderAtArm.Y
            BaseX(9) = -ShoulderAtArm.X
            BaseY(9) = ShoulderAtArm.Y

            'Mid Arm
            BaseX(10) = MidArmscye.X
            BaseY(10) = MidArmscye.Y
            BaseX(11) = -MidArmscye.X
            BaseY(11) = MidArmscye.Y

            'Mid Lower Armscye
            BaseX(12) = MidLowerArmscye.X
            BaseY(12) = MidLowerArmscye.Y
            BaseX(13) = -MidLowerArmscye.X
            BaseY(13) = MidLowerArmscye.Y

            'Arm At Side
            BaseX(14) = ArmAtSide.X
            BaseY(14) = ArmAtSide.Y
            BaseX(15) = -ArmAtSide.X
            BaseY(15) = ArmAtSide.Y

            'Side Waist
            BaseX(16) = SideWaist.X
            BaseY(16) = SideWaist.Y
            BaseX(17) = -SideWaist.X
            BaseY(17) = SideWaist.Y

            'Side Hip
            BaseX(18) = FHip
            BaseY(18) = -HipDepth
            BaseX(19) = -FHip
            BaseY(19) = -HipDepth

            'Side Hem
            BaseX(20) = FHip
            BaseY(20) = -Outseam
            BaseX(21) = -FHip
            BaseY(21) = -Outseam

            'Bust Point
            BaseX(22) = BustPt.X
            BaseY(22) = BustPt.Y
            BaseX(23) = -BustPt.X
            BaseY(23) = BustPt.Y

            BaseX(24) = BustPt.X
            BaseY(24) = -HipDepth
            BaseX(25) = -BustPt.X
            BaseY(25) = -HipDepth

            'Dart
            BaseX(26) = WaistRight.X
            BaseY(26) = WaistRight.Y
            BaseX(27) = -WaistRight.X
            BaseY(27) = WaistRight.Y

            BaseX(28) = WaistDartCenter.X
            BaseY(28) = WaistDartCenter.Y
            BaseX(29) = -WaistDartCenter.X
            BaseY(29) = WaistDartCenter.Y

            BaseX(30) = WaistLeft.X
            BaseY(30) = WaistLeft.Y
            BaseX(31) = -WaistLeft.X
            BaseY(31) = WaistLeft.Y

            BaseX(32) = SideTop.X
            BaseY(32) = SideTop.Y
            BaseX(33) = -SideTop.X
            BaseY(33) = SideTop.Y

            BaseX(34) = SideDartCenter.X
            BaseY(34) = SideDartCenter.Y
            BaseX(35) = -SideDartCenter.X
            BaseY(35) = SideDartCenter.Y

            BaseX(36) = SideBottom.X
            BaseY(36) = SideBottom.Y
            BaseX(37) = -SideBottom.X
            BaseY(37) = SideBottom.Y


            'Now, make the necessary Base Cooridnate file.
            For i As Integer = 0 To 49 + 1 - 13
                ' Runs 0 to 37 of the 0 to 38 entries with the usual client-minus-base rule.
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next i

        Catch ex As Exception
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(methodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Front bodice with the dart opening at the armscye. ArmscyeTop keeps the unmoved mid-armscye
    ''' point, while ArmscyeBottom, ArmAtSide, MidLowerArmscye and SideTop move by dNewDartAngle.
    ''' Shoulder and neck points stay where they were drafted, and slots 0 to 43 are produced.
    ''' </summary>
    Friend Sub BodiceArmscyeDarts()

        'This subroutine is called when a dart is placed in the Armscye Parent Dart area.

        Try

            'Initialize the global arrays.
            ReDim XCoor(50 + 1 - 7)
            ' Entries 0 to 44; the loop fills 0 to 43, ending with the armscye dart slots.
            ReDim YCoor(50 + 1 - 7)
            ReDim BaseX(50 + 1 - 7)
            ReDim BaseY(50 + 1 - 7)

            'Now assign the number of darts being placed in this pattern piece.
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)
            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            'Now assign all of the base values depending on the body type selected.
            Select Case udtGlobal.BodyType
                Case 0 'Women
                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, _
                                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 1 'Men
                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, _
                                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 2 'Children
                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, _
                                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

            End Select

            '***************************************************
            'This section gets the design elements after they are needed for the base values.
            '***************************************************
            GetChest(ChestCir, UnderBust, FChest, BChest)
            GetWaist(WaistCir, FWaist, BWaist)
            ' Literal 0 for the back hip; no back value is read in this routine.
            GetHip(HipCir, FHip, 0)

            If SidePanelFlag = 1 Then 'The pattern piece being placed uses a side panel, not a side dart.
                FChest = ChestCir / 8
                FWaist = WaistCir / 8
                FHip = HipCir / 8
            Else
                FChest = ChestCir / 4
                FWaist = WaistCir / 4
                FHip = HipCir / 4
            End If
            Cwd = CWDart(WaistCir)

            BodyWidth = ChestCir / 2
            Chest = FSW - 0.25
            '***************************************************

            'Set Point Bust Point Below & lateral from FSAR*********
            BustPt.X = (BustApex / 2)
            BustPt.Y = (Ff - BustDepth)

            'Set Points For front waist dart
            FWDart = (BustPt.X - Cwd) * 2

            'Set Shoulder points 
            ShoulderAtNeck.X = FShrise
            ShoulderAtNeck.Y = Ff
            MidNeck.X = FShrise + 0.6875
            MidNeck.Y = Cf + 0.8125
            ShoulderAtArm.X = FSW
            ShoulderAtArm.Y = FShHt

            'Set points at the side and armscye
            'These points are taken from the Finished Front
            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth

            MidArmscye.X = Chest
            MidArmscye.Y = ((Cf - Depth) / 2) + Depth
            MidLowerArmscye.X = ArmAtSide.X
            MidLowerArmscye.Y = ArmAtSide.Y

            'Locate side waist points
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0

            'Locate waist dart points
            WaistLeft.X = BustPt.X + (FWDart / 2)
            WaistLeft.Y = 0
            WaistRight.X = BustPt.X - (FWDart / 2)
            WaistRight.Y = 0

            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
            LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            'Locate waist dart points
            dpP0.X = BustPt.X + 1
            dpP0.Y = BustPt.Y

            ' The bust-level crossing of the side seam, built the same way as in the other dart
            ' routines.
            FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)
            LegLength = LINELENGTH(SideTop, BustPt)
            LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)

            dpP0.X = -FChest
            dpP0.Y = Depth

            LegLength = LINELENGTH(ArmAtSide, BustPt)
            LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)
            FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
            FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)

            'Calculate the angles for the darts
            dSideDartAngle = CalcAngle(BustPt, SideTop, SideBottom)
            dWaistDartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

            ' ArmscyeTop is copied before anything moves. MidArmscye itself is not moved in this
            ' routine, so slot 10 ends up holding the same unmoved point as ArmscyeTop.
            ArmscyeTop.X = MidArmscye.X
            ArmscyeTop.Y = MidArmscye.Y

            If iNumAboveWaistDarts = 0 Then
                dNewDartAngle = dSideDartAngle + dWaistDartAngle
            Else
                dNewDartAngle = dSideDartAngle
            End If

            ' ArmscyeBottom starts as a copy of MidArmscye and is then moved in place by
            ' dNewDartAngle from BustPt.
            ArmscyeBottom.X = MidArmscye.X
            ArmscyeBottom.Y = MidArmscye.Y
            LegLength = LINELENGTH(ArmscyeBottom, BustPt)
            LinePt(BustPt, ArmscyeBottom, LegLength, dNewDartAngle, ArmscyeBottom)

            LegLength = LINELENGTH(SideBottom, BustPt)
            ' The lower side leg uses dWaistDartAngle, as in the shoulder, neck and center
            ' routines.
            LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)

            LegLength = LINELENGTH(SideTop, BustPt)
            LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)

            LegLength = LINELENGTH(ArmAtSide, BustPt)
            ' ArmAtSide and MidLowerArmscye are below the armscye dart, so they move;
            ' ShoulderAtArm above it does not.
            LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)

            LegLength = LINELENGTH(MidLowerArmscye, BustPt)
            LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)

            LocateMid(SideTop, SideBottom, SideDartCenter)
            ' Both dart centres are taken after the moves, from the final leg ends.
            LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)


            'Define the array of base coordinates for this pattern piece
            BaseX(0) = 0
            BaseY(0) = 0  'Control Point

            'Center Front 
            BaseX(1) = 0
            BaseY(1) = -Outseam

            'Center Back at Neck
            BaseX(2) = 0
            BaseY(2) = 0

            'Center Front at Neck
            BaseX(3) = 0
            BaseY(3) = Cf

            'Shoulder At Neck
            BaseX(4) = ShoulderAtNeck.X
            BaseY(4) = ShoulderAtNeck.Y

            BaseX(5) = -ShoulderAtNeck.X
            BaseY(5) = ShoulderAtNeck.Y

            'Mid Neck
            BaseX(6) = MidNeck.X
            BaseY(6) = MidNeck.Y
            BaseX(7) = -MidNeck.X
            BaseY(7) = MidNeck.Y

            'Shoulder At Arm
            BaseX(8) = ShoulderAtArm.X
            BaseY(8) = ShoulderAtArm.Y
            BaseX(9) = -ShoulderAtArm.X
            BaseY(9) = ShoulderAtArm.Y

            'Mid Arm
            BaseX(10) = MidArmscye.X
            BaseY(10) = MidArmscye.Y
            BaseX(11) = -MidArmscye.X
            BaseY(11) = MidArmscye.Y

            'Mid Lower Armscye
            BaseX(12) = MidLowerArmscye.X
            BaseY(12) = MidLowerArmscye.Y


            BaseX(13) = -MidLowerArmscye.X
            BaseY(13) = MidLowerArmscye.Y


            'Arm At Side
            BaseX(14) = ArmAtSide.X
            BaseY(14) = ArmAtSide.Y
            BaseX(15) = -ArmAtSide.X
            BaseY(15) = ArmAtSide.Y

            'Side Waist
            BaseX(16) = SideWaist.X
            BaseY(16) = SideWaist.Y
            BaseX(17) = -SideWaist.X
            BaseY(17) = SideWaist.Y

            'Side Hip
            BaseX(18) = FHip
            BaseY(18) = -HipDepth
            BaseX(19) = -FHip
            BaseY(19) = -HipDepth

            'Side Hem
            BaseX(20) = FHip
            BaseY(20) = -Outseam
            BaseX(21) = -FHip
            BaseY(21) = -Outseam

            'Bust Point
            BaseX(22) = BustPt.X
            BaseY(22) = BustPt.Y
            BaseX(23) = -BustPt.X
            BaseY(23) = BustPt.Y

            BaseX(24) = BustPt.X
            BaseY(24) = -HipDepth
            BaseX(25) = -BustPt.X
            BaseY(25) = -HipDepth

            'Dart
            BaseX(26) = WaistRight.X
            BaseY(26) = WaistRight.Y
            BaseX(27) = -WaistRight.X
            BaseY(27) = WaistRight.Y

            BaseX(28) = WaistDartCenter.X
            BaseY(28) = WaistDartCenter.Y
            BaseX(29) = -WaistDartCenter.X
            BaseY(29) = WaistDartCenter.Y

            BaseX(30) = WaistLeft.X
            BaseY(30) = WaistLeft.Y
            BaseX(31) = -WaistLeft.X
            BaseY(31) = WaistLeft.Y

            BaseX(32) = SideTop.X
            BaseY(32) = SideTop.Y
            BaseX(33) = -SideTop.X
            BaseY(33) = SideTop.Y

            BaseX(34) = SideDartCenter.X
            BaseY(34) = SideDartCenter.Y
            BaseX(35) = -SideDartCenter.X
            BaseY(35) = SideDartCenter.Y

            BaseX(36) = SideBottom.X
            BaseY(36) = SideBottom.Y
            BaseX(37) = -SideBottom.X
            BaseY(37) = SideBottom.Y

            BaseX(38) = ArmscyeTop.X
            BaseY(38) = ArmscyeTop.Y
            BaseX(39) = -ArmscyeTop.X
            BaseY(39) = ArmscyeTop.Y

            BaseX(40) = ArmscyeDartCenter.X
            BaseY(40) = ArmscyeDartCenter.Y
            BaseX(41) = -ArmscyeDartCenter.X
            BaseY(41) = ArmscyeDartCenter.Y

            BaseX(42) = ArmscyeBottom.X
            BaseY(42) = ArmscyeBottom.Y
            BaseX(43) = -ArmscyeBottom.X
            BaseY(43) = ArmscyeBottom.Y


            'Now, make the necessary Base Cooridnate file.
            For i As Integer = 0 To 50 - 7
                ' Offsets for 0 to 43, covering the armscye dart slots 38 to 43.
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next i

        Catch ex As Exception
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(methodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back bodice. It draws back widths from the body measurements, a waist dart starting at
    ''' CWDart(WaistCir), and a shoulder dart whose width is the amount the drafted back shoulder
    ''' exceeds ShLth. The slot order follows the front, but the even slot takes the negated X.
    ''' </summary>
    Friend Sub BodiceBack()

        'This subroutine is called when a dart is placed in the Back Parent Dart/Pleat area.

        Try

            'Initialize the global arrays.
            ReDim XCoor(50 + 2)
            ReDim YCoor(50 + 2)
            ' BaseX and BaseY run 0 to 62 while XCoor and YCoor run 0 to 52. Only slots 0 to 31
            ' and 44 to 51 get base values, and the loop reads 0 to 51.
            ReDim BaseX(50 + 12)
            ReDim BaseY(50 + 12)

            'Now assign the number of darts being placed in this pattern piece.
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)
            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            'Now assign all of the base values depending on the body type selected.
            Select Case udtGlobal.BodyType
                Case 0 'Women
                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, _
                                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 1 'Men
                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, _
                                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 2 'Children
                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, _
                                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

            End Select

            '***************************************************
            'This section gets the design elements after they are needed for the base values.
            '***************************************************
            GetChest(ChestCir, UnderBust, FChest, BChest)
            ' Literal 0s fill the front waist and hip arguments, since this routine works only
            ' with back values.
            GetWaist(WaistCir, 0, BWaist)
            GetHip(HipCir, 0, BHip)

            ' Both branches replace all three back widths, so HipCir 40 gives BHip 10, or 5 with a
            ' side panel, whatever GetHip produced.
            If SidePanelFlag = 1 Then 'The pattern piece being placed uses a side panel, not a side dart.
                BChest = ChestCir / 8
                BWaist = WaistCir / 8
                BHip = HipCir / 8
            Else
                BChest = ChestCir / 4
                BWaist = WaistCir / 4
                BHip = HipCir / 4
            End If
            '***************************************************

            BSw = BackShwd / 2
            Blade = BSw - 0.5
            ' Neck is half NeckCir less 1, halved again, less 0.25, so NeckCir 14 gives (7 - 1) /
            ' 2 - 0.25 = 2.75. Blade sits 0.5 inside the half back shoulder BSw, and Bladelvl is
            ' 3.5 below BShHt.
            Neck = ((NeckCir / 2) - 1) / 2 - 0.25
            Bladelvl = BShHt - 3.5

            'Set the points for the waistdart
            BWaistDart = (BHip - 0.75 - BWaist) / 2

            'Locate side waist
            BSideWaist.X = BHip - 0.75
            ' BWaistDart is half the gap between the side waist (BHip - 0.75) and BWaist. BHip 10
            ' and BWaist 7 give (10 - 0.75 - 7) / 2 = 1.125, with the side waist at X 9.25.
            BSideWaist.Y = 0

            'Locate armscye points
            BArmAtSide.X = BChest
            BArmAtSide.Y = Depth

            'Locate waist dart points
            WaistLeft.X = CWDart(WaistCir)
            WaistLeft.Y = 0
            ' The back waist dart runs outward from CWDart(WaistCir) by BWaistDart, so here
            ' WaistLeft is the inner end, the reverse of the front layout.
            WaistRight.X = WaistLeft.X + BWaistDart
            WaistRight.Y = 0
            LocateMid(WaistLeft, WaistRight, WaistDartCenter)

            'Locate shoulders with darts
            ShldNeck.X = Neck
            ShldNeck.Y = Cb
            ' The undarted back shoulder runs from the neck point (Neck, Cb) to the arm point
            ' (BSw, BShHt).
            ShldArm.X = BSw
            ShldArm.Y = BShHt

            'Save the new shoulder length
            Bshlth = LINELENGTH(ShldNeck, ShldArm)

            ' BShldDiff is how much longer the drafted back shoulder is than ShLth, and it becomes
            ' the shoulder dart's width. For example, 5.5 against 5 gives 0.5; a zero result
            ' leaves both dart ends on MidShlth.
            BShldDiff = Bshlth - ShLth

            'Locate Shoulder Dart Points
            LocateMid(ShldNeck, ShldArm, MidShlth)
            dpP0.X = 0
            dpP0.Y = CbWaist
            ' The dart tip is 3 along the line from the shoulder middle toward (0, CbWaist). Each
            ' end is BShldDiff / 2 from MidShlth toward its own shoulder end, so 0.5 gives 0.25
            ' each way.
            Locate(MidShlth, dpP0, 3, BShoulderDtPt)
            Locate(MidShlth, ShldNeck, BShldDiff / 2, LeftDt)

            ' RightDt is first placed on the shoulder line, then moved along the tip-to-RightDt
            ' line to the length of the LeftDt leg, so both dart legs match. LegLength must be
            ' taken from LeftDt before RightDt is first set.
            LegLength = LINELENGTH(LeftDt, BShoulderDtPt)
            Locate(MidShlth, ShldArm, BShldDiff / 2, RightDt)
            Locate(BShoulderDtPt, RightDt, LegLength, RightDt)

            LocateMid(RightDt, LeftDt, ShoulderDartCenter)

            'Create the global arrary of base coordinates for the back pattern.
            BaseX(0) = 0
            BaseY(0) = 0  'Control Point Pattern

            'Center Front
            BaseX(1) = 0
            BaseY(1) = -Outseam

            'Center Back
            BaseX(2) = 0
            BaseY(2) = 0

            'Center Back at Neck 
            BaseX(3) = 0
            BaseY(3) = Cb

            'Shoulder at Neck
            BaseX(4) = -ShldNeck.X
            BaseY(4) = ShldNeck.Y
            ' On the back the even slot holds the negated X and the odd slot the positive one, the
            ' reverse of the front routines. Slots 6 and 7 repeat the neck point where the front
            ' has MidNeck.
            BaseX(5) = ShldNeck.X
            BaseY(5) = ShldNeck.Y

            BaseX(6) = -ShldNeck.X
            BaseY(6) = ShldNeck.Y
            BaseX(7) = ShldNeck.X
            BaseY(7) = ShldNeck.Y

            'Shoulder at Arm
            BaseX(8) = -BSw
            BaseY(8) = BShHt
            BaseX(9) = BSw
            BaseY(9) = BShHt

            'Mid Arm
            BaseX(10) = -Blade
            ' Slots 10 to 13 all use the blade point (Blade, Bladelvl), so the lower armscye slots
            ' repeat the mid arm slots.
            BaseY(10) = Bladelvl
            BaseX(11) = Blade
            BaseY(11) = Bladelvl

            BaseX(12) = -Blade
            BaseY(12) = Bladelvl
            BaseX(13) = Blade
            BaseY(13) = Bladelvl

            'Arm At Side
            BaseX(14) = -BArmAtSide.X
            BaseY(14) = BArmAtSide.Y
            BaseX(15) = BArmAtSide.X
            BaseY(15) = BArmAtSide.Y

            'Side Waist
            BaseX(16) = -BSideWaist.X
            BaseY(16) = BSideWaist.Y
            BaseX(17) = BSideWaist.X
            BaseY(17) = BSideWaist.Y

            'Side Hip
            BaseX(18) = -BHip
            BaseY(18) = -HipDepth

            BaseX(19) = BHip
            BaseY(19) = -HipDepth

            'Side Hem
            BaseX(20) = -BHip
            BaseY(20) = -Outseam
            BaseX(21) = BHip
            BaseY(21) = -Outseam

            'Waist Dart
            BaseX(22) = -WaistDartCenter.X
            ' Slots 22 to 25 form a vertical through the waist dart centre, from 1 below the
            ' underarm level Depth down to hip depth.
            BaseY(22) = (BArmAtSide.Y - 1)

            BaseX(23) = WaistDartCenter.X
            BaseY(23) = (BArmAtSide.Y - 1)

            BaseX(24) = -WaistDartCenter.X
            BaseY(24) = -HipDepth

            BaseX(25) = WaistDartCenter.X
            BaseY(25) = -HipDepth

            'Waist Dart
            BaseX(26) = -WaistRight.X
            BaseY(26) = WaistRight.Y

            BaseX(27) = WaistRight.X
            BaseY(27) = WaistRight.Y

            BaseX(28) = -WaistDartCenter.X
            BaseY(28) = WaistDartCenter.Y

            BaseX(29) = WaistDartCenter.X
            BaseY(29) = WaistDartCenter.Y

            BaseX(30) = -WaistLeft.X
            BaseY(30) = WaistLeft.Y

            BaseX(31) = WaistLeft.X
            BaseY(31) = WaistLeft.Y


            '***************************************
            'Shoulder Dart Points
            BaseX(44) = -RightDt.X
            ' Slots 32 to 43 are left at zero. The shoulder dart fixed end, centre and other end
            ' go in 44 to 49 as on the front, and the dart tip goes in 50 and 51.
            BaseY(44) = RightDt.Y

            BaseX(45) = RightDt.X
            BaseY(45) = RightDt.Y

            BaseX(46) = -ShoulderDartCenter.X
            BaseY(46) = ShoulderDartCenter.Y

            BaseX(47) = ShoulderDartCenter.X
            BaseY(47) = ShoulderDartCenter.Y

            BaseX(48) = -LeftDt.X
            BaseY(48) = LeftDt.Y

            BaseX(49) = LeftDt.X
            BaseY(49) = LeftDt.Y

            BaseX(50) = -BShoulderDtPt.X
            BaseY(50) = BShoulderDtPt.Y

            BaseX(51) = BShoulderDtPt.X
            BaseY(51) = BShoulderDtPt.Y


            'Now, make the necessary Base Cooridnate file.
            For i As Integer = 0 To 50 + 1
                ' Offsets run to 51, the last slot the dart tip uses, within XCoor's 0 to 52.
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next i

        Catch ex As Exception
            ' Failures are reported under this routine's name, leaving any unreached offsets at
            ' zero.
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(methodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Base for a shoulder strap. It uses only Cf and Cb from the body measurements, halving each
    ''' into a width placed on Y = 0 either side of the origin, and fills four slots.
    ''' </summary>
    Friend Sub ShoulderStrap()

        ' This local is what the Get…BaseValues calls below receive, so the module-level WaistCir
        ' is left as it was.
        Dim WaistCir As Double = 0

        Try

            'ASSIGN THE GLOBAL VALUES FOR THIS PATTERN PIECE
            '-----------------------------------------------
            ReDim XCoor(1 + 4 - 1)
            ReDim YCoor(1 + 4 - 1)
            ' Entries 0 to 4; the loop fills 0 to 3.
            ReDim BaseX(1 + 4 - 1)
            ReDim BaseY(1 + 4 - 1)

            ' No udtPatterns or SidePanelFlag is read here. With a BodyType other than 0, 1 or 2,
            ' Cf and Cb keep whatever the last routine loaded.
            Select Case udtGlobal.BodyType
                Case 0 'Women
                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, _
                                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 1 'Men
                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, _
                                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 2 'Children
                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, _
                                         Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                                         ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

            End Select

            Dim cBac, cFrt As Double

            ' Cf 14 and Cb 16 give cFrt 7 and cBac 8, which puts slot 1 at X -8 and slot 3 at X 7,
            ' with slots 0 and 2 at the origin.
            cFrt = Cf / 2
            cBac = Cb / 2

            'Needed values, Shoulder Strap(TOP)
            'Initialize the global arrays.
            BaseX(0) = 0
            BaseY(0) = 0  'Control Point Pattern

            BaseX(1) = -cBac
            BaseY(1) = 0    '(CB)    Back of Neck to Waist Line

            BaseX(2) = 0
            BaseY(2) = 0

            'Width of Strap At Front of Shoulder Depth from Neck Point
            BaseX(3) = cFrt
            BaseY(3) = 0    '(CF)    Waist to Neckpoint - Across bottom of Bust Line to point

            'Now, make the Base Cooridnate file.
            For i As Integer = 0 To 3
                ' Same client-minus-base rule, over the four strap slots only.
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next

        Catch ex As Exception
            ' Errors are logged under this routine's name and not raised further.
            Dim methodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(methodName, ex)
        End Try

    End Sub

End Module
