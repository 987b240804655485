' Turns body measurements into per-point offsets for three neckline pieces: a straight collar, a
' flat collar and a hood. Each routine resizes the shared XCoor/YCoor/BaseX/BaseY arrays and loads
' the measurement fields through the base-value routine for the current body type. It then derives
' neck curve lengths or shoulder geometry, writes a base offset for each point, and stores each
' point's ClientX/ClientY minus that offset. The module fields are scratch state shared by all
' three routines. Errors go to GeneralError under the routine's own name and are not raised.
Imports System.Reflection
Module modCollars
    ''' <summary>
    ''' Scratch measurements shared by all three routines and kept between calls. Each routine
    ''' refreshes them first, so a body type with no matching case keeps the values from the
    ''' previous call, or zero on first use.
    ''' </summary>
    Private ChestCir As Double = 0, UnderBust As Double = 0, BustDepth As Double = 0, BustApex As Double = 0, BSlope As Double = 0
    Private WaistCir As Double = 0, Outseam As Double = 0, HipCir As Double = 0, HipDepth As Double = 0, KneeDepth As Double = 0
    Private ShWrist As Double = 0, BicepCir As Double = 0, WristCir As Double = 0, CrotchLength As Double = 0, Crotch As Double = 0
    Private BShHt As Double = 0, CbWaist As Double = 0, FrntNeck As Double = 0, FNeck1 As Double = 0, FNeck2 As Double = 0, BackNeck As Double = 0
    Private Ff As Double = 0, FSW As Double = 0, Cb As Double = 0, Neck As Double = 0, FShHt As Double = 0, FShrise As Double = 0, Cf As Double = 0
    Private FrntShwd As Double = 0, FSlope As Double = 0, NeckCir As Double = 0, Depth As Double = 0, ShLth As Double = 0, BackShwd As Double = 0
    Private BodyWid As Double = 0, Bshlth As Double = 0, LegLength As Double = 0, dAngle As Double = 0, TAngle As Double = 0, BShldDiff As Double = 0
    Private FAngle As Double = 0, BAngle As Double = 0, OverlapAngle As Double = 0, YOffset As Double = 0, CfDrop As Double = 0
    ''' <summary>
    ''' Working points for the flat collar's shoulder and dart construction. dpP0, dpP1 and dpP2 are
    ''' reused as temporary control points by every routine, so they only hold a value until the
    ''' next assignment.
    ''' </summary>
    Private ShldNeck As Point2d = Nothing, ShldArm As Point2d = Nothing, LeftDt As Point2d = Nothing, MidShlth As Point2d = Nothing
    Private BShoulderDtPt As Point2d = Nothing, DartPoint As Point2d = Nothing, FShoulderPt As Point2d = Nothing, BShoulderPt As Point2d = Nothing
    Private OldPoint As Point2d = Nothing, dpP0 As Point2d = Nothing, dpP1 As Point2d = Nothing, dpP2 As Point2d = Nothing

    Friend Sub StraightCollar()
        ' ReDim without Preserve zeroes all four arrays with indices 0 to 14, and only 0 to 13 are
        ' filled below. It runs before Try, so the arrays are reset even if a later step fails.
        ReDim XCoor(14), YCoor(14), BaseX(14), BaseY(14)
        Try
            ' Only Women, Men and Children are handled; any other body type keeps the previous
            ' measurement values.
            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, _
                    HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Men
                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, _
                    HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, _
                            HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            'shoulder dart
            Neck = (((NeckCir + 1) / 2) - 1) / 2

            'front neck curve
            dpP0.X = 0 : dpP0.Y = Cf - 0.375 : dpP1.X = 0.25 : dpP1.Y = Cf - 0.375 : dpP2.X = FShrise + 0.6875 : dpP2.Y = Cf - 0.375 + 0.8125
            ' The first front neck arc starts 0.375 below Cf at x 0, with its control point level
            ' with that start. It ends at FShrise + 0.6875 across and Cf + 0.4375 high.
            FNeck1 = LENGTHOFARC(dpP0, dpP1, dpP2)
            dpP0.X = FShrise : dpP0.Y = Ff : dpP1.X = FShrise + 0.25 : dpP1.Y = Cf - 0.375 + 1.75 : dpP2.X = FShrise + 0.6875 : dpP2.Y = Cf - 0.375 + 0.8125
            ' The second arc starts at (FShrise, Ff) and ends on the same point as the first, so
            ' FrntNeck is the whole front neckline as two joined curves.
            FNeck2 = LENGTHOFARC(dpP0, dpP1, dpP2)
            FrntNeck = FNeck1 + FNeck2

            'back neck curve
            dpP0.X = 0 : dpP0.Y = Cb : dpP1.X = 0.5 : dpP1.Y = Cb : dpP2.X = Neck + 0.25 : dpP2.Y = Cb + 1
            ' The back neck arc runs from center back at Cb to Neck + 0.25 across and 1 higher.
            ' With NeckCir 15, Neck is ((16 / 2) - 1) / 2 = 3.5, so the curve ends at x 3.75.
            BackNeck = LENGTHOFARC(dpP0, dpP1, dpP2)

            'save base values
            BaseX(0) = 0 : BaseY(0) = 0 : BaseX(1) = 0 : BaseY(1) = 0 : BaseX(2) = -(FrntNeck + BackNeck) : BaseY(2) = 0 : BaseX(3) = FrntNeck + BackNeck : BaseY(3) = 0
            ' Points come in mirrored pairs: the even index takes the negative offset and the odd
            ' index the positive one. With FrntNeck 4 and BackNeck 3, points 2 and 4 shift by -7
            ' and points 3 and 5 by +7. Points 10 to 13 shift by the back neck length alone.
            BaseX(4) = -(FrntNeck + BackNeck) : BaseY(4) = 0 : BaseX(5) = FrntNeck + BackNeck : BaseY(5) = 0 : BaseX(6) = 0 : BaseY(6) = 0 : BaseX(7) = 0 : BaseY(7) = 0
            BaseX(8) = 0 : BaseY(8) = 0 : BaseX(9) = 0 : BaseY(9) = 0 : BaseX(10) = -BackNeck : BaseY(10) = 0 : BaseX(11) = BackNeck : BaseY(11) = 0 : BaseX(12) = -BackNeck
            BaseY(12) = 0 : BaseX(13) = BackNeck : BaseY(13) = 0

            For intCount As Integer = 0 To 13
                ' Each stored coordinate is the client value less its base offset, so ClientX(3)
                ' 7.5 with BaseX(3) 7 gives 0.5. ClientX and ClientY need at least 14 entries,
                ' otherwise the index error is caught below.
                XCoor(intCount) = ClientX(intCount) - BaseX(intCount)
                YCoor(intCount) = ClientY(intCount) - BaseY(intCount)
            Next intCount
        Catch ex As Exception
            ' Errors are reported under this routine's name and not rethrown, so callers get
            ' whatever XCoor/YCoor held when the step failed.
            Dim st As String = MethodBase.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub

    Friend Sub FlatCollar()
        ' Same array reset as the straight collar: indices 0 to 14 are zeroed and 0 to 13 are
        ' filled.
        ReDim XCoor(14), YCoor(14), BaseX(14), BaseY(14)
        Try
            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, _
                    HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Men
                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, _
                    HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, _
                            HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            BodyWid = ChestCir / 2
            ' This neck formula halves NeckCir before subtracting 1, unlike the other two
            ' routines. NeckCir 15 gives (7.5 - 1) / 2 = 3.25 here against 3.5 there.
            Neck = (((NeckCir / 2) - 1) / 2)

            ' CbWaist from the base-value routine is overwritten with a value derived from Depth
            ' and Cb. The point (BodyWid, CbWaist) built from it is passed to Locate with the
            ' shoulder midpoint.
            CbWaist = Depth + 1 - Cb / 2

            'shoulder
            ShldNeck.X = BodyWid - (Neck - 0.25) : ShldNeck.Y = Cb + 1
            ShldArm.X = BodyWid - BackShwd / 2 : ShldArm.Y = BShHt
            ' The back shoulder runs from the neck point, Neck - 0.25 in from BodyWid at Cb + 1,
            ' to the armhole point at BShHt. BShldDiff is how much this exceeds ShLth, and half of
            ' it is the distance handed to Locate for LeftDt.
            Bshlth = LINELENGTH(ShldNeck, ShldArm)
            BShldDiff = Bshlth - ShLth

            'back shoulder dart
            LocateMid(ShldNeck, ShldArm, MidShlth)
            dpP0.X = BodyWid : dpP0.Y = CbWaist
            Locate(MidShlth, dpP0, 3, BShoulderDtPt)
            Locate(MidShlth, ShldNeck, (BShldDiff / 2), LeftDt)

            'get armhole/shoulder points
            CfDrop = 0.3750
            ' The front shoulder point comes from the mirrored front neck point (-FShrise, Ff) and
            ' (-FSW, FShHt) with a distance of 0.25. CfDrop is used only for points 10 and 11.
            dpP0.X = -FShrise : dpP0.Y = Ff : dpP1.X = -FSW : dpP1.Y = FShHt
            Locate(dpP0, dpP1, 0.25, FShoulderPt)
            ' The back neck point is mirrored to negative x before it is paired with LeftDt, using
            ' the same 0.25 distance as the front point.
            dpP0.X = -ShldNeck.X : dpP0.Y = Cb + 1
            Locate(dpP0, LeftDt, 0.25, BShoulderPt)

            'get angles
            TAngle = DEG2RAD(270)
            dpP0.X = -FShoulderPt.X : dpP0.Y = FShoulderPt.Y : dpP1.X = FSW : dpP1.Y = FShHt : dpP2.X = -FShoulderPt.X + 2 : dpP2.Y = Ff
            FAngle = CalcAngle(dpP0, dpP1, dpP2)

            dpP0.X = -LeftDt.X : dpP0.Y = LeftDt.Y : dpP1.X = -(BShoulderPt.X + 2) : dpP1.Y = BShoulderPt.Y
            BAngle = CalcAngle(BShoulderPt, dpP0, dpP1)
            dpP0.X = FShoulderPt.X : dpP0.Y = Ff : dpP1.X = -FSW : dpP1.Y = FShHt
            OverlapAngle = INCHtoRAD(dpP0, dpP1, 0.75)
            ' The rotation angle is a half turn plus the front and back shoulder angles. It also
            ' adds the angle INCHtoRAD returns for 0.75 along the front shoulder line. Both LinePt
            ' calls below use it.
            dAngle = DEG2RAD(180) + FAngle + BAngle + OverlapAngle

            'save base values
            BaseX(0) = 0 : BaseY(0) = 0
            ' Points 0 to 5, 12 and 13 keep zero offsets, so their coordinates equal the client
            ' values.
            BaseX(1) = 0 : BaseY(1) = 0
            BaseX(2) = 0 : BaseY(2) = 0
            BaseX(3) = 0 : BaseY(3) = 0
            BaseX(4) = 0 : BaseY(4) = 0
            BaseX(5) = 0 : BaseY(5) = 0

            'rotate dart to locate point
            DartPoint.X = FShoulderPt.X : DartPoint.Y = Ff - Cf
            ' The dart pivot sits at FShoulderPt.X and Ff - Cf. The point to rotate lies Neck -
            ' 0.25 nearer center and 1 lower, and its distance from the pivot is passed to LinePt
            ' as the leg length.
            YOffset = Ff - Cf - 1
            OldPoint.X = FShoulderPt.X - (Neck - 0.25) : OldPoint.Y = YOffset
            LegLength = LINELENGTH(DartPoint, OldPoint)
            LinePt(DartPoint, OldPoint, LegLength, dAngle, dpP0)

            ' Points 6 and 7 mirror the rotated point across x, with the negative x on the even
            ' index.
            BaseX(6) = -dpP0.X : BaseY(6) = dpP0.Y
            BaseX(7) = dpP0.X : BaseY(7) = dpP0.Y

            OldPoint.X = FShoulderPt.X - (Neck - 0.25) : OldPoint.Y = 0 + YOffset
            LegLength = LINELENGTH(DartPoint, OldPoint)
            LinePt(DartPoint, OldPoint, LegLength, dAngle, dpP1)

            BaseX(8) = -dpP0.X : BaseY(8) = dpP0.Y
            BaseX(9) = dpP0.X : BaseY(9) = dpP0.Y

            'front center drop
            BaseX(10) = -(FShoulderPt.X - 0.2) : BaseY(10) = (Ff - Cf) - (CfDrop / 2)
            ' Points 10 and 11 sit 0.2 in from the front shoulder x and half of CfDrop (0.1875)
            ' below Ff - Cf. They are mirrored like the other pairs.
            BaseX(11) = (FShoulderPt.X - 0.2) : BaseY(11) = (Ff - Cf) - (CfDrop / 2)

            'reverse V
            BaseX(12) = 0 : BaseY(12) = 0
            BaseX(13) = 0 : BaseY(13) = 0


            For intCount As Integer = 0 To 13
                ' Same client-minus-base subtraction as the straight collar, over points 0 to 13.
                XCoor(intCount) = ClientX(intCount) - BaseX(intCount)
                YCoor(intCount) = ClientY(intCount) - BaseY(intCount)
            Next intCount

        Catch ex As Exception
            ' The error is logged under this routine's name, and points after the failing step
            ' keep a zero offset or are left unfilled.
            Dim st As String = MethodBase.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub

    Friend Sub Hood()
        ' The hood has two more points: the arrays run 0 to 16, and 0 to 15 are filled.
        ReDim XCoor(16), YCoor(16), BaseX(16), BaseY(16)
        Try
            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, _
                   HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Men
                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, _
                    HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, _
                            HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            'shoulder dart
            Neck = (((NeckCir + 1) / 2) - 1) / 2
            'front neck curve
            dpP0.X = 0 : dpP0.Y = Cf - 0.375 : dpP1.X = 0.25 : dpP1.Y = Cf - 0.375 : dpP2.X = FShrise + 0.6875 : dpP2.Y = Cf - 0.375 + 0.8125
            ' The front and back neck lengths are built exactly as in the straight collar, with
            ' the same Neck formula.
            FNeck1 = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP0.X = FShrise : dpP0.Y = Ff : dpP1.X = FShrise + 0.25 : dpP1.Y = Cf - 0.375 + 1.75 : dpP2.X = FShrise + 0.6875 : dpP2.Y = Cf - 0.375 + 0.8125
            FNeck2 = LENGTHOFARC(dpP0, dpP1, dpP2)
            FrntNeck = FNeck1 + FNeck2

            'back neck curve
            dpP0.X = 0 : dpP0.Y = Cb : dpP1.X = 0.5 : dpP1.Y = Cb : dpP2.X = Neck + 0.25 : dpP2.Y = Cb + 1
            BackNeck = LENGTHOFARC(dpP0, dpP1, dpP2)

            'save base values
            BaseX(0) = 0 : BaseY(0) = 0 : BaseX(1) = 0 : BaseY(1) = 0
            ' Points 2 and 3 are pushed 0.75 beyond the full neck length and 1.25 down. With
            ' FrntNeck 4 and BackNeck 3, BaseX is -7.75 and 7.75 and BaseY is -1.25, so ClientX(2)
            ' of -8 becomes XCoor(2) of -0.25.
            BaseX(2) = -((FrntNeck + BackNeck) + 0.75) : BaseY(2) = -1.25
            BaseX(3) = (FrntNeck + BackNeck) + 0.75 : BaseY(3) = -1.25
            BaseX(4) = -BackNeck : BaseY(4) = 0 : BaseX(5) = BackNeck : BaseY(5) = 0
            ' Points 8 to 15 move outward from the back neck length by 0.625, 0.375, 0 and 0.375
            ' again. Only points 2, 3, 14 and 15 carry a nonzero y offset, and the last pair is
            ' raised 3.
            BaseX(6) = 0 : BaseY(6) = 0 : BaseX(7) = 0 : BaseY(7) = 0 : BaseX(8) = -(BackNeck + 0.625) : BaseY(8) = 0
            BaseX(9) = BackNeck + 0.625 : BaseY(9) = 0
            BaseX(10) = -(BackNeck + 0.375) : BaseY(10) = 0
            BaseX(11) = BackNeck + 0.375 : BaseY(11) = 0
            BaseX(12) = -BackNeck : BaseY(12) = 0
            BaseX(13) = BackNeck : BaseY(13) = 0
            BaseX(14) = -(BackNeck + 0.375) : BaseY(14) = 3
            BaseX(15) = BackNeck + 0.375 : BaseY(15) = 3


            For intCount As Integer = 0 To 15
                ' ClientX and ClientY need at least 16 entries here, otherwise the index error is
                ' caught below.
                XCoor(intCount) = ClientX(intCount) - BaseX(intCount)
                YCoor(intCount) = ClientY(intCount) - BaseY(intCount)
            Next intCount
        Catch ex As Exception
            ' The error is logged under this routine's name and not rethrown, so callers get
            ' whatever XCoor/YCoor held when the step failed.
            Dim st As String = MethodBase.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try
    End Sub

End Module
