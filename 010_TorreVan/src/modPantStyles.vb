''' <summary>
''' Computes, for the front and back trouser pieces, how far each of 27 drafting points on the
''' client's pattern lies from the same point drafted from base measurements. Each method loads the
''' base measurements for the current body type and drafts the base points into BaseX and BaseY. It
''' uses the same index layout and formulas that fill ClientX and ClientY, then stores ClientX minus
''' BaseX (and Y likewise) into XCoor and YCoor. ClientX and ClientY are only read here, so they
''' must already hold the client points for the same piece. Both methods share the module's working
''' fields, so a value set by one call remains until another call overwrites it.
''' </summary>
Module modPantStyles

    ''' <summary>
    ''' Dart uptakes set either to zero or through CalcDartUptake; each method zeroes only SDart and
    ''' its own piece's dart, so the other piece's uptake keeps its earlier value.
    ''' </summary>
    Private FDart As Double = 0
    Private BDart As Double = 0
    Private SDart As Double = 0

    ''' <summary>
    ''' Measurement fields are passed by position to the body-type loaders, so their order in each
    ''' call decides which measurement lands in which field.
    ''' </summary>
    Private Cf As Double = 0
    Private FrntShwd As Double = 0
    Private FSlope As Double = 0
    Private ShLth As Double = 0
    Private BWaist As Double = 0
    Private ChestCir As Double = 0
    Private UnderBust As Double = 0
    Private BustDepth As Double = 0
    Private BustApex As Double = 0
    Private Cb As Double = 0
    Private BackShwd As Double = 0
    Private BSlope As Double = 0
    Private NeckCir As Double = 0
    Private WaistCir As Double = 0
    Private Outseam As Double = 0
    Private HipCir As Double = 0
    Private HipDepth As Double = 0
    Private Crotch As Double = 0
    Private KneeDepth As Double = 0
    Private FShHt As Double = 0
    Private BShHt As Double = 0
    Private Ff As Double = 0
    Private FSW As Double = 0
    Private Depth As Double = 0
    Private CbWaist As Double = 0
    Private FWaist As Double = 0
    Private FHip As Double = 0
    Private FShrise As Double = 0
    Private ShWrist As Double = 0
    Private BicepCir As Double = 0
    Private WristCir As Double = 0
    Private CrotchLength As Double = 0
    Private i As Integer = 0

    ''' <summary>
    ''' Derived sizes, recomputed on every call from the loaded hip and waist girths.
    ''' </summary>
    Private FCrotchExt As Double = 0
    Private Grain As Double = 0
    Private Fhem As Double = 0
    Private Cwd As Double = 0
    Private BHip As Double = 0
    Private Bhem As Double = 0
    Private BCrotchExt As Double = 0
    Private Bhip4 As Double = 0

    ''' <summary>
    ''' Base-to-client offsets for the front piece, with X across the piece centred on 0 and Y
    ''' running from 0 at the hem points up to Outseam at the waist points.
    ''' </summary>
    Friend Sub PantsFront()
        ' Bounds of 27 give indices 0 to 27; only 0 to 26 are drafted, so index 27 stays 0.
        ReDim XCoor(27), YCoor(27)
        ReDim BaseX(27), BaseY(27)

        Try
            ' A body type outside these three cases loads nothing, leaving the measurement fields
            ' as the previous call left them.
            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd,
                                       BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                                       BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Men
                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb,
                                    BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                    WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb,
                                         BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                         WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            ' Quarter girths; for example, HipCir 40 gives FHip 10.
            FHip = HipCir / 4
            FWaist = WaistCir / 4
            ' The crotch extension is fixed from the quarter hip before any side-panel halving, so
            ' points 2 to 8 keep the full quarter-hip spacing.
            FCrotchExt = FHip
            ' With no darts on the current piece, FDart and SDart are zeroed. This puts dart
            ' points 19, 21 and 23 all at Cwd and waist side point 13 at FHip.
            If udtPatterns.NumDarts(giPieceCounter) = 0 Then
                FDart = 0
                SDart = 0
            Else
                CalcDartUptake(HipCir, WaistCir, FDart, BDart, SDart)
            End If
            ' Cwd is how far from the centre line the dart nearest the centre starts, and points
            ' 19 to 26 use it on both sides.
            Cwd = CWDart(WaistCir)
            Crotch = Crotch
            Grain = (FHip + FCrotchExt) / 2
            ' Hem width is three quarters of a quarter of hip plus one; HipCir 40 gives 0.75 * 41
            ' / 4 = 7.6875, split evenly either side of 0 for points 9 to 12.
            Fhem = 0.75 * ((HipCir + 1) / 4)


            ' A side panel halves the hip width, which moves only side points 13 to 16; crotch and
            ' hem widths were already fixed from the full quarter hip.
            If SidePanelFlag = 1 Then
                FWaist = WaistCir / 8
                FHip = HipCir / 8
            End If

            BaseX(0) = 0 : BaseY(0) = 0
            BaseX(1) = 0 : BaseY(1) = Outseam
            ' Point 2 sits one FCrotchExt above the crotch line Outseam - Crotch; Outseam 40,
            ' Crotch 12 and FCrotchExt 10 give 38.
            BaseX(2) = 0 : BaseY(2) = Outseam - Crotch + FCrotchExt
            BaseX(3) = -FCrotchExt / 4 : BaseY(3) = Outseam - Crotch + FCrotchExt / 4
            BaseX(4) = FCrotchExt / 4 : BaseY(4) = Outseam - Crotch + FCrotchExt / 4
            BaseX(5) = -FCrotchExt : BaseY(5) = Outseam - Crotch
            BaseX(6) = FCrotchExt : BaseY(6) = Outseam - Crotch
            ' Points 7 and 8 sit one FCrotchExt below the crotch line and three quarters of a unit
            ' wider than crotch points 5 and 6.
            BaseX(7) = -FCrotchExt - 3 / 4 : BaseY(7) = Outseam - Crotch - FCrotchExt
            BaseX(8) = FCrotchExt + 3 / 4 : BaseY(8) = Outseam - Crotch - FCrotchExt
            ' Knee and hem points share half the hem width on each side, so the leg edge is
            ' straight from knee to hem.
            BaseX(9) = -Fhem / 2 : BaseY(9) = KneeDepth
            BaseX(10) = Fhem / 2 : BaseY(10) = KneeDepth
            BaseX(11) = -Fhem / 2 : BaseY(11) = 0
            BaseX(12) = Fhem / 2 : BaseY(12) = 0
            ' Waist side points are drawn in by SDart from the hip width used by points 15 and 16.
            BaseX(13) = FHip - SDart : BaseY(13) = Outseam
            BaseX(14) = -FHip + SDart : BaseY(14) = Outseam
            BaseX(15) = FHip : BaseY(15) = Outseam - HipDepth
            BaseX(16) = -FHip : BaseY(16) = Outseam - HipDepth
            ' Points 17 and 18 repeat hem corners 12 and 11 with the same values.
            BaseX(17) = Fhem / 2 : BaseY(17) = 0
            BaseX(18) = -Fhem / 2 : BaseY(18) = 0
            ' Front waist darts: 19 and 23 are the legs, FDart apart, with 21 midway, mirrored as
            ' 20, 22 and 24. Points 25 and 26 are apexes on the hip line under each dart's middle.
            BaseX(19) = Cwd : BaseY(19) = Outseam
            BaseX(20) = -Cwd : BaseY(20) = Outseam
            BaseX(21) = Cwd + (FDart / 2) : BaseY(21) = Outseam
            BaseX(22) = -Cwd - (FDart / 2) : BaseY(22) = Outseam
            BaseX(23) = Cwd + FDart : BaseY(23) = Outseam
            BaseX(24) = -Cwd - FDart : BaseY(24) = Outseam
            BaseX(25) = Cwd + (FDart / 2) : BaseY(25) = Outseam - HipDepth
            BaseX(26) = -Cwd - (FDart / 2) : BaseY(26) = Outseam - HipDepth

            ' ClientX and ClientY are read at the same indices, so they must hold at least 27
            ' entries. A shorter array throws, is reported through GeneralError, and leaves XCoor
            ' and YCoor filled only up to the failing index.
            For i = 0 To 26
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next
        Catch ex As Exception
            ' The method name comes from reflection and goes with the exception to GeneralError,
            ' so the error is reported instead of reaching the caller.
            Dim strCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strCurrentMethod, ex)
        End Try
    End Sub ' PantsFront

    ''' <summary>
    ''' Back-piece counterpart of PantsFront with the same indices, mirrored in X: each side point
    ''' takes the opposite sign from its front match.
    ''' </summary>
    Friend Sub PantsBack()
        ReDim XCoor(27), YCoor(27)
        ReDim BaseX(27), BaseY(27)

        Try
            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd,
                                       BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                                       BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Men
                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb,
                                    BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                    WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb,
                                         BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                         WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            BHip = HipCir / 4
            BWaist = WaistCir / 4
            ' The back crotch extension is three quarters of a unit less than the quarter hip;
            ' HipCir 40 gives BHip 10 and BCrotchExt 9.25.
            BCrotchExt = BHip - 3 / 4
            Bhip4 = BHip / 4
            ' Without darts, BDart and SDart are zeroed, putting waist side points 13 and 14 at
            ' BHip and dart points 19, 21 and 23 at Cwd.
            If udtPatterns.NumDarts(giPieceCounter) = 0 Then
                BDart = 0
                SDart = 0
            Else
                CalcDartUptake(HipCir, WaistCir, FDart, BDart, SDart)
            End If
            Crotch = Crotch
            Grain = (BHip + Bhip4) / 2
            ' The back hem uses hip minus one where the front uses plus one; HipCir 40 gives 0.75
            ' * 39 / 4 = 7.3125.
            Bhem = 0.75 * ((HipCir - 1) / 4)
            Cwd = CWDart(WaistCir)

            ' Only side points 13 to 16 follow this halving, because BCrotchExt and Bhem came from
            ' the full quarter hip.
            If SidePanelFlag = 1 Then
                BWaist = WaistCir / 8
                BHip = HipCir / 8
            End If

            BaseX(0) = 0 : BaseY(0) = 0
            BaseX(1) = 0 : BaseY(1) = Outseam
            BaseX(2) = 0 : BaseY(2) = Outseam - Crotch
            ' Unlike the front, point 2 lies on the crotch line itself, and points 3 and 4 rise
            ' half of BCrotchExt above it, a fifth of BCrotchExt to either side.
            BaseX(3) = BCrotchExt / 5 : BaseY(3) = Outseam - Crotch + BCrotchExt / 2
            BaseX(4) = -BCrotchExt / 5 : BaseY(4) = Outseam - Crotch + BCrotchExt / 2
            BaseX(5) = BCrotchExt : BaseY(5) = Outseam - Crotch
            BaseX(6) = -BCrotchExt : BaseY(6) = Outseam - Crotch
            ' The crotch line less half the knee-to-waist distance, between crotch line and knee.
            ' Example: Outseam 56, Crotch 11.41 and KneeDepth 28 give 30.59.
            BaseX(7) = BCrotchExt / 2 : BaseY(7) = Outseam - Crotch - (Outseam - KneeDepth) / 2
            BaseX(8) = -BCrotchExt / 2 : BaseY(8) = Outseam - Crotch - (Outseam - KneeDepth) / 2
            BaseX(9) = Bhem / 2 : BaseY(9) = KneeDepth
            BaseX(10) = -Bhem / 2 : BaseY(10) = KneeDepth
            BaseX(11) = Bhem / 2 : BaseY(11) = 0
            BaseX(12) = -Bhem / 2 : BaseY(12) = 0
            BaseX(13) = -BHip + SDart : BaseY(13) = Outseam
            BaseX(14) = BHip - SDart : BaseY(14) = Outseam
            BaseX(15) = -BHip : BaseY(15) = Outseam - HipDepth
            BaseX(16) = BHip : BaseY(16) = Outseam - HipDepth
            BaseX(17) = -Bhem / 2 : BaseY(17) = 0
            BaseX(18) = Bhem / 2 : BaseY(18) = 0
            ' Dart legs swap index places compared with the front: 19 and 20 are the outer legs at
            ' Cwd + BDart, and 23 and 24 are the inner legs at Cwd.
            BaseX(19) = -Cwd - BDart : BaseY(19) = Outseam
            BaseX(20) = Cwd + BDart : BaseY(20) = Outseam
            BaseX(21) = -Cwd - BDart / 2 : BaseY(21) = Outseam
            BaseX(22) = Cwd + BDart / 2 : BaseY(22) = Outseam
            BaseX(23) = -Cwd : BaseY(23) = Outseam
            BaseX(24) = Cwd : BaseY(24) = Outseam
            ' Back dart apexes sit one unit above the hip line instead of on it.
            BaseX(25) = -Cwd - BDart / 2 : BaseY(25) = Outseam - HipDepth + 1
            BaseX(26) = Cwd + BDart / 2 : BaseY(26) = Outseam - HipDepth + 1

            ' The same offset step as the front, so ClientX and ClientY must hold the back-piece
            ' client points when this runs.
            For i = 0 To 26
                XCoor(i) = ClientX(i) - BaseX(i)
                YCoor(i) = ClientY(i) - BaseY(i)
            Next
        Catch ex As Exception
            Dim strCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strCurrentMethod, ex)
        End Try
    End Sub ' PantsBack

End Module
