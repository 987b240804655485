''' <summary>
''' Builds the waist-and-hip framework for skirt and dress-skirt pattern pieces, then places, sizes
''' and draws the front and back waist darts on it. Each Draw and Calc routine first calls
''' GetSkirtDimensions, which picks a dress, knit or woven calculation from the garment type and
''' style. That call fills the module's shared fields with the centre waist points, side waist and
''' hip points, dart positions and dart widths. The front runs from centre front at X = 0 toward
''' negative X, and the back is measured from centre back at X = -gdBodyWidth; the waist sits at Y =
''' FinLength with the hip HipDepth below it. Most Draw routines emit lines and dart legs, store the
''' seam length in gdFWaistLength or gdBWaistLength and pass the darts to the True...Dart routines,
''' while Calc routines only return points through ByRef arguments. Every routine reuses the same
''' module fields, so values from one call stay visible to the next until overwritten.
''' </summary>
Module modCalcSkirtDarts

    ''' <summary>
    ''' Quarter hip widths for front and back. GetSkirtDimensions and the knit variant fill them
    ''' from HipCir plus HipEase; GetDressSkirtDimensions fills them through GetHip.
    ''' </summary>
    Private FHip As Double = 0
    Private BHip As Double = 0
    Private FWaist As Double = 0
    Private BWaist As Double = 0
    ''' <summary>
    ''' Waist segment lengths used only by the elastic routines: centre to the first dart, and the
    ''' first dart to the side.
    ''' </summary>
    Private WaistLen1 As Double = 0
    Private WaistLen2 As Double = 0
    ''' <summary>
    ''' Corner points of the block. The Draw and Calc routines pass these fields into
    ''' GetSkirtDimensions, whose same-named ByRef parameters shadow them, so the computed points
    ''' land here.
    ''' </summary>
    Private FSideWaist As Point2d = Nothing
    Private BSideWaist As Point2d = Nothing
    Private FSideHip As Point2d = Nothing
    Private BSideHip As Point2d = Nothing
    Private CfWaistPt As Point2d = Nothing
    Private CbWaistPt As Point2d = Nothing
    ''' <summary>
    ''' Distance from the centre line to the first dart's near leg, on the front and on the back
    ''' waist.
    ''' </summary>
    Private FCwd As Double = 0
    Private BCwd As Double = 0
    ''' <summary>
    ''' Sideseam, CFront and CBack hold the finished length, which is the waist Y before any drop is
    ''' subtracted.
    ''' </summary>
    Private Sideseam As Double = 0
    Private CFront As Double = 0
    Private CBack As Double = 0
    Private LeftTop As Point2d = Nothing
    Private LeftBot As Point2d = Nothing
    Private RightTop As Point2d = Nothing
    Private RightBot As Point2d = Nothing
    ''' <summary>
    ''' Per-dart widths for back and front, plus SDart, the amount each side waist is pulled in from
    ''' the hip line; see CalcSkirtDartUptake.
    ''' </summary>
    Private BDart As Double = 0
    Private FDart As Double = 0
    Private SDart As Double = 0
    ''' <summary>
    ''' Scratch points reused for line ends and for helper points that steer a curve; nothing relies
    ''' on their values between calls.
    ''' </summary>
    Private dpP0 As Point2d = Nothing
    Private dpP1 As Point2d = Nothing
    Private dpP2 As Point2d = Nothing
    ''' <summary>
    ''' Leg lengths of the second back dart, used to even out its two legs; RDartLen ends up holding
    ''' their difference.
    ''' </summary>
    Private RDartLen As Double = 0
    Private LDartLen As Double = 0
    ''' <summary>
    ''' Dart n is RDartn, LDartn and its point DartPtn. On the front, R is the leg nearer centre
    ''' front; on the back, L is the leg nearer centre back and R the leg toward the side.
    ''' </summary>
    Private RDart1 As Point2d = Nothing
    Private LDart1 As Point2d = Nothing
    Private DartPt1 As Point2d = Nothing
    Private RDart2 As Point2d = Nothing
    Private LDart2 As Point2d = Nothing
    Private DartPt2 As Point2d = Nothing
    Private RDart3 As Point2d = Nothing
    Private LDart3 As Point2d = Nothing
    Private DartPt3 As Point2d = Nothing
    Private RDart4 As Point2d = Nothing
    Private LDart4 As Point2d = Nothing
    Private DartPt4 As Point2d = Nothing
    ''' <summary>
    ''' Waist points at each dart's centre, from which later darts are spaced toward the side.
    ''' </summary>
    Private MidDart1 As Point2d = Nothing
    Private MidDart2 As Point2d = Nothing
    Private MidDart3 As Point2d = Nothing
    Private MidDart4 As Point2d = Nothing
    ''' <summary>
    ''' Waist segments between consecutive darts, summed into gdFWaistLength or gdBWaistLength so
    ''' dart intake is never counted.
    ''' </summary>
    Private Waist1 As Double = 0
    Private Waist2 As Double = 0
    Private Waist3 As Double = 0
    ''' <summary>
    ''' Measured waist lengths compared against FWaist and BWaist to resize darts.
    ''' </summary>
    Private FWaistLen As Double = 0
    Private BWaistLen As Double = 0
    ''' <summary>
    ''' Waist point at the first dart's leg farther from the centre line; the Calc and elastic
    ''' routines space later darts from here.
    ''' </summary>
    Private CenterWaist As Point2d = Nothing
    ''' <summary>
    ''' Scratch distance: a dart leg length in the X-dart routines, or the waist span divided into
    ''' dart spacings elsewhere.
    ''' </summary>
    Private LegLength As Double = 0

    ''' <summary>
    ''' Fills the pattern framework for the current garment. Dress and Sheath, the listed Bodice
    ''' styles and the Anarkali JacketDress go to GetDressSkirtDimensions; skirts whose stretch type
    ''' is above Body go to GetKnitSkirtDimensions. Both exit early. Every other case falls through
    ''' to the woven calculation below. Results go to whatever variables the caller passes, while
    ''' FHip, BHip, SDart, CFront, CBack and the gdFrontHip/gdBackHip globals are written directly.
    ''' </summary>
    Friend Sub GetSkirtDimensions(ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d,
                                 ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d,
                                 ByRef FSideHip As Point2d, ByRef BSideHip As Point2d,
                                 ByRef FCwd As Double, ByRef BCwd As Double,
                                 ByRef FWaist As Double, ByRef BWaist As Double,
                                 ByRef FDart As Double, ByRef BDart As Double)

        ' Only the named styles route to the dress calculation; other Bodice or JacketDress styles
        ' fall through to the woven path.
        Select Case giGarmentType
            Case GarmentTypes.Bodice
                Select Case udtStyleText.UStyle
                    Case "Bodice Sloper", "Strapless Bodice"
                        GetDressSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip,
                                        FCwd, BCwd, FWaist, BWaist, FDart, BDart)
                        Exit Sub
                End Select
            Case GarmentTypes.JacketDress
                Select Case udtStyleText.UStyle
                    Case "Anarkali"
                        GetDressSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip,
                                        FCwd, BCwd, FWaist, BWaist, FDart, BDart)
                        Exit Sub
                End Select
            Case GarmentTypes.Dress, GarmentTypes.Sheath
                GetDressSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip,
                                        FCwd, BCwd, FWaist, BWaist, FDart, BDart)
                Exit Sub
            Case GarmentTypes.Skirt
                ' On the knit path FCwd, BCwd, FDart and BDart are not written, so they keep the
                ' caller's values.
                If udtSetting.StretchType > StretchMeasType.Body Then
                    GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
                    Exit Sub
                End If
            ' Jacket and Lingerie have empty cases and fall through to the woven calculation.
            Case GarmentTypes.Jacket

            Case GarmentTypes.Lingerie

        End Select

        ' A zero low waist is replaced by the waist circumference and written back into
        ' udtSetting, so the default persists for later calls and for CalcSkirtDartUptake.
        If udtSetting.LowWaist = 0 Then
            udtSetting.LowWaist = udtMeas.WaistCir
        End If
        Sideseam = udtSetting.FinLength

        'Front and Back Waist
        FWaist = (udtSetting.LowWaist + udtSetting.WaistEase) / 4
        ' Both waist quarters start equal at (LowWaist + WaistEase) / 4, e.g. (28 + 1) / 4 = 7.25.
        BWaist = (udtSetting.LowWaist + udtSetting.WaistEase) / 4

        ' Both nonzero branches amount to FWaist += SSMove and BWaist -= SSMove, moving width
        ' between front and back while keeping their sum. SSMove 0.5 turns 7.25/7.25 into
        ' 7.75/6.75, and -0.5 turns it into 6.75/7.75.
        If udtSetting.SSMove = 0 Then
            'leave as is
        ElseIf udtSetting.SSMove > 0 Then
            FWaist += udtSetting.SSMove
            BWaist -= udtSetting.SSMove
        ElseIf udtSetting.SSMove < 0 Then
            FWaist += udtSetting.SSMove
            BWaist += Math.Abs(udtSetting.SSMove)
        End If

        ' Hip quarters use the same split and the same shift as the waist, so front plus back
        ' always totals half the eased hip.
        FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4
        BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4

        If udtSetting.SSMove = 0 Then
            'leave as is
        ElseIf udtSetting.SSMove > 0 Then
            FHip += udtSetting.SSMove
            BHip -= udtSetting.SSMove
        ElseIf udtSetting.SSMove < 0 Then
            FHip += udtSetting.SSMove
            BHip += Math.Abs(udtSetting.SSMove)
        End If

        ' Centre front, centre back and side seam all start at the finished length; the drops
        ' below are subtracted from these.
        CFront = udtSetting.FinLength
        CBack = udtSetting.FinLength
        Sideseam = udtSetting.FinLength
        gdFrontHip = FHip
        gdBackHip = BHip

        ' Dart widths depend on LowWaist, so this call must come after the default above. FCwd and
        ' BCwd then come straight from the dart position settings.
        CalcSkirtDartUptake(FDart, BDart, SDart)
        FCwd = udtSetting.FDartPosition
        BCwd = udtSetting.BDartPosition

        CfWaistPt.X = 0
        CfWaistPt.Y = CFront
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = CBack

        ' The side waist sits SDart inside the hip line. Example: FHip 10 and SDart 1.1 give
        ' FSideWaist.X = -8.9. The back is mirrored from centre back, so gdBodyWidth 20 and BHip
        ' 10 give BSideWaist.X = -(20 - 8.9) = -11.1.
        FSideWaist.X = -(FHip - SDart)
        FSideWaist.Y = Sideseam
        BSideWaist.X = -(gdBodyWidth - (BHip - SDart))
        BSideWaist.Y = Sideseam

        ' Hip points sit at the full hip width. Y runs upward, so the hip lies HipDepth below each
        ' side waist.
        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtSetting.HipDepth
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = BSideWaist.Y - udtSetting.HipDepth

        ' Drops lower only the centre waist points; X stays on the centre lines.
        If udtSetting.CfDrop <> 0 Then
            CfWaistPt.X = 0
            CfWaistPt.Y = CFront - udtSetting.CfDrop
        End If

        If udtSetting.CbDrop <> 0 Then
            CbWaistPt.X = -gdBodyWidth
            CbWaistPt.Y = CBack - udtSetting.CbDrop
        End If

        ' LocatePtArc receives the side waist, a helper 0.25 above the side hip on the same
        ' vertical, the side hip and SsDrop, and writes its result back into the side waist point.
        ' dpP0 is then reused for the back.
        If udtSetting.SsDrop <> 0 Then
            dpP0.X = FSideHip.X
            dpP0.Y = FSideHip.Y + 0.25
            LocatePtArc(FSideWaist, dpP0, FSideHip, udtSetting.SsDrop, FSideWaist)
            dpP0.X = BSideHip.X
            dpP0.Y = BSideHip.Y + 0.25
            LocatePtArc(BSideWaist, dpP0, BSideHip, udtSetting.SsDrop, BSideWaist)
        End If

        ' Waist lengths measured after the drops are compared against the targets, and any
        ' difference is spread evenly over the waist darts. Example: FWaistLen 8.25, FWaist 7.75
        ' and two front darts add 0.25 to each FDart. With a dart count of zero nothing is added.
        FWaistLen = CalcFrontWaistLength(CfWaistPt, FSideWaist, FDart)
        BWaistLen = CalcBackWaistLength(CbWaistPt, BSideWaist, BDart)

        ' The test is an exact Double comparison. If either side differs, both sides run the
        ' adjustment; a side with zero difference gains nothing.
        If FWaistLen = FWaist And BWaistLen = BWaist Then
            'leave as is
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
    ''' Dress and bodice variant. Hip and waist quarters come from GetHip and GetWaist, and dart
    ''' widths from the dart-width helpers. The front dart is centred on the bust point: BustPoint
    ''' 3.5 and FDart 1 give FCwd = 3, so the dart spans X -3 to -4 with its centre at -3.5. Unlike
    ''' the woven path it applies no drops, sets no SDart and leaves CFront and CBack alone.
    ''' </summary>
    Friend Sub GetDressSkirtDimensions(ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d,
                                 ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d,
                                 ByRef FSideHip As Point2d, ByRef BSideHip As Point2d,
                                 ByRef FCwd As Double, ByRef BCwd As Double,
                                 ByRef FWaist As Double, ByRef BWaist As Double,
                                 ByRef FDart As Double, ByRef BDart As Double)

        GetHip(FHip, BHip)

        GetWaist(FWaist, BWaist)

        FDart = GetFrontWaistDartWidth(FWaist, FHip)
        BDart = GetBackWaistDartWidth(BWaist, BHip)

        FCwd = udtMeas.BustPoint - FDart / 2
        BCwd = udtSetting.BTorsoDartPosition

        Sideseam = udtSetting.FinLength

        CfWaistPt.X = 0
        CfWaistPt.Y = udtSetting.FinLength

        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = udtSetting.FinLength

        ' With ULength 1, a side that has no waist darts takes the whole reduction at the side
        ' seam, placing the side waist at the waist quarter. Every other case pulls the side waist
        ' a fixed 0.75 in from the hip.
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

        FSideWaist.Y = udtSetting.FinLength
        BSideWaist.Y = udtSetting.FinLength

        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtSetting.HipDepth
        BSideHip.X = -(gdBodyWidth - BHip)
        ' Back hip Y is taken from the front side waist Y; both equal FinLength at this point, so
        ' the result matches the back.
        BSideHip.Y = FSideWaist.Y - udtSetting.HipDepth

        ' Style T1110-W puts each side waist straight above its hip point, removing side seam
        ' shaping.
        Select Case udtStyle.StyleName
            Case "T1110-W"
                FSideWaist.X = -FHip
                BSideWaist.X = -(gdBodyWidth - BHip)
        End Select

    End Sub

    ''' <summary>
    ''' Knit version of the woven calculation: the same LowWaist default, quarters, side seam shift
    ''' and drops, but no darts. The side waist sits at the waist quarter itself, so the whole
    ''' hip-to-waist difference is taken at the side seams; FHip 10 and FWaist 7.25 give 2.75 of
    ''' shaping per front side. FCwd, BCwd, FDart and BDart are never written here.
    ''' </summary>
    Friend Sub GetKnitSkirtDimensions(ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d,
                                 ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d,
                                 ByRef FSideHip As Point2d, ByRef BSideHip As Point2d,
                                 ByRef FWaist As Double, ByRef BWaist As Double)

        If udtSetting.LowWaist = 0 Then
            udtSetting.LowWaist = udtMeas.WaistCir
        End If
        Sideseam = udtSetting.FinLength

        'Front and Back Waist
        FWaist = (udtSetting.LowWaist + udtSetting.WaistEase) / 4
        BWaist = (udtSetting.LowWaist + udtSetting.WaistEase) / 4

        ' Same shift rule as in GetSkirtDimensions; a change to one should be mirrored in the
        ' other so knit and woven blocks agree.
        If udtSetting.SSMove = 0 Then
            'leave as is
        ElseIf udtSetting.SSMove > 0 Then
            FWaist += udtSetting.SSMove
            BWaist -= udtSetting.SSMove
        ElseIf udtSetting.SSMove < 0 Then
            FWaist += udtSetting.SSMove
            BWaist += Math.Abs(udtSetting.SSMove)
        End If

        FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4
        BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4

        If udtSetting.SSMove = 0 Then
            'leave as is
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
        gdFrontHip = FHip
        gdBackHip = BHip

        CfWaistPt.X = 0
        CfWaistPt.Y = CFront
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = CBack

        FSideWaist.X = -FWaist
        FSideWaist.Y = Sideseam
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = Sideseam

        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtSetting.HipDepth
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = BSideWaist.Y - udtSetting.HipDepth

        If udtSetting.CfDrop <> 0 Then
            CfWaistPt.X = 0
            CfWaistPt.Y = CFront - udtSetting.CfDrop
        End If

        If udtSetting.CbDrop <> 0 Then
            CbWaistPt.X = -gdBodyWidth
            CbWaistPt.Y = CBack - udtSetting.CbDrop
        End If

        ' The side seam drop works as in GetSkirtDimensions, reusing dpP0 as the helper above each
        ' hip point.
        If udtSetting.SsDrop <> 0 Then
            dpP0.X = FSideHip.X
            dpP0.Y = FSideHip.Y + 0.25
            LocatePtArc(FSideWaist, dpP0, FSideHip, udtSetting.SsDrop, FSideWaist)
            dpP0.X = BSideHip.X
            dpP0.Y = BSideHip.Y + 0.25
            LocatePtArc(BSideWaist, dpP0, BSideHip, udtSetting.SsDrop, BSideWaist)
        End If

    End Sub

    ''' <summary>
    ''' Measures each half's waist curve and resizes the darts so that the seam, with darts closed,
    ''' matches FWaist and BWaist. Each half is measured by LENGTHOFARC from the first dart's near
    ''' leg, through a helper 0.25 beyond it, to the side waist. FCwd is then added back and the
    ''' dart widths taken out.
    ''' </summary>
    Friend Sub TrueFrontBackWaistlines(ByRef FWaist As Double, ByRef BWaist As Double,
                               ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d,
                               ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d,
                               ByRef FDart As Double, ByRef BDart As Double,
                               ByRef FCwd As Double, ByRef BCwd As Double)

        'True FWaistLength
        dpP0.X = -FCwd
        dpP0.Y = CfWaistPt.Y
        dpP1.X = -(FCwd + 0.25)
        dpP1.Y = CfWaistPt.Y
        FWaistLen = LENGTHOFARC(dpP0, dpP1, FSideWaist)

        ' Front dart counts other than 2 or 3, including 0, are treated as a single dart, both
        ' here and in the resize below.
        If udtStyle.NumFWaistDarts = 3 Then
            FWaistLen += FCwd - (FDart * 3)
        ElseIf udtStyle.NumFWaistDarts = 2 Then
            FWaistLen += FCwd - (FDart * 2)
        Else
            FWaistLen += FCwd - FDart
        End If
        ' Rounded to three places, the precision CalcSkirtDartUptake also uses. Example: arc 8.6,
        ' FCwd 3 and one dart of 1.5 give 10.1; with FWaist 8 the dart grows by 2.1 to 3.6.
        FWaistLen = Math.Round(FWaistLen, 3)

        If udtStyle.NumFWaistDarts = 3 Then
            FDart += (FWaistLen - FWaist) / 3
        ElseIf udtStyle.NumFWaistDarts = 2 Then
            FDart += (FWaistLen - FWaist) / 2
        Else
            FDart += FWaistLen - FWaist
        End If

        'True BWaistLength
        dpP0.X = CbWaistPt.X + BCwd
        dpP0.Y = CbWaistPt.Y
        dpP1.X = CbWaistPt.X + (BCwd + 0.25)
        dpP1.Y = CbWaistPt.Y
        BWaistLen = LENGTHOFARC(dpP0, dpP1, BSideWaist)

        ' On the back, dart counts other than 1 or 2, including 0, are treated as three darts,
        ' unlike the front default of one.
        If udtStyle.NumBWaistDarts = 1 Then
            BWaistLen += BCwd - BDart
        ElseIf udtStyle.NumBWaistDarts = 2 Then
            BWaistLen += BCwd - (BDart * 2)
        Else
            BWaistLen += BCwd - (BDart * 3)
        End If
        BWaistLen = Math.Round(BWaistLen, 3)

        If udtStyle.NumBWaistDarts = 1 Then
            BDart += BWaistLen - BWaist
        ElseIf udtStyle.NumBWaistDarts = 2 Then
            BDart += (BWaistLen - BWaist) / 2
        Else
            BDart += (BWaistLen - BWaist) / 3
        End If

    End Sub

    ''' <summary>
    ''' Draws the front waist with one dart: the centre front segment, the two dart legs and the
    ''' side segment. It records the waist length without the dart in gdFWaistLength. LWaist 5 and
    ''' 11 draw the waist segments as markings and call DrawSkirtFrontHighWaist or
    ''' DrawSkirtFrontFacedWaist; other values draw boundary lines and true the dart.
    ''' </summary>
    Friend Sub DrawOneFrontSkirtDart()

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip,
                           FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        LocateMid(RDart1, LDart1, MidDart1)
        ' The legs straddle FCwd. With FCwd 3, FDart 1.5, LFDartLength 4 and waist Y 24, RDart1 is
        ' (-3, 24), LDart1 (-4.5, 24) and DartPt1 (-3.75, 20).
        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y
        DartPt1.X = -(FCwd + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y

        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y
        dpP1.X = -FCwd
        dpP1.Y = CfWaistPt.Y

        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then

            DrawMarkings(dpP0, dpP1)

        Else

            AddLineBP(dpP0, dpP1)

        End If

        DrawDartLeg(RDart1, DartPt1)
        DrawDartLeg(DartPt1, LDart1)

        If udtStyle.LWaist = 5 Then
            DrawMarkings(LDart1, FSideWaist)
        ElseIf udtStyle.LWaist = 11 Then
            DrawMarkings(LDart1, FSideWaist)
        Else
            AddLineBP(LDart1, FSideWaist)
        End If
        ' The seam length skips the dart: FCwd covers centre front to RDart1, because both sit at
        ' CfWaistPt.Y, plus LDart1 to the side waist.
        gdFWaistLength = FCwd + LINELENGTH(LDart1, FSideWaist)

        If udtStyle.LWaist = 5 Then
            LeftTop.X = FSideWaist.X
            LeftTop.Y = FSideWaist.Y
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            ' LocatePtArc, given the side waist, a helper 0.25 above the hip and the hip, sets
            ' LeftBot at distance 2.5 for the high waist piece.
            LocatePtArc(FSideWaist, dpP1, FSideHip, 2.5, LeftBot)

            DrawSkirtFrontHighWaist(RDart1, LDart1, CfWaistPt, RightBot, FSideWaist, LeftBot)

        End If

        If udtStyle.LWaist = 11 Then
            LeftTop.X = FSideWaist.X
            LeftTop.Y = FSideWaist.Y
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            ' Same construction as above, with WaistbandWidth as the distance.
            LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.WaistbandWidth, LeftBot)

            DrawSkirtFrontFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3,
                             CfWaistPt, FSideWaist, LeftBot)

        End If

        ' The dart is trued only when no waistband piece was drawn.
        If udtStyle.LWaist <> 5 And udtStyle.LWaist <> 11 Then

            TrueFirstFrontDart(RDart1, LDart1, MidDart1, DartPt1)

        End If

    End Sub

    ''' <summary>
    ''' Moves the single front dart to the centre front line. The dart is first placed as usual and
    ''' its opening angle at the point is measured. A new leg, the same length as the line from
    ''' centre front waist to the point, is then laid off at that angle. The waist is drawn as an
    ''' arc from that leg through a helper 0.25 in from the side to the side waist, and its length
    ''' becomes gdFWaistLength.
    ''' </summary>
    Friend Sub DrawOneFrontSkirtXDart()
        Dim Angle As Double = 0

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip,
                           FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        LocateMid(RDart1, LDart1, MidDart1)
        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y
        DartPt1.X = -(FCwd + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y

        'dart leg1 length
        Angle = CalcAngle(DartPt1, RDart1, LDart1)
        ' The new leg copies the distance from DartPt1 to the centre front waist, so both legs of
        ' the moved dart are equal.
        LegLength = LINELENGTH(CfWaistPt, DartPt1)
        ' LinePt receives the point, the centre front waist, that length and Angle, and overwrites
        ' RDart1 with the new leg end.
        LinePt(DartPt1, CfWaistPt, LegLength, Angle, RDart1)

        DrawDartLeg(CfWaistPt, DartPt1)
        DrawDartLeg(DartPt1, RDart1)

        ' The helper 0.25 inside the side waist steers the waist arc.
        dpP0.X = FSideWaist.X + 0.25
        dpP0.Y = FSideWaist.Y
        AddArcBP(RDart1, dpP0, FSideWaist)
        gdFWaistLength = LENGTHOFARC(RDart1, dpP0, FSideWaist)

        ' Truing receives CfWaistPt and RDart1 as the two legs.
        TrueFirstFrontDart(CfWaistPt, RDart1, MidDart1, DartPt1)

    End Sub

    ''' <summary>
    ''' Builds the same centre-front dart as DrawOneFrontSkirtXDart but draws only its two legs as
    ''' plain lines. No waist curve is drawn, no length is recorded and no truing is done here.
    ''' </summary>
    Friend Sub DrawSheathSkirtXDart()
        Dim Angle As Double = 0

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip,
                           FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        LocateMid(RDart1, LDart1, MidDart1)
        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y
        DartPt1.X = -(FCwd + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y

        'dart leg1 length
        Angle = CalcAngle(DartPt1, RDart1, LDart1)
        LegLength = LINELENGTH(CfWaistPt, DartPt1)
        LinePt(DartPt1, CfWaistPt, LegLength, Angle, RDart1)

        AddLineBP(CfWaistPt, DartPt1)
        AddLineBP(DartPt1, RDart1)

    End Sub

    ''' <summary>
    ''' Draws two front darts. The second dart's centre, MidDart2, lies halfway between the first
    ''' dart's centre and the side waist. Its legs sit FDart/2 either side along the waist, and its
    ''' point lies 0.25 shorter than the first, at -gdRAngle from the waist. Example: a first centre
    ''' at -3.75 and a level side waist at -9.75 give MidDart2 at -6.75.
    ''' </summary>
    Friend Sub DrawTwoFrontSkirtDarts()

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip,
                           FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        DartPt1.X = -(FCwd + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y
        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y

        ' MidDart1 is the waist point directly above the first dart point.
        MidDart1.X = DartPt1.X
        MidDart1.Y = LDart1.Y
        MidDart2 = LocateMid1(MidDart1, FSideWaist)

        ' A positive distance steps from MidDart2 toward LDart1, toward centre front, giving the
        ' near leg; the negative distance gives the far leg.
        Locate(MidDart2, LDart1, FDart / 2, RDart2)
        Locate(MidDart2, LDart1, -(FDart / 2), LDart2)
        ' DartPt2 is first placed along the waist direction, then LinePt swings it through
        ' -gdRAngle about MidDart2 at the same length.
        Locate(MidDart2, LDart1, udtSetting.LFDartLength - 0.25, DartPt2)
        LinePt(MidDart2, DartPt2, udtSetting.LFDartLength - 0.25, -gdRAngle, DartPt2)

        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y
        dpP1.X = -FCwd
        dpP1.Y = CfWaistPt.Y

        AddLineBP(dpP0, dpP1)

        DrawDartLeg(RDart1, DartPt1)
        DrawDartLeg(DartPt1, LDart1)

        AddLineBP(LDart1, RDart2)
        ' Waist1 is the seam between the darts. FCwd + Waist1 + the last segment gives the front
        ' waist without dart intake.
        Waist1 = LINELENGTH(LDart1, RDart2)

        DrawDartLeg(RDart2, DartPt2)
        DrawDartLeg(LDart2, DartPt2)

        ' LWaist 11 draws the side segment as a marking and adds the faced waist piece, which is
        ' passed three dart slots.
        If udtStyle.LWaist = 11 Then
            dpP1.X = FSideWaist.X + 0.25
            dpP1.Y = FSideWaist.Y - 0.05

            DrawMarkings(LDart2, FSideWaist)

            gdFWaistLength = FCwd + Waist1 + LINELENGTH(LDart2, FSideWaist)

            LeftTop.X = FSideWaist.X
            LeftTop.Y = FSideWaist.Y
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.WaistbandWidth, LeftBot)

            DrawSkirtFrontFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3,
                             CfWaistPt, FSideWaist, LeftBot)

        Else
            dpP1.X = FSideWaist.X + 0.25
            dpP1.Y = FSideWaist.Y - 0.05

            AddLineBP(LDart2, FSideWaist)

            gdFWaistLength = FCwd + Waist1 + LINELENGTH(LDart2, FSideWaist)

        End If


        ' Both darts are trued only when no faced waist was drawn.
        If udtStyle.LWaist <> 11 Then

            TrueFirstFrontDart(RDart1, LDart1, MidDart2, DartPt1)
            TrueSecondFrontDart(RDart2, LDart2, MidDart2, DartPt2)

        End If

    End Sub

    ''' <summary>
    ''' Draws three front darts spaced in thirds of the span from the first dart's centre to the
    ''' side waist. Each later dart takes its waist direction from the previous dart's far leg, and
    ''' each point is 0.25 shorter than the one before. Example: a first centre at -3.75 and a side
    ''' at -9.75 give a span of 6 and centres at -5.75 and -7.75.
    ''' </summary>
    Friend Sub DrawThreeFrontSkirtDarts()

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip,
                           FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        DartPt1.X = -(FCwd + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y
        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y

        MidDart1.X = DartPt1.X
        MidDart1.Y = LDart1.Y
        LegLength = LINELENGTH(MidDart1, FSideWaist)
        Locate(MidDart1, FSideWaist, LegLength / 3, MidDart2)

        Locate(MidDart2, LDart1, FDart / 2, RDart2)
        Locate(MidDart2, LDart1, -(FDart / 2), LDart2)
        Locate(MidDart2, LDart1, udtSetting.LFDartLength - 0.25, DartPt2)
        LinePt(MidDart2, DartPt2, udtSetting.LFDartLength - 0.25, -gdRAngle, DartPt2)

        Locate(MidDart2, FSideWaist, LegLength / 3, MidDart3)

        ' Dart 3 is oriented from LDart2, and its point is 0.5 shorter than the first.
        Locate(MidDart3, LDart2, FDart / 2, RDart3)
        Locate(MidDart3, LDart2, -(FDart / 2), LDart3)
        Locate(MidDart3, LDart2, udtSetting.LFDartLength - 0.5, DartPt3)
        LinePt(MidDart3, DartPt3, udtSetting.LFDartLength - 0.5, -gdRAngle, DartPt3)

        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y
        dpP1.X = -FCwd
        dpP1.Y = CfWaistPt.Y

        ' LWaist 11 draws the centre front segment as a marking; other values draw a boundary
        ' line.
        If udtStyle.LWaist = 11 Then

            DrawMarkings(dpP0, dpP1)

        Else

            AddLineBP(dpP0, dpP1)

        End If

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

        If udtStyle.LWaist = 11 Then

            DrawMarkings(LDart3, FSideWaist)

            ' The front waist length is FCwd plus the two between-dart segments plus the last
            ' segment to the side, so no dart intake is counted.
            gdFWaistLength = FCwd + Waist1 + Waist2 + LINELENGTH(LDart3, FSideWaist)

            'fwd waistband
            LeftTop.X = FSideWaist.X
            LeftTop.Y = FSideWaist.Y
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.WaistbandWidth, LeftBot)

            DrawSkirtFrontFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3,
                             CfWaistPt, FSideWaist, LeftBot)

        Else

            AddLineBP(LDart3, FSideWaist)

            gdFWaistLength = FCwd + Waist1 + Waist2 + LINELENGTH(LDart3, FSideWaist)

        End If

        If udtStyle.LWaist <> 11 Then

            TrueFirstFrontDart(RDart1, LDart1, MidDart2, DartPt1)
            TrueSecondFrontDart(RDart2, LDart2, MidDart2, DartPt2)
            TrueSecondFrontDart(RDart3, LDart3, MidDart3, DartPt3)

        End If

    End Sub

    ''' <summary>
    ''' Four-dart version spaced in quarters of the span from the first dart's centre to the side
    ''' waist, with points 0.25, 0.5 and 0.75 shorter than the first. Example: a span of 6 from
    ''' -3.75 gives centres at -5.25, -6.75 and -8.25. The waist is always drawn as boundary lines;
    ''' LWaist 11 also adds the faced waist, which is passed the first three darts.
    ''' </summary>
    Friend Sub DrawFourFrontSkirtDarts()

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip,
                           FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        DartPt1.X = -(FCwd + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y
        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y

        MidDart1.X = DartPt1.X
        MidDart1.Y = LDart1.Y
        LegLength = LINELENGTH(MidDart1, FSideWaist)
        Locate(MidDart1, FSideWaist, LegLength / 4, MidDart2)

        Locate(MidDart2, LDart1, FDart / 2, RDart2)
        Locate(MidDart2, LDart1, -(FDart / 2), LDart2)
        Locate(MidDart2, LDart1, udtSetting.LFDartLength - 0.25, DartPt2)
        LinePt(MidDart2, DartPt2, udtSetting.LFDartLength - 0.25, -gdRAngle, DartPt2)

        Locate(MidDart2, FSideWaist, LegLength / 4, MidDart3)

        Locate(MidDart3, LDart2, FDart / 2, RDart3)
        Locate(MidDart3, LDart2, -(FDart / 2), LDart3)
        Locate(MidDart3, LDart2, udtSetting.LFDartLength - 0.5, DartPt3)
        LinePt(MidDart3, DartPt3, udtSetting.LFDartLength - 0.5, -gdRAngle, DartPt3)

        Locate(MidDart3, FSideWaist, LegLength / 4, MidDart4)

        Locate(MidDart4, LDart3, FDart / 2, RDart4)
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
        ' The sum covers FCwd, the three between-dart segments and the last segment to the side.
        gdFWaistLength = FCwd + Waist1 + Waist2 + Waist3 + LINELENGTH(LDart4, FSideWaist)

        If udtStyle.LWaist = 11 Then

            'fwd waistband
            LeftTop.X = FSideWaist.X
            LeftTop.Y = FSideWaist.Y
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.WaistbandWidth, LeftBot)

            DrawSkirtFrontFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3,
                             CfWaistPt, FSideWaist, LeftBot)

        End If

        If udtStyle.LWaist <> 11 Then

            TrueFirstFrontDart(RDart1, LDart1, MidDart2, DartPt1)
            TrueSecondFrontDart(RDart2, LDart2, MidDart2, DartPt2)
            TrueSecondFrontDart(RDart3, LDart3, MidDart3, DartPt3)
            TrueSecondFrontDart(RDart4, LDart4, MidDart4, DartPt4)

        End If

    End Sub

    ''' <summary>
    ''' Returns the single front dart's legs and point through its parameters, which shadow the
    ''' module fields, without drawing. Placement matches DrawOneFrontSkirtDart. GetSkirtDimensions
    ''' still runs, so the shared fields are refreshed as a side effect.
    ''' </summary>
    Friend Sub CalcOneFrontSkirtDartPoint(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d,
                                          ByRef DartPt1 As Point2d)

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip,
                           FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        CenterWaist.X = -(FCwd + FDart)
        CenterWaist.Y = CfWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, FSideWaist) / 3

        RDart1.X = -FCwd
        RDart1.Y = CfWaistPt.Y
        DartPt1.X = -(FCwd + (FDart / 2))
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        LDart1.X = -(FCwd + FDart)
        LDart1.Y = CfWaistPt.Y

    End Sub

    ''' <summary>
    ''' Returns two front darts without drawing. Here the second dart is centred one third of the
    ''' way from the first dart's far leg to the side waist, and its point lies a full LFDartLength
    ''' from the waist. Example: a far leg at -4.5 and a side at -9.75 give a third of 1.75, putting
    ''' MidDart2 at -6.25.
    ''' </summary>
    Friend Sub CalcTwoFrontSkirtDartPoints(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d,
                                            ByRef DartPt1 As Point2d, ByRef RDart2 As Point2d,
                                            ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d)

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip,
                           FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        CenterWaist.X = -(FCwd + FDart)
        CenterWaist.Y = CfWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, FSideWaist) / 3

        Locate(CenterWaist, FSideWaist, LegLength, MidDart2)

        Locate(MidDart2, CenterWaist, FDart / 2, RDart2)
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
    ''' Back counterpart of DrawOneFrontSkirtDart, working from centre back at -gdBodyWidth toward
    ''' the side. Example: gdBodyWidth 20, BCwd 3 and BDart 1 put LDart1 at -17, RDart1 at -16 and
    ''' DartPt1 at -16.5. The point's depth is taken from the back side waist Y, so a centre back
    ''' drop changes the drawn dart length.
    ''' </summary>
    Friend Sub DrawOneBackSkirtDart()

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip,
                           FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        CenterWaist.X = -(gdBodyWidth - (BCwd + BDart))
        CenterWaist.Y = CbWaistPt.Y

        LDart1.X = CbWaistPt.X + BCwd
        LDart1.Y = CbWaistPt.Y
        DartPt1.X = -(gdBodyWidth - (BCwd + (BDart / 2)))
        DartPt1.Y = BSideWaist.Y - udtSetting.LBDartLength
        RDart1.X = -(gdBodyWidth - (BCwd + BDart))
        RDart1.Y = CbWaistPt.Y

        MidDart1 = LocateMid1(RDart1, LDart1)

        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then

            DrawMarkings(CbWaistPt, LDart1)

        Else

            AddLineBP(CbWaistPt, LDart1)

        End If

        DrawDartLeg(LDart1, DartPt1)
        DrawDartLeg(RDart1, DartPt1)

        If udtStyle.LWaist = 5 Then
            DrawMarkings(RDart1, BSideWaist)
        ElseIf udtStyle.LWaist = 11 Then
            DrawMarkings(RDart1, BSideWaist)
        Else
            AddLineBP(RDart1, BSideWaist)
        End If
        ' gdBWaistLength adds BCwd, the centre back segment, to the distance from the dart's side
        ' leg to the side waist.
        gdBWaistLength = BCwd + LINELENGTH(RDart1, BSideWaist)

        If udtStyle.LWaist = 5 Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            ' LeftBot is set 2.5 down the back side seam for the high waist piece, using the
            ' helper 0.25 above the hip.
            LocatePtArc(BSideWaist, dpP1, BSideHip, 2.5, LeftBot)

            DrawSkirtBackHighWaist(RDart1, LDart1, CbWaistPt, RightBot, BSideWaist, LeftBot)

        End If

        If udtStyle.LWaist = 11 Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.WaistbandWidth, LeftBot)

            DrawSkirtBackFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3,
                             CbWaistPt, BSideWaist, LeftBot)

        End If

        If udtStyle.LWaist <> 5 And udtStyle.LWaist <> 11 Then

            TrueFirstBackDart(RDart1, LDart1, MidDart1, DartPt1)

        End If

    End Sub

    ''' <summary>
    ''' Returns the single back dart without drawing. Its parameters take LDart1 before RDart1, the
    ''' reverse of the front version, so callers must pass the centre-back leg first.
    ''' </summary>
    Friend Sub CalcOneBackSkirtDartPoint(ByRef LDart1 As Point2d, ByRef RDart1 As Point2d,
                                         ByRef DartPt1 As Point2d)

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip,
                           FCwd, BCwd, FWaist, BWaist, FDart, BDart)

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
    ''' Draws two back darts. The second is centred halfway between the first dart's centre and the
    ''' back side waist, with LDart2 toward centre back and RDart2 toward the side. Its point is
    ''' swung through +gdRAngle because the back runs the opposite way from the front.
    ''' </summary>
    Friend Sub DrawTwoBackSkirtDarts()

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip,
                           FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        LDart1.X = CbWaistPt.X + BCwd
        LDart1.Y = CbWaistPt.Y
        DartPt1.X = -(gdBodyWidth - (BCwd + (BDart / 2)))
        DartPt1.Y = BSideWaist.Y - udtSetting.LBDartLength
        RDart1.X = -(gdBodyWidth - (BCwd + BDart))
        RDart1.Y = CbWaistPt.Y

        MidDart1.X = DartPt1.X
        MidDart1.Y = LDart1.Y
        MidDart2 = LocateMid1(MidDart1, BSideWaist)

        Locate(MidDart2, LDart1, BDart / 2, LDart2)
        Locate(MidDart2, LDart1, -(BDart / 2), RDart2)
        Locate(MidDart2, LDart1, udtSetting.LBDartLength - 0.25, DartPt2)
        LinePt(MidDart2, DartPt2, udtSetting.LBDartLength - 0.25, gdRAngle, DartPt2)

        ' RDartLen becomes LDartLen minus RDartLen, and RDart2 is moved along its leg by that
        ' amount, away from the point when positive, so both legs end up equal. Example: legs of
        ' 4.1 and 4.0 move RDart2 out by 0.1.
        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)
        RDartLen = LDartLen - RDartLen

        Locate(RDart2, DartPt2, -RDartLen, RDart2)

        ' dpP1 marks the first dart's near leg and ends the centre back segment.
        dpP1.X = CbWaistPt.X + BCwd
        dpP1.Y = CbWaistPt.Y

        If udtStyle.LWaist = 11 Then

            DrawMarkings(CbWaistPt, dpP1)

        Else

            AddLineBP(CbWaistPt, dpP1)

        End If

        DrawDartLeg(LDart1, DartPt1)
        DrawDartLeg(RDart1, DartPt1)

        AddLineBP(RDart1, LDart2)
        ' Waist1 is the seam between the two back darts.
        Waist1 = LINELENGTH(RDart1, LDart2)

        DrawDartLeg(LDart2, DartPt2)
        DrawDartLeg(RDart2, DartPt2)

        If udtStyle.LWaist = 11 Then

            DrawMarkings(RDart2, BSideWaist)

            gdBWaistLength = BCwd + Waist1 + LINELENGTH(RDart2, BSideWaist)

            LeftTop.X = BSideWaist.X
            LeftTop.Y = BSideWaist.Y
            dpP1.X = BSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.WaistbandWidth, LeftBot)

            DrawSkirtBackFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3,
                             CbWaistPt, BSideWaist, LeftBot)
        Else

            AddLineBP(RDart2, BSideWaist)

            gdBWaistLength = BCwd + Waist1 + LINELENGTH(RDart2, BSideWaist)
        End If

        If udtStyle.LWaist <> 5 And udtStyle.LWaist <> 11 Then

            TrueFirstBackDart(RDart1, LDart1, MidDart2, DartPt1)
            TrueSecondBackDart(RDart2, LDart2, MidDart2, DartPt2)

        End If

    End Sub

    ''' <summary>
    ''' Three back darts spaced in thirds from the first dart's centre to the back side waist, with
    ''' points 0.25 and 0.5 shorter than the first. It mirrors DrawThreeFrontSkirtDarts, using
    ''' +gdRAngle. Example: gdBodyWidth 20, a first centre at -16.5 and a side at -11.1 give a span
    ''' of 5.4 and centres at -14.7 and -12.9.
    ''' </summary>
    Friend Sub DrawThreeBackSkirtDarts()

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip,
                           FCwd, BCwd, FWaist, BWaist, FDart, BDart)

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

        ' Dart 2's legs are evened as in DrawTwoBackSkirtDarts.
        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)
        RDartLen = LDartLen - RDartLen

        Locate(RDart2, DartPt2, -RDartLen, RDart2)

        dpP1.X = CbWaistPt.X + BCwd
        dpP1.Y = CbWaistPt.Y

        If udtStyle.LWaist = 11 Then

            DrawMarkings(CbWaistPt, dpP1)

        Else

            AddLineBP(CbWaistPt, dpP1)

        End If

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

        If udtStyle.LWaist = 11 Then

            DrawMarkings(RDart3, BSideWaist)

            ' The back seam length sums BCwd, the two between-dart segments and the last segment
            ' to the side.
            gdBWaistLength = BCwd + Waist1 + Waist2 + LINELENGTH(RDart3, BSideWaist)

            LeftTop.X = BSideWaist.X
            LeftTop.Y = BSideWaist.Y
            dpP1.X = BSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.WaistbandWidth, LeftBot)

            DrawSkirtBackFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3,
                             CbWaistPt, BSideWaist, LeftBot)
        Else

            AddLineBP(RDart3, BSideWaist)

            gdBWaistLength = BCwd + Waist1 + Waist2 + LINELENGTH(RDart3, BSideWaist)

        End If

        If udtStyle.LWaist <> 5 And udtStyle.LWaist <> 11 Then

            TrueFirstBackDart(RDart1, LDart1, MidDart2, DartPt1)
            TrueSecondBackDart(RDart2, LDart2, MidDart2, DartPt2)
            TrueThirdBackDart(RDart3, LDart3, MidDart3, DartPt3)

        End If

    End Sub

    ''' <summary>
    ''' Returns two back darts without drawing. Dart 2 is centred one third of the way from the
    ''' first dart's side leg to the back side waist, with its point straight below at LBDartLength
    ''' under the side waist Y. Example: a side leg at -16 and a side waist at -11.1 give a third of
    ''' about 1.633, putting MidDart2 near -14.367.
    ''' </summary>
    Friend Sub CalcTwoBackSkirtDartPoints(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d,
                                          ByRef DartPt1 As Point2d, ByRef RDart2 As Point2d,
                                           ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d)

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip,
                           FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        CenterWaist.X = -(gdBodyWidth - (BCwd + BDart))
        CenterWaist.Y = CbWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3

        Locate(CenterWaist, BSideWaist, LegLength, MidDart2)

        ' A negative distance toward CenterWaist places RDart2 on the far side of MidDart2 from
        ' centre back.
        Locate(MidDart2, CenterWaist, -(BDart / 2), RDart2)
        Locate(MidDart2, CenterWaist, BDart / 2, LDart2)

        DartPt2.X = MidDart2.X
        DartPt2.Y = BSideWaist.Y - udtSetting.LBDartLength

        LDart1.X = CbWaistPt.X + BCwd
        LDart1.Y = CbWaistPt.Y
        DartPt1.X = -(gdBodyWidth - (BCwd + (BDart / 2)))
        DartPt1.Y = BSideWaist.Y - udtSetting.LBDartLength
        RDart1.X = -(gdBodyWidth - (BCwd + BDart))
        RDart1.Y = CbWaistPt.Y

        ' The legs are evened as in the Draw routines.
        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)
        RDartLen = LDartLen - RDartLen

        Locate(RDart2, DartPt2, -RDartLen, RDart2)

    End Sub

    ''' <summary>
    ''' Returns three back darts without drawing. The span from the first dart's side leg to the
    ''' side waist is cut into thirds from both ends: MidDart2 lies one third out from CenterWaist
    ''' and MidDart3 one third in from the side. Each point hangs straight below its centre, dart 2
    ''' by LBDartLength less 1 and dart 3 by LBDartLength less 1.5.
    ''' </summary>
    Friend Sub CalcThreeBackSkirtDartPoints(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d,
                       ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d,
                       ByRef RDart3 As Point2d, ByRef LDart3 As Point2d, ByRef DartPt3 As Point2d)

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip,
                           FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        CenterWaist.X = -(gdBodyWidth - (BCwd + BDart))
        CenterWaist.Y = CbWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3

        Locate(BSideWaist, CenterWaist, LegLength, MidDart3)

        Locate(CenterWaist, BSideWaist, LegLength, MidDart2)

        Locate(MidDart2, CenterWaist, -(BDart / 2), RDart2)
        Locate(MidDart2, CenterWaist, BDart / 2, LDart2)

        ' Dart 3's distances are measured toward the side waist, so the negative one puts LDart3
        ' on the centre back side.
        Locate(MidDart3, BSideWaist, -(BDart / 2), LDart3)
        Locate(MidDart3, BSideWaist, BDart / 2, RDart3)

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
    ''' Elastic front version. FSideWaist and the dart points are the caller's variables, filled
    ''' through the shadowing ByRef parameters. FDart is halved after GetSkirtDimensions, and the
    ''' first dart is placed at udtSetting.FDartPosition with that half width and drawn. The second
    ''' dart is computed one third of the way from the first dart's far leg to the side and
    ''' returned, but not drawn here.
    ''' </summary>
    Friend Sub DrawElasticFrontSkirtDarts(ByRef FSideWaist As Point2d, ByRef RDart1 As Point2d, ByRef LDart1 As Point2d,
                           ByRef DartPt1 As Point2d, ByRef RDart2 As Point2d, ByRef LDart2 As Point2d,
                          ByRef DartPt2 As Point2d)

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip,
                           FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        ' Halving changes the module's FDart; a later GetSkirtDimensions call recomputes it only
        ' when the style has front darts.
        FDart /= 2
        CenterWaist.X = -(udtSetting.FDartPosition + FDart)
        CenterWaist.Y = CfWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, FSideWaist) / 3

        Locate(CenterWaist, FSideWaist, LegLength, MidDart2)

        Locate(MidDart2, CenterWaist, FDart / 2, RDart2)
        Locate(MidDart2, CenterWaist, -(FDart / 2), LDart2)
        Locate(MidDart2, CenterWaist, udtSetting.LFDartLength, DartPt2)
        LinePt(MidDart2, DartPt2, udtSetting.LFDartLength, -gdRAngle, DartPt2)

        ' Example: FDartPosition 3 and a halved FDart of 0.8 give RDart1 at -3, DartPt1 at -3.4
        ' and LDart1 at -3.8.
        RDart1.X = CfWaistPt.X - udtSetting.FDartPosition
        RDart1.Y = CfWaistPt.Y
        DartPt1.X = RDart1.X - FDart / 2
        DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
        LDart1.X = RDart1.X - FDart
        LDart1.Y = CfWaistPt.Y

        AddLineBP(CfWaistPt, RDart1)
        WaistLen1 = LINELENGTH(CfWaistPt, RDart1)

        DrawDartLeg(RDart1, DartPt1)
        DrawDartLeg(DartPt1, LDart1)

        AddLineBP(FSideWaist, LDart1)
        WaistLen2 = LINELENGTH(FSideWaist, LDart1)

        ' The length is the centre front segment plus the segment from the side waist to the far
        ' leg.
        gdFWaistLength = WaistLen1 + WaistLen2

        TrueFirstFrontDart(RDart1, LDart1, MidDart2, DartPt1)

    End Sub

    ''' <summary>
    ''' Elastic back version. Only BSideWaist is the caller's variable; the other points stay in
    ''' module fields. BDart is halved, the first dart is placed from udtSetting.BDartPosition and
    ''' drawn, and a second dart is computed a third of the way toward the side with its legs evened
    ''' but not drawn. Both points hang LBDartLength below the centre back waist Y, unlike the other
    ''' back routines, which measure from the side waist.
    ''' </summary>
    Friend Sub DrawElasticBackSkirtDarts(ByRef BSideWaist As Point2d)

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip,
                           FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        BDart /= 2
        CenterWaist.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        CenterWaist.Y = CbWaistPt.Y
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3

        Locate(CenterWaist, BSideWaist, LegLength, MidDart2)

        Locate(MidDart2, CenterWaist, -(BDart / 2), RDart2)
        Locate(MidDart2, CenterWaist, BDart / 2, LDart2)
        DartPt2.X = MidDart2.X
        DartPt2.Y = CbWaistPt.Y - udtSetting.LBDartLength

        LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
        LDart1.Y = CbWaistPt.Y
        DartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart / 2))
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength
        RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y

        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)
        RDartLen = LDartLen - RDartLen

        Locate(RDart2, DartPt2, -RDartLen, RDart2)

        ' dpP1 equals LDart1 and closes the centre back segment.
        dpP1.X = CbWaistPt.X + udtSetting.BDartPosition
        dpP1.Y = CbWaistPt.Y

        AddLineBP(CbWaistPt, dpP1)
        WaistLen1 = LINELENGTH(CbWaistPt, dpP1)

        DrawDartLeg(LDart1, DartPt1)
        DrawDartLeg(RDart1, DartPt1)

        AddLineBP(RDart1, BSideWaist)
        WaistLen2 = LINELENGTH(RDart1, BSideWaist)

        gdBWaistLength = WaistLen1 + WaistLen2

        TrueFirstBackDart(RDart1, LDart1, MidDart2, DartPt1)

    End Sub

    ''' <summary>
    ''' Works out the waist shaping for half the body, eased hip minus eased waist, and splits it by
    ''' ratio between front darts, back darts and the side seam. Garment type 5 uses WaistCir and
    ''' every other type uses LowWaist. The side share is halved because both the front and the back
    ''' side waist are pulled in by SDart. Example: hip 38 + 2 and low waist 28 + 1 give an uptake
    ''' of 5.5; with SSMove 0, one front dart and two back darts this gives FDart 1.65, BDart 0.825
    ''' and SDart 1.1.
    ''' </summary>
    Friend Sub CalcSkirtDartUptake(ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)

        Dim Uptake As Double = 0
        Dim FrontRatio As Double = 0
        Dim BackRatio As Double = 0
        Dim SideRatio As Double = 0

        Select Case giGarmentType
            Case 5
                Uptake = ((udtMeas.HipCir + udtSetting.HipEase) / 2) - ((udtMeas.WaistCir + udtSetting.WaistEase) / 2)
            Case Else
                Uptake = ((udtMeas.HipCir + udtSetting.HipEase) / 2) - ((udtSetting.LowWaist + udtSetting.WaistEase) / 2)
        End Select

        ' Only the sign of SSMove matters here. A negative shift gives the front 40% and the back
        ' 20%, a positive one the reverse, and the side keeps 40% in every case.
        If udtSetting.SSMove = 0 Then
            FrontRatio = 0.3
            BackRatio = 0.3
            SideRatio = 0.4
        ElseIf udtSetting.SSMove < 0 Then
            FrontRatio = 0.4
            BackRatio = 0.2
            SideRatio = 0.4
        ElseIf udtSetting.SSMove > 0 Then
            FrontRatio = 0.2
            BackRatio = 0.4
            SideRatio = 0.4
        End If

        ' When a dart count is zero the ByRef output is left untouched, so it keeps whatever the
        ' caller's variable already held.
        If udtStyle.NumFWaistDarts > 0 Then
            FDart = Math.Round(Uptake * FrontRatio / udtStyle.NumFWaistDarts, 3)
        End If

        If udtStyle.NumBWaistDarts > 0 Then
            BDart = Math.Round(Uptake * BackRatio / udtStyle.NumBWaistDarts, 3)
        End If

        SDart = Math.Round(Uptake * SideRatio / 2, 3)

    End Sub

End Module
