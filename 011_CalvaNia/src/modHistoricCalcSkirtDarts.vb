' Builds historic skirt block points and front and back waist darts from the measurement, setting
' and style globals, then draws the darts and records finished waist lengths. Each draw or calc
' routine first calls HistoricGetSkirtDimensions, which writes waist, side and hip points plus
' dart widths and positions into the module-level fields passed by reference. The routine then
' lays dart legs and apexes along the waistline, draws them with AddLineBP and DrawDartLeg, stores
' gdFWaistLength or gdBWaistLength and hands each dart to a truing routine. Front pieces run from
' center front at X = 0 toward negative X, back pieces from center back at X = -gdBodyWidth toward
' zero, and the waist sits at Y = SkirtFinLength with the hip HipDepth below it. The fields are
' shared scratch state that each routine overwrites, so no result survives a later call.
Option Strict Off
Option Explicit On
Module modHistoricCalcSkirtDarts
    '=========================================================
    '= Locate skirt dimensions                                             =
    '=========================================================
    Dim FHip, BHip, FWaist, BWaist, FWaistLenBefore, BWaistLenBefore As Double
    Dim WaistLen1, WaistLen2 As Double
    ''' <summary>
    ''' Key waistline and hip points; the routines below pass these fields into
    ''' HistoricGetSkirtDimensions by reference, so they hold the current block after each call.
    ''' </summary>
    Dim FSideWaist, BSideWaist, FSideHip, BSideHip, CfWaistPt, CbWaistPt As Point2d
    Dim FCwd, BCwd, Sideseam As Double
    Dim CFront, CBack As Double
    Dim LeftTop, LeftBot, RightTop, RightBot As Point2d
    Dim MidHip As Point2d
    Dim BDart, FDart As Double
    ''' <summary>
    ''' Scratch points reused for line endpoints and arc helper points; their values only matter
    ''' within the statement group that sets them.
    ''' </summary>
    Dim dpP0, dpP1, dpP2 As Point2d
    ''' <summary>
    ''' Leg lengths of the second back dart, used to equalize its two legs; RDartLen is then
    ''' overwritten with their difference.
    ''' </summary>
    Dim RDartLen As Double
    Dim LDartLen As Double
    Dim RDart1, LDart1, DartPt1 As Point2d
    Dim RDart2, LDart2, DartPt2 As Point2d
    Dim RDart3, LDart3, DartPt3 As Point2d
    Dim RDart4, LDart4, DartPt4 As Point2d
    ''' <summary>
    ''' Waistline reference points for each dart; from dart 2 onward these are the points the dart
    ''' legs straddle and the apex is measured from.
    ''' </summary>
    Dim MidDart1, MidDart2, MidDart3, MidDart4 As Point2d
    ''' <summary>
    ''' Waist segment lengths between darts, summed into the finished waist length; FWaistLen and
    ''' BWaistLen hold the drafted lengths compared against the targets in
    ''' HistoricGetSkirtDimensions.
    ''' </summary>
    Dim Waist1, Waist2, Waist3, FWaistLen, BWaistLen As Double
    Dim CenterWaist As Point2d
    Dim LegLength As Double

    ''' <summary>
    ''' Fills the center, side-waist and side-hip points, dart widths and dart positions for a
    ''' skirt. Garment type 3 is handed to GetDressSkirtDimensions; every other type is drafted from
    ''' quarter waist and hip with the side-seam shift, the uptake split, optional center and
    ''' side-seam drops, and a final per-dart correction so the drafted waist matches the target
    ''' waist.
    ''' </summary>
    Friend Sub HistoricGetSkirtDimensions(ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d, ByRef FSideHip As Point2d, ByRef BSideHip As Point2d, ByRef FCwd As Double, ByRef BCwd As Double, ByRef FWaist As Double, ByRef BWaist As Double, ByRef FDart As Double, ByRef BDart As Double)
        ' Third output of CalcSkirtDartUptake; it is subtracted from the hip width at both side
        ' waists.
        Dim FDartUptk As Double

        Select Case giGarmentType
            Case Is = 3
                GetDressSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            Case Else
                Sideseam = udtSetting.SkirtFinLength 'Skirt Length
                ' Quarter of the eased waist. Example: waist 28 plus ease 1 gives 29 / 4 = 7.25
                ' for both front and back before the side-seam shift.
                FWaist = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4)
                BWaist = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4)
                ' Both nonzero branches amount to front += SSMove and back -= SSMove, so the full
                ' waist is unchanged; with SSMove 0.5 the 7.25 example becomes front 7.75 and back
                ' 6.75, and with -0.5 the reverse. Zero leaves both halves equal.
                If udtSetting.SSMove = 0 Then
                ElseIf udtSetting.SSMove > 0 Then
                    FWaist += udtSetting.SSMove
                    BWaist -= udtSetting.SSMove
                ElseIf udtSetting.SSMove < 0 Then
                    FWaist += udtSetting.SSMove
                    BWaist += Math.Abs(udtSetting.SSMove)
                End If
                ' Same quarter split and side-seam shift as the waist, applied to the eased hip,
                ' so the side seam moves by the same amount at waist and hip.
                FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
                BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
                If udtSetting.SSMove = 0 Then
                ElseIf udtSetting.SSMove > 0 Then
                    FHip += udtSetting.SSMove
                    BHip -= udtSetting.SSMove
                ElseIf udtSetting.SSMove < 0 Then
                    FHip += udtSetting.SSMove
                    BHip += Math.Abs(udtSetting.SSMove)
                End If

                'Center Front of Pant
                CFront = udtSetting.SkirtFinLength
                'Center Back of Pant
                CBack = udtSetting.SkirtFinLength
                Sideseam = udtSetting.SkirtFinLength

                ' Publishes the shifted hip quarters as globals for code outside this routine.
                gdFrontHip = FHip
                gdBackHip = BHip

                ' Must run before the side waist points are placed, since FDartUptk sets how far
                ' each side waist comes in from the hip.
                Call CalcSkirtDartUptake(FDart, BDart, FDartUptk)

                ' Dart positions are measured along the waist from the respective center line.
                FCwd = udtSetting.FDartPosition
                BCwd = udtSetting.BDartPosition

                'Center Front Waist
                CfWaistPt.X = 0
                CfWaistPt.Y = CFront

                'Center Back Waist
                CbWaistPt.X = -gdBodyWidth
                CbWaistPt.Y = CBack

                'Locate Side Front Waist
                FSideWaist.X = -(FHip - FDartUptk)
                FSideWaist.Y = Sideseam

                'Locate Side Back Waist
                BSideWaist.X = -(gdBodyWidth - (BHip - FDartUptk))
                BSideWaist.Y = Sideseam

                'Locate Side Front Hip
                FSideHip.X = -FHip
                ' Hip points sit straight below the hip width, HipDepth down from the side waist
                ' height.
                FSideHip.Y = FSideWaist.Y - udtSetting.HipDepth

                'Locate Side Back Hip
                BSideHip.X = -(gdBodyWidth - BHip)
                BSideHip.Y = BSideWaist.Y - udtSetting.HipDepth

                FWaistLenBefore = LINELENGTH(CfWaistPt, FSideWaist)
                BWaistLenBefore = LINELENGTH(CbWaistPt, BSideWaist)

                ' A nonzero value moves the center front waist down by CfDrop; zero keeps it at
                ' full skirt length.
                If udtSetting.CfDrop = 0 Then
                Else
                    CfWaistPt.X = 0
                    CfWaistPt.Y = CFront - udtSetting.CfDrop
                End If

                If udtSetting.CbDrop = 0 Then
                Else
                    CbWaistPt.X = -gdBodyWidth
                    CbWaistPt.Y = CBack - udtSetting.CbDrop
                End If

                ' A nonzero side-seam drop replaces each side waist point with the result of
                ' LocatePtArc over the side waist, a helper point 0.25 above the side hip, and the
                ' side hip, using SsDrop as the distance.
                If udtSetting.SsDrop = 0 Then
                Else
                    dpP0.X = FSideHip.X
                    dpP0.Y = FSideHip.Y + 0.25
                    LocatePtArc(FSideWaist, dpP0, FSideHip, udtSetting.SsDrop, FSideWaist)
                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideHip.Y + 0.25
                    LocatePtArc(BSideWaist, dpP0, BSideHip, udtSetting.SsDrop, BSideWaist)
                End If

                ' Measures the drafted front and back waist after any drops, with the current dart
                ' widths passed in.
                FWaistLen = HistoricCalcFrontWaistLength(CfWaistPt, FSideWaist, FDart)
                BWaistLen = HistoricCalcBackWaistLength(CbWaistPt, BSideWaist, BDart)

                ' Each side's excess or shortfall is spread evenly over its darts; e.g. front
                ' drafted 8.0 against target 7.25 with two darts adds 0.375 to each front dart.
                ' With no darts on a side its width is left unchanged here. The test is exact
                ' Double equality, so it also runs when only one side differs, adding zero to the
                ' side that matches.
                If FWaistLen = FWaist And BWaistLen = BWaist Then
                Else
                    If udtStyle.NumFWaistDarts > 0 Then
                        FDart += ((FWaistLen - FWaist) / udtStyle.NumFWaistDarts)
                    End If
                    If udtStyle.NumBWaistDarts > 0 Then
                        BDart += ((BWaistLen - BWaist) / udtStyle.NumBWaistDarts)
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Dress-skirt variant: hip and waist come from GetHip and GetWaist, dart widths from the
    ''' dart-width helpers, and no drops or waist correction are applied.
    ''' </summary>
    Friend Sub HistoricGetDressSkirtDimensions(ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d, ByRef FSideHip As Point2d, ByRef BSideHip As Point2d, ByRef FCwd As Double, ByRef BCwd As Double, ByRef FWaist As Double, ByRef BWaist As Double, ByRef FDart As Double, ByRef BDart As Double)

        Call GetHip(FHip, BHip)

        Call GetWaist(FWaist, BWaist)

        ' Dart widths derive from the waist and hip values obtained just above, so the two Get
        ' calls must precede this.
        FDart = GetFrontWaistDartWidth(FWaist, FHip)
        BDart = GetBackWaistDartWidth(BWaist, BHip)

        ' Centers the front dart on the bust point distance by stepping back half a dart width;
        ' e.g. BustPoint 3.5 and FDart 1 give FCwd 3.0, with the dart spanning 3.0 to 4.0.
        FCwd = udtMeas.BustPoint - (FDart / 2)
        ' Back dart position is taken from the torso back dart setting rather than the skirt dart
        ' setting.
        BCwd = udtSetting.BTorsoDartPosition

        Sideseam = udtSetting.SkirtFinLength

        'Center Front Waist
        CfWaistPt.X = 0
        CfWaistPt.Y = udtSetting.SkirtFinLength

        'Center Back Waist
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = udtSetting.SkirtFinLength

        ' With ULength 1 and no darts on a side, the side waist is placed at that side's waist
        ' width so the undarted waist matches it; any other case places it 0.75 in from the hip
        ' width.
        Select Case udtStyle.ULength
            Case Is = 1
                Select Case udtStyle.NumFWaistDarts
                    Case Is = 0
                        FSideWaist.X = -FWaist
                    Case Else
                        FSideWaist.X = -(FHip - 0.75)
                End Select
                Select Case udtStyle.NumBWaistDarts
                    Case Is = 0
                        BSideWaist.X = -(gdBodyWidth - BWaist)
                    Case Else
                        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
                End Select
            Case Else
                FSideWaist.X = -(FHip - 0.75)
                BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        End Select

        FSideWaist.Y = udtSetting.SkirtFinLength
        BSideWaist.Y = udtSetting.SkirtFinLength

        'Locate Side Front Hip
        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtSetting.HipDepth

        'Locate Side Back Hip
        BSideHip.X = -(gdBodyWidth - BHip)
        ' Uses the front side waist height; both side waists were set to SkirtFinLength just
        ' above, so this equals BSideWaist.Y - HipDepth.
        BSideHip.Y = FSideWaist.Y - udtSetting.HipDepth

    End Sub

    ''' <summary>
    ''' Knit variant of the woven draft: same quarter splits, side-seam shift and drops, but no
    ''' darts, so side waist points sit directly at the quarter waist widths and no dart widths are
    ''' returned.
    ''' </summary>
    Friend Sub HistoricGetKnitSkirtDimensions(ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d, ByRef FSideHip As Point2d, ByRef BSideHip As Point2d, ByRef FWaist As Double, ByRef BWaist As Double)

        Sideseam = udtSetting.SkirtFinLength 'Skirt Length
        FWaist = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4)
        BWaist = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4)
        If udtSetting.SSMove = 0 Then
        ElseIf udtSetting.SSMove > 0 Then
            FWaist += udtSetting.SSMove
            BWaist -= udtSetting.SSMove
        ElseIf udtSetting.SSMove < 0 Then
            FWaist += udtSetting.SSMove
            BWaist += Math.Abs(udtSetting.SSMove)
        End If
        FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
        BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
        If udtSetting.SSMove = 0 Then
        ElseIf udtSetting.SSMove > 0 Then
            FHip += udtSetting.SSMove
            BHip -= udtSetting.SSMove
        ElseIf udtSetting.SSMove < 0 Then
            FHip += udtSetting.SSMove
            BHip += Math.Abs(udtSetting.SSMove)
        End If

        'Center Front of Pant
        CFront = udtSetting.SkirtFinLength
        'Center Back of Pant
        CBack = udtSetting.SkirtFinLength
        Sideseam = udtSetting.SkirtFinLength

        gdFrontHip = FHip
        gdBackHip = BHip

        'Center Front Waist
        CfWaistPt.X = 0
        CfWaistPt.Y = CFront

        'Center Back Waist
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = CBack

        'Locate Side Front Waist
        FSideWaist.X = -FWaist
        FSideWaist.Y = Sideseam

        'Locate Side Back Waist
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = Sideseam

        'Locate Side Front Hip
        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtSetting.HipDepth

        'Locate Side Back Hip
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = BSideWaist.Y - udtSetting.HipDepth

        FWaistLenBefore = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLenBefore = LINELENGTH(CbWaistPt, BSideWaist)

        If udtSetting.CfDrop = 0 Then
        Else
            CfWaistPt.X = 0
            CfWaistPt.Y = CFront - udtSetting.CfDrop
        End If

        If udtSetting.CbDrop = 0 Then
        Else
            CbWaistPt.X = -gdBodyWidth
            CbWaistPt.Y = CBack - udtSetting.CbDrop
        End If

        ' Same side-seam drop as the woven draft; LocatePtArc writes its result back into the side
        ' waist point it was given.
        If udtSetting.SsDrop = 0 Then
        Else
            dpP0.X = FSideHip.X
            dpP0.Y = FSideHip.Y + 0.25
            LocatePtArc(FSideWaist, dpP0, FSideHip, udtSetting.SsDrop, FSideWaist)
            dpP0.X = BSideHip.X
            dpP0.Y = BSideHip.Y + 0.25
            LocatePtArc(BSideWaist, dpP0, BSideHip, udtSetting.SsDrop, BSideWaist)
        End If

    End Sub

    ''' <summary>
    ''' Adjusts front and back dart widths so the waistline, measured along its arc and less the
    ''' dart intake, equals the target FWaist and BWaist. The measured length is rounded to three
    ''' places before the difference is split over the darts.
    ''' </summary>
    Friend Sub HistoricTrueFrontBackWaistlines(ByRef FWaist As Double, ByRef BWaist As Double, ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d, ByRef FDart As Double, ByRef BDart As Double, ByRef FCwd As Double, ByRef BCwd As Double)
        Dim CfWlen, CbWlen As Double

        ' dpP0 sits at the front dart position and dpP1 0.25 further toward the side, at center
        ' front waist height, giving LENGTHOFARC a start and direction for the arc out to the side
        ' waist.
        dpP0.X = -FCwd
        dpP0.Y = CfWaistPt.Y
        dpP1.X = -(FCwd + 0.25)
        dpP1.Y = CfWaistPt.Y
        CfWlen = LENGTHOFARC(dpP0, dpP1, FSideWaist)
        ' Only counts 3 and 2 are matched; any other count, including 0 and 4, is treated as one
        ' dart both for the intake here and the correction below.
        If udtStyle.NumFWaistDarts = 3 Then
            ' Adds the straight center-to-dart run and removes the dart intake. Example with two
            ' darts: arc 6.0, FCwd 3.0, FDart 1.0 give 6.0 + 3.0 - 2.0 = 7.0.
            CfWlen = CfWlen + FCwd - (FDart * 3)
        ElseIf udtStyle.NumFWaistDarts = 2 Then
            CfWlen = CfWlen + FCwd - (FDart * 2)
        Else
            CfWlen = CfWlen + FCwd - FDart
        End If
        CfWlen = Math.Round(CfWlen, 3)
        ' Spreads the difference over the darts; in the example, FWaist 7.25 changes each dart by
        ' (7.0 - 7.25) / 2 = -0.125, to 0.875.
        If udtStyle.NumFWaistDarts = 3 Then
            FDart = FDart + ((CfWlen - FWaist) / 3)
        ElseIf udtStyle.NumFWaistDarts = 2 Then
            FDart = FDart + ((CfWlen - FWaist) / 2)
        Else
            FDart = FDart + ((CfWlen - FWaist))
        End If

        ' Back helper points mirror the front, starting BCwd to the right of center back and
        ' stepping 0.25 further toward the side.
        dpP0.X = CbWaistPt.X + BCwd
        dpP0.Y = CbWaistPt.Y
        dpP1.X = CbWaistPt.X + (BCwd + 0.25)
        dpP1.Y = CbWaistPt.Y
        CbWlen = LENGTHOFARC(dpP0, dpP1, BSideWaist)
        ' Back branches are ordered the other way: counts 1 and 2 are matched and any other count,
        ' including 0 and 4, is treated as three darts.
        If udtStyle.NumBWaistDarts = 1 Then
            CbWlen = CbWlen + BCwd - BDart
        ElseIf udtStyle.NumBWaistDarts = 2 Then
            CbWlen = CbWlen + BCwd - (BDart * 2)
        Else
            CbWlen = CbWlen + BCwd - (BDart * 3)
        End If
        CbWlen = Math.Round(CbWlen, 3)
        If udtStyle.NumBWaistDarts = 1 Then
            BDart = BDart + ((CbWlen - BWaist))
        ElseIf udtStyle.NumBWaistDarts = 2 Then
            BDart = BDart + ((CbWlen - BWaist) / 2)
        Else
            BDart = BDart + ((CbWlen - BWaist) / 3)
        End If
    End Sub
    ''' <summary>
    ''' Draws a single front waist dart: center front to the dart, both dart legs, then dart to side
    ''' waist, records the finished front waist length and trues the dart.
    ''' </summary>
    Friend Sub HistoricDrawOneFrontSkirtDart()

        HistoricGetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        ' Example: FCwd 3, FDart 1, LFDartLength 4 and waist at Y 24 give right leg (-3, 24), apex
        ' (-3.5, 20) and left leg (-4, 24); on the front, right is the center-front side.
        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y

        DartPt1.X = -(FCwd + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength

        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y

        ' MidDart1 is the waist midpoint between the legs, directly above the apex, and is what
        ' the truing routine receives.
        LocateMid(RDart1, LDart1, MidDart1)

        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y

        dpP1.X = -FCwd
        dpP1.Y = CfWaistPt.Y

        ' Waist line from center front to the first dart; it uses CfWaistPt.Y, so a center front
        ' drop lowers the whole front waistline with it.
        AddLineBP(dpP0, dpP1)

        DrawDartLeg(RDart1, DartPt1)
        DrawDartLeg(DartPt1, LDart1)

        AddLineBP(LDart1, FSideWaist)

        ' Finished waist excludes the dart intake: the center-to-dart run plus the run from the
        ' far leg to the side waist.
        gdFWaistLength = FCwd + LINELENGTH(LDart1, FSideWaist)

        TrueFirstFrontDart(RDart1, LDart1, MidDart1, DartPt1)
    End Sub

    ''' <summary>
    ''' Two front darts: the first at FCwd as in the single-dart draft, the second centered midway
    ''' between the point above the first apex and the side waist, with the same width and an apex
    ''' 0.25 shorter.
    ''' </summary>
    Friend Sub HistoricDrawTwoFrontSkirtDarts()
        HistoricGetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        DartPt1.X = -(FCwd + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength

        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y

        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y

        ' Waist-height point directly above the first apex, the start of the span out to the side
        ' waist.
        MidDart1.X = DartPt1.X
        MidDart1.Y = LDart1.Y

        LocateMid(MidDart1, FSideWaist, MidDart2)

        ' Positive and negative half-widths, both measured along the line toward LDart1, put the
        ' second dart's legs on either side of MidDart2; the positive one, RDart2, lies on the
        ' center-front side.
        Locate(MidDart2, LDart1, (FDart / 2), RDart2)
        Locate(MidDart2, LDart1, -(FDart / 2), LDart2)

        ' The apex is first placed LFDartLength - 0.25 from MidDart2 along the line toward LDart1;
        ' LinePt is then given MidDart2, that point, the same distance and -gdRAngle, and its
        ' result replaces the apex. Back drafts pass +gdRAngle because they run the other way
        ' along X.
        Locate(MidDart2, LDart1, udtSetting.LFDartLength - 0.25, DartPt2)
        LinePt(MidDart2, DartPt2, udtSetting.LFDartLength - 0.25, -gdRAngle, DartPt2)

        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y

        dpP1.X = -FCwd
        dpP1.Y = CfWaistPt.Y

        AddLineBP(dpP0, dpP1)

        DrawDartLeg(RDart1, DartPt1)
        DrawDartLeg(DartPt1, LDart1)

        ' Waist segment between the first dart's far leg and the second dart's near leg, kept for
        ' the finished-length sum.
        AddLineBP(LDart1, RDart2)
        Waist1 = LINELENGTH(LDart1, RDart2)

        DrawDartLeg(RDart2, DartPt2)
        DrawDartLeg(LDart2, DartPt2)

        dpP1.X = FSideWaist.X + 0.25
        dpP1.Y = FSideWaist.Y - 0.05

        AddLineBP(LDart2, FSideWaist)
        ' Sum of the three undarted waist segments: center to dart 1, between darts, dart 2 to
        ' side.
        gdFWaistLength = FCwd + Waist1 + LINELENGTH(LDart2, FSideWaist)

        TrueFirstFrontDart(RDart1, LDart1, MidDart2, DartPt1)
        TrueSecondFrontDart(RDart2, LDart2, MidDart2, DartPt2)
    End Sub
    ''' <summary>
    ''' Three front darts: the span from above the first apex to the side waist is split in thirds,
    ''' with darts two and three at the one- and two-thirds marks and apexes 0.25 and 0.5 shorter
    ''' than the first.
    ''' </summary>
    Friend Sub HistoricDrawThreeFrontSkirtDarts()
        HistoricGetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        DartPt1.X = -(FCwd + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength

        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y

        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y

        MidDart1.X = DartPt1.X
        MidDart1.Y = LDart1.Y

        ' Example: a span of 6 puts MidDart2 2 from MidDart1 and MidDart3 a further 2, leaving 2
        ' to the side waist.
        LegLength = LINELENGTH(MidDart1, FSideWaist)

        Locate(MidDart1, FSideWaist, LegLength / 3, MidDart2)

        Locate(MidDart2, LDart1, (FDart / 2), RDart2)
        Locate(MidDart2, LDart1, -(FDart / 2), LDart2)

        Locate(MidDart2, LDart1, udtSetting.LFDartLength - 0.25, DartPt2)
        LinePt(MidDart2, DartPt2, udtSetting.LFDartLength - 0.25, -gdRAngle, DartPt2)

        ' Steps from MidDart2, not MidDart1, so the same one-third length lands at the two-thirds
        ' mark.
        Locate(MidDart2, FSideWaist, LegLength / 3, MidDart3)

        Locate(MidDart3, LDart2, (FDart / 2), RDart3)
        Locate(MidDart3, LDart2, -(FDart / 2), LDart3)

        ' Third dart legs and apex are measured toward LDart2, the previous dart's far leg.
        Locate(MidDart3, LDart2, udtSetting.LFDartLength - 0.5, DartPt3)
        LinePt(MidDart3, DartPt3, udtSetting.LFDartLength - 0.5, -gdRAngle, DartPt3)

        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y

        dpP1.X = -FCwd
        dpP1.Y = CfWaistPt.Y

        AddLineBP(dpP0, dpP1)

        DrawDartLeg(RDart1, DartPt1)
        DrawDartLeg(DartPt1, LDart1)

        AddLineBP(LDart1, RDart2)
        Waist1 = LINELENGTH(LDart1, RDart2)

        DrawDartLeg(RDart2, DartPt2)
        DrawDartLeg(LDart2, DartPt2)

        AddLineBP(LDart2, RDart3)
        Waist2 = LINELENGTH(LDart2, RDart3)

        DrawDartLeg(RDart3, DartPt3)
        DrawDartLeg(LDart3, DartPt3)

        AddLineBP(LDart3, FSideWaist)
        ' Finished front waist is the four undarted segments.
        gdFWaistLength = FCwd + Waist1 + Waist2 + LINELENGTH(LDart3, FSideWaist)

        TrueFirstFrontDart(RDart1, LDart1, MidDart2, DartPt1)
        TrueSecondFrontDart(RDart2, LDart2, MidDart2, DartPt2)
        TrueSecondFrontDart(RDart3, LDart3, MidDart3, DartPt3)
    End Sub

    ''' <summary>
    ''' Four front darts, spaced at quarter intervals from above the first apex to the side waist,
    ''' each apex 0.25 shorter than the previous; the third and fourth darts reuse
    ''' TrueSecondFrontDart.
    ''' </summary>
    Friend Sub HistoricDrawFourFrontSkirtDarts()
        HistoricGetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        DartPt1.X = -(FCwd + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength

        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y

        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y

        MidDart1.X = DartPt1.X
        MidDart1.Y = LDart1.Y

        LegLength = LINELENGTH(MidDart1, FSideWaist)

        ' Each MidDart steps a further quarter from the previous one, landing at 1/4, 2/4 and 3/4
        ' of the span.
        Locate(MidDart1, FSideWaist, LegLength / 4, MidDart2)

        Locate(MidDart2, LDart1, (FDart / 2), RDart2)
        Locate(MidDart2, LDart1, -(FDart / 2), LDart2)

        Locate(MidDart2, LDart1, udtSetting.LFDartLength - 0.25, DartPt2)
        LinePt(MidDart2, DartPt2, udtSetting.LFDartLength - 0.25, -gdRAngle, DartPt2)

        Locate(MidDart2, FSideWaist, LegLength / 4, MidDart3)

        Locate(MidDart3, LDart2, (FDart / 2), RDart3)
        Locate(MidDart3, LDart2, -(FDart / 2), LDart3)

        Locate(MidDart3, LDart2, udtSetting.LFDartLength - 0.5, DartPt3)
        LinePt(MidDart3, DartPt3, udtSetting.LFDartLength - 0.5, -gdRAngle, DartPt3)

        Locate(MidDart3, FSideWaist, LegLength / 4, MidDart4)

        Locate(MidDart4, LDart3, (FDart / 2), RDart4)
        Locate(MidDart4, LDart3, -(FDart / 2), LDart4)

        Locate(MidDart4, LDart3, udtSetting.LFDartLength - 0.75, DartPt4)
        LinePt(MidDart4, DartPt4, udtSetting.LFDartLength - 0.75, -gdRAngle, DartPt4)

        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y

        dpP1.X = -FCwd
        dpP1.Y = CfWaistPt.Y

        AddLineBP(dpP0, dpP1)

        DrawDartLeg(RDart1, DartPt1)
        DrawDartLeg(DartPt1, LDart1)

        AddLineBP(LDart1, RDart2)
        Waist1 = LINELENGTH(LDart1, RDart2)

        DrawDartLeg(RDart2, DartPt2)
        DrawDartLeg(LDart2, DartPt2)

        AddLineBP(LDart2, RDart3)
        Waist2 = LINELENGTH(LDart2, RDart3)

        DrawDartLeg(RDart3, DartPt3)
        DrawDartLeg(LDart3, DartPt3)

        AddLineBP(LDart3, RDart4)
        Waist3 = LINELENGTH(LDart3, RDart4)

        DrawDartLeg(RDart4, DartPt4)
        DrawDartLeg(LDart4, DartPt4)

        AddLineBP(LDart4, FSideWaist)
        gdFWaistLength = FCwd + Waist1 + Waist2 + Waist3 + LINELENGTH(LDart4, FSideWaist)

        TrueFirstFrontDart(RDart1, LDart1, MidDart2, DartPt1)
        TrueSecondFrontDart(RDart2, LDart2, MidDart2, DartPt2)
        TrueSecondFrontDart(RDart3, LDart3, MidDart3, DartPt3)
        TrueSecondFrontDart(RDart4, LDart4, MidDart4, DartPt4)
    End Sub
    ''' <summary>
    ''' Computes a single front dart's legs and apex into the caller's arguments without drawing;
    ''' the parameters shadow the module fields of the same names, while the dimension call still
    ''' fills the module fields.
    ''' </summary>
    Friend Sub HistoricCalcOneFrontSkirtDartPoint(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d)
        HistoricGetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        CenterWaist.X = -(FCwd + FDart)
        CenterWaist.Y = CfWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, FSideWaist) / 3

        ' Same geometry as HistoricDrawOneFrontSkirtDart.
        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y

        DartPt1.X = -(FCwd + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength

        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y

    End Sub

    ''' <summary>
    ''' Computes two front darts without drawing. The second dart is centered one third of the way
    ''' from the first dart's far leg to the side waist and, unlike the draw routine, its apex is at
    ''' the full LFDartLength.
    ''' </summary>
    Friend Sub HistoricCalcTwoFrontSkirtDartPoints(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d, ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d)

        HistoricGetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        ' CenterWaist is the first dart's far leg, the start of the span to the side waist.
        CenterWaist.X = -(FCwd + FDart)
        CenterWaist.Y = CfWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, FSideWaist) / 3

        ' Positive half-width toward CenterWaist gives the center-front leg RDart2; negative gives
        ' the side leg LDart2.
        Locate(CenterWaist, FSideWaist, LegLength, MidDart2)
        Locate(MidDart2, CenterWaist, (FDart / 2), RDart2)
        Locate(MidDart2, CenterWaist, -(FDart / 2), LDart2)

        Locate(MidDart2, CenterWaist, udtSetting.LFDartLength, DartPt2)
        LinePt(MidDart2, DartPt2, udtSetting.LFDartLength, -gdRAngle, DartPt2)

        DartPt1.X = -(FCwd + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength

        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y

        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y

    End Sub
    ''' <summary>
    ''' Draws a single back waist dart. On the back the left leg LDart1 is on the center-back side
    ''' and RDart1 on the side-seam side, the mirror of the front naming.
    ''' </summary>
    Friend Sub HistoricDrawOneBackSkirtDart()

        HistoricGetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        CenterWaist.X = -(gdBodyWidth - (BCwd + BDart))
        CenterWaist.Y = CbWaistPt.Y

        ' Example: gdBodyWidth 20, BCwd 3, BDart 1.2 give LDart1 at X -17, apex at -16.4 and
        ' RDart1 at -15.8.
        LDart1.X = CbWaistPt.X + BCwd
        LDart1.Y = CbWaistPt.Y

        ' Apex depth is measured from the side waist height, not the center back height, so a
        ' center back drop does not move it.
        DartPt1.X = -(gdBodyWidth - (BCwd + (BDart / 2)))
        DartPt1.Y = BSideWaist.Y - udtSetting.LBDartLength

        RDart1.X = -(gdBodyWidth - (BCwd + BDart))
        RDart1.Y = CbWaistPt.Y

        LocateMid(RDart1, LDart1, MidDart1)

        dpP0.X = -gdBodyWidth
        dpP0.Y = CbWaistPt.Y

        dpP1.X = CbWaistPt.X + BCwd
        dpP1.Y = CbWaistPt.Y

        AddLineBP(dpP0, dpP1)

        DrawDartLeg(LDart1, DartPt1)
        DrawDartLeg(RDart1, DartPt1)

        AddLineBP(RDart1, BSideWaist)

        ' Finished back waist: center back to the dart plus the far leg to the side waist.
        gdBWaistLength = BCwd + LINELENGTH(RDart1, BSideWaist)

        TrueFirstBackDart(RDart1, LDart1, MidDart1, DartPt1)

    End Sub

    ''' <summary>
    ''' Computes the single back dart's legs and apex into the caller's arguments, matching
    ''' HistoricDrawOneBackSkirtDart, without drawing.
    ''' </summary>
    Friend Sub HistoricCalcOneBackSkirtDartPoint(ByRef LDart1 As Point2d, ByRef RDart1 As Point2d, ByRef DartPt1 As Point2d)
        HistoricGetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        CenterWaist.X = -(gdBodyWidth - (BCwd + BDart))
        CenterWaist.Y = CbWaistPt.Y

        LDart1.X = CbWaistPt.X + BCwd
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = -(gdBodyWidth - (BCwd + (BDart / 2)))
        DartPt1.Y = BSideWaist.Y - udtSetting.LBDartLength

        RDart1.X = -(gdBodyWidth - (BCwd + BDart))
        RDart1.Y = CbWaistPt.Y
    End Sub

    ''' <summary>
    ''' Two back darts: the second centered midway between the point above the first apex and the
    ''' side waist, with an apex 0.25 shorter and its side-seam leg adjusted so both legs are equal.
    ''' </summary>
    Friend Sub HistoricDrawTwoBackSkirtDarts()
        HistoricGetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        LDart1.X = CbWaistPt.X + BCwd
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = -(gdBodyWidth - (BCwd + (BDart / 2)))
        DartPt1.Y = BSideWaist.Y - udtSetting.LBDartLength

        RDart1.X = -(gdBodyWidth - (BCwd + BDart))
        RDart1.Y = CbWaistPt.Y

        MidDart1.X = DartPt1.X
        MidDart1.Y = LDart1.Y

        LocateMid(MidDart1, BSideWaist, MidDart2)

        ' Positive half-width toward LDart1 gives the center-back leg LDart2, negative the side
        ' leg RDart2.
        Locate(MidDart2, LDart1, BDart / 2, LDart2)
        Locate(MidDart2, LDart1, -(BDart / 2), RDart2)

        Locate(MidDart2, LDart1, udtSetting.LBDartLength - 0.25, DartPt2)
        LinePt(MidDart2, DartPt2, udtSetting.LBDartLength - 0.25, gdRAngle, DartPt2)

        ' After the angled apex placement the two legs can differ in length; RDartLen becomes left
        ' minus right.
        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)

        RDartLen = LDartLen - RDartLen

        ' RDart2 is moved along the line through DartPt2 by the negated difference, bringing its
        ' leg to LDart2's length; e.g. legs 4.1 and 3.9 give 0.2 and push RDart2 0.2 further from
        ' the apex.
        Locate(RDart2, DartPt2, -RDartLen, RDart2)

        dpP1.X = CbWaistPt.X + BCwd
        dpP1.Y = CbWaistPt.Y

        AddLineBP(CbWaistPt, dpP1)

        DrawDartLeg(LDart1, DartPt1)
        DrawDartLeg(RDart1, DartPt1)

        AddLineBP(RDart1, LDart2)
        Waist1 = LINELENGTH(RDart1, LDart2)

        DrawDartLeg(LDart2, DartPt2)
        DrawDartLeg(RDart2, DartPt2)

        AddLineBP(RDart2, BSideWaist)

        ' Sum of the undarted back waist segments.
        gdBWaistLength = BCwd + Waist1 + LINELENGTH(RDart2, BSideWaist)

        TrueFirstBackDart(RDart1, LDart1, MidDart2, DartPt1)
        TrueSecondBackDart(RDart2, LDart2, MidDart2, DartPt2)
    End Sub
    ''' <summary>
    ''' Three back darts at the one- and two-thirds marks of the span from above the first apex to
    ''' the side waist, apexes 0.25 and 0.5 shorter; only the second dart's legs are equalized.
    ''' </summary>
    Friend Sub HistoricDrawThreeBackSkirtDarts()
        HistoricGetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        LDart1.X = CbWaistPt.X + BCwd
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = -(gdBodyWidth - (BCwd + (BDart / 2)))
        DartPt1.Y = BSideWaist.Y - udtSetting.LBDartLength

        RDart1.X = -(gdBodyWidth - (BCwd + BDart))
        RDart1.Y = CbWaistPt.Y

        MidDart1.X = DartPt1.X
        MidDart1.Y = LDart1.Y

        LegLength = LINELENGTH(MidDart1, BSideWaist)

        Locate(MidDart1, BSideWaist, LegLength / 3, MidDart2)

        Locate(MidDart2, LDart1, BDart / 2, LDart2)
        Locate(MidDart2, LDart1, -(BDart / 2), RDart2)

        Locate(MidDart2, LDart1, udtSetting.LBDartLength - 0.25, DartPt2)
        LinePt(MidDart2, DartPt2, udtSetting.LBDartLength - 0.25, gdRAngle, DartPt2)

        Locate(MidDart2, BSideWaist, LegLength / 3, MidDart3)

        Locate(MidDart3, LDart2, BDart / 2, LDart3)
        Locate(MidDart3, LDart2, -(BDart / 2), RDart3)

        Locate(MidDart3, LDart2, udtSetting.LBDartLength - 0.5, DartPt3)
        LinePt(MidDart3, DartPt3, udtSetting.LBDartLength - 0.5, gdRAngle, DartPt3)

        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)

        RDartLen = LDartLen - RDartLen

        Locate(RDart2, DartPt2, -RDartLen, RDart2)

        dpP1.X = CbWaistPt.X + BCwd
        dpP1.Y = CbWaistPt.Y

        AddLineBP(CbWaistPt, dpP1)

        DrawDartLeg(LDart1, DartPt1)
        DrawDartLeg(RDart1, DartPt1)

        AddLineBP(RDart1, LDart2)
        Waist1 = LINELENGTH(RDart1, LDart2)

        DrawDartLeg(LDart2, DartPt2)
        DrawDartLeg(RDart2, DartPt2)

        AddLineBP(RDart2, LDart3)
        Waist2 = LINELENGTH(RDart2, LDart3)

        DrawDartLeg(LDart3, DartPt3)
        DrawDartLeg(RDart3, DartPt3)

        AddLineBP(RDart3, BSideWaist)
        gdBWaistLength = BCwd + Waist1 + Waist2 + LINELENGTH(RDart3, BSideWaist)

        TrueFirstBackDart(RDart1, LDart1, MidDart2, DartPt1)
        TrueSecondBackDart(RDart2, LDart2, MidDart2, DartPt2)
        TrueThirdBackDart(RDart3, LDart3, MidDart3, DartPt3)

    End Sub

    ''' <summary>
    ''' Computes two back darts without drawing: the second one third from the first dart's far leg
    ''' to the side waist, with its apex straight below MidDart2 at the first dart's depth, then its
    ''' side leg equalized as in the draw routine.
    ''' </summary>
    Friend Sub HistoricCalcTwoBackSkirtDartPoints(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d, ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d)

        HistoricGetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        CenterWaist.X = -(gdBodyWidth - (BCwd + BDart))
        CenterWaist.Y = CbWaistPt.Y

        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3

        Locate(CenterWaist, BSideWaist, LegLength, MidDart2)
        Locate(MidDart2, CenterWaist, -(BDart / 2), RDart2)
        Locate(MidDart2, CenterWaist, (BDart / 2), LDart2)

        DartPt2.X = MidDart2.X
        DartPt2.Y = BSideWaist.Y - udtSetting.LBDartLength

        LDart1.X = CbWaistPt.X + BCwd
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = -(gdBodyWidth - (BCwd + (BDart / 2)))
        DartPt1.Y = BSideWaist.Y - udtSetting.LBDartLength

        RDart1.X = -(gdBodyWidth - (BCwd + BDart))
        RDart1.Y = CbWaistPt.Y

        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)

        RDartLen = LDartLen - RDartLen

        Locate(RDart2, DartPt2, -RDartLen, RDart2)

    End Sub
    ''' <summary>
    ''' Computes three back darts without drawing: MidDart2 one third from the first dart's far leg
    ''' and MidDart3 one third back from the side waist, with apexes 1 and 1.5 shorter than the
    ''' first and straight below their midpoints; only the second dart's legs are equalized.
    ''' </summary>
    Friend Sub HistoricCalcThreeBackSkirtDartPoints(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d, ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d, ByRef RDart3 As Point2d, ByRef LDart3 As Point2d, ByRef DartPt3 As Point2d)
        HistoricGetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        CenterWaist.X = -(gdBodyWidth - (BCwd + BDart))
        CenterWaist.Y = CbWaistPt.Y

        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3

        ' Measured from opposite ends, these two calls place the darts at the one- and two-thirds
        ' marks of the same span.
        Locate(BSideWaist, CenterWaist, LegLength, MidDart3)
        Locate(CenterWaist, BSideWaist, LegLength, MidDart2)
        Locate(MidDart2, CenterWaist, -(BDart / 2), RDart2)
        Locate(MidDart2, CenterWaist, (BDart / 2), LDart2)
        ' For the third dart the negative half-width points away from the side waist, giving the
        ' center-back leg LDart3.
        Locate(MidDart3, BSideWaist, -(BDart / 2), LDart3)
        Locate(MidDart3, BSideWaist, (BDart / 2), RDart3)

        LDart1.X = CbWaistPt.X + BCwd
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = -(gdBodyWidth - (BCwd + (BDart / 2)))
        DartPt1.Y = BSideWaist.Y - udtSetting.LBDartLength

        RDart1.X = -(gdBodyWidth - (BCwd + BDart))
        RDart1.Y = CbWaistPt.Y

        DartPt2.X = MidDart2.X
        DartPt2.Y = BSideWaist.Y - (udtSetting.LBDartLength - 1)

        DartPt3.X = MidDart3.X
        DartPt3.Y = BSideWaist.Y - (udtSetting.LBDartLength - 1.5)

        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)

        RDartLen = LDartLen - RDartLen

        Locate(RDart2, DartPt2, -RDartLen, RDart2)
    End Sub
    ''' <summary>
    ''' Elastic-waist front: the dart width is halved and only the first dart is drawn; both darts'
    ''' legs and apexes are returned through the parameters, the second placed one third of the way
    ''' to the side waist. FSideWaist is a parameter here, so the dimension call writes the side
    ''' waist straight into the caller's variable.
    ''' </summary>
    Friend Sub HistoricDrawElasticFrontSkirtDarts(ByRef FSideWaist As Point2d, ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d, ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d)

        HistoricGetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        ' Halved before any placement, so both the drawn dart and the returned second dart use
        ' half the drafted width; e.g. 1.0 becomes 0.5.
        FDart = FDart / 2

        Dim Dart1A As Point2d
        Dim DartCenter As Point2d

        ' Uses the FDartPosition setting directly, so the dart sits at the setting's distance from
        ' center front.
        DartCenter.X = -(udtSetting.FDartPosition + FDart)
        DartCenter.Y = CfWaistPt.Y
        Dim DartLegLen As Double = LINELENGTH(DartCenter, FSideWaist) / 3
        Locate(DartCenter, FSideWaist, DartLegLen, Dart1A)
        Locate(Dart1A, DartCenter, (FDart / 2), RDart2)
        Locate(Dart1A, DartCenter, -(FDart / 2), LDart2)
        Locate(Dart1A, DartCenter, udtSetting.LFDartLength, DartPt2)
        LinePt(Dart1A, DartPt2, udtSetting.LFDartLength, -gdRAngle, DartPt2)

        RDart1.X = CfWaistPt.X - udtSetting.FDartPosition
        RDart1.Y = CfWaistPt.Y

        DartPt1.X = RDart1.X - (FDart / 2)
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength

        LDart1.X = RDart1.X - FDart
        LDart1.Y = CfWaistPt.Y

        ' Finished front waist is center front to the dart plus the dart's far leg to the side
        ' waist.
        AddLineBP(CfWaistPt, RDart1)
        WaistLen1 = LINELENGTH(CfWaistPt, RDart1)

        DrawDartLeg(RDart1, DartPt1)
        DrawDartLeg(DartPt1, LDart1)

        AddLineBP(FSideWaist, LDart1)
        WaistLen2 = LINELENGTH(FSideWaist, LDart1)

        gdFWaistLength = WaistLen1 + WaistLen2

        TrueFirstFrontDart(RDart1, LDart1, Dart1A, DartPt1)
    End Sub
    ''' <summary>
    ''' Elastic-waist back: halves the back dart, computes a second dart one third of the way to the
    ''' side waist with its legs equalized, but draws only the first dart; the second dart's points
    ''' are locals and are not returned.
    ''' </summary>
    Friend Sub HistoricDrawElasticBackSkirtDarts(ByRef BSideWaist As Point2d)

        HistoricGetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        BDart = BDart / 2
        Dim BackWaistPt, Dart2A, DartCenter As Point2d

        DartCenter.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        DartCenter.Y = CbWaistPt.Y

        Dim DartLegLen As Double = LINELENGTH(DartCenter, BSideWaist) / 3
        Locate(DartCenter, BSideWaist, DartLegLen, Dart2A)
        Dim BackRLen, BackLLen As Double
        Dim BackRDart1, BackLDart1, BackDartPt1, BackRDart2 As Point2d
        Locate(Dart2A, DartCenter, -(BDart / 2), BackRDart2)
        Dim BackLDart2 As Point2d
        Locate(Dart2A, DartCenter, (BDart / 2), BackLDart2)
        Dim BackDartPt2 As Point2d

        ' Second apex sits straight below Dart2A, LBDartLength below the center back waist height.
        BackDartPt2.X = Dart2A.X
        BackDartPt2.Y = CbWaistPt.Y - udtSetting.LBDartLength

        BackLDart1.X = CbWaistPt.X + udtSetting.BDartPosition
        BackLDart1.Y = CbWaistPt.Y

        BackDartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart / 2))
        BackDartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength

        BackRDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        BackRDart1.Y = CbWaistPt.Y

        ' Same leg equalization as the non-elastic back drafts, applied to the locally computed
        ' second dart.
        BackRLen = LINELENGTH(BackRDart2, BackDartPt2)
        BackLLen = LINELENGTH(BackLDart2, BackDartPt2)

        BackRLen = BackLLen - BackRLen

        Locate(BackRDart2, BackDartPt2, -BackRLen, BackRDart2)

        BackWaistPt.X = CbWaistPt.X + udtSetting.BDartPosition
        BackWaistPt.Y = CbWaistPt.Y

        ' BackWaistPt coincides with the first dart's center-back leg.
        AddLineBP(CbWaistPt, BackWaistPt)
        WaistLen1 = LINELENGTH(CbWaistPt, BackWaistPt)

        DrawDartLeg(BackLDart1, BackDartPt1)
        DrawDartLeg(BackRDart1, BackDartPt1)

        AddLineBP(BackRDart1, BSideWaist)
        WaistLen2 = LINELENGTH(BackRDart1, BSideWaist)

        ' Finished back waist excludes the halved dart intake.
        gdBWaistLength = WaistLen1 + WaistLen2

        TrueFirstBackDart(BackRDart1, BackLDart1, Dart2A, BackDartPt1)

    End Sub

    '========================================================================
    ' HistoricCalcSkirtDartUptake
    '
    ' Calculates dart uptake for skirt patterns based on hip-waist
    ' difference and distributes amongst number of front and back
    ' waist darts.
    '========================================================================
    Friend Sub HistoricCalcSkirtDartUptake(ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)
        Dim Fdartpercent, Bdartpercent, Sdartpercent As Double
        Dim HipMinusWaist As Double

        Select Case giGarmentType
            Case Is = 5
                ' Half eased hip minus half eased waist; both branches compute the same value.
                ' Example: hip 38 + 2 and waist 28 + 1 give 20 - 14.5 = 5.5.
                HipMinusWaist = ((udtMeas.HipCir + udtSetting.HipEase) / 2) - ((udtMeas.WaistCir + udtSetting.WaistEase) / 2)
            Case Else
                HipMinusWaist = ((udtMeas.HipCir + udtSetting.HipEase) / 2) - ((udtMeas.WaistCir + udtSetting.WaistEase) / 2)
        End Select

        ' Split of that difference between front darts, back darts and side seams; every branch
        ' sums to 1, with the side always taking 0.4 and the shift moving 0.1 between front and
        ' back.
        If udtSetting.SSMove = 0 Then
            'SS Positioned at Crotch Level
            Fdartpercent = 0.3
            Bdartpercent = 0.3
            Sdartpercent = 0.4
        ElseIf udtSetting.SSMove < 0 Then
            'SS Forward of Crotch Level
            Fdartpercent = 0.4
            Bdartpercent = 0.2
            Sdartpercent = 0.4
        ElseIf udtSetting.SSMove > 0 Then
            'SS Behind Crotch Level
            Fdartpercent = 0.2
            Bdartpercent = 0.4
            Sdartpercent = 0.4
        End If

        ' Each side's share is divided over its darts and rounded to three places; with no darts
        ' on a side its argument is left as passed in. In the example with SSMove 0 and two front
        ' darts, FDart = 5.5 * 0.3 / 2 = 0.825.
        If udtStyle.NumFWaistDarts > 0 Then
            FDart = Math.Round((HipMinusWaist * Fdartpercent) / udtStyle.NumFWaistDarts, 3)
        End If
        If udtStyle.NumBWaistDarts > 0 Then
            ' Example continued with one back dart: 5.5 * 0.3 / 1 = 1.65.
            BDart = Math.Round((HipMinusWaist * Bdartpercent) / udtStyle.NumBWaistDarts, 3)
        End If
        ' Side share is halved regardless of dart counts; in the example 5.5 * 0.4 / 2 = 1.1.
        SDart = Math.Round((HipMinusWaist * Sdartpercent) / 2, 3)

    End Sub


End Module
