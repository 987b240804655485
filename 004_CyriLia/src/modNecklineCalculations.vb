Option Strict Off
Option Explicit On
''' <summary>
''' Coordinates used here: center front lies on x = 0, center back on x = -gdBodyWidth, and Y grows
''' upward, so a deeper neckline has a smaller Y.
''' </summary>
Module modNecklineCalculations

    ' Module: modNecklineCalculations
    '
    ' Description: Routines used for necklines in bodices and tops
    '
    Private dpP0, dpP1, dpP2, FUDartPoint, FLDartPoint As modStructures.Point2d
    ''' <summary>
    ''' Module-level working values. CalcNeckline fills them, and CalcNeckShoulderPoints reads them,
    ''' so CalcNeckline must run first each time.
    ''' </summary>
    Private FShHt As Double = 0
    Private Ff As Double = 0
    Private FSw As Double = 0
    Private FShRise As Double = 0
    Private RiseA As Double = 0
    Private RiseB As Double = 0
    Private Fb As Double = 0
    Private BShHt As Double = 0
    Private Bsw As Double = 0
    Private Neck As Double = 0
    Private lReturnVal As Long = 0
    Private BustAdj As Double = 0

    Friend Sub GetCfNeckPoint(ByRef CfNeckPt As modStructures.Point2d)

        ' Routine:      GetCfNeckPoint
        '
        ' Description:  Get center front line point for neckline which is dependent upon bust situation
        Call BustCupAdjustment(BustAdj)
        ' FUDartPoint is read only by the strapped halter case below.
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
        Select Case udtStyle.FNeckline

            Case 36, 37, 38, 39, 40, 42, 45
                CfNeckPt.X = 0
                CfNeckPt.Y = udtMeas.Cf - 0.5

            ' These heights are fixed values that do not depend on Cf.
            Case 33 ' Off-the-shoulder (corseted)
                Select Case udtStyle.ULength
                    Case 1 ' Mini
                        CfNeckPt.Y = 1
                    Case 2, 4 ' Waistline, Hip
                        CfNeckPt.Y = udtSetting.RaiseWaist + 2
                    Case Else
                        CfNeckPt.Y = 0
                End Select
                CfNeckPt.X = 0

            Case 16, 31 ' Deep neckline
                CfNeckPt.X = 0
                CfNeckPt.Y = udtMeas.Cf + 1 + (BustAdj * 2)

            Case 14 ' Scoop neckline
                CfNeckPt.X = 0
                CfNeckPt.Y = udtMeas.Cf - 1 + (BustAdj * 2)

            Case 6 ' Pajama Neckline
                CfNeckPt.X = 0
                CfNeckPt.Y = udtMeas.Cf + 0.5 + (BustAdj * 2)

            Case 15 ' Boat neckline
                CfNeckPt.X = 0
                CfNeckPt.Y = udtMeas.Cf - udtSetting.CollarWidth

            Case 10, 11, 12
                CfNeckPt.X = 0
                ' With Cf 15, button 0.5 and depth 1, this gives 15 - 0.5 - 1.5 - 1 = 12.
                CfNeckPt.Y = udtMeas.Cf - 0.5 - (udtSetting.ButtonWidth + 1) - udtSetting.FNeckDepth

            Case 8 ' Halter Bra

                Select Case udtStyleText.UStyle
                    Case "Strapped"
                        ' Neck depth at the center front of a halter top with a narrow halter
                        ' type band at the top should let that band cover the bust.
                        ' The neckline should never go above the front upper dart point
                        ' or it will look ridiculous.
                        CfNeckPt.X = 0
                        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
                        If CfNeckPt.Y < FUDartPoint.Y + 1 Then
                            CfNeckPt.Y = FUDartPoint.Y + 1
                        End If
                    Case Else
                        ' Neck depth at the center front of a halter top with a thin halter
                        ' strap at the top. The neckline may dip below the normal full bust line.
                        CfNeckPt.X = 0
                        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
                End Select

            Case Else
                CfNeckPt.X = 0
                ' The bust adjustment counts twice in height. A BustAdj of 0.25 raises the point
                ' by 0.5.
                CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)

        End Select

    End Sub

    Friend Sub GetCbNeckPoint(ByRef CbNeckPt As modStructures.Point2d)

        ' Routine:      GetCbNeckPoint
        '
        ' Description:  Get center back line point for neckline

        Select Case udtStyle.BNeckline

            Case 17, 18, 19, 20, 21, 22, 23, 24, 25, 27, 30, 31, 32, 33, 34, 40, 41
                CbNeckPt.X = -gdBodyWidth
                CbNeckPt.Y = udtMeas.Cb - 0.5

            Case 39 ' Sailor
                CbNeckPt.X = -gdBodyWidth
                CbNeckPt.Y = udtMeas.Cb - (udtMeas.Cb / 3)

            Case 8 ' Boat
                CbNeckPt.X = -gdBodyWidth
                CbNeckPt.Y = udtMeas.Cb - udtSetting.CollarWidth

            Case 13 ' Back Slit

                ' The user entered center back measurement defines the top
                ' of the back slit (April 28, 1999)
                CbNeckPt.X = -gdBodyWidth
                CbNeckPt.Y = udtMeas.Cb + 0.5
                ' This reads gdpBShldPt, so CalcNeckShoulderPoints must have run before this
                ' routine.
                If (CbNeckPt.Y > gdpBShldPt.Y) Then CbNeckPt.Y = gdpBShldPt.Y - 1

            Case 4 ' Back Halter
                CbNeckPt.X = -gdBodyWidth
                ' This depends on gdpBNeckPt, which is set by CalcNeckShoulderPoints.
                CbNeckPt.Y = gdpBNeckPt.Y - 0.5

            Case 14, 15
                CbNeckPt.X = -gdBodyWidth
                CbNeckPt.Y = udtMeas.Cb - 0.5 - (udtSetting.ButtonWidth + 1) - udtSetting.BNeckDepth

            Case 16 ' U - Zip style
                ' Calculate the armscye intersection
                Call CalcBackUpperArmscyeInt(CbNeckPt.Y)
                CbNeckPt.X = -gdBodyWidth
                CbNeckPt.Y = gdpBArmscyeInt.Y

            Case 44 ' Off the shoulder (corseted)
                Select Case udtStyle.ULength
                    Case 1 ' Mini
                        CbNeckPt.Y = 1
                    Case 2, 4  ' Waistline, Hip
                        CbNeckPt.Y = udtSetting.RaiseWaist + 2
                    Case Else
                        CbNeckPt.Y = 0
                End Select
                CbNeckPt.X = -gdBodyWidth

            Case Else
                CbNeckPt.X = -gdBodyWidth
                CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth

        End Select

    End Sub

    Friend Sub CalcNeckline()

        ' Routine:      CalcNeckline
        '
        ' Description:  calculate the neckline and shoulder points

        udtMeas.ShLth = Math.Round(((udtMeas.FWidth - udtMeas.NeckCir / 3.14159265358979) / 2) - 0.625, 2)

        Fb = udtMeas.Cb + 1 + udtSetting.BNeckPoint
        Bsw = udtMeas.BWidth / 2
        BShHt = udtMeas.Cb - 1.25 + udtSetting.ShoulderHeight + udtSetting.BShoulderPoint

        ' This reduces to NeckCir / 4. A 15 neck gives ((15 + 2) / 2 - 1) / 2 = 3.75.
        Neck = ((udtMeas.NeckCir + 2) / 2 - 1) / 2
        Ff = udtMeas.Cb + 1 + udtSetting.FNeckPoint
        FSw = udtMeas.FWidth / 2
        FShHt = udtMeas.Cb - 1.25 + udtSetting.ShoulderHeight + udtSetting.FShoulderPoint
        ' Cb cancels out, so RiseA = 2.25 + FNeckPoint - ShoulderHeight - FShoulderPoint.
        RiseA = Ff - FShHt
        ' If RiseA is larger than ShLth, RiseB is negative and Math.Sqrt returns NaN, so FShRise
        ' becomes NaN.
        RiseB = Math.Pow(udtMeas.ShLth, 2) - Math.Pow(RiseA, 2)
        FShRise = FSw - Math.Sqrt(RiseB)

    End Sub

    Friend Sub CalcNeckShoulderPoints(ByVal BustAdj As Double)

        ' Module:       CalcNeckShoulderPoints
        '
        ' Description:  calculate the neck and shoulder points

        Dim bpBSHLDPT As modStructures.Point2d
        Dim bpFSHLDPT, bpFNKPT As modStructures.Point2d
        Dim dpP3 As modStructures.Point2d
        Dim answer, dummy As Double
        Dim fpLocFrontLocation, fpLocBackLocation As modStructures.Point2d

        dpP3 = New modStructures.Point2d()
        fpLocFrontLocation = New modStructures.Point2d()
        fpLocBackLocation = New modStructures.Point2d()
        bpFNKPT = New modStructures.Point2d()
        bpFSHLDPT = New modStructures.Point2d()

        dummy = 0 : answer = 0 ' dummy variable
        ' With a bust point of 7 and Ff of 16 and a bust depth of 9, this point is at (-3.5, 7).
        bpBSHLDPT.X = -(udtMeas.BustPoint / 2) : bpBSHLDPT.Y = Ff - udtMeas.BustDepth
        bpFNKPT.X = -Neck : bpFNKPT.Y = Ff
        bpFSHLDPT.X = -FSw : bpFSHLDPT.Y = FShHt
        ' Scaling happens after bpFNKPT took the unscaled Neck, so only the back locations below
        ' use the reduced widths. Neck and Bsw are scaled in place, so a second call without
        ' CalcNeckline in between scales them again.
        Neck *= udtSetting.StretchReduction
        Bsw *= udtSetting.StretchReduction
        ' Both fpLoc points are measured inward from center back. The front location sits Neck in
        ' from it, at the back neck height Fb.
        fpLocFrontLocation.X = -(gdBodyWidth - Neck) : fpLocFrontLocation.Y = Fb
        fpLocBackLocation.X = -(gdBodyWidth - Bsw) : fpLocBackLocation.Y = BShHt

        ' The neckline and shoulder points are calculated on the top of the bodice,
        ' with the neck and armscye width from the settings. The shoulder slope
        ' is determined by the sloping of the shoulder to the neck.
        ' The x values are adjusted; the y values remain the same.

        Select Case udtStyle.FNeckline

            Case 15 ' Boat neckline

                Call Locate(bpFNKPT, bpFSHLDPT, udtSetting.CollarWidth + udtSetting.NeckWidth, gdpFNeckPt) ' shoulder
                Call Locate(fpLocFrontLocation, fpLocBackLocation, udtSetting.CollarWidth + udtSetting.NeckWidth, gdpBNeckPt) ' shoulder

            Case 1, 2, 3, 4, 5, 8, 9, 10, 11, 12, 18, 19, 25, 27, 28, 31, 32, 46

                Call Locate(bpFNKPT, bpFSHLDPT, udtSetting.NeckWidth, gdpFNeckPt) ' shoulder
                Call Locate(fpLocFrontLocation, fpLocBackLocation, udtSetting.NeckWidth, gdpBNeckPt) ' shoulder

            Case 16, 21
                ' The shoulder point is located along the diagonal through the
                ' bust point and the neck point.

                Call Locate(bpFNKPT, bpFSHLDPT, udtSetting.NeckWidth, bpFNKPT)   'shoulder
                Call Locate(fpLocFrontLocation, fpLocBackLocation, udtSetting.NeckWidth, fpLocFrontLocation) 'shoulder

                ' This overwrites the measured shoulder length in udtMeas, so later code sees this
                ' value and not the one from CalcNeckline.
                udtMeas.ShLth = LINELENGTH(bpFSHLDPT, bpFNKPT)

                answer = INCHtoRAD(bpBSHLDPT, bpFNKPT, 0.5)
                dummy = LINELENGTH(bpBSHLDPT, bpFNKPT)
                Call LinePt(bpBSHLDPT, bpFNKPT, dummy, answer, dpP3)

                Call Locate(bpFSHLDPT, dpP3, udtMeas.ShLth / 2, gdpFNeckPt) 'shoulder
                dummy = LINELENGTH(fpLocBackLocation, fpLocFrontLocation)

                ' The back reuses the front angle with its sign reversed.
                Call LinePt(fpLocBackLocation, fpLocFrontLocation, dummy, -answer, dpP3)
                Call Locate(fpLocBackLocation, dpP3, udtMeas.ShLth / 2, gdpBNeckPt) 'shoulder

            Case 22
                ' The neckline point is located half the shoulder length from the shoulder
                Call Locate(bpFSHLDPT, bpFNKPT, udtMeas.ShLth / 2, gdpFNeckPt) 'neckline
                Call Locate(fpLocBackLocation, fpLocFrontLocation, udtMeas.ShLth / 2, gdpBNeckPt) 'neckline

            Case 6, 7, 13
                Call Locate(bpFSHLDPT, bpFNKPT, 2.25, gdpFNeckPt) 'shoulder
                Call Locate(fpLocBackLocation, fpLocFrontLocation, 2.5, gdpBNeckPt) 'shoulder

            Case 17, 20, 24, 100
                Call Locate(bpFNKPT, bpFSHLDPT, udtSetting.NeckWidth, gdpFNeckPt) ' shoulder
                Call Locate(fpLocFrontLocation, fpLocBackLocation, udtSetting.NeckWidth, gdpBNeckPt) ' shoulder

            Case Else
                Call Locate(bpFNKPT, bpFSHLDPT, udtSetting.NeckWidth, gdpFNeckPt) ' shoulder
                Call Locate(fpLocFrontLocation, fpLocBackLocation, udtSetting.NeckWidth, gdpBNeckPt) ' shoulder

        End Select

        ' Full design ease goes on the shoulder width and half of it on the height.
        FSw = (udtMeas.FWidth / 2) + gdDesignEase
        gdpFShldPt.X = -FSw
        gdpFShldPt.Y = FShHt + gdDesignEase / 2

        gdpBShldPt.X = fpLocBackLocation.X + gdDesignEase
        gdpBShldPt.Y = fpLocBackLocation.Y + gdDesignEase / 2

        ' Scaling X about x = 0 pulls the front points toward center front.
        gdpFNeckPt.X = gdpFNeckPt.X * udtSetting.StretchReduction
        gdpFNeckPt.Y = gdpFNeckPt.Y + BustAdj * 2

        gdpFShldPt.X = gdpFShldPt.X * udtSetting.StretchReduction
        gdpFShldPt.Y = gdpFShldPt.Y + BustAdj * 2

        ' Back points take the bust adjustment only when the front has no darts.
        If udtStyle.FDarts = 0 Then
            gdpBNeckPt.Y = gdpBNeckPt.Y + BustAdj * 2
            ' This adds to the Y set above, so the half ease is kept
            ' when there are no front darts.
            gdpBShldPt.Y = gdpBShldPt.Y + BustAdj * 2
        End If
        Select Case udtStyleText.UStyle

                Case "Kimono" ' Kimono sleeve
                    'auto-correct so no matter what the shoulder height may be the neckline
                    'shoulder heights will pass through the FShldPt (same height as NeckPt)
                    gdpBNeckPt.Y = gdpFNeckPt.Y
                    gdpBShldPt.Y = gdpFShldPt.Y

                ' Unlike Kimono, the front shoulder is also brought level with the front neck
                ' point.
                Case "Dolman" ' Dolman sleeve
                    'Auto correct so no matter what the sleeve
                    'shoulder height is the neckline shoulder heights should pass through
                    'FShldPt (same height as NeckPt)
                    gdpFShldPt.Y = gdpFNeckPt.Y
                    gdpBNeckPt.Y = gdpFNeckPt.Y
                    gdpBShldPt.Y = gdpFShldPt.Y
        End Select

    End Sub

    Friend Sub GetExtensions(ByRef FExtension As Double, ByRef BExtension As Double)

        ' Routine:      GetExtensions
        '
        ' Description:  Determine the extensitions for front and back
        ' necklines for bodice-type garments

        Dim dExtensionAllowance As Double

        ' A 0.625 button gives 0.3125 + 0.25 = 0.5625. A 1 button gives 0.5 + 0.5 = 1.
        If udtSetting.ButtonWidth < 0.75 Then dExtensionAllowance = 0.25
        If udtSetting.ButtonWidth >= 0.75 Then dExtensionAllowance = 0.5
        Select Case giGarmentType
            ' In the bra branch the hemline extensions are left as they were. A BraClosure other
            ' than 1 or 2 leaves both ByRef values unchanged.
            Case 10 ' Bra (June 3, 1999)
                Select Case udtStyle.BraClosure
                    Case 1 ' Back closure
                        BExtension = 1
                        FExtension = 0
                    Case 2 ' Front closure
                        FExtension = 1
                        BExtension = 0
                End Select
            Case Else
                Select Case udtStyle.UClosure
                    Case 1, 21
                        FExtension = udtSetting.ButtonWidth / 2 + dExtensionAllowance
                        BExtension = 0
                        gdFHemlineExt = udtSetting.ButtonWidth / 2 + dExtensionAllowance
                        gdBHemlineExt = 0
                    Case 13 ' June 21, 1999
                        ' A bust point of 7 gives a neckline extension of 8 and a hemline
                        ' extension of 6.75.
                        FExtension = udtMeas.BustPoint + 1
                        BExtension = 0
                        gdFHemlineExt = udtMeas.BustPoint - 0.25
                        gdBHemlineExt = 0
                    Case 2, 6, 7 ' no extension
                        FExtension = 0
                        BExtension = 0
                        gdFHemlineExt = 0
                        gdBHemlineExt = 0
                    Case Else
                        FExtension = 0
                        BExtension = 0
                        gdFHemlineExt = 0
                        gdBHemlineExt = 0
                End Select
        End Select

    End Sub

    Friend Sub CalcNeckLength(ByVal CfNeckPt As modStructures.Point2d, ByVal CbNeckPt As modStructures.Point2d)

        ' Routine:      CalcNeckLength
        '
        ' Description:  Obtain length of neckline arcs

        ' front neck length
        dpP1.X = -0.25
        dpP1.Y = CfNeckPt.Y
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, gdpFNeckPt)

        ' back neck length
        dpP1.X = -(gdBodyWidth - 0.5)
        dpP1.Y = CbNeckPt.Y
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, gdpBNeckPt)

    End Sub

    Friend Sub CalcBackUpperArmscyeInt(ByVal Cb As Double)

        ' Routine:      CalcBackUpperArmscyeInt
        '
        ' Description:  Find where the line at the given height meets the back upper armscye

        Dim fpBackArmscyePoint, fpBUAP As modStructures.Point2d
        Dim Dummy As modStructures.Point2d

        fpBackArmscyePoint.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
        fpBackArmscyePoint.Y = gdpBShldPt.Y - 4 + udtSetting.BChestLevel - udtSetting.Armdrop
        ' The small offset keeps the two armscye points from sharing an X.
        fpBUAP.X = fpBackArmscyePoint.X - 0.01
        fpBUAP.Y = gdpBShldPt.Y - (gdpBShldPt.Y - gdpBArmDepth.Y) / 2 + udtSetting.BChestLevel - udtSetting.Armdrop

        ' This is a horizontal segment at the given height, running from center back out to x =
        ' 20.
        dpP0.X = -gdBodyWidth : dpP0.Y = Cb
        dpP1.X = 20 : dpP1.Y = Cb

        Call FindArcInt(dpP0, dpP1, fpBUAP, fpBackArmscyePoint, gdpBShldPt, gdpBArmscyeInt, Dummy, lReturnVal)
        ' If the return value from function "FINDARCINT" is 0, the line
        ' doesn't intersect the back armscye and therefore the point is
        ' located a distance from the armscye
        If lReturnVal = 0 Then
            gdpBArmscyeInt.X = fpBUAP.X
            ' Cb is ByVal, so this value only feeds the next line and does not reach the caller.
            Cb = fpBUAP.Y + 1
            gdpBArmscyeInt.Y = Cb
            Exit Sub
        End If

        ' Otherwise the line intersects the back armscye and therefore
        ' the point does not need to be located.
        gdpBArmscyeInt.X = fpBUAP.X

    End Sub

    Friend Sub CalcFrontUpperArmscyeInt(ByVal CfAtNeck As Double)

        ' Routine:      CalcFrontUpperArmscyeInt
        '
        ' Description:  Find where the line at the given height meets the front upper armscye

        Dim QtrChestWidth As Double
        Dim FSw As Double
        Dim CfAtChestUp As Double
        Dim BustAdj As Double
        Dim Reference1 As Double
        Dim fpFrontArmscyePoint, fpFUAP As modStructures.Point2d
        Dim Dummy As modStructures.Point2d

        ' Gather the following data into variables
        Call BustCupAdjustment(BustAdj)

        FSw = (udtMeas.FWidth / 2) + gdDesignEase
        ' With a front width of 14, ease 0.5 and FChestWidth 0, this is 7.5 - 0.25 = 7.25.
        QtrChestWidth = FSw - 0.25 + udtSetting.FChestWidth
        CfAtChestUp = udtMeas.Cf / 3 * 2

        fpFrontArmscyePoint.X = -QtrChestWidth
        Reference1 = udtMeas.Cf / 3 * 2
        ' This is midway between the shoulder height and two thirds of Cf. A shoulder at 16 and Cf
        ' of 15 give 16 - (16 - 10) / 2 = 13 before the level offsets.
        fpFrontArmscyePoint.Y = gdpFShldPt.Y - (gdpFShldPt.Y - Reference1) / 2 + udtSetting.FChestLevel - udtSetting.Armdrop
        fpFUAP.X = gdpFShldPt.X + 0.125
        fpFUAP.Y = gdpFShldPt.Y - 0.75

        dpP0.X = 0 : dpP0.Y = CfAtNeck
        dpP1.X = -20 : dpP1.Y = CfAtNeck
        Call FindArcInt(dpP0, dpP1, fpFrontArmscyePoint, fpFUAP, gdpFShldPt, gdpFArmscyeInt, Dummy, lReturnVal)
        ' If the return value from function "FINDARCINT" is 0, the line
        ' doesn't intersect the front armscye and therefore the point is
        ' located a distance from the armscye
        If lReturnVal = 0 Then
            gdpFArmscyeInt.X = fpFrontArmscyePoint.X
            ' CfAtNeck is ByVal, so this value goes only into gdpFArmscyeInt.Y.
            CfAtNeck = fpFrontArmscyePoint.Y + 0.25
            gdpFArmscyeInt.Y = CfAtNeck
            Exit Sub
        End If

        ' Otherwise the line intersects the front armscye and therefore
        ' the point does not need to be located.
        gdpFArmscyeInt.X = fpFrontArmscyePoint.X

    End Sub

End Module
