' Draws underskirt and petticoat pattern pieces (a waistband, a hoop skirt, a crinoline, a gored
' petticoat and a dirndl petticoat) on the active CAD drawing. Each routine builds 2D points in a
' frame where X grows leftward from 0 as negative values, and the waist usually lies on Y = 0 with
' the hem at -FinLength. It draws each piece on its own layer and color, adds seam allowances when
' SeamAll > 0, labels the piece and then moves layers apart with SeparatePieces. Results pass
' through shared globals: waist lengths, hemline lengths, gdRuffleLength and the udtLength marking
' widths. The waistband reads waist lengths that a skirt routine set earlier, and the gored back
' reads the front hemline.
Option Strict Off
Option Explicit On

Module modUnderSkirts
	' **************************************************************************************
	' modUnderSkirts
	' Last Update: 04/10/2025
	' This module contains undrskrt routines
	' **************************************************************************************
	Private LeftBot As Point2d, MidDart1 As Point2d, HemAllowance, dSideHemLength, dCenterHemLength, FWDart, BWDart As Double
	''' <summary>
	''' Module-level points and lengths keep their values between calls, so a routine that reads a
	''' field before assigning it sees whatever an earlier routine left there.
	''' </summary>
	Private SideFrontHem As Point2d, SideBackHem As Point2d, FCenterHem As Point2d, FPanelHem As Point2d, BCenterHem As Point2d, BPanelHem As Point2d, dDartWidth As Double
	Private CfHem As Point2d, CbHem As Point2d, dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d, dpP3 As Point2d
	Private BSideWaist As Point2d, FSideHip As Point2d, BSideHip As Point2d, FInsetLength As Double, BInsetLength As Double, BDartPt1 As Point2d, dInsetPanelHeight, dPanelHeight As Double
	Private FCwd, BCwd, FHip, BHip, FWaist, BWaist, Sideseam, dAngle, DartAngle As Double
	Private CfWaistPt As Point2d, CbWaistPt As Point2d
	Private FSideHem As Point2d, CenterHem As Point2d, BSideHem As Point2d, BDart As Double, FDart As Double, FSideWaist, LDart1, DartPt1, RDart1, RDart2, LDart2, DartPt2, RDart3, LDart3, DartPt3 As Point2d
	Private DartPoint As Point2d, FMidHip As Point2d, BMidHip As Point2d, StartButton As Double, i, iTopNum, iBotNum As Integer, StartButton1, nLastButton, BottomSpace As Double
	Private OldPoint As Double, LegLength, LegLength1, Waist1, Waist2 As Double, bReturnVal As Boolean = False
	Private P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d, P4 As Point2d, P5 As Point2d, P6 As Point2d, P7 As Point2d, P8 As Point2d
	Private P0a As Point2d, P1a As Point2d, P2a As Point2d, P3a As Point2d, P4a As Point2d
	Private P0b As Point2d, P1b As Point2d, P2b As Point2d
	Private P0c As Point2d, P1c As Point2d, P2c As Point2d
	Private P0d As Point2d, P1d As Point2d, P2d As Point2d
	Private FExtension As Double, BExtension As Double, Casing As Double, ButtonSpacing As Double

	''' <summary>
	''' Draws a rectangular band of length 2 × (gdFWaistLength + gdBWaistLength) and height
	''' WaistbandWidth, running leftward from X = 0. Both lengths must already be set by a skirt
	''' routine; if both are 0, the band collapses to a vertical line. Example: F = 7 and B = 8 give
	''' a band from X = 0 to X = -30.
	''' </summary>
	Friend Sub PetticoatWaistband()
		gActiveCAD.SetLayer(-1, 135)
		gActiveCAD.SetColor(-1, colWaistband)

		dpP0.X = 0 : dpP0.Y = 0
		dpP1.X = -(gdFWaistLength + gdBWaistLength) * 2 : dpP1.Y = 0
		AddLineBP(dpP0, dpP1)
		dpP0.X = -(gdFWaistLength + gdBWaistLength) * 2 : dpP0.Y = udtSetting.WaistbandWidth
		dpP1.X = 0 : dpP1.Y = udtSetting.WaistbandWidth
		AddLineBP(dpP0, dpP1)
		dpP0.X = 0 : dpP0.Y = 0
		dpP1.X = 0 : dpP1.Y = udtSetting.WaistbandWidth
		AddLineBP(dpP0, dpP1)
		dpP0.X = -(gdFWaistLength + gdBWaistLength) * 2 : dpP0.Y = 0
		dpP1.X = -(gdFWaistLength + gdBWaistLength) * 2 : dpP1.Y = udtSetting.WaistbandWidth
		AddLineBP(dpP0, dpP1)

		If udtSetting.SeamAll > 0 Then AddSeams(135, colWaistband, False)

		' The label sits 6 units in from the right end, along the top edge.
		dpP0.X = -6 : dpP0.Y = udtSetting.WaistbandWidth
		gsPieceName = "Waistband"
		DrawText(dpP0, 135)

		'separate pieces
		dpP0.X = 0 : dpP0.Y = -(udtSetting.WaistbandWidth * 6)
		' The band is moved down by six band widths so it clears the skirt pieces drawn at the
		' origin.
		SeparatePieces(135, dpP0)

	End Sub

	''' <summary>
	''' Builds three flared panels (front, side and back) from twice the hip circumference, with
	''' three horizontal marking rows between the panel height and the hem. udtLength.Length1–3
	''' total the marking widths across all panels, and Length4 totals the hem widths.
	''' </summary>
	Friend Sub HoopSkirt()
		Dim lCircum As Double
		Dim FFrontPanel As New Point2d, FSidePanel As New Point2d, FFSideHem As New Point2d, BBackPanel As New Point2d
		' This local shadows the module field of the same name, so the field is left unchanged.
		Dim dPanelHeight As Double = udtSetting.HipDepth * 1.5

		lCircum = udtMeas.HipCir * 2

		CfWaistPt.X = 0 : CfWaistPt.Y = 0
		' Each waist edge is the quarter circumference minus a tenth. Example: HipCir 40 gives
		' lCircum 80, so the side waist is at X = -12 and the side hem at X = -20, a flare of 8.
		FSideWaist.X = -(lCircum * 0.25 - (lCircum * 0.1)) : FSideWaist.Y = 0
		FSideHem.X = -lCircum * 0.25 : FSideHem.Y = -udtSetting.FinLength
		CfHem.X = 0 : CfHem.Y = -udtSetting.FinLength
		CbWaistPt.X = -gdBodyWidth : CbWaistPt.Y = 0
		' The back piece mirrors the front, measured from the center back at -gdBodyWidth.
		BSideWaist.X = -(gdBodyWidth - (lCircum * 0.25 - (lCircum * 0.1))) : BSideWaist.Y = 0
		CbHem.X = CbWaistPt.X : CbHem.Y = -udtSetting.FinLength
		BSideHem.X = -(gdBodyWidth - (lCircum * 0.25)) : BSideHem.Y = -udtSetting.FinLength

		' The side panel is centered on X = 0 with a waist of 24 and a hem of 40 for lCircum 80.
		' It is drawn over the front and moved away at the end.
		FFrontPanel.X = (lCircum * 0.25 - (lCircum * 0.1)) : FFrontPanel.Y = 0
		FSidePanel.X = -(lCircum * 0.25 - (lCircum * 0.1)) : FSidePanel.Y = 0
		FFSideHem.X = lCircum * 0.25 : FFSideHem.Y = -udtSetting.FinLength
		BBackPanel.X = -lCircum * 0.25 : BBackPanel.Y = -udtSetting.FinLength

		'front
		gActiveCAD.SetLayer(-1, 108)
		gActiveCAD.SetColor(-1, colLFront)

		'cf 
		DrawCF(CfWaistPt, CfHem)

		'add seams for cf
		If udtSetting.SeamAll > 0 Then
			dpP0.X = CfWaistPt.X : dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll
			DrawCF(CfWaistPt, dpP0)
			dpP0.X = CfHem.X : dpP0.Y = CfHem.Y - udtSetting.SeamAll
			DrawCF(CfHem, dpP0)
		End If

		AddLineBP(CfWaistPt, FSideWaist)

		' The front waist is only the front panel top; half the side panel waist is added below.
		gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

		AddLineBP(FSideWaist, FSideHem)
		AddLineBP(CfHem, FSideHem)
		udtLength.Length4 = LINELENGTH(CfHem, FSideHem)

		' Splits the length below the panel height into three equal legs. Example: HipDepth 8
		' gives a panel height of 12, and FinLength 36 then gives legs of 8, so rows fall at 12,
		' 20 and 28 down the side seam.
		LegLength = (udtSetting.FinLength - (dPanelHeight)) / 3

		Call Locate(FSideWaist, FSideHem, dPanelHeight, P0)
		' Each row runs from the center front at X = 0 to the side seam point at the same height,
		' so its length is that row's front half-width.
		dpP0.X = 0 : dpP0.Y = P0.Y
		DrawMarkings(dpP0, P0)
		udtLength.Length1 = LINELENGTH(dpP0, P0)

		Call Locate(FSideWaist, FSideHem, (dPanelHeight) + (LegLength), P0)
		dpP0.X = 0 : dpP0.Y = P0.Y
		DrawMarkings(dpP0, P0)
		udtLength.Length2 = LINELENGTH(dpP0, P0)

		Call Locate(FSideWaist, FSideHem, (dPanelHeight) + (LegLength * 2), P0)
		dpP0.X = 0 : dpP0.Y = P0.Y
		DrawMarkings(dpP0, P0)
		udtLength.Length3 = LINELENGTH(dpP0, P0)

		'front panel
		gActiveCAD.SetLayer(-1, 109)
		gActiveCAD.SetColor(-1, colLSFront)

		AddLineBP(FFrontPanel, FSidePanel)

		LegLength1 = LINELENGTH(FFrontPanel, FSidePanel)

		gdFWaistLength += (LegLength1 / 2)

		AddLineBP(FFrontPanel, FFSideHem)
		AddLineBP(FSidePanel, BBackPanel)
		AddLineBP(FFSideHem, BBackPanel)
		udtLength.Length4 = udtLength.Length4 + LINELENGTH(FFSideHem, BBackPanel)

		' Side panel rows are taken along both slanted edges at the same distances as the front
		' rows, so the marks line up when the seams are sewn.
		Call Locate(FFrontPanel, FFSideHem, (dPanelHeight), P0)
		Call Locate(FSidePanel, BBackPanel, (dPanelHeight), P1)
		DrawMarkings(P0, P1)
		udtLength.Length1 = udtLength.Length1 + LINELENGTH(P0, P1)

		Call Locate(FFrontPanel, FFSideHem, (dPanelHeight) + (LegLength), P0)
		Call Locate(FSidePanel, BBackPanel, (dPanelHeight) + (LegLength), P1)
		DrawMarkings(P0, P1)
		udtLength.Length2 = udtLength.Length2 + LINELENGTH(P0, P1)

		Call Locate(FFrontPanel, FFSideHem, (dPanelHeight) + (LegLength * 2), P0)
		Call Locate(FSidePanel, BBackPanel, (dPanelHeight) + (LegLength * 2), P1)
		DrawMarkings(P0, P1)
		udtLength.Length3 = udtLength.Length3 + LINELENGTH(P0, P1)

		'back
		gActiveCAD.SetLayer(-1, 112)
		gActiveCAD.SetColor(-1, colLBack)

		'cb
		AddLineBP(CbWaistPt, CbHem)

		' The rectangle mark sits on the center back at hip depth.
		dpP0.X = CbWaistPt.X : dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth
		RectangleMarking(dpP0)

		AddLineBP(CbWaistPt, BSideWaist)
		gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

		gdBWaistLength = gdBWaistLength + (LegLength1 / 2)

		AddLineBP(BSideWaist, BSideHem)
		AddLineBP(CbHem, BSideHem)
		udtLength.Length4 = udtLength.Length4 + LINELENGTH(CbHem, BSideHem)

		Call Locate(BSideWaist, BSideHem, (dPanelHeight), P0)
		' Back rows start at the center back X so they measure the back width at that row.
		dpP0.X = -gdBodyWidth : dpP0.Y = P0.Y
		DrawMarkings(dpP0, P0)
		udtLength.Length1 = udtLength.Length1 + LINELENGTH(P0, dpP0)

		Call Locate(BSideWaist, BSideHem, (dPanelHeight + LegLength), P0)
		dpP0.X = -gdBodyWidth : dpP0.Y = P0.Y
		DrawMarkings(dpP0, P0)
		udtLength.Length2 = udtLength.Length2 + LINELENGTH(P0, dpP0)

		Call Locate(BSideWaist, BSideHem, (dPanelHeight + (LegLength * 2)), P0)
		dpP0.X = -gdBodyWidth : dpP0.Y = P0.Y
		DrawMarkings(dpP0, P0)
		udtLength.Length3 = udtLength.Length3 + LINELENGTH(P0, dpP0)


		dpP0.X = -5 : dpP0.Y = -5
		gsPieceName = "Hoop Skirt Front"
		DrawText(dpP0, 108)

		dpP0.X = -(gdBodyWidth - 5) : dpP0.Y = -5
		gsPieceName = "Hoop Skirt Back"
		DrawText(dpP0, 112)

		' This uses the same spot as the front label; the side panel on layer 109 is moved away
		' afterwards, which carries its label with it.
		dpP0.X = -5 : dpP0.Y = -5
		gsPieceName = "Hoop Skirt Side"
		DrawText(dpP0, 109)

		If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, False)
		If udtSetting.SeamAll > 0 Then AddSeams(109, colLSFront, False)
		If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, False)

		'separate pieces
		dpP0.X = -(lCircum * 0.6) : dpP0.Y = 0
		SeparatePieces(109, dpP0)
		dpP0.X = -(lCircum * 1.1) : dpP0.Y = 0
		SeparatePieces(112, dpP0)

	End Sub

	''' <summary>
	''' Builds four crinoline pieces: a front on a mirror line, a side panel, a flared godet panel
	''' and a center back. Four marking rows at the hip and three equal legs below it are summed
	''' into udtLength.Length1–4 across the pieces.
	''' </summary>
	Friend Sub Crinoline()

		' A GodetWidth of 0 is replaced by 10 in the shared settings, so later routines also see
		' 10.
		If udtSetting.GodetWidth = 0 Then udtSetting.GodetWidth = 10

		GetWaist(FWaist, BWaist)
		GetHip(FHip, BHip)

		gdFWaistLength = FWaist
		gdBWaistLength = BWaist

		'draw the front first

		CfWaistPt.X = 0 : CfWaistPt.Y = 0
		FSideWaist.X = -FWaist : FSideWaist.Y = 0
		FSideHip.X = -FHip : FSideHip.Y = -udtSetting.HipDepth
		FSideHem.X = -FWaist : FSideHem.Y = -udtSetting.FinLength
		CfHem.X = 0 : CfHem.Y = -udtSetting.FinLength
		' FSideHem is replaced by the point FinLength along the waist-to-hip line, so the side
		' seam continues the hip slope to the hem.
		Call Locate(FSideWaist, FSideHip, udtSetting.FinLength, FSideHem)

		CbWaistPt.X = -gdBodyWidth : CbWaistPt.Y = 0
		' The back hem is pushed GodetWidth past the center back, then re-located at FinLength
		' along that slant so the slanted center back keeps the finished length.
		CbHem.X = CbWaistPt.X - udtSetting.GodetWidth : CbHem.Y = -udtSetting.FinLength
		' The back waist is only 3 units wide, measured from the center back.
		BSideWaist.X = -(gdBodyWidth - 3) : BSideWaist.Y = 0
		BSideHem.X = BSideWaist.X : BSideHem.Y = -udtSetting.FinLength
		Call Locate(CbWaistPt, CbHem, udtSetting.FinLength, CbHem)

		'back
		Dim MidPt As New Point2d, FSidePt As New Point2d, Lft As New Point2d, Rt As New Point2d

		MidPt.X = 0 : MidPt.Y = 0
		FSidePt.X = -BHip : FSidePt.Y = 0
		Lft.X = 0 : Lft.Y = -udtSetting.FinLength
		Rt.X = -BHip : Rt.Y = -udtSetting.FinLength

		gActiveCAD.SetLayer(-1, 108)
		gActiveCAD.SetColor(-1, colLFront)

		DrawCF(CfWaistPt, CfHem)

		'add seams for cf 
		bReturnVal = gActiveCAD.Last(glEHandle0)
		SetMirrorLineXData(glEHandle0)

		If udtSetting.SeamAll > 0 Then
			dpP0.X = CfWaistPt.X : dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll
			DrawCF(CfWaistPt, dpP0)
			dpP0.X = CfHem.X : dpP0.Y = CfHem.Y - udtSetting.SeamAll
			DrawCF(CfHem, dpP0)
		End If

		Call Locate(FSideWaist, FSideHem, udtSetting.HipDepth, FSideHip)

		dpP0.X = 0 : dpP0.Y = FSideHip.Y
		DrawMarkings(dpP0, FSideHip)
		' Length1 is measured at hip depth; Length2–4 are measured at the lower rows.
		udtLength.Length1 = LINELENGTH(dpP0, FSideHip)

		RectangleMarking(FSideHip)

		AddLineBP(CfWaistPt, FSideWaist)

		' These points are 1 unit in from the waist and hip ends of the side seam, each offset by
		' 1 using gdRAngle in opposite rotational senses. Together they form a three-sided box
		' alongside the waist-to-hip seam.
		Call Locate(FSideWaist, FSideHip, 1, P0)
		Call Locate(FSideHip, FSideWaist, 1, P1)
		Call LinePt(FSideWaist, P0, 1, -gdRAngle, P0)
		Call LinePt(FSideHip, P1, 1, gdRAngle, P1)

		AddLineBP(FSideWaist, P0)
		AddLineBP(FSideHip, P1)
		AddLineBP(P0, P1)

		AddLineBP(FSideHip, FSideHem)

		dpP0.X = CfHem.X - 0.25 : dpP0.Y = CfHem.Y
		' The middle point, 0.25 left of the center front hem, sets the hem curve between the
		' center front and the side.
		AddArcBP(CfHem, dpP0, FSideHem)

		' Example: FinLength 36 and HipDepth 8 give legs of 7, so rows fall at 15, 22 and 29 down
		' the seam.
		LegLength = (udtSetting.FinLength - udtSetting.HipDepth) / 4

		Call Locate(FSideWaist, FSideHem, udtSetting.HipDepth + LegLength, P0)
		dpP0.X = 0 : dpP0.Y = P0.Y
		DrawMarkings(dpP0, P0)
		udtLength.Length2 = LINELENGTH(dpP0, P0)

		Call Locate(FSideWaist, FSideHem, udtSetting.HipDepth + (LegLength * 2), P0)
		dpP0.X = 0 : dpP0.Y = P0.Y
		DrawMarkings(dpP0, P0)
		udtLength.Length3 = LINELENGTH(dpP0, P0)

		Call Locate(FSideWaist, FSideHem, udtSetting.HipDepth + (LegLength * 3), P0)
		dpP0.X = 0 : dpP0.Y = P0.Y
		DrawMarkings(dpP0, P0)
		udtLength.Length4 = LINELENGTH(dpP0, P0)

		'side backs
		gActiveCAD.SetLayer(-1, 109)
		gActiveCAD.SetColor(-1, colLSFront)

		AddLineBP(MidPt, FSidePt)
		CircleMarking(MidPt)
		' This is a 1-unit-wide strip out past MidPt from the waist to hip depth, closed back to
		' the panel edge before the edge continues to the hem.
		dpP0.X = 1 : dpP0.Y = MidPt.Y
		dpP1.X = 1 : dpP1.Y = -udtSetting.HipDepth
		dpP2.X = Lft.X : dpP2.Y = -udtSetting.HipDepth
		AddLineBP(MidPt, dpP0)
		AddLineBP(dpP0, dpP1)
		AddLineBP(dpP1, dpP2)
		AddLineBP(dpP2, Lft)
		AddLineBP(FSidePt, Rt)
		AddLineBP(Lft, Rt)

		P0.X = MidPt.X : P0.Y = MidPt.Y - udtSetting.HipDepth
		P1.X = FSidePt.X : P1.Y = P0.Y
		DrawMarkings(P0, P1)
		udtLength.Length1 = udtLength.Length1 + LINELENGTH(P0, P1)
		RectangleMarking(P0)

		Call Locate(MidPt, Lft, udtSetting.HipDepth + LegLength, P0)
		Call Locate(FSidePt, Rt, udtSetting.HipDepth + LegLength, P1)
		DrawMarkings(P0, P1)
		udtLength.Length2 = udtLength.Length2 + LINELENGTH(P0, P1)

		Call Locate(MidPt, Lft, udtSetting.HipDepth + (LegLength * 2), P0)
		Call Locate(FSidePt, Rt, udtSetting.HipDepth + (LegLength * 2), P1)
		DrawMarkings(P0, P1)
		udtLength.Length3 = udtLength.Length3 + LINELENGTH(P0, P1)

		Call Locate(MidPt, Lft, udtSetting.HipDepth + (LegLength * 3), P0)
		Call Locate(FSidePt, Rt, udtSetting.HipDepth + (LegLength * 3), P1)
		DrawMarkings(P0, P1)
		udtLength.Length4 = udtLength.Length4 + LINELENGTH(P0, P1)

		'back
		gActiveCAD.SetLayer(-1, 113)
		gActiveCAD.SetColor(-1, colLSBack)

		'insert points of godets
		dpP0.X = (FSidePt.X) - (udtSetting.GodetWidth / 2) : dpP0.Y = FSidePt.Y
		AddLineBP(FSidePt, dpP0)
		dpP1.X = (FSidePt.X) + (udtSetting.GodetWidth / 2) : dpP1.Y = Rt.Y
		Call Locate(FSidePt, dpP1, udtSetting.FinLength, dpP1)
		AddLineBP(FSidePt, dpP1)

		'hem points of godets
		dpP2.X = (dpP0.X) - (udtSetting.GodetWidth / 2) : dpP2.Y = Rt.Y
		Call Locate(dpP0, dpP2, udtSetting.FinLength, dpP2)
		AddLineBP(dpP0, dpP2)
		AddLineBP(dpP2, dpP1)

		' Two pleat-center lines mark the top 4 units of each godet edge, set just inside the
		' edges.
		Call Locate(FSidePt, dpP0, 2, P0)
		Call Locate(FSidePt, dpP1, 4, P1)
		P1.X = P1.X - 2
		DrawPleatCenter(P0, P1)

		Call Locate(dpP0, FSidePt, 0.25, P0)
		Call Locate(dpP0, dpP2, 4, P1)
		P1.X = P1.X + 0.25
		DrawPleatCenter(P0, P1)

		Call Locate(FSidePt, dpP1, udtSetting.HipDepth, P0)
		Call Locate(dpP0, dpP2, udtSetting.HipDepth, P1)
		DrawMarkings(P0, P1)
		udtLength.Length1 = udtLength.Length1 + LINELENGTH(P0, P1)

		Call Locate(FSidePt, dpP1, udtSetting.HipDepth + LegLength, P0)
		Call Locate(dpP0, dpP2, udtSetting.HipDepth + LegLength, P1)
		DrawMarkings(P0, P1)
		udtLength.Length2 = udtLength.Length2 + LINELENGTH(P0, P1)

		Call Locate(FSidePt, dpP1, udtSetting.HipDepth + (LegLength * 2), P0)
		Call Locate(dpP0, dpP2, udtSetting.HipDepth + (LegLength * 2), P1)
		DrawMarkings(P0, P1)
		udtLength.Length3 = udtLength.Length3 + LINELENGTH(P0, P1)

		Call Locate(FSidePt, dpP1, udtSetting.HipDepth + (LegLength * 3), P0)
		Call Locate(dpP0, dpP2, udtSetting.HipDepth + (LegLength * 3), P1)
		DrawMarkings(P0, P1)
		udtLength.Length4 = udtLength.Length4 + LINELENGTH(P0, P1)

		'center back
		gActiveCAD.SetLayer(-1, 112)
		gActiveCAD.SetColor(-1, colLBack)

		AddLineBP(CbWaistPt, CbHem)
		Call Locate(CbWaistPt, CbHem, 10, dpP0)
		DrawCBText(dpP0)

		AddLineBP(CbWaistPt, BSideWaist)

		'boning center at side front
		dpP0.X = CbWaistPt.X + 0.25 : dpP0.Y = CbWaistPt.Y
		dpP1.X = dpP0.X : dpP1.Y = dpP0.Y - 4
		Call Locate(CbWaistPt, CbHem, 4, dpP1)
		dpP1.X = dpP1.X + 0.25

		DrawPleatCenter(dpP0, dpP1)

		'boning center at side back
		dpP0.X = BSideWaist.X - 0.25 : dpP0.Y = BSideWaist.Y
		dpP1.X = dpP0.X : dpP1.Y = dpP0.Y - 4

		DrawPleatCenter(dpP0, dpP1)

		AddLineBP(BSideWaist, BSideHem)
		' The hem arc bows 0.25 past the side hem.
		dpP0.X = BSideHem.X - 0.25 : dpP0.Y = BSideHem.Y

		AddArcBP(CbHem, dpP0, BSideHem)

		' The first back row starts directly below the back side waist at hip depth, while the
		' center back end is located along the slanted seam.
		P0.X = BSideWaist.X : P0.Y = BSideWaist.Y - udtSetting.HipDepth
		Call Locate(CbWaistPt, CbHem, udtSetting.HipDepth, P1)
		DrawMarkings(P0, P1)
		udtLength.Length1 = udtLength.Length1 + LINELENGTH(P0, P1)

		Call Locate(BSideWaist, BSideHem, udtSetting.HipDepth + LegLength, P0)
		Call Locate(CbWaistPt, CbHem, udtSetting.HipDepth + LegLength, P1)
		DrawMarkings(P0, P1)
		udtLength.Length2 = udtLength.Length2 + LINELENGTH(P0, P1)

		Call Locate(BSideWaist, BSideHem, udtSetting.HipDepth + (LegLength * 2), P0)
		Call Locate(CbWaistPt, CbHem, udtSetting.HipDepth + (LegLength * 2), P1)
		DrawMarkings(P0, P1)
		udtLength.Length3 = udtLength.Length3 + LINELENGTH(P0, P1)

		Call Locate(BSideWaist, BSideHem, udtSetting.HipDepth + (LegLength * 3), P0)
		Call Locate(CbWaistPt, CbHem, udtSetting.HipDepth + (LegLength * 3), P1)
		DrawMarkings(P0, P1)
		udtLength.Length4 = udtLength.Length4 + LINELENGTH(P0, P1)

		'text
		dpP0.X = -5 : dpP0.Y = -5
		gsPieceName = "Front"
		DrawText(dpP0, 108)
		dpP0.X = MidPt.X - 5 : dpP0.Y = MidPt.Y - 5
		gsPieceName = "Front Side Panel"
		DrawText(dpP0, 109)
		dpP0.X = -(gdBodyWidth - 7) : dpP0.Y = -5
		gsPieceName = "Back Side Panel"
		DrawText(dpP0, 113)
		dpP0.X = -gdBodyWidth : dpP0.Y = -5
		gsPieceName = "Back"
		DrawText(dpP0, 112)

		If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, False)
		If udtSetting.SeamAll > 0 Then AddSeams(109, colLSFront, False)
		If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, False)
		If udtSetting.SeamAll > 0 Then AddSeams(113, colLSBack, False)

		'separate pieces
		dpP0.X = -25 : dpP0.Y = 0
		SeparatePieces(109, dpP0)
		dpP0.X = -36 : dpP0.Y = 0
		SeparatePieces(113, dpP0)
		dpP0.X = -43 : dpP0.Y = 0
		SeparatePieces(112, dpP0)

	End Sub

	''' <summary>
	''' Drafts the front skirt split at the single dart into a center front (108) and a side front
	''' (109). Both edges meeting the dart are rotated by an angle from HemFlare/3 so each piece
	''' flares, and the results go into gdFWaistLength and gdFHemline. Any exception is passed to
	''' GeneralError with this method's name, leaving whatever had already been drawn.
	''' </summary>
	Friend Sub GoredPetticoatSkirtFront()
		Dim MidHem As New Point2d, Pt1 As New Point2d, Pt2 As New Point2d
		Try
			gActiveCAD.SetLayer(-1, 108)
			gActiveCAD.SetColor(-1, colLFront)

			' GetSkirtDimensions fills the shared waist, hip and dart fields that everything below
			' reads.
			GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
			CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)
			CalcFrontSkirtHemline(MidHem, FSideHip, FSideHem)
			SkirtFrontSeams(CfWaistPt, MidHem)

			gActiveCAD.SetLayer(-1, 109)
			gActiveCAD.SetColor(-1, colLSFront)

			FCenterHem.X = DartPt1.X : FCenterHem.Y = 0
			SideFrontHem.X = DartPt1.X : SideFrontHem.Y = 0

			Pt1.X = LDart1.X : Pt1.Y = LDart1.Y
			Pt2.X = FSideWaist.X : Pt2.Y = FSideWaist.Y

			dpP1.X = FSideWaist.X : dpP1.Y = SideFrontHem.Y

			' dAngle converts a third of HemFlare, taken against the vertical from the side waist,
			' into radians. The side seam is rotated by -dAngle and the panel seam by +dAngle, so
			' the two pieces flare in opposite directions.
			dAngle = INCHtoRAD(FSideWaist, dpP1, (udtSetting.HemFlare / 3))
			LegLength = LINELENGTH(FSideHip, FSideWaist)
			LinePt(FSideWaist, FSideHip, LegLength, -dAngle, FSideHem)
			Call Locate(FSideWaist, FSideHem, (udtSetting.FinLength - udtSetting.SsDrop), FSideHem)
			Call Locate(FSideWaist, FSideHem, (udtSetting.FinLength), FSideHem)
			AddLineBP(FSideWaist, FSideHem)

			Call Locate(FSideWaist, FSideHem, (udtSetting.HipDepth), dpP0)
			RectangleMarking(dpP0)

			LegLength = LINELENGTH(Pt1, SideFrontHem)
			LinePt(Pt1, SideFrontHem, LegLength, dAngle, SideFrontHem)
			Call Locate(Pt1, SideFrontHem, (udtSetting.FinLength), SideFrontHem)
			AddLineBP(Pt1, SideFrontHem)

			AddLineBP(LDart1, FSideWaist)

			' The waist length is the center front width plus the side front waist from the dart
			' leg, so the dart intake is left out.
			gdFWaistLength = FCwd + LINELENGTH(LDart1, FSideWaist)

			dpP0.X = LDart1.X - 2 : dpP0.Y = LDart1.Y - 2
			dpP1.X = LDart1.X - 2 : dpP1.Y = FSideHem.Y + 2
			DrawGrainline(dpP0, dpP1)

			dpP1.X = SideFrontHem.X - 3 : dpP1.Y = SideFrontHem.Y - 0.25
			AddArcBP(FSideHem, dpP1, SideFrontHem)
			gdFHemline = LENGTHOFARC(SideFrontHem, dpP1, FSideHem)

			'******** FRONT CENTER ******
			gActiveCAD.SetLayer(-1, 108)
			gActiveCAD.SetColor(-1, colLFront)

			AddLineBP(CfWaistPt, RDart1)

			FCenterHem.X = DartPt1.X : FCenterHem.Y = FCenterHem.Y
			LegLength = LINELENGTH(DartPt1, FCenterHem)
			' The center front panel edge starts at the dart point and is rotated by -dAngle; it
			' is then set to FinLength from the right dart leg.
			LinePt(DartPt1, FCenterHem, LegLength, -dAngle, FCenterHem)
			Call Locate(RDart1, FCenterHem, (udtSetting.FinLength), FCenterHem)
			AddLineBP(RDart1, FCenterHem)

			AddLineBP(MidHem, FCenterHem)
			gdFHemline = gdFHemline + LINELENGTH(MidHem, FCenterHem) + gdFHemlineExt

			If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
			If udtSetting.SeamAll > 0 Then AddSeams(109, colLSFront, True)

			dpP0.X = -3 : dpP0.Y = CfWaistPt.Y - 4
			gsPieceName = "Front"
			DrawStyleText(dpP0, 108)

			dpP0.X = (FSideHip.X + 1) : dpP0.Y = CfWaistPt.Y - 4
			gsPieceName = "Side Front"
			DrawText(dpP0, 109)

			dpP0.X = -10 : dpP0.Y = 0
			SeparatePieces(109, dpP0)

		Catch ex As Exception : GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, ex)
		End Try
	End Sub

	''' <summary>
	''' Drafts the back as a center back (112) and a side back (113) split at the dart, then draws
	''' five curved boning lines across the center back. gdRuffleLength needs gdFHemline from
	''' GoredPetticoatSkirtFront, so the front must be drafted first.
	''' </summary>
	Friend Sub GoredPetticoatSkirtBack()

		gActiveCAD.SetLayer(-1, 112)
		gActiveCAD.SetColor(-1, colLBack)
		GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
		CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)
		CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
		SkirtBackSeams(CbWaistPt, CbHem)

		gActiveCAD.SetLayer(-1, 113)
		gActiveCAD.SetColor(-1, colLSBack)

		' The back side waist is moved straight above the hip point, and the left dart leg is
		' moved 2 units. Both are shared fields, so any later reader sees the moved values.
		BSideWaist.X = BSideHip.X : LDart1.X = LDart1.X + 2

		BCenterHem.X = DartPt1.X : BCenterHem.Y = 0
		SideBackHem.X = RDart1.X : SideBackHem.Y = 0

		Dim Pt3 As New Point2d
		Pt3.X = BSideWaist.X : Pt3.Y = BSideWaist.Y

		dpP1.X = BSideWaist.X : dpP1.Y = SideBackHem.Y

		' This uses half of HemFlare here (a third on the front). The side seam turns by 2 ×
		' dAngle and the center panel edge by 4 × dAngle.
		dAngle = INCHtoRAD(BSideWaist, dpP1, (udtSetting.HemFlare / 2))
		LegLength = LINELENGTH(BSideHem, BSideWaist)
		LinePt(BSideWaist, BSideHem, LegLength, dAngle * 2, BSideHem)
		Call Locate(BSideWaist, BSideHem, (udtSetting.FinLength - udtSetting.SsDrop), BSideHem)
		Call Locate(BSideWaist, BSideHem, (udtSetting.FinLength), BSideHem)
		AddLineBP(BSideWaist, BSideHem)

		Call Locate(BSideWaist, BSideHem, (udtSetting.HipDepth), dpP0)
		RectangleMarking(dpP0)

		Call Locate(RDart1, SideBackHem, (udtSetting.FinLength), SideBackHem)
		AddLineBP(RDart1, SideBackHem)

		dpP1.X = SideBackHem.X + 3 : dpP1.Y = SideBackHem.Y - 0.25
		AddArcBP(BSideHem, dpP1, SideBackHem)
		gdBHemline = LENGTHOFARC(SideBackHem, dpP1, BSideHem)

		AddLineBP(RDart1, BSideWaist)

		' As on the front, the back waist is the center back width plus the side back waist,
		' without the dart.
		gdBWaistLength = BCwd + LINELENGTH(RDart1, BSideWaist)

		dpP0.X = RDart1.X + 2 : dpP0.Y = RDart1.Y - 2
		dpP1.X = dpP0.X : dpP1.Y = BSideHem.Y + 2
		DrawGrainline(dpP0, dpP1)

		LegLength = LINELENGTH(CbWaistPt, CbHem)

		gActiveCAD.SetLayer(-1, 112)
		gActiveCAD.SetColor(-1, colLBack)

		'******** BACK CENTER ******

		AddLineBP(CbWaistPt, LDart1)

		BCenterHem.X = LDart1.X : BCenterHem.Y = BCenterHem.Y
		LegLength = LINELENGTH(LDart1, BCenterHem)
		LinePt(LDart1, BCenterHem, LegLength, dAngle * 4, BCenterHem)
		Call Locate(LDart1, BCenterHem, (udtSetting.FinLength - udtSetting.SsDrop), BCenterHem)
		Call Locate(LDart1, BCenterHem, (udtSetting.FinLength), BCenterHem)
		AddLineBP(LDart1, BCenterHem)

		' The fractions below are of this panel edge length but are applied to both the center
		' back and the panel edge. Example: a length of 36 puts the curves at 6.12, 12.24, 18.36,
		' 24.48 and 30.6.
		LegLength = LINELENGTH(LDart1, BCenterHem)
		dpP0.X = CbHem.X + 0.25 : dpP0.Y = CbHem.Y
		AddArcBP(CbHem, dpP0, BCenterHem)

		gdBHemline = gdBHemline + LINELENGTH(CbHem, BCenterHem)

		Call Locate(CbWaistPt, CbHem, (LegLength * 0.17), P0)
		Call Locate(CbWaistPt, CbHem, (LegLength * 0.17) * 2, P1)
		Call Locate(CbWaistPt, CbHem, (LegLength * 0.17) * 3, P2)
		Call Locate(CbWaistPt, CbHem, (LegLength * 0.17) * 4, P3)
		Call Locate(CbWaistPt, CbHem, (LegLength * 0.17) * 5, P4)
		Call Locate(LDart1, BCenterHem, (LegLength * 0.17), P0a)
		Call Locate(LDart1, BCenterHem, (LegLength * 0.17) * 2, P1a)
		Call Locate(LDart1, BCenterHem, (LegLength * 0.17) * 3, P2a)
		Call Locate(LDart1, BCenterHem, (LegLength * 0.17) * 4, P3a)
		Call Locate(LDart1, BCenterHem, (LegLength * 0.17) * 5, P4a)

		' Each boning curve bows 0.5 to the right of its center back end.
		dpP0.X = P0.X + 0.5 : dpP0.Y = P0.Y
		DrawBoningCenterCurve(P0, dpP0, P0a)
		udtLength.Length1 = LENGTHOFARC(P0, dpP0, P0a)

		dpP0.X = P1.X + 0.5 : dpP0.Y = P1.Y
		DrawBoningCenterCurve(P1, dpP0, P1a)
		udtLength.Length2 = LENGTHOFARC(P1, dpP0, P1a)

		' Width1 is the spacing between the first two channels along the center back.
		udtLength.Width1 = LINELENGTH(P0, P1)

		dpP0.X = P2.X + 0.5 : dpP0.Y = P2.Y
		DrawBoningCenterCurve(P2, dpP0, P2a)
		udtLength.Length3 = LENGTHOFARC(P2, dpP0, P2a)

		dpP0.X = P3.X + 0.5 : dpP0.Y = P3.Y
		DrawBoningCenterCurve(P3, dpP0, P3a)
		udtLength.Length4 = LENGTHOFARC(P3, dpP0, P3a)

		' The fifth curve's center back end is placed the same distance up from the hem as P4a
		' sits above the panel hem, so the last channel runs parallel to the hem.
		udtLength.Width2 = LINELENGTH(P4a, BCenterHem)

		Call Locate(CbHem, CbWaistPt, udtLength.Width2, P5)
		dpP0.X = P5.X + 0.5 : dpP0.Y = P5.Y
		DrawBoningCenterCurve(P5, dpP0, P4a)
		udtLength.Length5 = LENGTHOFARC(P5, dpP0, P4a)

		If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)
		If udtSetting.SeamAll > 0 Then AddSeams(113, colLSBack, True)

		dpP0.X = -(gdBodyWidth - 1) : dpP0.Y = CbWaistPt.Y - 4
		gsPieceName = "Back"
		DrawText(dpP0, 112)

		dpP0.X = RDart1.X + 2 : dpP0.Y = RDart1.Y - 4
		gsPieceName = "Side Back"
		DrawText(dpP0, 113)

		'separate the pieces
		dpP0.X = -30 : dpP0.Y = 0
		SeparatePieces(113, dpP0)

		dpP0.X = -50 : dpP0.Y = 0
		SeparatePieces(112, dpP0)

		' The ruffle covers the full front and back hemlines.
		gdRuffleLength = gdFHemline + gdBHemline

	End Sub

	''' <summary>
	''' Draws a gathered dirndl petticoat as one rectangle whose width is the gathered half-waist,
	''' with two groups of boning lines and markings. Unlike the other routines, the hem lies on Y =
	''' 0 and the waist on Y = FinLength.
	''' </summary>
	Friend Sub DirndlPetticoat()
		Dim lCircum As Double = 0
		' Example: SkirtGathers 2 and WaistCir 30 give a piece 30 wide.
		lCircum = udtSetting.SkirtGathers * udtMeas.WaistCir / 2
		'draw the front first

		CfWaistPt.X = 0 : CfWaistPt.Y = udtSetting.FinLength
		CbWaistPt.X = -lCircum : CbWaistPt.Y = CfWaistPt.Y
		CfHem.X = 0 : CfHem.Y = 0
		CbHem.X = -lCircum : CbHem.Y = 0

		gActiveCAD.SetLayer(-1, 108)
		gActiveCAD.SetColor(-1, colLFront)

		' The waist lengths ignore the gathers: each is a quarter of the waist plus ease. A
		' waistband drawn later is therefore sized to the body, not to the gathered width.
		gdFWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
		gdBWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
		DrawDirndlSkirtFrontCasing(CfWaistPt, CbWaistPt, FSideHip)

		'mark hip depth
		Call Locate(CbWaistPt, CbHem, udtSetting.HipDepth, dpP0)
		RectangleMarking(dpP0)

		AddLineBP(CfWaistPt, CfHem)
		AddLineBP(CbWaistPt, CbHem)
		AddLineBP(CfHem, CbHem)
		' The ruffle length is the full hem width, which equals lCircum.
		gdRuffleLength = LINELENGTH(CfHem, CbHem)

		' Each group has boning lines at 0 and 4 below its base height with a marking row 2 below.
		' The bases are half and a third of FinLength measured up from the hem; with FinLength 30,
		' these are 15 and 9.9.
		dpP0.X = CbWaistPt.X : dpP0.Y = (udtSetting.FinLength * 0.5)
		dpP1.X = CfWaistPt.X : dpP1.Y = dpP0.Y
		DrawBoningCenter(dpP0, dpP1)
		dpP0.X = CbWaistPt.X : dpP0.Y = (udtSetting.FinLength * 0.5) - 2
		dpP1.X = CfWaistPt.X : dpP1.Y = dpP0.Y
		DrawMarkings(dpP0, dpP1)
		dpP0.X = CbWaistPt.X : dpP0.Y = (udtSetting.FinLength * 0.5) - 4
		dpP1.X = CfWaistPt.X : dpP1.Y = dpP0.Y
		DrawBoningCenter(dpP0, dpP1)

		dpP0.X = CbWaistPt.X : dpP0.Y = (udtSetting.FinLength * 0.33)
		dpP1.X = CfWaistPt.X : dpP1.Y = dpP0.Y
		DrawBoningCenter(dpP0, dpP1)
		dpP0.X = CbWaistPt.X : dpP0.Y = (udtSetting.FinLength * 0.33) - 2
		dpP1.X = CfWaistPt.X : dpP1.Y = dpP0.Y
		DrawMarkings(dpP0, dpP1)
		dpP0.X = CbWaistPt.X : dpP0.Y = (udtSetting.FinLength * 0.33) - 4
		dpP1.X = CfWaistPt.X : dpP1.Y = dpP0.Y
		DrawBoningCenter(dpP0, dpP1)

		dpP0.X = -4 : dpP0.Y = CfWaistPt.Y - 4
		gsPieceName = "Dirndl"
		DrawStyleText(dpP0, 108)

		If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)

	End Sub

End Module
