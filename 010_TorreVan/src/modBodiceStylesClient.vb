' Builds the client measurement point sets for several bodice fronts with darts in different
' places, a bodice back and a shoulder strap, and writes them as coordinate pairs into the shared
' ClientX and ClientY arrays. Each builder resizes those arrays, loads the measurements for the
' current body type, derives widths from the circumferences, and then places points on a grid
' where y = 0 is the waist line, positive y runs up toward the neck and negative y runs down to
' hip and outseam. The front builders share one construction: a waist dart centred under BustPt
' and a sideseam dart taken from the apex level, whose angles are combined to pivot outer points
' about BustPt into the chosen dart position. All intermediate points are module fields, so each
' builder overwrites what the previous one left and must assign every point it outputs. Most pairs
' put a value in the even slot and its x-mirror in the odd slot.
Imports System.Reflection

''' <summary>
''' The fields below are shared by every builder and are never reset between calls, so a field a
''' builder does not assign keeps the value the last builder left in it.
''' </summary>
Module modBodiceStylesClient
    ''' <summary>
    ''' These measurement fields are handed to the Get*ClientValues call for udtGlobal.BodyType and
    ''' read afterwards; a body type outside the three handled cases leaves them holding earlier
    ''' values.
    ''' </summary>
    Dim ShWrist, BicepCir, WristCir, BShHt, CrotchLength As Double

    ''' <summary>
    ''' Front neck and shoulder landmarks, reassigned from the measurements at the start of each
    ''' front builder; some builders then pivot them in place, so their final value depends on the
    ''' builder.
    ''' </summary>
    Dim ShoulderAtNeck, MidNeck, ShoulderAtArm, CenterAtNeck As Point2d
    ''' <summary>
    ''' Dart counts for the piece at giPieceCounter; iNumAboveWaistDarts decides whether the waist
    ''' dart angle joins the pivot, and iNumBelowDarts switches the waist-line points in
    ''' BodiceWaistDartsClient.
    ''' </summary>
    Dim iNumDarts, iNumBelowDarts, iNumAboveWaistDarts As Integer
    ''' <summary>
    ''' dSideDartAngle is the angle at BustPt between the sideseam dart legs, dWaistDartAngle the
    ''' angle between the waist dart legs, and dNewDartAngle the amount the outer points are pivoted
    ''' about BustPt.
    ''' </summary>
    Dim dSideDartAngle, dWaistDartAngle, dNewDartAngle As Double
    Dim DartPoint As Point2d
    ''' <summary>
    ''' Raw body measurements; Cf and Cb are used as centre front and centre back heights above the
    ''' waist, Outseam and HipDepth as distances below it.
    ''' </summary>
    Dim Cf, FrntShwd, FSlope, ShLth, BChest, BWaist, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam As Double
    Dim HipCir, HipDepth, Crotch, KneeDepth As Double
    Dim MidLowerArmscye As Point2d
    ''' <summary>
    ''' Derived widths: FChest, FWaist and FHip are front quarter or eighth widths, Cwd is the
    ''' centre-to-dart distance from CWDart, FWDart the front waist dart width and Chest the armscye
    ''' x.
    ''' </summary>
    Dim FShHt, FChest, Cwd, BWaistDart, FWDart, Ff, FSW, Depth, BodyWidth, Chest, CbWaist, Neck, FWaist, FHip, FShrise As Double

    Dim DartLength As Double

    ''' <summary>
    ''' SideWaist is the front side seam at the waist (x = FHip - 0.75, y = 0); BSideWaist is the
    ''' back counterpart built from BHip.
    ''' </summary>
    Dim SideWaist, BSideWaist, DartEnd As Point2d
    Dim DartAngle As Double
    ''' <summary>
    ''' BustPt is the bust apex and the pivot for every front dart: half of BustApex across and
    ''' BustDepth below Ff. With BustApex 7, Ff 15 and BustDepth 9 it sits at (3.5, 6).
    ''' </summary>
    Dim BustPt As Point2d


    Dim Fhip4, Grain, Fhem As Double

    ''' <summary>
    ''' NewTopLeg is ArmAtSide pivoted about BustPt by the waist dart angle; together with SideWaist
    ''' it gives the side seam after the waist shaping is moved into the side.
    ''' </summary>
    Dim NewTopLeg, NewBotLeg As Point2d
    Dim WaistAngle As Double
    ' Points in clockwise rotation
    Dim WaistLeft, WaistRight, WaistDartCenter As Point2d
    ''' <summary>
    ''' Each dart site has a right leg, a left leg and a centre point; in the pivoting builders the
    ''' right leg stays where it was drafted and the left leg is the same point pivoted by
    ''' dNewDartAngle.
    ''' </summary>
    Dim ShoulderLeft, ShoulderRight, ShoulderDartCenter As Point2d
    Dim CenterTop, CenterBottom, CenterDartCenter As Point2d
    Dim SideBottom, SideTop, SideDartCenter As Point2d
    Dim NeckRight, NeckLeft, NeckDartCenter As Point2d
    Dim ArmscyeBottom, ArmscyeTop, ArmscyeDartCenter As Point2d
    ''' <summary>
    ''' dpP0 is a scratch point that supplies the second end of a helper line for FindInt or Locate.
    ''' </summary>
    Dim dpP0, dpP1, dpP2 As Point2d
    Dim BodSideseam As Double

    Dim MidPoint, OldPoint As Point2d
    Dim LegLength As Double
    Dim Int1, Int2 As Point2d

    Dim P0, p1, P2, P3, P4 As Point2d
    Dim dAngle As Double
    Dim BustAdj As Double
    ''' <summary>
    ''' ArmAtSide is the underarm point on the front side seam (FChest, Depth), MidArmscye the
    ''' armhole point 0.25 inside the shoulder width, and BArmAtSide the back underarm at BChest.
    ''' </summary>
    Dim ArmAtSide, BArmAtSide, MidArmscye As Point2d
    ''' <summary>
    ''' Back shoulder dart inputs: Bshlth is the drafted back shoulder length from neck to arm
    ''' point, and BShldDiff is how much it exceeds the measured ShLth, which becomes the dart
    ''' opening.
    ''' </summary>
    Dim BustAngle, BSw, Blade, BHip, Bladelvl, Bshlth As Double
    Dim ShldNeck, LeftDt, RightDt As Point2d
    Dim BShldDiff As Double
    Dim PtA, PtB, BShoulderDtPt As Point2d
    Dim ShldArm, MidShlth As Point2d

    ''' <summary>
    ''' Fills slots 0 to 50 with a front whose bust shaping is moved into a shoulder dart. The
    ''' sideseam dart, plus the waist dart when there are no above-waist darts, is turned into one
    ''' angle, and every point from ShoulderLeft round to the side seam is pivoted by it about
    ''' BustPt, which opens the gap between ShoulderRight and ShoulderLeft. Slot 50 is never
    ''' written.
    ''' </summary>
    Friend Sub BodiceShoulderDartsClient()
        Try

            ' ReDim without Preserve discards the old contents, so any slot not assigned below
            ' reads as the element default, and a failure partway through leaves a partly filled
            ' set.
            ReDim ClientX(50), ClientY(50)
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)
            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                    ' In this builder the bust cup adjustment runs for every women's piece, while
                    ' the other front builders require iNumDarts > 0; BustAdj does not reach this
                    ' builder's output.
                    BustCupAdjustment(ChestCir, UnderBust, BustAdj)
                Case BodyTypes.Men
                    GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case BodyTypes.Children
                    GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            ' GetChest, GetWaist and GetHip run first, but FChest, FWaist and FHip are then
            ' replaced by a flat fraction of the circumference: an eighth when SidePanelFlag = 1
            ' and a quarter otherwise. For example, ChestCir 36 gives FChest 9, or 4.5 with a side
            ' panel. BChest and BWaist keep whatever these calls left.
            GetChest(ChestCir, UnderBust, FChest, BChest)
            GetWaist(WaistCir, FWaist, BWaist)
            GetHip(HipCir, FHip, 0)
            If SidePanelFlag = 1 Then
                FChest = ChestCir / 8 : FWaist = WaistCir / 8 : FHip = HipCir / 8
            Else
                FChest = ChestCir / 4 : FWaist = WaistCir / 4 : FHip = HipCir / 4
            End If

            Cwd = CWDart(WaistCir)
            BWaistDart = BackDartWidth(ChestCir, WaistCir)
            BodyWidth = ChestCir / 2
            ' Chest becomes the x of MidArmscye, 0.25 inside the front shoulder width FSW.
            Chest = FSW - 0.25

            BustPt.x = BustApex / 2
            BustPt.y = Ff - BustDepth
            ' FWDart is twice the gap between Cwd and the apex, so a dart centred on BustPt.x has
            ' its inner leg exactly at Cwd. With BustPt.x 3.5 and Cwd 1.5, FWDart is 4,
            ' WaistRight.x is 1.5 and WaistLeft.x is 5.5.
            FWDart = (BustPt.x - Cwd) * 2

            ShoulderAtNeck.x = FShrise : ShoulderAtNeck.y = Ff
            ' MidNeck sits 0.6875 beyond the shoulder-neck x and 0.8125 above the centre front
            ' height Cf.
            MidNeck.x = FShrise + 0.6875 : MidNeck.y = Cf + 0.8125
            ShoulderAtArm.x = FSW : ShoulderAtArm.y = FShHt
            ArmAtSide.x = FChest : ArmAtSide.y = Depth
            ' MidArmscye.y lies halfway between Depth and Cf; Cf 14 and Depth 8 give 11.
            MidArmscye.x = Chest : MidArmscye.y = ((Cf - Depth) / 2) + Depth
            ' MidLowerArmscye starts on the underarm point and only moves when it is pivoted
            ' later.
            MidLowerArmscye.x = ArmAtSide.x : MidLowerArmscye.y = ArmAtSide.y

            ' The side waist comes in 0.75 from the hip width, so FHip 10 gives x = 9.25 on the
            ' waist line.
            SideWaist.x = FHip - 0.75 : SideWaist.y = 0

            ' ShoulderRight, the fixed shoulder dart leg, is located from the unpivoted shoulder
            ' line, so this call must stay ahead of the pivoting of ShoulderAtArm.
            LocateMid(ShoulderAtNeck, ShoulderAtArm, ShoulderRight)

            ' now locate the waist darts
            WaistLeft.x = BustPt.x + (FWDart / 2)
            WaistLeft.y = 0

            WaistRight.x = BustPt.x - (FWDart / 2)
            WaistRight.y = 0

            ' DartAngle is the opening at BustPt between the two waist legs, both on y = 0; it
            ' drives the provisional sideseam dart below.
            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)


            LocateMid(WaistRight, WaistLeft, WaistDartCenter)


            ' Now for the sideseam dart.

            dpP0.x = BustPt.x + 1 : dpP0.y = BustPt.y
            ' dpP0 lies one unit to the right of BustPt, so BustPt to dpP0 is the horizontal
            ' through the apex; where it crosses the ArmAtSide to SideWaist seam line gives the
            ' first SideTop.
            FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)
            LegLength = LINELENGTH(SideTop, BustPt)
            ' SideBottom is SideTop pivoted about BustPt by the waist dart angle at the same leg
            ' length, so the provisional sideseam dart opens as wide as the waist dart.
            LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)


            ' Now make adjustment to intersection of dart and waist line using height of 
            dpP0.x = -FChest : dpP0.y = Depth
            LegLength = LINELENGTH(ArmAtSide, BustPt)
            ' NewTopLeg, the underarm point pivoted by DartAngle, is the upper end of the side
            ' seam as it lies once the waist shaping has moved into the side.
            LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)

            ' Now sideseam is horizontal line through ArmAtSide

            FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
            ' Each sideseam dart leg keeps its direction from BustPt but is cut or extended to
            ' meet the line from NewTopLeg to SideWaist; FindInt writes each result back into the
            ' same point it reads as the leg end.
            FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)

            ' The sideseam dart angle is measured only after both legs meet the moved side seam,
            ' so it reflects the corrected leg ends.
            dSideDartAngle = CalcAngle(BustPt, SideTop, SideBottom)

            ' This reads the same waist legs as DartAngle, so the two values agree.
            dWaistDartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
            ' With no above-waist darts the waist dart is absorbed into the new dart as well: side
            ' and waist angles of 0.2 and 0.25 give a pivot of 0.45, while with above-waist darts
            ' the pivot is just 0.2.
            If iNumAboveWaistDarts = 0 Then
                dNewDartAngle = dSideDartAngle + dWaistDartAngle
            Else
                dNewDartAngle = dSideDartAngle

            End If
            LegLength = LINELENGTH(ShoulderRight, BustPt)
            ' ShoulderLeft is ShoulderRight pivoted about BustPt at its own distance, so the two
            ' shoulder dart legs are equally long and open by dNewDartAngle.
            LinePt(BustPt, ShoulderRight, LegLength, dNewDartAngle, ShoulderLeft)

            LegLength = LINELENGTH(ShoulderAtArm, BustPt)
            ' ShoulderAtArm is pivoted in place, so the output slots receive the moved shoulder
            ' point and its earlier value is lost.
            LinePt(BustPt, ShoulderAtArm, LegLength, dNewDartAngle, ShoulderAtArm)

            LegLength = LINELENGTH(MidArmscye, BustPt)
            LinePt(BustPt, MidArmscye, LegLength, dNewDartAngle, ArmscyeBottom)

            ArmscyeTop.x = MidArmscye.x : ArmscyeTop.y = MidArmscye.y

            ' ArmscyeTop captured the drafted MidArmscye before this overwrite, and MidArmscye now
            ' takes the pivoted position; swapping these steps would make ArmscyeTop and
            ' ArmscyeBottom the same point.
            MidArmscye.x = ArmscyeBottom.x : MidArmscye.y = ArmscyeBottom.y

            LegLength = LINELENGTH(MidLowerArmscye, BustPt)
            ' The lower armhole, underarm and sideseam top turn by the same angle so the armhole
            ' and side seam move together as one block.
            LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)

            LegLength = LINELENGTH(ArmAtSide, BustPt)
            LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)

            LegLength = LINELENGTH(SideTop, BustPt)
            LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)

            LegLength = LINELENGTH(SideBottom, BustPt)
            ' SideBottom turns only by dWaistDartAngle while SideTop turned by dNewDartAngle; with
            ' no above-waist darts the two legs therefore turn by amounts that differ by
            ' dSideDartAngle.
            LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)

            ' Dart centres are taken from each pair of legs after pivoting, so they follow the
            ' moved geometry.
            LocateMid(SideTop, SideBottom, SideDartCenter)
            LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)
            LocateMid(ShoulderRight, ShoulderLeft, ShoulderDartCenter)

            ' Slots 0 and 2 are both the waist origin, slot 1 is the centre line at the outseam
            ' and slot 3 the centre front neck; from slot 4 on, each even slot holds a point and
            ' the next odd slot its x-mirror.
            ClientX(0) = 0 : ClientY(0) = 0
            ClientX(1) = 0 : ClientY(1) = -Outseam
            ClientX(2) = 0 : ClientY(2) = 0
            ClientX(3) = 0 : ClientY(3) = Cf
            ClientX(4) = ShoulderAtNeck.x : ClientY(4) = ShoulderAtNeck.y
            ClientX(5) = -ShoulderAtNeck.x : ClientY(5) = ShoulderAtNeck.y
            ClientX(6) = MidNeck.x : ClientY(6) = MidNeck.y
            ClientX(7) = -MidNeck.x : ClientY(7) = MidNeck.y


            ClientX(8) = ShoulderAtArm.x : ClientY(8) = ShoulderAtArm.y
            ClientX(9) = -ShoulderAtArm.x : ClientY(9) = ShoulderAtArm.y

            ClientX(10) = MidArmscye.x : ClientY(10) = MidArmscye.y
            ClientX(11) = -MidArmscye.x : ClientY(11) = MidArmscye.y

            ClientX(12) = MidLowerArmscye.x : ClientY(12) = MidLowerArmscye.y
            ClientX(13) = -MidLowerArmscye.x : ClientY(13) = MidLowerArmscye.y

            ClientX(14) = ArmAtSide.x : ClientY(14) = ArmAtSide.y
            ClientX(15) = -ArmAtSide.x : ClientY(15) = ArmAtSide.y

            ClientX(16) = SideWaist.x : ClientY(16) = SideWaist.y
            ClientX(17) = -SideWaist.x : ClientY(17) = SideWaist.y

            ' Hip and hem corners at the full front hip width, at -HipDepth and at -Outseam.
            ClientX(18) = FHip : ClientY(18) = -HipDepth
            ClientX(19) = -FHip : ClientY(19) = -HipDepth
            ClientX(20) = FHip : ClientY(20) = -Outseam
            ClientX(21) = -FHip : ClientY(21) = -Outseam


            ' Slots 22 to 25 are the apex and its drop to hip level, the vertical line through the
            ' bust.
            ClientX(22) = BustPt.x : ClientY(22) = BustPt.y
            ClientX(23) = -BustPt.x : ClientY(23) = BustPt.y

            ClientX(24) = BustPt.x : ClientY(24) = -HipDepth
            ClientX(25) = -BustPt.x : ClientY(25) = -HipDepth


            ' Slots 26 to 31 hold the waist dart, 32 to 37 the sideseam dart, 38 to 43 the armscye
            ' dart and 44 to 49 the shoulder dart, each as right leg, centre, left leg.
            ClientX(26) = WaistRight.x : ClientY(26) = WaistRight.y
            ClientX(27) = -WaistRight.x : ClientY(27) = WaistRight.y

            ClientX(28) = WaistDartCenter.x : ClientY(28) = WaistDartCenter.y
            ClientX(29) = -WaistDartCenter.x : ClientY(29) = WaistDartCenter.y

            ClientX(30) = WaistLeft.x : ClientY(30) = WaistLeft.y
            ClientX(31) = -WaistLeft.x : ClientY(31) = WaistLeft.y

            ClientX(32) = SideTop.x : ClientY(32) = SideTop.y
            ClientX(33) = -SideTop.x : ClientY(33) = SideTop.y

            ClientX(34) = SideDartCenter.x : ClientY(34) = SideDartCenter.y
            ClientX(35) = -SideDartCenter.x : ClientY(35) = SideDartCenter.y

            ClientX(36) = SideBottom.x : ClientY(36) = SideBottom.y
            ClientX(37) = -SideBottom.x : ClientY(37) = SideBottom.y


            ClientX(38) = ArmscyeTop.x : ClientY(38) = ArmscyeTop.y
            ClientX(39) = -ArmscyeTop.x : ClientY(39) = ArmscyeTop.y

            ClientX(40) = ArmscyeDartCenter.x : ClientY(40) = ArmscyeDartCenter.y
            ClientX(41) = -ArmscyeDartCenter.x : ClientY(41) = ArmscyeDartCenter.y

            ClientX(42) = ArmscyeBottom.x : ClientY(42) = ArmscyeBottom.y
            ClientX(43) = -ArmscyeBottom.x : ClientY(43) = ArmscyeBottom.y

            ClientX(44) = ShoulderRight.x : ClientY(44) = ShoulderRight.y
            ClientX(45) = -ShoulderRight.x : ClientY(45) = ShoulderRight.y

            ClientX(46) = ShoulderDartCenter.x : ClientY(46) = ShoulderDartCenter.y
            ClientX(47) = -ShoulderDartCenter.x : ClientY(47) = ShoulderDartCenter.y


            ClientX(48) = ShoulderLeft.x : ClientY(48) = ShoulderLeft.y
            ClientX(49) = -ShoulderLeft.x : ClientY(49) = ShoulderLeft.y

        Catch ex As Exception
            ' Any exception is reported through GeneralError with this method's name and not
            ' rethrown, so the caller gets whatever was already written into ClientX and ClientY.
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills slots 0 to 58 with a front whose pivoted dart opens at the neck. NeckRight stays on
    ''' the drafted MidNeck and NeckLeft is MidNeck pivoted about BustPt, while ShoulderAtNeck, the
    ''' shoulder, armhole and side points turn with it. The shoulder dart slots are still filled,
    ''' and slots 50, 51 and 58 are never written.
    ''' </summary>
    Friend Sub BodiceNeckDartsClient()
        Try

            ReDim ClientX(58), ClientY(58)
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)
            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                    ' BustAdj is only recomputed for a women's piece that has darts; otherwise the
                    ' field keeps an earlier value.
                    If iNumDarts > 0 Then
                        BustCupAdjustment(ChestCir, UnderBust, BustAdj)
                    End If
                Case BodyTypes.Men
                    GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            GetChest(ChestCir, UnderBust, FChest, BChest)
            GetWaist(WaistCir, FWaist, BWaist)
            GetHip(HipCir, FHip, 0)
            If SidePanelFlag = 1 Then
                FChest = ChestCir / 8 : FWaist = WaistCir / 8 : FHip = HipCir / 8
            Else
                FChest = ChestCir / 4 : FWaist = WaistCir / 4 : FHip = HipCir / 4
            End If

            Cwd = CWDart(WaistCir)
            BodyWidth = ChestCir / 2
            Chest = FSW - 0.25

            BustPt.x = BustApex / 2
            BustPt.y = Ff - BustDepth
            FWDart = (BustPt.x - Cwd) * 2

            ShoulderAtNeck.x = FShrise : ShoulderAtNeck.y = Ff
            MidNeck.x = FShrise + 0.6875 : MidNeck.y = Cf + 0.8125
            ShoulderAtArm.x = FSW : ShoulderAtArm.y = FShHt
            ArmAtSide.x = FChest : ArmAtSide.y = Depth
            MidArmscye.x = Chest : MidArmscye.y = ((Cf - Depth) / 2) + Depth
            MidLowerArmscye.x = ArmAtSide.x : MidLowerArmscye.y = ArmAtSide.y
            SideWaist.x = FHip - 0.75 : SideWaist.y = 0

            LocateMid(ShoulderAtNeck, ShoulderAtArm, ShoulderRight)

            ' now locate the waist darts
            WaistLeft.x = BustPt.x + (FWDart / 2)
            WaistLeft.y = 0

            WaistRight.x = BustPt.x - (FWDart / 2)
            WaistRight.y = 0

            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)


            LocateMid(WaistRight, WaistLeft, WaistDartCenter)


            ' Now for the sideseam dart.

            dpP0.x = BustPt.x + 1 : dpP0.y = BustPt.y
            FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)
            LegLength = LINELENGTH(SideTop, BustPt)
            LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)


            ' Now make adjustment to intersection of dart and waist line using height of 
            dpP0.x = -FChest : dpP0.y = Depth
            LegLength = LINELENGTH(ArmAtSide, BustPt)
            LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)

            ' Now sideseam is horizontal line through ArmAtSide

            FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
            FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)

            dSideDartAngle = CalcAngle(BustPt, SideTop, SideBottom)

            dWaistDartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
            If iNumAboveWaistDarts = 0 Then
                dNewDartAngle = dSideDartAngle + dWaistDartAngle
            Else
                dNewDartAngle = dSideDartAngle

            End If
            ' NeckRight copies MidNeck before anything is pivoted, and MidNeck itself is not moved
            ' here, so slots 6 and 7 coincide with 52 and 53.
            NeckRight.x = MidNeck.x : NeckRight.y = MidNeck.y
            LegLength = LINELENGTH(MidNeck, BustPt)
            LinePt(BustPt, MidNeck, LegLength, dNewDartAngle, NeckLeft)
            LegLength = LINELENGTH(ShoulderAtNeck, BustPt)
            ' ShoulderAtNeck is pivoted in place, but ShoulderRight was located earlier from its
            ' unpivoted value and stays there.
            LinePt(BustPt, ShoulderAtNeck, LegLength, dNewDartAngle, ShoulderAtNeck)
            LegLength = LINELENGTH(ShoulderRight, BustPt)
            ' ShoulderLeft is still pivoted from ShoulderRight, so the shoulder dart slots 44 to
            ' 49 carry an opening here as well.
            LinePt(BustPt, ShoulderRight, LegLength, dNewDartAngle, ShoulderLeft)

            LegLength = LINELENGTH(ShoulderAtArm, BustPt)
            LinePt(BustPt, ShoulderAtArm, LegLength, dNewDartAngle, ShoulderAtArm)

            LegLength = LINELENGTH(MidArmscye, BustPt)
            LinePt(BustPt, MidArmscye, LegLength, dNewDartAngle, ArmscyeBottom)

            ArmscyeTop.x = MidArmscye.x : ArmscyeTop.y = MidArmscye.y

            MidArmscye.x = ArmscyeBottom.x : MidArmscye.y = ArmscyeBottom.y

            LegLength = LINELENGTH(MidLowerArmscye, BustPt)
            LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)

            LegLength = LINELENGTH(ArmAtSide, BustPt)
            LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)

            LegLength = LINELENGTH(SideTop, BustPt)
            LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)

            LegLength = LINELENGTH(SideBottom, BustPt)
            LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)
            LocateMid(SideTop, SideBottom, SideDartCenter)
            LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)
            LocateMid(ShoulderRight, ShoulderLeft, ShoulderDartCenter)
            ' The neck dart centre is taken from the fixed and pivoted neck points.
            LocateMid(NeckRight, NeckLeft, NeckDartCenter)

            ClientX(0) = 0 : ClientY(0) = 0
            ClientX(1) = 0 : ClientY(1) = -Outseam
            ClientX(2) = 0 : ClientY(2) = 0
            ClientX(3) = 0 : ClientY(3) = Cf
            ClientX(4) = ShoulderAtNeck.x : ClientY(4) = ShoulderAtNeck.y
            ClientX(5) = -ShoulderAtNeck.x : ClientY(5) = ShoulderAtNeck.y
            ClientX(6) = MidNeck.x : ClientY(6) = MidNeck.y
            ClientX(7) = -MidNeck.x : ClientY(7) = MidNeck.y


            ClientX(8) = ShoulderAtArm.x : ClientY(8) = ShoulderAtArm.y
            ClientX(9) = -ShoulderAtArm.x : ClientY(9) = ShoulderAtArm.y

            ClientX(10) = MidArmscye.x : ClientY(10) = MidArmscye.y
            ClientX(11) = -MidArmscye.x : ClientY(11) = MidArmscye.y

            ClientX(12) = MidLowerArmscye.x : ClientY(12) = MidLowerArmscye.y
            ClientX(13) = -MidLowerArmscye.x : ClientY(13) = MidLowerArmscye.y

            ClientX(14) = ArmAtSide.x : ClientY(14) = ArmAtSide.y
            ClientX(15) = -ArmAtSide.x : ClientY(15) = ArmAtSide.y

            ClientX(16) = SideWaist.x : ClientY(16) = SideWaist.y
            ClientX(17) = -SideWaist.x : ClientY(17) = SideWaist.y

            ClientX(18) = FHip : ClientY(18) = -HipDepth
            ClientX(19) = -FHip : ClientY(19) = -HipDepth
            ClientX(20) = FHip : ClientY(20) = -Outseam
            ClientX(21) = -FHip : ClientY(21) = -Outseam

            ClientX(22) = BustPt.x : ClientY(22) = BustPt.y
            ClientX(23) = -BustPt.x : ClientY(23) = BustPt.y

            ClientX(24) = BustPt.x : ClientY(24) = -HipDepth
            ClientX(25) = -BustPt.x : ClientY(25) = -HipDepth


            ClientX(26) = WaistRight.x : ClientY(26) = WaistRight.y
            ClientX(27) = -WaistRight.x : ClientY(27) = WaistRight.y

            ClientX(28) = WaistDartCenter.x : ClientY(28) = WaistDartCenter.y
            ClientX(29) = -WaistDartCenter.x : ClientY(29) = WaistDartCenter.y

            ClientX(30) = WaistLeft.x : ClientY(30) = WaistLeft.y
            ClientX(31) = -WaistLeft.x : ClientY(31) = WaistLeft.y

            ClientX(32) = SideTop.x : ClientY(32) = SideTop.y
            ClientX(33) = -SideTop.x : ClientY(33) = SideTop.y

            ClientX(34) = SideDartCenter.x : ClientY(34) = SideDartCenter.y
            ClientX(35) = -SideDartCenter.x : ClientY(35) = SideDartCenter.y

            ClientX(36) = SideBottom.x : ClientY(36) = SideBottom.y
            ClientX(37) = -SideBottom.x : ClientY(37) = SideBottom.y


            ClientX(38) = ArmscyeTop.x : ClientY(38) = ArmscyeTop.y
            ClientX(39) = -ArmscyeTop.x : ClientY(39) = ArmscyeTop.y

            ClientX(40) = ArmscyeDartCenter.x : ClientY(40) = ArmscyeDartCenter.y
            ClientX(41) = -ArmscyeDartCenter.x : ClientY(41) = ArmscyeDartCenter.y

            ClientX(42) = ArmscyeBottom.x : ClientY(42) = ArmscyeBottom.y
            ClientX(43) = -ArmscyeBottom.x : ClientY(43) = ArmscyeBottom.y

            ClientX(44) = ShoulderRight.x : ClientY(44) = ShoulderRight.y
            ClientX(45) = -ShoulderRight.x : ClientY(45) = ShoulderRight.y

            ClientX(46) = ShoulderDartCenter.x : ClientY(46) = ShoulderDartCenter.y
            ClientX(47) = -ShoulderDartCenter.x : ClientY(47) = ShoulderDartCenter.y


            ClientX(48) = ShoulderLeft.x : ClientY(48) = ShoulderLeft.y
            ClientX(49) = -ShoulderLeft.x : ClientY(49) = ShoulderLeft.y

            ' Slots 52 to 57 hold the neck dart as right leg, centre and left leg.
            ClientX(52) = NeckRight.x : ClientY(52) = NeckRight.y
            ClientX(53) = -NeckRight.x : ClientY(53) = NeckRight.y

            ClientX(54) = NeckDartCenter.x : ClientY(54) = NeckDartCenter.y
            ClientX(55) = -NeckDartCenter.x : ClientY(55) = NeckDartCenter.y

            ClientX(56) = NeckLeft.x : ClientY(56) = NeckLeft.y
            ClientX(57) = -NeckLeft.x : ClientY(57) = NeckLeft.y

        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills slots 0 to 64 with a front whose pivoted dart opens on the centre front line at apex
    ''' height. CenterTop and CenterBottom start at the same point and only CenterTop is pivoted;
    ''' the centre front neck, MidNeck and the shoulder, armhole and side points all turn about
    ''' BustPt. Slot 3 depends on BodySide, and slots 50, 51 and 64 are never written.
    ''' </summary>
    Friend Sub BodiceCenterDartsClient()
        Try

            ReDim ClientX(64), ClientY(64)
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)
            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                    If iNumDarts > 0 Then
                        BustCupAdjustment(ChestCir, UnderBust, BustAdj)
                    End If
                Case BodyTypes.Men
                    GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case BodyTypes.Children
                    GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            ' GetChest is not called in this builder; FChest comes only from the fraction below,
            ' and BChest keeps whatever an earlier builder left.
            GetWaist(WaistCir, FWaist, BWaist)
            GetHip(HipCir, FHip, 0)
            If SidePanelFlag = 1 Then
                FChest = ChestCir / 8 : FWaist = WaistCir / 8 : FHip = HipCir / 8
            Else
                FChest = ChestCir / 4 : FWaist = WaistCir / 4 : FHip = HipCir / 4
            End If

            Cwd = CWDart(WaistCir)
            BodyWidth = ChestCir / 2
            Chest = FSW - 0.25

            BustPt.x = BustApex / 2
            BustPt.y = Ff - BustDepth
            FWDart = (BustPt.x - Cwd) * 2

            ShoulderAtNeck.x = FShrise : ShoulderAtNeck.y = Ff
            MidNeck.x = FShrise + 0.6875 : MidNeck.y = Cf + 0.8125
            ShoulderAtArm.x = FSW : ShoulderAtArm.y = FShHt

            ' CenterAtNeck starts at the centre front neck (0, Cf) and is pivoted below, which is
            ' why slot 3 reads it instead of using 0.
            CenterAtNeck.x = 0 : CenterAtNeck.y = Cf

            ArmAtSide.x = FChest : ArmAtSide.y = Depth
            MidArmscye.x = Chest : MidArmscye.y = ((Cf - Depth) / 2) + Depth
            MidLowerArmscye.x = ArmAtSide.x : MidLowerArmscye.y = ArmAtSide.y
            SideWaist.x = FHip - 0.75 : SideWaist.y = 0


            LocateMid(ShoulderAtNeck, ShoulderAtArm, ShoulderRight)

            ' now locate the waist darts
            WaistLeft.x = BustPt.x + (FWDart / 2)
            WaistLeft.y = 0

            WaistRight.x = BustPt.x - (FWDart / 2)
            WaistRight.y = 0

            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)


            LocateMid(WaistRight, WaistLeft, WaistDartCenter)

            ' Now for the sideseam dart.

            dpP0.x = BustPt.x + 1 : dpP0.y = BustPt.y
            FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)
            LegLength = LINELENGTH(SideTop, BustPt)
            LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)


            ' Now make adjustment to intersection of dart and waist line using height of 
            dpP0.x = -FChest : dpP0.y = Depth
            LegLength = LINELENGTH(ArmAtSide, BustPt)
            LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)

            ' Now sideseam is horizontal line through ArmAtSide

            FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
            FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)

            dSideDartAngle = CalcAngle(BustPt, SideTop, SideBottom)

            dWaistDartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
            If iNumAboveWaistDarts = 0 Then
                dNewDartAngle = dSideDartAngle + dWaistDartAngle
            Else
                dNewDartAngle = dSideDartAngle

            End If


            CenterTop.x = 0 : CenterTop.y = BustPt.y
            ' Both centre dart ends start on the centre line at apex height; only CenterTop is
            ' pivoted, so the gap between them is the dart.
            CenterBottom.x = 0 : CenterBottom.y = BustPt.y
            LegLength = LINELENGTH(CenterTop, BustPt)
            LinePt(BustPt, CenterTop, LegLength, dNewDartAngle, CenterTop)

            LegLength = LINELENGTH(CenterAtNeck, BustPt)
            LinePt(BustPt, CenterAtNeck, LegLength, dNewDartAngle, CenterAtNeck)
            LegLength = LINELENGTH(MidNeck, BustPt)
            ' MidNeck itself is pivoted here, NeckRight copies that pivoted position, and NeckLeft
            ' is then that position pivoted once more, so NeckLeft lies a further dNewDartAngle
            ' beyond NeckRight.
            LinePt(BustPt, MidNeck, LegLength, dNewDartAngle, MidNeck)
            NeckRight.x = MidNeck.x : NeckRight.y = MidNeck.y
            LegLength = LINELENGTH(MidNeck, BustPt)
            LinePt(BustPt, MidNeck, LegLength, dNewDartAngle, NeckLeft)
            LegLength = LINELENGTH(ShoulderAtNeck, BustPt)
            LinePt(BustPt, ShoulderAtNeck, LegLength, dNewDartAngle, ShoulderAtNeck)
            LegLength = LINELENGTH(ShoulderRight, BustPt)
            LinePt(BustPt, ShoulderRight, LegLength, dNewDartAngle, ShoulderLeft)

            LegLength = LINELENGTH(ShoulderAtArm, BustPt)
            LinePt(BustPt, ShoulderAtArm, LegLength, dNewDartAngle, ShoulderAtArm)

            LegLength = LINELENGTH(MidArmscye, BustPt)
            LinePt(BustPt, MidArmscye, LegLength, dNewDartAngle, ArmscyeBottom)

            ArmscyeTop.x = MidArmscye.x : ArmscyeTop.y = MidArmscye.y

            MidArmscye.x = ArmscyeBottom.x : MidArmscye.y = ArmscyeBottom.y

            LegLength = LINELENGTH(MidLowerArmscye, BustPt)
            LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)

            LegLength = LINELENGTH(ArmAtSide, BustPt)
            LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)

            LegLength = LINELENGTH(SideTop, BustPt)
            LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)

            LegLength = LINELENGTH(SideBottom, BustPt)
            LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)
            LocateMid(SideTop, SideBottom, SideDartCenter)
            LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)
            LocateMid(ShoulderRight, ShoulderLeft, ShoulderDartCenter)
            LocateMid(NeckRight, NeckLeft, NeckDartCenter)
            LocateMid(CenterTop, CenterBottom, CenterDartCenter)

            ClientX(0) = 0 : ClientY(0) = 0
            ClientX(1) = 0 : ClientY(1) = -Outseam
            ClientX(2) = 0 : ClientY(2) = 0

            ' CenterAtNeck.x can be nonzero after pivoting, so BodySide selects which sign goes
            ' into slot 3.
            If udtPatterns.BodySide(giPieceCounter) = 0 Then  ' place on right side of zero line
                ClientX(3) = CenterAtNeck.x : ClientY(3) = CenterAtNeck.y
            Else
                ClientX(3) = -CenterAtNeck.x : ClientY(3) = CenterAtNeck.y
            End If
            ClientX(4) = ShoulderAtNeck.x : ClientY(4) = ShoulderAtNeck.y
            ClientX(5) = -ShoulderAtNeck.x : ClientY(5) = ShoulderAtNeck.y
            ClientX(6) = MidNeck.x : ClientY(6) = MidNeck.y
            ClientX(7) = -MidNeck.x : ClientY(7) = MidNeck.y


            ClientX(8) = ShoulderAtArm.x : ClientY(8) = ShoulderAtArm.y
            ClientX(9) = -ShoulderAtArm.x : ClientY(9) = ShoulderAtArm.y

            ClientX(10) = MidArmscye.x : ClientY(10) = MidArmscye.y
            ClientX(11) = -MidArmscye.x : ClientY(11) = MidArmscye.y

            ClientX(12) = MidLowerArmscye.x : ClientY(12) = MidLowerArmscye.y
            ClientX(13) = -MidLowerArmscye.x : ClientY(13) = MidLowerArmscye.y

            ClientX(14) = ArmAtSide.x : ClientY(14) = ArmAtSide.y
            ClientX(15) = -ArmAtSide.x : ClientY(15) = ArmAtSide.y

            ClientX(16) = SideWaist.x : ClientY(16) = SideWaist.y
            ClientX(17) = -SideWaist.x : ClientY(17) = SideWaist.y

            ClientX(18) = FHip : ClientY(18) = -HipDepth
            ClientX(19) = -FHip : ClientY(19) = -HipDepth
            ClientX(20) = FHip : ClientY(20) = -Outseam
            ClientX(21) = -FHip : ClientY(21) = -Outseam

            ClientX(22) = BustPt.x : ClientY(22) = BustPt.y
            ClientX(23) = -BustPt.x : ClientY(23) = BustPt.y

            ClientX(24) = BustPt.x : ClientY(24) = -HipDepth
            ClientX(25) = -BustPt.x : ClientY(25) = -HipDepth


            ClientX(26) = WaistRight.x : ClientY(26) = WaistRight.y
            ClientX(27) = -WaistRight.x : ClientY(27) = WaistRight.y

            ClientX(28) = WaistDartCenter.x : ClientY(28) = WaistDartCenter.y
            ClientX(29) = -WaistDartCenter.x : ClientY(29) = WaistDartCenter.y

            ClientX(30) = WaistLeft.x : ClientY(30) = WaistLeft.y
            ClientX(31) = -WaistLeft.x : ClientY(31) = WaistLeft.y

            ClientX(32) = SideTop.x : ClientY(32) = SideTop.y
            ClientX(33) = -SideTop.x : ClientY(33) = SideTop.y

            ClientX(34) = SideDartCenter.x : ClientY(34) = SideDartCenter.y
            ClientX(35) = -SideDartCenter.x : ClientY(35) = SideDartCenter.y

            ClientX(36) = SideBottom.x : ClientY(36) = SideBottom.y
            ClientX(37) = -SideBottom.x : ClientY(37) = SideBottom.y


            ClientX(38) = ArmscyeTop.x : ClientY(38) = ArmscyeTop.y
            ClientX(39) = -ArmscyeTop.x : ClientY(39) = ArmscyeTop.y

            ClientX(40) = ArmscyeDartCenter.x : ClientY(40) = ArmscyeDartCenter.y
            ClientX(41) = -ArmscyeDartCenter.x : ClientY(41) = ArmscyeDartCenter.y

            ClientX(42) = ArmscyeBottom.x : ClientY(42) = ArmscyeBottom.y
            ClientX(43) = -ArmscyeBottom.x : ClientY(43) = ArmscyeBottom.y

            ClientX(44) = ShoulderRight.x : ClientY(44) = ShoulderRight.y
            ClientX(45) = -ShoulderRight.x : ClientY(45) = ShoulderRight.y

            ClientX(46) = ShoulderDartCenter.x : ClientY(46) = ShoulderDartCenter.y
            ClientX(47) = -ShoulderDartCenter.x : ClientY(47) = ShoulderDartCenter.y


            ClientX(48) = ShoulderLeft.x : ClientY(48) = ShoulderLeft.y
            ClientX(49) = -ShoulderLeft.x : ClientY(49) = ShoulderLeft.y

            ClientX(52) = NeckRight.x : ClientY(52) = NeckRight.y
            ClientX(53) = -NeckRight.x : ClientY(53) = NeckRight.y

            ClientX(54) = NeckDartCenter.x : ClientY(54) = NeckDartCenter.y
            ClientX(55) = -NeckDartCenter.x : ClientY(55) = NeckDartCenter.y

            ClientX(56) = NeckLeft.x : ClientY(56) = NeckLeft.y
            ClientX(57) = -NeckLeft.x : ClientY(57) = NeckLeft.y


            ' Slots 58 to 63 hold the centre dart as top leg, centre and bottom leg.
            ClientX(58) = CenterTop.x : ClientY(58) = CenterTop.y
            ClientX(59) = -CenterTop.x : ClientY(59) = CenterTop.y

            ClientX(60) = CenterDartCenter.x : ClientY(60) = CenterDartCenter.y
            ClientX(61) = -CenterDartCenter.x : ClientY(61) = CenterDartCenter.y

            ClientX(62) = CenterBottom.x : ClientY(62) = CenterBottom.y
            ClientX(63) = -CenterBottom.x : ClientY(63) = CenterBottom.y


        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills slots 0 to 32 with a front that keeps only the waist dart: nothing is pivoted, so the
    ''' neck, shoulder and armhole points stay as drafted. Slot 2 is lowered by BustAdj, and the
    ''' side waist and dart points switch when iNumBelowDarts is nonzero. Slot 32 is never written.
    ''' </summary>
    Friend Sub BodiceWaistDartsClient()
        Try

            ReDim ClientX(32), ClientY(32)
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)
            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                    If iNumDarts > 0 Then
                        BustCupAdjustment(ChestCir, UnderBust, BustAdj)
                    End If
                Case BodyTypes.Men
                    GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            GetChest(ChestCir, UnderBust, FChest, BChest)
            GetWaist(WaistCir, FWaist, BWaist)
            GetHip(HipCir, FHip, 0)
            If SidePanelFlag = 1 Then
                FChest = ChestCir / 8 : FWaist = WaistCir / 8 : FHip = HipCir / 8
            Else
                FChest = ChestCir / 4 : FWaist = WaistCir / 4 : FHip = HipCir / 4
            End If

            Cwd = CWDart(WaistCir)
            BodyWidth = ChestCir / 2
            Chest = FSW - 0.25

            BustPt.x = BustApex / 2
            BustPt.y = Ff - BustDepth
            Fhip4 = FHip / 4
            Grain = (FHip + Fhip4) / 2
            Fhem = 0.75 * (HipCir + 1) / 4

            FWDart = (BustPt.x - Cwd) * 2

            ShoulderAtNeck.x = FShrise : ShoulderAtNeck.y = Ff
            MidNeck.x = FShrise + 0.6875 : MidNeck.y = Cf + 0.8125
            ShoulderAtArm.x = FSW : ShoulderAtArm.y = FShHt
            MidArmscye.x = Chest : MidArmscye.y = ((Cf - Depth) / 2) + Depth
            ArmAtSide.x = FChest : ArmAtSide.y = Depth
            ' In this builder the lower armhole point sits 0.25 inside the underarm point instead
            ' of on it.
            MidLowerArmscye.x = ArmAtSide.x - 0.25 : MidLowerArmscye.y = ArmAtSide.y

            SideWaist.x = FHip - 0.75 : SideWaist.y = 0
            ' WaistRight is set straight to Cwd, the value the other builders reach through
            ' BustPt.x - FWDart / 2.
            WaistRight.x = Cwd : WaistRight.y = 0


            WaistLeft.x = BustPt.x + (FWDart / 2)
            WaistLeft.y = 0
            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)
            LocateMid(WaistRight, WaistLeft, WaistDartCenter)


            ClientX(0) = 0 : ClientY(0) = 0
            ClientX(1) = 0 : ClientY(1) = -Outseam
            ' Slot 2 drops below the waist by BustAdj, which is only assigned for women with
            ' iNumDarts > 0; in every other case the field keeps any value from an earlier call,
            ' zero if none.
            ClientX(2) = 0 : ClientY(2) = -BustAdj
            ClientX(3) = 0 : ClientY(3) = Cf
            ClientX(4) = ShoulderAtNeck.x : ClientY(4) = ShoulderAtNeck.y
            ClientX(5) = -ShoulderAtNeck.x : ClientY(5) = ShoulderAtNeck.y
            ClientX(6) = MidNeck.x : ClientY(6) = MidNeck.y
            ClientX(7) = -MidNeck.x : ClientY(7) = MidNeck.y


            ClientX(8) = ShoulderAtArm.x : ClientY(8) = ShoulderAtArm.y
            ClientX(9) = -ShoulderAtArm.x : ClientY(9) = ShoulderAtArm.y

            ClientX(10) = MidArmscye.x : ClientY(10) = MidArmscye.y
            ClientX(11) = -MidArmscye.x : ClientY(11) = MidArmscye.y

            ClientX(12) = MidLowerArmscye.x : ClientY(12) = MidLowerArmscye.y
            ClientX(13) = -MidLowerArmscye.x : ClientY(13) = MidLowerArmscye.y

            ClientX(14) = ArmAtSide.x : ClientY(14) = ArmAtSide.y
            ClientX(15) = -ArmAtSide.x : ClientY(15) = ArmAtSide.y

            ' Without below-waist darts the side waist stays at SideWaist; with them it moves to
            ' the waist width FWaist, so WaistCir 28 gives 7 where HipCir 40 would give 9.25.
            If iNumBelowDarts = 0 Then
                ClientX(16) = SideWaist.x : ClientY(16) = SideWaist.y
                ClientX(17) = -SideWaist.x : ClientY(17) = SideWaist.y
            Else
                ClientX(16) = FWaist : ClientY(16) = 0
                ClientX(17) = -FWaist : ClientY(17) = 0

            End If

            ClientX(18) = FHip : ClientY(18) = -HipDepth
            ClientX(19) = -FHip : ClientY(19) = -HipDepth
            ClientX(20) = FHip : ClientY(20) = -Outseam
            ClientX(21) = -FHip : ClientY(21) = -Outseam


            ClientX(22) = BustPt.x : ClientY(22) = BustPt.y
            ClientX(23) = -BustPt.x : ClientY(23) = BustPt.y

            ClientX(24) = BustPt.x : ClientY(24) = -HipDepth
            ClientX(25) = -BustPt.x : ClientY(25) = -HipDepth

            ClientX(26) = WaistRight.x : ClientY(26) = WaistRight.y
            ClientX(27) = -WaistRight.x : ClientY(27) = WaistRight.y

            If iNumBelowDarts = 0 Then
                ClientX(28) = WaistDartCenter.x : ClientY(28) = WaistDartCenter.y
                ClientX(29) = -WaistDartCenter.x : ClientY(29) = WaistDartCenter.y

                ClientX(30) = WaistLeft.x : ClientY(30) = WaistLeft.y
                ClientX(31) = -WaistLeft.x : ClientY(31) = WaistLeft.y
            Else
                ' The below-waist branch rebuilds the dart from Cwd: Cwd + FWDart / 2 equals
                ' BustPt.x and Cwd + FWDart equals WaistLeft.x, because FWDart = 2 * (BustPt.x -
                ' Cwd). With Cwd 1.5 and BustPt.x 3.5 these are 3.5 and 5.5.
                ClientX(28) = Cwd + (FWDart / 2) : ClientY(28) = 0
                ClientX(29) = -(Cwd + (FWDart / 2)) : ClientY(29) = 0
                ClientX(30) = Cwd + FWDart : ClientY(30) = 0
                ClientX(31) = -(Cwd + FWDart) : ClientY(31) = 0
            End If

        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills slots 0 to 38 with a front that has a waist dart and a sideseam dart but pivots
    ''' nothing, so the shoulder, neck and armhole points stay as drafted. There is no bust cup
    ''' adjustment here, and GetHip also receives BHip. Slot 38 is never written.
    ''' </summary>
    Friend Sub BodiceSideWaistDartsClient()
        Try

            ReDim ClientX(38), ClientY(38)
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)
            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Men
                    GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            GetChest(ChestCir, UnderBust, FChest, BChest)
            GetWaist(WaistCir, FWaist, BWaist)
            GetHip(HipCir, FHip, BHip)
            If SidePanelFlag = 1 Then
                FChest = ChestCir / 8 : FWaist = WaistCir / 8 : FHip = HipCir / 8
            Else
                FChest = ChestCir / 4 : FWaist = WaistCir / 4 : FHip = HipCir / 4
            End If


            Cwd = CWDart(WaistCir)
            BodyWidth = ChestCir / 2
            Chest = FSW - 0.25

            BustPt.x = BustApex / 2
            BustPt.y = Ff - BustDepth

            FWDart = (BustPt.x - Cwd) * 2

            ShoulderAtNeck.x = FShrise : ShoulderAtNeck.y = Ff
            MidNeck.x = FShrise + 0.6875 : MidNeck.y = Cf + 0.8125
            ShoulderAtArm.x = FSW : ShoulderAtArm.y = FShHt
            MidArmscye.x = Chest : MidArmscye.y = ((Cf - Depth) / 2) + Depth
            ArmAtSide.x = FChest : ArmAtSide.y = Depth
            MidLowerArmscye.x = ArmAtSide.x : MidLowerArmscye.y = ArmAtSide.y

            SideWaist.x = FHip - 0.75 : SideWaist.y = 0


            ' now locate the waist darts
            WaistLeft.x = BustPt.x + (FWDart / 2)
            WaistLeft.y = 0

            WaistRight.x = BustPt.x - (FWDart / 2)
            WaistRight.y = 0

            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

            LocateMid(WaistRight, WaistLeft, WaistDartCenter)
            ' Now for the sideseam dart.

            dpP0.x = BustPt.x + 1 : dpP0.y = BustPt.y
            FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)
            LegLength = LINELENGTH(SideTop, BustPt)
            LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)


            ' Now make adjustment to intersection of dart and waist line using height of 
            dpP0.x = -FChest : dpP0.y = Depth
            LegLength = LINELENGTH(ArmAtSide, BustPt)
            LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)

            ' Now sideseam is horizontal line through ArmAtSide

            FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)

            LegLength = LINELENGTH(BustPt, SideTop)
            ' Only SideTop is cut to the moved side seam; SideBottom is then placed along its own
            ' direction from BustPt at the BustPt to SideTop length, so the two sideseam dart legs
            ' are equal.
            Locate(BustPt, SideBottom, LegLength, SideBottom)

            ' The sideseam dart centre comes from the equal-length legs.
            LocateMid(SideTop, SideBottom, SideDartCenter)


            ClientX(0) = 0 : ClientY(0) = 0
            ClientX(1) = 0 : ClientY(1) = -Outseam
            ClientX(2) = 0 : ClientY(2) = 0
            ClientX(3) = 0 : ClientY(3) = Cf
            ClientX(4) = ShoulderAtNeck.x : ClientY(4) = ShoulderAtNeck.y
            ClientX(5) = -ShoulderAtNeck.x : ClientY(5) = ShoulderAtNeck.y
            ClientX(6) = MidNeck.x : ClientY(6) = MidNeck.y
            ClientX(7) = -MidNeck.x : ClientY(7) = MidNeck.y


            ClientX(8) = ShoulderAtArm.x : ClientY(8) = ShoulderAtArm.y
            ClientX(9) = -ShoulderAtArm.x : ClientY(9) = ShoulderAtArm.y

            ClientX(10) = MidArmscye.x : ClientY(10) = MidArmscye.y
            ClientX(11) = -MidArmscye.x : ClientY(11) = MidArmscye.y

            ClientX(12) = MidLowerArmscye.x : ClientY(12) = MidLowerArmscye.y
            ClientX(13) = -MidLowerArmscye.x : ClientY(13) = MidLowerArmscye.y

            ClientX(14) = ArmAtSide.x : ClientY(14) = ArmAtSide.y
            ClientX(15) = -ArmAtSide.x : ClientY(15) = ArmAtSide.y

            ClientX(16) = SideWaist.x : ClientY(16) = SideWaist.y
            ClientX(17) = -SideWaist.x : ClientY(17) = SideWaist.y

            ClientX(18) = FHip : ClientY(18) = -HipDepth
            ClientX(19) = -FHip : ClientY(19) = -HipDepth
            ClientX(20) = FHip : ClientY(20) = -Outseam
            ClientX(21) = -FHip : ClientY(21) = -Outseam


            ClientX(22) = BustPt.x : ClientY(22) = BustPt.y
            ClientX(23) = -BustPt.x : ClientY(23) = BustPt.y

            ClientX(24) = BustPt.x : ClientY(24) = -HipDepth
            ClientX(25) = -BustPt.x : ClientY(25) = -HipDepth


            ClientX(26) = WaistRight.x : ClientY(26) = WaistRight.y
            ClientX(27) = -WaistRight.x : ClientY(27) = WaistRight.y

            ClientX(28) = WaistDartCenter.x : ClientY(28) = WaistDartCenter.y
            ClientX(29) = -WaistDartCenter.x : ClientY(29) = WaistDartCenter.y

            ClientX(30) = WaistLeft.x : ClientY(30) = WaistLeft.y
            ClientX(31) = -WaistLeft.x : ClientY(31) = WaistLeft.y

            ClientX(32) = SideTop.x : ClientY(32) = SideTop.y
            ClientX(33) = -SideTop.x : ClientY(33) = SideTop.y

            ClientX(34) = SideDartCenter.x : ClientY(34) = SideDartCenter.y
            ClientX(35) = -SideDartCenter.x : ClientY(35) = SideDartCenter.y

            ClientX(36) = SideBottom.x : ClientY(36) = SideBottom.y
            ClientX(37) = -SideBottom.x : ClientY(37) = SideBottom.y


        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills slots 0 to 44 with a front whose pivoted dart opens in the armhole. ArmscyeTop stays
    ''' on the drafted MidArmscye, and ArmscyeBottom, the lower armhole, the underarm and the
    ''' sideseam top turn about BustPt. Shoulder and neck points are not pivoted and no shoulder
    ''' dart is output.
    ''' </summary>
    Friend Sub BodiceArmscyeDartsClient()
        Try

            ReDim ClientX(44), ClientY(44)
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)
            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                    If iNumDarts > 0 Then
                        BustCupAdjustment(ChestCir, UnderBust, BustAdj)
                    End If
                Case BodyTypes.Men
                    GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            GetChest(ChestCir, UnderBust, FChest, BChest)
            GetWaist(WaistCir, FWaist, BWaist)
            GetHip(HipCir, FHip, 0)
            If SidePanelFlag = 1 Then
                FChest = ChestCir / 8 : FWaist = WaistCir / 8 : FHip = HipCir / 8
            Else
                FChest = ChestCir / 4 : FWaist = WaistCir / 4 : FHip = HipCir / 4
            End If

            Cwd = CWDart(WaistCir)
            BodyWidth = ChestCir / 2
            Chest = FSW - 0.25

            BustPt.x = BustApex / 2
            BustPt.y = Ff - BustDepth

            FWDart = (BustPt.x - Cwd) * 2

            ShoulderAtNeck.x = FShrise : ShoulderAtNeck.y = Ff
            MidNeck.x = FShrise + 0.6875 : MidNeck.y = Cf + 0.8125
            ShoulderAtArm.x = FSW : ShoulderAtArm.y = FShHt
            ArmAtSide.x = FChest : ArmAtSide.y = Depth
            MidArmscye.x = Chest : MidArmscye.y = ((Cf - Depth) / 2) + Depth
            MidLowerArmscye.x = ArmAtSide.x : MidLowerArmscye.y = ArmAtSide.y
            SideWaist.x = FHip - 0.75 : SideWaist.y = 0


            ' now locate the waist darts
            WaistLeft.x = BustPt.x + (FWDart / 2)
            WaistLeft.y = 0

            WaistRight.x = BustPt.x - (FWDart / 2)
            WaistRight.y = 0

            DartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)


            LocateMid(WaistRight, WaistLeft, WaistDartCenter)
            ' Now for the sideseam dart.

            dpP0.x = BustPt.x + 1 : dpP0.y = BustPt.y
            FindInt(ArmAtSide, SideWaist, BustPt, dpP0, SideTop)
            LegLength = LINELENGTH(SideTop, BustPt)
            LinePt(BustPt, SideTop, LegLength, DartAngle, SideBottom)


            ' Now make adjustment to intersection of dart and waist line using height of 
            dpP0.x = -FChest : dpP0.y = Depth
            LegLength = LINELENGTH(ArmAtSide, BustPt)
            LinePt(BustPt, ArmAtSide, LegLength, DartAngle, NewTopLeg)

            ' Now sideseam is horizontal line through ArmAtSide

            FindInt(BustPt, SideTop, NewTopLeg, SideWaist, SideTop)
            FindInt(BustPt, SideBottom, NewTopLeg, SideWaist, SideBottom)

            dSideDartAngle = CalcAngle(BustPt, SideTop, SideBottom)
            dWaistDartAngle = CalcAngle(BustPt, WaistLeft, WaistRight)

            ' ArmscyeTop is fixed on the drafted MidArmscye before any pivoting, and MidArmscye is
            ' never replaced in this builder.
            ArmscyeTop.x = MidArmscye.x : ArmscyeTop.y = MidArmscye.y
            If iNumAboveWaistDarts = 0 Then
                dNewDartAngle = dSideDartAngle + dWaistDartAngle
            Else
                dNewDartAngle = dSideDartAngle

            End If

            ArmscyeBottom.x = MidArmscye.x : ArmscyeBottom.y = MidArmscye.y
            LegLength = LINELENGTH(ArmscyeBottom, BustPt)
            ' ArmscyeBottom starts on the same drafted point and is pivoted by dNewDartAngle, so
            ' the armscye dart legs are equally long.
            LinePt(BustPt, ArmscyeBottom, LegLength, dNewDartAngle, ArmscyeBottom)

            LegLength = LINELENGTH(SideBottom, BustPt)
            ' SideBottom turns only by the waist dart angle, while the points above it turn by
            ' dNewDartAngle.
            LinePt(BustPt, SideBottom, LegLength, dWaistDartAngle, SideBottom)

            LegLength = LINELENGTH(SideTop, BustPt)
            LinePt(BustPt, SideTop, LegLength, dNewDartAngle, SideTop)

            LegLength = LINELENGTH(ArmAtSide, BustPt)
            LinePt(BustPt, ArmAtSide, LegLength, dNewDartAngle, ArmAtSide)

            LegLength = LINELENGTH(MidLowerArmscye, BustPt)
            LinePt(BustPt, MidLowerArmscye, LegLength, dNewDartAngle, MidLowerArmscye)

            LocateMid(SideTop, SideBottom, SideDartCenter)
            LocateMid(ArmscyeTop, ArmscyeBottom, ArmscyeDartCenter)


            ClientX(0) = 0 : ClientY(0) = 0
            ClientX(1) = 0 : ClientY(1) = -Outseam
            ClientX(2) = 0 : ClientY(2) = 0
            ClientX(3) = 0 : ClientY(3) = Cf
            ClientX(4) = ShoulderAtNeck.x : ClientY(4) = ShoulderAtNeck.y
            ClientX(5) = -ShoulderAtNeck.x : ClientY(5) = ShoulderAtNeck.y
            ClientX(6) = MidNeck.x : ClientY(6) = MidNeck.y
            ClientX(7) = -MidNeck.x : ClientY(7) = MidNeck.y


            ClientX(8) = ShoulderAtArm.x : ClientY(8) = ShoulderAtArm.y
            ClientX(9) = -ShoulderAtArm.x : ClientY(9) = ShoulderAtArm.y

            ' Unlike the shoulder dart builder, slots 10 and 11 keep the unpivoted MidArmscye, the
            ' same point as ArmscyeTop.
            ClientX(10) = MidArmscye.x : ClientY(10) = MidArmscye.y
            ClientX(11) = -MidArmscye.x : ClientY(11) = MidArmscye.y

            ClientX(12) = MidLowerArmscye.x : ClientY(12) = MidLowerArmscye.y
            ClientX(13) = -MidLowerArmscye.x : ClientY(13) = MidLowerArmscye.y

            ClientX(14) = ArmAtSide.x : ClientY(14) = ArmAtSide.y
            ClientX(15) = -ArmAtSide.x : ClientY(15) = ArmAtSide.y

            ClientX(16) = SideWaist.x : ClientY(16) = SideWaist.y
            ClientX(17) = -SideWaist.x : ClientY(17) = SideWaist.y

            ClientX(18) = FHip : ClientY(18) = -HipDepth
            ClientX(19) = -FHip : ClientY(19) = -HipDepth
            ClientX(20) = FHip : ClientY(20) = -Outseam
            ClientX(21) = -FHip : ClientY(21) = -Outseam


            ClientX(22) = BustPt.x : ClientY(22) = BustPt.y
            ClientX(23) = -BustPt.x : ClientY(23) = BustPt.y

            ClientX(24) = BustPt.x : ClientY(24) = -HipDepth
            ClientX(25) = -BustPt.x : ClientY(25) = -HipDepth


            ClientX(26) = WaistRight.x : ClientY(26) = WaistRight.y
            ClientX(27) = -WaistRight.x : ClientY(27) = WaistRight.y

            ClientX(28) = WaistDartCenter.x : ClientY(28) = WaistDartCenter.y
            ClientX(29) = -WaistDartCenter.x : ClientY(29) = WaistDartCenter.y

            ClientX(30) = WaistLeft.x : ClientY(30) = WaistLeft.y
            ClientX(31) = -WaistLeft.x : ClientY(31) = WaistLeft.y

            ClientX(32) = SideTop.x : ClientY(32) = SideTop.y
            ClientX(33) = -SideTop.x : ClientY(33) = SideTop.y

            ClientX(34) = SideDartCenter.x : ClientY(34) = SideDartCenter.y
            ClientX(35) = -SideDartCenter.x : ClientY(35) = SideDartCenter.y

            ClientX(36) = SideBottom.x : ClientY(36) = SideBottom.y
            ClientX(37) = -SideBottom.x : ClientY(37) = SideBottom.y

            ClientX(38) = ArmscyeTop.x : ClientY(38) = ArmscyeTop.y
            ClientX(39) = -ArmscyeTop.x : ClientY(39) = ArmscyeTop.y

            ClientX(40) = ArmscyeDartCenter.x : ClientY(40) = ArmscyeDartCenter.y
            ClientX(41) = -ArmscyeDartCenter.x : ClientY(41) = ArmscyeDartCenter.y

            ClientX(42) = ArmscyeBottom.x : ClientY(42) = ArmscyeBottom.y
            ClientX(43) = -ArmscyeBottom.x : ClientY(43) = ArmscyeBottom.y

        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills slots 0 to 62 with a bodice back: quarter or eighth back widths, a waist dart starting
    ''' at CWDart with width BWaistDart, and a shoulder dart whose opening is the excess of the
    ''' drafted back shoulder over ShLth. Unlike the fronts, even slots carry negative x and odd
    ''' slots positive x. Slots 32 to 43 and 52 to 62 are never written.
    ''' </summary>
    Friend Sub BodiceBackClient()
        Try

            ReDim ClientX(62), ClientY(62)
            iNumDarts = udtPatterns.NumDarts(giPieceCounter)
            iNumBelowDarts = udtPatterns.BelowWaistDart(giPieceCounter)
            iNumAboveWaistDarts = udtPatterns.AboveWaistDart(giPieceCounter)

            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                    If iNumDarts > 0 Then
                        BustCupAdjustment(ChestCir, UnderBust, BustAdj)
                    End If
                Case BodyTypes.Men
                    GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            '-------------------------------------------------
            ' Body Back Width
            '-------------------------------------------------
            GetChest(ChestCir, UnderBust, FChest, BChest)
            ' Zero is passed where front widths would go, and BWaist and BHip are then replaced by
            ' the fraction chosen from SidePanelFlag.
            GetWaist(WaistCir, 0, BWaist)
            GetHip(HipCir, 0, BHip)

            If SidePanelFlag = 1 Then
                BChest = ChestCir / 8 : BWaist = WaistCir / 8 : BHip = HipCir / 8
            Else
                BChest = ChestCir / 4 : BWaist = WaistCir / 4 : BHip = HipCir / 4
            End If

            BSw = BackShwd / 2
            Blade = BSw - 0.5
            ' Back neck width: NeckCir 14 gives (7 - 1) / 2 - 0.25 = 2.75.
            Neck = ((NeckCir / 2) - 1) / 2 - 0.25
            ' The blade level is 3.5 below the back shoulder height, and Blade sits 0.5 inside the
            ' half back shoulder width.
            Bladelvl = BShHt - 3.5
            ' The back waist dart takes half the difference between the side waist and the back
            ' waist: HipCir 40 and WaistCir 28 give BHip 10 and BWaist 7, so (9.25 - 7) / 2 =
            ' 1.125.
            BWaistDart = ((BHip - 0.75) - BWaist) / 2

            BSideWaist.x = BHip - 0.75 : BSideWaist.y = 0
            BArmAtSide.x = BChest : BArmAtSide.y = Depth

            ' On the back, WaistLeft is the inner leg at the CWDart distance and WaistRight the
            ' outer leg, which is the reverse of the fronts.
            WaistLeft.x = CWDart(WaistCir) : WaistLeft.y = 0
            WaistRight.x = WaistLeft.x + BWaistDart : WaistRight.y = 0
            LocateMid(WaistLeft, WaistRight, WaistDartCenter)


            ' Typical code.
            ShldNeck.x = Neck : ShldNeck.y = Cb
            ShldArm.x = BSw : ShldArm.y = BShHt
            Bshlth = LINELENGTH(ShldNeck, ShldArm)
            ' A drafted shoulder of 5.5 against ShLth 5 gives BShldDiff 0.5, which is split as
            ' 0.25 on each side of the shoulder midpoint.
            BShldDiff = Bshlth - ShLth

            LocateMid(ShldNeck, ShldArm, MidShlth)
            dpP0.x = 0 : dpP0.y = CbWaist
            ' The back shoulder dart point is placed 3 from the shoulder midpoint, measured toward
            ' the centre back waist point (0, CbWaist).
            Locate(MidShlth, dpP0, 3, BShoulderDtPt)

            ' LeftDt lies half the excess from the shoulder midpoint toward the neck point.
            Locate(MidShlth, ShldNeck, BShldDiff / 2, LeftDt)

            LegLength = LINELENGTH(LeftDt, BShoulderDtPt)
            Locate(MidShlth, ShldArm, BShldDiff / 2, RightDt)
            ' RightDt is first placed half the excess toward the arm point, then re-placed along
            ' the line from the dart point through it at the LeftDt leg length, so both legs are
            ' equal; the LegLength must be taken before this step.
            Locate(BShoulderDtPt, RightDt, LegLength, RightDt)

            LocateMid(RightDt, LeftDt, ShoulderDartCenter)


            ClientX(0) = 0 : ClientY(0) = 0
            ClientX(1) = 0 : ClientY(1) = -Outseam
            ClientX(2) = 0 : ClientY(2) = 0
            ClientX(3) = 0 : ClientY(3) = Cb
            ' On the back the even slot takes the negative x, so slot pairs are mirrored in the
            ' opposite order to the fronts.
            ClientX(4) = -Neck : ClientY(4) = ShldNeck.y
            ClientX(5) = Neck : ClientY(5) = ShldNeck.y
            ' Slots 6 and 7 mark a neck point 0.5 inside the shoulder-neck x at the same height.
            ClientX(6) = -(Neck - 0.5) : ClientY(6) = ShldNeck.y
            ClientX(7) = (Neck - 0.5) : ClientY(7) = ShldNeck.y

            ClientX(8) = -BSw : ClientY(8) = BShHt
            ClientX(9) = BSw : ClientY(9) = BShHt


            ' Slots 10 to 13 both carry the blade point, so the armhole pairs repeat the same
            ' coordinates.
            ClientX(10) = -Blade : ClientY(10) = Bladelvl
            ClientX(11) = Blade : ClientY(11) = Bladelvl
            ClientX(12) = -Blade : ClientY(12) = Bladelvl
            ClientX(13) = Blade : ClientY(13) = Bladelvl


            ClientX(14) = -BArmAtSide.x : ClientY(14) = BArmAtSide.y
            ClientX(15) = BArmAtSide.x : ClientY(15) = BArmAtSide.y

            ClientX(16) = -BSideWaist.x : ClientY(16) = BSideWaist.y
            ClientX(17) = BSideWaist.x : ClientY(17) = BSideWaist.y

            ClientX(18) = -BHip : ClientY(18) = -HipDepth
            ClientX(19) = BHip : ClientY(19) = -HipDepth
            ClientX(20) = -BHip : ClientY(20) = -Outseam
            ClientX(21) = BHip : ClientY(21) = -Outseam

            ' Slots 22 and 23 put the top of the waist dart at its centre x, one unit below the
            ' underarm level.
            ClientX(22) = -WaistDartCenter.x : ClientY(22) = BArmAtSide.y - 1
            ClientX(23) = WaistDartCenter.x : ClientY(23) = BArmAtSide.y - 1
            ClientX(24) = -WaistDartCenter.x : ClientY(24) = -HipDepth
            ClientX(25) = WaistDartCenter.x : ClientY(25) = -HipDepth

            ClientX(26) = -WaistRight.x : ClientY(26) = WaistRight.y
            ClientX(27) = WaistRight.x : ClientY(27) = WaistRight.y

            ClientX(28) = -WaistDartCenter.x : ClientY(28) = WaistDartCenter.y
            ClientX(29) = WaistDartCenter.x : ClientY(29) = WaistDartCenter.y

            ClientX(30) = -WaistLeft.x : ClientY(30) = WaistLeft.y
            ClientX(31) = WaistLeft.x : ClientY(31) = WaistLeft.y


            ' Slots 44 to 51 hold the back shoulder dart as right leg, centre, left leg and dart
            ' point.
            ClientX(44) = -RightDt.x : ClientY(44) = RightDt.y
            ClientX(45) = RightDt.x : ClientY(45) = RightDt.y

            ClientX(46) = -ShoulderDartCenter.x : ClientY(46) = ShoulderDartCenter.y
            ClientX(47) = ShoulderDartCenter.x : ClientY(47) = ShoulderDartCenter.y

            ClientX(48) = -LeftDt.x : ClientY(48) = LeftDt.y
            ClientX(49) = LeftDt.x : ClientY(49) = LeftDt.y

            ClientX(50) = -BShoulderDtPt.x : ClientY(50) = BShoulderDtPt.y
            ClientX(51) = BShoulderDtPt.x : ClientY(51) = BShoulderDtPt.y


        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills slots 0 to 4 with a flat strap along y = 0, from the back neck at minus half Cb to the
    ''' front at half Cf. FrontNeck takes the argument position the other builders fill with
    ''' WaistCir, so WaistCir is not handed over here, and slot 4 is never written.
    ''' </summary>
    Friend Sub ShoulderStrapClient()
        Try

            ReDim ClientX(4), ClientY(4)
            Dim FrontNeck, BackNeck, Cf2 As Double


            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, FrontNeck, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case BodyTypes.Men
                    GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, FrontNeck, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case BodyTypes.Children
                    GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, FrontNeck, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

            End Select

            ' With Cf 14 and Cb 16 the strap runs from x = -8 through the origin to x = 7.
            Cf2 = Cf / 2
            BackNeck = Cb / 2
            ClientX(0) = 0 : ClientY(0) = 0
            ClientX(1) = -BackNeck : ClientY(1) = 0
            ClientX(2) = 0 : ClientY(2) = 0
            ClientX(3) = Cf2 : ClientY(3) = 0

        Catch ex As Exception
            GeneralError(MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
End Module
