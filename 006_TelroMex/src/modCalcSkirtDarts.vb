''' <summary>
''' Builds the waist and dart geometry for skirt and dress pattern pieces, drafting the front from
''' center front at X = 0 toward negative X and the back from center back at X = -gdBodyWidth toward
''' the front. The Get*Dimensions routines turn measurements and settings into waist, hip and dart
''' sizes and corner points. Each Draw* and Calc* routine calls one of them first, chosen by
''' udtStyleText.UStyle, then places dart legs and points. The Draw* routines also emit waist lines
''' and dart legs, store the seam length without dart uptake in gdFWaistLength or gdBWaistLength,
''' and pass each dart to the True* routines. Many results live in module fields that every routine
''' overwrites, so a value holds only until the next call.
''' </summary>
Module modCalcSkirtDarts
    Private FHip As Double           'Front Hip plus ease divided by 4
    Private BHip As Double           'Back Hip plus ease divided by 4
    ''' <summary>
    ''' Target front waist seam length: a quarter of LowWaist plus WaistEase, shifted by SSMove.
    ''' GetSkirtDimensions widens the darts when the drafted waist is longer than this.
    ''' </summary>
    Private FWaist As Double         'Front Error formerly fWaist
    Private BWaist As Double         'Back Error formerly bWaist
    ''' <summary>
    ''' Straight waist length from center point to side waist, taken before any CfDrop, CbDrop or
    ''' SsDrop is applied.
    ''' </summary>
    Private FWaistLenBefore As Double
    Private BWaistLenBefore As Double
    Private WaistLen1 As Double      'Error formerly WaistLen01
    Private WaistLen2 As Double      'Error formerly WaistLen02
    Private FSideWaist As Point2d    'Error formerly F0
    Private BSideWaist As Point2d    'Error formerly B0
    Private FSideHip As Point2d      'Error formerly W6
    Private BSideHip As Point2d      'Error formerly V6
    Private CfWaistPt As Point2d     'Front wasistline current armscye location Error formerly C3
    Private CbWaistPt As Point2d     'Back waistline current armscye location Error formerly D3
    ''' <summary>
    ''' Distance from center front along the waist to the first front dart's near leg. Skirts take
    ''' it from FDartPosition; dresses take DartPtHorz minus half a dart.
    ''' </summary>
    Private FCwd As Double           'formerly fC3 from fC
    Private BCwd As Double           'formerly bC3
    ''' <summary>
    ''' Side seam height, equal to udtSetting.FinLength; hip points sit HipDepth below it.
    ''' </summary>
    Private Sideseam As Double
    Private CFront As Double
    Private CBack As Double
    Private LeftTop As Point2d
    Private LeftBot As Point2d
    Private RightTop As Point2d
    Private RightBot As Point2d
    Private MidHip As Point2d
    Private BDart As Double
    Private FDart As Double
    ''' <summary>
    ''' Side seam uptake. The same value is taken in at both the front and back side waist, so the
    ''' two sides absorb twice this amount.
    ''' </summary>
    Private SDart As Double        'Error'added Dec/2005
    ''' <summary>
    ''' Scratch points reused by many routines as line ends and arc helpers; any call may overwrite
    ''' them.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    ''' <summary>
    ''' Holds one dart leg's length and is then reused for the difference between the two legs when
    ''' they are evened out.
    ''' </summary>
    Private RDartLen As Double
    Private LDartLen As Double
    ''' <summary>
    ''' R and L are a dart's two waist legs and DartPt is its point; the number is the dart's order
    ''' outward from center.
    ''' </summary>
    Private RDart1 As Point2d, LDart1 As Point2d, DartPt1 As Point2d
    Private RDart2 As Point2d, LDart2 As Point2d, DartPt2 As Point2d
    Private RDart3 As Point2d, LDart3 As Point2d, DartPt3 As Point2d
    Private MidDart1 As Point2d      'May 10/2022
    Private MidDart2 As Point2d
    Private MidDart3 As Point2d
    Private Waist1 As Double         'Oct 1/2022
    Private Waist2 As Double         'Oct 1/2022
    Private FWaistLen As Double      'Calculated front waist length
    Private BWaistLen As Double      'Calculated back waist length
    ''' <summary>
    ''' The Calc* routines set this to the first dart's leg farther from center, and later darts are
    ''' spaced from it along the waist toward the side.
    ''' </summary>
    Private CenterWaist As Point2d   'Point between center front and center back
    ''' <summary>
    ''' Holds either a whole run from the first dart to the side waist or a third of one, depending
    ''' on the routine.
    ''' </summary>
    Private LegLength As Double
    ''' <summary>
    ''' Computes skirt waist, hip and dart values and writes them back through the ByRef arguments.
    ''' Callers pass the module fields of the same names, so those fields get the results. FHip,
    ''' BHip, CFront, CBack, Sideseam and the Before lengths are always module fields.
    ''' </summary>
    Friend Sub GetSkirtDimensions _
        (ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d,
         ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d, ByRef FSideHip As Point2d, ByRef BSideHip As Point2d,
         ByRef FCwd As Double, ByRef BCwd As Double, ByRef FWaist As Double, ByRef BWaist As Double,
         ByRef FDart As Double, ByRef BDart As Double) 'formerly Sub GetSkirtDimensions

        ' A LowWaist of zero counts as unset and is replaced by the natural waist. The change is
        ' written back into udtSetting, so CalcSkirtDartUptake and later calls see it.
        If udtSetting.LowWaist = 0.0 Then udtSetting.LowWaist = udtMeas.WaistCir
        Sideseam = udtSetting.FinLength
        FWaist = ((udtSetting.LowWaist + udtSetting.WaistEase) / 4)
        BWaist = ((udtSetting.LowWaist + udtSetting.WaistEase) / 4)
        ' SSMove moves width between back and front. For example, LowWaist 28 and WaistEase 1 give
        ' 7.25 each; SSMove 0.5 makes front 7.75 and back 6.75, while SSMove -0.5 makes front 6.75
        ' and back 7.75.
        If udtSetting.SSMove = 0 Then
        ElseIf udtSetting.SSMove > 0 Then
            FWaist += udtSetting.SSMove
            BWaist -= udtSetting.SSMove
        ElseIf udtSetting.SSMove < 0 Then
            FWaist += udtSetting.SSMove
            BWaist += Math.Abs(udtSetting.SSMove)
        End If
        ' Hips use the same quarter split and SSMove shift as the waist. For example, HipCir 38
        ' and HipEase 2 give 10.0 each before the shift.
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
        CFront = udtSetting.FinLength
        CBack = udtSetting.FinLength
        Sideseam = udtSetting.FinLength

        ' Publishes the shifted hip widths in globals for use outside this module.
        gdFrontHip = FHip                'May 1/2023
        gdBackHip = BHip                'May 1/2023

        ' This local hides the module's SDart, so the side uptake found here is used only for the
        ' side waist points below.
        Dim SDart As Double
        ' FDart and BDart come back per dart and are corrected further down if the drafted waist
        ' differs from its target.
        Call CalcSkirtDartUptake(FDart, BDart, SDart)
        FCwd = udtSetting.FDartPosition
        BCwd = udtSetting.BDartPosition
        CfWaistPt.X = 0.0
        CfWaistPt.Y = CFront
        ' Center back sits one body width to the left of center front, and the back piece extends
        ' rightward from it by BHip.
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = CBack
        ' The front side waist is the hip point moved in by the side uptake. For example, FHip 10
        ' and SDart 1.1 give X = -8.9.
        FSideWaist.X = -(FHip - SDart)   'May 3/2022 Error formerly -(FHip - FDart)
        FSideWaist.Y = Sideseam
        BSideWaist.X = -(gdBodyWidth - (BHip - SDart))   'May 3/2022
        BSideWaist.Y = Sideseam
        FSideHip.X = -(FHip)
        FSideHip.Y = (FSideWaist.Y - udtSetting.HipDepth)
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = (BSideWaist.Y - udtSetting.HipDepth)

        ' With WaistFit 3, the side waist sits straight above the side hip and the side seam takes
        ' no shaping.
        If udtStyle.WaistFit = 3 Then
            FSideWaist.X = FSideHip.X
            BSideWaist.X = BSideHip.X
        End If

        FWaistLenBefore = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLenBefore = LINELENGTH(CbWaistPt, BSideWaist)

        ' A center drop lowers only the Y of that center waist point. X is reset to the center
        ' line.
        If udtSetting.CfDrop <> 0.0 Then
            CfWaistPt.X = 0.0
            CfWaistPt.Y = CFront - udtSetting.CfDrop
        End If
        If udtSetting.CbDrop <> 0.0 Then
            CbWaistPt.X = -gdBodyWidth
            CbWaistPt.Y = CBack - udtSetting.CbDrop
        End If
        ' LocatePtArc re-places each side waist point using SsDrop and three points: the side
        ' waist, a helper 0.25 above the side hip, and the side hip. The result overwrites the
        ' side waist point itself.
        If udtSetting.SsDrop <> 0.0 Then
            dpP0.X = FSideHip.X : dpP0.Y = FSideHip.Y + 0.25
            Call LocatePtArc(FSideWaist, dpP0, FSideHip, udtSetting.SsDrop, FSideWaist)
            dpP0.X = BSideHip.X : dpP0.Y = BSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP0, BSideHip, udtSetting.SsDrop, BSideWaist)
        End If

        ' The drafted waist lengths are measured after the drops and compared with the targets.
        ' Any excess or shortfall is shared among the darts. For example, front 7.55 against 7.25
        ' with 2 darts widens each dart by 0.15. With zero darts of a kind, that side is left
        ' alone.
        FWaistLen = CalcFrontWaistLength(CfWaistPt, FSideWaist, FDart)
        BWaistLen = CalcBackWaistLength(CbWaistPt, BSideWaist, BDart)
        If (FWaistLen = FWaist) And (BWaistLen = BWaist) Then
        Else
            If udtStyle.NumFWaistDarts > 0 Then
                FDart += (FWaistLen - FWaist) / udtStyle.NumFWaistDarts
            End If
            If udtStyle.NumBWaistDarts > 0 Then
                BDart += (BWaistLen - BWaist) / udtStyle.NumBWaistDarts
            End If
        End If

    End Sub

    ''' <summary>
    ''' Dress variant. Hip and waist come from GetHip and GetWaist, and dart widths from the
    ''' GetFront/BackWaistDartWidth helpers. Unlike the skirt version, it applies no SSMove, drops
    ''' or length correction, and it does not set the gdFrontHip and gdBackHip globals.
    ''' </summary>
    Friend Sub GetDressSkirtDimensions _
        (ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d,
         ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d,
         ByRef FSideHip As Point2d, ByRef BSideHip As Point2d,
         ByRef FWaist As Double, ByRef BWaist As Double,
         ByRef FCwd As Double, ByRef BCwd As Double,
        ByRef FDart As Double, ByRef BDart As Double) 'formerly Sub GetDressSkirtDimensions

        Call GetHip(FHip, BHip)
        Call GetWaist(FWaist, BWaist)
        FDart = GetFrontWaistDartWidth(FWaist, FHip)
        BDart = GetBackWaistDartWidth(BWaist, BHip)
        ' Centers the first front dart on DartPtHorz. For example, DartPtHorz 3.5 and FDart 1.0
        ' give FCwd 3.0.
        FCwd = udtSetting.DartPtHorz - (FDart / 2.0)
        BCwd = udtSetting.BTorsoDartPosition
        Sideseam = udtSetting.FinLength
        CfWaistPt.X = 0.0
        CfWaistPt.Y = udtSetting.FinLength
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = udtSetting.FinLength
        ' The side waist is pulled in a fixed 0.75 from the hip line on both front and back.
        FSideWaist.X = -(FHip - 0.75)
        FSideWaist.Y = udtSetting.FinLength
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = udtSetting.FinLength
        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtSetting.HipDepth
        BSideHip.X = -(gdBodyWidth - BHip)
        ' Back hip height is measured from the front side waist, which here has the same Y
        ' (FinLength) as the back side waist.
        BSideHip.Y = FSideWaist.Y - udtSetting.HipDepth
        If udtStyle.WaistFit = 3 Then
            FSideWaist.X = FSideHip.X
            BSideWaist.X = BSideHip.X
        End If
        ' With BodyType 2, the side waist is placed at the waist width itself instead of the hip
        ' inset, unless WaistFit 3 again squares it above the hip.
        If udtGlobal.BodyType = 2 Then
            FSideWaist.X = -FWaist
            BSideWaist.X = -(gdBodyWidth - BWaist)
            If udtStyle.WaistFit = 3 Then
                FSideWaist.X = FSideHip.X
                BSideWaist.X = BSideHip.X
            End If
        End If

    End Sub
    ''' <summary>
    ''' Knit skirt variant with no darts. The same waist and hip quarters and SSMove shift as
    ''' GetSkirtDimensions are used, but the side waist sits at the waist width, so the whole
    ''' hip-to-waist difference goes into the side seam. The center and side drops are applied as in
    ''' the skirt version.
    ''' </summary>
    Friend Sub GetKnitSkirtDimensions _
        (ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d,
         ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d,
         ByRef FSideHip As Point2d, ByRef BSideHip As Point2d,
         ByRef FWaist As Double, ByRef BWaist As Double) 'formerly Sub GetKnitSkirtDimensions

        If udtSetting.LowWaist = 0.0 Then udtSetting.LowWaist = udtMeas.WaistCir
        Sideseam = udtSetting.FinLength
        FWaist = ((udtSetting.LowWaist + udtSetting.WaistEase) / 4)
        BWaist = ((udtSetting.LowWaist + udtSetting.WaistEase) / 4)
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
        CFront = udtSetting.FinLength
        CBack = udtSetting.FinLength
        Sideseam = udtSetting.FinLength

        gdFrontHip = FHip                'May 1/2023
        gdBackHip = BHip                'May 1/2023

        CfWaistPt.X = 0.0
        CfWaistPt.Y = CFront
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = CBack
        ' No dart uptake is subtracted here. For example, FWaist 7.25 puts the front side waist at
        ' X = -7.25.
        FSideWaist.X = -(FWaist)
        FSideWaist.Y = Sideseam
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = Sideseam
        FSideHip.X = -(FHip)
        FSideHip.Y = (FSideWaist.Y - udtSetting.HipDepth)
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = (BSideWaist.Y - udtSetting.HipDepth)

        If udtStyle.WaistFit = 3 Then
            FSideWaist.X = FSideHip.X
            BSideWaist.X = BSideHip.X
        End If

        FWaistLenBefore = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLenBefore = LINELENGTH(CbWaistPt, BSideWaist)

        If udtSetting.CfDrop <> 0.0 Then
            CfWaistPt.X = 0.0
            CfWaistPt.Y = CFront - udtSetting.CfDrop
        End If
        If udtSetting.CbDrop <> 0.0 Then
            CbWaistPt.X = -gdBodyWidth
            CbWaistPt.Y = CBack - udtSetting.CbDrop
        End If
        If udtSetting.SsDrop <> 0.0 Then
            dpP0.X = FSideHip.X : dpP0.Y = FSideHip.Y + 0.25
            Call LocatePtArc(FSideWaist, dpP0, FSideHip, udtSetting.SsDrop, FSideWaist)
            dpP0.X = BSideHip.X : dpP0.Y = BSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP0, BSideHip, udtSetting.SsDrop, BSideWaist)
        End If
    End Sub

    ''' <summary>
    ''' Measures each drafted waist along its curve and resizes the darts so the seam matches FWaist
    ''' and BWaist. The caller must have set up points and dart sizes first, because it only adjusts
    ''' FDart and BDart.
    ''' </summary>
    Friend Sub TrueFrontBackWaistlines _
        (ByRef FWaist As Double, ByRef BWaist As Double,
         ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d,
         ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d,
         ByRef FDart As Double, ByRef BDart As Double, ByRef FCwd As Double, ByRef BCwd As Double)

        ' Two points 0.25 apart on the waist at the front dart position, together with the side
        ' waist, are handed to LENGTHOFARC. The returned length is then increased by FCwd and
        ' reduced by the total dart uptake.
        dpP0.X = -FCwd : dpP0.Y = CfWaistPt.Y
        dpP1.X = -(FCwd + 0.25) : dpP1.Y = CfWaistPt.Y
        Dim RTrueFWaist As Double = LENGTHOFARC(dpP0, dpP1, FSideWaist)
        ' Front counts other than 2 or 3 are treated as one dart here and in the correction below.
        If udtStyle.NumFWaistDarts = 3 Then
            RTrueFWaist = RTrueFWaist + FCwd - (FDart * 3)
        ElseIf udtStyle.NumFWaistDarts = 2 Then
            RTrueFWaist = RTrueFWaist + FCwd - (FDart * 2)
        Else
            RTrueFWaist = RTrueFWaist + (FCwd) - FDart
        End If
        RTrueFWaist = Math.Round(RTrueFWaist, 3)

        ' For example, arc 6.0, FCwd 3.0 and two 1.0 darts give 7.0. Against FWaist 7.25, each
        ' dart changes by (7.0 - 7.25) / 2 = -0.125, becoming 0.875.
        If udtStyle.NumFWaistDarts = 3 Then
            FDart += (RTrueFWaist - FWaist) / 3
        ElseIf udtStyle.NumFWaistDarts = 2 Then
            FDart += (RTrueFWaist - FWaist) / 2
        Else
            FDart += (RTrueFWaist - FWaist)
        End If

        ' Back points are measured rightward from center back, the mirror of the front.
        dpP0.X = CbWaistPt.X + BCwd : dpP0.Y = CbWaistPt.Y
        dpP1.X = CbWaistPt.X + (BCwd + 0.25) : dpP1.Y = CbWaistPt.Y
        Dim RTrueBWaist As Double = LENGTHOFARC(dpP0, dpP1, BSideWaist)
        ' Back counts other than 1 or 2 are treated as three darts, both here and in the
        ' correction below.
        If udtStyle.NumBWaistDarts = 1 Then
            RTrueBWaist = RTrueBWaist + BCwd - BDart
        ElseIf udtStyle.NumBWaistDarts = 2 Then
            RTrueBWaist = RTrueBWaist + BCwd - (BDart * 2)
        Else
            RTrueBWaist = RTrueBWaist + BCwd - (BDart * 3)
        End If
        RTrueBWaist = Math.Round(RTrueBWaist, 3)

        If udtStyle.NumBWaistDarts = 1 Then
            BDart += (RTrueBWaist - BWaist)
        ElseIf udtStyle.NumBWaistDarts = 2 Then
            BDart += (RTrueBWaist - BWaist) / 2.0
        Else
            BDart += (RTrueBWaist - BWaist) / 3.0
        End If

    End Sub

    ''' <summary>
    ''' Drafts one front dart. Its near leg is FCwd from center front, it is FDart wide, and its
    ''' point lies LFDartLength below the waist at the dart's center. A UStyle other than Dress or
    ''' Skirt leaves the previous module values in place.
    ''' </summary>
    Friend Sub DrawOneFrontSkirtDart()

        Select Case udtStyleText.UStyle
            Case "Dress"
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case "Skirt"
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select

        Call LocateMid(RDart1, LDart1, MidDart1)   'May 10/2022
        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y
        DartPt1.X = -(FCwd + (FDart / 2.0))
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y
        dpP0.X = 0.0
        dpP0.Y = CfWaistPt.Y
        dpP1.X = -FCwd
        dpP1.Y = CfWaistPt.Y
        ' The waist is drawn as center front to the near leg, then far leg to side waist. The dart
        ' opening is left as legs only.
        Call AddLineBP(dpP0, dpP1)
        Call DrawDartLeg(RDart1, DartPt1)
        Call DrawDartLeg(DartPt1, LDart1)
        Call AddLineBP(LDart1, FSideWaist)
        ' Waist seam length without the dart. For example, FCwd 3.0 plus 4.2 from the far leg to
        ' the side gives 7.2.
        gdFWaistLength = FCwd + LINELENGTH(LDart1, FSideWaist)      'Nov 12/2021
        Call TrueFirstFrontDart(RDart1, LDart1, MidDart1, DartPt1)

    End Sub
    ''' <summary>
    ''' Drafts two front darts. The first is placed as in the one-dart routine. The second is
    ''' centered halfway between the first dart's center and the side waist, with the same width and
    ''' a point 0.25 shorter.
    ''' </summary>
    Friend Sub DrawTwoFrontSkirtDarts()

        Select Case udtStyleText.UStyle
            Case "Dress"
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case "Skirt"
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select

        DartPt1.X = -(FCwd + (FDart / 2.0))
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y
        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y

        ' MidDart1 is the first dart's center on the waist line, used as the start for spacing the
        ' second dart.
        MidDart1.X = DartPt1.X 'For the True Front-Back waistline process
        MidDart1.Y = LDart1.Y         'Added May 10/2022
        Call LocateMid(MidDart1, FSideWaist, MidDart2)
        ' The second dart's legs sit half a dart width either side of MidDart2, along the line
        ' toward LDart1, so they follow the waist direction.
        Call Locate(MidDart2, LDart1, FDart / 2.0, RDart2)
        Call Locate(MidDart2, LDart1, -(FDart / 2.0), LDart2)
        Call Locate(MidDart2, LDart1, udtSetting.LFDartLength - 0.25, DartPt2)
        ' The point is turned by -gdRAngle about MidDart2 so it lies across the waist segment
        ' instead of along it. The back routines use the opposite sign because their waist runs
        ' the other way along X.
        Call LinePt(MidDart2, DartPt2, udtSetting.LFDartLength - 0.25, -gdRAngle, DartPt2)

        dpP0.X = 0.0
        dpP0.Y = CfWaistPt.Y
        dpP1.X = -FCwd
        dpP1.Y = CfWaistPt.Y
        Call AddLineBP(dpP0, dpP1)
        Call DrawDartLeg(RDart1, DartPt1)
        Call DrawDartLeg(DartPt1, LDart1)
        Call AddLineBP(LDart1, RDart2)
        Waist1 = LINELENGTH(LDart1, RDart2)                    'Oct 1/2022
        Call DrawDartLeg(RDart2, DartPt2)
        Call DrawDartLeg(LDart2, DartPt2)
        dpP1.X = FSideWaist.X + 0.25
        dpP1.Y = FSideWaist.Y - 0.05
        Call AddLineBP(LDart2, FSideWaist)
        ' Sum of the three waist pieces between the darts, without any dart width.
        gdFWaistLength = FCwd + Waist1 + LINELENGTH(LDart2, FSideWaist)      'Nov 12/2021
        Call TrueFirstFrontDart(RDart1, LDart1, MidDart2, DartPt1)
        Call TrueSecondFrontDart(RDart2, LDart2, MidDart2, DartPt2)

    End Sub

    ''' <summary>
    ''' Drafts three front darts. The run from the first dart's center to the side waist is cut into
    ''' thirds. For example, a run of 6.0 centers dart 2 at 2.0 and dart 3 at 4.0 from the first
    ''' dart. Dart 2's point is 0.25 shorter and dart 3's is 0.5 shorter.
    ''' </summary>
    Friend Sub DrawThreeFrontSkirtDarts()

        Select Case udtStyleText.UStyle
            Case "Dress"
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case "Skirt"
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select

        DartPt1.X = -(FCwd + (FDart / 2.0))
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y
        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y

        MidDart1.X = DartPt1.X
        MidDart1.Y = LDart1.Y                               'Added May 10/2022
        LegLength = LINELENGTH(MidDart1, FSideWaist)                'Added May 10/2022
        Call Locate(MidDart1, FSideWaist, LegLength / 3.0, MidDart2)
        Call Locate(MidDart2, LDart1, FDart / 2.0, RDart2)
        Call Locate(MidDart2, LDart1, -(FDart / 2.0), LDart2)
        Call Locate(MidDart2, LDart1, udtSetting.LFDartLength - 0.25, DartPt2)
        Call LinePt(MidDart2, DartPt2, udtSetting.LFDartLength - 0.25, -gdRAngle, DartPt2)

        Call Locate(MidDart2, FSideWaist, LegLength / 3.0, MidDart3)
        Call Locate(MidDart3, LDart2, FDart / 2.0, RDart3)
        Call Locate(MidDart3, LDart2, -(FDart / 2.0), LDart3)
        Call Locate(MidDart3, LDart2, udtSetting.LFDartLength - 0.5, DartPt3)
        Call LinePt(MidDart3, DartPt3, udtSetting.LFDartLength - 0.5, -gdRAngle, DartPt3)
        dpP0.X = 0.0
        dpP0.Y = CfWaistPt.Y
        dpP1.X = -FCwd
        dpP1.Y = CfWaistPt.Y
        Call AddLineBP(dpP0, dpP1)
        Call DrawDartLeg(RDart1, DartPt1)
        Call DrawDartLeg(DartPt1, LDart1)
        Call AddLineBP(LDart1, RDart2)
        Waist1 = LINELENGTH(LDart1, RDart2)                    'Oct 1/2022
        Call DrawDartLeg(RDart2, DartPt2)
        Call DrawDartLeg(LDart2, DartPt2)
        Call AddLineBP(LDart2, RDart3)
        Waist2 = LINELENGTH(LDart2, RDart3)                    'Oct 1/2022
        Call DrawDartLeg(RDart3, DartPt3)
        Call DrawDartLeg(LDart3, DartPt3)
        Call AddLineBP(LDart3, FSideWaist)
        gdFWaistLength = FCwd + Waist1 + Waist2 + LINELENGTH(LDart3, FSideWaist)      'Nov 12/2021
        Call TrueFirstFrontDart(RDart1, LDart1, MidDart2, DartPt1)
        Call TrueSecondFrontDart(RDart2, LDart2, MidDart2, DartPt2)
        Call TrueSecondFrontDart(RDart3, LDart3, MidDart3, DartPt3)

    End Sub

    ''' <summary>
    ''' Gives the one-dart front corner points to the caller without drawing. The module dimension
    ''' fields are refreshed in the same way as the Draw routines.
    ''' </summary>
    Friend Sub CalcOneFrontSkirtDartPoint(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d)
        Select Case udtStyleText.UStyle
            Case "Dress"
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case "Skirt"
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select
        CenterWaist.X = -(FCwd + FDart)
        CenterWaist.Y = CfWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, FSideWaist) / 3.0
        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y
        DartPt1.X = -(FCwd + (FDart / 2.0))
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y
    End Sub

    ''' <summary>
    ''' Gives the two-dart front points without drawing. Here dart 2 is centered a third of the way
    ''' from the first dart's far leg to the side waist, with a full-length point, whereas
    ''' DrawTwoFrontSkirtDarts uses the midpoint from the first dart's center.
    ''' </summary>
    Friend Sub CalcTwoFrontSkirtDartPoints _
        (ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d,
         ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d)
        Select Case udtStyleText.UStyle
            Case "Dress"
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case "Skirt"
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select
        CenterWaist.X = -(FCwd + FDart)
        CenterWaist.Y = CfWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, FSideWaist) / 3.0
        Call Locate(CenterWaist, FSideWaist, LegLength, MidDart2)
        Call Locate(MidDart2, CenterWaist, FDart / 2.0, RDart2)
        Call Locate(MidDart2, CenterWaist, -(FDart / 2.0), LDart2)
        Call Locate(MidDart2, CenterWaist, udtSetting.LFDartLength, DartPt2)   'Add Jun 12/2022
        Call LinePt(MidDart2, DartPt2, udtSetting.LFDartLength, -gdRAngle, DartPt2)      'Add Jun 12/2022
        DartPt1.X = -(FCwd + (FDart / 2.0))
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y
        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y
    End Sub

    ''' <summary>
    ''' Drafts one back dart. LDart1 is BCwd from center back, RDart1 is one dart width farther
    ''' toward the side, and the point's depth is measured from the side waist height.
    ''' </summary>
    Friend Sub DrawOneBackSkirtDart()
        Select Case udtStyleText.UStyle
            Case "Dress"
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case "Skirt"
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select
        CenterWaist.X = -(gdBodyWidth - (BCwd + BDart))
        CenterWaist.Y = CbWaistPt.Y
        LDart1.X = CbWaistPt.X + BCwd
        LDart1.Y = CbWaistPt.Y
        DartPt1.X = -(gdBodyWidth - (BCwd + (BDart / 2.0)))
        DartPt1.Y = BSideWaist.Y - udtSetting.LBDartLength
        RDart1.X = -(gdBodyWidth - (BCwd + BDart))
        RDart1.Y = CbWaistPt.Y

        Call LocateMid(RDart1, LDart1, MidDart1)   'May 10/2022
        dpP0.X = -gdBodyWidth
        dpP0.Y = CbWaistPt.Y
        dpP1.X = CbWaistPt.X + BCwd
        dpP1.Y = CbWaistPt.Y
        Call AddLineBP(dpP0, dpP1)
        Call DrawDartLeg(LDart1, DartPt1)
        Call DrawDartLeg(RDart1, DartPt1)
        Call AddLineBP(RDart1, BSideWaist)
        ' Back waist seam length without the dart: BCwd plus the far-leg-to-side segment.
        gdBWaistLength = BCwd + LINELENGTH(RDart1, BSideWaist)      'Nov 12/2021
        Call TrueFirstBackDart(RDart1, LDart1, MidDart1, DartPt1)

    End Sub

    ''' <summary>
    ''' Drafts two back darts. Dart 2 is centered midway between dart 1's center and the back side
    ''' waist, with its point 0.25 shorter.
    ''' </summary>
    Friend Sub DrawTwoBackSkirtDarts()
        Select Case udtStyleText.UStyle
            Case "Dress"
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case "Skirt"
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select
        LDart1.X = CbWaistPt.X + BCwd                  'Nov 12/2021
        LDart1.Y = CbWaistPt.Y
        DartPt1.X = -(gdBodyWidth - (BCwd + (BDart / 2.0)))
        DartPt1.Y = BSideWaist.Y - udtSetting.LBDartLength

        RDart1.X = -(gdBodyWidth - (BCwd + (BDart)))
        RDart1.Y = CbWaistPt.Y

        MidDart1.X = DartPt1.X 'For the True Front-Back waistline process
        MidDart1.Y = LDart1.Y         'Added May 10/2022
        Call LocateMid(MidDart1, BSideWaist, MidDart2)
        Call Locate(MidDart2, LDart1, BDart / 2.0, LDart2)
        Call Locate(MidDart2, LDart1, -(BDart / 2.0), RDart2)
        Call Locate(MidDart2, LDart1, udtSetting.LBDartLength - 0.25, DartPt2)
        Call LinePt(MidDart2, DartPt2, udtSetting.LBDartLength - 0.25, gdRAngle, DartPt2)

        ' The two legs of dart 2 can differ in length because the point is set square to a sloping
        ' waist. RDart2 is moved along its leg by the difference; for example, legs of 5.0 and 4.9
        ' shift it by 0.1, so both legs match when sewn.
        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)
        RDartLen = LDartLen - RDartLen
        Call Locate(RDart2, DartPt2, -RDartLen, RDart2)
        dpP1.X = CbWaistPt.X + BCwd
        dpP1.Y = CbWaistPt.Y
        Call AddLineBP(CbWaistPt, dpP1)
        Call DrawDartLeg(LDart1, DartPt1)
        Call DrawDartLeg(RDart1, DartPt1)
        Call AddLineBP(RDart1, LDart2)
        Waist1 = LINELENGTH(RDart1, LDart2)                    'Oct 1/2022
        Call DrawDartLeg(LDart2, DartPt2)
        Call DrawDartLeg(RDart2, DartPt2)
        Call AddLineBP(RDart2, BSideWaist)
        gdBWaistLength = BCwd + Waist1 + LINELENGTH(RDart2, BSideWaist)      'Nov 12/2021
        Call TrueFirstBackDart(RDart1, LDart1, MidDart2, DartPt1)
        Call TrueSecondBackDart(RDart2, LDart2, MidDart2, DartPt2)

    End Sub

    ''' <summary>
    ''' Drafts three back darts. The run from dart 1's center to the side waist is split in thirds
    ''' as in the front. Only dart 2's legs are evened out.
    ''' </summary>
    Friend Sub DrawThreeBackSkirtDarts()
        Select Case udtStyleText.UStyle
            Case "Dress"
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case "Skirt"
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select

        LDart1.X = CbWaistPt.X + BCwd               'Nov 12/2021
        LDart1.Y = CbWaistPt.Y
        DartPt1.X = -(gdBodyWidth - (BCwd + (BDart / 2.0)))
        DartPt1.Y = BSideWaist.Y - udtSetting.LBDartLength
        RDart1.X = -(gdBodyWidth - (BCwd + (BDart)))
        RDart1.Y = CbWaistPt.Y

        MidDart1.X = DartPt1.X 'For the True Front-Back waistline process
        MidDart1.Y = LDart1.Y         'Added May 10/2022
        LegLength = LINELENGTH(MidDart1, BSideWaist)                'Added Jun 19/2023
        Call Locate(MidDart1, BSideWaist, LegLength / 3.0, MidDart2)
        Call Locate(MidDart2, LDart1, BDart / 2.0, LDart2)
        Call Locate(MidDart2, LDart1, -(BDart / 2.0), RDart2)
        Call Locate(MidDart2, LDart1, udtSetting.LBDartLength - 0.25, DartPt2)
        Call LinePt(MidDart2, DartPt2, udtSetting.LBDartLength - 0.25, gdRAngle, DartPt2)

        Call Locate(MidDart2, BSideWaist, LegLength / 3.0, MidDart3)    'Added Jun 19/2023
        Call Locate(MidDart3, LDart2, BDart / 2.0, LDart3)     'Added Jun 19/2023
        Call Locate(MidDart3, LDart2, -(BDart / 2.0), RDart3)     'Added Jun 19/2023
        Call Locate(MidDart3, LDart2, udtSetting.LBDartLength - 0.5, DartPt3)     'Added Jun 19/2023
        Call LinePt(MidDart3, DartPt3, udtSetting.LBDartLength - 0.5, gdRAngle, DartPt3)     'Added Jun 19/2023

        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)
        RDartLen = LDartLen - RDartLen
        Call Locate(RDart2, DartPt2, -RDartLen, RDart2)
        dpP1.X = CbWaistPt.X + BCwd
        dpP1.Y = CbWaistPt.Y
        Call AddLineBP(CbWaistPt, dpP1)
        Call DrawDartLeg(LDart1, DartPt1)
        Call DrawDartLeg(RDart1, DartPt1)
        Call AddLineBP(RDart1, LDart2)
        Waist1 = LINELENGTH(RDart1, LDart2)                    'Oct 1/2022
        Call DrawDartLeg(LDart2, DartPt2)
        Call DrawDartLeg(RDart2, DartPt2)
        Call AddLineBP(RDart2, LDart3)                                 'Added Jun 19/2023
        Waist2 = LINELENGTH(RDart2, LDart3)                                'Added Jun 19/2023
        Call DrawDartLeg(LDart3, DartPt3)
        Call DrawDartLeg(RDart3, DartPt3)
        Call AddLineBP(RDart3, BSideWaist)                                 'Revised Jun 19/2023
        gdBWaistLength = BCwd + Waist1 + Waist2 + LINELENGTH(RDart3, BSideWaist)      'Nov 12/2021
        Call TrueFirstBackDart(RDart1, LDart1, MidDart2, DartPt1)
        Call TrueSecondBackDart(RDart2, LDart2, MidDart2, DartPt2)
        Call TrueThirdBackDart(RDart3, LDart3, MidDart3, DartPt3)

    End Sub

    ''' <summary>
    ''' Gives the two-dart back points without drawing. Dart 2 is centered a third of the way from
    ''' the first dart's far leg toward the side, and its point is placed straight below that center
    ''' at the same depth as dart 1.
    ''' </summary>
    Friend Sub CalcTwoBackSkirtDartPoints _
        (ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d,
         ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d)
        Select Case udtStyleText.UStyle
            Case "Dress"
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case "Skirt"
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select
        CenterWaist.X = -(gdBodyWidth - (BCwd + BDart))
        CenterWaist.Y = CbWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3.0

        Call Locate(CenterWaist, BSideWaist, LegLength, MidDart2)
        Call Locate(MidDart2, CenterWaist, -(BDart / 2.0), RDart2)
        Call Locate(MidDart2, CenterWaist, BDart / 2.0, LDart2)
        ' Dart 2's point is dropped vertically from MidDart2 here, rather than turned square to
        ' the waist as in the Draw routines.
        DartPt2.X = MidDart2.X
        DartPt2.Y = BSideWaist.Y - udtSetting.LBDartLength
        LDart1.X = CbWaistPt.X + BCwd
        LDart1.Y = CbWaistPt.Y
        DartPt1.X = -(gdBodyWidth - (BCwd + (BDart / 2.0)))
        DartPt1.Y = BSideWaist.Y - udtSetting.LBDartLength
        RDart1.X = -(gdBodyWidth - (BCwd + (BDart)))
        RDart1.Y = CbWaistPt.Y
        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)
        RDartLen = LDartLen - RDartLen
        Call Locate(RDart2, DartPt2, -RDartLen, RDart2)

    End Sub
    ''' <summary>
    ''' Gives the three-dart back points without drawing. Darts 2 and 3 are centered at one and two
    ''' thirds of the run from the first dart's far leg to the side waist.
    ''' </summary>
    Friend Sub CalcThreeBackSkirtDartPoints _
        (ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d,
         ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d,
         ByRef RDart3 As Point2d, ByRef LDart3 As Point2d, ByRef DartPt3 As Point2d)
        Select Case udtStyleText.UStyle
            Case "Dress"
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)
            Case "Skirt"
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select
        CenterWaist.X = -(gdBodyWidth - (BCwd + BDart))
        CenterWaist.Y = CbWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3.0
        ' MidDart3 is LegLength in from BSideWaist, and MidDart2 is LegLength out from
        ' CenterWaist.
        Call Locate(BSideWaist, CenterWaist, LegLength, MidDart3)
        Call Locate(CenterWaist, BSideWaist, LegLength, MidDart2)
        Call Locate(MidDart2, CenterWaist, -(BDart / 2.0), RDart2)
        Call Locate(MidDart2, CenterWaist, BDart / 2.0, LDart2)
        Call Locate(MidDart3, BSideWaist, -(BDart / 2.0), LDart3)
        Call Locate(MidDart3, BSideWaist, BDart / 2.0, RDart3)
        LDart1.X = CbWaistPt.X + BCwd
        LDart1.Y = CbWaistPt.Y
        DartPt1.X = -(gdBodyWidth - (BCwd + (BDart / 2.0)))
        DartPt1.Y = BSideWaist.Y - udtSetting.LBDartLength
        RDart1.X = -(gdBodyWidth - (BCwd + (BDart)))
        RDart1.Y = CbWaistPt.Y
        DartPt2.X = MidDart2.X
        ' Darts 2 and 3 are made 1.0 and 1.5 shorter than LBDartLength, with their points directly
        ' below their centers.
        DartPt2.Y = BSideWaist.Y - (udtSetting.LBDartLength - 1.0)
        DartPt3.X = MidDart3.X
        DartPt3.Y = BSideWaist.Y - (udtSetting.LBDartLength - 1.5)
        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)
        RDartLen = LDartLen - RDartLen
        Call Locate(RDart2, DartPt2, -RDartLen, RDart2)
    End Sub

    ''' <summary>
    ''' Elastic-waist front. Skirt dimensions are used with the dart width halved. Points for a
    ''' second dart, a third of the way toward the side, are returned through the ByRef arguments,
    ''' but only the first dart is drawn and trued. FSideWaist is the caller's point, filled by
    ''' GetSkirtDimensions.
    ''' </summary>
    Friend Sub DrawElasticFrontSkirtDarts _
        (ByRef FSideWaist As Point2d, ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d,
         ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d)
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        ' The halving follows the recalculation in GetSkirtDimensions, which resets FDart whenever
        ' NumFWaistDarts is above zero, so repeated calls do not compound it.
        FDart /= 2
        Dim MidPt As Point2d
        Dim RDartPtF As New Point2d
        RDartPtF.X = -(udtSetting.FDartPosition + FDart)
        RDartPtF.Y = CfWaistPt.Y
        Dim LegLength As Double = LINELENGTH(RDartPtF, FSideWaist) / 3.0
        Call Locate(RDartPtF, FSideWaist, LegLength, MidPt)
        Call Locate(MidPt, RDartPtF, FDart / 2.0, RDart2)
        Call Locate(MidPt, RDartPtF, -(FDart / 2.0), LDart2)
        Call Locate(MidPt, RDartPtF, udtSetting.LFDartLength, DartPt2)
        Call LinePt(MidPt, DartPt2, udtSetting.LFDartLength, -gdRAngle, DartPt2)

        RDart1.X = CfWaistPt.X - udtSetting.FDartPosition
        RDart1.Y = CfWaistPt.Y
        DartPt1.X = RDart1.X - (FDart / 2.0)
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        LDart1.X = RDart1.X - FDart
        LDart1.Y = CfWaistPt.Y
        Call AddLineBP(CfWaistPt, RDart1)
        WaistLen1 = LINELENGTH(CfWaistPt, RDart1)
        Call DrawDartLeg(RDart1, DartPt1)
        Call DrawDartLeg(DartPt1, LDart1)
        Call AddLineBP(FSideWaist, LDart1)
        WaistLen2 = LINELENGTH(FSideWaist, LDart1)
        ' Waist length is the two straight pieces either side of the single drawn dart.
        gdFWaistLength = WaistLen1 + WaistLen2
        Call TrueFirstFrontDart(RDart1, LDart1, MidPt, DartPt1)
    End Sub

    ''' <summary>
    ''' Elastic-waist back. The dart width is halved and the second-dart points are computed only
    ''' into locals, which hide the module fields. Only the first dart is drawn. BSideWaist is the
    ''' caller's point, filled by GetSkirtDimensions.
    ''' </summary>
    Friend Sub DrawElasticBackSkirtDarts _
        (ByRef BSideWaist As Point2d)
        Dim RDartPtB As New Point2d
        Dim MidPt As Point2d
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        BDart /= 2
        RDartPtB.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDartPtB.Y = CbWaistPt.Y
        Dim LegLength As Double = LINELENGTH(RDartPtB, BSideWaist) / 3.0
        Call Locate(RDartPtB, BSideWaist, LegLength, MidPt)
        Dim RDartLen As Double, LDartLen As Double
        Dim RDart1 As Point2d, LDart1 As Point2d, DartPt1 As Point2d
        Dim RDart2 As Point2d, LDart2 As Point2d, DartPt2 As Point2d
        Dim dpP0 As Point2d
        Call Locate(MidPt, RDartPtB, -(BDart / 2.0), LDart2)
        Call Locate(MidPt, RDartPtB, BDart / 2.0, RDart2)
        DartPt2.X = MidPt.X
        DartPt2.Y = CbWaistPt.Y - udtSetting.LBDartLength

        LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
        LDart1.Y = CbWaistPt.Y
        DartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart / 2.0))
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength
        RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart))
        RDart1.Y = CbWaistPt.Y
        ' Here LDart2, not RDart2, is moved to even out the two legs of dart 2. This is the mirror
        ' of the non-elastic back routines.
        RDartLen = LINELENGTH(LDart2, DartPt2)
        LDartLen = LINELENGTH(RDart2, DartPt2)
        RDartLen = LDartLen - RDartLen
        Call Locate(LDart2, DartPt2, -RDartLen, LDart2)
        dpP0.X = CbWaistPt.X + udtSetting.BDartPosition
        dpP0.Y = CbWaistPt.Y
        Call AddLineBP(CbWaistPt, dpP0)
        WaistLen1 = LINELENGTH(CbWaistPt, dpP0)
        Call DrawDartLeg(LDart1, DartPt1)
        Call DrawDartLeg(RDart1, DartPt1)
        Call AddLineBP(RDart1, BSideWaist)
        WaistLen2 = LINELENGTH(RDart1, BSideWaist)
        gdBWaistLength = WaistLen1 + WaistLen2
        Call TrueFirstBackDart(RDart1, LDart1, MidPt, DartPt1)
    End Sub

    ''' <summary>
    ''' Splits the hip-to-waist difference across the front darts, the back darts and the side
    ''' seams. For example, hip 38+2 and waist 28+1 give RSWC = 20 - 14.5 = 5.5. With SSMove 0, each
    ''' of two front darts gets 5.5 * 0.3 / 2 = 0.825, and SDart gets 5.5 * 0.4 / 2 = 1.1.
    ''' </summary>
    Friend Sub CalcSkirtDartUptake(ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)
        Dim RSWC As Double
        Dim RFDartPercent As Double, RBDartPercent As Double, RSDartPercent As Double

        ' Garment type 5 uses the natural waist measurement; all others use LowWaist.
        Select Case giGarmentType
            Case 5
                RSWC = ((udtMeas.HipCir + udtSetting.HipEase) / 2.0) - ((udtMeas.WaistCir + udtSetting.WaistEase) / 2.0)
            Case Else
                RSWC = ((udtMeas.HipCir + udtSetting.HipEase) / 2.0) - ((udtSetting.LowWaist + udtSetting.WaistEase) / 2.0)
        End Select
        ' The three shares add up to 1.0 in every branch. A positive SSMove shifts dart share to
        ' the back and a negative one to the front, while the side keeps 0.4.
        If udtSetting.SSMove = 0 Then
            RFDartPercent = 0.3
            RBDartPercent = 0.3
            RSDartPercent = 0.4
        ElseIf udtSetting.SSMove < 0 Then
            RFDartPercent = 0.4
            RBDartPercent = 0.2
            RSDartPercent = 0.4
        ElseIf udtSetting.SSMove > 0 Then
            RFDartPercent = 0.2
            RBDartPercent = 0.4
            RSDartPercent = 0.4
        End If
        ' With zero darts of a kind, that ByRef value is left as the caller passed it.
        If udtStyle.NumFWaistDarts > 0 Then
            FDart = Math.Round((RSWC * RFDartPercent) / udtStyle.NumFWaistDarts, 3)
        End If
        If udtStyle.NumBWaistDarts > 0 Then
            BDart = Math.Round((RSWC * RBDartPercent) / udtStyle.NumBWaistDarts, 3)
        End If
        ' SDart is half the side share because GetSkirtDimensions takes it in at both the front
        ' and back side waist.
        SDart = Math.Round((RSWC * RSDartPercent) / 2.0, 3)

    End Sub

End Module
