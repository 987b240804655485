''' <summary>
''' Computes the neckline and shoulder geometry of a bodice pattern from body measurements
''' (udtMeas), style codes (udtStyle, udtStyleText) and settings (udtSetting). CalcNeckline, or
''' CalcKnitsNeckline for stretch fabrics, fills the module fields Ff, FSw, FShHt, FShRise, Fb, Bsw,
''' BShHt and Neck. CalcNeckShoulderPoints reads those fields to set the global neck and shoulder
''' points gdpFNeckPt, gdpBNeckPt, gdpFShldPt and gdpBShldPt. GetCfNeckPoint and GetCbNeckPoint
''' choose the centre-front and centre-back neck heights for each neckline code, and CalcNeckLength
''' measures the neck arcs from them, so some branches need the global points to be set first. Front
''' centre sits at X = 0 and back centre at X = -gdBodyWidth. GetExtensions sets the closure overlap
''' widths.
''' </summary>
Module modNecklineCalculations
    Dim Depth As Double
    ''' <summary>
    ''' Shared scratch points; CalcNeckLength reuses dpP1 as the arc control point for both the
    ''' front and the back.
    ''' </summary>
    Dim dpP0, dpP1, dpP2 As New modStructures.Point2d
    ''' <summary>
    ''' Written by CalcNeckline or CalcKnitsNeckline and read by CalcNeckShoulderPoints; they keep
    ''' the values from whichever of those routines ran last.
    ''' </summary>
    Dim FShHt, Ff, FSw, FShRise, RiseA, RiseB, Fb, BShHt, Bsw, Neck As Double
    ''' <summary>
    ''' Filled by GetCfNeckPoint through BustCupAdjustment; CalcNeckShoulderPoints takes its own
    ''' parameter of the same name, which hides this field.
    ''' </summary>
    Dim BustAdj As Double = 0.0#
    ''' <summary>
    ''' Filled by GetFrontDartPoint in GetCfNeckPoint; only the "Strapped" branch reads FUDartPoint.
    ''' </summary>
    Dim FUDartPoint, FLDartPoint As New Point2d
    ''' <summary>
    ''' Sets the centre-front neck point. X stays at the centre line (0) and Y is lowered from the
    ''' Cf measurement by a depth that depends on the neckline code. Most codes add twice the bust
    ''' cup adjustment.
    ''' </summary>
    Friend Sub GetCfNeckPoint(ByRef CfNeckPt As Point2d)

        ' Garment type 16 is handed off completely, so the bust and dart values below are not
        ' computed for it.
        Select Case giGarmentType
            Case 16
                Call GetCollectionsCfNeckPoint(CfNeckPt)
                Exit Sub
            Case Else
        End Select

        ' Both calls run before the neckline select because several cases read BustAdj or
        ' FUDartPoint.
        Call BustCupAdjustment(BustAdj)
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        Select Case udtStyle.FNeckline

            ' These codes sit half a unit below Cf and get no bust adjustment.
            Case 42, 43, 46, 47, 48, 52, 55

                CfNeckPt.X = 0.0#
                CfNeckPt.Y = udtMeas.Cf - 0.5#

            Case 38

                ' Code 38 ignores Cf. The height is RaiseWaist + 2 for upper lengths 2 and 3,
                ' otherwise a fixed 1.
                Select Case udtStyle.ULength

                    Case 2, 3
                        CfNeckPt.Y = udtSetting.RaiseWaist + 2#
                    Case Else
                        CfNeckPt.Y = 1.0#
                End Select
                CfNeckPt.X = 0.0#

            Case 22
                ' The neck drops to the front armhole intersection height. That routine reads
                ' gdpFShldPt and gdpFArmDepth, so those must already be set.
                Call CalcFrontUpperArmscyeInt(CfNeckPt)
            Case 31
                CfNeckPt.X = 0.0#
                CfNeckPt.Y = udtMeas.Cf - 1.0# + (BustAdj * 2)
            Case 7
                CfNeckPt.X = 0.0#
                CfNeckPt.Y = udtMeas.Cf + 1.0# + (BustAdj * 2)
            Case 8
                CfNeckPt.X = 0.0#
                CfNeckPt.Y = udtMeas.Cf - 4.0# + (BustAdj * 2)
            Case 4, 23
                CfNeckPt.X = 0.0#
                CfNeckPt.Y = udtMeas.Cf + 0.5# + (BustAdj * 2)
            Case 33
                CfNeckPt.X = 0.0#
                CfNeckPt.Y = udtMeas.Cf - udtSetting.CollarWidth
            Case 9, 10, 18
                CfNeckPt.X = 0.0#
                ' The button band width plus 1 is taken off as well. Example: Cf 14, ButtonWidth
                ' 0.5, FNeckDepth 2 gives 14 - 0.5 - 1.5 - 2 = 10.
                CfNeckPt.Y = udtMeas.Cf - 0.5# - (udtSetting.ButtonWidth + 1.0#) - udtSetting.FNeckDepth
            Case 5
                Select Case udtStyleText.UStyle
                    Case "Strapped"                   ' this one is particular
                        CfNeckPt.X = 0.0#
                        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
                        ' Keeps the neck at least 1 above the upper dart point. Example: a
                        ' computed Y of 9 with a dart point at Y 9.5 is lifted to 10.5.
                        If CfNeckPt.Y < FUDartPoint.Y + 1 Then
                            CfNeckPt.Y = FUDartPoint.Y + 1
                        End If
                    Case Else
                        CfNeckPt.X = 0.0#
                        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
                End Select

            Case Else
                ' The default depth comes from the FNeckDepth setting, lifted by twice the bust
                ' adjustment.
                CfNeckPt.X = 0.0#
                CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)

        End Select

    End Sub
    ''' <summary>
    ''' Sets the centre-back neck point. Every branch puts X on the back centre line (-gdBodyWidth),
    ''' and Y is chosen by the back neckline code and then may be overridden by the style name.
    ''' </summary>
    Friend Sub GetCbNeckPoint(ByRef CbNeckPt As Point2d)
        Select Case udtStyle.BNeckline
            Case 7, 14, 22, 23, 24, 25, 26, 27, 28, 29, 30, 32, 35, 36, 37, 38, 39, 45, 46

                CbNeckPt.X = -gdBodyWidth
                CbNeckPt.Y = udtMeas.Cb - 0.5
            Case 44
                CbNeckPt.X = -gdBodyWidth
                CbNeckPt.Y = udtMeas.Cb - (udtMeas.Cb / 3)
            Case 8
                CbNeckPt.X = -gdBodyWidth
                CbNeckPt.Y = 2.0#
            Case 17
                CbNeckPt.X = -gdBodyWidth
                CbNeckPt.Y = udtMeas.Cb - udtSetting.CollarWidth
            Case 13
                CbNeckPt.X = -gdBodyWidth
                CbNeckPt.Y = udtMeas.Cb + 0.5#
                ' Clamps this neck to at least 1 below the back shoulder point, which
                ' CalcNeckShoulderPoints must have set.
                If CbNeckPt.Y > gdpBShldPt.Y - 1 Then
                    CbNeckPt.Y = gdpBShldPt.Y - 1
                End If
            Case 4
                CbNeckPt.X = -gdBodyWidth
                ' Reads gdpBNeckPt, so it relies on CalcNeckShoulderPoints having run.
                CbNeckPt.Y = gdpBNeckPt.Y - 0.5
            Case 16
                ' The helper already sets both coordinates of CbNeckPt; the next two lines write
                ' the same values again through the global intersection point.
                Call CalcBackUpperArmscyeInt(CbNeckPt)
                CbNeckPt.X = -gdBodyWidth
                CbNeckPt.Y = gdpBArmscyeInt.Y
            Case 18
                Select Case udtStyle.ULength
                    Case 2, 3
                        CbNeckPt.Y = udtSetting.RaiseWaist + 2.0#
                    Case Else
                        CbNeckPt.Y = 1.0#
                End Select
                CbNeckPt.X = -gdBodyWidth
            Case Else
                CbNeckPt.X = -gdBodyWidth
                CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth
        End Select

        ' Style overrides run after the neckline code and replace only Y. "Gathered Partlet"
        ' ignores the back neckline code, and the off-shoulder styles measure down from the back
        ' shoulder point.
        Select Case udtStyleText.UStyle
            Case "Gathered Partlet"
                CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth - 1.5
                Exit Sub
            Case "Off Shoulder", "Sari Blouse Off Shoulder"

                Select Case udtStyle.BNeckline
                    Case 1
                        CbNeckPt.Y = gdpBShldPt.Y - 2.0
                    Case Else
                        CbNeckPt.Y = gdpBShldPt.Y - udtSetting.BNeckDepth
                End Select
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' Stretch fabrics branch to the knit formulas. Otherwise the shoulder heights come from the
    ''' slope measurements by right triangles, and the neck split settings widen or narrow the
    ''' shoulder and neck.
    ''' </summary>
    Friend Sub CalcNeckline()
        If udtSetting.StretchType > 0 Then
            Call CalcKnitsNeckline()
            Exit Sub
        End If
        ' Shoulder length is half of (front width minus the neck diameter NeckCir/π), less 0.625,
        ' rounded to 2 places. Example: FWidth 14, NeckCir 14 gives (14 - 4.456)/2 - 0.625 ≈ 4.15.
        udtMeas.ShLth = Math.Round(((udtMeas.FWidth - (udtMeas.NeckCir / 3.14159265358979)) / 2) - 0.625, 2)
        Ff = udtMeas.Cf + 2.75 + udtSetting.FNeckPoint
        FSw = udtMeas.FWidth / 2
        ' Uses the front slope as the hypotenuse and the half front width as one leg, so FShHt is
        ' the other leg. Example: slope 10 and FSw 7 give √51 ≈ 7.14 plus the setting. If the
        ' slope is shorter than FSw, Sqrt returns NaN.
        FShHt = Math.Sqrt(gdFSlope ^ 2 - FSw ^ 2) + udtSetting.FShoulderPoint
        ' RiseA is the vertical drop from the neck to the shoulder.
        RiseA = Ff - FShHt
        RiseB = (udtMeas.ShLth ^ 2) - (RiseA ^ 2)
        ' The shoulder length is the hypotenuse over that drop, so FShRise is the X distance from
        ' centre front to the neck end of the shoulder. If the drop exceeds the shoulder length,
        ' RiseB goes negative and the result is NaN.
        FShRise = FSw - Math.Sqrt(RiseB)
        Depth = (udtMeas.Cf / 3) * 2

        Fb = udtMeas.Cb + 1 + udtSetting.BNeckPoint
        Bsw = (udtMeas.BWidth / 2)
        BShHt = Math.Sqrt((gdBSlope ^ 2) - (udtMeas.BWidth / 2) ^ 2) + udtSetting.BShoulderPoint
        ' Example: NeckCir 14 gives ((15/2) - 1)/2 = 3.25.
        Neck = (((udtMeas.NeckCir + 1) / 2) - 1) / 2 'half width of neck

        ' Only one sign test per setting can pass. Taken with the later blocks, a nonzero split of
        ' either sign adds half its value to FSw and FShRise (front) or to Bsw and Neck (back).
        ' Example: FNeckSplit -1 moves both front values 0.5 toward centre.
        If udtSetting.FNeckSplit < 0 Then
            FSw = FSw + (udtSetting.FNeckSplit / 2)
        End If
        If udtSetting.FNeckSplit < 0 Then
            FShRise = FShRise + (udtSetting.FNeckSplit / 2)
        End If

        If udtSetting.BNeckSplit > 0 Then
            Bsw = Bsw + (udtSetting.BNeckSplit / 2)
        End If
        If udtSetting.BNeckSplit > 0 Then
            Neck = Neck + (udtSetting.BNeckSplit / 2)
        End If

        If udtSetting.FNeckSplit > 0 Then
            FSw = FSw + (udtSetting.FNeckSplit / 2)
        End If
        If udtSetting.FNeckSplit > 0 Then
            FShRise = FShRise + (udtSetting.FNeckSplit / 2)
        End If

        If udtSetting.BNeckSplit < 0 Then
            Bsw = Bsw + (udtSetting.BNeckSplit / 2)
        End If
        If udtSetting.BNeckSplit < 0 Then
            Neck = Neck + (udtSetting.BNeckSplit / 2)
        End If

    End Sub
    ''' <summary>
    ''' The knit variant sets shoulder heights from Cb - 1.25 plus ShoulderHeight instead of the
    ''' slopes, takes Ff from Cb, and applies no neck splits.
    ''' </summary>
    Friend Sub CalcKnitsNeckline()
        udtMeas.ShLth = Math.Round(((udtMeas.FWidth - (udtMeas.NeckCir / 3.14159265358979)) / 2) - 0.625, 2)
        Ff = udtMeas.Cb + 1 + udtSetting.FNeckPoint
        FSw = udtMeas.FWidth / 2                                         'half of front width
        FShHt = (udtMeas.Cb - 1.25) + udtSetting.ShoulderHeight + udtSetting.FShoulderPoint   'Front shldpt The sh2width line
        RiseA = Ff - FShHt
        RiseB = (udtMeas.ShLth ^ 2) - (RiseA ^ 2)
        FShRise = FSw - Math.Sqrt(RiseB)               'shoulder rise
        Depth = (udtMeas.Cf / 3) * 2                                     'base of V neck is 2/3 down
        Fb = udtMeas.Cb + 1 + udtSetting.BNeckPoint
        Bsw = (udtMeas.BWidth / 2)                                       'half of back width
        BShHt = (udtMeas.Cb - 1.25) + udtSetting.ShoulderHeight + udtSetting.BShoulderPoint   'Back shldpt
        ' Uses 2 units of ease instead of 1. Example: NeckCir 14 gives ((16/2) - 1)/2 = 3.5.
        Neck = (((udtMeas.NeckCir + 2) / 2) - 1) / 2  'half width of neck
    End Sub
    ''' <summary>
    ''' Builds the unlocated curve end, shoulder and back neck points from the module fields, then
    ''' lets each neckline code decide how far to move the neck points along the shoulder line. It
    ''' finishes by adding bust adjustment and design ease to the global points.
    ''' </summary>
    Friend Sub CalcNeckShoulderPoints(ByVal BustAdj As Double)
        Dim udpP0 As New Point2d
        Dim ArcAngle As Double = 0.0#
        Dim Arclength As Double = 0.0#
        Dim udpP1 As New Point2d
        Dim udpCurveEnd, udpFShldPt, udpFNeckPt, udpBShldPt, udpBNeckPt As New Point2d
        '                           FRONT points and back
        udpP0.X = -udtMeas.BustPoint
        ' The bust point is measured in from centre front and down from the front neck height Ff.
        udpP0.Y = Ff - udtMeas.BustDepth

        udpCurveEnd.X = -FShRise                           '        X loc of Curve End
        udpCurveEnd.Y = Ff                              '     Y loc of Curve End
        udpFShldPt.X = -FSw                                'Shoulder point from side;
        udpFShldPt.Y = FShHt                               '        vertical loc of FShldPt
        ' The back neck sits Neck - 0.25 in from the back centre line.
        udpBNeckPt.X = -(gdBodyWidth - (Neck - 0.25))
        udpBNeckPt.Y = Fb                                            ''Back neck - vertical -neck point height
        udpBShldPt.X = -(gdBodyWidth - Bsw)
        udpBShldPt.Y = BShHt                                   ' vertical loc of BShldPt
        '-----------------------------------------------------------------
        Select Case udtStyle.FNeckline
            Case 1, 2, 3, 5, 6, 9, 10, 13, 16, 18, 22, 24, 26, 27, 28, 31, 32
                Locate(udpCurveEnd, udpFShldPt, udtSetting.NeckWidth, gdpFNeckPt)
                Locate(udpBNeckPt, udpBShldPt, udtSetting.NeckWidth, gdpBNeckPt)
                udpFNeckPt.X = gdpFNeckPt.X
                udpFNeckPt.Y = gdpFNeckPt.Y
            Case 33
                Locate(udpCurveEnd, udpFShldPt, udtSetting.CollarWidth + udtSetting.NeckWidth, gdpFNeckPt)
                Locate(udpBNeckPt, udpBShldPt, udtSetting.CollarWidth + udtSetting.NeckWidth, gdpBNeckPt)

            Case 8
                Locate(udpCurveEnd, udpFShldPt, udtSetting.NeckWidth, gdpFNeckPt)
                Locate(udpBNeckPt, udpBShldPt, udtSetting.NeckWidth + 0.5, gdpBNeckPt)
            Case 7, 15
                ' Codes 7 and 15 shift the curve end and back neck point themselves. They then
                ' store the new front shoulder length back into udtMeas.ShLth, which later readers
                ' of that measurement will see.
                Locate(udpCurveEnd, udpFShldPt, udtSetting.NeckWidth, udpCurveEnd)
                Locate(udpBNeckPt, udpBShldPt, udtSetting.NeckWidth, udpBNeckPt)
                udtMeas.ShLth = LINELENGTH(udpFShldPt, udpCurveEnd)
                ArcAngle = INCHtoRAD(udpP0, udpCurveEnd, 0.5)             'trying get curve under bustpoint
                Arclength = LINELENGTH(udpP0, udpCurveEnd)             'Length from x P0 to Curveend
                Call LinePt(udpP0, udpCurveEnd, Arclength, ArcAngle, udpP1)
                Locate(udpFShldPt, udpP1, udtMeas.ShLth / 2, gdpFNeckPt)
                Arclength = LINELENGTH(udpBShldPt, udpBNeckPt)
                ' The back uses the same angle as the front, negated.
                Call LinePt(udpBShldPt, udpBNeckPt, Arclength, -ArcAngle, udpP1)
                Locate(udpBShldPt, udpP1, udtMeas.ShLth / 2, gdpBNeckPt)
            Case 20, 21
                Locate(udpFShldPt, udpCurveEnd, udtMeas.ShLth / 2, gdpFNeckPt)
                Locate(udpBShldPt, udpBNeckPt, udtMeas.ShLth / 2, gdpBNeckPt)
            Case 4, 17, 19
                Locate(udpFShldPt, udpCurveEnd, udtMeas.ShLth / 2, gdpFNeckPt)
                Locate(udpBShldPt, udpBNeckPt, udtMeas.ShLth / 2 + 0.25, gdpBNeckPt)
            Case 11, 12, 14, 34, 35
                Locate(udpCurveEnd, udpFShldPt, udtSetting.NeckWidth, gdpFNeckPt)
                Locate(udpBNeckPt, udpBShldPt, udtSetting.NeckWidth, gdpBNeckPt)
            Case Else
                Locate(udpCurveEnd, udpFShldPt, udtSetting.NeckWidth, gdpFNeckPt)
                Locate(udpBNeckPt, udpBShldPt, udtSetting.NeckWidth, gdpBNeckPt)
        End Select

        ' The back neckline code can replace both neck points set above, including the front one.
        Select Case udtStyle.BNeckline
            Case 8
                LocateMid(udpFShldPt, udpCurveEnd, gdpFNeckPt)
                LocateMid(udpBShldPt, udpBNeckPt, gdpBNeckPt)
            Case 4
                Locate(udpFShldPt, udpCurveEnd, 2, gdpFNeckPt)
                Locate(udpBShldPt, udpBNeckPt, 2, gdpBNeckPt)
            Case 9
                Locate(udpFShldPt, udpCurveEnd, udtMeas.ShLth / 2, gdpFNeckPt)
                Locate(udpBShldPt, udpBNeckPt, udtMeas.ShLth / 2, gdpBNeckPt)
        End Select
        ' Bust adjustment raises only the front neck and shoulder; the back shoulder is raised by
        ' half the design ease instead.
        gdpFNeckPt.Y = gdpFNeckPt.Y + (BustAdj * 2)
        ' Overwrites the module FSw with an eased value, so calling this routine again without
        ' recalculating the neckline starts from the wider width.
        FSw = (udtMeas.FWidth / 2) + gdDesignEase   'half of front width
        gdpFShldPt.X = -FSw
        gdpFShldPt.Y = udpFShldPt.Y + (BustAdj * 2)                       ' vertical loc of gdpFShldPt

        gdpBShldPt.X = udpBShldPt.X + gdDesignEase
        gdpBShldPt.Y = udpBShldPt.Y + (gdDesignEase / 2)        ' vertical loc of gdpBShldPt
        ' Listed styles flatten the shoulder line by copying the front neck height to the other
        ' points. The first group does this only when Silhouette is 2.
        Select Case udtStyleText.UStyle
            Case "Gathered Side", "Diamond Insets", "Flapper", "Circles 1", "Crossover 1", "Crossover 2", "Flower Power 2", "Flower Power 3", "Lightning"
                If udtStyle.Silhouette = 2 Then
                    gdpFShldPt.Y = gdpFNeckPt.Y
                    gdpBNeckPt.Y = gdpFNeckPt.Y
                    gdpBShldPt.Y = gdpFShldPt.Y
                End If
            Case "Square Hemline Top", "Oversized Kimono", "Kimono Yoke with Pleats"
                gdpFShldPt.Y = gdpFNeckPt.Y
                gdpBNeckPt.Y = gdpFNeckPt.Y
                gdpBShldPt.Y = gdpFShldPt.Y
            Case "Casual Shirt", "Kaftan 1", "Caftan"    'neckline flat so shoulder the same height
                gdpBNeckPt.Y = gdpFNeckPt.Y
            Case "Kimono", "Peasant"
                gdpBNeckPt.Y = gdpFNeckPt.Y
                gdpBShldPt.Y = gdpFShldPt.Y
            Case "Kaftan 2", "Kameez Tunic", "Dolman", "Egyptian Sheath", "Roman Dalmatic", "Romanesque Gown", "Byzantine Stola", "11th Tunic", "11th Gown", "12th Bliaut 1", "12th Bliaut 2", "12th Bliaut 3", "12th Late Gown", "12th Early Gown", "13th Gown", "Cyclas", "Surcote 1", "Surcote 2", "Surcote 3", "Surcote 4", "Pellison 1", "Pellison 2", "Kalasiris", "Classic Chemise", "Dolman Chemise"
                gdpFShldPt.Y = gdpFNeckPt.Y
                gdpBNeckPt.Y = gdpFNeckPt.Y
                gdpBShldPt.Y = gdpFShldPt.Y
            Case Else
        End Select
    End Sub
    ''' <summary>
    ''' Sets the front and back closure overlaps, plus the matching hemline extensions in the
    ''' globals gdFHemlineExt and gdBHemlineExt. Later collar and waist style checks can override
    ''' them.
    ''' </summary>
    Friend Sub GetExtensions(ByRef FExtension As Double, ByRef BExtension As Double)
        Dim BO As Double = 0.0#

        ' Extra overlap beyond half the button is 0.25 for buttons under 0.75 and 0.5 otherwise.
        ' Neckline 28 adds 0.25. Example: ButtonWidth 1 gives 0.5 + 0.5 = 1.0 per side.
        If udtSetting.ButtonWidth < 0.75 Then BO = 0.25
        If udtSetting.ButtonWidth >= 0.75 Then BO = 0.5
        If udtStyle.FNeckline = 28 Then BO += 0.25


        ' Garment types 8 and 18 use the lower closure for everything. Other types take the front
        ' from the upper closure and the back from the back closure.
        Select Case giGarmentType
            Case 8, 18
                Select Case udtStyle.LClosure
                    Case 1
                        ' Example: ButtonWidth 0.5 gives BO 0.25, so (0.25 + 0.25) × 2 + 2 = 3.
                        FExtension = ((udtSetting.ButtonWidth / 2) + BO) * 2 + 2
                        BExtension = 0.0#
                        gdFHemlineExt = ((udtSetting.ButtonWidth / 2) + BO) * 2 + 2 'skirtext for narrow front panel
                        gdBHemlineExt = 0.0#
                    Case 13
                        FExtension = udtMeas.BustPoint - 0.25
                        BExtension = 0.0#
                        gdFHemlineExt = udtMeas.BustPoint - 0.25
                        gdBHemlineExt = 0.0#
                    Case 2
                        Select Case udtStyle.SkirtWrapShape
                            Case 2, 3, 4, 5
                                FExtension = udtSetting.FDartPosition
                            Case 6
                                FExtension = udtSetting.FDartPosition * 2
                            Case Else
                                FExtension = (udtSetting.FDartPosition * 2) + 2
                        End Select
                        BExtension = 0.0#
                        gdFHemlineExt = 0.0#
                        gdBHemlineExt = 0.0#
                    Case 3, 15
                        FExtension = 0.0#
                        BExtension = 0.0#
                        gdFHemlineExt = 0.0#
                        gdBHemlineExt = 0.0#
                    Case Else
                        FExtension = 0.0#
                        BExtension = 0.0#
                        gdFHemlineExt = 0.0#
                        gdBHemlineExt = 0.0#
                End Select
            Case Else
                Select Case udtStyle.UClosure
                    Case 1
                        FExtension = (udtSetting.ButtonWidth / 2) + BO
                        gdFHemlineExt = (udtSetting.ButtonWidth / 2) + BO             'Waist part has to match
                    Case 13
                        FExtension = udtMeas.BustPoint + 1
                        gdFHemlineExt = udtMeas.BustPoint - 0.25
                    Case 2
                        FExtension = (udtMeas.BustPoint - 1) + ((udtSetting.ButtonWidth / 2) + BO)
                        gdFHemlineExt = (udtMeas.BustPoint - 1) + ((udtSetting.ButtonWidth / 2) + BO)
                    Case 3, 15
                        FExtension = 0.0#
                        gdFHemlineExt = 0.0#
                    Case 7
                        ' Example: ButtonWidth 0.5 gives 0.5 × 7 - 0.25 = 3.25, while the hemline
                        ' keeps the single 0.5 overlap.
                        FExtension = (((udtSetting.ButtonWidth / 2) + BO) * 7) - 0.25 'wider extension for extra buttonholes
                        gdFHemlineExt = (udtSetting.ButtonWidth / 2) + BO       'Waist part has to match
                    Case 8
                        FExtension = (udtSetting.ButtonWidth / 2) + BO
                        gdFHemlineExt = (udtSetting.ButtonWidth / 2) + BO
                    Case 14
                        FExtension = udtSetting.CollarWidth
                        gdFHemlineExt = 0.0#
                    Case 12
                        FExtension = udtMeas.BustPoint + 1  'back added extension to match bustpoint
                        gdFHemlineExt = 0.0#
                    Case 11
                        FExtension = udtMeas.BustPoint + 1  'back added extension to match bustpoint
                        gdFHemlineExt = 0.0#
                    Case Else
                        FExtension = 0.0#
                        gdFHemlineExt = 0.0#
                End Select

                Select Case udtStyle.BClosure
                    Case 3
                        BExtension = (udtSetting.ButtonWidth / 2) + BO
                        gdBHemlineExt = (udtSetting.ButtonWidth / 2) + BO
                    Case 4
                        BExtension = (udtMeas.BWidth / 2) * 0.75
                        gdBHemlineExt = 0.0#
                    Case Else
                        BExtension = 0.0#
                        gdBHemlineExt = 0.0#
                End Select
        End Select

        Select Case udtStyle.CollarStyle              'add front ext for overlap missing for chiffon capes
            Case 52
                ' Applies only when the component flag is 2, and replaces any front value chosen
                ' above.
                If giComponentFlag = 2 Then
                    FExtension = (udtSetting.ButtonWidth / 2) + BO
                    gdFHemlineExt = (udtSetting.ButtonWidth / 2) + BO    'front extension
                End If
        End Select

        Select Case udtStyle.LWaist                 'extension for overlap added for strapback style
            Case 15
                ' Overrides both extensions but leaves the hemline extensions as set above.
                FExtension = udtSetting.ButtonWidth / 2
                BExtension = udtSetting.ButtonWidth / 2
        End Select
    End Sub
    ''' <summary>
    ''' Measures the front and back neck curves with LENGTHOFARC. The control point sits at the
    ''' centre neck height, 0.25 in from centre front or 0.5 in from centre back, so the curve
    ''' starts level at the centre line. It relies on gdpFNeckPt and gdpBNeckPt being set
    ''' beforehand.
    ''' </summary>
    Friend Sub CalcNeckLength(ByVal CfNeckPt As Point2d, ByVal CbNeckPt As Point2d)
        dpP1.X = -0.25#
        dpP1.Y = CfNeckPt.Y
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, gdpFNeckPt)
        dpP1.X = -(gdBodyWidth - 0.5)
        dpP1.Y = CbNeckPt.Y
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, gdpBNeckPt)
    End Sub
    ''' <summary>
    ''' The protraction point is 0.125 toward centre and 0.75 below the front shoulder point. The
    ''' intersection moves a further 0.25 toward centre, then FChestWidth toward the side. Its
    ''' height is halfway between the shoulder and armhole depth plus FChestLevel; example: shoulder
    ''' Y 16 and arm depth 8 give 12 plus the level.
    ''' </summary>
    Friend Sub CalcFrontUpperArmscyeInt(ByRef CfNeckPt As Point2d)
        Dim udpFArmscyeInt As New Point2d
        Dim udpFArmProtract As New Point2d
        Dim Btmrulelngth As Double = 0.0#

        Btmrulelngth = gdpFArmDepth.Y
        udpFArmProtract.X = gdpFShldPt.X + 0.125
        udpFArmProtract.Y = gdpFShldPt.Y - 0.75
        udpFArmscyeInt.X = udpFArmProtract.X + 0.25 - udtSetting.FChestWidth
        udpFArmscyeInt.Y = gdpFShldPt.Y - ((gdpFShldPt.Y - Btmrulelngth) / 2) + udtSetting.FChestLevel
        gdpFArmscyeInt.X = udpFArmscyeInt.X
        gdpFArmscyeInt.Y = udpFArmscyeInt.Y
        CfNeckPt.X = 0.0#
        CfNeckPt.Y = udpFArmscyeInt.Y

    End Sub
    ''' <summary>
    ''' Mirrors the front routine toward the back centre and adds BChestWidth. It also takes its
    ''' lower reference from the front armhole depth gdpFArmDepth.
    ''' </summary>
    Friend Sub CalcBackUpperArmscyeInt(ByRef CbNeckPt As Point2d)
        Dim udpBArmProtract As New Point2d
        Dim udpBArmscyeInt As New Point2d
        Dim Btmrulelngth As Double = gdpFArmDepth.Y

        udpBArmProtract.X = gdpBShldPt.X - 0.125
        udpBArmProtract.Y = gdpBShldPt.Y - 0.75

        udpBArmscyeInt.X = udpBArmProtract.X - 0.25 + udtSetting.BChestWidth
        udpBArmscyeInt.Y = gdpBShldPt.Y - ((gdpBShldPt.Y - Btmrulelngth) / 2) + udtSetting.BChestLevel
        gdpBArmscyeInt.X = udpBArmscyeInt.X
        gdpBArmscyeInt.Y = udpBArmscyeInt.Y
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udpBArmscyeInt.Y

    End Sub
End Module
