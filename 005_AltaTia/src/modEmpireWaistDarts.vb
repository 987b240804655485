' Draws the waist darts and pleats of the empire skirt and jumpsuit pant front and back pieces
' into the active CAD drawing as line segments. The skirt routines first call GetSkirtFinLength
' and GetFrontDartPoint or GetBackDartPoint. They then pick one of three cases by comparing an
' empire dart Y with a reference Y. Inside each case they choose between the "Pleated" style and a
' converging dart. The jumpsuit routines instead build their dart points from the empire dart X
' positions, offset vertically by gdSideseam. Module fields such as P0, dpP1 and the dart points
' are shared scratch storage, so each call overwrites what an earlier one left.
Option Strict Off
Option Explicit On
Module modEmpireWaistDarts
	' ******************************************************************************
	' Module:         modEmpireWaistDarts
	'
	' Descrption:     Route and Functions for Drafting Waist Darts
	' ******************************************************************************

	Private FrontFinLength As Double
	Private BackFinLength As Double
	Private SideFrontFinLength As Double
	Private SideBackFinLength As Double
	Private CbHem As modStructures.Point2d
	Private dpP0 As modStructures.Point2d
	Private dpP1 As modStructures.Point2d
	Private dpP2 As modStructures.Point2d
	Private FHip As Double
	Private BHip As Double
	Private FSideWaist As modStructures.Point2d
	Private FSideHip As modStructures.Point2d
	Private LegLength As Double
	Private Int1 As modStructures.Point2d
	Private WaistLeftDart As modStructures.Point2d
	Private WaistRightDart As modStructures.Point2d
	''' <summary>
	''' Lower and upper dart points come from GetFrontDartPoint or GetBackDartPoint in the skirt
	''' routines. The jumpsuit routines overwrite FLDartPoint and BLDartPoint with their own
	''' positions.
	''' </summary>
	Private FLDartPoint As modStructures.Point2d
	Private FUDartPoint As modStructures.Point2d
	Private BLDartPoint As modStructures.Point2d
	Private BUDartPoint As modStructures.Point2d
	Private HemAllowance As Double
	''' <summary>
	''' P0, dpP0 and dpP1 are scratch points reused by every routine, so their contents only hold
	''' until the next drawing call.
	''' </summary>
	Private P0 As modStructures.Point2d
	Private P1 As modStructures.Point2d

	''' <summary>
	''' Draws the front empire skirt darts on the given layer and colour, starting from the global
	''' empire dart points gdpEmpireFRDart and gdpEmpireFLDart.
	''' </summary>
	Friend Sub EmpireSkirtFrontWaistDarts(ByVal LayerNum As Long, ByVal LayerColor As System.Drawing.Color)

		gbFDartHemInt = False

		gActiveCAD.SetLayer(-1, LayerNum)
		gActiveCAD.SetColor(-1, LayerColor)

		' Fin lengths are refreshed first, then the front dart points are fetched into FUDartPoint
		' and FLDartPoint for the legs drawn below.
		GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
		GetFrontDartPoint(FUDartPoint, FLDartPoint)

		Dim dpR As modStructures.Point2d
		Dim dpL As modStructures.Point2d
		Dim RFDart As modStructures.Point2d
		Dim LFDart As modStructures.Point2d

		RFDart.X = gdpEmpireFRDart.X
		RFDart.Y = gdpEmpireFRDart.Y

		LFDart.X = gdpEmpireFLDart.X
		LFDart.Y = gdpEmpireFLDart.Y

		' dpR and dpL keep each dart's X but drop it to Y = 0, the waist line that the legs below
		' run to.
		dpR.X = RFDart.X
		dpR.Y = 0
		dpL.X = LFDart.X
		dpL.Y = 0

		''make sure the dart knee is lower than the waist
		If RFDart.Y > udtSetting.RaiseWaist Then
			'draw waist darts
			DrawDartLeg(RFDart, dpR)
			DrawDartLeg(LFDart, dpL)
			''pleated darts
			If udtStyleText.LStyle = "Pleated" Then
				LocateMid(RFDart, LFDart, P0)
				' dpR and dpL are lifted to P0's Y only after the legs to Y = 0 were drawn, so
				' those legs keep the waist end. The pleat lines then run straight from P0's
				' height down to FLDartPoint's Y.
				dpR.Y = P0.Y
				dpL.Y = P0.Y
				dpP1.X = dpR.X
				dpP1.Y = FLDartPoint.Y
				DrawDartLeg(dpR, dpP1)

				dpP1.X = dpL.X
				dpP1.Y = FLDartPoint.Y
				DrawDartLeg(dpL, dpP1)
				DrawDartCenter(P0, FLDartPoint)

			Else
				''knee dart
				DrawDartLeg(FLDartPoint, dpR)
				DrawDartLeg(FLDartPoint, dpL)
				LocateMid(RFDart, LFDart, P0)
				DrawDartCenter(P0, FLDartPoint)
			End If

		ElseIf RFDart.Y < udtSetting.RaiseWaist Then

			If udtStyleText.LStyle = "Pleated" Then
				LocateMid(RFDart, LFDart, P0)
				dpR.Y = P0.Y
				dpL.Y = P0.Y
				dpP1.X = dpR.X
				dpP1.Y = FLDartPoint.Y
				DrawDartLeg(dpR, dpP1)

				dpP1.X = dpL.X
				dpP1.Y = FLDartPoint.Y
				DrawDartLeg(dpL, dpP1)
				DrawDartCenter(P0, FLDartPoint)

			Else
				''knee dart
				DrawDartLeg(FLDartPoint, RFDart)
				DrawDartLeg(FLDartPoint, LFDart)
				LocateMid(RFDart, LFDart, P0)
				DrawDartCenter(P0, FLDartPoint)
			End If
		Else
			''straight dart
			DrawDartLeg(RFDart, dpR)
			DrawDartLeg(dpL, LFDart)

			''pleated darts
			If udtStyleText.LStyle = "Pleated" Then
				' In the equal case dpR and dpL still sit at Y = 0, so the pleat lines start at
				' the waist line rather than at P0's height.
				dpP1.X = dpR.X
				dpP1.Y = FLDartPoint.Y
				DrawDartLeg(dpR, dpP1)

				dpP1.X = dpL.X
				dpP1.Y = FLDartPoint.Y
				DrawDartLeg(dpL, dpP1)
				LocateMid(RFDart, LFDart, P0)
				DrawDartCenter(P0, FLDartPoint)

			Else
				''knee dart
				DrawDartLeg(FLDartPoint, dpR)
				DrawDartLeg(FLDartPoint, dpL)
				LocateMid(RFDart, LFDart, P0)
				DrawDartCenter(P0, FLDartPoint)
			End If
		End If

	End Sub

	''' <summary>
	''' Back counterpart of the front skirt routine. It uses the back empire darts, BLDartPoint and
	''' the same three-case layout.
	''' </summary>
	Friend Sub EmpireSkirtBackWaistDarts(ByVal LayerNum As Long, ByVal LayerColor As System.Drawing.Color)

		gActiveCAD.SetLayer(-1, LayerNum)
		gActiveCAD.SetColor(-1, LayerColor)

		gbBDartHemInt = False

		' The back fin lengths are passed in both the front and back slots of GetSkirtFinLength.
		GetSkirtFinLength(BackFinLength, BackFinLength, SideBackFinLength, SideBackFinLength, HemAllowance)
		GetBackDartPoint(BUDartPoint, BLDartPoint)

		Dim RBDart As modStructures.Point2d
		RBDart.X = gdpEmpireBRDart.X
		RBDart.Y = 0

		Dim LBDart As modStructures.Point2d
		LBDart.X = gdpEmpireBLDart.X
		LBDart.Y = 0

		'make sure the dart knee is lower than the waist
		If gdpEmpireBLDart.Y > udtSetting.RaiseWaist Then
			'draw waist darts
			DrawDartLeg(gdpEmpireBRDart, RBDart)
			DrawDartLeg(gdpEmpireBLDart, LBDart)
			''pleats
			If udtStyleText.LStyle = "Pleated" Then
				LocateMid(gdpEmpireBRDart, gdpEmpireBLDart, P0)
				RBDart.Y = P0.Y : LBDart.Y = P0.Y

				dpP1.X = RBDart.X
				dpP1.Y = BLDartPoint.Y
				DrawDartLeg(RBDart, dpP1)

				dpP1.X = LBDart.X
				dpP1.Y = BLDartPoint.Y
				DrawDartLeg(LBDart, dpP1)
				DrawDartCenter(P0, BLDartPoint)

			Else
				''knee dart
				DrawDartLegNew(BLDartPoint, RBDart, 1, 1)
				DrawDartLegNew(BLDartPoint, LBDart, 1, 1)
				LocateMid(gdpEmpireBRDart, gdpEmpireBLDart, P0)
				DrawDartCenter(P0, BLDartPoint)
			End If
		ElseIf gdpEmpireBLDart.Y < udtSetting.RaiseWaist Then
			''pleats
			If udtStyleText.LStyle = "Pleated" Then
				LocateMid(gdpEmpireBRDart, gdpEmpireBLDart, P0)
				RBDart.Y = P0.Y : LBDart.Y = P0.Y

				dpP1.X = RBDart.X
				dpP1.Y = BLDartPoint.Y
				DrawDartLeg(RBDart, dpP1)

				dpP1.X = LBDart.X
				dpP1.Y = BLDartPoint.Y
				DrawDartLeg(LBDart, dpP1)
				DrawDartCenter(P0, BLDartPoint)

			Else
				''knee dart
				DrawDartLeg(BLDartPoint, gdpEmpireBRDart)
				DrawDartLeg(BLDartPoint, gdpEmpireBLDart)
				LocateMid(gdpEmpireBRDart, gdpEmpireBLDart, P0)
				DrawDartCenter(P0, BLDartPoint)
			End If
		Else
			''straight darts
			DrawDartLeg(gdpEmpireBRDart, RBDart)
			DrawDartLeg(LBDart, gdpEmpireBLDart)

			''pleats
			If udtStyleText.LStyle = "Pleated" Then
				dpP1.X = RBDart.X
				dpP1.Y = BLDartPoint.Y
				DrawDartLeg(RBDart, dpP1)

				dpP1.X = LBDart.X
				dpP1.Y = BLDartPoint.Y
				DrawDartLeg(LBDart, dpP1)
				LocateMid(gdpEmpireBRDart, gdpEmpireBLDart, P0)
				DrawDartCenter(P0, BLDartPoint)

			Else
				''knee dart
				DrawDartLeg(BLDartPoint, RBDart)
				DrawDartLeg(BLDartPoint, LBDart)
				LocateMid(gdpEmpireBRDart, gdpEmpireBLDart, P0)
				DrawDartCenter(P0, BLDartPoint)
			End If
		End If
	End Sub

	''' <summary>
	''' These parameters shadow the module fields WaistRightDart and WaistLeftDart, so this routine
	''' never touches those fields. The right leg goes on layer 108 and the left leg on layer 109.
	''' </summary>
	Friend Sub EmpireSkirtPrincessFrontWaistDarts(ByVal RWDart As modStructures.Point2d, ByVal LWDart As modStructures.Point2d, ByVal WaistRightDart As modStructures.Point2d, ByVal WaistLeftDart As modStructures.Point2d)

		gbFDartHemInt = False

		gActiveCAD.SetLayer(-1, 108)
		gActiveCAD.SetColor(-1, colLFront)
		GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
		GetFrontDartPoint(FUDartPoint, FLDartPoint)

		Dim dRDart As modStructures.Point2d
		Dim dLDart As modStructures.Point2d

		dRDart.X = RWDart.X
		dRDart.Y = 0

		dLDart.X = LWDart.X
		dLDart.Y = 0

		'make sure the dart knee is lower than the waist
		If WaistRightDart.Y > RWDart.Y Then
			'draw waist darts
			gActiveCAD.SetLayer(-1, 108)
			gActiveCAD.SetColor(-1, colLFront)
			AddLineBP(WaistRightDart, dRDart)
			AddLineBP(FLDartPoint, dRDart)

			gActiveCAD.SetLayer(-1, 109)
			gActiveCAD.SetColor(-1, colLSFront)
			AddLineBP(WaistLeftDart, dLDart)
			AddLineBP(FLDartPoint, dLDart)
		ElseIf WaistRightDart.Y < RWDart.Y Then
			gActiveCAD.SetLayer(-1, 108)
			gActiveCAD.SetColor(-1, colLFront)
			AddLineBP(FLDartPoint, WaistRightDart)

			gActiveCAD.SetLayer(-1, 109)
			gActiveCAD.SetColor(-1, colLSFront)
			AddLineBP(FLDartPoint, WaistLeftDart)
		Else
			'draw waist darts
			gActiveCAD.SetLayer(-1, 108)
			gActiveCAD.SetColor(-1, colLFront)
			AddLineBP(RWDart, dRDart)
			AddLineBP(FLDartPoint, dRDart)

			gActiveCAD.SetLayer(-1, 109)
			gActiveCAD.SetColor(-1, colLSFront)
			AddLineBP(dLDart, LWDart)
			AddLineBP(FLDartPoint, dLDart)
		End If
		' Layer 108 and colLFront are restored so later drawing continues on the front layer
		' rather than layer 109.
		gActiveCAD.SetLayer(-1, 108)
		gActiveCAD.SetColor(-1, colLFront)
	End Sub

	''' <summary>
	''' The left dart comes first in the parameter list here. The right leg goes on layer 113
	''' (colLSBack) and the left leg on layer 112 (colLBack), and the case is chosen from the left
	''' dart's Y.
	''' </summary>
	Friend Sub EmpireSkirtPrincessBackWaistDarts(ByVal LWDart As modStructures.Point2d, ByVal RWDart As modStructures.Point2d, ByVal WaistLeftDart As modStructures.Point2d, ByVal WaistRightDart As modStructures.Point2d)
		Dim dpR As modStructures.Point2d
		Dim dpL As modStructures.Point2d
		Dim dXPos As Double

		dXPos = udtMeas.Cb * 0.44

		gbBDartHemInt = False
		GetSkirtFinLength(BackFinLength, BackFinLength, SideBackFinLength, SideBackFinLength, HemAllowance)
		GetBackDartPoint(BUDartPoint, BLDartPoint)

		dpR.X = RWDart.X
		dpR.Y = 0

		dpL.X = LWDart.X
		dpL.Y = 0

		'make sure the dart knee is lower than the waist
		If WaistLeftDart.Y > LWDart.Y Then
			'draw waist darts
			gActiveCAD.SetLayer(-1, 113)
			gActiveCAD.SetColor(-1, colLSBack)
			AddLineBP(WaistRightDart, dpR)
			AddLineBP(dpR, BLDartPoint)

			gActiveCAD.SetLayer(-1, 112)
			gActiveCAD.SetColor(-1, colLBack)
			AddLineBP(WaistLeftDart, dpL)
			AddLineBP(dpL, BLDartPoint)
		ElseIf WaistLeftDart.Y < LWDart.Y Then
			gActiveCAD.SetLayer(-1, 113)
			gActiveCAD.SetColor(-1, colLSBack)
			AddLineBP(BLDartPoint, WaistRightDart)

			gActiveCAD.SetLayer(-1, 112)
			gActiveCAD.SetColor(-1, colLBack)
			AddLineBP(BLDartPoint, WaistLeftDart)
		Else
			'draw waist darts
			gActiveCAD.SetLayer(-1, 113)
			gActiveCAD.SetColor(-1, colLSBack)
			AddLineBP(RWDart, dpR)
			AddLineBP(dpR, BLDartPoint)

			gActiveCAD.SetLayer(-1, 112)
			gActiveCAD.SetColor(-1, colLBack)
			AddLineBP(dpL, LWDart)
			AddLineBP(dpL, BLDartPoint)
		End If
		' Drawing is left on layer 112 with colLBack after the side-back lines.
		gActiveCAD.SetLayer(-1, 112)
		gActiveCAD.SetColor(-1, colLBack)
	End Sub

	''' <summary>
	''' The jumpsuit front places its darts at height gdSideseam instead of Y = 0 and draws on layer
	''' 108.
	''' </summary>
	Friend Sub JumpsuitEmpirePantFrontWaistDarts()

		gActiveCAD.SetLayer(-1, 108)
		gActiveCAD.SetColor(-1, colLFront)

		WaistLeftDart.X = gdpEmpireFLDart.X
		WaistLeftDart.Y = gdSideseam
		WaistRightDart.X = gdpEmpireFRDart.X
		WaistRightDart.Y = gdSideseam

		LocateMid(WaistRightDart, WaistLeftDart, FLDartPoint)
		' The X comes from LocateMid, then Y is replaced. For example, gdSideseam 10 and
		' LFDartLength 4 give a dart point Y of 6.
		FLDartPoint.Y = -udtSetting.LFDartLength + gdSideseam

		dpP1.X = WaistRightDart.X
		' The upward legs and the centre line end at RaiseWaist plus gdSideseam. For example, 3 +
		' 10 gives 13.
		dpP1.Y = udtSetting.RaiseWaist + gdSideseam
		DrawDartLeg(WaistRightDart, dpP1)
		dpP1.X = WaistLeftDart.X
		dpP1.Y = udtSetting.RaiseWaist + gdSideseam
		DrawDartLeg(WaistLeftDart, dpP1)

		DrawDartLeg(WaistRightDart, FLDartPoint)
		DrawDartLeg(WaistLeftDart, FLDartPoint)
		dpP0.X = FLDartPoint.X
		dpP0.Y = udtSetting.RaiseWaist + gdSideseam

		DrawDartLeg(FLDartPoint, dpP0)

	End Sub

	''' <summary>
	''' The back jumpsuit darts use whatever layer and colour are already active, since this routine
	''' sets neither.
	''' </summary>
	Friend Sub JumpsuitEmpirePantBackWaistDarts()

		Dim SWL As modStructures.Point2d
		Dim SWR As modStructures.Point2d

		' Only SWL.Y is read below. It sets the far end of the vertical legs at the back
		' side-waist height shifted by gdSideseam.
		SWL.X = -gdBodyWidth
		SWL.Y = gdpBSideWaist.Y + gdSideseam
		SWR.X = gdpBSideWaist.X
		SWR.Y = gdpBSideWaist.Y + gdSideseam

		WaistLeftDart.X = gdpEmpireBLDart.X
		WaistLeftDart.Y = gdSideseam
		WaistRightDart.X = gdpEmpireBRDart.X
		WaistRightDart.Y = gdSideseam

		LocateMid(WaistRightDart, WaistLeftDart, BLDartPoint)
		' The back dart point sits LBDartLength below gdSideseam. For example, 10 - 5 gives 5.
		BLDartPoint.Y = -udtSetting.LBDartLength + gdSideseam

		dpP0.X = WaistLeftDart.X
		dpP0.Y = SWL.Y
		DrawDartLeg(dpP0, WaistLeftDart)

		dpP1.X = WaistRightDart.X
		dpP1.Y = SWL.Y
		DrawDartLeg(WaistRightDart, dpP1)

		DrawDartLeg(WaistLeftDart, BLDartPoint)
		DrawDartLeg(WaistRightDart, BLDartPoint)

		' The centre line rises from the dart point to RaiseWaist plus gdSideseam, matching the
		' front jumpsuit routine.
		dpP0.X = BLDartPoint.X
		dpP0.Y = udtSetting.RaiseWaist + gdSideseam
		DrawDartLeg(BLDartPoint, dpP0)

	End Sub

End Module
