''' <summary>
''' Builds the waist darts for skirt and dress-skirt pattern blocks, both front and back. It sizes
''' the hip, waist and darts from the body measurements and settings, then places the dart legs and
''' apexes and draws the waistline. Every drawing and point routine first calls
''' GetDressSkirtDimensions when giGarmentType is 3, or GetSkirtDimensions otherwise. That call
''' fills the shared module fields, such as the side waist and hip points, the center-to-dart
''' distances and the dart widths, and the rest of the routine reads them. The front lies at
''' negative X from center front (X = 0), and the back runs rightward from center back (X =
''' -gdBodyWidth). The drawing routines set gdFWaistLength or gdBWaistLength to the waist length
''' without the dart widths, then pass the dart points to the True…Dart routines, except for the
''' high-waist and faced-waist styles.
''' </summary>
Module modCalcSkirtDarts
    ''' <summary>
    ''' Quarter hip and quarter waist widths for front and back, refreshed by each dimension call;
    ''' FHip and BHip are also copied to gdFrontHip and gdBackHip.
    ''' </summary>
    Dim FHip As Double
    Dim BHip As Double
    Dim FWaist As Double
    Dim BWaist As Double
    ''' <summary>
    ''' Straight center-to-side waist lengths measured in GetSkirtDimensions before any center or
    ''' side drop moves the end points.
    ''' </summary>
    Dim FWaistLenBefore As Double
    Dim BWaistLenBefore As Double
    Dim WaistLen1 As Double
    Dim WaistLen2 As Double
    ''' <summary>
    ''' Side waist and side hip corners of the front and back pieces; a side waist sits at Y =
    ''' SkirtFinLength and its hip lies HipDepth lower.
    ''' </summary>
    Dim FSideWaist As Point2d
    Dim BSideWaist As Point2d
    Dim FSideHip As Point2d
    Dim BSideHip As Point2d
    Dim CfWaistPt As Point2d
    Dim CbWaistPt As Point2d
    ''' <summary>
    ''' Distance from center front or center back to the first dart's near leg; the first dart spans
    ''' from this distance to this distance plus the dart width.
    ''' </summary>
    Dim FCwd As Double
    Dim BCwd As Double
    ''' <summary>
    ''' Heights of the side seam, center front and center back waist points, all taken from
    ''' SkirtFinLength before any drop.
    ''' </summary>
    Dim Sideseam As Double
    Dim CFront As Double
    Dim CBack As Double
    ''' <summary>
    ''' Corner points used when setting up high-waist and faced-waist pieces; LeftBot is found down
    ''' the side seam curve.
    ''' </summary>
    Dim LeftTop As Point2d
    Dim LeftBot As Point2d
    Dim RightTop As Point2d
    Dim RightBot As Point2d
    Dim MidHip As Point2d
    ''' <summary>
    ''' Width of one front, back or side dart, as set by the last dimension call.
    ''' </summary>
    Dim BDart As Double
    Dim FDart As Double
    Dim SDart As Double
    ''' <summary>
    ''' Scratch points shared by several routines and overwritten freely, so no value survives from
    ''' one call to the next.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    ''' <summary>
    ''' Used on the back to even out the two legs of a dart; after the subtraction RDartLen holds
    ''' the difference, not a length.
    ''' </summary>
    Dim RDartLen As Double 'length of dart leg
    Dim LDartLen As Double 'length of dart leg
    ''' <summary>
    ''' Right leg, left leg and apex of up to three darts; on the front the right leg is nearer
    ''' center front, on the back the left leg is nearer center back.
    ''' </summary>
    Dim RDart1 As Point2d
    Dim LDart1 As Point2d
    Dim DartPt1 As Point2d
    Dim RDart2 As Point2d
    Dim LDart2 As Point2d
    Dim DartPt2 As Point2d
    Dim RDart3 As Point2d
    Dim LDart3 As Point2d
    Dim DartPt3 As Point2d
    ''' <summary>
    ''' Points on the waistline where each dart is centered; later darts are spaced from these
    ''' toward the side waist.
    ''' </summary>
    Dim MidDart1 As Point2d
    Dim MidDart2 As Point2d
    Dim MidDart3 As Point2d
    ''' <summary>
    ''' Straight waist lengths between neighboring darts; the drawing routines add them into the
    ''' total waist length.
    ''' </summary>
    Dim Waist1 As Double
    Dim Waist2 As Double
    Dim FWaistLen As Double
    Dim BWaistLen As Double
    ''' <summary>
    ''' First dart's far leg on the waistline, used as the start when spacing later darts toward the
    ''' side seam.
    ''' </summary>
    Dim CenterWaist As Point2d
    Dim LegLength As Double

    ''' <summary>
    ''' Computes the skirt block outline for the non-dress case: quarter hip and waist widths, dart
    ''' widths, the center and side waist points and the hip points, written back through ByRef
    ''' arguments. Callers pass the module fields, so the results also land in shared state. Because
    ''' the parameter names match the module fields, the parameters are used inside this routine,
    ''' while FHip, BHip, CFront, CBack and the lengths noted before drops go to the module fields
    ''' directly.
    ''' </summary>
    Friend Sub GetSkirtDimensions(ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d, ByRef FSideHip As Point2d, ByRef BSideHip As Point2d, ByRef FCwd As Double, ByRef BCwd As Double, ByRef FWaist As Double, ByRef BWaist As Double, ByRef FDart As Double, ByRef BDart As Double)

        ' A local side dart width that hides the module field; it stays 0 unless
        ' CalcSkirtDartUptake fills it.
        Dim SDart As Double = 0
        ' A LowWaist of 0 means none was set, so the natural waist circumference is used in its
        ' place.
        If udtSetting.LowWaist = 0 Then udtSetting.LowWaist = udtMeas.WaistCir

        Sideseam = udtSetting.SkirtFinLength
        'ALLOCATE 1/2 ALLOWANCE FOR SKIRT HIP DERIVED FROM
        'EMPIRICAL DATA AND THE STRETCH AND GROWTH CONSTANTS
        'CALCULATE 1/2 FRONT AND 1/2 BACK HIP AND ALLOCATE BODYSIDE EASE
        FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction
        ' Example: HipCir 38, HipEase 2 and StretchReduction 1 give 40 / 4 = 10 for each of FHip
        ' and BHip; a LowWaist of 28 with no ease gives FWaist = BWaist = 7.
        BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction
        FWaist = ((udtSetting.LowWaist + udtSetting.WaistEase) / 4) * udtSetting.StretchReduction
        BWaist = ((udtSetting.LowWaist + udtSetting.WaistEase) / 4) * udtSetting.StretchReduction
        Select Case udtStyle.WaistFit
            ' Semi-fitted takes the waist halfway to the hip: 7 + (10 - 7) / 2 = 8.5. Fitted makes
            ' the waist equal to the hip, and other values keep the body waist.
            Case 2 ' Semi-Fitted
                FWaist = FWaist + (FHip - FWaist) / 2
                BWaist = BWaist + (BHip - BWaist) / 2
            Case 3 ' Fitted 
                FWaist = FHip
                BWaist = BHip
        End Select
        ' Shifts the side seam: both branches add SSMove to the front and take it from the back,
        ' so the total stays the same. With SSMove 0.5 and semi-fit, FWaist goes to 9 and BWaist
        ' to 8; with -0.5 they go to 8 and 9.
        If udtSetting.SSMove > 0 Then
            FWaist = FWaist + udtSetting.SSMove
            BWaist = BWaist - udtSetting.SSMove
        ElseIf udtSetting.SSMove < 0 Then
            FWaist = FWaist + udtSetting.SSMove
            BWaist = BWaist + Math.Abs(udtSetting.SSMove)
        End If
        ' Applies the same side seam shift to the hip widths, so the waist and hip seams move
        ' together.
        If udtSetting.SSMove > 0 Then
            FHip = FHip + udtSetting.SSMove
            BHip = BHip - udtSetting.SSMove
        ElseIf udtSetting.SSMove < 0 Then
            FHip = FHip + udtSetting.SSMove
            BHip = BHip + Math.Abs(udtSetting.SSMove)
        End If
        CFront = udtSetting.SkirtFinLength
        CBack = udtSetting.SkirtFinLength
        Sideseam = udtSetting.SkirtFinLength
        gdFrontHip = FHip
        gdBackHip = BHip

        ' Styles 3 and 10 skip the uptake calculation, so FDart and BDart keep whatever values the
        ' caller passed in, and SDart stays 0.
        If udtStyle.LWaist <> 3 And udtStyle.LWaist <> 10 Then
            Call CalcSkirtDartUptake(FDart, BDart, SDart)
        End If
        'make front waist = high hip for fitted
        Select Case udtStyle.WaistFit
            ' A fitted waist already equals the hip, so it gets no darts and no side seam shaping.
            Case 3 ' Fitted
                FDart = 0
                BDart = 0
                SDart = 0
        End Select
        Select Case giGarmentType
            ' Dresses place the darts from the torso dart settings; all other garments use the
            ' skirt dart settings.
            Case 3 'Dress
                FCwd = udtSetting.FTorsoDartPosition
                BCwd = udtSetting.BTorsoDartPosition
            Case Else
                FCwd = udtSetting.FDartPosition
                BCwd = udtSetting.BDartPosition
        End Select
        ' Center front sits at X = 0 and center back at X = -gdBodyWidth, both at waist height.
        CfWaistPt.X = 0 : CfWaistPt.Y = CFront
        CbWaistPt.X = -gdBodyWidth : CbWaistPt.Y = CBack
        Select Case udtStyle.LWaist
            Case 3, 10
                ' Styles 3 and 10 run the side waist straight from the waist width. Other styles
                ' bring it in from the hip by SDart. Example: FHip 10 and SDart 1.2 give X = -8.8;
                ' with gdBodyWidth 22 the back side waist lands at -(22 - 8.8) = -13.2.
                FSideWaist.X = -FWaist ' front waistline
                BSideWaist.X = -(gdBodyWidth - BWaist)
            Case Else
                FSideWaist.X = -(FHip - SDart) ' front waist
                BSideWaist.X = -(gdBodyWidth - (BHip - SDart))
        End Select
        FSideWaist.Y = Sideseam
        BSideWaist.Y = Sideseam
        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtSetting.HipDepth
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = BSideWaist.Y - udtSetting.HipDepth
        ' Straight waist lengths measured before any drop moves the end points.
        FWaistLenBefore = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLenBefore = LINELENGTH(CbWaistPt, BSideWaist)
        ' A center front or center back drop lowers that waist point by the drop amount; X does
        ' not change.
        If udtSetting.CfDrop <> 0 Then
            CfWaistPt.X = 0 : CfWaistPt.Y = CFront - udtSetting.CfDrop
        End If
        If udtSetting.CbDrop <> 0 Then
            CbWaistPt.X = -gdBodyWidth : CbWaistPt.Y = CBack - udtSetting.CbDrop
        End If
        If udtSetting.SsDrop <> 0 Then
            'SS waist drop
            dpP0.X = FSideHip.X : dpP0.Y = FSideHip.Y + 0.25
            Call LocatePtArc(FSideWaist, dpP0, FSideHip, udtSetting.SsDrop, FSideWaist)
            dpP0.X = BSideHip.X : dpP0.Y = BSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP0, BSideHip, udtSetting.SsDrop, BSideWaist)
        End If
        ' Measures the front and back waistlines as now shaped, with the dart widths passed in, so
        ' they can be compared with the target waist widths.
        FWaistLen = CalcFrontWaistLength(CfWaistPt, FSideWaist, FDart)
        BWaistLen = CalcBackWaistLength(CbWaistPt, BSideWaist, BDart)
        ' The routine returns early only when both lengths exactly equal their targets; otherwise
        ' the extra is shared among the darts. Example: FWaistLen 9.3, FWaist 9.0 and two front
        ' darts add 0.15 to FDart. A side with no darts is not adjusted.
        If FWaistLen = FWaist And BWaistLen = BWaist Then
            Exit Sub
        Else
            If udtStyle.NumFWaistDarts > 0 Then
                FDart = FDart + (FWaistLen - FWaist) / udtStyle.NumFWaistDarts
            End If
            If udtStyle.NumBWaistDarts > 0 Then
                BDart = BDart + (BWaistLen - BWaist) / udtStyle.NumBWaistDarts
            End If
        End If

    End Sub
    ''' <summary>
    ''' Dress version of the dimension setup. It takes hip, waist and dart widths from GetHip,
    ''' GetWaist and the dart width functions, and it does not apply any drops or re-check the waist
    ''' length. Its arguments come in a different order from GetSkirtDimensions, and every caller in
    ''' this module passes them to match.
    ''' </summary>
    Friend Sub GetDressSkirtDimensions(ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d, ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d, ByRef FSideHip As Point2d, ByRef BSideHip As Point2d, ByRef FWaist As Double, ByRef BWaist As Double, ByRef FCwd As Double, ByRef BCwd As Double, ByRef FDart As Double, ByRef BDart As Double)

        Call GetHip(FHip, BHip)
        Call GetWaist(FWaist, BWaist)
        FDart = GetFrontWaistDartWidth(FWaist, FHip)
        BDart = GetBackWaistDartWidth(BWaist, BHip)

        ' Centers the front dart on the bust point: the dart spans from FCwd to FCwd + FDart, so
        ' its middle is at BustPoint.
        FCwd = udtMeas.BustPoint - (FDart / 2)
        BCwd = udtSetting.BTorsoDartPosition
        Sideseam = udtSetting.SkirtFinLength
        CfWaistPt.X = 0 : CfWaistPt.Y = udtSetting.SkirtFinLength
        CbWaistPt.X = -gdBodyWidth : CbWaistPt.Y = udtSetting.SkirtFinLength
        ' For ULength 1, a side with no darts runs its side waist straight from the waist width.
        ' In every other case the side waist sits 0.75 inside the hip line.
        Select Case udtStyle.ULength
            Case 1
                Select Case udtStyle.NumFWaistDarts
                    Case 0
                        FSideWaist.X = -FWaist
                    Case Else
                        FSideWaist.X = -(FHip - 0.75)
                End Select
                Select Case udtStyle.NumBWaistDarts
                    Case 0
                        BSideWaist.X = -(gdBodyWidth - BWaist)
                    Case Else
                        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
                End Select
            Case Else
                FSideWaist.X = -(FHip - 0.75)
                BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        End Select

        ' Both side waists sit at SkirtFinLength, so the front side waist Y also works for the
        ' back hip height.
        FSideWaist.Y = udtSetting.SkirtFinLength
        BSideWaist.Y = udtSetting.SkirtFinLength
        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtSetting.HipDepth
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = FSideWaist.Y - udtSetting.HipDepth

    End Sub
    ''' <summary>
    ''' Makes each waistline match its target by adding any difference to the darts. It measures the
    ''' curve from the first dart through the side waist with LENGTHOFARC, adds the center-to-dart
    ''' distance and subtracts the total dart width. The change is then shared among the darts. It
    ''' uses the module's dpP0 and dpP1 as scratch points.
    ''' </summary>
    Friend Sub TrueFrontBackWaistlines(ByRef FWaist As Double, ByRef BWaist As Double, ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d, ByRef FDart As Double, ByRef BDart As Double, ByRef FCwd As Double, ByRef BCwd As Double)

        'FRONT
        dpP0.X = -FCwd : dpP0.Y = CfWaistPt.Y
        ' The second point lies 0.25 beyond the first dart leg along the waist, so LENGTHOFARC
        ' gets three points to follow the curve to the side waist.
        dpP1.X = -(FCwd + 1 / 4) : dpP1.Y = CfWaistPt.Y
        Dim FWaistLen As Double = LENGTHOFARC(dpP0, dpP1, FSideWaist)
        ' Front dart counts of 3 and 2 are handled directly; any other count, including 0 or 4, is
        ' treated as one dart. Example: arc 10.2, FCwd 3, FDart 1.5 with two darts give 10.2 + 3 -
        ' 3 = 10.2.
        If udtStyle.NumFWaistDarts = 3 Then 'to adjust for equal waist fit between centerline and front side seam
            FWaistLen = FWaistLen + FCwd - (FDart * 3)
        ElseIf udtStyle.NumFWaistDarts = 2 Then
            FWaistLen = FWaistLen + FCwd - (FDart * 2)
        Else
            FWaistLen = FWaistLen + FCwd - (FDart)
        End If
        ' Rounds to 3 decimals before the comparison. Continuing the example, a target FWaist of
        ' 9.9 adds (10.2 - 9.9) / 2 = 0.15 to each front dart.
        FWaistLen = Math.Round(FWaistLen, 3)
        If udtStyle.NumFWaistDarts = 3 Then 'to adjust for equal waist fit between centerline and front side seam
            FDart = FDart + (FWaistLen - FWaist) / 3
        ElseIf udtStyle.NumFWaistDarts = 2 Then
            FDart = FDart + (FWaistLen - FWaist) / 2
        Else
            FDart = FDart + (FWaistLen - FWaist)
        End If

        'BACK
        'back waist length before sideseam

        dpP0.X = CbWaistPt.X + BCwd : dpP0.Y = CbWaistPt.Y
        dpP1.X = CbWaistPt.X + (BCwd + 1 / 4) : dpP1.Y = CbWaistPt.Y
        Dim BWaistLen As Double = LENGTHOFARC(dpP0, dpP1, BSideWaist)
        ' Back counts of 1 and 2 are handled directly; any other count, including 0, is treated as
        ' three darts, which differs from the front's default.
        If udtStyle.NumBWaistDarts = 1 Then 'to adjust for equal waist fit between centerline and back sideseam
            BWaistLen = BWaistLen + BCwd - (BDart)
        ElseIf udtStyle.NumBWaistDarts = 2 Then
            BWaistLen = BWaistLen + BCwd - (BDart * 2)
        Else
            BWaistLen = BWaistLen + BCwd - (BDart * 3)
        End If
        BWaistLen = Math.Round(BWaistLen, 3)
        If udtStyle.NumBWaistDarts = 1 Then 'to adjust for equal waist fit between centerline and back sideseam
            BDart = BDart + (BWaistLen - BWaist)
        ElseIf udtStyle.NumBWaistDarts = 2 Then
            BDart = BDart + (BWaistLen - BWaist) / 2
        Else
            BDart = BDart + (BWaistLen - BWaist) / 3
        End If

    End Sub
    ''' <summary>
    ''' Draws a single front dart and its waistline. Styles 5 (high waist) and 11 (faced waist) draw
    ''' the waist as markings and hand off to their own waist pieces. All other styles true the
    ''' dart.
    ''' </summary>
    Friend Sub DrawOneFrontSkirtDart()

        Select Case giGarmentType
            Case 3 'Dress
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case Else
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select

        ' Example: FCwd 3.5 and FDart 1.2 put the right leg at X = -3.5, the left leg at -4.7, and
        ' the apex at -4.1, lowered by LFDartLength.
        RDart1.X = -FCwd : RDart1.Y = CfWaistPt.Y
        DartPt1.X = -(FCwd + FDart / 2) : DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        LDart1.X = -(FCwd + FDart) : LDart1.Y = CfWaistPt.Y
        Call LocateMid(RDart1, LDart1, MidDart1)
        ' Styles 5 (high waist) and 11 (faced waist) draw the waistline as markings rather than as
        ' a cutting line.
        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then
            'mark high waist line
            Call DrawMarkings(CfWaistPt, RDart1)
        Else
            Call AddLineBP(CfWaistPt, RDart1)
        End If
        Call DrawDartLeg(RDart1, DartPt1)
        Call DrawDartLeg(DartPt1, LDart1)
        If udtStyle.LWaist = 5 Then
            'mark high waist line
            Call DrawMarkings(LDart1, FSideWaist)
        ElseIf udtStyle.LWaist = 11 Then
            'mark high waist line
            Call DrawMarkings(LDart1, FSideWaist)
        Else
            Call AddLineBP(LDart1, FSideWaist)
        End If
        ' The center-front-to-dart part is taken as FCwd, which holds while both points share the
        ' waist height; the dart width itself is left out.
        gdFWaistLength = FCwd + LINELENGTH(LDart1, FSideWaist)
        If udtStyle.LWaist = 5 Then
            'high  waist
            'top left point
            LeftTop.X = FSideWaist.X : LeftTop.Y = FSideWaist.Y
            'bottom left point
            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
            ' The high-waist piece ends 2.5 down the side seam curve, found through the same
            ' helper point 0.25 above the side hip.
            Call LocatePtArc(FSideWaist, dpP1, FSideHip, 2.5, LeftBot)
            Call DrawSkirtFrontHighWaist(RDart1, LDart1, CfWaistPt, RightBot, FSideWaist, LeftBot)
        End If
        If udtStyle.LWaist = 11 Then
            'top left point
            LeftTop.X = FSideWaist.X : LeftTop.Y = FSideWaist.Y
            'bottom left point
            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
            ' The faced waist uses the waistband width as its depth down the side seam.
            Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.WaistbandWidth, LeftBot)
            Call DrawSkirtFrontFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, CfWaistPt, FSideWaist, LeftBot)
        End If
        'dartpt = middle of legs by trial and error
        If udtStyle.LWaist <> 5 And udtStyle.LWaist <> 11 Then
            'call the procedure on each end of the dart leg lines
            Call TrueFirstFrontDart(RDart1, LDart1, MidDart1, DartPt1) '(llegp1, llegp2, dartpt)
        End If

    End Sub
    ''' <summary>
    ''' Draws two front darts. The first sits at FCwd; the second is centered halfway between the
    ''' first dart's center and the side waist, is as wide as the first, and is 0.25 shorter.
    ''' </summary>
    Friend Sub DrawTwoFrontSkirtDarts()

        Select Case giGarmentType
            Case 3 'Dress
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case Else
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select

        'arrange for 2 darts - one at 1/3 and one at front sideseam- average waist lengths 
        DartPt1.X = -(FCwd + FDart / 2) : DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        RDart1.X = -FCwd : RDart1.Y = CfWaistPt.Y
        LDart1.X = -(FCwd + FDart) : LDart1.Y = CfWaistPt.Y
        ' The first dart's center on the waist line, so the midpoint to the side waist is taken
        ' from the dart's middle rather than a leg.
        MidDart1.X = DartPt1.X
        MidDart1.Y = LDart1.Y

        Call LocateMid(MidDart1, FSideWaist, MidDart2)
        ' Each leg is found half a dart width from the center along the line toward the first
        ' dart: positive toward it for the right leg, negative away from it for the left.
        Call Locate(MidDart2, LDart1, FDart / 2, RDart2)
        Call Locate(MidDart2, LDart1, -(FDart / 2), LDart2)
        Call Locate(MidDart2, LDart1, udtSetting.LFDartLength - 0.25, DartPt2)
        ' After pointing the apex along the waist toward the first dart, LinePt turns it through
        ' -gdRAngle from the center, so the apex stands off the waistline at its set length.
        Call LinePt(MidDart2, DartPt2, udtSetting.LFDartLength - 0.25, -gdRAngle, DartPt2)
        dpP0.X = 0 : dpP0.Y = CfWaistPt.Y
        dpP1.X = -FCwd : dpP1.Y = CfWaistPt.Y
        Call AddLineBP(dpP0, dpP1)
        Call DrawDartLeg(RDart1, DartPt1) 'first right dart leg
        Call DrawDartLeg(DartPt1, LDart1) 'first left dart leg
        Call AddLineBP(LDart1, RDart2)
        Waist1 = LINELENGTH(LDart1, RDart2)
        Call DrawDartLeg(RDart2, DartPt2) 'right dart leg
        Call DrawDartLeg(LDart2, DartPt2) 'left dart leg
        dpP1.X = FSideWaist.X + 0.25 : dpP1.Y = FSideWaist.Y - 0.05
        Call AddLineBP(LDart2, FSideWaist)
        ' The total counts only the waist pieces between darts, not the dart widths, and the same
        ' holds in the three and four dart versions.
        gdFWaistLength = FCwd + Waist1 + LINELENGTH(LDart2, FSideWaist)
        If udtStyle.LWaist = 11 Then
            'top left point
            LeftTop.X = FSideWaist.X : LeftTop.Y = FSideWaist.Y
            'bottom left point
            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
            Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.WaistbandWidth, LeftBot)
            Call DrawSkirtFrontFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, CfWaistPt, FSideWaist, LeftBot)
        End If
        ' For the non-faced case, the first dart is trued with MidDart2 as its middle point, and
        ' the second with the same point.
        If udtStyle.LWaist <> 11 Then
            'call the procedure on each end of the dart leg lines
            Call TrueFirstFrontDart(RDart1, LDart1, MidDart2, DartPt1) '(llegp1, llegp2, dartpt)
            Call TrueSecondFrontDart(RDart2, LDart2, MidDart2, DartPt2)
        End If

    End Sub
    ''' <summary>
    ''' Draws three equal front darts. The second and third are centered at one third and two thirds
    ''' of the way from the first dart's center to the side waist, with apexes 0.25 and 0.5 shorter.
    ''' </summary>
    Friend Sub DrawThreeFrontSkirtDarts()

        Select Case giGarmentType
            Case 3 'Dress
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case Else
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select

        DartPt1.X = -(FCwd + (FDart) / 2) : DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        RDart1.X = -FCwd : RDart1.Y = CfWaistPt.Y
        LDart1.X = -(FCwd + FDart) : LDart1.Y = CfWaistPt.Y
        MidDart1.X = DartPt1.X : MidDart1.Y = LDart1.Y

        ' Example: a 6 inch run from the first dart's center to the side waist puts the next darts
        ' 2 inches apart.
        LegLength = LINELENGTH(MidDart1, FSideWaist) 'next legs
        Call Locate(MidDart1, FSideWaist, LegLength / 3, MidDart2)
        Call Locate(MidDart2, LDart1, FDart / 2, RDart2)
        Call Locate(MidDart2, LDart1, -(FDart / 2), LDart2)
        Call Locate(MidDart2, LDart1, udtSetting.LFDartLength - 0.25, DartPt2)
        Call LinePt(MidDart2, DartPt2, udtSetting.LFDartLength - 0.25, -gdRAngle, DartPt2)
        ' Steps the same third onward from the second dart, and takes the legs' direction from the
        ' second dart's left leg.
        Call Locate(MidDart2, FSideWaist, LegLength / 3, MidDart3)
        Call Locate(MidDart3, LDart2, FDart / 2, RDart3)
        Call Locate(MidDart3, LDart2, -(FDart / 2), LDart3)
        Call Locate(MidDart3, LDart2, udtSetting.LFDartLength - 0.5, DartPt3)
        Call LinePt(MidDart3, DartPt3, udtSetting.LFDartLength - 0.5, -gdRAngle, DartPt3)

        dpP0.X = 0 : dpP0.Y = CfWaistPt.Y
        dpP1.X = -FCwd : dpP1.Y = CfWaistPt.Y
        Call AddLineBP(dpP0, dpP1)
        Call DrawDartLeg(RDart1, DartPt1) 'first right dart leg
        Call DrawDartLeg(DartPt1, LDart1) 'first left dart leg
        Call AddLineBP(LDart1, RDart2)
        Waist1 = LINELENGTH(LDart1, RDart2)
        Call DrawDartLeg(RDart2, DartPt2) 'right dart leg
        Call DrawDartLeg(LDart2, DartPt2) 'left dart leg
        Call AddLineBP(LDart2, RDart3)
        Waist2 = LINELENGTH(LDart2, RDart3)
        Call DrawDartLeg(RDart3, DartPt3)
        Call DrawDartLeg(LDart3, DartPt3)
        Call AddLineBP(LDart3, FSideWaist)
        gdFWaistLength = FCwd + Waist1 + Waist2 + LINELENGTH(LDart3, FSideWaist)
        If udtStyle.LWaist = 11 Then
            'top left point
            LeftTop.X = FSideWaist.X : LeftTop.Y = FSideWaist.Y
            'bottom left point
            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
            Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.WaistbandWidth, LeftBot)
            ' The faced-waist piece receives the points of all three darts.
            Call DrawSkirtFrontFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, CfWaistPt, FSideWaist, LeftBot)
        End If
        If udtStyle.LWaist <> 11 Then
            'call the procedure on each end of the dart leg lines
            Call TrueFirstFrontDart(RDart1, LDart1, MidDart2, DartPt1) '(llegp1, llegp2, dartpt)
            Call TrueSecondFrontDart(RDart2, LDart2, MidDart2, DartPt2)
            Call TrueSecondFrontDart(RDart3, LDart3, MidDart3, DartPt3)
        End If

    End Sub
    ''' <summary>
    ''' Four-dart version of the front layout, with darts at quarter steps toward the side waist and
    ''' each later apex 0.25 shorter. The fourth dart's points are local, so the faced-waist call
    ''' only gets the first three darts.
    ''' </summary>
    Friend Sub DrawFourFrontSkirtDarts()
        Dim RDart4, LDart4, DartPt4, MidDart4 As Point2d
        Dim Waist3 As Double

        Select Case giGarmentType
            Case 3 'Dress
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case Else
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select

        DartPt1.X = -(FCwd + (FDart) / 2) : DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        RDart1.X = -FCwd : RDart1.Y = CfWaistPt.Y
        LDart1.X = -(FCwd + FDart) : LDart1.Y = CfWaistPt.Y
        MidDart1.X = DartPt1.X : MidDart1.Y = LDart1.Y

        LegLength = LINELENGTH(MidDart1, FSideWaist) 'next legs
        ' Quarter steps: MidDart2, MidDart3 and MidDart4 lie at 1/4, 2/4 and 3/4 of LegLength from
        ' the first dart's center.
        Call Locate(MidDart1, FSideWaist, LegLength / 4, MidDart2)
        Call Locate(MidDart2, LDart1, FDart / 2, RDart2)
        Call Locate(MidDart2, LDart1, -(FDart / 2), LDart2)
        Call Locate(MidDart2, LDart1, udtSetting.LFDartLength - 0.25, DartPt2)
        Call LinePt(MidDart2, DartPt2, udtSetting.LFDartLength - 0.25, -gdRAngle, DartPt2)
        Call Locate(MidDart2, FSideWaist, LegLength / 4, MidDart3)
        Call Locate(MidDart3, LDart2, FDart / 2, RDart3)
        Call Locate(MidDart3, LDart2, -(FDart / 2), LDart3)
        Call Locate(MidDart3, LDart2, udtSetting.LFDartLength - 0.5, DartPt3)
        Call LinePt(MidDart3, DartPt3, udtSetting.LFDartLength - 0.5, -gdRAngle, DartPt3)
        Call Locate(MidDart3, FSideWaist, LegLength / 4, MidDart4)
        Call Locate(MidDart4, LDart3, FDart / 2, RDart4)
        Call Locate(MidDart4, LDart3, -(FDart / 2), LDart4)
        Call Locate(MidDart4, LDart3, udtSetting.LFDartLength - 0.75, DartPt4)
        Call LinePt(MidDart4, DartPt4, udtSetting.LFDartLength - 0.75, -gdRAngle, DartPt4)

        dpP0.X = 0 : dpP0.Y = CfWaistPt.Y
        dpP1.X = -FCwd : dpP1.Y = CfWaistPt.Y
        Call AddLineBP(dpP0, dpP1)
        Call DrawDartLeg(RDart1, DartPt1) 'first right dart leg
        Call DrawDartLeg(DartPt1, LDart1) 'first left dart leg
        Call AddLineBP(LDart1, RDart2)
        Waist1 = LINELENGTH(LDart1, RDart2)
        Call DrawDartLeg(RDart2, DartPt2) 'right dart leg
        Call DrawDartLeg(LDart2, DartPt2) 'left dart leg
        Call AddLineBP(LDart2, RDart3)
        Waist2 = LINELENGTH(LDart2, RDart3)
        Call DrawDartLeg(RDart3, DartPt3)
        Call DrawDartLeg(LDart3, DartPt3)
        Call AddLineBP(LDart3, RDart4)
        Waist3 = LINELENGTH(LDart3, RDart4)
        Call DrawDartLeg(RDart4, DartPt4)
        Call DrawDartLeg(LDart4, DartPt4)
        Call AddLineBP(LDart4, FSideWaist)
        gdFWaistLength = FCwd + Waist1 + Waist2 + Waist3 + LINELENGTH(LDart4, FSideWaist)
        If udtStyle.LWaist = 11 Then
            'top left point
            LeftTop.X = FSideWaist.X : LeftTop.Y = FSideWaist.Y
            'bottom left point
            dpP1.X = FSideHip.X : dpP1.Y = FSideHip.Y + 0.25
            Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.WaistbandWidth, LeftBot)
            Call DrawSkirtFrontFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, CfWaistPt, FSideWaist, LeftBot)
        End If
        If udtStyle.LWaist <> 11 Then
            'call the procedure on each end of the dart leg lines
            Call TrueFirstFrontDart(RDart1, LDart1, MidDart2, DartPt1) '(llegp1, llegp2, dartpt)
            Call TrueSecondFrontDart(RDart2, LDart2, MidDart2, DartPt2)
            Call TrueSecondFrontDart(RDart3, LDart3, MidDart3, DartPt3)
            Call TrueSecondFrontDart(RDart4, LDart4, MidDart4, DartPt4)
        End If

    End Sub
    ''' <summary>
    ''' Works out the single front dart's points for other code without drawing anything; it also
    ''' leaves CenterWaist and LegLength set in the module.
    ''' </summary>
    Friend Sub CalcOneFrontSkirtDartPoint(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d)

        Select Case giGarmentType
            Case 3 'Dress
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case Else
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select

        CenterWaist.X = -(FCwd + FDart) : CenterWaist.Y = CfWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, FSideWaist) / 3
        RDart1.X = -FCwd : RDart1.Y = CfWaistPt.Y
        DartPt1.X = -(FCwd + (FDart) / 2) : DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        LDart1.X = -(FCwd + FDart) : LDart1.Y = CfWaistPt.Y

    End Sub
    ''' <summary>
    ''' Works out the points of two front darts without drawing them. The second dart is centered
    ''' one third of the way from the first dart's far leg to the side waist, and its apex is the
    ''' full LFDartLength from its center.
    ''' </summary>
    Friend Sub CalcTwoFrontSkirtDartPoints(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d, ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d)

        Select Case giGarmentType
            Case 3 'Dress
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case Else
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select
        CenterWaist.X = -(FCwd + FDart) : CenterWaist.Y = CfWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, FSideWaist) / 3
        Call Locate(CenterWaist, FSideWaist, LegLength, MidDart2)
        Call Locate(MidDart2, CenterWaist, (FDart / 2), RDart2)
        Call Locate(MidDart2, CenterWaist, -(FDart / 2), LDart2)
        ' Points the apex along the waist, then turns it through -gdRAngle so it stands off the
        ' waistline.
        Call Locate(MidDart2, CenterWaist, udtSetting.LFDartLength, DartPt2)
        Call LinePt(MidDart2, DartPt2, udtSetting.LFDartLength, -gdRAngle, DartPt2)

        DartPt1.X = -(FCwd + (FDart) / 2) : DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        RDart1.X = -FCwd : RDart1.Y = CfWaistPt.Y
        LDart1.X = -(FCwd + FDart) : LDart1.Y = CfWaistPt.Y

    End Sub
    ''' <summary>
    ''' Back version of the single-dart drawing, measured rightward from center back. Styles 5 and
    ''' 11 draw markings and their own waist pieces; other styles true the dart.
    ''' </summary>
    Friend Sub DrawOneBackSkirtDart()

        Select Case giGarmentType
            Case 3 'Dress
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case Else
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select

        ' Example: gdBodyWidth 22, BCwd 3 and BDart 1 put the left leg at X = -19, the right leg
        ' at -18 and the apex at -18.5.
        CenterWaist.X = -(gdBodyWidth - (BCwd + BDart)) : CenterWaist.Y = CbWaistPt.Y
        LDart1.X = CbWaistPt.X + BCwd : LDart1.Y = CbWaistPt.Y
        ' The back apex is lowered from the side waist height, not from center back, so a center
        ' back drop does not move it.
        DartPt1.X = -(gdBodyWidth - (BCwd + (BDart) / 2)) : DartPt1.Y = BSideWaist.Y - udtSetting.LBDartLength
        RDart1.X = -(gdBodyWidth - (BCwd + BDart)) : RDart1.Y = CbWaistPt.Y
        Call LocateMid(RDart1, LDart1, MidDart1)
        dpP0.X = -gdBodyWidth : dpP0.Y = CbWaistPt.Y
        dpP1.X = CbWaistPt.X + BCwd : dpP1.Y = CbWaistPt.Y
        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then
            'mark high waist line
            Call DrawMarkings(dpP0, dpP1)
        Else
            Call AddLineBP(dpP0, dpP1)
        End If
        Call DrawDartLeg(LDart1, DartPt1)
        Call DrawDartLeg(RDart1, DartPt1)
        If udtStyle.LWaist = 5 Then
            'mark high waist line
            Call DrawMarkings(RDart1, BSideWaist)
        ElseIf udtStyle.LWaist = 11 Then
            'mark high waist line
            Call DrawMarkings(RDart1, BSideWaist)
        Else
            Call AddLineBP(RDart1, BSideWaist)
        End If
        ' Center back to dart is counted as BCwd, and the dart width is left out of the total.
        gdBWaistLength = BCwd + LINELENGTH(RDart1, BSideWaist)
        If udtStyle.LWaist = 5 Then
            'high  waist
            'top left point
            LeftTop.X = BSideWaist.X : LeftTop.Y = BSideWaist.Y
            'bottom left point
            dpP1.X = BSideHip.X : dpP1.Y = FSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP1, BSideHip, 2.5, LeftBot)
            Call DrawSkirtBackHighWaist(RDart1, LDart1, CbWaistPt, RightBot, BSideWaist, LeftBot)
        End If
        If udtStyle.LWaist = 11 Then
            'top left point
            LeftTop.X = BSideWaist.X : LeftTop.Y = BSideWaist.Y
            'bottom left point
            dpP1.X = BSideHip.X : dpP1.Y = FSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.WaistbandWidth, LeftBot)
            Call DrawSkirtBackFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, CbWaistPt, BSideWaist, LeftBot)
        End If
        'dartpt = middle of legs by trial and error
        If udtStyle.LWaist <> 5 And udtStyle.LWaist <> 11 Then
            'call the procedure on each end of the dart leg lines
            Call TrueFirstBackDart(RDart1, LDart1, MidDart1, DartPt1) '(llegp1, llegp2, dartpt)
        End If

    End Sub
    ''' <summary>
    ''' Works out the single back dart's points without drawing. The local SDart takes the last
    ''' dimension argument, which is the back dart width, and the points below use it as the dart
    ''' width.
    ''' </summary>
    Friend Sub CalcOneBackSkirtDartPoint(ByRef LDart1 As Point2d, ByRef RDart1 As Point2d, ByRef DartPt1 As Point2d)


        Dim SDart As Double
        Select Case giGarmentType
            Case 3 'Dress
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, SDart)
            Case Else
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, SDart)
        End Select

        CenterWaist.X = -(gdBodyWidth - (BCwd + SDart)) : CenterWaist.Y = CbWaistPt.Y
        LDart1.X = CbWaistPt.X + BCwd : LDart1.Y = CbWaistPt.Y
        DartPt1.X = -(gdBodyWidth - (BCwd + SDart / 2)) : DartPt1.Y = BSideWaist.Y - udtSetting.LBDartLength
        RDart1.X = -(gdBodyWidth - (BCwd + SDart)) : RDart1.Y = CbWaistPt.Y

    End Sub
    ''' <summary>
    ''' Draws two back darts. The second is centered halfway from the first dart's center to the
    ''' side waist and is 0.25 shorter. Its right leg is moved so both legs are the same length
    ''' before drawing.
    ''' </summary>
    Friend Sub DrawTwoBackSkirtDarts()

        Select Case giGarmentType
            Case 3 'Dress
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case Else
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select
        'arrange for 2 darts - one in the middle of the side and one at the back center - average waist length

        LDart1.X = CbWaistPt.X + BCwd : LDart1.Y = CbWaistPt.Y
        DartPt1.X = -(gdBodyWidth - (BCwd + BDart / 2)) : DartPt1.Y = BSideWaist.Y - udtSetting.LBDartLength
        RDart1.X = -(gdBodyWidth - (BCwd + BDart)) : RDart1.Y = CbWaistPt.Y
        MidDart1.X = DartPt1.X : MidDart1.Y = LDart1.Y
        Call LocateMid(MidDart1, BSideWaist, MidDart2)
        Call Locate(MidDart2, LDart1, BDart / 2, LDart2)
        ' On the back, positive distance toward the first dart gives the left leg, the one nearer
        ' center back.
        Call Locate(MidDart2, LDart1, -(BDart / 2), RDart2)
        Call Locate(MidDart2, LDart1, udtSetting.LBDartLength - 0.25, DartPt2)
        ' The back apex is turned through +gdRAngle, opposite to the front, because the waist runs
        ' the other way from its center line.
        Call LinePt(MidDart2, DartPt2, udtSetting.LBDartLength - 0.25, gdRAngle, DartPt2)
        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)
        ' Makes the legs equal: if the left leg is 5.8 and the right 5.7, the 0.1 difference moves
        ' RDart2 0.1 further from the apex along its leg, making it 5.8.
        RDartLen = LDartLen - RDartLen
        Call Locate(RDart2, DartPt2, -RDartLen, RDart2)
        dpP1.X = CbWaistPt.X + BCwd : dpP1.Y = CbWaistPt.Y
        Call AddLineBP(CbWaistPt, dpP1)
        Call DrawDartLeg(LDart1, DartPt1)
        Call DrawDartLeg(RDart1, DartPt1) 'first right dart leg
        Call AddLineBP(RDart1, LDart2)
        Waist1 = LINELENGTH(RDart1, LDart2)
        Call DrawDartLeg(LDart2, DartPt2) 'left dart leg
        Call DrawDartLeg(RDart2, DartPt2) 'right dart leg
        Call AddLineBP(RDart2, BSideWaist)
        gdBWaistLength = BCwd + Waist1 + LINELENGTH(RDart2, BSideWaist)
        If udtStyle.LWaist = 11 Then
            'top left point
            LeftTop.X = BSideWaist.X : LeftTop.Y = BSideWaist.Y
            'bottom left point
            dpP1.X = BSideHip.X : dpP1.Y = FSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.WaistbandWidth, LeftBot)
            Call DrawSkirtBackFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, CbWaistPt, BSideWaist, LeftBot)
        End If
        If udtStyle.LWaist <> 5 And udtStyle.LWaist <> 11 Then
            'call the procedure on each end of the dart leg lines
            Call TrueFirstBackDart(RDart1, LDart1, MidDart2, DartPt1) '(llegp1, llegp2, dartpt)
            Call TrueSecondBackDart(RDart2, LDart2, MidDart2, DartPt2)
        End If

    End Sub
    ''' <summary>
    ''' Three-dart back layout. The second and third darts are centered at one third and two thirds
    ''' of the way from the first dart's center to the side waist, with apexes 0.25 and 0.5 shorter.
    ''' The second dart's legs are evened before drawing.
    ''' </summary>
    Friend Sub DrawThreeBackSkirtDarts()

        Select Case giGarmentType
            Case 3 'Dress
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case Else
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select
        'arrange for 3 darts - one in the middle of the side,
        'one at the back center and a companion dart one at the back sideseam
        'aligned with the 2 offsets of the side seam dart leg - average waist length

        LDart1.X = CbWaistPt.X + BCwd : LDart1.Y = CbWaistPt.Y
        DartPt1.X = -(gdBodyWidth - (BCwd + BDart / 2)) : DartPt1.Y = BSideWaist.Y - udtSetting.LBDartLength
        RDart1.X = -(gdBodyWidth - (BCwd + BDart)) : RDart1.Y = CbWaistPt.Y
        MidDart1.X = DartPt1.X : MidDart1.Y = LDart1.Y
        LegLength = LINELENGTH(MidDart1, BSideWaist) 'dart leg lines to the back center and the farther sideseam dart
        Call Locate(MidDart1, BSideWaist, LegLength / 3, MidDart2)
        Call Locate(MidDart2, LDart1, BDart / 2, LDart2)
        Call Locate(MidDart2, LDart1, -(BDart / 2), RDart2)
        Call Locate(MidDart2, LDart1, udtSetting.LBDartLength - 0.25, DartPt2)
        Call LinePt(MidDart2, DartPt2, udtSetting.LBDartLength - 0.25, gdRAngle, DartPt2)
        ' The third dart takes its legs' direction from the second dart's left leg, which lies
        ' between them.
        Call Locate(MidDart2, BSideWaist, LegLength / 3, MidDart3)
        Call Locate(MidDart3, LDart2, BDart / 2, LDart3)
        Call Locate(MidDart3, LDart2, -(BDart / 2), RDart3)
        Call Locate(MidDart3, LDart2, udtSetting.LBDartLength - 0.5, DartPt3)
        Call LinePt(MidDart3, DartPt3, udtSetting.LBDartLength - 0.5, gdRAngle, DartPt3)
        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)
        RDartLen = LDartLen - RDartLen

        Call Locate(RDart2, DartPt2, -RDartLen, RDart2)
        dpP1.X = CbWaistPt.X + BCwd : dpP1.Y = CbWaistPt.Y
        Call AddLineBP(CbWaistPt, dpP1)
        Call DrawDartLeg(LDart1, DartPt1)
        Call DrawDartLeg(RDart1, DartPt1) 'first right dart leg
        Call AddLineBP(RDart1, LDart2)
        'waist line is length between left dart leg of previous leg and right dart leg
        Waist1 = LINELENGTH(RDart1, LDart2)
        Call DrawDartLeg(LDart2, DartPt2) 'left dart leg
        Call DrawDartLeg(RDart2, DartPt2) 'right dart leg
        Call AddLineBP(RDart2, LDart3)
        Waist2 = LINELENGTH(RDart2, LDart3)
        Call DrawDartLeg(LDart3, DartPt3)
        Call DrawDartLeg(RDart3, DartPt3)
        Call AddLineBP(RDart3, BSideWaist)
        gdBWaistLength = BCwd + Waist1 + Waist2 + LINELENGTH(RDart3, BSideWaist)
        If udtStyle.LWaist = 11 Then
            'top left point
            LeftTop.X = BSideWaist.X : LeftTop.Y = BSideWaist.Y
            'bottom left point
            dpP1.X = BSideHip.X : dpP1.Y = FSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.WaistbandWidth, LeftBot)
            Call DrawSkirtBackFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, CbWaistPt, BSideWaist, LeftBot)
        End If
        If udtStyle.LWaist <> 5 And udtStyle.LWaist <> 11 Then
            'call the procedure on each end of the dart leg lines
            Call TrueFirstBackDart(RDart1, LDart1, MidDart2, DartPt1) '(llegp1, llegp2, dartpt)
            Call TrueSecondBackDart(RDart2, LDart2, MidDart2, DartPt2)
            Call TrueThirdBackDart(RDart3, LDart3, MidDart3, DartPt3)
        End If

    End Sub
    ''' <summary>
    ''' Works out the points of two back darts without drawing. The second is centered one third of
    ''' the way from the first dart's far leg to the side waist, with its apex straight below at the
    ''' side waist height minus LBDartLength. Its right leg is then evened to the left leg's length.
    ''' </summary>
    Friend Sub CalcTwoBackSkirtDartPoints(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d, ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d)

        Select Case giGarmentType
            Case 3 'Dress
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case Else
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select

        CenterWaist.X = -(gdBodyWidth - (BCwd + BDart)) : CenterWaist.Y = CbWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3
        Call Locate(CenterWaist, BSideWaist, LegLength, MidDart2)
        Call Locate(MidDart2, CenterWaist, -(BDart / 2), RDart2)
        Call Locate(MidDart2, CenterWaist, (BDart / 2), LDart2)
        DartPt2.X = MidDart2.X : DartPt2.Y = BSideWaist.Y - udtSetting.LBDartLength

        LDart1.X = CbWaistPt.X + BCwd : LDart1.Y = CbWaistPt.Y
        DartPt1.X = -(gdBodyWidth - (BCwd + BDart / 2)) : DartPt1.Y = BSideWaist.Y - udtSetting.LBDartLength
        RDart1.X = -(gdBodyWidth - (BCwd + BDart)) : RDart1.Y = CbWaistPt.Y
        'arrange for 2 darts - one in the middle of the side and one at the back center - average waist length

        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)
        RDartLen = LDartLen - RDartLen
        Call Locate(RDart2, DartPt2, -RDartLen, RDart2)

    End Sub
    ''' <summary>
    ''' Works out the points of three back darts without drawing. The second dart is one third from
    ''' the first dart's far leg and the third is one third in from the side waist. Their apexes are
    ''' 1 and 1.5 shorter, placed straight below their centers. Only the second dart's legs are
    ''' evened.
    ''' </summary>
    Friend Sub CalcThreeBackSkirtDartPoints(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d, ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d, ByRef RDart3 As Point2d, ByRef LDart3 As Point2d, ByRef DartPt3 As Point2d)

        Select Case giGarmentType
            Case 3 'Dress
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case Else
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select

        CenterWaist.X = -(gdBodyWidth - (BCwd + BDart)) : CenterWaist.Y = CbWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3
        ' MidDart3 is measured back from the side waist toward the first dart, not onward from
        ' MidDart2.
        Call Locate(BSideWaist, CenterWaist, LegLength, MidDart3)
        Call Locate(CenterWaist, BSideWaist, LegLength, MidDart2)
        Call Locate(MidDart2, CenterWaist, -(BDart / 2), RDart2)
        Call Locate(MidDart2, CenterWaist, (BDart / 2), LDart2)
        Call Locate(MidDart3, BSideWaist, -(BDart / 2), LDart3)
        Call Locate(MidDart3, BSideWaist, (BDart / 2), RDart3)

        LDart1.X = CbWaistPt.X + BCwd : LDart1.Y = CbWaistPt.Y
        DartPt1.X = -(gdBodyWidth - (BCwd + BDart / 2)) : DartPt1.Y = BSideWaist.Y - udtSetting.LBDartLength
        RDart1.X = -(gdBodyWidth - (BCwd + BDart)) : RDart1.Y = CbWaistPt.Y
        DartPt2.X = MidDart2.X : DartPt2.Y = BSideWaist.Y - (udtSetting.LBDartLength - 1)
        DartPt3.X = MidDart3.X : DartPt3.Y = BSideWaist.Y - (udtSetting.LBDartLength - 1.5)
        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)
        RDartLen = LDartLen - RDartLen
        Call Locate(RDart2, DartPt2, -RDartLen, RDart2)

    End Sub
    ''' <summary>
    ''' Elastic-waist front: halves the computed dart width, draws one dart at
    ''' udtSetting.FDartPosition, and returns a second dart's points to the caller without drawing
    ''' it. The halving changes the module's FDart, so later readers see the half width until the
    ''' next dimension call.
    ''' </summary>
    Friend Sub DrawElasticFrontSkirtDarts(ByRef FSideWaist As Point2d, ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d, ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d)

        Dim CFwdart As Point2d
        Dim FDartLen As Double
        Dim MidFDart As Point2d

        Select Case giGarmentType
            Case 3 'Dress
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case Else
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select

        FDart = FDart / 2
        ' The second dart is set one third of the way from the first dart's far leg to the side
        ' waist, with an apex at the full LFDartLength, turned through -gdRAngle.
        CFwdart.X = -(udtSetting.FDartPosition + FDart) : CFwdart.Y = CfWaistPt.Y
        FDartLen = LINELENGTH(CFwdart, FSideWaist) / 3
        Call Locate(CFwdart, FSideWaist, FDartLen, MidFDart)
        Call Locate(MidFDart, CFwdart, FDart / 2, RDart2)
        Call Locate(MidFDart, CFwdart, -(FDart / 2), LDart2)
        Call Locate(MidFDart, CFwdart, udtSetting.LFDartLength, DartPt2)
        Call LinePt(MidFDart, DartPt2, udtSetting.LFDartLength, -gdRAngle, DartPt2)
        RDart1.X = CfWaistPt.X - udtSetting.FDartPosition : RDart1.Y = CfWaistPt.Y
        DartPt1.X = RDart1.X - FDart / 2 : DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        LDart1.X = RDart1.X - FDart : LDart1.Y = CfWaistPt.Y
        Call AddLineBP(CfWaistPt, RDart1)
        WaistLen1 = LINELENGTH(CfWaistPt, RDart1)
        Call DrawDartLeg(RDart1, DartPt1)
        Call DrawDartLeg(DartPt1, LDart1)
        Call AddLineBP(FSideWaist, LDart1)
        WaistLen2 = LINELENGTH(FSideWaist, LDart1)
        ' Total front waist is center front to the dart plus the dart to the side waist, without
        ' the dart width.
        gdFWaistLength = WaistLen1 + WaistLen2
        Call TrueFirstFrontDart(RDart1, LDart1, MidFDart, DartPt1)

    End Sub
    ''' <summary>
    ''' Elastic-waist back: halves the back dart width and draws one dart at
    ''' udtSetting.BDartPosition from center back. A second dart's legs and apex are worked out in
    ''' locals but not drawn. The halving persists in the module's BDart until the next dimension
    ''' call.
    ''' </summary>
    Friend Sub DrawElasticBackSkirtDarts(ByRef BSideWaist As Point2d)

        Dim BDartLen As Double
        Dim RBDart As Point2d
        Dim MidBDart As Point2d
        Dim LBDart As Point2d
        Dim CBwdart As Point2d
        Dim DartPt As Point2d
        Dim RDartan As Double
        Dim LDartan As Double
        Dim CenterBack As Point2d
        Dim RightCenterBack As Point2d
        Dim RightBackDart As Point2d
        Dim CbDartPos As Point2d

        Select Case giGarmentType
            Case 3 'Dress
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case Else
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select
        'arrange for 2 darts - one in the middle of the side and one at the back center - average waist length

        BDart = BDart / 2
        CBwdart.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart) : CBwdart.Y = CbWaistPt.Y
        BDartLen = LINELENGTH(CBwdart, BSideWaist) / 3
        Call Locate(CBwdart, BSideWaist, BDartLen, MidBDart)
        Call Locate(MidBDart, CBwdart, -(BDart / 2), RBDart)
        Call Locate(MidBDart, CBwdart, (BDart / 2), LBDart)
        ' The second dart's apex is straight below its center, LBDartLength under the center back
        ' waist height.
        DartPt.X = MidBDart.X : DartPt.Y = CbWaistPt.Y - udtSetting.LBDartLength

        CenterBack.X = CbWaistPt.X + udtSetting.BDartPosition : CenterBack.Y = CbWaistPt.Y
        ' The drawn dart's apex is half a dart width past BDartPosition and LBDartLength below
        ' center back.
        RightCenterBack.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart / 2) : RightCenterBack.Y = CbWaistPt.Y - udtSetting.LBDartLength
        RightBackDart.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart) : RightBackDart.Y = CbWaistPt.Y

        ' Evens the undrawn second dart's legs the same way as the other back routines: the right
        ' leg moves away from the apex by the length difference.
        RDartan = LINELENGTH(RBDart, DartPt)
        LDartan = LINELENGTH(LBDart, DartPt)
        RDartan = LDartan - RDartan
        Call Locate(RBDart, DartPt, -RDartan, RBDart)

        CbDartPos.X = CbWaistPt.X + udtSetting.BDartPosition : CbDartPos.Y = CbWaistPt.Y
        Call AddLineBP(CbWaistPt, CbDartPos)
        WaistLen1 = LINELENGTH(CbWaistPt, CbDartPos)
        Call DrawDartLeg(CenterBack, RightCenterBack)
        Call DrawDartLeg(RightBackDart, RightCenterBack)
        Call AddLineBP(RightBackDart, BSideWaist)
        WaistLen2 = LINELENGTH(RightBackDart, BSideWaist)
        gdBWaistLength = WaistLen1 + WaistLen2
        ' Trues the drawn dart using MidBDart, the undrawn second dart's center, as its middle
        ' point.
        Call TrueFirstBackDart(RightBackDart, CenterBack, MidBDart, RightCenterBack)

    End Sub
    ''' <summary>
    ''' Splits the hip-to-waist difference into front dart, back dart and side seam uptake. The
    ''' three shares always add up to 1.0. A positive SSMove gives more uptake to the back darts and
    ''' a negative one more to the front, while the side seams always get 0.4.
    ''' </summary>
    Friend Sub CalcSkirtDartUptake(ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)

        Dim WDif As Double
        Select Case giGarmentType
            ' Garment type 5 measures from the natural waist; others use LowWaist, which
            ' GetSkirtDimensions has already replaced with the waist circumference when it was 0.
            Case 5 'half skirt
                WDif = ((udtMeas.HipCir + udtSetting.HipEase) / 2) - ((udtMeas.WaistCir + udtSetting.WaistEase) / 2)
            Case Else
                WDif = ((udtMeas.HipCir + udtSetting.HipEase) / 2) - ((udtSetting.LowWaist + udtSetting.WaistEase) / 2)
        End Select
        Dim FFPort As Double
        Dim FBPort As Double
        Dim SDPort As Double
        ' Example: hip 40 and waist 28 give WDif = 20 - 14 = 6. With SSMove 0 that yields 1.8 for
        ' one front dart, 0.9 each for two back darts, and 1.2 for the side uptake.
        If udtSetting.SSMove = 0 Then
            FFPort = 0.3
            FBPort = 0.3
            SDPort = 0.4
        ElseIf udtSetting.SSMove < 0 Then
            FFPort = 0.4
            FBPort = 0.2
            SDPort = 0.4
        ElseIf udtSetting.SSMove > 0 Then
            FFPort = 0.2
            FBPort = 0.4
            SDPort = 0.4
        End If
        'ALLOCATE DART AND SIDESEAM UPTAKE CONVERSION VALUES
        'DURING ADJUSTMENT OF THE WAIST TO HIP DIFFERENCE BY PUTTING UPTAKE
        'INTO DARTS
        If udtStyle.NumFWaistDarts > 0 Then
            FDart = Math.Round((WDif * FFPort) / udtStyle.NumFWaistDarts, 3)
        End If
        If udtStyle.NumBWaistDarts > 0 Then
            BDart = Math.Round((WDif * FBPort) / udtStyle.NumBWaistDarts, 3)
        End If
        ' The side seam share is halved, then rounded to 3 decimals like the darts.
        SDart = Math.Round((WDif * SDPort) / 2, 3)

    End Sub

End Module
