' Works out the waist, hip, dart and crotch geometry for skirt and pant slopers, and draws the
' back skirt waistline with one, two or three darts. Each draw routine first fills the
' module-level points and dart sizes through a dimension routine chosen by giGarmentType. It then
' places the dart legs and apexes from those values and emits the segments with AddLineBP. The
' dimension routines read udtShell and udtMeas and also write defaults back into udtShell
' (LowWaist, FinLength, dart positions), so calling one changes state that later calls see. Fronts
' run from x = 0 toward negative x. Backs start at -gdBodyWidth and run toward positive x, and
' lower points take smaller Y values.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports DevExpress.XtraEditors
Imports CalvaNia.modConstants
Imports CalvaNia.modGlobals
Imports CalvaNia.modDefaultsStructures
Imports CalvaNia.modCalculations
Imports CalvaNia.modFunctionCalls
Imports CalvaNia.modStructures
Imports CalvaNia.modDartCalculations
Imports CalvaNia.modCameoCalculations
Imports CalvaNia.modSloper
Imports CalvaNia.frmSloperStyles

Partial Module modSloperStyles

    ''' <summary>
    ''' Draws the back waist with one dart: centre back to the dart's left leg, both legs to the
    ''' apex, then the right leg to the side waist.
    ''' </summary>
    Friend Sub DrawSloperBackSkirtOneDart()
        Select Case giGarmentType

            ' Garment types 8 and 18 take the skirt dimensions (LowWaist, drops, side-seam move);
            ' every other type takes the dress-skirt dimensions. Both write into the same
            ' module-level variables passed ByRef.
            Case 8, 18
                GetSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            Case Else
                GetDressSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select

        ' BCwd equals udtShell.BDartPosition after either dimension routine, so the left leg sits
        ' that far right of centre back. For example, CbWaistPt.X = -30 and a position of 3 give
        ' -27.
        LDart1.X = CbWaistPt.X + BCwd
        LDart1.Y = CbWaistPt.Y

        ' The apex is centred in the dart and sits LBDartLength below the waist. With BDart = 1
        ' the apex X is -26.5 and the right leg is at -26 in the example above.
        DartPt1.X = CbWaistPt.X + (udtShell.BDartPosition + BDart / 2)
        DartPt1.Y = CbWaistPt.Y - udtShell.LBDartLength

        RDart1.X = CbWaistPt.X + (udtShell.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y

        AddLineBP(CbWaistPt, LDart1)
        AddLineBP(LDart1, DartPt1)
        AddLineBP(RDart1, DartPt1)

        ' dpP0 is set just right of, and 0.01 below, the right dart leg. It is left in module
        ' state after this routine.
        dpP0.X = RDart1.X + 0.25
        dpP0.Y = RDart1.Y - 0.01

        AddLineBP(RDart1, BSideWaist)

    End Sub

    ''' <summary>
    ''' Draws the back waist with two darts. The first dart is at the stored dart position; the
    ''' second is centred a third of the way from the first dart's right leg to the side waist.
    ''' </summary>
    Friend Sub DrawSloperBackSkirtTwoDarts()
        Select Case giGarmentType

            Case 8, 18
                GetSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            Case Else
                GetDressSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select

        ' CenterWaist is the first dart's right leg. The remaining waist span is measured from
        ' here.
        CenterWaist.X = CbWaistPt.X + (udtShell.BDartPosition + BDart)
        CenterWaist.Y = CbWaistPt.Y

        ' The LINELENGTH value from CenterWaist to BSideWaist is divided by three, and Locate is
        ' given that distance to place the second dart's centre.
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3
        Locate(CenterWaist, BSideWaist, LegLength, MidDart2)

        ' The two legs are placed half a dart width on either side of MidDart2. The opposite signs
        ' put them on opposite sides of the centre along the CenterWaist line.
        Locate(MidDart2, CenterWaist, -BDart / 2, RDart2)
        Locate(MidDart2, CenterWaist, BDart / 2, LDart2)

        ' The apex is directly above or below MidDart2 in X, but its Y comes from the centre-back
        ' waist. This keeps it level with the first dart's apex even when the waist slopes.
        DartPt2.X = MidDart2.X
        DartPt2.Y = CbWaistPt.Y - udtShell.LBDartLength

        RDart1.X = CbWaistPt.X + (udtShell.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y

        LDart1.X = CbWaistPt.X + udtShell.BDartPosition
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = CbWaistPt.X + (udtShell.BDartPosition + BDart / 2)
        DartPt1.Y = CbWaistPt.Y - udtShell.LBDartLength

        ' RDartLen is reused to hold the left-leg length minus the right-leg length. RDart2 is
        ' then relocated along its own leg by that amount, writing back into itself. With legs of
        ' 5.2 and 5.1 the shift is 0.1, which evens out the two legs of the sloping dart.
        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)
        RDartLen = LDartLen - RDartLen
        Locate(RDart2, DartPt2, -RDartLen, RDart2)

        ' The centre-back line runs from Y = 0 up to the centre-back waist point.
        dpP0.X = CbWaistPt.X
        dpP0.Y = 0

        AddLineBP(dpP0, CbWaistPt)

        ' Last must run straight after AddLineBP so that the XData tag goes on the centre-back
        ' line and not on a later segment.
        gActiveCAD.Last(LastEntity)
        NtData = 1
        ReturnVal = gActiveCAD.SetXData(LastEntity, 5, NtData) ' XDataCode_ORIGINAL_ENTITY_HANDLE = &H5  ' Original entity handle used when an entity is copied.


        ' Segments are drawn in order from centre back to the side seam. Each dart's right leg
        ' connects to the next dart's left leg.
        AddLineBP(CbWaistPt, LDart1)
        AddLineBP(LDart1, DartPt1)
        AddLineBP(RDart1, DartPt1)

        AddLineBP(RDart1, LDart2)
        AddLineBP(LDart2, DartPt2)
        AddLineBP(RDart2, DartPt2)
        AddLineBP(RDart2, BSideWaist)
    End Sub

    ''' <summary>
    ''' Draws the back waist with three darts. The first dart is at the stored position; darts two
    ''' and three split the span from its right leg to the side waist into thirds.
    ''' </summary>
    Friend Sub DrawSloperBackSkirtThreeDarts()
        Select Case giGarmentType

            Case 8, 18
                GetSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            Case Else
                GetDressSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select

        CenterWaist.X = CbWaistPt.X + (udtShell.BDartPosition + BDart)
        CenterWaist.Y = CbWaistPt.Y

        ' MidDart3 is measured a third of the way back from the side waist and MidDart2 a third
        ' forward from CenterWaist. The two dart centres therefore fall at the one-third and
        ' two-thirds points of that span.
        LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3
        Locate(BSideWaist, CenterWaist, LegLength, MidDart3)
        Locate(CenterWaist, BSideWaist, LegLength, MidDart2)

        Locate(MidDart2, CenterWaist, -BDart / 2, RDart2)
        Locate(MidDart2, CenterWaist, BDart / 2, LDart2)

        ' The signs are the reverse of dart two's because the direction point is BSideWaist rather
        ' than CenterWaist.
        Locate(MidDart3, BSideWaist, -BDart / 2, LDart3)
        Locate(MidDart3, BSideWaist, BDart / 2, RDart3)

        DartPt2.X = MidDart2.X
        DartPt2.Y = CbWaistPt.Y - udtShell.LBDartLength

        ' All three apexes share the same Y, which is LBDartLength below the centre-back waist.
        DartPt3.X = MidDart3.X
        DartPt3.Y = CbWaistPt.Y - udtShell.LBDartLength

        RDart1.X = CbWaistPt.X + (udtShell.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y

        LDart1.X = CbWaistPt.X + udtShell.BDartPosition
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = CbWaistPt.X + (udtShell.BDartPosition + BDart / 2)
        DartPt1.Y = CbWaistPt.Y - udtShell.LBDartLength

        ' The same leg balancing as in the two-dart routine is applied to dart two.
        RDartLen = LINELENGTH(RDart2, DartPt2)
        LDartLen = LINELENGTH(LDart2, DartPt2)
        RDartLen = LDartLen - RDartLen
        Locate(RDart2, DartPt2, -RDartLen, RDart2)

        dpP0.X = CbWaistPt.X
        dpP0.Y = 0

        ' The centre-back line is tagged with XData code 5 and value 1, exactly as in the two-dart
        ' routine.
        AddLineBP(dpP0, CbWaistPt)
        gActiveCAD.Last(LastEntity)
        NtData = 1
        ReturnVal = gActiveCAD.SetXData(LastEntity, 5, NtData) 'XDataCode_ORIGINAL_ENTITY_HANDLE = &H5  ' Original entity handle used when an entity is copied.

        AddLineBP(CbWaistPt, LDart1)
        AddLineBP(LDart1, DartPt1)
        AddLineBP(RDart1, DartPt1)

        AddLineBP(RDart1, LDart2)
        AddLineBP(LDart2, DartPt2)
        AddLineBP(RDart2, DartPt2)

        AddLineBP(RDart2, LDart3)
        AddLineBP(LDart3, DartPt3)
        AddLineBP(RDart3, DartPt3)

        AddLineBP(RDart3, BSideWaist)

    End Sub

    ''' <summary>
    ''' Computes the skirt sloper's waist and hip points and dart uptakes from LowWaist, the eases,
    ''' the side-seam move and the centre and side drops.
    ''' </summary>
    Friend Sub GetSkirtSloperDimensions(ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d, ByRef FSideHip As Point2d, ByRef BSideHip As Point2d, ByRef FCwd As Double, ByRef BCwd As Double, ByRef FWaist As Double, ByRef BWaist As Double, ByRef FDart As Double, ByRef BDart As Double)
        ' A LowWaist of zero is replaced by the waist circumference and written back to udtShell,
        ' so later calls see it as already set.
        If udtShell.LowWaist = 0 Then udtShell.LowWaist = udtMeas.WaistCir
        ' CInt rounds half to even, so a KneeDepth of 22.5 gives 22 and 23.5 gives 24.
        udtShell.FinLength = CInt(udtShell.KneeDepth)

        Sideseam = udtShell.FinLength

        ' Each quarter panel starts equal. For example, a LowWaist of 28 with 1 of ease gives
        ' 7.25.
        FWaist = (udtShell.LowWaist + udtShell.WaistEase) / 4
        BWaist = (udtShell.LowWaist + udtShell.WaistEase) / 4

        FHip = (udtMeas.HipCir + udtShell.HipEase) / 4
        BHip = (udtMeas.HipCir + udtShell.HipEase) / 4

        ' Both non-zero branches do the same arithmetic: front plus SsMove and back minus SsMove.
        ' An SsMove of 0.5 turns 7.25/7.25 into 7.75/6.75, and -0.5 gives 6.75/7.75.
        If udtShell.SsMove = 0 Then
        ElseIf udtShell.SsMove > 0 Then
            FWaist = FWaist + udtShell.SsMove
            BWaist = BWaist - udtShell.SsMove
        ElseIf udtShell.SsMove < 0 Then
            FWaist = FWaist + udtShell.SsMove
            BWaist = BWaist + Math.Abs(udtShell.SsMove)
        End If

        If udtShell.SsMove = 0 Then
        ElseIf udtShell.SsMove > 0 Then
            FHip = FHip + udtShell.SsMove
            BHip = BHip - udtShell.SsMove
        ElseIf udtShell.SsMove < 0 Then
            FHip = FHip + udtShell.SsMove
            BHip = BHip + Math.Abs(udtShell.SsMove)
        End If

        CFront = udtShell.FinLength
        CBack = udtShell.FinLength
        Sideseam = udtShell.FinLength

        ' A dart position of zero becomes 3 and is stored back in udtShell.
        If udtShell.FDartPosition = 0 Then udtShell.FDartPosition = 3
        If udtShell.BDartPosition = 0 Then udtShell.BDartPosition = 3
        FCwd = udtShell.FDartPosition
        BCwd = udtShell.BDartPosition

        ' The first dart uptake comes from the stored LowWaist. It is recalculated below only if
        ' the drops change the waist lengths.
        CalcSloperSkirtDartUptake(FDart, BDart, SDart)

        CfWaistPt.X = 0
        CfWaistPt.Y = CFront

        ' The back panel's centre sits gdBodyWidth left of the front centre, so front and back are
        ' laid out side by side.
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = CBack

        ' The side waist is the hip width less the side dart. For example, FHip 9.5 and SDart 0.75
        ' give X = -8.75. On the back, with gdBodyWidth 30, the same numbers give -21.25, which is
        ' 8.75 right of centre back.
        FSideWaist.X = -(FHip - SDart)
        FSideWaist.Y = Sideseam

        BSideWaist.X = -(gdBodyWidth - (BHip - SDart))
        BSideWaist.Y = Sideseam

        FSideHip.X = -FHip
        ' The hip points are HipDepth below the side waist.
        FSideHip.Y = FSideWaist.Y - udtShell.HipDepth

        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = BSideWaist.Y - udtShell.HipDepth

        ' The waist lengths before any drop are kept so the change caused by the drops can be
        ' measured.
        FWaistLenBefore = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLenBefore = LINELENGTH(CbWaistPt, BSideWaist)

        ' Only positive drops are applied. The centre points move straight down while keeping
        ' their X.
        If udtShell.CfDrop > 0 Then
            CfWaistPt.X = 0
            CfWaistPt.Y = CFront - udtShell.CfDrop
        End If

        If udtShell.CbDrop > 0 Then
            CbWaistPt.X = -gdBodyWidth
            CbWaistPt.Y = CBack - udtShell.CbDrop
        End If

        ' A side drop moves each side waist point by SsDrop, using Locate with the hip point as
        ' the direction.
        If udtShell.SsDrop > 0 Then
            Locate(FSideWaist, FSideHip, udtShell.SsDrop, FSideWaist)
            Locate(BSideWaist, BSideHip, udtShell.SsDrop, BSideWaist)
        End If

        FWaistLen = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLen = LINELENGTH(CbWaistPt, BSideWaist)

        ' The lengths are compared for exact equality. Without any drop they are computed from
        ' identical points and match.
        If FWaistLen = FWaistLenBefore And BWaistLen = BWaistLenBefore Then
        Else
            ' The drops changed the waist line lengths. LowWaist grows by twice the change in
            ' front plus back, e.g. 0.2 longer gives 0.4 more, and the dart uptake is recalculated
            ' from it. The adjusted value is used only for that recalculation, and udtShell.LowWaist
            ' is then restored, so a later call starts from
            ' the stored value.
            Dim SavedLowWaist As Double = udtShell.LowWaist
            udtShell.LowWaist = udtShell.LowWaist + ((FWaistLen + BWaistLen) - (FWaistLenBefore + BWaistLenBefore)) * 2

            CalcSloperSkirtDartUptake(FDart, BDart, SDart)
            udtShell.LowWaist = SavedLowWaist
        End If

    End Sub

    ''' <summary>
    ''' Computes the dress-skirt sloper points from WaistCir, then resizes the front and back darts
    ''' so the waist between the darts matches the quarter-waist targets.
    ''' </summary>
    Friend Sub GetDressSkirtSloperDimensions(ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d, ByRef FSideHip As Point2d, ByRef BSideHip As Point2d, ByRef FCwd As Double, ByRef BCwd As Double, ByRef FWaist As Double, ByRef BWaist As Double, ByRef FDart As Double, ByRef BDart As Double)
        udtShell.FinLength = CInt(udtShell.KneeDepth)

        Sideseam = udtShell.FinLength

        ' Unlike the skirt routine, LowWaist, SsMove and the drops play no part here.
        FWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4
        BWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4

        FHip = (udtMeas.HipCir + udtShell.HipEase) / 4
        BHip = (udtMeas.HipCir + udtShell.HipEase) / 4

        'Change shape of the waist darts from the original dimension (calculated from standard measurements)
        'to the shape needed to fit the current measurements.
        If udtShell.NumFWaistDarts > 0 And udtShell.NumBWaistDarts > 0 Then CalcDressSkirtSloperDartUptake(FDart, BDart, SDart)

        If udtShell.FDartPosition = 0 Then udtShell.FDartPosition = 3
        If udtShell.BDartPosition = 0 Then udtShell.BDartPosition = 3

        FCwd = udtShell.FDartPosition
        BCwd = udtShell.BDartPosition

        CfWaistPt.X = 0
        CfWaistPt.Y = udtShell.FinLength

        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = udtShell.FinLength

        FSideWaist.X = -(FHip - SDart)
        FSideWaist.Y = udtShell.FinLength

        BSideWaist.X = -(gdBodyWidth - (BHip - SDart))
        BSideWaist.Y = udtShell.FinLength

        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtShell.HipDepth

        BSideHip.X = -(gdBodyWidth - BHip)
        ' BSideHip takes its Y from FSideWaist; both waist points are at FinLength here, so the
        ' result matches BSideWaist.
        BSideHip.Y = FSideWaist.Y - udtShell.HipDepth

        ' dpP0 is used as a scratch point at the front dart position and is overwritten for the
        ' back below.
        dpP0.X = -FCwd
        dpP0.Y = CfWaistPt.Y
        Dim FWaistLen As Double = LINELENGTH(dpP0, FSideWaist)

        If udtShell.NumFWaistDarts = 3 Then
            ' The dart position is added back and the total dart uptake removed. For example, a
            ' length of 8.75, FCwd 3 and two darts of 1 give 9.75. Any count other than 2 or 3,
            ' including 0, is treated as one dart.
            FWaistLen = FWaistLen + FCwd - (FDart * 3)
        ElseIf udtShell.NumFWaistDarts = 2 Then
            FWaistLen = FWaistLen + FCwd - (FDart * 2)
        Else
            FWaistLen = FWaistLen + FCwd - FDart
        End If

        ' Rounding to three places keeps tiny floating differences from changing the dart sizes.
        FWaistLen = System.Math.Round(FWaistLen, 3)

        If udtShell.NumFWaistDarts = 3 Then
            ' The excess over the target is spread evenly over the darts. Continuing the example,
            ' (9.75 - 7.25) / 2 = 1.25 is added to each dart, giving 2.25.
            FDart = FDart + (FWaistLen - FWaist) / 3
        ElseIf udtShell.NumFWaistDarts = 2 Then
            FDart = FDart + (FWaistLen - FWaist) / 2
        Else
            FDart = FDart + (FWaistLen - FWaist)
        End If

        ' This point is BCwd right of centre back. With gdBodyWidth 30 and BCwd 3, X = -27.
        dpP0.X = -(gdBodyWidth - BCwd)
        dpP0.Y = CbWaistPt.Y
        Dim BWaistLen As Double = LINELENGTH(dpP0, BSideWaist)

        ' On the back, any count other than 1 or 2 is treated as three darts.
        If udtShell.NumBWaistDarts = 1 Then
            BWaistLen = BWaistLen + BCwd - BDart
        ElseIf udtShell.NumBWaistDarts = 2 Then
            BWaistLen = BWaistLen + BCwd - (BDart * 2)
        Else
            BWaistLen = BWaistLen + BCwd - (BDart * 3)
        End If

        BWaistLen = System.Math.Round(BWaistLen, 3)

        If udtShell.NumBWaistDarts = 1 Then
            BDart = BDart + (BWaistLen - BWaist)
        ElseIf udtShell.NumBWaistDarts = 2 Then
            BDart = BDart + (BWaistLen - BWaist) / 2
        Else
            BDart = BDart + (BWaistLen - BWaist) / 3
        End If

    End Sub

    ''' <summary>
    ''' Splits the hip-to-waist difference into front, back and side dart uptakes. Callers must
    ''' ensure both dart counts are non-zero, because each front or back value is divided by its
    ''' count.
    ''' </summary>
    Friend Sub CalcDressSkirtSloperDartUptake(ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)
        Dim TotalWaistDart As Double
        ' The value is half the hip girth minus half the waist girth, both with ease. For example,
        ' (38 + 2) / 2 - (28 + 1) / 2 = 5.5.
        TotalWaistDart = (udtMeas.HipCir + udtShell.HipEase) / 2 - (udtMeas.WaistCir + udtShell.WaistEase) / 2

        Dim MLF1 As Double
        Dim MLF2 As Double
        GetWaist(MLF1, MLF2)

        Dim CYVERA1 As Double
        Dim CYVERA2 As Double
        GetHip(CYVERA1, CYVERA2)

        ' A third of twice the GetHip minus GetWaist difference is shared across the darts on each
        ' side.
        FDart = (CYVERA1 - MLF1) * 2 * 0.33 / udtShell.NumFWaistDarts
        BDart = (CYVERA2 - MLF2) * 2 * 0.33 / udtShell.NumBWaistDarts
        ' The side dart takes 34% of the total, halved. In the example that is 5.5 × 0.34 / 2 =
        ' 0.935.
        SDart = TotalWaistDart * 0.34 / 2
    End Sub

    ''' <summary>
    ''' Computes the pant sloper's waist, hip, crotch, grain and hem values and applies the drops,
    ''' style-driven dart changes and crotch adjustments from udtShell.
    ''' </summary>
    Friend Sub GetPantSloperDimensions(ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d, ByRef FSideHip As Point2d, ByRef BSideHip As Point2d, ByRef FCrotchPt As Point2d, ByRef BCrotchPt As Point2d, ByRef FWaist As Double, ByRef BWaist As Double, ByRef FGrain As Double, ByRef BGrain As Double, ByRef FHem As Double, ByRef BHem As Double, ByRef FCrotchExt As Double, ByRef BCrotchExt As Double, ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)

        Dim PantLength As Double
        Dim LengthDiff As Double

        If udtShell.LowWaist = 0 Then udtShell.LowWaist = udtMeas.WaistCir
        If udtShell.FDartPosition = 0 Then udtShell.FDartPosition = 3
        If udtShell.BDartPosition = 0 Then udtShell.BDartPosition = 3

        Select Case giGarmentType
            ' Garment type 5 uses WaistCir with a bust cup adjustment and no side-seam move. Every
            ' other type uses LowWaist and SsMove, as the skirt does.
            Case 5
                SloperBustCupAdjustment(BustAdj)
                FWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4
                BWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4
                FHip = (udtMeas.HipCir + udtShell.HipEase) / 4
                BHip = (udtMeas.HipCir + udtShell.HipEase) / 4
                ' These CWDart values are replaced further down by the grain-based FCwd and BCwd.
                FCwd = CWDart(udtMeas.WaistCir + udtShell.WaistEase)
                BCwd = CWDart(udtMeas.WaistCir + udtShell.WaistEase)
                Sideseam = gdSideseam
                CFront = Sideseam - (1 / 8)
                CBack = Sideseam - (1 / 4)

            Case Else
                FWaist = (udtShell.LowWaist + udtShell.WaistEase) / 4
                BWaist = (udtShell.LowWaist + udtShell.WaistEase) / 4

                If udtShell.SsMove = 0 Then
                ElseIf udtShell.SsMove > 0 Then
                    FWaist = FWaist + udtShell.SsMove
                    BWaist = BWaist - udtShell.SsMove
                ElseIf udtShell.SsMove < 0 Then
                    FWaist = FWaist + udtShell.SsMove
                    BWaist = BWaist + Math.Abs(udtShell.SsMove)
                End If

                FHip = (udtMeas.HipCir + udtShell.HipEase) / 4
                BHip = (udtMeas.HipCir + udtShell.HipEase) / 4

                If udtShell.SsMove = 0 Then
                ElseIf udtShell.SsMove > 0 Then
                    FHip = FHip + udtShell.SsMove
                    BHip = BHip - udtShell.SsMove
                ElseIf udtShell.SsMove < 0 Then
                    FHip = FHip + udtShell.SsMove
                    BHip = BHip + Math.Abs(udtShell.SsMove)
                End If

                CFront = gdSideseam
                CBack = gdSideseam
                Sideseam = CFront
        End Select

        ' The back extension carries a fixed 0.75 reduction that the front does not.
        FCrotchExt = FHip * gdFCrotch + udtShell.FCrotchExt
        BCrotchExt = BHip * gdBCrotch - 0.75 + udtShell.BCrotchExt

        'start CheckCrotchExtensions
        PantLength = FHip + BHip + (FCrotchExt + BCrotchExt)
        ' When the two hips plus both extensions fall short of thigh girth plus 2.5, half the
        ' shortage is added to each extension. For example, 10 + 10 + 2 + 3 = 25 against 24 + 2.5
        ' = 26.5 adds 0.75 to each.
        LengthDiff = PantLength - (gdThighCir + 2.5)

        If PantLength < gdThighCir + 2.5 Then
            FCrotchExt = FCrotchExt + System.Math.Abs(LengthDiff / 2)
            BCrotchExt = BCrotchExt + System.Math.Abs(LengthDiff / 2)
        End If
        'end CheckCrotchExtensions

        FGrain = (FHip + FCrotchExt) / 2
        ' The expression reduces to (BCrotchExt + BHip) / 2, which matches the front formula.
        BGrain = (gdBodyWidth + BCrotchExt - (gdBodyWidth - BHip)) / 2
        ' The centre dart offset is the hip width beyond the grain line. For example, FHip 10 and
        ' FCrotchExt 2 give FGrain 6 and FCwd 4.
        FCwd = FHip - FGrain
        BCwd = BHip - BGrain
        ' The front hem is 0.25 narrower than half the hem circumference and the back 0.25 wider.
        ' Half of SsMove then shifts width between them.
        FHem = udtShell.PantsHemCir / 2 - 0.25
        BHem = udtShell.PantsHemCir / 2 + 0.25

        If udtShell.SsMove = 0 Then
        ElseIf udtShell.SsMove > 0 Then
            FHem = FHem + udtShell.SsMove / 2
            BHem = BHem - udtShell.SsMove / 2
        ElseIf udtShell.SsMove < 0 Then
            FHem = FHem + udtShell.SsMove / 2
            BHem = BHem + Math.Abs(udtShell.SsMove / 2)
        End If

        ' The uptakes must be known before the case-else layout, which offsets the centre waist
        ' points by FDart and BDart.
        CalcSloperPantDartUptake(FDart, BDart, SDart)

        Select Case giGarmentType
            Case 5
                CfWaistPt.X = 0
                CfWaistPt.Y = gdSideseam

                CbWaistPt.X = -gdBodyWidth
                CbWaistPt.Y = gdSideseam

                ' Type 5 pulls each side waist in by a fixed 0.75 instead of the side dart.
                FSideWaist.X = -(FHip - 0.75)
                FSideWaist.Y = gdSideseam

                BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
                BSideWaist.Y = gdSideseam

                Crotch = gdCrotchDepth + udtShell.CrotchEase

                FCrotchPt.X = FCrotchExt
                FCrotchPt.Y = FSideWaist.Y - Crotch

                BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
                BCrotchPt.Y = BSideWaist.Y - Crotch

                FMidHip.X = 0
                FMidHip.Y = gdSideseam - udtShell.HipDepth / 2

                BMidHip.X = -gdBodyWidth
                BMidHip.Y = gdSideseam - udtShell.HipDepth / 2

            Case 20
                CfWaistPt.X = 0
                CfWaistPt.Y = CFront

                CbWaistPt.X = -gdBodyWidth
                CbWaistPt.Y = CBack

                ' Type 20 places the side waist at the quarter-waist width, with no side dart.
                FSideWaist.X = -FWaist
                FSideWaist.Y = Sideseam

                BSideWaist.X = -(gdBodyWidth - BWaist)
                BSideWaist.Y = Sideseam

                Crotch = gdCrotchDepth + udtShell.CrotchEase

                FCrotchPt.X = FCrotchExt
                FCrotchPt.Y = FSideWaist.Y - Crotch

                BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
                BCrotchPt.Y = BSideWaist.Y - Crotch

                FMidHip.X = 0
                FMidHip.Y = FSideWaist.Y - udtShell.HipDepth

                BMidHip.X = CbWaistPt.X
                BMidHip.Y = BSideWaist.Y - udtShell.HipDepth

            Case Else
                ' The default layout moves the centre waist points in by one dart width and the
                ' side waists in by SDart.
                CfWaistPt.X = -FDart
                CfWaistPt.Y = CFront

                CbWaistPt.X = -(gdBodyWidth - BDart)
                CbWaistPt.Y = CBack

                FSideWaist.X = -(FHip - SDart)
                FSideWaist.Y = Sideseam

                BSideWaist.X = -(gdBodyWidth - (BHip - SDart))
                BSideWaist.Y = Sideseam

                Crotch = gdCrotchDepth + udtShell.CrotchEase

                FCrotchPt.X = FCrotchExt
                FCrotchPt.Y = FSideWaist.Y - Crotch

                BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
                BCrotchPt.Y = BSideWaist.Y - Crotch

                FMidHip.X = 0
                FMidHip.Y = FSideWaist.Y - udtShell.HipDepth

                BMidHip.X = CbWaistPt.X
                BMidHip.Y = BSideWaist.Y - udtShell.HipDepth
        End Select

        FSideHip.X = -FHip
        FSideHip.Y = FSideWaist.Y - udtShell.HipDepth

        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = BSideWaist.Y - udtShell.HipDepth

        FWaistLenBefore = LINELENGTH(CfWaistPt, FSideWaist)
        BWaistLenBefore = LINELENGTH(CbWaistPt, BSideWaist)

        ' Any non-zero drop is applied, negative ones included, using Locate toward the mid-hip
        ' points.
        If udtShell.CfDrop = 0 Then
        Else
            Locate(CfWaistPt, FMidHip, udtShell.CfDrop, CfWaistPt)
        End If

        If udtShell.CbDrop = 0 Then
        Else
            Locate(CbWaistPt, BMidHip, udtShell.CbDrop, CbWaistPt)
        End If

        If udtShell.SsDrop = 0 Then
        Else
            Locate(FSideWaist, FSideHip, udtShell.SsDrop, FSideWaist)
            Locate(BSideWaist, BSideHip, udtShell.SsDrop, BSideWaist)
        End If

        Select Case giGarmentType
            Case 5
                'Line from first front waist dart to crotch (vertical portion of curve)
                Locate(FMidHip, CfWaistPt, -0.25, FMidCrotch)

                'Line from top of first back waist dart to CrotchPt (vertical portion of curve)
                Locate(BMidHip, CbWaistPt, -0.25, BMidCrotch)
                ' Type 5 leaves here, so neither the style dart resizing nor the crotch width and
                ' height adjustments below apply to it.
                Exit Sub

            Case Else
                'Line from FWaistSm to CrotchPt (vertical portion of curve)
                FWaistLen = ShellCalcFrontWaistLength(CfWaistPt, FSideWaist, FDart)
                BWaistLen = ShellCalcBackWaistLength(CbWaistPt, BSideWaist, BDart)

                If FWaistLen = FWaist And BWaistLen = BWaist Then
                Else
                    'Create the new FDart uptake needed to make the front waist curve longer for this style

                    If udtShell.NumFWaistDarts > 0 Then
                        ' The difference is shared across the front darts. With no front darts the
                        ' whole difference becomes FDart and the centre front moves left by it. A
                        ' back with no darts is left unchanged.
                        FDart = FDart + ((FWaistLen - FWaist) / udtShell.NumFWaistDarts)
                    Else
                        FDart = FWaistLen - FWaist
                        CfWaistPt.X = CfWaistPt.X - FDart
                    End If

                    'Create the new BDart uptake needed to make the back waist curve longer for this style
                    If udtShell.NumBWaistDarts > 0 Then BDart = BDart + ((BWaistLen - BWaist) / udtShell.NumBWaistDarts)
                End If

                ' FMidHip is re-placed FHip from FSideHip toward its previous position, and the
                ' mid-crotch point is then located 0.25 from it, using the centre waist as the
                ' direction.
                Locate(FSideHip, FMidHip, FHip, FMidHip)
                Locate(FMidHip, CfWaistPt, -0.25, FMidCrotch)
                Locate(BSideHip, BMidHip, BHip, BMidHip)
                Locate(BMidHip, CbWaistPt, -0.25, BMidCrotch)
        End Select

        ' Each mid-hip point and its mid-crotch point are shifted by the same crotch width and
        ' height amounts, so the vertical part of the crotch curve keeps its shape.
        FMidHip.X = FMidHip.X + udtShell.FCrotchWidth
        FMidHip.Y = FMidHip.Y + udtShell.FCrotchHeight
        BMidHip.X = BMidHip.X + udtShell.BCrotchWidth
        BMidHip.Y = BMidHip.Y + udtShell.BCrotchHeight

        FMidCrotch.X = FMidCrotch.X + udtShell.FCrotchWidth
        FMidCrotch.Y = FMidCrotch.Y + udtShell.FCrotchHeight
        BMidCrotch.X = BMidCrotch.X + udtShell.BCrotchWidth
        BMidCrotch.Y = BMidCrotch.Y + udtShell.BCrotchHeight

    End Sub

End Module
