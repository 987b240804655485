Option Explicit On

Imports CADEngineCameo.NET

''' *** This module contains most Core Method calculations for drawing Body FRONT and BACK

Friend Module modNecklineCalculations

#Region "Module Level Declarations"
    ''' <summary>
    ''' These values are shared between calls. CalcNeckline fills them and CalcNeckShoulderPoints
    ''' reads them, so CalcNeckline must run first on every recalculation.
    ''' </summary>
    Private FShHt As Double = 0.0
    Private Ff As Double = 0.0
    Private FSw As Double = 0.0
    Private FShRise As Double = 0.0
    Private RiseA As Double = 0.0
    Private RiseB As Double = 0.0

    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private Depth As Double          'BUST DEPTH

    Private Fb As Double = 0.0
    Private BShHt As Double = 0.0
    Private BShrise As Double = 0.0
    Private Bsw As Double = 0.0
    Private RiseC As Double = 0.0
    Private RiseD As Double = 0.0
    Private Neck As Double = 0.0
    Private lReturnVal As Long = 0
    Private FUDartPoint As Point2d
    Private FLDartPoint As Point2d

#End Region

    ''' <summary>
    ''' Called from Body and related Modules Module 
    ''' </summary>
    ''' <param name="CfNeckPt"></param>
    ''' <remarks></remarks>
    Friend Sub GetCfNeckPoint(ByRef CfNeckPt As Point2d)

        ''we need the value of uppper front Dart here - used in neckline calculation
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        'Used to modify linear value of Cf for Front Neck point which is lower than traditional THROAT
        Select Case udtStyle.FNeckline
            Case 7, 32
                CfNeckPt.X = 0
                CfNeckPt.Y = udtMeas.Cf + 1

            Case 8
                CfNeckPt.X = 0
                CfNeckPt.Y = udtMeas.Cf - 4


            Case 4, 23
                CfNeckPt.X = 0
                CfNeckPt.Y = udtMeas.Cf + 0.5

            Case 21
                CfNeckPt.X = 0
                CfNeckPt.Y = udtMeas.Cf - udtSetting.CollarWidth

            Case 9, 10, 18
                CfNeckPt.X = 0
                ' Example: Cf 14, ButtonWidth 0.75 and FNeckDepth 2 give 14 - 0.5 - 1.75 - 2 =
                ' 9.75.
                CfNeckPt.Y = udtMeas.Cf - 0.5 - (udtSetting.ButtonWidth + 1) - udtSetting.FNeckDepth
            Case 5
                Select Case udtStyleText.UStyle
                    Case "Strapped"
                        CfNeckPt.X = 0
                        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth

                        ' Keeps the strapped neckline at least 1 above the upper dart point, which
                        ' is why the dart point is fetched first.
                        If CfNeckPt.Y < FUDartPoint.Y + 1 Then CfNeckPt.Y = FUDartPoint.Y + 1
                    Case Else
                        CfNeckPt.X = 0
                        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth

                End Select

            Case Else
                CfNeckPt.X = 0
                CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth
        End Select
    End Sub 'Cf.Y
    ''' <summary>
    ''' Called from Body and related Modules Module- used for a NECKLINE that modifies default Cb NECK point
    ''' </summary>
    ''' <param name="CbNeckPt"></param>
    ''' <remarks></remarks>
    Friend Sub GetCbNeckPoint(ByRef CbNeckPt As Point2d)
        Dim lfDartPoint As Double

        'Used to modify linear value of Cb for Back Neck point which is lower than traditional NECK
        Select Case udtStyle.BNeckline
            Case 17
                CbNeckPt.X = -gdBodyWidth
                CbNeckPt.Y = udtMeas.Cb - udtSetting.CollarWidth

            Case 13
                CbNeckPt.X = -gdBodyWidth
                CbNeckPt.Y = udtMeas.Cb + 0.5
                ' Keeps the raised back neck point below the back shoulder point.
                If CbNeckPt.Y > gdpBShldPt.Y - 1 Then
                    CbNeckPt.Y = gdpBShldPt.Y - 1
                End If

            Case 16
                lfDartPoint = 0.0
                ' This reads gdpBShldPt and gdpBArmDepth, so both must be set before this case
                ' runs.
                lfDartPoint = gdpBShldPt.Y - (gdpBShldPt.Y - gdpBArmDepth.Y) / 2 + udtSetting.BChestLevel - udtSetting.Armdrop
                CbNeckPt.X = -gdBodyWidth
                ' Unlike the other cases, this starts from the Y the caller passed in, not from
                ' udtMeas.Cb.
                CbNeckPt.Y = CbNeckPt.Y - udtSetting.BNeckDepth
                If CbNeckPt.Y < lfDartPoint Then
                    CbNeckPt.Y = lfDartPoint + 1
                End If

            Case 4
                CbNeckPt.X = -gdBodyWidth
                ' This reads gdpBNeckPt, so CalcNeckShoulderPoints must have run first.
                CbNeckPt.Y = gdpBNeckPt.Y - 0.5

            Case 7, 14
                CbNeckPt.X = -gdBodyWidth
                CbNeckPt.Y = udtMeas.Cb - 0.5 - (udtSetting.ButtonWidth + 1) - udtSetting.BNeckDepth
            Case Else

                CbNeckPt.X = -gdBodyWidth
                CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth

        End Select

        ' For garment types 13 and 14, Raglan and Sleeper replace whatever the neckline case set
        ' with a fixed height.
        Select Case giGarmentType
            Case 13, 14
                'establish neckpoint for front neckline here...raised on back
                Select Case udtStyleText.UStyle
                    Case "Raglan", "Sleeper"
                        CbNeckPt.X = -gdBodyWidth
                        CbNeckPt.Y = udtMeas.Cb - 1.625

                    Case Else


                End Select

            Case Else

        End Select

    End Sub 'Cb.Y

    ''' <summary>
    ''' Called from Body and related Modules Module
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub CalcNeckline()

        ' NeckCir / pi is the neck diameter, so the shoulder is half of what is left of the front
        ' width, less 0.625. Example: FWidth 14, NeckCir 15.7 gives (14 - 4.9975) / 2 - 0.625 =
        ' 3.88. CalcNeckShoulderPoints reads this value, so this must run first.
        udtMeas.ShLth = Math.Round(((udtMeas.FWidth - (udtMeas.NeckCir / 3.14159265358979)) / 2) - 0.625, 2)

        Ff = udtMeas.Cf + 1.5 + udtSetting.FNeckPoint
        FSw = udtMeas.FWidth / 2
        ' The slope is the hypotenuse and half the width is one leg. Example: slope 10 and FSw 6
        ' give a height of 8. If FSw is larger than gdFSlope, Math.Sqrt returns NaN and every
        ' point built from it is NaN.
        FShHt = Math.Sqrt(gdFSlope ^ 2 - FSw ^ 2) + udtSetting.FShoulderPoint
        RiseA = Ff - FShHt
        ' A shoulder line of length ShLth falls RiseA vertically. If RiseA is larger than ShLth
        ' this goes negative, and the Sqrt below gives NaN.
        RiseB = udtMeas.ShLth ^ 2 - RiseA ^ 2
        FShRise = FSw - Math.Sqrt(RiseB)
        Depth = udtMeas.Cf / 3 * 2
        Fb = udtMeas.Cb + 0.5 + udtSetting.BNeckPoint
        Bsw = udtMeas.BWidth / 2
        BShHt = Math.Sqrt(gdBSlope ^ 2 - (udtMeas.BWidth / 2) ^ 2) + udtSetting.BShoulderPoint
        ' Example: NeckCir 14 gives ((15 / 2) - 1) / 2 = 3.25.
        Neck = (((udtMeas.NeckCir + 1) / 2) - 1) / 2

    End Sub

    ''' <summary>
    ''' Called from Body and related Modules Module
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub CalcNeckShoulderPoints()


        Dim TLt As Point2d
        Dim FLt As Point2d
        Dim BNeck As Point2d
        Dim RLt As Point2d
        Dim dpLinePt As Point2d

        Dim alp As Double = 0.0
        Dim lngth As Double = 0.0
        Dim cbBustPoint As Point2d
        Dim lnFNeckPtX As Double
        Dim lnFNeckPtY As Double


        ' Location pts 
        cbBustPoint.X = -udtMeas.BustPoint
        ' Ff is set in CalcNeckline, so that must run before this.
        cbBustPoint.Y = Ff - udtMeas.BustDepth

        FLt.X = -FShRise
        FLt.Y = Ff
        TLt.X = -FSw
        TLt.Y = FShHt
        ' Back points are placed relative to the centre back at -gdBodyWidth.
        RLt.X = -(gdBodyWidth - Neck)
        RLt.Y = Fb
        BNeck.X = -(gdBodyWidth - Bsw)
        BNeck.Y = BShHt

        Select Case udtStyle.FNeckline
            Case 1, 2, 3, 5, 6, 9, 10, 13, 16, 18, 22, 24, 26, 27, 28, 32, 33
                Call Locate(FLt, TLt, udtSetting.NeckWidth, gdpFNeckPt)
                Call Locate(RLt, BNeck, udtSetting.NeckWidth, gdpBNeckPt)
                lnFNeckPtX = gdpFNeckPt.X
                lnFNeckPtY = gdpFNeckPt.Y

            Case 21
                Call Locate(FLt, TLt, udtSetting.CollarWidth + udtSetting.NeckWidth, gdpFNeckPt)
                Call Locate(RLt, BNeck, udtSetting.CollarWidth + udtSetting.NeckWidth, gdpBNeckPt)

            Case 8
                Call Locate(FLt, TLt, udtSetting.NeckWidth, gdpFNeckPt)
                Call Locate(RLt, BNeck, udtSetting.NeckWidth + 0.5, gdpBNeckPt)

            Case 7, 15
                ' Here Locate writes back into FLt and RLt, so the shoulder length below is
                ' measured from the moved neck end.
                Call Locate(FLt, TLt, udtSetting.NeckWidth, FLt)
                Call Locate(RLt, BNeck, udtSetting.NeckWidth, RLt)
                ' This overwrites the shared udtMeas.ShLth. Everything that reads it later sees
                ' the shortened length.
                udtMeas.ShLth = LINELENGTH(TLt, FLt)

                alp = INCHtoRAD(cbBustPoint, FLt, 0.5)
                lngth = LINELENGTH(cbBustPoint, FLt)
                Call LinePt(cbBustPoint, FLt, lngth, alp, dpLinePt)

                Call Locate(TLt, dpLinePt, udtMeas.ShLth / 2, gdpFNeckPt)
                lngth = LINELENGTH(BNeck, RLt)
                ' The back line takes the same angle with the opposite sign.
                Call LinePt(BNeck, RLt, lngth, -alp, dpLinePt)
                Call Locate(BNeck, dpLinePt, udtMeas.ShLth / 2, gdpBNeckPt)

            Case 20
                Call Locate(TLt, FLt, udtMeas.ShLth / 2, gdpFNeckPt)
                Call Locate(BNeck, RLt, udtMeas.ShLth / 2, gdpBNeckPt)

            Case 4, 17, 19
                Call Locate(TLt, FLt, udtMeas.ShLth / 2, gdpFNeckPt)
                Call Locate(BNeck, RLt, udtMeas.ShLth / 2 + 0.25, gdpBNeckPt)


            Case 11, 12, 14, 34, 35
                Call Locate(FLt, TLt, udtSetting.NeckWidth, gdpFNeckPt)
                Call Locate(RLt, BNeck, udtSetting.NeckWidth, gdpBNeckPt)

            Case Else

                Call Locate(FLt, TLt, udtSetting.NeckWidth, gdpFNeckPt)
                Call Locate(RLt, BNeck, udtSetting.NeckWidth, gdpBNeckPt)

        End Select


        ' This runs after the front neckline choice. For back necklines 4, 8 and 9 it replaces
        ' both neck points set above.
        Select Case udtStyle.BNeckline
            Case 4
                Call Locate(TLt, FLt, 2, gdpFNeckPt)
                Call Locate(BNeck, RLt, 2, gdpBNeckPt)
            Case 8, 9
                Call Locate(TLt, FLt, udtMeas.ShLth / 2, gdpFNeckPt)
                Call Locate(BNeck, RLt, udtMeas.ShLth / 2, gdpBNeckPt)

            Case Else
        End Select

        gdpFNeckPt.Y = gdpFNeckPt.Y


        ' FSw now includes design ease, and later readers of the field see that value until
        ' CalcNeckline runs again.
        FSw = udtMeas.FWidth / 2 + gdDesignEase
        gdpFShldPt.X = -FSw
        gdpFShldPt.Y = TLt.Y


        'BACK point
        gdpBShldPt.X = BNeck.X + gdDesignEase
        gdpBShldPt.Y = BNeck.Y + gdDesignEase / 2

        'Exceptions for FLAT Shoulders (i.e. KIMONO, PEASANT...)
        Select Case udtStyleText.UStyle
            Case "Casual Shirt", "Caftan"
                gdpBNeckPt.Y = gdpFNeckPt.Y
            Case "Kimono", "Peasant"
                gdpBNeckPt.Y = gdpFNeckPt.Y
                gdpBShldPt.Y = gdpFShldPt.Y
            Case "Dolman"
                gdpFShldPt.Y = gdpFNeckPt.Y
                gdpBNeckPt.Y = gdpFNeckPt.Y
                gdpBShldPt.Y = gdpFShldPt.Y


        End Select

    End Sub

    ''' <summary>
    ''' Called from Body and related Modules Module
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub GetExtensions(ByRef FExtension As Double, ByRef BExtension As Double)

        Dim SpaceAdjust As Double

        ' Under 0.75 the gap is 0.25, otherwise 0.5. Example: ButtonWidth 1 gives an extension of
        ' 0.5 + 0.5 = 1.0.
        If udtSetting.ButtonWidth < 0.75 Then
            SpaceAdjust = 0.25
        End If

        If udtSetting.ButtonWidth >= 0.75 Then
            SpaceAdjust = 0.5
        End If


        ' FExtension and BExtension are ByRef and are not set on every path. For example, garment
        ' type 13 with UClosure 6 leaves FExtension as the caller passed it.
        Select Case giGarmentType
            Case 13
                Select Case udtStyle.UClosure
                    Case 1
                        FExtension = udtSetting.ButtonWidth / 2 + SpaceAdjust
                        gdFHemlineExt = udtSetting.ButtonWidth / 2 + SpaceAdjust
                    Case 3
                        FExtension = 0.0
                        gdFHemlineExt = 0.0

                    Case 6
                        'DoubleBreasted  with single Closure
                        BExtension = udtSetting.ButtonWidth / 2 + SpaceAdjust
                        gdBHemlineExt = udtSetting.ButtonWidth / 2 + SpaceAdjust
                    Case Else
                        FExtension = 0.0
                        gdFHemlineExt = 0.0
                End Select

            Case 8
                'Horse riding - style name has TWO SEPARATE closure numbers assigned to it...
                Select Case udtStyle.LClosure
                    Case 1
                        'StandartD leg closure extensions are one-half the button width- for single rows of buttonholes
                        '  -but when BELT LOOPS are incorporated all changes HERE also go in GarmentPattern pieces  - see Troubleshooting Dir.
                        FExtension = udtSetting.ButtonWidth / 2 + SpaceAdjust
                        BExtension = 0.0
                        gdFHemlineExt = udtSetting.ButtonWidth / 2 + SpaceAdjust
                        gdBHemlineExt = 0.0

                    Case 13
                        ' Extension arrangement for LEG version of INCISED MONARCH
                        FExtension = udtSetting.FTorsoDartPosition
                        BExtension = 0.0
                        gdFHemlineExt = udtSetting.FTorsoDartPosition
                        gdBHemlineExt = 0.0

                    Case 2          'used on legs with pant bodice closure
                        FExtension = udtSetting.FTorsoDartPosition + (udtSetting.ButtonWidth / 2 + SpaceAdjust)
                        BExtension = 0.0
                        gdFHemlineExt = udtSetting.FTorsoDartPosition + (udtSetting.ButtonWidth / 2 + SpaceAdjust)
                        gdBHemlineExt = 0.0

                    Case 3
                        FExtension = 0.0
                        BExtension = 0.0
                        gdFHemlineExt = 0.0
                        gdBHemlineExt = 0.0

                    Case 7
                        ' The front extension is seven single extensions less 0.5, while the hem
                        ' keeps one. Example: ButtonWidth 1 gives 6.5 and 1.0.
                        FExtension = (udtSetting.ButtonWidth / 2 + SpaceAdjust) * 7 - 0.5
                        BExtension = 0.0
                        gdFHemlineExt = udtSetting.ButtonWidth / 2 + SpaceAdjust
                        gdBHemlineExt = 0.0


                    Case Else
                        FExtension = 0.0
                        BExtension = 0.0
                        gdFHemlineExt = 0.0
                        gdBHemlineExt = 0.0

                End Select


            Case Else

                Select Case udtStyle.UClosure
                    Case 1
                        'StandartD leg closure extensions are one-half the button width- for single rows of buttonholes
                        '  -but when BELT LOOPS are incorporated all changes HERE also go in GarmentPattern pieces  - see Troubleshooting Dir.
                        FExtension = udtSetting.ButtonWidth / 2 + SpaceAdjust
                        gdFHemlineExt = udtSetting.ButtonWidth / 2 + SpaceAdjust

                    Case 13
                        ' Extension arrangement for LEG version of INCISED MONARCH
                        FExtension = udtSetting.FTorsoDartPosition
                        gdFHemlineExt = udtSetting.FTorsoDartPosition

                    Case 2          'used on legs with pant bodice closure
                        FExtension = udtSetting.FTorsoDartPosition + (udtSetting.ButtonWidth / 2 + SpaceAdjust)
                        gdFHemlineExt = udtSetting.FTorsoDartPosition + (udtSetting.ButtonWidth / 2 + SpaceAdjust)

                    Case 3
                        FExtension = 0.0
                        gdFHemlineExt = 0.0

                    Case 7
                        ' Same as the leg version, but 0.25 is taken off instead of 0.5.
                        FExtension = (udtSetting.ButtonWidth / 2 + SpaceAdjust) * 7 - 0.25
                        gdFHemlineExt = udtSetting.ButtonWidth / 2 + SpaceAdjust

                    Case 8
                        'For NOTCHED COLLAR
                        FExtension = udtSetting.ButtonWidth / 2 + SpaceAdjust

                        gdFHemlineExt = udtSetting.ButtonWidth / 2 + SpaceAdjust

                    Case 14
                        ' For RAIN COAT
                        'RainCoat opening is delayed UNTIL COLLAR width had been identified (otherwise aOpenTOpLine could NOT be CUT)
                        FExtension = udtSetting.CollarWidth
                        gdFHemlineExt = 0.0

                    Case 11
                        FExtension = udtSetting.FTorsoDartPosition
                        gdFHemlineExt = 0.0

                    Case 12
                        'The zipper Extensions for RAINCOAT in edit Styles case 4.
                        FExtension = udtSetting.FTorsoDartPosition
                        gdFHemlineExt = 0.0

                    Case Else
                        FExtension = 0.0
                        gdFHemlineExt = 0.0
                End Select


        End Select

        ' This runs after the garment-type branch and replaces any back values set there.
        Select Case udtStyle.BClosure
            Case 3
                BExtension = udtSetting.ButtonWidth / 2 + SpaceAdjust
                gdBHemlineExt = udtSetting.ButtonWidth / 2 + SpaceAdjust

            Case 4
                ' Example: BWidth 16 gives 16 / 2 * 0.75 = 6.
                BExtension = udtMeas.BWidth / 2 * 0.75
                gdBHemlineExt = 0.0

            Case Else

                ' Garment type 13 keeps the back extension that UClosure 6 may have set.
                If giGarmentType <> 13 Then
                    BExtension = 0.0
                    gdBHemlineExt = 0.0
                End If

        End Select
    End Sub


    ''' <summary>
    ''' Called from Body and related Modules Module
    ''' </summary>
    ''' <remarks>
    '''  NOTE:  80% of this code computes the SHOULDER point (for entery into Cam Shoulders screen and CONVEX CURVE of shoulders ONLY )
    ''' </remarks>
    Friend Sub CalcFrontUpperArmscyeInt(ByVal CfAtNeck As Double)

        Dim LOC1 As Point2d
        Dim LOC2 As Point2d
        Dim Fdiv3 As Double = 0.0

        Fdiv3 = udtMeas.Cf / 3 * 2

        LOC2.X = gdpFShldPt.X + 0.125
        LOC2.Y = gdpFShldPt.Y - 0.75
        ' This reads gdpFShldPt, so CalcNeckShoulderPoints must run first. The net X offset from
        ' the shoulder is 0.375 minus FChestWidth.
        LOC1.X = LOC2.X + 0.25 - udtSetting.FChestWidth
        LOC1.Y = gdpFShldPt.Y - (gdpFShldPt.Y - Fdiv3) / 2 + udtSetting.FChestLevel - udtSetting.Armdrop
        gdpFArmscyeInt.X = LOC1.X

        ' The height comes from the caller's centre-front neck value, not from the chest level.
        gdpFArmscyeInt.Y = CfAtNeck
    End Sub

    ''' <summary>
    ''' Called from Body and related Modules Module
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub CalcBackUpperArmscyeInt(ByVal CbAtNeck As Double)

        Dim LOC1 As Point2d
        Dim LOC2 As Point2d
        Dim Fdiv3 As Double    'BUST DEPTH

        Fdiv3 = udtMeas.Cf / 3 * 2

        LOC1.X = gdpBShldPt.X - 0.125
        LOC1.Y = gdpBShldPt.Y - 0.75
        ' The net X offset from the back shoulder is BChestWidth minus 0.375.
        LOC2.X = LOC1.X - 0.25 + udtSetting.BChestWidth
        LOC2.Y = gdpBShldPt.Y - (gdpBShldPt.Y - Fdiv3) / 2 + udtSetting.BChestLevel

        gdpBArmscyeInt.X = LOC2.X
        ' The back neck depth is added onto the chest-level height.
        gdpBArmscyeInt.Y = LOC2.Y + udtSetting.BNeckDepth

    End Sub

    ''' <summary>
    ''' Called from (NOT SOURCED FROM BODY  and related Modules)  24
    ''' </summary>
    ''' <remarks></remarks>
    Friend Sub CalcNeckLength(ByVal CfNeckPt As Point2d, ByVal CbNeckPt As Point2d)

        ' The middle point sits level with the centre-front neck point, 0.25 in from it.
        ' gdpFNeckPt must already be set.
        dpP1.X = -0.25
        dpP1.Y = CfNeckPt.Y
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, gdpFNeckPt)

        ' The back uses the same shape, 0.5 in from the centre back at -gdBodyWidth.
        dpP1.X = -(gdBodyWidth - 0.5)
        dpP1.Y = CbNeckPt.Y
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, gdpBNeckPt)

    End Sub

End Module
