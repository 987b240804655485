' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modCalcPantDarts

	Private dpP0 As Point2d
	Private dpP1 As Point2d
	Private LegLength As Double
	Private CbWaistPt As Point2d
	Private FWaist As Double
	Private FSideWaist As Point2d
	Private BSideWaist As Point2d
	Private FHip As Double
	Private BHip As Double
	Dim dAngle As Double
	Private BWaist As Double
	Private FMidHip As Point2d
	Private BMidHip As Point2d
	Private FSideHip As Point2d
	Private BSideHip As Point2d
	Private CfWaistPt As Point2d
	Private BCwd As Double
	Private FDart As Double
	Private RDart2, RDart3, LDart2, LDart3, RDart4, LDart4 As Point2d
	Dim FMidCrotch As Point2d
    Dim BMidCrotch As Point2d
	Private CenterWaist As Point2d
	Private BCrotchPt As Point2d
	Private FGrain As Double
	Private BGrain As Double
	Private FHem As Double
	Private BHem As Double
	Private FCrotchExt As Double
	Private BCrotchExt As Double
	Private FCrotchPt As Point2d
	Private LeftBot As Point2d
	Private RightBot As Point2d
	Private BDart As Double
	Private FCwd As Double
	Private SDart As Double
	Private Crotch As Double
	Private CbDartPt As Point2d
	Private Sideseam As Double
	Private CFront As Double
	Private CBack As Double
	Private FWaistLen As Double
	Private BWaistLen As Double
	Private FWaistLenBefore As Double = 0
	Private BWaistLenBefore As Double = 0
	Private WaistLen1 As Double
	Private WaistLen2 As Double
	Private WaistLen3 As Double
	Private WaistLen4 As Double

	''' <summary>
	''' Returns the front waistline length with the dart intakes left out, for 0 to 3 darts; any
	''' other count returns 0. Side effect: sets the module LegLength to one third of the span from
	''' the first dart's side leg to the side waist.
	''' </summary>
	Friend Function CalcFrontWaistLength(ByRef CfWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef FDart As Double) As Double
        Dim TmpPt As Point2d
		Dim RDart1 As Point2d
		Dim LDart1 As Point2d
		Dim RDart3 As Point2d
		Dim LDart3 As Point2d
		
		Dim RDart4 As Point2d
		Dim LDart4 As Point2d
		Dim DartPt4 As Point2d
		Dim DartPt123 As Point2d
		
		TmpPt.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
		TmpPt.Y = CfWaistPt.Y
		LegLength = LINELENGTH(TmpPt, FSideWaist) / 3
		
		Select Case udtStyle.NumFWaistDarts
			Case 0
				CalcFrontWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
			Case 1
				
				RDart1.X = CfWaistPt.X - udtSetting.FDartPosition
				RDart1.Y = CfWaistPt.Y
				LDart1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
				LDart1.Y = CfWaistPt.Y
				
				WaistLen1 = LINELENGTH(CfWaistPt, RDart1)
				WaistLen2 = LINELENGTH(LDart1, FSideWaist)
				
				' Example: CfWaistPt (-0.5, 40), FSideWaist (-9.25, 40), FDartPosition 3 and FDart
				' 0.75 give WaistLen1 3, LDart1.X -4.25 and WaistLen2 5, a total of 8. That is the
				' straight 8.75 less one dart.
				CalcFrontWaistLength = WaistLen1 + WaistLen2
			Case 2
				
				RDart1.X = CfWaistPt.X - udtSetting.FDartPosition
				RDart1.Y = CfWaistPt.Y
				LDart1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
				LDart1.Y = CfWaistPt.Y
				
				' Locate is given LegLength from TmpPt toward the side waist to center the second
				' dart.
				Call Locate(TmpPt, FSideWaist, LegLength, DartPt4)
				Call Locate(DartPt4, TmpPt, FDart / 2, RDart4)
				Call Locate(DartPt4, TmpPt, -(FDart / 2), LDart4)
				
				WaistLen1 = LINELENGTH(CfWaistPt, RDart1)
				WaistLen2 = LINELENGTH(LDart1, RDart4)
				WaistLen3 = LINELENGTH(LDart4, FSideWaist)
				
				CalcFrontWaistLength = WaistLen1 + WaistLen2 + WaistLen3
				
			Case 3
				
				RDart1.X = CfWaistPt.X - udtSetting.FDartPosition
				RDart1.Y = CfWaistPt.Y
				LDart1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
				LDart1.Y = CfWaistPt.Y
				
				Call Locate(TmpPt, FSideWaist, LegLength, DartPt4)
				Call Locate(DartPt4, TmpPt, FDart / 2, RDart4)
				Call Locate(DartPt4, TmpPt, -(FDart / 2), LDart4)
				
				' The third dart is centered LegLength in from the side waist, so the darts sit at
				' the thirds of the side span.
				Call Locate(FSideWaist, TmpPt, LegLength, DartPt123)
				Call Locate(DartPt123, TmpPt, FDart / 2, RDart3)
				Call Locate(DartPt123, TmpPt, -(FDart / 2), LDart3)
				
				WaistLen1 = LINELENGTH(CfWaistPt, RDart1)
				WaistLen2 = LINELENGTH(LDart1, RDart4)
				WaistLen3 = LINELENGTH(LDart4, RDart3)
				WaistLen4 = LINELENGTH(LDart3, FSideWaist)
				
				CalcFrontWaistLength = WaistLen1 + WaistLen2 + WaistLen3 + WaistLen4
				
		End Select
		
	End Function

    ''' <summary>
    ''' Back counterpart of CalcFrontWaistLength: X grows from CbWaistPt toward the side. With no
    ''' back darts the result stays 0, and GetPantDimensions only uses it when back darts exist.
    ''' Sets the module LegLength as a side effect.
    ''' </summary>
    Friend Function CalcBackWaistLength(ByRef CbWaistPt As Point2d, ByRef BSideWaist As Point2d, ByRef BDart As Double) As Double
        Dim TmpPt As Point2d
		Dim RDart1 As Point2d
		Dim LDart1 As Point2d
		Dim DartPt1 As Point2d
        Dim DartPt2 As Point2d
        Dim DartPt123 As Point2d
        Dim RDart2 As Point2d
		Dim LDart2 As Point2d
		Dim RDart3 As Point2d
		Dim LDart3 As Point2d
		
		
		TmpPt.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
		TmpPt.Y = CbWaistPt.Y
		LegLength = LINELENGTH(TmpPt, BSideWaist) / 3
		Dim WaistLen5 As Double, WaistLen6 As Double
		
		Select Case udtStyle.NumBWaistDarts
			Case 0
			Case 1
				
				RDart1.X = CbWaistPt.X + udtSetting.BDartPosition
				RDart1.Y = CbWaistPt.Y
				LDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
				LDart1.Y = CbWaistPt.Y
				
				WaistLen1 = LINELENGTH(CbWaistPt, RDart1)
				WaistLen2 = LINELENGTH(LDart1, BSideWaist)
				
				CalcBackWaistLength = WaistLen1 + WaistLen2
				
			Case 2
				
				Call Locate(TmpPt, BSideWaist, LegLength, DartPt2)
				Call Locate(DartPt2, TmpPt, -(BDart / 2), LDart2)
				Call Locate(DartPt2, TmpPt, BDart / 2, RDart2)
				
				DartPt1.X = DartPt2.X
				DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength
				
				' DartPt1 lies straight below the second dart's center, LBDartLength under the
				' center back waist. When the waist slopes, the two legs reach it with different
				' lengths, so their difference is passed to Locate to shift LDart2 along its leg
				' toward DartPt1.
				WaistLen5 = LINELENGTH(LDart2, DartPt1)
				WaistLen6 = LINELENGTH(RDart2, DartPt1)
				WaistLen5 = WaistLen6 - WaistLen5
				Call Locate(LDart2, DartPt1, -WaistLen5, LDart2)
				
				RDart1.X = CbWaistPt.X + udtSetting.BDartPosition
				RDart1.Y = CbWaistPt.Y
				LDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
				LDart1.Y = CbWaistPt.Y
				
				WaistLen1 = LINELENGTH(CbWaistPt, RDart1)
				WaistLen2 = LINELENGTH(LDart1, RDart2)
				WaistLen3 = LINELENGTH(LDart2, BSideWaist)
				
				CalcBackWaistLength = WaistLen1 + WaistLen2 + WaistLen3
				
			Case 3
				
                Call Locate(TmpPt, BSideWaist, LegLength, DartPt2)
				Call Locate(DartPt2, TmpPt, -(BDart / 2), LDart2)
				Call Locate(DartPt2, TmpPt, BDart / 2, RDart2)
				
				DartPt1.X = DartPt2.X
				DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength
				
				WaistLen5 = LINELENGTH(LDart2, DartPt1)
				WaistLen6 = LINELENGTH(RDart2, DartPt1)
				WaistLen5 = WaistLen6 - WaistLen5
				Call Locate(LDart2, DartPt1, -WaistLen5, LDart2)
				
				Call Locate(BSideWaist, TmpPt, LegLength, DartPt123)
                Call Locate(DartPt123, BSideWaist, -(BDart / 2), LDart3)
                Call Locate(DartPt123, BSideWaist, BDart / 2, RDart3)

                RDart1.X = CbWaistPt.X + udtSetting.BDartPosition
                RDart1.Y = CbWaistPt.Y
				LDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
                LDart1.Y = CbWaistPt.Y

                WaistLen1 = LINELENGTH(CbWaistPt, RDart1)
                WaistLen2 = LINELENGTH(LDart1, RDart2)
                WaistLen3 = LINELENGTH(LDart2, LDart3)
                WaistLen4 = LINELENGTH(RDart3, BSideWaist)

                CalcBackWaistLength = WaistLen1 + WaistLen2 + WaistLen3 + WaistLen4

        End Select
		
    End Function

    ''' <summary>
    ''' The fold point is the middle of the dart opening raised 1/8. It is joined to both legs, and
    ''' the dart center line is drawn from it to the apex. The MidDart argument is output only; its
    ''' incoming value is discarded.
    ''' </summary>
    Friend Sub TrueFirstFrontDart(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef MidDart As Point2d, ByRef DartPt1 As Point2d)

        MidDart = LocateMid1(RDart1, LDart1)
        MidDart.Y = MidDart.Y + 1 / 8
        AddLineBP(MidDart, RDart1)
        AddLineBP(MidDart, LDart1)
        DrawDartCenter(MidDart, DartPt1)
    End Sub

    Friend Sub TrueSecondFrontDart(ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef MidDart2 As Point2d, ByRef DartPt2 As Point2d)

        MidDart2 = LocateMid1(RDart2, LDart2)
        MidDart2.Y = MidDart2.Y + 1 / 8
        AddLineBP(MidDart2, RDart2)
        AddLineBP(MidDart2, LDart2)
        DrawDartCenter(MidDart2, DartPt2)
    End Sub

    ''' <summary>
    ''' Same truing as the front: the MidDart2 argument is output only.
    ''' </summary>
    Friend Sub TrueFirstBackDart(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef MidDart2 As Point2d, ByRef DartPt1 As Point2d)

        MidDart2 = LocateMid1(RDart1, LDart1)
        MidDart2.Y = MidDart2.Y + 1 / 8
        AddLineBP(MidDart2, RDart1)
        AddLineBP(MidDart2, LDart1)
        DrawDartCenter(MidDart2, DartPt1)
    End Sub

    Friend Sub TrueSecondBackDart(ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef MidDart2 As Point2d, ByRef DartPt2 As Point2d)

        MidDart2 = LocateMid1(RDart2, LDart2)
        MidDart2.Y = MidDart2.Y + 1 / 8
        AddLineBP(MidDart2, RDart2)
        AddLineBP(MidDart2, LDart2)
        DrawDartCenter(MidDart2, DartPt2)
    End Sub

    Friend Sub TrueThirdBackDart(ByRef RDart3 As Point2d, ByRef LDart3 As Point2d, ByRef MidDart3 As Point2d, ByRef DartPt3 As Point2d)

        MidDart3 = LocateMid1(RDart3, LDart3)
        MidDart3.Y = MidDart3.Y + 1 / 8
        AddLineBP(MidDart3, RDart3)
        AddLineBP(MidDart3, LDart3)
        DrawDartCenter(MidDart3, DartPt3)

    End Sub

	''' <summary>
	''' Computes the woven pant draft. Center front is at X = 0 and the front piece runs to negative
	''' X. The back piece runs from -gdBodyWidth toward positive X. Y falls from the waist level
	''' gdSideseam. Callers pass the module fields as the ByRef arguments, so every call rewrites
	''' the shared points. FHip, BHip, Crotch and the other module doubles are set directly.
	''' </summary>
	Friend Sub GetPantDimensions(ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d, ByRef FMidHip As Point2d, ByRef BMidHip As Point2d, ByRef FSideHip As Point2d, ByRef BSideHip As Point2d, ByRef FCrotchPt As Point2d, ByRef BCrotchPt As Point2d, ByRef FMidCrotch As Point2d, ByRef BMidCrotch As Point2d, ByRef FWaist As Double, ByRef BWaist As Double, ByRef FGrain As Double, ByRef BGrain As Double, ByRef FHem As Double, ByRef BHem As Double, ByRef FCrotchExt As Double, ByRef BCrotchExt As Double, ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)
		Dim NOW As Double
		Dim NH As Double
		Dim ChangeLegth As Double
		
		' A zero LowWaist is replaced by the waist circumference in the shared settings, so later
		' calls see the filled-in value.
		If udtSetting.LowWaist = 0 Then
			udtSetting.LowWaist = udtMeas.WaistCir
		End If
		
		
		With udtSetting
			
			NH = .HipDepth
			
			Select Case giGarmentType
				
				Case 5 'carbon copy from Circular skirt without sideseam values
					
					GetHip(FHip, BHip)
					GetWaist(FWaist, BWaist)
					
					FCwd = udtMeas.BustPoint
					BCwd = .BTorsoDartPosition
					
					Sideseam = gdSideseam
					' Type 5 sets the center front 1/8 and the center back 1/4 below the side seam
					' level. Example: 40 gives 39.875 and 39.75.
					CFront = Sideseam - (1 / 8)
					CBack = Sideseam - (1 / 4)
					
				Case Else
					
					' Example: LowWaist 30 and WaistEase 1 give 7.75 for each quarter.
					FWaist = (.LowWaist + .WaistEase) / 4
					BWaist = (.LowWaist + .WaistEase) / 4
					
					' SSMove moves width between front and back, and their sum never changes.
					' Example: SSMove 0.5 turns 7.75 and 7.75 into 8.25 front and 7.25 back. Zero
					' leaves both as they are.
					If .SSMove = 0 Then
					ElseIf .SSMove > 0 Then   'move ss forward
						FWaist = FWaist + .SSMove
						BWaist = BWaist - .SSMove
					ElseIf .SSMove < 0 Then  'Move ss back
						FWaist = FWaist + .SSMove
						BWaist = BWaist + System.Math.Abs(.SSMove)
					End If
					
					FHip = (udtMeas.HipCir + .HipEase) / 4
					BHip = (udtMeas.HipCir + .HipEase) / 4
					
					If .SSMove = 0 Then
					ElseIf .SSMove > 0 Then   'move ss forward
						FHip = FHip + .SSMove
						BHip = BHip - .SSMove
					ElseIf .SSMove < 0 Then  'Move ss back
						FHip = FHip + .SSMove
						BHip = BHip + System.Math.Abs(.SSMove)
					End If
					
					CFront = gdSideseam
					CBack = gdSideseam
					Sideseam = CFront
			End Select
			
			' Published after the side seam move, so the globals carry the shifted widths.
			gdFrontHip = FHip
			gdBackHip = BHip
			' Crotch cut 3 takes its front extension from the JEANSCROTCH hip table instead of the
			' hip ratio.
			Select Case udtStyle.CrotchCut
				
				Case 1 'Semi Fit
					FCrotchExt = (FHip * gdFCrotch) + .FCrotchExt
					BCrotchExt = (BHip * gdBCrotch) - 0.75 + .BCrotchExt
					
				Case 2 'Easy
					FCrotchExt = (FHip * gdFCrotch) + .FCrotchExt
					BCrotchExt = (BHip * gdBCrotch) + .BCrotchExt
					
				Case 3 'Extreme
					FCrotchExt = JEANSCROTCH() + .FCrotchExt
					BCrotchExt = (BHip * gdBCrotch) - 1 + .BCrotchExt
					
				Case Else 'Regular Fit
					FCrotchExt = (FHip * gdFCrotch) + .FCrotchExt
					BCrotchExt = (BHip * gdBCrotch) - 0.75 + .BCrotchExt

            End Select

            ' Culottes use the regular formulas whatever the crotch cut is.
            Select Case udtStyleText.LStyle
                Case "Culottes"
                    FCrotchExt = (FHip * gdFCrotch) + .FCrotchExt
                    BCrotchExt = (BHip * gdBCrotch) - 0.75 + .BCrotchExt
            End Select

            ' NOW is the combined width at thigh level: both quarter hips plus both crotch
            ' extensions. When it falls short of the thigh circumference plus the allowance for
            ' the cut, half the shortfall goes to each extension. A width that is already large
            ' enough is never reduced. Example, Regular fit: FHip 10, BHip 10, extensions 2 and 3
            ' and thigh 23 give NOW 25 against 26.5, so each extension grows by 0.75.
            NOW = FHip + BHip + (FCrotchExt + BCrotchExt)
	
            Select Case udtStyleText.LStyle
                Case "Classic Jeans"
                    ' Classic Jeans always test against a 1.5 allowance, whatever CrotchCut holds.
                    ChangeLegth = NOW - (gdThighCir + 1.5)
                    If NOW < gdThighCir + 1.5 Then
                        FCrotchExt = FCrotchExt + System.Math.Abs(ChangeLegth / 2)
                        BCrotchExt = BCrotchExt + System.Math.Abs(ChangeLegth / 2)
                    End If
                Case Else
                    Select Case udtStyle.CrotchCut

                        Case 1 'Semi Fit
                            ChangeLegth = NOW - (gdThighCir + 2.5)
                            If NOW < gdThighCir + 2.5 Then
                                FCrotchExt = FCrotchExt + System.Math.Abs(ChangeLegth / 2)
                                BCrotchExt = BCrotchExt + System.Math.Abs(ChangeLegth / 2)
                            End If

                        Case 2 'Easy
                            ChangeLegth = NOW - (gdThighCir + 3.5)
                            If NOW < gdThighCir + 3.5 Then
                                FCrotchExt = FCrotchExt + System.Math.Abs(ChangeLegth / 2)
                                BCrotchExt = BCrotchExt + System.Math.Abs(ChangeLegth / 2)
                            End If

                        Case 3 'Extreme
                            ChangeLegth = NOW - (gdThighCir + 2)
                            If NOW < gdThighCir + 2 Then
                                FCrotchExt = FCrotchExt + System.Math.Abs(ChangeLegth / 2)
                                BCrotchExt = BCrotchExt + System.Math.Abs(ChangeLegth / 2)
                            End If

                        Case Else 'Regular Fit
                            ChangeLegth = NOW - (gdThighCir + 3.5)
                            If NOW < gdThighCir + 3.5 Then
                                FCrotchExt = FCrotchExt + System.Math.Abs(ChangeLegth / 2)
                                BCrotchExt = BCrotchExt + System.Math.Abs(ChangeLegth / 2)
                            End If
                    End Select
            End Select
			
			
			
			
			'Pant grainline
			FGrain = (FHip + FCrotchExt) / 2
			' gdBodyWidth cancels out, leaving (BCrotchExt + BHip) / 2. On the front, FHip 10 and
			' FCrotchExt 2 put the grain at 6.
			BGrain = (gdBodyWidth + BCrotchExt - (gdBodyWidth - BHip)) / 2
			
			' Only types 1 and 6 recompute the crotch widths here. Type 5 took them from BustPoint
			' and BTorsoDartPosition, and other types keep the module values left from before.
			Select Case giGarmentType
				Case 1, 6
					FCwd = FHip - FGrain
					BCwd = BHip - BGrain
			End Select
			
			' The two hems sum to PantHemCir, with the back half an inch wider. Example: 16 gives
			' 7.75 front and 8.25 back.
			FHem = .PantHemCir / 2 - 0.25
			BHem = .PantHemCir / 2 + 0.25
			'Front lower back
			If .SSMove = 0 Then
			ElseIf .SSMove > 0 Then 'move ss forward
				FHem = FHem + .SSMove
				BHem = BHem - .SSMove
			ElseIf .SSMove < 0 Then 'Move ss back
				FHem = FHem + .SSMove
                BHem = BHem + System.Math.Abs(.SSMove)
			End If
			
			
			' This must come before the waist points are placed, because they are pulled in by
			' FDart, BDart and SDart.
			Call CalcPantDartUptake(FDart, BDart, SDart)
			Select Case giGarmentType
				
				Case 5 'carbon copy from Circular skirt without sideseam values
					CfWaistPt.X = 0
					CfWaistPt.Y = gdSideseam
					
					CbWaistPt.X = -gdBodyWidth
					CbWaistPt.Y = gdSideseam
					
					FSideWaist.X = -(FHip - (3 / 4))
					FSideWaist.Y = gdSideseam
					
					BSideWaist.X = -(gdBodyWidth - (BHip - (3 / 4)))
					BSideWaist.Y = gdSideseam
					
					Crotch = gdCrotchDepth + .CrotchEase
					
					FCrotchPt.X = FCrotchExt
					FCrotchPt.Y = FSideWaist.Y - Crotch
					
					BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
					BCrotchPt.Y = BSideWaist.Y - Crotch
					
					FMidHip.X = 0
					FMidHip.Y = gdSideseam - (NH / 2)
					
					BMidHip.X = -gdBodyWidth
					BMidHip.Y = gdSideseam - (NH / 2)
					
				Case Else
					
					' Example: FHip 10 and SDart 0.9 put FSideWaist.X at -9.1. CfWaistPt.X is
					' simply -FDart.
					CfWaistPt.X = -FDart
					CfWaistPt.Y = CFront
					
					CbWaistPt.X = -(gdBodyWidth - BDart)
					CbWaistPt.Y = CBack
					
					FSideWaist.X = -(FHip - SDart)
					FSideWaist.Y = Sideseam
					
					BSideWaist.X = -(gdBodyWidth - (BHip - SDart))
					BSideWaist.Y = Sideseam
					
					Crotch = gdCrotchDepth + .CrotchEase
					
					FCrotchPt.X = FCrotchExt
					FCrotchPt.Y = FSideWaist.Y - Crotch
					
					BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
					BCrotchPt.Y = BSideWaist.Y - Crotch
					
					FMidHip.X = 0
					FMidHip.Y = FSideWaist.Y - NH
					
					BMidHip.X = CbWaistPt.X
					BMidHip.Y = BSideWaist.Y - NH
			End Select
			
			' The side hips sit at full width, HipDepth below the side waist level as it is before
			' any drop.
			FSideHip.X = -FHip
			FSideHip.Y = FSideWaist.Y - .HipDepth
			
			BSideHip.X = -(gdBodyWidth - BHip)
			BSideHip.Y = BSideWaist.Y - .HipDepth
			
			' Drops apply only to types 1 and 6, and only when non-zero, so an unset value leaves
			' the points in place. FMidHip still holds its first position here; it is relocated
			' further down.
			Select Case giGarmentType
				Case 1, 6
					If .CfDrop <> 0 Then
						Call Locate(CfWaistPt, FMidHip, .CfDrop, CfWaistPt)
					End If
					
					If .CbDrop <> 0 Then
						Call Locate(CbWaistPt, BMidHip, .CbDrop, CbWaistPt)
					End If
					
					' Exact equality holds only when SDart is 0, which puts the side waist
					' straight above the side hip. Both sides then drop straight down by SsDrop.
					' Otherwise LocatePtArc places each side waist using a helper point 1/4 above
					' its side hip.
					If FSideWaist.X = FSideHip.X Then 'use straight lines
						If .SsDrop <> 0 Then
							FSideWaist.Y = FSideWaist.Y - .SsDrop
							BSideWaist.Y = BSideWaist.Y - .SsDrop
						End If
					Else 'use intersecting arcs
						If .SsDrop <> 0 Then
							dpP0.X = FSideHip.X
							dpP0.Y = FSideHip.Y + (1 / 4)
							Call LocatePtArc(FSideWaist, dpP0, FSideHip, .SsDrop, FSideWaist)
							
							dpP0.X = BSideHip.X
							dpP0.Y = BSideHip.Y + (1 / 4)
							Call LocatePtArc(BSideWaist, dpP0, BSideHip, .SsDrop, BSideWaist)
						End If
					End If
			End Select
			
			Select Case giGarmentType
				Case 5
					Call Locate(FMidHip, CfWaistPt, -1 / 4, FMidCrotch)
					Call Locate(BMidHip, CbWaistPt, -1 / 4, BMidCrotch)
				' The toddlers' pants (14) take their mid hip and mid crotch points here as the pants do.
				Case 1, 6, 14
					
					FWaistLen = CalcFrontWaistLength(CfWaistPt, FSideWaist, FDart)
					BWaistLen = CalcBackWaistLength(CbWaistPt, BSideWaist, BDart)
					
					' The waist lengths measured with darts rarely equal the targets exactly, so
					' this branch usually runs. The excess is spread evenly over the darts.
					' Example: FWaistLen 8.5 against FWaist 7.75 with two front darts adds 0.375
					' to each. FDart changes after CfWaistPt was placed with the old value, and
					' the drawing routines use the new one.
					If FWaistLen <> FWaist Or BWaistLen <> BWaist Then
						If udtStyle.NumFWaistDarts > 0 Then
							FDart = FDart + ((FWaistLen - FWaist) / udtStyle.NumFWaistDarts)
						Else
							FDart = FWaistLen - FWaist
							CfWaistPt.X = CfWaistPt.X - FDart
						End If
						
						' BDart is only adjusted when back darts exist. CalcBackWaistLength
						' returns 0 without them, so that value is never used here.
						If udtStyle.NumBWaistDarts > 0 Then
							BDart = BDart + ((BWaistLen - BWaist) / udtStyle.NumBWaistDarts)
						End If
                    End If

                    ' Pull On discards the dart shifts: the centers go back to 0 and -gdBodyWidth,
                    ' and the side waists sit straight above the side hips. LWaist 3 does the
                    ' same, 4 resets only the back center and 7 only the front.
                    Select Case udtStyleText.LStyle
                        Case "Pull On"
                            CfWaistPt.X = 0
                            CbWaistPt.X = -(gdBodyWidth)
                            ' should be the same points as side hip
                            FSideWaist.X = FSideHip.X
                            BSideWaist.X = BSideHip.X
                    End Select

                    Select Case udtStyle.LWaist
                        Case 3 'Pull On
                            CfWaistPt.X = 0
                            CbWaistPt.X = -(gdBodyWidth)
                            ' should be the same points as side hip
                            FSideWaist.X = FSideHip.X
                            BSideWaist.X = BSideHip.X
                        Case 4
                            CbWaistPt.X = -(gdBodyWidth)
                        Case 7
                            CfWaistPt.X = 0
                    End Select
                    
                    ' This runs after every waist move, so the mid crotch points use the final
                    ' center waist points. FMidHip is relocated from FSideHip with the full FHip.
                    Call Locate(FSideHip, FMidHip, FHip, FMidHip)
					Call Locate(FMidHip, CfWaistPt, -1 / 4, FMidCrotch)
					
					Call Locate(BSideHip, BMidHip, BHip, BMidHip)
					Call Locate(BMidHip, CbWaistPt, -1 / 4, BMidCrotch)
					
					FMidHip.X = FMidHip.X + udtSetting.FCrotchWidth
					FMidHip.Y = FMidHip.Y + udtSetting.FCrotchHeight
					FMidCrotch.X = FMidCrotch.X + udtSetting.FCrotchWidth
					FMidCrotch.Y = FMidCrotch.Y + udtSetting.FCrotchHeight
					BMidHip.X = BMidHip.X + udtSetting.BCrotchWidth
					BMidHip.Y = BMidHip.Y + udtSetting.BCrotchHeight
					BMidCrotch.X = BMidCrotch.X + udtSetting.BCrotchWidth
					BMidCrotch.Y = BMidCrotch.Y + udtSetting.BCrotchHeight
				Case Else
			End Select
			
            ' Snaps both side waists onto the side hip X and moves each center waist outward by
            ' the same horizontal distance, so the center-to-side span keeps its width. Example:
            ' FSideHip.X -10, FSideWaist.X -9.25 and CfWaistPt.X -0.5 become -10, -10 and -1.25,
            ' and the span stays 8.75. This runs for every garment type, after the mid crotch
            ' points were placed.
            If udtStyleText.LStyle = "Boyfriend" Or udtStyleText.LStyle = "No Ss Boyfriend" Then

                Dim tmpFSSx As Double, tmpBSSx As Double
                tmpFSSx = System.Math.Abs(FSideHip.X - FSideWaist.X)
                tmpBSSx = System.Math.Abs(BSideHip.X - BSideWaist.X)

                ' should be the same points as side hip
                FSideWaist.X = FSideHip.X
                BSideWaist.X = BSideHip.X
                ' Waist End X coordinates need to change with side waist points
                CfWaistPt.X = CfWaistPt.X - tmpFSSx
                CbWaistPt.X = CbWaistPt.X + tmpBSSx

            End If

		End With
		
	End Sub

	''' <summary>
	''' Recomputes all dimensions, then draws the front waist with one dart. LWaist 5 and 11 draw
	''' the waistline as markings and build a band; only other values true the dart. gdFWaistLength
	''' leaves out the dart intake.
	''' </summary>
	Friend Sub DrawOneFrontPantDart(ByRef FSideWaist As Point2d, ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d)
		
		Dim MidDart As Point2d
		Dim LPt As Point2d

		Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		
		'define three dart points
		RDart1.X = CfWaistPt.X - udtSetting.FDartPosition
		RDart1.Y = CfWaistPt.Y
		
		DartPt1.X = CfWaistPt.X - (udtSetting.FDartPosition + (FDart / 2))
		DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
		
		LDart1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
		LDart1.Y = CfWaistPt.Y
		
		If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then
			DrawMarkings(CfWaistPt, RDart1)
		Else
			AddLineBP(CfWaistPt, RDart1)
		End If
		
		WaistLen1 = LINELENGTH(CfWaistPt, RDart1)
		
		Call DrawDartLeg(RDart1, DartPt1)
		Call DrawDartLeg(DartPt1, LDart1)
		
		' Wrap Pants push the side hip and side waist out by half a front hip. Example: FSideHip.X
		' -10 with FHip 10 becomes -15. GetHip overwrites the module FHip and BHip.
		Select Case udtStyleText.LStyle
			Case "Wrap Pants"
				Call GetHip(FHip, BHip)
				FSideHip.X = -((System.Math.Abs(FSideHip.X)) + (FHip / 2))
				FSideWaist.X = FSideHip.X
		End Select
		
		LPt.X = FSideWaist.X + (1 / 4)
		LPt.Y = FSideWaist.Y - (1 / 20)
		
		If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then
			DrawMarkings(LDart1, FSideWaist)
		Else
			AddLineBP(LDart1, FSideWaist)
		End If
		
		gdFWaistLength = WaistLen1 + LINELENGTH(LDart1, FSideWaist)
		
		If udtStyle.LWaist = 5 Then
			If udtStyleText.LStyle = "Boyfriend" Or udtStyleText.LStyle = "No Ss Boyfriend" Then
				' Boyfriend side seams are straight, so the band depth is laid along the seam.
				' Other styles use the arc through a point 1/4 above the side hip. LWaist 5 uses a
				' fixed depth of 2.5 and LWaist 11 uses WaistbandWidth.
				Call Locate(FSideWaist, FSideHip, 2.5, LeftBot)
			Else
				LPt.X = FSideHip.X
				LPt.Y = FSideHip.Y + (1 / 4)
				
				Call LocatePtArc(FSideWaist, LPt, FSideHip, 2.5, LeftBot)
			End If
			
			Call Locate(CfWaistPt, FMidHip, 2.5, RightBot)
			' Sets the band's lower edge at center front level with its lower edge at the side.
			RightBot.Y = LeftBot.Y
			
			Call DrawPantsFrontHighWaist(RDart1, LDart1, CfWaistPt, RightBot, FSideWaist, LeftBot)
		End If
		
		If udtStyle.LWaist = 11 Then
			If udtStyleText.LStyle = "Boyfriend" Or udtStyleText.LStyle = "No Ss Boyfriend" Then
				Call Locate(FSideWaist, FSideHip, udtSetting.WaistbandWidth, LeftBot)
			Else
				LPt.X = FSideHip.X
				LPt.Y = FSideHip.Y + (1 / 4)
				
				Call LocatePtArc(FSideWaist, LPt, FSideHip, udtSetting.WaistbandWidth, LeftBot)
			End If
			
			RightBot.Y = LeftBot.Y
			
            Call Locate(CfWaistPt, FMidHip, udtSetting.WaistbandWidth, RightBot)
			
			Call DrawPantsFrontFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, CfWaistPt, RightBot, FSideWaist, LeftBot)
		End If
		
		
        If udtStyle.LWaist <> 5 And udtStyle.LWaist <> 11 Then
            Call TrueFirstFrontDart(RDart1, LDart1, MidDart, DartPt1)
        End If


    End Sub

    Friend Sub DrawTwoFrontPantDarts(ByRef FSideWaist As Point2d, ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d, ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d)
		
		Dim MidDart As Point2d
		Dim LPt As Point2d
		
		Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		
		'define three dart points
		RDart1.X = CfWaistPt.X - udtSetting.FDartPosition
		RDart1.Y = CfWaistPt.Y
		
		DartPt1.X = CfWaistPt.X - (udtSetting.FDartPosition + (FDart / 2))
		DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
		
		LDart1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
		LDart1.Y = CfWaistPt.Y
		
		'use a point between the back and front darts to calc the pt used to locate either side of the front darts
		LPt.X = DartPt1.X
		LPt.Y = LDart1.Y
		MidDart = LocateMid1(LPt, FSideWaist)
		
		Call Locate(MidDart, LDart1, FDart / 2, RDart2)
		Call Locate(MidDart, LDart1, -(FDart / 2), LDart2)
		
		Call Locate(MidDart, LDart1, udtSetting.LFDartLength - 1 / 4, DartPt2)
		Call LinePt(MidDart, DartPt2, udtSetting.LFDartLength - (1 / 4), -gdRAngle, DartPt2)
		
		If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then
			DrawMarkings(CfWaistPt, RDart1)
		Else
			AddLineBP(CfWaistPt, RDart1)
		End If
		
		WaistLen1 = LINELENGTH(CfWaistPt, RDart1)
		
		Call DrawDartLeg(RDart1, DartPt1)
        Call DrawDartLeg(DartPt1, LDart1)
        
        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then
			DrawMarkings(LDart1, RDart2)
		Else
			AddLineBP(LDart1, RDart2)
		End If
		
		WaistLen2 = LINELENGTH(LDart1, RDart2)
		
		Call DrawDartLeg(RDart2, DartPt2)
		Call DrawDartLeg(LDart2, DartPt2)
		
		Select Case udtStyleText.LStyle
			Case "Wrap Pants"
				Call GetHip(FHip, BHip)
				FSideHip.X = -((System.Math.Abs(FSideHip.X)) + (FHip / 2))
				FSideWaist.X = FSideHip.X
		End Select
		
		LPt.X = FSideWaist.X + (1 / 4)
		LPt.Y = FSideWaist.Y - (1 / 20)
		
		If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then
			DrawMarkings(LDart2, FSideWaist)
		Else
			AddLineBP(LDart2, FSideWaist)
		End If
		
		gdFWaistLength = WaistLen1 + WaistLen2 + LINELENGTH(LDart2, FSideWaist)
		
		If udtStyle.LWaist = 11 Then
			LPt.X = FSideHip.X
			LPt.Y = FSideHip.Y + (1 / 4)
			
            Call LocatePtArc(FSideWaist, LPt, FSideHip, udtSetting.WaistbandWidth, LeftBot)
			
            Call Locate(CfWaistPt, FMidHip, udtSetting.WaistbandWidth, RightBot)
			
			Call DrawPantsFrontFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, CfWaistPt, RightBot, FSideWaist, LeftBot)
		End If

        If udtStyle.LWaist <> 5 And udtStyle.LWaist <> 11 Then
            ' TrueFirstFrontDart overwrites MidDart, so the second call does not depend on the
            ' midpoint computed above.
            Call TrueFirstFrontDart(RDart1, LDart1, MidDart, DartPt1)
            Call TrueSecondFrontDart(RDart2, LDart2, MidDart, DartPt2)
        End If

    End Sub

	Friend Sub DrawThreeFrontPantDarts(ByRef FSideWaist As Point2d, ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d, ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d, ByRef RDart3 As Point2d, ByRef LDart3 As Point2d, ByRef DartPt3 As Point2d)
		
		Dim TmpPt As Point2d
		Dim MidDart As Point2d
		Dim LPt As Point2d
		
		Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		
		'define three dart points
		RDart1.X = CfWaistPt.X - udtSetting.FDartPosition
		RDart1.Y = CfWaistPt.Y
		
		DartPt1.X = CfWaistPt.X - (udtSetting.FDartPosition + (FDart / 2))
		DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
		
		LDart1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
		LDart1.Y = CfWaistPt.Y
		
		'use a point between the back and front darts to calc the pt used to locate either side of the front darts
		LPt.X = DartPt1.X
		LPt.Y = LDart1.Y
		
		' The span from the first dart's center to the side waist is cut in thirds, with TmpPt at
		' one third and MidDart at two thirds. Example: a span of 6 puts the dart centers 2 and 4
		' from LPt.
		Dim DisLPtFSS As Double = LINELENGTH(LPt, FSideWaist)
		Call Locate(LPt, FSideWaist, DisLPtFSS / 3, TmpPt)
		
		Call Locate(TmpPt, LDart1, FDart / 2, RDart2)
		Call Locate(TmpPt, LDart1, -(FDart / 2), LDart2)
		Call Locate(TmpPt, LDart1, udtSetting.LFDartLength - (1 / 4), DartPt2)
		Call LinePt(TmpPt, DartPt2, udtSetting.LFDartLength - (1 / 4), -gdRAngle, DartPt2)
		
		Call Locate(TmpPt, FSideWaist, DisLPtFSS / 3, MidDart)
		Call Locate(MidDart, LDart2, FDart / 2, RDart3)
		Call Locate(MidDart, LDart2, -(FDart / 2), LDart3)
		Call Locate(MidDart, LDart2, udtSetting.LFDartLength - (1 / 2), DartPt3)
		Call LinePt(MidDart, DartPt3, udtSetting.LFDartLength - (1 / 2), -gdRAngle, DartPt3)
		
		If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then
			DrawMarkings(CfWaistPt, RDart1)
		Else
			AddLineBP(CfWaistPt, RDart1)
		End If
		
		WaistLen1 = LINELENGTH(CfWaistPt, RDart1)
		
		Call DrawDartLeg(RDart1, DartPt1)
		Call DrawDartLeg(DartPt1, LDart1)
		
		If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then
			DrawMarkings(LDart1, RDart2)
		Else
			AddLineBP(LDart1, RDart2)
		End If
		
		WaistLen2 = LINELENGTH(LDart1, RDart2)
		
		Call DrawDartLeg(RDart2, DartPt2)
		Call DrawDartLeg(LDart2, DartPt2)
		
		If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then
			DrawMarkings(LDart2, RDart3)
		Else
			AddLineBP(LDart2, RDart3)
		End If
		
		WaistLen3 = LINELENGTH(LDart2, RDart3)
		
		Call DrawDartLeg(RDart3, DartPt3)
		Call DrawDartLeg(LDart3, DartPt3)
		
		'Front lower back
        Select Case udtStyleText.LStyle
            Case "Wrap Pants"
                Call GetHip(FHip, BHip)
                FSideHip.X = -((System.Math.Abs(FSideHip.X)) + (FHip / 2))
                FSideWaist.X = FSideHip.X
        End Select
		
		If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then
			DrawMarkings(LDart3, FSideWaist)
		Else
			AddLineBP(LDart3, FSideWaist)
		End If
		
		gdFWaistLength = WaistLen1 + WaistLen2 + WaistLen3 + LINELENGTH(LDart3, FSideWaist)
		
		If udtStyle.LWaist = 11 Then
			dpP1.X = FSideHip.X
			dpP1.Y = FSideHip.Y + (1 / 4)
			
            Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.WaistbandWidth, LeftBot)
			
            Call Locate(CfWaistPt, FMidHip, udtSetting.WaistbandWidth, RightBot)
			
			Call DrawPantsFrontFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, CfWaistPt, RightBot, FSideWaist, LeftBot)
		End If

        If udtStyle.LWaist <> 5 And udtStyle.LWaist <> 11 Then
            Call TrueFirstFrontDart(RDart1, LDart1, TmpPt, DartPt1)
            Call TrueSecondFrontDart(RDart2, LDart2, TmpPt, DartPt2)
                        
            Call TrueSecondFrontDart(RDart3, LDart3, MidDart, DartPt3)
        End If
		
	End Sub

    ''' <summary>
    ''' Culotte draft. Unlike the woven draft it has no LowWaist fallback. It places the crotch
    ''' points from half the quarter hip instead of the crotch extensions.
    ''' </summary>
    Friend Sub GetCulottePantDimensions(ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d, ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d, ByRef FSideHip As Point2d, ByRef BSideHip As Point2d, ByRef FCrotchPt As Point2d, ByRef BCrotchPt As Point2d, ByRef FWaist As Double, ByRef BWaist As Double, ByRef FGrain As Double, ByRef BGrain As Double, ByRef FHem As Double, ByRef BHem As Double, ByRef FCrotchExt As Double, ByRef BCrotchExt As Double, ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)
		'Calculates the measurements for a simple rectangular
		'skirt shape. Makes it easier to place all common
		'points without creating a new point set for each style.
		FWaist = (udtSetting.LowWaist + udtSetting.WaistEase) / 4
		BWaist = (udtSetting.LowWaist + udtSetting.WaistEase) / 4
		
		If udtSetting.SSMove = 0 Then
		ElseIf udtSetting.SSMove > 0 Then 'move ss forward
			FWaist = FWaist + udtSetting.SSMove
			BWaist = BWaist - udtSetting.SSMove
		ElseIf udtSetting.SSMove < 0 Then 'Move ss back
			FWaist = FWaist + udtSetting.SSMove
            BWaist = BWaist + System.Math.Abs(udtSetting.SSMove)
        End If
		
		FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4
		BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4
		
		If udtSetting.SSMove = 0 Then
		ElseIf udtSetting.SSMove > 0 Then 'move ss forward
			FHip = FHip + udtSetting.SSMove
			BHip = BHip - udtSetting.SSMove
		ElseIf udtSetting.SSMove < 0 Then 'Move ss back
			FHip = FHip + udtSetting.SSMove
            BHip = BHip + System.Math.Abs(udtSetting.SSMove)
        End If
		
		CFront = gdSideseam
		CBack = gdSideseam
		Sideseam = CFront
		
		FCrotchExt = (FHip * gdFCrotch) + udtSetting.FCrotchExt
		BCrotchExt = (BHip * gdBCrotch) - 0.75 + udtSetting.BCrotchExt
		
		
		'Pant grainline
		FGrain = (FHip + FCrotchExt) / 2
		BGrain = (gdBodyWidth + BCrotchExt - (gdBodyWidth - BHip)) / 2
		
		FCwd = FHip - FGrain
		BCwd = BHip - BGrain
		
		FHem = (udtSetting.PantHemCir / 2) - 0.25
		BHem = (udtSetting.PantHemCir / 2) + 0.25
		
		If udtSetting.SSMove = 0 Then
		ElseIf udtSetting.SSMove > 0 Then 'move ss forward
			FHem = FHem + udtSetting.SSMove
			BHem = BHem - udtSetting.SSMove
		ElseIf udtSetting.SSMove < 0 Then 'Move ss back
			FHem = FHem + udtSetting.SSMove
            BHem = BHem + System.Math.Abs(udtSetting.SSMove)
        End If
		
		
		Call CalcPantDartUptake(FDart, BDart, SDart)
		
		CfWaistPt.X = 0
		CfWaistPt.Y = CFront
		
		CbWaistPt.X = -gdBodyWidth
		CbWaistPt.Y = CBack
		
		FSideWaist.X = -(FHip - SDart)
		FSideWaist.Y = Sideseam
		
		BSideWaist.X = -(gdBodyWidth - (BHip - SDart))
		BSideWaist.Y = Sideseam
		
		Crotch = gdCrotchDepth + udtSetting.CrotchEase
		
		' Example: FHip 10 with an FCrotchExt setting of 0 gives 4.25.
		FCrotchPt.X = (FHip / 2) - 0.75 + udtSetting.FCrotchExt
		FCrotchPt.Y = FSideWaist.Y - Crotch
		
		BCrotchPt.X = -(gdBodyWidth + ((BHip / 2) - 0.75) + udtSetting.BCrotchExt)
		BCrotchPt.Y = BSideWaist.Y - Crotch
		
		FSideHip.X = -FHip
		FSideHip.Y = FSideWaist.Y - udtSetting.HipDepth
		
		BSideHip.X = -(gdBodyWidth - BHip)
		BSideHip.Y = BSideWaist.Y - udtSetting.HipDepth
		
		FMidHip.X = CfWaistPt.X
		FMidHip.Y = FSideWaist.Y - udtSetting.HipDepth
		BMidHip.X = CbWaistPt.X
		BMidHip.Y = BSideWaist.Y - udtSetting.HipDepth
		' Only positive drops are applied here; zero or negative settings leave the points
		' unmoved.
		If udtSetting.CfDrop > 0 Then
			Call Locate(CfWaistPt, FMidHip, udtSetting.CfDrop, CfWaistPt)
		End If
		
		If udtSetting.CbDrop > 0 Then
			Call Locate(CbWaistPt, BMidHip, udtSetting.CbDrop, CbWaistPt)
		End If
		
		If udtSetting.SsDrop > 0 Then
			Call Locate(FSideWaist, FSideHip, udtSetting.SsDrop, FSideWaist)
			Call Locate(BSideWaist, BSideHip, udtSetting.SsDrop, BSideWaist)
		End If
		
		FWaistLen = LINELENGTH(CfWaistPt, FSideWaist)
		BWaistLen = LINELENGTH(CbWaistPt, BSideWaist)
		
		Call CalcPantDartUptake(FDart, BDart, SDart)
	End Sub

	Friend Sub CalcOneBackPantDartPoint(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d)
		'*************************************************************************************************
		'*  The purpose of this function is to just calculate the needed points to call the drawing sub. *
		'*************************************************************************************************
		
		Dim TmpPt As Point2d
		Dim LegLength As Double
		
		Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		
		TmpPt.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
		TmpPt.Y = CbWaistPt.Y
		LegLength = LINELENGTH(TmpPt, BSideWaist) / 3
		
		LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
		LDart1.Y = CbWaistPt.Y
		DartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart / 2))
		DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength
		RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
		RDart1.Y = CbWaistPt.Y
		
		
	End Sub

	''' <summary>
	''' Point-only counterpart of the draw routine: it reruns GetPantDimensions, draws nothing and
	''' returns the points through its arguments.
	''' </summary>
	Friend Sub CalcOneFrontPantDartPoint(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d)
		'*************************************************************************************************
		'*  The purpose of this function is to just calculate the needed points to call the drawing sub. *
		'*************************************************************************************************
		Dim TmpPt As Point2d
		Dim LegLength As Double
		
		Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		
		'define three dart points
		TmpPt.X = -(udtSetting.FDartPosition + FDart)
		TmpPt.Y = CfWaistPt.Y
		LegLength = LINELENGTH(TmpPt, FSideWaist) / 3
		
		RDart1.X = CfWaistPt.X - udtSetting.FDartPosition
		RDart1.Y = CfWaistPt.Y
		DartPt1.X = CfWaistPt.X - (udtSetting.FDartPosition + (FDart / 2))
		DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
		LDart1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
		LDart1.Y = CfWaistPt.Y
		
	End Sub

	Friend Sub CalcTwoFrontPantDartPoints(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d, ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d)
		'*************************************************************************************************
		'*  The purpose of this function is to just calculate the needed points to call the drawing sub. *
		'*************************************************************************************************
		
		Dim TmpPt As Point2d
		Dim MidDart As Point2d
		Dim LegLength As Double
		
		Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		
		TmpPt.X = -(udtSetting.FDartPosition + FDart)
		TmpPt.Y = CfWaistPt.Y
		LegLength = LINELENGTH(TmpPt, FSideWaist) / 3
		
		'*************************************************************************************************
		
		Call Locate(TmpPt, FSideWaist, LegLength, MidDart)
		Call Locate(MidDart, TmpPt, FDart / 2, RDart2)
		Call Locate(MidDart, TmpPt, -(FDart / 2), LDart2)
		Call Locate(MidDart, TmpPt, udtSetting.LFDartLength, DartPt2)
		Call LinePt(MidDart, DartPt2, udtSetting.LFDartLength, -gdRAngle, DartPt2)
		
		RDart1.X = CfWaistPt.X - udtSetting.FDartPosition
		RDart1.Y = CfWaistPt.Y
		
		
		DartPt1.X = CfWaistPt.X - (udtSetting.FDartPosition + (FDart / 2))
		DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
		
		
		LDart1.X = CfWaistPt.X - (udtSetting.FDartPosition + FDart)
		LDart1.Y = CfWaistPt.Y
		
	End Sub

	Friend Sub CalcTwoBackPantDartPoints(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d, ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d)
		'*************************************************************************************************
		'*  The purpose of this function is to just calculate the needed points to call the drawing sub. *
		'*************************************************************************************************
		
		Dim TmpPt As Point2d
		Dim MidPt As Point2d
		Dim LegLength As Double
        Dim r As Double
        Dim d As Double
		
		Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		
		TmpPt.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
		TmpPt.Y = CbWaistPt.Y
		LegLength = LINELENGTH(TmpPt, BSideWaist) / 3
		
		Call Locate(TmpPt, BSideWaist, LegLength, MidPt)
		Call Locate(MidPt, TmpPt, -(BDart / 2), RDart2)
		Call Locate(MidPt, TmpPt, BDart / 2, LDart2)
        
        ' The apex sits straight below the second dart's center, LBDartLength under the center
        ' back waist.
        DartPt2.X = MidPt.X
        DartPt2.Y = CbWaistPt.Y - udtSetting.LBDartLength
        
		LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
		LDart1.Y = CbWaistPt.Y
		DartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart / 2))
		DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength
		RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y
        
        r = LINELENGTH(RDart2, DartPt2)
        d = LINELENGTH(LDart2, DartPt2)
        r = d - r
        
        Call Locate(RDart2, DartPt2, -r, RDart2)
        				
	End Sub

	''' <summary>
	''' Splits the half-body hip-to-waist difference between front darts, back darts and the side
	''' seam, 30/30/40 by default. Moving the side seam back gives the front darts more (40/20/40),
	''' and moving it forward does the reverse (20/40/40). The three shares always sum to one.
	''' </summary>
	Friend Sub CalcPantDartUptake(ByRef FDart As Double, ByRef BDart As Double, ByRef SDart As Double)
		Dim WaistDiff As Double
		Dim FDartPerc As Double
		Dim BDartPerc As Double
		Dim SDartPerc As Double
		
        Select Case giGarmentType
            Case 5
                ' Garment type 5 measures from the natural waist and all others from LowWaist.
                ' Example: HipCir 38, HipEase 2, LowWaist 30 and WaistEase 1 give (40 - 31) / 2 =
                ' 4.5.
                WaistDiff = ((udtMeas.HipCir + udtSetting.HipEase) / 2) - ((udtMeas.WaistCir + udtSetting.WaistEase) / 2)
            Case Else
                WaistDiff = ((udtMeas.HipCir + udtSetting.HipEase) / 2) - ((udtSetting.LowWaist + udtSetting.WaistEase) / 2)
        End Select


        If udtSetting.SSMove = 0 Then
			FDartPerc = 0.3
			BDartPerc = 0.3
			SDartPerc = 0.4
		ElseIf udtSetting.SSMove < 0 Then
			FDartPerc = 0.4
			BDartPerc = 0.2
			SDartPerc = 0.4
		ElseIf udtSetting.SSMove > 0 Then
			FDartPerc = 0.2
			BDartPerc = 0.4
			SDartPerc = 0.4
		End If
		
		' The share is divided by the dart count plus one. With 4.5 and two front darts each dart
		' takes 4.5 x 0.3 / 3 = 0.45, rounded to three places. With no front darts FDart keeps
		' whatever value the caller passed in.
		If udtStyle.NumFWaistDarts > 0 Then
			FDart = Math.Round(((WaistDiff * FDartPerc) / (udtStyle.NumFWaistDarts + 1)), 3)
		End If
		
		If udtStyle.NumBWaistDarts > 0 Then
			BDart = Math.Round(((WaistDiff * BDartPerc) / (udtStyle.NumBWaistDarts + 1)), 3)
		End If
		
		' SDart is halved because it is taken off both the front and the back side waist: 4.5 x
		' 0.4 / 2 = 0.9 each. Nothing clamps the result, so a waist larger than the hip gives
		' negative intakes.
		SDart = Math.Round(((WaistDiff * SDartPerc) / 2), 3)
	End Sub

	Friend Sub DrawWildCutOneBackPantDart(ByRef BSideWaist As Point2d, ByRef CbWaistPt As Point2d)
		gActiveCAD.SetLayer(-1, eLayers.eBackMarkings)
		gActiveCAD.SetColor(-1, colLBack)
		
		Dim RDart1 As Point2d
		Dim LDart1 As Point2d
		Dim DartPt1 As Point2d
		Dim MidPt As Point2d
        Dim tmpDistance As Double = 0

        Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' Here RDart1 is the leg nearer center back and LDart1 the side leg, the reverse of
        ' DrawOneBackPantDart, so the truing call passes them swapped.
        LDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        LDart1.Y = CbWaistPt.Y
        'define three back dart points
        Dim tmpBackSS As Double = LINELENGTH(LDart1, BSideWaist) / 3
        Call Locate(LDart1, BSideWaist, tmpBackSS, MidPt)

        RDart1.X = CbWaistPt.X + udtSetting.BDartPosition
        RDart1.Y = CbWaistPt.Y
        DartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart / 2))
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength
        LDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        LDart1.Y = CbWaistPt.Y

        ' Rotate these points
        dAngle = DEG2RAD(gdWildCutAngle)
        'Rotate Center Back Dart Point
        tmpDistance = LINELENGTH(BSideHip, RDart1)
        ' CbDartPt is taken from RDart1 before RDart1 itself is rotated.
        LinePt(BSideHip, RDart1, tmpDistance, -dAngle, CbDartPt)
        'Rotate Center Back  Waist
        tmpDistance = LINELENGTH(BSideHip, CbWaistPt)
        LinePt(BSideHip, CbWaistPt, tmpDistance, -dAngle, CbWaistPt)
        'Rotate Back Dart Side Waist
        tmpDistance = LINELENGTH(BSideHip, LDart1)
        LinePt(BSideHip, LDart1, tmpDistance, -dAngle, LDart1)
        'Rotate Back Dart Apex
        tmpDistance = LINELENGTH(BSideHip, DartPt1)
        LinePt(BSideHip, DartPt1, tmpDistance, -dAngle, DartPt1)
        'Rotate Back Dart Center Waist
        tmpDistance = LINELENGTH(BSideHip, RDart1)
        LinePt(BSideHip, RDart1, tmpDistance, -dAngle, RDart1)

        'Rotate BSideWaist
        tmpDistance = LINELENGTH(BSideHip, BSideWaist)
        LinePt(BSideHip, BSideWaist, tmpDistance, -dAngle, BSideWaist)

        'Center back dart
        AddLineBP(CbWaistPt, CbDartPt)

        WaistLen1 = LINELENGTH(CbWaistPt, CbDartPt)

        Call DrawDartLeg(RDart1, DartPt1)
        Call DrawDartLeg(LDart1, DartPt1)

        'Front and back lower waistline
        Select Case udtStyleText.LStyle
            Case "Wrap Pants"
                Call GetHip(FHip, BHip)
                BSideHip.X = -((System.Math.Abs(BSideHip.X)) - (BHip / 2))
                BSideWaist.X = BSideHip.X
        End Select

        AddLineBP(LDart1, BSideWaist)

        WaistLen2 = LINELENGTH(LDart1, BSideWaist)

        gdBWaistLength = WaistLen1 + WaistLen2

        Call TrueFirstBackDart(LDart1, RDart1, MidPt, DartPt1)

    End Sub

    Friend Sub DrawOneBackPantDart()
		gActiveCAD.SetLayer(-1, eLayers.eBackMarkings)
		gActiveCAD.SetColor(-1, colLBack)
		
		Dim RDart1 As Point2d
		Dim LDart1 As Point2d
		Dim DartPt1 As Point2d
		Dim MidPt As Point2d
		
		Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		
		CenterWaist.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
		CenterWaist.Y = CbWaistPt.Y
		' Writes the module LegLength.
		LegLength = LINELENGTH(CenterWaist, BSideWaist) / 3
		
		'define three back dart points
		Call Locate(CenterWaist, BSideWaist, LegLength, MidPt)
		
		LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
		LDart1.Y = CbWaistPt.Y
		DartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart / 2))
		DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength
		RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
		RDart1.Y = CbWaistPt.Y
		
		'Center back dart
		dpP1.X = CbWaistPt.X + udtSetting.BDartPosition
		dpP1.Y = CbWaistPt.Y
		
		If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then
			DrawMarkings(CbWaistPt, dpP1)
		Else
			AddLineBP(CbWaistPt, dpP1)
		End If
		
		WaistLen1 = LINELENGTH(CbWaistPt, dpP1)
		
		Call DrawDartLeg(LDart1, DartPt1)
		Call DrawDartLeg(RDart1, DartPt1)
		
		'Front and back lower waistline
		Select Case udtStyleText.LStyle
			Case "Wrap Pants"
				Call GetHip(FHip, BHip)
				' Back wrap moves BSideHip.X by half a back hip toward the front piece. Example:
				' gdBodyWidth 30 and BHip 10 turn -20 into -15.
				BSideHip.X = -((System.Math.Abs(BSideHip.X)) - (BHip / 2))
				BSideWaist.X = BSideHip.X
		End Select
		
		If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then
			DrawMarkings(RDart1, BSideWaist)
		Else
			AddLineBP(RDart1, BSideWaist)
		End If
		
		WaistLen2 = LINELENGTH(RDart1, BSideWaist)
		
		gdBWaistLength = WaistLen1 + WaistLen2
		
		If udtStyle.LWaist = 5 Then
			If udtStyleText.LStyle = "Boyfriend" Or udtStyleText.LStyle = "No Ss Boyfriend" Then
				Call Locate(BSideWaist, BSideHip, 2.5, RightBot)
			Else
				dpP1.X = BSideHip.X
				dpP1.Y = BSideHip.Y + (1 / 4)
				
				Call LocatePtArc(BSideWaist, dpP1, BSideHip, 2.5, RightBot)
			End If
			
			' On the back, LeftBot sits at center back and RightBot at the side, mirrored from the
			' front.
			Call Locate(CbWaistPt, BMidHip, 2.5, LeftBot)
			
			Call DrawPantsBackHighWaist(RDart1, LDart1, BSideWaist, RightBot, CbWaistPt, LeftBot)
		End If
		
		If udtStyle.LWaist = 11 Then
			If udtStyleText.LStyle = "Boyfriend" Or udtStyleText.LStyle = "No Ss Boyfriend" Then
				Call Locate(BSideWaist, BSideHip, udtSetting.WaistbandWidth, RightBot)
			Else
				dpP1.X = BSideHip.X
				dpP1.Y = BSideHip.Y + (1 / 4)
				
				Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.WaistbandWidth, RightBot)
			End If
			
			Call Locate(CbWaistPt, BMidHip, udtSetting.WaistbandWidth, LeftBot)
			
			Call DrawPantsBackFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, BSideWaist, RightBot, CbWaistPt, LeftBot)
		End If

        If udtStyle.LWaist <> 5 And udtStyle.LWaist <> 11 Then
            Call TrueFirstBackDart(RDart1, LDart1, MidPt, DartPt1)
        End If


    End Sub

    Friend Sub DrawWildCutTwoBackPantDarts(ByRef BSideWaist As Point2d, ByRef CbWaistPt As Point2d)
        gActiveCAD.SetLayer(-1, eLayers.eBackMarkings)
        gActiveCAD.SetColor(-1, colLBack)

        Dim dpP0 As Point2d
        Dim dpP1 As Point2d

        Dim RDart1 As Point2d
        Dim LDart1 As Point2d
        Dim DartPt1 As Point2d
        Dim RDart12 As Point2d
        Dim LDart12 As Point2d
        Dim DartPt12 As Point2d
        Dim MidPt As Point2d
        Dim tmpDistance As Double = 0
        Dim WaistLen5 As Double
        Dim WaistLen6 As Double

        Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        'define three back dart points
        LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart / 2))
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength

        RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y

        dpP0.X = DartPt1.X
        dpP0.Y = LDart1.Y
        MidPt = LocateMid1(dpP0, BSideWaist)

        Call Locate(MidPt, LDart1, BDart / 2, LDart12)
        Call Locate(MidPt, LDart1, -(BDart / 2), RDart12)

        Call Locate(MidPt, LDart1, udtSetting.LBDartLength - (1 / 4), DartPt12)
        Call LinePt(MidPt, DartPt12, udtSetting.LBDartLength - (1 / 4), gdRAngle, DartPt12)

        WaistLen5 = LINELENGTH(RDart12, DartPt12)
        WaistLen6 = LINELENGTH(LDart12, DartPt12)
        WaistLen5 = WaistLen6 - WaistLen5

        ' The legs are evened on the unrotated points, before the wild cut rotation.
        Call Locate(RDart12, DartPt12, -WaistLen5, RDart12)


        ' Rotate these points
        dAngle = DEG2RAD(gdWildCutAngle)
        dpP1.X = CbWaistPt.X + udtSetting.BDartPosition
        dpP1.Y = CbWaistPt.Y
        'Rotate Center Back Dart Point
        tmpDistance = LINELENGTH(BSideHip, dpP1)
        LinePt(BSideHip, dpP1, tmpDistance, -dAngle, CbDartPt)
        'Rotate Center Back Waist
        tmpDistance = LINELENGTH(BSideHip, CbWaistPt)
        LinePt(BSideHip, CbWaistPt, tmpDistance, -dAngle, CbWaistPt)
        'Rotate First Dart Center Waist
        tmpDistance = LINELENGTH(BSideHip, LDart1)
        LinePt(BSideHip, LDart1, tmpDistance, -dAngle, LDart1)
        'Rotate Second Dart Center Waist
        tmpDistance = LINELENGTH(BSideHip, LDart12)
        LinePt(BSideHip, LDart12, tmpDistance, -dAngle, LDart12)
        'Rotate First Dart Side Waist
        tmpDistance = LINELENGTH(BSideHip, RDart1)
        LinePt(BSideHip, RDart1, tmpDistance, -dAngle, RDart1)
        'Rotate Second Dart Side Waist
        tmpDistance = LINELENGTH(BSideHip, RDart12)
        LinePt(BSideHip, RDart12, tmpDistance, -dAngle, RDart12)
        'Rotate First Dart Apex
        tmpDistance = LINELENGTH(BSideHip, DartPt1)
        LinePt(BSideHip, DartPt1, tmpDistance, -dAngle, DartPt1)
        'Rotate Second Dart Apex
        tmpDistance = LINELENGTH(BSideHip, DartPt12)
        LinePt(BSideHip, DartPt12, tmpDistance, -dAngle, DartPt12)
        'Rotate BSideWaist
        tmpDistance = LINELENGTH(BSideHip, BSideWaist)
        LinePt(BSideHip, BSideWaist, tmpDistance, -dAngle, BSideWaist)

        'Center back dart
        AddLineBP(CbWaistPt, CbDartPt)

        WaistLen1 = LINELENGTH(CbWaistPt, CbDartPt)

        Call DrawDartLeg(LDart1, DartPt1)
        Call DrawDartLeg(RDart1, DartPt1)

        'Back lower back
        AddLineBP(RDart1, LDart12)

        WaistLen2 = LINELENGTH(RDart1, LDart12)

        Call DrawDartLeg(LDart12, DartPt12)
        Call DrawDartLeg(RDart12, DartPt12)

        'Front and back lower waistline
        Select Case udtStyleText.LStyle
            Case "Wrap Pants"
                Call GetHip(FHip, BHip)
                BSideHip.X = -((System.Math.Abs(BSideHip.X)) - (BHip / 2))
                BSideWaist.X = BSideHip.X
        End Select

        'Back lower back
        AddLineBP(RDart12, BSideWaist)

        gdBWaistLength = WaistLen1 + WaistLen2 + LINELENGTH(RDart12, BSideWaist)

        Call TrueFirstBackDart(RDart1, LDart1, MidPt, DartPt1)

        Call TrueSecondBackDart(RDart12, LDart12, MidPt, DartPt12)

    End Sub

    ''' <summary>
    ''' The second back dart is centered midway between the first dart's center and the side waist.
    ''' Its apex is 1/4 shorter and is turned by +gdRAngle, where the front uses -gdRAngle.
    ''' </summary>
    Friend Sub DrawTwoBackPantDarts()
		gActiveCAD.SetLayer(-1, eLayers.eBackMarkings)
		gActiveCAD.SetColor(-1, colLBack)
		
		Dim dpP0 As Point2d
		Dim dpP1 As Point2d
		
		Dim RDart1 As Point2d
		Dim LDart1 As Point2d
		Dim DartPt1 As Point2d
		Dim RDart12 As Point2d
		Dim LDart12 As Point2d
		Dim DartPt12 As Point2d
		Dim MidPt As Point2d
		Dim WaistLen5 As Double
		Dim WaistLen6 As Double
		
		Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		
		'define three back dart points
		LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
		LDart1.Y = CbWaistPt.Y
		
		DartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart / 2))
		DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength
		
		RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
		RDart1.Y = CbWaistPt.Y
		
		dpP0.X = DartPt1.X
		dpP0.Y = LDart1.Y
		MidPt = LocateMid1(dpP0, BSideWaist)
		
		Call Locate(MidPt, LDart1, BDart / 2, LDart12)
		Call Locate(MidPt, LDart1, -(BDart / 2), RDart12)
		
		Call Locate(MidPt, LDart1, udtSetting.LBDartLength - (1 / 4), DartPt12)
		Call LinePt(MidPt, DartPt12, udtSetting.LBDartLength - (1 / 4), gdRAngle, DartPt12)
		
		' Both legs of the second dart are measured to its apex, and the side leg is shifted along
		' its line to the apex by their difference.
		WaistLen5 = LINELENGTH(RDart12, DartPt12)
		WaistLen6 = LINELENGTH(LDart12, DartPt12)
		WaistLen5 = WaistLen6 - WaistLen5
		
		Call Locate(RDart12, DartPt12, -WaistLen5, RDart12)
		
		'Center back dart
		dpP1.X = CbWaistPt.X + udtSetting.BDartPosition
		dpP1.Y = CbWaistPt.Y
		
		If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then
			DrawMarkings(CbWaistPt, dpP1)
		Else
			AddLineBP(CbWaistPt, dpP1)
		End If
		
		WaistLen1 = LINELENGTH(CbWaistPt, dpP1)
		
		Call DrawDartLeg(LDart1, DartPt1)
		Call DrawDartLeg(RDart1, DartPt1)
		
		'Back lower back
		If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then
			DrawMarkings(RDart1, LDart12)
		Else
			AddLineBP(RDart1, LDart12)
		End If
		
		WaistLen2 = LINELENGTH(RDart1, LDart12)
		
		Call DrawDartLeg(LDart12, DartPt12)
		Call DrawDartLeg(RDart12, DartPt12)
		
		Select Case udtStyleText.LStyle
			Case "Wrap Pants"
				Call GetHip(FHip, BHip)
				BSideHip.X = -((System.Math.Abs(BSideHip.X)) - (BHip / 2))
				BSideWaist.X = BSideHip.X
		End Select
		
		If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then
			DrawMarkings(RDart12, BSideWaist)
		Else
			AddLineBP(RDart12, BSideWaist)
		End If
		
		gdBWaistLength = WaistLen1 + WaistLen2 + LINELENGTH(RDart12, BSideWaist)
		
		If udtStyle.LWaist = 11 Then
			Call Locate(CbWaistPt, BMidHip, udtSetting.WaistbandWidth, LeftBot)
			
			dpP1.X = BSideHip.X
			dpP1.Y = BSideHip.Y + (1 / 4)
			
            Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.WaistbandWidth, RightBot)
			
			Call DrawPantsBackFacedWaist(RDart1, LDart1, RDart12, LDart12, RDart3, LDart3, BSideWaist, RightBot, CbWaistPt, LeftBot)
		End If

        If udtStyle.LWaist <> 5 And udtStyle.LWaist <> 11 Then
            Call TrueFirstBackDart(RDart1, LDart1, MidPt, DartPt1)
            Call TrueSecondBackDart(RDart12, LDart12, MidPt, DartPt12)
        End If

    End Sub

	Friend Sub DrawWildCutThreeBackPantDarts(ByRef BSideWaist As Point2d, ByRef CbWaistPt As Point2d)
		gActiveCAD.SetLayer(-1, eLayers.eBackMarkings)
		gActiveCAD.SetColor(-1, colLBack)
		
		Dim r As Double
		Dim d As Double
		
		Dim RDart1 As Point2d
		Dim LDart1 As Point2d
		Dim DartPt1 As Point2d
		Dim RDart12 As Point2d
		Dim LDart12 As Point2d
		Dim DartPt12 As Point2d
		
		Dim RDart123 As Point2d
		Dim LDart123 As Point2d
		Dim DartPt123 As Point2d
		
		Dim dpP0 As Point2d
		Dim dpP1 As Point2d
		
		Dim MidPt12 As Point2d
		Dim MidPt123 As Point2d
        Dim tmpDistance As Double = 0
        Dim disTwo As Double = 0

        Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        'define three back dart points
        LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
        LDart1.Y = CbWaistPt.Y

        DartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart / 2))
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength

        RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart1.Y = CbWaistPt.Y

        dpP0.X = DartPt1.X
        dpP0.Y = LDart1.Y
        disTwo = LINELENGTH(dpP0, BSideWaist)
        Call Locate(dpP0, BSideWaist, disTwo / 3, MidPt12)
        
        Call Locate(MidPt12, LDart1, BDart / 2, LDart12)
        Call Locate(MidPt12, LDart1, -(BDart / 2), RDart12)

        Call Locate(MidPt12, LDart1, udtSetting.LBDartLength - (1 / 4), DartPt12)
        Call LinePt(MidPt12, DartPt12, udtSetting.LBDartLength - (1 / 4), gdRAngle, DartPt12)

        Call Locate(MidPt12, BSideWaist, disTwo / 3, MidPt123)

        Call Locate(MidPt123, LDart12, BDart / 2, LDart123)
        Call Locate(MidPt123, LDart12, -(BDart / 2), RDart123)

        Call Locate(MidPt123, LDart12, udtSetting.LBDartLength - (1 / 2), DartPt123)
        Call LinePt(MidPt123, DartPt123, udtSetting.LBDartLength - (1 / 2), gdRAngle, DartPt123)

        r = LINELENGTH(RDart12, DartPt12)
        d = LINELENGTH(LDart12, DartPt12)
        r = d - r

        Call Locate(RDart12, DartPt12, -r, RDart12)
        ' Rotate these points
        dAngle = DEG2RAD(gdWildCutAngle)
        dpP1.X = CbWaistPt.X + udtSetting.BDartPosition
        dpP1.Y = CbWaistPt.Y
        'Rotate Center Back Dart Point
        tmpDistance = LINELENGTH(BSideHip, dpP1)
        LinePt(BSideHip, dpP1, tmpDistance, -dAngle, CbDartPt)
        'Rotate Center Back Waist
        tmpDistance = LINELENGTH(BSideHip, CbWaistPt)
        LinePt(BSideHip, CbWaistPt, tmpDistance, -dAngle, CbWaistPt)
        'Rotate First Dart Center Waist
        tmpDistance = LINELENGTH(BSideHip, LDart1)
        LinePt(BSideHip, LDart1, tmpDistance, -dAngle, LDart1)
        'Rotate Second Dart Center Waist
        tmpDistance = LINELENGTH(BSideHip, LDart12)
        LinePt(BSideHip, LDart12, tmpDistance, -dAngle, LDart12)
        'Rotate Third Dart Center Waist
        tmpDistance = LINELENGTH(BSideHip, LDart123)
        LinePt(BSideHip, LDart123, tmpDistance, -dAngle, LDart123)
        'Rotate First Dart Side Waist
        tmpDistance = LINELENGTH(BSideHip, RDart1)
        LinePt(BSideHip, RDart1, tmpDistance, -dAngle, RDart1)
        'Rotate Second Dart Side Waist
        tmpDistance = LINELENGTH(BSideHip, RDart12)
        LinePt(BSideHip, RDart12, tmpDistance, -dAngle, RDart12)
        'Rotate Third Dart Side Waist
        tmpDistance = LINELENGTH(BSideHip, RDart123)
        LinePt(BSideHip, RDart123, tmpDistance, -dAngle, RDart123)
        'Rotate First Dart Apex
        tmpDistance = LINELENGTH(BSideHip, DartPt1)
        LinePt(BSideHip, DartPt1, tmpDistance, -dAngle, DartPt1)
        'Rotate Second Dart Apex
        tmpDistance = LINELENGTH(BSideHip, DartPt12)
        LinePt(BSideHip, DartPt12, tmpDistance, -dAngle, DartPt12)
        'Rotate Third Dart Apex
        tmpDistance = LINELENGTH(BSideHip, DartPt123)
        LinePt(BSideHip, DartPt123, tmpDistance, -dAngle, DartPt123)
        'Rotate BSideWaist
        tmpDistance = LINELENGTH(BSideHip, BSideWaist)
        LinePt(BSideHip, BSideWaist, tmpDistance, -dAngle, BSideWaist)
    
        'Center back dart
        AddLineBP(CbWaistPt, CbDartPt)

        WaistLen1 = LINELENGTH(CbWaistPt, CbDartPt)

        Call DrawDartLeg(LDart1, DartPt1)
        Call DrawDartLeg(RDart1, DartPt1)

        'Back lower back
        AddLineBP(RDart1, LDart12)

        WaistLen2 = LINELENGTH(RDart1, LDart12)

        Call DrawDartLeg(LDart12, DartPt12)
        Call DrawDartLeg(RDart12, DartPt12)

        AddLineBP(RDart12, LDart123)

        WaistLen3 = LINELENGTH(RDart12, LDart123)

        Call DrawDartLeg(LDart123, DartPt123)
        Call DrawDartLeg(RDart123, DartPt123)

        'Front and back lower waistline
        Select Case udtStyleText.LStyle
            Case "Wrap Pants"
                Call GetHip(FHip, BHip)
                BSideHip.X = -((System.Math.Abs(BSideHip.X)) - (BHip / 2))
                BSideWaist.X = BSideHip.X
        End Select

        'Back lower back
        AddLineBP(RDart123, BSideWaist)

        gdBWaistLength = WaistLen1 + WaistLen2 + WaistLen3 + LINELENGTH(RDart123, BSideWaist)

        Call TrueFirstBackDart(RDart1, LDart1, MidPt12, DartPt1)

        Call TrueSecondBackDart(RDart12, LDart12, MidPt12, DartPt12)

        Call TrueThirdBackDart(RDart123, LDart123, MidPt123, DartPt123)

    End Sub

    Friend Sub DrawThreeBackPantDarts(ByRef BSideWaist As Point2d)
		gActiveCAD.SetLayer(-1, eLayers.eBackMarkings)
		gActiveCAD.SetColor(-1, colLBack)
		
		Dim r As Double
		Dim d As Double
		
		Dim RDart1 As Point2d
		Dim LDart1 As Point2d
		Dim DartPt1 As Point2d
		Dim RDart12 As Point2d
		Dim LDart12 As Point2d
		Dim DartPt12 As Point2d
		
		Dim RDart123 As Point2d
		Dim LDart123 As Point2d
		Dim DartPt123 As Point2d
		
		Dim dpP0 As Point2d
		
		Dim MidPt12 As Point2d
		Dim MidPt123 As Point2d
		
		Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		
		'define three back dart points
		LDart1.X = CbWaistPt.X + udtSetting.BDartPosition
		LDart1.Y = CbWaistPt.Y
		
		DartPt1.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart / 2))
		DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength
		
		RDart1.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
		RDart1.Y = CbWaistPt.Y
		
		dpP0.X = DartPt1.X
		dpP0.Y = LDart1.Y
		
        ' The span from the first dart's center to the side waist is cut in thirds for the second
        ' and third darts.
        Dim tmpBackSS As Double = LINELENGTH(dpP0, BSideWaist)
        Call Locate(dpP0, BSideWaist, tmpBackSS / 3, MidPt12)

		Call Locate(MidPt12, LDart1, BDart / 2, LDart12)
		Call Locate(MidPt12, LDart1, -(BDart / 2), RDart12)

        Call Locate(MidPt12, LDart1, udtSetting.LBDartLength - (1 / 4), DartPt12)
        Call LinePt(MidPt12, DartPt12, udtSetting.LBDartLength - (1 / 4), gdRAngle, DartPt12)
		
		Call Locate(MidPt12, BSideWaist, tmpBackSS / 3, MidPt123)

        Call Locate(MidPt123, LDart12, BDart / 2, LDart123)
        Call Locate(MidPt123, LDart12, -(BDart / 2), RDart123)

        Call Locate(MidPt123, LDart12, udtSetting.LBDartLength - (1 / 2), DartPt123)
        Call LinePt(MidPt123, DartPt123, udtSetting.LBDartLength - (1 / 2), gdRAngle, DartPt123)
		
		' Only the second dart's legs are evened; the third keeps its legs as located.
		r = LINELENGTH(RDart12, DartPt12)
		d = LINELENGTH(LDart12, DartPt12)
		r = d - r
		
		Call Locate(RDart12, DartPt12, -r, RDart12)
		
		'Center back dart
        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then
            DrawMarkings(CbWaistPt, LDart1)
        Else
            AddLineBP(CbWaistPt, LDart1)
        End If

        WaistLen1 = LINELENGTH(CbWaistPt, LDart1)

        Call DrawDartLeg(LDart1, DartPt1)
		Call DrawDartLeg(RDart1, DartPt1)
		
		'Back lower back
        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then
            DrawMarkings(RDart1, LDart12)
        Else
            AddLineBP(RDart1, LDart12)
        End If

        WaistLen2 = LINELENGTH(RDart1, LDart12)
		
		Call DrawDartLeg(LDart12, DartPt12)
		Call DrawDartLeg(RDart12, DartPt12)
		
        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then
            DrawMarkings(RDart12, LDart123)
        Else
            AddLineBP(RDart12, LDart123)
        End If

        WaistLen3 = LINELENGTH(RDart12, LDart123)
		
		Call DrawDartLeg(LDart123, DartPt123)
		Call DrawDartLeg(RDart123, DartPt123)
		
		Select Case udtStyleText.LStyle
			Case "Wrap Pants"
				Call GetHip(FHip, BHip)
				BSideHip.X = -((System.Math.Abs(BSideHip.X)) - (BHip / 2))
				BSideWaist.X = BSideHip.X
		End Select
		
        If udtStyle.LWaist = 5 Or udtStyle.LWaist = 11 Then
            DrawMarkings(RDart123, BSideWaist)
        Else
            AddLineBP(RDart123, BSideWaist)
        End If

        gdBWaistLength = WaistLen1 + WaistLen2 + WaistLen3 + LINELENGTH(RDart123, BSideWaist)
		
		If udtStyle.LWaist = 11 Then
			Call Locate(CbWaistPt, BMidHip, udtSetting.WaistbandWidth, LeftBot)
			
			dpP1.X = BSideHip.X
			dpP1.Y = BSideHip.Y + (1 / 4)
			
            Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.WaistbandWidth, RightBot)
			
			Call DrawPantsBackFacedWaist(RDart1, LDart1, RDart12, LDart12, RDart123, LDart123, BSideWaist, RightBot, CbWaistPt, LeftBot)
		End If

        If udtStyle.LWaist <> 5 And udtStyle.LWaist <> 11 Then
            Call TrueFirstBackDart(RDart1, LDart1, MidPt12, DartPt1)
            Call TrueSecondBackDart(RDart12, LDart12, MidPt12, DartPt12)
            
            Call TrueThirdBackDart(RDart123, LDart123, MidPt123, DartPt123)
        End If

    End Sub

    ''' <summary>
    ''' Wild cut: every point is placed as for the unrotated back, then each is rotated about
    ''' BSideHip by the negated wild cut angle, passing its own distance from BSideHip. CbDartPt
    ''' receives the rotated center back dart point. MidPt is not rotated, but TrueFirstBackDart
    ''' overwrites it anyway.
    ''' </summary>
    Friend Sub DrawWildCutElasticPantBackDarts(ByRef BSideWaist As Point2d, ByRef CbWaistPt As Point2d)
        gActiveCAD.SetLayer(-1, eLayers.eBackMarkings)
        gActiveCAD.SetColor(-1, colLBack)

        Dim TmpPt As Point2d
        Dim MidPt As Point2d
        Dim LDart As Point2d
        Dim RDart As Point2d
        Dim LDartPt As Point2d
        Dim DartPt12 As Point2d
        Dim tmpDistance As Double = 0

        Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        BDart = BDart / 2

        'Center Back dart
        TmpPt.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        TmpPt.Y = CbWaistPt.Y

        'Back lower back
        Dim tmpBackSS As Double = LINELENGTH(TmpPt, BSideWaist) / 3
        Call Locate(TmpPt, BSideWaist, tmpBackSS, MidPt)

        LDart.X = CbWaistPt.X + udtSetting.BDartPosition
        LDart.Y = CbWaistPt.Y
        LDartPt.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart / 2))
        LDartPt.Y = CbWaistPt.Y - udtSetting.LBDartLength
        RDart.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
        RDart.Y = CbWaistPt.Y

        ' Rotate these points
        dAngle = DEG2RAD(gdWildCutAngle)
        DartPt12.X = CbWaistPt.X + udtSetting.BDartPosition
        DartPt12.Y = CbWaistPt.Y
        'Rotate Center Back Dart Point
        tmpDistance = LINELENGTH(BSideHip, DartPt12)
        LinePt(BSideHip, DartPt12, tmpDistance, -dAngle, CbDartPt)
        'Rotate Center Back Waist
        tmpDistance = LINELENGTH(BSideHip, CbWaistPt)
        LinePt(BSideHip, CbWaistPt, tmpDistance, -dAngle, CbWaistPt)
        'Rotate Back Dart Left Waist
        tmpDistance = LINELENGTH(BSideHip, LDart)
        LinePt(BSideHip, LDart, tmpDistance, -dAngle, LDart)
        'Rotate Back Dart Right Waist
        tmpDistance = LINELENGTH(BSideHip, RDart)
        LinePt(BSideHip, RDart, tmpDistance, -dAngle, RDart)
        'Rotate Back Dart Apex
        tmpDistance = LINELENGTH(BSideHip, LDartPt)
        LinePt(BSideHip, LDartPt, tmpDistance, -dAngle, LDartPt)
        'Rotate BSideWaist
        tmpDistance = LINELENGTH(BSideHip, BSideWaist)
        LinePt(BSideHip, BSideWaist, tmpDistance, -dAngle, BSideWaist)

        'Center back dart
        AddLineBP(CbWaistPt, CbDartPt)

        WaistLen1 = LINELENGTH(CbWaistPt, CbDartPt)

        Call DrawDartLeg(LDart, LDartPt)
        Call DrawDartLeg(RDart, LDartPt)

        AddLineBP(RDart, BSideWaist)

        WaistLen2 = LINELENGTH(RDart, BSideWaist)

        gdBWaistLength = WaistLen1 + WaistLen2

        Call TrueFirstBackDart(RDart, LDart, MidPt, LDartPt)
    End Sub

	Friend Sub DrawElasticPantBackDarts(ByRef BSideWaist As Point2d)
		' The back routines switch to the back markings layer and color first; the front routines
		' draw on whatever layer is current.
		gActiveCAD.SetLayer(-1, eLayers.eBackMarkings)
		gActiveCAD.SetColor(-1, colLBack)
		
		Dim TmpPt As Point2d
		Dim MidPt As Point2d
		Dim LPt As Point2d
		Dim RDart12 As Point2d
        Dim LDart12 As Point2d
        Dim DartPt12 As Point2d
        Dim LDart As Point2d
        Dim RDart As Point2d
        Dim LDartPt As Point2d
        Dim WaistLen5 As Double
        Dim WaistLen6 As Double
		
		Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		
		' The halved BDart stays in the module field until the next dimension call.
		BDart = BDart / 2
		
		'Center Back dart
		TmpPt.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
		TmpPt.Y = CbWaistPt.Y
		
		'Back lower back
		Dim tmpBackSS As Double = LINELENGTH(TmpPt, BSideWaist) / 3
        Call Locate(TmpPt, BSideWaist, tmpBackSS, MidPt)
        
		Call Locate(MidPt, TmpPt, -(BDart / 2), RDart12)
		Call Locate(MidPt, TmpPt, BDart / 2, LDart12)
		
		LPt.X = MidPt.X
		LPt.Y = CbWaistPt.Y - udtSetting.LBDartLength
		
		' On the back, LDart is the leg nearer center back and RDart the side leg. On the front,
		' RDart is the leg nearer center front.
		LDart.X = CbWaistPt.X + udtSetting.BDartPosition
		LDart.Y = CbWaistPt.Y
		LDartPt.X = CbWaistPt.X + (udtSetting.BDartPosition + (BDart / 2))
		LDartPt.Y = CbWaistPt.Y - udtSetting.LBDartLength
		RDart.X = CbWaistPt.X + (udtSetting.BDartPosition + BDart)
		RDart.Y = CbWaistPt.Y
		
		WaistLen5 = LINELENGTH(RDart12, LPt)
		WaistLen6 = LINELENGTH(LDart12, LPt)
		WaistLen5 = WaistLen6 - WaistLen5
		
		Call Locate(RDart12, LPt, -WaistLen5, RDart12)
		
		'Center back dart
		DartPt12.X = CbWaistPt.X + udtSetting.BDartPosition
		DartPt12.Y = CbWaistPt.Y
		AddLineBP(CbWaistPt, DartPt12)
		
		WaistLen1 = LINELENGTH(CbWaistPt, DartPt12)
		
		Call DrawDartLeg(LDart, LDartPt)
		Call DrawDartLeg(RDart, LDartPt)
		
		AddLineBP(RDart, BSideWaist)
		
		WaistLen2 = LINELENGTH(RDart, BSideWaist)
		
		gdBWaistLength = WaistLen1 + WaistLen2
		
		Call TrueFirstBackDart(RDart, LDart, MidPt, LDartPt)
	End Sub

	''' <summary>
	''' Halves FDart, a module field that keeps the halved value until the next dimension call. The
	''' waistline runs from the first dart straight to the side waist.
	''' </summary>
	Friend Sub DrawElasticFrontPantDarts(ByRef FSideWaist As Point2d, ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef DartPt1 As Point2d, ByRef RDart2 As Point2d, ByRef LDart2 As Point2d, ByRef DartPt2 As Point2d)
		
		Dim MidPt As Point2d
		Dim MidDart As Point2d
		
		Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		
		FDart = FDart / 2
		MidPt.X = -(udtSetting.FDartPosition + FDart)
		MidPt.Y = CfWaistPt.Y
		Dim tmpFrontSS As Double = LINELENGTH(MidPt, FSideWaist) / 3
		
		Call Locate(MidPt, FSideWaist, tmpFrontSS, MidDart)
		Call Locate(MidDart, MidPt, FDart / 2, RDart2)
		Call Locate(MidDart, MidPt, -(FDart / 2), LDart2)
		
		Call Locate(MidDart, MidPt, udtSetting.LFDartLength, DartPt2)
		Call LinePt(MidDart, DartPt2, udtSetting.LFDartLength, -gdRAngle, DartPt2)
		
		RDart1.X = CfWaistPt.X - udtSetting.FDartPosition
		RDart1.Y = CfWaistPt.Y
		
		DartPt1.X = RDart1.X - (FDart / 2)
		DartPt1.Y = CfWaistPt.Y - udtSetting.LFDartLength
		
		LDart1.X = RDart1.X - FDart
		LDart1.Y = CfWaistPt.Y
		
		AddLineBP(CfWaistPt, RDart1)
		
		WaistLen1 = LINELENGTH(CfWaistPt, RDart1)
		
		Call DrawDartLeg(RDart1, DartPt1)
		Call DrawDartLeg(DartPt1, LDart1)
		
		AddLineBP(FSideWaist, LDart1)
		
		WaistLen2 = LINELENGTH(FSideWaist, LDart1)
		
		gdFWaistLength = WaistLen1 + WaistLen2
		
        Call TrueFirstFrontDart(RDart1, LDart1, MidDart, DartPt1)
    End Sub

End Module
