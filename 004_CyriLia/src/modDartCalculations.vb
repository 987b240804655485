' Computes the flat-pattern geometry for bodice, sheath, corset, empire, skirt and leotard drafts.
' It works out quarter-body chest, waist and hip widths from the measurement record plus ease and
' stretch reduction, then waist dart widths and positions, bust dart legs turned about the bust
' point, shoulder and neckline darts, and side waist points. Front pieces are drafted with the
' center front on X = 0 and the waistline at Y = 0, with widths running toward negative X; back
' pieces are measured from X = -gdBodyWidth. Results leave through ByRef parameters and the shared
' gd/gdp globals, while the private module fields are scratch state that one routine fills and
' another reads. Call order matters: the side bust dart routines run the cup adjustment, bust
' point, width and waist dart angle steps in sequence, and CalcWaistDartAngle overwrites several
' fields that were set before it.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module modDartCalculations
    ''' <summary>
    ''' These are module-level working values shared by the routines below. Many procedures declare
    ''' parameters or locals with the same names, and inside such a procedure those hide the field,
    ''' so an assignment there does not reach it. For example, in GetChest the names FChest and
    ''' BChest are the parameters, but FHip and BHip are these fields.
    ''' </summary>
    Private BWDart As Double
    Private Distance As Double
    Private WaistLeftDart As Point2d
    Private WaistRightDart As Point2d
    Private BShHt As Double
    Private BladeLevel As Double
    Private BladeLevel2 As Double
    Private Blade As Double
    Private Neck As Double
    Private Bsw As Double
    Private FArmDepth As Point2d
    Private BArmDepth As Point2d
    Private BChest As Double
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private FChest As Double
    Private Chest As Double
    Private Cwd As Double
    Private Ff As Double
    Private FSw As Double
    Private Depth As Double
    Private FWaist As Double
    Private BWaist As Double
    Private DartLength As Double
    Private FSideWaist As Point2d
    Private FWaistToSide As Double
    Private DartPoint As Point2d
    Private BWaistDart As Double
    Private ChestDiff As Double
    Private BodyWidth As Double
    Private dAngle As Double
    Private MidShlth As Point2d
    Private LegLength As Double
    Private BShLth As Double
    Private Cb As Double
    Private Fb As Double
    Private NewBShldArm As Point2d
    Private BShldArm As Point2d
    Private BShldNeck As Point2d
    Private HemAllowance As Double
    Private BustPt As Point2d
    Private Int1 As Point2d
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private P4 As Point2d
    Private FinLength As Double
    Private FWDart As Double
    Private FHip As Double
    Private BHip As Double
    Private SideTopLength As Double
    Private SideBottomLength As Double
    Private BustAdj As Double

    ''' <summary>
    ''' Splits the front waist dart width evenly around the upper dart point to give the two empire
    ''' dart legs and sets their height to FrontFinLength. It then publishes them with the side
    ''' waist to the gdp globals, mirrored in X when giFBodySide is 1. Example: a dart width of 1
    ''' with FUDartPoint.X = -4 puts the legs at X = -4.5 and -3.5. FWDart, WaistLeftDart and
    ''' WaistRightDart are module fields, so whichever of this routine or CalcEmpireBackDarts ran
    ''' last determines their values.
    ''' </summary>
    Friend Sub CalcEmpireFrontDarts(SideBottom As Point2d, FUDartPoint As Point2d, FrontFinLength As Double, FWaist As Double, FHip As Double, FSideWaist As Point2d)
        FWDart = GetFrontDartWidth(FWaist, FHip)

        ' A zero or negative width comes from a waist at least as wide as the hip less its 1 or
        ' 1.5 allowance. It takes the Else branch, which collapses both legs onto the dart point's
        ' X.
        If FWDart > 0.0 Then
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0.0
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0.0

            ' For lengths 2 and 4, each leg is passed through Locate with the dart point and
            ' FrontFinLength, so its X comes from that placement. Its Y is still overwritten with
            ' FrontFinLength below.
            If udtStyle.ULength = 2 Or udtStyle.ULength = 4 Then
                Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
            End If
        Else
            WaistLeftDart.X = FUDartPoint.X
            WaistRightDart.X = FUDartPoint.X
        End If
        ' The legs and the side waist are set to the finished length height in every branch, so
        ' the empire seam runs level at Y = FrontFinLength.
        FSideWaist.Y = FrontFinLength
        WaistRightDart.Y = FrontFinLength
        WaistLeftDart.Y = FrontFinLength
        ' Side 0 copies the coordinates unchanged and side 1 negates X to mirror across the center
        ' front. Any other value leaves the globals untouched.
        Select Case giFBodySide
            Case 0
                gdpFSideWaist.X = FSideWaist.X
                gdpFSideWaist.Y = FSideWaist.Y
                gdpEmpireFRDart.X = WaistRightDart.X
                gdpEmpireFRDart.Y = WaistRightDart.Y

                gdpEmpireFLDart.X = WaistLeftDart.X
                gdpEmpireFLDart.Y = WaistLeftDart.Y
            Case 1
                gdpFSideWaist.X = -FSideWaist.X
                gdpFSideWaist.Y = FSideWaist.Y
                gdpEmpireFRDart.X = -WaistRightDart.X
                gdpEmpireFRDart.Y = WaistRightDart.Y

                gdpEmpireFLDart.X = -WaistLeftDart.X
                gdpEmpireFLDart.Y = WaistLeftDart.Y
        End Select
    End Sub

    ''' <summary>
    ''' Back counterpart of CalcEmpireFrontDarts. The back dart width is centered on BUDartPoint,
    ''' the legs and side waist are levelled at BackFinLength and copied to the back empire globals,
    ''' with no mirroring by body side.
    ''' </summary>
    Friend Sub CalcEmpireBackDarts(BArmDepth As Point2d, BUDartPoint As Point2d, BackFinLength As Double, BWaist As Double, BHip As Double, BSideWaist As Point2d)
        ' This local hides the BWDart field, but GetBackDartWidth still writes the field itself,
        ' so later readers of BWDart see this call's width.
        Dim BWDart As Double = GetBackDartWidth(BWaist, BHip)

        If BWDart > 0.0 Then
            WaistLeftDart.X = BUDartPoint.X - BWDart / 2
            WaistLeftDart.Y = 0.0
            WaistRightDart.X = BUDartPoint.X + BWDart / 2
            WaistRightDart.Y = 0.0

            If udtStyle.ULength = 2 Or udtStyle.ULength = 4 Then
                Locate(WaistRightDart, BUDartPoint, BackFinLength, WaistRightDart)
                Locate(WaistLeftDart, BUDartPoint, BackFinLength, WaistLeftDart)
            End If
        Else
            WaistLeftDart.X = BUDartPoint.X
            WaistRightDart.X = BUDartPoint.X
        End If
        BSideWaist.Y = BackFinLength
        WaistRightDart.Y = BackFinLength
        WaistLeftDart.Y = BackFinLength

        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y

        gdpEmpireBRDart.X = WaistRightDart.X
        gdpEmpireBRDart.Y = WaistRightDart.Y

        gdpEmpireBLDart.X = WaistLeftDart.X
        gdpEmpireBLDart.Y = WaistLeftDart.Y
    End Sub

    ''' <summary>
    ''' Derives a bust height adjustment from how far the chest exceeds underbust plus 4.
    ''' Differences from -1 to 2 give 0, and larger ones add 3/16 per step past 2. A difference of
    ''' -2 or less also falls into the Else case and gives a negative value. Example: UnderBust 32
    ''' and ChestCir 41 give ChestDiff 5 and BustAdj (5 - 2) * 3/8 / 2 = 0.5625. That exceeds 3/8,
    ''' so with FDarts 0 it is halved to 0.28125.
    ''' </summary>
    Friend Sub BustCupAdjustment(ByRef BustAdj As Double)

        ' Under Option Strict Off, assigning the Double difference to an Integer rounds it to the
        ' nearest whole number, with halves going to even. So 4.5 becomes 4 and 5.5 becomes 6
        ' before the Select Case.
        Dim ChestDiff As Integer 'Cup diff
        Dim UBust As Double 'Undrbust + 4

        UBust = udtMeas.UnderBust + 4
        ChestDiff = udtMeas.ChestCir - UBust

        Select Case ChestDiff
            Case -1 'Dd
                BustAdj = 0

            Case 0 'D
                BustAdj = 0

            Case 1 'G
                BustAdj = 0

            Case 2 'H
                BustAdj = 0

            Case Else 'DDD+
                BustAdj = (ChestDiff - 2) * (3 / 8) / 2

        End Select

        ' A value of exactly 3/8 is not halved. Only values strictly above it are halved, and only
        ' when the style has no front darts.
        If BustAdj > 3 / 8 Then
            If udtStyle.FDarts = 0 Then
                'if a separate dart then flare = 1/2" 
                'if a dart - dart remove, eased in 3/4" = 3/8" 
                'if over 1/2" then adjust is for 1" bust fullness.
                'if 1/2" then adjust is for 1/2" bust fullness so divide by 2.
                BustAdj = BustAdj / 2
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same cup calculation as BustCupAdjustment but without the final halving. For the same
    ''' measurements it returns the unhalved value even when FDarts is 0, for example 0.5625 rather
    ''' than 0.28125.
    ''' </summary>
    Friend Sub SloperBustCupAdjustment(ByRef BustAdj As Double)

        Dim ChestDiff As Integer 'Cup diff
        Dim UBust As Double 'Undrbust + 4

        UBust = udtMeas.UnderBust + 4
        ChestDiff = udtMeas.ChestCir - UBust

        Select Case ChestDiff
            Case -1 'Dd
                BustAdj = 0

            Case 0 'D
                BustAdj = 0

            Case 1 'G
                BustAdj = 0

            Case 2 'H
                BustAdj = 0

            Case Else 'DDD+
                BustAdj = (ChestDiff - 2) * (3 / 8) / 2

        End Select
    End Sub

    ''' <summary>
    ''' Finds the front waist dart angle at the bust point for one quarter front. The right leg is
    ''' placed on the waistline at X = -Cwd, and the left leg is set at the same distance from the
    ''' bust toward a waist point P0 located from FWaistToSide. CalcAngle then measures the opening
    ''' between the two legs. It reads the BHip field, so GetChest or GetHip must have run first. It
    ''' also overwrites Ff, Depth, BodyWidth, BChest, ChestDiff, FChest, BWaist, FWaist, Cwd,
    ''' BWaistDart and FSideWaist in the module.
    ''' </summary>
    Friend Sub CalcWaistDartAngle(ByRef WaistLeftDart As Point2d, ByRef WaistRightDart As Point2d, ByRef WaistDartAngle As Double)

        Dim FSwd As Double 'Fb side seam dimension
        Dim ChestCured As Double
        Dim WaistCured As Double
        Dim BustPoint As Point2d

        ChestCured = udtMeas.ChestCir + udtSetting.ChestEase
        WaistCured = udtMeas.WaistCir + udtSetting.WaistEase

        ' The eased waist is capped at 6 less than the eased chest. Example: chest 40 + 2 ease =
        ' 42 and waist 38 + 0 = 38 give a cap of 36, so WaistCured becomes 36.
        If WaistCured > ChestCured - 6 Then WaistCured = ChestCured - 6

        Ff = udtMeas.Cf + 2.75
        Depth = udtMeas.Cb / 2
        BodyWidth = udtMeas.ChestCir / 2
        ' BChest is a quarter of underbust plus 4 with no ease, and the excess of the eased
        ' quarter chest over it goes onto the front. As a result FChest + BChest equals half the
        ' eased chest. The waist is shifted 3/8 toward the front in the same spirit.
        BChest = (udtMeas.UnderBust + 4) / 4
        ChestDiff = ChestCured / 4 - BChest
        FChest = ChestCured / 4 + ChestDiff
        BWaist = WaistCured / 4 - (3 / 8)
        FWaist = WaistCured / 4 + (3 / 8)
        Cwd = udtMeas.BraBustPt
        ' Because Depth is Cb / 2, FSwd works out to 1 whatever Cb is, so the side waist starts
        ' 5/8 above the waistline.
        FSwd = Depth + 1 - udtMeas.Cb / 2
        BustPoint.X = -(udtMeas.BustPoint / 2)
        BustPoint.Y = udtMeas.Cf + 2.75 - udtMeas.BustDepth
        ' The limit tests Cwd against the full BustPoint measurement but replaces it with half of
        ' it less 1/8, which keeps the right leg just inside the bust X. Example: BustPoint 8 and
        ' BraBustPt 9 give Cwd 3.875.
        If Cwd >= udtMeas.BustPoint Then Cwd = -BustPoint.X - 1 / 8
        ' Uses the BHip field as left by the caller's width routine. GetBackDartWidth also
        ' refreshes the BWDart field as a side effect.
        BWaistDart = GetBackDartWidth(BWaist, BHip)
        FSideWaist.X = -(BodyWidth - BWaist - BWaistDart)
        FSideWaist.Y = FSwd - 3 / 8
        FWaistToSide = FWaist - Cwd
        WaistRightDart.X = -Cwd
        WaistRightDart.Y = 0.0
        ' DartLength is reused for the left leg so both legs have equal length and the dart closes
        ' evenly at the waist.
        DartLength = LINELENGTH(BustPoint, WaistRightDart)
        Locate(FSideWaist, WaistRightDart, FWaistToSide, P0)
        Locate(BustPoint, P0, DartLength, WaistLeftDart)
        WaistDartAngle = CalcAngle(BustPoint, WaistLeftDart, WaistRightDart)
    End Sub

    ''' <summary>
    ''' Builds a back shoulder dart that takes up the excess of the back shoulder length over the
    ''' front length gdFShLth. The dart center sits half the shoulder plus ShoulderDartPos from the
    ''' neck point, and the apex lies BShoulderDartLength toward (-gdBodyWidth, 0). The legs sit
    ''' gdBShldDiff / 2 either side of the center. The shoulder point is then turned by the dart
    ''' angle, and the left leg is re-found on the line from the neck to that turned point, so the
    ''' closed dart gives a straight shoulder line.
    ''' </summary>
    Friend Sub CalcBackShoulderDarts()

        LegLength = LINELENGTH(gdpBNeckPt, gdpBShldPt)
        LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
        Locate(gdpBNeckPt, gdpBShldPt, LegLength, MidShlth)
        BShLth = LINELENGTH(gdpBNeckPt, gdpBShldPt)
        ' gdBShldDiff is published globally. Example: a back shoulder of 5.25 and a front of 5.0
        ' give 0.25, so each leg starts 0.125 from MidShlth.
        gdBShldDiff = BShLth - gdFShLth
        ' BDarts 1 and 4 with a nonzero ShoulderLength setting get no intake (0). With
        ' ShoulderLength 0 they, like every other style, get at least 0.25.
        Select Case udtStyle.BDarts
            Case 1, 4
                If udtSetting.ShoulderLength = 0.0 Then
                    If gdBShldDiff < 0.25 Then gdBShldDiff = 0.25
                Else
                    gdBShldDiff = 0.0
                End If
            Case Else
                If gdBShldDiff < 0.25 Then gdBShldDiff = 0.25
        End Select
        dpP0.X = -gdBodyWidth
        dpP0.Y = 0.0
        Locate(MidShlth, dpP0, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)
        Locate(MidShlth, gdpBNeckPt, gdBShldDiff / 2, gdpLeftBackDt)
        ' The left leg's distance to the apex is used to pull the right leg to the same length.
        ' Both legs then meet the apex equally, so CalcAngle measures the true opening.
        LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
        Locate(MidShlth, gdpBShldPt, gdBShldDiff / 2, gdpRightBackDt)
        Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
        dAngle = CalcAngle(gdpBShoulderDtPt, gdpRightBackDt, gdpLeftBackDt)
        LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBShldPt)
        ' NewBShldArm is the shoulder point turned about the apex by the dart angle, which is
        ' where it sits once the dart is closed.
        LinePt(gdpBShoulderDtPt, gdpBShldPt, LegLength, dAngle, NewBShldArm)
        ' The left leg is replaced by the intersection of the neck-to-NewBShldArm line with the
        ' apex-to-left-leg line, which puts it on the closed shoulder line. The right leg is then
        ' re-lengthened to match.
        FindInt(gdpBNeckPt, NewBShldArm, gdpLeftBackDt, gdpBShoulderDtPt, gdpLeftBackDt)
        LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
        Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
    End Sub

    ''' <summary>
    ''' Moves the back shoulder dart intake into the neckline. The dart is first built on the
    ''' shoulder as in CalcBackShoulderDarts, and the neck point is turned by -dAngle about the apex
    ''' to give BShoulderNeck. New legs are then set on the neck curve, with the apex re-aimed
    ''' toward DartPoint. Cb is passed by value, so the BNeckDepth reduction stays local.
    ''' </summary>
    Friend Sub CalcBackNecklineDarts(ByRef DartPoint As Point2d, Cb As Double, ByRef BShoulderNeck As Point2d)

        Cb -= udtSetting.BNeckDepth
        LocateMid(gdpBNeckPt, gdpBShldPt, MidShlth)
        BShLth = LINELENGTH(gdpBNeckPt, gdpBShldPt)
        gdBShldDiff = BShLth - gdFShLth

        ' A difference of 0.25 or less is raised to 0.25, so the intake is never smaller than
        ' that. Both branches set gbBackShoulderDart to True.
        If gdBShldDiff > 0.25 Then
            gbBackShoulderDart = True
        Else
            gdBShldDiff = 0.25
            gbBackShoulderDart = True
        End If
        If Not gbBackShoulderDart Then
            BShoulderNeck.X = gdpBNeckPt.X
            BShoulderNeck.Y = gdpBNeckPt.Y
        Else
            dpP0.X = -gdBodyWidth
            dpP0.Y = 0.0
            Locate(MidShlth, dpP0, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)
            Locate(MidShlth, gdpBNeckPt, gdBShldDiff / 2, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
            Locate(MidShlth, gdpBShldPt, gdBShldDiff / 2, gdpRightBackDt)
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
            dAngle = CalcAngle(gdpBShoulderDtPt, gdpRightBackDt, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBNeckPt)
            ' BShoulderNeck is the neck point turned back by the dart angle, which moves the neck
            ' end of the shoulder to where it sits once the shoulder dart is closed.
            LinePt(gdpBShoulderDtPt, gdpBNeckPt, LegLength, -dAngle, BShoulderNeck)

            ' dpP0 and dpP1 lie 1/2 and 3/4 in from the center back at the lowered neck height,
            ' offset by BNeckWidth and BNeckHeight. LocateMidArc takes them together with the neck
            ' point to place the left leg on the neckline.
            dpP0.X = -(gdBodyWidth - 1 / 2) + udtSetting.BNeckWidth
            dpP0.Y = Cb + udtSetting.BNeckHeight

            dpP1.X = -(gdBodyWidth - 3 / 4) + udtSetting.BNeckWidth
            dpP1.Y = Cb + udtSetting.BNeckHeight

            LocateMidArc(dpP0, dpP1, gdpBNeckPt, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
            ' The right leg is the left leg turned by the same -dAngle, so the neckline dart opens
            ' by the angle the shoulder dart had.
            LinePt(gdpBShoulderDtPt, gdpLeftBackDt, LegLength, -dAngle, gdpRightBackDt)

            ' The apex is repositioned by Locate from the midpoint P0 of the new legs toward
            ' DartPoint, using BShoulderDartLength.
            LocateMid(gdpLeftBackDt, gdpRightBackDt, P0)
            Locate(P0, DartPoint, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)
        End If
    End Sub

    ''' <summary>
    ''' Computes quarter chest and hip widths for front and back from the eased circumferences times
    ''' StretchReduction and balances them by style. It then shifts the side seams by SideArmPoint
    ''' and SideHipPoint and publishes all four widths to gdFrontChest, gdBackChest, gdFrontHip and
    ''' gdBackHip. The chest results go out through the ByRef parameters, while the hip results go
    ''' to the FHip and BHip module fields.
    ''' </summary>
    Friend Sub GetChest(ByRef FChest As Double, ByRef BChest As Double)

        'Full body widths
        FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 * udtSetting.StretchReduction
        BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 * udtSetting.StretchReduction
        FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.StretchReduction
        BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.StretchReduction

        ' WaistFit 3 gives a straight side by using the larger of chest and hip for both. Example:
        ' chest 10.5 and hip 11 become 11 for chest and hip, front and back.
        If udtStyle.WaistFit = 3 Then
            If FHip > FChest Then
                FChest = FHip
                BChest = BHip
            ElseIf FChest > FHip Then
                FHip = FChest
                BHip = BChest
            Else
                FChest = FHip
                BChest = BHip
            End If
        Else

            ' With a front/back split, the back takes a quarter of underbust plus 4 plus ease, and
            ' the front gains the remaining chest, never a negative amount. Example: ChestCir 40,
            ' ease 2, UnderBust 32 and StretchReduction 1 give BChest 9.5 and FChest 10.5 + 1 =
            ' 11.5, a pair that still totals 21. This branch does not apply StretchReduction to
            ' BChest.
            If gbFBSplit Then
                BChest = (udtMeas.UnderBust + 4 + udtSetting.ChestEase) / 4
                Dim ChestDiff As Double = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 - BChest
                If ChestDiff < 0.0 Then
                    ChestDiff = 0.0
                End If
                FChest = FChest + ChestDiff
            End If
        End If

        'added to move underarm seams.
        If udtSetting.SideArmPoint > 0.0 Then
            'Gaping at waist; cup A-B, and DD et seq.
            'arm depth seam needs to go to the back, so waist can go to side front and back.
            FChest = FChest + udtSetting.SideArmPoint
            BChest = BChest - udtSetting.SideArmPoint
        ElseIf udtSetting.SideArmPoint < 0.0 Then
            'Gaping at underbust ; DD et seq.
            'arm depth seam needs to come to the front, so waist migrates to the back side seam under bust
            FChest = FChest + udtSetting.SideArmPoint
            BChest = BChest + Math.Abs(udtSetting.SideArmPoint)
        End If

        ' Both SideArmPoint branches above amount to adding it to FChest and subtracting it from
        ' BChest, so the total is kept; for example, 0.5 turns 11.5 and 9.5 into 12 and 9. The hip
        ' seam moves the same way with SideHipPoint, for either sign.
        If udtSetting.SideHipPoint > 0.0 Then
            FHip = FHip + udtSetting.SideHipPoint
            BHip = BHip - udtSetting.SideHipPoint
        ElseIf udtSetting.SideHipPoint < 0.0 Then
            'ad to fix side seams under bust.
            FHip = FHip + udtSetting.SideHipPoint
            BHip = BHip + Math.Abs(udtSetting.SideHipPoint)
        End If

        gdFrontChest = FChest
        gdBackChest = BChest
        gdFrontHip = FHip
        gdBackHip = BHip
    End Sub

    ''' <summary>
    ''' Computes quarter waist widths from the eased waist times StretchReduction, with the side
    ''' seam shifted by half of SideWaistPoint. The front gains what the back loses, so the sum is
    ''' unchanged. Example: WaistCir 28, ease 1 and reduction 1 give 7.25 each, and SideWaistPoint
    ''' 0.5 makes them 7.5 and 7.0. Both are published to gdFrontWaist and gdBackWaist.
    ''' </summary>
    Friend Sub GetWaist(ByRef FWaist As Double, ByRef BWaist As Double)

        FWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.StretchReduction
        BWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.StretchReduction

        ''added to move waist seams under underarm seams.

        If udtSetting.SideWaistPoint > 0.0 Then
            'Gaping at waist; cup A-B, and DD et seq.
            'arm depth seam needs to go to the back, so side waist for waist can go to side front and back.
            FWaist = FWaist + udtSetting.SideWaistPoint / 2
            BWaist = BWaist - udtSetting.SideWaistPoint / 2
        ElseIf udtSetting.SideWaistPoint < 0.0 Then
            'Gaping at underbust ; DD et seq.
            'armscye depth needs to come to front, so waist back side will move from waist line to under bustline.
            FWaist = FWaist + udtSetting.SideWaistPoint / 2
            BWaist = BWaist + Math.Abs(udtSetting.SideWaistPoint / 2)
        End If

        gdFrontWaist = FWaist
        gdBackWaist = BWaist
    End Sub

    ''' <summary>
    ''' Repeats the GetChest calculation in full, including the WaistFit 3 balancing, the split and
    ''' both seam shifts. It returns the hip widths through its parameters and leaves the chest
    ''' widths in the FChest and BChest module fields. It writes the same four global widths as
    ''' GetChest.
    ''' </summary>
    Friend Sub GetHip(ByRef FHip As Double, ByRef BHip As Double)

        'Full body widths
        FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 * udtSetting.StretchReduction
        BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 * udtSetting.StretchReduction
        FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.StretchReduction
        BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.StretchReduction

        If udtStyle.WaistFit = 3 Then
            If FHip > FChest Then
                FChest = FHip
                BChest = BHip
            ElseIf FChest > FHip Then
                FHip = FChest
                BHip = BChest
            Else
                FChest = FHip
                BChest = BHip
            End If
        Else

            If gbFBSplit Then
                BChest = (udtMeas.UnderBust + 4 + udtSetting.ChestEase) / 4
                Dim ChestDiff As Double = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 - BChest
                If ChestDiff < 0.0 Then
                    ChestDiff = 0.0
                End If
                FChest = FChest + ChestDiff
            End If
        End If

        'added to move underarm seams.
        If udtSetting.SideArmPoint > 0.0 Then
            'Gaping at waist; cup A-B, and DD et seq.
            'arm depth seam needs to go to the back, so waist can go to side front and back.
            FChest = FChest + udtSetting.SideArmPoint
            BChest = BChest - udtSetting.SideArmPoint
        ElseIf udtSetting.SideArmPoint < 0.0 Then
            'Gaping at underbust ; DD et seq.
            'arm depth seam needs to come to the front, so waist migrates to the back side seam under bust
            FChest = FChest + udtSetting.SideArmPoint
            BChest = BChest + Math.Abs(udtSetting.SideArmPoint)
        End If

        If udtSetting.SideHipPoint > 0.0 Then
            'added to move hip seams under underarm seams.
            FHip = FHip + udtSetting.SideHipPoint
            BHip = BHip - udtSetting.SideHipPoint
        ElseIf udtSetting.SideHipPoint < 0.0 Then
            'added to move hip seams above underarm seams.
            FHip = FHip + udtSetting.SideHipPoint
            BHip = BHip + Math.Abs(udtSetting.SideHipPoint)
        End If

        gdFrontChest = FChest
        gdBackChest = BChest
        gdFrontHip = FHip
        gdBackHip = BHip
    End Sub

    ''' <summary>
    ''' Computes T-shirt widths: eased quarter chest and hip with no stretch reduction, seams
    ''' shifted by SideArmPoint and SideHipPoint. Front chest and front hip are then made equal to
    ''' whichever is larger, so the side seam runs straight. Example: FChest 10.5 and FHip 11 give
    ''' 11 for both, and BChest takes BHip's value.
    ''' </summary>
    Friend Sub GetTShirtChest(ByRef FChest As Double, ByRef BChest As Double, ByRef FHip As Double, ByRef BHip As Double)

        FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4
        BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4

        'added to move underarm seams.
        If udtSetting.SideArmPoint = 0.0 Then
        ElseIf udtSetting.SideArmPoint > 0.0 Then
            'arm depth seam needs to go to the back, so waist can go to side front and back.
            FChest = FChest + udtSetting.SideArmPoint
            BChest = BChest - udtSetting.SideArmPoint
        ElseIf udtSetting.SideArmPoint < 0.0 Then
            'arm depth seam needs to come to the front, so waist migrates to the back side seam under bust
            FChest = FChest + udtSetting.SideArmPoint
            BChest = BChest + Math.Abs(udtSetting.SideArmPoint)
        End If

        'added to move hip seams under/over underarm seams.
        If udtSetting.SideHipPoint = 0.0 Then
        ElseIf udtSetting.SideHipPoint > 0.0 Then
            'added to move hip seams under underarm seams.
            FHip = FHip + udtSetting.SideHipPoint
            BHip = BHip - udtSetting.SideHipPoint
        ElseIf udtSetting.SideHipPoint < 0.0 Then
            'added to move hip seams above underarm seams.
            FHip = FHip + udtSetting.SideHipPoint
            BHip = BHip + Math.Abs(udtSetting.SideHipPoint)
        End If

        ' Only the front values are compared, and the back pair is copied from the same source as
        ' the front. When the front chest and hip are equal, the hip takes the chest values.
        If FChest > FHip Then
            FHip = FChest
            BHip = BChest
        ElseIf FHip > FChest Then
            FChest = FHip
            BChest = BHip
        Else
            FHip = FChest
            BHip = BChest
        End If

        gdFrontChest = FChest
        gdBackChest = BChest
        gdFrontHip = FHip
        gdBackHip = BHip
    End Sub

    ''' <summary>
    ''' Returns the length of a sheath back side seam. It runs from the arm depth point, turned
    ''' about the blade level by half the angle between the side waist and the hip point, down to
    ''' the hip point on the hem line at X = -(BodyWidth - (BHip - 1.5)). Widths here use the raw
    ''' circumferences with no ease, since the reduction terms are all 0. The routine overwrites
    ''' many module fields, including Depth, the chest, waist and hip widths, Cb and Fb, and it sets
    ''' gdpBShldPt.
    ''' </summary>
    Friend Function CalcSheathBackSideseam() As Double

        Dim BWdBackMove As Double
        Dim WaistReduction As Double
        Dim HipReduction As Double
        Dim ChestDiff As Double
        Dim BodyWidth As Double

        WaistReduction = 0.0
        HipReduction = 0.0
        BWdBackMove = 0.0
        Depth = udtMeas.Cb / 2
        ' Uses the same front/back chest split as CalcWaistDartAngle but without ease. The hips
        ' are offset by 1/2 and the waists by 3/8 toward the front.
        BChest = (udtMeas.UnderBust + 4 + BWdBackMove) / 4
        ChestDiff = (udtMeas.ChestCir + BWdBackMove) / 4 - BChest
        If ChestDiff < 0 Then
            ChestDiff = 0
        End If
        FChest = (udtMeas.ChestCir + BWdBackMove) / 4 + ChestDiff
        FWaist = (udtMeas.WaistCir + WaistReduction) / 4 + (3 / 8)
        BWaist = (udtMeas.WaistCir + WaistReduction) / 4 - (3 / 8)
        FHip = (udtMeas.HipCir + HipReduction) / 4 + 1 / 2
        BHip = (udtMeas.HipCir + HipReduction) / 4 - 1 / 2
        BodyWidth = (udtMeas.ChestCir + BWdBackMove) / 2
        ' With Depth = Cb / 2 this reduces to Cb + 3/8; for example, Cb 16 gives 16.375, and Fb
        ' becomes 17.375.
        Cb = Depth + 1 - udtMeas.Cb / 2 + udtMeas.Cb - (5 / 8)
        Fb = Cb + 1
        Bsw = udtMeas.BWidth / 2
        Blade = Bsw - (1 / 2)
        Neck = ((udtMeas.NeckCir + 1) / 2 - 1) / 2
        ' The back shoulder height treats gdBSlope as the hypotenuse over half the back width.
        ' gdBSlope must be at least BWidth / 2, or Math.Sqrt returns NaN.
        BShHt = Math.Sqrt((gdBSlope ^ 2) - ((udtMeas.BWidth / 2) ^ 2))
        BladeLevel = BShHt - 3.5
        ' BladeLevel2 is 30% of the way from arm depth up to shoulder height. Example: BShHt 18
        ' and Depth 8 give 18 - 0.7 * 10 = 11.
        BladeLevel2 = BShHt - ((BShHt - Depth) * 0.7)

        BShldNeck.X = BodyWidth - (Neck - 1 / 4)
        BShldNeck.Y = Fb
        BShldArm.X = BodyWidth - Bsw
        BShldArm.Y = BShHt

        ' BWaistDart is read as left by an earlier CalcWaistDartAngle call.
        FSideWaist.X = -(BodyWidth - BWaistDart - BWaist)
        FSideWaist.Y = Depth + 1 - udtMeas.Cb / 2

        FArmDepth.X = -(BodyWidth - BChest)
        FArmDepth.Y = Depth
        gdpBShldPt.X = -(BodyWidth - Bsw)
        gdpBShldPt.Y = BShHt
        LegLength = LINELENGTH(FArmDepth, FSideWaist)

        ' P1 is the arm depth turned about the side waist by gdRAngle. Its line from the side
        ' waist is crossed with the hem line to give P0.
        LinePt(FSideWaist, FArmDepth, LegLength, gdRAngle, P1)
        dpP0.X = -(BodyWidth - (BHip - 1.5))
        dpP0.Y = 0.0
        dpP1.X = -BodyWidth
        dpP1.Y = 0.0
        FindInt(dpP0, dpP1, P1, FSideWaist, P0)
        ' If that intersection falls past dpP1 at X = -BodyWidth, P1 is raised by 0.1 and the
        ' intersection is taken once more.
        If P0.X < dpP1.X Then
            P1.Y = P1.Y + 0.1
            FindInt(dpP0, dpP1, P1, FSideWaist, P0)
        End If
        dpP0.X = -(BodyWidth - Blade)
        dpP0.Y = BladeLevel2 - udtSetting.Armdrop
        ' Half the angle at the blade point between the side waist and P0 is the amount by which
        ' the arm depth gets turned.
        dAngle = CalcAngle(dpP0, FSideWaist, P0)
        dAngle = dAngle / 2
        dpP0.X = -(BodyWidth - Blade)
        dpP0.Y = BladeLevel2 - udtSetting.Armdrop
        LegLength = LINELENGTH(dpP0, FArmDepth)
        ' When the hip point X is already at or right of the arm depth X, the arm depth stays put.
        ' Otherwise it is turned by -dAngle about the blade point.
        If -(BodyWidth - (BHip - 1.5)) >= FArmDepth.X Then
        Else
            LinePt(dpP0, FArmDepth, LegLength, -dAngle, FArmDepth)
        End If

        dpP0.X = -(BodyWidth - (BHip - 1.5))
        dpP0.Y = 0.0
        CalcSheathBackSideseam = LINELENGTH(FArmDepth, dpP0)
    End Function

    ''' <summary>
    ''' Drafts the bodice bust dart by closing part of the waist dart into the side seam. It runs
    ''' the cup adjustment, finds the bust point and quarter widths, and gets the waist dart angle
    ''' from CalcWaistDartAngle. SideTop is placed on the side seam level with the bust, then
    ''' SideBottom, the waist left leg and the side waist are turned about the bust by the (usually
    ''' halved) waist dart angle. After that come the bust lengthening, the optional DartOverride
    ''' and style-specific reshaping, and finally both dart centers and points are placed using
    ''' UFDartLength.
    ''' </summary>
    Friend Sub CalcBodiceSideBustDart(ByRef WaistLeftDart As Point2d, ByRef WaistRightDart As Point2d, ByRef SideTop As Point2d, ByRef SideBottom As Point2d, ByRef FSideWaist As Point2d, ByRef FArmDepth As Point2d, ByRef SideDartCenter As Point2d, ByRef SideDartPt As Point2d, ByRef WaistDartCenter As Point2d, ByRef WaistDartPt As Point2d)
        Dim WaistDartAngle As Double = 0.0
        Dim FBustPoint As Point2d = New Point2d
        Dim SideDartAngle As Double = 0.0
        Dim WaistReduction As Double = 0.0
        Dim DiagonalDartAngle As Double = 0.0
        Dim FArmscye As Point2d = New Point2d

        BustCupAdjustment(BustAdj)
        ' dpP0 only receives the lower dart point here and is reused as scratch further down.
        GetFrontDartPoint(FBustPoint, dpP0)

        FSw = udtMeas.FWidth / 2
        Chest = FSw - (1 / 4) + udtSetting.FChestWidth
        Depth = udtMeas.Cb / 2
        GetChest(FChest, BChest)
        ' WaistReduction receives the front quarter waist from GetWaist. Later, Cwd is subtracted
        ' from it to give the waist length left from the dart to the side.
        GetWaist(WaistReduction, BWaist)

        'Find bust point using computed front chest width
        Cwd = udtMeas.BraBustPt
        ' FSideWaist starts at hip less 1.5, and its Y works out to 1 because Depth is Cb / 2. The
        ' X is flipped to positive below, before the waist dart geometry.
        FSideWaist.X = -(FHip - 1.5)
        FSideWaist.Y = Depth + 1 - (udtMeas.Cb / 2)
        FArmscye.X = -Chest
        ' FArmscye is used only to turn DartOverride inches into an angle. It sits midway between
        ' arm depth and Cf, moved by FChestLevel, Armdrop and twice BustAdj.
        FArmscye.Y = (udtMeas.Cf - Depth) / 2 + Depth + udtSetting.FChestLevel - udtSetting.Armdrop + (BustAdj * 2)
        ' FArmDepth is captured now because CalcWaistDartAngle below overwrites the FChest and
        ' Depth fields it is built from.
        FArmDepth.X = -FChest
        FArmDepth.Y = Depth

        'reverse the right front side into waist line calculations
        FSideWaist.X = -FSideWaist.X
        FSideWaist.Y = FSideWaist.Y

        'Get waist dart angle using right side coordinates
        CalcWaistDartAngle(WaistLeftDart, WaistRightDart, WaistDartAngle)

        ' Styles 1 to 3 close half the waist dart into the side. Other styles do too unless
        ' WaistFit is 1, which keeps the full angle. Example: a 0.2 rad waist dart becomes 0.1 rad
        ' for FDarts 2.
        Select Case udtStyle.FDarts
            Case 1, 2, 3
                WaistDartAngle = WaistDartAngle / 2

            Case Else
                If udtStyle.WaistFit = 1 Then
                Else
                    WaistDartAngle = WaistDartAngle / 2
                End If
        End Select

        If WaistLeftDart.X > WaistRightDart.X Then
            'If darts cross, adjust one so they don't.
            WaistLeftDart.X = WaistRightDart.X - (1 / 8)
        End If

        'Get intitial armdepth point
        dpP1.X = FSideWaist.X + (1 / 4)
        dpP1.Y = FSideWaist.Y
        ' The side waist is re-placed from the waist left leg using the remaining front waist,
        ' WaistReduction - Cwd. dpP1, 1/4 in past the side waist, serves as the guide point.
        LocatePtArc(WaistLeftDart, dpP1, FSideWaist, (WaistReduction - Cwd), FSideWaist)

        'Get the initial side dart points
        'FArmdepth is original armdepth; FSideWaist is original side waist
        dpP1.X = FBustPoint.X - 1
        dpP1.Y = FBustPoint.Y
        ' SideTop is where the arm-depth-to-side-waist seam meets the horizontal line through the
        ' bust point, defined by dpP1 one inch away at the same Y.
        FindInt(FArmDepth, FSideWaist, FBustPoint, dpP1, SideTop)

        DartLength = LINELENGTH(FBustPoint, SideTop)
        ' SideTop, the waist left leg and the side waist are all turned about the bust point by
        ' the same angle. This moves that share of the waist dart into a side dart opening between
        ' SideTop and SideBottom.
        LinePt(FBustPoint, SideTop, DartLength, WaistDartAngle, SideBottom)

        LegLength = LINELENGTH(WaistLeftDart, FBustPoint)
        LinePt(FBustPoint, WaistLeftDart, LegLength, WaistDartAngle, WaistLeftDart)

        LegLength = LINELENGTH(FSideWaist, FBustPoint)
        LinePt(FBustPoint, FSideWaist, LegLength, WaistDartAngle, FSideWaist)

        'move the bust up half the bust adjust.
        SideTop.Y = SideTop.Y + (BustAdj * 2)
        ' BustAdj raises SideTop by twice its value and lengthens both legs by half of it.
        ' Example: BustAdj 0.28125 raises SideTop 0.5625 and makes each leg 0.140625 longer than
        ' DartLength.
        Locate(FBustPoint, SideTop, DartLength + BustAdj / 2, SideTop)
        Locate(FBustPoint, SideBottom, DartLength + BustAdj / 2, SideBottom)

        'Find shifted armscye to com up with the appropriate armscye angle
        dAngle = CalcAngle(FBustPoint, SideTop, SideBottom)
        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y + (BustAdj * 2)
        LegLength = LINELENGTH(dpP0, FBustPoint)
        ' P0 is the raised arm depth turned by the side dart angle. SideBottom is then moved to
        ' where its bust ray meets the P0-to-side-waist seam, so the lower leg ends on the seam.
        LinePt(FBustPoint, dpP0, LegLength, dAngle, P0)
        FindInt(FBustPoint, SideBottom, P0, FSideWaist, SideBottom)

        'DartOverride tends to be negative.
        If udtSetting.DartOverride <> 0 Then
            'convert line to angle
            DiagonalDartAngle = INCHtoRAD(FBustPoint, FArmscye, udtSetting.DartOverride * 2)
            'adjust side top located angle
            LegLength = LINELENGTH(FBustPoint, SideTop)
            LinePt(FBustPoint, SideTop, LegLength, -DiagonalDartAngle, SideTop)
        End If

        ' SideTop is set to SideBottom's distance from the bust, so the two legs have equal length
        ' and the dart can be closed.
        LegLength = LINELENGTH(FBustPoint, SideBottom)
        Locate(FBustPoint, SideTop, LegLength, SideTop)

        Select Case udtStyle.FDarts
            Case 7
                '/*******************************************************************************
                '* Get sides of dart for bust dart so they are at thesame angle.
                '*******************************************************************************/
                SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                ' For FDarts 7, the lower leg moves along the seam to at most 2 in from the side
                ' waist, or to half the seam when the seam is shorter than 2. Example: a 3 in seam
                ' gives 2 and a 1.5 in seam gives 0.75. SideTop is then rebuilt from the new
                ' SideBottom with the same dart angle.
                If SideBottomLength < 2.0 Then
                    Distance = SideBottomLength / 2
                Else
                    Distance = 2
                End If
                SideDartAngle = CalcAngle(FBustPoint, SideTop, SideBottom)
                Locate(FSideWaist, SideBottom, Distance, SideBottom)
                LegLength = LINELENGTH(SideBottom, FBustPoint)
                LinePt(FBustPoint, SideBottom, LegLength, -SideDartAngle, SideTop)
            Case Else

        End Select

        'These dart lengths add up to the dimension needed..
        If SideTop.Y < SideBottom.Y Then SideTop.Y = SideBottom.Y + (1 / 8)

        'FSW Front Side Waist should be under the bust line
        '... Add 9/14/2017  = IF at Hem length then FSW point should be under the FCD2 point.
        If udtStyle.WaistFit = 3 Then
            ' For WaistFit 3, the side waist drops straight below SideBottom.
            FSideWaist.X = SideBottom.X
        End If

        ' SideTopLength and SideBottomLength are module fields, so they remain set after this
        ' routine returns.
        SideTopLength = LINELENGTH(FArmDepth, SideTop)
        SideBottomLength = LINELENGTH(SideBottom, FSideWaist)

        Select Case udtStyle.FDarts
            Case 4
                ' FDarts 4 with less than 2.5 in of seam below the dart turns both legs about the
                ' bust point by the same -(SideDartAngle / 2).
                If SideBottomLength < 2.5 Then
                    'Get the angle of the eased dart.
                    SideDartAngle = CalcAngle(FBustPoint, SideTop, SideBottom)
                    LegLength = LINELENGTH(FBustPoint, SideTop)
                    LinePt(FBustPoint, SideTop, LegLength, -(SideDartAngle / 2), SideTop)
                    LegLength = LINELENGTH(FBustPoint, SideBottom)
                    LinePt(FBustPoint, SideBottom, LegLength, -(SideDartAngle / 2), SideBottom)
                End If

        End Select

        '///SideDartCenter is u/B/c.
        LocateMid(SideTop, SideBottom, SideDartCenter)

        'Get intially side dart point from side dart center
        dAngle = CalcAngle(SideBottom, FBustPoint, FSideWaist)
        LegLength = LINELENGTH(FBustPoint, SideBottom)
        LinePt(SideBottom, FBustPoint, LegLength, 3.14159265358979 - dAngle, P4)
        FindInt(FBustPoint, SideDartCenter, SideBottom, P4, SideDartCenter)
        ' SideDartPt is placed by Locate from the bust point toward the refined center, using
        ' UFDartLength.
        Locate(FBustPoint, SideDartCenter, udtSetting.UFDartLength, SideDartPt)

        'Front waist dart is in the upper body
        '/*******************************************************************************
        '* Find waist dart position from dart waist dart center.
        '*******************************************************************************/
        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
        ' The waist dart center is refined the same way, with the origin at the center front waist
        ' standing in for the side waist.
        dpP0.X = 0.0
        dpP0.Y = 0.0
        dAngle = CalcAngle(WaistRightDart, FBustPoint, dpP0)
        LegLength = LINELENGTH(FBustPoint, WaistRightDart)
        LinePt(WaistRightDart, FBustPoint, LegLength, 3.14159265358979 - dAngle, P1)
        FindInt(FBustPoint, WaistDartCenter, WaistRightDart, P1, WaistDartCenter)
        Locate(FBustPoint, WaistDartCenter, udtSetting.UFDartLength, WaistDartPt)

        '//Lenth of the waist should be shortend by each front side arm should move to accomodate the new front underarm length.
        dpP0.X = FArmDepth.X
        ' The arm depth restarts from its position raised by twice BustAdj and is moved toward
        ' SideTop by Armdrop.
        dpP0.Y = FArmDepth.Y + (BustAdj * 2)
        Locate(dpP0, SideTop, udtSetting.Armdrop, FArmDepth)

        If udtSetting.DartOverride <> 0 Then
            '//rotate Front ArmDepth (armscye) at Bust point.
            LegLength = LINELENGTH(FBustPoint, FArmDepth)
            LinePt(FBustPoint, FArmDepth, LegLength, -DiagonalDartAngle, FArmDepth)
        End If
    End Sub

    ''' <summary>
    ''' Sheath variant of the bodice bust dart. It always closes half the waist dart angle into the
    ''' side and places the side waist through GetFrontSideWaist after the rotation. Short lower
    ''' seams get an eased dart with both legs turned a quarter of the dart angle, and Armdrop is
    ''' applied without a zero check. GetFrontSideWaist also writes the FArmDepth and FinLength
    ''' module fields and the side-waist globals; that FArmDepth is the field, not the parameter
    ''' used here.
    ''' </summary>
    Friend Sub CalcSheathSideBustDart(ByRef SideTop As Point2d, ByRef SideBottom As Point2d, ByRef FSideWaist As Point2d, ByRef FArmDepth As Point2d, ByRef SideDartCenter As Point2d, ByRef SideDartPt As Point2d)
        ' Finds side dart location for bust shaping for blocks with multiple front torso darts.
        'Pari-type blocks and Sheath
        Dim WaistDartAngle As Double = 0.0
        Dim WaistReduction As Double = 0.0
        Dim SideDartAngle As Double = 0.0
        Dim DiagonalDartAngle As Double = 0.0
        Dim FArmscye As Point2d = New Point2d
        Dim FBustPoint As Point2d = New Point2d

        ' GetFrontDartPoint runs BustCupAdjustment for its own use, and the separate call below
        ' fills the BustAdj field.
        GetFrontDartPoint(FBustPoint, dpP1)
        BustCupAdjustment(BustAdj)
        GetChest(FChest, BChest)
        GetWaist(WaistReduction, BWaist)
        ' GetHip runs after GetChest, so the FHip and BHip used below come from GetHip's repeat of
        ' the same calculation.
        GetHip(FHip, BHip)
        Depth = udtMeas.Cb / 2
        FArmDepth.X = -FChest
        FArmDepth.Y = Depth
        FSideWaist.X = -WaistReduction
        FSideWaist.Y = 0.0
        ' The armscye reference starts 3/8 in from the front shoulder point less FChestWidth, and
        ' sits halfway down from the shoulder to arm depth, moved by FChestLevel.
        FArmscye.X = gdpFShldPt.X + (3 / 8) - udtSetting.FChestWidth
        FArmscye.Y = gdpFShldPt.Y - (gdpFShldPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
        'udtSetting.FChestLevel can be negative or positive.
        'Get waist dart angle
        CalcWaistDartAngle(WaistLeftDart, WaistRightDart, WaistDartAngle)

        '//half of the WDA for straigh lines...  Straight lines, model WDA / 2 for darted in at side seam.
        WaistDartAngle = WaistDartAngle / 2

        ' The guide point 5 in left of the bust at the same height defines the horizontal line on
        ' which SideTop is found.
        dpP1.X = FBustPoint.X - 5
        dpP1.Y = FBustPoint.Y
        FindInt(FArmDepth, FSideWaist, FBustPoint, dpP1, SideTop)

        DartLength = LINELENGTH(FBustPoint, SideTop)
        LinePt(FBustPoint, SideTop, DartLength, WaistDartAngle, SideBottom)

        '//this is the amount the side waist moves as the arm is cased down from B drawing out a dart.
        LegLength = LINELENGTH(WaistLeftDart, FBustPoint)
        LinePt(FBustPoint, WaistLeftDart, LegLength, WaistDartAngle, WaistLeftDart)

        LegLength = LINELENGTH(FSideWaist, FBustPoint)
        LinePt(FBustPoint, FSideWaist, LegLength, WaistDartAngle, FSideWaist)
        'move the bust up half the bust adjust.
        SideTop.Y = SideTop.Y + (BustAdj * 2)
        Locate(FBustPoint, SideTop, DartLength + BustAdj / 2, SideTop)
        Locate(FBustPoint, SideBottom, DartLength + BustAdj / 2, SideBottom)
        ' SideBottom is lowered by the turned side waist's height. GetFrontSideWaist then resets
        ' the side waist by WaistFit, at Y = 0 except for the empire styles it handles.
        SideBottom.Y = SideBottom.Y - FSideWaist.Y
        GetFrontSideWaist(FChest, WaistReduction, FHip, FSideWaist)

        'Find shifted armscye to com up with the appropriate armscye angle
        dAngle = CalcAngle(FBustPoint, SideTop, SideBottom)
        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y + (BustAdj * 2)
        LegLength = LINELENGTH(dpP0, FBustPoint)
        LinePt(FBustPoint, dpP0, LegLength, dAngle, P0)
        FindInt(FBustPoint, SideBottom, P0, FSideWaist, SideBottom)

        'assign the tight line from side waist DByPt to top part of new side waist DT01.
        If udtStyle.WaistFit = 3 Then
            FSideWaist.X = SideBottom.X
        End If

        If udtSetting.DartOverride <> 0 Then
            'convert line to angle
            DiagonalDartAngle = INCHtoRAD(FBustPoint, FArmscye, udtSetting.DartOverride * 2)
            'adjust side top
            LegLength = LINELENGTH(FBustPoint, SideTop)
            LinePt(FBustPoint, SideTop, LegLength, -DiagonalDartAngle, SideTop)
        End If

        LegLength = LINELENGTH(FBustPoint, SideBottom)
        Locate(FBustPoint, SideTop, LegLength, SideTop)

        SideTopLength = LINELENGTH(FArmDepth, SideTop)
        SideBottomLength = LINELENGTH(SideBottom, FSideWaist)

        ' A lower seam shorter than 2.5 in gets an eased dart, with both legs turned by a quarter
        ' of the dart angle.
        If SideBottomLength < 2.5 Then
            ' an eased dart is used so the dart will not show
            SideDartAngle = CalcAngle(FBustPoint, SideTop, SideBottom)
            LegLength = LINELENGTH(FBustPoint, SideTop)
            LinePt(FBustPoint, SideTop, LegLength, -(SideDartAngle / 4), SideTop)
            LegLength = LINELENGTH(FBustPoint, SideBottom)
            LinePt(FBustPoint, SideBottom, LegLength, -(SideDartAngle / 4), SideBottom)
        End If

        LocateMid(SideTop, SideBottom, SideDartCenter)

        dAngle = CalcAngle(SideBottom, FBustPoint, FSideWaist)
        LegLength = LINELENGTH(FBustPoint, SideBottom)
        LinePt(SideBottom, FBustPoint, LegLength, 3.14159265358979 - dAngle, P4)
        FindInt(FBustPoint, SideDartCenter, SideBottom, P4, SideDartCenter)
        Locate(FBustPoint, SideDartCenter, udtSetting.UFDartLength, SideDartPt)

        'Add 9/14/2017
        Locate(FArmDepth, SideTop, udtSetting.Armdrop, FArmDepth)
        If udtSetting.DartOverride <> 0 Then
            '//rotate Front ArmDepth (armscye) at Bust point.
            LegLength = LINELENGTH(FBustPoint, FArmDepth)
            LinePt(FBustPoint, FArmDepth, LegLength, -DiagonalDartAngle, FArmDepth)
        End If
    End Sub

    ''' <summary>
    ''' Corset variant of the bust dart. Arm depth is set two thirds of the way up Cf, the side
    ''' waist starts from the body width less the back waist and back dart, and the halved waist
    ''' dart angle moves to the side. The side waist is then fixed at hip less 3/4 on the waistline.
    ''' FDarts 4 turns SideTop by a further quarter of the full waist dart angle, FDarts 7 moves
    ''' SideBottom to the lower seam's midpoint, and Armdrop is applied only when nonzero.
    ''' </summary>
    Friend Sub CalcCorsetSideBustDart(ByRef SideTop As Point2d, ByRef SideBottom As Point2d, ByRef FSideWaist As Point2d, ByRef FArmDepth As Point2d, ByRef SideDartCenter As Point2d, ByRef SideDartPt As Point2d)
        ' Finds side dart location for bust shaping for basic blocks
        'assumes center front seam is straight so the bust drops 1/3 of way
        'to armhole
        Dim WaistDartAngle As Double = 0.0
        Dim FWaist As Double = 0.0
        Dim SideDartAngle As Double = 0.0
        Dim FBustPoint As Point2d = New Point2d
        Dim DiagonalDartAngle As Double = 0.0
        Dim FArmscye As Point2d = New Point2d

        BustCupAdjustment(BustAdj)
        GetFrontDartPoint(FBustPoint, dpP1)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        ' Example: Cf 15 and Cb 16 give Depth 10, FSwd 10 + 1 - 8 = 3, and a side waist height of
        ' 2.625.
        Depth = udtMeas.Cf / 3 * 2
        Dim FSwd As Double
        FSwd = Depth + 1 - (udtMeas.Cb / 2)
        ' BWDart is the module field from the most recent GetBackDartWidth call.
        ' CalcWaistDartAngle calls that function again below, after this value has been taken.
        FSideWaist.X = gdBodyWidth - BWaist - BWDart
        FSideWaist.Y = FSwd - 3 / 8
        FArmscye.X = -(udtMeas.FWidth / 2 - 1 / 4) + udtSetting.FChestWidth
        FArmscye.Y = (udtMeas.Cf - Depth) / 2 + Depth + udtSetting.FChestLevel + (BustAdj * 2)
        FArmDepth.X = -FChest
        FArmDepth.Y = Depth
        'reverse the right front side into waist line calculations
        FSideWaist.X = -FSideWaist.X
        FSideWaist.Y = FSideWaist.Y
        ' CalcWaistDartAngle resets Depth to Cb / 2 and sets Cwd, which the arc step below
        ' subtracts. FArmDepth already holds the two-thirds depth.
        CalcWaistDartAngle(WaistLeftDart, WaistRightDart, WaistDartAngle)


        'get sides of dart
        'Tuck by 1/2 angle
        WaistDartAngle = WaistDartAngle / 2

        'Get the amount of waist reduction up the paternline
        'needed for the side waist dart
        dpP1.X = FSideWaist.X + 1 / 4
        dpP1.Y = FSideWaist.Y
        LocatePtArc(WaistLeftDart, dpP1, FSideWaist, (FWaist - Cwd), FSideWaist)

        'Get the initial side dart points
        dpP1.X = FBustPoint.X - 1
        dpP1.Y = FBustPoint.Y
        FindInt(FArmDepth, FSideWaist, FBustPoint, dpP1,
                 SideTop)
        DartLength = LINELENGTH(FBustPoint, SideTop)
        LinePt(FBustPoint, SideTop, DartLength, WaistDartAngle, SideBottom)

        LegLength = LINELENGTH(WaistLeftDart, FBustPoint)
        LinePt(FBustPoint, WaistLeftDart, LegLength, WaistDartAngle, WaistLeftDart)

        LegLength = LINELENGTH(FSideWaist, FBustPoint)
        LinePt(FBustPoint, FSideWaist, LegLength, WaistDartAngle, FSideWaist)

        'move the bust up half the bust adjust.
        SideTop.Y = SideTop.Y + (BustAdj * 2)
        Locate(FBustPoint, SideTop, DartLength + BustAdj / 2, SideTop)
        Locate(FBustPoint, SideBottom, DartLength + BustAdj / 2, SideBottom)
        SideBottom.Y = SideBottom.Y - FSideWaist.Y
        ' After the rotation, the side waist is fixed at hip less 3/4 on the waistline, and
        ' SideBottom is found on the seam from the turned arm depth to that point.
        FSideWaist.X = -(FHip - (3 / 4))
        FSideWaist.Y = 0.0

        'Find shifted armscye to com up with the appropriate armscye angle
        dAngle = CalcAngle(FBustPoint, SideTop, SideBottom)
        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y + (BustAdj * 2)
        LegLength = LINELENGTH(dpP0, FBustPoint)
        LinePt(FBustPoint, dpP0, LegLength, dAngle, P0)
        FindInt(FBustPoint, SideBottom, P0, FSideWaist, SideBottom)
        If udtStyle.WaistFit = 3 Then
            FSideWaist.X = SideBottom.X
        End If

        ' dAngle here is a quarter of the full waist dart angle, because WaistDartAngle was
        ' already halved.
        If udtStyle.FDarts = 4 Then
            ' if a eased dart then remove some
            dAngle = WaistDartAngle / 2
            LegLength = LINELENGTH(FBustPoint, SideTop)
            LinePt(FBustPoint, SideTop, LegLength, dAngle,
                    SideTop)
        End If

        Select Case udtStyle.FDarts
            Case 7
                ' get sides of dart for bust dart so they are at
                ' thesame angle
                SideDartAngle = CalcAngle(FBustPoint, SideTop, SideBottom)
                ' FDarts 7 sets SideBottom to the midpoint between the side waist and SideBottom,
                ' then rebuilds SideTop with the same dart angle.
                LocateMid(FSideWaist, SideBottom, SideBottom)
                LegLength = LINELENGTH(SideBottom, FBustPoint)
                LinePt(FBustPoint, SideBottom, LegLength, -SideDartAngle, SideTop)
        End Select

        If udtSetting.DartOverride <> 0 Then
            'convert line to angle
            DiagonalDartAngle = INCHtoRAD(FBustPoint, FArmscye, udtSetting.DartOverride * 2)
            'adjust side top
            LegLength = LINELENGTH(FBustPoint, SideTop)
            LinePt(FBustPoint, SideTop, LegLength, -DiagonalDartAngle, SideTop)
        End If

        LegLength = LINELENGTH(FBustPoint, SideBottom)
        Locate(FBustPoint, SideTop, LegLength, SideTop)
        SideTopLength = LINELENGTH(FArmDepth, SideTop)
        SideBottomLength = LINELENGTH(SideBottom, FSideWaist)

        If SideBottomLength < 2.5 Then
            ' an eased dart is used so the dart will not show
            SideDartAngle = CalcAngle(FBustPoint, SideTop, SideBottom)
            LegLength = LINELENGTH(FBustPoint, SideTop)
            LinePt(FBustPoint, SideTop, LegLength, -(SideDartAngle / 4), SideTop)
            LegLength = LINELENGTH(FBustPoint, SideBottom)
            LinePt(FBustPoint, SideBottom, LegLength, -(SideDartAngle / 4), SideBottom)
        End If
        SideDartCenter = LocateMid1(SideTop, SideBottom)

        ' Get intially side dart point from side dart center
        dAngle = CalcAngle(SideBottom, FBustPoint, FSideWaist)
        LegLength = LINELENGTH(FBustPoint, SideBottom)
        LinePt(SideBottom, FBustPoint, LegLength, 3.14159265358979 - dAngle, P4)
        FindInt(FBustPoint, SideDartCenter, SideBottom, P4, SideDartCenter)
        Locate(FBustPoint, SideDartCenter, udtSetting.UFDartLength, SideDartPt)
        'Add 9/14/2017
        If udtSetting.Armdrop <> 0.0 Then
            Locate(FArmDepth, SideTop, udtSetting.Armdrop, FArmDepth)
        End If

        If udtSetting.DartOverride <> 0 Then
            LegLength = LINELENGTH(FBustPoint, FArmDepth)
            LinePt(FBustPoint, FArmDepth, LegLength, -DiagonalDartAngle, FArmDepth)
        End If
    End Sub

    ''' <summary>
    ''' Builds the far side of an asymmetric sheath front. The near side's points are mirrored
    ''' across the center front by negating X, then turned about the near bust point FUDartPoint by
    ''' -SideDartAngle. The French dart legs come from turning SideTop about the turned far bust
    ''' point by SideDartAngle, and turning that result by the same angle again. Only the R-prefixed
    ''' points and the French legs are returned.
    ''' </summary>
    Friend Sub CalcSheathAsymmetricDarts(SideTop As Point2d, SideBottom As Point2d, FUDartPoint As Point2d, SideDartAngle As Double, FArmDepth As Point2d, FSideWaist As Point2d, ArmscyeBottom As Point2d, LArmMid As Point2d, ByRef FrenchTop As Point2d, ByRef FrenchBottom As Point2d, ByRef RArmscyeBottom As Point2d, ByRef RLArmMid As Point2d, ByRef RFArmDepth As Point2d, ByRef RFSideWaist As Point2d, ByRef RFUDartpoint As Point2d)

        Dim tRSideTop As Point2d = New Point2d
        Dim tRSideBottom As Point2d = New Point2d
        Dim SideDartLength As Double
        RFUDartpoint.X = -(FUDartPoint.X)
        RFUDartpoint.Y = FUDartPoint.Y

        tRSideTop.X = -(SideTop.X)
        tRSideTop.Y = SideTop.Y
        tRSideBottom.X = -(SideBottom.X)
        tRSideBottom.Y = SideBottom.Y

        RArmscyeBottom.X = -(ArmscyeBottom.X)
        RArmscyeBottom.Y = ArmscyeBottom.Y
        RLArmMid.X = -(LArmMid.X)
        RLArmMid.Y = LArmMid.Y
        RFArmDepth.X = -(FArmDepth.X)
        RFArmDepth.Y = FArmDepth.Y
        RFSideWaist.X = -(FSideWaist.X)
        RFSideWaist.Y = FSideWaist.Y

        'Tuck the bust for the side dart
        LegLength = LINELENGTH(RArmscyeBottom, FUDartPoint)
        ' Every mirrored point, including the far bust point itself, is turned by the same angle,
        ' so the far half keeps its shape while pivoting about the near bust.
        LinePt(FUDartPoint, RArmscyeBottom, LegLength, -SideDartAngle, RArmscyeBottom)
        LegLength = LINELENGTH(RLArmMid, FUDartPoint)
        LinePt(FUDartPoint, RLArmMid, LegLength, -SideDartAngle, RLArmMid)
        LegLength = LINELENGTH(RFArmDepth, FUDartPoint)
        LinePt(FUDartPoint, RFArmDepth, LegLength, -SideDartAngle, RFArmDepth)
        LegLength = LINELENGTH(RFSideWaist, FUDartPoint)
        LinePt(FUDartPoint, RFSideWaist, LegLength, -SideDartAngle, RFSideWaist)
        LegLength = LINELENGTH(RFUDartpoint, FUDartPoint)
        LinePt(FUDartPoint, RFUDartpoint, LegLength, -SideDartAngle, RFUDartpoint)

        LegLength = LINELENGTH(SideTop, RFUDartpoint)
        LinePt(RFUDartpoint, SideTop, LegLength, SideDartAngle, FrenchTop)
        LegLength = LINELENGTH(FrenchTop, RFUDartpoint)
        ' FrenchBottom is FrenchTop turned by SideDartAngle again, so the two legs open by that
        ' angle at the far bust point.
        LinePt(RFUDartpoint, FrenchTop, LegLength, SideDartAngle, FrenchBottom)
    End Sub

    ''' <summary>
    ''' Makes two darts that meet at the center front. CfInt is where the line from the mirrored
    ''' bust point to the side waist crosses the center front, the line X = 0 from the waistline up
    ''' to Cf. Each dart leg and French leg is either that crossing or the side waist, turned by
    ''' -SideDartAngle about the near bust point or by +SideDartAngle about the mirrored one.
    ''' </summary>
    Friend Sub CalcIntersectingFrontDarts(SideTop As Point2d, SideBottom As Point2d, FUDartPoint As Point2d, SideDartAngle As Double, FArmDepth As Point2d, FSideWaist As Point2d, ByRef FrenchTop As Point2d, ByRef FrenchBottom As Point2d, ByRef RFSideWaist As Point2d, ByRef LeftDartLeg As Point2d, ByRef RightDartLeg As Point2d, ByRef CfInt As Point2d)

        Dim SideDartLength As Double
        Dim RFUDartpoint As Point2d = New Point2d
        Dim RSideTop As Point2d = New Point2d
        Dim RSideBottom As Point2d = New Point2d
        Dim CfTop As Point2d = New Point2d
        Dim CfBottom As Point2d = New Point2d

        CfTop.X = 0.0
        CfTop.Y = udtMeas.Cf
        CfBottom.X = 0.0
        CfBottom.Y = 0.0

        RFUDartpoint.X = -(FUDartPoint.X)
        RFUDartpoint.Y = FUDartPoint.Y
        RSideTop.X = -(SideTop.X)
        RSideTop.Y = SideTop.Y
        RSideBottom.X = -(SideBottom.X)
        RSideBottom.Y = SideBottom.Y

        RFSideWaist.X = -(FSideWaist.X)
        RFSideWaist.Y = FSideWaist.Y

        'assign the tight line from side waist DByPt to top part of new side waist DT01.
        FindInt(CfTop, CfBottom, RFUDartpoint, FSideWaist, CfInt)
        LegLength = LINELENGTH(CfInt, FUDartPoint)
        LinePt(FUDartPoint, CfInt, LegLength, -SideDartAngle, LeftDartLeg)

        ' get tight line from side waist UBBP to top of modified side waist DT01
        LegLength = LINELENGTH(FSideWaist, FUDartPoint)
        LinePt(FUDartPoint, FSideWaist, LegLength, -SideDartAngle, FrenchTop)

        LegLength = LINELENGTH(RFSideWaist, RFUDartpoint)
        ' RFSideWaist is updated in place, turned about the mirrored bust point in the opposite
        ' direction to the near side.
        LinePt(RFUDartpoint, RFSideWaist, LegLength, SideDartAngle, RFSideWaist)

        'Tuck the bust for the side darts
        LegLength = LINELENGTH(CfInt, RFUDartpoint)

        ' get French waist back perimeter by adding side waist dart angle and line
        LinePt(RFUDartpoint, CfInt, LegLength, SideDartAngle, RightDartLeg)
        LegLength = LINELENGTH(FSideWaist, RFUDartpoint)
        LinePt(RFUDartpoint, FSideWaist, LegLength, SideDartAngle, FrenchBottom)
    End Sub

    ''' <summary>
    ''' Chooses the hem allowance. The three named knit styles always get the seam allowance;
    ''' otherwise lengths 1 and 2 use the seam allowance and every other length uses HemWidth.
    ''' </summary>
    Friend Sub GetHemAllowance(ByRef HemAllowance As Double)

        Select Case udtStyleText.UStyle
            Case "Bike Shirt", "Sweatshirt", "Sports Top"
                HemAllowance = udtSetting.SeamAll
                Exit Sub
        End Select

        Select Case udtStyle.ULength
            Case 1, 2 'turn up
                HemAllowance = udtSetting.SeamAll
            Case Else
                HemAllowance = udtSetting.HemWidth
        End Select
    End Sub

    ''' <summary>
    ''' Re-places the back arm depth with Locate at gdFSideseamLength from the back side waist, so
    ''' the back side seam takes the front length, and copies the result to gdpBArmDepth.
    ''' </summary>
    Friend Sub CalcBackArmDepth(gdFSideseamLength As Double, BSideWaist As Point2d, ByRef BArmDepth As Point2d)

        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        gdpBArmDepth.X = BArmDepth.X
        gdpBArmDepth.Y = BArmDepth.Y
    End Sub

    ''' <summary>
    ''' Measures the front waist from center front to the side seam. P0 lies CfNeck.Y along the
    ''' center front from the neck, which for a vertical center front lands on the waistline; for
    ''' example, neck (0, 15) and hem (0, -8) give (0, 0). A horizontal line through P0 is crossed
    ''' with the arm-depth-to-hem side seam, and the distance is stored in gdFWaistLength.
    ''' </summary>
    Friend Sub MeasureFrontWaistline(ByRef CfNeck As Point2d, ByRef CfHem As Point2d, ByRef FArmDepth As Point2d, ByRef SideHem As Point2d)

        Locate(CfNeck, CfHem, CfNeck.Y, P0)
        dpP0.X = P0.X - 1
        dpP0.Y = P0.Y
        FindInt(dpP0, P0, FArmDepth, SideHem, Int1)
        gdFWaistLength = LINELENGTH(P0, Int1)
    End Sub

    ''' <summary>
    ''' Back version of MeasureFrontWaistline, with the horizontal guide pointing toward +X and the
    ''' result going to gdBWaistLength. The gdpBArmDepth parameter hides the global of that name
    ''' inside this routine.
    ''' </summary>
    Friend Sub MeasureBackWaistline(ByRef CbNeck As Point2d, ByRef CbHem As Point2d, ByRef gdpBArmDepth As Point2d, ByRef BSideHem As Point2d)

        Locate(CbNeck, CbHem, CbNeck.Y, P0)
        dpP0.X = P0.X + 1
        dpP0.Y = P0.Y
        FindInt(dpP0, P0, gdpBArmDepth, BSideHem, Int1)
        gdBWaistLength = LINELENGTH(P0, Int1)
    End Sub

    ''' <summary>
    ''' Gives the front bust point (the upper dart point) at half the BustPoint measurement from
    ''' center front, on negative X for side 0 and positive X for side 1. Its height is Cf + 2.75 -
    ''' BustDepth plus the cup adjustment, and the lower dart point sits straight below at
    ''' -LFDartLength. Example: Cf 15, BustDepth 10 and no adjustment give Y 7.75. Any other
    ''' giFBodySide leaves both points as passed.
    ''' </summary>
    Friend Sub GetFrontDartPoint(ByRef FUDartPoint As Point2d, ByRef FLDartPoint As Point2d)

        Dim FsBustAdj As Double = 0.0

        'Calculate the depth of the bust point

        BustCupAdjustment(FsBustAdj)

        Select Case giFBodySide
            Case 0
                FUDartPoint.X = -(udtMeas.BustPoint / 2)
                FUDartPoint.Y = udtMeas.Cf + 2.75 - udtMeas.BustDepth + FsBustAdj
                FLDartPoint.X = FUDartPoint.X
                FLDartPoint.Y = -udtSetting.LFDartLength
            Case 1
                FUDartPoint.X = udtMeas.BustPoint / 2
                FUDartPoint.Y = udtMeas.Cf + 2.75 - udtMeas.BustDepth + FsBustAdj
                FLDartPoint.X = FUDartPoint.X
                FLDartPoint.Y = -udtSetting.LFDartLength
        End Select
    End Sub

    ''' <summary>
    ''' Bra version of the bust point. Its X is the full BraBustPt from center front, always on the
    ''' negative side, at the same height as in GetFrontDartPoint.
    ''' </summary>
    Friend Sub GetFrontBraDartPoint(ByRef FUDartPoint As Point2d)

        Dim FsBustAdj As Double

        'Calculate the depth of the bust point
        BustCupAdjustment(FsBustAdj)

        FUDartPoint.X = -udtMeas.BraBustPt
        FUDartPoint.Y = udtMeas.Cf + 2.75 - udtMeas.BustDepth + FsBustAdj
    End Sub

    ''' <summary>
    ''' Places the back upper and lower dart points, measured from the center back at X =
    ''' -gdBodyWidth by BTorsoDartPosition plus half the per-dart intake when there are back torso
    ''' darts. The upper point sits at Cb / 2 - 1 - UBDartLength (Cb 16 and UBDartLength 4 give 3),
    ''' and the lower point at -LBDartLength. GetWaist and GetHip are called only for the back
    ''' widths, but they also republish the global widths.
    ''' </summary>
    Friend Sub GetBackDartPoint(ByRef BUDartPoint As Point2d, ByRef BLDartPoint As Point2d)
        Dim WaistReduction As Double
        Dim HalfBackSideSeam As Double
        Dim BakWaist As Double
        Dim BakHip As Double
        Dim BakDartDiv As Double
        Dim HalfBackDepth As Double

        'Adjusted for raglan block

        WaistReduction = 0.0
        GetWaist(WaistReduction, BakWaist)
        WaistReduction = 0.0
        GetHip(WaistReduction, BakHip)

        HalfBackDepth = (udtMeas.Cb / 2)
        HalfBackSideSeam = HalfBackDepth + 1 - udtMeas.Cb / 2

        ' The per-dart intake is the back hip less 1.5 less the back waist. For length 2 it is
        ' halved regardless of the count; otherwise it is divided by the count, so BakHip 10,
        ' BakWaist 7 and two darts give 0.75. With no darts at another length the division yields
        ' infinity or NaN, but the no-dart branch below does not read it.
        If udtStyle.ULength = 2 Then
            If udtStyle.NumBTorsoDarts > 0 Then
                BakDartDiv = ((BakHip - 1.5) - BakWaist) / 2
            Else
                BakDartDiv = 0.0
            End If
        Else
            BakDartDiv = ((BakHip - 1.5) - BakWaist) / udtStyle.NumBTorsoDarts
        End If

        If udtStyle.NumBTorsoDarts > 0 Then
            Select Case giBBodySide
                ' Side 1 adds the offsets to gdBodyWidth instead of subtracting them.
                Case 0
                    BUDartPoint.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition - BakDartDiv / 2)
                    BUDartPoint.Y = HalfBackDepth - HalfBackSideSeam - udtSetting.UBDartLength
                    BLDartPoint.X = BUDartPoint.X
                    BLDartPoint.Y = -udtSetting.LBDartLength
                Case 1
                    BUDartPoint.X = -(gdBodyWidth + udtSetting.BTorsoDartPosition + BakDartDiv / 2)
                    BUDartPoint.Y = HalfBackDepth - HalfBackSideSeam - udtSetting.UBDartLength
                    BLDartPoint.X = BUDartPoint.X
                    BLDartPoint.Y = -udtSetting.LBDartLength
            End Select
        Else
            Select Case giBBodySide
                Case 0
                    BUDartPoint.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
                    BUDartPoint.Y = HalfBackDepth - HalfBackSideSeam - udtSetting.UBDartLength
                    BLDartPoint.X = BUDartPoint.X
                    BLDartPoint.Y = -udtSetting.LBDartLength
                Case 1
                    BUDartPoint.X = -(gdBodyWidth + udtSetting.BTorsoDartPosition)
                    BUDartPoint.Y = HalfBackDepth - HalfBackSideSeam - udtSetting.UBDartLength
                    BLDartPoint.X = BUDartPoint.X
                    BLDartPoint.Y = -udtSetting.LBDartLength
            End Select
        End If
        gdBWaistLength = gdBWaistLength
    End Sub

    ''' <summary>
    ''' Sets the front side waist X from WaistFit (waist, waist + 1/2, or chest width) and records
    ''' the matching gdFrontWaist. It then finds the empire side waist at the finished length up the
    ''' seam toward arm depth. Leotard/Bodysuit (type 11) and Bikini (type 12) move the side waist
    ''' to that empire point, other type-12 styles give the empire point the waist X, and the result
    ''' is copied to gdpFSideWaist. Any other WaistFit leaves X as passed in.
    ''' </summary>
    Friend Sub GetFrontSideWaist(FChest As Double, FWaist As Double, FHip As Double, ByRef FSideWaist As Point2d)

        FArmDepth.X = -FChest
        FArmDepth.Y = (udtMeas.Cb / 2)
        Select Case udtStyle.WaistFit
            Case 1
                FSideWaist.X = -FWaist
                gdFrontWaist = FWaist
            Case 2
                FSideWaist.X = -(FWaist + 1 / 2)
                gdFrontWaist = FWaist + 1 / 2
            Case 3
                FSideWaist.X = -FChest
                gdFrontWaist = FChest
        End Select
        FSideWaist.Y = 0.0
        ' FinLength, a module field, is passed as both of the first two arguments and then serves
        ' as the finished length.
        GetDressWaistLength(FinLength, FinLength, 0)

        Locate(FSideWaist, FArmDepth, FinLength, gdpEmpireFSideWaist)
        ' The Y is forced to FinLength after Locate, so only the X comes from the position along
        ' the seam.
        gdpEmpireFSideWaist.Y = FinLength

        Select Case giGarmentType
            Case 11
                'Enhancement 7
                Select Case udtStyleText.UStyle
                    Case "Leotard", "Bodysuit"
                        FSideWaist.X = gdpEmpireFSideWaist.X
                        FSideWaist.Y = gdpEmpireFSideWaist.Y
                End Select

            Case 12
                Select Case udtStyleText.UStyle
                    Case "Bikini"
                        FSideWaist.X = gdpEmpireFSideWaist.X
                        FSideWaist.Y = gdpEmpireFSideWaist.Y
                    Case Else
                        gdpEmpireFSideWaist.X = FSideWaist.X
                End Select

        End Select

        'added to set the testing variable;
        gdpFSideWaist.X = FSideWaist.X
        gdpFSideWaist.Y = FSideWaist.Y
    End Sub

    ''' <summary>
    ''' Back counterpart of GetFrontSideWaist, with widths measured from the center back at X =
    ''' -gdBodyWidth. Results go to gdBackWaist, gdpEmpireBSideWaist and gdpBSideWaist, and the arm
    ''' depth goes to the BArmDepth module field.
    ''' </summary>
    Friend Sub GetBackSideWaist(BChest As Double, BWaist As Double, BHip As Double, ByRef BSideWaist As Point2d)

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cb / 2

        Select Case udtStyle.WaistFit
            Case 1
                BSideWaist.X = -(gdBodyWidth - BWaist)
                gdBackWaist = BWaist
            Case 2
                BSideWaist.X = -(gdBodyWidth - (BWaist + 1 / 2))
                gdBackWaist = BWaist + 1 / 2
            Case 3
                BSideWaist.X = -(gdBodyWidth - BChest)
                gdBackWaist = BChest
        End Select
        BSideWaist.Y = 0.0
        GetDressWaistLength(FinLength, FinLength, 0)

        Locate(BSideWaist, BArmDepth, FinLength, gdpEmpireBSideWaist)
        gdpEmpireBSideWaist.Y = FinLength

        Select Case giGarmentType
            Case 11
                'Enhancement 7
                Select Case udtStyleText.UStyle
                    Case "Leotard", "Bodysuit"
                        BSideWaist.X = gdpEmpireBSideWaist.X
                        BSideWaist.Y = gdpEmpireBSideWaist.Y
                End Select
            Case 12
                Select Case udtStyleText.UStyle
                    Case "Bikini"
                        BSideWaist.X = gdpEmpireBSideWaist.X
                        BSideWaist.Y = gdpEmpireBSideWaist.Y
                    Case Else
                        gdpEmpireBSideWaist.X = BSideWaist.X
                End Select

        End Select

        'added to set the testing variable;
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y
    End Sub

    ''' <summary>
    ''' Sets the skirt front side waist on the waistline. WaistFit 1 uses the waist width for length
    ''' 2 or undarted fronts. With front darts it uses hip less 1.5, which equals the waist plus the
    ''' width GetFrontDartWidth gives a single dart. WaistFit 2 uses the waist and WaistFit 3 the
    ''' chest; FArmDepth here is the module field.
    ''' </summary>
    Friend Sub GetSkirtFrontSideWaist(FChest As Double, FWaist As Double, FHip As Double, ByRef FSideWaist As Point2d)

        FArmDepth.X = -FChest
        FArmDepth.Y = udtMeas.Cb / 2

        Select Case udtStyle.WaistFit
            Case 1
                'adjusted for sloper
                If udtStyle.ULength = 2 Then
                    FSideWaist.X = -FWaist
                Else
                    If udtStyle.FDarts > 0 Then
                        FSideWaist.X = -(FHip - 1.5)
                    Else
                        FSideWaist.X = -FWaist
                    End If
                End If
            Case 2
                FSideWaist.X = -FWaist
            Case 3
                FSideWaist.X = -FChest
        End Select
        FSideWaist.Y = 0.0
        'end sloper
    End Sub

    ''' <summary>
    ''' Back skirt counterpart, measured from the center back at X = -gdBodyWidth and keyed to
    ''' BDarts rather than FDarts.
    ''' </summary>
    Friend Sub GetSkirtBackSideWaist(BChest As Double, BWaist As Double, BHip As Double, ByRef BSideWaist As Point2d)

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cb / 2

        Select Case udtStyle.WaistFit
            Case 1
                If udtStyle.ULength = 2 Then
                    BSideWaist.X = -(gdBodyWidth - BWaist)
                Else
                    If udtStyle.BDarts > 0 Then
                        BSideWaist.X = -(gdBodyWidth - (BHip - 1.5))

                    Else
                        BSideWaist.X = -(gdBodyWidth - BWaist)

                    End If
                End If
            Case 2
                BSideWaist.X = -(gdBodyWidth - BWaist)
            Case 3
                BSideWaist.X = -(gdBodyWidth - BChest)
        End Select
        BSideWaist.Y = 0.0
        'end sloper
    End Sub

    ''' <summary>
    ''' Picks front waist and hip quarter widths by garment type. Type 10 uses GetWaist and GetHip,
    ''' which also set the back fields and the globals. Type 6 uses the panty stretch reduction with
    ''' no ease; for example, WaistCir 28 with reduction 0.9 gives 6.3. Bikini and Tankini under
    ''' type 12 add ease with the panty reduction, and all others add ease with the general
    ''' reduction.
    ''' </summary>
    Friend Sub GetLeotardLegStylesFrontWaistHip(ByRef FWaist As Double, ByRef FHip As Double)

        'assign waist and hip dimensions
        Select Case giGarmentType
            Case 10
                GetWaist(FWaist, BWaist)
                GetHip(FHip, BHip)

            Case 6
                FWaist = udtMeas.WaistCir / 4 * udtSetting.PantyStretchReduction
                FHip = udtMeas.HipCir / 4 * udtSetting.PantyStretchReduction
            Case 12
                'BIKINI, TANKINI
                Select Case udtStyleText.UStyle
                    Case "Bikini", "Tankini"
                        'Basic Bikini
                        FWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.PantyStretchReduction
                        FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.PantyStretchReduction
                    Case Else
                        'Basic leg
                        FWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.StretchReduction
                        FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.StretchReduction
                End Select
            Case Else
                'Basic leg
                FWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.StretchReduction
                FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.StretchReduction
        End Select
    End Sub

    ''' <summary>
    ''' Back counterpart. For type 10 the front waist from GetWaist lands in the FWaist field, and
    ''' BHip here is GetHip's parameter.
    ''' </summary>
    Friend Sub GetLeotardLegStylesBackWaistHip(ByRef BWaist As Double, ByRef BHip As Double)
        'assign waist and hip dimensions
        Select Case giGarmentType
            Case 10
                GetWaist(FWaist, BWaist)
                GetHip(FHip, BHip)

            Case 6
                BWaist = udtMeas.WaistCir / 4 * udtSetting.PantyStretchReduction
                BHip = udtMeas.HipCir / 4 * udtSetting.PantyStretchReduction
            Case 12
                Select Case udtStyleText.UStyle
                    'BIKINI TANKINI
                    Case "Bikini", "Tankini"
                        'Basic Bikini
                        BWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.PantyStretchReduction
                        BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.PantyStretchReduction
                    Case Else
                        'Basic leg
                        BWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.StretchReduction
                        BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.StretchReduction
                End Select
            Case Else
                'Basic leg
                BWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4 * udtSetting.StretchReduction
                BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 * udtSetting.StretchReduction
        End Select
    End Sub

    ''' <summary>
    ''' Splits the front waist suppression, hip less an allowance less waist, among the front torso
    ''' darts; the allowance is 1 for WaistFit 2 and 1.5 otherwise. Example: WaistFit 1, FHip 10,
    ''' FWaist 7 and two darts give (10 - 1.5 - 7) / 2 = 0.75. The result can be zero or negative
    ''' when the waist is wide, and a count outside 0 to 4 returns whatever the FWDart field already
    ''' held.
    ''' </summary>
    Friend Function GetFrontDartWidth(FWaist As Double, FHip As Double) As Double
        Select Case udtStyle.WaistFit
            Case 2
                Select Case udtStyle.NumFTorsoDarts
                    Case 0
                        FWDart = 0.0
                    Case 1
                        FWDart = FHip - 1 - FWaist
                    Case 2
                        FWDart = (FHip - 1 - FWaist) / 2
                    Case 3
                        FWDart = (FHip - 1 - FWaist) / 3
                    Case 4
                        FWDart = (FHip - 1 - FWaist) / 4
                End Select
            Case Else
                Select Case udtStyle.NumFTorsoDarts
                    Case 0
                        FWDart = 0.0
                    Case 1
                        FWDart = FHip - 1.5 - FWaist
                    Case 2
                        FWDart = (FHip - 1.5 - FWaist) / 2
                    Case 3
                        FWDart = (FHip - 1.5 - FWaist) / 3
                    Case 4
                        FWDart = (FHip - 1.5 - FWaist) / 4
                End Select
        End Select

        GetFrontDartWidth = FWDart
    End Function

    ''' <summary>
    ''' Back counterpart of GetFrontDartWidth using NumBTorsoDarts. The result also stays in the
    ''' BWDart field, which CalcCorsetSideBustDart reads later.
    ''' </summary>
    Friend Function GetBackDartWidth(BWaist As Double, BHip As Double) As Double
        Select Case udtStyle.WaistFit
            Case 2
                Select Case udtStyle.NumBTorsoDarts
                    Case 0
                        BWDart = 0.0
                    Case 1
                        BWDart = BHip - 1 - BWaist
                    Case 2
                        BWDart = (BHip - 1 - BWaist) / 2
                    Case 3
                        BWDart = (BHip - 1 - BWaist) / 3
                    Case 4
                        BWDart = (BHip - 1 - BWaist) / 4
                End Select
            Case Else
                Select Case udtStyle.NumBTorsoDarts
                    Case 0
                        BWDart = 0.0
                    Case 1
                        BWDart = BHip - 1.5 - BWaist
                    Case 2
                        BWDart = (BHip - 1.5 - BWaist) / 2
                    Case 3
                        BWDart = (BHip - 1.5 - BWaist) / 3
                    Case 4
                        BWDart = (BHip - 1.5 - BWaist) / 4
                End Select
        End Select

        GetBackDartWidth = BWDart
    End Function
End Module
