''' <summary>
''' Holds the shared style settings record and works out the bodice neck and shoulder points.
''' CalcNeckline has to run first: it fills the module fields Ff, Fb, Neck, FSw, Bsw and the
''' shoulder heights, and rewrites udtMeas.ShLth, all of which CalcNeckShoulderPoints then reads.
''' CalcNeckShoulderPoints also reads gdBodyWidth, which places the back pieces measured in from
''' -gdBodyWidth, and writes the global neck and shoulder points. Only the front points receive the
''' stretch reduction and the bust raise.
''' </summary>
Module modBras

    Dim FShHt As Double
    Dim Ff As Double
    Dim FSw As Double
    Dim FShRise As Double
    Dim RiseA As Double
    Dim RiseB As Double
    Dim CfAtNeck As Double
    Dim BChest As Double
    Dim Fb As Double
    Dim BShHt As Double
    Dim BShrise As Double
    Dim Bsw As Double
    Dim RiseC As Double
    Dim RiseD As Double
    Dim Depth As Double
    Dim Neck As Double


    Friend Structure NewStyleSetting
        Friend BustCupAdj As Double
        Friend TummyAdj As Double
        Friend ShoulderHeight As Double
        Friend ShoulderLength As Double
        Friend ShoulderPoint As Double
        Friend FShoulderPoint As Double
        Friend BShoulderPoint As Double
        Friend FDartPosition As Double
        Friend BDartPosition As Double
        Friend FTorsoDartPosition As Double
        Friend BTorsoDartPosition As Double
        Friend LFDartLength As Double
        Friend LBDartLength As Double
        Friend UFDartLength As Double
        Friend UBDartLength As Double
        Friend ShoulderDartPos As Double
        Friend BShoulderDartLength As Double
        Friend DartOverride As Double
        Friend SideArmPoint As Double
        Friend SideWaistPoint As Double
        Friend SideHipPoint As Double
        Friend FChestWidth As Double
        Friend FChestLevel As Double
        Friend BChestWidth As Double
        Friend BChestLevel As Double
        Friend FNeckDepth As Double
        Friend BNeckDepth As Double
        Friend NeckWidth As Double
        Friend NeckPoint As Double
        Friend FNeckHeight As Double
        Friend FNeckWidth As Double
        Friend BNeckHeight As Double
        Friend BNeckWidth As Double
        Friend FNeckPoint As Double
        Friend BNeckPoint As Double
        Friend StrapWidth As Double
        Friend ChestEase As Double
        Friend WaistEase As Double
        Friend HipEase As Double
        Friend BraHeight As Double
        Friend BraCfWidth As Double
        Friend BraCfHeight As Double
        Friend BraCbHeight As Double
        Friend BraBand As Double
        Friend BraUnderarmHeight As Double
        Friend FStrapOffset As Double
        Friend BStrapOffset As Double
        Friend FStrapLength As Double
        Friend BStrapLength As Double
        Friend BraStretchType0 As Integer
        Friend BraStretchType1 As Integer
        Friend BraStretchType2 As Integer
        Friend BraStretchType3 As Integer
        Friend BraStretchType4 As Integer
        Friend StretchReduction As Double
        Friend FourWayStretchReduction As Double
        Friend PantyStretchReduction As Double
        Friend BraStretchReduction0 As Double
        Friend BraStretchReduction1 As Double
        Friend BraStretchReduction2 As Double
        Friend BraStretchReduction3 As Double
        Friend BraStretchReduction4 As Double
    End Structure
    ''' <summary>
    ''' Shared settings instance. The dart calculations also read its DartOverride.
    ''' </summary>
    Friend udtSetting As NewStyleSetting
    ''' <summary>
    ''' While this stays 0, the back neck and shoulder X values come out positive, at Neck and Bsw.
    ''' </summary>
    Friend gdBodyWidth As Double = 0.0

    Friend Sub CalcNeckline(ByRef Cb As Double, BustAdj As Double)
        ' The neck circumference divided by pi gives a neck diameter. Example: front width 14 and
        ' neck 14 give (14 - 4.456) / 2 - 0.625, which rounds to 4.15.
        udtMeas.ShLth = System.Math.Round(((udtMeas.FWidth - (udtMeas.NeckCir / 3.14159265358979)) / 2.0) - 0.625, 2)
        Cb = udtMeas.Cb
        Fb = Cb + 1.0 + udtSetting.BNeckPoint
        Bsw = udtMeas.BWidth / 2.0
        BShHt = (Cb - 1.25) + udtSetting.ShoulderHeight + udtSetting.BShoulderPoint
        ' This reduces to NeckCir / 4, for example 3.5 for a 14 neck.
        Neck = ((udtMeas.NeckCir + 2.0) / 2.0 - 1.0) / 2.0
        Ff = Cb + 1.0 + udtSetting.FNeckPoint
        FSw = udtMeas.FWidth / 2.0
        FShHt = (Cb - 1.25) + udtSetting.ShoulderHeight + udtSetting.FShoulderPoint
        ' With all settings at zero, RiseA = (Cb + 1) - (Cb - 1.25) = 2.25.
        RiseA = Ff - FShHt
        RiseB = (udtMeas.ShLth ^ 2.0) - (RiseA ^ 2.0)
        ' The horizontal run of a shoulder of length ShLth that drops RiseA: sqrt(4.15² - 2.25²) ≈
        ' 3.487, so FShRise ≈ 7 - 3.487 = 3.513. If RiseA exceeds ShLth, RiseB is negative and
        ' Math.Sqrt returns NaN.
        FShRise = FSw - System.Math.Sqrt(RiseB)
    End Sub
    Friend Sub CalcNeckShoulderPoints(ByVal BustAdj As Double)
        Dim BustPoint As Point2d
        Dim degreesAngle As Double
        Dim distance As Double
        Dim FBack As Point2d
        Dim pt As Point2d
        Dim ShOff As Point2d
        Dim qBack As Point2d
        Dim BackX As Point2d

        '***Find shoulder seam for bodice front***
        '***Find the location of the bust point, work from center***
        BustPoint.X = -(udtMeas.BraBustPt / 2.0)
        BustPoint.Y = Ff - udtMeas.BustDepth
        FBack.X = -Neck
        FBack.Y = Ff
        ShOff.X = -FSw
        ShOff.Y = FShHt

        '****FIND FRONT AND BACK NECKLINE POINTS
        Neck = Neck
        Bsw = Bsw

        ' The back neck and shoulder are measured inward from -gdBodyWidth, mirroring the front,
        ' which is measured from zero.
        qBack.X = -(gdBodyWidth - Neck)
        qBack.Y = Fb
        BackX.X = -(gdBodyWidth - Bsw)
        BackX.Y = BShHt

        ' These first neck points only set the new shoulder length. The front neck point is then
        ' replaced, and so is the back neck point below.
        Locate(FBack, ShOff, udtSetting.NeckWidth, gdpFNeckPt)
        Locate(qBack, BackX, udtSetting.NeckWidth, gdpBNeckPt)

        '***Adjust shoulder length to new neck width
        udtMeas.ShLth = LINELENGTH(ShOff, gdpFNeckPt)
        '****Calculate a point to raise the shoulder point
        '****Locate a point 1/2 inch above the shoulder point on a line drawn from the bust
        degreesAngle = INCHtoRAD(BustPoint, FBack, 0.5)
        ' The angle is taken at the bust point for a 0.5 offset toward the front neck line, and pt
        ' is that line swung by the angle.
        distance = LINELENGTH(BustPoint, FBack)
        LinePt(BustPoint, FBack, distance, degreesAngle, pt)
        ' The front neck point ends up half the adjusted shoulder length from the shoulder toward
        ' pt.
        Locate(ShOff, pt, udtMeas.ShLth / 2.0, gdpFNeckPt)

        '***Backbodice shoulder point***

        distance = LINELENGTH(BackX, qBack)
        ' The back uses the same angle with the opposite sign, and the front shoulder length, so
        ' both shoulder seams come out equal.
        LinePt(BackX, qBack, distance, -degreesAngle, pt)
        Locate(BackX, pt, udtMeas.ShLth / 2.0, gdpBNeckPt)
        'shoulder point center front.. 
        FSw = udtMeas.FWidth / 2.0

        gdpFShldPt.X = -FSw
        gdpFShldPt.Y = FShHt
        gdpBShldPt.X = BackX.X
        gdpBShldPt.Y = BackX.Y

        '****Adjust front neck point for reduction, there is no reduction in back bodice
        gdpFNeckPt.X = (gdpFNeckPt.X * udtSetting.StretchReduction)
        gdpFNeckPt.Y = gdpFNeckPt.Y + (BustAdj * 2.0)
        '***Adjust shoulder point for reduction

        gdpFShldPt.X = (gdpFShldPt.X * udtSetting.StretchReduction)
        gdpFShldPt.Y = gdpFShldPt.Y + (BustAdj * 2.0)
    End Sub

End Module
