''' <summary>
''' Builds the coordinate lists for skirt pattern blocks by writing paired X and Y values into the
''' shared ClientX and ClientY arrays. Each Sub resizes the arrays and loads the client's
''' measurements into the module fields. It picks the women's, men's or children's loader by
''' udtGlobal.BodyType, works out widths and, in the skirt blocks, dart amounts, and then places the
''' points. In the skirt pieces the points mirror about X = 0, with the hem at Y = 0 and the waist
''' at Y = Outseam. The fields are module-level, so their values carry over from one call to the
''' next. A BodyType other than 0, 1 or 2 reuses the previous measurements, and InsetPocketClient
''' reads SDart as last set by another Sub.
''' </summary>
Module modSkirtStylesClient

    ''' <summary>
    ''' Body measurements filled by the loader calls. Every call in every Sub passes this same list
    ''' in the same order, so adding or reordering a field means changing all eighteen calls.
    ''' </summary>
    Dim CbWaist As Double = 0
    Dim Depth As Double = 0
    Dim FShrise As Double = 0
    Dim Ff As Double = 0
    Dim FSW As Double = 0
    Dim FShHt As Double = 0
    Dim Cf As Double = 0
    Dim FrntShwd As Double = 0
    Dim FSlope As Double = 0
    Dim ShLth As Double = 0
    Dim BWaist As Double = 0

    Dim ChestCir As Double = 0
    Dim UnderBust As Double = 0
    Dim BustDepth As Double = 0

    Dim BustApex As Double = 0
    Dim Cb As Double = 0
    Dim BackShwd As Double = 0
    Dim BSlope As Double = 0
    Dim NeckCir As Double = 0
    Dim WaistCir As Double = 0
    Dim Outseam As Double = 0

    Dim HipCir As Double = 0
    Dim HipDepth As Double = 0
    Dim Crotch As Double = 0
    Dim KneeDepth As Double = 0
    Dim BHip As Double = 0
    Dim ShWrist As Double = 0
    Dim BicepCir As Double = 0
    Dim WristCir As Double = 0
    Dim BShHt As Double = 0
    Dim CrotchLength As Double = 0

    ''' <summary>
    ''' Values derived from the measurements: widths, the dart amounts, the value CWDart returns for
    ''' the waist, and the waistband halves. A Sub that does not assign one leaves it as the
    ''' previous call set it.
    ''' </summary>
    Dim DartUptake As Double = 0
    Dim FWaist As Double = 0
    Dim FHip As Double = 0
    Dim FDart As Double = 0
    Dim BDart As Double = 0
    Dim SDart As Double = 0
    Dim Cwd As Double = 0
    Dim RightWaist As Double = 0
    Dim LeftWaist As Double = 0
    ' ***************************************************************
    '
    ' Subroutine Name : OnePieceSkirtClient
    '
    ' ***************************************************************
    Friend Sub OnePieceSkirtClient()

        ' ReDim without Preserve gives twenty zeroed slots, 0 to 19, and this Sub fills 0 to 18.
        ' The resize comes before the Try, so an exception leaves the unwritten points at zero
        ' rather than at the previous piece's values.
        ReDim ClientX(19)
        ReDim ClientY(19)

        Try

            ' Case 0, 1 and 2 call the women's, men's and children's loaders. Any other BodyType
            ' calls none, so the fields keep what the last call loaded.
            Select Case udtGlobal.BodyType
                Case 0
                    Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth,
                                                ChestCir, UnderBust, BustDepth, BustApex,
                                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                                HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                                                BicepCir, WristCir, FShHt, BShHt, Ff,
                                                FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 1
                    Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth,
                                                ChestCir, UnderBust, BustDepth, BustApex,
                                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                                HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                                                BicepCir, WristCir, FShHt, BShHt, Ff,
                                                FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 2
                    Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth,
                                                   ChestCir, UnderBust, BustDepth, BustApex,
                                                   Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                                   HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                                                   BicepCir, WristCir, FShHt, BShHt, Ff,
                                                   FSW, FShrise, Depth, CbWaist, CrotchLength)

            End Select

            ' A quarter of each circumference, for example HipCir 40 and WaistCir 28 give FHip 10
            ' and FWaist 7.
            FHip = HipCir / 4
            FWaist = WaistCir / 4
            Cwd = CWDart(WaistCir)
            
            'Does the garment have any darts
            If udtPatterns.NumDarts(giPieceCounter) = 0 Then
                ' With no darts, BDart keeps its old value, but nothing below reads it.
                FDart = 0
                SDart = 0
            Else
                ' The dart amounts are taken from the full circumferences, so they come out the
                ' same whether or not the side-panel halving below applies.
                Call CalcDartUptake(HipCir, WaistCir, FDart, BDart, SDart)
            End If
            ' This runs after the dart step and replaces the quarters with eighths, so HipCir 40
            ' gives FHip 5 instead of 10.
            If SidePanelFlag = 1 Then
                FWaist = WaistCir / 8
                FHip = HipCir / 8
            End If

            ClientX(0) = 0
            ClientY(0) = 0

            ClientX(1) = 0
            ClientY(1) = 0

            ClientX(2) = 0
            ' Y runs from the hem at 0 up to the waist at Outseam. The hip line sits at Outseam -
            ' HipDepth, for example 24 - 8 = 16.
            ClientY(2) = Outseam

            ' Math.Max keeps the divisor at least 1, so a dart count of zero gives the full FWaist
            ' instead of a division by zero. With FWaist 7 and two darts, X is 3.5.
            ClientX(3) = FWaist / Math.Max(1, udtPatterns.NumDarts(giPieceCounter))
            ClientY(3) = Outseam

            ClientX(4) = -(FWaist / Math.Max(1, udtPatterns.NumDarts(giPieceCounter)))
            ClientY(4) = Outseam

            ' Dart centre is Cwd plus half the uptake, for example Cwd 3 and FDart 1 give 3.5.
            ' Points 9, 10, 17 and 18 reuse this X at the hip line and the hem.
            ClientX(5) = Cwd + (FDart / 2)
            ClientY(5) = Outseam

            ClientX(6) = -(Cwd + (FDart / 2))
            ClientY(6) = Outseam

            ClientX(7) = FWaist / Math.Max(1, udtPatterns.NumDarts(giPieceCounter))
            ClientY(7) = Outseam

            ClientX(8) = -(FWaist / Math.Max(1, udtPatterns.NumDarts(giPieceCounter)))
            ClientY(8) = Outseam

            ClientX(9) = Cwd + (FDart / 2)
            ClientY(9) = Outseam - HipDepth

            ClientX(10) = -(Cwd + (FDart / 2))
            ClientY(10) = Outseam - HipDepth

            ' The side waist is pulled in from the hip width by the side dart, so FHip 10 and
            ' SDart 1 give 9.
            ClientX(11) = FHip - SDart
            ClientY(11) = Outseam

            ClientX(12) = -(FHip - SDart)
            ClientY(12) = Outseam

            ' The hip-line side point is divided by the dart count like the waist points, so with
            ' two darts and FHip 10 it sits at 5.
            ClientX(13) = FHip / Math.Max(1, udtPatterns.NumDarts(giPieceCounter))
            ClientY(13) = Outseam - HipDepth

            ClientX(14) = -(FHip / Math.Max(1, udtPatterns.NumDarts(giPieceCounter)))
            ClientY(14) = Outseam - HipDepth

            ' The hem corners use the full FHip, not divided by the dart count the way point 13
            ' is.
            ClientX(15) = FHip
            ClientY(15) = 0

            ClientX(16) = -FHip
            ClientY(16) = 0

            ClientX(17) = Cwd + (FDart / 2)
            ClientY(17) = 0

            ClientX(18) = -(Cwd + (FDart / 2))
            ClientY(18) = 0


        Catch ex As System.Exception

            ' GetCurrentMethod supplies this Sub's name to GeneralError. Points already written
            ' stay in the arrays.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try

    End Sub
    ' ***************************************************************
    '
    ' Subroutine Name : CircleSkirtClient
    '
    ' ***************************************************************
    Friend Sub CircleSkirtClient()

        ' Only indices 0 to 10 are written here, so 11 to 19 stay zero from the ReDim.
        ReDim ClientX(19)
        ReDim ClientY(19)

        Try
            ' Same loader choice as the other Subs; an unknown BodyType keeps the previous
            ' measurements.
            Select Case udtGlobal.BodyType
                Case 0
                    Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth,
                                                ChestCir, UnderBust, BustDepth, BustApex,
                                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                                HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                                                BicepCir, WristCir, FShHt, BShHt, Ff,
                                                FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 1
                    Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth,
                                                ChestCir, UnderBust, BustDepth, BustApex,
                                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                                HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                                                BicepCir, WristCir, FShHt, BShHt, Ff,
                                                FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 2
                    Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth,
                                                   ChestCir, UnderBust, BustDepth, BustApex,
                                                   Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                                   HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                                                   BicepCir, WristCir, FShHt, BShHt, Ff,
                                                   FSW, FShrise, Depth, CbWaist, CrotchLength)


            End Select

            ' Half the waist, halved again at each X, puts the waist points at ±WaistCir/4, so 28
            ' gives ±7. No dart count, dart uptake or side-panel case is used here.
            FWaist = WaistCir / 2
            ' FDart is a module field, so this zero stays until another Sub sets it again.
            FDart = 0

            ClientX(0) = 0
            ClientY(0) = 0

            ClientX(1) = 0
            ' Point 1 marks the centre line at waist height, while points 0 and 2 both sit at the
            ' origin.
            ClientY(1) = Outseam

            ClientX(2) = 0
            ClientY(2) = 0

            ClientX(3) = FWaist / 2
            ClientY(3) = Outseam

            ClientX(4) = -(FWaist / 2)
            ClientY(4) = Outseam

            ClientX(5) = -(FWaist / 2)
            ClientY(5) = Outseam

            ClientX(6) = FWaist / 2
            ClientY(6) = Outseam

            ' The hem points lie Outseam out from the centre on Y = 0, so the hem spread equals
            ' the skirt length. Outseam 24 gives ±24 whatever the waist width.
            ClientX(7) = Outseam
            ClientY(7) = 0

            ClientX(8) = -Outseam
            ClientY(8) = 0

            ClientX(9) = -Outseam
            ClientY(9) = 0

            ClientX(10) = Outseam
            ClientY(10) = 0



        Catch ex As System.Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try

    End Sub
    ' ***************************************************************
    '
    ' Subroutine Name: SkirtFrontClient
    '
    ' Description     : Creates front skirt block coordinates
    '
    ' Created: 7-6-11
    '
    ' ***************************************************************
    Friend Sub SkirtFrontClient()

        ' Indices 0 to 18 are filled and 19 stays zero. The resize before the Try means a failure
        ' leaves zeros in the unwritten points.
        ReDim ClientX(19)
        ReDim ClientY(19)

        Try

            Select Case udtGlobal.BodyType
                Case 0
                    Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth,
                                                ChestCir, UnderBust, BustDepth, BustApex,
                                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                                HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                                                BicepCir, WristCir, FShHt, BShHt, Ff,
                                                FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 1
                    Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth,
                                                ChestCir, UnderBust, BustDepth, BustApex,
                                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                                HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                                                BicepCir, WristCir, FShHt, BShHt, Ff,
                                                FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 2
                    Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth,
                                                   ChestCir, UnderBust, BustDepth, BustApex,
                                                   Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                                   HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                                                   BicepCir, WristCir, FShHt, BShHt, Ff,
                                                   FSW, FShrise, Depth, CbWaist, CrotchLength)

            End Select

            ' Same quarters as the one-piece, for example HipCir 40 and WaistCir 28 give 10 and 7.
            ' The side-panel case below can halve them.
            FHip = HipCir / 4
            FWaist = WaistCir / 4
            Cwd = CWDart(WaistCir)

            'Does the garment have any darts
            If udtPatterns.NumDarts(giPieceCounter) = 0 Then
                FDart = 0
                SDart = 0
            Else
                ' The darts are computed before the side-panel step, so they always use the full
                ' hip and waist.
                Call CalcDartUptake(HipCir, WaistCir, FDart, BDart, SDart)
            End If


            ' An eighth of each circumference when the piece is split by a side panel.
            If SidePanelFlag = 1 Then
                FWaist = WaistCir / 8
                FHip = HipCir / 8
            End If

            ClientX(0) = 0
            ClientY(0) = 0

            ClientX(1) = 0
            ClientY(1) = 0

            ClientX(2) = 0
            ClientY(2) = Outseam

            ' The three waist X values step out from Cwd by half and by the whole FDart. Cwd 3 and
            ' FDart 1 give 3, 3.5 and 4: the two dart legs with the centre between them.
            ClientX(3) = Cwd
            ClientY(3) = Outseam

            ClientX(4) = -Cwd
            ClientY(4) = Outseam

            ClientX(5) = Cwd + (FDart / 2)
            ClientY(5) = Outseam

            ClientX(6) = -(Cwd + (FDart / 2))
            ClientY(6) = Outseam

            ClientX(7) = Cwd + FDart
            ClientY(7) = Outseam

            ClientX(8) = -(Cwd + FDart)
            ClientY(8) = Outseam

            ClientX(9) = Cwd + (FDart / 2)
            ' The dart point is on the hip line, straight below the dart centre, so both legs are
            ' the same length. With the numbers above it is (3.5, 16).
            ClientY(9) = Outseam - HipDepth

            ClientX(10) = -(Cwd + (FDart / 2))
            ClientY(10) = Outseam - HipDepth

            ' The side waist is FHip less the side dart, so 10 - 1 gives 9.
            ClientX(11) = FHip - SDart
            ClientY(11) = Outseam

            ClientX(12) = -(FHip - SDart)
            ClientY(12) = Outseam

            ' Unlike the one-piece, the hip line and the hem both use the full FHip, so the side
            ' seam runs straight down from the hip line to the hem.
            ClientX(13) = FHip
            ClientY(13) = Outseam - HipDepth

            ClientX(14) = -FHip
            ClientY(14) = Outseam - HipDepth

            ClientX(15) = FHip
            ClientY(15) = 0

            ClientX(16) = -FHip
            ClientY(16) = 0

            ClientX(17) = Cwd + (FDart / 2)
            ' Hem mark under the dart centre at Y = 0, matching the X of points 5 and 9.
            ClientY(17) = 0

            ClientX(18) = -(Cwd + (FDart / 2))
            ClientY(18) = 0


        Catch ex As System.Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try

    End Sub
    ' ***************************************************************
    '
    ' Subroutine Name: SkirtBackClient
    '
    ' Description    : Creates back skirt block coordinates
    '
    ' Created        :7-6-11
    '
    ' ***************************************************************
    Friend Sub SkirtBackClient()

        ' Twenty zeroed slots are created, and 0 to 18 are written.
        ReDim ClientX(19)
        ReDim ClientY(19)

        Try

            Select Case udtGlobal.BodyType
                Case 0
                    Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth,
                                                ChestCir, UnderBust, BustDepth, BustApex,
                                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                                HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                                                BicepCir, WristCir, FShHt, BShHt, Ff,
                                                FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 1
                    Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth,
                                                ChestCir, UnderBust, BustDepth, BustApex,
                                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                                HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                                                BicepCir, WristCir, FShHt, BShHt, Ff,
                                                FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 2
                    Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth,
                                                  ChestCir, UnderBust, BustDepth, BustApex,
                                                  Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                                  HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                                                  BicepCir, WristCir, FShHt, BShHt, Ff,
                                                  FSW, FShrise, Depth, CbWaist, CrotchLength)

            End Select

            ' The back mirrors the front: odd indices take negative X and even ones positive, the
            ' reverse of SkirtFrontClient, with BDart in place of FDart.
            BHip = HipCir / 4
            BWaist = WaistCir / 4
            Cwd = CWDart(WaistCir)

            ' With no darts, BDart and SDart are zeroed, and FDart is left
            ' as it was.
            If udtPatterns.NumDarts(giPieceCounter) = 0 Then
                BDart = 0
                SDart = 0
            Else
                ' FDart is reloaded here too, though the back points read only BDart and SDart.
                Call CalcDartUptake(HipCir, WaistCir, FDart, BDart, SDart)
            End If

            ' Both branches set the widths again after the dart step, so the quarters assigned
            ' above are always replaced.
            If SidePanelFlag = 1 Then
                BWaist = WaistCir / 8
                BHip = HipCir / 8
            Else
                BWaist = WaistCir / 4
                BHip = HipCir / 4

            End If

            ClientX(0) = 0
            ClientY(0) = 0

            ClientX(1) = 0
            ClientY(1) = 0

            ClientX(2) = 0
            ClientY(2) = Outseam

            ' Outer back dart leg at Cwd + BDart, for example Cwd 3 and BDart 2 give -5, with the
            ' centre at -4 and the inner leg at -3.
            ClientX(3) = -(Cwd + BDart)
            ClientY(3) = Outseam

            ClientX(4) = Cwd + BDart
            ClientY(4) = Outseam

            ClientX(5) = -(Cwd + (BDart / 2))
            ClientY(5) = Outseam

            ClientX(6) = Cwd + (BDart / 2)
            ClientY(6) = Outseam

            ClientX(7) = -Cwd
            ClientY(7) = Outseam

            ClientX(8) = Cwd
            ClientY(8) = Outseam

            ' The back dart point is on the hip line below the dart centre, at -4 with the numbers
            ' above.
            ClientX(9) = -(Cwd + (BDart / 2))
            ClientY(9) = Outseam - HipDepth

            ClientX(10) = Cwd + (BDart / 2)
            ClientY(10) = Outseam - HipDepth

            ' The side waist is BHip less the side dart, for example BHip 10 and SDart 1 give -9.
            ClientX(11) = -(BHip - SDart)
            ClientY(11) = Outseam

            ClientX(12) = BHip - SDart
            ClientY(12) = Outseam

            ' The hip-line and hem corners both use the full BHip, so the side seam runs straight
            ' below the hip.
            ClientX(13) = -BHip
            ClientY(13) = Outseam - HipDepth

            ClientX(14) = BHip
            ClientY(14) = Outseam - HipDepth

            ClientX(15) = -BHip
            ClientY(15) = 0

            ClientX(16) = BHip
            ClientY(16) = 0

            ' Hem mark under the back dart centre.
            ClientX(17) = -(Cwd + (BDart / 2))
            ClientY(17) = 0

            ClientX(18) = Cwd + (BDart / 2)
            ClientY(18) = 0


        Catch ex As System.Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try

    End Sub
    ' ***************************************************************
    '
    ' Subroutine Name: WaistbandClient
    '
    ' Description    : Creates Waistband Block coordinates
    '
    ' Created: 7-6-11
    '
    ' ***************************************************************
    Friend Sub WaistbandClient()

        Try
            ' Unlike the skirt Subs, the resize is inside the Try. Slots 0 to 4 exist, and slot 4
            ' stays zero.
            ReDim ClientX(4)
            ReDim ClientY(4)
            ' The loaders are called only for WaistCir; every other loaded field is ignored by
            ' this Sub.
            Select Case udtGlobal.BodyType
                Case 0
                    Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth,
                                                       ChestCir, UnderBust, BustDepth, BustApex,
                                                       Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                                       HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                                                       BicepCir, WristCir, FShHt, BShHt, Ff,
                                                       FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 1
                    Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth,
                                                  ChestCir, UnderBust, BustDepth, BustApex,
                                                  Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                                  HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                                                  BicepCir, WristCir, FShHt, BShHt, Ff,
                                                  FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 2
                    Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth,
                                                   ChestCir, UnderBust, BustDepth, BustApex,
                                               Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                               HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                                               BicepCir, WristCir, FShHt, BShHt, Ff,
                                               FSW, FShrise, Depth, CbWaist, CrotchLength)

            End Select
            ' Each half is half the waist, so the band runs from -LeftWaist to RightWaist and its
            ' full length is WaistCir. A waist of 28 gives -14 to 14.
            RightWaist = WaistCir / 2

            LeftWaist = WaistCir / 2

            ClientX(0) = 0
            ClientY(0) = 0

            ClientX(1) = RightWaist
            ClientY(1) = 0

            ' Point 2 returns to the origin so the left half starts from the centre, as the right
            ' half does.
            ClientX(2) = 0
            ClientY(2) = 0
            ClientX(3) = -LeftWaist
            ClientY(3) = 0

        Catch ex As System.Exception

            ' Error path as in the other Subs. Points written before the failure remain.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try

    End Sub
    ' ***************************************************************
    '
    ' Subroutine Name: InsetPocketClient
    '
    ' Description    : Creates inset pocket block 
    '
    ' Created: 7-6-11
    '
    ' ***************************************************************
    Friend Sub InsetPocketClient()

        ' Slots 0 to 7, and point 7 is never written so it stays zero.
        ReDim ClientX(7)
        ReDim ClientY(7)
        Try

            Select Case udtGlobal.BodyType
                Case 0
                    Call GetWomenClientValues(Cf, FrntShwd, FSlope, ShLth,
                                                ChestCir, UnderBust, BustDepth, BustApex,
                                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                                HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                                                BicepCir, WristCir, FShHt, BShHt, Ff,
                                                FSW, FShrise, Depth, CbWaist, CrotchLength
                                                )

                Case 1
                    Call GetMenClientValues(Cf, FrntShwd, FSlope, ShLth,
                                                ChestCir, UnderBust, BustDepth, BustApex,
                                                Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                                HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                                                BicepCir, WristCir, FShHt, BShHt, Ff,
                                                FSW, FShrise, Depth, CbWaist, CrotchLength
                                                )

                Case 2
                    Call GetChildrenClientValues(Cf, FrntShwd, FSlope, ShLth,
                                                  ChestCir, UnderBust, BustDepth, BustApex,
                                                  Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam,
                                                  HipCir, HipDepth, KneeDepth, Crotch, ShWrist,
                                                  BicepCir, WristCir, FShHt, BShHt, Ff,
                                                  FSW, FShrise, Depth, CbWaist, CrotchLength
                                                  )

            End Select

            ' Always quarters here; no side-panel or dart-count case is applied.
            FHip = HipCir / 4
            FWaist = WaistCir / 4

            ClientX(0) = 0
            ClientY(0) = 0

            ClientX(1) = 0
            ' Point 1 is on the centre line at the hip line, Outseam - HipDepth, for example 24 -
            ' 8 = 16.
            ClientY(1) = Outseam - HipDepth

            ClientX(2) = 0
            ClientY(2) = Outseam

            ' SDart is not computed in this Sub. It holds what the last Sub that set it left (0 at
            ' start), so these waist corners depend on which piece was built before. With
            ' SidePanelFlag 0 and the same SDart, they match points 11 and 12 of SkirtFrontClient.
            ClientX(3) = FHip - SDart
            ClientY(3) = Outseam

            ClientX(4) = -(FHip - SDart)
            ClientY(4) = Outseam

            ' Hip corners at the full FHip, the same as points 13 and 14 of SkirtFrontClient when
            ' no side panel is used.
            ClientX(5) = FHip
            ClientY(5) = Outseam - HipDepth

            ClientX(6) = -FHip
            ClientY(6) = Outseam - HipDepth

        Catch ex As System.Exception

            ' The name of the failing Sub goes to GeneralError, and the pocket points already
            ' written stay in the arrays.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try

    End Sub
End Module
