Option Strict Off
Option Explicit On

Imports System.Math
Imports DevExpress.XtraEditors
Imports FocusedTextBox
Imports CADEngineCameo.NET
Module modSlackStyles
	'used in basicCoords
	Private SDart, dFSideseamLength As Double
	Private bReturnVal As Boolean
	Private lLayer As Integer
	Private EHandle As Long
	Private InseamAtHem, gdpFSideseamAtHem, gdpFInseam, gdpFInseamAtHem As Point2d
	Private gdFInseamLen As Double
	Private gdpFSsAtHem, FCenterHem, BCenterHem As Point2d
	Private YokeSideWaist, BackYokePt As Point2d
	Private FWaistLen, BWaistLen, dYokeWidth As Double
	Private FMidCrotch, BMidCrotch, CfWaistPt As Point2d
	'Didn't use these in CreateDartedSlacks
	Private CenterWaist, BSideWaist, SsPivotPt, INPivotPt, SsAtKnee, InseamAtKnee As Point2d
	Private BInseamAtKnee, BCrotchPt, BSs, BInseam, BikeFCrotchPt, BikeFInseam As Point2d
	'use this to see if there is a difference between the front in- and sideseam and the back for sloper clicheing
	Private InseamDiff As Double
	'Didn't use these in sloper
	Private FSideHem, BSideHem, CenterHem As Point2d
	Private Crotch, FWaist, BWaist, dAngle, FGrain, BGrain, FHem, BHem, FDart As Double
	Private BDart, FCrotchExt, BCrotchExt As Double
	Private CbWaistPt, FSideWaist, LDart1, DartPt1, RDart1, RDart2, LDart2, DartPt2, RDart3, LDart3 As Point2d
	'used for pant dart locations
	Private DartPt3, RDart4, LDart4, DartPt4 As Point2d
	Private dpP0, dpP1, dpP2, Ss, Inseam As Point2d
	Private LegLength, ArcLength As Double

	''used in add pant darts
	Private CrotchInt, MidCrotch, FMidHip, BMidHip, FMidSideHip, BMidSideHip, FCrotchPt As Point2d
	Private BInseamLen As Double
	Private WaistAtSide As Double
	Private DartPoint, BUDartPoint As Point2d
	Private DartAngle As Double
	Private P0, P1, P2, P3, P4, P5, Int1 As Point2d
	Private FCwd, BCwd As Double
	Private FSideHip, BSideHip As Point2d
	Friend Sub DartedSlacks()
        Try
            gActiveCAD.SetLayer(-1, 8) 'slacks front pieces
			gActiveCAD.SetColor(-1, colLFront)
			' All points live in shared module fields, so every piece routine refetches them
			' before drawing rather than trusting values left by another routine.
			GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, _
								FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, _
								FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
			' Ss and Inseam must be set here because the grainline end and the hem line below read
			' them.
			SlackFrontPantLength(Ss, Inseam)

			'draw pants darts
			Select Case udtStyle.NumFWaistDarts
				Case 0
					AddLineBP(CfWaistPt, FSideWaist)
					' With no darts the waist is one straight line, and its length is stored here.
					gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
				Case 1 : DrawOneFrontPantDart(FSideWaist, RDart1, LDart1, DartPt1)
				Case 2 : DrawTwoFrontPantDarts(CenterWaist, FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2) '/**** 2 dart pant waist ****/
				Case 3 : DrawThreeFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2, RDart3, LDart3, DartPt3) '/**** 3 dart pant waist ****/
			End Select

			' Knee points sit symmetric about the grainline at FSideHip.X + FGrain, so the knee
			' width is FHem + 2 * KneeCir. For example, FHem 9 and KneeCir 0.5 give 10.
			' PantHemMove shifts both points the same way.
			SsAtKnee.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir - udtSetting.PantHemMove
			' Y runs upward, so the knee lies KneeDepth below the side waist, raised by SsDrop.
			SsAtKnee.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
			InseamAtKnee.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir - udtSetting.PantHemMove
			InseamAtKnee.Y = SsAtKnee.Y

			dpP1.X = FSideHip.X
			' The middle arc point is raised 0.25 above the side hip so the waist-to-hip side
			' curve bows outward.
			dpP1.Y = FSideHip.Y + 0.25
			AddArcBP(FSideWaist, dpP1, FSideHip)

			dpP0.X = FMidHip.X
			dpP0.Y = FSideHip.Y
			DrawMarkings(dpP0, FSideHip)
			FilledRectangleMarking(FSideHip)
            dpP1.X = FSideHip.X
            ' The hip marker runs 1 + HipShape down from the side hip.
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
			AddLineBP((FSideHip), dpP1)

			'Add kneeline to front pieces
			'create front kneelines
			If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
				DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If


            'add front grainlines
            dpP0.X = (FSideHip.X) + FGrain
			dpP0.Y = (FSideHip.Y)
			dpP1.X = (FSideHip.X) + FGrain
			' The grainline stops 2 above the hem line.
			dpP1.Y = Ss.Y + 2
			DrawGrainline(dpP0, dpP1)

			'Add front leg
			AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
			LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
			'get length of outside crotch
			AddLineBP(CfWaistPt, FMidHip)
			' Outside crotch length is the straight center waist to mid hip segment plus the arc
			' length of the crotch curve. LegLength is a shared field and is overwritten by the
			' back piece.
			gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

			DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam)
			AddLineBP(Ss, Inseam)

			If udtSetting.SeamAll > 0 Then AddSeams(8, colLFront, True)
			'draw print name
			'put in left over material area
			dpP0.X = FSideHip.X / 2
			dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
			gsPieceName = "Front"
			DrawStyleText(dpP0, 8)

		Catch ex As Exception
			Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(st, ex)
		End Try
	End Sub
	'END create pant darted slacks
	'Add Pant Darts to back
	Friend Sub DartedSlacksBack()
        gActiveCAD.SetLayer(-1, 9) 'slack back layer
		gActiveCAD.SetColor(-1, colLBack)
		GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, _
							BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		'1.174 changes to fixup front darts and back darts
		SlackBackPantLength(Ss, Inseam)

		' The back mirrors the front: the grainline is at BSideHip.X - BGrain, and PantHemMove is
		' added here where the front subtracts it.
		SsAtKnee.X = BSideHip.X - (BGrain) + BHem / 2 + udtSetting.KneeCir + udtSetting.PantHemMove
		SsAtKnee.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
		InseamAtKnee.X = BSideHip.X - (BGrain) - BHem / 2 - udtSetting.KneeCir + udtSetting.PantHemMove
		InseamAtKnee.Y = SsAtKnee.Y
		'check number of waist darts and create accordingly
		Select Case udtStyle.NumBWaistDarts
			Case 1 : If udtStyle.WildCut = True Then DrawWildCutOneBackPantDart(BSideWaist, CbWaistPt) Else DrawOneBackPantDart()
			Case 2 : If udtStyle.WildCut = True Then DrawWildCutTwoBackPantDarts(BSideWaist, CbWaistPt) Else DrawTwoBackPantDarts()
			Case 3 : If udtStyle.WildCut = True Then DrawWildCutThreeBackPantDarts(BSideWaist, CbWaistPt) Else DrawThreeBackPantDarts(BSideWaist)
		End Select

		' Wild cut darts already end at the side waist, so a straight line joins them to the hip
		' in place of the curved side.
		If udtStyle.WildCut = True Then
			'join pattern to wild cut darts
			AddLineBP(BSideWaist, BSideHip)
		Else
			dpP1.X = BSideHip.X
			dpP1.Y = BSideHip.Y + 0.25
			AddArcBP(BSideWaist, dpP1, BSideHip)
		End If

		' Hip markings are only for garment type 1, but the filled rectangle is placed for every
		' type.
		If giGarmentType = 1 Then
			dpP0.X = BMidHip.X
			dpP0.Y = BSideHip.Y
			DrawMarkings(dpP0, BSideHip)
		End If
		FilledRectangleMarking(BSideHip)

		dpP1.X = BSideHip.X
		dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
		AddLineBP(BSideHip, dpP1)

		'add back grainlines
		dpP0.X = (BSideHip.X) - (BGrain)
		dpP0.Y = (BSideHip.Y)
		dpP1.X = (BSideHip.X) - (BGrain)
		dpP1.Y = Ss.Y + 2
		DrawGrainline(dpP0, dpP1)


		'create back slacks kneeline
		If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
			DrawBackKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If
        '********************** Back leg *********************************************
        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)


		AddLineBP(BMidHip, CbWaistPt)
		gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength


		'draw back ss and inseam lines
		DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam)

		AddLineBP(Ss, Inseam)
		'add seams
		If udtSetting.SeamAll > 0 Then AddSeams(9, colLBack, True)
		'draw print name
		'put in left over material area
		dpP0.X = -(gdBodyWidth - 2)
		dpP0.Y = CbWaistPt.Y - 4
		gsPieceName = "Back"
		DrawText(dpP0, 9)

		'for automarker because the pant back piece is the biggest in length
		dpP0.X = FSideHip.X
		dpP0.Y = 0
		SeparatePieces(9, dpP0)
	End Sub

	Friend Sub SlacksFront()
		Try
			gActiveCAD.SetLayer(-1, 8)
			gActiveCAD.SetColor(-1, colLFront)
			GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, _
								FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
			'1.174 changes to fixup front darts and back darts
			SlackFrontPantLength(Ss, Inseam)

			FMidSideHip.X = FSideHip.X
			FMidSideHip.Y = FSideHip.Y + 0.25

			SsAtKnee.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir - udtSetting.PantHemMove
			SsAtKnee.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
			InseamAtKnee.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir - udtSetting.PantHemMove
			InseamAtKnee.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

			'Casing
			If udtStyleText.UStyle <> "Bodysuit" Then DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)

			' WaistFit 3 uses a straight side from waist to hip. Every other fit curves through
			' the point 0.25 above the side hip.
			Select Case udtStyle.WaistFit 'draw waist line from side waist and from center or just connect center waist for straight pant back
				Case 3 : AddLineBP(FSideWaist, FSideHip)
				Case Else : AddArcBP(FSideWaist, FMidSideHip, FSideHip)
			End Select

			dpP0.X = FMidHip.X
			dpP0.Y = FSideHip.Y
			DrawMarkings(dpP0, FSideHip)
			FilledRectangleMarking(FSideHip)

			dpP1.X = FSideHip.X
			dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
			AddLineBP(FSideHip, dpP1)

			'create front kneelines
			If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
				DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            'add front grainlines
            dpP0.X = (FSideHip.X) + FGrain
			dpP0.Y = (FSideHip.Y)
			dpP1.X = (FSideHip.X) + FGrain
			dpP1.Y = Ss.Y + 2
			DrawGrainline(dpP0, dpP1)

			'Add front leg
			AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
			LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
			'get length of outside crotch
			AddLineBP(CfWaistPt, FMidHip)
			gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

			DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam)
			AddLineBP(Ss, Inseam)

			If udtSetting.SeamAll > 0 Then AddSeams(8, colLFront, True)
			'draw print name
			'put in left over material area
			dpP0.X = FSideHip.X / 2
			dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
			gsPieceName = "Front"
			DrawStyleText(dpP0, 8)

			' For a bodysuit the front is moved down by the center front waist height, and
			' gdSloperYOffset keeps that height.
			Select Case udtStyleText.UStyle
				Case "Bodysuit"
					dpP0.X = 0
					dpP0.Y = -CfWaistPt.Y
					SeparatePieces(8, dpP0)

					ChangeJumpsuitLayers(8, 0)
					gdSloperYOffset = CfWaistPt.Y
			End Select

		Catch ex As Exception
			Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
			GeneralError(st, ex)
		End Try
	End Sub
	'END create slacks
	'draw back slacks
	Friend Sub SlacksBack()
		gActiveCAD.SetLayer(-1, 9) 'slack back layer
		gActiveCAD.SetColor(-1, colLBack)
		GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, _
							BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
		'1.174 changes to fixup front darts and back darts
		SlackBackPantLength(Ss, Inseam)

		BMidSideHip.X = BSideHip.X
		BMidSideHip.Y = BSideHip.Y + 0.25

		InseamAtKnee.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir + udtSetting.PantHemMove
		InseamAtKnee.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
		SsAtKnee.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir + udtSetting.PantHemMove
		SsAtKnee.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop


		'Casing
		If udtStyleText.UStyle <> "Bodysuit" Then DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)

		If udtStyle.WildCut Then
			AddLineBP(BSideWaist, BSideHip)
		Else
			Select Case udtStyle.WaistFit
				Case 3 : AddLineBP(BSideWaist, BSideHip)
				Case Else : AddArcBP(BSideWaist, BMidSideHip, BSideHip)
			End Select
		End If

		dpP0.X = BMidHip.X
		dpP0.Y = BSideHip.Y
		DrawMarkings(dpP0, BSideHip)
		FilledRectangleMarking(BSideHip)

		dpP1.X = BSideHip.X
		dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
		AddLineBP(BSideHip, dpP1)

		'add back grainlines
		dpP0.X = (BSideHip.X) - (BGrain)
		dpP0.Y = (BSideHip.Y)
		dpP1.X = (BSideHip.X) - (BGrain)
		dpP1.Y = Ss.Y + 2
		DrawGrainline(dpP0, dpP1)


		'create back slacks kneeline
		If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
			DrawBackKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If
        '********************** Back leg *********************************************
        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)


		AddLineBP(BMidHip, CbWaistPt)
		gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength


		'draw back ss and inseam lines
		DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam)

		AddLineBP(Ss, Inseam)
		'add seams
		If udtSetting.SeamAll > 0 Then AddSeams(9, colLBack, True)
		'draw print name
		'put in left over material area
		dpP0.X = -(gdBodyWidth - 2)
		dpP0.Y = CbWaistPt.Y - 4
		gsPieceName = "Back"
		DrawText(dpP0, 9)

		Select Case udtStyleText.UStyle
			Case "Bodysuit"
				dpP0.X = gdBackXOffset
				' The back is shifted by the center front waist height, not the center back one,
				' so a bodysuit front and back move by the same Y amount.
				dpP0.Y = -CfWaistPt.Y
				SeparatePieces(9, dpP0)

				ChangeJumpsuitLayers(9, 1)

			Case Else
				dpP0.X = FSideHip.X
				dpP0.Y = 0

				SeparatePieces(9, dpP0)
		End Select

		'for sloper XOffset
		gdSloperXOffset = dpP0.X
	End Sub
	'END create back slacks
	'171102 add kneeline to front pants
	Friend Sub DrawKneeline(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
		Dim lLineHandle As Long
		lLineHandle = -1
		AddLineBP(dpP0, dpP1)
		' Last returns the handle of the line just added so only that entity is recoloured as a
		' marking.
		bReturnVal = gActiveCAD.Last(lLineHandle)
		gActiveCAD.SetCurrentEntity(lLineHandle)
		gActiveCAD.SetColor(lLineHandle, colMarking)
	End Sub

	'171102 add kneeline to back pants
	Friend Sub DrawBackKneeline(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
		Dim lLineHandle As Long
		' This local hides the module field of the same name, so the seated-figure midpoint never
		' changes the module's BCenterHem.
		Dim BCenterHem As Point2d = New Point2d()

		lLineHandle = -1
		AddLineBP(dpP0, dpP1)
		bReturnVal = gActiveCAD.Last(lLineHandle)
		gActiveCAD.SetCurrentEntity(lLineHandle)
		gActiveCAD.SetColor(lLineHandle, colMarking)

        ' For a seated figure, two arcs are marked through points 0.5 below and 0.5 above the knee
        ' line midpoint.
        If udtMeas.SeatedFigure Then
            Dim f_Twist As Point2d

            LocateMid(dpP0, dpP1, BCenterHem)
            f_Twist.X = BCenterHem.X
            f_Twist.Y = BCenterHem.Y - 0.5
            DrawArcMarkings(dpP0, f_Twist, dpP1)

            f_Twist.X = BCenterHem.X
            f_Twist.Y = BCenterHem.Y + 0.5
            DrawArcMarkings(dpP0, f_Twist, dpP1)
        End If
    End Sub
	'END DrawBackKneeline()


End Module
