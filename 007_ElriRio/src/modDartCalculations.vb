' Derives bodice dart geometry: quarter chest and hip widths, the bust cup adjustment, the front
' dart points and a back shoulder dart that can be turned into the center back or the neckline.
' The routines share module-level scratch values (dAngle, LegLength, P0, MidShlth, dpP0) that each
' call overwrites. Results pass between routines through global points such as gdpBShoulderDtPt,
' gdpLeftBackDt, gdpRightBackDt and gdpBNeckPt. CalcBackCenterDarts or CalcBackNecklineDarts set
' these points, and TrueBackShoulderDart reads them to draw the dart.
Option Strict Off
Option Explicit On

Module modDartCalculations

    'Bodice armhole dart program
    'Written for French Sleeve bodice
    'Revised February 27, 1996 to change dart setting
    'Revised March 7, 1996 to adjust back waist, leave front width
    'Revised March 19, 1996 to move all variables to structures
    'Revised April 3 to make angle calculations smooth out dart alignment
    'Modified 6/4/96 to include knit sheath front
    'Modified 7/2/96 to place waistline darts at each level
    'Modified 7/8/96 to convert all darts to English
    Private BWDart As Double

    Private lReturnVal As Long

    Private Distance As Double

    Private WaistLeftDart As modStructures.Point2d

    Private WaistRightDart As modStructures.Point2d

    Private dTempAngle As Double

    Private BShHt As Double

    Private BladeLevel As Double

    Private BladeLevel2 As Double

    Private Blade As Double

    Private Neck As Double

    Private Bsw As Double

    Private FArmDepth As modStructures.Point2d

    Private BArmDepth As modStructures.Point2d

    Private BChest As Double

    Private dpP0 As modStructures.Point2d

    Private dpP1 As modStructures.Point2d

    Private dpP2 As modStructures.Point2d

    Private FChest As Double

    Private Chest As Double

    Private Cwd As Double

    Private Ff As Double

    Private FSw As Double

    Private Depth As Double

    Private FWaist As Double

    Private BWaist As Double

    Private DartLength As Double

    Private FSideWaist As modStructures.Point2d

    Private FWaistToSide As Double

    Private DartPoint As modStructures.Point2d

    Private BWaistDart As Double

    Private ChestDiff As Double

    Private BodyWidth As Double

    ''' <summary>
    ''' Holds only the latest CalcAngle result from whichever routine ran last, so no value carries
    ''' over between calls.
    ''' </summary>
    Private dAngle As Double

    Private MidShlth As modStructures.Point2d

    Private LegLength As Double

    Private BShLth As Double

    Private Cb As Double

    Private Fb As Double

    Private NewBShldArm As modStructures.Point2d

    Private BShldArm As modStructures.Point2d

    Private BShldNeck As modStructures.Point2d

    Private FShHt As Double

    Private RiseA As Double

    Private RiseB As Double

    Private FShRise As Double

    Private HemAllowance As Double

    Private BustPt As modStructures.Point2d

    Private Int1 As modStructures.Point2d

    Private P0 As modStructures.Point2d

    Private P1 As modStructures.Point2d

    Private P2 As modStructures.Point2d

    Private P3 As modStructures.Point2d

    Private P4 As modStructures.Point2d

    Private FinLength As Double

    Private FWDart As Double

    Private FHip As Double

    Private BHip As Double

    Private SideTopLength As Double 'Length between UFront mark and beginning of front side dart

    Private SideBottomLength As Double 'Length between beginning of front side dart and front side waist

    ''' <summary>
    ''' The routines shown do not read this field; BustCupAdjustment, DefaultBustCupAdjustment and
    ''' GetFrontDartPoint each use a parameter or local of the same name, as GetHip does with FHip
    ''' and BHip.
    ''' </summary>
    Private BustAdj As Double

    Friend Sub TrueBackShoulderDart()
        'Draws the back shoulder dart point
        Dim BackShoulderDartCenter As modStructures.Point2d
        LocateMid(gdpRightBackDt, gdpLeftBackDt, BackShoulderDartCenter)
        ' The dart point moves from the leg midpoint by the back shoulder dart length when
        ' giComponentFlag is 1, and by the facing width otherwise.
        Select Case giComponentFlag
            Case 1
                Locate(BackShoulderDartCenter, gdpBShoulderDtPt, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)
            Case Else
                Locate(BackShoulderDartCenter, gdpBShoulderDtPt, udtSetting.FacingWidth, gdpBShoulderDtPt)
        End Select

        LocateMid(gdpLeftBackDt, gdpRightBackDt, P0)
        ' The left leg line is turned by pi plus the CalcAngle result. Where it crosses the line
        ' from the dart point through the leg midpoint gives Int1, the fold point of the dart.
        dAngle = CalcAngle(gdpLeftBackDt, gdpBNeckPt, gdpBShoulderDtPt)
        LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
        LinePt(gdpLeftBackDt, gdpBShoulderDtPt, LegLength, 3.14159265358979 + dAngle, P1)
        FindInt(gdpBShoulderDtPt, P0, gdpLeftBackDt, P1, Int1)
        DrawDartCenter(gdpBShoulderDtPt, Int1)
        ' Only garment type 1 with back dart style 2 draws real dart legs, after the right leg is
        ' reset to the left leg's distance from the dart point so the legs match. Every other case
        ' adds plain lines.
        If giGarmentType = 1 Then
            If udtStyle.BDarts = 2 Then 'Vertical armscye darts in the back
                'Feb 1 97 added next 2 lines to lengthen shoulder line
                LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
                Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
                DrawDartLeg(gdpLeftBackDt, Int1)
                DrawDartLeg(gdpRightBackDt, Int1)
            Else
                AddLineBP(gdpLeftBackDt, Int1)
                AddLineBP(gdpRightBackDt, Int1)
            End If
        Else
            AddLineBP(gdpLeftBackDt, Int1)
            AddLineBP(gdpRightBackDt, Int1)
        End If
    End Sub

    Friend Sub BustCupAdjustment(ByRef BustAdj As Double)

        '    Bust cup adjustment
        BustAdj = udtSetting.BustCupAdj

    End Sub

    Friend Sub DefaultBustCupAdjustment(ByRef BustAdj As Double)

        '    Bust cup adjustment
        '11/26/01  Bp-Up - Bmin.  Bmin varies depending on body type
        Dim BrasizeDiff As Integer = 0
        Dim Bminimum As Double = 0

        ' Cup size is chest minus (underbust + 4), rounded by CInt. Underbust 30 with chest 36
        ' gives 2 and no adjustment. Chest 38 gives 4, so (4 - 2) * 0.375 / 2 = 0.375. Values
        ' below -1 also reach Case Else, so -3 gives -0.9375.
        Bminimum = udtMeas.UnderBust + 4
        BrasizeDiff = CInt(udtMeas.ChestCir - Bminimum)

        Select Case BrasizeDiff
            Case -1
                BustAdj = -0.375
            Case 0
                BustAdj = -0.25
            Case 1
                BustAdj = -0.1875
            Case 2
                BustAdj = 0
            Case Else
                '6/13/03 changed to three-eights-inch increments
                BustAdj = (BrasizeDiff - 2) * 0.375 / 2
        End Select

        ' BustCupAdjustment, and through it GetFrontDartPoint, reads this stored value back.
        udtSetting.BustCupAdj = BustAdj

    End Sub

    Friend Sub GetFrontDartPoint(ByRef FUDartPoint As Point2d, ByRef FLDartPoint As Point2d)

        Dim BustAdj As Double = 0

        BustCupAdjustment(BustAdj)

        ' Side 0 puts the points on negative X and side 1 on positive X; any other value leaves
        ' both unchanged. The upper Y is Cf + 2.75 - DartPtVert + the cup adjustment: 14, 3 and
        ' 0.375 give 14.125. The lower point keeps that X at -LFDartLength.
        Select Case giFBodySide
            Case 0
                FUDartPoint.X = -udtSetting.DartPtHorz
                FUDartPoint.Y = udtMeas.Cf + 2.75 - udtSetting.DartPtVert + BustAdj
                FLDartPoint.X = FUDartPoint.X
                FLDartPoint.Y = -udtSetting.LFDartLength
            Case 1
                FUDartPoint.X = udtSetting.DartPtHorz
                FUDartPoint.Y = udtMeas.Cf + 2.75 - udtSetting.DartPtVert + BustAdj
                FLDartPoint.X = FUDartPoint.X
                FLDartPoint.Y = -udtSetting.LFDartLength
        End Select


    End Sub

    Friend Sub GetHip(ByRef FHip As Double, ByRef BHip As Double)

        Dim BrasSizeDiff As Double = 0

        ' A zero reduction would zero every width, so it becomes 1 and is written back to the
        ' settings.
        If udtSetting.StretchReduction = 0 Then udtSetting.StretchReduction = 1

        FChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) * udtSetting.StretchReduction
        BChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) * udtSetting.StretchReduction
        FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction
        BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction


        Select Case udtStyle.WaistFit
            ' Widths are a quarter of circumference plus ease times the reduction. An unfitted
            ' waist raises chest and hip to the larger: chest 36 and hip 40, each with ease 2,
            ' give 9.5 and 10.5, so both become 10.5.
            Case WaistFit.Straight
                '6/19/03 Think that this should really come from the Hip measurement since the Waist is not fitted.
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
            Case Else
                ' Here the back chest comes from underbust + 4 without the stretch reduction, and
                ' any excess of the full quarter chest is added to the front. Chest 38, underbust
                ' 30 and ease 2 give back 9 and front 11.
                BChest = ((udtMeas.UnderBust + 4) + udtSetting.ChestEase) / 4
                BrasSizeDiff = (((udtMeas.ChestCir + udtSetting.ChestEase) / 4) - BChest)
                If BrasSizeDiff < 0 Then BrasSizeDiff = 0
                FChest = FChest + BrasSizeDiff
        End Select

        '   Alter Front Chest and Back Chest based on Position of Side Seam at Underarm Level
        If udtSetting.SideArmPoint > 0 Then
            FChest = FChest + udtSetting.SideArmPoint
            BChest = BChest - udtSetting.SideArmPoint
        ElseIf udtSetting.SideArmPoint < 0 Then
            FChest = FChest + udtSetting.SideArmPoint
            BChest = BChest + Math.Abs(udtSetting.SideArmPoint)
        End If

        '   Alter Front Hip and Back Hip based on Position of Side Seam 
        ' at Hem Level or at the point intersecting the largest circumferance.
        If udtSetting.SideHipPoint > 0 Then
            FHip = FHip + udtSetting.SideHipPoint
            BHip = BHip - udtSetting.SideHipPoint
        ElseIf udtSetting.SideHipPoint < 0 Then
            FHip = FHip + udtSetting.SideHipPoint
            BHip = BHip + Math.Abs(udtSetting.SideHipPoint)
        End If

        gdFrontChest = FChest
        gdBackChest = BChest
        gdFrontHip = FHip
        gdBackHip = BHip

    End Sub

    Friend Sub TrueDartEnd(ByRef DartTop As Point2d, ByRef DartBottom As Point2d, ByRef IntPt As Point2d, ByRef DartPoint As Point2d, ByRef DartPt As Point2d)
        'Locate DartCenter on DartPoint to establish dart angle
        Dim ptMid As New Point2d
        ptMid = LocateMid1(DartTop, DartBottom)

        ' Style 7 uses the preset gdRAngle; otherwise IntPt, used only here, sets the angle.
        If udtStyle.FDarts = 7 Then
            dAngle = gdRAngle
        Else
            dAngle = CalcAngle(DartBottom, DartPoint, IntPt)
        End If
        LegLength = LINELENGTH(DartPoint, DartBottom)
        ' The crossing of the turned line with the line from the dart point through the leg
        ' midpoint replaces ptMid as the fold point.
        LinePt(DartBottom, DartPoint, LegLength, Math.PI - dAngle, P4)

        FindInt(DartPoint, ptMid, DartBottom, P4, ptMid)

        'Locate DartEndPoint parallel to DartCenterLine with Dartlength = distance from Dartpoint to Dartcenter
        Locate(DartPoint, ptMid, udtSetting.UFDartLength, DartPt)
        DrawDartCenter(ptMid, DartPt)
        AddLineBP(DartTop, ptMid)
        AddLineBP(DartBottom, ptMid)

    End Sub

    Friend Sub CalcBackCenterDarts(ByRef DartPoint As Point2d, ByVal Cb As Double, ByRef BShoulderNeck As Point2d)

        ' Cb is ByVal, so the neck depth lowers it for this call only; DartPoint is not used here.
        Cb = Cb - udtSetting.BNeckDepth
        MidShlth = LocateMid1(gdpBNeckPt, gdpBShldPt)

        BShLth = LINELENGTH(gdpBNeckPt, gdpBShldPt)
        gdBShldDiff = BShLth - gdFShLth
        'v.17.2 Feb '09
        If gdBShldDiff >= 1 / 4 Then
            gbBackShoulderDart = True
        Else
            gdBShldDiff = 1 / 4
            gbBackShoulderDart = True
        End If

        If gbBackShoulderDart = False Then
            'Scoop-Across Cb neckline with no Shoulder dart
            BShoulderNeck.X = gdpBNeckPt.X
            BShoulderNeck.Y = gdpBNeckPt.Y
        Else
            ' The dart point starts 3 from the shoulder midpoint toward (-gdBodyWidth, 0). The
            ' legs lie gdBShldDiff / 2 on each side of the midpoint, and the right leg is reset to
            ' the left leg's distance so both match.
            dpP0.X = -gdBodyWidth
            dpP0.Y = 0
            Locate(MidShlth, dpP0, 3, gdpBShoulderDtPt)
            Locate(MidShlth, gdpBNeckPt, gdBShldDiff / 2, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
            Locate(MidShlth, gdpBShldPt, gdBShldDiff / 2, gdpRightBackDt)
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)

            'dpP1.x, dpP1.Y = new values to Locate after Rotate Shoulder dart
            dAngle = CalcAngle(gdpBShoulderDtPt, gdpRightBackDt, gdpLeftBackDt)

            ' The shoulder end is turned by the dart angle. The left leg moves to where the
            ' neck-to-turned-shoulder line crosses it, and the right leg is matched to the new
            ' left leg length.
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBShldPt)
            LinePt(gdpBShoulderDtPt, gdpBShldPt, LegLength, dAngle, NewBShldArm)
            FindInt(gdpBNeckPt, NewBShldArm, gdpLeftBackDt, gdpBShoulderDtPt, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)

            ' This angle turns the neck point, center back at the lowered Cb, a point 0.5 inside
            ' it and center back at dart level about the dart point. The left leg is then pinned
            ' at center back.
            dAngle = CalcAngle(gdpBShoulderDtPt, gdpLeftBackDt, gdpRightBackDt)

            'v.18.2 Aug '10
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBNeckPt)
            LinePt(gdpBShoulderDtPt, gdpBNeckPt, LegLength, dAngle, gdpBNeckPt)
            ' Locate CB to left side of
            dpP0.X = -gdBodyWidth
            dpP0.Y = Cb
            LegLength = LINELENGTH(gdpBShoulderDtPt, dpP0)
            LinePt(gdpBShoulderDtPt, dpP0, LegLength, dAngle, gdpCbNeck)

            ' Locate CB to left side of MidDartPoint
            dpP0.X = -(gdBodyWidth - 0.5)
            dpP0.Y = Cb
            LegLength = LINELENGTH(gdpBShoulderDtPt, dpP0)
            LinePt(gdpBShoulderDtPt, dpP0, LegLength, dAngle, gdpBDartMidNeck)

            dpP0.X = -gdBodyWidth
            dpP0.Y = gdpBShoulderDtPt.Y
            LegLength = LINELENGTH(gdpBShoulderDtPt, dpP0)
            LinePt(gdpBShoulderDtPt, dpP0, LegLength, dAngle, gdpRightBackDt)
            gdpLeftBackDt.X = -gdBodyWidth
            gdpLeftBackDt.Y = gdpBShoulderDtPt.Y
        End If

    End Sub

    Friend Sub CalcBackNecklineDarts(ByRef DartPoint As Point2d, ByVal Cb As Double, ByRef BShoulderNeck As Point2d)

        Cb = Cb - udtSetting.BNeckDepth
        MidShlth = LocateMid1(gdpBNeckPt, gdpBShldPt)

        ' A set shoulder length zeroes the difference, and the check below raises it to the 1/4
        ' minimum.
        If udtSetting.ShoulderLength <> 0 Then
            gdBShldDiff = 0
        Else
            BShLth = LINELENGTH(gdpBNeckPt, gdpBShldPt)
            gdBShldDiff = BShLth - gdFShLth
        End If
        'v.17.2 Feb '09
        If gdBShldDiff > 1 / 4 Then
            gbBackShoulderDart = True
        Else
            gdBShldDiff = 1 / 4
            gbBackShoulderDart = True
        End If

        If gbBackShoulderDart = False Then
            'Scoop-Across Cb neckline with no Shoulder dart
            BShoulderNeck.X = gdpBNeckPt.X
            BShoulderNeck.Y = gdpBNeckPt.Y
        Else
            dpP0.X = -gdBodyWidth
            dpP0.Y = 0
            Locate(MidShlth, dpP0, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)
            Locate(MidShlth, gdpBNeckPt, gdBShldDiff / 2, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
            Locate(MidShlth, gdpBShldPt, gdBShldDiff / 2, gdpRightBackDt)
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
            'dpP1.x, dpP1.Y = new values to Locate after Rotate Shoulder dart
            dAngle = CalcAngle(gdpBShoulderDtPt, gdpRightBackDt, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBNeckPt)
            ' The neck point turned by -dAngle goes to BShoulderNeck for the caller, not into
            ' gdpBNeckPt.
            LinePt(gdpBShoulderDtPt, gdpBNeckPt, LegLength, -dAngle, BShoulderNeck)
            ' Locate CB to left side of
            dpP0.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
            dpP0.Y = Cb + udtSetting.BNeckHeight
            dpP1.X = -(gdBodyWidth - 0.75) + udtSetting.BNeckWidth
            dpP1.Y = Cb + udtSetting.BNeckHeight
            LocateMidArc(dpP0, dpP1, gdpBNeckPt, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
            '4/21/08 TFS Issue J1213 consolidate multiple code.
            LinePt(gdpBShoulderDtPt, gdpLeftBackDt, LegLength, -dAngle, gdpRightBackDt)
            ' The right leg is the left leg turned by -dAngle. The dart point is rebuilt from the
            ' legs' midpoint toward the caller's DartPoint, so DartPoint must be set first.
            P0 = LocateMid1(gdpLeftBackDt, gdpRightBackDt)
            Locate(P0, DartPoint, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)
        End If

    End Sub

End Module
