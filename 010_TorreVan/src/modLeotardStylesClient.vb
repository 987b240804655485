''' <summary>
''' Builds the reference points for five garment pieces: the front and back leotard, the crotch
''' panel, and the front and back bodysuit. Each Friend Sub resizes the shared ClientX/ClientY
''' arrays and loads the client's measurements for the current body type into this module's private
''' fields. It then derives widths and levels from those measurements and writes coordinate pairs by
''' index. In the body pieces the origin is the centre of the waist line, with Y rising toward the
''' shoulders and falling toward the hip, crotch, knee and hem, and most points come as left/right
''' pairs on either side of X = 0. Because ReDim clears the arrays and every Sub reloads the fields,
''' each call replaces whatever the previous Sub left.
''' </summary>
Module modLeotardStylesClient

    ''' <summary>
    ''' Measurement fields shared by every Sub in the module; each Sub refills them through the
    ''' Get...ClientValues call for the current body type before reading them.
    ''' </summary>
    Private UnderBust As Double = 0
    Private BustDepth As Double = 0
    Private Cb As Double = 0
    Private Outseam As Double = 0
    Private KneeDepth As Double = 0
    Private ShWrist As Double = 0
    Private BicepCir As Double = 0
    Private WristCir As Double = 0
    Private BShHt As Double = 0
    Private CbWaist As Double = 0
    Private FrntShwd As Double = 0
    Private FSlope As Double = 0
    Private FShrise As Double = 0
    Private BustApex As Double = 0
    Private Ff As Double = 0
    Private FSW As Double = 0
    Private FShHt As Double = 0
    Private BSlope As Double = 0
    Private WaistCir As Double = 0
    Private CrotchLength As Double = 0

    ''' <summary>
    ''' Derived widths and levels, recomputed inside each Sub from the measurements above; a Sub
    ''' sets only the ones it uses, so the rest keep values from an earlier call.
    ''' </summary>
    Private FHip As Double = 0
    Private FChest As Double = 0
    Private Depth As Double = 0
    Private Chest As Double = 0
    Private LeotardInseam As Double = 0
    Private Cf As Double = 0
    Private ShLth As Double = 0
    Private ChestCir As Double = 0
    Private HipCir As Double = 0
    Private HipDepth As Double = 0
    Private NeckCir As Double = 0
    Private BackShwd As Double = 0


    Private BustPt As Point2d = Nothing
    Private Fhip4 As Double = 0
    Private FWaist As Double = 0
    Private Crotch As Double = 0
    Private Fb As Double = 0
    Private BSw As Double = 0
    Private Blade As Double = 0
    Private BladeLevel2 As Double = 0
    Private Neck As Double = 0
    Private Abd As Double = 0
    Private AbDepth As Double = 0
    Private Kneedep As Double = 0
    Private Grain As Double = 0
    Private Fhem As Double = 0
    Private AnkleCir As Double = 0
    Private BHip As Double = 0
    Private Bhip2 As Double = 0
    Private Bhem As Double = 0
    Private BChest As Double = 0
    Private Bladelvl As Double = 0

    '****************************************************************************************
    '*                                                                                      *
    '*   FUNCTION:      This is the client data setup for the front leotard pattern        *
    '*                                                                                      *
    '****************************************************************************************
    Friend Sub LeotardFrontClient()
        ' Any exception goes to GeneralError with this method's name; points after the failing
        ' line keep the zero that ReDim gave them.
        Try
            ' ReDim without Preserve gives 30 zeroed slots, 0 to 29; only 0 to 27 are written
            ' below, so 28 and 29 stay 0.
            ReDim ClientX(29), ClientY(29)

            ' BodyType 0, 1 and 2 select the women's, men's or children's measurement source; any
            ' other value matches no Case, so the fields keep what the last call left (zero on the
            ' first call).
            Select Case udtGlobal.BodyType
                Case 0 'women
                    Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, _
                    BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                    ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                    ' LeotardInseam, the half-width for the level-five points, is derived from
                    ' HipCir the same way in every branch.
                    LeotardInseam = modDartCalculations.INSEAMLENGTH(HipCir)
                Case 1 'men
                    Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, _
                    BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                    ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                    LeotardInseam = modDartCalculations.INSEAMLENGTH(HipCir)
                Case 2 'children
                    Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, _
                    BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                    ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                    LeotardInseam = modDartCalculations.INSEAMLENGTH(HipCir)
            End Select


            ' Quarter hip less 0.5: HipCir 36 gives FHip 8.5 and Fhip4 2.833.
            FHip = (HipCir / 4) - 0.5
            Fhip4 = (FHip / 3)
            FWaist = FHip - 2
            FWaist = WaistCir / 4
            ' ChestCir 34 gives FChest 8.0; Chest sits 0.5 inside the front shoulder width FSW.
            FChest = ChestCir / 4 - 0.5
            Chest = FSW - 0.5

            BustPt.X = BustApex / 2
            BustPt.Y = Ff - udtMeas.BustDepth

            ' Points 0 and 1 both sit at the origin on the waist line.
            ClientX(0) = 0
            ClientY(0) = 0
            'BUTTOCK LEFT AND RIGHT
            ClientX(1) = 0
            ClientY(1) = 0

            'LEVEL ONE
            ClientX(2) = 0
            ClientY(2) = Cf

            ClientX(3) = 0
            ' Y is negative below the waist, so this point lies CrotchLength under the origin.
            ClientY(3) = -(CrotchLength)   'UPPER CROTCH

            'LEVEL TWO
            ClientX(4) = FShrise
            ClientY(4) = Ff
            ClientX(5) = -(FShrise)
            ClientY(5) = Ff
            ' Points 6 and 7 sit 0.6875 outward from FShrise and 0.8125 above Cf.
            ClientX(6) = (FShrise) + 0.6875
            ClientY(6) = (Cf) + 0.8125
            ClientX(7) = -((FShrise) + 0.6875)
            ClientY(7) = (Cf) + 0.8125
            ClientX(8) = FSW
            ClientY(8) = FShHt
            ClientX(9) = -(FSW)
            ClientY(9) = FShHt

            'LEVEL THREE
            'BUST DART POINT
            ClientX(10) = Chest
            ' Halfway between the chest level and Cf: Cf 14 and Depth 8 give (14 - 8) / 2 + 8 =
            ' 11.
            ClientY(10) = (Cf - Depth) / 2 + Depth
            ClientX(11) = -(Chest)
            ClientY(11) = (Cf - Depth) / 2 + Depth
            ClientX(12) = FChest
            ClientY(12) = Depth
            ClientX(13) = -(FChest)
            ClientY(13) = Depth
            ' Points 14/15 drop 1 below the chest level and move 0.5 inward, so FChest 8 gives X
            ' ±7.5.
            ClientX(14) = FChest - 0.5
            ClientY(14) = Depth - 1
            ClientX(15) = -(FChest - 0.5)
            ClientY(15) = Depth - 1

            'LEVEL FOUR
            ClientX(16) = FWaist
            ClientY(16) = 0
            ClientX(17) = -(FWaist)
            ClientY(17) = 0
            ' Two hip lines at the full FHip width: 18/19 sit 0.5 above HipDepth and 20/21 on it;
            ' 22/23 mark half that width on the lower line.
            ClientX(18) = FHip
            ClientY(18) = -(HipDepth - 0.5)
            ClientX(19) = -(FHip)
            ClientY(19) = -(HipDepth - 0.5)
            ClientX(20) = FHip
            ClientY(20) = -(HipDepth)
            ClientX(21) = -(FHip)
            ClientY(21) = -(HipDepth)
            ClientX(22) = FHip / 2
            ClientY(22) = -(HipDepth)
            ClientX(23) = -(FHip / 2)
            ClientY(23) = -(HipDepth)


            'LEVEL FIVE
            ClientX(24) = LeotardInseam
            ClientY(24) = -(CrotchLength)
            ClientX(25) = -(LeotardInseam)
            ClientY(25) = -(CrotchLength)


            'DARTS
            ClientX(26) = 0
            ClientY(26) = -(HipDepth / 3)
            ClientX(27) = (0)
            ClientY(27) = -(HipDepth / 3)

        Catch ex As Exception
            ' The name is read by reflection so the error report names the Sub that failed.
            Dim strMethodName As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(strMethodName, ex)
        End Try
    End Sub

    '****************************************************************************************
    '*                                                                                      *
    '*   FUNCTION:      This is the client data setup for the back leotard pattern         *
    '*                                                                                      *
    '****************************************************************************************

    Friend Sub LeotardBackClient()
        Try
            ' 43 zeroed slots; only 0 to 27 are filled, so 28 to 42 stay 0.
            ReDim ClientX(42), ClientY(42)

            Select Case udtGlobal.BodyType
                Case 0 'women
                    Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, _
                    BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                    ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                    LeotardInseam = modDartCalculations.INSEAMLENGTH(HipCir)
                Case 1 'men
                    Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, _
                    BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                    ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                    LeotardInseam = modDartCalculations.INSEAMLENGTH(HipCir)
                Case 2 'children
                    Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, _
                    BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                    ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                    LeotardInseam = modDartCalculations.INSEAMLENGTH(HipCir)
            End Select


            ' Back widths: BackShwd 15 gives BSw 7.5 and Blade 6.75, and NeckCir 14 gives Neck (7
            ' - 1) / 2 = 3.
            BSw = BackShwd / 2
            FHip = (HipCir / 4) - 0.5
            Fhip4 = (FHip / 3)
            FWaist = WaistCir / 4
            FChest = ChestCir / 4 - 0.5
            ' Fb places the neck-level points 1 above the centre-back point 2.
            Fb = Cb + 1
            ' BladeLevel2 lies 40% of the way up from Depth to BShHt: BShHt 16 and Depth 8 give 16
            ' - 4.8 = 11.2.
            BladeLevel2 = BShHt - (((BShHt - Depth) * 0.6))
            Blade = BSw - 0.75
            Neck = ((NeckCir / 2) - 1) / 2

            ClientX(0) = 0
            ClientY(0) = 0

            'BUTTOCK LEFT AND RIGHT
            ClientX(1) = 0
            ClientY(1) = 0

            ClientX(2) = 0
            ClientY(2) = Cb
            ClientX(3) = 0
            ClientY(3) = -CrotchLength

            'LEVEL TWO
            ClientX(4) = -(Neck)
            ClientY(4) = Fb
            ClientX(5) = Neck
            ClientY(5) = Fb
            ' Points 6/7 sit 0.33 below Fb and 0.5 toward -X from the ±Neck points.
            ClientX(6) = -(Neck) - 0.5
            ClientY(6) = Fb - 0.33
            ClientX(7) = (Neck) - 0.5
            ClientY(7) = Fb - 0.33


            ClientX(8) = -(BSw)
            ClientY(8) = BShHt
            ClientX(9) = (BSw)
            ClientY(9) = BShHt


            'LEVEL THREE
            'BUST DART POINT
            ClientX(10) = -Blade
            ClientY(10) = BladeLevel2
            ClientX(11) = Blade
            ClientY(11) = BladeLevel2
            ClientX(12) = -(FChest)
            ClientY(12) = Depth
            ClientX(13) = (FChest)
            ClientY(13) = Depth
            ClientX(14) = -(FChest) - 0.5
            ClientY(14) = Depth - 1
            ClientX(15) = (FChest) - 0.5
            ClientY(15) = Depth - 1

            'LEVEL FOUR
            ClientX(16) = -(FWaist)
            ClientY(16) = 0
            ClientX(17) = (FWaist)
            ClientY(17) = 0
            ClientX(18) = -(FHip)
            ClientY(18) = -(HipDepth - 0.5)
            ClientX(19) = (FHip)
            ClientY(19) = -(HipDepth - 0.5)
            ClientX(20) = -(FHip)
            ' The lower hip pair sits 0.125 above HipDepth here, while the front puts it on
            ' HipDepth itself.
            ClientY(20) = -(HipDepth - 0.125)
            ClientX(21) = (FHip)
            ClientY(21) = -(HipDepth - 0.125)
            ' Points 22/23 are pulled 2.5 in from the hip width on the HipDepth line, so FHip 8.5
            ' gives X ±6.
            ClientX(22) = -(FHip - 2.5)
            ClientY(22) = -(HipDepth)
            ClientX(23) = (FHip - 2.5)
            ClientY(23) = -(HipDepth)


            'LEVEL FIVE
            ClientX(24) = -(LeotardInseam)
            ClientY(24) = -(CrotchLength)
            ClientX(25) = (LeotardInseam)
            ClientY(25) = -(CrotchLength)


            'DARTS
            ClientX(26) = 0
            ClientY(26) = -(HipDepth / 3)
            ClientX(27) = 0
            ClientY(27) = -(HipDepth / 3)

        Catch ex As Exception
            Dim strMethodName As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(strMethodName, ex)
        End Try
    End Sub

    '****************************************************************************************
    '*                                                                                      *
    '*   FUNCTION:      This is the client data setup for the crotch panel pattern         *
    '*                                                                                      *
    '****************************************************************************************
    Friend Sub CrotchPanelClient()

        ' The ReDim is outside the Try, so a failure here does not reach GeneralError; 10 slots,
        ' of which 0 to 8 are filled.
        ReDim ClientX(9), ClientY(9)
        Try
            Select Case udtGlobal.BodyType
                Case 0 'women
                    Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, _
                    BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                    ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                    LeotardInseam = modDartCalculations.INSEAMLENGTH(HipCir)
                Case 1 'men
                    Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, _
                    BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                    ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                    LeotardInseam = modDartCalculations.INSEAMLENGTH(HipCir)
                Case 2 'children
                    Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, _
                    BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                    ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                    LeotardInseam = modDartCalculations.INSEAMLENGTH(HipCir)
            End Select
            ' The panel uses the plain quarter hip with no 0.5 taken off, unlike the leotard
            ' pieces: HipCir 36 gives 9.
            FHip = (HipCir / 4)

            ClientX(0) = 0
            ClientY(0) = 0

            'BUTTOCK LEFT AND RIGHT
            ClientX(1) = 0
            ' In the panel the origin is its middle: points 1 and 2 sit Crotch above and below it,
            ' and level four mirrors HipDepth up and down in the same way.
            ClientY(1) = (Crotch)
            ClientX(2) = 0
            ClientY(2) = -(Crotch)

            'LEVEL FOUR
            ClientX(3) = FHip / 2
            ClientY(3) = (HipDepth)
            ClientX(4) = -(FHip / 2)
            ClientY(4) = (HipDepth)


            ClientX(5) = FHip - 2.5
            ClientY(5) = -(HipDepth)
            ClientX(6) = -(FHip - 2.5)
            ClientY(6) = -(HipDepth)

            'LEVEL FIVE
            ClientX(7) = LeotardInseam
            ClientY(7) = 0
            ClientX(8) = -(LeotardInseam)
            ClientY(8) = 0

        Catch ex As Exception
            Dim strMethodName As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(strMethodName, ex)
        End Try
    End Sub

    '****************************************************************************************
    '*                                                                                      *
    '*   FUNCTION:      This is the client data setup for the front bodysuit pattern       *
    '*                                                                                      *
    '*   Ankle circumference is set to Hip/5                                                *
    '****************************************************************************************
    Friend Sub BodysuitFrontClient()
        ' 43 slots; 26 to 29 and 42 are never written and stay 0.
        ReDim ClientX(42), ClientY(42)

        Try
            Select Case udtGlobal.BodyType
                Case 0 'women
                    Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, _
                    BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                    ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                    ' HipCir 40 gives AnkleCir 8, which sets the knee and hem widths below;
                    ' LeotardInseam is not used in the bodysuit.
                    AnkleCir = HipCir / 5
                Case 1 'men
                    Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, _
                    BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                    ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                    AnkleCir = HipCir / 5
                Case 2 'children
                    Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, _
                    BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                    ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                    AnkleCir = HipCir / 5
            End Select

            FHip = HipCir / 4
            Fhip4 = FHip / 3


            ' Abd is a quarter hip less 0.25 (9.75 for HipCir 40) and is placed at half of
            ' HipDepth for points 18/19.
            Abd = HipCir / 2 / 2 - 0.25
            AbDepth = HipDepth / 2

            ' FHip - Grain is the X that the knee and hem points are offset from: AnkleCir 8 gives
            ' Grain 8 * 1.48 / 2 = 5.92 and Fhem 4.25, so with FHip 10 that X is 4.08.
            Grain = AnkleCir * 1.48 / 2
            Kneedep = KneeDepth
            Fhem = AnkleCir / 2 + 0.25


            ' No ease is taken off the chest here, and Chest is only 0.25 inside FSW, against 0.5
            ' in the leotard front.
            FChest = ChestCir / 4
            Chest = FSW - 0.25

            BustPt.X = BustApex / 2
            BustPt.Y = Ff - BustDepth

            ClientX(0) = 0
            ClientY(0) = 0
            'BUTTOCK LEFT AND RIGHT
            ClientX(1) = 0
            ClientY(1) = 0

            'LEVEL ONE
            ClientX(2) = 0
            ClientY(2) = Cf

            ClientX(3) = 0
            ClientY(3) = -(Crotch)   'UPPER CROTCH

            'LEVEL TWO
            ClientX(4) = FShrise
            ClientY(4) = Ff
            ClientX(5) = -(FShrise)
            ClientY(5) = Ff
            ClientX(6) = (FShrise) + 0.6875
            ClientY(6) = (Cf) + 0.8125
            ClientX(7) = -((FShrise) + 0.6875)
            ClientY(7) = (Cf) + 0.8125
            ClientX(8) = FSW
            ClientY(8) = FShHt
            ClientX(9) = -(FSW)
            ClientY(9) = FShHt

            'LEVEL THREE
            'BUST DART POINT
            ClientX(10) = Chest
            ClientY(10) = (Cf - Depth) / 2 + Depth
            ClientX(11) = -(Chest)
            ClientY(11) = (Cf - Depth) / 2 + Depth
            ClientX(12) = FChest
            ClientY(12) = Depth
            ClientX(13) = -(FChest)
            ClientY(13) = Depth
            ' Points 14/15 and 16/17 share the X FChest - 2, so the side runs straight down from Y
            ' 2 to the waist at Y 0.
            ClientX(14) = FChest - 2
            ClientY(14) = 2
            ClientX(15) = -(FChest - 2)
            ClientY(15) = 2

            'waist level
            ClientX(16) = FChest - 2
            ClientY(16) = 0
            ClientX(17) = -(FChest - 2)
            ClientY(17) = 0

            'LEVEL FOUR
            'center of darts
            ClientX(18) = Abd
            ClientY(18) = -(AbDepth)
            ClientX(19) = -(Abd)
            ClientY(19) = -(AbDepth)

            'hips
            ClientX(20) = FHip
            ClientY(20) = -(HipDepth)
            ClientX(21) = -(FHip)
            ClientY(21) = -(HipDepth)

            'knees
            ClientX(22) = FHip - Grain + (Grain / 2)
            ClientY(22) = -(Kneedep)
            ClientX(23) = -(FHip - Grain + (Grain / 2))
            ClientY(23) = -(Kneedep)


            'LEVEL FIVE
            'hem
            ClientX(24) = FHip - Grain + (Fhem / 2)
            ClientY(24) = -(Outseam)
            ClientX(25) = -(FHip - Grain + (Fhem / 2))
            ClientY(25) = -(Outseam)

            ClientX(30) = FHip - Grain + (Grain / 2)
            ClientY(30) = -(Kneedep)
            ClientX(31) = -(FHip - Grain) + (Grain / 2)
            ClientY(31) = -(Kneedep)

            ' Inner hem points 32/33 sit Fhem / 2 on the other side of FHip - Grain: 4.08 - 2.125
            ' = 1.955.
            ClientX(32) = FHip - Grain - (Fhem / 2)
            ClientY(32) = -(Outseam)
            ClientX(33) = -(FHip - Grain - (Fhem / 2))
            ClientY(33) = -(Outseam)

            'Crotch
            'sheet 4
            ClientX(34) = -(Fhip4 / 4) + 0.5
            ClientY(34) = -(Crotch) + (Fhip4 / 4)
            ClientX(35) = -(-(Fhip4 / 4)) + 0.5
            ClientY(35) = -(Crotch) + (Fhip4 / 4)

            ' Crotch points use a third of FHip: FHip 10 gives Fhip4 3.333, so 36/37 sit at ∓3.333
            ' on the crotch line and 38/39 at ±2.583, a further 3.333 below it.
            ClientX(36) = -(Fhip4)
            ClientY(36) = -(Crotch)
            ClientX(37) = Fhip4
            ClientY(37) = -(Crotch)
            ClientX(38) = (Fhip4) - 0.75
            ClientY(38) = -(Crotch) - Fhip4
            ClientX(39) = -((Fhip4) - 0.75)
            ClientY(39) = -(Crotch) - Fhip4

            'bust point
            ClientX(40) = BustPt.X
            ClientY(40) = BustPt.Y
            ClientX(41) = -(BustPt.X)
            ClientY(41) = BustPt.Y

        Catch ex As Exception
            Dim strMethodName As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(strMethodName, ex)
        End Try
    End Sub


    '****************************************************************************************
    '*                                                                                      *
    '*   FUNCTION:      This is the client data setup for the back bodysuit pattern        *
    '*                                                                                      *
    '*   Ankle circumference is set to Hip/5                                                *
    '****************************************************************************************
    Friend Sub BodysuitBackClient()
        ' 41 slots, 0 to 40; 26 to 29 and 40 are never written and stay 0.
        ReDim ClientX(40), ClientY(40)

        Try
            Select Case udtGlobal.BodyType
                Case 0 'women
                    Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, _
                    BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                    ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                    AnkleCir = HipCir / 5
                Case 1 'men

                    Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, _
                    BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                    ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                    AnkleCir = HipCir / 5
                Case 2 'children
                    Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, _
                    BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, _
                    ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                    AnkleCir = HipCir / 5
            End Select

            ' BChest is a full quarter chest with no ease taken off.
            BChest = ChestCir / 4
            Fb = Cb + 1
            ' BSw and Neck are set here the same way as in the leotard back.
            BSw = BackShwd / 2
            Neck = ((NeckCir / 2) - 1) / 2
            Blade = BSw - 0.75
            ' Bladelvl is the midpoint of Depth and BShHt (12 for Depth 8 and BShHt 16), where the
            ' leotard back uses 40% of that span.
            Bladelvl = ((BShHt - Depth) / 2) + Depth


            BHip = HipCir / 4
            ' Bhip2 is a third of the quarter hip plus 0.75: HipCir 40 gives BHip 10 and Bhip2
            ' 4.083.
            Bhip2 = BHip / 3 + 0.75


            Abd = HipCir / 2 / 2 - 0.25
            AbDepth = HipDepth / 2

            Grain = AnkleCir * 1.48 / 2
            Kneedep = KneeDepth

            ' Bhem follows the same rule as the front's Fhem: AnkleCir 8 gives 4.25.
            Bhem = AnkleCir / 2 + 0.25


            ClientX(0) = 0
            ClientY(0) = 0
            'BUTTOCK LEFT AND RIGHT
            ClientX(1) = 0
            ClientY(1) = 0

            ClientX(2) = 0
            ClientY(2) = Cb
            ClientX(3) = 0
            ClientY(3) = -(Crotch)

            'LEVEL TWO
            ClientX(4) = -(Neck)
            ClientY(4) = Fb
            ClientX(5) = Neck
            ClientY(5) = Fb
            ClientX(6) = -(Neck) - 0.5
            ClientY(6) = Fb - 0.33
            ClientX(7) = (Neck) - 0.5
            ClientY(7) = Fb - 0.33


            ClientX(8) = -(BSw)
            ClientY(8) = BShHt
            ClientX(9) = (BSw)
            ClientY(9) = BShHt


            'LEVEL THREE
            'BUST DART POINT

            ClientX(10) = -(Blade)
            ClientY(10) = Bladelvl
            ClientX(11) = Blade
            ClientY(11) = Bladelvl
            ClientX(12) = -(BChest)
            ClientY(12) = Depth
            ClientX(13) = (BChest)
            ClientY(13) = Depth
            ClientX(14) = -(BChest) - 1.5
            ClientY(14) = 2
            ClientX(15) = (BChest) - 1.5
            ClientY(15) = 2

            'waist level
            ClientX(16) = -(Abd)
            ClientY(16) = 0
            ClientX(17) = (Abd)
            ClientY(17) = 0

            'LEVEL FOUR
            'center of darts
            ClientX(18) = -(Abd) - 0.5
            ClientY(18) = -(AbDepth) - 1
            ClientX(19) = (Abd) - 0.5
            ClientY(19) = -(AbDepth) - 1

            'hips
            ClientX(20) = -(BHip)
            ClientY(20) = -(HipDepth)
            ClientX(21) = (BHip)
            ClientY(21) = -(HipDepth)

            'knees
            ClientX(22) = -(BHip - Grain + (Grain / 2))
            ClientY(22) = -(Kneedep)
            ClientX(23) = (BHip - Grain + (Grain / 2))
            ClientY(23) = -(Kneedep)


            ClientX(24) = -(BHip - Grain + (Bhem / 2))
            ClientY(24) = -(Outseam)
            ClientX(25) = (BHip - Grain + (Bhem / 2))
            ClientY(25) = -(Outseam)

            ClientX(30) = -(BHip - Grain) + (Grain / 2)
            ClientY(30) = -(Kneedep)
            ClientX(31) = (BHip - Grain) + (Grain / 2)
            ClientY(31) = -(Kneedep)

            ClientX(32) = -(BHip - Grain - (Bhem / 2))
            ClientY(32) = -(Outseam)
            ClientX(33) = (BHip - Grain - (Bhem / 2))
            ClientY(33) = -(Outseam)


            'Crotch
            'sheet 4

            'front 3 darts

            ClientX(34) = -(Bhip2 / 5)
            ClientY(34) = -(Crotch) + (Bhip2 / 2) - 0.25
            ClientX(35) = (Bhip2 / 5)
            ClientY(35) = -(Crotch) + (Bhip2 / 2) - 0.25

            ClientX(36) = (Bhip2)
            ClientY(36) = -(Crotch)
            ClientX(37) = -(Bhip2)
            ClientY(37) = -(Crotch)

            'back dart
            ClientX(38) = -((Bhip2 / 2) - 0.5)
            ClientY(38) = -(Kneedep - ((Kneedep - Crotch) / 2))
            ClientX(39) = (Bhip2 / 2) - 0.5
            ClientY(39) = -(Kneedep - ((Kneedep - Crotch) / 2))

        Catch ex As Exception
            Dim strMethodName As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(strMethodName, ex)
        End Try
    End Sub
End Module
