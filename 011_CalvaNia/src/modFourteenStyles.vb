' Drafts garment pattern pieces: the fronts and backs of three gown variants and of a darted
' sheath body, plus a plain facing strip. Each routine computes points in a frame with the waist
' at Y = 0, the hem below it (negative Y), centre front at X = 0 and centre back at X =
' -gdBodyWidth. It passes those points to shared line, arc, marking and text helpers that build
' the piece on its layer: 100 for the front, 104 for the back and 129 for the facing. The gown
' fronts store gdFShLth, and the sideless fronts also store gdFSideseamLength, for the matching
' back to read, so each front must run before its back. Each back routine then shifts its piece
' with SeparatePieces and records that shift in gdBackXOffset.
Option Strict Off
Option Explicit On

Module modFourteenStyles
    ''' <summary>
    ''' GetLayer fills this colour and iLayerNum at the start of each routine, and the cotehardie
    ''' routines pass both on to their skirt helpers.
    ''' </summary>
    Dim colLayerColor As Color

    ''' <summary>
    ''' These working values are shared by all routines and keep their values between calls instead
    ''' of being reset for each routine.
    ''' </summary>
    Private CbAtNeck As Double = 0
    Private BLDartPoint As Point2d
    Private FLDartPoint As Point2d
    Private BUDartPoint As Point2d
    Private BArmDepth As Point2d
    Private CfNeckPt As Point2d
    Private CfHem As Point2d
    Private CbHem As Point2d
    Private FSideHem As Point2d
    Private BSideHem As Point2d
    Private FExtension As Double = 0
    Private BExtension As Double = 0
    Private CfAtNeck As Double = 0
    Private BNeckPt As Point2d
    Private FMidNeck As Point2d
    Private FMidChest As Point2d
    Private FMidArm As Point2d
    Private FLowerArm As Point2d
    Private FArmDepth As Point2d

    Private FShldArmPt As Point2d
    Private BMidNeck As Point2d
    Private BMidChest As Point2d
    Private BMidArm As Point2d
    Private BLowerArm As Point2d
    Private BustAdj As Double = 0
    Private DartPt As Point2d
    Private ArmscyeTop As Point2d
    Private ArmscyeBottom As Point2d
    Private ShoulderLeft As Point2d
    Private ShoulderRight As Point2d
    Private NeckPt As Point2d
    Private ShoulderPt As Point2d
    Private LArmMid As Point2d
    Private UarmMid As Point2d
    Private BSideWaist As Point2d
    Private SideDartCenter As Point2d
    Private SideDartPt As Point2d
    Private WaistDartPt As Point2d
    Private WaistDartCenter As Point2d
    Private SideTop As Point2d
    Private SideBottom As Point2d
    Private WaistLeftDart As Point2d
    Private WaistRightDart As Point2d
    Private TopWristPt As Point2d
    Private BottomWristPt As Point2d
    Private BTopWristPt As Point2d
    Private BBottomWristPt As Point2d
    Private MidSideseam As Point2d
    Private BHip As Double = 0
    Private BChest As Double = 0
    Private MidChest As Point2d
    Private ShldNeck As Point2d
    Private BShldArm As Point2d
    Private FNeckSeam As Point2d
    Private BNeckSeam As Point2d
    Private FNeckSeam2 As Point2d
    Private BNeckSeam2 As Point2d
    Private FrontFinLength As Double = 0
    Private BackFinLength As Double = 0
    Private SideFrontFinLength As Double = 0
    Private SideBackFinLength As Double = 0

    ''' <summary>
    ''' These scratch points are reused as temporary anchors for arcs, marks and labels, and dpP0
    ''' also carries the offset given to SeparatePieces.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private dAngle As Double = 0
    Private dpFirst As Point2d
    Private dpSecond As Point2d
    Private MidUnderarm As Point2d
    Private MidShlth As Point2d
    Private FChest As Double = 0
    Private Depth As Double = 0
    Private FHip As Double = 0
    Private FWaist As Double = 0
    Private BWaist As Double = 0
    Private FSideWaist As Point2d
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private P4 As Point2d
    Private P5 As Point2d
    Private P6 As Point2d
    Private P7 As Point2d
    Private P8 As Point2d
    Private Int1 As Point2d
    Private LegLength As Double = 0
    Private FUDartPoint As Point2d
    Private iLayerNum As Integer = 0

    Friend Sub FourteenSideLaceGownFront()
        Try
            ' The front hem sits FinLength below the waist line at Y = 0, so a FinLength of 40
            ' puts the hem at Y = -40.
            FrontFinLength = 0 - udtSetting.FinLength
            GetLayer(iLayerNum, colLayerColor, 1)

            ' FChest becomes the side seam's distance from centre front, since FArmDepth.X is set
            ' to -FChest.
            GetFrontChestHipStraight(FChest, FHip)

            DrawNecklineFront(0, FrontFinLength, BustAdj, 100, colUFront)

            ' NeckPt and ShoulderPt are copied from gdpFNeckPt and gdpFShldPt after the neckline
            ' call, so they hold whatever values are there at that point.
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' Arm depth is two thirds of Cf less Armdrop. With Cf 15 and Armdrop 1, Depth is 10
            ' and the underarm is at Y = 9; the side seam then drops straight down at X = -FChest
            ' to the hem.
            Depth = udtMeas.Cf / 3 * 2
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop
            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = 0
            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength

            CfHem.X = 0
            CfHem.Y = FrontFinLength

            ' The 0.25 drop applies only when ShoulderLength is positive. The Locate call then
            ' uses the negated ShoulderLength along the line from ShoulderPt to NeckPt.
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25

            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)

            ' gdFShLth is kept so that FourteenSideLaceGownBack can give the back shoulder the
            ' same length.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            AddLineBP(NeckPt, ShoulderPt)
            ' HemFlare is turned into an angle and the hem end is swung by it, with LegLength
            ' passed to keep the seam's straight length. The front uses -dAngle and the back
            ' +dAngle, so the two flares mirror each other.
            LegLength = LINELENGTH(FArmDepth, FSideHem)
            dAngle = INCHtoRAD(FArmDepth, FSideHem, udtSetting.HemFlare)
            LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)
            AddLineBP(FArmDepth, FSideHem)

            ' The armhole is a line from the shoulder to a point 0.5 toward centre front and 1
            ' above underarm level, then an arc to the underarm, with P2 set just inside and below
            ' it.
            P1.X = ShoulderPt.X - 0.5
            P1.Y = FArmDepth.Y + 1

            P2.X = FArmDepth.X + 0.25
            P2.Y = FArmDepth.Y - 0.1

            AddLineBP(ShoulderPt, P1)
            AddArcBP(FArmDepth, P2, P1)

            ' Four short arc marks run down the side seam, spanning 2-4, 6-8, 10-12 and 14-16 from
            ' the underarm; each one is bowed 0.25 toward centre front by P2.
            Locate(FArmDepth, FSideHem, 2, P0)
            Locate(FArmDepth, FSideHem, 4, P1)

            P2.X = P0.X + 0.25
            P2.Y = P0.Y
            DrawArcMarkings(P0, P2, P1)

            Locate(FArmDepth, FSideHem, 6, P0)
            Locate(FArmDepth, FSideHem, 8, P1)

            P2.X = P0.X + 0.25
            P2.Y = P0.Y
            DrawArcMarkings(P0, P2, P1)

            Locate(FArmDepth, FSideHem, 10, P0)
            Locate(FArmDepth, FSideHem, 12, P1)

            P2.X = P0.X + 0.25
            P2.Y = P0.Y
            DrawArcMarkings(P0, P2, P1)

            Locate(FArmDepth, FSideHem, 14, P0)
            Locate(FArmDepth, FSideHem, 16, P1)

            P2.X = P0.X + 0.25
            P2.Y = P0.Y
            DrawArcMarkings(P0, P2, P1)

            ' The hem is an arc from centre front to the flared side hem, with dpP1 set 0.25
            ' toward the side at hem level.
            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            AddArcBP(CfHem, dpP1, FSideHem)

            dpP0.X = FArmDepth.X + 5
            dpP0.Y = FArmDepth.Y - 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

        Catch ex As Exception
            Dim sFuncName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sFuncName, ex)
        End Try
    End Sub

    Friend Sub FourteenSideLaceGownBack()
        'Patternmaking 16, pattern M

        BackFinLength = 0 - (udtSetting.FinLength + udtSetting.TrainLength)

        GetLayer(iLayerNum, colLayerColor, 2)
        GetBackChestHipStraight(BChest, BHip)

        ' At this point the length includes the train, so FinLength 40 and TrainLength 12 give -52
        ' for the neckline call.
        DrawNecklineBack(BackFinLength, 104, colUBack)

        ' The length is reset so the side hem stays at -FinLength. The train comes back only at
        ' centre back through CbHem, so the hem arc drops from the side toward centre back.
        BackFinLength = 0 - udtSetting.FinLength

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        Depth = udtMeas.Cf / 3 * 2

        ' The back lies left of the front, with its side seam BChest in from centre back. For
        ' example, gdBodyWidth 20 and BChest 9 give X = -11.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - udtSetting.Armdrop

        BSideWaist.X = BArmDepth.X
        BSideWaist.Y = 0

        BSideHem.X = BArmDepth.X
        BSideHem.Y = BackFinLength

        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength - udtSetting.TrainLength

        ' This uses gdFShLth from FourteenSideLaceGownFront, so the front must be drafted first
        ' for the shoulders to match.
        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        AddLineBP(NeckPt, ShoulderPt)
        LegLength = LINELENGTH(BArmDepth, BSideHem)
        dAngle = INCHtoRAD(BArmDepth, BSideHem, udtSetting.HemFlare)
        LinePt(BArmDepth, BSideHem, LegLength, dAngle, BSideHem)

        AddLineBP(BArmDepth, BSideHem)

        '     Create Seamline
        P1.X = ShoulderPt.X + 0.5
        ' This mirrors the front armhole, with the offsets' signs flipped because the back's
        ' centre lies at more negative X.
        P1.Y = BArmDepth.Y + 1

        P2.X = BArmDepth.X - 0.25
        P2.Y = BArmDepth.Y - 0.1

        AddLineBP(ShoulderPt, P1)
        AddArcBP(BArmDepth, P2, P1)

        Locate(BArmDepth, BSideHem, 2, P0)
        Locate(BArmDepth, BSideHem, 4, P1)

        ' These are the same four mark spans as on the front, but bowed 0.25 toward centre back.
        P2.X = P0.X - 0.25
        P2.Y = P0.Y
        DrawArcMarkings(P0, P2, P1)

        Locate(BArmDepth, BSideHem, 6, P0)
        Locate(BArmDepth, BSideHem, 8, P1)

        P2.X = P0.X - 0.25
        P2.Y = P0.Y
        DrawArcMarkings(P0, P2, P1)

        Locate(BArmDepth, BSideHem, 10, P0)
        Locate(BArmDepth, BSideHem, 12, P1)

        P2.X = P0.X - 0.25
        P2.Y = P0.Y
        DrawArcMarkings(P0, P2, P1)

        Locate(BArmDepth, BSideHem, 14, P0)
        Locate(BArmDepth, BSideHem, 16, P1)

        P2.X = P0.X - 0.25
        P2.Y = P0.Y
        DrawArcMarkings(P0, P2, P1)

        dpP1.X = CbHem.X + 0.25
        dpP1.Y = CbHem.Y
        AddArcBP(CbHem, dpP1, BSideHem)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        ' The back layer is shifted by twice the gap between centre back and the flared side hem;
        ' gdBodyWidth 20 with BSideHem.X -11 gives -18. That shift is saved in gdBackXOffset.
        dpP0.X = -(gdBodyWidth + BSideHem.X) * 2
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

    Friend Sub SideLaceGownFacing()
        'Patternmaking 16, pattern M

        GetLayer(iLayerNum, colLayerColor, 13)

        ' The facing is a 3 by 17 rectangle with one corner at the origin, drawn as four separate
        ' lines. Its label starts 0.5 in from that corner and is turned 90 degrees to run along
        ' the long side.
        Depth = 17

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = Depth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = Depth
        dpP1.X = 3
        dpP1.Y = Depth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 3
        dpP0.Y = Depth
        dpP1.X = 3
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 3
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.5
        dpP0.Y = 0.5
        gsPieceName = "Side Facing"
        DrawTextToAngle(dpP0, DEG2RAD(90))

        ' The facing goes on layer 129 and is moved by (10, -10), and AddSeams gets False as its
        ' last argument here, unlike for the body pieces.
        If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, False)

        dpP0.X = 10
        dpP0.Y = -10
        SeparatePieces(129, dpP0)
    End Sub

    Friend Sub FourteenSidelessGownFront()
        'Patternmaking 16, pattern M

        Try
            GetLayer(iLayerNum, colLayerColor, 1)

            ' All four hem lengths are filled here, but only FrontFinLength is read in this
            ' routine.
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            GetFrontChestHipStraight(FChest, FHip)

            Depth = udtMeas.Cf / 3 * 2

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop

            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = 0

            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength

            CfHem.X = 0
            CfHem.Y = FrontFinLength

            DrawNecklineFront(0, FrontFinLength, BustAdj, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' The shoulder is cut to a 3-unit strap from NeckPt, and gdFShLth records that length
            ' for FourteenSidelessGownBack.
            Locate(NeckPt, ShoulderPt, 3, ShoulderPt)

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            AddLineBP(NeckPt, ShoulderPt)
            LegLength = LINELENGTH(FArmDepth, FSideHem)
            dAngle = INCHtoRAD(FArmDepth, FSideHem, udtSetting.HemFlare)
            LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)

            ' The top of the side seam is moved down the seam by Depth + HipDepth, leaving the
            ' side open above it; Depth 10 and HipDepth 8 place it 18 below the underarm. The
            ' remaining seam length is stored in gdFSideseamLength for the back, and the new top
            ' gets a rectangle mark.
            Locate(FArmDepth, FSideHem, Depth + udtSetting.HipDepth, FArmDepth)

            AddLineBP(FArmDepth, FSideHem)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideHem)
            RectangleMarking(FArmDepth)

            ' The opening edge is an arc from the shoulder to a point 3 from centre front and 3
            ' below the centre-front neck height, then a line down to a quarter of Depth, then an
            ' arc out to the lowered seam top.
            P2.X = -3
            P2.Y = udtMeas.Cf - udtSetting.FNeckDepth - 3
            P1.X = ShoulderPt.X
            P1.Y = ShoulderPt.Y - 0.25

            AddArcBP(ShoulderPt, P1, P2)

            P3.X = P2.X
            P3.Y = Depth / 4
            AddLineBP(P2, P3)

            P4.X = P3.X
            P4.Y = P3.Y - 0.25
            AddArcBP(P3, P4, FArmDepth)

            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            AddArcBP(CfHem, dpP1, FSideHem)

            dpP0.X = -5
            dpP0.Y = FArmDepth.Y - 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

        Catch ex As Exception
            Dim sFuncName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sFuncName, ex)
        End Try
    End Sub

    Friend Sub FourteenSidelessGownBack()
        'Patternmaking 16, pattern M

        GetLayer(iLayerNum, colLayerColor, 2)

        ' BackFinLength from this call is overwritten below to include TrainLength.
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        GetBackChestHipStraight(BChest, BHip)

        BackFinLength = 0 - (udtSetting.FinLength + udtSetting.TrainLength)
        DrawNecklineBack(BackFinLength, 104, colUBack)

        Depth = udtMeas.Cf / 3 * 2

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - udtSetting.Armdrop

        BSideWaist.X = BArmDepth.X
        BSideWaist.Y = 0

        BSideHem.X = BArmDepth.X
        BSideHem.Y = BackFinLength

        ' Here both the side hem and the centre-back hem include the train, because CbHem.Y uses
        ' BackFinLength with no further subtraction.
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' The back shoulder takes the front strap's length through gdFShLth.
        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        AddLineBP(NeckPt, ShoulderPt)
        ' The flare here is measured from the side waist, not from the underarm as in the other
        ' backs.
        LegLength = LINELENGTH(BSideWaist, BSideHem)
        dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)
        LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)

        ' BSideWaist is moved so that the seam from the hem up to it has the front's length,
        ' gdFSideseamLength; FourteenSidelessGownFront must run first to set that value.
        Locate(BSideHem, BSideWaist, gdFSideseamLength, BSideWaist)
        AddLineBP(BSideWaist, BSideHem)

        ' A single arc from the seam top to the shoulder forms the whole back opening, with dpP0
        ' set 0.25 below the shoulder.
        dpP0.X = ShoulderPt.X
        dpP0.Y = ShoulderPt.Y - 0.25
        AddArcBP(BSideWaist, dpP0, ShoulderPt)
        RectangleMarking(BSideWaist)

        dpP1.X = CbHem.X + 0.25
        dpP1.Y = CbHem.Y
        AddArcBP(CbHem, dpP1, BSideHem)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        dpP0.X = -(gdBodyWidth + BSideHem.X) * 2
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

    Friend Sub FourteenLateSidelessGownFront()
        'Patternmaking 16, pattern M

        Try
            GetLayer(iLayerNum, colLayerColor, 1)

            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            GetFrontChestHipStraight(FChest, FHip)
            GetExtensions(FExtension, BExtension)

            Depth = udtMeas.Cf / 3 * 2

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop

            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = 0

            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength

            CfHem.X = 0
            CfHem.Y = FrontFinLength

            'Center Front Neckpoint
            CfAtNeck = udtMeas.Cf - udtSetting.FNeckDepth
            ' The centre-front neck point sits Cf minus FNeckDepth above the waist, so Cf 15 and
            ' FNeckDepth 4 give Y = 11.
            CfNeckPt.X = 0
            CfNeckPt.Y = CfAtNeck

            CalcNeckline()
            CalcNeckShoulderPoints(0)

            ' NeckPt and ShoulderPt are read from gdpFNeckPt and gdpFShldPt after the two neck
            ' calculations above.
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' Unlike the earlier sideless front, the neck end moves here: NeckPt is placed 3 from
            ' ShoulderPt, so the strap keeps the draft's shoulder end.
            Locate(ShoulderPt, NeckPt, 3, NeckPt)

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            ' FExtension from GetExtensions is passed on to DrawCenterFront.
            DrawCenterFront(0, BustAdj, FrontFinLength, FExtension, 100, colUFront)

            ' The neckline is a 2-unit horizontal line from the centre-front neck point toward the
            ' side, then a straight line to the strap's neck end.
            dpP0.X = CfNeckPt.X - 2
            dpP0.Y = CfNeckPt.Y
            AddLineBP(CfNeckPt, dpP0)
            AddLineBP(NeckPt, dpP0)

            AddLineBP(NeckPt, ShoulderPt)
            LegLength = LINELENGTH(FArmDepth, FSideHem)
            dAngle = INCHtoRAD(FArmDepth, FSideHem, udtSetting.HemFlare)
            LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)

            ' This lowers the seam top the same way as FourteenSidelessGownFront does, and
            ' gdFSideseamLength is then read by FourteenLateSidelessGownBack.
            Locate(FArmDepth, FSideHem, Depth + udtSetting.HipDepth, FArmDepth)
            AddLineBP(FArmDepth, FSideHem)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideHem)
            RectangleMarking(FArmDepth)

            ' The opening here is one arc from the shoulder, with P2 (4 from centre front, 3 below
            ' the neck point) as its middle argument, ending at P3 a quarter of Depth above the
            ' waist; a second arc then runs to the seam top.
            P2.X = CfNeckPt.X - 4
            P2.Y = udtMeas.Cf - udtSetting.FNeckDepth - 3

            P3.X = P2.X
            P3.Y = Depth / 4

            AddArcBP(ShoulderPt, P2, P3)

            P4.X = P3.X
            P4.Y = P3.Y - 0.25

            AddArcBP(P3, P4, FArmDepth)

            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            AddArcBP(CfHem, dpP1, FSideHem)

            dpP0.X = -5
            dpP0.Y = FArmDepth.Y - 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

        Catch ex As Exception
            Dim sFuncName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sFuncName, ex)
        End Try
    End Sub

    Friend Sub FourteenLateSidelessGownBack()
        'Patternmaking 16, pattern M

        GetLayer(iLayerNum, colLayerColor, 2)

        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        GetBackChestHipStraight(BChest, BHip)

        Depth = udtMeas.Cf / 3 * 2

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - udtSetting.Armdrop

        BSideWaist.X = BArmDepth.X
        BSideWaist.Y = 0

        BSideHem.X = BArmDepth.X
        ' These hems take the back length set by GetSkirtFinLength above.
        BSideHem.Y = BackFinLength

        CbHem.X = -gdBodyWidth
        ' Only the centre-back hem drops by TrainLength, so the hem arc below runs from it up to
        ' the side hem.
        CbHem.Y = BackFinLength - udtSetting.TrainLength

        CbAtNeck = udtMeas.Cb - udtSetting.BNeckDepth

        ' The shared gdpBNeckPt is moved to gdFShLth from the back shoulder before it is copied to
        ' NeckPt and before DrawNecklineBack runs. This makes the back strap match the late
        ' front's strap length.
        Locate(gdpBShldPt, gdpBNeckPt, gdFShLth, gdpBNeckPt)

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' BackFinLength is overwritten only after the hems are placed. DrawNecklineBack therefore
        ' gets the length with the train, while BSideHem keeps the value from GetSkirtFinLength.
        BackFinLength = 0 - (udtSetting.FinLength + udtSetting.TrainLength)
        DrawNecklineBack(BackFinLength, 104, colUBack)

        AddLineBP(NeckPt, ShoulderPt)

        ' The back opening is one arc from the underarm point, which is not lowered here, up to
        ' the shoulder.
        dpP0.X = ShoulderPt.X
        dpP0.Y = ShoulderPt.Y - 0.25
        AddArcBP(BArmDepth, dpP0, ShoulderPt)
        RectangleMarking(BArmDepth)

        LegLength = LINELENGTH(BArmDepth, BSideHem)
        dAngle = INCHtoRAD(BArmDepth, BSideHem, udtSetting.HemFlare)
        LinePt(BArmDepth, BSideHem, LegLength, dAngle, BSideHem)
        AddLineBP(BArmDepth, BSideHem)

        ' Instead of moving the seam top, dpP0 marks where the front's side-seam length,
        ' gdFSideseamLength measured from the side hem, ends.
        Locate(BSideHem, BArmDepth, gdFSideseamLength, dpP0)
        RectangleMarking(dpP0)

        dpP1.X = CbHem.X + 0.25
        dpP1.Y = CbHem.Y
        AddArcBP(CbHem, dpP1, BSideHem)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        dpP0.X = -(gdBodyWidth + BSideHem.X) * 2
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

    Friend Sub CotehardieFront()
        Try
            giFBodySide = 0

            GetLayer(iLayerNum, colLayerColor, 1)

            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            ' BustAdj comes from the bust cup setting and raises the underarm by twice its value
            ' below, so a BustAdj of 0.5 lifts FArmDepth by 1.
            BustCupAdjustment(BustAdj)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)

            Depth = udtMeas.Cb / 2

            ' This lift is applied to whatever FArmDepth holds after CalcSheathSideBustDart, which
            ' received it along with the dart points.
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)

            DrawNecklineFront(0, FrontFinLength, BustAdj, 100, colUFront)

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            ' Later calls take points that earlier calls in this sequence receive, such as
            ' ShoulderLeft, ShoulderRight, ArmscyeTop and UarmMid, so the calls must stay in this
            ' order.
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft, ShoulderRight, ArmscyeTop, ArmscyeBottom, SideDartCenter, SideDartPt, FArmDepth, FSideWaist)

            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            'add alignment marks for the fourteenth cotehardie
            If udtStyleText.UStyle = "14th Cotehardie" Then
                ' Only a style text exactly equal to "14th Cotehardie" gets a vertical mark 4 from
                ' centre front, running from 2 to 7 below the waist.
                dpP0.X = 0 - 4
                dpP0.Y = 0 - 2
                dpP1.X = dpP0.X
                dpP1.Y = 0 - 7

                DrawMarkings(dpP0, dpP1)
            End If

            DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            ' The label sits 4 toward centre front from the underarm point.
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y

            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            Dim sFuncName As String = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sFuncName, ex)
        End Try
    End Sub

    Friend Sub CotehardieBack()
        '### p 110

        giBBodySide = 0

        GetLayer(iLayerNum, colLayerColor, 2)

        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        DrawNecklineBack(BackFinLength, 104, colUBack)

        ' Here Depth is half of Cb, and it serves both as the starting back arm depth and as the
        ' label height.
        Depth = udtMeas.Cb / 2

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        ' BArmDepth is refined from gdFSideseamLength and the side waist, which ties the back side
        ' seam to that shared length.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        GetLayer(iLayerNum, colLayerColor, 2)

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y

        DrawBackShoulderLine(BNeckPt, ShoulderPt)

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        AddLineBP(BArmDepth, BSideWaist)

        DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        ' The separation shift depends on HemlineSweep: a value of 2 uses twice the hem flare
        ' (HemFlare 3 gives -6), and any other value uses -FHip.
        Select Case udtStyle.HemlineSweep

            Case 2
                dpP0.X = (0 - udtSetting.HemFlare) * 2
                dpP0.Y = 0
            Case Else
                dpP0.X = -FHip
                dpP0.Y = 0

        End Select

        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

End Module
