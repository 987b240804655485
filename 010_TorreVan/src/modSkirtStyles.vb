''' <summary>
''' Computes, for each skirt piece, how far each client pattern point lies from a base point derived
''' from body measurements. Every routine first loads the full measurement set into module-level
''' fields through the base-value call chosen by udtGlobal.BodyType. It then derives half, quarter
''' or eighth widths and dart sizes, fills BaseX and BaseY, and writes XCoor(n) = ClientX(n) -
''' BaseX(n), and the same for Y. The measurement and dart fields are shared by all routines and
''' keep their values between calls, so a routine that reads a field without setting it sees what
''' the previous routine left there. Exceptions go to GeneralError with the routine's name and are
''' not rethrown.
''' </summary>
Module modSkirtStyles

    ''' <summary>
    ''' Module-level measurement fields, written by whichever base-value call runs and read by the
    ''' routines below. They persist across calls and start at zero until first written.
    ''' </summary>
    Dim CbWaist, Depth, FShrise, Ff, FSW As Double
    Dim FShHt, Cf, FrntShwd, FSlope As Double
    Dim ShLth, BWaist, ChestCir, UnderBust, BustDepth As Double
    Dim BustApex, Cb, BackShwd, BSlope As Double
    Dim NeckCir, WaistCir, Outseam, HipCir, HipDepth As Double
    Dim Crotch, KneeDepth, BHip As Double
    Dim ShWrist, BicepCir, WristCir As Double
    Dim BShHt, CrotchLength, DartUptake As Double
    Dim FWaist, FHip As Double
    ''' <summary>
    ''' Front, back and side dart uptake plus the centre dart width. InsetPocket reads SDart without
    ''' setting it, so its result depends on which skirt routine ran last.
    ''' </summary>
    Dim FDart, BDart, SDart, Cwd As Double
    ''' <summary>
    ''' Right and left halves of the waistband length, used only by Waistband.
    ''' </summary>
    Dim RightWaist, LeftWaist As Double
    '-------------------------------------------------------------------------

    Friend Sub SkirtFront()
        ' ReDim without Preserve gives 20 zeroed slots (0 to 19). The loop below fills only 0 to
        ' 18, so slot 19 of XCoor and YCoor stays zero.
        ReDim XCoor(19)
        ReDim YCoor(19)
        ReDim BaseX(19)
        ReDim BaseY(19)

        Try
            '11/22/07 change from mtf5 this row
            Select Case udtGlobal.BodyType
                ' Body types 0, 1 and 2 pick the measurement source. Any other value calls nothing
                ' and leaves the fields as the previous call (or the zero start) left them.
                Case 0
                    Call GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case 1
                    Call GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 2
                    Call GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select
          
            ' One quarter of hip and waist per panel; for example, HipCir 38 and WaistCir 28 give
            ' FHip 9.5 and FWaist 7.
            FHip = HipCir / 4
            FWaist = WaistCir / 4

            'Calculate width of Center Back Dart
            Cwd = CWDart(WaistCir)

            ' With no darts on the current piece, the dart terms vanish and points 3, 5 and 7 all
            ' fall on x = Cwd. BDart is not touched here and keeps its earlier value.
            If udtPatterns.NumDarts(giPieceCounter) = 0 Then
                FDart = 0.0
                SDart = 0.0
            Else
                ' Otherwise the three dart fields go to CalcDartUptake along with hip and waist,
                ' and whatever they hold afterwards feeds the points below.
                Call CalcDartUptake(HipCir, WaistCir, FDart, BDart, SDart)
            End If

            ' A side panel halves each width again, so the same measurements give FHip 4.75 and
            ' FWaist 3.5.
            If SidePanelFlag = 1 Then
                FWaist = WaistCir / 8
                FHip = HipCir / 8
            Else
            End If

            ' Points come in mirrored pairs, odd index at +x and even at -x. The y = 0 and y =
            ' Outseam lines are the two ends, with Outseam - HipDepth between them. Points 0 and 1
            ' both sit at the origin.
            BaseX(0) = 0
            BaseY(0) = 0
            BaseX(1) = 0
            BaseY(1) = 0
            BaseX(2) = 0
            BaseY(2) = Outseam
            BaseX(3) = Cwd
            BaseY(3) = Outseam
            BaseX(4) = -Cwd
            BaseY(4) = Outseam
            ' Points 3, 5 and 7 step outward by half a dart each; with Cwd 0.5 and FDart 1 they
            ' fall at x = 0.5, 1.0 and 1.5.
            BaseX(5) = Cwd + (FDart / 2)
            BaseY(5) = Outseam
            BaseX(6) = -(Cwd + (FDart / 2))
            BaseY(6) = Outseam
            BaseX(7) = (Cwd + FDart)
            BaseY(7) = Outseam
            BaseX(8) = -(Cwd + FDart)
            BaseY(8) = Outseam
            ' The dart tip sits at the dart centre, HipDepth below the y = Outseam line.
            BaseX(9) = (Cwd + FDart / 2)
            BaseY(9) = Outseam - HipDepth
            BaseX(10) = -(Cwd + FDart / 2)
            BaseY(10) = Outseam - HipDepth
            ' The side point on the y = Outseam line is pulled in from the full hip width by
            ' SDart, e.g. 9.5 - 1 = 8.5.
            BaseX(11) = FHip - SDart
            BaseY(11) = Outseam
            BaseX(12) = -(FHip - SDart)
            BaseY(12) = Outseam
            BaseX(13) = (FHip)
            BaseY(13) = Outseam - HipDepth
            BaseX(14) = -(FHip)
            BaseY(14) = Outseam - HipDepth
            ' At y = 0 the side stays at the full hip width, so the side line runs straight down
            ' from hip depth.
            BaseX(15) = FHip
            BaseY(15) = 0
            BaseX(16) = -(FHip)
            BaseY(16) = 0
            BaseX(17) = Cwd + FDart / 2
            BaseY(17) = 0
            BaseX(18) = -(Cwd + FDart / 2)
            BaseY(18) = 0

            Dim n As Integer
            ' Each stored value is the client point minus its base point, so a client point that
            ' matches the base yields zero.
            For n = 0 To 18
                XCoor(n) = ClientX(n) - BaseX(n)
                YCoor(n) = ClientY(n) - BaseY(n)
            Next n

            'Note: the only dxfs to this pattern show base plus alteration
            'There is no added instructions that will show down dxf
        Catch Ex As Exception
            ' On any failure, the routine name and exception go to GeneralError. Arrays keep
            ' whatever was written before the fault.
            Dim myMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(myMethodName, Ex)
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors SkirtFront with back widths and BDart, and with every pair's sign reversed so that
    ''' odd indices lie at -x.
    ''' </summary>
    Friend Sub SkirtBack()
        ReDim XCoor(19)
        ReDim YCoor(19)
        ReDim BaseX(19)
        ReDim BaseY(19)

        Try
            '11/22/07 change from mtf5 this row
            Select Case udtGlobal.BodyType
                Case 0
                    Call GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case 1
                    Call GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 2
                    Call GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select
           
            BHip = HipCir / 4
           BWaist = WaistCir / 4

            'Calculate width of Center Back Dart
            Cwd = CWDart(WaistCir)

            ' Zero darts clear BDart and SDart but leave FDart as last set by another routine.
            If udtPatterns.NumDarts(giPieceCounter) = 0 Then
                BDart = 0.0
                SDart = 0.0
            Else
                Call CalcDartUptake(HipCir, WaistCir, FDart, BDart, SDart)
            End If

            ' Both branches assign the widths, so the quarter values above are replaced either
            ' way. A side panel gives eighths, e.g. HipCir 38 gives BHip 4.75.
            If SidePanelFlag = 1 Then
               BWaist = WaistCir / 8
                BHip = HipCir / 8
            Else
                BWaist = WaistCir / 4
                BHip = HipCir / 4
            End If

            BaseX(0) = 0
            BaseY(0) = 0
            BaseX(1) = 0
            BaseY(1) = 0
            BaseX(2) = 0
            BaseY(2) = Outseam
            ' Compared with the front, the waist pairs swap roles: 3/4 hold the outer dart leg at
            ' Cwd + BDart and 7/8 the inner leg at Cwd.
            BaseX(3) = -(Cwd + BDart)
            BaseY(3) = Outseam
            BaseX(4) = Cwd + BDart
            BaseY(4) = Outseam
            BaseX(5) = -(Cwd + BDart / 2)
            BaseY(5) = Outseam
            BaseX(6) = Cwd + BDart / 2
            BaseY(6) = Outseam
            BaseX(7) = -Cwd
            BaseY(7) = Outseam
            BaseX(8) = Cwd
            BaseY(8) = Outseam
            BaseX(9) = -(Cwd + BDart / 2)
            BaseY(9) = Outseam - HipDepth
            BaseX(10) = +Cwd + BDart / 2
            BaseY(10) = Outseam - HipDepth
            ' Points 11 and 12 share the magnitude BHip - SDart on opposite sides, as in the front
            ' piece.
            BaseX(11) = -(BHip - SDart)
            BaseY(11) = Outseam
            BaseX(12) = (BHip) - SDart
            BaseY(12) = Outseam
            BaseX(13) = -(BHip)
            BaseY(13) = Outseam - HipDepth
            BaseX(14) = (BHip)
            BaseY(14) = Outseam - HipDepth
            BaseX(15) = -(BHip)
            BaseY(15) = 0
            BaseX(16) = (BHip)
            BaseY(16) = 0
            BaseX(17) = -(Cwd + BDart / 2)
            BaseY(17) = 0
            BaseX(18) = Cwd + BDart / 2
            BaseY(18) = 0

            Dim n As Integer
            For n = 0 To 18
                XCoor(n) = ClientX(n) - BaseX(n)
                YCoor(n) = ClientY(n) - BaseY(n)
            Next n

            'Note: the only dxfs to this pattern show base plus alteration
            'There is no added instructions that will show down dxf
        Catch Ex As Exception
            Dim myMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(myMethodName, Ex)
        End Try

    End Sub

    ''' <summary>
    ''' Follows SkirtFront, except that the waist points 3, 4, 7, 8 and the hip points 13, 14 divide
    ''' the width by the piece's dart count.
    ''' </summary>
    Friend Sub OnePieceSkirt()

        ReDim XCoor(19)
        ReDim YCoor(19)
        ReDim BaseX(19)
        ReDim BaseY(19)

        Try
            '11/3/07 changed from mtf5 this row
            Select Case udtGlobal.BodyType
                Case 0
                    Call GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case 1
                    Call GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 2
                    Call GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select

            FHip = HipCir / 4
            FWaist = WaistCir / 4

            'Calculate width of Center Back Dart
            Cwd = CWDart(WaistCir)

            If udtPatterns.NumDarts(giPieceCounter) = 0 Then
                FDart = 0.0
                SDart = 0.0
            Else
                Call CalcDartUptake(HipCir, WaistCir, FDart, BDart, SDart)
            End If

            If SidePanelFlag = 1 Then
                FWaist = WaistCir / 8
                FHip = HipCir / 8
            Else
            End If

            BaseX(0) = 0
            BaseY(0) = 0
            BaseX(1) = 0
            BaseY(1) = 0
            BaseX(2) = 0
            BaseY(2) = Outseam
            ' Math.Max keeps the divisor at least 1, so zero darts uses the full width rather than
            ' dividing by zero. FWaist 7 with 2 darts gives 3.5, and with 0 or 1 darts gives 7.
            ' Points 3 and 7 land on the same spot.
            BaseX(3) = FWaist / Math.Max(udtPatterns.NumDarts(giPieceCounter), 1)
            BaseY(3) = Outseam
            BaseX(4) = -(FWaist / Math.Max(udtPatterns.NumDarts(giPieceCounter), 1))
            BaseY(4) = Outseam
            BaseX(5) = Cwd + FDart / 2
            BaseY(5) = Outseam
            BaseX(6) = -(Cwd + FDart / 2)
            BaseY(6) = Outseam
            BaseX(7) = FWaist / Math.Max(udtPatterns.NumDarts(giPieceCounter), 1)
            BaseY(7) = Outseam
            BaseX(8) = -(FWaist / Math.Max(udtPatterns.NumDarts(giPieceCounter), 1))
            BaseY(8) = Outseam
            BaseX(9) = (Cwd + FDart / 2)
            BaseY(9) = Outseam - HipDepth
            BaseX(10) = -(Cwd + FDart / 2)
            BaseY(10) = Outseam - HipDepth
            BaseX(11) = FHip - SDart
            BaseY(11) = Outseam
            BaseX(12) = -(FHip - SDart)
            BaseY(12) = Outseam
            ' FHip 9.5 with 2 darts puts the hip points at ±4.75, while points 15 and 16 below
            ' stay at the full ±9.5.
            BaseX(13) = FHip / Math.Max(udtPatterns.NumDarts(giPieceCounter), 1)
            BaseY(13) = Outseam - HipDepth
            BaseX(14) = -(FHip / Math.Max(udtPatterns.NumDarts(giPieceCounter), 1))
            BaseY(14) = Outseam - HipDepth
            BaseX(15) = FHip
            BaseY(15) = 0
            BaseX(16) = -FHip
            BaseY(16) = 0
            BaseX(17) = Cwd + FDart / 2
            BaseY(17) = 0
            BaseX(18) = -(Cwd + FDart / 2)
            BaseY(18) = 0

            Dim n As Integer
            For n = 0 To 18
                XCoor(n) = ClientX(n) - BaseX(n)
                YCoor(n) = ClientY(n) - BaseY(n)
            Next n

            'Note: the only dxfs to this pattern show base plus alteration
            'There is no added instructions that will show down dxf
        Catch Ex As Exception
            Dim myMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(myMethodName, Ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds base points from the waist and the length only, with no hip or dart terms.
    ''' </summary>
    Friend Sub CircleSkirt()
        ReDim XCoor(19)
        ReDim YCoor(19)
        ReDim BaseX(19)
        ReDim BaseY(19)

        Try
            '11/22/07 changed from mtf5 this row
            Select Case udtGlobal.BodyType
                Case 0
                    Call GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case 1
                    Call GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 2
                    Call GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select
            
            ' Half the waist, halved again below, so the waist points sit a quarter waist from the
            ' centre; WaistCir 28 gives ±7.
            FWaist = WaistCir / 2
            FDart = 0.0

            ' Unlike the other pieces, point 1 is at (0, Outseam) and point 2 at the origin.
            BaseX(0) = 0
            BaseY(0) = 0
            BaseX(1) = 0
            BaseY(1) = Outseam
            BaseX(2) = 0
            BaseY(2) = 0
            BaseX(3) = FWaist / 2
            BaseY(3) = Outseam
            BaseX(4) = -(FWaist / 2)
            BaseY(4) = Outseam
            ' Points 5 and 6 repeat 4 and 3 with the signs swapped, so the same two positions
            ' appear twice.
            BaseX(5) = -(FWaist / 2)
            BaseY(5) = Outseam
            BaseX(6) = FWaist / 2
            BaseY(6) = Outseam
            ' Points 7 to 10 sit at ±Outseam on the y = 0 line, so the sideways reach equals the
            ' length.
            BaseX(7) = Outseam
            BaseY(7) = 0
            BaseX(8) = -Outseam
            BaseY(8) = 0
            BaseX(9) = -Outseam
            BaseY(9) = 0
            BaseX(10) = Outseam
            BaseY(10) = 0

            Dim n As Integer
            ' Base points 11 to 18 are never set here and stay zero from the ReDim, so for them
            ' XCoor and YCoor equal the client values.
            For n = 0 To 18
                XCoor(n) = ClientX(n) - BaseX(n)
                YCoor(n) = ClientY(n) - BaseY(n)
            Next n

            'Note: the only dxfs to this pattern show base plus alteration
            'There is no added instructions that will show down dxf
        Catch Ex As Exception
            Dim myMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(myMethodName, Ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets two base points along y = 0, one on each side of the centre, whose span equals the
    ''' waist.
    ''' </summary>
    Friend Sub Waistband()
        Try
            ' Five zeroed slots; the loop below uses only 0 to 3.
            ReDim XCoor(4)
            ReDim YCoor(4)
            ReDim BaseX(4)
            ReDim BaseY(4)

            '11/22/07 change from mtf5 this row
            Select Case udtGlobal.BodyType
                Case 0
                    Call GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case 1
                    Call GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 2
                    Call GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select
            'Waistband should be length equal to the waist measurement
            'Waistband should be divided into four equal pieces, two right
            'of center and two to the left of center in width
            'Each half of width should be of upper waist
           

            RightWaist = WaistCir / 2
            ' Each half is half the waist, so points 1 and 3 span the full WaistCir; 28 gives +14
            ' and -14. Points 0 and 2 both sit at the origin.
            LeftWaist = WaistCir / 2

            BaseX(0) = 0
            BaseY(0) = 0
            BaseX(1) = RightWaist
            BaseY(1) = 0
            BaseX(2) = 0
            BaseY(2) = 0
            BaseX(3) = -LeftWaist
            BaseY(3) = 0

            Dim n As Integer
            For n = 0 To 3
                XCoor(n) = ClientX(n) - BaseX(n)
                YCoor(n) = ClientY(n) - BaseY(n)
            Next n
            'Note: the only dxfs to this pattern show base plus alteration
            'There is no added instructions that will show down dxf
        Catch Ex As Exception
            Dim myMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(myMethodName, Ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the hip-area base points of the front piece, using the same formulas as points 11 to
    ''' 14 of SkirtFront.
    ''' </summary>
    Friend Sub InsetPocket()
        ' Eight zeroed slots; the loop below fills 0 to 6, so slot 7 stays zero.
        ReDim XCoor(7)
        ReDim YCoor(7)
        ReDim BaseX(7)
        ReDim BaseY(7)

        Try
            '11/22/07 changed from mtf5 this row
            Select Case udtGlobal.BodyType
                Case 0
                    Call GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                Case 1
                    Call GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)

                Case 2
                    Call GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
            End Select
           
            ' No side-panel halving is applied here, so the widths are always a quarter of the
            ' circumference.
            FHip = HipCir / 4
            FWaist = WaistCir / 4

            ' Point 1 marks hip depth on the centre line, and point 2 marks the y = Outseam line.
            BaseX(0) = 0
            BaseY(0) = 0
            BaseX(1) = 0
            BaseY(1) = Outseam - HipDepth
            BaseX(2) = 0
            BaseY(2) = Outseam
            ' SDart is not computed in this routine. It holds the value from the last skirt
            ' routine that set it, or zero if none has run, so this width depends on call order.
            BaseX(3) = FHip - SDart
            BaseY(3) = Outseam
            BaseX(4) = -(FHip - SDart)
            BaseY(4) = Outseam
            BaseX(5) = FHip
            BaseY(5) = Outseam - HipDepth
            BaseX(6) = -(FHip)
            BaseY(6) = Outseam - HipDepth

            Dim n As Integer
            ' Same offset step as the skirt pieces, over the seven points set above.
            For n = 0 To 6
                XCoor(n) = ClientX(n) - BaseX(n)
                YCoor(n) = ClientY(n) - BaseY(n)
            Next n

            'Note: the only dxfs to this pattern show base plus alteration
            'There is no added instructions that will show down dxf
        Catch Ex As Exception
            ' Failures are reported by name through GeneralError, and any points written before
            ' the fault are kept.
            Dim myMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(myMethodName, Ex)
        End Try
    End Sub

End Module
