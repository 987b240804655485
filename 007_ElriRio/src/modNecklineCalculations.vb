' Computes the neckline, shoulder and upper-armhole points of a bodice draft from udtMeas,
' udtSetting and the style records, writing results into shared globals such as gdpFNeckPt,
' gdpBNeckPt, gdpFShldPt and gdpBShldPt. CalcNeckline must run first, because it fills the module
' fields (neck and shoulder heights, half widths, Neck) that CalcNeckShoulderPoints reads. The
' points CalcNeckShoulderPoints places are then read back by CalcNeckLength, the armhole routines
' and some GetCbNeckPoint cases. Centre front sits at X = 0 and centre back at X = -gdBodyWidth,
' so the body lies in negative X. GetExtensions separately sizes the closure overlaps and hemline
' extensions.
Option Strict Off
Option Explicit On

Module modNecklineCalculations
    ''' <summary>
    ''' dpP1 is CalcNeckLength's scratch control point; CalcNeckShoulderPoints declares locals with
    ''' these names, so it never touches these fields.
    ''' </summary>
    Private dpP0, dpP1, dpP2 As Point2d
    Private Depth As Double
    ''' <summary>
    ''' Filled by CalcNeckline and read by CalcNeckShoulderPoints; they stay at zero until
    ''' CalcNeckline has run.
    ''' </summary>
    Private FShHt As Double = 0, Ff As Double = 0, FSw As Double = 0, FShRise As Double = 0, RiseA As Double = 0, RiseB As Double = 0
    Private Fb As Double = 0, BShHt As Double = 0, BShrise As Double = 0, Bsw As Double = 0, RiseC As Double = 0, RiseD As Double = 0
    Private Neck As Double = 0, lReturnVal As Long = 0
    ''' <summary>
    ''' Filled through BustCupAdjustment in GetCfNeckPoint; CalcNeckShoulderPoints uses its own
    ''' BustAdj parameter, not this field.
    ''' </summary>
    Private BustAdj As Double = 0
    ''' <summary>
    ''' Filled through GetFrontDartPoint; only the upper point's Y is read, for the strapped clamp
    ''' below.
    ''' </summary>
    Private FUDartPoint As Point2d
    Private FLDartPoint As Point2d
    '****************************************     Module-Level Vars     ***********************
    Friend Sub GetCfNeckPoint(ByRef CfNeckPt As Point2d)

        BustCupAdjustment(BustAdj)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)

        Select Case udtStyle.FNeckline
            Case 7, 36 ' FLATPATT2.BMP
                ' Most front cases add twice the bust adjustment; e.g. Cf 16, FNeckDepth 3,
                ' BustAdj 0.25 in the default case gives Y = 16 - 3 + 0.5 = 13.5.
                CfNeckPt.X = 0 : CfNeckPt.Y = udtMeas.Cf + 1 + (BustAdj * 2)
            Case 8 ' FRENCH.BMP
                CfNeckPt.X = 0 : CfNeckPt.Y = udtMeas.Cf - 4 + (BustAdj * 2)
            Case 4, 23 ' BATEAU.BMP
                CfNeckPt.X = 0 : CfNeckPt.Y = udtMeas.Cf + 0.5 + (BustAdj * 2)
            Case 31 ' SHIRT.BMP
                ' The shirt and overlap cases take no bust adjustment.
                CfNeckPt.X = 0 : CfNeckPt.Y = udtMeas.Cf - udtSetting.CollarWidth
            Case 9, 10, 18 ' FRNTOVERLAP.BMP
                ' Lowers past the button overlap as well; e.g. Cf 16, ButtonWidth 0.5, FNeckDepth
                ' 3 gives 16 - 0.5 - 1.5 - 3 = 11.
                CfNeckPt.X = 0 : CfNeckPt.Y = udtMeas.Cf - 0.5 - (udtSetting.ButtonWidth + 1) - udtSetting.FNeckDepth
            Case 5
                Select Case udtStyleText.UStyle
                    Case "Strapped"
                        CfNeckPt.X = 0 : CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2 + 0)

                        ' Keeps a strapped neck at least 1 above the upper dart point; with dart Y
                        ' 13, a computed 13.5 is raised to 14.
                        If CfNeckPt.Y < FUDartPoint.Y + 1 Then CfNeckPt.Y = FUDartPoint.Y + 1
                    Case Else
                        ' Standard
                        CfNeckPt.X = 0 : CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2 + 0)
                End Select
            Case Else
                CfNeckPt.X = 0 : CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2 + 0)
        End Select

    End Sub

    ''' <summary>
    ''' Centre-back neck point, always at X = -gdBodyWidth; several cases depend on globals set by
    ''' the other routines here, so those must be current.
    ''' </summary>
    Friend Sub GetCbNeckPoint(ByRef CbNeckPt As Point2d)

        Select Case udtStyle.BNeckline
            Case 17
                CbNeckPt.X = -gdBodyWidth : CbNeckPt.Y = udtMeas.Cb - udtSetting.CollarWidth
            Case 13
                CbNeckPt.X = -gdBodyWidth : CbNeckPt.Y = udtMeas.Cb + 0.5
                ' Keeps this neck below the back shoulder: if Cb + 0.5 lies above gdpBShldPt.Y it
                ' becomes shoulder Y minus 1.
                If CbNeckPt.Y > gdpBShldPt.Y Then CbNeckPt.Y = gdpBShldPt.Y - 1
            Case 16
                ' Reads gdpBArmscyeInt, so CalcBackUpperArmscyeInt must have run.
                CbNeckPt.X = -gdBodyWidth : CbNeckPt.Y = gdpBArmscyeInt.Y
            Case 4
                ' Reads gdpBNeckPt, which CalcNeckShoulderPoints places.
                CbNeckPt.X = -gdBodyWidth : CbNeckPt.Y = gdpBNeckPt.Y - 0.5
            Case 7, 14
                CbNeckPt.X = -gdBodyWidth : CbNeckPt.Y = udtMeas.Cb - 0.5 - (udtSetting.ButtonWidth + 1) - udtSetting.BNeckDepth
            Case Else
                CbNeckPt.X = -gdBodyWidth : CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth
        End Select

    End Sub

    Friend Sub CalcNeckline()
        ' Shoulder length is half of front width minus neck diameter (circumference / pi), less
        ' 0.625; e.g. FWidth 15, NeckCir 14 gives (15 - 4.456) / 2 - 0.625 = 4.65.
        udtMeas.ShLth = Math.Round((udtMeas.FWidth - (udtMeas.NeckCir / Math.PI)) / 2 - (1.25 / 2), 2)

        Ff = udtMeas.Cb + 1 + udtSetting.FNeckPoint
        FSw = udtMeas.FWidth / 2
        FShHt = udtMeas.Cb - 1.25 + udtSetting.ShoulderHeight + udtSetting.FShoulderPoint
        ' RiseA is the vertical drop from neck height Ff to shoulder height FShHt; e.g. Cb 16 with
        ' zero settings gives 17 - 14.75 = 2.25.
        RiseA = Ff - FShHt
        RiseB = Math.Pow(udtMeas.ShLth, 2) - Math.Pow(RiseA, 2)
        ' Pythagoras gives the shoulder line's horizontal run, sqrt(4.65^2 - 2.25^2) = 4.07, so
        ' with FSw 7.5 the neck end sits 3.43 from centre front; if RiseA exceeds ShLth, Math.Sqrt
        ' returns NaN and it propagates.
        FShRise = FSw - Math.Sqrt(RiseB)

        Depth = udtMeas.Cf / 3 * 2

        Fb = udtMeas.Cb + 1 + udtSetting.BNeckPoint
        Bsw = udtMeas.BWidth / 2
        BShHt = udtMeas.Cb - 1.25 + udtSetting.ShoulderHeight + udtSetting.BShoulderPoint

        ' Reduces to NeckCir / 4; e.g. 14 gives 3.5, the back neck end's distance in from centre
        ' back.
        Neck = ((udtMeas.NeckCir + 2) / 2 - 1) / 2
    End Sub


    ''' <summary>
    ''' Needs CalcNeckline first; the BustAdj parameter shadows the module field.
    ''' </summary>
    Friend Sub CalcNeckShoulderPoints(ByVal BustAdj As Double)
        Dim dpP1 As Point2d
        Dim dpP0, dpP2 As Point2d
        Dim dpF As Point2d
        Const StrapAngle As Double = 0.5
        Dim stheta As Double = 0
        Dim LineLth As Double = 0

        ' Dart apex below the front neck height, used only by the strap-angle cases 7 and 15.
        dpP0.X = -udtSetting.DartPtHorz
        dpP0.Y = Ff - udtSetting.DartPtVert

        ' dpP2 to dpF is the front shoulder line, neck end to shoulder end.
        dpP2.X = -FShRise : dpP2.Y = Ff
        dpF.X = -FSw : dpF.Y = FShHt

        Dim dpB, dpB2 As Point2d
        ' dpB to dpB2 is the back shoulder line, measured from centre back at -gdBodyWidth.
        dpB.X = -(gdBodyWidth - Neck) : dpB.Y = Fb
        dpB2.X = -(gdBodyWidth - Bsw) : dpB2.Y = BShHt

        Dim X1 As Double, Y1 As Double

        'Calculate Neckline Points
        Select Case udtStyle.FNeckline
            Case 1, 2, 3, 5, 6, 9, 10, 13, 16, 18, 22, 24, 26, 27, 28, 36, 37
                ' CASE 1 : FRAMEA.BMP 2 : FRAMEB.BMP 3 : FRAMEC.BMP 5 : FRAMEE.BMP 6 : FRAMEF.BMP
                ' 9 : FRONTOVERLAP.BMP 10 : OVERLAPWIDE.BMP 13 : PatchyFrame.BMP 16 : SCOOP.BMP 18 : OverLargeCol
                ' 22 : Square Front Frame.bmp 24 : C163a.BMP 26 : Croped Front Frame.bmp 27 : C136.BMP 28 : C138.bmp
                ' 36 : HAND.BMP 37 : PRINCESS.BMP
                Locate(dpP2, dpF, udtSetting.NeckWidth, gdpFNeckPt)
                Locate(dpB, dpB2, udtSetting.NeckWidth, gdpBNeckPt)
                X1 = gdpFNeckPt.X : Y1 = gdpFNeckPt.Y

            Case 31  ' SHIRT.BMP
                Locate(dpP2, dpF, udtSetting.CollarWidth + udtSetting.NeckWidth, gdpFNeckPt)
                Locate(dpB, dpB2, udtSetting.CollarWidth + udtSetting.NeckWidth, gdpBNeckPt)

            Case 8 ' FRENCH.BMP
                Locate(dpP2, dpF, udtSetting.NeckWidth, gdpFNeckPt)
                Locate(dpB, dpB2, udtSetting.NeckWidth + (1 / 2), gdpBNeckPt)
            Case 7, 15
                ' 7 : FLATPATT2.BMP
                '15 : FLATPATT1.BMP
                Locate(dpP2, dpF, udtSetting.NeckWidth, dpP2)
                Locate(dpB, dpB2, udtSetting.NeckWidth, dpB)
                ' Overwrites the shared udtMeas.ShLth, so later code sees this re-measured length,
                ' not CalcNeckline's value.
                udtMeas.ShLth = LINELENGTH(dpF, dpP2)

                ' The strap angle turns the dart-to-neck line; the back uses -stheta, mirroring
                ' the front.
                stheta = INCHtoRAD(dpP0, dpP2, StrapAngle)
                LineLth = LINELENGTH(dpP0, dpP2)
                LinePt(dpP0, dpP2, LineLth, stheta, dpP1)
                Locate(dpF, dpP1, udtMeas.ShLth / 2, gdpFNeckPt)

                LineLth = LINELENGTH(dpB2, dpB)
                LinePt(dpB2, dpB, LineLth, -stheta, dpP1)
                Locate(dpB2, dpP1, udtMeas.ShLth / 2, gdpBNeckPt)
            Case 20, 33 ' 20 : DRAWQUALITY.BMP 33 : FLATPATT8.BMP
                Locate(dpF, dpP2, (udtMeas.ShLth / 2), gdpFNeckPt)
                Locate(dpB2, dpB, (udtMeas.ShLth / 2), gdpBNeckPt)
            Case 4, 17, 19 ' 4 : bateau.BMP
                Locate(dpF, dpP2, (udtMeas.ShLth / 2), gdpFNeckPt)
                Locate(dpB2, dpB, (udtMeas.ShLth / 2) + (1 / 4), gdpBNeckPt)

            Case 11, 12, 14, 34, 35
                Locate(dpP2, dpF, udtSetting.NeckWidth, gdpFNeckPt)
                Locate(dpB, dpB2, udtSetting.NeckWidth, gdpBNeckPt)
            Case Else
                Locate(dpP2, dpF, udtSetting.NeckWidth, gdpFNeckPt)
                Locate(dpB, dpB2, udtSetting.NeckWidth, gdpBNeckPt)
        End Select
        ' Runs after the front selection, so back neckline 4, 20 or 21 overrides both neck points
        ' chosen above.
        Select Case udtStyle.BNeckline
            Case 4 ' Square inset
                Locate(dpF, dpP2, 2, gdpFNeckPt)
                Locate(dpB2, dpB, 2, gdpBNeckPt)
            Case 20, 21
                '20 : FBO020.gif
                Locate(dpF, dpP2, udtMeas.ShLth / 2, gdpFNeckPt)
                Locate(dpB2, dpB, udtMeas.ShLth / 2, gdpBNeckPt)
        End Select

        ' Applied after both selections, so every neckline case gets the bust adjustment on the
        ' front neck.
        gdpFNeckPt.Y = gdpFNeckPt.Y + (BustAdj * 2)

        ' FSw is overwritten with the eased width, so calling this again without CalcNeckline
        ' starts the front shoulder line from the eased value.
        FSw = udtMeas.FWidth / 2 + gdDesignEase
        gdpFShldPt.X = -FSw : gdpFShldPt.Y = dpF.Y + (BustAdj * 2)
        ' The back shoulder takes the full ease outward in X and half of it in Y.
        gdpBShldPt.X = dpB2.X + gdDesignEase : gdpBShldPt.Y = dpB2.Y + gdDesignEase / 2

        Select Case udtStyleText.UStyle
            Case "Casual Shirt", "Caftan"
                gdpBNeckPt.Y = gdpFNeckPt.Y
            Case "Kimono", "Peasant"
                gdpBNeckPt.Y = gdpFNeckPt.Y
                gdpBShldPt.Y = gdpFShldPt.Y
            ' Front shoulder is raised to neck height first, so the back shoulder copied next ends
            ' at that height too.
            Case "Dolman"
                gdpFShldPt.Y = gdpFNeckPt.Y
                gdpBNeckPt.Y = gdpFNeckPt.Y
                gdpBShldPt.Y = gdpFShldPt.Y
        End Select

    End Sub

    ''' <summary>
    ''' FExtension and BExtension are front and back overlap widths; gdFHemlineExt and gdBHemlineExt
    ''' are set alongside them for the hemline.
    ''' </summary>
    Friend Sub GetExtensions(ByRef FExtension As Double, ByRef BExtension As Double)
        Dim ExtraHorzClearance As Double
        If udtSetting.ButtonWidth < 0.75 Then ExtraHorzClearance = 0.25
        ' Clearance is 0.25 under a 0.75 button, else 0.5; neckline 28 adds 0.25.
        If udtSetting.ButtonWidth >= 0.75 Then ExtraHorzClearance = 0.5
        If udtStyle.FNeckline = 28 Then ExtraHorzClearance = ExtraHorzClearance + 0.25 'Hook and bar needs 1/2"; paste on needs 1/4"

        Select Case giGarmentType
            ' Jackets use only LClosure and always get zero back extension.
            Case 8 ' Jacket
                Select Case udtStyle.LClosure
                    Case 3 ' Buttoning
                        FExtension = ((udtSetting.ButtonWidth / 2) + ExtraHorzClearance) : BExtension = 0
                        gdFHemlineExt = (udtSetting.ButtonWidth / 2) + ExtraHorzClearance : gdBHemlineExt = 0
                    Case 12 ' One overlap
                        FExtension = udtMeas.BustPoint - (1 / 4) : BExtension = 0
                        gdFHemlineExt = udtMeas.BustPoint - (1 / 4) : gdBHemlineExt = 0
                    Case 4 ' Two overlap
                        FExtension = (udtMeas.BustPoint - 1) + ((udtSetting.ButtonWidth / 2) + ExtraHorzClearance) : BExtension = 0
                        gdFHemlineExt = (udtMeas.BustPoint - 1) + ((udtSetting.ButtonWidth / 2) + ExtraHorzClearance) : gdBHemlineExt = 0
                    Case 2, 17 ' No closure, cross over
                        FExtension = 0 : BExtension = 0
                        gdFHemlineExt = 0 : gdBHemlineExt = 0
                    Case 8 ' Zipper closing
                        ' Zipper overlap is seven times the button extension minus 0.5; e.g.
                        ' ButtonWidth 0.5 gives (0.25 + 0.25) * 7 - 0.5 = 3, while the hemline
                        ' gets only 0.5.
                        FExtension = ((udtSetting.ButtonWidth / 2) + ExtraHorzClearance) * 7 - 0.5 : BExtension = 0
                        gdFHemlineExt = (udtSetting.ButtonWidth / 2) + ExtraHorzClearance : gdBHemlineExt = 0
                    Case Else
                        FExtension = 0 : BExtension = 0
                        gdFHemlineExt = 0 : gdBHemlineExt = 0
                End Select

            Case Else
                ' Other garments size front and back separately from UClosure and BClosure; each
                ' UClosure case sets both front values.
                Select Case udtStyle.UClosure
                    Case 3 ' Buttoning
                        FExtension = (udtSetting.ButtonWidth / 2) + ExtraHorzClearance
                        gdFHemlineExt = (udtSetting.ButtonWidth / 2) + ExtraHorzClearance
                    Case 12 ' One overlap
                        ' The front overlap here differs from its hemline extension: BustPoint + 1
                        ' against BustPoint - 1/4.
                        FExtension = udtMeas.BustPoint + 1 ' Extra garment weight when overlap sticks out past waistline
                        gdFHemlineExt = udtMeas.BustPoint - (1 / 4)
                    Case 4 ' Two overlap
                        FExtension = (udtMeas.BustPoint - 1) + ((udtSetting.ButtonWidth / 2) + ExtraHorzClearance)
                        gdFHemlineExt = (udtMeas.BustPoint - 1) + ((udtSetting.ButtonWidth / 2) + ExtraHorzClearance)
                    Case 2, 17 ' No closure, cross over
                        FExtension = 0 : gdFHemlineExt = 0
                    Case 8 ' Zipper closing
                        FExtension = ((udtSetting.ButtonWidth / 2) + ExtraHorzClearance) * 7 - (1 / 4)
                        gdFHemlineExt = (udtSetting.ButtonWidth / 2) + ExtraHorzClearance
                    Case 5 ' Hook and thread
                        FExtension = (udtSetting.ButtonWidth / 2) + ExtraHorzClearance
                        gdFHemlineExt = (udtSetting.ButtonWidth / 2) + ExtraHorzClearance
                    Case 13 ' Paste on
                        FExtension = udtSetting.CollarWidth
                        gdFHemlineExt = 0
                    Case 11 ' Hooks and eyes
                        FExtension = udtMeas.BustPoint + 1
                        gdFHemlineExt = 0
                    Case 10 ' Hooks and bar
                        FExtension = udtMeas.BustPoint + 1
                        gdFHemlineExt = 0
                    Case Else
                        FExtension = 0 : gdFHemlineExt = 0
                End Select
                Select Case udtStyle.BClosure
                    Case 3 ' Buttoning
                        BExtension = (udtSetting.ButtonWidth / 2) + ExtraHorzClearance
                        gdBHemlineExt = (udtSetting.ButtonWidth / 2) + ExtraHorzClearance
                    Case 4
                        ' Back extension is three eighths of back width; e.g. BWidth 16 gives 6.
                        BExtension = (udtMeas.BWidth / 2) * 0.75 : gdBHemlineExt = 0
                    Case Else
                        BExtension = 0 : gdBHemlineExt = 0
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Needs gdpFNeckPt and gdpBNeckPt from CalcNeckShoulderPoints.
    ''' </summary>
    Friend Sub CalcNeckLength(ByVal CfNeckPt As Point2d, ByVal CbNeckPt As Point2d)

        ' Passes a helper point 0.25 in from centre front at the same height, between the
        ' centre-front and side neck points, to LENGTHOFARC.
        dpP1.X = -0.25 : dpP1.Y = CfNeckPt.Y
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, gdpFNeckPt)

        ' The back helper point sits 0.5 in from centre back at the centre-back neck height.
        dpP1.X = -(gdBodyWidth - 0.5) : dpP1.Y = CbNeckPt.Y
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, gdpBNeckPt)
    End Sub

    ''' <summary>
    ''' Needs gdpBShldPt from CalcNeckShoulderPoints; the result feeds GetCbNeckPoint case 16.
    ''' </summary>
    Friend Sub CalcBackUpperArmscyeInt(ByVal CbAtNeck As Double)
        Dim dpP2, dpP3 As Point2d
        Dim CbAtBustPt As Double

        CbAtBustPt = udtMeas.Cf / 3 * 2  ' Get Center back at bust point.

        dpP2.X = gdpBShldPt.X - 0.125 : dpP2.Y = gdpBShldPt.Y - (3 / 4)
        dpP3.X = dpP2.X - (1 / 4) + udtSetting.BChestWidth  ' Aids the basis for the FC0001A style of bodice.
        ' Midway between shoulder height and two thirds of Cf, then shifted by BChestLevel; e.g.
        ' shoulder Y 15 and Cf 18 give (15 + 12) / 2 = 13.5.
        dpP3.Y = gdpBShldPt.Y - (gdpBShldPt.Y - CbAtBustPt) / 2 + udtSetting.BChestLevel

        ' The intersection height also adds BNeckDepth.
        gdpBArmscyeInt.X = dpP3.X : gdpBArmscyeInt.Y = dpP3.Y + udtSetting.BNeckDepth
    End Sub
    ''' <summary>
    ''' Needs gdpFShldPt from CalcNeckShoulderPoints.
    ''' </summary>
    Friend Sub CalcFrontUpperArmscyeInt(ByVal CfAtNeck As Double)
        Dim dpP2, dpP3 As Point2d
        Dim CfAtBustPt As Double = 0

        CfAtBustPt = udtMeas.Cf / 3 * 2  ' Get Center Front at bust point.

        dpP3.X = gdpFShldPt.X + 0.125 : dpP3.Y = gdpFShldPt.Y - (3 / 4)
        ' Net X is the shoulder X plus 0.375 minus FChestWidth.
        dpP2.X = dpP3.X + (1 / 4) - udtSetting.FChestWidth  ' Aids the basis for the FC0001A style of bodice.
        dpP2.Y = gdpFShldPt.Y - (gdpFShldPt.Y - CfAtBustPt) / 2 + udtSetting.FChestLevel - udtSetting.Armdrop

        gdpFArmscyeInt.X = dpP2.X
        ' The height is taken straight from the CfAtNeck argument rather than from the chest-level
        ' calculation above.
        gdpFArmscyeInt.Y = CfAtNeck
    End Sub

End Module
