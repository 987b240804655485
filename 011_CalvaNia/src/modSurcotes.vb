' Drafts flat pattern pieces for pellison and surcote garments on the active CAD drawing, one Sub
' per piece. Each Sub places points from udtMeas and udtSetting, draws lines and arcs on that
' piece's layer, labels it, and adds seam allowances when SeamAll is above zero. All Subs read and
' overwrite the same module-level points and lengths. A front Sub must run before its back or
' lining Sub, because it leaves values (gdFShLth, dShoulderLength, gdFSideseamLength) that the
' later Sub reads without recomputing them. The waist sits at y 0, hems at negative y, center
' front at x 0 and center back at x -gdBodyWidth. Back pieces are then moved left by
' SeparatePieces, and that offset is stored in gdBackXOffset.
Option Strict Off
Option Explicit On
Imports System.Math
''' <summary>
''' The fields below are module-level, so whatever one Sub leaves in them is still there when the
''' next Sub starts; only the values each Sub assigns before reading can be relied on.
''' </summary>
Module modSurcotes
	Dim CbNeckPt As modStructures.Point2d
	Dim SideDartCenter As modStructures.Point2d
	Dim SideDartPt As modStructures.Point2d
	Dim FUDartPoint As modStructures.Point2d
	Dim SideBottom As modStructures.Point2d
	Dim SideTop As modStructures.Point2d
	Dim BArmDepth As modStructures.Point2d
	Dim CfNeckPt As modStructures.Point2d
	Dim CfHem As modStructures.Point2d
	Dim CbHem As modStructures.Point2d
	Dim FSideHem As modStructures.Point2d
	Dim BSideHem As modStructures.Point2d
	''' <summary>
	''' Set by Surcote1Front to the length from its offset neck point to the wrist and read by
	''' Surcote1Back to place its wrist; it is still 0 if the back Sub runs first.
	''' </summary>
	Dim dShoulderLength As Double
	Dim FArmDepth As modStructures.Point2d
	Dim BustAdj As Double
	Dim ArmscyeTop As modStructures.Point2d
	Dim ArmscyeBottom As modStructures.Point2d
	Dim ShoulderLeft As modStructures.Point2d
	Dim ShoulderRight As modStructures.Point2d
	Dim NeckPt As modStructures.Point2d
	Dim BNeckPt As modStructures.Point2d
	Dim ShoulderPt As modStructures.Point2d
	Dim FShldArmPt As modStructures.Point2d
	Dim BShldArmPt As modStructures.Point2d
	Dim LArmMid As modStructures.Point2d
	Dim UarmMid As modStructures.Point2d
	Dim FSideWaist As modStructures.Point2d
	Dim BSideWaist As modStructures.Point2d
	Dim TopWristPt As modStructures.Point2d
	Dim BottomWristPt As modStructures.Point2d
	Dim BTopWristPt As modStructures.Point2d
	Dim BBottomWristPt As modStructures.Point2d
	Dim MidSideseam As modStructures.Point2d
    Dim HemAllowance As Double
	''' <summary>
	''' Finished lengths are kept negative so hems fall below the waist at y 0; FinLength 40 gives a
	''' hem at y -40.
	''' </summary>
	Dim FrontFinLength As Double
	Dim BackFinLength As Double
	Dim SideFrontFinLength As Double
	Dim SideBackFinLength As Double
	''' <summary>
	''' Scratch points reused for arc bend points, label anchors and SeparatePieces offsets; their
	''' values only matter inside the Sub that last set them.
	''' </summary>
	Dim dpP0 As modStructures.Point2d
	Dim dpP1 As modStructures.Point2d
	Dim dpP2 As modStructures.Point2d
	Dim dAngle As Double
	Dim FChest As Double
	Dim BChest As Double
	Dim Depth As Double
	Dim FHip As Double
	Dim BHip As Double
	Dim FWaist As Double
	Dim BWaist As Double
	Dim P0 As modStructures.Point2d
	Dim P1 As modStructures.Point2d
	Dim P2 As modStructures.Point2d
	Dim P3 As modStructures.Point2d
	Dim P4 As modStructures.Point2d
	Dim P5 As modStructures.Point2d
	Dim P6 As modStructures.Point2d
	Dim P7 As modStructures.Point2d
	Dim P8 As modStructures.Point2d
	Dim Int1 As modStructures.Point2d
	Dim LegLength As Double

	''' <summary>
	''' Drafts the Pellison front with the sleeve as a straight extension of the neck-to-shoulder
	''' line, a boxed underarm, a flared side seam and a curved hem, and stores gdFShLth for
	''' Pellison1Back.
	''' </summary>
	Friend Sub Pellison1Front()
		Try
			' TITLE: FRONT / Pellison
			' DESCRIPTION: Draws the front of the Pellison.
			gActiveCAD.SetLayer(-1, ePieces.Front)
			gActiveCAD.SetColor(-1, colUFront)
			' FChest becomes the side seam's distance from center front, so every side point below
			' takes x -FChest.
			modDartCalculations.GetFrontChestHipStraight(FChest, FHip)
			FrontFinLength = -1 * udtSetting.FinLength
			BackFinLength = -1 * udtSetting.FinLength
			'   draw neckline & shoulder points
			modNecklines.DrawNecklineFront(0, FrontFinLength, BustAdj, ePieces.Front, colUFront)
			NeckPt.X = gdpFNeckPt.X
			NeckPt.Y = gdpFNeckPt.Y
			ShoulderPt.X = gdpFShldPt.X
			ShoulderPt.Y = gdpFShldPt.Y
			' draw armhole
			Depth = ShoulderPt.Y - ((udtMeas.Bicep + 2) / 2) - 1.5
			' Arm depth, waist and hem points start on one vertical line at x -FChest; only the
			' hem point is later swung out by the flare.
			FArmDepth.X = -FChest
			FArmDepth.Y = Depth - 2 - udtSetting.Armdrop
			FSideWaist.X = FArmDepth.X
			FSideWaist.Y = 0
			FSideHem.X = FArmDepth.X
			FSideHem.Y = FrontFinLength
			'hem
			CfHem.X = 0
			CfHem.Y = FrontFinLength
			' Kept in the global so Pellison1Back can give its sleeve the same length as the
			' front.
			gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
			' TopWristPt lies on the neck-to-shoulder line, extended from the neck by shoulder
			' length + sleeve length + 6. Shoulder 5 and SleeveLength 24 put it 35 from NeckPt.
			Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
			BottomWristPt.X = TopWristPt.X
			' The wrist edge drops straight down by half the hem circumference, so SleeveHemCir 12
			' puts BottomWristPt 6 below TopWristPt.
			BottomWristPt.Y = TopWristPt.Y - (udtSetting.SleeveHemCir / 2)

			AddLineBP(NeckPt, TopWristPt)    '(3)
			' ShoulderPt is placed again at gdFShLth along the drawn sleeve line, so the filled
			' marker sits exactly on that line.
			Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
			FilledRectangleMarking(ShoulderPt)

			AddLineBP(TopWristPt, BottomWristPt)

			' The wrist edge is SleeveHemCir / 2 long, so doubling it makes gdFinWrist equal
			' SleeveHemCir.
			gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
			' draw Pellison box
			P0.X = FArmDepth.X - 7
			P0.Y = FArmDepth.Y
			AddLineBP(P0, FArmDepth)
			AddLineBP(P0, BottomWristPt)
			AddLineBP(FArmDepth, FSideWaist)
			' LegLength holds the straight side seam length, so the flared hem point stays that
			' far from FArmDepth.
			LegLength = LINELENGTH(FArmDepth, FSideHem)
			' HemFlare becomes an angle at FArmDepth, and LinePt swings FSideHem by it. The front
			' uses -dAngle and the back +dAngle because the two side seams face opposite ways in
			' x.
			dAngle = INCHtoRAD(FArmDepth, FSideHem, udtSetting.HemFlare)
			LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)
			' The lower side seam starts at the waist because FArmDepth to FSideWaist is already
			' drawn above.
			AddLineBP(FSideWaist, FSideHem)

			' P0's box corner has already been drawn, so P0 is reused for the midpoint of the
			' lower side seam, where the notch marker goes.
			LocateMid(FSideWaist, FSideHem, P0)
			RectangleMarking(P0)

			' The middle arc point sits 0.25 in -x from center front at hem level, giving AddArcBP
			' a bend for the hem curve from center front to the flared side hem.
			dpP1.X = CfHem.X - 0.25
			dpP1.Y = CfHem.Y
			AddArcBP(CfHem, dpP1, FSideHem)

			' The label sits 4 inside the side seam at arm depth level.
			dpP0.X = FArmDepth.X + 4
			dpP0.Y = FArmDepth.Y
			gsPieceName = "Front"
			DrawStyleText(dpP0, ePieces.Front)

			' draw seamallowances
			If udtSetting.SeamAll > 0 Then AddSeams(ePieces.Front, colUFront, True)
		Catch ex As Exception
			Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sProcName, ex)
		End Try
    End Sub

	''' <summary>
	''' Mirrors Pellison1Front for the back, measured from center back at x -gdBodyWidth. It reads
	''' gdFShLth from Pellison1Front instead of computing its own.
	''' </summary>
	Friend Sub Pellison1Back()
		Try
			' TITLE: BACK / Pellison
			' DESCRIPTION: Draws the back of the Pellison.
			gActiveCAD.SetLayer(-1, ePieces.Back)
			gActiveCAD.SetColor(-1, colUBack)
			modDartCalculations.GetBackChestHipStraight(BChest, BHip)
			FrontFinLength = -1 * udtSetting.FinLength
			BackFinLength = -1 * udtSetting.FinLength
			'   draw neckline & shoulder points
			modNecklines.DrawNecklineBack(BackFinLength, ePieces.Back, colUBack)
			NeckPt.X = gdpBNeckPt.X
			NeckPt.Y = gdpBNeckPt.Y
			ShoulderPt.X = gdpBShldPt.X
			ShoulderPt.Y = gdpBShldPt.Y
			' draw armhole
			Depth = ShoulderPt.Y - ((udtMeas.Bicep + 2) / 2) - 1.5
			' The back side seam lies BChest in from center back; gdBodyWidth 20 and BChest 9 give
			' x -11.
			BArmDepth.X = -(gdBodyWidth - BChest)
			BArmDepth.Y = Depth - 2 - udtSetting.Armdrop
			BSideWaist.X = BArmDepth.X
			BSideWaist.Y = 0
			BSideHem.X = BArmDepth.X
			BSideHem.Y = BackFinLength
			'hem
			CbHem.X = -gdBodyWidth
			CbHem.Y = BackFinLength

			' The front shoulder length is used again here, so both sleeves reach the same
			' distance from their neck points.
			Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
			BottomWristPt.X = TopWristPt.X
			BottomWristPt.Y = TopWristPt.Y - (udtSetting.SleeveHemCir / 2)
			AddLineBP(NeckPt, TopWristPt)    '(3)
			Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
			FilledRectangleMarking(ShoulderPt)

			AddLineBP(TopWristPt, BottomWristPt)

			gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
			' draw Pellison box
			P0.X = BArmDepth.X + 7
			P0.Y = BArmDepth.Y
			AddLineBP(P0, BArmDepth)
			AddLineBP(P0, BottomWristPt)
			AddLineBP(BArmDepth, BSideWaist)
			LegLength = LINELENGTH(BArmDepth, BSideHem)
			dAngle = INCHtoRAD(BArmDepth, BSideHem, udtSetting.HemFlare)
			LinePt(BArmDepth, BSideHem, LegLength, dAngle, BSideHem)
			AddLineBP(BSideWaist, BSideHem)

			LocateMid(BSideWaist, BSideHem, P0)
			RectangleMarking(P0)

			' Offset +0.25 from center back, the mirror of the front's -0.25, so the hem bends
			' toward the side seam.
			dpP1.X = CbHem.X + 0.25
			dpP1.Y = CbHem.Y
			AddArcBP(CbHem, dpP1, BSideHem)

			' The label is anchored 4 from center back at arm depth level.
			dpP0.X = CbHem.X + 4
			dpP0.Y = BArmDepth.Y
			gsPieceName = "Back"
			DrawText(dpP0, ePieces.Back)

			' draw seamallowances
			If udtSetting.SeamAll > 0 Then AddSeams(ePieces.Back, colUBack, True)

			' The back is moved left by twice (SleeveLength + 8); SleeveLength 24 gives -64, and
			' the offset is kept in gdBackXOffset.
			dpP0.X = -(udtSetting.SleeveLength + 8) * 2
			dpP0.Y = 0
			SeparatePieces(ePieces.Back, dpP0)
			gdBackXOffset = dpP0.X
		Catch ex As Exception
			Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sProcName, ex)
		End Try
    End Sub
	''' <summary>
	''' Drafts a front with a level sleeve top at wrist height, then calls one of five sleeve
	''' routines chosen by udtStyle.DolmanSleeveStyle.
	''' </summary>
	Friend Sub Pellison2Front()
        Try
            ' TITLE: FRONT / Pellison
            ' DESCRIPTION: Draws the front of the Pellison.
            gActiveCAD.SetLayer(-1, ePieces.Front)
            gActiveCAD.SetColor(-1, colUFront)
            ' All four lengths are filled; this Sub reads only FrontFinLength.
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)

            ' Depth comes from center front length here. Cf 15 gives 10, and Armdrop 1 then gives
            ' FArmDepth.Y = 10 - 2 - 1 = 7.
            Depth = udtMeas.Cf / 3 * 2
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop
            ' The waist x comes from FWaist, so the side line from arm depth to waist can slope.
            ' FSideWaist.Y is only ever set to 0 in this module, so the waist point stays at y 0.
            FSideWaist.X = -FWaist
            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength
            CfHem.X = 0
            CfHem.Y = FrontFinLength

            'draw neckline & shoulder points
            modNecklines.DrawNecklineFront(0, FrontFinLength, BustAdj, ePieces.Front, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            ' This places the wrist point the same way as in Pellison1Front.
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            BottomWristPt.X = TopWristPt.X
            ' Dividing by 1 drops the wrist edge by the full circumference. SleeveHemCir 12 puts
            ' BottomWristPt 12 below, twice the drop in Pellison1Front.
            BottomWristPt.Y = TopWristPt.Y - (udtSetting.SleeveHemCir / 1)
            ' FShldArmPt sits above the arm depth at wrist height, so the line from NeckPt to it
            ' forms the top of the body.
            FShldArmPt.X = FArmDepth.X
            FShldArmPt.Y = TopWristPt.Y

            AddLineBP(NeckPt, FShldArmPt)

            ' SleeveSeam 8 or 9 closes the armhole with a vertical line down to FArmDepth; any
            ' other value leaves it open.
            Select Case udtStyle.SleeveSeam
                Case 8, 9
                    'A line from the armdepth to the point of the sleeve to draw in the armhole joint.
                    AddLineBP(FShldArmPt, FArmDepth)
                Case Else
                    'Nothing
            End Select
            AddLineBP(FArmDepth, FSideWaist)
            ' As in Pellison1Front, the hem point keeps the straight side length while being swung
            ' out by -dAngle.
            LegLength = LINELENGTH(FArmDepth, FSideHem)
            dAngle = INCHtoRAD(FArmDepth, FSideHem, udtSetting.HemFlare)
            LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)
            AddLineBP(FSideWaist, FSideHem)

            LocateMid(FSideWaist, FSideHem, P0)
            RectangleMarking(P0)

            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            AddArcBP(CfHem, dpP1, FSideHem)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, ePieces.Front)

            ' With eSeams.DolmanSleeve the sleeve is drawn on the front layer in front colour; any
            ' other seam type puts it on the Sleeve layer. DolmanSleeveStyle outside 1 to 5 draws
            ' no sleeve.
            Select Case udtStyle.SleeveSeam
                Case eSeams.DolmanSleeve
                    Select Case udtStyle.DolmanSleeveStyle
                        Case 1
                            FourteenPellison1Sleeve1(FShldArmPt, TopWristPt, FArmDepth, ePieces.Front, colUFront)
                        Case 2
                            DolmanSleeve2(FShldArmPt, TopWristPt, FArmDepth, ePieces.Front, colUFront)
                        Case 3
                            DolmanSleeve3(FShldArmPt, TopWristPt, FArmDepth, ePieces.Front, colUFront)
                        Case 4
                            DolmanSleeve4(FShldArmPt, TopWristPt, FArmDepth, ePieces.Front, colUFront)
                        Case 5
                            DolmanSleeve5(FShldArmPt, TopWristPt, FArmDepth, ePieces.Front, colUFront)
                    End Select
                Case Else
                    Select Case udtStyle.DolmanSleeveStyle
                        Case 1
                            FourteenPellison1Sleeve1(FShldArmPt, TopWristPt, FArmDepth, ePieces.Sleeve, colSleeve)
                        Case 2
                            DolmanSleeve2(FShldArmPt, TopWristPt, FArmDepth, ePieces.Sleeve, colSleeve)
                        Case 3
                            DolmanSleeve3(FShldArmPt, TopWristPt, FArmDepth, ePieces.Sleeve, colSleeve)
                        Case 4
                            DolmanSleeve4(FShldArmPt, TopWristPt, FArmDepth, ePieces.Sleeve, colSleeve)
                        Case 5
                            DolmanSleeve5(FShldArmPt, TopWristPt, FArmDepth, ePieces.Sleeve, colSleeve)
                    End Select

            End Select


            ' draw seamallowances
            If udtSetting.SeamAll > 0 Then AddSeams(ePieces.Front, colUFront, True)
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

	''' <summary>
	''' Back counterpart of Pellison2Front. It uses gdFShLth from that Sub and shares FShldArmPt as
	''' its own top corner.
	''' </summary>
	Friend Sub Pellison2Back()
		Try
			' TITLE: BACK / Pellison
			' DESCRIPTION: Draws the back of the Pellison.
			gActiveCAD.SetLayer(-1, ePieces.Back)
			gActiveCAD.SetColor(-1, colUBack)
			' Only BackFinLength from this call is read below.
			GetSkirtFinLength(FrontFinLength, BackFinLength, SideBackFinLength, SideBackFinLength)
			modDartCalculations.GetChest(FChest, BChest)
			modDartCalculations.GetWaist(FWaist, BWaist)
			modDartCalculations.GetHip(FHip, BHip)

			' This uses the same Cf-based depth as the front, so the arm depth points of the two
			' pieces sit at matching heights.
			Depth = udtMeas.Cf / 3 * 2
			BArmDepth.X = -(gdBodyWidth - BChest)
			BArmDepth.Y = Depth - 2 - udtSetting.Armdrop
			' BSideWaist.Y is only ever set to 0 in this module, so the back waist point stays at
			' y 0.
			BSideWaist.X = -(gdBodyWidth - BWaist)
			BSideHem.X = BArmDepth.X
			BSideHem.Y = BackFinLength
			CbHem.X = -gdBodyWidth
			CbHem.Y = BackFinLength

			'draw neckline & shoulder points
			modNecklines.DrawNecklineBack(BackFinLength, ePieces.Back, colUBack)
			NeckPt.X = gdpBNeckPt.X
			NeckPt.Y = gdpBNeckPt.Y
			ShoulderPt.X = gdpBShldPt.X
			ShoulderPt.Y = gdpBShldPt.Y
			' The sleeve point reuses gdFShLth left by Pellison2Front.
			Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
			BottomWristPt.X = TopWristPt.X
			BottomWristPt.Y = TopWristPt.Y - (udtSetting.SleeveHemCir / 1)
			FShldArmPt.X = BArmDepth.X
			FShldArmPt.Y = TopWristPt.Y
			AddLineBP(NeckPt, FShldArmPt)
			Select Case udtStyle.SleeveSeam
				Case 8, 9
					AddLineBP(FShldArmPt, BArmDepth)
				Case Else
					'Nothing
			End Select
			AddLineBP(BArmDepth, BSideWaist)
			LegLength = LINELENGTH(BArmDepth, BSideHem)
			dAngle = INCHtoRAD(BArmDepth, BSideHem, udtSetting.HemFlare)
			LinePt(BArmDepth, BSideHem, LegLength, dAngle, BSideHem)
			AddLineBP(BSideWaist, BSideHem)

			LocateMid(BSideWaist, BSideHem, P0)
			RectangleMarking(P0)

			dpP1.X = CbHem.X + 0.25
			dpP1.Y = CbHem.Y
			AddArcBP(CbHem, dpP1, BSideHem)

			dpP0.X = CbHem.X + 4
			dpP0.Y = BArmDepth.Y
			gsPieceName = "Back"
			DrawText(dpP0, ePieces.Back)

			' A back sleeve is drawn only for the dolman seam type. For any other type, the
			' Sleeve-layer piece comes only from Pellison2Front.
			Select Case udtStyle.SleeveSeam
				Case eSeams.DolmanSleeve
					Select Case udtStyle.DolmanSleeveStyle
						Case 1
							FourteenPellison1Sleeve1(FShldArmPt, TopWristPt, BArmDepth, ePieces.Back, colUBack)
						Case 2
							DolmanSleeve2(FShldArmPt, TopWristPt, BArmDepth, ePieces.Back, colUBack)
						Case 3
							DolmanSleeve3(FShldArmPt, TopWristPt, BArmDepth, ePieces.Back, colUBack)
						Case 4
							DolmanSleeve4(FShldArmPt, TopWristPt, BArmDepth, ePieces.Back, colUBack)
						Case 5
							DolmanSleeve5(FShldArmPt, TopWristPt, BArmDepth, ePieces.Back, colUBack)
					End Select
			End Select


			' draw seamallowances
			If udtSetting.SeamAll > 0 Then AddSeams(ePieces.Back, colUBack, True)

			' This is the same left shift as Pellison1Back, twice (SleeveLength + 8).
			dpP0.X = -(udtSetting.SleeveLength + 8) * 2
			dpP0.Y = 0
			SeparatePieces(ePieces.Back, dpP0)
			gdBackXOffset = dpP0.X
		Catch ex As Exception
			Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(sProcName, ex)
		End Try
	End Sub

	''' <summary>
	''' Drafts a surcote front whose sleeve runs out past twice the shoulder length. Its front edge
	''' starts at a point 3 beyond the neck at wrist height. It stores dShoulderLength for
	''' Surcote1Back.
	''' </summary>
	Friend Sub Surcote1Front()
        Try
            ' TITLE: FRONT / SURCOTE
            ' DESCRIPTION: Draws the front of the surcote.
            gActiveCAD.SetLayer(-1, ePieces.Front)
            gActiveCAD.SetColor(-1, colUFront)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            ' Only FChest is read below; it fixes every side point at x -FChest.
            modDartCalculations.GetFrontChestHipStraight(FChest, FHip)

            'draw neckline & shoulder points
            CalcNeckline()
            ' The neck and shoulder points come from these calculations instead of
            ' DrawNecklineFront; they are read from gdpFNeckPt and gdpFShldPt as elsewhere.
            CalcNeckShoulderPoints(0)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' draw center front
            Depth = ShoulderPt.Y - ((udtMeas.Bicep + 2) / 2) - 1.5
            FArmDepth.X = -FChest
            ' This version applies only Armdrop, without the extra 2 used by the Pellison fronts.
            FArmDepth.Y = Depth - udtSetting.Armdrop
            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = 0
            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength
            CfHem.X = 0
            CfHem.Y = FrontFinLength

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            'locate sleeve end point
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth * 2, TopWristPt)
            ' find mid point of sleeve, this is 2*shoulder length
            Locate(NeckPt, TopWristPt, gdFShLth * 2, ShoulderPt)
            ' BottomWristPt starts SleeveHemCir / 2 from TopWristPt back toward the neck. LinePt
            ' then turns it by -gdRAngle about TopWristPt, so the wrist edge is set at that angle
            ' to the sleeve line.
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)
            ' This point lies 3 farther from center front than NeckPt, at wrist height. The front
            ' edge runs from it down to CfHem, and the sleeve top runs from it out to TopWristPt.
            dpP0.X = NeckPt.X - 3
            dpP0.Y = TopWristPt.Y
            ' draw top of sleeve
            AddLineBP(dpP0, CfHem)
            AddLineBP(dpP0, TopWristPt)
            ' Stored in the module field so Surcote1Back can give its sleeve top the same length.
            dShoulderLength = LINELENGTH(dpP0, TopWristPt)
            FilledRectangleMarking(ShoulderPt)

            AddLineBP(TopWristPt, BottomWristPt)

            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
            ' draw front Surcote box
            AddLineBP(FArmDepth, BottomWristPt)
            LegLength = LINELENGTH(FArmDepth, FSideHem)
            ' The hem point is aimed 6 below the wrist. It still lies LegLength from FArmDepth, so
            ' only the direction of the side seam changes.
            dpP0.X = BottomWristPt.X
            dpP0.Y = BottomWristPt.Y - 6 'bottom wrist,y, - 6 = 45 deg hem
            Locate(FArmDepth, dpP0, LegLength, FSideHem)
            AddLineBP(FArmDepth, FSideHem)

            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            AddArcBP(CfHem, dpP1, FSideHem)

            ' The label sits 1 inside the side seam and 5 below arm depth.
            dpP0.X = FArmDepth.X + 1
            dpP0.Y = FArmDepth.Y - 5
            gsPieceName = "Front"
            DrawStyleText(dpP0, ePieces.Front)

            ' draw seamallowances
            If udtSetting.SeamAll > 0 Then AddSeams(ePieces.Front, colUFront, True)
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
	End Sub

	''' <summary>
	''' Back counterpart of Surcote1Front. It has no exception handler, so any error reaches the
	''' caller. It depends on dShoulderLength and gdFShLth left by the front.
	''' </summary>
	Friend Sub Surcote1Back()
		gActiveCAD.SetLayer(-1, ePieces.Back)
		gActiveCAD.SetColor(-1, colUBack)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        modDartCalculations.GetBackChestHipStraight(BChest, BHip)

        'draw neckline & shoulder points
        modNecklines.DrawNecklineBack(BackFinLength, ePieces.Back, colUBack)
        NeckPt.X = gdpBNeckPt.X
		NeckPt.Y = gdpBNeckPt.Y
		ShoulderPt.X = gdpBShldPt.X
		ShoulderPt.Y = gdpBShldPt.Y
		' draw armhole
		Depth = ShoulderPt.Y - ((udtMeas.Bicep + 2) / 2) - 1.5
		BArmDepth.X = -(gdBodyWidth - BChest)
		BArmDepth.Y = Depth - udtSetting.Armdrop
		BSideWaist.X = BArmDepth.X
		BSideWaist.Y = 0
		BSideHem.X = BArmDepth.X
        BSideHem.Y = BackFinLength
        'hem
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength

        ' The sleeve top length comes from dShoulderLength, so it matches the front's sleeve top.
        Locate(NeckPt, ShoulderPt, dShoulderLength, TopWristPt)
        ' find mid point of sleeve
        Locate(NeckPt, ShoulderPt, gdFShLth * 2, ShoulderPt)

        AddLineBP(NeckPt, TopWristPt)    '(3)
        FilledRectangleMarking(ShoulderPt)
        ' This mirrors the front's wrist edge, turning by +gdRAngle instead of -gdRAngle.
        Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
        LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)
        AddLineBP(TopWristPt, BottomWristPt)
        AddLineBP(BArmDepth, BottomWristPt)

        ' The back hem point is aimed 6 below the wrist, like the front, at the straight side
        ' length.
        LegLength = LINELENGTH(BArmDepth, BSideHem)
        dpP0.X = BottomWristPt.X
        dpP0.Y = BottomWristPt.Y - 6 ' bottom wrist.y-6 give 45 hem
        Locate(BArmDepth, dpP0, LegLength, BSideHem)

        AddLineBP(BArmDepth, BSideHem)

        dpP1.X = CbHem.X + 0.25
        dpP1.Y = CbHem.Y
        AddArcBP(CbHem, dpP1, BSideHem)

        ' The label is anchored 3 inside center back and 2 above Depth.
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, ePieces.Back)

        ' draw seamallowances
        If udtSetting.SeamAll > 0 Then AddSeams(ePieces.Back, colUBack, True)

        ' The shift depends on the hem point's x. gdBodyWidth 20 and BSideHem.X -5 give -(15) * 2
        ' = -30.
        dpP0.X = -(gdBodyWidth + BSideHem.X) * 2
        dpP0.Y = 0
        SeparatePieces(ePieces.Back, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

	''' <summary>
	''' Drafts a surcote front with a straight sleeve, a marked facing line near the wrist and a
	''' curved underarm from wrist to arm depth.
	''' </summary>
	Friend Sub Surcote2Front()
        Try
            ' TITLE: FRONT / SURCOTE
            ' DESCRIPTION: Draws the front of the surcote.
            gActiveCAD.SetLayer(-1, ePieces.Front)
            gActiveCAD.SetColor(-1, colUFront)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            modDartCalculations.GetFrontChestHipStraight(FChest, FHip)

            ' draw center front
            Depth = udtMeas.Cf / 3 * 2
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop
            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = 0
            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength
            CfHem.X = 0
            CfHem.Y = FrontFinLength

            'draw neckline & shoulder points
            modNecklines.DrawNecklineFront(0, FrontFinLength, BustAdj, ePieces.Front, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            ' The wrist edge is built the same way as in Surcote1Front: placed toward the neck,
            ' then turned by -gdRAngle.
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)
            ''draw top of sleeve
            AddLineBP(NeckPt, TopWristPt)    '(3)
            ' draw sleeve facing
            dpP0.X = TopWristPt.X
            ' The facing line lies one sixth of SleeveHemCir below the sleeve top, so 12 gives 2.
            ' It runs level to ShoulderPt.X, which still holds the neckline routine's shoulder
            ' point until the next relocation.
            dpP0.Y = TopWristPt.Y - (udtSetting.SleeveHemCir / 6)
            dpP1.X = ShoulderPt.X
            dpP1.Y = dpP0.Y
            DrawMarkings(dpP0, dpP1)
            ' Stored globally as the facing line's length.
            gdFacingLength = LINELENGTH(dpP0, dpP1)

            ' Only now does ShoulderPt move onto the sleeve line at the front shoulder length,
            ' after serving as the facing end above.
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            FilledRectangleMarking(ShoulderPt)

            AddLineBP(TopWristPt, BottomWristPt)

            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
            ' draw front Surcote box
            dpP0.X = BottomWristPt.X + 0.25
            dpP0.Y = BottomWristPt.Y
            AddArcBP(BottomWristPt, dpP0, FArmDepth)
            LegLength = LINELENGTH(FArmDepth, FSideHem)
            dAngle = INCHtoRAD(FArmDepth, FSideHem, udtSetting.HemFlare)
            LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)

            AddLineBP(FArmDepth, FSideHem)

            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            AddArcBP(CfHem, dpP1, FSideHem)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, ePieces.Front)

            If udtSetting.SeamAll > 0 Then AddSeams(ePieces.Front, colUFront, True)
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

	''' <summary>
	''' Back counterpart of Surcote2Front, with no exception handler. It depends on gdFShLth from
	''' Surcote2Front for both the sleeve length and the shoulder marker.
	''' </summary>
	Friend Sub Surcote2Back()
		gActiveCAD.SetLayer(-1, ePieces.Back)
		gActiveCAD.SetColor(-1, colUBack)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        modDartCalculations.GetBackChestHipStraight(BChest, BHip)

        'draw neckline & shoulder points
        modNecklines.DrawNecklineBack(BackFinLength, ePieces.Back, colUBack)
        ' draw armhole
        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - udtSetting.Armdrop
        BSideWaist.X = BArmDepth.X
        BSideWaist.Y = 0
        BSideHem.X = BArmDepth.X
        BSideHem.Y = BackFinLength
        'hem
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
        ' ShoulderPt is placed twice; the second placement, along the drawn sleeve line, is the
        ' one that gets marked.
        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        'draw top of sleeve
        AddLineBP(NeckPt, TopWristPt)    '(3)

        Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
        FilledRectangleMarking(ShoulderPt)

        ' The wrist edge is turned by +gdRAngle, the mirror of the front.
        Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
        LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)
        AddLineBP(TopWristPt, BottomWristPt)
        ' The bend point is 0.25 in -x, the mirror of the front's +0.25 underarm curve.
        dpP0.X = BottomWristPt.X - 0.25
        dpP0.Y = BottomWristPt.Y
        AddArcBP(BottomWristPt, dpP0, BArmDepth)

        LegLength = LINELENGTH(BArmDepth, BSideHem)
        dAngle = INCHtoRAD(BArmDepth, BSideHem, udtSetting.HemFlare)
        LinePt(BArmDepth, BSideHem, LegLength, dAngle, BSideHem)
        AddLineBP(BArmDepth, BSideHem)

        dpP1.X = CbHem.X + 0.25
        dpP1.Y = CbHem.Y
        AddArcBP(CbHem, dpP1, BSideHem)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, ePieces.Back)

        ' draw seamallowances
        If udtSetting.SeamAll > 0 Then AddSeams(ePieces.Back, colUBack, True)

        ' The shift is twice (SleeveLength + 6); SleeveLength 24 gives -60.
        dpP0.X = -(udtSetting.SleeveLength + 6) * 2
        dpP0.Y = 0
        SeparatePieces(ePieces.Back, dpP0)
        gdBackXOffset = dpP0.X
	End Sub

    ''' <summary>
    ''' Drafts a fitted surcote front with a set-in armhole built by the armhole helpers. It stores
    ''' gdFSideseamLength, which Surcote3Back and the lining Subs use to fit their side seams.
    ''' </summary>
    Friend Sub Surcote3Front()
        Try
            ' TITLE: FRONT / SURCOTE
            ' DESCRIPTION: Draws the front of the surcote.
            giFBodySide = 0
            gActiveCAD.SetLayer(-1, ePieces.Front)
            gActiveCAD.SetColor(-1, colUFront)
            modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            ' Only FChest is read here; BChest is filled again by the back Sub's own call.
            modDartCalculations.GetChest(FChest, BChest)

            'bust Cup control
            modDartCalculations.BustCupAdjustment(BustAdj)

            ' draw center front
            Depth = CDbl(udtMeas.Cb / 2)
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop

            ' BustAdj is computed above by BustCupAdjustment, and each unit raises the arm depth
            ' by 2. Example: BustAdj 0.5 lifts FArmDepth.Y by 1.
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength
            CfHem.X = 0
            CfHem.Y = FrontFinLength

            'draw neckline & shoulder points
            modNecklines.DrawNecklineFront(0, FrontFinLength, BustAdj, ePieces.Front, colUFront)
            'draw neckline & shoulder points
            modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)

            'CALCULATE ARMHOLE POINTS
            modArmholeCalculations.CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            '-------------------------------------------------------------------------------
            modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            ' DRAW FRONT ARMHOLE
            modArmholeCalculations.DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            ' The helpers above run in order. The shoulder point call fills NeckPt and ShoulderPt,
            ' CalcFrontArmhole fills the armhole points from FArmDepth, and the draw calls use
            ' them. Reordering them would draw with stale points.
            P0.X = FArmDepth.X
            P0.Y = FArmDepth.Y

            ' FSideHem.X is set again from FArmDepth as it stands after the armhole calls.
            FSideHem.X = FArmDepth.X
            LegLength = LINELENGTH(FArmDepth, FSideHem)
            dAngle = INCHtoRAD(FArmDepth, FSideHem, udtSetting.HemFlare)
            LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)
            AddLineBP(FArmDepth, FSideHem)
            ' The flared front side seam length is recorded for Surcote3Back and
            ' Surcote3LiningFront, which make their side seams this long.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideHem)
            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            modFunctionCalls.AddArcBP(CfHem, dpP1, FSideHem)
            'FRONT BODICE
            If udtSetting.SeamAll > 0 Then modMarkings.AddSeams(ePieces.Front, colUFront, True)

            ' The label sits at a fixed x of -5, at arm depth level.
            dpP0.X = -5
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, ePieces.Front)
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
	End Sub

	''' <summary>
	''' Back counterpart of Surcote3Front, with no exception handler. Its side seam length comes
	''' from gdFSideseamLength, so Surcote3Front must run first.
	''' </summary>
	Friend Sub Surcote3Back()
		gActiveCAD.SetLayer(-1, ePieces.Back)
		gActiveCAD.SetColor(-1, colUBack)
		giBBodySide = 0
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        ' Only BChest is read below, to place the back side seam.
        modDartCalculations.GetChest(FChest, BChest)

        ' The neckline routine leaves the back neck and shoulder points in gdpBNeckPt and
        ' gdpBShldPt, read further down.
        modNecklines.DrawNecklineBack(BackFinLength, ePieces.Back, colUBack)
        ' draw armhole, center back is at zero(0) so a negative goes in front of the numbers drawn to the left(-)
        Depth = CDbl(udtMeas.Cb / 2)
        ' Center back is at -gdBodyWidth. gdBodyWidth 20 and BChest 9 put the side at x -11.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - udtSetting.Armdrop
        'CALCULATE HEMS
        BSideHem.X = BArmDepth.X
        BSideHem.Y = BackFinLength
        ' The back side seam takes the front's length, stored by Surcote3Front, before the
        ' armhole is drawn down to its top.
        Locate(BSideHem, BArmDepth, gdFSideseamLength, BArmDepth)
        ' Center back hem sits at x -gdBodyWidth and y BackFinLength.
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        '-------------------------------------------------------------------------------
        ' this locates a point the length of F shoulder length you are getting the value from the front but using it on the back
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        ' The shoulder is raised by 0.5, so 20 becomes 20.5.
        ShoulderPt.Y = ShoulderPt.Y + 0.5


        ' these numbers are in test ----------/////////////////////////////////////////////////////////////////////////////////////////////
        ShoulderPt.X = ShoulderPt.X + (udtSetting.PleatWidth * 8)
        ' Shoulder and arm depth move by the same PleatWidth * 8, so the armhole's horizontal span
        ' is kept. PleatWidth 0.5 moves both 4 in +x.
        BArmDepth.X = BArmDepth.X + (udtSetting.PleatWidth * 8)
        'draw, from the Back neckline to the back armhole
        AddLineBP(BNeckPt, ShoulderPt)
        '-------------------------------------------------------------------------------
        ' CALCULATE ARMHOLE POINTS
        modArmholeCalculations.CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        '-------------------------------------------------------------------------------
        'Draw Back Armhole
        modArmholeCalculations.DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        ' The armhole points above were computed from the shifted ShoulderPt and BArmDepth, so the
        ' shifts have to stay before those calls.
        P0.X = BArmDepth.X
        P0.Y = BArmDepth.Y
        'from above point to the armdepth

        AddLineBP(P0, BArmDepth)
        ' this draws the side hem
        BSideHem.X = BArmDepth.X
        ' The back flares by +dAngle, the mirror of the front, keeping the fitted side length.
        LegLength = LINELENGTH(BArmDepth, BSideHem)
        dAngle = INCHtoRAD(BArmDepth, BSideHem, udtSetting.HemFlare)
        LinePt(BArmDepth, BSideHem, LegLength, dAngle, BSideHem)
        AddLineBP(BArmDepth, BSideHem)

        dpP1.X = CbHem.X + 0.25
        dpP1.Y = CbHem.Y
        AddArcBP(CbHem, dpP1, BSideHem)
        ' draw seamallowances
        If udtSetting.SeamAll > 0 Then modMarkings.AddSeams(ePieces.Back, colUBack, True)

        ' The label is anchored 3 inside center back and 2 above Depth.
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, ePieces.Back)

        ' The back is moved left by four times HemFlare; HemFlare 3 gives -12.
        dpP0.X = -udtSetting.HemFlare * 4
        dpP0.Y = 0
        SeparatePieces(ePieces.Back, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Draws a front facing on the FacingFront layer and a front lining on the LiningFront layer,
    ''' which share the facing's inner edge. The lining's side seam is fitted to gdFSideseamLength
    ''' from Surcote3Front.
    ''' </summary>
    Friend Sub Surcote3LiningFront()
        Try
            ' this sub is just to draw the line over the front, It shows that this line or technique is suited over the line it's over
            Dim dTopFacing As Double = 0
            ' dTopFacing is still 0 when CfHem.X is set below, so CfHem stays at x 0. FacingWidth
            ' only takes effect from the later assignment.
            Dim dpFacingShoulder As modStructures.Point2d
            gActiveCAD.SetLayer(-1, ePieces.FacingFront)
            gActiveCAD.SetColor(-1, colFacingFront)
            ' This sets the module BustAdj, which Surcote3Front and Surcote4Front also compute
            ' for their arm depth lift.
            modDartCalculations.BustCupAdjustment(BustAdj)
            ' Chest, hip and waist are all filled, but only FChest places a point below.
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetHip(FHip, BHip)
            modDartCalculations.GetWaist(FWaist, BWaist)
            'get skirt length
            FrontFinLength = -1 * udtSetting.FinLength
            ' draw center front
            Depth = CDbl(udtMeas.Cb / 2)
            ' There is no bust lift here, unlike Surcote3Front. The lining's arm depth starts
            ' BustAdj * 2 lower until the side seam is refitted.
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop
            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength
            CfHem.X = -dTopFacing
            CfHem.Y = FrontFinLength

            'draw neckline & shoulder points
            modNecklines.DrawNecklineFront(0, FrontFinLength, BustAdj, ePieces.FacingFront, colFacingFront)
            'draw neckline & shoulder points
            modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)

            'CALCULATE ARMHOLE POINTS
            modArmholeCalculations.CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' From here on, dTopFacing holds FacingWidth, which sets the facing's width from
            ' center front.
            dTopFacing = udtSetting.FacingWidth
            '-------------------------------------------------------------------------------
            'draw line for the front side facing, which  Just leaves a 3/8" seam allowance.
            Locate(NeckPt, ShoulderPt, dTopFacing, dpFacingShoulder)
            ' The facing shoulder point lies dTopFacing along the neck-to-shoulder line; with
            ' FacingWidth 3 it is 3 from NeckPt.
            AddLineBP(NeckPt, dpFacingShoulder)
            Dim dpFacingDart As modStructures.Point2d
            ' The facing's inner edge is vertical at x -FacingWidth, from FUDartPoint.Y down to
            ' the hem.
            dpFacingDart.X = -dTopFacing
            dpFacingDart.Y = FUDartPoint.Y
            AddLineBP(dpFacingShoulder, dpFacingDart)
            Dim dpFacingHem As modStructures.Point2d
            dpFacingHem.X = -dTopFacing
            dpFacingHem.Y = FrontFinLength
            AddLineBP(dpFacingDart, dpFacingHem)
            ' This closes the facing hem from CfHem at x 0 to x -FacingWidth.
            dpP0.X = CfHem.X - dTopFacing
            dpP0.Y = CfHem.Y
            AddLineBP(CfHem, dpP0)
            'sub to select layer
            gActiveCAD.SetLayer(-1, ePieces.LiningFront)
            gActiveCAD.SetColor(-1, colUSFront)

            ' The facing's inner edge and shoulder are drawn again on the lining layer, so the two
            ' pieces share that boundary.
            AddLineBP(dpFacingShoulder, dpFacingDart)
            AddLineBP(dpFacingDart, dpFacingHem)
            AddLineBP(dpFacingShoulder, ShoulderPt)

            FSideHem.X = FArmDepth.X
            LegLength = LINELENGTH(FArmDepth, FSideHem)
            dAngle = INCHtoRAD(FArmDepth, FSideHem, udtSetting.HemFlare)
            LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)
            ' FArmDepth is moved along the side seam from the hem until the seam is
            ' gdFSideseamLength long. The flare angle was already taken from the unadjusted point.
            Locate(FSideHem, FArmDepth, gdFSideseamLength, FArmDepth)
            AddLineBP(FArmDepth, FSideHem)

            'armhole for front Lining
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            'ADD CURVE
            dpP0.X = CfHem.X - dTopFacing
            ' The lining hem curve starts at the facing edge and bends 0.25 farther in -x before
            ' reaching the flared side hem.
            dpP0.Y = CfHem.Y
            dpP1.X = CfHem.X - (dTopFacing + 0.25)
            dpP1.Y = CfHem.Y
            AddArcBP(dpP0, dpP1, FSideHem)
            'FRONT BODICE
            If udtSetting.SeamAll > 0 Then modMarkings.AddSeams(ePieces.FacingFront, colFacingFront, True)
            ' Seam allowances are added separately for each of the two layers.
            If udtSetting.SeamAll > 0 Then modMarkings.AddSeams(ePieces.LiningFront, colUSFront, True)

            ' The facing label sits 2 from center front, and the lining label 4 inside the side
            ' seam.
            dpP0.X = -2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Facing"
            DrawText(dpP0, ePieces.FacingFront)
            'FRONT FRONT SLOPER/LINING
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Lining Front"
            DrawText(dpP0, ePieces.LiningFront)
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts a surcote front like Surcote3Front, but takes its length straight from FinLength. It
    ''' also stores gdFSideseamLength for the back and lining Subs.
    ''' </summary>
    Friend Sub Surcote4Front()
        Try
            ' TITLE: FRONT / SURCOTE
            ' DESCRIPTION: Draws the front of the surcote.
            giFBodySide = 0
            gActiveCAD.SetLayer(-1, ePieces.Front)
            gActiveCAD.SetColor(-1, colUFront)

            modDartCalculations.GetChest(FChest, BChest)

            'get skirt length
            FrontFinLength = -1 * udtSetting.FinLength

            ' draw center front
            Depth = CDbl(udtMeas.Cb / 2)
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop

            ' BustAdj must be computed before the lift and before DrawNecklineFront reads it;
            ' BustAdj 0.5 raises FArmDepth.Y by 1.
            modDartCalculations.BustCupAdjustment(BustAdj)
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength
            CfHem.X = 0
            CfHem.Y = FrontFinLength

            'draw neckline & shoulder points
            modNecklines.DrawNecklineFront(0, FrontFinLength, BustAdj, ePieces.Front, colUFront)
            'draw neckline & shoulder points
            modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)

            'CALCULATE ARMHOLE POINTS
            modArmholeCalculations.CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            '-------------------------------------------------------------------------------
            modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            ' DRAW FRONT ARMHOLE
            modArmholeCalculations.DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            P0.X = FArmDepth.X
            P0.Y = FArmDepth.Y
            AddLineBP(P0, FArmDepth)

            FSideHem.X = FArmDepth.X
            LegLength = LINELENGTH(FArmDepth, FSideHem)
            dAngle = INCHtoRAD(FArmDepth, FSideHem, udtSetting.HemFlare)
            LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)
            AddLineBP(FArmDepth, FSideHem)
            ' Recorded for Surcote4Back and Surcote4LiningFront, which fit their side seams to
            ' this length.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideHem)
            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            modFunctionCalls.AddArcBP(CfHem, dpP1, FSideHem)
            'FRONT BODICE
            If udtSetting.SeamAll > 0 Then modMarkings.AddSeams(ePieces.Front, colUFront, True)

            dpP0.X = -5
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, ePieces.Front)
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the back split at armhole-top level into two pieces. The upper one is drawn on the
    ''' Back layer and labelled "Yoke Back". The lower one is drawn on the YokeBack layer and
    ''' labelled "Back". It has no exception handler and reads gdFShLth and gdFSideseamLength left
    ''' by earlier Subs.
    ''' </summary>
    Friend Sub Surcote4Back()
        BackFinLength = -1 * udtSetting.FinLength
        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetWaist(FWaist, BWaist)
        modDartCalculations.GetHip(FHip, BHip)

        'draw neckline and shoulders
        modNecklineCalculations.CalcNeckline()
        ' The back neck and shoulder points come from these calculations through gdpBNeckPt and
        ' gdpBShldPt; BustAdj is whatever the last front Sub left.
        modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)
        ' draw armhole
        Depth = CDbl(udtMeas.Cf / 3 * 2)
        ' Arm depth here uses the Cf-based Depth with no Armdrop; Cf 15 gives y 10.
        BArmDepth.X = -(gdBodyWidth - BChest) 'bodywidth ,center back is zero(0)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - BWaist)
        CbNeckPt.X = -gdBodyWidth
        ' The center back neck point sits BNeckDepth below Cb; Cb 16 and BNeckDepth 1 give y 15.
        CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth

        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength
        BSideHem.X = BArmDepth.X
        BSideHem.Y = BackFinLength

        '-------------------------------------------------------------------------------
        Dim dBackNeckPt, dHalfBackNeckPt As modStructures.Point2d
        dHalfBackNeckPt.X = gdpBNeckPt.X
        dHalfBackNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        '-------------------------------------------------------------------------------
        ' this locates a point the length of F shoulder length you are getting the value from the front but using it on the back
        Locate(dHalfBackNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        '-------------------------------------------------------------------------------
        ' CALCULATE ARMHOLE POINTS inlined
        '-------------------------------------------------------------------------------
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75

        ' ArmscyeTop is halfway down from shoulder to arm depth, shifted by BChestLevel, and
        ' BChestWidth out in x. ShoulderPt.Y 20, BArmDepth.Y 10 and level 0.5 give y 15.5.
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        ' dBackNeckPt sits on center back at ArmscyeTop's height, so the line from it to
        ' ArmscyeTop is the split between the two pieces.
        dBackNeckPt.X = CbNeckPt.X
        dBackNeckPt.Y = ArmscyeTop.Y
        'this call the sub for the back neckline
        modNecklineShapesBack.DrawBackNeckline(CbNeckPt.Y, ePieces.Back, colUBack)

        ' The layer is set only after DrawBackNeckline, which receives its own layer and colour as
        ' arguments.
        gActiveCAD.SetLayer(-1, ePieces.Back)
        gActiveCAD.SetColor(-1, colUBack)

        AddLineBP(dHalfBackNeckPt, ShoulderPt)
        ' draws the line for the center back neckline
        DrawMarkings(CbNeckPt, dBackNeckPt)
        ' When seam allowance is on, short marks extend center back by SeamAll: up from the neck
        ' point and down from the split.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = CbNeckPt.X
            dpP0.Y = CbNeckPt.Y + udtSetting.SeamAll
            DrawMarkings(CbNeckPt, dpP0)
            ' draws the seam from the bottom upwards

            dpP0.X = dBackNeckPt.X
            dpP0.Y = dBackNeckPt.Y - udtSetting.SeamAll
            DrawMarkings(dBackNeckPt, dpP0)

        End If

        ' draw back armhole
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        ' The upper arc length is kept so the full back armhole length can be totalled after the
        ' lower arc.
        gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
        AddLineBP(dBackNeckPt, ArmscyeTop)

        ' draw text
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = dBackNeckPt.Y + 2
        gsPieceName = "Yoke Back"
        DrawText(dpP0, ePieces.Back)

        'draw up for the yoke
        gActiveCAD.SetLayer(-1, ePieces.YokeBack)
        gActiveCAD.SetColor(-1, colYBack)

        ' The lower piece's center back is drawn 8 farther left, down to its hem. gdBodyWidth 20
        ' puts it at x -28, and CbHem shares that x so the edge is vertical.
        dBackNeckPt.X = -(gdBodyWidth + 8)
        CbHem.X = dBackNeckPt.X
        ' The lower armhole arc bends through a point 0.25 below ArmscyeTop.
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25

        AddLineBP(dBackNeckPt, ArmscyeTop)
        AddLineBP(dBackNeckPt, CbHem)

        LegLength = LINELENGTH(BArmDepth, BSideHem)
        dAngle = INCHtoRAD(BArmDepth, BSideHem, udtSetting.HemFlare)
        LinePt(BArmDepth, BSideHem, LegLength, dAngle, BSideHem)
        ' After flaring, BArmDepth is moved so the side seam matches gdFSideseamLength from the
        ' front Sub.
        Locate(BSideHem, BArmDepth, gdFSideseamLength, BArmDepth)
        AddLineBP(BArmDepth, BSideHem)

        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        ' The full back armhole length is the sum of the upper and lower arcs.
        gdBArmLength = gdBArmTop + gdBArmBot

        dpP1.X = CbHem.X + 0.25
        dpP1.Y = CbHem.Y
        AddArcBP(CbHem, dpP1, BSideHem)

        ' draw text
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = dBackNeckPt.Y - 5
        gsPieceName = "Back"
        DrawText(dpP0, ePieces.YokeBack)


        ' draw seamallowances
        If udtSetting.SeamAll > 0 Then AddSeams(ePieces.Back, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(ePieces.YokeBack, colYBack, True)

        ' Both pieces move left by HipCir + 10, so HipCir 40 gives -50; the Back layer is also
        ' raised 3.
        dpP0.X = -(udtMeas.HipCir + 10)
        dpP0.Y = 3

        SeparatePieces(ePieces.Back, dpP0)

        dpP0.X = -(udtMeas.HipCir + 10)
        dpP0.Y = 0
        SeparatePieces(ePieces.YokeBack, dpP0)           'bodice parts

        ' The same offset is stored as both the sloper and back offsets.
        gdSloperXOffset = dpP0.X
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Draws the same facing and lining pieces as Surcote3LiningFront. Its side seam is fitted to
    ''' gdFSideseamLength from whichever front Sub ran last.
    ''' </summary>
    Friend Sub Surcote4LiningFront()
        Try
            ' this sub is just to draw the line over the front, It shows that this line or technique is suited over the line it's over
            Dim dTopFacing As Double = 0
            Dim dpFacingShoulder As modStructures.Point2d
            gActiveCAD.SetLayer(-1, ePieces.FacingFront)
            gActiveCAD.SetColor(-1, colFacingFront)
            modDartCalculations.BustCupAdjustment(BustAdj)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetHip(FHip, BHip)
            modDartCalculations.GetWaist(FWaist, BWaist)
            'get skirt length
            FrontFinLength = -1 * udtSetting.FinLength
            ' draw center front
            Depth = CDbl(udtMeas.Cb / 2)
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop
            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength
            ' dTopFacing is still 0 here, so CfHem stays at x 0. FacingWidth is applied only after
            ' the later assignment.
            CfHem.X = -dTopFacing
            CfHem.Y = FrontFinLength

            'draw neckline & shoulder points
            modNecklines.DrawNecklineFront(0, FrontFinLength, BustAdj, ePieces.FacingFront, colFacingFront)
            'draw neckline & shoulder points
            modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)

            'CALCULATE ARMHOLE POINTS
            modArmholeCalculations.CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' The facing width takes effect from here on, for the shoulder point, inner edge and
            ' hem closing line below.
            dTopFacing = udtSetting.FacingWidth
            '-------------------------------------------------------------------------------
            'draw line for the front side facing, which  Just leaves a 3/8" seam allowance.
            Locate(NeckPt, ShoulderPt, dTopFacing, dpFacingShoulder)
            AddLineBP(NeckPt, dpFacingShoulder)
            Dim dpFacingDart As modStructures.Point2d
            dpFacingDart.X = -dTopFacing
            dpFacingDart.Y = FUDartPoint.Y
            AddLineBP(dpFacingShoulder, dpFacingDart)
            Dim dpFacingHem As modStructures.Point2d
            dpFacingHem.X = -dTopFacing
            dpFacingHem.Y = FrontFinLength
            AddLineBP(dpFacingDart, dpFacingHem)
            dpP0.X = CfHem.X - dTopFacing
            dpP0.Y = CfHem.Y
            AddLineBP(CfHem, dpP0)
            'sub to select layer
            gActiveCAD.SetLayer(-1, ePieces.LiningFront)
            gActiveCAD.SetColor(-1, colUSFront)

            AddLineBP(dpFacingShoulder, dpFacingDart)
            AddLineBP(dpFacingDart, dpFacingHem)
            AddLineBP(dpFacingShoulder, ShoulderPt)

            FSideHem.X = FArmDepth.X
            LegLength = LINELENGTH(FArmDepth, FSideHem)
            dAngle = INCHtoRAD(FArmDepth, FSideHem, udtSetting.HemFlare)
            LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)
            ' The lining side seam is made gdFSideseamLength long by moving FArmDepth back from
            ' the flared hem point.
            Locate(FSideHem, FArmDepth, gdFSideseamLength, FArmDepth)
            AddLineBP(FArmDepth, FSideHem)

            'armhole for front Lining
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            'ADD CURVE
            dpP0.X = CfHem.X - dTopFacing
            dpP0.Y = CfHem.Y
            dpP1.X = CfHem.X - (dTopFacing + 0.25)
            dpP1.Y = CfHem.Y
            ' The hem curve starts at the facing edge and bends 0.25 beyond it toward the side
            ' hem.
            AddArcBP(dpP0, dpP1, FSideHem)
            'FRONT BODICE
            If udtSetting.SeamAll > 0 Then modMarkings.AddSeams(ePieces.FacingFront, colFacingFront, True)
            If udtSetting.SeamAll > 0 Then modMarkings.AddSeams(ePieces.LiningFront, colUSFront, True)

            dpP0.X = -2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Facing"
            DrawText(dpP0, ePieces.FacingFront)
            'FRONT FRONT SLOPER/LINING
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Lining Front"
            DrawText(dpP0, ePieces.LiningFront)
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
