''' <summary>
''' Builds client-sized coverall block patterns from body measurements and writes them as coordinate
''' pairs into the shared ClientX and ClientY arrays. Each Friend Sub loads the measurements for the
''' current body type into module-level fields. It then derives front or back widths, constructs
''' dart points and writes each point together with its mirror across the centre line. Six front
''' procedures differ in where the bust dart is moved (shoulder, neck, centre, waist, side,
''' armscye), while the back procedure drafts a waist dart and a shoulder dart. Every procedure
''' resets both arrays first, so a caller must read the slots before making the next call. Slots 38
''' to 43 always hold the waist dart and slots 76 and 77 the princess line at the hem.
''' </summary>
Module modCoverallsClient
    '*************************************************************************************************
    '*   Show relevant DARTS
    Private ShLth, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, Crotch, BChest As Double
    ''' <summary>
    ''' Cwd is the CWDart result that fixes one leg of every waist dart. Depth is the armscye-depth
    ''' height each underarm point starts at, and Cb is the centre-back neck height. BSw, Blade and
    ''' Neck are widths that only the back draft derives, from back shoulder width and neck
    ''' circumference.
    ''' </summary>
    Private Cwd, Depth, Cb, BSw, Blade, Neck As Double
    ''' <summary>
    ''' BWaist and BHip end up as eighths or quarters of the waist and hip circumferences in the
    ''' back draft. CbWaist is the height the back shoulder dart is pointed toward, and Bladelvl
    ''' sits a fixed 3.5 below BShHt.
    ''' </summary>
    Private BWaist, BHip, CbWaist, Bladelvl As Double
    ''' <summary>
    ''' BShHt is the back shoulder height and Bshlth the straight drafted back shoulder length.
    ''' KneeDepth is written unchanged to slots 32 and 33, and Bhem is the back hem width. Bhip4 and
    ''' Grain are quarter-hip figures computed along the way.
    ''' </summary>
    Private BShHt, Bshlth, Bhip4, KneeDepth, Grain, Bhem As Double
    ''' <summary>
    ''' BShldDiff is how much longer the drafted back shoulder is than the measured ShLth, and it
    ''' becomes the opening of the back shoulder dart. SideLength is the back underarm-to-waist seam
    ''' length.
    ''' </summary>
    Private BShldDiff, SideLength As Double
    ''' <summary>
    ''' Cf is the centre-front height used for the front neck slots, and FShHt is the front shoulder
    ''' height. LegLength is a scratch radius that is measured again before every rotation, because
    ''' each rotated point has its own distance from the pivot.
    ''' </summary>
    Private Cf, ChestCir, FShHt, LegLength As Double
    Private ShWrist As Double
    Private BicepCir As Double
    Private WristCir As Double
    Private CrotchLength As Double
    ''' <summary>
    ''' BCrotchExt is half the back hip width less 0.75. The back draft writes this one X value, or
    ''' its mirror, to all of slots 24 to 29.
    ''' </summary>
    Private BCrotchExt As Double
    Private SideBottomLength As Double
    Private SideTopLength As Double
    Private BSideseamLength As Double
    '   Side Waist Darts
    Private dSideDartAngle As Double
    Private iNumDarts As Integer
    ''' <summary>
    ''' iNumBelowDarts only matters in the back draft. There, zero keeps the underarm at (BChest,
    ''' Depth), and any other count re-places it along the side seam.
    ''' </summary>
    Private iNumBelowDarts As Integer
    ''' <summary>
    ''' iNumAboveWaistDarts decides, in the rotating front procedures, whether the waist dart's
    ''' angle is added to the rotation: zero adds it, and any other count leaves it out.
    ''' </summary>
    Private iNumAboveWaistDarts As Integer
    '   Waist Darts
    Private dWaistDartAngle As Double
    ''' <summary>
    ''' dNewDartAngle is the total swing applied about BustPt to the points above the bust line.
    ''' Every procedure that reads it sets it first in the same call.
    ''' </summary>
    Private dNewDartAngle As Double

    '       Front Parameters
    Private FrntShwd, FSlope, UnderBust, BustDepth, BustApex, FChest, BWaistDart, FWDart As Double
    ''' <summary>
    ''' Ff is the front length: BustDepth is subtracted from it to place the bust point, and the
    ''' shoulder-neck point sits at that height. FSW is the front shoulder width, and FSW less 0.25
    ''' becomes Chest. FShrise is the distance of the shoulder-neck point from the centre line.
    ''' </summary>
    Private Ff, FSW, BodyWidth, Chest, FWaist, FHip, RiseA, RiseB, FShrise As Double
    ''' <summary>
    ''' DartAngle is the waist dart's angle seen from BustPt, used to swing copies of the side seam.
    ''' Fhip4 is a quarter of FHip and sizes the crotch slots, and Fhem is the front hem width.
    ''' </summary>
    Private DartLength, DartAngle, dAngle, Fhip4, Fhem As Double
    '       Points

    Private WaistLeft As Point2d
    Private WaistRight As Point2d
    Private WaistDartCenter As Point2d
    '   Points for Shoulder Darts
    Private ShoulderLeft As Point2d
    Private ShoulderRight As Point2d
    Private ShoulderDartCenter As Point2d
    '   Points for Center Darts
    Private CenterTop As Point2d
    Private CenterBottom As Point2d
    Private CenterDartCenter As Point2d
    '   Points for Side Darts
    Private SideBottom As Point2d
    Private SideTop As Point2d
    Private SideDartCenter As Point2d
    '   Points for Neck Darts
    Private NeckRight As Point2d
    Private NeckLeft As Point2d
    Private NeckDartCenter As Point2d
    '   Points for Armscye Darts
    Private ArmscyeBottom As Point2d
    Private ArmscyeTop As Point2d
    Private ArmscyeDartCenter As Point2d

    ''' <summary>
    ''' dpP0 is a scratch point. In the front it sits one unit right of BustPt so that FindInt gets
    ''' a horizontal line; in the back it is a target point for Locate.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d

    ''' <summary>
    ''' BustPt is the apex of every front dart and the pivot of every front rotation, so moving it
    ''' shifts the whole front dart system.
    ''' </summary>
    Private BustPt As Point2d
    ''' <summary>
    ''' BShoulderDtPt is the back shoulder dart apex, 3 units from the shoulder midpoint toward the
    ''' centre back at CbWaist height.
    ''' </summary>
    Private BShoulderDtPt As Point2d

    Private ShldArm As Point2d
    ''' <summary>
    ''' MidShlth is the midpoint of the straight back shoulder line, and both back shoulder dart
    ''' legs are measured out from it.
    ''' </summary>
    Private MidShlth As Point2d
    Private PrincessAtHem As Point2d
    Private NewSideArm As Point2d
    ''' <summary>
    ''' NewTopLeg is the underarm point swung by DartAngle. It serves only as one end of the rotated
    ''' side seam line that the dart legs are intersected with.
    ''' </summary>
    Private NewTopLeg As Point2d
    Private NewBotLeg As Point2d
    ''' <summary>
    ''' MidLowerArmscye begins at the underarm point. The waist procedure pulls it 0.25 inward; the
    ''' rotating procedures swing it with ArmAtSide, so there it matches ArmAtSide.
    ''' </summary>
    Private MidLowerArmscye As Point2d
    ''' <summary>
    ''' MidArmscye is the mid-armhole point, halfway between armscye depth and Cf. The shoulder,
    ''' neck and centre procedures overwrite it with its rotated copy, so slot 12 may hold either
    ''' position.
    ''' </summary>
    Private MidArmscye As Point2d
    Private DartEnd As Point2d
    ''' <summary>
    ''' ShldNeck and ShldArm are the neck and arm ends of the back shoulder, whose straight length
    ''' sets the back shoulder dart.
    ''' </summary>
    Private ShldNeck As Point2d
    Private MidShoulder As Point2d
    ''' <summary>
    ''' LeftDt and RightDt are the back shoulder dart legs. They end at equal distances from
    ''' BShoulderDtPt.
    ''' </summary>
    Private LeftDt As Point2d
    Private RightDt As Point2d
    ''' <summary>
    ''' SideWaist is where the side seam meets the waist line, 0.75 inside the front or back hip
    ''' width.
    ''' </summary>
    Private SideWaist As Point2d
    Private MidPoint As Point2d
    Private OldPoint As Point2d
    ''' <summary>
    ''' ShoulderAtNeck is the neck end of the front shoulder. The neck and centre procedures rotate
    ''' it in place.
    ''' </summary>
    Private ShoulderAtNeck As Point2d
    ''' <summary>
    ''' MidNeck sits 0.6875 beyond FShrise and 0.8125 above Cf. The centre procedure rotates it in
    ''' place; the neck procedure only copies and rotates copies of it.
    ''' </summary>
    Private MidNeck As Point2d
    Private ShoulderAtArm As Point2d
    ''' <summary>
    ''' CenterAtNeck is the top of the centre front. The centre procedure rotates it, and the waist
    ''' procedure writes it unrotated.
    ''' </summary>
    Private CenterAtNeck As Point2d
    ''' <summary>
    ''' ArmAtSide is the underarm point on the side seam. In the back, its placement depends on
    ''' iNumBelowDarts.
    ''' </summary>
    Private ArmAtSide As Point2d
    ''' <summary>
    ''' PtA and PtB are scratch line ends used to place the back underarm point when below-waist
    ''' darts exist.
    ''' </summary>
    Private PtA As Point2d
    Private PtB As Point2d
    Private Int1 As Point2d
    Private Int2 As Point2d
    Private P0 As Point2d
    Private p1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private P4 As Point2d
    ''' <summary>
    ''' Moves the bust dart into the shoulder. The waist dart is built symmetric about BustPt, and
    ''' the side dart is found where the side seam crosses bust level. Both dart angles are
    ''' measured, and every point above the bust line (shoulder-at-arm, mid armscye, lower armscye,
    ''' side top) is swung about BustPt by the combined angle. The shoulder dart opens between the
    ''' unrotated shoulder midpoint and its swung copy, and slots 0 to 61 plus 76 and 77 are filled.
    ''' </summary>
    Friend Sub CoverallShoulderDartsClient()
        '*************************************************************************************************
        '*   This procedure draws the Shoulder Darts Bodice Front.
        '*************************************************************************************************

        ReDim ClientX(78)
        ' ReDim without Preserve discards the previous pattern's coordinates. Slots this procedure
        ' never assigns (62 to 75 and 78) therefore hold the element default, not another
        ' pattern's points.
        ReDim ClientY(78)

        ' Everything after the reset is inside the Try, so a failure in a helper stops the filling
        ' at that step. Slots already written keep their values, and later ones stay at the reset
        ' default.
        Try
            ' The dart counts are read for the piece index giPieceCounter, so the caller must set
            ' that index first. Of the three counts, only iNumAboveWaistDarts changes the geometry
            ' in this procedure.
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)
            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            ' BodyType chooses which measurement getter fills the module fields passed to it. A
            ' value other than 0, 1 or 2 matches no Case, so the fields keep whatever an earlier
            ' call left in them.
            Select Case udtGlobal.BodyType
                Case Is = 0 'Women
                    ' All three getters take one long positional argument list in the same order.
                    ' A new measurement must go into the same position in every call of all seven
                    ' procedures, or values shift into the wrong fields.
                    Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir,
                                               Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt,
                                               BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case Is = 1 'Men
                    Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir,
                                               Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt,
                                               BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case Is = 2 'Children
                    Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir,
                                              Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt,
                                              BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            '   Calculate the Chest, Waist, and Hip for the Sloper
            Call GetChest(ChestCir, UnderBust, FChest, BChest)
            ' The branch below reassigns FChest, FWaist and FHip from the circumferences alone.
            ' Whatever these calls leave in the front fields therefore never reaches the slots.
            Call GetWaist(WaistCir, FWaist, BWaist)
            Call GetHip(HipCir, FHip, BHip)

            ' With SidePanelFlag 1 the front is split into eighths instead of quarters. For
            ' example, ChestCir 36 gives FChest 4.5 with side panels and 9 without, which moves
            ' ArmAtSide and SideWaist inward by half.
            If SidePanelFlag = 1 Then
                '       Divide the Chest, Waist, and Hip measurements in eighths
                FChest = ChestCir / 8.0#
                FWaist = WaistCir / 8.0#
                FHip = HipCir / 8.0#
            Else
                '       Divide the Chest, Waist, and Hip measurements in quarters
                FChest = ChestCir / 4.0#
                FWaist = WaistCir / 4.0#
                FHip = HipCir / 4.0#
            End If

            '****************************************************************************
            '   Calculate the drawing points and dart values
            '****************************************************************************
            Cwd = CWDart(WaistCir)

            BodyWidth = ChestCir / 2.0#
            ' Chest is the front shoulder width pulled in by 0.25 and becomes the X of MidArmscye;
            ' FSW 7 gives 6.75.
            Chest = FSW - 0.25#

            ' BustPt sits half the bust-apex span out from the centre line and BustDepth below Ff.
            ' BustApex 7, Ff 17 and BustDepth 10 give (3.5, 7).
            BustPt.X = BustApex / 2.0#
            BustPt.Y = Ff - BustDepth

            ' FWDart is twice the gap between BustPt.X and Cwd, so a dart centred on BustPt.X has
            ' its inner leg exactly at Cwd. For example, BustPt.X 3.5 and Cwd 1.5 give FWDart 4,
            ' WaistRight.X 1.5 and WaistLeft.X 5.5. If Cwd exceeds BustPt.X, FWDart turns negative
            ' and the two legs trade sides.
            FWDart = (BustPt.X - Cwd) * 2.0#

            '------------------------------------------------------------------------
            ' The ORIGIN of this drawing is the Center Bustpoint
            '------------------------------------------------------------------------
            ' Find the MID POINT of the SHOULDER at the NECK measurement.
            ' Shoulder to Neck
            ShoulderAtNeck.X = FShrise
            ' The shoulder's neck end uses the front length Ff as its height and FShrise as its
            ' distance from the centre line.
            ShoulderAtNeck.Y = Ff

            ' Find the MID POINT to ALIGN the FRONT and BACK SHOULDERS at the BACK Side Seam.
            MidNeck.X = FShrise + 0.6875
            ' The offsets 0.6875 across and 0.8125 up are fixed, and every front procedure repeats
            ' them.
            MidNeck.Y = Cf + 0.8125

            ' Shoulder to Sleeve
            ShoulderAtArm.X = FSW
            ' ShoulderAtArm starts unrotated at the front shoulder width and height. It is rotated
            ' in place later, so its unrotated position survives only inside ShoulderRight, which
            ' is taken first.
            ShoulderAtArm.Y = FShHt

            ' Armscye depth
            ArmAtSide.X = FChest
            ' The underarm X is the front chest share chosen by SidePanelFlag, so it halves when
            ' side panels are on.
            ArmAtSide.Y = Depth

            ' Mid Bustpoint to Side Seam
            MidArmscye.X = Chest
            ' MidArmscye lies halfway between armscye depth and Cf; Depth 9 and Cf 15 give Y 12.
            MidArmscye.Y = ((Cf - Depth) / 2.0#) + Depth

            ' MidLowerArmscye starts as a copy of ArmAtSide, and both are later swung by the same
            ' angle, so slots 14 and 16 end up holding the same point.
            MidLowerArmscye.X = ArmAtSide.X
            MidLowerArmscye.Y = ArmAtSide.Y

            ' SideWaist uses the hip share FHip less 0.75, not FWaist; FHip 10 gives X 9.25 on the
            ' waist line.
            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0.0#

            '=========================================================================
            Call LocateMid(ShoulderAtNeck, ShoulderAtArm, ShoulderRight)
            '=========================================================================

            ' Mid Waist Dart
            ' Front Waist is NOT to be changed.
            ' As you can notice, 
            ' the Center Line of the Garment Front is located at the Center Line of the Bustpoint (Origin).
            WaistLeft.X = BustPt.X + (FWDart / 2.0#)
            ' The waist legs sit on Y 0, which makes Y 0 the waist line for every slot. Heights
            ' above it are positive, and hem, hip and crotch depths are negated to fall below it.
            WaistLeft.Y = 0.0#

            ' WaistRight.X works out to Cwd, and WaistLeft.X to twice BustPt.X less Cwd.
            WaistRight.X = BustPt.X - (FWDart / 2.0#)
            WaistRight.Y = 0.0#
            ' DartAngle is the angle CalcAngle returns at BustPt between the two waist legs. It is
            ' the amount by which the side seam copies are swung next.
            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

            ' WaistDartCenter falls on the waist line directly below BustPt, because the legs are
            ' symmetric about BustPt.X.
            Call LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            '*************************************************************************************************
            '   Find the Armscye Point on the Side Seam of the Front Bodice.
            '   Locate a point in a straight line
            '*************************************************************************************************
            dpP0.X = BustPt.X + 1.0#
            ' dpP0 lies one unit right of BustPt at the same height, so BustPt and dpP0 define the
            ' horizontal bust line. FindInt returns SideTop where the straight seam from ArmAtSide
            ' to SideWaist crosses that line.
            dpP0.Y = BustPt.Y
            Call FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)

            ' LegLength is the radius from BustPt to SideTop. LinePt then swings that radius by
            ' DartAngle to produce SideBottom, so SideBottom starts at the same distance from
            ' BustPt as SideTop.
            LegLength = LINELENGTH(SideTop, BustPt)
            '   Create a duplicate at the Dart Angle
            Call LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)
            '   Create a duplicate point as an alignment marker for the side seam
            '   of the Bodice.
            '   Create another point that will rotate UP to intersect with the Armscye
            '   curvature.  This will give you a reference point similar to the book
            '   "Kinetic Dress Design"
            LegLength = LINELENGTH(ArmAtSide, BustPt)
            ' NewTopLeg is the underarm point swung by DartAngle. Joined to SideWaist, it forms
            ' the rotated seam that the next two calls intersect.
            Call LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)

            ' SideTop is both a line end and the output. The line from BustPt through the old
            ' SideTop is cut by the seam from NewTopLeg to SideWaist, and the old SideTop is lost.
            Call FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
            ' SideBottom is moved the same way along its own line from BustPt, so both side dart
            ' legs now end on the rotated seam.
            Call FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)
            ' Each leg was moved along its own line through BustPt, so this angle depends on the
            ' legs' directions rather than their new lengths.
            dSideDartAngle = CalcAngle(BustPt, SideTop, SideBottom)
            ' dWaistDartAngle repeats the DartAngle measurement on the same three points, so it
            ' gives the same value.
            dWaistDartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
            ' With no darts above the waist, the waist dart's angle is folded into the moved dart
            ' as well: angles of 0.15 and 0.15 give 0.3. With any above-waist dart, only the side
            ' angle is moved.
            If iNumAboveWaistDarts = 0 Then
                dNewDartAngle = dSideDartAngle + dWaistDartAngle
            Else
                dNewDartAngle = dSideDartAngle
            End If

            ' Roation of the Left Shoulder
            LegLength = LINELENGTH(ShoulderRight, BustPt)
            ' ShoulderLeft is the shoulder midpoint swung by dNewDartAngle. ShoulderRight is not
            ' moved, so the dart opens between them on the shoulder.
            Call LinePt(BustPt, ShoulderRight, LegLength, dNewDartAngle, ShoulderLeft)

            ' Rotate from Charted Size to Custom Fit the new Shoulder Sleeve seam
            ' Shoulder to Arm
            LegLength = LINELENGTH(ShoulderAtArm, BustPt)
            ' ShoulderAtArm is swung in place by the same angle, so the armhole end of the
            ' shoulder follows the rotated side of the dart.
            Call LinePt(BustPt, ShoulderAtArm, LegLength, dNewDartAngle, ShoulderAtArm)

            LegLength = LINELENGTH(MidArmscye, BustPt)
            ' ArmscyeBottom receives the swung MidArmscye. MidArmscye is still unrotated at this
            ' point, which the following copies rely on.
            Call LinePt(BustPt, MidArmscye, LegLength, dNewDartAngle, ArmscyeBottom)

            ' Set ARMSCYE BOTTOM equal to MIDARMSCYE
            ArmscyeTop.X = MidArmscye.X
            ' ArmscyeTop keeps the unrotated MidArmscye before MidArmscye is overwritten with the
            ' swung copy. These two assignments must stay in this order, or both armscye legs
            ' become the rotated point.
            ArmscyeTop.Y = MidArmscye.Y

            MidArmscye.X = ArmscyeBottom.X
            ' From here MidArmscye equals ArmscyeBottom, so slot 12 shows the rotated mid-armhole
            ' and slot 50 the original.
            MidArmscye.Y = ArmscyeBottom.Y

            '   rotate from Charted Size to Custom Fit the new Side Seam
            LegLength = LINELENGTH(MidLowerArmscye, BustPt)
            ' MidLowerArmscye, ArmAtSide and SideTop all swing by dNewDartAngle, so the whole side
            ' seam above the bust line follows the rotation.
            Call LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)

            LegLength = LINELENGTH(ArmAtSide, BustPt)
            Call LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)

            LegLength = LINELENGTH(SideTop, BustPt)
            Call LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)

            LegLength = LINELENGTH(SideBottom, BustPt)
            ' SideBottom swings by the waist angle alone rather than the full dNewDartAngle, so
            ' the two side legs move by different amounts.
            Call LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)
            '*************************************************************************************************
            '   Locate the Mid Point on the DARTS
            '*************************************************************************************************
            Call LocateMid(SideTop, SideBottom, SideDartCenter)
            ' Each dart centre is the midpoint of its two legs. The armscye centre lies between
            ' the original and swung mid-armhole points.
            Call LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)
            ' ShoulderDartCenter lies midway between the fixed and swung shoulder midpoints.
            Call LocateMid(ShoulderRight, ShoulderLeft, ShoulderDartCenter)
            '*************************************************************************************************
            '   Princess
            '*************************************************************************************************
            PrincessAtHem.X = BustPt.X
            ' The princess line drops straight down from BustPt.X to the hem depth.
            PrincessAtHem.Y = -Outseam
            '*************************************************************************************************
            '   Front Leg Grain
            '   Divide the Hip measurement by 4 - in front and back
            '   For the bodice's second dart
            '*************************************************************************************************
            Fhip4 = FHip / 4.0#
            ' Grain is 0.625 times FHip: FHip 10 gives Fhip4 2.5 and Grain 6.25.
            Grain = (FHip + Fhip4) / 2.0#
            ' Fhem is three quarters of a quarter of the hip plus one. HipCir 39 gives 7.5, which
            ' is written as ±3.75 in slots 22, 23 and 30 to 33.
            Fhem = 0.75 * (HipCir + 1.0#) / 4.0#

            ' Slots 0 to 5 lie on the centre line: 0 and 3 are both the origin, 1 the hem, 2 the
            ' crotch depth, and 4 and 5 the centre-front neck. From slot 6 onward, slots come in
            ' pairs at the same Y with opposite X values.
            ClientX(0) = 0.0#
            ClientY(0) = 0.0#
            ClientX(1) = 0.0#
            ClientY(1) = -Outseam
            ClientX(2) = 0.0#
            ClientY(2) = -Crotch
            ClientX(3) = 0.0#
            ClientY(3) = 0.0#
            ClientX(4) = 0.0#
            ClientY(4) = Cf
            ClientX(5) = 0.0#
            ClientY(5) = Cf
            ClientX(6) = ShoulderAtNeck.X
            ClientY(6) = ShoulderAtNeck.Y
            ClientX(7) = -ShoulderAtNeck.X
            ClientY(7) = ShoulderAtNeck.Y
            ClientX(8) = MidNeck.X
            ClientY(8) = MidNeck.Y
            ClientX(9) = -MidNeck.X
            ClientY(9) = MidNeck.Y

            ' The armhole slots 10 to 17 take the points after rotation, so they describe the
            ' closed-dart shape, not the charted one.
            ClientX(10) = ShoulderAtArm.X
            ClientY(10) = ShoulderAtArm.Y
            ClientX(11) = -ShoulderAtArm.X
            ClientY(11) = ShoulderAtArm.Y
            ClientX(12) = MidArmscye.X
            ClientY(12) = MidArmscye.Y
            ClientX(13) = -MidArmscye.X
            ClientY(13) = MidArmscye.Y

            ClientX(14) = MidLowerArmscye.X
            ClientY(14) = MidLowerArmscye.Y
            ClientX(15) = -MidLowerArmscye.X
            ClientY(15) = MidLowerArmscye.Y
            ClientX(16) = ArmAtSide.X
            ClientY(16) = ArmAtSide.Y
            ClientX(17) = -ArmAtSide.X
            ClientY(17) = ArmAtSide.Y

            ' Slots 18 and 19 carry the side waist, the one side seam point that never rotates.
            ClientX(18) = SideWaist.X
            ClientY(18) = SideWaist.Y
            ClientX(19) = -SideWaist.X
            ClientY(19) = SideWaist.Y

            ' The hip marks use the full FHip, not the 0.75 inset used at the side waist.
            ClientX(20) = FHip
            ClientY(20) = -HipDepth
            ClientX(21) = -FHip
            ClientY(21) = -HipDepth
            ClientX(22) = Fhem / 2.0#
            ClientY(22) = -Outseam
            ClientX(23) = -(Fhem / 2.0#)
            ClientY(23) = -Outseam
            ' Slots 24 to 29 shape the crotch. With FHip 10 and Fhip4 2.5, slot 24 is (0.625,
            ' -Crotch+0.625), slots 26 and 27 are ±2.5 at -Crotch, and slots 28 and 29 are ±1.75
            ' at -Crotch-2.5.
            ClientX(24) = (Fhip4 / 4.0#)
            ClientY(24) = -Crotch + (Fhip4 / 4.0#)
            ClientX(25) = -(Fhip4 / 4.0#)
            ClientY(25) = -Crotch + (Fhip4 / 4.0#)
            ClientX(26) = -Fhip4
            ClientY(26) = -Crotch
            ClientX(27) = Fhip4
            ClientY(27) = -Crotch
            ClientX(28) = -Fhip4 + 0.75
            ClientY(28) = -Crotch - Fhip4
            ClientX(29) = -(-Fhip4 + 0.75)
            ClientY(29) = -Crotch - Fhip4
            ClientX(30) = -(Fhem / 2.0#)
            ClientY(30) = -Outseam
            ClientX(31) = (Fhem / 2.0#)
            ClientY(31) = -Outseam
            ClientX(32) = -(Fhem / 2.0#)
            ' KneeDepth is written without the minus sign used for HipDepth and Outseam. Its sign
            ' as delivered by the getter therefore decides which side of the waist line slots 32
            ' and 33 land on.
            ClientY(32) = KneeDepth
            ClientX(33) = (Fhem / 2.0#)
            ClientY(33) = KneeDepth

            ' Slots 34 and 35 are the dart apex BustPt, and slots 36 and 37 drop the same X to hip
            ' depth.
            ClientX(34) = BustPt.X
            ClientY(34) = BustPt.Y
            ClientX(35) = -BustPt.X
            ClientY(35) = BustPt.Y
            ClientX(36) = BustPt.X
            ClientY(36) = -HipDepth
            ClientX(37) = -BustPt.X
            ClientY(37) = -HipDepth

            ' Slots 38 to 43 hold the waist dart in the order right leg, centre, left leg, each
            ' followed by its mirror.
            ClientX(38) = WaistRight.X
            ClientY(38) = WaistRight.Y
            ClientX(39) = -WaistRight.X
            ClientY(39) = WaistRight.Y
            ClientX(40) = WaistDartCenter.X
            ClientY(40) = WaistDartCenter.Y
            ClientX(41) = -WaistDartCenter.X
            ClientY(41) = WaistDartCenter.Y
            ClientX(42) = WaistLeft.X
            ClientY(42) = WaistLeft.Y
            ClientX(43) = -WaistLeft.X
            ClientY(43) = WaistLeft.Y

            ' Slots 44 to 49 hold the side dart: top leg, centre, then bottom leg.
            ClientX(44) = SideTop.X
            ClientY(44) = SideTop.Y
            ClientX(45) = -SideTop.X
            ClientY(45) = SideTop.Y
            ClientX(46) = SideDartCenter.X
            ClientY(46) = SideDartCenter.Y
            ClientX(47) = -SideDartCenter.X
            ClientY(47) = SideDartCenter.Y

            ClientX(48) = SideBottom.X
            ClientY(48) = SideBottom.Y
            ClientX(49) = -SideBottom.X
            ClientY(49) = SideBottom.Y

            ' Slots 50 to 55 hold the armscye dart: original point, centre, rotated point.
            ClientX(50) = ArmscyeTop.X
            ClientY(50) = ArmscyeTop.Y
            ClientX(51) = -ArmscyeTop.X
            ClientY(51) = ArmscyeTop.Y
            ClientX(52) = ArmscyeDartCenter.X
            ClientY(52) = ArmscyeDartCenter.Y
            ClientX(53) = -ArmscyeDartCenter.X
            ClientY(53) = ArmscyeDartCenter.Y
            ClientX(54) = ArmscyeBottom.X
            ClientY(54) = ArmscyeBottom.Y
            ClientX(55) = -ArmscyeBottom.X
            ClientY(55) = ArmscyeBottom.Y

            ' Slots 56 to 61 hold the shoulder dart: fixed leg, centre, swung leg.
            ClientX(56) = ShoulderRight.X
            ClientY(56) = ShoulderRight.Y
            ClientX(57) = -ShoulderRight.X
            ClientY(57) = ShoulderRight.Y
            ClientX(58) = ShoulderDartCenter.X
            ClientY(58) = ShoulderDartCenter.Y
            ClientX(59) = -ShoulderDartCenter.X
            ClientY(59) = ShoulderDartCenter.Y
            ClientX(60) = ShoulderLeft.X
            ClientY(60) = ShoulderLeft.Y
            ClientX(61) = -ShoulderLeft.X
            ClientY(61) = ShoulderLeft.Y

            ' Slots 62 to 75 are skipped here, and 76 and 77 take the princess line at the hem.
            ClientX(76) = PrincessAtHem.X
            ClientY(76) = PrincessAtHem.Y
            ClientX(77) = -PrincessAtHem.X
            ClientY(77) = PrincessAtHem.Y

        Catch Excp As Exception
            ' The procedure name comes from reflection, so the error report names the failing
            ' procedure without a literal string.
            Dim strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Nothing in this Catch rethrows, so the procedure returns normally after a failure.
            ' Callers cannot assume every slot was set.
            GeneralError(strProcName, Excp)
        End Try

    End Sub
    ''' <summary>
    ''' Moves the bust dart into the neckline. It builds the same waist, side and shoulder darts as
    ''' the shoulder procedure and swings the same points. It also swings ShoulderAtNeck and adds a
    ''' neck dart between MidNeck and MidNeck's swung copy. Slots 64 to 69 receive the neck dart in
    ''' addition to everything the shoulder procedure writes.
    ''' </summary>
    Friend Sub CoverallNeckDartsClient()
        '*************************************************************************************************
        '*   This procedure draws the Neck Darts Front Block Pattern.
        '*************************************************************************************************

        ReDim ClientX(78)
        ' Slots 62, 63, 70 to 75 and 78 are never assigned here, so they keep the reset default.
        ReDim ClientY(78)
        Try
            ' Only iNumAboveWaistDarts, of the three counts, changes this procedure's geometry.
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)
            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            '   Initialize some of the values of the structure
            '   udtMeasurments
            Select Case udtGlobal.BodyType
                Case Is = 0 'Women
                    Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir,
                                                   Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt,
                                                   BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case Is = 1 'Men
                    Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir,
                                               Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt,
                                               BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case Is = 2 'Children
                    Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir,
                                              Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt,
                                              BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            '   Calculate the Chest, Waist, and Hip for the Sloper
            Call GetChest(ChestCir, UnderBust, FChest, BChest)
            Call GetWaist(WaistCir, FWaist, BWaist)
            ' The literal in the back-hip position means BHip is not passed here, so BHip keeps
            ' whatever it held before.
            Call GetHip(HipCir, FHip, 0.0#) ' Give only the FHip value

            ' The eighths-or-quarters choice halves every front width when side panels are on;
            ' HipCir 40 gives FHip 5 instead of 10.
            If SidePanelFlag = 1 Then
                '       Divide the Chest, Waist, and Hip measurements in eighths
                FChest = ChestCir / 8.0#
                FWaist = WaistCir / 8.0#
                FHip = HipCir / 8.0#
            Else
                '       Divide the Chest, Waist, and Hip measurements in quarters
                FChest = ChestCir / 4.0#
                FWaist = WaistCir / 4.0#
                FHip = HipCir / 4.0#
            End If

            '****************************************************************************
            '   Calculate the drawing points and dart values
            '****************************************************************************
            Cwd = CWDart(WaistCir)

            BodyWidth = ChestCir / 2.0#
            Chest = FSW - 0.25#

            BustPt.X = BustApex / 2.0#
            BustPt.Y = Ff - BustDepth

            ' FWDart is set so that WaistRight lands on Cwd: BustPt.X 4 and Cwd 2 give a 4-unit
            ' dart from 2 to 6.
            FWDart = (BustPt.X - Cwd) * 2.0#

            '------------------------------------------------------------------------
            ' The ORIGIN of this drawing is the Center Bustpoint
            '------------------------------------------------------------------------
            ' Find the MID POINT of the SHOULDER at the NECK measurement.
            ' Shoulder to Neck
            ShoulderAtNeck.X = FShrise
            ShoulderAtNeck.Y = Ff

            ' Find the MID POINT to ALIGN the FRONT and BACK SHOULDERS at the BACK Side Seam.
            MidNeck.X = FShrise + 0.6875
            MidNeck.Y = Cf + 0.8125

            ' Shoulder to Sleeve
            ShoulderAtArm.X = FSW
            ShoulderAtArm.Y = FShHt

            ' Armscye depth
            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth

            ' Mid Bustpoint to Side Seam
            MidArmscye.X = Chest
            ' Depth 8 and Cf 14 put the mid-armhole at Y 11.
            MidArmscye.Y = ((Cf - Depth) / 2.0#) + Depth

            MidLowerArmscye.X = ArmAtSide.X
            MidLowerArmscye.Y = ArmAtSide.Y

            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0.0#

            '=========================================================================
            Call LocateMid(ShoulderAtNeck, ShoulderAtArm, ShoulderRight)
            '=========================================================================

            ' Mid Waist Dart
            ' Front Waist is NOT to be changed.
            ' As you can notice, 
            ' the Center Line of the Garment Front is located at the Center Line of the Bustpoint (Origin).
            WaistLeft.X = BustPt.X + (FWDart / 2.0#)
            WaistLeft.Y = 0.0#

            WaistRight.X = BustPt.X - (FWDart / 2.0#)
            WaistRight.Y = 0.0#
            ' The waist dart angle measured here is the one used to swing both side seam copies
            ' below.
            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

            Call LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            '*************************************************************************************************
            '   Find the Armscye Point on the Side Seam of the Front Bodice.
            '   Locate a point in a straight line
            '*************************************************************************************************
            dpP0.X = BustPt.X + 1.0#
            dpP0.Y = BustPt.Y
            ' SideTop is where the straight side seam crosses the horizontal bust line through
            ' BustPt and dpP0.
            Call FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)

            LegLength = LINELENGTH(SideTop, BustPt)
            '   Create a duplicate at the Dart Angle
            Call LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)
            '   Create a duplicate point as an alignment marker for the side seam
            '   of the Bodice.
            '   Create another point that will rotate UP to intersect with the Armscye
            '   curvature.  This will give you a reference point similar to the book
            '   "Kinetic Dress Design"
            dpP0.X = -FChest
            dpP0.Y = Depth
            LegLength = LINELENGTH(ArmAtSide, BustPt)
            Call LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)

            ' The intersection with the rotated seam replaces SideTop, and the next call does the
            ' same for SideBottom.
            Call FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
            Call FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)
            dSideDartAngle = CalcAngle(BustPt, SideTop, SideBottom)
            dWaistDartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
            ' As in the shoulder procedure, the waist angle is added only when no above-waist
            ' darts exist.
            If iNumAboveWaistDarts = 0 Then
                dNewDartAngle = dSideDartAngle + dWaistDartAngle
            Else
                dNewDartAngle = dSideDartAngle
            End If
            ' Roation of the Left Neck
            NeckRight.X = MidNeck.X
            ' NeckRight keeps the unrotated MidNeck, so slots 8 and 64 hold the same point.
            NeckRight.Y = MidNeck.Y
            LegLength = LINELENGTH(MidNeck, BustPt)
            ' NeckLeft is MidNeck swung by dNewDartAngle. MidNeck itself is left unchanged here.
            Call LinePt(BustPt, MidNeck, LegLength, dNewDartAngle, NeckLeft)

            ' Roation of the Left Shoulder
            ' Shoulder to Neck
            LegLength = LINELENGTH(ShoulderAtNeck, BustPt)
            ' ShoulderAtNeck is swung in place after ShoulderRight was already taken from the
            ' unrotated shoulder. Slot 56 therefore does not lie midway between the rotated slots
            ' 6 and 10.
            Call LinePt(BustPt, ShoulderAtNeck, LegLength, dNewDartAngle, ShoulderAtNeck)

            ' Roation of the Left Shoulder
            LegLength = LINELENGTH(ShoulderRight, BustPt)
            ' ShoulderLeft swings the unrotated shoulder midpoint by the same angle, so the
            ' shoulder dart is also written by this procedure.
            Call LinePt(BustPt, ShoulderRight, LegLength, dNewDartAngle, ShoulderLeft)

            ' Rotate from Charted Size to Custom Fit the new Shoulder Sleeve seam
            ' Shoulder to Arm
            LegLength = LINELENGTH(ShoulderAtArm, BustPt)
            Call LinePt(BustPt, ShoulderAtArm, LegLength, dNewDartAngle, ShoulderAtArm)

            LegLength = LINELENGTH(MidArmscye, BustPt)
            ' ArmscyeBottom takes the swung mid-armhole, and the original is copied next before
            ' MidArmscye is overwritten.
            Call LinePt(BustPt, MidArmscye, LegLength, dNewDartAngle, ArmscyeBottom)

            ' Set ARMSCYE BOTTOM equal to MIDARMSCYE
            ArmscyeTop.X = MidArmscye.X
            ArmscyeTop.Y = MidArmscye.Y

            MidArmscye.X = ArmscyeBottom.X
            MidArmscye.Y = ArmscyeBottom.Y

            '   rotate from Charted Size to Custom Fit the new Side Seam
            LegLength = LINELENGTH(MidLowerArmscye, BustPt)
            Call LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)

            LegLength = LINELENGTH(ArmAtSide, BustPt)
            Call LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)

            LegLength = LINELENGTH(SideTop, BustPt)
            Call LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)

            LegLength = LINELENGTH(SideBottom, BustPt)
            ' SideBottom again uses only the waist angle, unlike the other side seam points.
            Call LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)

            '*************************************************************************************************
            '   Locate the Mid Point on the DARTS
            '*************************************************************************************************
            Call LocateMid(SideTop, SideBottom, SideDartCenter)
            Call LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)
            Call LocateMid(ShoulderRight, ShoulderLeft, ShoulderDartCenter)
            ' NeckDartCenter lies midway between the fixed and swung neck points.
            Call LocateMid(NeckRight, NeckLeft, NeckDartCenter)

            '*************************************************************************************************
            '   Princess
            '*************************************************************************************************
            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam

            '*************************************************************************************************
            '   Front Leg Grain
            '   Divide the Hip measurement by 4 - in front and back
            '   For the bodice's second dart
            '*************************************************************************************************
            Fhip4 = FHip / 4.0#
            Grain = (FHip + Fhip4) / 2.0#
            ' Fhem with HipCir 43 is 0.75 times 11, which is 8.25, so the hem slots sit at ±4.125.
            Fhem = 0.75 * (HipCir + 1.0#) / 4.0#

            ClientX(0) = 0.0#
            ClientY(0) = 0.0#
            ClientX(1) = 0.0#
            ClientY(1) = -Outseam
            ClientX(2) = 0.0#
            ClientY(2) = -Crotch
            ClientX(3) = 0.0#
            ClientY(3) = 0.0#
            ClientX(4) = 0.0#
            ClientY(4) = Cf
            ClientX(5) = 0.0#
            ClientY(5) = Cf
            ClientX(6) = ShoulderAtNeck.X
            ClientY(6) = ShoulderAtNeck.Y
            ClientX(7) = -ShoulderAtNeck.X
            ClientY(7) = ShoulderAtNeck.Y
            ClientX(8) = MidNeck.X
            ClientY(8) = MidNeck.Y
            ClientX(9) = -MidNeck.X
            ClientY(9) = MidNeck.Y

            ClientX(10) = ShoulderAtArm.X
            ClientY(10) = ShoulderAtArm.Y
            ClientX(11) = -ShoulderAtArm.X
            ClientY(11) = ShoulderAtArm.Y
            ClientX(12) = MidArmscye.X
            ClientY(12) = MidArmscye.Y
            ClientX(13) = -MidArmscye.X
            ClientY(13) = MidArmscye.Y

            ClientX(14) = MidLowerArmscye.X
            ClientY(14) = MidLowerArmscye.Y
            ClientX(15) = -MidLowerArmscye.X
            ClientY(15) = MidLowerArmscye.Y
            ClientX(16) = ArmAtSide.X
            ClientY(16) = ArmAtSide.Y
            ClientX(17) = -ArmAtSide.X
            ClientY(17) = ArmAtSide.Y

            ClientX(18) = SideWaist.X
            ClientY(18) = SideWaist.Y
            ClientX(19) = -SideWaist.X
            ClientY(19) = SideWaist.Y

            ClientX(20) = FHip
            ClientY(20) = -HipDepth
            ClientX(21) = -FHip
            ClientY(21) = -HipDepth
            ClientX(22) = Fhem / 2.0#
            ClientY(22) = -Outseam
            ClientX(23) = -(Fhem / 2.0#)
            ClientY(23) = -Outseam
            ClientX(24) = (Fhip4 / 4.0#)
            ClientY(24) = -Crotch + (Fhip4 / 4.0#)
            ClientX(25) = -(Fhip4 / 4.0#)
            ClientY(25) = -Crotch + (Fhip4 / 4.0#)
            ClientX(26) = -Fhip4
            ClientY(26) = -Crotch
            ClientX(27) = Fhip4
            ClientY(27) = -Crotch
            ClientX(28) = -Fhip4 + 0.75
            ClientY(28) = -Crotch - Fhip4
            ClientX(29) = -(-Fhip4 + 0.75)
            ClientY(29) = -Crotch - Fhip4
            ClientX(30) = -(Fhem / 2.0#)
            ClientY(30) = -Outseam
            ClientX(31) = (Fhem / 2.0#)
            ClientY(31) = -Outseam
            ClientX(32) = -(Fhem / 2.0#)
            ClientY(32) = KneeDepth
            ClientX(33) = (Fhem / 2.0#)
            ClientY(33) = KneeDepth

            ClientX(34) = BustPt.X
            ClientY(34) = BustPt.Y
            ClientX(35) = -BustPt.X
            ClientY(35) = BustPt.Y
            ClientX(36) = BustPt.X
            ClientY(36) = -HipDepth
            ClientX(37) = -BustPt.X
            ClientY(37) = -HipDepth

            ClientX(38) = WaistRight.X
            ClientY(38) = WaistRight.Y
            ClientX(39) = -WaistRight.X
            ClientY(39) = WaistRight.Y
            ClientX(40) = WaistDartCenter.X
            ClientY(40) = WaistDartCenter.Y
            ClientX(41) = -WaistDartCenter.X
            ClientY(41) = WaistDartCenter.Y
            ClientX(42) = WaistLeft.X
            ClientY(42) = WaistLeft.Y
            ClientX(43) = -WaistLeft.X
            ClientY(43) = WaistLeft.Y

            ClientX(44) = SideTop.X
            ClientY(44) = SideTop.Y
            ClientX(45) = -SideTop.X
            ClientY(45) = SideTop.Y
            ClientX(46) = SideDartCenter.X
            ClientY(46) = SideDartCenter.Y
            ClientX(47) = -SideDartCenter.X
            ClientY(47) = SideDartCenter.Y

            ClientX(48) = SideBottom.X
            ClientY(48) = SideBottom.Y
            ClientX(49) = -SideBottom.X
            ClientY(49) = SideBottom.Y

            ClientX(50) = ArmscyeTop.X
            ClientY(50) = ArmscyeTop.Y
            ClientX(51) = -ArmscyeTop.X
            ClientY(51) = ArmscyeTop.Y
            ClientX(52) = ArmscyeDartCenter.X
            ClientY(52) = ArmscyeDartCenter.Y
            ClientX(53) = -ArmscyeDartCenter.X
            ClientY(53) = ArmscyeDartCenter.Y
            ClientX(54) = ArmscyeBottom.X
            ClientY(54) = ArmscyeBottom.Y
            ClientX(55) = -ArmscyeBottom.X
            ClientY(55) = ArmscyeBottom.Y

            ClientX(56) = ShoulderRight.X
            ClientY(56) = ShoulderRight.Y
            ClientX(57) = -ShoulderRight.X
            ClientY(57) = ShoulderRight.Y
            ClientX(58) = ShoulderDartCenter.X
            ClientY(58) = ShoulderDartCenter.Y
            ClientX(59) = -ShoulderDartCenter.X
            ClientY(59) = ShoulderDartCenter.Y
            ClientX(60) = ShoulderLeft.X
            ClientY(60) = ShoulderLeft.Y
            ClientX(61) = -ShoulderLeft.X
            ClientY(61) = ShoulderLeft.Y

            ' Slots 64 to 69 hold the neck dart: fixed leg, centre, swung leg, each with its
            ' mirror.
            ClientX(64) = NeckRight.X
            ClientY(64) = NeckRight.Y
            ClientX(65) = -NeckRight.X
            ClientY(65) = NeckRight.Y
            ClientX(66) = NeckDartCenter.X
            ClientY(66) = NeckDartCenter.Y
            ClientX(67) = -NeckDartCenter.X
            ClientY(67) = NeckDartCenter.Y
            ClientX(68) = NeckLeft.X
            ClientY(68) = NeckLeft.Y
            ClientX(69) = -NeckLeft.X
            ClientY(69) = NeckLeft.Y

            ClientX(76) = PrincessAtHem.X
            ClientY(76) = PrincessAtHem.Y
            ClientX(77) = -PrincessAtHem.X
            ClientY(77) = PrincessAtHem.Y

        Catch Excp As Exception
            ' The name from reflection keeps the report accurate even if this procedure is
            ' renamed.
            Dim strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, Excp)
        End Try

    End Sub

    ''' <summary>
    ''' Moves the bust dart to the centre front. Besides the points swung by the shoulder and neck
    ''' procedures, it also swings CenterAtNeck, MidNeck and a centre point that starts where the
    ''' bust line meets X 0. The centre dart therefore opens at the centre front and the front neck
    ''' moves off the centre line. Slots 4 and 5 take the swung centre neck, and slots 70 to 75 are
    ''' added for the centre dart.
    ''' </summary>
    Friend Sub CoverallCenterDartsClient()
        '*************************************************************************************************
        '*   This procedure draws the Center Darts Bodice Front.
        '*************************************************************************************************
        ReDim ClientX(78)
        ' Only slots 62, 63 and 78 stay at the reset default in this procedure.
        ReDim ClientY(78)
        Try
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)
            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            '   Initialize some of the values of the structure
            '   udtMeasurments
            Select Case udtGlobal.BodyType
                Case Is = 0 'Women
                    Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir,
                                                   Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt,
                                                   BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case Is = 1 'Men
                    Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir,
                                               Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt,
                                               BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case Is = 2 'Children
                    Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir,
                                              Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt,
                                              BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            '   Calculate the Chest, Waist, and Hip for the Sloper
            Call GetChest(ChestCir, UnderBust, FChest, BChest)
            Call GetWaist(WaistCir, FWaist, BWaist)
            ' BHip is not passed, so only the front hip share comes from this call, and it is then
            ' replaced below.
            Call GetHip(HipCir, FHip, 0.0#) ' Give only the FHip value

            ' SidePanelFlag 1 gives ChestCir 34 a front chest share of 4.25 instead of 8.5.
            If SidePanelFlag = 1 Then
                '       Divide the Chest, Waist, and Hip measurements in eighths
                FChest = ChestCir / 8.0#
                FWaist = WaistCir / 8.0#
                FHip = HipCir / 8.0#
            Else
                '       Divide the Chest, Waist, and Hip measurements in quarters
                FChest = ChestCir / 4.0#
                FWaist = WaistCir / 4.0#
                FHip = HipCir / 4.0#
            End If

            '****************************************************************************
            '   Calculate the drawing points and dart values
            '****************************************************************************
            Cwd = CWDart(WaistCir)

            BodyWidth = ChestCir / 2.0#
            Chest = FSW - 0.25#

            BustPt.X = BustApex / 2.0#
            BustPt.Y = Ff - BustDepth

            ' With BustPt.X 3.75 and Cwd 1.25, FWDart is 5, placing the legs at 1.25 and 6.25.
            FWDart = (BustPt.X - Cwd) * 2.0#

            '------------------------------------------------------------------------
            ' The ORIGIN of this drawing is the Center Bustpoint
            '------------------------------------------------------------------------
            ' Find the MID POINT of the SHOULDER at the NECK measurement.
            ' Shoulder to Neck
            ShoulderAtNeck.X = FShrise
            ShoulderAtNeck.Y = Ff

            ' Find the MID POINT to ALIGN the FRONT and BACK SHOULDERS at the BACK Side Seam.
            MidNeck.X = FShrise + 0.6875
            MidNeck.Y = Cf + 0.8125

            ' Shoulder to Sleeve
            ShoulderAtArm.X = FSW
            ShoulderAtArm.Y = FShHt

            ' CenterAtNeck starts at the centre-front height on X 0 so that it can be swung with
            ' the rest. The other front procedures write a fixed (0, Cf) to slots 4 and 5 instead.
            CenterAtNeck.X = 0.0#
            CenterAtNeck.Y = Cf

            ' Armscye depth
            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth

            ' Mid Bustpoint to Side Seam
            MidArmscye.X = Chest
            MidArmscye.Y = ((Cf - Depth) / 2.0#) + Depth

            ' Armscye depth
            MidLowerArmscye.X = ArmAtSide.X
            MidLowerArmscye.Y = ArmAtSide.Y

            SideWaist.X = FHip - 0.75
            ' SideWaist is never rotated, so the side seam still ends at FHip less 0.75 on the
            ' waist line.
            SideWaist.Y = 0.0#

            '=========================================================================
            Call LocateMid(ShoulderAtNeck, ShoulderAtArm, ShoulderRight)
            '=========================================================================

            ' Mid Waist Dart
            ' Front Waist is NOT to be changed.
            ' As you can notice, 
            ' the Center Line of the Garment Front is located at the Center Line of the Bustpoint (Origin).
            WaistLeft.X = BustPt.X + (FWDart / 2.0#)
            WaistLeft.Y = 0.0#

            WaistRight.X = BustPt.X - (FWDart / 2.0#)
            WaistRight.Y = 0.0#
            ' This waist dart angle sizes the swing of both side seam copies below.
            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

            Call LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            '*************************************************************************************************
            '   Find the Armscye Point on the Side Seam of the Front Bodice.
            '   Locate a point in a straight line
            '*************************************************************************************************
            dpP0.X = BustPt.X + 1.0#
            dpP0.Y = BustPt.Y
            ' As in the other rotating procedures, SideTop starts where the straight seam crosses
            ' bust level.
            Call FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)

            LegLength = LINELENGTH(SideTop, BustPt)
            '   Create a duplicate at the Dart Angle
            Call LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)
            '   Create a duplicate point as an alignment marker for the side seam
            '   of the Bodice.
            '   Create another point that will rotate UP to intersect with the Armscye
            '   curvature.  This will give you a reference point similar to the book
            '   "Kinetic Dress Design"
            dpP0.X = -FChest
            dpP0.Y = Depth
            LegLength = LINELENGTH(ArmAtSide, BustPt)
            Call LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)

            Call FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
            Call FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)
            dSideDartAngle = CalcAngle(BustPt, SideTop, SideBottom)
            dWaistDartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
            If iNumAboveWaistDarts = 0 Then
                ' The centre dart inherits the waist angle only when the pattern has no
                ' above-waist darts.
                dNewDartAngle = dSideDartAngle + dWaistDartAngle
            Else
                dNewDartAngle = dSideDartAngle
            End If

            ' Roation of the Center Top
            CenterTop.X = 0.0#
            ' CenterTop and CenterBottom both start at (0, BustPt.Y), a radius of exactly BustPt.X
            ' from the pivot. Only CenterTop is swung, so the dart opens from that point.
            CenterTop.Y = BustPt.Y
            CenterBottom.X = 0.0#
            CenterBottom.Y = BustPt.Y
            LegLength = LINELENGTH(CenterTop, BustPt)
            Call LinePt(BustPt, CenterTop, LegLength, dNewDartAngle, CenterTop)
            ' Roation of the Center Neck
            LegLength = LINELENGTH(CenterAtNeck, BustPt)
            ' The centre neck is swung by the same angle, so the top of the centre front leaves X
            ' 0 and slots 4 and 5 no longer coincide.
            Call LinePt(BustPt, CenterAtNeck, LegLength, dNewDartAngle, CenterAtNeck)
            ' Roation of the Left Neck
            LegLength = LINELENGTH(MidNeck, BustPt)
            ' MidNeck itself is swung here, so slots 8 and 9 show the rotated neck point and the
            ' NeckRight copy taken next is already rotated.
            Call LinePt(BustPt, MidNeck, LegLength, dNewDartAngle, MidNeck)

            NeckRight.X = MidNeck.X
            NeckRight.Y = MidNeck.Y
            LegLength = LINELENGTH(MidNeck, BustPt)
            ' NeckLeft swings the already swung MidNeck a second time by dNewDartAngle. For
            ' example, a 0.3 angle puts it 0.6 from the original neck position.
            Call LinePt(BustPt, MidNeck, LegLength, dNewDartAngle, NeckLeft)
            ' Roation of the Left Shoulder
            ' Shoulder to Neck
            LegLength = LINELENGTH(ShoulderAtNeck, BustPt)
            ' ShoulderAtNeck is swung after ShoulderRight was taken, as in the neck procedure.
            Call LinePt(BustPt, ShoulderAtNeck, LegLength, dNewDartAngle, ShoulderAtNeck)

            ' Roation of the Left Shoulder
            LegLength = LINELENGTH(ShoulderRight, BustPt)
            Call LinePt(BustPt, ShoulderRight, LegLength, dNewDartAngle, ShoulderLeft)

            ' Rotate from Charted Size to Custom Fit the new Shoulder Sleeve seam
            ' Shoulder to Arm
            LegLength = LINELENGTH(ShoulderAtArm, BustPt)
            Call LinePt(BustPt, ShoulderAtArm, LegLength, dNewDartAngle, ShoulderAtArm)

            LegLength = LINELENGTH(MidArmscye, BustPt)
            ' ArmscyeBottom takes the swung mid-armhole before MidArmscye is overwritten.
            Call LinePt(BustPt, MidArmscye, LegLength, dNewDartAngle, ArmscyeBottom)

            ' Set ARMSCYE BOTTOM equal to MIDARMSCYE
            ArmscyeTop.X = MidArmscye.X
            ArmscyeTop.Y = MidArmscye.Y

            MidArmscye.X = ArmscyeBottom.X
            MidArmscye.Y = ArmscyeBottom.Y

            '   rotate from Charted Size to Custom Fit the new Side Seam
            LegLength = LINELENGTH(MidLowerArmscye, BustPt)
            Call LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)

            LegLength = LINELENGTH(ArmAtSide, BustPt)
            Call LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)

            LegLength = LINELENGTH(SideTop, BustPt)
            Call LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)

            LegLength = LINELENGTH(SideBottom, BustPt)
            ' SideBottom swings by the waist angle only.
            Call LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)

            '*************************************************************************************************
            '   Locate the Mid Point on the DARTS
            '*************************************************************************************************
            Call LocateMid(SideTop, SideBottom, SideDartCenter)
            Call LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)
            Call LocateMid(ShoulderRight, ShoulderLeft, ShoulderDartCenter)
            Call LocateMid(NeckRight, NeckLeft, NeckDartCenter)
            ' CenterDartCenter lies between the swung and fixed centre points.
            Call LocateMid(CenterTop, CenterBottom, CenterDartCenter)

            '*************************************************************************************************
            '   Princess
            '*************************************************************************************************
            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam

            '*************************************************************************************************
            '   Front Leg Grain
            '   Divide the Hip measurement by 4 - in front and back
            '   For the bodice's second dart
            '*************************************************************************************************
            Fhip4 = FHip / 4.0#
            Grain = (FHip + Fhip4) / 2.0#
            ' Fhem for HipCir 35 is 6.75, so the hem slots sit at ±3.375.
            Fhem = 0.75 * (HipCir + 1.0#) / 4.0#

            ClientX(0) = 0.0#
            ClientY(0) = 0.0#
            ClientX(1) = 0.0#
            ClientY(1) = -Outseam
            ClientX(2) = 0.0#
            ClientY(2) = -Crotch
            ClientX(3) = 0.0#
            ClientY(3) = 0.0#
            ' Slots 4 and 5 use the swung centre neck and its mirror rather than a point on the
            ' centre line.
            ClientX(4) = CenterAtNeck.X
            ClientY(4) = CenterAtNeck.Y
            ClientX(5) = -CenterAtNeck.X
            ClientY(5) = CenterAtNeck.Y
            ClientX(6) = ShoulderAtNeck.X
            ClientY(6) = ShoulderAtNeck.Y
            ClientX(7) = -ShoulderAtNeck.X
            ClientY(7) = ShoulderAtNeck.Y
            ClientX(8) = MidNeck.X
            ClientY(8) = MidNeck.Y
            ClientX(9) = -MidNeck.X
            ClientY(9) = MidNeck.Y

            ClientX(10) = ShoulderAtArm.X
            ClientY(10) = ShoulderAtArm.Y
            ClientX(11) = -ShoulderAtArm.X
            ClientY(11) = ShoulderAtArm.Y
            ClientX(12) = MidArmscye.X
            ClientY(12) = MidArmscye.Y
            ClientX(13) = -MidArmscye.X
            ClientY(13) = MidArmscye.Y

            ClientX(14) = MidLowerArmscye.X
            ClientY(14) = MidLowerArmscye.Y
            ClientX(15) = -MidLowerArmscye.X
            ClientY(15) = MidLowerArmscye.Y
            ClientX(16) = ArmAtSide.X
            ClientY(16) = ArmAtSide.Y
            ClientX(17) = -ArmAtSide.X
            ClientY(17) = ArmAtSide.Y

            ClientX(18) = SideWaist.X
            ClientY(18) = SideWaist.Y
            ClientX(19) = -SideWaist.X
            ClientY(19) = SideWaist.Y

            ClientX(20) = FHip
            ClientY(20) = -HipDepth
            ClientX(21) = -FHip
            ClientY(21) = -HipDepth
            ClientX(22) = Fhem / 2.0#
            ClientY(22) = -Outseam
            ClientX(23) = -(Fhem / 2.0#)
            ClientY(23) = -Outseam
            ClientX(24) = (Fhip4 / 4.0#)
            ClientY(24) = -Crotch + (Fhip4 / 4.0#)
            ClientX(25) = -(Fhip4 / 4.0#)
            ClientY(25) = -Crotch + (Fhip4 / 4.0#)
            ClientX(26) = -Fhip4
            ClientY(26) = -Crotch
            ClientX(27) = Fhip4
            ClientY(27) = -Crotch
            ClientX(28) = -Fhip4 + 0.75
            ClientY(28) = -Crotch - Fhip4
            ClientX(29) = -(-Fhip4 + 0.75)
            ClientY(29) = -Crotch - Fhip4
            ClientX(30) = -(Fhem / 2.0#)
            ClientY(30) = -Outseam
            ClientX(31) = (Fhem / 2.0#)
            ClientY(31) = -Outseam
            ClientX(32) = -(Fhem / 2.0#)
            ClientY(32) = KneeDepth
            ClientX(33) = (Fhem / 2.0#)
            ClientY(33) = KneeDepth

            ClientX(34) = BustPt.X
            ClientY(34) = BustPt.Y
            ClientX(35) = -BustPt.X
            ClientY(35) = BustPt.Y
            ClientX(36) = BustPt.X
            ClientY(36) = -HipDepth
            ClientX(37) = -BustPt.X
            ClientY(37) = -HipDepth

            ClientX(38) = WaistRight.X
            ClientY(38) = WaistRight.Y
            ClientX(39) = -WaistRight.X
            ClientY(39) = WaistRight.Y
            ClientX(40) = WaistDartCenter.X
            ClientY(40) = WaistDartCenter.Y
            ClientX(41) = -WaistDartCenter.X
            ClientY(41) = WaistDartCenter.Y
            ClientX(42) = WaistLeft.X
            ClientY(42) = WaistLeft.Y
            ClientX(43) = -WaistLeft.X
            ClientY(43) = WaistLeft.Y

            ClientX(44) = SideTop.X
            ClientY(44) = SideTop.Y
            ClientX(45) = -SideTop.X
            ClientY(45) = SideTop.Y
            ClientX(46) = SideDartCenter.X
            ClientY(46) = SideDartCenter.Y
            ClientX(47) = -SideDartCenter.X
            ClientY(47) = SideDartCenter.Y

            ClientX(48) = SideBottom.X
            ClientY(48) = SideBottom.Y
            ClientX(49) = -SideBottom.X
            ClientY(49) = SideBottom.Y

            ClientX(50) = ArmscyeTop.X
            ClientY(50) = ArmscyeTop.Y
            ClientX(51) = -ArmscyeTop.X
            ClientY(51) = ArmscyeTop.Y
            ClientX(52) = ArmscyeDartCenter.X
            ClientY(52) = ArmscyeDartCenter.Y
            ClientX(53) = -ArmscyeDartCenter.X
            ClientY(53) = ArmscyeDartCenter.Y
            ClientX(54) = ArmscyeBottom.X
            ClientY(54) = ArmscyeBottom.Y
            ClientX(55) = -ArmscyeBottom.X
            ClientY(55) = ArmscyeBottom.Y

            ClientX(56) = ShoulderRight.X
            ClientY(56) = ShoulderRight.Y
            ClientX(57) = -ShoulderRight.X
            ClientY(57) = ShoulderRight.Y
            ClientX(58) = ShoulderDartCenter.X
            ClientY(58) = ShoulderDartCenter.Y
            ClientX(59) = -ShoulderDartCenter.X
            ClientY(59) = ShoulderDartCenter.Y
            ClientX(60) = ShoulderLeft.X
            ClientY(60) = ShoulderLeft.Y
            ClientX(61) = -ShoulderLeft.X
            ClientY(61) = ShoulderLeft.Y

            ClientX(64) = NeckRight.X
            ClientY(64) = NeckRight.Y
            ClientX(65) = -NeckRight.X
            ClientY(65) = NeckRight.Y
            ClientX(66) = NeckDartCenter.X
            ClientY(66) = NeckDartCenter.Y
            ClientX(67) = -NeckDartCenter.X
            ClientY(67) = NeckDartCenter.Y
            ClientX(68) = NeckLeft.X
            ClientY(68) = NeckLeft.Y
            ClientX(69) = -NeckLeft.X
            ClientY(69) = NeckLeft.Y

            ' Slots 70 to 75 hold the centre dart: swung leg, centre, then the fixed leg at (0,
            ' BustPt.Y).
            ClientX(70) = CenterTop.X
            ClientY(70) = CenterTop.Y
            ClientX(71) = -CenterTop.X
            ClientY(71) = CenterTop.Y
            ClientX(72) = CenterDartCenter.X
            ClientY(72) = CenterDartCenter.Y
            ClientX(73) = -CenterDartCenter.X
            ClientY(73) = CenterDartCenter.Y
            ClientX(74) = CenterBottom.X
            ClientY(74) = CenterBottom.Y
            ClientX(75) = -CenterBottom.X
            ClientY(75) = CenterBottom.Y

            ClientX(76) = PrincessAtHem.X
            ClientY(76) = PrincessAtHem.Y
            ClientX(77) = -PrincessAtHem.X
            ClientY(77) = PrincessAtHem.Y

        Catch Excp As Exception
            ' The reflected name tells GeneralError which procedure failed.
            Dim strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, Excp)
        End Try

    End Sub
    ''' <summary>
    ''' Leaves all front shaping in the waist dart. There is no side seam intersection, no angle and
    ''' no rotation, so the shoulder, armhole and side points are written at their starting
    ''' positions. Only slots 0 to 43 and 76 and 77 are filled, and none of the other dart fields
    ''' are used.
    ''' </summary>
    Friend Sub CoverallWaistDartsClient()
        '*************************************************************************************************
        '*   This procedure draws the Waist Darts Bodice Front.
        '*************************************************************************************************
        ReDim ClientX(78)
        ' Slots 44 to 75 and 78 stay at the reset default after this procedure.
        ReDim ClientY(78)
        Try
            ' The dart counts are read but none of them changes this procedure's points.
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)
            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            '   Initialize some of the values of the structure
            '   udtMeasurments
            Select Case udtGlobal.BodyType
                Case Is = 0 'Women
                    Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir,
                                                   Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt,
                                                   BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case Is = 1 'Men
                    Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir,
                                               Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt,
                                               BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case Is = 2 'Children
                    Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir,
                                              Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt,
                                              BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            Call GetChest(ChestCir, UnderBust, FChest, BChest)
            Call GetWaist(WaistCir, FWaist, BWaist)
            ' BHip is not passed, and the front hip share is recomputed below.
            Call GetHip(HipCir, FHip, 0.0#)

            ' Quarters give HipCir 40 a front hip of 10, and eighths give 5.
            If SidePanelFlag = 1 Then
                '       Divide the Chest, Waist, and Hip measurements in eighths
                FChest = ChestCir / 8.0#
                FWaist = WaistCir / 8.0#
                FHip = HipCir / 8.0#
            Else
                '       Divide the Chest, Waist, and Hip measurements in quarters
                FChest = ChestCir / 4.0#
                FWaist = WaistCir / 4.0#
                FHip = HipCir / 4.0#
            End If

            '****************************************************************************
            '   Calculate the drawing points and dart values
            '****************************************************************************
            Cwd = CWDart(WaistCir)

            BodyWidth = ChestCir / 2.0#
            Chest = FSW - 0.25#

            BustPt.X = BustApex / 2.0#
            BustPt.Y = Ff - BustDepth

            ' FWDart is still computed because WaistLeft below is placed from it.
            FWDart = (BustPt.X - Cwd) * 2.0#

            '------------------------------------------------------------------------
            ' The ORIGIN of this drawing is the Center Bustpoint
            '------------------------------------------------------------------------
            ' Find the MID POINT of the SHOULDER at the NECK measurement.
            ' Shoulder to Neck
            ShoulderAtNeck.X = FShrise
            ShoulderAtNeck.Y = Ff

            ' Find the MID POINT to ALIGN the FRONT and BACK SHOULDERS at the BACK Side Seam.
            MidNeck.X = FShrise + 0.6875
            MidNeck.Y = Cf + 0.8125

            ' Shoulder to Sleeve
            ShoulderAtArm.X = FSW
            ShoulderAtArm.Y = FShHt

            ' Mid Bustpoint to Side Seam
            MidArmscye.X = Chest
            MidArmscye.Y = ((Cf - Depth) / 2.0#) + Depth

            ' Armscye depth
            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth

            ' MidLowerArmscye is pulled 0.25 inside the underarm here, so unlike in the other
            ' front procedures, slots 14 and 16 differ.
            MidLowerArmscye.X = ArmAtSide.X - 0.25
            MidLowerArmscye.Y = ArmAtSide.Y

            ' Top of the centre front, written to slots 4/5.
            CenterAtNeck.X = 0.0#
            ' CenterAtNeck stays on the centre line at Cf, which gives slots 4 and 5 the same
            ' point.
            CenterAtNeck.Y = Cf

            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0.0#

            ' Mid Waist Dart
            ' Front Waist is NOT to be changed.
            ' As you can notice, 
            ' the Center Line of the Garment Front is located at the Center Line of the Bustpoint (Origin).
            WaistRight.X = Cwd
            ' WaistRight is set to Cwd directly, the same value the other front procedures reach
            ' through BustPt.X less half of FWDart.
            WaistRight.Y = 0.0#

            ' WaistLeft mirrors Cwd about BustPt.X: BustPt.X 3.5 and Cwd 1.5 give 5.5.
            WaistLeft.X = BustPt.X + (FWDart / 2.0#)
            WaistLeft.Y = 0.0#

            ' The midpoint of the two legs falls directly below BustPt.X.
            Call LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            '*************************************************************************************************
            '   Princess
            '*************************************************************************************************
            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam

            '*************************************************************************************************
            '   Front Leg Grain
            '   Divide the Hip measurement by 4 - in front and back
            '   For the bodice's second dart
            '*************************************************************************************************
            Fhip4 = FHip / 4.0#
            Grain = (FHip + Fhip4) / 2.0#
            ' HipCir 39 gives Fhem 7.5, the same as in the rotating front procedures.
            Fhem = 0.75 * (HipCir + 1.0#) / 4.0#

            ClientX(0) = 0.0#
            ClientY(0) = 0.0#
            ClientX(1) = 0.0#
            ClientY(1) = -Outseam
            ClientX(2) = 0.0#
            ClientY(2) = -Crotch
            ClientX(3) = 0.0#
            ClientY(3) = 0.0#
            ClientX(4) = CenterAtNeck.X
            ClientY(4) = CenterAtNeck.Y
            ClientX(5) = -CenterAtNeck.X
            ClientY(5) = CenterAtNeck.Y
            ClientX(6) = ShoulderAtNeck.X
            ClientY(6) = ShoulderAtNeck.Y
            ClientX(7) = -ShoulderAtNeck.X
            ClientY(7) = ShoulderAtNeck.Y
            ClientX(8) = MidNeck.X
            ClientY(8) = MidNeck.Y
            ClientX(9) = -MidNeck.X
            ClientY(9) = MidNeck.Y

            ClientX(10) = ShoulderAtArm.X
            ClientY(10) = ShoulderAtArm.Y
            ClientX(11) = -ShoulderAtArm.X
            ClientY(11) = ShoulderAtArm.Y
            ClientX(12) = MidArmscye.X
            ClientY(12) = MidArmscye.Y
            ClientX(13) = -MidArmscye.X
            ClientY(13) = MidArmscye.Y

            ClientX(14) = MidLowerArmscye.X
            ClientY(14) = MidLowerArmscye.Y
            ClientX(15) = -MidLowerArmscye.X
            ClientY(15) = MidLowerArmscye.Y
            ClientX(16) = ArmAtSide.X
            ClientY(16) = ArmAtSide.Y
            ClientX(17) = -ArmAtSide.X
            ClientY(17) = ArmAtSide.Y

            ClientX(18) = SideWaist.X
            ClientY(18) = SideWaist.Y
            ClientX(19) = -SideWaist.X
            ClientY(19) = SideWaist.Y

            ClientX(20) = FHip
            ClientY(20) = -HipDepth
            ClientX(21) = -FHip
            ClientY(21) = -HipDepth
            ClientX(22) = Fhem / 2.0#
            ClientY(22) = -Outseam
            ClientX(23) = -(Fhem / 2.0#)
            ClientY(23) = -Outseam
            ' Slots 24 and 25 repeat slots 26 and 27 at ±Fhip4 on the crotch line. The other front
            ' procedures put a point Fhip4/4 in and Fhip4/4 up there instead.
            ClientX(24) = -Fhip4
            ClientY(24) = -Crotch
            ClientX(25) = Fhip4
            ClientY(25) = -Crotch
            ClientX(26) = -Fhip4
            ClientY(26) = -Crotch
            ClientX(27) = Fhip4
            ClientY(27) = -Crotch
            ClientX(28) = -Fhip4 + 0.75
            ClientY(28) = -Crotch - Fhip4
            ClientX(29) = -(-Fhip4 + 0.75)
            ClientY(29) = -Crotch - Fhip4
            ClientX(30) = -(Fhem / 2.0#)
            ClientY(30) = -Outseam
            ClientX(31) = (Fhem / 2.0#)
            ClientY(31) = -Outseam
            ClientX(32) = -(Fhem / 2.0#)
            ClientY(32) = KneeDepth
            ClientX(33) = (Fhem / 2.0#)
            ClientY(33) = KneeDepth

            ClientX(34) = BustPt.X
            ClientY(34) = BustPt.Y
            ClientX(35) = -BustPt.X
            ClientY(35) = BustPt.Y
            ClientX(36) = BustPt.X
            ClientY(36) = -HipDepth
            ClientX(37) = -BustPt.X
            ClientY(37) = -HipDepth

            ClientX(38) = WaistRight.X
            ClientY(38) = WaistRight.Y
            ClientX(39) = -WaistRight.X
            ClientY(39) = WaistRight.Y
            ClientX(40) = WaistDartCenter.X
            ClientY(40) = WaistDartCenter.Y
            ClientX(41) = -WaistDartCenter.X
            ClientY(41) = WaistDartCenter.Y
            ClientX(42) = WaistLeft.X
            ClientY(42) = WaistLeft.Y
            ClientX(43) = -WaistLeft.X
            ClientY(43) = WaistLeft.Y

            ' After the waist dart, only the princess line at the hem is written.
            ClientX(76) = PrincessAtHem.X
            ClientY(76) = PrincessAtHem.Y
            ClientX(77) = -PrincessAtHem.X
            ClientY(77) = PrincessAtHem.Y

        Catch Excp As Exception
            ' The reflected name routes the error report for this procedure.
            Dim strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, Excp)
        End Try

    End Sub

    ''' <summary>
    ''' Builds only a side dart and leaves everything above the bust line unrotated. SideTop is
    ''' found where the rotated seam cuts the bust line, and SideBottom is then pulled to the same
    ''' distance from BustPt. No angles are compared and iNumAboveWaistDarts does not affect the
    ''' result. Slots 44 to 49 are written in addition to the common waist and body slots.
    ''' </summary>
    Friend Sub CoverallSideWaistDartsClient()
        '*************************************************************************************************
        '*   This procedure draws the Side Waist Darts Bodice Front.
        '*************************************************************************************************
        ReDim ClientX(78)
        ' Slots 50 to 75 and 78 keep the reset default here.
        ReDim ClientY(78)
        Try
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)
            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            '   Initialize some of the values of the structure
            '   udtMeasurments
            Select Case udtGlobal.BodyType
                Case Is = 0 'Women
                    Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir,
                                                   Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt,
                                                   BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case Is = 1 'Men
                    Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir,
                                               Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt,
                                               BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case Is = 2 'Children
                    Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir,
                                              Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt,
                                              BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            Call GetChest(ChestCir, UnderBust, FChest, BChest)
            Call GetWaist(WaistCir, FWaist, BWaist)
            ' BHip is passed here, unlike in most front procedures, though nothing below reads it.
            Call GetHip(HipCir, FHip, BHip)

            If SidePanelFlag = 1 Then
                '       Divide the Chest, Waist, and Hip measurements in eighths
                FChest = ChestCir / 8.0#
                FWaist = WaistCir / 8.0#
                FHip = HipCir / 8.0#
            Else
                '       Divide the Chest, Waist, and Hip measurements in quarters
                FChest = ChestCir / 4.0#
                FWaist = WaistCir / 4.0#
                FHip = HipCir / 4.0#
            End If

            '****************************************************************************
            '   Calculate the drawing points and dart values
            '****************************************************************************
            Cwd = CWDart(WaistCir)

            BodyWidth = ChestCir / 2.0#
            Chest = FSW - 0.25#

            BustPt.X = BustApex / 2.0#
            BustPt.Y = Ff - BustDepth

            ' BustPt.X 4 and Cwd 1.5 give a 5-unit waist dart from 1.5 to 6.5.
            FWDart = (BustPt.X - Cwd) * 2.0#

            '------------------------------------------------------------------------
            ' The ORIGIN of this drawing is the Center Bustpoint
            '------------------------------------------------------------------------
            ' Find the MID POINT of the SHOULDER at the NECK measurement.
            ' Shoulder to Neck
            ShoulderAtNeck.X = FShrise
            ShoulderAtNeck.Y = Ff

            ' Find the MID POINT to ALIGN the FRONT and BACK SHOULDERS at the BACK Side Seam.
            MidNeck.X = FShrise + 0.6875
            MidNeck.Y = Cf + 0.8125

            ' Shoulder to Sleeve
            ShoulderAtArm.X = FSW
            ShoulderAtArm.Y = FShHt

            ' Mid Bustpoint to Side Seam
            MidArmscye.X = Chest
            MidArmscye.Y = ((Cf - Depth) / 2.0#) + Depth

            ' Armscye depth
            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth

            MidLowerArmscye.X = ArmAtSide.X
            MidLowerArmscye.Y = ArmAtSide.Y

            SideWaist.X = FHip - 0.75
            ' The side waist stays at FHip less 0.75, and both side dart legs end on the seam
            ' running to it.
            SideWaist.Y = 0.0#

            ' Mid Waist Dart
            ' Front Waist is NOT to be changed.
            ' As you can notice, 
            ' the Center Line of the Garment Front is located at the Center Line of the Bustpoint (Origin).
            WaistLeft.X = BustPt.X + (FWDart / 2.0#)
            WaistLeft.Y = 0.0#

            WaistRight.X = BustPt.X - (FWDart / 2.0#)
            WaistRight.Y = 0.0#
            ' DartAngle is the only angle this procedure measures, and it is used just to build
            ' the two copies below.
            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

            Call LocateMid(WaistRight, WaistLeft, WaistDartCenter)
            '*************************************************************************************************
            '   Find the Armscye Point on the Side Seam of the Front Bodice.
            '   Locate a point in a straight line
            '*************************************************************************************************
            dpP0.X = BustPt.X + 1.0#
            dpP0.Y = BustPt.Y
            ' SideTop starts where the straight side seam crosses the horizontal line through
            ' BustPt.
            Call FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)

            ' SideBottom starts as SideTop swung by DartAngle at the same radius.
            LegLength = LINELENGTH(SideTop, BustPt)
            '   Create a duplicate at the Dart Angle
            Call LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)
            '   Create a duplicate point as an alignment marker for the side seam
            '   of the Bodice.
            '   Create another point that will rotate UP to intersect with the Armscye
            '   curvature.  This will give you a reference point similar to the book
            '   "Kinetic Dress Design"
            dpP0.X = -FChest
            dpP0.Y = Depth
            LegLength = LINELENGTH(ArmAtSide, BustPt)
            ' NewTopLeg, the swung underarm, forms the rotated seam with SideWaist.
            Call LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)

            ' Only SideTop is moved onto the rotated seam here. SideBottom is not intersected.
            Call FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
            ' LegLength is measured from BustPt to the moved SideTop, and Locate places SideBottom
            ' at that distance in its own direction from BustPt. The side dart legs are therefore
            ' equal in length.
            LegLength = LINELENGTH(BustPt, SideTop)
            Call Locate(BustPt, SideBottom, LegLength, SideBottom)

            '*************************************************************************************************
            '   Locate the Mid Point on the DARTS
            '*************************************************************************************************
            Call LocateMid(SideTop, SideBottom, SideDartCenter)

            '*************************************************************************************************
            '   Princess
            '*************************************************************************************************
            PrincessAtHem.X = BustPt.X
            ' The princess line falls straight from BustPt.X to the hem depth.
            PrincessAtHem.Y = -Outseam

            '*************************************************************************************************
            '   Front Leg Grain
            '   Divide the Hip measurement by 4 - in front and back
            '   For the bodice's second dart
            '*************************************************************************************************
            Fhip4 = FHip / 4.0#
            Grain = (FHip + Fhip4) / 2.0#
            ' HipCir 47 gives Fhem 9, so the hem slots sit at ±4.5.
            Fhem = 0.75 * (HipCir + 1.0#) / 4.0#

            ClientX(0) = 0.0#
            ClientY(0) = 0.0#
            ClientX(1) = 0.0#
            ClientY(1) = -Outseam
            ClientX(2) = 0.0#
            ClientY(2) = -Crotch
            ClientX(3) = 0.0#
            ClientY(3) = 0.0#
            ClientX(4) = 0.0#
            ClientY(4) = Cf
            ClientX(5) = 0.0#
            ClientY(5) = Cf
            ClientX(6) = ShoulderAtNeck.X
            ClientY(6) = ShoulderAtNeck.Y
            ClientX(7) = -ShoulderAtNeck.X
            ClientY(7) = ShoulderAtNeck.Y
            ClientX(8) = MidNeck.X
            ClientY(8) = MidNeck.Y
            ClientX(9) = -MidNeck.X
            ClientY(9) = MidNeck.Y

            ClientX(10) = ShoulderAtArm.X
            ClientY(10) = ShoulderAtArm.Y
            ClientX(11) = -ShoulderAtArm.X
            ClientY(11) = ShoulderAtArm.Y
            ClientX(12) = MidArmscye.X
            ClientY(12) = MidArmscye.Y
            ClientX(13) = -MidArmscye.X
            ClientY(13) = MidArmscye.Y

            ClientX(14) = MidLowerArmscye.X
            ClientY(14) = MidLowerArmscye.Y
            ClientX(15) = -MidLowerArmscye.X
            ClientY(15) = MidLowerArmscye.Y
            ClientX(16) = ArmAtSide.X
            ClientY(16) = ArmAtSide.Y
            ClientX(17) = -ArmAtSide.X
            ClientY(17) = ArmAtSide.Y

            ClientX(18) = SideWaist.X
            ClientY(18) = SideWaist.Y
            ClientX(19) = -SideWaist.X
            ClientY(19) = SideWaist.Y

            ClientX(20) = FHip
            ClientY(20) = -HipDepth
            ClientX(21) = -FHip
            ClientY(21) = -HipDepth
            ClientX(22) = Fhem / 2.0#
            ClientY(22) = -Outseam
            ClientX(23) = -(Fhem / 2.0#)
            ClientY(23) = -Outseam
            ClientX(24) = (Fhip4 / 4.0#)
            ClientY(24) = -Crotch + (Fhip4 / 4.0#)
            ClientX(25) = -(Fhip4 / 4.0#)
            ClientY(25) = -Crotch + (Fhip4 / 4.0#)
            ClientX(26) = -Fhip4
            ClientY(26) = -Crotch
            ClientX(27) = Fhip4
            ClientY(27) = -Crotch
            ClientX(28) = -Fhip4 + 0.75
            ClientY(28) = -Crotch - Fhip4
            ClientX(29) = -(-Fhip4 + 0.75)
            ClientY(29) = -Crotch - Fhip4
            ClientX(30) = -(Fhem / 2.0#)
            ClientY(30) = -Outseam
            ClientX(31) = (Fhem / 2.0#)
            ClientY(31) = -Outseam
            ClientX(32) = -(Fhem / 2.0#)
            ClientY(32) = KneeDepth
            ClientX(33) = (Fhem / 2.0#)
            ClientY(33) = KneeDepth

            ClientX(34) = BustPt.X
            ClientY(34) = BustPt.Y
            ClientX(35) = -BustPt.X
            ClientY(35) = BustPt.Y
            ClientX(36) = BustPt.X
            ClientY(36) = -HipDepth
            ClientX(37) = -BustPt.X
            ClientY(37) = -HipDepth

            ClientX(38) = WaistRight.X
            ClientY(38) = WaistRight.Y
            ClientX(39) = -WaistRight.X
            ClientY(39) = WaistRight.Y
            ClientX(40) = WaistDartCenter.X
            ClientY(40) = WaistDartCenter.Y
            ClientX(41) = -WaistDartCenter.X
            ClientY(41) = WaistDartCenter.Y
            ClientX(42) = WaistLeft.X
            ClientY(42) = WaistLeft.Y
            ClientX(43) = -WaistLeft.X
            ClientY(43) = WaistLeft.Y

            ' Slots 44 to 49 hold the side dart: moved top leg, centre, then the equal-length
            ' bottom leg.
            ClientX(44) = SideTop.X
            ClientY(44) = SideTop.Y
            ClientX(45) = -SideTop.X
            ClientY(45) = SideTop.Y
            ClientX(46) = SideDartCenter.X
            ClientY(46) = SideDartCenter.Y
            ClientX(47) = -SideDartCenter.X
            ClientY(47) = SideDartCenter.Y

            ClientX(48) = SideBottom.X
            ClientY(48) = SideBottom.Y
            ClientX(49) = -SideBottom.X
            ClientY(49) = SideBottom.Y

            ClientX(76) = PrincessAtHem.X
            ClientY(76) = PrincessAtHem.Y
            ClientX(77) = -PrincessAtHem.X
            ClientY(77) = PrincessAtHem.Y

        Catch Excp As Exception
            ' The reflected name identifies this procedure to GeneralError.
            Dim strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, Excp)
        End Try

    End Sub
    ''' <summary>
    ''' Moves the bust dart into the armhole. The dart opens between the original mid-armhole point
    ''' and its copy swung by dNewDartAngle. The side seam above the bust line swings with it, while
    ''' MidArmscye and every shoulder point stay where they started. The armscye and side darts are
    ''' written, and the shoulder, neck and centre dart slots are not.
    ''' </summary>
    Friend Sub CoverallArmscyeDartsClient()
        '*************************************************************************************************
        '*   This procedure draws the Armscye Darts Bodice Front.
        '*************************************************************************************************
        ReDim ClientX(78)
        ' Slots 56 to 75 and 78 stay at the reset default after this procedure.
        ReDim ClientY(78)
        Try
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)
            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            '   Initialize some of the values of the structure
            '   udtMeasurments
            Select Case udtGlobal.BodyType
                Case Is = 0 'Women
                    Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir,
                                                   Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt,
                                                   BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case Is = 1 'Men
                    Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir,
                                               Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt,
                                               BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case Is = 2 'Children
                    Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir,
                                              Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt,
                                              BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            Call GetChest(ChestCir, UnderBust, FChest, BChest)
            Call GetWaist(WaistCir, FWaist, BWaist)
            ' BHip is not passed, and the front hip share is recomputed below.
            Call GetHip(HipCir, FHip, 0.0#)

            If SidePanelFlag = 1 Then
                '       Divide the Chest, Waist, and Hip measurements in eighths
                FChest = ChestCir / 8.0#
                FWaist = WaistCir / 8.0#
                FHip = HipCir / 8.0#
            Else
                '       Divide the Chest, Waist, and Hip measurements in quarters
                FChest = ChestCir / 4.0#
                FWaist = WaistCir / 4.0#
                FHip = HipCir / 4.0#
            End If

            '****************************************************************************
            '   Calculate the drawing points and dart values
            '****************************************************************************
            Cwd = CWDart(WaistCir)

            BodyWidth = ChestCir / 2.0#
            Chest = FSW - 0.25#

            BustPt.X = BustApex / 2.0#
            BustPt.Y = Ff - BustDepth

            ' The waist legs end up at Cwd and at twice BustPt.X less Cwd.
            FWDart = (BustPt.X - Cwd) * 2.0#

            '------------------------------------------------------------------------
            ' The ORIGIN of this drawing is the Center Bustpoint
            '------------------------------------------------------------------------
            ' Find the MID POINT of the SHOULDER at the NECK measurement.
            ' Shoulder to Neck
            ShoulderAtNeck.X = FShrise
            ShoulderAtNeck.Y = Ff

            ' Find the MID POINT to ALIGN the FRONT and BACK SHOULDERS at the BACK Side Seam.
            MidNeck.X = FShrise + 0.6875
            MidNeck.Y = Cf + 0.8125

            ' Shoulder to Sleeve
            ShoulderAtArm.X = FSW
            ShoulderAtArm.Y = FShHt

            ' Armscye depth
            ArmAtSide.X = FChest
            ArmAtSide.Y = Depth

            ' Mid Bustpoint to Side Seam
            MidArmscye.X = Chest
            MidArmscye.Y = ((Cf - Depth) / 2.0#) + Depth

            ' Armscye depth
            MidLowerArmscye.X = ArmAtSide.X
            MidLowerArmscye.Y = ArmAtSide.Y

            SideWaist.X = FHip - 0.75
            SideWaist.Y = 0.0#

            ' Mid Waist Dart
            ' Front Waist is NOT to be changed.
            ' As you can notice, 
            ' the Center Line of the Garment Front is located at the Center Line of the Bustpoint (Origin).
            WaistLeft.X = BustPt.X + (FWDart / 2.0#)
            WaistLeft.Y = 0.0#

            WaistRight.X = BustPt.X - (FWDart / 2.0#)
            WaistRight.Y = 0.0#
            ' DartAngle sizes the swing of the side seam copies below.
            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

            Call LocateMid(WaistRight, WaistLeft, WaistDartCenter)
            '*************************************************************************************************
            '   Find the Armscye Point on the Side Seam of the Front Bodice.
            '   Locate a point in a straight line
            '*************************************************************************************************
            dpP0.X = BustPt.X + 1.0#
            dpP0.Y = BustPt.Y
            ' SideTop begins at bust level on the straight seam from the underarm to the side
            ' waist.
            Call FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)

            LegLength = LINELENGTH(SideTop, BustPt)
            '   Create a duplicate at the Dart Angle
            Call LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)
            '   Create a duplicate point as an alignment marker for the side seam
            '   of the Bodice.
            '   Create another point that will rotate UP to intersect with the Armscye
            '   curvature.  This will give you a reference point similar to the book
            '   "Kinetic Dress Design"
            dpP0.X = -FChest
            dpP0.Y = Depth
            LegLength = LINELENGTH(ArmAtSide, BustPt)
            Call LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)

            ' Both side legs are moved onto the rotated seam, each along its own line from BustPt.
            Call FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
            Call FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)
            dSideDartAngle = CalcAngle(BustPt, SideTop, SideBottom)
            dWaistDartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

            ' Set the Top of the Armscye equal to itself
            ArmscyeTop.X = MidArmscye.X
            ' ArmscyeTop copies MidArmscye. MidArmscye is never rotated in this procedure, so
            ' slots 12 and 50 hold the same point.
            ArmscyeTop.Y = MidArmscye.Y

            ' As in the other rotating procedures, the waist angle joins the moved dart only when
            ' there are no above-waist darts.
            If iNumAboveWaistDarts = 0 Then
                dNewDartAngle = dSideDartAngle + dWaistDartAngle
            Else
                dNewDartAngle = dSideDartAngle
            End If

            ' Set the Bottom of the Armscye equal to the MidArmscye point
            ArmscyeBottom.X = MidArmscye.X
            ' ArmscyeBottom starts as another copy of the mid-armhole and is swung in place by the
            ' full angle.
            ArmscyeBottom.Y = MidArmscye.Y
            LegLength = LINELENGTH(ArmscyeBottom, BustPt)
            Call LinePt(BustPt, ArmscyeBottom, LegLength, dNewDartAngle, ArmscyeBottom)

            ' Roation of the Right Waist
            LegLength = LINELENGTH(SideBottom, BustPt)
            ' SideBottom swings before SideTop. Each of these rotations reads only its own point
            ' and BustPt, so their order does not change the result.
            Call LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)

            ' Roation of the Right Side Top
            LegLength = LINELENGTH(SideTop, BustPt)
            Call LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)

            ' Roation of the Armscye Depth
            LegLength = LINELENGTH(ArmAtSide, BustPt)
            ' ArmAtSide and MidLowerArmscye swing by the same angle from the same start, so slots
            ' 14 and 16 end up equal.
            Call LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)

            LegLength = LINELENGTH(MidLowerArmscye, BustPt)
            Call LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)
            '*************************************************************************************************
            '   Locate the Mid Point on the DARTS
            '*************************************************************************************************
            Call LocateMid(SideTop, SideBottom, SideDartCenter)
            ' ArmscyeDartCenter lies between the original and swung mid-armhole points.
            Call LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)

            '*************************************************************************************************
            '   Princess
            '*************************************************************************************************
            PrincessAtHem.X = BustPt.X
            PrincessAtHem.Y = -Outseam

            '*************************************************************************************************
            '   Front Leg Grain
            '   Divide the Hip measurement by 4 - in front and back
            '   For the bodice's second dart
            '*************************************************************************************************
            Fhip4 = FHip / 4.0#
            Grain = (FHip + Fhip4) / 2.0#
            ' HipCir 35 gives Fhem 6.75.
            Fhem = 0.75 * (HipCir + 1.0#) / 4.0#

            ClientX(0) = 0.0#
            ClientY(0) = 0.0#
            ClientX(1) = 0.0#
            ClientY(1) = -Outseam
            ClientX(2) = 0.0#
            ClientY(2) = -Crotch
            ClientX(3) = 0.0#
            ClientY(3) = 0.0#
            ClientX(4) = 0.0#
            ClientY(4) = Cf
            ClientX(5) = 0.0#
            ClientY(5) = Cf
            ClientX(6) = ShoulderAtNeck.X
            ClientY(6) = ShoulderAtNeck.Y
            ClientX(7) = -ShoulderAtNeck.X
            ClientY(7) = ShoulderAtNeck.Y
            ClientX(8) = MidNeck.X
            ClientY(8) = MidNeck.Y
            ClientX(9) = -MidNeck.X
            ClientY(9) = MidNeck.Y

            ClientX(10) = ShoulderAtArm.X
            ClientY(10) = ShoulderAtArm.Y
            ClientX(11) = -ShoulderAtArm.X
            ClientY(11) = ShoulderAtArm.Y
            ClientX(12) = MidArmscye.X
            ClientY(12) = MidArmscye.Y
            ClientX(13) = -MidArmscye.X
            ClientY(13) = MidArmscye.Y

            ClientX(14) = MidLowerArmscye.X
            ClientY(14) = MidLowerArmscye.Y
            ClientX(15) = -MidLowerArmscye.X
            ClientY(15) = MidLowerArmscye.Y
            ClientX(16) = ArmAtSide.X
            ClientY(16) = ArmAtSide.Y
            ClientX(17) = -ArmAtSide.X
            ClientY(17) = ArmAtSide.Y

            ClientX(18) = SideWaist.X
            ClientY(18) = SideWaist.Y
            ClientX(19) = -SideWaist.X
            ClientY(19) = SideWaist.Y

            ClientX(20) = FHip
            ClientY(20) = -HipDepth
            ClientX(21) = -FHip
            ClientY(21) = -HipDepth
            ClientX(22) = Fhem / 2.0#
            ClientY(22) = -Outseam
            ClientX(23) = -(Fhem / 2.0#)
            ClientY(23) = -Outseam
            ClientX(24) = (Fhip4 / 4.0#)
            ClientY(24) = -Crotch + (Fhip4 / 4.0#)
            ClientX(25) = -(Fhip4 / 4.0#)
            ClientY(25) = -Crotch + (Fhip4 / 4.0#)
            ClientX(26) = -Fhip4
            ClientY(26) = -Crotch
            ClientX(27) = Fhip4
            ClientY(27) = -Crotch
            ClientX(28) = -Fhip4 + 0.75
            ClientY(28) = -Crotch - Fhip4
            ClientX(29) = -(-Fhip4 + 0.75)
            ClientY(29) = -Crotch - Fhip4
            ClientX(30) = -(Fhem / 2.0#)
            ClientY(30) = -Outseam
            ClientX(31) = (Fhem / 2.0#)
            ClientY(31) = -Outseam
            ClientX(32) = -(Fhem / 2.0#)
            ClientY(32) = KneeDepth
            ClientX(33) = (Fhem / 2.0#)
            ClientY(33) = KneeDepth

            ClientX(34) = BustPt.X
            ClientY(34) = BustPt.Y
            ClientX(35) = -BustPt.X
            ClientY(35) = BustPt.Y
            ClientX(36) = BustPt.X
            ClientY(36) = -HipDepth
            ClientX(37) = -BustPt.X
            ClientY(37) = -HipDepth

            ClientX(38) = WaistRight.X
            ClientY(38) = WaistRight.Y
            ClientX(39) = -WaistRight.X
            ClientY(39) = WaistRight.Y
            ClientX(40) = WaistDartCenter.X
            ClientY(40) = WaistDartCenter.Y
            ClientX(41) = -WaistDartCenter.X
            ClientY(41) = WaistDartCenter.Y
            ClientX(42) = WaistLeft.X
            ClientY(42) = WaistLeft.Y
            ClientX(43) = -WaistLeft.X
            ClientY(43) = WaistLeft.Y

            ClientX(44) = SideTop.X
            ClientY(44) = SideTop.Y
            ClientX(45) = -SideTop.X
            ClientY(45) = SideTop.Y
            ClientX(46) = SideDartCenter.X
            ClientY(46) = SideDartCenter.Y
            ClientX(47) = -SideDartCenter.X
            ClientY(47) = SideDartCenter.Y

            ClientX(48) = SideBottom.X
            ClientY(48) = SideBottom.Y
            ClientX(49) = -SideBottom.X
            ClientY(49) = SideBottom.Y

            ' Slots 50 to 55 hold the armscye dart: original point, centre, swung point.
            ClientX(50) = ArmscyeTop.X
            ClientY(50) = ArmscyeTop.Y
            ClientX(51) = -ArmscyeTop.X
            ClientY(51) = ArmscyeTop.Y
            ClientX(52) = ArmscyeDartCenter.X
            ClientY(52) = ArmscyeDartCenter.Y
            ClientX(53) = -ArmscyeDartCenter.X
            ClientY(53) = ArmscyeDartCenter.Y
            ClientX(54) = ArmscyeBottom.X
            ClientY(54) = ArmscyeBottom.Y
            ClientX(55) = -ArmscyeBottom.X
            ClientY(55) = ArmscyeBottom.Y

            ClientX(76) = PrincessAtHem.X
            ClientY(76) = PrincessAtHem.Y
            ClientX(77) = -PrincessAtHem.X
            ClientY(77) = PrincessAtHem.Y

        Catch Excp As Exception
            ' The reflected name identifies this procedure in the error report.
            Dim strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, Excp)
        End Try

    End Sub
    ''' <summary>
    ''' Drafts the back block without rotation. Back widths come from SidePanelFlag, and the waist
    ''' dart has its inner leg at Cwd and its width from the hip-to-waist difference. The shoulder
    ''' dart's opening is the excess of the straight back shoulder over the measured shoulder
    ''' length, and its legs are made equal from an apex near the shoulder midpoint. Slots 0 to 43
    ''' and 56 to 63 plus 76 and 77 are filled.
    ''' </summary>
    Friend Sub CoverallBackClient()
        '*************************************************************************************************
        '*   This procedure draws the Block Pattern of the Coverall Back.
        '*************************************************************************************************

        ReDim ClientX(78)
        ' Slots 44 to 55, 64 to 75 and 78 keep the reset default after the back is drawn.
        ReDim ClientY(78)
        Try
            ' Of the dart counts, only iNumBelowDarts changes the back geometry, and it does so
            ' through the underarm placement.
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)
            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)
            ' Bodysize Measurements
            Select Case udtGlobal.BodyType
                Case Is = 0 'Women
                    Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir,
                                               Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt,
                                               BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case Is = 1 'Men
                    Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir,
                                               Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt,
                                               BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case Is = 2 'Children
                    Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir,
                                              Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt,
                                              BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            '*************************************************************************************************
            '   Calculate the Chest, Waist, and Hip for the Sloper
            '*************************************************************************************************
            Call GetChest(ChestCir#, UnderBust, 0.0#, BChest#)
            ' The # suffixes are Double type characters. Literal zeros fill the front positions,
            ' so no front field is passed, and the back values are overwritten by the branch
            ' below.
            Call GetWaist(WaistCir#, 0.0#, BWaist#)
            Call GetHip(HipCir#, 0.0#, BHip#)

            ' Calculate the Chest, Waist, and Hip Divisions for the Back Bodice
            If SidePanelFlag = 1 Then
                '       Divide the Chest, Waist, and Hip measurements in eighths
                BChest = ChestCir / 8.0#
                ' Eighths or quarters again: WaistCir 30 gives BWaist 3.75 with side panels and
                ' 7.5 without.
                BWaist = WaistCir / 8.0#
                BHip = HipCir / 8.0#
            Else
                '       Divide the Chest, Waist, and Hip measurements in quarters
                BChest = ChestCir / 4.0#
                BWaist = WaistCir / 4.0#
                BHip = HipCir / 4.0#
            End If

            '*************************************************************************************************
            '   Draw the Back Bodice Patterns
            '   When you combine the CWD to the Side Front Waist Dart you get your Full Waist Dart.
            '   When you combine the CWD to the Side Back Waist Dart you get your Full Waist Dart.
            '*************************************************************************************************
            Cwd = CWDart(WaistCir)

            '**************************************************************************************
            '   Calculate the Back Waist Dart
            '**************************************************************************************
            Bhip4 = BHip / 4.0#
            ' Bhem uses the hip less one, while the front uses the hip plus one, so the back hem
            ' is always 0.375 narrower. HipCir 39 gives 7.125 here against 7.5 in front.
            Bhem = 0.75 * ((HipCir - 1.0#) / 4.0#)
            ' BHip 10 gives a crotch extension of 4.25.
            BCrotchExt = (BHip * 0.5) - 0.75

            ' BWaistDart is half of the hip share, less 0.75, less the waist share. BHip 10 and
            ' BWaist 7.5 give 0.875. A waist share larger than the hip share less 0.75 makes it
            ' negative, which puts WaistRight inside WaistLeft.
            BWaistDart = ((BHip - 0.75 - BWaist) / 2.0#)
            '**************************************************************************************
            '   Calculate the values on the Back Slope Shoulder
            '**************************************************************************************
            BSw = BackShwd / 2.0#
            ' BackShwd 15 gives BSw 7.5 and Blade 7.
            Blade = BSw - 0.5
            ' NeckCir 15 gives Neck 3, since half less one is 6.5, halved is 3.25, and less 0.25
            ' is 3.
            Neck = ((NeckCir / 2.0#) - 1.0#) / 2.0# - 0.25
            ' The blade level is a fixed 3.5 below the back shoulder height.
            Bladelvl = BShHt - 3.5
            '**************************************************************************************
            '   Determine the Points for Waist
            '**************************************************************************************
            ' Mid Waist Dart
            ' Back Waist Right
            SideWaist.X = BHip - 0.75
            ' The back side waist sits 0.75 inside the back hip share.
            SideWaist.Y = 0.0#

            WaistRight.X = Cwd + BWaistDart
            ' The outer leg is the dart width beyond Cwd: Cwd 1.5 and BWaistDart 0.875 give 2.375.
            WaistRight.Y = 0.0#

            ' Back Waist Left
            WaistLeft.X = Cwd
            ' The inner leg of the back waist dart sits at Cwd.
            WaistLeft.Y = 0.0#

            ' The centre is computed directly rather than with LocateMid; with the figures above
            ' it is 1.9375.
            WaistDartCenter.X = Cwd + (BWaistDart / 2.0#)
            WaistDartCenter.Y = 0.0#
            '**************************************************************************************
            '   Define some of the details on the Back Paper Pattern
            '**************************************************************************************
            ShldNeck.X = Neck
            ' The back shoulder's neck end sits at the derived neck width and the centre-back
            ' height Cb.
            ShldNeck.Y = Cb

            ShldArm.X = BSw
            ' The arm end sits at half the back shoulder width and the back shoulder height.
            ShldArm.Y = BShHt

            '   Locate the Shoulder Slope on the Body with reference to the Shell or Slopers
            '   of Front and Back Slopers.
            Bshlth = LINELENGTH(ShldNeck, ShldArm)
            ' If the straight drafted shoulder is 5.5 and ShLth is 5, the 0.5 excess becomes the
            ' dart opening.
            BShldDiff = Bshlth - ShLth

            ' Locate the Mid Point on the Shoulder (total across)
            LocateMid(ShldNeck, ShldArm, MidShlth)

            ' Locate the Bust/Crotch Line
            dpP0.X = 0.0#
            ' dpP0 here is the centre back at CbWaist height, used only as the direction in which
            ' the dart apex is placed.
            dpP0.Y = CbWaist

            ' Back Shoulder DART CENTER (BShoulderDtPt)
            Call Locate(MidShlth, dpP0, 3.0#, BShoulderDtPt)

            ' Two points back
            Call Locate(MidShlth, ShldNeck, BShldDiff / 2.0#, LeftDt)
            ' LeftDt is BShldDiff/2 from the midpoint toward the neck. LegLength is the length of
            ' that dart leg from the apex, and the other leg is matched to it next.
            LegLength = LINELENGTH(LeftDt, BShoulderDtPt)

            ' RightDt is first placed BShldDiff/2 toward the arm, which gives the direction that
            ' the second Locate reads.
            Call Locate(MidShlth, ShldArm, BShldDiff / 2.0#, RightDt)
            ' RightDt is re-placed along its own direction from BShoulderDtPt at LegLength, so
            ' both legs from the apex are equal. This call reads and writes RightDt, so the first
            ' placement must come before it.
            Call Locate(BShoulderDtPt, RightDt, LegLength, RightDt)

            ' The dart centre is the midpoint between the two leg ends on the shoulder, not the
            ' apex.
            LocateMid(RightDt, LeftDt, ShoulderDartCenter)

            ' Calculate the line length from the Chest to the Waist.
            dpP0.X = BChest
            ' dpP0 now holds the back underarm, one end of the side seam length.
            dpP0.Y = Depth
            dpP1.X = BWaist + BWaistDart
            ' The side seam's waist end is 0.375 below the waist line, at the waist share plus the
            ' dart width.
            dpP1.Y = -0.375
            ' SideLength is the straight length of that side seam.
            SideLength = LINELENGTH(dpP0, dpP1)

            ' Locate the depth of the armscye on the Side seam
            If iNumBelowDarts = 0 Then
                ArmAtSide.X = BChest
                ArmAtSide.Y = Depth
            Else
                PtA.X = BWaist + BWaistDart
                PtA.Y = -0.375
                PtB.X = BChest
                PtB.Y = SideLength
                Call Locate(PtA, PtB, SideLength, ArmAtSide)
            End If

            '           Waist, Hip and other points @ Dart Exercise
            '*************************************************************************************************
            '   Princess
            '*************************************************************************************************
            PrincessAtHem.X = WaistLeft.X
            ' The back princess line drops from the inner waist dart leg, which is at Cwd.
            PrincessAtHem.Y = -Outseam

            ' Slots 0 to 5 lie on the centre line, with 4 and 5 at the centre-back height. In the
            ' back pairs, the even slot usually carries the negative X.
            ClientX(0) = 0.0#
            ClientY(0) = 0.0#
            ClientX(1) = 0.0#
            ClientY(1) = -Outseam
            ClientX(2) = 0.0#
            ClientY(2) = -Crotch
            ClientX(3) = 0.0#
            ClientY(3) = 0.0#
            ClientX(4) = 0.0#
            ClientY(4) = Cb
            ClientX(5) = 0.0#
            ClientY(5) = Cb

            ' Slots 6 to 9 all hold the shoulder-neck point, because the back has no separate
            ' mid-neck point.
            ClientX(6) = -ShldNeck.X
            ClientY(6) = ShldNeck.Y
            ClientX(7) = ShldNeck.X
            ClientY(7) = ShldNeck.Y
            ClientX(8) = -ShldNeck.X
            ClientY(8) = ShldNeck.Y
            ClientX(9) = ShldNeck.X
            ClientY(9) = ShldNeck.Y

            ' Slots 10 and 11 are the unrotated back shoulder-arm point.
            ClientX(10) = -BSw
            ClientY(10) = BShHt
            ClientX(11) = BSw
            ClientY(11) = BShHt

            ' Slots 12 to 15 all mark the blade level at the blade width.
            ClientX(12) = -Blade
            ClientY(12) = Bladelvl
            ClientX(13) = Blade
            ClientY(13) = Bladelvl
            ClientX(14) = -Blade
            ClientY(14) = Bladelvl
            ClientX(15) = Blade
            ClientY(15) = Bladelvl

            ' Slots 16 and 17 take the underarm as placed by the iNumBelowDarts branch.
            ClientX(16) = -ArmAtSide.X
            ClientY(16) = ArmAtSide.Y
            ClientX(17) = ArmAtSide.X
            ClientY(17) = ArmAtSide.Y

            ClientX(18) = -SideWaist.X
            ClientY(18) = SideWaist.Y
            ClientX(19) = SideWaist.X
            ClientY(19) = SideWaist.Y

            ' The hip marks use the full back hip share, not the 0.75 inset.
            ClientX(20) = -BHip
            ClientY(20) = -HipDepth
            ClientX(21) = BHip
            ClientY(21) = -HipDepth
            ClientX(22) = -(Bhem / 2.0#)
            ClientY(22) = -Outseam
            ClientX(23) = Bhem / 2.0#
            ClientY(23) = -Outseam
            ' All six crotch slots hold ±BCrotchExt at the crotch depth.
            ClientX(24) = BCrotchExt
            ClientY(24) = -Crotch
            ClientX(25) = -BCrotchExt
            ClientY(25) = -Crotch
            ClientX(26) = BCrotchExt
            ClientY(26) = -Crotch
            ClientX(27) = -BCrotchExt
            ClientY(27) = -Crotch
            ClientX(28) = BCrotchExt
            ClientY(28) = -Crotch
            ClientX(29) = -BCrotchExt
            ClientY(29) = -Crotch
            ClientX(30) = (Bhem / 2.0#)
            ClientY(30) = -Outseam
            ClientX(31) = -(Bhem / 2.0#)
            ClientY(31) = -Outseam
            ' KneeDepth is written without a sign change, as in the front.
            ClientX(32) = -(Bhem / 2.0#)
            ClientY(32) = KneeDepth
            ClientX(33) = (Bhem / 2.0#)
            ClientY(33) = KneeDepth

            ' Slots 34 and 35 put the waist dart apex 1 below the underarm height at the dart
            ' centre's X. Slots 36 and 37 drop the same X to hip depth.
            ClientX(34) = -WaistDartCenter.X
            ClientY(34) = ArmAtSide.Y - 1.0#
            ClientX(35) = WaistDartCenter.X
            ClientY(35) = ArmAtSide.Y - 1.0#
            ClientX(36) = -WaistDartCenter.X
            ClientY(36) = -HipDepth
            ClientX(37) = WaistDartCenter.X
            ClientY(37) = -HipDepth

            ' Slots 38 to 43 hold the back waist dart: outer leg, centre, inner leg at Cwd.
            ClientX(38) = -WaistRight.X
            ClientY(38) = WaistRight.Y
            ClientX(39) = WaistRight.X
            ClientY(39) = WaistRight.Y

            ClientX(40) = -WaistDartCenter.X
            ClientY(40) = WaistDartCenter.Y
            ClientX(41) = WaistDartCenter.X
            ClientY(41) = WaistDartCenter.Y

            ClientX(42) = -WaistLeft.X
            ClientY(42) = WaistLeft.Y
            ClientX(43) = WaistLeft.X
            ClientY(43) = WaistLeft.Y

            ' Slots 56 to 61 hold the shoulder dart legs and centre, and slots 62 and 63 its apex.
            ClientX(56) = -RightDt.X
            ClientY(56) = RightDt.Y
            ClientX(57) = RightDt.X
            ClientY(57) = RightDt.Y

            ClientX(58) = -ShoulderDartCenter.X
            ClientY(58) = ShoulderDartCenter.Y
            ClientX(59) = ShoulderDartCenter.X
            ClientY(59) = ShoulderDartCenter.Y

            ClientX(60) = -LeftDt.X
            ClientY(60) = LeftDt.Y
            ClientX(61) = LeftDt.X
            ClientY(61) = LeftDt.Y

            ClientX(62) = -BShoulderDtPt.X
            ClientY(62) = BShoulderDtPt.Y
            ClientX(63) = BShoulderDtPt.X
            ClientY(63) = BShoulderDtPt.Y

            ' Slots 76 and 77 are the princess line at the hem, with the odd slot on the positive
            ' side.
            ClientX(76) = -PrincessAtHem.X
            ClientY(76) = PrincessAtHem.Y
            ClientX(77) = PrincessAtHem.X
            ClientY(77) = PrincessAtHem.Y

        Catch Excp As Exception
            ' The reflected name identifies the back procedure to GeneralError.
            Dim strProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' After the report the procedure returns, leaving any unwritten slots at their reset
            ' default.
            GeneralError(strProcName, Excp)
        End Try

    End Sub
End Module
