' Builds the left and right coordinate pairs for three neckline drafts (a straight collar, a flat
' collar and a hood) in the shared ClientX and ClientY arrays. Each Sub first re-sizes and clears
' both arrays and loads the measurements for the current body type into this module's fields. It
' then derives neck lengths or shoulder geometry and writes mirrored pairs: even indices take
' negative X and odd indices positive X. A caller must read ClientX and ClientY before the next
' call, because every Sub rewrites both the arrays and the shared fields. Any exception goes to
' GeneralError with the method name, and the arrays are left partly filled.
Option Strict Off
Option Explicit On

''' <summary>
''' Shared state for the collar and hood drafts. Each Sub reloads the measurements and reuses the
''' same point fields, so a value is only valid until the next call overwrites it.
''' </summary>
Module modCollarsClient
    '=========================================================
    Dim ChestCir As Double
    ''' <summary>
    ''' These fields are handed, always in the same order, to whichever body-type routine runs at
    ''' the top of each Sub, so they hold that routine's output for the current draft.
    ''' </summary>
    Dim UnderBust As Double
    Dim BustDepth As Double
    Dim BustApex As Double
    Dim BSlope As Double
    Dim WaistCir As Double
    Dim Outseam As Double
    Dim HipCir As Double
    Dim HipDepth As Double
    Dim KneeDepth As Double
    Dim ShWrist As Double
    Dim BicepCir As Double
    Dim WristCir As Double
    Dim CrotchLength As Double
    Dim Crotch As Double
    Dim BShHt As Double
    Dim CbWaist As Double
    '=========================================================
    Dim FrntNeck As Double
    ''' <summary>
    ''' StraightCollarClient and HoodClient fill FNeck1 and FNeck2 from two front curves and add
    ''' them into FrntNeck; BackNeck comes from a third curve that starts at centre back.
    ''' </summary>
    Dim FNeck1 As Double, FNeck2 As Double
    Dim BackNeck As Double
    '================================
    Dim Ff As Double, FSW As Double, Cb As Double
    ''' <summary>
    ''' Each Sub sets Neck with its own formula before reading it, so a value left by an earlier
    ''' call is never used.
    ''' </summary>
    Dim Neck As Double
    Dim FShHt As Double, FShrise As Double
    Dim Cf As Double, FrntShwd As Double, FSlope As Double
    Dim NeckCir As Double, Depth As Double, ShLth As Double
    Dim BackShwd As Double, BodyWid As Double
    Dim Bshlth As Double, LegLength As Double
    ''' <summary>
    ''' FlatCollarClient is the only Sub that sets these angles, and dAngle adds up the others.
    ''' </summary>
    Dim dAngle As Double, TAngle As Double, BShldDiff As Double
    Dim FAngle As Double, BAngle As Double
    Dim OverlapAngle As Double
    '=============================================================
    Dim YOffset As Double, CfDrop As Double
    Dim ShldNeck As Point2d
    Dim ShldArm As Point2d
    Dim LeftDt As Point2d
    Dim MidShlth As Point2d
    Dim BShoulderDtPt As Point2d
    Dim DartPoint As Point2d
    Dim FShoulderPt As Point2d
    Dim BShoulderPt As Point2d
    Dim OldPoint As Point2d
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    '=============================================================
    Friend Sub StraightCollarClient()
        ' ReDim without Preserve clears the arrays, so every index not set below reads as 0.
        ReDim ClientX(14)
        ReDim ClientY(14)

        Try
            ' Any other body type matches no Case, so the measurements keep whatever the last call
            ' left in them (zero on the first call).
            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Men
                    GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            ' Neck is a quarter of the neck size after one unit of ease, less one. For NeckCir =
            ' 15: ((15 + 1) / 2 - 1) / 2 = 3.5.
            Neck = ((NeckCir + 1) / 2 - 1) / 2
            '=================================
            dpP0.X = 0 : dpP0.Y = Cf
            ' The first front curve starts at centre front (0, Cf), keeps the same Y for its 0.25
            ' control point, and ends FShrise + 0.6875 across and 0.8125 further in Y.
            dpP1.X = 0.25 : dpP1.Y = Cf
            dpP2.X = FShrise + 0.6875 : dpP2.Y = Cf + 0.8125
            '=================================    
            FNeck1 = LENGTHOFARC(dpP0, dpP1, dpP2)
            '=================================
            dpP0.X = FShrise : dpP0.Y = Ff
            ' The second front curve starts at (FShrise, Ff), and its control and end Y values are
            ' offset from Cf - 0.375. For Cf = 10 the control Y is 11.375 and the end Y is
            ' 10.4375.
            dpP1.X = FShrise + 0.25 : dpP1.Y = Cf - 0.375 + 1.75
            dpP2.X = FShrise + 0.6875 : dpP2.Y = Cf - 0.375 + 0.8125
            '=================================    
            FNeck2 = LENGTHOFARC(dpP0, dpP1, dpP2)
            ' FrntNeck is the length of both front neck curves together, from centre front up to
            ' the shoulder.
            FrntNeck = FNeck1 + FNeck2
            '=================================    
            dpP0.X = 0 : dpP0.Y = Cb
            ' The back curve stays at Y = Cb for its first 0.5 and ends at Neck + 0.25 across and
            ' 1 further in Y. For Neck = 3.5 the end X is 3.75.
            dpP1.X = 0.5 : dpP1.Y = Cb
            dpP2.X = Neck + 0.25 : dpP2.Y = Cb + 1
            '=================================    
            BackNeck = LENGTHOFARC(dpP0, dpP1, dpP2)
            '========================================
            ClientX(0) = 0 : ClientY(0) = 0
            ' Indices 0, 1 and 6 to 9 all stay at the origin in this draft.
            ClientX(1) = 0 : ClientY(1) = 0
            ' The collar is drafted symmetrically about 0. Its full length is twice the front plus
            ' back neck length, so even indices take the left side and odd indices the right.
            ClientX(2) = -(FrntNeck + BackNeck) : ClientY(2) = 0
            ' For FrntNeck = 4 and BackNeck = 3, this pair sits at X = -7 and 7, a span of 14.
            ClientX(3) = (FrntNeck + BackNeck) : ClientY(3) = 0
            '====================================================
            ClientX(4) = -(FrntNeck + BackNeck) : ClientY(4) = 0
            ' Indices 4 and 5 repeat 2 and 3 exactly.
            ClientX(5) = (FrntNeck + BackNeck) : ClientY(5) = 0
            '========================================================
            ClientX(6) = 0 : ClientY(6) = 0
            ClientX(7) = 0 : ClientY(7) = 0
            ClientX(8) = 0 : ClientY(8) = 0
            ClientX(9) = 0 : ClientY(9) = 0
            '======================================================
            '<-- Front Neck Line -->
            ClientX(10) = -BackNeck : ClientY(10) = 0
            ' The span between indices 10 and 11 is 2 * BackNeck, and indices 12 and 13 repeat the
            ' same pair.
            ClientX(11) = BackNeck : ClientY(11) = 0
            '======================================================
            '<-- Front Neck Line -->
            ClientX(12) = -BackNeck : ClientY(12) = 0
            ClientX(13) = BackNeck : ClientY(13) = 0
            '======================================================
        Catch ex As Exception
            ' Indices already written before a failure keep their values; the rest stay 0 after
            ' the ReDim.
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other two drafts, this one works from body shoulder geometry. It derives the back
    ''' neck and shoulder points, sums several angles into dAngle, and passes a leg starting at
    ''' DartPoint with that angle to LinePt. It fills indices 0 to 13, but only 6 to 11 get values
    ''' that are not 0, and index 14 stays 0.
    ''' </summary>
    Friend Sub FlatCollarClient()
        ReDim ClientX(14)
        ReDim ClientY(14)

        Try
            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Men
                    GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            ' For ChestCir = 36, BodyWid is 18, and the shoulder points below are measured inward
            ' from this X.
            BodyWid = ChestCir / 2
            ' This version adds no ease to the neck. For NeckCir = 15: (7.5 - 1) / 2 = 3.25,
            ' against 3.5 in StraightCollarClient.
            Neck = (NeckCir / 2 - 1) / 2
            ' This replaces the CbWaist just read from the client values. For Depth = 16 and Cb =
            ' 2 it gives 16 + 1 - 1 = 16.
            CbWaist = Depth + 1 - Cb / 2
            '======================================================
            ShldNeck.X = BodyWid - (Neck - 0.25)
            ShldNeck.Y = Cb + 1
            '==========================================
            ShldArm.X = BodyWid - BackShwd / 2
            ShldArm.Y = BShHt
            '==========================================
            Bshlth = LINELENGTH(ShldNeck, ShldArm)
            '==========================================
            BShldDiff = Bshlth - ShLth
            '==========================================
            LocateMid(ShldNeck, ShldArm, MidShlth)
            '==========================================
            dpP0.X = BodyWid : dpP0.Y = CbWaist
            Locate(MidShlth, dpP0, 3, BShoulderDtPt)
            '==========================================
            Locate(MidShlth, ShldNeck, BShldDiff / 2, LeftDt)
            '==========================================
            CfDrop = 0.375
            ' The front neck point (FShrise, Ff) and shoulder point (FSW, FShHt) are mirrored to
            ' negative X here, and FShoulderPt is placed 0.25 from them through Locate.
            dpP0.X = -FShrise : dpP0.Y = Ff
            dpP1.X = -FSW : dpP1.Y = FShHt
            Locate(dpP0, dpP1, 0.25, FShoulderPt)
            '==========================================
            dpP0.X = -ShldNeck.X : dpP0.Y = Cb + 1
            Locate(dpP0, LeftDt, 0.25, BShoulderPt)
            '==========================================
            TAngle = DEG2RAD(270)
            '==========================================
            dpP0.X = -FShoulderPt.X : dpP0.Y = FShoulderPt.Y
            dpP1.X = FSW : dpP1.Y = FShHt
            dpP2.X = -FShoulderPt.X + 2 : dpP2.Y = Ff
            FAngle = CalcAngle(dpP0, dpP1, dpP2)
            '==========================================
            dpP0.X = -LeftDt.X : dpP0.Y = LeftDt.Y
            dpP1.X = -(BShoulderPt.X + 2) : dpP1.Y = BShoulderPt.Y
            BAngle = CalcAngle(BShoulderPt, dpP0, dpP1)
            '==========================================
            dpP0.X = FShoulderPt.X : dpP0.Y = Ff
            dpP1.X = -FSW : dpP1.Y = FShHt
            ' The fixed 0.75 overlap is passed with the two front points to INCHtoRAD, and the
            ' result is added into dAngle.
            OverlapAngle = INCHtoRAD(dpP0, dpP1, 0.75)
            '==========================================
            dAngle = DEG2RAD(180) + FAngle + BAngle + OverlapAngle
            '==========================================
            ClientX(0) = 0 : ClientY(0) = 0
            ClientX(1) = 0 : ClientY(1) = 0
            ClientX(2) = 0 : ClientY(2) = 0
            ClientX(3) = 0 : ClientY(3) = 0
            '======================================================
            ClientX(4) = 0 : ClientY(4) = 0
            ClientX(5) = 0 : ClientY(5) = 0
            '====================================================
            DartPoint.X = FShoulderPt.X : DartPoint.Y = (Ff - Cf)
            '====================================================
            YOffset = (Ff - Cf) - 1
            '===============================================
            OldPoint.X = (FShoulderPt.X - (Neck - 0.25))
            OldPoint.Y = YOffset '<-- Wire 4 front over lap! 
            LegLength = LINELENGTH(DartPoint, OldPoint)
            ' The result goes to dpP0, which indices 6 and 7 mirror.
            LinePt(DartPoint, OldPoint, LegLength, dAngle, dpP0)
            '===============================================
            ClientX(6) = -dpP0.X : ClientY(6) = dpP0.Y
            ClientX(7) = dpP0.X : ClientY(7) = dpP0.Y
            '===============================================
            OldPoint.X = (FShoulderPt.X - (Neck - 0.25))
            OldPoint.Y = 0 + YOffset '<-- Wire 4 BACK over lap!
            LegLength = LINELENGTH(DartPoint, OldPoint)
            LinePt(DartPoint, OldPoint, LegLength, dAngle, dpP1)
            '===============================================
            ClientX(8) = -dpP0.X : ClientY(8) = dpP0.Y
            ClientX(9) = dpP0.X : ClientY(9) = dpP0.Y
            '===============================================
            ClientX(10) = -(FShoulderPt.X - 0.2) : ClientY(10) = (Ff - Cf) - CfDrop / 2
            '===============================================
            ClientX(11) = (FShoulderPt.X - 0.2) : ClientY(11) = (Ff - Cf) - CfDrop / 2
            '===============================================
            ClientX(12) = 0 : ClientY(12) = 0
            ClientX(13) = 0 : ClientY(13) = 0
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub


    ''' <summary>
    ''' This draft uses the same neck-curve inputs as StraightCollarClient, except that the first
    ''' front curve is lowered by 0.375. It fills indices 0 to 15, and index 16 stays 0.
    ''' </summary>
    Friend Sub HoodClient()
        ' 17 entries, 0 to 16.
        ReDim ClientX(16)
        ReDim ClientY(16)

        Try
            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Men
                    GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            Neck = ((NeckCir + 1) / 2 - 1) / 2
            '=================================
            dpP0.X = 0 : dpP0.Y = Cf - 0.375
            dpP1.X = 0.25 : dpP1.Y = Cf - 0.375
            dpP2.X = FShrise + 0.6875 : dpP2.Y = Cf - 0.375 + 0.8125
            '=================================    
            FNeck1 = LENGTHOFARC(dpP0, dpP1, dpP2)
            '=================================
            dpP0.X = FShrise : dpP0.Y = Ff
            dpP1.X = FShrise + 0.25 : dpP1.Y = Cf - 0.375 + 1.75
            dpP2.X = FShrise + 0.6875 : dpP2.Y = Cf - 0.375 + 0.8125
            '=================================    
            FNeck2 = LENGTHOFARC(dpP0, dpP1, dpP2)
            ' FrntNeck + BackNeck is the half length that indices 2 and 3 extend.
            FrntNeck = FNeck1 + FNeck2
            '=================================    
            dpP0.X = 0 : dpP0.Y = Cb
            dpP1.X = 0.5 : dpP1.Y = Cb
            dpP2.X = Neck + 0.25 : dpP2.Y = Cb + 1
            '=================================    
            BackNeck = LENGTHOFARC(dpP0, dpP1, dpP2)
            '========================================
            ClientX(0) = 0 : ClientY(0) = 0
            ClientX(1) = 0 : ClientY(1) = 0
            ' The hood base runs 0.75 past the full neck length on each side and sits 1.25 below
            ' the neck line.
            ClientX(2) = -(FrntNeck + BackNeck + 0.75) : ClientY(2) = -1.25
            ' For FrntNeck = 4 and BackNeck = 3, this pair sits at X = -7.75 and 7.75, at Y =
            ' -1.25.
            ClientX(3) = (FrntNeck + BackNeck + 0.75) : ClientY(3) = -1.25
            '====================================================
            ClientX(4) = -BackNeck : ClientY(4) = 0
            ' Indices 4, 5, 12 and 13 all sit at plus or minus BackNeck on Y = 0. Only 0, 1, 6 and
            ' 7 stay at the origin.
            ClientX(5) = BackNeck : ClientY(5) = 0
            '========================================================
            ClientX(6) = 0 : ClientY(6) = 0
            ClientX(7) = 0 : ClientY(7) = 0
            ' The offsets widen each pair past the back neck: 0.625 here and 0.375 at indices 10,
            ' 11, 14 and 15.
            ClientX(8) = -(BackNeck + 0.625) : ClientY(8) = 0
            ' For BackNeck = 3, this pair sits at plus or minus 3.625, and indices 10 and 11 sit
            ' at plus or minus 3.375.
            ClientX(9) = (BackNeck + 0.625) : ClientY(9) = 0
            '======================================================
            ClientX(10) = -(BackNeck + 0.375) : ClientY(10) = 0
            ClientX(11) = (BackNeck + 0.375) : ClientY(11) = 0
            '======================================================
            '<-- Front & Back Neck Line -->
            ClientX(12) = -BackNeck : ClientY(12) = 0
            ClientX(13) = BackNeck : ClientY(13) = 0
            '======================================================
            ClientX(14) = -(BackNeck + 0.375) : ClientY(14) = 3
            ClientX(15) = (BackNeck + 0.375) : ClientY(15) = 3
            '======================================================
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub
End Module
