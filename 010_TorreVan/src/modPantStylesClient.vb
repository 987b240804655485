''' <summary>
''' Drafts the client's own front and back trouser points from the client measurements into ClientX
''' and ClientY, using the same 27-point index layout and formulas as the base drafting in
''' modPantStyles. Each method resizes the shared arrays and loads the client measurements for the
''' current body type. It then derives quarter girths, crotch extension, hem width and dart widths,
''' and writes the points. The base drafting subtracts its points from these arrays, so for each
''' piece the matching client method has to run first. Working fields live at module level and carry
''' values from one call to the next.
''' </summary>
Module modPantStylesClient

    ''' <summary>
    ''' Dart uptakes; each method zeroes SDart and its own piece's dart when the piece has no darts,
    ''' and leaves the other piece's uptake as it was.
    ''' </summary>
    Private FDart As Double = 0
    Private BDart As Double = 0
    Private SDart As Double = 0

    ''' <summary>
    ''' Client measurements are filled by position through the body-type loaders, so argument order
    ''' decides which value each field receives.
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
    ''' Derived widths, rebuilt from HipCir and WaistCir on every call.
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
    ''' Client points for the front piece, centred on X = 0, with Y going from 0 at the hem to
    ''' Outseam at the waist.
    ''' </summary>
    Friend Sub PantsFrontClient()
        Try
            ' Resizing discards earlier points, so a failed call leaves later indices at 0 rather
            ' than keeping stale values; index 27 is never written.
            ReDim ClientX(27)
            ReDim ClientY(27)

            ' No other body type is handled, so an unlisted type drafts from the measurements left
            ' by the last call.
            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd,
                                       BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                                       BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Men
                    GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb,
                                    BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                    WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb,
                                           BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                           WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select
            ' Quarter girths; for example, HipCir 36 gives FHip 9.
            FHip = HipCir / 4
            FWaist = WaistCir / 4
            ' The crotch extension is taken before the side-panel check, so halving never narrows
            ' the crotch points.
            FCrotchExt = FHip
            ' Zero darts for the current piece zero FDart and SDart, so the three waist dart
            ' points on each side meet at Cwd and points 13 and 14 sit at plus and minus FHip.
            If udtPatterns.NumDarts(giPieceCounter) = 0 Then
                FDart = 0
                SDart = 0
            Else
                CalcDartUptake(HipCir, WaistCir, FDart, BDart, SDart)
            End If
            ' Cwd places the dart nearest the centre line, and every dart point from 19 to 26 is
            ' measured from it.
            Cwd = CWDart(WaistCir)
            Grain = (FHip + FCrotchExt) / 2
            ' With HipCir 36, the hem width is 0.75 * 37 / 4 = 6.9375, so the hem and knee points
            ' sit about 3.47 either side of 0.
            Fhem = 0.75 * ((HipCir + 1) / 4)

            ' Halving affects only hip and waist side points 13 to 16; FCrotchExt and Fhem keep
            ' the full quarter hip.
            If SidePanelFlag = 1 Then
                FWaist = WaistCir / 8
                FHip = HipCir / 8
            End If

            ' Points 0 and 1 mark the hem and waist on the centre line, Outseam apart.
            ClientX(0) = 0 : ClientY(0) = 0
            ClientX(1) = 0 : ClientY(1) = Outseam
            ' With FCrotchExt 9, points 3 and 4 sit 2.25 either side of 0 and 2.25 above the
            ' crotch line, while point 2 sits 9 above it.
            ClientX(2) = 0 : ClientY(2) = Outseam - Crotch + FCrotchExt
            ClientX(3) = -FCrotchExt / 4 : ClientY(3) = Outseam - Crotch + FCrotchExt / 4
            ClientX(4) = FCrotchExt / 4 : ClientY(4) = Outseam - Crotch + FCrotchExt / 4
            ' Crotch points 5 and 6 lie on the crotch line Outseam - Crotch at plus and minus
            ' FCrotchExt.
            ClientX(5) = -FCrotchExt : ClientY(5) = Outseam - Crotch
            ClientX(6) = FCrotchExt : ClientY(6) = Outseam - Crotch
            ' Points 7 and 8 drop one FCrotchExt below the crotch line and widen by three quarters
            ' beyond points 5 and 6.
            ClientX(7) = -FCrotchExt - 3 / 4 : ClientY(7) = Outseam - Crotch - FCrotchExt
            ClientX(8) = FCrotchExt + 3 / 4 : ClientY(8) = Outseam - Crotch - FCrotchExt
            ' Knee and hem points share the same half-hem width, giving a straight leg edge below
            ' the knee.
            ClientX(9) = -Fhem / 2 : ClientY(9) = KneeDepth
            ClientX(10) = Fhem / 2 : ClientY(10) = KneeDepth
            ClientX(11) = -Fhem / 2 : ClientY(11) = 0
            ClientX(12) = Fhem / 2 : ClientY(12) = 0
            ' SDart pulls the waist side points in from the hip line width; with FHip 9 and SDart
            ' 1, they fall at 8 and -8.
            ClientX(13) = FHip - SDart : ClientY(13) = Outseam
            ClientX(14) = -FHip + SDart : ClientY(14) = Outseam
            ClientX(15) = FHip : ClientY(15) = Outseam - HipDepth
            ClientX(16) = -FHip : ClientY(16) = Outseam - HipDepth
            ' Points 17 and 18 carry the same values as hem corners 12 and 11.
            ClientX(17) = Fhem / 2 : ClientY(17) = 0
            ClientX(18) = -Fhem / 2 : ClientY(18) = 0
            ' Each front dart runs from Cwd to Cwd + FDart with its middle at Cwd + FDart / 2,
            ' mirrored on the negative side.
            ClientX(19) = Cwd : ClientY(19) = Outseam
            ClientX(20) = -Cwd : ClientY(20) = Outseam
            ClientX(21) = Cwd + (FDart / 2) : ClientY(21) = Outseam
            ClientX(22) = -Cwd - (FDart / 2) : ClientY(22) = Outseam
            ClientX(23) = Cwd + FDart : ClientY(23) = Outseam
            ClientX(24) = -Cwd - FDart : ClientY(24) = Outseam
            ' Dart apexes sit on the hip line directly below each dart's middle.
            ClientX(25) = Cwd + (FDart / 2) : ClientY(25) = Outseam - HipDepth
            ClientX(26) = -Cwd - (FDart / 2) : ClientY(26) = Outseam - HipDepth
        Catch ex As Exception
            ' The method name from reflection and the exception go to GeneralError, so the caller
            ' never sees the exception.
            Dim strCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strCurrentMethod, ex)
        End Try
    End Sub ' PantsFrontClient

    ''' <summary>
    ''' Client points for the back piece, using the front's indices with every side point's X sign
    ''' reversed.
    ''' </summary>
    Friend Sub PantsBackClient()
        ' These resizes sit outside the Try, unlike in PantsFrontClient.
        ReDim ClientX(27)
        ReDim ClientY(27)

        Try
            Select Case udtGlobal.BodyType
                Case BodyTypes.Women
                    GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd,
                                       BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                                       BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Men
                    GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb,
                                    BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                    WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case BodyTypes.Children
                    GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb,
                                           BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir,
                                           WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select
            ' Back quarter girths; HipCir 36 gives BHip 9.
            BHip = HipCir / 4
            BWaist = WaistCir / 4
            ' The back crotch extension is three quarters less than the quarter hip, so BHip 9
            ' gives BCrotchExt 8.25.
            BCrotchExt = BHip - 3 / 4
            Bhip4 = BHip / 4
            ' Zero darts clear BDart and SDart, leaving waist side points at plus and minus BHip
            ' and all back dart points at plus and minus Cwd.
            If udtPatterns.NumDarts(giPieceCounter) = 0 Then
                BDart = 0
                SDart = 0
            Else
                CalcDartUptake(HipCir, WaistCir, FDart, BDart, SDart)
            End If
            Grain = (BHip + Bhip4) / 2
            ' The back hem subtracts one before quartering; HipCir 36 gives 0.75 * 35 / 4 =
            ' 6.5625.
            Bhem = 0.75 * ((HipCir - 1) / 4)
            Cwd = CWDart(WaistCir)

            ' Only points 13 to 16 use the halved BHip, because BCrotchExt and Bhem were set from
            ' the full quarter hip above.
            If SidePanelFlag = 1 Then
                BWaist = WaistCir / 8
                BHip = HipCir / 8
            End If

            ClientX(0) = 0 : ClientY(0) = 0
            ClientX(1) = 0 : ClientY(1) = Outseam
            ' Point 2 lies on the crotch line, where the front raised it by FCrotchExt.
            ClientX(2) = 0 : ClientY(2) = Outseam - Crotch
            ' With BCrotchExt 8.25, points 3 and 4 sit 1.65 either side of 0 and 4.125 above the
            ' crotch line.
            ClientX(3) = BCrotchExt / 5 : ClientY(3) = Outseam - Crotch + BCrotchExt / 2
            ClientX(4) = -BCrotchExt / 5 : ClientY(4) = Outseam - Crotch + BCrotchExt / 2
            ' Crotch points 5 and 6 reach plus and minus BCrotchExt on the crotch line.
            ClientX(5) = BCrotchExt : ClientY(5) = Outseam - Crotch
            ClientX(6) = -BCrotchExt : ClientY(6) = Outseam - Crotch
            ' This is the crotch line less half the knee-to-waist distance. Example: Outseam 38,
            ' Crotch 9 and KneeDepth 18 give 29 - 10 = 19.
            ClientX(7) = BCrotchExt / 2 : ClientY(7) = Outseam - Crotch - (Outseam - KneeDepth) / 2
            ClientX(8) = -BCrotchExt / 2 : ClientY(8) = Outseam - Crotch - (Outseam - KneeDepth) / 2
            ClientX(9) = Bhem / 2 : ClientY(9) = KneeDepth
            ClientX(10) = -Bhem / 2 : ClientY(10) = KneeDepth
            ClientX(11) = Bhem / 2 : ClientY(11) = 0
            ClientX(12) = -Bhem / 2 : ClientY(12) = 0
            ' The waist side points are pulled in by SDart, on the mirrored side from the front.
            ClientX(13) = -BHip + SDart : ClientY(13) = Outseam
            ClientX(14) = BHip - SDart : ClientY(14) = Outseam
            ClientX(15) = -BHip : ClientY(15) = Outseam - HipDepth
            ClientX(16) = BHip : ClientY(16) = Outseam - HipDepth
            ClientX(17) = -Bhem / 2 : ClientY(17) = 0
            ClientX(18) = Bhem / 2 : ClientY(18) = 0
            ' The outer dart legs at Cwd + BDart come first here, and the inner legs at Cwd come
            ' at 23 and 24, the reverse of the front order.
            ClientX(19) = -Cwd - BDart : ClientY(19) = Outseam
            ClientX(20) = Cwd + BDart : ClientY(20) = Outseam
            ClientX(21) = -Cwd - BDart / 2 : ClientY(21) = Outseam
            ClientX(22) = Cwd + BDart / 2 : ClientY(22) = Outseam
            ClientX(23) = -Cwd : ClientY(23) = Outseam
            ClientX(24) = Cwd : ClientY(24) = Outseam
            ' Back apexes rise one unit above the hip line, where the front's sit on it.
            ClientX(25) = -Cwd - BDart / 2 : ClientY(25) = Outseam - HipDepth + 1
            ClientX(26) = Cwd + BDart / 2 : ClientY(26) = Outseam - HipDepth + 1
        Catch ex As Exception
            ' Errors are reported to GeneralError under this method's name, and any points not yet
            ' written stay at 0.
            Dim strCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strCurrentMethod, ex)
        End Try
    End Sub 'PantsBackClient

End Module
