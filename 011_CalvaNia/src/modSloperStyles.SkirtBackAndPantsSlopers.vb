' Draws the back skirt sloper and the front and back pants slopers into the active CAD drawing,
' using point and size variables shared across the module. Each drawing routine sets a layer and
' the sloper colour, and fills the shared points through GetSkirtSloperDimensions or
' GetPantSloperDimensions. It then adds outline segments with AddLineBP and AddArcBP and calls
' SeparatePieces with an offset chosen by garment type and style. PantsSloperFront calls
' PantsSloperBack at its end unless the upper style is in its skip list, and the back reads
' dPantSsLength set by the front, so the front must run first. The dart helpers recompute the
' pants dimensions and draw the front waistline with darts.
Option Strict Off
Option Explicit On

Imports System.IO.StringReader
Imports Microsoft.Win32
Imports DevExpress.Utils

Partial Module modSloperStyles
	
	''' <summary>
	''' Draws the back skirt on layer 198, then moves that layer by an offset picked from garment
	''' type and style.
	''' </summary>
	Friend Sub SkirtSloperBack()
		
		gActiveCAD.SetLayer(-1, 198)
		gActiveCAD.SetColor(-1, colSloper)
		
		
		' Types 8 and 18 take skirt dimensions and every other type takes the dress-skirt variant;
		' both fill the same shared variables by reference, which the rest of this routine reads.
		Select Case giGarmentType
			Case 8, 18
				GetSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
			Case Else
				GetDressSkirtSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
		End Select
		
		
		' Only counts of 1, 2 or 3 draw a waistline; any other count adds no waist, but the rest
		' of the outline is still drawn.
		Select Case udtShell.NumBWaistDarts
			
			Case 1
				DrawSloperBackSkirtOneDart()
			Case 2
				DrawSloperBackSkirtTwoDarts()
			Case 3
				DrawSloperBackSkirtThreeDarts()
		End Select
		
		' Center back runs straight from the waist point down to Y = 0, the hem level used by the
		' other lines here.
		dpP1.X = CbWaistPt.X
		dpP1.Y = 0
		AddLineBP(CbWaistPt, dpP1)
		
		dpP0.X = -gdSloperBodyWidth
		dpP0.Y = BSideHip.Y
		AddLineBP(dpP0, BSideHip)
		
		' The arc's middle point is 0.25 higher in Y than the side hip at the same X, which bends
		' the side seam slightly between waist and hip.
		dpP1.X = BSideHip.X
		dpP1.Y = BSideHip.Y + 0.25
		AddArcBP(BSideWaist, dpP1, BSideHip)
		
		dpP1.X = BSideHip.X
		dpP1.Y = 0
		AddLineBP(BSideHip, dpP1)
		
		dpP0.X = BSideHip.X
		dpP0.Y = 0
		dpP1.X = CbWaistPt.X
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)
		
		' X offset is gdSloperXOffset in every branch; Y is either minus the center back waist
		' height or setting length minus shell length, for example 24 - 22 = 2.
		Select Case giGarmentType
			Case 3, 16
				Select Case udtStyle.ULength
					Case 0
						dpP0.X = gdSloperXOffset
						dpP0.Y = -CbWaistPt.Y
						SeparatePieces(198, dpP0)
						
					Case 1, 2
						dpP0.X = gdSloperXOffset
						dpP0.Y = udtSetting.FinLength - udtShell.FinLength
						SeparatePieces(198, dpP0)
						
					Case Else
						dpP0.X = gdSloperXOffset
						dpP0.Y = -CbWaistPt.Y
						SeparatePieces(198, dpP0)
				End Select
				
			Case 20
				Select Case udtStyleText.UStyle
					Case "Lehenga Skirt"
						
						dpP0.X = gdSloperXOffset
						dpP0.Y = udtSetting.FinLength - udtShell.FinLength
						SeparatePieces(198, dpP0)
						
					Case Else
						Select Case udtStyle.ULength
							Case 0
								dpP0.X = gdSloperXOffset
								dpP0.Y = -CbWaistPt.Y
								SeparatePieces(198, dpP0)
								
							Case Else
								dpP0.X = gdSloperXOffset
								dpP0.Y = -CbWaistPt.Y
								SeparatePieces(198, dpP0)
						End Select
				End Select
				
			Case 8, 18
				dpP0.X = gdSloperXOffset
				dpP0.Y = udtSetting.FinLength - udtShell.FinLength
				SeparatePieces(198, dpP0)
				
			Case Else
				dpP0.X = gdSloperXOffset
				dpP0.Y = -CbWaistPt.Y
				SeparatePieces(198, dpP0)
		End Select
	End Sub
	
	''' <summary>
	''' Draws the front pants on layer 197 and usually the back too; any exception goes to
	''' GeneralError with this method's name and the routine ends.
	''' </summary>
	Friend Sub PantsSloperFront()
		Dim Drop As Double = 0.0#
		
		Try
			
			gActiveCAD.SetLayer(-1, 197)
			gActiveCAD.SetColor(-1, colSloper)
			
			
			' A zero shell length or hem circumference takes the setting value before dimensions
			' are computed, since both feed the inseam and hem positions below.
			If udtShell.PantsFinLength = 0 Then udtShell.PantsFinLength = udtSetting.PantsFinLength
			If udtShell.PantsHemCir = 0 Then udtShell.PantsHemCir = udtSetting.PantHemCir
			GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
			
			' Type 6 draws darts by count, and those helpers recompute the dimensions; types other
			' than 6 and 20 first set the side waist 0.75 past the side hip X.
			Select Case giGarmentType
				Case 20
					AddLineBP(CfWaistPt, FSideWaist)
				Case 6
					If udtShell.NumFWaistDarts = 1 Then
						DrawSloperOneFrontPantDart()
					ElseIf udtShell.NumFWaistDarts = 2 Then 
						DrawSloperTwoFrontPantDarts()
					ElseIf udtShell.NumFWaistDarts = 3 Then 
						DrawSloperThreeFrontPantDarts()
					End If
				Case Else
					FSideWaist.X = FSideHip.X + 0.75
					AddLineBP(CfWaistPt, FSideWaist)
			End Select
			' The inseam point is located along the line toward the hem's inseam corner at the
			' finished length less the crotch extension, for example 40 - 2 = 38.
			dpP0.X = FCrotchExt - 0.75
			dpP0.Y = FCrotchPt.Y - FCrotchExt
			dpP1.X = FSideHip.X + FGrain + (FHem / 2)
			dpP1.Y = 0
			Locate(dpP0, dpP1, udtShell.PantsFinLength - FCrotchExt, Inseam)
			
			' A 20-unit horizontal line through Inseam is intersected with the side seam line from
			' P0 to the hem's side corner, giving Ss level with Inseam.
			P2.X = Inseam.X - 20 ' inseam style line
			P2.Y = Inseam.Y
			P0.X = FSideHip.X
			
			P0.Y = FSideWaist.Y - (udtShell.HipDepth + 1) + udtShell.SsDrop
			P1.X = FSideHip.X + FGrain - (FHem / 2)
			P1.Y = 0
			FindInt(Inseam, P2, P0, P1, Ss)
			' The back reads this length to place its own side seam point, so both side seams
			' match.
			dPantSsLength = LINELENGTH(P0, Ss)
			
			' Hem corners and the grain move toward smaller X by PantHemMove after measuring, so
			' the lengths above use the unshifted hem; FGrain itself stays reduced.
			Inseam.X = FSideHip.X + FGrain + (FHem / 2) - udtShell.PantHemMove
			Ss.X = FSideHip.X + FGrain - (FHem / 2) - udtShell.PantHemMove
			FGrain = FGrain - udtShell.PantHemMove
			' Knee level, for example side waist Y 42, knee depth 23 and SsDrop 0 give a Drop of
			' 19.
			Drop = FSideWaist.Y - udtShell.KneeDepth + udtShell.SsDrop ' panel drop
			
			dpP1.X = FSideHip.X
			dpP1.Y = FSideHip.Y + 0.25
			AddArcBP(FSideWaist, dpP1, FSideHip)
			
			dpP0.X = FMidHip.X
			dpP0.Y = FSideHip.Y
			
			
			AddLineBP(dpP0, FSideHip)
			
			dpP1.X = FSideHip.X
			' The low hip sits 1 plus LowHipDepth below the side hip; the outer leg runs from here
			' to the knee.
			dpP1.Y = FSideHip.Y - (1 + udtShell.LowHipDepth)
			AddLineBP(FSideHip, dpP1)
			
			AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
			
			AddLineBP(CfWaistPt, FMidHip)
			
			' Knee points sit KneeWidth beyond the hem corners on each side, so the leg narrows
			' from knee to hem.
			dpP0.X = FSideHip.X
			dpP0.Y = FSideHip.Y - (1 + udtShell.LowHipDepth)
			dpP1.X = FSideHip.X + FGrain - (FHem / 2) - udtShell.KneeWidth
			dpP1.Y = Drop
			AddLineBP(dpP0, dpP1)
			
			dpP0.X = FSideHip.X + FGrain - (FHem / 2) - udtShell.KneeWidth
			dpP0.Y = Drop
			AddLineBP(dpP0, Ss)
			
			
			
			' The crotch curve ends at the inner knee point; its middle point is 0.25 above knee
			' level.
			dpP1.X = FSideHip.X + FGrain + (FHem / 2) + udtShell.KneeWidth
			dpP1.Y = Drop + 0.25
			dpP2.X = FSideHip.X + FGrain + (FHem / 2) + udtShell.KneeWidth
			dpP2.Y = Drop
			AddArcBP(FCrotchPt, dpP1, dpP2)
			
			dpP0.X = FSideHip.X + FGrain + (FHem / 2) + udtShell.KneeWidth
			dpP0.Y = Drop
			AddLineBP(dpP0, Inseam)
			
			dpP0.X = FSideHip.X + FGrain + (FHem / 2) + udtShell.KneeWidth
			dpP0.Y = Drop
			dpP1.X = FSideHip.X + FGrain - (FHem / 2) - udtShell.KneeWidth
			dpP1.Y = Drop
			AddLineBP(dpP0, dpP1)
			
			AddLineBP(Inseam, Ss)
			
			
			' Type 5 moves by gdSloperYOffset only; types 6 and 20 move only for the listed lower
			' styles, and every other case leaves layer 197 where it was drawn.
			Select Case giGarmentType
				Case 5
					dpP0.X = 0
					dpP0.Y = gdSloperYOffset
					SeparatePieces(197, dpP0)
				Case 6, 20
					Select Case udtStyleText.LStyle
						Case "Pegged Harem Pants", "Harem Pants", "Afghan Pants"
							' SideLength adds finished length, crotch depth, crotch ease and two
							' waistband widths, for example 40 + 11 + 1 + 3 = 55; with CFront 60
							' the Y offset is -5.
							SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + (udtSetting.WaistbandWidth * 2)
							' X is a quarter of hip plus ease; Tulip below uses minus half of that
							' quarter.
							dpP0.X = ((udtMeas.HipCir) + udtSetting.HipEase) / 4
							dpP0.Y = -(CFront - SideLength)
							SeparatePieces(197, dpP0)
						Case "Dhoti Pants"
							SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + (udtSetting.WaistbandWidth * 2)
							dpP0.X = 0
							dpP0.Y = -(CFront - SideLength) - (udtSetting.WaistbandWidth * 2) - udtSetting.HipDepth
							SeparatePieces(197, dpP0)
						Case "Tulip Pants"
							SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + (udtSetting.WaistbandWidth * 2)
							dpP0.X = -((((udtMeas.HipCir) + udtSetting.HipEase) / 4) / 2)
							dpP0.Y = -(CFront - SideLength)
							SeparatePieces(197, dpP0)
						Case "Sweat Pants", "Work Out", "Slim Harem Pants", "Dojo Pants"
							SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + (udtSetting.WaistbandWidth * 2)
							dpP0.X = 0
							dpP0.Y = -(CFront - SideLength)
							SeparatePieces(197, dpP0)
						Case "Tap Pants"
							SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + (udtSetting.WaistbandWidth * 2)
							dpP0.X = 0
							dpP0.Y = -(SideLength - gdSloperYOffset)
							SeparatePieces(197, dpP0)
					End Select
			End Select
			
			' The back is drawn for any upper style not in this list.
			Select Case udtStyleText.UStyle
				Case "Yoked Harem Pants", "Afghan Pants", "Pegged Harem Pants", "Patiyala Salwaar Pants", "Tulip Pants", "Dhoti Pants", "Salwaar Pants", "Harem Pants"
				Case Else
					PantsSloperBack()
			End Select
			
		Catch ex As System.Exception
			
			Dim errmsg As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(errmsg, ex)
			
			Exit Sub
			
		End Try
	End Sub
	
	''' <summary>
	''' Draws the back pants on layer 198 using the back variants of the front's points, with hem
	''' shifts in the opposite X direction.
	''' </summary>
	Friend Sub PantsSloperBack()
		
		gActiveCAD.SetLayer(-1, 198)
		gActiveCAD.SetColor(-1, colSloper)
		
		
		GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		
		
		' Ss is placed dPantSsLength from the back side hip point, so a stale value remains if the
		' front has not run first.
		dpP0.X = BSideHip.X
		dpP0.Y = BSideWaist.Y - (udtShell.HipDepth + 1) + udtShell.SsDrop
		dpP1.X = BSideHip.X - BGrain + (BHem / 2)
		dpP1.Y = 0
		Locate(dpP0, dpP1, dPantSsLength, Ss)
		
		' A horizontal line through Ss meets the inseam line from the back crotch extension to the
		' hem's inseam corner, giving Inseam.
		P2.X = Ss.X + 20
		P2.Y = Ss.Y
		P0.X = -(gdBodyWidth + BCrotchExt)
		P0.Y = BCrotchPt.Y
		P1.X = BSideHip.X - BGrain - (BHem / 2)
		P1.Y = 0
		FindInt(Ss, P2, P0, P1, Inseam)
		
		Select Case giGarmentType
			Case 20
				AddLineBP(CbWaistPt, BSideWaist)
			Case 6
				' Each dart count has a WildCut variant; counts outside 1 to 3 draw no waist.
				Select Case udtShell.NumBWaistDarts
					Case 1
						If udtShell.WildCut Then
							DrawSloperWildCutOneBackPantDart()
						Else
							DrawSloperOneBackPantDart()
						End If
					Case 2
						If udtShell.WildCut Then
							DrawSloperWildCutTwoBackPantDarts()
						Else
							DrawSloperTwoBackPantDarts()
						End If
					Case 3
						If udtShell.WildCut Then
							DrawSloperWildCutThreeBackPantDarts()
						Else
							DrawSloperThreeBackPantDarts()
						End If
				End Select
			Case Else
				BSideWaist.X = BSideHip.X - 0.75
				AddLineBP(CbWaistPt, BSideWaist)
		End Select
		' The hem moves toward larger X by PantHemMove, mirroring the front's shift.
		Inseam.X = BSideHip.X - BGrain - (BHem / 2) + udtShell.PantHemMove
		Ss.X = BSideHip.X - BGrain + (BHem / 2) + udtShell.PantHemMove
		BGrain = BGrain - udtShell.PantHemMove
		
		Dim Drop As Double = BSideWaist.Y - udtShell.KneeDepth + udtShell.SsDrop
		' Raising HipDepth changes the shared shell for later calls only; Ss and Drop here already
		' used the old value.
		If udtShell.HipDepth <= 4 Then udtShell.HipDepth = 5
		' A WildCut type 6 joins side waist to hip with a straight line; all other cases use the
		' 0.25 bulge arc.
		If giGarmentType = 6 Then
			If udtShell.WildCut Then
				AddLineBP(BSideWaist, BSideHip)
			Else
				dpP1.X = BSideHip.X
				dpP1.Y = BSideHip.Y + 0.25
				AddArcBP(BSideWaist, dpP1, BSideHip)
			End If
		Else
			dpP1.X = BSideHip.X
			dpP1.Y = BSideHip.Y + 0.25
			AddArcBP(BSideWaist, dpP1, BSideHip)
		End If
		
		dpP0.X = BMidHip.X
		dpP0.Y = BSideHip.Y
		AddLineBP(dpP0, BSideHip)
		
		dpP1.X = BSideHip.X
		dpP1.Y = BSideHip.Y - (1 + udtShell.LowHipDepth)
		AddLineBP(BSideHip, dpP1)
		dpP0.X = BSideHip.X
		dpP0.Y = BSideHip.Y - (1 + udtShell.LowHipDepth)
		dpP1.X = BSideHip.X - BGrain + (BHem / 2) + udtShell.KneeWidth
		dpP1.Y = Drop
		AddLineBP(dpP0, dpP1)
		
		dpP0.X = BSideHip.X - BGrain + (BHem / 2) + udtShell.KneeWidth
		dpP0.Y = Drop
		AddLineBP(dpP0, Ss)
		
		' The inner leg curves from the inner knee point through a point 0.25 above it up to the
		' back crotch point.
		dpP0.X = BSideHip.X - BGrain - (BHem / 2) - udtShell.KneeWidth
		dpP0.Y = Drop
		dpP1.X = BSideHip.X - BGrain - (BHem / 2) - udtShell.KneeWidth
		dpP1.Y = Drop + 0.25
		AddArcBP(dpP0, dpP1, BCrotchPt)
		
		
		
		dpP1.X = BSideHip.X - BGrain - (BHem / 2) - udtShell.KneeWidth
		dpP1.Y = Drop
		AddLineBP(Inseam, dpP1)
		
		dpP0.X = BSideHip.X - BGrain + (BHem / 2) + udtShell.KneeWidth
		dpP0.Y = Drop
		dpP1.X = BSideHip.X - BGrain - (BHem / 2) - udtShell.KneeWidth
		dpP1.Y = Drop
		
		AddLineBP(dpP0, dpP1) ' bottom hem line
		
		AddLineBP(Ss, Inseam)
		
		AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
		AddLineBP(BMidHip, CbWaistPt)
		' Unlisted lower styles keep the X offset and use a Y of zero.
		Select Case giGarmentType
			Case 5
				dpP0.X = gdSloperXOffset
				dpP0.Y = gdSloperYOffset
				SeparatePieces(198, dpP0)
			Case Else
				Select Case udtStyleText.LStyle
					Case "Slim Harem Pants"
						SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + (udtSetting.WaistbandWidth * 2)
						dpP0.X = 0
						dpP0.Y = -(CFront - SideLength)
						SeparatePieces(198, dpP0)
						
					Case "Sweat Pants", "Work Out", "Dojo Pants"
						SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + (udtSetting.WaistbandWidth * 2)
						dpP0.X = gdSloperXOffset
						dpP0.Y = -(CFront - SideLength)
						SeparatePieces(198, dpP0)
					Case "Tap Pants"
						SideLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + (udtSetting.WaistbandWidth * 2)
						dpP0.X = gdSloperXOffset
						dpP0.Y = -(SideLength - gdSloperYOffset)
						SeparatePieces(198, dpP0)
					Case Else
						dpP0.X = gdSloperXOffset
						dpP0.Y = 0
						SeparatePieces(198, dpP0)
				End Select
		End Select
	End Sub
	
	''' <summary>
	''' The single dart's right leg is FDartPosition in from center front and its left leg is FDart
	''' further; the tip is midway and LFDartLength below, for example (-3,42), (-3.5,38) and
	''' (-4,42).
	''' </summary>
	Friend Sub DrawSloperOneFrontPantDart()
		
		GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		CenterWaist.X = -(udtShell.FDartPosition + FDart)
		CenterWaist.Y = CfWaistPt.Y
		
		LegLength = LINELENGTH(CenterWaist, FSideWaist) / 3
		RDart1.X = CfWaistPt.X - udtShell.FDartPosition
		RDart1.Y = CfWaistPt.Y
		DartPt1.X = CfWaistPt.X - (udtShell.FDartPosition + (FDart / 2))
		DartPt1.Y = CfWaistPt.Y - udtShell.LFDartLength
		LDart1.X = CfWaistPt.X - (udtShell.FDartPosition + FDart)
		LDart1.Y = CfWaistPt.Y
		
		AddLineBP(CfWaistPt, RDart1)
		
		' Only the first waist segment, from center front to the dart, gets extended data code 5
		' set to 1.
		gActiveCAD.Last(LastEntity)
		NtData = 1
		ReturnVal = gActiveCAD.SetXData(LastEntity, 5, NtData)
		
		AddLineBP(RDart1, DartPt1)
		
		AddLineBP(DartPt1, LDart1)
		
		dpP1.X = FSideWaist.X + 0.25
		dpP1.Y = FSideWaist.Y - 0.05
		AddLineBP(LDart1, FSideWaist)
	End Sub
	
	''' <summary>
	''' The first dart is placed as in the one-dart version, and a second dart is centered a third
	''' of the way from CenterWaist to the side waist.
	''' </summary>
	Friend Sub DrawSloperTwoFrontPantDarts()
		
		GetPantSloperDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		CenterWaist.X = -(udtShell.FDartPosition + FDart)
		CenterWaist.Y = CfWaistPt.Y
		
		' With CenterWaist at X -4 and side waist at -12 on the same Y, LegLength is 8 / 3, about
		' 2.67, so MidDart2 lands near X -6.67.
		LegLength = LINELENGTH(CenterWaist, FSideWaist) / 3
		
		Locate(CenterWaist, FSideWaist, LegLength, MidDart2)
		' The dart legs lie half the dart width on either side of MidDart2 along the waist
		' direction; the negative distance points away from CenterWaist.
		Locate(MidDart2, CenterWaist, FDart / 2, RDart2)
		Locate(MidDart2, CenterWaist, -(FDart / 2), LDart2)
		Locate(MidDart2, CenterWaist, (udtShell.LFDartLength), DartPt2)
		
		
		' LinePt recomputes DartPt2 at LFDartLength from MidDart2 with angle -gdRAngle, replacing
		' the point just located.
		LinePt(MidDart2, DartPt2, udtShell.LFDartLength, -gdRAngle, DartPt2)
		
		
		RDart1.X = CfWaistPt.X - udtShell.FDartPosition
		RDart1.Y = CfWaistPt.Y
		DartPt1.X = CfWaistPt.X - (udtShell.FDartPosition + (FDart / 2))
		DartPt1.Y = CfWaistPt.Y - udtShell.LFDartLength
		LDart1.X = CfWaistPt.X - (udtShell.FDartPosition + FDart)
		LDart1.Y = CfWaistPt.Y
		
		AddLineBP(CfWaistPt, RDart1)
		
		gActiveCAD.Last(LastEntity)
		NtData = 1
		ReturnVal = gActiveCAD.SetXData(LastEntity, 5, NtData)
		
		AddLineBP(RDart1, DartPt1)
		
		AddLineBP(DartPt1, LDart1)
		
		
		' This segment is the waist between the first dart's left leg and the second dart's right
		' leg.
		AddLineBP(LDart1, RDart2)
		
		AddLineBP(RDart2, DartPt2)
		
		AddLineBP(LDart2, DartPt2)
		
		
		dpP1.X = FSideWaist.X + 0.25
		dpP1.Y = FSideWaist.Y - 0.05
		AddLineBP(LDart2, FSideWaist)
		
	End Sub
	
End Module
