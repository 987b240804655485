' Calculates the sloper armhole, then draws the front outline and, for most styles, the back.
' First it lowers the armhole in 0.125 steps until an estimate of the sleeve cap is no longer
' shorter than the bicep plus 0.75. The routines share many module-level fields. The armhole
' routines refill the neck, shoulder, chest and side seam points, and later routines read those
' values. BodiceSloperFrontArmhole must therefore run before BodiceSloperBackArmhole, because the
' back reads the front side seam length. Center front waist sits at (0,0), the front runs into
' negative X, points below the waist have negative Y, and back points are measured from X =
' -gdSloperBodyWidth.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Module modSloperStyles
	Private dSloperFShlth As Double
	Private BWDart As Double
	Private SideTopLength, SideBottomLength As Double
	Dim lReturnVal As Long
	Private dPantSsLength As Double
	
	'Waist at Cb to Inner Thigh
	'Waist at Cf to top of Crotch
	'Waist at Cf to Hip at Ss
	Private WaistLen1, WaistLen2, WaistLen3, WaistLen4 As Double
	''' <summary>
	''' Front side seam length from arm depth to side waist, leaving out the two side dart legs. The
	''' front routines write it and BodiceSloperBackArmhole reads it.
	''' </summary>
	Private dSloperFSideseamLength As Double
	
	Private dSloperShlth As Double
	''' <summary>
	''' Middle point of the armhole curve. The front and back routines both overwrite it, so it
	''' holds whichever side ran last.
	''' </summary>
	Private ArmscyeTop As modStructures.Point2d
	
	Private dDartOverrideAngle As Double
	
	Dim FMidCrotch, BMidCrotch, FMidHip, BMidHip As modStructures.Point2d
	Dim FSideHip, BSideHip As modStructures.Point2d
	Dim CfWaistPt As modStructures.Point2d
	Dim BSideWaist As modStructures.Point2d
	Dim FWaistLenBefore As Double
	Dim BWaistLenBefore As Double
	
	Dim FUDartPoint As modStructures.Point2d
	Dim SideDartAngle As Double
	Dim SideLength As Double
	
	Dim BArmDepth, NewBShldArm As modStructures.Point2d
	Dim UarmMid, LArmMid As modStructures.Point2d
	Private SloperLeftDt As modStructures.Point2d
	Private SloperRightDt As modStructures.Point2d
	Dim SloperBShoulderDtPt As modStructures.Point2d
	Private BWaistLen As Double
	Private BCrotchPt As modStructures.Point2d
	Private CbDartPt As modStructures.Point2d
	
	Private SideHip As modStructures.Point2d
	Private CbAtNeck, CfAtNeck As Double
	Private MidDart2, MidDart3 As modStructures.Point2d
	Private CenterWaist As modStructures.Point2d
	Private RDartLen As Double
	Private LDartLen As Double
	Private SloperFShoulderPt As modStructures.Point2d
	
	Private FCrotchPt As modStructures.Point2d
	
	Private Ss As modStructures.Point2d
	Private Inseam As modStructures.Point2d
	Private LegLength As Double
	
	
	Private P0 As modStructures.Point2d
	Private CrotchInt As modStructures.Point2d
	Private P1 As modStructures.Point2d
	Private P2 As modStructures.Point2d
	Private P3 As modStructures.Point2d
	
	Private MidCrotch As modStructures.Point2d
	Private MidHip As modStructures.Point2d
	Private SideDartCenter As modStructures.Point2d
	Private SideDartPt As modStructures.Point2d
	Private WaistDartPt As modStructures.Point2d
	Private WaistDartCenter As modStructures.Point2d
	Private SideTop As modStructures.Point2d
	Private SideBottom As modStructures.Point2d
	Private WaistRightDart As modStructures.Point2d
	Private WaistLeftDart As modStructures.Point2d
	Private Cb As Double
	Private Fb As Double
	Private Bsw As Double
	Private Neck As Double
	Private BWaist As Double
	Private BShHt As Double
	Private BShLth As Double
	Private SloperBShoulderPt As modStructures.Point2d
	Private MidShlth As modStructures.Point2d
	Private DartLength As Double
	Private FSideWaist As modStructures.Point2d
	
	Private Distance As Double
	Private dAngle As Double
	Private Int1 As modStructures.Point2d
	Private FHip As Double
	Private BHip As Double
	Private BChest As Double
	Private ChestDiff As Double
	
	Private SloperBNeckPt As modStructures.Point2d
	Private dpP0, dpP1, dpP2 As modStructures.Point2d
	
	
	Private FShHt As Double
	
	Private FChest As Double
	Private Cwd, Ff As Double
	Private FSw As Double
	''' <summary>
	''' Arm-depth height, two thirds of SloperCf; for example, SloperCf 15 gives 10. Each routine
	''' recomputes it.
	''' </summary>
	Private Depth As Double
	Private Chest As Double
	Private FWaist As Double
	Private RiseA As Double
	Private RiseB As Double
	Private FShRise As Double
	Private FWaistLen As Double
	Private BustAdj As Double
	
	Private SloperFNeckPt As modStructures.Point2d
	Private BUDartPoint As modStructures.Point2d
	Private BLDartPoint As modStructures.Point2d
	Private FLDartPoint As modStructures.Point2d
	
	Private FArmDepth As modStructures.Point2d
	Private NtData As Integer
	Private LastEntity As Long
	Private ReturnVal As Boolean
	
	Dim SloperFShLth As Double
	
	''' <summary>
	''' Each CalcSloperDropArmhole call adds 0.01 to this value, and the cap factor subtracts it
	''' twice from 0.7. GetSloperArmDrop resets it to 0.
	''' </summary>
	Private gdSloperCapIncrement As Double
	
	Private SloperArmDrop As Double
	''' <summary>
	''' Starts at 0. Depth and the center front neck height are derived from it.
	''' </summary>
	Private SloperCf As Double = 0
	Private SloperFWidth As Double = 0
	Private SloperBWidth As Double = 0
	Private SloperFSlope As Double = 0
	Private SloperBSlope As Double = 0
	
	
	Private CbWaistPt As modStructures.Point2d
	Private SDart As Double
	Private FCwd, BCwd As Double
	Private Sideseam As Double
	Private CFront As Double
	Private CBack As Double
	Private Crotch As Double
	Private FGrain As Double
	Private BGrain As Double
	Private FHem As Double
	Private BHem As Double
	Private FCrotchExt As Double
	Private BCrotchExt As Double
	Private RDart1 As modStructures.Point2d
	Private LDart1 As modStructures.Point2d
	Private DartPt1 As modStructures.Point2d
	Private RDart2 As modStructures.Point2d
	Private LDart2 As modStructures.Point2d
	Private DartPt2 As modStructures.Point2d
	Private RDart3 As modStructures.Point2d
	Private LDart3 As modStructures.Point2d
	Private DartPt3 As modStructures.Point2d
	
	Private FDart, BDart As Double
	
	Friend Sub GetSloperArmDrop()
		' Both values are reset so that each run starts from the user's ArmDropSetting and the
		' full 0.7 cap factor.
		SloperArmDrop = 0
		gdSloperCapIncrement = 0
		
		udtShell.ArmDrop = SloperArmDrop + udtShell.ArmDropSetting
		' The front routine ends by running the back routine, so both armhole lengths are current
		' before the first check.
		BodiceSloperFrontArmhole()
		
		Dim SloperDropArmHole As Boolean
		Call CalcSloperDropArmhole(SloperDropArmHole)
		
		' Each pass lowers the armhole by 0.125 and re-checks. Every check also shrinks the cap
		' factor by 0.02, so both changes lengthen the computed cap. The loop ends when the check
		' returns False or the total drop passes 4.
		Do While SloperDropArmHole And udtShell.ArmDrop <= 4
			udtShell.ArmDrop = udtShell.ArmDrop + 0.125
			SloperArmDrop = udtShell.ArmDrop
			' Re-measures both armholes so that the next check uses recomputed lengths. ArmDrop is
			' tested before it grows, so with a setting of 0 the last pass lifts it from 4 to
			' 4.125. A setting above 4 skips the loop, and SloperArmDrop then stays 0.
			BodiceSloperFrontArmhole()
			Call CalcSloperDropArmhole(SloperDropArmHole)
		Loop 
		
		Call SheathSloperFront()
		' Drawing happens only after the drop is settled. The listed styles get the front only.
		Select Case udtStyleText.UStyle
			Case "Kalasiris", "Mantle 2", "Cloak", "Cape 2", "Yoked Chemise", "Raglan Chemise"
			Case Else
				Call SheathSloperBack()
		End Select
		
	End Sub
	
	''' <summary>
	''' Sets the flag True when the estimated sleeve cap is shorter than the bicep plus 0.75, which
	''' tells the caller to lower the armhole again.
	''' </summary>
	Friend Sub CalcSloperDropArmhole(ByRef SloperDropArmHole As Boolean)
		
		Dim B, F, SleeveCap, C, A As Double
		'This sub calculates the size of the sleeve cap based on the armhole size
		
		Try
			' Both armhole lengths are padded by 0.15 before the cap is estimated.
			B = gdSloperBArmLength + 0.15
			F = gdSloperFArmLength + 0.15
			
			' The increment is subtracted twice, so after three calls the factor is 0.7 - 0.03 -
			' 0.03 = 0.64.
			SleeveCap = (0.7 - gdSloperCapIncrement) - gdSloperCapIncrement
			
			'calculate the sleeve cap size
			'using an ellipse
			A = (B + F) / 2 * SleeveCap
			
			'if back armhole is longer than front armhole
			If B > F Then
				A = B * SleeveCap
			End If
			
			'if front armhole is longer than back armhole
			If F > B Then
				A = F * SleeveCap
			End If
			
			'sleeve cap length to back side
			C = System.Math.Sqrt(B ^ 2 - A ^ 2)
			'calc f.........is the sleeve cap length to front side
			Dim Deka As Double
			' If the shorter length is below A, this takes the root of a negative number and gives
			' NaN. sctmp is then NaN, the final comparison is False, and no further drop is asked
			' for.
			Deka = System.Math.Sqrt(F ^ 2 - A ^ 2)
			'total sleeve cap size
			Dim totalSC As Double
			totalSC = C + Deka
			
			'check sleeve width 8/07  2 down
			Dim tempsleeve As Double
			' The target width is capped at SleeveHemCir. Otherwise it is set 2 below the cap
			' total.
			If totalSC > udtSetting.SleeveHemCir Then
				tempsleeve = udtSetting.SleeveHemCir
			Else
				tempsleeve = totalSC - 2
			End If
			
			'formula of the sleeve cap
			' easing 1
			Dim sctmp As Double
			' Subtracts a fifth of the gap to tempsleeve. With totalSC 12.80 and SleeveHemCir 10,
			' sctmp ≈ 12.80 - 0.56 = 12.24. When totalSC does not exceed SleeveHemCir, the gap is
			' always 2 and sctmp is totalSC - 0.4.
			sctmp = totalSC - ((totalSC - tempsleeve) / 5)
			
			' The increment is raised after this call's factor has been used, so only the next
			' call sees the smaller factor.
			gdSloperCapIncrement = gdSloperCapIncrement + 0.01
			
			' With a bicep of 12 the threshold is 12.75, so 12.24 sets the flag and asks for
			' another drop.
			If sctmp < (udtMeas.Bicep + 0.75) Then
				SloperDropArmHole = True
			Else
				SloperDropArmHole = False
			End If
			
		Catch excep As System.Exception
			' On an exception the ByRef flag keeps the caller's value, so the loop carries on
			' until the ArmDrop limit.
			Dim s As String
			s = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(s, excep)
		End Try
		
	End Sub
	
	''' <summary>
	''' Recomputes the front armhole and side seam lengths without drawing anything. It then runs
	''' the back routine, which needs that side seam length.
	''' </summary>
	Friend Sub BodiceSloperFrontArmhole()
		
		Call SloperBustCupAdjustment(BustAdj)
		Call CalcSloperNeckline(Cb)
		Call CalcSloperNeckShoulderPoints(BustAdj)
		
		Chest = FSw - 0.25 + udtShell.FChestWidth
		
		Depth = SloperCf / 3 * 2
		
		' Example: UnderBust 30, ChestCir 36 and ease 2 give BChest 9 and a quarter chest of 9.5.
		' ChestDiff is 0.5, so FChest is 10. A negative difference is clamped to 0.
		BChest = (udtMeas.UnderBust + 4 + udtShell.ChestEase) / 4
		ChestDiff = ((udtMeas.ChestCir + udtShell.ChestEase) / 4) - BChest
		If ChestDiff < 0 Then
			ChestDiff = 0
		End If
		FChest = ((udtMeas.ChestCir + udtShell.ChestEase) / 4) + ChestDiff
		
		' Add in the arm hole offset
		FChest = FChest + udtShell.SideArmPoint
		
		' SideDartAngle is taken from the dart routine's own points, before FArmDepth is changed
		' below.
		Call CalcSloperSheathSideBustDart(FUDartPoint, SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
		SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
		
		' Arm depth X is forced to the full front chest width, and its height is raised by twice
		' BustAdj.
		FArmDepth.X = -FChest
		FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
		
		' Upper armhole control point: 0.125 from the shoulder point and 0.75 below it.
		UarmMid.X = SloperFShoulderPt.X + 0.125
		UarmMid.Y = SloperFShoulderPt.Y - 0.75
		
		ArmscyeTop.X = (UarmMid.X + 0.25) - udtShell.FChestWidth
		' ArmscyeTop sits halfway down from the shoulder to arm depth, shifted by FChestLevel, and
		' 0.25 further out, less FChestWidth.
		ArmscyeTop.Y = SloperFShoulderPt.Y - ((SloperFShoulderPt.Y - FArmDepth.Y) / 2) + udtShell.FChestLevel
		
		LArmMid.X = ArmscyeTop.X
		LArmMid.Y = ArmscyeTop.Y - 0.25
		
		gdSloperFArmTop = LENGTHOFARC(SloperFShoulderPt, UarmMid, ArmscyeTop) 'modGlobals
		gdSloperFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
		' The armhole length is the sum of two three-point arcs: shoulder to ArmscyeTop, then
		' ArmscyeTop to arm depth.
		gdSloperFArmLength = gdSloperFArmTop + gdSloperFArmBot
		
		LegLength = LINELENGTH(FArmDepth, SideTop)
		dSloperFSideseamLength = LegLength + LINELENGTH(SideBottom, FSideWaist)
		
		Call BodiceSloperBackArmhole()
		
	End Sub
	
	Friend Sub BodiceSloperBackArmhole()
		' The back is placed on layer 196 in the sloper color.
		Call gActiveCAD.SetLayer(-1, 196)
		Call gActiveCAD.SetColor(-1, colSloper)
		Call CalcSloperNeckline(Cb)
		Call CalcSloperNeckShoulderPoints(BustAdj)
		
		Dim SpaceOnBack As Double
		
		Depth = SloperCf / 3 * 2
		
		SpaceOnBack = (Depth + 1) - (udtMeas.Cb / 2)
		'CHANGE TO Back center:  default is 1 inch more then 1/2 Cb
		
		'bust dart still here to keep the dart width to reduce body widht at back
		Cwd = udtShell.BTorsoDartPosition
		
		BWDart = GetBackDartWidth(BWaist, BHip)
		
		BChest = (udtMeas.UnderBust + 4 + udtShell.ChestEase) / 4
		ChestDiff = ((udtMeas.ChestCir + udtShell.ChestEase) / 4) - BChest
		If ChestDiff < 0 Then
			ChestDiff = 0
		End If
		BWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4
		
		' Both branches subtract SideArmPoint. A 0.5 offset adds 0.5 to the front chest and
		' removes 0.5 here, so the total stays the same.
		If udtShell.SideArmPoint > 0 Then
			BChest = BChest - udtShell.SideArmPoint
		ElseIf udtShell.SideArmPoint < 0 Then 
			BChest = BChest + Math.Abs(udtShell.SideArmPoint)
		End If
		
		' Back points are measured inward from X = -gdSloperBodyWidth. A body width of 20 and
		' BChest 9 give X = -11.
		BArmDepth.X = -(gdSloperBodyWidth - BChest)
		BArmDepth.Y = Depth
		
		' The back side waist is drawn 0.75 narrower than the back hip.
		BSideWaist.X = -(gdSloperBodyWidth - (BHip - 0.75))
		BSideWaist.Y = 0
		
		BSideHip.X = -(gdSloperBodyWidth - BHip)
		BSideHip.Y = -udtShell.HipDepth
		
		' Uses the front side seam length from BodiceSloperFrontArmhole, so this must run after
		' it.
		Call CalcSloperBackArmDepth(dSloperFSideseamLength, BSideWaist, ArmscyeTop, BArmDepth)
		
		' Mirrors the front offsets: the control points step toward more negative X, and
		' BChestWidth is added instead of subtracted.
		UarmMid.X = SloperBShoulderPt.X - 0.125
		UarmMid.Y = SloperBShoulderPt.Y - 0.75
		
		ArmscyeTop.X = (UarmMid.X - 0.25) + udtShell.BChestWidth
		ArmscyeTop.Y = SloperBShoulderPt.Y - ((SloperBShoulderPt.Y - BArmDepth.Y) / 2) + udtShell.BChestLevel
		
		LArmMid.X = ArmscyeTop.X
		LArmMid.Y = ArmscyeTop.Y - 0.25
		
		gdSloperBArmTop = LENGTHOFARC(SloperBShoulderPt, UarmMid, ArmscyeTop)
		gdSloperBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
		gdSloperBArmLength = gdSloperBArmTop + gdSloperBArmBot
		
	End Sub
	
	Friend Sub SheathSloperFront()
		
		Dim WaistDartWidth As Double = 0
		
		Try
			'Draw Front half
			Call gActiveCAD.SetLayer(-1, 195)
			' The front is placed on layer 195 in the sloper color.
			Call gActiveCAD.SetColor(-1, colSloper)
			
			If udtShell.FinLength = 0 Then
				' A zero finished length defaults to KneeDepth. CInt rounds a .5 to the nearest
				' even whole number.
				udtShell.FinLength = CInt(udtShell.KneeDepth)
			End If
			
			Call DrawSloperWomen()
			
			SloperBustCupAdjustment(BustAdj)
			CalcSloperNeckline(Cb)
			CalcSloperNeckShoulderPoints(BustAdj)
			
			Depth = SloperCf / 3 * 2

			Cwd = -udtMeas.BustPoint
			
			If udtShell.ShoulderLength <> 0 Then
				' A positive shoulder length first raises the shoulder point by 0.25, then Locate
				' moves it.
				If udtShell.ShoulderLength > 0 Then
					SloperFShoulderPt.Y = SloperFShoulderPt.Y + 0.25
				End If
				Locate(SloperFShoulderPt, SloperFNeckPt, -udtShell.ShoulderLength, SloperFShoulderPt)
			End If
			
			dSloperFShlth = LINELENGTH(SloperFNeckPt, SloperFShoulderPt)
			
			BChest = (udtMeas.UnderBust + 4 + udtShell.ChestEase) / 4
			ChestDiff = ((udtMeas.ChestCir + udtShell.ChestEase) / 4) - BChest
			If ChestDiff < 0 Then
				ChestDiff = 0
			End If
			
			FChest = ((udtMeas.ChestCir + udtShell.ChestEase) / 4) + ChestDiff
			FWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4
			BWaist = (udtMeas.WaistCir + udtShell.WaistEase) / 4
			FHip = (udtMeas.HipCir + udtShell.HipEase) / 4
			BHip = (udtMeas.HipCir + udtShell.HipEase) / 4
			
			' Add in the arm hole offset
			FChest = FChest + udtShell.SideArmPoint
			' FHip includes SideHipPoint, so the side offset also widens the waist dart below.
			FHip = FHip + udtShell.SideHipPoint
			
			FSideHip.X = -FHip
			FSideHip.Y = -udtShell.HipDepth
			
			' Example: FHip 10 and FWaist 7.25 leave 10 - 0.75 - 7.25 = 2. That gives one dart 2
			' wide, or two darts 1 wide each, with a floor of 0.25.
			Select Case udtShell.NumFTorsoDarts
				Case 2
					WaistDartWidth = ((FHip - 0.75) - FWaist) / 2
				Case Else
					WaistDartWidth = ((FHip - 0.75) - FWaist)
			End Select
			
			If WaistDartWidth < 0.25 Then WaistDartWidth = 0.25
			
			Call CalcSloperSheathSideBustDart(FUDartPoint, SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
			SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
			
			FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
			
			'Figure dart points
			FUDartPoint.X = -udtShell.BustApex
			' Overwrites the apex that the side dart routine returned. Its X comes from BustApex
			' and its Y from the center front height less ShldBust and UFDartLength.
			FUDartPoint.Y = (SloperCf + 2.75 - udtShell.ShldBust - udtShell.UFDartLength) + BustAdj
			
			' The waist dart legs are centered under the apex on the waist line (Y = 0).
			WaistLeftDart.X = FUDartPoint.X - (WaistDartWidth / 2)
			WaistLeftDart.Y = 0
			
			WaistRightDart.X = FUDartPoint.X + (WaistDartWidth / 2)
			WaistRightDart.Y = 0
			
			FLDartPoint.X = FUDartPoint.X
			FLDartPoint.Y = -udtShell.LFDartLength
			
			'Figure 1/2 front armhole
			UarmMid.X = SloperFShoulderPt.X + 0.125
			UarmMid.Y = SloperFShoulderPt.Y - 0.75
			
			ArmscyeTop.X = (UarmMid.X + 0.25) - udtShell.FChestWidth
			ArmscyeTop.Y = SloperFShoulderPt.Y - ((SloperFShoulderPt.Y - FArmDepth.Y) / 2) + udtShell.FChestLevel
			
			' For a chest of 45 or more, the lower armhole control point sits 0.25 inside arm
			' depth at the same height. Otherwise it is 0.25 below ArmscyeTop.
			If udtMeas.ChestCir >= 45 Then
				LArmMid.X = FArmDepth.X + 0.25
				LArmMid.Y = FArmDepth.Y
			Else
				LArmMid.X = ArmscyeTop.X
				LArmMid.Y = ArmscyeTop.Y - 0.25
			End If
			
			' Center front neck height, raised by twice BustAdj like the arm depth.
			CfAtNeck = (SloperCf - udtShell.FNeckDepth) + (BustAdj * 2)
			
			dpP0.X = 0
			' Draws a horizontal line at arm depth from center front to the side.
			dpP0.Y = FArmDepth.Y
			Call AddLineBP(dpP0, FArmDepth)
			
			Call DrawSloperBustPt(BustAdj)
			
			dpP0.X = 0
			dpP0.Y = 0
			dpP1.X = 0
			dpP1.Y = CfAtNeck
			Call AddLineBP(dpP0, dpP1)
			
			dpP0.X = 0
			dpP0.Y = CfAtNeck
			dpP1.X = -0.25
			dpP1.Y = CfAtNeck
			
			dpP2.X = SloperFNeckPt.X + 0.6875
			dpP2.Y = CfAtNeck + 0.8125
			' The neck curve runs from center front through a point 0.25 out at the same height
			' and ends at the neck point.
			Call AddArcBP(dpP0, dpP1, SloperFNeckPt)
			
			Call AddLineBP(SloperFNeckPt, SloperFShoulderPt)
			SloperFShLth = LINELENGTH(SloperFNeckPt, SloperFShoulderPt)
			
			Call AddArcBP(SloperFShoulderPt, UarmMid, ArmscyeTop)
			gdSloperFArmTop = LENGTHOFARC(SloperFShoulderPt, UarmMid, ArmscyeTop)
			
			Call AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
			gdSloperFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
			gdSloperFArmLength = gdSloperFArmTop + gdSloperFArmBot
			
			Call AddLineBP(FArmDepth, SideTop)
			LegLength = LINELENGTH(FArmDepth, SideTop)
			
			' The side seam is drawn around the side dart: a leg from the dart point to SideTop
			' and a leg to SideBottom.
			Call AddLineBP(SideDartPt, SideTop)
			Call AddLineBP(SideDartPt, SideBottom)
			Call AddLineBP(SideBottom, FSideWaist)
			dSloperFSideseamLength = LegLength + LINELENGTH(SideBottom, FSideWaist)
			
			' Draws the waist dart front
			Call AddLineBP(WaistLeftDart, FUDartPoint)
			Call AddLineBP(FUDartPoint, WaistRightDart)
			
			' The lower dart legs below the waist are drawn always for types not listed. Dresses
			' get them only for the named styles with ULength 0 or 4, kimono only with ULength 0
			' or 4, and blouse only with ULength 4.
			Select Case giGarmentType
				Case 20 'dress
					Select Case udtStyleText.UStyle
						Case "Kaftan 1", "Kaftan 2", "Kaftan Asymmetrical", "Kaftan One Shoulder", "Kameez Tunic"
							Select Case udtStyle.ULength
								Case 0, 4
									Call AddLineBP(FLDartPoint, WaistRightDart)
									Call AddLineBP(WaistLeftDart, FLDartPoint)
							End Select
					End Select
				Case 16 'kimono
					Select Case udtStyle.ULength
						Case 0, 4
							Call AddLineBP(FLDartPoint, WaistRightDart)
							Call AddLineBP(WaistLeftDart, FLDartPoint)
					End Select
				Case 3, 5 'BLOUSE
					If udtStyle.ULength = 4 Then
						Call AddLineBP(FLDartPoint, WaistRightDart)
						Call AddLineBP(WaistLeftDart, FLDartPoint)
					End If
				Case Else
					Call AddLineBP(FLDartPoint, WaistRightDart)
					Call AddLineBP(WaistLeftDart, FLDartPoint)
			End Select
			
			'Draws second waist dart front
			If udtShell.NumFTorsoDarts = 2 Then
				
				Dim FrontOffset As Double = 2.25
				
				Dim IntersectOffset As Integer = 1
				
				' The second dart is the same width as the first, shifted 2.25 further toward the
				' side, and its top point is lowered by 1.
				WaistLeftDart.X = WaistLeftDart.X - FrontOffset
				WaistLeftDart.Y = 0
				
				WaistRightDart.X = WaistRightDart.X - FrontOffset
				WaistRightDart.Y = 0
				
				FUDartPoint.X = FUDartPoint.X - FrontOffset
				FUDartPoint.Y = FUDartPoint.Y - IntersectOffset
				
				'shorten by the length that the top of the dart was moved down
				FLDartPoint.X = FUDartPoint.X
				' The lower point is shortened by the same 1. An LFDartLength of 5 puts it at Y =
				' -4.
				FLDartPoint.Y = -(udtShell.LFDartLength - IntersectOffset)
				
				Call AddLineBP(WaistRightDart, FUDartPoint)
				Call AddLineBP(WaistLeftDart, FUDartPoint)
				
				' Here types 3, 5 and 16 get the lower legs only with ULength 4, and dresses fall
				' to Case Else and always get them.
				Select Case giGarmentType
					Case 3, 5, 16
						If udtStyle.ULength = 4 Then
							Call AddLineBP(WaistRightDart, FLDartPoint)
							Call AddLineBP(WaistLeftDart, FLDartPoint)
						End If
					Case Else
						Call AddLineBP(WaistRightDart, FLDartPoint)
						Call AddLineBP(WaistLeftDart, FLDartPoint)
				End Select
				
			End If
			
			' Hip section: center front line down to hip depth, a side curve through a point 0.25
			' above the side hip, and the hip line back to center front.
			Select Case giGarmentType
				Case 20 'dress
					Select Case udtStyleText.UStyle
						Case "Kaftan 1", "Kaftan 2", "Kaftan Asymmetrical", "Kaftan One Shoulder", "Kameez Tunic"
							dpP0.X = 0
							dpP0.Y = 0
							dpP1.X = 0
							dpP1.Y = FSideHip.Y
							Call AddLineBP(dpP0, dpP1)
							
							dpP1.X = FSideHip.X
							dpP1.Y = FSideHip.Y + 0.25
							Call AddArcBP(FSideWaist, dpP1, FSideHip)
							
							dpP1.X = 0
							dpP1.Y = FSideHip.Y
							Call AddLineBP(FSideHip, dpP1)
					End Select
				Case 16 'kimono
					dpP0.X = 0
					dpP0.Y = 0
					dpP1.X = 0
					dpP1.Y = FSideHip.Y
					Call AddLineBP(dpP0, dpP1)
					
					dpP1.X = FSideHip.X
					dpP1.Y = FSideHip.Y + 0.25
					Call AddArcBP(FSideWaist, dpP1, FSideHip)
					
					dpP1.X = 0
					dpP1.Y = FSideHip.Y
					Call AddLineBP(FSideHip, dpP1)
				Case 3, 5 'BLOUSE
					If udtStyle.ULength = 4 Then
						dpP0.X = 0
						dpP0.Y = 0
						dpP1.X = 0
						dpP1.Y = FSideHip.Y
						Call AddLineBP(dpP0, dpP1)
						
						dpP1.X = FSideHip.X
						dpP1.Y = FSideHip.Y + 0.25
						Call AddArcBP(FSideWaist, dpP1, FSideHip)
						
						dpP1.X = 0
						dpP1.Y = FSideHip.Y
						Call AddLineBP(FSideHip, dpP1)
					End If
				Case Else
					dpP0.X = 0
					dpP0.Y = 0
					dpP1.X = 0
					dpP1.Y = FSideHip.Y
					Call AddLineBP(dpP0, dpP1)
					
					dpP1.X = FSideHip.X
					dpP1.Y = FSideHip.Y + 0.25
					Call AddArcBP(FSideWaist, dpP1, FSideHip)
					
					dpP1.X = 0
					dpP1.Y = FSideHip.Y
					Call AddLineBP(FSideHip, dpP1)
			End Select
			
			CfWaistPt.X = 0
			CfWaistPt.Y = 0
			' Draw the Front waist
			Call AddLineBP(CfWaistPt, FSideWaist)
			
			'if garment type is kimono
			'draw the extension for the wrap
			'Added 10/21/09
			Select Case giGarmentType
				Case 20 'dress
					Select Case udtStyleText.UStyle
						Case "Kaftan 1", "Kaftan 2", "Kaftan Asymmetrical", "Kaftan One Shoulder", "Kameez Tunic"
							dpP1.X = FSideHip.X
							dpP1.Y = -udtShell.FinLength
							Call AddLineBP(FSideHip, dpP1)
							
							dpP0.X = FSideHip.X
							dpP0.Y = -udtShell.FinLength
							dpP1.X = 0
							dpP1.Y = -udtShell.FinLength
							
							Call AddLineBP(dpP0, dpP1)
					End Select
				Case 16 'kimono
					Select Case udtStyle.ULength
						Case 0
							dpP1.X = FSideHip.X
							dpP1.Y = -udtShell.FinLength
							Call AddLineBP(FSideHip, dpP1)
							
							dpP0.X = FSideHip.X
							dpP0.Y = -udtShell.FinLength
							dpP1.X = 0
							dpP1.Y = -udtShell.FinLength
							
							Call AddLineBP(dpP0, dpP1)
					End Select
				Case 7 'Shirt
					dpP1.X = FSideHip.X
					dpP1.Y = -udtShell.FinLength
					Call AddLineBP(FSideHip, dpP1)
					
					dpP0.X = FSideHip.X
					dpP0.Y = -udtShell.FinLength
					dpP1.X = 0
					dpP1.Y = -udtShell.FinLength
					
					Call AddLineBP(dpP0, dpP1)
			End Select
			
		Catch excep As System.Exception
			Dim s As String
			s = System.Reflection.MethodBase.GetCurrentMethod().Name
			Call GeneralError(s, excep)
		End Try
		
	End Sub
	
	
End Module
