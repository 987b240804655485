' Builds the point sets for five garment pieces from body measurements: leotard front and back,
' crotch panel, and bodysuit front and back. Each Sub resizes and clears the shared
' XCoor/YCoor/BaseX/BaseY arrays and loads the measurement fields through the base-value routine
' that udtGlobal.BodyType selects. It then derives widths and depths, writes one offset per point
' into BaseX/BaseY, and sets each output coordinate to the matching ClientX/ClientY value minus
' that offset. The module-level Doubles are shared by all five Subs, so a derived field such as
' FHip or Neck holds whatever the last Sub to run wrote into it. Exceptions are reported through
' GeneralError with the Sub's name and are not rethrown.
Option Strict Off
Option Explicit On
Module modLeotardStyles
	
	''' <summary>
	''' Measurement fields are passed to GetWomenBaseValues, GetMenBaseValues or
	''' GetChildrenBaseValues, and every Sub reads them after that call.
	''' </summary>
	Dim UnderBust As Double
	Dim BustDepth As Double
	Dim Cb As Double
	Dim Outseam As Double
	Dim KneeDepth As Double
	Dim ShWrist As Double
	Dim BicepCir As Double
	Dim WristCir As Double
	Dim BShHt As Double
	Dim CbWaist As Double
	Dim FrntShwd As Double
	Dim FSlope As Double
	Dim FShrise As Double
	Dim BustApex As Double
	Dim Ff As Double
	Dim FSW As Double
	Dim FShHt As Double
	Dim BSlope As Double
	Dim WaistCir As Double
	Dim CrotchLength As Double
	Dim FHip As Double
	Dim FChest As Double
	Dim Depth As Double
	Dim Chest As Double
	Dim LeotardInseam As Double
	Dim Cf As Double
	Dim ShLth As Double
	Dim ChestCir As Double
	Dim HipCir As Double
	Dim HipDepth As Double
	Dim NeckCir As Double
	Dim BackShwd As Double
	''' <summary>
	''' Bust point that the front pieces compute: X is half of BustApex, and Y is Ff minus a bust
	''' depth.
	''' </summary>
	Dim BustPt As modStructures.Point2d
	
	''' <summary>
	''' Derived widths and levels for the current piece; each Sub recomputes the ones it reads.
	''' </summary>
	Dim Fhip4, FWaist, Crotch, Fb, BSw, Blade, BladeLevel2, Neck As Double
	Dim Abd, AbDepth, Kneedep, Grain, Fhem, AnkleCir As Double
	Dim BHip As Double
	Dim Bhip2 As Double
	Dim Bhem As Double
	Dim BChest As Double
	Dim Bladelvl As Double
	
	''' <summary>
	''' Leotard front: even indices take +X and odd indices take -X, mirroring each pair across the
	''' centre line X = 0.
	''' </summary>
	Friend Sub LeotardFront()
		
		' ReDim without Preserve zeroes all 30 elements (0 to 29), so any index left unassigned
		' below acts as a zero offset.
		ReDim XCoor(29)
		ReDim YCoor(29)
		ReDim BaseX(29)
		ReDim BaseY(29)
		
		Try
			
			' There is no Case Else, so an unmatched body type leaves the fields with values from
			' an earlier call, or zero.
			Select Case udtGlobal.BodyType
				Case BodyTypes.Women 'BodyType
					GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
					LeotardInseam = INSEAMLENGTH(HipCir)
					
				Case BodyTypes.Men 'BodyType
					GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
					LeotardInseam = INSEAMLENGTH(HipCir)
					
				Case BodyTypes.Children 'BodyType
					GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
					LeotardInseam = INSEAMLENGTH(HipCir)
			End Select 'BodyType
			
			'-Work off hip
			FHip = (HipCir / 4) - 0.5
			' FHip comes from the line above; for HipCir 36 it is 36/4 - 0.5 = 8.5, and Fhip4 =
			' 2.833.
			Fhip4 = FHip / 3
			FWaist = FHip - 2
			'-Use actual waist measurement
			FWaist = WaistCir / 4
			
			'-Calculate front and back measurements for the chest
			FChest = (ChestCir / 4) - 0.5
			' Sits half a unit inside the front shoulder width FSW that points 8/9 use.
			Chest = FSW - 0.5
			
			'-Set up points
			BustPt.X = BustApex / 2
			' This Y reads udtMeas.BustDepth, not the BustDepth field filled above.
			BustPt.Y = Ff - udtMeas.BustDepth
			
			'-Point 0 Center Front
			BaseX(0) = 0
			' Points 0 and 1 have zero offset, so their output equals ClientX/ClientY unchanged.
			BaseY(0) = 0
			'-Point 1 Center Back
			BaseX(1) = 0
			BaseY(1) = 0
			'-Point 2 Center Front Waist
			BaseX(2) = 0
			BaseY(2) = Cf
			'-Point 3 Front Crotch
			BaseX(3) = 0
			' Negative Y lies below the origin; the subtraction in the final loop means a larger
			' offset moves the output point further from the client point.
			BaseY(3) = -CrotchLength
			'-Shoulder
			'-Point 4
			BaseX(4) = FShrise
			BaseY(4) = Ff
			'-Point 5
			BaseX(5) = -FShrise
			BaseY(5) = Ff
			'-Shoulder tuck points
			'-Point 6 Shoulder Tuck
			BaseX(6) = FShrise + 0.6875
			' Tuck points sit 0.6875 outside FShrise and 0.8125 above Cf.
			BaseY(6) = Cf + 0.8125
			'-Point 7 Shoulder Tuck
			BaseX(7) = -(FShrise + 0.6875)
			BaseY(7) = Cf + 0.8125
			'-Point 8 Front Shoulder Height
			BaseX(8) = FSW
			BaseY(8) = FShHt
			'-Point 9 Front Shoulder Height
			BaseX(9) = -FSW
			BaseY(9) = FShHt
			'-Point 10
			BaseX(10) = Chest
			' Midpoint between Cf and Depth: with Cf 14 and Depth 8, Y = 3 + 8 = 11.
			BaseY(10) = ((Cf - Depth) / 2) + Depth
			'-Point 11
			BaseX(11) = -Chest
			BaseY(11) = ((Cf - Depth) / 2) + Depth
			
			
			'-Point 12 **NO POINT AT FRONT SIDEWAIST**
			BaseX(12) = FChest
			' FChest is a quarter chest less 0.5; for ChestCir 34 it is 8.
			BaseY(12) = Depth
			'-Point 13
			BaseX(13) = -FChest
			BaseY(13) = Depth
			
			'-Point 14
			BaseX(14) = FChest - 0.5
			' Half a unit inside and one unit below points 12/13.
			BaseY(14) = Depth - 1
			'-Point 15 Bust Cup Marker **NO POINT AT FRONT LEG**
			BaseX(15) = -(FChest - 0.5)
			BaseY(15) = Depth - 1
			
			'-Point 16
			BaseX(16) = FWaist
			' Waist points use the actual quarter waist; WaistCir 28 puts them at ±7.
			BaseY(16) = 0
			'-Point 17
			BaseX(17) = -FWaist
			BaseY(17) = 0
			'-Point 18 
			BaseX(18) = FHip
			' Points 18/19 sit 0.5 above the hip line at the same X as 20/21, which gives a
			' vertical segment down to the hip.
			BaseY(18) = -(HipDepth - 0.5)
			'-Point 19
			BaseX(19) = -FHip
			BaseY(19) = -(HipDepth - 0.5)
			'-Point 20 
			BaseX(20) = FHip
			BaseY(20) = -HipDepth
			'-Point 21
			BaseX(21) = -FHip
			BaseY(21) = -HipDepth
			'-Point 22
			BaseX(22) = FHip / 2
			' Halfway between the centre line and the hip width, e.g. ±4.25 for FHip 8.5.
			BaseY(22) = -HipDepth
			'-POINT 23 Hip Cup Marker
			BaseX(23) = -(FHip / 2)
			BaseY(23) = -HipDepth
			
			'-Point 24 
			BaseX(24) = LeotardInseam
			' Leg points sit at the inseam width returned by INSEAMLENGTH, at crotch level.
			BaseY(24) = -CrotchLength
			'-Point 25
			BaseX(25) = -LeotardInseam
			BaseY(25) = -CrotchLength
			
			'-Large Darts
			'-Point 26 Large Dart
			BaseX(26) = 0
			' Points 26 and 27 get the same offset, a third of HipDepth below the origin on the
			' centre line.
			BaseY(26) = -(HipDepth / 3)
			'-Point 27 Large Dart
			BaseX(27) = 0
			BaseY(27) = -(HipDepth / 3)
			
			'-Calculate all points
			Dim iCount As Integer
			' Index 28 is never assigned above, so its output equals the client point. Index 29 is
			' not computed, so XCoor(29) and YCoor(29) stay zero.
			For iCount = 0 To 28
				' ClientX/ClientY must reach index 28; a shorter array raises an exception, which
				' the Catch handles.
				XCoor(iCount) = ClientX(iCount) - BaseX(iCount)
				YCoor(iCount) = ClientY(iCount) - BaseY(iCount)
			Next iCount
			
			
		Catch ex As Exception
			' Uses reflection to get this Sub's name for the report. Coordinates already written
			' before the failure stay in the arrays.
			Dim strFuncNm As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			GeneralError(strFuncNm, ex)
		End Try
	End Sub

    ''' <summary>
    ''' Leotard back: pairs run the opposite way from the front, with even indices on the -X side.
    ''' </summary>
    Friend Sub LeotardBack()

        ' 43 elements are zeroed, but the loop fills only 0 to 29, so the remaining entries stay
        ' zero.
        ReDim XCoor(42)
        ReDim YCoor(42)
        ReDim BaseX(42)
        ReDim BaseY(42)

        Try

            Select Case udtGlobal.BodyType
                Case BodyTypes.Women 'BodyType
                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                    LeotardInseam = INSEAMLENGTH(HipCir)

                Case BodyTypes.Men 'BodyType
                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                    LeotardInseam = INSEAMLENGTH(HipCir)

                Case BodyTypes.Children 'BodyType
                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                    LeotardInseam = INSEAMLENGTH(HipCir)
            End Select 'BodyType

            '-Use for shoulder width
            BSw = BackShwd / 2

            '-Work off hip
            FHip = (HipCir / 4) - 0.5
            ' Same hip formula as the front, so the hip offsets on both pieces match.
            Fhip4 = FHip / 3
            '-Use actual waist measurement
            FWaist = WaistCir / 4

            FChest = (ChestCir / 4) - 0.5
            ' Neck points sit one unit above the centre back level Cb.
            Fb = Cb + 1

            ' 40% of the way up from Depth to BShHt: with BShHt 16 and Depth 8, 16 - 8*0.6 = 11.2.
            BladeLevel2 = BShHt - ((BShHt - Depth) * 0.6)
            ' The blade sits 0.75 inside half the back shoulder width; BackShwd 15 gives BSw 7.5
            ' and Blade 6.75.
            Blade = BSw - 0.75
            '-Neck
            Neck = ((NeckCir / 2) - 1) / 2


            '-Point 0 Center Front
            BaseX(0) = 0
            BaseY(0) = 0
            '-Point 1 Center Back
            BaseX(1) = 0
            BaseY(1) = 0
            '-Point 2 Center Back Waist
            BaseX(2) = 0
            BaseY(2) = Cb
            '-Point 3 Back Crotch
            BaseX(3) = 0
            BaseY(3) = -CrotchLength
            'Neck
            '-Point 4
            BaseX(4) = -Neck
            ' Neck is half of (half NeckCir minus 1); NeckCir 14 puts the neck points at ±3.
            BaseY(4) = Fb
            '-Point 5
            BaseX(5) = Neck
            BaseY(5) = Fb
            'This line create a curve that fills the V created on the back piece from setting the point.
            '-Point 6
            BaseX(6) = -Neck - 0.5
            ' Set 0.33 below the neck points, adding the points that round off the V at the neck.
            BaseY(6) = Fb - 0.33
            '-Point 7
            BaseX(7) = Neck - 0.5
            BaseY(7) = Fb - 0.33

            'Shoulder Height
            '-Point 8
            BaseX(8) = -BSw
            ' Shoulder height uses BShHt on the back, where the front uses FShHt.
            BaseY(8) = BShHt
            '-Point 9
            BaseX(9) = BSw
            BaseY(9) = BShHt

            'Blade
            '-Point 10
            BaseX(10) = -Blade
            BaseY(10) = BladeLevel2
            '-Point 11
            BaseX(11) = Blade
            BaseY(11) = BladeLevel2

            '-Point 12 **NO POINT AT BACK SIDEWAIST**
            BaseX(12) = -FChest
            ' The chest width is the same quarter-chest value the front uses.
            BaseY(12) = Depth
            '-Point 13
            BaseX(13) = FChest
            BaseY(13) = Depth
            '-Point 14
            BaseX(14) = -FChest - 0.5
            BaseY(14) = Depth - 1
            '-Point 15 **NO POINT AT BACK LEG**
            BaseX(15) = FChest - 0.5
            BaseY(15) = Depth - 1

            'Set Back Darts
            '-Point 16
            BaseX(16) = -FWaist
            BaseY(16) = 0
            '-Point 17
            BaseX(17) = FWaist
            BaseY(17) = 0
            '-Point 18
            BaseX(18) = -FHip
            BaseY(18) = -(HipDepth - 0.5)
            '-Point 19
            BaseX(19) = FHip
            BaseY(19) = -(HipDepth - 0.5)
            '-Point 20 **HalfWay Back Leg Point**
            BaseX(20) = -FHip
            ' Unlike the front, these sit only 0.125 above the full hip line.
            BaseY(20) = -(HipDepth - 0.125)
            '-Point 21 **HalfWay Back Leg Point**
            BaseX(21) = FHip
            BaseY(21) = -(HipDepth - 0.125)
            '-Point 22
            BaseX(22) = -(FHip - 2.5)
            ' Points 22/23 are 2.5 inside the hip width, e.g. ±6 for HipCir 36.
            BaseY(22) = -HipDepth
            '-Point 23
            BaseX(23) = FHip - 2.5
            BaseY(23) = -HipDepth
            '-Point 24 
            BaseX(24) = -LeotardInseam
            ' Same inseam width as the front, with the signs swapped to match the back's pair
            ' order.
            BaseY(24) = -CrotchLength
            '-Point 25
            BaseX(25) = LeotardInseam
            BaseY(25) = -CrotchLength

            '-Large Darts
            '-Point 26 Large Dart
            BaseX(26) = 0
            BaseY(26) = -(HipDepth / 3)

            '-Point 27 Large Dart
            BaseX(27) = 0
            BaseY(27) = -(HipDepth / 3)

            'Create Points
            Dim iCount As Integer
            ' Indices 28 and 29 were never assigned, so their outputs equal the client points.
            For iCount = 0 To 29
                XCoor(iCount) = ClientX(iCount) - BaseX(iCount)
                YCoor(iCount) = ClientY(iCount) - BaseY(iCount)
            Next iCount


        Catch ex As Exception
            Dim strFuncNm As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strFuncNm, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Crotch panel: nine points symmetric about a centre top at the origin.
    ''' </summary>
    Friend Sub CrotchPanel()

		Dim iCount As Integer
		' Ten elements are zeroed; the loop fills 0 to 8, and index 9 stays zero.
		ReDim XCoor(9)
		ReDim YCoor(9)
		ReDim BaseX(9)
		ReDim BaseY(9)
		
		Try
			
			Select Case udtGlobal.BodyType
				Case BodyTypes.Women 'BodyType
					GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
					LeotardInseam = INSEAMLENGTH(HipCir)
					
				Case BodyTypes.Men 'BodyType
					GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
					LeotardInseam = INSEAMLENGTH(HipCir)
					
				Case BodyTypes.Children 'BodyType
					GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
					LeotardInseam = INSEAMLENGTH(HipCir)
			End Select 'BodyType
			
			' A full quarter hip, without the 0.5 reduction used on the leotard pieces; HipCir 36
			' gives 9.
			FHip = HipCir / 4
			
			'-Point 0 Center Top
			BaseX(0) = 0
			BaseY(0) = 0
			'-Point 1 Center Front
			BaseX(1) = 0
			' Centre front and centre back sit Crotch above and below the origin.
			BaseY(1) = Crotch
			'-Point 2 Center Back
			BaseX(2) = 0
			BaseY(2) = -Crotch
			'-Point 3 
			BaseX(3) = FHip / 2
			' Points 3/4 sit HipDepth above the origin at half FHip, e.g. ±4.5.
			BaseY(3) = HipDepth
			'-Point 4 
			BaseX(4) = -(FHip / 2)
			BaseY(4) = HipDepth
			'-Point 5 
			BaseX(5) = FHip - 2.5
			' Points 5/6 sit HipDepth below at FHip - 2.5, e.g. ±6.5. This is half a unit wider
			' than the back leotard's 22/23 because FHip is larger here.
			BaseY(5) = -HipDepth
			'-Point 6 
			BaseX(6) = -(FHip - 2.5)
			BaseY(6) = -HipDepth
			'-Point 7
			BaseX(7) = LeotardInseam
			' Inseam points sit at the origin's level.
			BaseY(7) = 0
			'-Point 8
			BaseX(8) = -LeotardInseam
			BaseY(8) = 0
			
			'-Calculate all points
			For iCount = 0 To 8
				' ClientX/ClientY must reach index 8.
				XCoor(iCount) = ClientX(iCount) - BaseX(iCount)
				YCoor(iCount) = ClientY(iCount) - BaseY(iCount)
			Next iCount
			
		Catch ex As Exception
			Dim strFuncNm As String = System.Reflection.MethodBase.GetCurrentMethod.Name
			GeneralError(strFuncNm, ex)
		End Try
	End Sub

    ''' <summary>
    ''' Bodysuit front: a full-leg piece with knee and hem points. Array indices jump from 25 to 30
    ''' for the leg and crotch points.
    ''' </summary>
    Friend Sub BodysuitFront()

        ' 43 elements are zeroed; the loop fills 0 to 41, so indices 26 to 29 act as zero offsets
        ' and index 42 is not computed.
        ReDim XCoor(42)
        ReDim YCoor(42)
        ReDim BaseX(42)
        ReDim BaseY(42)

        Try

            Select Case udtGlobal.BodyType
                Case BodyTypes.Women 'BodyType
                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                    ' Ankle size is derived, not measured: HipCir 36 gives AnkleCir 7.2. Every
                    ' body type uses the same rule.
                    AnkleCir = HipCir / 5
                Case BodyTypes.Men 'BodyType
                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                    AnkleCir = HipCir / 5
                Case BodyTypes.Children 'BodyType
                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                    AnkleCir = HipCir / 5
            End Select 'BodyType

            '- Work off of Hip for straight rectangle
            FHip = HipCir / 4
            ' HipCir 36 gives FHip 9 and Fhip4 3.
            Fhip4 = FHip / 3

            '-Calculations
            Abd = (HipCir / 2 / 2) - 0.25
            ' Abd from the line above is a quarter hip less 0.25 (8.75 for HipCir 36), placed at
            ' half the hip depth.
            AbDepth = HipDepth / 2
            ' AnkleCir 7.2 gives Grain 7.2*1.48/2 = 5.328.
            Grain = ((AnkleCir * 1.48) / 2)
            ' Copies the knee depth so the leg points can use Kneedep.
            Kneedep = KneeDepth
            ' Hem width: 7.2/2 + 0.25 = 3.85.
            Fhem = ((AnkleCir) / 2) + 0.25
            ' A full quarter chest, without the 0.5 reduction used on the leotard front.
            FChest = ChestCir / 4
            ' A quarter unit inside FSW, where the leotard front uses half a unit.
            Chest = FSW - 0.25


            '-Set up points
            BustPt.X = BustApex / 2
            ' This piece reads the BustDepth field.
            BustPt.Y = Ff - BustDepth

            '-Point 0 Center Neck
            BaseX(0) = 0
            BaseY(0) = 0
            '-Point 1 Center Back
            BaseX(1) = 0
            BaseY(1) = 0
            '-Point 2 Center Front Waist
            BaseX(2) = 0
            BaseY(2) = Cf
            '-Point 3 Front Crotch
            BaseX(3) = 0
            ' The crotch point uses Crotch, not the CrotchLength that the leotard front uses.
            BaseY(3) = -Crotch
            '-Shoulder
            '-Point 4
            BaseX(4) = FShrise
            BaseY(4) = Ff
            '-Point 5
            BaseX(5) = -FShrise
            BaseY(5) = Ff
            '-Shoulder tuck points
            '-Point 6 Shoulder Tuck
            BaseX(6) = FShrise + 0.6875
            BaseY(6) = Cf + 0.8125
            '-Point 7 Shoulder Tuck
            BaseX(7) = -(FShrise + 0.6875)
            BaseY(7) = Cf + 0.8125
            '-Point 8 Front Shoulder Height
            BaseX(8) = FSW
            BaseY(8) = FShHt
            '-Point 9 Front Shoulder Height
            BaseX(9) = -FSW
            BaseY(9) = FShHt
            '-Point 10
            BaseX(10) = Chest
            BaseY(10) = ((Cf - Depth) / 2) + Depth
            '-Point 11
            BaseX(11) = -Chest
            BaseY(11) = ((Cf - Depth) / 2) + Depth
            '-Point 12 **NO POINT AT FRONT SIDEWAIST**
            BaseX(12) = FChest
            BaseY(12) = Depth
            '-Point 13
            BaseX(13) = -FChest
            BaseY(13) = Depth
            '-Point 14
            BaseX(14) = FChest - 2
            ' Points 14 to 17 use fixed heights of 2 and 0, and sit 2 inside the chest width.
            BaseY(14) = 2
            '-Point 15 Bust Cup Marker **NO POINT AT FRONT LEG**
            BaseX(15) = -(FChest - 2)
            BaseY(15) = 2
            '-Point 16
            BaseX(16) = FChest - 2
            BaseY(16) = 0
            '-Point 17
            BaseX(17) = -(FChest - 2)
            BaseY(17) = 0
            '-Point 18 
            BaseX(18) = Abd
            ' Abdomen points sit at ±Abd, half the hip depth down.
            BaseY(18) = -AbDepth
            '-Point 19
            BaseX(19) = -Abd
            BaseY(19) = -AbDepth
            '-Point 20 
            BaseX(20) = FHip
            BaseY(20) = -HipDepth
            '-Point 21
            BaseX(21) = -FHip
            BaseY(21) = -HipDepth
            '-Point 22
            BaseX(22) = FHip - Grain + (Grain / 2)
            ' The knee is FHip - Grain/2: 9 - 2.664 = 6.336.
            BaseY(22) = -Kneedep
            '-Point 23
            BaseX(23) = -(FHip - Grain + (Grain / 2))
            BaseY(23) = -Kneedep
            '-Point 24 Hip Cup Marker
            BaseX(24) = FHip - Grain + (Fhem / 2)
            ' The hem is centred on FHip - Grain = 3.672 and spans Fhem/2 = 1.925 each way, so
            ' this point lands at 5.597 and the inner one at 1.747.
            BaseY(24) = -Outseam
            '-Point 25
            BaseX(25) = -(FHip - Grain + (Fhem / 2))
            BaseY(25) = -Outseam
            '-Point 26 Large Dart
            BaseX(30) = FHip - Grain + (Grain / 2)
            BaseY(30) = -Kneedep
            '-Point 27 Large Dart
            BaseX(31) = -(FHip - Grain) + (Grain / 2)
            BaseY(31) = -Kneedep
            '-Point 28 Inseam
            BaseX(32) = FHip - Grain - (Fhem / 2)
            BaseY(32) = -Outseam
            '-Point 29 Inseam
            BaseX(33) = -(FHip - Grain - (Fhem / 2))
            BaseY(33) = -Outseam
            '-Point 30 **NO POINT AT FRONT LEG CREASE**
            BaseX(34) = 0 - (Fhip4 / 4) + 0.5
            BaseY(34) = 0 - Crotch + (Fhip4 / 4)
            '-Point 31 **NO POINT AT FRONT LEG CREASE**
            BaseX(35) = -(0 - (Fhip4 / 4)) + 0.5
            BaseY(35) = 0 - Crotch + (Fhip4 / 4)
            '-Point 32 
            BaseX(36) = -Fhip4
            ' Points at ±Fhip4 on the crotch level.
            BaseY(36) = 0 - Crotch
            '-Point 33 
            BaseX(37) = Fhip4
            BaseY(37) = 0 - Crotch
            '-Point 34 
            BaseX(38) = Fhip4 - 0.75
            ' 0.75 inside Fhip4 (2.25 for Fhip4 3) and one Fhip4 below the crotch.
            BaseY(38) = 0 - Crotch - Fhip4
            '-Point 35 
            BaseX(39) = -(Fhip4 - 0.75)
            BaseY(39) = 0 - Crotch - Fhip4
            '-Point 36 Bust Point
            BaseX(40) = BustPt.X
            ' The bust points reuse the BustPt computed above.
            BaseY(40) = BustPt.Y
            '-Point 37 Bust Point
            BaseX(41) = -BustPt.X
            BaseY(41) = BustPt.Y

            '-Calculate Nodes
            Dim X As Integer
            ' Loop fills indices 0 to 41.
            For X = 0 To 41
                '-Calculate all points
                XCoor(X) = ClientX(X) - BaseX(X)
                YCoor(X) = ClientY(X) - BaseY(X)
            Next


        Catch ex As Exception
            Dim strFuncNm As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strFuncNm, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Bodysuit back: the same leg layout as the front, using back widths derived from BChest, BHip
    ''' and Bhip2.
    ''' </summary>
    Friend Sub BodysuitBack()

        ' 41 elements are zeroed; the loop fills 0 to 39, so indices 26 to 29 act as zero offsets
        ' and index 40 is not computed.
        ReDim XCoor(40)
        ReDim YCoor(40)
        ReDim BaseX(40)
        ReDim BaseY(40)

        Try

            Select Case udtGlobal.BodyType
                Case BodyTypes.Women 'BodyType
                    GetWomenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                    AnkleCir = HipCir / 5
                Case BodyTypes.Men 'BodyType
                    GetMenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                    AnkleCir = HipCir / 5
                Case BodyTypes.Children 'BodyType
                    GetChildrenBaseValues(Cf, FrntShwd, FSlope, ShLth, ChestCir, UnderBust, BustDepth, BustApex, Cb, BackShwd, BSlope, NeckCir, WaistCir, Outseam, HipCir, HipDepth, KneeDepth, Crotch, ShWrist, BicepCir, WristCir, FShHt, BShHt, Ff, FSW, FShrise, Depth, CbWaist, CrotchLength)
                    AnkleCir = HipCir / 5
            End Select 'BodyType

            ' Full quarter chest for the back chest points.
            BChest = ChestCir / 4
            ' Neck points one unit above Cb, as on the leotard back.
            Fb = Cb + 1
            BSw = BackShwd / 2
            ' NeckCir 14 gives ±3.
            Neck = ((NeckCir / 2) - 1) / 2
            Blade = BSw - 0.75
            ' A true midpoint between Depth and BShHt (BShHt 16, Depth 8 gives 12), whereas
            ' LeotardBack uses 40% (11.2).
            Bladelvl = ((BShHt - Depth) / 2) + Depth
            BHip = HipCir / 4
            ' HipCir 36 gives BHip 9 and Bhip2 = 3 + 0.75 = 3.75.
            Bhip2 = BHip / 3 + 0.75

            '-Calculations
            Abd = (HipCir / 2 / 2) - 0.25
            AbDepth = HipDepth / 2
            Grain = ((AnkleCir * 1.48) / 2)
            Kneedep = KneeDepth
            ' Same formula as Fhem: 3.85 for HipCir 36.
            Bhem = ((AnkleCir) / 2) + 0.25


            '-Point 0 Center Neck
            BaseX(0) = 0
            BaseY(0) = 0
            '-Point 1 Center Back
            BaseX(1) = 0
            BaseY(1) = 0
            '-Point 2 Center Back Waist
            BaseX(2) = 0
            BaseY(2) = Cb
            '-Point 3 Back Crotch
            BaseX(3) = 0
            BaseY(3) = -Crotch
            'Neck
            '-Point 4
            BaseX(4) = -Neck
            BaseY(4) = Fb
            '-Point 5
            BaseX(5) = Neck
            BaseY(5) = Fb
            'This line create a curve that fills the V created on the back piece from setting the point.
            '-Point 6
            BaseX(6) = -Neck - 0.5
            BaseY(6) = Fb - 0.33
            '-Point 7
            BaseX(7) = Neck - 0.5
            BaseY(7) = Fb - 0.33
            'Shoulder Height
            '-Point 8
            BaseX(8) = -BSw
            BaseY(8) = BShHt
            '-Point 9
            BaseX(9) = BSw
            BaseY(9) = BShHt
            'Blade
            '-Point 10
            BaseX(10) = -Blade
            BaseY(10) = Bladelvl
            '-Point 11
            BaseX(11) = Blade
            BaseY(11) = Bladelvl
            '-Point 12 **NO POINT AT BACK SIDEWAIST**
            BaseX(12) = -BChest
            BaseY(12) = Depth
            '-Point 13
            BaseX(13) = BChest
            BaseY(13) = Depth
            '-Point 14
            BaseX(14) = -BChest - 1.5
            ' Points 14/15 sit at a fixed height of 2.
            BaseY(14) = 2
            '-Point 15 **NO POINT AT BACK LEG**
            BaseX(15) = BChest - 1.5
            BaseY(15) = 2
            'Set Back Darts
            '-Point 16
            BaseX(16) = -Abd
            ' Waist points use the abdomen width Abd at level 0.
            BaseY(16) = 0
            '-Point 17
            BaseX(17) = Abd
            BaseY(17) = 0
            '-Point 18
            BaseX(18) = -Abd - 0.5
            ' One unit below half the hip depth.
            BaseY(18) = -AbDepth - 1
            '-Point 19
            BaseX(19) = Abd - 0.5
            BaseY(19) = -AbDepth - 1
            '-Point 20 **HalfWay Back Leg Point**
            BaseX(20) = -BHip
            BaseY(20) = 0 - HipDepth
            '-Point 21 **HalfWay Back Leg Point**
            BaseX(21) = BHip
            BaseY(21) = 0 - HipDepth
            '-Point 22
            BaseX(22) = -(BHip - Grain + (Grain / 2))
            BaseY(22) = 0 - Kneedep
            '-Point 23
            BaseX(23) = BHip - Grain + (Grain / 2)
            BaseY(23) = 0 - Kneedep
            '-Point 24 
            BaseX(24) = -(BHip - Grain + (Bhem / 2))
            ' Outer hem point at ±(BHip - Grain + Bhem/2), on the Outseam level.
            BaseY(24) = 0 - Outseam
            '-Point 25
            BaseX(25) = BHip - Grain + (Bhem / 2)
            BaseY(25) = 0 - Outseam
            '-Point 26 Large Dart
            BaseX(30) = -(BHip - Grain) + (Grain / 2)
            BaseY(30) = 0 - Kneedep
            '-Point 27 Large Dart
            BaseX(31) = BHip - Grain + (Grain / 2)
            BaseY(31) = 0 - Kneedep
            '-Point 28 
            BaseX(32) = -(BHip - Grain - (Bhem / 2))
            BaseY(32) = 0 - Outseam
            '-Point 29 
            BaseX(33) = BHip - Grain - (Bhem / 2)
            BaseY(33) = 0 - Outseam
            '-Point 30 
            BaseX(34) = -(Bhip2 / 5)
            ' Bhip2 3.75 gives X = -0.75 and Y = -Crotch + 1.875 - 0.25 = -Crotch + 1.625.
            BaseY(34) = 0 - Crotch + (Bhip2 / 2) - 0.25


            '-Point 31 
            BaseX(35) = (Bhip2 / 5)
            BaseY(35) = 0 - Crotch + (Bhip2 / 2) - 0.25
            '-Point 32 
            BaseX(36) = Bhip2
            ' In this pair the even index is positive, unlike the other back pairs.
            BaseY(36) = 0 - Crotch
            '-Point 33 
            BaseX(37) = -Bhip2
            BaseY(37) = 0 - Crotch
            '-Point 34 
            BaseX(38) = -((Bhip2 / 2) - 0.5)
            ' Y is the midpoint between Crotch and Kneedep: Kneedep 22 and Crotch 10 give -16. X
            ' is -(1.875 - 0.5) = -1.375.
            BaseY(38) = 0 - (Kneedep - ((Kneedep - Crotch) / 2))
            '-Point 35 
            BaseX(39) = (Bhip2 / 2) - 0.5
            BaseY(39) = 0 - (Kneedep - ((Kneedep - Crotch) / 2))


            'Create Points
            Dim X As Integer
            ' ClientX/ClientY must reach index 39.
            For X = 0 To 39 Step +1
                XCoor(X) = ClientX(X) - BaseX(X)
                YCoor(X) = ClientY(X) - BaseY(X)
            Next X


        Catch ex As Exception
            ' The Sub returns normally after reporting, leaving whatever coordinates were already
            ' written.
            Dim strFuncNm As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(strFuncNm, ex)
        End Try
    End Sub

End Module
